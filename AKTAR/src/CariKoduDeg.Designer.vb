<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CariKoduDeg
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
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.İşlemTipi = New System.Windows.Forms.TextBox
        Me.EskiKod = New System.Windows.Forms.TextBox
        Me.İsim1 = New System.Windows.Forms.TextBox
        Me.YeniKod = New System.Windows.Forms.TextBox
        Me.DEĞİŞTİR = New System.Windows.Forms.Button
        Me.KAPAT = New System.Windows.Forms.Button
        Label1 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label1.Location = New System.Drawing.Point(10, 11)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(71, 17)
        Label1.TabIndex = 50
        Label1.Text = "İşlem Tipi:"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label2.Location = New System.Drawing.Point(10, 40)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(76, 17)
        Label2.TabIndex = 51
        Label2.Text = "Eski Kodu:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label3.Location = New System.Drawing.Point(10, 69)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(44, 17)
        Label3.TabIndex = 52
        Label3.Text = "İsim1:"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label4.Location = New System.Drawing.Point(10, 98)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(77, 17)
        Label4.TabIndex = 53
        Label4.Text = "Yeni Kodu:"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Location = New System.Drawing.Point(12, 12)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(606, 40)
        Me.Panel4.TabIndex = 169
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label31.Location = New System.Drawing.Point(3, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(248, 31)
        Me.Label31.TabIndex = 93
        Me.Label31.Text = "Cari Kodu Değiştir"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Label1)
        Me.Panel1.Controls.Add(Me.İşlemTipi)
        Me.Panel1.Controls.Add(Label2)
        Me.Panel1.Controls.Add(Me.EskiKod)
        Me.Panel1.Controls.Add(Label3)
        Me.Panel1.Controls.Add(Me.İsim1)
        Me.Panel1.Controls.Add(Label4)
        Me.Panel1.Controls.Add(Me.YeniKod)
        Me.Panel1.Controls.Add(Me.DEĞİŞTİR)
        Me.Panel1.Controls.Add(Me.KAPAT)
        Me.Panel1.Location = New System.Drawing.Point(12, 58)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(606, 135)
        Me.Panel1.TabIndex = 170
        '
        'İşlemTipi
        '
        Me.İşlemTipi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.İşlemTipi.Location = New System.Drawing.Point(95, 8)
        Me.İşlemTipi.MaxLength = 16
        Me.İşlemTipi.Name = "İşlemTipi"
        Me.İşlemTipi.ReadOnly = True
        Me.İşlemTipi.Size = New System.Drawing.Size(123, 23)
        Me.İşlemTipi.TabIndex = 0
        Me.İşlemTipi.TabStop = False
        '
        'EskiKod
        '
        Me.EskiKod.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.EskiKod.Location = New System.Drawing.Point(95, 37)
        Me.EskiKod.MaxLength = 16
        Me.EskiKod.Name = "EskiKod"
        Me.EskiKod.Size = New System.Drawing.Size(123, 23)
        Me.EskiKod.TabIndex = 1
        '
        'İsim1
        '
        Me.İsim1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.İsim1.Location = New System.Drawing.Point(95, 66)
        Me.İsim1.MaxLength = 30
        Me.İsim1.Name = "İsim1"
        Me.İsim1.ReadOnly = True
        Me.İsim1.Size = New System.Drawing.Size(341, 23)
        Me.İsim1.TabIndex = 0
        Me.İsim1.TabStop = False
        '
        'YeniKod
        '
        Me.YeniKod.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.YeniKod.Location = New System.Drawing.Point(95, 95)
        Me.YeniKod.MaxLength = 16
        Me.YeniKod.Name = "YeniKod"
        Me.YeniKod.Size = New System.Drawing.Size(123, 23)
        Me.YeniKod.TabIndex = 2
        '
        'DEĞİŞTİR
        '
        Me.DEĞİŞTİR.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DEĞİŞTİR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DEĞİŞTİR.Location = New System.Drawing.Point(454, 8)
        Me.DEĞİŞTİR.Name = "DEĞİŞTİR"
        Me.DEĞİŞTİR.Size = New System.Drawing.Size(124, 50)
        Me.DEĞİŞTİR.TabIndex = 3
        Me.DEĞİŞTİR.Text = "DEĞİŞTİR"
        Me.DEĞİŞTİR.UseVisualStyleBackColor = False
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Location = New System.Drawing.Point(454, 68)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 50)
        Me.KAPAT.TabIndex = 4
        Me.KAPAT.Text = "KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'CariKoduDeg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(629, 205)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Name = "CariKoduDeg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cari Kodu Değiştir"
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents İşlemTipi As System.Windows.Forms.TextBox
    Friend WithEvents EskiKod As System.Windows.Forms.TextBox
    Friend WithEvents İsim1 As System.Windows.Forms.TextBox
    Friend WithEvents YeniKod As System.Windows.Forms.TextBox
    Friend WithEvents DEĞİŞTİR As System.Windows.Forms.Button
    Friend WithEvents KAPAT As System.Windows.Forms.Button
End Class
