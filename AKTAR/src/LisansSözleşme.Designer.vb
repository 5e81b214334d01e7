<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LisansSözleşme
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Sözleşme = New System.Windows.Forms.TextBox()
        Me.KAPAT = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(250, 31)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Lisans Sözleşmesi"
        '
        'Sözleşme
        '
        Me.Sözleşme.BackColor = System.Drawing.Color.White
        Me.Sözleşme.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Sözleşme.Location = New System.Drawing.Point(18, 52)
        Me.Sözleşme.Multiline = True
        Me.Sözleşme.Name = "Sözleşme"
        Me.Sözleşme.ReadOnly = True
        Me.Sözleşme.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Sözleşme.Size = New System.Drawing.Size(580, 300)
        Me.Sözleşme.TabIndex = 1
        Me.Sözleşme.TabStop = False
        Me.Sözleşme.Text = "Lisans sözleşmesinin metni bu kopyada bulunmamaktadır." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sözleşme metni için yazılımcınızla irtibat kurunuz."
        '
        'KAPAT
        '
        Me.KAPAT.Location = New System.Drawing.Point(474, 362)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 40)
        Me.KAPAT.TabIndex = 0
        Me.KAPAT.Text = "(K) KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = True
        '
        'LisansSözleşme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(616, 414)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.Sözleşme)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LisansSözleşme"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lisans Sözleşmesi"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Sözleşme As System.Windows.Forms.TextBox
    Friend WithEvents KAPAT As System.Windows.Forms.Button
End Class
