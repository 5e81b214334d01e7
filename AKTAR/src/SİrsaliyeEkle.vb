<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class SİrsaliyeEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' None of the WithEvents fields below has an initializer, so each one stays Nothing until
    ''' InitializeComponent runs. Any setup added to this constructor must come after that call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is False when this runs from the finalizer, and other managed objects
        ' must not be touched then. The components container can also be Nothing when the form
        ' holds no container-tracked component.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call comes last and must always run, so the form's window handle and child
        ' controls are still released after the component list.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
