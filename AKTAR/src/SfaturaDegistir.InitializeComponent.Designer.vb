Partial Class SfaturaDegistir
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SfaturaDegistir))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.HHSatırno = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BSaat = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.BYıl = New System.Windows.Forms.TextBox()
        Me.BVergiDairesi = New System.Windows.Forms.TextBox()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Hoşgeldiniz = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.BUygulanacakFiyat = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Bİl = New System.Windows.Forms.TextBox()
        Me.Bİlçe = New System.Windows.Forms.TextBox()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.TVar = New System.Windows.Forms.CheckBox()
        Me.BT = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Bİskonto = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.BNetToplam = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.BTevkifat = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.SatırSayısı = New System.Windows.Forms.TextBox()
        Me.yyekün = New System.Windows.Forms.TextBox()
        Me.ÖNİZLEME = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.BNot6 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.BNot5 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.BNot4 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.BNot3 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.BNot2 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.BNot1 = New System.Windows.Forms.TextBox()
        Me.İADE = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TarihKaydet = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.BVadeGün = New System.Windows.Forms.TextBox()
        Me.BBelgeNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BCariKodu = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.BÜnvan1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.BGün = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BAy = New System.Windows.Forms.TextBox()
        Me.BCariKodu_Bul = New System.Windows.Forms.Button()
        Me.Bünvan2 = New System.Windows.Forms.TextBox()
        Me.BVergiNumarası = New System.Windows.Forms.TextBox()
        Me.BAdres1 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.BAdres2 = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SİL = New System.Windows.Forms.Button()
        Me.HFiyat = New System.Windows.Forms.TextBox()
        Me.HStokKodu = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.HStokAdı = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.HKdvOranı = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.HBirim = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.HMiktar = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.HTutar = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.HStokKodu_Bul = New System.Windows.Forms.Button()
        Me.EKLE = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.MiktarDetayı = New System.Windows.Forms.TextBox()
        Me.KAPAT = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.İPTALET = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.BAçıklama2 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.BAçıklama1 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.BYekün = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.BKDV = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.BToplam = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BAçıklama = New System.Windows.Forms.TextBox()
        Me.dg1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.BKdv18 = New System.Windows.Forms.TextBox()
        Me.BKdv8 = New System.Windows.Forms.TextBox()
        Me.BKdv1 = New System.Windows.Forms.TextBox()
        Me.BÖdeme = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.ZARF = New System.Windows.Forms.Button()
        Me.PrintDialog2 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog2 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Form = New System.Windows.Forms.ComboBox()
        Me.OTV = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.OTVTUTAR = New System.Windows.Forms.TextBox()
        Me.I = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.IT = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.KISKTUTAR = New System.Windows.Forms.TextBox()
        Me.ODEME_KAYDET = New System.Windows.Forms.Button()
        Me.TarihDeg = New System.Windows.Forms.Button()
        Me.VadeDeg = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.VadeKaydet = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Vade = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.USTSATIR = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.USTKOLON = New System.Windows.Forms.TextBox()
        Me.ZRF = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DEĞİŞTİR = New System.Windows.Forms.Button()
        Me.PrintDialog3 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument3 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog3 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'HHSatırno
        '
        Me.HHSatırno.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.HHSatırno.Location = New System.Drawing.Point(833, 177)
        Me.HHSatırno.Name = "HHSatırno"
        Me.HHSatırno.ReadOnly = True
        Me.HHSatırno.Size = New System.Drawing.Size(17, 20)
        Me.HHSatırno.TabIndex = 81
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(460, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 80
        Me.Label1.Text = "Saat :"
        '
        'BSaat
        '
        Me.BSaat.BackColor = System.Drawing.SystemColors.Control
        Me.BSaat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BSaat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BSaat.Location = New System.Drawing.Point(501, 3)
        Me.BSaat.MaxLength = 10
        Me.BSaat.Name = "BSaat"
        Me.BSaat.Size = New System.Drawing.Size(75, 26)
        Me.BSaat.TabIndex = 79
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label28.Location = New System.Drawing.Point(3, 3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(281, 31)
        Me.Label28.TabIndex = 93
        Me.Label28.Text = "Satış Faturası Değiştir"
        '
        'BYıl
        '
        Me.BYıl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BYıl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BYıl.Location = New System.Drawing.Point(392, 3)
        Me.BYıl.MaxLength = 2
        Me.BYıl.Name = "BYıl"
        Me.BYıl.ReadOnly = True
        Me.BYıl.Size = New System.Drawing.Size(49, 26)
        Me.BYıl.TabIndex = 78
        '
        'BVergiDairesi
        '
        Me.BVergiDairesi.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BVergiDairesi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BVergiDairesi.Location = New System.Drawing.Point(96, 145)
        Me.BVergiDairesi.MaxLength = 15
        Me.BVergiDairesi.Name = "BVergiDairesi"
        Me.BVergiDairesi.ReadOnly = True
        Me.BVergiDairesi.Size = New System.Drawing.Size(175, 20)
        Me.BVergiDairesi.TabIndex = 13
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Hoşgeldiniz
        '
        Me.Hoşgeldiniz.Name = "Hoşgeldiniz"
        Me.Hoşgeldiniz.Size = New System.Drawing.Size(69, 17)
        Me.Hoşgeldiniz.Text = "Hoşgeldiniz"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(568, 148)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(52, 13)
        Me.Label26.TabIndex = 77
        Me.Label26.Text = "U. Fiyat  :"
        '
        'BUygulanacakFiyat
        '
        Me.BUygulanacakFiyat.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BUygulanacakFiyat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BUygulanacakFiyat.Location = New System.Drawing.Point(651, 145)
        Me.BUygulanacakFiyat.Name = "BUygulanacakFiyat"
        Me.BUygulanacakFiyat.ReadOnly = True
        Me.BUygulanacakFiyat.Size = New System.Drawing.Size(91, 20)
        Me.BUygulanacakFiyat.TabIndex = 76
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(303, 148)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(57, 13)
        Me.Label25.TabIndex = 72
        Me.Label25.Text = "Vergi No  :"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(342, 126)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(21, 13)
        Me.Label23.TabIndex = 71
        Me.Label23.Text = "İl  :"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(13, 122)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(33, 13)
        Me.Label22.TabIndex = 69
        Me.Label22.Text = "İlçe  :"
        '
        'Bİl
        '
        Me.Bİl.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Bİl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Bİl.Location = New System.Drawing.Point(369, 119)
        Me.Bİl.MaxLength = 15
        Me.Bİl.Name = "Bİl"
        Me.Bİl.ReadOnly = True
        Me.Bİl.Size = New System.Drawing.Size(175, 20)
        Me.Bİl.TabIndex = 12
        '
        'Bİlçe
        '
        Me.Bİlçe.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Bİlçe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Bİlçe.Location = New System.Drawing.Point(96, 119)
        Me.Bİlçe.MaxLength = 15
        Me.Bİlçe.Name = "Bİlçe"
        Me.Bİlçe.ReadOnly = True
        Me.Bİlçe.Size = New System.Drawing.Size(175, 20)
        Me.Bİlçe.TabIndex = 11
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'TVar
        '
        Me.TVar.AutoSize = True
        Me.TVar.Location = New System.Drawing.Point(838, 590)
        Me.TVar.Name = "TVar"
        Me.TVar.Size = New System.Drawing.Size(15, 14)
        Me.TVar.TabIndex = 187
        Me.TVar.UseVisualStyleBackColor = True
        '
        'BT
        '
        Me.BT.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BT.Location = New System.Drawing.Point(971, 587)
        Me.BT.MaxLength = 15
        Me.BT.Name = "BT"
        Me.BT.ReadOnly = True
        Me.BT.Size = New System.Drawing.Size(33, 20)
        Me.BT.TabIndex = 186
        Me.BT.Text = "5/10"
        Me.BT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(775, 521)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 13)
        Me.Label10.TabIndex = 185
        Me.Label10.Text = "İskonto :"
        '
        'Bİskonto
        '
        Me.Bİskonto.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Bİskonto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Bİskonto.Location = New System.Drawing.Point(859, 518)
        Me.Bİskonto.MaxLength = 15
        Me.Bİskonto.Name = "Bİskonto"
        Me.Bİskonto.ReadOnly = True
        Me.Bİskonto.Size = New System.Drawing.Size(106, 20)
        Me.Bİskonto.TabIndex = 184
        Me.Bİskonto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(776, 544)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(68, 13)
        Me.Label29.TabIndex = 183
        Me.Label29.Text = "Net Toplam :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(13, 148)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(75, 13)
        Me.Label24.TabIndex = 66
        Me.Label24.Text = "Vergi Dairesi  :"
        '
        'BNetToplam
        '
        Me.BNetToplam.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BNetToplam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BNetToplam.Location = New System.Drawing.Point(859, 541)
        Me.BNetToplam.MaxLength = 15
        Me.BNetToplam.Name = "BNetToplam"
        Me.BNetToplam.ReadOnly = True
        Me.BNetToplam.Size = New System.Drawing.Size(106, 20)
        Me.BNetToplam.TabIndex = 182
        Me.BNetToplam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(776, 590)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(55, 13)
        Me.Label27.TabIndex = 181
        Me.Label27.Text = "Tevkifat  :"
        '
        'BTevkifat
        '
        Me.BTevkifat.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BTevkifat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BTevkifat.Location = New System.Drawing.Point(859, 587)
        Me.BTevkifat.MaxLength = 15
        Me.BTevkifat.Name = "BTevkifat"
        Me.BTevkifat.ReadOnly = True
        Me.BTevkifat.Size = New System.Drawing.Size(106, 20)
        Me.BTevkifat.TabIndex = 180
        Me.BTevkifat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(27, 571)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 13)
        Me.Label15.TabIndex = 179
        Me.Label15.Text = "Satır Sayısı :"
        '
        'SatırSayısı
        '
        Me.SatırSayısı.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SatırSayısı.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SatırSayısı.Location = New System.Drawing.Point(109, 568)
        Me.SatırSayısı.MaxLength = 15
        Me.SatırSayısı.Name = "SatırSayısı"
        Me.SatırSayısı.ReadOnly = True
        Me.SatırSayısı.Size = New System.Drawing.Size(106, 20)
        Me.SatırSayısı.TabIndex = 178
        Me.SatırSayısı.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'yyekün
        '
        Me.yyekün.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.yyekün.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.yyekün.Location = New System.Drawing.Point(419, 495)
        Me.yyekün.Name = "yyekün"
        Me.yyekün.ReadOnly = True
        Me.yyekün.Size = New System.Drawing.Size(311, 20)
        Me.yyekün.TabIndex = 177
        '
        'ÖNİZLEME
        '
        Me.ÖNİZLEME.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ÖNİZLEME.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ÖNİZLEME.Location = New System.Drawing.Point(692, 641)
        Me.ÖNİZLEME.Name = "ÖNİZLEME"
        Me.ÖNİZLEME.Size = New System.Drawing.Size(100, 40)
        Me.ÖNİZLEME.TabIndex = 176
        Me.ÖNİZLEME.Text = "YAZDIR"
        Me.ÖNİZLEME.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label52)
        Me.Panel3.Controls.Add(Me.BNot6)
        Me.Panel3.Controls.Add(Me.Label51)
        Me.Panel3.Controls.Add(Me.BNot5)
        Me.Panel3.Controls.Add(Me.Label49)
        Me.Panel3.Controls.Add(Me.BNot4)
        Me.Panel3.Controls.Add(Me.Label50)
        Me.Panel3.Controls.Add(Me.BNot3)
        Me.Panel3.Controls.Add(Me.Label48)
        Me.Panel3.Controls.Add(Me.BNot2)
        Me.Panel3.Controls.Add(Me.Label47)
        Me.Panel3.Controls.Add(Me.BNot1)
        Me.Panel3.Controls.Add(Me.İADE)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.TextBox4)
        Me.Panel3.Controls.Add(Me.TextBox3)
        Me.Panel3.Controls.Add(Me.TextBox2)
        Me.Panel3.Controls.Add(Me.TextBox1)
        Me.Panel3.Controls.Add(Me.Label36)
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Controls.Add(Me.BVadeGün)
        Me.Panel3.Controls.Add(Me.HHSatırno)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.BSaat)
        Me.Panel3.Controls.Add(Me.BYıl)
        Me.Panel3.Controls.Add(Me.BVergiDairesi)
        Me.Panel3.Controls.Add(Me.BBelgeNo)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.BCariKodu)
        Me.Panel3.Controls.Add(Me.Label26)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.BUygulanacakFiyat)
        Me.Panel3.Controls.Add(Me.BÜnvan1)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.BGün)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Controls.Add(Me.BAy)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Bİl)
        Me.Panel3.Controls.Add(Me.BCariKodu_Bul)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Bİlçe)
        Me.Panel3.Controls.Add(Me.Bünvan2)
        Me.Panel3.Controls.Add(Me.BVergiNumarası)
        Me.Panel3.Controls.Add(Me.BAdres1)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.BAdres2)
        Me.Panel3.Location = New System.Drawing.Point(12, 71)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(992, 174)
        Me.Panel3.TabIndex = 175
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(602, 90)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(62, 13)
        Me.Label52.TabIndex = 192
        Me.Label52.Text = "İrsaliye No :"
        '
        'BNot6
        '
        Me.BNot6.BackColor = System.Drawing.Color.White
        Me.BNot6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BNot6.Location = New System.Drawing.Point(670, 87)
        Me.BNot6.Name = "BNot6"
        Me.BNot6.Size = New System.Drawing.Size(131, 20)
        Me.BNot6.TabIndex = 191
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(809, 70)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(36, 13)
        Me.Label51.TabIndex = 190
        Me.Label51.Text = "Not5 :"
        '
        'BNot5
        '
        Me.BNot5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BNot5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BNot5.Location = New System.Drawing.Point(850, 67)
        Me.BNot5.Name = "BNot5"
        Me.BNot5.ReadOnly = True
        Me.BNot5.Size = New System.Drawing.Size(131, 20)
        Me.BNot5.TabIndex = 189
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(629, 69)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(36, 13)
        Me.Label49.TabIndex = 188
        Me.Label49.Text = "Not4 :"
        '
        'BNot4
        '
        Me.BNot4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BNot4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BNot4.Location = New System.Drawing.Point(670, 66)
        Me.BNot4.Name = "BNot4"
        Me.BNot4.ReadOnly = True
        Me.BNot4.Size = New System.Drawing.Size(131, 20)
        Me.BNot4.TabIndex = 187
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(629, 48)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(36, 13)
        Me.Label50.TabIndex = 186
        Me.Label50.Text = "Not3 :"
        '
        'BNot3
        '
        Me.BNot3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BNot3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BNot3.Location = New System.Drawing.Point(670, 45)
        Me.BNot3.Name = "BNot3"
        Me.BNot3.ReadOnly = True
        Me.BNot3.Size = New System.Drawing.Size(311, 20)
        Me.BNot3.TabIndex = 185
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(629, 27)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(36, 13)
        Me.Label48.TabIndex = 184
        Me.Label48.Text = "Not2 :"
        '
        'BNot2
        '
        Me.BNot2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BNot2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BNot2.Location = New System.Drawing.Point(670, 24)
        Me.BNot2.Name = "BNot2"
        Me.BNot2.ReadOnly = True
        Me.BNot2.Size = New System.Drawing.Size(311, 20)
        Me.BNot2.TabIndex = 183
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(629, 6)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(36, 13)
        Me.Label47.TabIndex = 182
        Me.Label47.Text = "Not1 :"
        '
        'BNot1
        '
        Me.BNot1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BNot1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BNot1.Location = New System.Drawing.Point(670, 3)
        Me.BNot1.Name = "BNot1"
        Me.BNot1.ReadOnly = True
        Me.BNot1.Size = New System.Drawing.Size(311, 20)
        Me.BNot1.TabIndex = 181
        '
        'İADE
        '
        Me.İADE.AutoSize = True
        Me.İADE.Location = New System.Drawing.Point(328, 41)
        Me.İADE.Name = "İADE"
        Me.İADE.Size = New System.Drawing.Size(107, 17)
        Me.İADE.TabIndex = 180
        Me.İADE.Text = "İADE FATURASI"
        Me.İADE.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Label40)
        Me.Panel4.Controls.Add(Me.TarihKaydet)
        Me.Panel4.Controls.Add(Me.Label38)
        Me.Panel4.Controls.Add(Me.TextBox6)
        Me.Panel4.Controls.Add(Me.TextBox7)
        Me.Panel4.Controls.Add(Me.Label39)
        Me.Panel4.Controls.Add(Me.TextBox8)
        Me.Panel4.Location = New System.Drawing.Point(328, 67)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(190, 110)
        Me.Panel4.TabIndex = 91
        Me.Panel4.Visible = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(38, 66)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(134, 13)
        Me.Label40.TabIndex = 222
        Me.Label40.Text = "Bu bölüm Test aşamasında"
        '
        'TarihKaydet
        '
        Me.TarihKaydet.Location = New System.Drawing.Point(57, 82)
        Me.TarihKaydet.Name = "TarihKaydet"
        Me.TarihKaydet.Size = New System.Drawing.Size(69, 22)
        Me.TarihKaydet.TabIndex = 221
        Me.TarihKaydet.Text = "KAYDET"
        Me.TarihKaydet.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(54, 13)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(96, 13)
        Me.Label38.TabIndex = 83
        Me.Label38.Text = "Yeni Tarihi Yazınız."
        '
        'TextBox6
        '
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(121, 35)
        Me.TextBox6.MaxLength = 2
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(49, 26)
        Me.TextBox6.TabIndex = 82
        '
        'TextBox7
        '
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(57, 35)
        Me.TextBox7.MaxLength = 2
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(26, 26)
        Me.TextBox7.TabIndex = 79
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(14, 42)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(37, 13)
        Me.Label39.TabIndex = 81
        Me.Label39.Text = "Tarih :"
        '
        'TextBox8
        '
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(89, 35)
        Me.TextBox8.MaxLength = 2
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(26, 26)
        Me.TextBox8.TabIndex = 80
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(905, 140)
        Me.TextBox4.MaxLength = 7
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(76, 26)
        Me.TextBox4.TabIndex = 90
        Me.TextBox4.Tag = ""
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(874, 140)
        Me.TextBox3.MaxLength = 2
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(25, 26)
        Me.TextBox3.TabIndex = 89
        Me.TextBox3.Tag = ""
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(845, 140)
        Me.TextBox2.MaxLength = 2
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(25, 26)
        Me.TextBox2.TabIndex = 88
        Me.TextBox2.Tag = ""
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(814, 140)
        Me.TextBox1.MaxLength = 2
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(25, 26)
        Me.TextBox1.TabIndex = 86
        Me.TextBox1.Tag = ""
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(749, 147)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(59, 13)
        Me.Label36.TabIndex = 87
        Me.Label36.Text = "İskonto % :"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(568, 122)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(64, 13)
        Me.Label33.TabIndex = 85
        Me.Label33.Text = "Vade Gün  :"
        '
        'BVadeGün
        '
        Me.BVadeGün.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BVadeGün.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BVadeGün.Location = New System.Drawing.Point(651, 119)
        Me.BVadeGün.Name = "BVadeGün"
        Me.BVadeGün.ReadOnly = True
        Me.BVadeGün.Size = New System.Drawing.Size(91, 20)
        Me.BVadeGün.TabIndex = 84
        '
        'BBelgeNo
        '
        Me.BBelgeNo.BackColor = System.Drawing.SystemColors.Window
        Me.BBelgeNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BBelgeNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BBelgeNo.Location = New System.Drawing.Point(96, 3)
        Me.BBelgeNo.MaxLength = 10
        Me.BBelgeNo.Name = "BBelgeNo"
        Me.BBelgeNo.ReadOnly = True
        Me.BBelgeNo.Size = New System.Drawing.Size(183, 26)
        Me.BBelgeNo.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "BelgeNo :"
        '
        'BCariKodu
        '
        Me.BCariKodu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BCariKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BCariKodu.Location = New System.Drawing.Point(96, 35)
        Me.BCariKodu.MaxLength = 16
        Me.BCariKodu.Name = "BCariKodu"
        Me.BCariKodu.ReadOnly = True
        Me.BCariKodu.Size = New System.Drawing.Size(133, 26)
        Me.BCariKodu.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(13, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "Cari Kodu :"
        '
        'BÜnvan1
        '
        Me.BÜnvan1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BÜnvan1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BÜnvan1.Location = New System.Drawing.Point(96, 67)
        Me.BÜnvan1.MaxLength = 30
        Me.BÜnvan1.Name = "BÜnvan1"
        Me.BÜnvan1.ReadOnly = True
        Me.BÜnvan1.Size = New System.Drawing.Size(216, 20)
        Me.BÜnvan1.TabIndex = 7
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(13, 70)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 13)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "Ünvan :"
        '
        'BGün
        '
        Me.BGün.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BGün.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BGün.Location = New System.Drawing.Point(328, 3)
        Me.BGün.MaxLength = 2
        Me.BGün.Name = "BGün"
        Me.BGün.ReadOnly = True
        Me.BGün.Size = New System.Drawing.Size(26, 26)
        Me.BGün.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(285, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 13)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "Tarih :"
        '
        'BAy
        '
        Me.BAy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BAy.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BAy.Location = New System.Drawing.Point(360, 3)
        Me.BAy.MaxLength = 2
        Me.BAy.Name = "BAy"
        Me.BAy.ReadOnly = True
        Me.BAy.Size = New System.Drawing.Size(26, 26)
        Me.BAy.TabIndex = 4
        '
        'BCariKodu_Bul
        '
        Me.BCariKodu_Bul.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BCariKodu_Bul.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BCariKodu_Bul.Location = New System.Drawing.Point(231, 35)
        Me.BCariKodu_Bul.Name = "BCariKodu_Bul"
        Me.BCariKodu_Bul.Size = New System.Drawing.Size(48, 26)
        Me.BCariKodu_Bul.TabIndex = 6
        Me.BCariKodu_Bul.Text = "Seç"
        Me.BCariKodu_Bul.UseVisualStyleBackColor = False
        '
        'Bünvan2
        '
        Me.Bünvan2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Bünvan2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Bünvan2.Location = New System.Drawing.Point(328, 67)
        Me.Bünvan2.MaxLength = 30
        Me.Bünvan2.Name = "Bünvan2"
        Me.Bünvan2.ReadOnly = True
        Me.Bünvan2.Size = New System.Drawing.Size(216, 20)
        Me.Bünvan2.TabIndex = 8
        '
        'BVergiNumarası
        '
        Me.BVergiNumarası.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BVergiNumarası.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BVergiNumarası.Location = New System.Drawing.Point(369, 145)
        Me.BVergiNumarası.MaxLength = 15
        Me.BVergiNumarası.Name = "BVergiNumarası"
        Me.BVergiNumarası.ReadOnly = True
        Me.BVergiNumarası.Size = New System.Drawing.Size(175, 20)
        Me.BVergiNumarası.TabIndex = 14
        '
        'BAdres1
        '
        Me.BAdres1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BAdres1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BAdres1.Location = New System.Drawing.Point(96, 93)
        Me.BAdres1.MaxLength = 30
        Me.BAdres1.Name = "BAdres1"
        Me.BAdres1.ReadOnly = True
        Me.BAdres1.Size = New System.Drawing.Size(216, 20)
        Me.BAdres1.TabIndex = 9
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(13, 96)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 13)
        Me.Label21.TabIndex = 58
        Me.Label21.Text = "Adres :"
        '
        'BAdres2
        '
        Me.BAdres2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BAdres2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BAdres2.Location = New System.Drawing.Point(328, 93)
        Me.BAdres2.MaxLength = 30
        Me.BAdres2.Name = "BAdres2"
        Me.BAdres2.ReadOnly = True
        Me.BAdres2.Size = New System.Drawing.Size(216, 20)
        Me.BAdres2.TabIndex = 10
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.SİL)
        Me.Panel2.Controls.Add(Me.HFiyat)
        Me.Panel2.Controls.Add(Me.HStokKodu)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.HStokAdı)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.HKdvOranı)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.HBirim)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.HMiktar)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.HTutar)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.HStokKodu_Bul)
        Me.Panel2.Controls.Add(Me.EKLE)
        Me.Panel2.Location = New System.Drawing.Point(12, 248)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(992, 56)
        Me.Panel2.TabIndex = 174
        '
        'SİL
        '
        Me.SİL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.SİL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SİL.Location = New System.Drawing.Point(946, 5)
        Me.SİL.Name = "SİL"
        Me.SİL.Size = New System.Drawing.Size(39, 46)
        Me.SİL.TabIndex = 28
        Me.SİL.Text = "SİL"
        Me.SİL.UseVisualStyleBackColor = False
        Me.SİL.Visible = False
        '
        'HFiyat
        '
        Me.HFiyat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HFiyat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HFiyat.Location = New System.Drawing.Point(593, 21)
        Me.HFiyat.MaxLength = 15
        Me.HFiyat.Name = "HFiyat"
        Me.HFiyat.Size = New System.Drawing.Size(120, 26)
        Me.HFiyat.TabIndex = 21
        Me.HFiyat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HStokKodu
        '
        Me.HStokKodu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HStokKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HStokKodu.Location = New System.Drawing.Point(9, 21)
        Me.HStokKodu.MaxLength = 16
        Me.HStokKodu.Name = "HStokKodu"
        Me.HStokKodu.ReadOnly = True
        Me.HStokKodu.Size = New System.Drawing.Size(129, 26)
        Me.HStokKodu.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Stok Kodu :"
        '
        'HStokAdı
        '
        Me.HStokAdı.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.HStokAdı.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HStokAdı.Location = New System.Drawing.Point(182, 21)
        Me.HStokAdı.Name = "HStokAdı"
        Me.HStokAdı.Size = New System.Drawing.Size(248, 26)
        Me.HStokAdı.TabIndex = 17
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(185, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Stok Adı :"
        '
        'HKdvOranı
        '
        Me.HKdvOranı.AllowDrop = True
        Me.HKdvOranı.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.HKdvOranı.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HKdvOranı.Location = New System.Drawing.Point(436, 21)
        Me.HKdvOranı.MaxLength = 2
        Me.HKdvOranı.Name = "HKdvOranı"
        Me.HKdvOranı.Size = New System.Drawing.Size(43, 26)
        Me.HKdvOranı.TabIndex = 18
        Me.HKdvOranı.Text = "00"
        Me.HKdvOranı.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(439, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Kdv % :"
        '
        'HBirim
        '
        Me.HBirim.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.HBirim.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HBirim.Location = New System.Drawing.Point(485, 21)
        Me.HBirim.MaxLength = 10
        Me.HBirim.Name = "HBirim"
        Me.HBirim.Size = New System.Drawing.Size(32, 26)
        Me.HBirim.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(483, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Birim :"
        '
        'HMiktar
        '
        Me.HMiktar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HMiktar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HMiktar.Location = New System.Drawing.Point(523, 21)
        Me.HMiktar.MaxLength = 7
        Me.HMiktar.Name = "HMiktar"
        Me.HMiktar.Size = New System.Drawing.Size(64, 26)
        Me.HMiktar.TabIndex = 20
        Me.HMiktar.Tag = ""
        Me.HMiktar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(525, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 13)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Miktar :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(596, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Fiyat :"
        '
        'HTutar
        '
        Me.HTutar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HTutar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HTutar.Location = New System.Drawing.Point(719, 21)
        Me.HTutar.MaxLength = 15
        Me.HTutar.Name = "HTutar"
        Me.HTutar.Size = New System.Drawing.Size(120, 26)
        Me.HTutar.TabIndex = 22
        Me.HTutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(722, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Tutar :"
        '
        'HStokKodu_Bul
        '
        Me.HStokKodu_Bul.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HStokKodu_Bul.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HStokKodu_Bul.Location = New System.Drawing.Point(139, 21)
        Me.HStokKodu_Bul.Name = "HStokKodu_Bul"
        Me.HStokKodu_Bul.Size = New System.Drawing.Size(41, 27)
        Me.HStokKodu_Bul.TabIndex = 16
        Me.HStokKodu_Bul.Text = "Seç"
        Me.HStokKodu_Bul.UseVisualStyleBackColor = False
        '
        'EKLE
        '
        Me.EKLE.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.EKLE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EKLE.Location = New System.Drawing.Point(846, 5)
        Me.EKLE.Name = "EKLE"
        Me.EKLE.Size = New System.Drawing.Size(94, 46)
        Me.EKLE.TabIndex = 23
        Me.EKLE.Text = "+ EKLE"
        Me.EKLE.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.MiktarDetayı)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Location = New System.Drawing.Point(12, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 40)
        Me.Panel1.TabIndex = 173
        '
        'MiktarDetayı
        '
        Me.MiktarDetayı.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MiktarDetayı.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.MiktarDetayı.Location = New System.Drawing.Point(814, 3)
        Me.MiktarDetayı.MaxLength = 2
        Me.MiktarDetayı.Name = "MiktarDetayı"
        Me.MiktarDetayı.Size = New System.Drawing.Size(25, 26)
        Me.MiktarDetayı.TabIndex = 99
        Me.MiktarDetayı.Tag = ""
        Me.MiktarDetayı.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MiktarDetayı.Visible = False
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Location = New System.Drawing.Point(904, 641)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(100, 40)
        Me.KAPAT.TabIndex = 172
        Me.KAPAT.Text = " KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Hoşgeldiniz})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 714)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1016, 22)
        Me.StatusStrip1.TabIndex = 171
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'İPTALET
        '
        Me.İPTALET.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.İPTALET.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.İPTALET.Location = New System.Drawing.Point(29, 641)
        Me.İPTALET.Name = "İPTALET"
        Me.İPTALET.Size = New System.Drawing.Size(124, 40)
        Me.İPTALET.TabIndex = 170
        Me.İPTALET.Text = " İPTAL ET"
        Me.İPTALET.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(27, 546)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(62, 13)
        Me.Label20.TabIndex = 167
        Me.Label20.Text = "Açıklama2 :"
        '
        'BAçıklama2
        '
        Me.BAçıklama2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BAçıklama2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BAçıklama2.Location = New System.Drawing.Point(110, 543)
        Me.BAçıklama2.Name = "BAçıklama2"
        Me.BAçıklama2.Size = New System.Drawing.Size(620, 20)
        Me.BAçıklama2.TabIndex = 161
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(27, 524)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 13)
        Me.Label19.TabIndex = 166
        Me.Label19.Text = "Açıklama1 :"
        '
        'BAçıklama1
        '
        Me.BAçıklama1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BAçıklama1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BAçıklama1.Location = New System.Drawing.Point(110, 521)
        Me.BAçıklama1.Name = "BAçıklama1"
        Me.BAçıklama1.Size = New System.Drawing.Size(620, 20)
        Me.BAçıklama1.TabIndex = 160
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(776, 613)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 13)
        Me.Label18.TabIndex = 165
        Me.Label18.Text = "Yekün :"
        '
        'BYekün
        '
        Me.BYekün.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BYekün.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BYekün.Location = New System.Drawing.Point(859, 610)
        Me.BYekün.MaxLength = 15
        Me.BYekün.Name = "BYekün"
        Me.BYekün.ReadOnly = True
        Me.BYekün.Size = New System.Drawing.Size(106, 20)
        Me.BYekün.TabIndex = 158
        Me.BYekün.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(776, 567)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 13)
        Me.Label17.TabIndex = 164
        Me.Label17.Text = "KDV  :"
        '
        'BKDV
        '
        Me.BKDV.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BKDV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BKDV.Location = New System.Drawing.Point(859, 564)
        Me.BKDV.MaxLength = 15
        Me.BKDV.Name = "BKDV"
        Me.BKDV.ReadOnly = True
        Me.BKDV.Size = New System.Drawing.Size(106, 20)
        Me.BKDV.TabIndex = 157
        Me.BKDV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(775, 498)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 13)
        Me.Label16.TabIndex = 163
        Me.Label16.Text = "Toplam :"
        '
        'BToplam
        '
        Me.BToplam.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BToplam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BToplam.Location = New System.Drawing.Point(859, 495)
        Me.BToplam.MaxLength = 15
        Me.BToplam.Name = "BToplam"
        Me.BToplam.ReadOnly = True
        Me.BToplam.Size = New System.Drawing.Size(106, 20)
        Me.BToplam.TabIndex = 156
        Me.BToplam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(26, 498)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 13)
        Me.Label11.TabIndex = 162
        Me.Label11.Text = "Not / Yekün :"
        '
        'BAçıklama
        '
        Me.BAçıklama.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BAçıklama.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BAçıklama.Location = New System.Drawing.Point(109, 495)
        Me.BAçıklama.Name = "BAçıklama"
        Me.BAçıklama.ReadOnly = True
        Me.BAçıklama.Size = New System.Drawing.Size(304, 20)
        Me.BAçıklama.TabIndex = 159
        '
        'dg1
        '
        Me.dg1.AllowUserToAddRows = False
        Me.dg1.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dg1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10})
        Me.dg1.Location = New System.Drawing.Point(12, 307)
        Me.dg1.Name = "dg1"
        Me.dg1.ReadOnly = True
        Me.dg1.RowHeadersVisible = False
        Me.dg1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg1.Size = New System.Drawing.Size(992, 182)
        Me.dg1.TabIndex = 155
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.DataPropertyName = "HBelgeNo"
        Me.Column1.Frozen = True
        Me.Column1.HeaderText = "Belge No"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 75
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column2.DataPropertyName = "HStokKodu"
        Me.Column2.Frozen = True
        Me.Column2.HeaderText = "Stok Kodu"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column3.DataPropertyName = "HStokadı"
        Me.Column3.FillWeight = 330.0!
        Me.Column3.Frozen = True
        Me.Column3.HeaderText = "Stok Adı"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 330
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column4.DataPropertyName = "HKDVOranı"
        Me.Column4.Frozen = True
        Me.Column4.HeaderText = "Kdv"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 30
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column5.DataPropertyName = "HBirim"
        Me.Column5.Frozen = True
        Me.Column5.HeaderText = "Birim"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 40
        '
        'Column6
        '
        Me.Column6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column6.DataPropertyName = "HMiktar"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle26
        Me.Column6.Frozen = True
        Me.Column6.HeaderText = "Miktar"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 75
        '
        'Column7
        '
        Me.Column7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column7.DataPropertyName = "HFiyat"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle2.Format = "N4"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column7.Frozen = True
        Me.Column7.HeaderText = "Fiyat"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column8.DataPropertyName = "HTutar"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column8.Frozen = True
        Me.Column8.HeaderText = "Tutar"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column9.DataPropertyName = "HKdvliTutar"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column9.Frozen = True
        Me.Column9.HeaderText = "Kdvli Tutar"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'Column10
        '
        Me.Column10.DataPropertyName = "HSatırNo"
        Me.Column10.FillWeight = 40.0!
        Me.Column10.Frozen = True
        Me.Column10.HeaderText = "Satır"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 40
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip1.TabIndex = 168
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(28, 598)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(66, 13)
        Me.Label32.TabIndex = 197
        Me.Label32.Text = "KDV Ayrıntı :"
        '
        'BKdv18
        '
        Me.BKdv18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BKdv18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BKdv18.Location = New System.Drawing.Point(334, 594)
        Me.BKdv18.MaxLength = 15
        Me.BKdv18.Name = "BKdv18"
        Me.BKdv18.ReadOnly = True
        Me.BKdv18.Size = New System.Drawing.Size(106, 20)
        Me.BKdv18.TabIndex = 196
        Me.BKdv18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BKdv8
        '
        Me.BKdv8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BKdv8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BKdv8.Location = New System.Drawing.Point(222, 594)
        Me.BKdv8.MaxLength = 15
        Me.BKdv8.Name = "BKdv8"
        Me.BKdv8.ReadOnly = True
        Me.BKdv8.Size = New System.Drawing.Size(106, 20)
        Me.BKdv8.TabIndex = 195
        Me.BKdv8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BKdv1
        '
        Me.BKdv1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BKdv1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BKdv1.Location = New System.Drawing.Point(110, 594)
        Me.BKdv1.MaxLength = 15
        Me.BKdv1.Name = "BKdv1"
        Me.BKdv1.ReadOnly = True
        Me.BKdv1.Size = New System.Drawing.Size(106, 20)
        Me.BKdv1.TabIndex = 194
        Me.BKdv1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BÖdeme
        '
        Me.BÖdeme.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BÖdeme.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BÖdeme.FormattingEnabled = True
        Me.BÖdeme.Items.AddRange(New Object() {"CARİ HESABA", "NAKİT", "KREDİ KARTI"})
        Me.BÖdeme.Location = New System.Drawing.Point(334, 568)
        Me.BÖdeme.Name = "BÖdeme"
        Me.BÖdeme.Size = New System.Drawing.Size(106, 21)
        Me.BÖdeme.TabIndex = 198
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label35.Location = New System.Drawing.Point(242, 571)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(86, 13)
        Me.Label35.TabIndex = 199
        Me.Label35.Text = "Ödeme Şekli :"
        '
        'ZARF
        '
        Me.ZARF.BackColor = System.Drawing.Color.Silver
        Me.ZARF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZARF.Location = New System.Drawing.Point(159, 641)
        Me.ZARF.Name = "ZARF"
        Me.ZARF.Size = New System.Drawing.Size(80, 40)
        Me.ZARF.TabIndex = 209
        Me.ZARF.Text = "ZARF YAZDIR"
        Me.ZARF.UseVisualStyleBackColor = False
        '
        'PrintDialog2
        '
        Me.PrintDialog2.UseEXDialog = True
        '
        'PrintPreviewDialog2
        '
        Me.PrintPreviewDialog2.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog2.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog2.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog2.Enabled = True
        Me.PrintPreviewDialog2.Icon = CType(resources.GetObject("PrintPreviewDialog2.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog2.Name = "PrintPreviewDialog2"
        Me.PrintPreviewDialog2.Visible = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(431, 655)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(73, 13)
        Me.Label37.TabIndex = 211
        Me.Label37.Text = "Form Dizaynı :"
        '
        'Form
        '
        Me.Form.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Form.FormattingEnabled = True
        Me.Form.Items.AddRange(New Object() {"0 - NORMAL", "1 - DOVİZLİ(USD)", "2 - DOVİZLİ(EURO)", "3 - TEVKİFATLI", "4 - DİĞER", "5 - IRSALIYE", "6 - IRSALIYELI FATURA"})
        Me.Form.Location = New System.Drawing.Point(515, 650)
        Me.Form.Name = "Form"
        Me.Form.Size = New System.Drawing.Size(171, 24)
        Me.Form.TabIndex = 210
        Me.Form.Text = "0 - NORMAL"
        '
        'OTV
        '
        Me.OTV.AutoSize = True
        Me.OTV.Location = New System.Drawing.Point(603, 617)
        Me.OTV.Name = "OTV"
        Me.OTV.Size = New System.Drawing.Size(15, 14)
        Me.OTV.TabIndex = 219
        Me.OTV.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(532, 617)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(62, 13)
        Me.Label30.TabIndex = 218
        Me.Label30.Text = "Ötv (% 6,7):"
        '
        'OTVTUTAR
        '
        Me.OTVTUTAR.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.OTVTUTAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.OTVTUTAR.Location = New System.Drawing.Point(624, 614)
        Me.OTVTUTAR.MaxLength = 15
        Me.OTVTUTAR.Name = "OTVTUTAR"
        Me.OTVTUTAR.ReadOnly = True
        Me.OTVTUTAR.Size = New System.Drawing.Size(106, 20)
        Me.OTVTUTAR.TabIndex = 217
        Me.OTVTUTAR.Text = "0"
        Me.OTVTUTAR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'I
        '
        Me.I.BackColor = System.Drawing.SystemColors.Window
        Me.I.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.I.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.I.Location = New System.Drawing.Point(595, 567)
        Me.I.MaxLength = 3
        Me.I.Name = "I"
        Me.I.ReadOnly = True
        Me.I.Size = New System.Drawing.Size(23, 20)
        Me.I.TabIndex = 216
        Me.I.Text = "0"
        Me.I.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(532, 570)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(57, 13)
        Me.Label34.TabIndex = 215
        Me.Label34.Text = "İskonto 1 :"
        '
        'IT
        '
        Me.IT.BackColor = System.Drawing.Color.White
        Me.IT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.IT.Location = New System.Drawing.Point(624, 567)
        Me.IT.MaxLength = 15
        Me.IT.Name = "IT"
        Me.IT.ReadOnly = True
        Me.IT.Size = New System.Drawing.Size(106, 20)
        Me.IT.TabIndex = 214
        Me.IT.Text = "0"
        Me.IT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(532, 593)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(59, 13)
        Me.Label31.TabIndex = 213
        Me.Label31.Text = "Kalem İsk :"
        '
        'KISKTUTAR
        '
        Me.KISKTUTAR.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.KISKTUTAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KISKTUTAR.Location = New System.Drawing.Point(624, 590)
        Me.KISKTUTAR.MaxLength = 15
        Me.KISKTUTAR.Name = "KISKTUTAR"
        Me.KISKTUTAR.ReadOnly = True
        Me.KISKTUTAR.Size = New System.Drawing.Size(106, 20)
        Me.KISKTUTAR.TabIndex = 212
        Me.KISKTUTAR.Text = "0"
        Me.KISKTUTAR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ODEME_KAYDET
        '
        Me.ODEME_KAYDET.Location = New System.Drawing.Point(446, 568)
        Me.ODEME_KAYDET.Name = "ODEME_KAYDET"
        Me.ODEME_KAYDET.Size = New System.Drawing.Size(62, 22)
        Me.ODEME_KAYDET.TabIndex = 220
        Me.ODEME_KAYDET.Text = "KAYDET"
        Me.ODEME_KAYDET.UseVisualStyleBackColor = True
        '
        'TarihDeg
        '
        Me.TarihDeg.BackColor = System.Drawing.Color.Silver
        Me.TarihDeg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TarihDeg.Location = New System.Drawing.Point(245, 641)
        Me.TarihDeg.Name = "TarihDeg"
        Me.TarihDeg.Size = New System.Drawing.Size(80, 40)
        Me.TarihDeg.TabIndex = 221
        Me.TarihDeg.Text = "TARİH DEĞİŞTİR"
        Me.TarihDeg.UseVisualStyleBackColor = False
        '
        'VadeDeg
        '
        Me.VadeDeg.BackColor = System.Drawing.Color.Silver
        Me.VadeDeg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.VadeDeg.Location = New System.Drawing.Point(331, 641)
        Me.VadeDeg.Name = "VadeDeg"
        Me.VadeDeg.Size = New System.Drawing.Size(80, 40)
        Me.VadeDeg.TabIndex = 222
        Me.VadeDeg.Text = "VADE DEĞİŞTİR"
        Me.VadeDeg.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel5.Controls.Add(Me.Label41)
        Me.Panel5.Controls.Add(Me.VadeKaydet)
        Me.Panel5.Controls.Add(Me.Label42)
        Me.Panel5.Controls.Add(Me.Vade)
        Me.Panel5.Controls.Add(Me.Label43)
        Me.Panel5.Location = New System.Drawing.Point(277, 525)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(190, 110)
        Me.Panel5.TabIndex = 223
        Me.Panel5.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(38, 66)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(135, 13)
        Me.Label41.TabIndex = 222
        Me.Label41.Text = "Bu bölüm Test Aşamasında"
        '
        'VadeKaydet
        '
        Me.VadeKaydet.Location = New System.Drawing.Point(57, 82)
        Me.VadeKaydet.Name = "VadeKaydet"
        Me.VadeKaydet.Size = New System.Drawing.Size(69, 22)
        Me.VadeKaydet.TabIndex = 221
        Me.VadeKaydet.Text = "KAYDET"
        Me.VadeKaydet.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(54, 13)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(121, 13)
        Me.Label42.TabIndex = 83
        Me.Label42.Text = "Yeni VadeTarihi Yazınız."
        '
        'Vade
        '
        Me.Vade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Vade.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Vade.Location = New System.Drawing.Point(57, 35)
        Me.Vade.MaxLength = 10
        Me.Vade.Name = "Vade"
        Me.Vade.Size = New System.Drawing.Size(113, 26)
        Me.Vade.TabIndex = 82
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(14, 42)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(37, 13)
        Me.Label43.TabIndex = 81
        Me.Label43.Text = "Tarih :"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel6.Controls.Add(Me.Label46)
        Me.Panel6.Controls.Add(Me.Label45)
        Me.Panel6.Controls.Add(Me.USTSATIR)
        Me.Panel6.Controls.Add(Me.Label44)
        Me.Panel6.Controls.Add(Me.USTKOLON)
        Me.Panel6.Controls.Add(Me.ZRF)
        Me.Panel6.Controls.Add(Me.Button3)
        Me.Panel6.Controls.Add(Me.Button1)
        Me.Panel6.Controls.Add(Me.Button2)
        Me.Panel6.Location = New System.Drawing.Point(107, 393)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(190, 242)
        Me.Panel6.TabIndex = 224
        Me.Panel6.Visible = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(30, 71)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(53, 13)
        Me.Label46.TabIndex = 230
        Me.Label46.Text = "Üst Kolon"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(36, 39)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(47, 13)
        Me.Label45.TabIndex = 229
        Me.Label45.Text = "Üst Satır"
        '
        'USTSATIR
        '
        Me.USTSATIR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.USTSATIR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.USTSATIR.Location = New System.Drawing.Point(89, 32)
        Me.USTSATIR.MaxLength = 10
        Me.USTSATIR.Name = "USTSATIR"
        Me.USTSATIR.Size = New System.Drawing.Size(46, 26)
        Me.USTSATIR.TabIndex = 228
        Me.USTSATIR.Text = "410"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(67, 9)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(58, 13)
        Me.Label44.TabIndex = 227
        Me.Label44.Text = "Üst Boşluk"
        '
        'USTKOLON
        '
        Me.USTKOLON.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.USTKOLON.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.USTKOLON.Location = New System.Drawing.Point(89, 64)
        Me.USTKOLON.MaxLength = 10
        Me.USTKOLON.Name = "USTKOLON"
        Me.USTKOLON.Size = New System.Drawing.Size(46, 26)
        Me.USTKOLON.TabIndex = 226
        Me.USTKOLON.Text = "820"
        '
        'ZRF
        '
        Me.ZRF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ZRF.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ZRF.Location = New System.Drawing.Point(141, 32)
        Me.ZRF.MaxLength = 10
        Me.ZRF.Name = "ZRF"
        Me.ZRF.ReadOnly = True
        Me.ZRF.Size = New System.Drawing.Size(31, 26)
        Me.ZRF.TabIndex = 225
        Me.ZRF.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(56, 199)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(69, 22)
        Me.Button3.TabIndex = 224
        Me.Button3.Text = "İPTAL"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(18, 96)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(154, 40)
        Me.Button1.TabIndex = 223
        Me.Button1.Text = "GON.-ALICI YAZDIR "
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(18, 143)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(154, 40)
        Me.Button2.TabIndex = 222
        Me.Button2.Text = "ALICI YAZDIR"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'DEĞİŞTİR
        '
        Me.DEĞİŞTİR.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DEĞİŞTİR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DEĞİŞTİR.Location = New System.Drawing.Point(798, 641)
        Me.DEĞİŞTİR.Name = "DEĞİŞTİR"
        Me.DEĞİŞTİR.Size = New System.Drawing.Size(100, 40)
        Me.DEĞİŞTİR.TabIndex = 225
        Me.DEĞİŞTİR.Text = "DEĞİŞTİR"
        Me.DEĞİŞTİR.UseVisualStyleBackColor = False
        '
        'PrintDialog3
        '
        Me.PrintDialog3.UseEXDialog = True
        '
        'PrintPreviewDialog3
        '
        Me.PrintPreviewDialog3.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog3.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog3.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog3.Enabled = True
        Me.PrintPreviewDialog3.Icon = CType(resources.GetObject("PrintPreviewDialog3.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog3.Name = "PrintPreviewDialog3"
        Me.PrintPreviewDialog3.Visible = False
        '
        'SfaturaDegistir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 736)
        Me.ControlBox = False
        Me.Controls.Add(Me.DEĞİŞTİR)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.VadeDeg)
        Me.Controls.Add(Me.TarihDeg)
        Me.Controls.Add(Me.ODEME_KAYDET)
        Me.Controls.Add(Me.OTV)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.OTVTUTAR)
        Me.Controls.Add(Me.I)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.IT)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.KISKTUTAR)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Form)
        Me.Controls.Add(Me.ZARF)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.BÖdeme)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.BKdv18)
        Me.Controls.Add(Me.BKdv8)
        Me.Controls.Add(Me.BKdv1)
        Me.Controls.Add(Me.TVar)
        Me.Controls.Add(Me.BT)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Bİskonto)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.BNetToplam)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.BTevkifat)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.SatırSayısı)
        Me.Controls.Add(Me.yyekün)
        Me.Controls.Add(Me.ÖNİZLEME)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.İPTALET)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.BAçıklama2)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.BAçıklama1)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.BYekün)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.BKDV)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.BToplam)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.BAçıklama)
        Me.Controls.Add(Me.dg1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "SfaturaDegistir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MibeLio.example  "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
