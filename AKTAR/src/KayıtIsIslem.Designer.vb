<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KayıtIsIslem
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
        Dim Label15 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label20 As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim Label24 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label26 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KayıtIsIslem))
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.KAYDET = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.DEĞİŞTİR = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SİL = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.KAPAT = New System.Windows.Forms.ToolStripButton
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Ünvan2 = New System.Windows.Forms.TextBox
        Me.BCariKodu_Bul = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Ünvan1 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.CariKodu = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.KayıtNo = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Tel = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.RandevuTarihi = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.KayıtTarihi = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.SonDurum = New System.Windows.Forms.ComboBox
        Me.KaydıKapat = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.TalepEdilen = New System.Windows.Forms.TextBox
        Me.GerekliMalzeme = New System.Windows.Forms.TextBox
        Me.Ücretlendirme = New System.Windows.Forms.TextBox
        Me.İşTipi = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.İşBitişTarihi = New System.Windows.Forms.TextBox
        Label25 = New System.Windows.Forms.Label
        Label26 = New System.Windows.Forms.Label
        Label15 = New System.Windows.Forms.Label
        Label16 = New System.Windows.Forms.Label
        Label17 = New System.Windows.Forms.Label
        Label18 = New System.Windows.Forms.Label
        Label19 = New System.Windows.Forms.Label
        Label20 = New System.Windows.Forms.Label
        Label21 = New System.Windows.Forms.Label
        Label22 = New System.Windows.Forms.Label
        Label23 = New System.Windows.Forms.Label
        Label24 = New System.Windows.Forms.Label
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.Location = New System.Drawing.Point(22, 35)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(33, 13)
        Label25.TabIndex = 79
        Label25.Text = "Web:"
        '
        'Label26
        '
        Label26.AutoSize = True
        Label26.Location = New System.Drawing.Point(22, 9)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(38, 13)
        Label26.TabIndex = 77
        Label26.Text = "E-mail:"
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.Location = New System.Drawing.Point(22, 9)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(43, 13)
        Label15.TabIndex = 56
        Label15.Text = "Adres1:"
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Location = New System.Drawing.Point(22, 35)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(43, 13)
        Label16.TabIndex = 58
        Label16.Text = "Adres2:"
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Location = New System.Drawing.Point(22, 165)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(57, 13)
        Label17.TabIndex = 74
        Label17.Text = "Uyg. Fiyat:"
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Location = New System.Drawing.Point(22, 61)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(62, 13)
        Label18.TabIndex = 64
        Label18.Text = "PostaKodu:"
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.Location = New System.Drawing.Point(211, 142)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(27, 13)
        Label19.TabIndex = 68
        Label19.Text = "Fax:"
        '
        'Label20
        '
        Label20.AutoSize = True
        Label20.Location = New System.Drawing.Point(211, 116)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(34, 13)
        Label20.TabIndex = 72
        Label20.Text = "V.No:"
        '
        'Label21
        '
        Label21.AutoSize = True
        Label21.Location = New System.Drawing.Point(22, 139)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(46, 13)
        Label21.TabIndex = 66
        Label21.Text = "Telefon:"
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.Location = New System.Drawing.Point(22, 87)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(27, 13)
        Label22.TabIndex = 60
        Label22.Text = "İlçe:"
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.Location = New System.Drawing.Point(22, 113)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(52, 13)
        Label23.TabIndex = 70
        Label23.Text = "V.Dairesi:"
        '
        'Label24
        '
        Label24.AutoSize = True
        Label24.Location = New System.Drawing.Point(211, 90)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(15, 13)
        Label24.TabIndex = 62
        Label24.Text = "İl:"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(88, 32)
        Me.TextBox11.MaxLength = 30
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(291, 20)
        Me.TextBox11.TabIndex = 78
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 34)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(191, 31)
        Me.Label1.TabIndex = 84
        Me.Label1.Text = "İş Takibi Kaydı"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KAYDET, Me.ToolStripSeparator3, Me.DEĞİŞTİR, Me.ToolStripSeparator1, Me.SİL, Me.ToolStripSeparator2, Me.KAPAT})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(759, 25)
        Me.ToolStrip1.TabIndex = 85
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'KAYDET
        '
        Me.KAYDET.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.KAYDET.Image = CType(resources.GetObject("KAYDET.Image"), System.Drawing.Image)
        Me.KAYDET.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.KAYDET.Name = "KAYDET"
        Me.KAYDET.Size = New System.Drawing.Size(76, 22)
        Me.KAYDET.Text = "Kaydet"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'DEĞİŞTİR
        '
        Me.DEĞİŞTİR.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.DEĞİŞTİR.Image = CType(resources.GetObject("DEĞİŞTİR.Image"), System.Drawing.Image)
        Me.DEĞİŞTİR.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DEĞİŞTİR.Name = "DEĞİŞTİR"
        Me.DEĞİŞTİR.Size = New System.Drawing.Size(83, 22)
        Me.DEĞİŞTİR.Text = "Değiştir"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'SİL
        '
        Me.SİL.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SİL.Image = CType(resources.GetObject("SİL.Image"), System.Drawing.Image)
        Me.SİL.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SİL.Name = "SİL"
        Me.SİL.Size = New System.Drawing.Size(45, 22)
        Me.SİL.Text = "Sil"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'KAPAT
        '
        Me.KAPAT.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.KAPAT.Image = CType(resources.GetObject("KAPAT.Image"), System.Drawing.Image)
        Me.KAPAT.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(68, 22)
        Me.KAPAT.Text = "Kapat"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(88, 58)
        Me.TextBox4.MaxLength = 5
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(102, 20)
        Me.TextBox4.TabIndex = 6
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(277, 139)
        Me.TextBox5.MaxLength = 15
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(102, 20)
        Me.TextBox5.TabIndex = 10
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(277, 113)
        Me.TextBox6.MaxLength = 15
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(102, 20)
        Me.TextBox6.TabIndex = 12
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(88, 110)
        Me.TextBox7.MaxLength = 15
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(102, 20)
        Me.TextBox7.TabIndex = 11
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(88, 136)
        Me.TextBox8.MaxLength = 15
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(102, 20)
        Me.TextBox8.TabIndex = 9
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(88, 6)
        Me.TextBox12.MaxLength = 30
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(291, 20)
        Me.TextBox12.TabIndex = 76
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(88, 84)
        Me.TextBox9.MaxLength = 15
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(102, 20)
        Me.TextBox9.TabIndex = 7
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(277, 87)
        Me.TextBox10.MaxLength = 15
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(102, 20)
        Me.TextBox10.TabIndex = 8
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(88, 32)
        Me.TextBox2.MaxLength = 30
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(291, 20)
        Me.TextBox2.TabIndex = 5
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(88, 6)
        Me.TextBox3.MaxLength = 30
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(291, 20)
        Me.TextBox3.TabIndex = 4
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Yok", "Fiyat1", "Fiyat2", "Fiyat3", "Fiyat4"})
        Me.ComboBox1.Location = New System.Drawing.Point(88, 162)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 13
        Me.ComboBox1.Text = "Yok"
        '
        'Ünvan2
        '
        Me.Ünvan2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Ünvan2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Ünvan2.Location = New System.Drawing.Point(382, 166)
        Me.Ünvan2.Margin = New System.Windows.Forms.Padding(4)
        Me.Ünvan2.MaxLength = 30
        Me.Ünvan2.Name = "Ünvan2"
        Me.Ünvan2.Size = New System.Drawing.Size(240, 26)
        Me.Ünvan2.TabIndex = 96
        '
        'BCariKodu_Bul
        '
        Me.BCariKodu_Bul.Location = New System.Drawing.Point(321, 137)
        Me.BCariKodu_Bul.Margin = New System.Windows.Forms.Padding(4)
        Me.BCariKodu_Bul.Name = "BCariKodu_Bul"
        Me.BCariKodu_Bul.Size = New System.Drawing.Size(64, 25)
        Me.BCariKodu_Bul.TabIndex = 94
        Me.BCariKodu_Bul.Text = "Seç"
        Me.BCariKodu_Bul.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.Location = New System.Drawing.Point(18, 173)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 17)
        Me.Label13.TabIndex = 108
        Me.Label13.Text = "Ünvan :"
        '
        'Ünvan1
        '
        Me.Ünvan1.BackColor = System.Drawing.Color.White
        Me.Ünvan1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ünvan1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Ünvan1.Location = New System.Drawing.Point(141, 167)
        Me.Ünvan1.Margin = New System.Windows.Forms.Padding(4)
        Me.Ünvan1.MaxLength = 30
        Me.Ünvan1.Name = "Ünvan1"
        Me.Ünvan1.Size = New System.Drawing.Size(233, 26)
        Me.Ünvan1.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.Location = New System.Drawing.Point(17, 142)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 17)
        Me.Label12.TabIndex = 107
        Me.Label12.Text = "Cari Kodu :"
        '
        'CariKodu
        '
        Me.CariKodu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CariKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CariKodu.Location = New System.Drawing.Point(141, 137)
        Me.CariKodu.Margin = New System.Windows.Forms.Padding(4)
        Me.CariKodu.MaxLength = 16
        Me.CariKodu.Name = "CariKodu"
        Me.CariKodu.Size = New System.Drawing.Size(177, 26)
        Me.CariKodu.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(20, 111)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 17)
        Me.Label10.TabIndex = 106
        Me.Label10.Text = "İş Tipi :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(20, 83)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 17)
        Me.Label9.TabIndex = 105
        Me.Label9.Text = "Kayıt No :"
        '
        'KayıtNo
        '
        Me.KayıtNo.BackColor = System.Drawing.SystemColors.Control
        Me.KayıtNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KayıtNo.Location = New System.Drawing.Point(143, 81)
        Me.KayıtNo.Margin = New System.Windows.Forms.Padding(4)
        Me.KayıtNo.MaxLength = 10
        Me.KayıtNo.Name = "KayıtNo"
        Me.KayıtNo.ReadOnly = True
        Me.KayıtNo.Size = New System.Drawing.Size(177, 23)
        Me.KayıtNo.TabIndex = 90
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 203)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 17)
        Me.Label2.TabIndex = 121
        Me.Label2.Text = "Tel  :"
        '
        'Tel
        '
        Me.Tel.BackColor = System.Drawing.Color.White
        Me.Tel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tel.Location = New System.Drawing.Point(141, 198)
        Me.Tel.Margin = New System.Windows.Forms.Padding(4)
        Me.Tel.MaxLength = 15
        Me.Tel.Name = "Tel"
        Me.Tel.Size = New System.Drawing.Size(233, 26)
        Me.Tel.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 234)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 17)
        Me.Label3.TabIndex = 123
        Me.Label3.Text = "Talep Edilen :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(19, 326)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(121, 17)
        Me.Label6.TabIndex = 125
        Me.Label6.Text = "Gerekli Malzeme :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(18, 412)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 17)
        Me.Label8.TabIndex = 127
        Me.Label8.Text = "Ücretlendirme :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.Location = New System.Drawing.Point(268, 501)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 17)
        Me.Label14.TabIndex = 133
        Me.Label14.Text = "Randevu Tarihi :"
        '
        'RandevuTarihi
        '
        Me.RandevuTarihi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RandevuTarihi.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RandevuTarihi.Location = New System.Drawing.Point(420, 496)
        Me.RandevuTarihi.Margin = New System.Windows.Forms.Padding(4)
        Me.RandevuTarihi.MaxLength = 32767
        Me.RandevuTarihi.Name = "RandevuTarihi"
        Me.RandevuTarihi.Size = New System.Drawing.Size(126, 26)
        Me.RandevuTarihi.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(19, 501)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(87, 17)
        Me.Label11.TabIndex = 135
        Me.Label11.Text = "Kayıt Tarihi :"
        '
        'KayıtTarihi
        '
        Me.KayıtTarihi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KayıtTarihi.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KayıtTarihi.Location = New System.Drawing.Point(141, 496)
        Me.KayıtTarihi.Margin = New System.Windows.Forms.Padding(4)
        Me.KayıtTarihi.MaxLength = 2
        Me.KayıtTarihi.Name = "KayıtTarihi"
        Me.KayıtTarihi.ReadOnly = True
        Me.KayıtTarihi.Size = New System.Drawing.Size(114, 26)
        Me.KayıtTarihi.TabIndex = 900
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label27.Location = New System.Drawing.Point(19, 533)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(87, 17)
        Me.Label27.TabIndex = 136
        Me.Label27.Text = "Son Durum :"
        '
        'SonDurum
        '
        Me.SonDurum.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SonDurum.FormattingEnabled = True
        Me.SonDurum.Items.AddRange(New Object() {"SERVİSE GİDECEK", "TEKLİF VERİLECEK", "SİPARİŞ VERİLECEK", "ÜRÜN GELECEK BEKLENİYOR", "MÜŞTERİDEN CEVAP BEKLENİYOR"})
        Me.SonDurum.Location = New System.Drawing.Point(141, 527)
        Me.SonDurum.Margin = New System.Windows.Forms.Padding(4)
        Me.SonDurum.Name = "SonDurum"
        Me.SonDurum.Size = New System.Drawing.Size(417, 28)
        Me.SonDurum.TabIndex = 9
        Me.SonDurum.Text = "LÜTFEN SEÇİNİZ..."
        '
        'KaydıKapat
        '
        Me.KaydıKapat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KaydıKapat.FormattingEnabled = True
        Me.KaydıKapat.Items.AddRange(New Object() {"KAYIDI KAPAT"})
        Me.KaydıKapat.Location = New System.Drawing.Point(141, 560)
        Me.KaydıKapat.Margin = New System.Windows.Forms.Padding(4)
        Me.KaydıKapat.Name = "KaydıKapat"
        Me.KaydıKapat.Size = New System.Drawing.Size(417, 28)
        Me.KaydıKapat.TabIndex = 10
        Me.KaydıKapat.Text = "LÜTFEN SEÇİNİZ..."
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label28.Location = New System.Drawing.Point(19, 566)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(103, 17)
        Me.Label28.TabIndex = 138
        Me.Label28.Text = "Kayıdı KAPAT :"
        '
        'TalepEdilen
        '
        Me.TalepEdilen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TalepEdilen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TalepEdilen.Location = New System.Drawing.Point(141, 229)
        Me.TalepEdilen.Margin = New System.Windows.Forms.Padding(4)
        Me.TalepEdilen.Multiline = True
        Me.TalepEdilen.Name = "TalepEdilen"
        Me.TalepEdilen.Size = New System.Drawing.Size(481, 84)
        Me.TalepEdilen.TabIndex = 5
        '
        'GerekliMalzeme
        '
        Me.GerekliMalzeme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GerekliMalzeme.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GerekliMalzeme.Location = New System.Drawing.Point(141, 318)
        Me.GerekliMalzeme.Margin = New System.Windows.Forms.Padding(4)
        Me.GerekliMalzeme.Multiline = True
        Me.GerekliMalzeme.Name = "GerekliMalzeme"
        Me.GerekliMalzeme.Size = New System.Drawing.Size(481, 84)
        Me.GerekliMalzeme.TabIndex = 6
        '
        'Ücretlendirme
        '
        Me.Ücretlendirme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ücretlendirme.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Ücretlendirme.Location = New System.Drawing.Point(141, 407)
        Me.Ücretlendirme.Margin = New System.Windows.Forms.Padding(4)
        Me.Ücretlendirme.Multiline = True
        Me.Ücretlendirme.Name = "Ücretlendirme"
        Me.Ücretlendirme.Size = New System.Drawing.Size(481, 84)
        Me.Ücretlendirme.TabIndex = 7
        '
        'İşTipi
        '
        Me.İşTipi.BackColor = System.Drawing.SystemColors.Control
        Me.İşTipi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.İşTipi.Location = New System.Drawing.Point(143, 109)
        Me.İşTipi.Margin = New System.Windows.Forms.Padding(4)
        Me.İşTipi.MaxLength = 10
        Me.İşTipi.Name = "İşTipi"
        Me.İşTipi.ReadOnly = True
        Me.İşTipi.Size = New System.Drawing.Size(177, 23)
        Me.İşTipi.TabIndex = 901
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(19, 598)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 17)
        Me.Label4.TabIndex = 903
        Me.Label4.Text = "İşBitiş Tarihi :"
        '
        'İşBitişTarihi
        '
        Me.İşBitişTarihi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.İşBitişTarihi.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.İşBitişTarihi.Location = New System.Drawing.Point(141, 593)
        Me.İşBitişTarihi.Margin = New System.Windows.Forms.Padding(4)
        Me.İşBitişTarihi.MaxLength = 2
        Me.İşBitişTarihi.Name = "İşBitişTarihi"
        Me.İşBitişTarihi.ReadOnly = True
        Me.İşBitişTarihi.Size = New System.Drawing.Size(114, 26)
        Me.İşBitişTarihi.TabIndex = 902
        '
        'KayıtIsIslem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(759, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.İşBitişTarihi)
        Me.Controls.Add(Me.İşTipi)
        Me.Controls.Add(Me.Ücretlendirme)
        Me.Controls.Add(Me.GerekliMalzeme)
        Me.Controls.Add(Me.TalepEdilen)
        Me.Controls.Add(Me.KaydıKapat)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.SonDurum)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.KayıtTarihi)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.RandevuTarihi)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Tel)
        Me.Controls.Add(Me.Ünvan2)
        Me.Controls.Add(Me.BCariKodu_Bul)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Ünvan1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CariKodu)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.KayıtNo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Location = New System.Drawing.Point(50, 50)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "KayıtIsIslem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "MibeLio.net  -  İŞ TAKİBİ KAYDI"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents KAYDET As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DEĞİŞTİR As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SİL As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KAPAT As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Ünvan2 As System.Windows.Forms.TextBox
    Friend WithEvents BCariKodu_Bul As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Ünvan1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CariKodu As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents KayıtNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tel As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents RandevuTarihi As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents KayıtTarihi As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents SonDurum As System.Windows.Forms.ComboBox
    Friend WithEvents KaydıKapat As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TalepEdilen As System.Windows.Forms.TextBox
    Friend WithEvents GerekliMalzeme As System.Windows.Forms.TextBox
    Friend WithEvents Ücretlendirme As System.Windows.Forms.TextBox
    Friend WithEvents İşTipi As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents İşBitişTarihi As System.Windows.Forms.TextBox
End Class
