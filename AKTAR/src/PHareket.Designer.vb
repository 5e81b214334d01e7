<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PHareket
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
        Dim Label28 As System.Windows.Forms.Label
        Dim Label27 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PHareket))
        Me.Tarih22 = New System.Windows.Forms.DateTimePicker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Bölüm = New System.Windows.Forms.TextBox()
        Me.saat = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ÜcretGün = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ÜcretAylık = New System.Windows.Forms.TextBox()
        Me.Soyadı = New System.Windows.Forms.TextBox()
        Me.Tarih11 = New System.Windows.Forms.DateTimePicker()
        Me.UYGULA = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PersonelKodu = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Adı = New System.Windows.Forms.TextBox()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog2 = New System.Windows.Forms.PrintPreviewDialog()
        Me.FişNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.GenelAlacak = New System.Windows.Forms.TextBox()
        Me.GenelBorç = New System.Windows.Forms.TextBox()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToplamAlacak = New System.Windows.Forms.TextBox()
        Me.ToplamBorç = New System.Windows.Forms.TextBox()
        Me.n = New System.Windows.Forms.TextBox()
        Me.KAPAT = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CARİFİŞEKLE = New System.Windows.Forms.Button()
        Me.dgcarilist = New System.Windows.Forms.DataGridView()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.EXCEL = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Mesaj1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.EXCEL2 = New System.Windows.Forms.Button()
        Label28 = New System.Windows.Forms.Label()
        Label27 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgcarilist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label28
        '
        Label28.AutoSize = True
        Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label28.Location = New System.Drawing.Point(11, 652)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(94, 17)
        Label28.TabIndex = 167
        Label28.Text = "Genel Borç:"
        '
        'Label27
        '
        Label27.AutoSize = True
        Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label27.Location = New System.Drawing.Point(272, 652)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(109, 17)
        Label27.TabIndex = 165
        Label27.Text = "Genel Alacak:"
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label13.Location = New System.Drawing.Point(272, 623)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(119, 17)
        Label13.TabIndex = 162
        Label13.Text = "Toplam Alacak:"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label14.Location = New System.Drawing.Point(11, 623)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(104, 17)
        Label14.TabIndex = 161
        Label14.Text = "Toplam Borç:"
        '
        'Tarih22
        '
        Me.Tarih22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tarih22.CustomFormat = ""
        Me.Tarih22.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Tarih22.Location = New System.Drawing.Point(791, 32)
        Me.Tarih22.Name = "Tarih22"
        Me.Tarih22.Size = New System.Drawing.Size(114, 20)
        Me.Tarih22.TabIndex = 157
        Me.Tarih22.Value = New Date(2016, 12, 31, 0, 0, 0, 0)
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Bölüm)
        Me.Panel2.Controls.Add(Me.saat)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.ÜcretGün)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.ÜcretAylık)
        Me.Panel2.Controls.Add(Me.Soyadı)
        Me.Panel2.Controls.Add(Me.Tarih22)
        Me.Panel2.Controls.Add(Me.Tarih11)
        Me.Panel2.Controls.Add(Me.UYGULA)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.PersonelKodu)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Adı)
        Me.Panel2.Location = New System.Drawing.Point(12, 76)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(992, 123)
        Me.Panel2.TabIndex = 158
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(47, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(119, 17)
        Me.Label8.TabIndex = 165
        Me.Label8.Text = "Çalıştığı Bölüm:"
        '
        'Bölüm
        '
        Me.Bölüm.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Bölüm.Location = New System.Drawing.Point(172, 93)
        Me.Bölüm.Name = "Bölüm"
        Me.Bölüm.ReadOnly = True
        Me.Bölüm.Size = New System.Drawing.Size(192, 23)
        Me.Bölüm.TabIndex = 164
        '
        'saat
        '
        Me.saat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.saat.Location = New System.Drawing.Point(520, 6)
        Me.saat.Name = "saat"
        Me.saat.ReadOnly = True
        Me.saat.Size = New System.Drawing.Size(42, 23)
        Me.saat.TabIndex = 162
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(367, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(138, 17)
        Me.Label7.TabIndex = 163
        Me.Label7.Text = "Günlük Çlş. Saati:"
        '
        'ÜcretGün
        '
        Me.ÜcretGün.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ÜcretGün.Location = New System.Drawing.Point(370, 64)
        Me.ÜcretGün.Name = "ÜcretGün"
        Me.ÜcretGün.ReadOnly = True
        Me.ÜcretGün.Size = New System.Drawing.Size(192, 23)
        Me.ÜcretGün.TabIndex = 161
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(35, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(131, 17)
        Me.Label6.TabIndex = 160
        Me.Label6.Text = "Aylık-Gün Ücreti:"
        '
        'ÜcretAylık
        '
        Me.ÜcretAylık.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ÜcretAylık.Location = New System.Drawing.Point(172, 64)
        Me.ÜcretAylık.Name = "ÜcretAylık"
        Me.ÜcretAylık.ReadOnly = True
        Me.ÜcretAylık.Size = New System.Drawing.Size(192, 23)
        Me.ÜcretAylık.TabIndex = 159
        '
        'Soyadı
        '
        Me.Soyadı.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Soyadı.Location = New System.Drawing.Point(370, 35)
        Me.Soyadı.Name = "Soyadı"
        Me.Soyadı.ReadOnly = True
        Me.Soyadı.Size = New System.Drawing.Size(192, 23)
        Me.Soyadı.TabIndex = 158
        '
        'Tarih11
        '
        Me.Tarih11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tarih11.CustomFormat = ""
        Me.Tarih11.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Tarih11.Location = New System.Drawing.Point(791, 7)
        Me.Tarih11.Name = "Tarih11"
        Me.Tarih11.Size = New System.Drawing.Size(114, 20)
        Me.Tarih11.TabIndex = 156
        Me.Tarih11.Value = New Date(2016, 1, 1, 0, 0, 0, 0)
        '
        'UYGULA
        '
        Me.UYGULA.BackgroundImage = Global.AKTAR.My.Resources.Resources.Zoom
        Me.UYGULA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.UYGULA.Location = New System.Drawing.Point(911, 2)
        Me.UYGULA.Name = "UYGULA"
        Me.UYGULA.Size = New System.Drawing.Size(71, 54)
        Me.UYGULA.TabIndex = 155
        Me.UYGULA.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(698, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 17)
        Me.Label5.TabIndex = 110
        Me.Label5.Text = "Tarih Bitiş:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(659, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 17)
        Me.Label4.TabIndex = 108
        Me.Label4.Text = "Tarih Başlangıç:"
        '
        'PersonelKodu
        '
        Me.PersonelKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.PersonelKodu.Location = New System.Drawing.Point(172, 6)
        Me.PersonelKodu.Name = "PersonelKodu"
        Me.PersonelKodu.ReadOnly = True
        Me.PersonelKodu.Size = New System.Drawing.Size(120, 23)
        Me.PersonelKodu.TabIndex = 99
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(81, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 17)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "Per. Kodu:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(76, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 17)
        Me.Label3.TabIndex = 102
        Me.Label3.Text = "Adı Soyadı:"
        '
        'Adı
        '
        Me.Adı.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Adı.Location = New System.Drawing.Point(172, 35)
        Me.Adı.Name = "Adı"
        Me.Adı.ReadOnly = True
        Me.Adı.Size = New System.Drawing.Size(192, 23)
        Me.Adı.TabIndex = 101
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
        'Column4
        '
        Me.Column4.DataPropertyName = "Alacak"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column4.HeaderText = "Alacak"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column3.DataPropertyName = "Borç"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column3.HeaderText = "Borç"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'PrintDocument2
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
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
        'FişNo
        '
        Me.FişNo.DataPropertyName = "FişNo"
        Me.FişNo.FillWeight = 60.0!
        Me.FişNo.HeaderText = "Fiş No"
        Me.FişNo.Name = "FişNo"
        Me.FişNo.ReadOnly = True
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
        'GenelAlacak
        '
        Me.GenelAlacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GenelAlacak.Location = New System.Drawing.Point(397, 649)
        Me.GenelAlacak.MaxLength = 16
        Me.GenelAlacak.Name = "GenelAlacak"
        Me.GenelAlacak.ReadOnly = True
        Me.GenelAlacak.Size = New System.Drawing.Size(130, 23)
        Me.GenelAlacak.TabIndex = 166
        Me.GenelAlacak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GenelBorç
        '
        Me.GenelBorç.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GenelBorç.Location = New System.Drawing.Point(120, 649)
        Me.GenelBorç.MaxLength = 16
        Me.GenelBorç.Name = "GenelBorç"
        Me.GenelBorç.ReadOnly = True
        Me.GenelBorç.Size = New System.Drawing.Size(130, 23)
        Me.GenelBorç.TabIndex = 168
        Me.GenelBorç.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'ToplamAlacak
        '
        Me.ToplamAlacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ToplamAlacak.Location = New System.Drawing.Point(397, 620)
        Me.ToplamAlacak.MaxLength = 16
        Me.ToplamAlacak.Name = "ToplamAlacak"
        Me.ToplamAlacak.ReadOnly = True
        Me.ToplamAlacak.Size = New System.Drawing.Size(130, 23)
        Me.ToplamAlacak.TabIndex = 164
        Me.ToplamAlacak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToplamBorç
        '
        Me.ToplamBorç.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ToplamBorç.Location = New System.Drawing.Point(120, 620)
        Me.ToplamBorç.MaxLength = 16
        Me.ToplamBorç.Name = "ToplamBorç"
        Me.ToplamBorç.ReadOnly = True
        Me.ToplamBorç.Size = New System.Drawing.Size(130, 23)
        Me.ToplamBorç.TabIndex = 163
        Me.ToplamBorç.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'n
        '
        Me.n.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.n.Location = New System.Drawing.Point(791, 6)
        Me.n.Name = "n"
        Me.n.ReadOnly = True
        Me.n.Size = New System.Drawing.Size(120, 23)
        Me.n.TabIndex = 158
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KAPAT.Location = New System.Drawing.Point(880, 620)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 52)
        Me.KAPAT.TabIndex = 156
        Me.KAPAT.Text = " KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.n)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 40)
        Me.Panel1.TabIndex = 157
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(434, 31)
        Me.Label1.TabIndex = 93
        Me.Label1.Text = "Personel Hesap Harekeleri Raporu"
        '
        'CARİFİŞEKLE
        '
        Me.CARİFİŞEKLE.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CARİFİŞEKLE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CARİFİŞEKLE.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CARİFİŞEKLE.Location = New System.Drawing.Point(750, 620)
        Me.CARİFİŞEKLE.Name = "CARİFİŞEKLE"
        Me.CARİFİŞEKLE.Size = New System.Drawing.Size(124, 52)
        Me.CARİFİŞEKLE.TabIndex = 160
        Me.CARİFİŞEKLE.Text = "FİŞ EKLE"
        Me.CARİFİŞEKLE.UseVisualStyleBackColor = False
        '
        'dgcarilist
        '
        Me.dgcarilist.AllowUserToAddRows = False
        Me.dgcarilist.AllowUserToDeleteRows = False
        Me.dgcarilist.AllowUserToResizeRows = False
        Me.dgcarilist.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgcarilist.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.FişNo, Me.Column2, Me.Column3, Me.Column4})
        Me.dgcarilist.Location = New System.Drawing.Point(12, 205)
        Me.dgcarilist.Name = "dgcarilist"
        Me.dgcarilist.ReadOnly = True
        Me.dgcarilist.RowHeadersWidth = 10
        Me.dgcarilist.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgcarilist.Size = New System.Drawing.Size(992, 409)
        Me.dgcarilist.TabIndex = 159
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip1.TabIndex = 170
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'EXCEL
        '
        Me.EXCEL.BackColor = System.Drawing.Color.White
        Me.EXCEL.BackgroundImage = Global.AKTAR.My.Resources.Resources.EXCEL3
        Me.EXCEL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.EXCEL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EXCEL.Location = New System.Drawing.Point(533, 620)
        Me.EXCEL.Name = "EXCEL"
        Me.EXCEL.Size = New System.Drawing.Size(90, 52)
        Me.EXCEL.TabIndex = 171
        Me.EXCEL.UseVisualStyleBackColor = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mesaj1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 710)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.StatusStrip1.TabIndex = 172
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Mesaj1
        '
        Me.Mesaj1.Name = "Mesaj1"
        Me.Mesaj1.Size = New System.Drawing.Size(67, 19)
        Me.Mesaj1.Text = "Mesaj1"
        '
        'EXCEL2
        '
        Me.EXCEL2.BackColor = System.Drawing.Color.White
        Me.EXCEL2.BackgroundImage = Global.AKTAR.My.Resources.Resources.EXCEL3
        Me.EXCEL2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.EXCEL2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EXCEL2.Location = New System.Drawing.Point(629, 620)
        Me.EXCEL2.Name = "EXCEL2"
        Me.EXCEL2.Size = New System.Drawing.Size(90, 52)
        Me.EXCEL2.TabIndex = 173
        Me.EXCEL2.UseVisualStyleBackColor = False
        '
        'PHareket
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.ControlBox = False
        Me.Controls.Add(Me.EXCEL2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.EXCEL)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Label28)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GenelAlacak)
        Me.Controls.Add(Me.GenelBorç)
        Me.Controls.Add(Me.ToplamAlacak)
        Me.Controls.Add(Me.ToplamBorç)
        Me.Controls.Add(Label27)
        Me.Controls.Add(Label13)
        Me.Controls.Add(Label14)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CARİFİŞEKLE)
        Me.Controls.Add(Me.dgcarilist)
        Me.Name = "PHareket"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "PHareket"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgcarilist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tarih22 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Tarih11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents UYGULA As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PersonelKodu As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Adı As System.Windows.Forms.TextBox
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog2 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents FişNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents GenelAlacak As System.Windows.Forms.TextBox
    Friend WithEvents GenelBorç As System.Windows.Forms.TextBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToplamAlacak As System.Windows.Forms.TextBox
    Friend WithEvents ToplamBorç As System.Windows.Forms.TextBox
    Friend WithEvents n As System.Windows.Forms.TextBox
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CARİFİŞEKLE As System.Windows.Forms.Button
    Friend WithEvents dgcarilist As System.Windows.Forms.DataGridView
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Soyadı As System.Windows.Forms.TextBox
    Friend WithEvents EXCEL As System.Windows.Forms.Button
    Friend WithEvents ÜcretGün As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ÜcretAylık As System.Windows.Forms.TextBox
    Friend WithEvents saat As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Mesaj1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Bölüm As System.Windows.Forms.TextBox
    Friend WithEvents EXCEL2 As System.Windows.Forms.Button
End Class
