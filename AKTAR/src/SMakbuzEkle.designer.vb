Partial Class SMakbuzEkle
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SMakbuzEkle))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.yyekün = New System.Windows.Forms.TextBox
        Me.KAYDET = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.BAçıklama2 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.BAçıklama1 = New System.Windows.Forms.TextBox
        Me.BYekün = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.HStokAdı = New System.Windows.Forms.ComboBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.HKdvOranı = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.HTutar = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.EKLE = New System.Windows.Forms.Button
        Me.ÖNİZLEME = New System.Windows.Forms.Button
        Me.İPTALET = New System.Windows.Forms.Button
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label28 = New System.Windows.Forms.Label
        Me.Hoşgeldiniz = New System.Windows.Forms.ToolStripStatusLabel
        Me.KAPAT = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Label18 = New System.Windows.Forms.Label
        Me.BKDV = New System.Windows.Forms.TextBox
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.Label16 = New System.Windows.Forms.Label
        Me.BToplam = New System.Windows.Forms.TextBox
        Me.BAçıklama = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.dg1 = New System.Windows.Forms.DataGridView
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.BSaat = New System.Windows.Forms.TextBox
        Me.BYıl = New System.Windows.Forms.TextBox
        Me.BVergiDairesi = New System.Windows.Forms.TextBox
        Me.BBelgeNo = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.BCariKodu = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.BUygulanacakFiyat = New System.Windows.Forms.TextBox
        Me.BÜnvan1 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.BGün = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.BAy = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Bİl = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.Bİlçe = New System.Windows.Forms.TextBox
        Me.BÜnvan2 = New System.Windows.Forms.TextBox
        Me.BVergiNumarası = New System.Windows.Forms.TextBox
        Me.BAdres1 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.BAdres2 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.BStopaj = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.BNetToplam = New System.Windows.Forms.TextBox
        Me.TVar = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.BTevkifat = New System.Windows.Forms.TextBox
        Me.BT = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.BFarkKdv = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Svar = New System.Windows.Forms.CheckBox
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'yyekün
        '
        Me.yyekün.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.yyekün.Location = New System.Drawing.Point(419, 507)
        Me.yyekün.Name = "yyekün"
        Me.yyekün.ReadOnly = True
        Me.yyekün.Size = New System.Drawing.Size(311, 20)
        Me.yyekün.TabIndex = 161
        '
        'KAYDET
        '
        Me.KAYDET.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.KAYDET.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAYDET.Location = New System.Drawing.Point(729, 631)
        Me.KAYDET.Name = "KAYDET"
        Me.KAYDET.Size = New System.Drawing.Size(124, 50)
        Me.KAYDET.TabIndex = 153
        Me.KAYDET.Text = "KAYDET"
        Me.KAYDET.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(27, 562)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(62, 13)
        Me.Label20.TabIndex = 151
        Me.Label20.Text = "Açıklama2 :"
        '
        'BAçıklama2
        '
        Me.BAçıklama2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BAçıklama2.Location = New System.Drawing.Point(110, 559)
        Me.BAçıklama2.Name = "BAçıklama2"
        Me.BAçıklama2.Size = New System.Drawing.Size(620, 20)
        Me.BAçıklama2.TabIndex = 145
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(27, 536)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 13)
        Me.Label19.TabIndex = 150
        Me.Label19.Text = "Açıklama1 :"
        '
        'BAçıklama1
        '
        Me.BAçıklama1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BAçıklama1.Location = New System.Drawing.Point(110, 533)
        Me.BAçıklama1.Name = "BAçıklama1"
        Me.BAçıklama1.Size = New System.Drawing.Size(620, 20)
        Me.BAçıklama1.TabIndex = 144
        '
        'BYekün
        '
        Me.BYekün.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.BYekün.Location = New System.Drawing.Point(859, 599)
        Me.BYekün.MaxLength = 15
        Me.BYekün.Name = "BYekün"
        Me.BYekün.ReadOnly = True
        Me.BYekün.Size = New System.Drawing.Size(106, 20)
        Me.BYekün.TabIndex = 142
        Me.BYekün.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(776, 524)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 13)
        Me.Label17.TabIndex = 148
        Me.Label17.Text = "KDV %18 :"
        '
        'HStokAdı
        '
        Me.HStokAdı.BackColor = System.Drawing.SystemColors.Window
        Me.HStokAdı.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HStokAdı.FormattingEnabled = True
        Me.HStokAdı.Items.AddRange(New Object() {"....", "Muhasebe Ücreti", "Cari Hesap", "K.D.V.", "Geçici Vergi", "Stopaj", "Ssk", "Bağkur"})
        Me.HStokAdı.Location = New System.Drawing.Point(23, 19)
        Me.HStokAdı.Name = "HStokAdı"
        Me.HStokAdı.Size = New System.Drawing.Size(581, 28)
        Me.HStokAdı.TabIndex = 1
        Me.HStokAdı.Text = "..."
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.HKdvOranı)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.HTutar)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.EKLE)
        Me.Panel2.Controls.Add(Me.HStokAdı)
        Me.Panel2.Location = New System.Drawing.Point(12, 258)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(992, 56)
        Me.Panel2.TabIndex = 158
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Hizmet Türü :"
        '
        'HKdvOranı
        '
        Me.HKdvOranı.AllowDrop = True
        Me.HKdvOranı.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.HKdvOranı.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HKdvOranı.Location = New System.Drawing.Point(614, 21)
        Me.HKdvOranı.MaxLength = 2
        Me.HKdvOranı.Name = "HKdvOranı"
        Me.HKdvOranı.ReadOnly = True
        Me.HKdvOranı.Size = New System.Drawing.Size(43, 26)
        Me.HKdvOranı.TabIndex = 18
        Me.HKdvOranı.Text = "18"
        Me.HKdvOranı.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(617, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Kdv % :"
        '
        'HTutar
        '
        Me.HTutar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HTutar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HTutar.Location = New System.Drawing.Point(670, 21)
        Me.HTutar.MaxLength = 15
        Me.HTutar.Name = "HTutar"
        Me.HTutar.Size = New System.Drawing.Size(120, 26)
        Me.HTutar.TabIndex = 22
        Me.HTutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(673, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Tutar :"
        '
        'EKLE
        '
        Me.EKLE.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.EKLE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EKLE.Location = New System.Drawing.Point(845, 4)
        Me.EKLE.Name = "EKLE"
        Me.EKLE.Size = New System.Drawing.Size(140, 46)
        Me.EKLE.TabIndex = 23
        Me.EKLE.Text = "+ EKLE"
        Me.EKLE.UseVisualStyleBackColor = False
        '
        'ÖNİZLEME
        '
        Me.ÖNİZLEME.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ÖNİZLEME.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ÖNİZLEME.Location = New System.Drawing.Point(599, 631)
        Me.ÖNİZLEME.Name = "ÖNİZLEME"
        Me.ÖNİZLEME.Size = New System.Drawing.Size(124, 50)
        Me.ÖNİZLEME.TabIndex = 160
        Me.ÖNİZLEME.Text = "YAZDIR- KAYDET"
        Me.ÖNİZLEME.UseVisualStyleBackColor = False
        '
        'İPTALET
        '
        Me.İPTALET.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.İPTALET.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.İPTALET.Location = New System.Drawing.Point(25, 631)
        Me.İPTALET.Name = "İPTALET"
        Me.İPTALET.Size = New System.Drawing.Size(124, 50)
        Me.İPTALET.TabIndex = 154
        Me.İPTALET.Text = " İPTAL ET"
        Me.İPTALET.UseVisualStyleBackColor = False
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
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Location = New System.Drawing.Point(12, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 40)
        Me.Panel1.TabIndex = 157
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label28.Location = New System.Drawing.Point(3, 3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(387, 31)
        Me.Label28.TabIndex = 93
        Me.Label28.Text = "Serbest Meslek Makbuzu Girişi"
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
        Me.KAPAT.Location = New System.Drawing.Point(859, 631)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(135, 50)
        Me.KAPAT.TabIndex = 156
        Me.KAPAT.Text = " KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Hoşgeldiniz})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 712)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1016, 22)
        Me.StatusStrip1.TabIndex = 155
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(776, 602)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 13)
        Me.Label18.TabIndex = 149
        Me.Label18.Text = "Yekün :"
        '
        'BKDV
        '
        Me.BKDV.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.BKDV.Location = New System.Drawing.Point(859, 521)
        Me.BKDV.MaxLength = 15
        Me.BKDV.Name = "BKDV"
        Me.BKDV.ReadOnly = True
        Me.BKDV.Size = New System.Drawing.Size(106, 20)
        Me.BKDV.TabIndex = 141
        Me.BKDV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'Column9
        '
        Me.Column9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column9.DataPropertyName = "HKdvliTutar"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column9.Frozen = True
        Me.Column9.HeaderText = "Kdvli Tutar"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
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
        'Column8
        '
        Me.Column8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column8.DataPropertyName = "HTutar"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column8.Frozen = True
        Me.Column8.HeaderText = "Tutar"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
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
        'Column7
        '
        Me.Column7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column7.DataPropertyName = "HFiyat"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column7.Frozen = True
        Me.Column7.HeaderText = "Fiyat"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column6.DataPropertyName = "HMiktar"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column6.Frozen = True
        Me.Column6.HeaderText = "Miktar"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 75
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip1.TabIndex = 152
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(776, 452)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 13)
        Me.Label16.TabIndex = 147
        Me.Label16.Text = "Brüt Toplam :"
        '
        'BToplam
        '
        Me.BToplam.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.BToplam.Location = New System.Drawing.Point(859, 449)
        Me.BToplam.MaxLength = 15
        Me.BToplam.Name = "BToplam"
        Me.BToplam.ReadOnly = True
        Me.BToplam.Size = New System.Drawing.Size(106, 20)
        Me.BToplam.TabIndex = 140
        Me.BToplam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BAçıklama
        '
        Me.BAçıklama.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BAçıklama.Location = New System.Drawing.Point(109, 507)
        Me.BAçıklama.Name = "BAçıklama"
        Me.BAçıklama.ReadOnly = True
        Me.BAçıklama.Size = New System.Drawing.Size(304, 20)
        Me.BAçıklama.TabIndex = 143
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(26, 510)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 13)
        Me.Label11.TabIndex = 146
        Me.Label11.Text = "Not / Yekün :"
        '
        'dg1
        '
        Me.dg1.AllowUserToAddRows = False
        Me.dg1.AllowUserToDeleteRows = False
        Me.dg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10})
        Me.dg1.Location = New System.Drawing.Point(12, 318)
        Me.dg1.Name = "dg1"
        Me.dg1.ReadOnly = True
        Me.dg1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg1.Size = New System.Drawing.Size(992, 96)
        Me.dg1.TabIndex = 139
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.BSaat)
        Me.Panel4.Controls.Add(Me.BYıl)
        Me.Panel4.Controls.Add(Me.BVergiDairesi)
        Me.Panel4.Controls.Add(Me.BBelgeNo)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.BCariKodu)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.BUygulanacakFiyat)
        Me.Panel4.Controls.Add(Me.BÜnvan1)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.BGün)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.BAy)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Controls.Add(Me.Bİl)
        Me.Panel4.Controls.Add(Me.Button1)
        Me.Panel4.Controls.Add(Me.Label30)
        Me.Panel4.Controls.Add(Me.Bİlçe)
        Me.Panel4.Controls.Add(Me.BÜnvan2)
        Me.Panel4.Controls.Add(Me.BVergiNumarası)
        Me.Panel4.Controls.Add(Me.BAdres1)
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Controls.Add(Me.Label32)
        Me.Panel4.Controls.Add(Me.BAdres2)
        Me.Panel4.Location = New System.Drawing.Point(12, 74)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(992, 178)
        Me.Panel4.TabIndex = 159
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(569, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "Saat :"
        '
        'BSaat
        '
        Me.BSaat.BackColor = System.Drawing.SystemColors.Control
        Me.BSaat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BSaat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BSaat.Location = New System.Drawing.Point(652, 5)
        Me.BSaat.MaxLength = 10
        Me.BSaat.Name = "BSaat"
        Me.BSaat.Size = New System.Drawing.Size(75, 26)
        Me.BSaat.TabIndex = 79
        '
        'BYıl
        '
        Me.BYıl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BYıl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BYıl.Location = New System.Drawing.Point(468, 5)
        Me.BYıl.MaxLength = 2
        Me.BYıl.Name = "BYıl"
        Me.BYıl.ReadOnly = True
        Me.BYıl.Size = New System.Drawing.Size(49, 26)
        Me.BYıl.TabIndex = 78
        '
        'BVergiDairesi
        '
        Me.BVergiDairesi.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BVergiDairesi.Location = New System.Drawing.Point(97, 147)
        Me.BVergiDairesi.MaxLength = 15
        Me.BVergiDairesi.Name = "BVergiDairesi"
        Me.BVergiDairesi.ReadOnly = True
        Me.BVergiDairesi.Size = New System.Drawing.Size(175, 20)
        Me.BVergiDairesi.TabIndex = 13
        '
        'BBelgeNo
        '
        Me.BBelgeNo.BackColor = System.Drawing.SystemColors.Window
        Me.BBelgeNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BBelgeNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BBelgeNo.Location = New System.Drawing.Point(97, 5)
        Me.BBelgeNo.MaxLength = 10
        Me.BBelgeNo.Name = "BBelgeNo"
        Me.BBelgeNo.Size = New System.Drawing.Size(133, 26)
        Me.BBelgeNo.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "BelgeNo :"
        '
        'BCariKodu
        '
        Me.BCariKodu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BCariKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BCariKodu.Location = New System.Drawing.Point(97, 37)
        Me.BCariKodu.MaxLength = 16
        Me.BCariKodu.Name = "BCariKodu"
        Me.BCariKodu.Size = New System.Drawing.Size(133, 26)
        Me.BCariKodu.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(569, 150)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 13)
        Me.Label7.TabIndex = 77
        Me.Label7.Text = "U. Fiyat  :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 13)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "Cari Kodu :"
        '
        'BUygulanacakFiyat
        '
        Me.BUygulanacakFiyat.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BUygulanacakFiyat.Location = New System.Drawing.Point(652, 147)
        Me.BUygulanacakFiyat.Name = "BUygulanacakFiyat"
        Me.BUygulanacakFiyat.ReadOnly = True
        Me.BUygulanacakFiyat.Size = New System.Drawing.Size(175, 20)
        Me.BUygulanacakFiyat.TabIndex = 76
        '
        'BÜnvan1
        '
        Me.BÜnvan1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BÜnvan1.Location = New System.Drawing.Point(97, 69)
        Me.BÜnvan1.MaxLength = 30
        Me.BÜnvan1.Name = "BÜnvan1"
        Me.BÜnvan1.ReadOnly = True
        Me.BÜnvan1.Size = New System.Drawing.Size(216, 20)
        Me.BÜnvan1.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(14, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "Ünvan :"
        '
        'BGün
        '
        Me.BGün.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BGün.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BGün.Location = New System.Drawing.Point(406, 5)
        Me.BGün.MaxLength = 2
        Me.BGün.Name = "BGün"
        Me.BGün.Size = New System.Drawing.Size(24, 26)
        Me.BGün.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(326, 14)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 13)
        Me.Label15.TabIndex = 38
        Me.Label15.Text = "Tarih :"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(304, 150)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(57, 13)
        Me.Label27.TabIndex = 72
        Me.Label27.Text = "Vergi No  :"
        '
        'BAy
        '
        Me.BAy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BAy.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BAy.Location = New System.Drawing.Point(438, 5)
        Me.BAy.MaxLength = 2
        Me.BAy.Name = "BAy"
        Me.BAy.Size = New System.Drawing.Size(24, 26)
        Me.BAy.TabIndex = 4
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(304, 128)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(21, 13)
        Me.Label29.TabIndex = 71
        Me.Label29.Text = "İl  :"
        '
        'Bİl
        '
        Me.Bİl.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Bİl.Location = New System.Drawing.Point(370, 121)
        Me.Bİl.MaxLength = 15
        Me.Bİl.Name = "Bİl"
        Me.Bİl.ReadOnly = True
        Me.Bİl.Size = New System.Drawing.Size(175, 20)
        Me.Bİl.TabIndex = 12
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(232, 37)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(48, 26)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "SEÇ"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(14, 124)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(33, 13)
        Me.Label30.TabIndex = 69
        Me.Label30.Text = "İlçe  :"
        '
        'Bİlçe
        '
        Me.Bİlçe.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Bİlçe.Location = New System.Drawing.Point(97, 121)
        Me.Bİlçe.MaxLength = 15
        Me.Bİlçe.Name = "Bİlçe"
        Me.Bİlçe.ReadOnly = True
        Me.Bİlçe.Size = New System.Drawing.Size(175, 20)
        Me.Bİlçe.TabIndex = 11
        '
        'BÜnvan2
        '
        Me.BÜnvan2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BÜnvan2.Location = New System.Drawing.Point(329, 69)
        Me.BÜnvan2.MaxLength = 30
        Me.BÜnvan2.Name = "BÜnvan2"
        Me.BÜnvan2.ReadOnly = True
        Me.BÜnvan2.Size = New System.Drawing.Size(216, 20)
        Me.BÜnvan2.TabIndex = 8
        '
        'BVergiNumarası
        '
        Me.BVergiNumarası.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BVergiNumarası.Location = New System.Drawing.Point(370, 147)
        Me.BVergiNumarası.MaxLength = 15
        Me.BVergiNumarası.Name = "BVergiNumarası"
        Me.BVergiNumarası.ReadOnly = True
        Me.BVergiNumarası.Size = New System.Drawing.Size(175, 20)
        Me.BVergiNumarası.TabIndex = 14
        '
        'BAdres1
        '
        Me.BAdres1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BAdres1.Location = New System.Drawing.Point(97, 95)
        Me.BAdres1.MaxLength = 30
        Me.BAdres1.Name = "BAdres1"
        Me.BAdres1.ReadOnly = True
        Me.BAdres1.Size = New System.Drawing.Size(216, 20)
        Me.BAdres1.TabIndex = 9
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(14, 150)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(75, 13)
        Me.Label31.TabIndex = 66
        Me.Label31.Text = "Vergi Dairesi  :"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(14, 98)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(40, 13)
        Me.Label32.TabIndex = 58
        Me.Label32.Text = "Adres :"
        '
        'BAdres2
        '
        Me.BAdres2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BAdres2.Location = New System.Drawing.Point(329, 95)
        Me.BAdres2.MaxLength = 30
        Me.BAdres2.Name = "BAdres2"
        Me.BAdres2.ReadOnly = True
        Me.BAdres2.Size = New System.Drawing.Size(216, 20)
        Me.BAdres2.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(776, 476)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 163
        Me.Label1.Text = "Stopaj %20 :"
        '
        'BStopaj
        '
        Me.BStopaj.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.BStopaj.Location = New System.Drawing.Point(859, 473)
        Me.BStopaj.MaxLength = 15
        Me.BStopaj.Name = "BStopaj"
        Me.BStopaj.ReadOnly = True
        Me.BStopaj.Size = New System.Drawing.Size(106, 20)
        Me.BStopaj.TabIndex = 162
        Me.BStopaj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(776, 500)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 165
        Me.Label2.Text = "Net Toplam :"
        '
        'BNetToplam
        '
        Me.BNetToplam.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.BNetToplam.Location = New System.Drawing.Point(859, 497)
        Me.BNetToplam.MaxLength = 15
        Me.BNetToplam.Name = "BNetToplam"
        Me.BNetToplam.ReadOnly = True
        Me.BNetToplam.Size = New System.Drawing.Size(106, 20)
        Me.BNetToplam.TabIndex = 164
        Me.BNetToplam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TVar
        '
        Me.TVar.AutoSize = True
        Me.TVar.Location = New System.Drawing.Point(971, 550)
        Me.TVar.Name = "TVar"
        Me.TVar.Size = New System.Drawing.Size(15, 14)
        Me.TVar.TabIndex = 168
        Me.TVar.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(776, 550)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 13)
        Me.Label12.TabIndex = 167
        Me.Label12.Text = "Tevkifat  :"
        '
        'BTevkifat
        '
        Me.BTevkifat.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BTevkifat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BTevkifat.Location = New System.Drawing.Point(859, 547)
        Me.BTevkifat.MaxLength = 15
        Me.BTevkifat.Name = "BTevkifat"
        Me.BTevkifat.ReadOnly = True
        Me.BTevkifat.Size = New System.Drawing.Size(106, 20)
        Me.BTevkifat.TabIndex = 166
        Me.BTevkifat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BT
        '
        Me.BT.BackColor = System.Drawing.Color.White
        Me.BT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BT.FormattingEnabled = True
        Me.BT.Items.AddRange(New Object() {"7/10", "5/10", "2/10"})
        Me.BT.Location = New System.Drawing.Point(110, 585)
        Me.BT.Name = "BT"
        Me.BT.Size = New System.Drawing.Size(68, 21)
        Me.BT.TabIndex = 170
        Me.BT.Text = "9/10"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(27, 588)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 13)
        Me.Label13.TabIndex = 171
        Me.Label13.Text = "Tevkifat :"
        '
        'BFarkKdv
        '
        Me.BFarkKdv.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BFarkKdv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BFarkKdv.Location = New System.Drawing.Point(859, 573)
        Me.BFarkKdv.MaxLength = 15
        Me.BFarkKdv.Name = "BFarkKdv"
        Me.BFarkKdv.ReadOnly = True
        Me.BFarkKdv.Size = New System.Drawing.Size(106, 20)
        Me.BFarkKdv.TabIndex = 172
        Me.BFarkKdv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(776, 576)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 13)
        Me.Label14.TabIndex = 173
        Me.Label14.Text = "Fark Kdv  :"
        '
        'Svar
        '
        Me.Svar.AutoSize = True
        Me.Svar.Location = New System.Drawing.Point(971, 476)
        Me.Svar.Name = "Svar"
        Me.Svar.Size = New System.Drawing.Size(15, 14)
        Me.Svar.TabIndex = 174
        Me.Svar.UseVisualStyleBackColor = True
        '
        'SMakbuzEkle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.Svar)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.BFarkKdv)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.BT)
        Me.Controls.Add(Me.TVar)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.BTevkifat)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BNetToplam)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BStopaj)
        Me.Controls.Add(Me.yyekün)
        Me.Controls.Add(Me.KAYDET)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.BAçıklama2)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.BAçıklama1)
        Me.Controls.Add(Me.BYekün)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ÖNİZLEME)
        Me.Controls.Add(Me.İPTALET)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.BKDV)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.BToplam)
        Me.Controls.Add(Me.BAçıklama)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.dg1)
        Me.Name = "SMakbuzEkle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MibeLio.net  "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
