' Partial Windows Forms class that declares the form's controls and print components as WithEvents
' fields and releases the form's component container when the form is disposed. The constructor
' calls InitializeComponent, and every control field below stays Nothing until it is assigned, so
' code that touches these fields must run after construction finishes. The fields include text
' boxes, two date pickers, a data grid with six text columns, buttons, panels, a menu strip, and
' print, preview and print-dialog components.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CariHareket
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All setup runs inside InitializeComponent, so any extra initialisation added here belongs
    ''' after that call, or it will see the control fields still set to Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed resources are released only when disposing is True, meaning Dispose was called
        ' explicitly; on the finalizer path other managed objects may already be gone. The
        ' container is Nothing when no component was ever added to it, hence the check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's window handle and child controls are
        ' released even when the container is skipped.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the class bind to these fields; assigning a new object to
    ''' a field moves its handlers to that object.
    ''' </summary>
    Friend WithEvents GenelBorç As System.Windows.Forms.TextBox
    Friend WithEvents CariKodu As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GenelAlacak As System.Windows.Forms.TextBox
    Friend WithEvents ToplamAlacak As System.Windows.Forms.TextBox
    Friend WithEvents ToplamBorç As System.Windows.Forms.TextBox
    Friend WithEvents CARİFİŞEKLE As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents dgcarilist As System.Windows.Forms.DataGridView
    Friend WithEvents Cariİsmi As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents YAZDIR As System.Windows.Forms.Button
    ''' <summary>
    ''' Two PrintDocument and preview pairs let each print job have its own PrintPage handler and
    ''' its own page state.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog2 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents UYGULA As System.Windows.Forms.Button
    ''' <summary>
    ''' The two date pickers are separate controls, so nothing here keeps the first date from being
    ''' later than the second.
    ''' </summary>
    Friend WithEvents Tarih11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Tarih22 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents n As System.Windows.Forms.TextBox
    Friend WithEvents EXCEL As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents MAILGONDER As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents gidecekmail As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    ''' <summary>
    ''' Grid columns are fields so code can address them by name instead of by index, which keeps
    ''' working if the column order changes.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FişNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Vade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ÖzelKodu As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MUTABAKATGONDER As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents gidecekmail2 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
End Class
