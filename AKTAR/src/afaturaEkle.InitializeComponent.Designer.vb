Partial Class afaturaEkle
    Inherits System.Windows.Forms.Form

    'UYARI: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(afaturaEkle))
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
        Me.EKLE = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.HStokKodu = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.HStokAdı = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.HKdvOranı = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.HBirim = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.HMiktar = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.HFiyat = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.HTutar = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BBelgeNo = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.BCariKodu = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.BÜnvan1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BGün = New System.Windows.Forms.TextBox()
        Me.BAy = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.BToplam = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.BKDV = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.BYekün = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.BAçıklama1 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.BAçıklama2 = New System.Windows.Forms.TextBox()
        Me.BCariKodu_Bul = New System.Windows.Forms.Button()
        Me.HStokKodu_Bul = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AnamenüToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Bünvan2 = New System.Windows.Forms.TextBox()
        Me.BAdres2 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.BAdres1 = New System.Windows.Forms.TextBox()
        Me.BVergiNumarası = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.BVergiDairesi = New System.Windows.Forms.TextBox()
        Me.Bİl = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Bİlçe = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.KAYDET = New System.Windows.Forms.Button()
        Me.İPTALET = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.BUygulanacakFiyat = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Hoşgeldiniz = New System.Windows.Forms.ToolStripStatusLabel()
        Me.KAPAT = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SİL = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.İADE = New System.Windows.Forms.CheckBox()
        Me.BVadeTarihi = New System.Windows.Forms.TextBox()
        Me.BVadeGün = New System.Windows.Forms.TextBox()
        Me.HİskTutar = New System.Windows.Forms.TextBox()
        Me.Hİsk3 = New System.Windows.Forms.TextBox()
        Me.Hİsk2 = New System.Windows.Forms.TextBox()
        Me.Hİsk1 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.KilitAc = New System.Windows.Forms.Button()
        Me.FiyatDeg = New System.Windows.Forms.Button()
        Me.Fiyat4 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Fiyat3 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Fiyat2 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Fiyat1 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.HHSatırno = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BSaat = New System.Windows.Forms.TextBox()
        Me.BYıl = New System.Windows.Forms.TextBox()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.SatırSayısı = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.BTevkifat = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.BNetToplam = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Bİskonto = New System.Windows.Forms.TextBox()
        Me.TVar = New System.Windows.Forms.CheckBox()
        Me.BKdv1 = New System.Windows.Forms.TextBox()
        Me.BKdv8 = New System.Windows.Forms.TextBox()
        Me.BKdv18 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.I = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.IT = New System.Windows.Forms.TextBox()
        Me.BÖdeme = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.BPartNo = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ÖzelKod1 = New System.Windows.Forms.ComboBox()
        Me.OZELKODFATURABindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DATADataSet = New AKTAR.DATADataSet()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ST = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.S = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.PT = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.P = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.BStopaj = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.KISKTUTAR = New System.Windows.Forms.TextBox()
        Me.BAçıklama = New System.Windows.Forms.TextBox()
        Me.yyekün = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BT = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.PrintDialog2 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog2 = New System.Windows.Forms.PrintPreviewDialog()
        Me.OZELKOD_FATURATableAdapter = New AKTAR.DATADataSetTableAdapters.OZELKOD_FATURATableAdapter()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.OZELKODFATURABindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DATADataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dg1
        '
        Me.dg1.AllowUserToAddRows = False
        Me.dg1.AllowUserToDeleteRows = False
        Me.dg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10})
        Me.dg1.Location = New System.Drawing.Point(12, 307)
        Me.dg1.Name = "dg1"
        Me.dg1.ReadOnly = True
        Me.dg1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg1.Size = New System.Drawing.Size(992, 182)
        Me.dg1.TabIndex = 0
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
        Me.Column3.Frozen = True
        Me.Column3.HeaderText = "Stok Adı"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 300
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
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle6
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
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle7.Format = "N4"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column7.Frozen = True
        Me.Column7.HeaderText = "Fiyat"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column8.DataPropertyName = "HTutar"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column8.Frozen = True
        Me.Column8.HeaderText = "Tutar"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column9.DataPropertyName = "HKdvliTutar"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column9.Frozen = True
        Me.Column9.HeaderText = "Kdvli Tutar"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'Column10
        '
        Me.Column10.DataPropertyName = "HSatırNo"
        Me.Column10.Frozen = True
        Me.Column10.HeaderText = "Satır"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 30
        '
        'EKLE
        '
        Me.EKLE.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.EKLE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EKLE.Location = New System.Drawing.Point(845, 4)
        Me.EKLE.Name = "EKLE"
        Me.EKLE.Size = New System.Drawing.Size(107, 46)
        Me.EKLE.TabIndex = 23
        Me.EKLE.Text = "+ EKLE"
        Me.EKLE.UseVisualStyleBackColor = False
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
        'HStokKodu
        '
        Me.HStokKodu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HStokKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HStokKodu.Location = New System.Drawing.Point(9, 21)
        Me.HStokKodu.MaxLength = 16
        Me.HStokKodu.Name = "HStokKodu"
        Me.HStokKodu.Size = New System.Drawing.Size(129, 26)
        Me.HStokKodu.TabIndex = 15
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
        'HStokAdı
        '
        Me.HStokAdı.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.HStokAdı.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HStokAdı.Location = New System.Drawing.Point(182, 21)
        Me.HStokAdı.Name = "HStokAdı"
        Me.HStokAdı.Size = New System.Drawing.Size(248, 26)
        Me.HStokAdı.TabIndex = 17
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
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(483, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Birim :"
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
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(525, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 13)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Miktar :"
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
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(596, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Fiyat :"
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
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(722, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Tutar :"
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "BelgeNo :"
        '
        'BBelgeNo
        '
        Me.BBelgeNo.BackColor = System.Drawing.SystemColors.Window
        Me.BBelgeNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BBelgeNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BBelgeNo.Location = New System.Drawing.Point(96, 3)
        Me.BBelgeNo.MaxLength = 16
        Me.BBelgeNo.Name = "BBelgeNo"
        Me.BBelgeNo.Size = New System.Drawing.Size(168, 26)
        Me.BBelgeNo.TabIndex = 2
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
        'BCariKodu
        '
        Me.BCariKodu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BCariKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BCariKodu.Location = New System.Drawing.Point(96, 35)
        Me.BCariKodu.MaxLength = 16
        Me.BCariKodu.Name = "BCariKodu"
        Me.BCariKodu.Size = New System.Drawing.Size(133, 26)
        Me.BCariKodu.TabIndex = 5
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
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(362, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 13)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "Tarih :"
        '
        'BGün
        '
        Me.BGün.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BGün.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BGün.Location = New System.Drawing.Point(405, 3)
        Me.BGün.MaxLength = 2
        Me.BGün.Name = "BGün"
        Me.BGün.Size = New System.Drawing.Size(24, 26)
        Me.BGün.TabIndex = 3
        '
        'BAy
        '
        Me.BAy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BAy.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BAy.Location = New System.Drawing.Point(437, 3)
        Me.BAy.MaxLength = 2
        Me.BAy.Name = "BAy"
        Me.BAy.Size = New System.Drawing.Size(24, 26)
        Me.BAy.TabIndex = 4
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(730, 498)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 13)
        Me.Label16.TabIndex = 42
        Me.Label16.Text = "Toplam :"
        '
        'BToplam
        '
        Me.BToplam.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BToplam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BToplam.Location = New System.Drawing.Point(814, 495)
        Me.BToplam.MaxLength = 15
        Me.BToplam.Name = "BToplam"
        Me.BToplam.ReadOnly = True
        Me.BToplam.Size = New System.Drawing.Size(106, 20)
        Me.BToplam.TabIndex = 24
        Me.BToplam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(731, 567)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 13)
        Me.Label17.TabIndex = 44
        Me.Label17.Text = "KDV  :"
        '
        'BKDV
        '
        Me.BKDV.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BKDV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BKDV.Location = New System.Drawing.Point(814, 564)
        Me.BKDV.MaxLength = 15
        Me.BKDV.Name = "BKDV"
        Me.BKDV.ReadOnly = True
        Me.BKDV.Size = New System.Drawing.Size(106, 20)
        Me.BKDV.TabIndex = 25
        Me.BKDV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(731, 613)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 13)
        Me.Label18.TabIndex = 46
        Me.Label18.Text = "Yekün :"
        '
        'BYekün
        '
        Me.BYekün.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BYekün.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BYekün.Location = New System.Drawing.Point(814, 610)
        Me.BYekün.MaxLength = 15
        Me.BYekün.Name = "BYekün"
        Me.BYekün.ReadOnly = True
        Me.BYekün.Size = New System.Drawing.Size(106, 20)
        Me.BYekün.TabIndex = 26
        Me.BYekün.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(45, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(87, 13)
        Me.Label19.TabIndex = 48
        Me.Label19.Text = "Açıklama1/İrNo :"
        '
        'BAçıklama1
        '
        Me.BAçıklama1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BAçıklama1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BAçıklama1.Location = New System.Drawing.Point(138, 6)
        Me.BAçıklama1.Name = "BAçıklama1"
        Me.BAçıklama1.Size = New System.Drawing.Size(455, 20)
        Me.BAçıklama1.TabIndex = 28
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(50, 34)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(85, 13)
        Me.Label20.TabIndex = 50
        Me.Label20.Text = "Açıklama2/İrtar :"
        '
        'BAçıklama2
        '
        Me.BAçıklama2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BAçıklama2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BAçıklama2.Location = New System.Drawing.Point(138, 32)
        Me.BAçıklama2.Name = "BAçıklama2"
        Me.BAçıklama2.Size = New System.Drawing.Size(456, 20)
        Me.BAçıklama2.TabIndex = 29
        '
        'BCariKodu_Bul
        '
        Me.BCariKodu_Bul.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BCariKodu_Bul.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BCariKodu_Bul.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BCariKodu_Bul.Location = New System.Drawing.Point(235, 35)
        Me.BCariKodu_Bul.Name = "BCariKodu_Bul"
        Me.BCariKodu_Bul.Size = New System.Drawing.Size(48, 26)
        Me.BCariKodu_Bul.TabIndex = 6
        Me.BCariKodu_Bul.Text = "Seç"
        Me.BCariKodu_Bul.UseVisualStyleBackColor = False
        '
        'HStokKodu_Bul
        '
        Me.HStokKodu_Bul.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HStokKodu_Bul.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HStokKodu_Bul.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HStokKodu_Bul.Location = New System.Drawing.Point(139, 21)
        Me.HStokKodu_Bul.Name = "HStokKodu_Bul"
        Me.HStokKodu_Bul.Size = New System.Drawing.Size(41, 27)
        Me.HStokKodu_Bul.TabIndex = 16
        Me.HStokKodu_Bul.Text = "Seç"
        Me.HStokKodu_Bul.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip1.TabIndex = 55
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AnamenüToolStripMenuItem
        '
        Me.AnamenüToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.AnamenüToolStripMenuItem.Name = "AnamenüToolStripMenuItem"
        Me.AnamenüToolStripMenuItem.Size = New System.Drawing.Size(86, 21)
        Me.AnamenüToolStripMenuItem.Text = "Anamenü"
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
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(13, 96)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 13)
        Me.Label21.TabIndex = 58
        Me.Label21.Text = "Adres :"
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
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(13, 148)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(75, 13)
        Me.Label24.TabIndex = 66
        Me.Label24.Text = "Vergi Dairesi  :"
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
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(13, 122)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(33, 13)
        Me.Label22.TabIndex = 69
        Me.Label22.Text = "İlçe  :"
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
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(342, 126)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(21, 13)
        Me.Label23.TabIndex = 71
        Me.Label23.Text = "İl  :"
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
        'KAYDET
        '
        Me.KAYDET.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KAYDET.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAYDET.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KAYDET.Location = New System.Drawing.Point(729, 641)
        Me.KAYDET.Name = "KAYDET"
        Me.KAYDET.Size = New System.Drawing.Size(124, 40)
        Me.KAYDET.TabIndex = 73
        Me.KAYDET.Text = "KAYDET"
        Me.KAYDET.UseVisualStyleBackColor = False
        '
        'İPTALET
        '
        Me.İPTALET.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.İPTALET.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.İPTALET.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.İPTALET.Location = New System.Drawing.Point(22, 641)
        Me.İPTALET.Name = "İPTALET"
        Me.İPTALET.Size = New System.Drawing.Size(124, 40)
        Me.İPTALET.TabIndex = 74
        Me.İPTALET.Text = " İPTAL ET"
        Me.İPTALET.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(564, 148)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(52, 13)
        Me.Label26.TabIndex = 77
        Me.Label26.Text = "U. Fiyat  :"
        '
        'BUygulanacakFiyat
        '
        Me.BUygulanacakFiyat.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BUygulanacakFiyat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BUygulanacakFiyat.Location = New System.Drawing.Point(622, 145)
        Me.BUygulanacakFiyat.Name = "BUygulanacakFiyat"
        Me.BUygulanacakFiyat.ReadOnly = True
        Me.BUygulanacakFiyat.Size = New System.Drawing.Size(91, 20)
        Me.BUygulanacakFiyat.TabIndex = 76
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Hoşgeldiniz})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 714)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1016, 22)
        Me.StatusStrip1.TabIndex = 90
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Hoşgeldiniz
        '
        Me.Hoşgeldiniz.Name = "Hoşgeldiniz"
        Me.Hoşgeldiniz.Size = New System.Drawing.Size(60, 17)
        Me.Hoşgeldiniz.Text = "Hoşgeldiniz"
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KAPAT.Location = New System.Drawing.Point(859, 641)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(135, 40)
        Me.KAPAT.TabIndex = 91
        Me.KAPAT.Text = " KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label28.Location = New System.Drawing.Point(3, 3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(233, 31)
        Me.Label28.TabIndex = 93
        Me.Label28.Text = "Alış Faturası Girişi"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Location = New System.Drawing.Point(12, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 40)
        Me.Panel1.TabIndex = 107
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
        Me.Panel2.TabIndex = 108
        '
        'SİL
        '
        Me.SİL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.SİL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SİL.Location = New System.Drawing.Point(949, 4)
        Me.SİL.Name = "SİL"
        Me.SİL.Size = New System.Drawing.Size(40, 46)
        Me.SİL.TabIndex = 27
        Me.SİL.Text = "SİL"
        Me.SİL.UseVisualStyleBackColor = False
        Me.SİL.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.İADE)
        Me.Panel3.Controls.Add(Me.BVadeTarihi)
        Me.Panel3.Controls.Add(Me.BVadeGün)
        Me.Panel3.Controls.Add(Me.HİskTutar)
        Me.Panel3.Controls.Add(Me.Hİsk3)
        Me.Panel3.Controls.Add(Me.Hİsk2)
        Me.Panel3.Controls.Add(Me.Hİsk1)
        Me.Panel3.Controls.Add(Me.Label31)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.Label33)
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
        Me.Panel3.TabIndex = 109
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button1.Location = New System.Drawing.Point(268, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 26)
        Me.Button1.TabIndex = 180
        Me.Button1.Text = "Otomatik No"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'İADE
        '
        Me.İADE.AutoSize = True
        Me.İADE.Location = New System.Drawing.Point(328, 41)
        Me.İADE.Name = "İADE"
        Me.İADE.Size = New System.Drawing.Size(107, 17)
        Me.İADE.TabIndex = 179
        Me.İADE.Text = "İADE FATURASI"
        Me.İADE.UseVisualStyleBackColor = True
        '
        'BVadeTarihi
        '
        Me.BVadeTarihi.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BVadeTarihi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BVadeTarihi.Location = New System.Drawing.Point(660, 119)
        Me.BVadeTarihi.Name = "BVadeTarihi"
        Me.BVadeTarihi.ReadOnly = True
        Me.BVadeTarihi.Size = New System.Drawing.Size(95, 20)
        Me.BVadeTarihi.TabIndex = 178
        '
        'BVadeGün
        '
        Me.BVadeGün.BackColor = System.Drawing.Color.White
        Me.BVadeGün.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BVadeGün.Location = New System.Drawing.Point(622, 119)
        Me.BVadeGün.Name = "BVadeGün"
        Me.BVadeGün.Size = New System.Drawing.Size(32, 20)
        Me.BVadeGün.TabIndex = 177
        '
        'HİskTutar
        '
        Me.HİskTutar.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.HİskTutar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HİskTutar.Location = New System.Drawing.Point(622, 57)
        Me.HİskTutar.MaxLength = 7
        Me.HİskTutar.Name = "HİskTutar"
        Me.HİskTutar.ReadOnly = True
        Me.HİskTutar.Size = New System.Drawing.Size(76, 26)
        Me.HİskTutar.TabIndex = 99
        Me.HİskTutar.Tag = ""
        Me.HİskTutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Hİsk3
        '
        Me.Hİsk3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Hİsk3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Hİsk3.Location = New System.Drawing.Point(692, 87)
        Me.Hİsk3.MaxLength = 2
        Me.Hİsk3.Name = "Hİsk3"
        Me.Hİsk3.Size = New System.Drawing.Size(29, 26)
        Me.Hİsk3.TabIndex = 98
        Me.Hİsk3.Tag = ""
        Me.Hİsk3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Hİsk2
        '
        Me.Hİsk2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Hİsk2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Hİsk2.Location = New System.Drawing.Point(658, 87)
        Me.Hİsk2.MaxLength = 2
        Me.Hİsk2.Name = "Hİsk2"
        Me.Hİsk2.Size = New System.Drawing.Size(29, 26)
        Me.Hİsk2.TabIndex = 97
        Me.Hİsk2.Tag = ""
        Me.Hİsk2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Hİsk1
        '
        Me.Hİsk1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Hİsk1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Hİsk1.Location = New System.Drawing.Point(622, 87)
        Me.Hİsk1.MaxLength = 2
        Me.Hİsk1.Name = "Hİsk1"
        Me.Hİsk1.Size = New System.Drawing.Size(29, 26)
        Me.Hİsk1.TabIndex = 95
        Me.Hİsk1.Tag = ""
        Me.Hİsk1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(557, 94)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(59, 13)
        Me.Label31.TabIndex = 96
        Me.Label31.Text = "İskonto % :"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.KilitAc)
        Me.Panel4.Controls.Add(Me.FiyatDeg)
        Me.Panel4.Controls.Add(Me.Fiyat4)
        Me.Panel4.Controls.Add(Me.Label39)
        Me.Panel4.Controls.Add(Me.Fiyat3)
        Me.Panel4.Controls.Add(Me.Label38)
        Me.Panel4.Controls.Add(Me.Fiyat2)
        Me.Panel4.Controls.Add(Me.Label37)
        Me.Panel4.Controls.Add(Me.Fiyat1)
        Me.Panel4.Controls.Add(Me.Label36)
        Me.Panel4.Location = New System.Drawing.Point(761, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(222, 166)
        Me.Panel4.TabIndex = 92
        '
        'KilitAc
        '
        Me.KilitAc.Location = New System.Drawing.Point(22, 137)
        Me.KilitAc.Name = "KilitAc"
        Me.KilitAc.Size = New System.Drawing.Size(67, 24)
        Me.KilitAc.TabIndex = 92
        Me.KilitAc.Text = "Kilit Aç"
        Me.KilitAc.UseVisualStyleBackColor = True
        '
        'FiyatDeg
        '
        Me.FiyatDeg.Location = New System.Drawing.Point(95, 137)
        Me.FiyatDeg.Name = "FiyatDeg"
        Me.FiyatDeg.Size = New System.Drawing.Size(114, 24)
        Me.FiyatDeg.TabIndex = 28
        Me.FiyatDeg.Text = "Fiyat Değiştir"
        Me.FiyatDeg.UseVisualStyleBackColor = True
        '
        'Fiyat4
        '
        Me.Fiyat4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Fiyat4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Fiyat4.Location = New System.Drawing.Point(94, 106)
        Me.Fiyat4.MaxLength = 15
        Me.Fiyat4.Name = "Fiyat4"
        Me.Fiyat4.ReadOnly = True
        Me.Fiyat4.Size = New System.Drawing.Size(120, 26)
        Me.Fiyat4.TabIndex = 90
        Me.Fiyat4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(21, 113)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(67, 13)
        Me.Label39.TabIndex = 91
        Me.Label39.Text = "Fiyat SonAlış"
        '
        'Fiyat3
        '
        Me.Fiyat3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Fiyat3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Fiyat3.Location = New System.Drawing.Point(94, 73)
        Me.Fiyat3.MaxLength = 15
        Me.Fiyat3.Name = "Fiyat3"
        Me.Fiyat3.ReadOnly = True
        Me.Fiyat3.Size = New System.Drawing.Size(120, 26)
        Me.Fiyat3.TabIndex = 88
        Me.Fiyat3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(4, 80)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(84, 13)
        Me.Label38.TabIndex = 89
        Me.Label38.Text = "Fiyat Perekende"
        '
        'Fiyat2
        '
        Me.Fiyat2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Fiyat2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Fiyat2.Location = New System.Drawing.Point(94, 43)
        Me.Fiyat2.MaxLength = 15
        Me.Fiyat2.Name = "Fiyat2"
        Me.Fiyat2.ReadOnly = True
        Me.Fiyat2.Size = New System.Drawing.Size(120, 26)
        Me.Fiyat2.TabIndex = 86
        Me.Fiyat2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(22, 50)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(66, 13)
        Me.Label37.TabIndex = 87
        Me.Label37.Text = "Fiyat Toptan"
        '
        'Fiyat1
        '
        Me.Fiyat1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Fiyat1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Fiyat1.Location = New System.Drawing.Point(94, 11)
        Me.Fiyat1.MaxLength = 15
        Me.Fiyat1.Name = "Fiyat1"
        Me.Fiyat1.ReadOnly = True
        Me.Fiyat1.Size = New System.Drawing.Size(120, 26)
        Me.Fiyat1.TabIndex = 84
        Me.Fiyat1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(34, 18)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(54, 13)
        Me.Label36.TabIndex = 85
        Me.Label36.Text = "Fiyat Liste"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(552, 122)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(64, 13)
        Me.Label33.TabIndex = 83
        Me.Label33.Text = "Vade Gün  :"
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
        Me.Label1.Location = New System.Drawing.Point(568, 10)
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
        Me.BSaat.Location = New System.Drawing.Point(651, 3)
        Me.BSaat.MaxLength = 10
        Me.BSaat.Name = "BSaat"
        Me.BSaat.Size = New System.Drawing.Size(75, 26)
        Me.BSaat.TabIndex = 79
        '
        'BYıl
        '
        Me.BYıl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BYıl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BYıl.Location = New System.Drawing.Point(467, 3)
        Me.BYıl.MaxLength = 2
        Me.BYıl.Name = "BYıl"
        Me.BYıl.ReadOnly = True
        Me.BYıl.Size = New System.Drawing.Size(49, 26)
        Me.BYıl.TabIndex = 78
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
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
        'SatırSayısı
        '
        Me.SatırSayısı.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SatırSayısı.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SatırSayısı.Location = New System.Drawing.Point(116, 32)
        Me.SatırSayısı.MaxLength = 15
        Me.SatırSayısı.Name = "SatırSayısı"
        Me.SatırSayısı.ReadOnly = True
        Me.SatırSayısı.Size = New System.Drawing.Size(106, 20)
        Me.SatırSayısı.TabIndex = 139
        Me.SatırSayısı.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(46, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 13)
        Me.Label15.TabIndex = 140
        Me.Label15.Text = "Satır Sayısı :"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(731, 590)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(55, 13)
        Me.Label27.TabIndex = 142
        Me.Label27.Text = "Tevkifat  :"
        '
        'BTevkifat
        '
        Me.BTevkifat.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BTevkifat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BTevkifat.Location = New System.Drawing.Point(814, 587)
        Me.BTevkifat.MaxLength = 15
        Me.BTevkifat.Name = "BTevkifat"
        Me.BTevkifat.ReadOnly = True
        Me.BTevkifat.Size = New System.Drawing.Size(106, 20)
        Me.BTevkifat.TabIndex = 141
        Me.BTevkifat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(731, 544)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(68, 13)
        Me.Label29.TabIndex = 144
        Me.Label29.Text = "Net Toplam :"
        '
        'BNetToplam
        '
        Me.BNetToplam.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BNetToplam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BNetToplam.Location = New System.Drawing.Point(814, 541)
        Me.BNetToplam.MaxLength = 15
        Me.BNetToplam.Name = "BNetToplam"
        Me.BNetToplam.ReadOnly = True
        Me.BNetToplam.Size = New System.Drawing.Size(106, 20)
        Me.BNetToplam.TabIndex = 143
        Me.BNetToplam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(730, 521)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 13)
        Me.Label10.TabIndex = 146
        Me.Label10.Text = "İskonto :"
        '
        'Bİskonto
        '
        Me.Bİskonto.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Bİskonto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Bİskonto.Location = New System.Drawing.Point(814, 518)
        Me.Bİskonto.MaxLength = 15
        Me.Bİskonto.Name = "Bİskonto"
        Me.Bİskonto.ReadOnly = True
        Me.Bİskonto.Size = New System.Drawing.Size(106, 20)
        Me.Bİskonto.TabIndex = 145
        Me.Bİskonto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TVar
        '
        Me.TVar.AutoSize = True
        Me.TVar.Location = New System.Drawing.Point(793, 590)
        Me.TVar.Name = "TVar"
        Me.TVar.Size = New System.Drawing.Size(15, 14)
        Me.TVar.TabIndex = 148
        Me.TVar.UseVisualStyleBackColor = True
        '
        'BKdv1
        '
        Me.BKdv1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BKdv1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BKdv1.Location = New System.Drawing.Point(116, 58)
        Me.BKdv1.MaxLength = 15
        Me.BKdv1.Name = "BKdv1"
        Me.BKdv1.ReadOnly = True
        Me.BKdv1.Size = New System.Drawing.Size(106, 20)
        Me.BKdv1.TabIndex = 155
        Me.BKdv1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BKdv8
        '
        Me.BKdv8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BKdv8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BKdv8.Location = New System.Drawing.Point(228, 58)
        Me.BKdv8.MaxLength = 15
        Me.BKdv8.Name = "BKdv8"
        Me.BKdv8.ReadOnly = True
        Me.BKdv8.Size = New System.Drawing.Size(106, 20)
        Me.BKdv8.TabIndex = 156
        Me.BKdv8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BKdv18
        '
        Me.BKdv18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BKdv18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BKdv18.Location = New System.Drawing.Point(340, 58)
        Me.BKdv18.MaxLength = 15
        Me.BKdv18.Name = "BKdv18"
        Me.BKdv18.ReadOnly = True
        Me.BKdv18.Size = New System.Drawing.Size(106, 20)
        Me.BKdv18.TabIndex = 157
        Me.BKdv18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(44, 61)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(66, 13)
        Me.Label32.TabIndex = 158
        Me.Label32.Text = "KDV Ayrıntı :"
        '
        'I
        '
        Me.I.BackColor = System.Drawing.SystemColors.Window
        Me.I.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.I.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.I.Location = New System.Drawing.Point(116, 83)
        Me.I.MaxLength = 3
        Me.I.Name = "I"
        Me.I.Size = New System.Drawing.Size(23, 20)
        Me.I.TabIndex = 161
        Me.I.Text = "0"
        Me.I.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(56, 87)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(54, 13)
        Me.Label34.TabIndex = 160
        Me.Label34.Text = "İskonto1 :"
        '
        'IT
        '
        Me.IT.BackColor = System.Drawing.Color.White
        Me.IT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.IT.Location = New System.Drawing.Point(145, 84)
        Me.IT.MaxLength = 15
        Me.IT.Name = "IT"
        Me.IT.Size = New System.Drawing.Size(106, 20)
        Me.IT.TabIndex = 159
        Me.IT.Text = "0"
        Me.IT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BÖdeme
        '
        Me.BÖdeme.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BÖdeme.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BÖdeme.FormattingEnabled = True
        Me.BÖdeme.Items.AddRange(New Object() {"CARİ HESABA", "NAKİT", "KREDİ KARTI"})
        Me.BÖdeme.Location = New System.Drawing.Point(138, 58)
        Me.BÖdeme.Name = "BÖdeme"
        Me.BÖdeme.Size = New System.Drawing.Size(106, 21)
        Me.BÖdeme.TabIndex = 165
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(59, 61)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(73, 13)
        Me.Label35.TabIndex = 164
        Me.Label35.Text = "Ödeme Şekli :"
        '
        'BPartNo
        '
        Me.BPartNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BPartNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BPartNo.FormattingEnabled = True
        Me.BPartNo.Items.AddRange(New Object() {"0001", "0002", "0003", "0004", "0005", "0006", "0007", "0008", "0009", "0010", "0011", "0012", "0013", "0014", "0015", "0016", "0017", "0018", "0019", "0020", "0021", "0022", "0023", "0024", "0025", "0026", "0027", "0028", "0029", "0030", "", "", "", ""})
        Me.BPartNo.Location = New System.Drawing.Point(317, 58)
        Me.BPartNo.Name = "BPartNo"
        Me.BPartNo.Size = New System.Drawing.Size(106, 21)
        Me.BPartNo.TabIndex = 167
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(265, 61)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(46, 13)
        Me.Label40.TabIndex = 166
        Me.Label40.Text = "Part No:"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 495)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(714, 140)
        Me.TabControl1.TabIndex = 168
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ÖzelKod1)
        Me.TabPage1.Controls.Add(Me.Label51)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.ST)
        Me.TabPage1.Controls.Add(Me.Label49)
        Me.TabPage1.Controls.Add(Me.S)
        Me.TabPage1.Controls.Add(Me.Label48)
        Me.TabPage1.Controls.Add(Me.PT)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.P)
        Me.TabPage1.Controls.Add(Me.BÖdeme)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.BPartNo)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.BAçıklama1)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.BAçıklama2)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(706, 114)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Detay1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ÖzelKod1
        '
        Me.ÖzelKod1.BackColor = System.Drawing.Color.Cyan
        Me.ÖzelKod1.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.OZELKODFATURABindingSource, "ADI", True))
        Me.ÖzelKod1.DataSource = Me.OZELKODFATURABindingSource
        Me.ÖzelKod1.DisplayMember = "ADI"
        Me.ÖzelKod1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ÖzelKod1.FormattingEnabled = True
        Me.ÖzelKod1.Location = New System.Drawing.Point(501, 58)
        Me.ÖzelKod1.Name = "ÖzelKod1"
        Me.ÖzelKod1.Size = New System.Drawing.Size(106, 21)
        Me.ÖzelKod1.TabIndex = 177
        Me.ÖzelKod1.ValueMember = "ADI"
        '
        'OZELKODFATURABindingSource
        '
        Me.OZELKODFATURABindingSource.DataMember = "OZELKOD_FATURA"
        Me.OZELKODFATURABindingSource.DataSource = Me.DATADataSet
        '
        'DATADataSet
        '
        Me.DATADataSet.DataSetName = "DATADataSet"
        Me.DATADataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(436, 61)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(59, 13)
        Me.Label51.TabIndex = 176
        Me.Label51.Text = "Özel Kod1:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(490, 88)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(41, 13)
        Me.Label30.TabIndex = 175
        Me.Label30.Text = "Diğer2:"
        '
        'ST
        '
        Me.ST.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ST.Location = New System.Drawing.Point(537, 85)
        Me.ST.MaxLength = 15
        Me.ST.Name = "ST"
        Me.ST.Size = New System.Drawing.Size(70, 20)
        Me.ST.TabIndex = 174
        Me.ST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(344, 88)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(58, 13)
        Me.Label49.TabIndex = 173
        Me.Label49.Text = "Hacmi M3:"
        '
        'S
        '
        Me.S.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.S.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.S.Location = New System.Drawing.Point(407, 85)
        Me.S.MaxLength = 15
        Me.S.Name = "S"
        Me.S.Size = New System.Drawing.Size(70, 20)
        Me.S.TabIndex = 172
        Me.S.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(223, 88)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(38, 13)
        Me.Label48.TabIndex = 171
        Me.Label48.Text = "Paket:"
        '
        'PT
        '
        Me.PT.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.PT.Location = New System.Drawing.Point(267, 85)
        Me.PT.MaxLength = 15
        Me.PT.Name = "PT"
        Me.PT.Size = New System.Drawing.Size(70, 20)
        Me.PT.TabIndex = 170
        Me.PT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(94, 88)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(38, 13)
        Me.Label41.TabIndex = 169
        Me.Label41.Text = "Ağırlık:"
        '
        'P
        '
        Me.P.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.P.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.P.Location = New System.Drawing.Point(138, 85)
        Me.P.MaxLength = 15
        Me.P.Name = "P"
        Me.P.Size = New System.Drawing.Size(70, 20)
        Me.P.TabIndex = 168
        Me.P.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label53)
        Me.TabPage2.Controls.Add(Me.BStopaj)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.KISKTUTAR)
        Me.TabPage2.Controls.Add(Me.BAçıklama)
        Me.TabPage2.Controls.Add(Me.yyekün)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.SatırSayısı)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.BKdv18)
        Me.TabPage2.Controls.Add(Me.I)
        Me.TabPage2.Controls.Add(Me.BKdv8)
        Me.TabPage2.Controls.Add(Me.BKdv1)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.IT)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(706, 114)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Detay2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(464, 86)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(55, 13)
        Me.Label53.TabIndex = 173
        Me.Label53.Text = "Stopaj (-) :"
        '
        'BStopaj
        '
        Me.BStopaj.BackColor = System.Drawing.Color.White
        Me.BStopaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BStopaj.Location = New System.Drawing.Point(525, 83)
        Me.BStopaj.MaxLength = 15
        Me.BStopaj.Name = "BStopaj"
        Me.BStopaj.Size = New System.Drawing.Size(106, 20)
        Me.BStopaj.TabIndex = 172
        Me.BStopaj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(275, 87)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(59, 13)
        Me.Label50.TabIndex = 163
        Me.Label50.Text = "Kalem İsk :"
        '
        'KISKTUTAR
        '
        Me.KISKTUTAR.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.KISKTUTAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KISKTUTAR.Location = New System.Drawing.Point(340, 84)
        Me.KISKTUTAR.MaxLength = 15
        Me.KISKTUTAR.Name = "KISKTUTAR"
        Me.KISKTUTAR.ReadOnly = True
        Me.KISKTUTAR.Size = New System.Drawing.Size(106, 20)
        Me.KISKTUTAR.TabIndex = 162
        Me.KISKTUTAR.Text = "0"
        Me.KISKTUTAR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BAçıklama
        '
        Me.BAçıklama.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BAçıklama.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BAçıklama.Location = New System.Drawing.Point(116, 6)
        Me.BAçıklama.Name = "BAçıklama"
        Me.BAçıklama.ReadOnly = True
        Me.BAçıklama.Size = New System.Drawing.Size(267, 20)
        Me.BAçıklama.TabIndex = 27
        '
        'yyekün
        '
        Me.yyekün.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.yyekün.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.yyekün.Location = New System.Drawing.Point(389, 6)
        Me.yyekün.Name = "yyekün"
        Me.yyekün.ReadOnly = True
        Me.yyekün.Size = New System.Drawing.Size(300, 20)
        Me.yyekün.TabIndex = 138
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(38, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 13)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "Not / Yekün :"
        '
        'BT
        '
        Me.BT.BackColor = System.Drawing.Color.White
        Me.BT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BT.FormattingEnabled = True
        Me.BT.Items.AddRange(New Object() {"7/10", "5/10", "3/10", "2/10"})
        Me.BT.Location = New System.Drawing.Point(926, 587)
        Me.BT.Name = "BT"
        Me.BT.Size = New System.Drawing.Size(68, 21)
        Me.BT.TabIndex = 170
        Me.BT.Text = "5/10"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(441, 61)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(38, 13)
        Me.Label42.TabIndex = 169
        Me.Label42.Text = "Ağırlık:"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(483, 58)
        Me.TextBox2.MaxLength = 15
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(37, 20)
        Me.TextBox2.TabIndex = 168
        Me.TextBox2.Text = "0"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"CARİ HESABA", "NAKİT", "KREDİ KARTI"})
        Me.ComboBox1.Location = New System.Drawing.Point(138, 58)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(106, 21)
        Me.ComboBox1.TabIndex = 165
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(138, 85)
        Me.TextBox3.MaxLength = 3
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(23, 20)
        Me.TextBox3.TabIndex = 161
        Me.TextBox3.Text = "0"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(59, 61)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(73, 13)
        Me.Label43.TabIndex = 164
        Me.Label43.Text = "Ödeme Şekli :"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(76, 88)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(54, 13)
        Me.Label44.TabIndex = 160
        Me.Label44.Text = "İskonto1 :"
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"0001", "0002", "0003", "0004", "0005", "0006", "0007", "0008", "0009", "0010", "0011", ""})
        Me.ComboBox2.Location = New System.Drawing.Point(317, 58)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(106, 21)
        Me.ComboBox2.TabIndex = 167
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(167, 85)
        Me.TextBox4.MaxLength = 15
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(106, 20)
        Me.TextBox4.TabIndex = 159
        Me.TextBox4.Text = "0"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(265, 61)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(46, 13)
        Me.Label45.TabIndex = 166
        Me.Label45.Text = "Part No:"
        '
        'TextBox5
        '
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(138, 6)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(455, 20)
        Me.TextBox5.TabIndex = 28
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(45, 8)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(87, 13)
        Me.Label46.TabIndex = 48
        Me.Label46.Text = "Açıklama1/İrNo :"
        '
        'TextBox6
        '
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(138, 32)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(456, 20)
        Me.TextBox6.TabIndex = 29
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(50, 34)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(85, 13)
        Me.Label47.TabIndex = 50
        Me.Label47.Text = "Açıklama2/İrtar :"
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
        Me.PrintPreviewDialog2.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog2.Visible = False
        '
        'OZELKOD_FATURATableAdapter
        '
        Me.OZELKOD_FATURATableAdapter.ClearBeforeFill = True
        '
        'afaturaEkle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 736)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TVar)
        Me.Controls.Add(Me.BT)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Bİskonto)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.BNetToplam)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.BTevkifat)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.İPTALET)
        Me.Controls.Add(Me.KAYDET)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.BYekün)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.BKDV)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.BToplam)
        Me.Controls.Add(Me.dg1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "afaturaEkle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MibeLio.net  "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.OZELKODFATURABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DATADataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
