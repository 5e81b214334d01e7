<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BSfaturaEkle
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.AnamenüToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label28 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.BBelgeNo = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.BGün = New System.Windows.Forms.TextBox
        Me.BAy = New System.Windows.Forms.TextBox
        Me.BYıl = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.BSaat = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.BCariKodu = New System.Windows.Forms.TextBox
        Me.BCariKodu_Bul = New System.Windows.Forms.Button
        Me.BÜnvan1 = New System.Windows.Forms.TextBox
        Me.Bünvan2 = New System.Windows.Forms.TextBox
        Me.BUygulanacakFiyat = New System.Windows.Forms.TextBox
        Me.HHSatırno = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.HStokKodu = New System.Windows.Forms.TextBox
        Me.HStokKodu_Bul = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.HStokAdı = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.HKdvOranı = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.HBirim = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.HMiktar = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.HFiyat = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.HTutar = New System.Windows.Forms.TextBox
        Me.EKLE = New System.Windows.Forms.Button
        Me.SİL = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.dg1 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label19 = New System.Windows.Forms.Label
        Me.BAçıklama1 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.BAçıklama2 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.BAçıklama = New System.Windows.Forms.TextBox
        Me.yyekün = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.SatırSayısı = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.BKdv1 = New System.Windows.Forms.TextBox
        Me.BKdv8 = New System.Windows.Forms.TextBox
        Me.BKdv18 = New System.Windows.Forms.TextBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.BToplam = New System.Windows.Forms.TextBox
        Me.BKDV = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.BYekün = New System.Windows.Forms.TextBox
        Me.İPTALET = New System.Windows.Forms.Button
        Me.ÖNİZLEME = New System.Windows.Forms.Button
        Me.KAYDET = New System.Windows.Forms.Button
        Me.KAPAT = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Hoşgeldiniz = New System.Windows.Forms.ToolStripStatusLabel
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnamenüToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AnamenüToolStripMenuItem
        '
        Me.AnamenüToolStripMenuItem.Name = "AnamenüToolStripMenuItem"
        Me.AnamenüToolStripMenuItem.Size = New System.Drawing.Size(86, 20)
        Me.AnamenüToolStripMenuItem.Text = "Anamenü"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(12, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 40)
        Me.Panel1.TabIndex = 0
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(250, 31)
        Me.Label28.Text = "Perakende Satış"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.BBelgeNo)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.BGün)
        Me.Panel3.Controls.Add(Me.BAy)
        Me.Panel3.Controls.Add(Me.BYıl)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.BSaat)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.BCariKodu)
        Me.Panel3.Controls.Add(Me.BCariKodu_Bul)
        Me.Panel3.Controls.Add(Me.BÜnvan1)
        Me.Panel3.Controls.Add(Me.Bünvan2)
        Me.Panel3.Controls.Add(Me.BUygulanacakFiyat)
        Me.Panel3.Controls.Add(Me.HHSatırno)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(12, 71)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(992, 100)
        Me.Panel3.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.Text = "BelgeNo :"
        '
        'BBelgeNo
        '
        Me.BBelgeNo.Location = New System.Drawing.Point(96, 6)
        Me.BBelgeNo.Name = "BBelgeNo"
        Me.BBelgeNo.Size = New System.Drawing.Size(183, 20)
        Me.BBelgeNo.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(285, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 13)
        Me.Label14.Text = "Tarih :"
        '
        'BGün
        '
        Me.BGün.Location = New System.Drawing.Point(328, 6)
        Me.BGün.Name = "BGün"
        Me.BGün.Size = New System.Drawing.Size(26, 20)
        Me.BGün.TabIndex = 3
        '
        'BAy
        '
        Me.BAy.Location = New System.Drawing.Point(358, 6)
        Me.BAy.Name = "BAy"
        Me.BAy.Size = New System.Drawing.Size(26, 20)
        Me.BAy.TabIndex = 4
        '
        'BYıl
        '
        Me.BYıl.ReadOnly = True
        Me.BYıl.Location = New System.Drawing.Point(390, 6)
        Me.BYıl.Name = "BYıl"
        Me.BYıl.Size = New System.Drawing.Size(49, 20)
        Me.BYıl.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(451, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.Text = "Saat :"
        '
        'BSaat
        '
        Me.BSaat.Location = New System.Drawing.Point(492, 6)
        Me.BSaat.Name = "BSaat"
        Me.BSaat.Size = New System.Drawing.Size(75, 20)
        Me.BSaat.TabIndex = 6
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(13, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.Text = "Cari Kodu :"
        '
        'BCariKodu
        '
        Me.BCariKodu.Location = New System.Drawing.Point(96, 38)
        Me.BCariKodu.Name = "BCariKodu"
        Me.BCariKodu.Size = New System.Drawing.Size(133, 20)
        Me.BCariKodu.TabIndex = 7
        '
        'BCariKodu_Bul
        '
        Me.BCariKodu_Bul.Location = New System.Drawing.Point(231, 36)
        Me.BCariKodu_Bul.Name = "BCariKodu_Bul"
        Me.BCariKodu_Bul.Size = New System.Drawing.Size(48, 24)
        Me.BCariKodu_Bul.TabIndex = 8
        Me.BCariKodu_Bul.Text = "Seç"
        Me.BCariKodu_Bul.UseVisualStyleBackColor = True
        '
        'BÜnvan1
        '
        Me.BÜnvan1.ReadOnly = True
        Me.BÜnvan1.Location = New System.Drawing.Point(96, 67)
        Me.BÜnvan1.Name = "BÜnvan1"
        Me.BÜnvan1.Size = New System.Drawing.Size(216, 20)
        Me.BÜnvan1.TabIndex = 9
        '
        'Bünvan2
        '
        Me.Bünvan2.ReadOnly = True
        Me.Bünvan2.Location = New System.Drawing.Point(328, 67)
        Me.Bünvan2.Name = "Bünvan2"
        Me.Bünvan2.Size = New System.Drawing.Size(216, 20)
        Me.Bünvan2.TabIndex = 10
        '
        'BUygulanacakFiyat
        '
        Me.BUygulanacakFiyat.ReadOnly = True
        Me.BUygulanacakFiyat.Location = New System.Drawing.Point(560, 67)
        Me.BUygulanacakFiyat.Name = "BUygulanacakFiyat"
        Me.BUygulanacakFiyat.Size = New System.Drawing.Size(91, 20)
        Me.BUygulanacakFiyat.TabIndex = 11
        '
        'HHSatırno
        '
        Me.HHSatırno.ReadOnly = True
        Me.HHSatırno.Visible = False
        Me.HHSatırno.Location = New System.Drawing.Point(833, 67)
        Me.HHSatırno.Name = "HHSatırno"
        Me.HHSatırno.Size = New System.Drawing.Size(17, 20)
        Me.HHSatırno.TabIndex = 12
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.HStokKodu)
        Me.Panel2.Controls.Add(Me.HStokKodu_Bul)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.HStokAdı)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.HKdvOranı)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.HBirim)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.HMiktar)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.HFiyat)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.HTutar)
        Me.Panel2.Controls.Add(Me.EKLE)
        Me.Panel2.Controls.Add(Me.SİL)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(12, 174)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(992, 56)
        Me.Panel2.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.Text = "Stok Kodu :"
        '
        'HStokKodu
        '
        Me.HStokKodu.Location = New System.Drawing.Point(9, 24)
        Me.HStokKodu.Name = "HStokKodu"
        Me.HStokKodu.Size = New System.Drawing.Size(129, 20)
        Me.HStokKodu.TabIndex = 14
        '
        'HStokKodu_Bul
        '
        Me.HStokKodu_Bul.Location = New System.Drawing.Point(139, 22)
        Me.HStokKodu_Bul.Name = "HStokKodu_Bul"
        Me.HStokKodu_Bul.Size = New System.Drawing.Size(41, 24)
        Me.HStokKodu_Bul.TabIndex = 15
        Me.HStokKodu_Bul.Text = "Seç"
        Me.HStokKodu_Bul.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(185, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.Text = "Stok Adı :"
        '
        'HStokAdı
        '
        Me.HStokAdı.Location = New System.Drawing.Point(182, 24)
        Me.HStokAdı.Name = "HStokAdı"
        Me.HStokAdı.Size = New System.Drawing.Size(248, 20)
        Me.HStokAdı.TabIndex = 16
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(439, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.Text = "Kdv % :"
        '
        'HKdvOranı
        '
        Me.HKdvOranı.Location = New System.Drawing.Point(436, 24)
        Me.HKdvOranı.Name = "HKdvOranı"
        Me.HKdvOranı.Size = New System.Drawing.Size(43, 20)
        Me.HKdvOranı.TabIndex = 17
        Me.HKdvOranı.Text = "00"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(483, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.Text = "Birim :"
        '
        'HBirim
        '
        Me.HBirim.Location = New System.Drawing.Point(485, 24)
        Me.HBirim.Name = "HBirim"
        Me.HBirim.Size = New System.Drawing.Size(32, 20)
        Me.HBirim.TabIndex = 18
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(525, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 13)
        Me.Label7.Text = "Miktar :"
        '
        'HMiktar
        '
        Me.HMiktar.Location = New System.Drawing.Point(523, 24)
        Me.HMiktar.Name = "HMiktar"
        Me.HMiktar.Size = New System.Drawing.Size(64, 20)
        Me.HMiktar.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(596, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.Text = "Fiyat :"
        '
        'HFiyat
        '
        Me.HFiyat.Location = New System.Drawing.Point(593, 24)
        Me.HFiyat.Name = "HFiyat"
        Me.HFiyat.Size = New System.Drawing.Size(120, 20)
        Me.HFiyat.TabIndex = 20
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(722, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 13)
        Me.Label9.Text = "Tutar :"
        '
        'HTutar
        '
        Me.HTutar.Location = New System.Drawing.Point(719, 24)
        Me.HTutar.Name = "HTutar"
        Me.HTutar.Size = New System.Drawing.Size(120, 20)
        Me.HTutar.TabIndex = 21
        '
        'EKLE
        '
        Me.EKLE.Location = New System.Drawing.Point(845, 4)
        Me.EKLE.Name = "EKLE"
        Me.EKLE.Size = New System.Drawing.Size(101, 46)
        Me.EKLE.TabIndex = 22
        Me.EKLE.Text = "+ EKLE"
        Me.EKLE.UseVisualStyleBackColor = True
        '
        'SİL
        '
        Me.SİL.Visible = False
        Me.SİL.Location = New System.Drawing.Point(952, 4)
        Me.SİL.Name = "SİL"
        Me.SİL.Size = New System.Drawing.Size(37, 46)
        Me.SİL.TabIndex = 23
        Me.SİL.Text = "SİL"
        Me.SİL.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Location = New System.Drawing.Point(12, 233)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(992, 255)
        Me.TabControl1.TabIndex = 24
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dg1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(984, 229)
        Me.TabPage1.TabIndex = 25
        Me.TabPage1.Text = "Satırlar"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dg1
        '
        Me.dg1.AllowUserToAddRows = False
        Me.dg1.AllowUserToDeleteRows = False
        Me.dg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10})
        Me.dg1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg1.ReadOnly = True
        Me.dg1.RowHeadersVisible = False
        Me.dg1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg1.Name = "dg1"
        Me.dg1.TabIndex = 26
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "HBelgeNo"
        Me.Column1.HeaderText = "Belge No"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 75
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "HStokKodu"
        Me.Column2.HeaderText = "Stok Kodu"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 100
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        Me.Column3.DataPropertyName = "HStokAdı"
        Me.Column3.HeaderText = "Stok Adı"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 330
        Me.Column3.Name = "Column3"
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "HKdvOranı"
        Me.Column4.HeaderText = "Kdv"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 30
        Me.Column4.Name = "Column4"
        '
        'Column5
        '
        Me.Column5.DataPropertyName = "HBirim"
        Me.Column5.HeaderText = "Birim"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 40
        Me.Column5.Name = "Column5"
        '
        'Column6
        '
        Me.Column6.DataPropertyName = "HMiktar"
        Me.Column6.HeaderText = "Miktar"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 75
        Me.Column6.Name = "Column6"
        '
        'Column7
        '
        Me.Column7.DataPropertyName = "HFiyat"
        Me.Column7.HeaderText = "Fiyat"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 100
        Me.Column7.Name = "Column7"
        '
        'Column8
        '
        Me.Column8.DataPropertyName = "HTutar"
        Me.Column8.HeaderText = "Tutar"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 100
        Me.Column8.Name = "Column8"
        '
        'Column9
        '
        Me.Column9.DataPropertyName = "HKdvliTutar"
        Me.Column9.HeaderText = "Kdvli Tutar"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 100
        Me.Column9.Name = "Column9"
        '
        'Column10
        '
        Me.Column10.DataPropertyName = "HSatırNo"
        Me.Column10.HeaderText = "Satır"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 40
        Me.Column10.Name = "Column10"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.BAçıklama1)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.BAçıklama2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(984, 229)
        Me.TabPage2.TabIndex = 27
        Me.TabPage2.Text = "Açıklama"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(11, 15)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(87, 13)
        Me.Label19.Text = "Açıklama1/İrNo :"
        '
        'BAçıklama1
        '
        Me.BAçıklama1.Location = New System.Drawing.Point(110, 12)
        Me.BAçıklama1.Name = "BAçıklama1"
        Me.BAçıklama1.Size = New System.Drawing.Size(620, 20)
        Me.BAçıklama1.TabIndex = 28
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(13, 41)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(85, 13)
        Me.Label20.Text = "Açıklama2/İrtar :"
        '
        'BAçıklama2
        '
        Me.BAçıklama2.Location = New System.Drawing.Point(110, 38)
        Me.BAçıklama2.Name = "BAçıklama2"
        Me.BAçıklama2.Size = New System.Drawing.Size(620, 20)
        Me.BAçıklama2.TabIndex = 29
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(26, 498)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 13)
        Me.Label11.Text = "Not / Yekün :"
        '
        'BAçıklama
        '
        Me.BAçıklama.ReadOnly = True
        Me.BAçıklama.Location = New System.Drawing.Point(109, 495)
        Me.BAçıklama.Name = "BAçıklama"
        Me.BAçıklama.Size = New System.Drawing.Size(304, 20)
        Me.BAçıklama.TabIndex = 30
        '
        'yyekün
        '
        Me.yyekün.ReadOnly = True
        Me.yyekün.Location = New System.Drawing.Point(419, 495)
        Me.yyekün.Name = "yyekün"
        Me.yyekün.Size = New System.Drawing.Size(311, 20)
        Me.yyekün.TabIndex = 31
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(34, 527)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 13)
        Me.Label15.Text = "Satır Sayısı :"
        '
        'SatırSayısı
        '
        Me.SatırSayısı.ReadOnly = True
        Me.SatırSayısı.Location = New System.Drawing.Point(109, 524)
        Me.SatırSayısı.Name = "SatırSayısı"
        Me.SatırSayısı.Size = New System.Drawing.Size(106, 20)
        Me.SatırSayısı.TabIndex = 32
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(32, 553)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(66, 13)
        Me.Label32.Text = "KDV Ayrıntı :"
        '
        'BKdv1
        '
        Me.BKdv1.ReadOnly = True
        Me.BKdv1.Location = New System.Drawing.Point(109, 550)
        Me.BKdv1.Name = "BKdv1"
        Me.BKdv1.Size = New System.Drawing.Size(106, 20)
        Me.BKdv1.TabIndex = 33
        '
        'BKdv8
        '
        Me.BKdv8.ReadOnly = True
        Me.BKdv8.Location = New System.Drawing.Point(221, 550)
        Me.BKdv8.Name = "BKdv8"
        Me.BKdv8.Size = New System.Drawing.Size(106, 20)
        Me.BKdv8.TabIndex = 34
        '
        'BKdv18
        '
        Me.BKdv18.ReadOnly = True
        Me.BKdv18.Location = New System.Drawing.Point(333, 550)
        Me.BKdv18.Name = "BKdv18"
        Me.BKdv18.Size = New System.Drawing.Size(106, 20)
        Me.BKdv18.TabIndex = 35
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.BToplam)
        Me.Panel4.Controls.Add(Me.BKDV)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.BYekün)
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(740, 491)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(264, 90)
        Me.Panel4.TabIndex = 36
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 13)
        Me.Label16.Text = "Toplam :"
        '
        'BToplam
        '
        Me.BToplam.ReadOnly = True
        Me.BToplam.Location = New System.Drawing.Point(84, 6)
        Me.BToplam.Name = "BToplam"
        Me.BToplam.Size = New System.Drawing.Size(106, 20)
        Me.BToplam.TabIndex = 37
        '
        'BKDV
        '
        Me.BKDV.ReadOnly = True
        Me.BKDV.Location = New System.Drawing.Point(84, 32)
        Me.BKDV.Name = "BKDV"
        Me.BKDV.Size = New System.Drawing.Size(106, 20)
        Me.BKDV.TabIndex = 38
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 61)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 13)
        Me.Label18.Text = "Yekün :"
        '
        'BYekün
        '
        Me.BYekün.ReadOnly = True
        Me.BYekün.Location = New System.Drawing.Point(84, 58)
        Me.BYekün.Name = "BYekün"
        Me.BYekün.Size = New System.Drawing.Size(106, 20)
        Me.BYekün.TabIndex = 39
        '
        'İPTALET
        '
        Me.İPTALET.Location = New System.Drawing.Point(29, 641)
        Me.İPTALET.Name = "İPTALET"
        Me.İPTALET.Size = New System.Drawing.Size(124, 40)
        Me.İPTALET.TabIndex = 40
        Me.İPTALET.Text = " İPTAL ET"
        Me.İPTALET.UseVisualStyleBackColor = True
        '
        'ÖNİZLEME
        '
        Me.ÖNİZLEME.Location = New System.Drawing.Point(599, 641)
        Me.ÖNİZLEME.Name = "ÖNİZLEME"
        Me.ÖNİZLEME.Size = New System.Drawing.Size(124, 40)
        Me.ÖNİZLEME.TabIndex = 41
        Me.ÖNİZLEME.Text = "YAZDIR - KAYDET"
        Me.ÖNİZLEME.UseVisualStyleBackColor = True
        '
        'KAYDET
        '
        Me.KAYDET.Location = New System.Drawing.Point(729, 641)
        Me.KAYDET.Name = "KAYDET"
        Me.KAYDET.Size = New System.Drawing.Size(124, 40)
        Me.KAYDET.TabIndex = 42
        Me.KAYDET.Text = "KAYDET"
        Me.KAYDET.UseVisualStyleBackColor = True
        '
        'KAPAT
        '
        Me.KAPAT.Location = New System.Drawing.Point(859, 641)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(135, 40)
        Me.KAPAT.TabIndex = 43
        Me.KAPAT.Text = " KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Hoşgeldiniz})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 714)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1016, 22)
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Hoşgeldiniz
        '
        Me.Hoşgeldiniz.Name = "Hoşgeldiniz"
        Me.Hoşgeldiniz.Text = "Hoşgeldiniz"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        '
        'BSfaturaEkle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 736)
        Me.ControlBox = False
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.KAYDET)
        Me.Controls.Add(Me.ÖNİZLEME)
        Me.Controls.Add(Me.İPTALET)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.BKdv18)
        Me.Controls.Add(Me.BKdv8)
        Me.Controls.Add(Me.BKdv1)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.SatırSayısı)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.yyekün)
        Me.Controls.Add(Me.BAçıklama)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "BSfaturaEkle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Perakende Satış"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dg1 As System.Windows.Forms.DataGridView
    Friend WithEvents EKLE As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents HStokKodu As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents HStokAdı As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents HKdvOranı As System.Windows.Forms.TextBox
    Friend WithEvents HBirim As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents HFiyat As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents HTutar As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BBelgeNo As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BAçıklama As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents BCariKodu As System.Windows.Forms.TextBox
    Friend WithEvents BÜnvan1 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents BAçıklama1 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents BAçıklama2 As System.Windows.Forms.TextBox
    Friend WithEvents BCariKodu_Bul As System.Windows.Forms.Button
    Friend WithEvents HStokKodu_Bul As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AnamenüToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Bünvan2 As System.Windows.Forms.TextBox
    Friend WithEvents KAYDET As System.Windows.Forms.Button
    Friend WithEvents İPTALET As System.Windows.Forms.Button
    Friend WithEvents BUygulanacakFiyat As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Hoşgeldiniz As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ÖNİZLEME As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents yyekün As System.Windows.Forms.TextBox
    Friend WithEvents SatırSayısı As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents HHSatırno As System.Windows.Forms.TextBox
    Friend WithEvents BKdv1 As System.Windows.Forms.TextBox
    Friend WithEvents BKdv8 As System.Windows.Forms.TextBox
    Friend WithEvents BKdv18 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents SİL As System.Windows.Forms.Button
    Friend WithEvents HMiktar As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents BYekün As System.Windows.Forms.TextBox
    Friend WithEvents BKDV As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents BToplam As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BSaat As System.Windows.Forms.TextBox
    Friend WithEvents BYıl As System.Windows.Forms.TextBox
    Friend WithEvents BGün As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents BAy As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
