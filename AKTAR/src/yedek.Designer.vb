<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class yedek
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Klasör = New System.Windows.Forms.TextBox()
        Me.KLASORSEC = New System.Windows.Forms.Button()
        Me.YEDEKLE = New System.Windows.Forms.Button()
        Me.KAPAT = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 31)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Yedekleme"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(14, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(300, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Usb Bellek'e Yedekleme Yapınız."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Klasör :"
        '
        'Klasör
        '
        Me.Klasör.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Klasör.Location = New System.Drawing.Point(80, 90)
        Me.Klasör.Name = "Klasör"
        Me.Klasör.Size = New System.Drawing.Size(330, 23)
        Me.Klasör.TabIndex = 3
        '
        'KLASORSEC
        '
        Me.KLASORSEC.Location = New System.Drawing.Point(416, 89)
        Me.KLASORSEC.Name = "KLASORSEC"
        Me.KLASORSEC.Size = New System.Drawing.Size(39, 25)
        Me.KLASORSEC.TabIndex = 4
        Me.KLASORSEC.Text = "..."
        Me.KLASORSEC.UseVisualStyleBackColor = True
        '
        'YEDEKLE
        '
        Me.YEDEKLE.Location = New System.Drawing.Point(201, 130)
        Me.YEDEKLE.Name = "YEDEKLE"
        Me.YEDEKLE.Size = New System.Drawing.Size(124, 40)
        Me.YEDEKLE.TabIndex = 5
        Me.YEDEKLE.Text = "YEDEKLE"
        Me.YEDEKLE.UseVisualStyleBackColor = True
        '
        'KAPAT
        '
        Me.KAPAT.Location = New System.Drawing.Point(331, 130)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 40)
        Me.KAPAT.TabIndex = 6
        Me.KAPAT.Text = "(K) KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = True
        '
        'yedek
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 182)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.YEDEKLE)
        Me.Controls.Add(Me.KLASORSEC)
        Me.Controls.Add(Me.Klasör)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "yedek"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Yedekleme"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Klasör As System.Windows.Forms.TextBox
    Friend WithEvents KLASORSEC As System.Windows.Forms.Button
    Friend WithEvents YEDEKLE As System.Windows.Forms.Button
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
