<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lisans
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LisansTarihi = New System.Windows.Forms.Label()
        Me.LisansDurumu = New System.Windows.Forms.Label()
        Me.KAPAT = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 31)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Lisans İşlemi"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Lisans Bitiş Tarihi :"
        '
        'LisansTarihi
        '
        Me.LisansTarihi.AutoSize = True
        Me.LisansTarihi.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LisansTarihi.ForeColor = System.Drawing.Color.Red
        Me.LisansTarihi.Location = New System.Drawing.Point(190, 60)
        Me.LisansTarihi.Name = "LisansTarihi"
        Me.LisansTarihi.Size = New System.Drawing.Size(14, 20)
        Me.LisansTarihi.TabIndex = 2
        Me.LisansTarihi.Text = "."
        '
        'LisansDurumu
        '
        Me.LisansDurumu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LisansDurumu.Location = New System.Drawing.Point(15, 95)
        Me.LisansDurumu.Name = "LisansDurumu"
        Me.LisansDurumu.Size = New System.Drawing.Size(440, 45)
        Me.LisansDurumu.TabIndex = 3
        Me.LisansDurumu.Text = "."
        '
        'KAPAT
        '
        Me.KAPAT.Location = New System.Drawing.Point(331, 150)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 40)
        Me.KAPAT.TabIndex = 4
        Me.KAPAT.Text = "(K) KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = True
        '
        'Lisans
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 202)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.LisansDurumu)
        Me.Controls.Add(Me.LisansTarihi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Lisans"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lisans"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LisansTarihi As System.Windows.Forms.Label
    Friend WithEvents LisansDurumu As System.Windows.Forms.Label
    Friend WithEvents KAPAT As System.Windows.Forms.Button
End Class
