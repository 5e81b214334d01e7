<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FisCariDegistir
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
        Dim Label6 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim CariKoduLabel As System.Windows.Forms.Label
        Dim İsim1Label As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Me.KAPAT = New System.Windows.Forms.Button
        Me.İPTAL = New System.Windows.Forms.Button
        Me.EKLE = New System.Windows.Forms.Button
        Me.FişNo = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.İşlemTipi = New System.Windows.Forms.ComboBox
        Me.Alacak = New System.Windows.Forms.TextBox
        Me.Borç = New System.Windows.Forms.TextBox
        Me.Açıklama = New System.Windows.Forms.TextBox
        Me.Tarih = New System.Windows.Forms.TextBox
        Me.CariKodu = New System.Windows.Forms.TextBox
        Me.İsim1 = New System.Windows.Forms.TextBox
        Me.BelgeNo = New System.Windows.Forms.TextBox
        Me.BelgeTürü = New System.Windows.Forms.TextBox
        Me.ToplamBorç = New System.Windows.Forms.TextBox
        Me.ToplamAlacak = New System.Windows.Forms.TextBox
        Me.GenelBorç = New System.Windows.Forms.TextBox
        Me.GenelAlacak = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Label6 = New System.Windows.Forms.Label
        Label5 = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        CariKoduLabel = New System.Windows.Forms.Label
        İsim1Label = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        Label9 = New System.Windows.Forms.Label
        Label13 = New System.Windows.Forms.Label
        Label14 = New System.Windows.Forms.Label
        Label15 = New System.Windows.Forms.Label
        Label16 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label6.Location = New System.Drawing.Point(10, 11)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(52, 17)
        Label6.TabIndex = 50
        Label6.Text = "Fiş No:"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label5.Location = New System.Drawing.Point(231, 185)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(54, 17)
        Label5.TabIndex = 46
        Label5.Text = "Alacak:"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label4.Location = New System.Drawing.Point(10, 185)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(41, 17)
        Label4.TabIndex = 44
        Label4.Text = "Borç:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label3.Location = New System.Drawing.Point(10, 127)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(71, 17)
        Label3.TabIndex = 42
        Label3.Text = "İşlem Tipi:"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label2.Location = New System.Drawing.Point(10, 156)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(68, 17)
        Label2.TabIndex = 40
        Label2.Text = "Açıklama:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label1.Location = New System.Drawing.Point(10, 98)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(45, 17)
        Label1.TabIndex = 38
        Label1.Text = "Tarih:"
        '
        'CariKoduLabel
        '
        CariKoduLabel.AutoSize = True
        CariKoduLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        CariKoduLabel.Location = New System.Drawing.Point(10, 40)
        CariKoduLabel.Name = "CariKoduLabel"
        CariKoduLabel.Size = New System.Drawing.Size(74, 17)
        CariKoduLabel.TabIndex = 27
        CariKoduLabel.Text = "Cari Kodu:"
        '
        'İsim1Label
        '
        İsim1Label.AutoSize = True
        İsim1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        İsim1Label.Location = New System.Drawing.Point(10, 69)
        İsim1Label.Name = "İsim1Label"
        İsim1Label.Size = New System.Drawing.Size(44, 17)
        İsim1Label.TabIndex = 36
        İsim1Label.Text = "İsim1:"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label8.Location = New System.Drawing.Point(12, 62)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(70, 17)
        Label8.TabIndex = 56
        Label8.Text = "Belge No:"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label7.Location = New System.Drawing.Point(12, 33)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(82, 17)
        Label7.TabIndex = 54
        Label7.Text = "Belge Türü:"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label9.Location = New System.Drawing.Point(3, 4)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(92, 17)
        Label9.TabIndex = 51
        Label9.Text = "Diğer Bilgiler:"
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label13.Location = New System.Drawing.Point(305, 33)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(92, 17)
        Label13.TabIndex = 146
        Label13.Text = "Toplam Borç:"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label14.Location = New System.Drawing.Point(305, 62)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(105, 17)
        Label14.TabIndex = 147
        Label14.Text = "Toplam Alacak:"
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label15.Location = New System.Drawing.Point(305, 91)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(92, 17)
        Label15.TabIndex = 150
        Label15.Text = "Bakiye Borç:"
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label16.Location = New System.Drawing.Point(305, 120)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(105, 17)
        Label16.TabIndex = 152
        Label16.Text = "Bakiye Alacak:"
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Location = New System.Drawing.Point(454, 155)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 50)
        Me.KAPAT.TabIndex = 12
        Me.KAPAT.Text = "KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'İPTAL
        '
        Me.İPTAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.İPTAL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.İPTAL.Location = New System.Drawing.Point(454, 99)
        Me.İPTAL.Name = "İPTAL"
        Me.İPTAL.Size = New System.Drawing.Size(124, 50)
        Me.İPTAL.TabIndex = 11
        Me.İPTAL.Text = "SİL"
        Me.İPTAL.UseVisualStyleBackColor = False
        '
        'EKLE
        '
        Me.EKLE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EKLE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EKLE.Location = New System.Drawing.Point(454, 43)
        Me.EKLE.Name = "EKLE"
        Me.EKLE.Size = New System.Drawing.Size(124, 50)
        Me.EKLE.TabIndex = 10
        Me.EKLE.Text = "DEĞİŞTİR"
        Me.EKLE.UseVisualStyleBackColor = False
        '
        'FişNo
        '
        Me.FişNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FişNo.Location = New System.Drawing.Point(90, 8)
        Me.FişNo.MaxLength = 16
        Me.FişNo.Name = "FişNo"
        Me.FişNo.ReadOnly = True
        Me.FişNo.Size = New System.Drawing.Size(123, 23)
        Me.FişNo.TabIndex = 0
        Me.FişNo.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.KAPAT)
        Me.Panel1.Controls.Add(Me.İPTAL)
        Me.Panel1.Controls.Add(Me.EKLE)
        Me.Panel1.Controls.Add(Me.FişNo)
        Me.Panel1.Controls.Add(Label6)
        Me.Panel1.Controls.Add(Me.İşlemTipi)
        Me.Panel1.Controls.Add(Label5)
        Me.Panel1.Controls.Add(Me.Alacak)
        Me.Panel1.Controls.Add(Label4)
        Me.Panel1.Controls.Add(Me.Borç)
        Me.Panel1.Controls.Add(Label3)
        Me.Panel1.Controls.Add(Label2)
        Me.Panel1.Controls.Add(Me.Açıklama)
        Me.Panel1.Controls.Add(Me.Tarih)
        Me.Panel1.Controls.Add(Label1)
        Me.Panel1.Controls.Add(Me.CariKodu)
        Me.Panel1.Controls.Add(CariKoduLabel)
        Me.Panel1.Controls.Add(İsim1Label)
        Me.Panel1.Controls.Add(Me.İsim1)
        Me.Panel1.Location = New System.Drawing.Point(12, 58)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(606, 220)
        Me.Panel1.TabIndex = 170
        '
        'İşlemTipi
        '
        Me.İşlemTipi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.İşlemTipi.FormattingEnabled = True
        Me.İşlemTipi.Items.AddRange(New Object() {"Nakit", "Çek", "Senet", "Havale", "Devir"})
        Me.İşlemTipi.Location = New System.Drawing.Point(90, 124)
        Me.İşlemTipi.Name = "İşlemTipi"
        Me.İşlemTipi.Size = New System.Drawing.Size(121, 24)
        Me.İşlemTipi.TabIndex = 2
        '
        'Alacak
        '
        Me.Alacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Alacak.Location = New System.Drawing.Point(308, 182)
        Me.Alacak.MaxLength = 30
        Me.Alacak.Name = "Alacak"
        Me.Alacak.Size = New System.Drawing.Size(123, 23)
        Me.Alacak.TabIndex = 5
        Me.Alacak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Borç
        '
        Me.Borç.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Borç.Location = New System.Drawing.Point(90, 182)
        Me.Borç.MaxLength = 30
        Me.Borç.Name = "Borç"
        Me.Borç.Size = New System.Drawing.Size(123, 23)
        Me.Borç.TabIndex = 4
        Me.Borç.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Açıklama
        '
        Me.Açıklama.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Açıklama.Location = New System.Drawing.Point(90, 153)
        Me.Açıklama.MaxLength = 50
        Me.Açıklama.Name = "Açıklama"
        Me.Açıklama.Size = New System.Drawing.Size(341, 23)
        Me.Açıklama.TabIndex = 3
        '
        'Tarih
        '
        Me.Tarih.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih.Location = New System.Drawing.Point(90, 95)
        Me.Tarih.MaxLength = 10
        Me.Tarih.Name = "Tarih"
        Me.Tarih.Size = New System.Drawing.Size(123, 23)
        Me.Tarih.TabIndex = 1
        '
        'CariKodu
        '
        Me.CariKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CariKodu.Location = New System.Drawing.Point(90, 37)
        Me.CariKodu.MaxLength = 16
        Me.CariKodu.Name = "CariKodu"
        Me.CariKodu.ReadOnly = True
        Me.CariKodu.Size = New System.Drawing.Size(123, 23)
        Me.CariKodu.TabIndex = 0
        Me.CariKodu.TabStop = False
        '
        'İsim1
        '
        Me.İsim1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.İsim1.Location = New System.Drawing.Point(90, 66)
        Me.İsim1.MaxLength = 30
        Me.İsim1.Name = "İsim1"
        Me.İsim1.ReadOnly = True
        Me.İsim1.Size = New System.Drawing.Size(341, 23)
        Me.İsim1.TabIndex = 0
        Me.İsim1.TabStop = False
        '
        'BelgeNo
        '
        Me.BelgeNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BelgeNo.Location = New System.Drawing.Point(121, 59)
        Me.BelgeNo.MaxLength = 16
        Me.BelgeNo.Name = "BelgeNo"
        Me.BelgeNo.ReadOnly = True
        Me.BelgeNo.Size = New System.Drawing.Size(164, 23)
        Me.BelgeNo.TabIndex = 55
        Me.BelgeNo.TabStop = False
        '
        'BelgeTürü
        '
        Me.BelgeTürü.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BelgeTürü.Location = New System.Drawing.Point(121, 30)
        Me.BelgeTürü.MaxLength = 16
        Me.BelgeTürü.Name = "BelgeTürü"
        Me.BelgeTürü.ReadOnly = True
        Me.BelgeTürü.Size = New System.Drawing.Size(164, 23)
        Me.BelgeTürü.TabIndex = 53
        Me.BelgeTürü.TabStop = False
        '
        'ToplamBorç
        '
        Me.ToplamBorç.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ToplamBorç.Location = New System.Drawing.Point(414, 30)
        Me.ToplamBorç.MaxLength = 16
        Me.ToplamBorç.Name = "ToplamBorç"
        Me.ToplamBorç.ReadOnly = True
        Me.ToplamBorç.Size = New System.Drawing.Size(164, 23)
        Me.ToplamBorç.TabIndex = 148
        Me.ToplamBorç.TabStop = False
        Me.ToplamBorç.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToplamAlacak
        '
        Me.ToplamAlacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ToplamAlacak.Location = New System.Drawing.Point(414, 59)
        Me.ToplamAlacak.MaxLength = 16
        Me.ToplamAlacak.Name = "ToplamAlacak"
        Me.ToplamAlacak.ReadOnly = True
        Me.ToplamAlacak.Size = New System.Drawing.Size(164, 23)
        Me.ToplamAlacak.TabIndex = 149
        Me.ToplamAlacak.TabStop = False
        Me.ToplamAlacak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GenelBorç
        '
        Me.GenelBorç.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GenelBorç.Location = New System.Drawing.Point(414, 88)
        Me.GenelBorç.MaxLength = 16
        Me.GenelBorç.Name = "GenelBorç"
        Me.GenelBorç.ReadOnly = True
        Me.GenelBorç.Size = New System.Drawing.Size(164, 23)
        Me.GenelBorç.TabIndex = 151
        Me.GenelBorç.TabStop = False
        Me.GenelBorç.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GenelAlacak
        '
        Me.GenelAlacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GenelAlacak.Location = New System.Drawing.Point(414, 117)
        Me.GenelAlacak.MaxLength = 16
        Me.GenelAlacak.Name = "GenelAlacak"
        Me.GenelAlacak.ReadOnly = True
        Me.GenelAlacak.Size = New System.Drawing.Size(164, 23)
        Me.GenelAlacak.TabIndex = 153
        Me.GenelAlacak.TabStop = False
        Me.GenelAlacak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label31.Location = New System.Drawing.Point(3, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(224, 31)
        Me.Label31.TabIndex = 93
        Me.Label31.Text = "Cari Fiş - Değiştir"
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
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.BelgeNo)
        Me.Panel3.Controls.Add(Label8)
        Me.Panel3.Controls.Add(Me.BelgeTürü)
        Me.Panel3.Controls.Add(Label7)
        Me.Panel3.Controls.Add(Label9)
        Me.Panel3.Controls.Add(Label13)
        Me.Panel3.Controls.Add(Label14)
        Me.Panel3.Controls.Add(Label15)
        Me.Panel3.Controls.Add(Label16)
        Me.Panel3.Controls.Add(Me.ToplamBorç)
        Me.Panel3.Controls.Add(Me.ToplamAlacak)
        Me.Panel3.Controls.Add(Me.GenelBorç)
        Me.Panel3.Controls.Add(Me.GenelAlacak)
        Me.Panel3.Location = New System.Drawing.Point(12, 284)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(606, 150)
        Me.Panel3.TabIndex = 171
        '
        'FisCariDegistir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(629, 446)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "FisCariDegistir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cari Fiş"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents İPTAL As System.Windows.Forms.Button
    Friend WithEvents EKLE As System.Windows.Forms.Button
    Friend WithEvents FişNo As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents İşlemTipi As System.Windows.Forms.ComboBox
    Friend WithEvents Alacak As System.Windows.Forms.TextBox
    Friend WithEvents Borç As System.Windows.Forms.TextBox
    Friend WithEvents Açıklama As System.Windows.Forms.TextBox
    Friend WithEvents Tarih As System.Windows.Forms.TextBox
    Friend WithEvents CariKodu As System.Windows.Forms.TextBox
    Friend WithEvents İsim1 As System.Windows.Forms.TextBox
    Friend WithEvents BelgeNo As System.Windows.Forms.TextBox
    Friend WithEvents BelgeTürü As System.Windows.Forms.TextBox
    Friend WithEvents ToplamBorç As System.Windows.Forms.TextBox
    Friend WithEvents ToplamAlacak As System.Windows.Forms.TextBox
    Friend WithEvents GenelBorç As System.Windows.Forms.TextBox
    Friend WithEvents GenelAlacak As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
