<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FisCariWin
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FisCariWin))
        Me.Label2 = New System.Windows.Forms.Label
        Me.BulText = New System.Windows.Forms.TextBox
        Me.KAPAT = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.dgcari = New System.Windows.Forms.DataGridView
        CType(Me.dgcari, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'BulText
        '
        resources.ApplyResources(Me.BulText, "BulText")
        Me.BulText.Name = "BulText"
        '
        'KAPAT
        '
        resources.ApplyResources(Me.KAPAT, "KAPAT")
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'dgcari
        '
        Me.dgcari.AllowUserToAddRows = False
        Me.dgcari.AllowUserToDeleteRows = False
        Me.dgcari.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        resources.ApplyResources(Me.dgcari, "dgcari")
        Me.dgcari.Name = "dgcari"
        Me.dgcari.ReadOnly = True
        Me.dgcari.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'FisCariWin
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BulText)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgcari)
        Me.Name = "FisCariWin"
        CType(Me.dgcari, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BulText As System.Windows.Forms.TextBox
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgcari As System.Windows.Forms.DataGridView
End Class
