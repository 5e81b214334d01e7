Partial Class CariHareket
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Label28 As System.Windows.Forms.Label
        Dim Label27 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CariHareket))
        Me.GenelBorç = New System.Windows.Forms.TextBox()
        Me.CariKodu = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GenelAlacak = New System.Windows.Forms.TextBox()
        Me.ToplamAlacak = New System.Windows.Forms.TextBox()
        Me.ToplamBorç = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.n = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgcarilist = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FişNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cariİsmi = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ÖzelKodu = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Tarih22 = New System.Windows.Forms.DateTimePicker()
        Me.Tarih11 = New System.Windows.Forms.DateTimePicker()
        Me.UYGULA = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog2 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.MAILGONDER = New System.Windows.Forms.Button()
        Me.EXCEL = New System.Windows.Forms.Button()
        Me.CARİFİŞEKLE = New System.Windows.Forms.Button()
        Me.KAPAT = New System.Windows.Forms.Button()
        Me.YAZDIR = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.gidecekmail = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MUTABAKATGONDER = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.gidecekmail2 = New System.Windows.Forms.TextBox()
        Label28 = New System.Windows.Forms.Label()
        Label27 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.dgcarilist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label28
        '
        Label28.AutoSize = True
        Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label28.Location = New System.Drawing.Point(11, 650)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(79, 17)
        Label28.TabIndex = 152
        Label28.Text = "Genel Borç"
        '
        'Label27
        '
        Label27.AutoSize = True
        Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label27.Location = New System.Drawing.Point(221, 650)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(92, 17)
        Label27.TabIndex = 150
        Label27.Text = "Genel Alacak"
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label13.Location = New System.Drawing.Point(221, 621)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(101, 17)
        Label13.TabIndex = 147
        Label13.Text = "Toplam Alacak"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label14.Location = New System.Drawing.Point(11, 621)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(88, 17)
        Label14.TabIndex = 146
        Label14.Text = "Toplam Borç"
        '
        'GenelBorç
        '
        Me.GenelBorç.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GenelBorç.Location = New System.Drawing.Point(105, 647)
        Me.GenelBorç.MaxLength = 16
        Me.GenelBorç.Name = "GenelBorç"
        Me.GenelBorç.ReadOnly = True
        Me.GenelBorç.Size = New System.Drawing.Size(110, 23)
        Me.GenelBorç.TabIndex = 153
        Me.GenelBorç.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CariKodu
        '
        Me.CariKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CariKodu.Location = New System.Drawing.Point(135, 8)
        Me.CariKodu.Name = "CariKodu"
        Me.CariKodu.ReadOnly = True
        Me.CariKodu.Size = New System.Drawing.Size(120, 23)
        Me.CariKodu.TabIndex = 99
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 17)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "Cari Kodu:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(15, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 17)
        Me.Label3.TabIndex = 102
        Me.Label3.Text = "Ünvan:"
        '
        'GenelAlacak
        '
        Me.GenelAlacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GenelAlacak.Location = New System.Drawing.Point(328, 647)
        Me.GenelAlacak.MaxLength = 16
        Me.GenelAlacak.Name = "GenelAlacak"
        Me.GenelAlacak.ReadOnly = True
        Me.GenelAlacak.Size = New System.Drawing.Size(110, 23)
        Me.GenelAlacak.TabIndex = 151
        Me.GenelAlacak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToplamAlacak
        '
        Me.ToplamAlacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ToplamAlacak.Location = New System.Drawing.Point(328, 618)
        Me.ToplamAlacak.MaxLength = 16
        Me.ToplamAlacak.Name = "ToplamAlacak"
        Me.ToplamAlacak.ReadOnly = True
        Me.ToplamAlacak.Size = New System.Drawing.Size(110, 23)
        Me.ToplamAlacak.TabIndex = 149
        Me.ToplamAlacak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToplamBorç
        '
        Me.ToplamBorç.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ToplamBorç.Location = New System.Drawing.Point(105, 618)
        Me.ToplamBorç.MaxLength = 16
        Me.ToplamBorç.Name = "ToplamBorç"
        Me.ToplamBorç.ReadOnly = True
        Me.ToplamBorç.Size = New System.Drawing.Size(110, 23)
        Me.ToplamBorç.TabIndex = 148
        Me.ToplamBorç.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.n)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 40)
        Me.Panel1.TabIndex = 142
        '
        'n
        '
        Me.n.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.n.Location = New System.Drawing.Point(791, 11)
        Me.n.Name = "n"
        Me.n.ReadOnly = True
        Me.n.Size = New System.Drawing.Size(120, 23)
        Me.n.TabIndex = 158
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(377, 31)
        Me.Label1.TabIndex = 93
        Me.Label1.Text = "Cari Hesap Harekeleri Raporu"
        '
        'dgcarilist
        '
        Me.dgcarilist.AllowUserToAddRows = False
        Me.dgcarilist.AllowUserToDeleteRows = False
        Me.dgcarilist.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgcarilist.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgcarilist.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgcarilist.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.FişNo, Me.Column2, Me.Column3, Me.Column4, Me.Vade})
        Me.dgcarilist.Location = New System.Drawing.Point(12, 152)
        Me.dgcarilist.Name = "dgcarilist"
        Me.dgcarilist.ReadOnly = True
        Me.dgcarilist.RowHeadersWidth = 10
        Me.dgcarilist.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgcarilist.Size = New System.Drawing.Size(992, 460)
        Me.dgcarilist.TabIndex = 144
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.DataPropertyName = "Tarih"
        Me.Column1.Frozen = True
        Me.Column1.HeaderText = "Tarih"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 75
        '
        'FişNo
        '
        Me.FişNo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.FişNo.DataPropertyName = "FişNo"
        Me.FişNo.FillWeight = 60.0!
        Me.FişNo.HeaderText = "Fiş No"
        Me.FişNo.Name = "FişNo"
        Me.FişNo.ReadOnly = True
        Me.FişNo.Width = 70
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column2.DataPropertyName = "Açıklama"
        Me.Column2.HeaderText = "Açıklama"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 500
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column3.DataPropertyName = "Borç"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column3.HeaderText = "Borç"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column4.DataPropertyName = "Alacak"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column4.HeaderText = "Alacak"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Vade
        '
        Me.Vade.DataPropertyName = "Vade"
        Me.Vade.HeaderText = "Vade"
        Me.Vade.Name = "Vade"
        Me.Vade.ReadOnly = True
        '
        'Cariİsmi
        '
        Me.Cariİsmi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Cariİsmi.Location = New System.Drawing.Point(135, 39)
        Me.Cariİsmi.Name = "Cariİsmi"
        Me.Cariİsmi.ReadOnly = True
        Me.Cariİsmi.Size = New System.Drawing.Size(305, 23)
        Me.Cariİsmi.TabIndex = 101
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.ÖzelKodu)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Tarih22)
        Me.Panel2.Controls.Add(Me.Tarih11)
        Me.Panel2.Controls.Add(Me.UYGULA)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.CariKodu)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Cariİsmi)
        Me.Panel2.Location = New System.Drawing.Point(12, 74)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(992, 72)
        Me.Panel2.TabIndex = 143
        '
        'ÖzelKodu
        '
        Me.ÖzelKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ÖzelKodu.Location = New System.Drawing.Point(544, 8)
        Me.ÖzelKodu.Name = "ÖzelKodu"
        Me.ÖzelKodu.ReadOnly = True
        Me.ÖzelKodu.Size = New System.Drawing.Size(109, 23)
        Me.ÖzelKodu.TabIndex = 158
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(450, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 17)
        Me.Label8.TabIndex = 159
        Me.Label8.Text = "Özel Kodu:"
        '
        'Tarih22
        '
        Me.Tarih22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tarih22.CustomFormat = ""
        Me.Tarih22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih22.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Tarih22.Location = New System.Drawing.Point(791, 38)
        Me.Tarih22.Name = "Tarih22"
        Me.Tarih22.Size = New System.Drawing.Size(114, 20)
        Me.Tarih22.TabIndex = 157
        Me.Tarih22.Value = New Date(2016, 12, 31, 0, 0, 0, 0)
        '
        'Tarih11
        '
        Me.Tarih11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tarih11.CustomFormat = ""
        Me.Tarih11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih11.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Tarih11.Location = New System.Drawing.Point(791, 13)
        Me.Tarih11.Name = "Tarih11"
        Me.Tarih11.Size = New System.Drawing.Size(114, 20)
        Me.Tarih11.TabIndex = 156
        Me.Tarih11.Value = New Date(2016, 1, 1, 0, 0, 0, 0)
        '
        'UYGULA
        '
        Me.UYGULA.BackgroundImage = My.Resources.Resources.Zoom
        Me.UYGULA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.UYGULA.Location = New System.Drawing.Point(911, 8)
        Me.UYGULA.Name = "UYGULA"
        Me.UYGULA.Size = New System.Drawing.Size(71, 54)
        Me.UYGULA.TabIndex = 155
        Me.UYGULA.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(698, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 17)
        Me.Label5.TabIndex = 110
        Me.Label5.Text = "Tarih Bitiş:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(659, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 17)
        Me.Label4.TabIndex = 108
        Me.Label4.Text = "Tarih Başlangıç:"
        '
        'PrintDocument1
        '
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
        'PrintDocument2
        '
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
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'MAILGONDER
        '
        Me.MAILGONDER.BackColor = System.Drawing.Color.White
        Me.MAILGONDER.BackgroundImage = My.Resources.Resources.mail41
        Me.MAILGONDER.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.MAILGONDER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MAILGONDER.Location = New System.Drawing.Point(520, 618)
        Me.MAILGONDER.Name = "MAILGONDER"
        Me.MAILGONDER.Size = New System.Drawing.Size(70, 52)
        Me.MAILGONDER.TabIndex = 156
        Me.MAILGONDER.UseVisualStyleBackColor = False
        '
        'EXCEL
        '
        Me.EXCEL.BackColor = System.Drawing.Color.White
        Me.EXCEL.BackgroundImage = My.Resources.Resources.EXCEL3
        Me.EXCEL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.EXCEL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EXCEL.Location = New System.Drawing.Point(444, 618)
        Me.EXCEL.Name = "EXCEL"
        Me.EXCEL.Size = New System.Drawing.Size(70, 52)
        Me.EXCEL.TabIndex = 155
        Me.EXCEL.UseVisualStyleBackColor = False
        '
        'CARİFİŞEKLE
        '
        Me.CARİFİŞEKLE.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CARİFİŞEKLE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.CARİFİŞEKLE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CARİFİŞEKLE.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CARİFİŞEKLE.Location = New System.Drawing.Point(750, 618)
        Me.CARİFİŞEKLE.Name = "CARİFİŞEKLE"
        Me.CARİFİŞEKLE.Size = New System.Drawing.Size(124, 52)
        Me.CARİFİŞEKLE.TabIndex = 145
        Me.CARİFİŞEKLE.Text = "EKLE"
        Me.CARİFİŞEKLE.UseVisualStyleBackColor = False
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KAPAT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KAPAT.Location = New System.Drawing.Point(880, 618)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 52)
        Me.KAPAT.TabIndex = 140
        Me.KAPAT.Text = "KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'YAZDIR
        '
        Me.YAZDIR.BackColor = System.Drawing.Color.White
        Me.YAZDIR.BackgroundImage = My.Resources.Resources.yaz1
        Me.YAZDIR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.YAZDIR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.YAZDIR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.YAZDIR.Location = New System.Drawing.Point(596, 618)
        Me.YAZDIR.Name = "YAZDIR"
        Me.YAZDIR.Size = New System.Drawing.Size(70, 52)
        Me.YAZDIR.TabIndex = 154
        Me.YAZDIR.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.BackgroundImage = My.Resources.Resources.mail41
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Location = New System.Drawing.Point(525, 619)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 50)
        Me.Button1.TabIndex = 156
        Me.Button1.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip1.TabIndex = 157
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'gidecekmail
        '
        Me.gidecekmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.gidecekmail.Location = New System.Drawing.Point(22, 65)
        Me.gidecekmail.Name = "gidecekmail"
        Me.gidecekmail.Size = New System.Drawing.Size(280, 29)
        Me.gidecekmail.TabIndex = 158
        Me.gidecekmail.Text = "noreply@mibelio.net"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(18, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(119, 24)
        Me.Label6.TabIndex = 159
        Me.Label6.Text = "Gidecek Mail"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Button3)
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.gidecekmail)
        Me.Panel3.Location = New System.Drawing.Point(276, 340)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(314, 259)
        Me.Panel3.TabIndex = 160
        Me.Panel3.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label19.Location = New System.Drawing.Point(18, 196)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(117, 13)
        Me.Label19.TabIndex = 168
        Me.Label19.Text = "gönderim yapılmaktadır."
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label18.Location = New System.Drawing.Point(18, 180)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(240, 13)
        Me.Label18.TabIndex = 167
        Me.Label18.Text = "Varsayılan olarak noreply@mibelio.net adresinden"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label17.Location = New System.Drawing.Point(18, 145)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(229, 13)
        Me.Label17.TabIndex = 166
        Me.Label17.Text = "Bu bölümde kendi mailinizi teknik destek alarak"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label16.Location = New System.Drawing.Point(18, 164)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(87, 13)
        Me.Label16.TabIndex = 165
        Me.Label16.Text = "tanımlatabilirsiniz."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.Location = New System.Drawing.Point(18, 125)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(143, 13)
        Me.Label15.TabIndex = 164
        Me.Label15.Text = "Email time-out süresi 1 dk dir."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(18, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(283, 24)
        Me.Label9.TabIndex = 163
        Me.Label9.Text = "Hesap Ekstresi Email Gönderme"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(192, 223)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(59, 23)
        Me.Button3.TabIndex = 162
        Me.Button3.Text = "İptal"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(52, 223)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(134, 23)
        Me.Button2.TabIndex = 161
        Me.Button2.Text = "Gönder"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(63, 97)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 24)
        Me.Label7.TabIndex = 160
        Me.Label7.Text = "."
        '
        'MUTABAKATGONDER
        '
        Me.MUTABAKATGONDER.BackColor = System.Drawing.Color.White
        Me.MUTABAKATGONDER.BackgroundImage = My.Resources.Resources.mail3
        Me.MUTABAKATGONDER.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.MUTABAKATGONDER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MUTABAKATGONDER.Location = New System.Drawing.Point(672, 619)
        Me.MUTABAKATGONDER.Name = "MUTABAKATGONDER"
        Me.MUTABAKATGONDER.Size = New System.Drawing.Size(58, 52)
        Me.MUTABAKATGONDER.TabIndex = 159
        Me.MUTABAKATGONDER.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Button5)
        Me.Panel4.Controls.Add(Me.Button6)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.gidecekmail2)
        Me.Panel4.Location = New System.Drawing.Point(596, 340)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(314, 259)
        Me.Panel4.TabIndex = 164
        Me.Panel4.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.Location = New System.Drawing.Point(19, 196)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(117, 13)
        Me.Label20.TabIndex = 173
        Me.Label20.Text = "gönderim yapılmaktadır."
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label21.Location = New System.Drawing.Point(19, 180)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(240, 13)
        Me.Label21.TabIndex = 172
        Me.Label21.Text = "Varsayılan olarak noreply@mibelio.net adresinden"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.Location = New System.Drawing.Point(19, 145)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(229, 13)
        Me.Label22.TabIndex = 171
        Me.Label22.Text = "Bu bölümde kendi mailinizi teknik destek alarak"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label23.Location = New System.Drawing.Point(19, 164)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(87, 13)
        Me.Label23.TabIndex = 170
        Me.Label23.Text = "tanımlatabilirsiniz."
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label24.Location = New System.Drawing.Point(19, 125)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(143, 13)
        Me.Label24.TabIndex = 169
        Me.Label24.Text = "Email time-out süresi 1 dk dir."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(18, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(296, 24)
        Me.Label10.TabIndex = 163
        Me.Label10.Text = "Mütabakat Yazısı Email Gönderme"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(189, 223)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(59, 23)
        Me.Button5.TabIndex = 162
        Me.Button5.Text = "İptal"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(49, 223)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(134, 23)
        Me.Button6.TabIndex = 161
        Me.Button6.Text = "Gönder"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(63, 97)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 24)
        Me.Label11.TabIndex = 160
        Me.Label11.Text = "."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.Location = New System.Drawing.Point(18, 38)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(119, 24)
        Me.Label12.TabIndex = 159
        Me.Label12.Text = "Gidecek Mail"
        '
        'gidecekmail2
        '
        Me.gidecekmail2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.gidecekmail2.Location = New System.Drawing.Point(22, 65)
        Me.gidecekmail2.Name = "gidecekmail2"
        Me.gidecekmail2.Size = New System.Drawing.Size(280, 29)
        Me.gidecekmail2.TabIndex = 158
        Me.gidecekmail2.Text = "noreply@mibelio.net"
        '
        'CariHareket
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.MUTABAKATGONDER)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.MAILGONDER)
        Me.Controls.Add(Me.EXCEL)
        Me.Controls.Add(Me.GenelBorç)
        Me.Controls.Add(Label28)
        Me.Controls.Add(Me.GenelAlacak)
        Me.Controls.Add(Me.ToplamAlacak)
        Me.Controls.Add(Me.ToplamBorç)
        Me.Controls.Add(Me.CARİFİŞEKLE)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Label27)
        Me.Controls.Add(Label13)
        Me.Controls.Add(Label14)
        Me.Controls.Add(Me.dgcarilist)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.YAZDIR)
        Me.Name = "CariHareket"
        Me.Text = "MibeLio.net  "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgcarilist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
