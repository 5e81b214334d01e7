<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CariEkle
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
        Dim ÜrünismiLabel As System.Windows.Forms.Label
        Dim ÜrünKoduLabel As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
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
        Dim Label32 As System.Windows.Forms.Label
        Dim Label33 As System.Windows.Forms.Label
        Dim Label34 As System.Windows.Forms.Label
        Dim Label35 As System.Windows.Forms.Label
        Dim Label36 As System.Windows.Forms.Label
        Dim Label37 As System.Windows.Forms.Label
        Dim Label38 As System.Windows.Forms.Label
        Dim Label39 As System.Windows.Forms.Label
        Dim Label40 As System.Windows.Forms.Label
        Dim Label41 As System.Windows.Forms.Label
        Dim Label42 As System.Windows.Forms.Label
        Dim Label43 As System.Windows.Forms.Label
        Dim Label44 As System.Windows.Forms.Label
        Dim Label45 As System.Windows.Forms.Label
        Dim Label46 As System.Windows.Forms.Label
        Dim Label47 As System.Windows.Forms.Label
        Dim Label48 As System.Windows.Forms.Label
        Dim Label52 As System.Windows.Forms.Label
        Dim Label51 As System.Windows.Forms.Label
        Dim Label27 As System.Windows.Forms.Label
        Dim Label28 As System.Windows.Forms.Label
        Dim Label29 As System.Windows.Forms.Label
        Dim Label30 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label49 As System.Windows.Forms.Label
        Dim Label50 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CariEkle))
        Me.İsim1 = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.KAYDET = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.DEĞİŞTİR = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SİL = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.KAPAT = New System.Windows.Forms.ToolStripButton()
        Me.CariKodu = New System.Windows.Forms.TextBox()
        Me.İsim2 = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Hoşgeldiniz = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.kodup = New System.Windows.Forms.Button()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Sifre = New System.Windows.Forms.TextBox()
        Me.Kullanici = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.İlgili4 = New System.Windows.Forms.TextBox()
        Me.İlgili3 = New System.Windows.Forms.TextBox()
        Me.İlgili2 = New System.Windows.Forms.TextBox()
        Me.İlgili1 = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Gsm = New System.Windows.Forms.TextBox()
        Me.web = New System.Windows.Forms.TextBox()
        Me.Email = New System.Windows.Forms.TextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Adres2 = New System.Windows.Forms.TextBox()
        Me.Adres1 = New System.Windows.Forms.TextBox()
        Me.PostaKodu = New System.Windows.Forms.TextBox()
        Me.Fax = New System.Windows.Forms.TextBox()
        Me.VergiNumarası = New System.Windows.Forms.TextBox()
        Me.VergiDairesi = New System.Windows.Forms.TextBox()
        Me.Telefon = New System.Windows.Forms.TextBox()
        Me.İlçe = New System.Windows.Forms.TextBox()
        Me.İl = New System.Windows.Forms.TextBox()
        Me.c = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.FaturaSenaryosu = New System.Windows.Forms.ComboBox()
        Me.FaturaTipi = New System.Windows.Forms.ComboBox()
        Me.İşlem = New System.Windows.Forms.TextBox()
        ÜrünismiLabel = New System.Windows.Forms.Label()
        ÜrünKoduLabel = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        Label20 = New System.Windows.Forms.Label()
        Label21 = New System.Windows.Forms.Label()
        Label22 = New System.Windows.Forms.Label()
        Label23 = New System.Windows.Forms.Label()
        Label24 = New System.Windows.Forms.Label()
        Label25 = New System.Windows.Forms.Label()
        Label26 = New System.Windows.Forms.Label()
        Label32 = New System.Windows.Forms.Label()
        Label33 = New System.Windows.Forms.Label()
        Label34 = New System.Windows.Forms.Label()
        Label35 = New System.Windows.Forms.Label()
        Label36 = New System.Windows.Forms.Label()
        Label37 = New System.Windows.Forms.Label()
        Label38 = New System.Windows.Forms.Label()
        Label39 = New System.Windows.Forms.Label()
        Label40 = New System.Windows.Forms.Label()
        Label41 = New System.Windows.Forms.Label()
        Label42 = New System.Windows.Forms.Label()
        Label43 = New System.Windows.Forms.Label()
        Label44 = New System.Windows.Forms.Label()
        Label45 = New System.Windows.Forms.Label()
        Label46 = New System.Windows.Forms.Label()
        Label47 = New System.Windows.Forms.Label()
        Label48 = New System.Windows.Forms.Label()
        Label52 = New System.Windows.Forms.Label()
        Label51 = New System.Windows.Forms.Label()
        Label27 = New System.Windows.Forms.Label()
        Label28 = New System.Windows.Forms.Label()
        Label29 = New System.Windows.Forms.Label()
        Label30 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label49 = New System.Windows.Forms.Label()
        Label50 = New System.Windows.Forms.Label()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.SuspendLayout()
        '
        'ÜrünismiLabel
        '
        ÜrünismiLabel.AutoSize = True
        ÜrünismiLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        ÜrünismiLabel.Location = New System.Drawing.Point(7, 37)
        ÜrünismiLabel.Name = "StokİsmiLabel"
        ÜrünismiLabel.Size = New System.Drawing.Size(44, 17)
        ÜrünismiLabel.TabIndex = 36
        ÜrünismiLabel.Text = "İsim1:"
        '
        'ÜrünKoduLabel
        '
        ÜrünKoduLabel.AutoSize = True
        ÜrünKoduLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        ÜrünKoduLabel.Location = New System.Drawing.Point(7, 10)
        ÜrünKoduLabel.Name = "StokKoduLabel"
        ÜrünKoduLabel.Size = New System.Drawing.Size(74, 17)
        ÜrünKoduLabel.TabIndex = 27
        ÜrünKoduLabel.Text = "Cari Kodu:"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label2.Location = New System.Drawing.Point(7, 64)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(44, 17)
        Label2.TabIndex = 54
        Label2.Text = "İsim2:"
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
        'Label32
        '
        Label32.AutoSize = True
        Label32.Location = New System.Drawing.Point(22, 9)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(43, 13)
        Label32.TabIndex = 56
        Label32.Text = "Adres1:"
        '
        'Label33
        '
        Label33.AutoSize = True
        Label33.Location = New System.Drawing.Point(22, 35)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(43, 13)
        Label33.TabIndex = 58
        Label33.Text = "Adres2:"
        '
        'Label34
        '
        Label34.AutoSize = True
        Label34.Location = New System.Drawing.Point(22, 165)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(57, 13)
        Label34.TabIndex = 74
        Label34.Text = "Uyg. Fiyat:"
        '
        'Label35
        '
        Label35.AutoSize = True
        Label35.Location = New System.Drawing.Point(22, 61)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(62, 13)
        Label35.TabIndex = 64
        Label35.Text = "PostaKodu:"
        '
        'Label36
        '
        Label36.AutoSize = True
        Label36.Location = New System.Drawing.Point(229, 142)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(27, 13)
        Label36.TabIndex = 68
        Label36.Text = "Fax:"
        '
        'Label37
        '
        Label37.AutoSize = True
        Label37.Location = New System.Drawing.Point(229, 116)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(34, 13)
        Label37.TabIndex = 72
        Label37.Text = "V.No:"
        '
        'Label38
        '
        Label38.AutoSize = True
        Label38.Location = New System.Drawing.Point(22, 139)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(46, 13)
        Label38.TabIndex = 66
        Label38.Text = "Telefon:"
        '
        'Label39
        '
        Label39.AutoSize = True
        Label39.Location = New System.Drawing.Point(22, 87)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(27, 13)
        Label39.TabIndex = 60
        Label39.Text = "İlçe:"
        '
        'Label40
        '
        Label40.AutoSize = True
        Label40.Location = New System.Drawing.Point(22, 113)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(52, 13)
        Label40.TabIndex = 70
        Label40.Text = "V.Dairesi:"
        '
        'Label41
        '
        Label41.AutoSize = True
        Label41.Location = New System.Drawing.Point(229, 90)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(15, 13)
        Label41.TabIndex = 62
        Label41.Text = "İl:"
        '
        'Label42
        '
        Label42.AutoSize = True
        Label42.Location = New System.Drawing.Point(22, 67)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(31, 13)
        Label42.TabIndex = 81
        Label42.Text = "Gsm:"
        '
        'Label43
        '
        Label43.AutoSize = True
        Label43.Location = New System.Drawing.Point(22, 38)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(33, 13)
        Label43.TabIndex = 79
        Label43.Text = "Web:"
        '
        'Label44
        '
        Label44.AutoSize = True
        Label44.Location = New System.Drawing.Point(22, 9)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(38, 13)
        Label44.TabIndex = 77
        Label44.Text = "E-mail:"
        '
        'Label45
        '
        Label45.AutoSize = True
        Label45.Location = New System.Drawing.Point(22, 87)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(48, 13)
        Label45.TabIndex = 87
        Label45.Text = "Yönetici:"
        '
        'Label46
        '
        Label46.AutoSize = True
        Label46.Location = New System.Drawing.Point(22, 61)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(60, 13)
        Label46.TabIndex = 85
        Label46.Text = "Muhasebe:"
        '
        'Label47
        '
        Label47.AutoSize = True
        Label47.Location = New System.Drawing.Point(22, 35)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(59, 13)
        Label47.TabIndex = 83
        Label47.Text = "Pazarlama:"
        '
        'Label48
        '
        Label48.AutoSize = True
        Label48.Location = New System.Drawing.Point(22, 9)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(51, 13)
        Label48.TabIndex = 81
        Label48.Text = "Sevkiyat:"
        '
        'Label52
        '
        Label52.AutoSize = True
        Label52.Location = New System.Drawing.Point(18, 30)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(64, 17)
        Label52.TabIndex = 89
        Label52.Text = "Kullanıcı:"
        '
        'Label51
        '
        Label51.AutoSize = True
        Label51.Location = New System.Drawing.Point(18, 59)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(41, 17)
        Label51.TabIndex = 91
        Label51.Text = "Şifre:"
        '
        'Label27
        '
        Label27.AutoSize = True
        Label27.Location = New System.Drawing.Point(255, 189)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(35, 17)
        Label27.TabIndex = 81
        Label27.Text = "Tipi:"
        '
        'Label28
        '
        Label28.AutoSize = True
        Label28.Location = New System.Drawing.Point(36, 30)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(86, 17)
        Label28.TabIndex = 83
        Label28.Text = "Özel Kodu1:"
        '
        'Label29
        '
        Label29.AutoSize = True
        Label29.Location = New System.Drawing.Point(41, 59)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(81, 17)
        Label29.TabIndex = 85
        Label29.Text = "Sabit İsk.%:"
        '
        'Label30
        '
        Label30.AutoSize = True
        Label30.Location = New System.Drawing.Point(46, 88)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(76, 17)
        Label30.TabIndex = 87
        Label30.Text = "Vade Gün:"
        AddHandler Label30.Click, AddressOf Me.Label30_Click
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Location = New System.Drawing.Point(18, 30)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(51, 17)
        Label13.TabIndex = 77
        Label13.Text = "E-mail:"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Location = New System.Drawing.Point(18, 59)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(41, 17)
        Label14.TabIndex = 79
        Label14.Text = "Web:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(18, 88)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(41, 17)
        Label1.TabIndex = 81
        Label1.Text = "Gsm:"
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Location = New System.Drawing.Point(271, 111)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(18, 17)
        Label6.TabIndex = 62
        Label6.Text = "İl:"
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.Location = New System.Drawing.Point(53, 137)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(69, 17)
        Label11.TabIndex = 70
        Label11.Text = "V.Dairesi:"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Location = New System.Drawing.Point(89, 111)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(33, 17)
        Label5.TabIndex = 60
        Label5.Text = "İlçe:"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Location = New System.Drawing.Point(62, 163)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(60, 17)
        Label9.TabIndex = 66
        Label9.Text = "Telefon:"
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Location = New System.Drawing.Point(246, 140)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(43, 17)
        Label10.TabIndex = 72
        Label10.Text = "V.No:"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Location = New System.Drawing.Point(255, 163)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(34, 17)
        Label8.TabIndex = 68
        Label8.Text = "Fax:"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Location = New System.Drawing.Point(37, 85)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(85, 17)
        Label7.TabIndex = 64
        Label7.Text = "Posta Kodu:"
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.Location = New System.Drawing.Point(47, 189)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(75, 17)
        Label12.TabIndex = 74
        Label12.Text = "Uyg. Fiyat:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(65, 59)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(57, 17)
        Label3.TabIndex = 58
        Label3.Text = "Adres2:"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(65, 30)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(57, 17)
        Label4.TabIndex = 56
        Label4.Text = "Adres1:"
        '
        'Label49
        '
        Label49.AutoSize = True
        Label49.Location = New System.Drawing.Point(28, 72)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(153, 17)
        Label49.TabIndex = 91
        Label49.Text = "FATURA SENARYOSU"
        '
        'Label50
        '
        Label50.AutoSize = True
        Label50.Location = New System.Drawing.Point(90, 43)
        Label50.Name = "Label50"
        Label50.Size = New System.Drawing.Size(91, 17)
        Label50.TabIndex = 90
        Label50.Text = "FATURA TİPİ"
        '
        'İsim1
        '
        Me.İsim1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.İsim1.Location = New System.Drawing.Point(87, 34)
        Me.İsim1.MaxLength = 30
        Me.İsim1.Name = "İsim1"
        Me.İsim1.Size = New System.Drawing.Size(335, 23)
        Me.İsim1.TabIndex = 2
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KAYDET, Me.ToolStripSeparator3, Me.DEĞİŞTİR, Me.ToolStripSeparator1, Me.SİL, Me.ToolStripSeparator2, Me.KAPAT})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(489, 25)
        Me.ToolStrip1.TabIndex = 52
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
        'CariKodu
        '
        Me.CariKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CariKodu.Location = New System.Drawing.Point(87, 6)
        Me.CariKodu.MaxLength = 16
        Me.CariKodu.Name = "CariKodu"
        Me.CariKodu.Size = New System.Drawing.Size(100, 23)
        Me.CariKodu.TabIndex = 1
        '
        'İsim2
        '
        Me.İsim2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.İsim2.Location = New System.Drawing.Point(87, 61)
        Me.İsim2.MaxLength = 30
        Me.İsim2.Name = "İsim2"
        Me.İsim2.Size = New System.Drawing.Size(335, 23)
        Me.İsim2.TabIndex = 3
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Hoşgeldiniz})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 468)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(489, 22)
        Me.StatusStrip1.TabIndex = 75
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Hoşgeldiniz
        '
        Me.Hoşgeldiniz.Name = "Hoşgeldiniz"
        Me.Hoşgeldiniz.Size = New System.Drawing.Size(69, 17)
        Me.Hoşgeldiniz.Text = "Hoşgeldiniz"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TextBox2)
        Me.TabPage3.Controls.Add(Label15)
        Me.TabPage3.Controls.Add(Me.TextBox3)
        Me.TabPage3.Controls.Add(Label16)
        Me.TabPage3.Controls.Add(Me.ComboBox1)
        Me.TabPage3.Controls.Add(Me.TextBox4)
        Me.TabPage3.Controls.Add(Label17)
        Me.TabPage3.Controls.Add(Label18)
        Me.TabPage3.Controls.Add(Me.TextBox5)
        Me.TabPage3.Controls.Add(Me.TextBox6)
        Me.TabPage3.Controls.Add(Label19)
        Me.TabPage3.Controls.Add(Me.TextBox7)
        Me.TabPage3.Controls.Add(Me.TextBox8)
        Me.TabPage3.Controls.Add(Label20)
        Me.TabPage3.Controls.Add(Label21)
        Me.TabPage3.Controls.Add(Label22)
        Me.TabPage3.Controls.Add(Me.TextBox9)
        Me.TabPage3.Controls.Add(Label23)
        Me.TabPage3.Controls.Add(Label24)
        Me.TabPage3.Controls.Add(Me.TextBox10)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(424, 195)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Fatura Bilgileri"
        Me.TabPage3.UseVisualStyleBackColor = True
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
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TextBox11)
        Me.TabPage4.Controls.Add(Label25)
        Me.TabPage4.Controls.Add(Me.TextBox12)
        Me.TabPage4.Controls.Add(Label26)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(424, 195)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Diğer İletişim Bilgileri"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(88, 32)
        Me.TextBox11.MaxLength = 30
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(291, 20)
        Me.TextBox11.TabIndex = 78
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(88, 6)
        Me.TextBox12.MaxLength = 30
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(291, 20)
        Me.TextBox12.TabIndex = 76
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Location = New System.Drawing.Point(9, 28)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(468, 40)
        Me.Panel4.TabIndex = 107
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label31.Location = New System.Drawing.Point(3, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(312, 31)
        Me.Label31.TabIndex = 93
        Me.Label31.Text = "Cari Kart - Ekle / Değiştir"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.kodup)
        Me.Panel1.Controls.Add(Me.İsim2)
        Me.Panel1.Controls.Add(Me.CariKodu)
        Me.Panel1.Controls.Add(ÜrünKoduLabel)
        Me.Panel1.Controls.Add(ÜrünismiLabel)
        Me.Panel1.Controls.Add(Me.İsim1)
        Me.Panel1.Controls.Add(Label2)
        Me.Panel1.Location = New System.Drawing.Point(9, 74)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(468, 95)
        Me.Panel1.TabIndex = 108
        '
        'kodup
        '
        Me.kodup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.kodup.Location = New System.Drawing.Point(190, 6)
        Me.kodup.Name = "kodup"
        Me.kodup.Size = New System.Drawing.Size(36, 23)
        Me.kodup.TabIndex = 55
        Me.kodup.Text = "+"
        Me.kodup.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TextBox13)
        Me.TabPage6.Controls.Add(Label32)
        Me.TabPage6.Controls.Add(Me.TextBox14)
        Me.TabPage6.Controls.Add(Label33)
        Me.TabPage6.Controls.Add(Me.ComboBox2)
        Me.TabPage6.Controls.Add(Me.TextBox15)
        Me.TabPage6.Controls.Add(Label34)
        Me.TabPage6.Controls.Add(Label35)
        Me.TabPage6.Controls.Add(Me.TextBox16)
        Me.TabPage6.Controls.Add(Me.TextBox17)
        Me.TabPage6.Controls.Add(Label36)
        Me.TabPage6.Controls.Add(Me.TextBox18)
        Me.TabPage6.Controls.Add(Me.TextBox19)
        Me.TabPage6.Controls.Add(Label37)
        Me.TabPage6.Controls.Add(Label38)
        Me.TabPage6.Controls.Add(Label39)
        Me.TabPage6.Controls.Add(Me.TextBox20)
        Me.TabPage6.Controls.Add(Label40)
        Me.TabPage6.Controls.Add(Label41)
        Me.TabPage6.Controls.Add(Me.TextBox21)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(460, 242)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "Fatura Bilgileri"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(106, 32)
        Me.TextBox13.MaxLength = 30
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(291, 20)
        Me.TextBox13.TabIndex = 5
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(106, 6)
        Me.TextBox14.MaxLength = 30
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(291, 20)
        Me.TextBox14.TabIndex = 4
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.ItemHeight = 13
        Me.ComboBox2.Items.AddRange(New Object() {"Yok", "Fiyat1", "Fiyat2", "Fiyat3", "Fiyat4"})
        Me.ComboBox2.Location = New System.Drawing.Point(106, 162)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox2.TabIndex = 13
        Me.ComboBox2.Text = "Yok"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(106, 58)
        Me.TextBox15.MaxLength = 5
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(102, 20)
        Me.TextBox15.TabIndex = 6
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(295, 139)
        Me.TextBox16.MaxLength = 15
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(102, 20)
        Me.TextBox16.TabIndex = 12
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(295, 113)
        Me.TextBox17.MaxLength = 10
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(102, 20)
        Me.TextBox17.TabIndex = 10
        Me.TextBox17.Tag = ""
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(106, 110)
        Me.TextBox18.MaxLength = 15
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(102, 20)
        Me.TextBox18.TabIndex = 9
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(106, 136)
        Me.TextBox19.MaxLength = 15
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(102, 20)
        Me.TextBox19.TabIndex = 11
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(106, 84)
        Me.TextBox20.MaxLength = 15
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(102, 20)
        Me.TextBox20.TabIndex = 7
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(295, 87)
        Me.TextBox21.MaxLength = 15
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(102, 20)
        Me.TextBox21.TabIndex = 8
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.TextBox22)
        Me.TabPage7.Controls.Add(Label42)
        Me.TabPage7.Controls.Add(Me.TextBox23)
        Me.TabPage7.Controls.Add(Label43)
        Me.TabPage7.Controls.Add(Me.TextBox24)
        Me.TabPage7.Controls.Add(Label44)
        Me.TabPage7.Location = New System.Drawing.Point(4, 25)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(460, 242)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "Diğer İletişim Bilgileri"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(88, 64)
        Me.TextBox22.MaxLength = 30
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(291, 20)
        Me.TextBox22.TabIndex = 80
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(88, 35)
        Me.TextBox23.MaxLength = 30
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(291, 20)
        Me.TextBox23.TabIndex = 78
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(88, 6)
        Me.TextBox24.MaxLength = 30
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(291, 20)
        Me.TextBox24.TabIndex = 76
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.TextBox25)
        Me.TabPage8.Controls.Add(Label45)
        Me.TabPage8.Controls.Add(Me.TextBox26)
        Me.TabPage8.Controls.Add(Label46)
        Me.TabPage8.Controls.Add(Me.TextBox27)
        Me.TabPage8.Controls.Add(Label47)
        Me.TabPage8.Controls.Add(Me.TextBox28)
        Me.TabPage8.Controls.Add(Label48)
        Me.TabPage8.Location = New System.Drawing.Point(4, 25)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(460, 242)
        Me.TabPage8.TabIndex = 2
        Me.TabPage8.Text = "Yetkili Bilgileri"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(107, 84)
        Me.TextBox25.MaxLength = 30
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(291, 20)
        Me.TextBox25.TabIndex = 86
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(107, 58)
        Me.TextBox26.MaxLength = 30
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(291, 20)
        Me.TextBox26.TabIndex = 84
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(107, 32)
        Me.TextBox27.MaxLength = 30
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(291, 20)
        Me.TextBox27.TabIndex = 82
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(107, 6)
        Me.TextBox28.MaxLength = 30
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(291, 20)
        Me.TextBox28.TabIndex = 80
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Sifre)
        Me.TabPage9.Controls.Add(Me.Kullanici)
        Me.TabPage9.Controls.Add(Label51)
        Me.TabPage9.Controls.Add(Label52)
        Me.TabPage9.Location = New System.Drawing.Point(4, 25)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(460, 242)
        Me.TabPage9.TabIndex = 3
        Me.TabPage9.Text = "Web Bilgileri"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Sifre
        '
        Me.Sifre.Location = New System.Drawing.Point(128, 56)
        Me.Sifre.MaxLength = 30
        Me.Sifre.Name = "Sifre"
        Me.Sifre.Size = New System.Drawing.Size(247, 23)
        Me.Sifre.TabIndex = 90
        '
        'Kullanici
        '
        Me.Kullanici.Location = New System.Drawing.Point(128, 27)
        Me.Kullanici.MaxLength = 30
        Me.Kullanici.Name = "Kullanici"
        Me.Kullanici.Size = New System.Drawing.Size(247, 23)
        Me.Kullanici.TabIndex = 88
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.İlgili4)
        Me.TabPage5.Controls.Add(Me.İlgili3)
        Me.TabPage5.Controls.Add(Me.İlgili2)
        Me.TabPage5.Controls.Add(Label30)
        Me.TabPage5.Controls.Add(Label29)
        Me.TabPage5.Controls.Add(Label28)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(460, 242)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "Diğer"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'İlgili4
        '
        Me.İlgili4.Location = New System.Drawing.Point(128, 85)
        Me.İlgili4.MaxLength = 3
        Me.İlgili4.Name = "İlgili4"
        Me.İlgili4.Size = New System.Drawing.Size(56, 23)
        Me.İlgili4.TabIndex = 86
        '
        'İlgili3
        '
        Me.İlgili3.Location = New System.Drawing.Point(128, 56)
        Me.İlgili3.MaxLength = 3
        Me.İlgili3.Name = "İlgili3"
        Me.İlgili3.Size = New System.Drawing.Size(56, 23)
        Me.İlgili3.TabIndex = 84
        '
        'İlgili2
        '
        Me.İlgili2.Location = New System.Drawing.Point(128, 27)
        Me.İlgili2.MaxLength = 30
        Me.İlgili2.Name = "İlgili2"
        Me.İlgili2.Size = New System.Drawing.Size(247, 23)
        Me.İlgili2.TabIndex = 82
        '
        'İlgili1
        '
        Me.İlgili1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.İlgili1.FormattingEnabled = True
        Me.İlgili1.ItemHeight = 16
        Me.İlgili1.Items.AddRange(New Object() {"ALICI", "SATICI", "ALICI-SATICI", "CARI KARTI"})
        Me.İlgili1.Location = New System.Drawing.Point(295, 186)
        Me.İlgili1.Name = "İlgili1"
        Me.İlgili1.Size = New System.Drawing.Size(117, 24)
        Me.İlgili1.TabIndex = 88
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Gsm)
        Me.TabPage2.Controls.Add(Me.web)
        Me.TabPage2.Controls.Add(Me.Email)
        Me.TabPage2.Controls.Add(Label1)
        Me.TabPage2.Controls.Add(Label14)
        Me.TabPage2.Controls.Add(Label13)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(460, 242)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = " İletişim Bilgileri"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Gsm
        '
        Me.Gsm.Location = New System.Drawing.Point(128, 85)
        Me.Gsm.MaxLength = 30
        Me.Gsm.Name = "Gsm"
        Me.Gsm.Size = New System.Drawing.Size(247, 23)
        Me.Gsm.TabIndex = 80
        '
        'web
        '
        Me.web.Location = New System.Drawing.Point(128, 56)
        Me.web.MaxLength = 30
        Me.web.Name = "web"
        Me.web.Size = New System.Drawing.Size(247, 23)
        Me.web.TabIndex = 78
        '
        'Email
        '
        Me.Email.Location = New System.Drawing.Point(128, 27)
        Me.Email.MaxLength = 50
        Me.Email.Name = "Email"
        Me.Email.Size = New System.Drawing.Size(247, 23)
        Me.Email.TabIndex = 76
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.İlgili1)
        Me.TabPage1.Controls.Add(Label3)
        Me.TabPage1.Controls.Add(Label4)
        Me.TabPage1.Controls.Add(Me.Adres2)
        Me.TabPage1.Controls.Add(Me.Adres1)
        Me.TabPage1.Controls.Add(Me.PostaKodu)
        Me.TabPage1.Controls.Add(Me.Fax)
        Me.TabPage1.Controls.Add(Me.VergiNumarası)
        Me.TabPage1.Controls.Add(Label27)
        Me.TabPage1.Controls.Add(Me.VergiDairesi)
        Me.TabPage1.Controls.Add(Me.Telefon)
        Me.TabPage1.Controls.Add(Me.İlçe)
        Me.TabPage1.Controls.Add(Me.İl)
        Me.TabPage1.Controls.Add(Me.c)
        Me.TabPage1.Controls.Add(Label12)
        Me.TabPage1.Controls.Add(Label7)
        Me.TabPage1.Controls.Add(Label8)
        Me.TabPage1.Controls.Add(Label10)
        Me.TabPage1.Controls.Add(Label9)
        Me.TabPage1.Controls.Add(Label5)
        Me.TabPage1.Controls.Add(Label11)
        Me.TabPage1.Controls.Add(Label6)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(460, 242)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Fatura Bilgileri"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Adres2
        '
        Me.Adres2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Adres2.Location = New System.Drawing.Point(128, 56)
        Me.Adres2.MaxLength = 40
        Me.Adres2.Name = "Adres2"
        Me.Adres2.Size = New System.Drawing.Size(291, 23)
        Me.Adres2.TabIndex = 5
        '
        'Adres1
        '
        Me.Adres1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Adres1.Location = New System.Drawing.Point(128, 27)
        Me.Adres1.MaxLength = 40
        Me.Adres1.Name = "Adres1"
        Me.Adres1.Size = New System.Drawing.Size(291, 23)
        Me.Adres1.TabIndex = 4
        '
        'PostaKodu
        '
        Me.PostaKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.PostaKodu.Location = New System.Drawing.Point(128, 82)
        Me.PostaKodu.MaxLength = 10
        Me.PostaKodu.Name = "PostaKodu"
        Me.PostaKodu.Size = New System.Drawing.Size(117, 23)
        Me.PostaKodu.TabIndex = 6
        '
        'Fax
        '
        Me.Fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Fax.Location = New System.Drawing.Point(295, 160)
        Me.Fax.MaxLength = 15
        Me.Fax.Name = "Fax"
        Me.Fax.Size = New System.Drawing.Size(117, 23)
        Me.Fax.TabIndex = 12
        '
        'VergiNumarası
        '
        Me.VergiNumarası.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.VergiNumarası.Location = New System.Drawing.Point(295, 134)
        Me.VergiNumarası.MaxLength = 12
        Me.VergiNumarası.Name = "VergiNumarası"
        Me.VergiNumarası.Size = New System.Drawing.Size(117, 23)
        Me.VergiNumarası.TabIndex = 10
        Me.VergiNumarası.Tag = ""
        '
        'VergiDairesi
        '
        Me.VergiDairesi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.VergiDairesi.Location = New System.Drawing.Point(128, 134)
        Me.VergiDairesi.MaxLength = 15
        Me.VergiDairesi.Name = "VergiDairesi"
        Me.VergiDairesi.Size = New System.Drawing.Size(117, 23)
        Me.VergiDairesi.TabIndex = 9
        '
        'Telefon
        '
        Me.Telefon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Telefon.Location = New System.Drawing.Point(128, 160)
        Me.Telefon.MaxLength = 15
        Me.Telefon.Name = "Telefon"
        Me.Telefon.Size = New System.Drawing.Size(117, 23)
        Me.Telefon.TabIndex = 11
        '
        'İlçe
        '
        Me.İlçe.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.İlçe.Location = New System.Drawing.Point(128, 108)
        Me.İlçe.MaxLength = 15
        Me.İlçe.Name = "İlçe"
        Me.İlçe.Size = New System.Drawing.Size(117, 23)
        Me.İlçe.TabIndex = 7
        '
        'İl
        '
        Me.İl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.İl.Location = New System.Drawing.Point(295, 108)
        Me.İl.MaxLength = 15
        Me.İl.Name = "İl"
        Me.İl.Size = New System.Drawing.Size(117, 23)
        Me.İl.TabIndex = 8
        '
        'c
        '
        Me.c.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.c.FormattingEnabled = True
        Me.c.ItemHeight = 16
        Me.c.Items.AddRange(New Object() {"Fiyat1", "Fiyat2", "Fiyat3", "Fiyat4"})
        Me.c.Location = New System.Drawing.Point(128, 186)
        Me.c.Name = "c"
        Me.c.Size = New System.Drawing.Size(121, 24)
        Me.c.TabIndex = 13
        Me.c.Text = "Fiyat1"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(9, 175)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(468, 271)
        Me.TabControl1.TabIndex = 78
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.FaturaSenaryosu)
        Me.TabPage10.Controls.Add(Label49)
        Me.TabPage10.Controls.Add(Me.FaturaTipi)
        Me.TabPage10.Controls.Add(Label50)
        Me.TabPage10.Location = New System.Drawing.Point(4, 25)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(460, 242)
        Me.TabPage10.TabIndex = 4
        Me.TabPage10.Text = "E-Fatura/E-Arşiv"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'FaturaSenaryosu
        '
        Me.FaturaSenaryosu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FaturaSenaryosu.FormattingEnabled = True
        Me.FaturaSenaryosu.ItemHeight = 16
        Me.FaturaSenaryosu.Items.AddRange(New Object() {"KAĞIT FATURA", "EARSIVFATURA", "TICARIFATURA", "TEMELFATURA"})
        Me.FaturaSenaryosu.Location = New System.Drawing.Point(187, 69)
        Me.FaturaSenaryosu.Name = "FaturaSenaryosu"
        Me.FaturaSenaryosu.Size = New System.Drawing.Size(204, 24)
        Me.FaturaSenaryosu.TabIndex = 92
        Me.FaturaSenaryosu.Text = "KAĞIT FATURA"
        '
        'FaturaTipi
        '
        Me.FaturaTipi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FaturaTipi.FormattingEnabled = True
        Me.FaturaTipi.ItemHeight = 16
        Me.FaturaTipi.Items.AddRange(New Object() {"E-FATURA", "E-ARŞİV FATURA", "KAĞIT FATURA"})
        Me.FaturaTipi.Location = New System.Drawing.Point(187, 39)
        Me.FaturaTipi.Name = "FaturaTipi"
        Me.FaturaTipi.Size = New System.Drawing.Size(204, 24)
        Me.FaturaTipi.TabIndex = 89
        Me.FaturaTipi.Text = "KAĞIT FATURA"
        '
        'İşlem
        '
        Me.İşlem.Location = New System.Drawing.Point(456, 2)
        Me.İşlem.MaxLength = 16
        Me.İşlem.Name = "İşlem"
        Me.İşlem.Size = New System.Drawing.Size(21, 20)
        Me.İşlem.TabIndex = 109
        Me.İşlem.Text = "S"
        Me.İşlem.Visible = False
        '
        'CariEkle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(489, 490)
        Me.ControlBox = False
        Me.Controls.Add(Me.İşlem)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "CariEkle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MibeLio.net  "
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents İsim1 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents KAYDET As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DEĞİŞTİR As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SİL As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KAPAT As System.Windows.Forms.ToolStripButton
    Friend WithEvents CariKodu As System.Windows.Forms.TextBox
    Friend WithEvents İsim2 As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Hoşgeldiniz As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents kodup As System.Windows.Forms.Button
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents Sifre As System.Windows.Forms.TextBox
    Friend WithEvents Kullanici As System.Windows.Forms.TextBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents İlgili4 As System.Windows.Forms.TextBox
    Friend WithEvents İlgili3 As System.Windows.Forms.TextBox
    Friend WithEvents İlgili2 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Gsm As System.Windows.Forms.TextBox
    Friend WithEvents web As System.Windows.Forms.TextBox
    Friend WithEvents Email As System.Windows.Forms.TextBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Adres2 As System.Windows.Forms.TextBox
    Friend WithEvents Adres1 As System.Windows.Forms.TextBox
    Friend WithEvents PostaKodu As System.Windows.Forms.TextBox
    Friend WithEvents Fax As System.Windows.Forms.TextBox
    Friend WithEvents VergiNumarası As System.Windows.Forms.TextBox
    Friend WithEvents VergiDairesi As System.Windows.Forms.TextBox
    Friend WithEvents Telefon As System.Windows.Forms.TextBox
    Friend WithEvents İlçe As System.Windows.Forms.TextBox
    Friend WithEvents İl As System.Windows.Forms.TextBox
    Friend WithEvents c As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents İlgili1 As System.Windows.Forms.ComboBox
    Friend WithEvents İşlem As System.Windows.Forms.TextBox
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents FaturaSenaryosu As System.Windows.Forms.ComboBox
    Friend WithEvents FaturaTipi As System.Windows.Forms.ComboBox
End Class
