<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Giris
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Giris))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.kart = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÇekKartıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BankaKartıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.satış = New System.Windows.Forms.ToolStripMenuItem()
        Me.SatışFaturası = New System.Windows.Forms.ToolStripMenuItem()
        Me.ŞatışİrsaliyesiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SatışFişiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SMeslekMakbuzuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Alışİşlemleri = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlışFaturasıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlışFişiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.fiş = New System.Windows.Forms.ToolStripMenuItem()
        Me.CariFişlerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StokFişleriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PersonelİşlemleriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PersonelKartıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rapor = New System.Windows.Forms.ToolStripMenuItem()
        Me.CariBakiyeRaporuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StokMiktarRaporuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GiderRaporuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MuhasebeciRaporuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CariHesapAyrıntToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AylıkKDVRaporuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GünlükKasaRaporuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YüklenenKDVListesiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Aktar = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirmaParametreleriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LisansİşlemiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaturaDizaynıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.İrsaliyeDizaynıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SMeslemMakbuzuDizaynıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FişDizaynıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BölgeselAyarlarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgramGüncelleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LisansSözleşmesiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgramıKapat = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Mesaj1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.e1 = New System.Windows.Forms.Label()
        Me.e5 = New System.Windows.Forms.Label()
        Me.e3 = New System.Windows.Forms.Label()
        Me.e2 = New System.Windows.Forms.Label()
        Me.e4 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.e6 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.e7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LisansNotu = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.FIYATGORBUTON = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.HATIRLATMA = New System.Windows.Forms.Button()
        Me.EGITIM = New System.Windows.Forms.Button()
        Me.UZAK = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Tanıtım1 = New System.Windows.Forms.Label()
        Me.Fatura = New System.Windows.Forms.Label()
        Me.FORMBA_BS = New System.Windows.Forms.Button()
        Me.Office2013 = New System.Windows.Forms.CheckBox()
        Me.EFATURA = New System.Windows.Forms.Button()
        Me.ENTEGRE_CICEK = New System.Windows.Forms.Button()
        Me.ÇiçekSepeti = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.kart, Me.satış, Me.Alışİşlemleri, Me.fiş, Me.PersonelİşlemleriToolStripMenuItem, Me.Rapor, Me.Aktar, Me.ProgramıKapat})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 25)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'kart
        '
        Me.kart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem2, Me.ÇekKartıToolStripMenuItem, Me.BankaKartıToolStripMenuItem})
        Me.kart.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.kart.Name = "kart"
        Me.kart.Size = New System.Drawing.Size(112, 21)
        Me.kart.Text = "Kart İşlemleri"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem9.Text = "Cari Kartı"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem10.Text = "Stok Kartı"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem2.Text = "--------------"
        '
        'ÇekKartıToolStripMenuItem
        '
        Me.ÇekKartıToolStripMenuItem.Name = "ÇekKartıToolStripMenuItem"
        Me.ÇekKartıToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ÇekKartıToolStripMenuItem.Text = "Çek Kartı"
        '
        'BankaKartıToolStripMenuItem
        '
        Me.BankaKartıToolStripMenuItem.Name = "BankaKartıToolStripMenuItem"
        Me.BankaKartıToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.BankaKartıToolStripMenuItem.Text = "Banka Kartı"
        '
        'satış
        '
        Me.satış.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SatışFaturası, Me.ŞatışİrsaliyesiToolStripMenuItem, Me.SatışFişiToolStripMenuItem, Me.SMeslekMakbuzuToolStripMenuItem})
        Me.satış.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.satış.Name = "satış"
        Me.satış.Size = New System.Drawing.Size(115, 21)
        Me.satış.Text = "Satış İşlemleri"
        '
        'SatışFaturası
        '
        Me.SatışFaturası.Name = "SatışFaturası"
        Me.SatışFaturası.Size = New System.Drawing.Size(201, 22)
        Me.SatışFaturası.Text = "Satış Faturası"
        '
        'ŞatışİrsaliyesiToolStripMenuItem
        '
        Me.ŞatışİrsaliyesiToolStripMenuItem.Name = "ŞatışİrsaliyesiToolStripMenuItem"
        Me.ŞatışİrsaliyesiToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ŞatışİrsaliyesiToolStripMenuItem.Text = "Şatış İrsaliyesi"
        '
        'SatışFişiToolStripMenuItem
        '
        Me.SatışFişiToolStripMenuItem.Name = "SatışFişiToolStripMenuItem"
        Me.SatışFişiToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.SatışFişiToolStripMenuItem.Text = "Satış Fişi"
        '
        'SMeslekMakbuzuToolStripMenuItem
        '
        Me.SMeslekMakbuzuToolStripMenuItem.Name = "SMeslekMakbuzuToolStripMenuItem"
        Me.SMeslekMakbuzuToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.SMeslekMakbuzuToolStripMenuItem.Text = "S.Meslek Makbuzu"
        '
        'Alışİşlemleri
        '
        Me.Alışİşlemleri.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlışFaturasıToolStripMenuItem, Me.AlışFişiToolStripMenuItem})
        Me.Alışİşlemleri.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Alışİşlemleri.Name = "Alışİşlemleri"
        Me.Alışİşlemleri.Size = New System.Drawing.Size(105, 21)
        Me.Alışİşlemleri.Text = "Alış İşlemleri"
        '
        'AlışFaturasıToolStripMenuItem
        '
        Me.AlışFaturasıToolStripMenuItem.Name = "AlışFaturasıToolStripMenuItem"
        Me.AlışFaturasıToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.AlışFaturasıToolStripMenuItem.Text = "Alış Faturası"
        '
        'AlışFişiToolStripMenuItem
        '
        Me.AlışFişiToolStripMenuItem.Name = "AlışFişiToolStripMenuItem"
        Me.AlışFişiToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.AlışFişiToolStripMenuItem.Text = "Alış Fişi"
        '
        'fiş
        '
        Me.fiş.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CariFişlerToolStripMenuItem, Me.StokFişleriToolStripMenuItem})
        Me.fiş.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fiş.Name = "fiş"
        Me.fiş.Size = New System.Drawing.Size(100, 21)
        Me.fiş.Text = "Fiş İşlemleri"
        '
        'CariFişlerToolStripMenuItem
        '
        Me.CariFişlerToolStripMenuItem.Name = "CariFişlerToolStripMenuItem"
        Me.CariFişlerToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.CariFişlerToolStripMenuItem.Text = "Cari Fişler"
        '
        'StokFişleriToolStripMenuItem
        '
        Me.StokFişleriToolStripMenuItem.Name = "StokFişleriToolStripMenuItem"
        Me.StokFişleriToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.StokFişleriToolStripMenuItem.Text = "Stok Fişleri"
        '
        'PersonelİşlemleriToolStripMenuItem
        '
        Me.PersonelİşlemleriToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PersonelKartıToolStripMenuItem})
        Me.PersonelİşlemleriToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.PersonelİşlemleriToolStripMenuItem.Name = "PersonelİşlemleriToolStripMenuItem"
        Me.PersonelİşlemleriToolStripMenuItem.Size = New System.Drawing.Size(141, 21)
        Me.PersonelİşlemleriToolStripMenuItem.Text = "Personel İşlemleri"
        '
        'PersonelKartıToolStripMenuItem
        '
        Me.PersonelKartıToolStripMenuItem.Name = "PersonelKartıToolStripMenuItem"
        Me.PersonelKartıToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.PersonelKartıToolStripMenuItem.Text = "Personel Kartı"
        '
        'Rapor
        '
        Me.Rapor.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CariBakiyeRaporuToolStripMenuItem, Me.StokMiktarRaporuToolStripMenuItem, Me.GiderRaporuToolStripMenuItem, Me.MuhasebeciRaporuToolStripMenuItem, Me.CariHesapAyrıntToolStripMenuItem, Me.AylıkKDVRaporuToolStripMenuItem, Me.GünlükKasaRaporuToolStripMenuItem, Me.YüklenenKDVListesiToolStripMenuItem})
        Me.Rapor.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Rapor.Name = "Rapor"
        Me.Rapor.Size = New System.Drawing.Size(79, 21)
        Me.Rapor.Text = "Raporlar"
        '
        'CariBakiyeRaporuToolStripMenuItem
        '
        Me.CariBakiyeRaporuToolStripMenuItem.Name = "CariBakiyeRaporuToolStripMenuItem"
        Me.CariBakiyeRaporuToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.CariBakiyeRaporuToolStripMenuItem.Text = "Cari Bakiye Raporu"
        '
        'StokMiktarRaporuToolStripMenuItem
        '
        Me.StokMiktarRaporuToolStripMenuItem.Name = "StokMiktarRaporuToolStripMenuItem"
        Me.StokMiktarRaporuToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.StokMiktarRaporuToolStripMenuItem.Text = "Stok Miktar Raporu"
        '
        'GiderRaporuToolStripMenuItem
        '
        Me.GiderRaporuToolStripMenuItem.Name = "GiderRaporuToolStripMenuItem"
        Me.GiderRaporuToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.GiderRaporuToolStripMenuItem.Text = "Gider Raporu"
        '
        'MuhasebeciRaporuToolStripMenuItem
        '
        Me.MuhasebeciRaporuToolStripMenuItem.Name = "MuhasebeciRaporuToolStripMenuItem"
        Me.MuhasebeciRaporuToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.MuhasebeciRaporuToolStripMenuItem.Text = "Muhasebeci Raporu"
        '
        'CariHesapAyrıntToolStripMenuItem
        '
        Me.CariHesapAyrıntToolStripMenuItem.Name = "CariHesapAyrıntToolStripMenuItem"
        Me.CariHesapAyrıntToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.CariHesapAyrıntToolStripMenuItem.Text = "Cari Hesap Detay Raporu"
        '
        'AylıkKDVRaporuToolStripMenuItem
        '
        Me.AylıkKDVRaporuToolStripMenuItem.Name = "AylıkKDVRaporuToolStripMenuItem"
        Me.AylıkKDVRaporuToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.AylıkKDVRaporuToolStripMenuItem.Text = "Aylık KDV Raporu"
        '
        'GünlükKasaRaporuToolStripMenuItem
        '
        Me.GünlükKasaRaporuToolStripMenuItem.Name = "GünlükKasaRaporuToolStripMenuItem"
        Me.GünlükKasaRaporuToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.GünlükKasaRaporuToolStripMenuItem.Text = "Günlük Kasa Raporu"
        '
        'YüklenenKDVListesiToolStripMenuItem
        '
        Me.YüklenenKDVListesiToolStripMenuItem.Name = "YüklenenKDVListesiToolStripMenuItem"
        Me.YüklenenKDVListesiToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.YüklenenKDVListesiToolStripMenuItem.Text = "Yüklenen KDV Listesi"
        '
        'Aktar
        '
        Me.Aktar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FirmaParametreleriToolStripMenuItem, Me.LisansİşlemiToolStripMenuItem, Me.FaturaDizaynıToolStripMenuItem, Me.İrsaliyeDizaynıToolStripMenuItem, Me.SMeslemMakbuzuDizaynıToolStripMenuItem, Me.FişDizaynıToolStripMenuItem, Me.BölgeselAyarlarToolStripMenuItem, Me.ProgramGüncelleToolStripMenuItem, Me.LisansSözleşmesiToolStripMenuItem})
        Me.Aktar.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Aktar.Name = "Aktar"
        Me.Aktar.Size = New System.Drawing.Size(109, 21)
        Me.Aktar.Text = "Parametreler"
        '
        'FirmaParametreleriToolStripMenuItem
        '
        Me.FirmaParametreleriToolStripMenuItem.Name = "FirmaParametreleriToolStripMenuItem"
        Me.FirmaParametreleriToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.FirmaParametreleriToolStripMenuItem.Text = "Firma Parametreleri"
        '
        'LisansİşlemiToolStripMenuItem
        '
        Me.LisansİşlemiToolStripMenuItem.Name = "LisansİşlemiToolStripMenuItem"
        Me.LisansİşlemiToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.LisansİşlemiToolStripMenuItem.Text = "Lisans İşlemi"
        '
        'FaturaDizaynıToolStripMenuItem
        '
        Me.FaturaDizaynıToolStripMenuItem.Name = "FaturaDizaynıToolStripMenuItem"
        Me.FaturaDizaynıToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.FaturaDizaynıToolStripMenuItem.Text = "Fatura Dizaynı"
        '
        'İrsaliyeDizaynıToolStripMenuItem
        '
        Me.İrsaliyeDizaynıToolStripMenuItem.Name = "İrsaliyeDizaynıToolStripMenuItem"
        Me.İrsaliyeDizaynıToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.İrsaliyeDizaynıToolStripMenuItem.Text = "İrsaliye Dizaynı"
        '
        'SMeslemMakbuzuDizaynıToolStripMenuItem
        '
        Me.SMeslemMakbuzuDizaynıToolStripMenuItem.Name = "SMeslemMakbuzuDizaynıToolStripMenuItem"
        Me.SMeslemMakbuzuDizaynıToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.SMeslemMakbuzuDizaynıToolStripMenuItem.Text = "S.Meslek Makbuzu Dizaynı"
        '
        'FişDizaynıToolStripMenuItem
        '
        Me.FişDizaynıToolStripMenuItem.Name = "FişDizaynıToolStripMenuItem"
        Me.FişDizaynıToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.FişDizaynıToolStripMenuItem.Text = "Fiş Dizaynı"
        '
        'BölgeselAyarlarToolStripMenuItem
        '
        Me.BölgeselAyarlarToolStripMenuItem.Name = "BölgeselAyarlarToolStripMenuItem"
        Me.BölgeselAyarlarToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.BölgeselAyarlarToolStripMenuItem.Text = "Bölgesel Ayarlar"
        '
        'ProgramGüncelleToolStripMenuItem
        '
        Me.ProgramGüncelleToolStripMenuItem.Name = "ProgramGüncelleToolStripMenuItem"
        Me.ProgramGüncelleToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.ProgramGüncelleToolStripMenuItem.Text = "Program Güncelle"
        '
        'LisansSözleşmesiToolStripMenuItem
        '
        Me.LisansSözleşmesiToolStripMenuItem.Name = "LisansSözleşmesiToolStripMenuItem"
        Me.LisansSözleşmesiToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.LisansSözleşmesiToolStripMenuItem.Text = "Lisans Sözleşmesi"
        '
        'ProgramıKapat
        '
        Me.ProgramıKapat.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ProgramıKapat.Name = "ProgramıKapat"
        Me.ProgramıKapat.Size = New System.Drawing.Size(128, 21)
        Me.ProgramıKapat.Text = "Programı Kapat"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(648, 424)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(162, 17)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "(Version 24.02.2021)"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mesaj1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 710)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.StatusStrip1.TabIndex = 21
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Mesaj1
        '
        Me.Mesaj1.Name = "Mesaj1"
        Me.Mesaj1.Size = New System.Drawing.Size(67, 19)
        Me.Mesaj1.Text = "Mesaj1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(9, 555)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(193, 17)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Mehmet Gsm : 0500 000 00 01"
        '
        'e1
        '
        Me.e1.AutoSize = True
        Me.e1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.e1.Location = New System.Drawing.Point(10, 13)
        Me.e1.Name = "e1"
        Me.e1.Size = New System.Drawing.Size(22, 31)
        Me.e1.TabIndex = 29
        Me.e1.Text = "."
        '
        'e5
        '
        Me.e5.AutoSize = True
        Me.e5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.e5.Location = New System.Drawing.Point(57, 165)
        Me.e5.Name = "e5"
        Me.e5.Size = New System.Drawing.Size(14, 20)
        Me.e5.TabIndex = 30
        Me.e5.Text = "."
        '
        'e3
        '
        Me.e3.AutoSize = True
        Me.e3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.e3.Location = New System.Drawing.Point(12, 83)
        Me.e3.Name = "e3"
        Me.e3.Size = New System.Drawing.Size(13, 20)
        Me.e3.TabIndex = 31
        Me.e3.Text = "."
        '
        'e2
        '
        Me.e2.AutoSize = True
        Me.e2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.e2.Location = New System.Drawing.Point(10, 47)
        Me.e2.Name = "e2"
        Me.e2.Size = New System.Drawing.Size(22, 31)
        Me.e2.TabIndex = 32
        Me.e2.Text = "."
        '
        'e4
        '
        Me.e4.AutoSize = True
        Me.e4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.e4.Location = New System.Drawing.Point(12, 108)
        Me.e4.Name = "e4"
        Me.e4.Size = New System.Drawing.Size(13, 20)
        Me.e4.TabIndex = 33
        Me.e4.Text = "."
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(657, 475)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(150, 25)
        Me.LinkLabel1.TabIndex = 35
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.ornekyazilim.example"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(9, 578)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(186, 17)
        Me.Label15.TabIndex = 37
        Me.Label15.Text = "Can Gsm : 0500 000 00 02"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(9, 623)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(180, 17)
        Me.Label16.TabIndex = 38
        Me.Label16.Text = "E-Mail : mehmet@ornekyazilim.example"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label18.Location = New System.Drawing.Point(12, 165)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(39, 20)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "Yıl :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label19.Location = New System.Drawing.Point(12, 196)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(85, 20)
        Me.Label19.TabIndex = 42
        Me.Label19.Text = "Kullanıcı :"
        '
        'e6
        '
        Me.e6.AutoSize = True
        Me.e6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.e6.Location = New System.Drawing.Point(100, 196)
        Me.e6.Name = "e6"
        Me.e6.Size = New System.Drawing.Size(14, 20)
        Me.e6.TabIndex = 41
        Me.e6.Text = "."
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(8, 645)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(310, 20)
        Me.Label20.TabIndex = 43
        Me.Label20.Text = "İstek ve Sorunlarınızı Mail Gönderiniz."
        '
        'e7
        '
        Me.e7.AutoSize = True
        Me.e7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.e7.Location = New System.Drawing.Point(12, 133)
        Me.e7.Name = "e7"
        Me.e7.Size = New System.Drawing.Size(13, 20)
        Me.e7.TabIndex = 44
        Me.e7.Text = "."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(112, 503)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 24)
        Me.Label10.TabIndex = 47
        Me.Label10.Text = "Yapınız."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(112, 455)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 24)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "Usb Bellek 'e"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(112, 479)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 24)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "Yedekleme"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.e1)
        Me.Panel2.Controls.Add(Me.e5)
        Me.Panel2.Controls.Add(Me.e7)
        Me.Panel2.Controls.Add(Me.e3)
        Me.Panel2.Controls.Add(Me.e2)
        Me.Panel2.Controls.Add(Me.e6)
        Me.Panel2.Controls.Add(Me.e4)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Location = New System.Drawing.Point(12, 38)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(525, 222)
        Me.Panel2.TabIndex = 47
        '
        'LisansNotu
        '
        Me.LisansNotu.AutoSize = True
        Me.LisansNotu.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LisansNotu.ForeColor = System.Drawing.Color.Red
        Me.LisansNotu.Location = New System.Drawing.Point(595, 38)
        Me.LisansNotu.Name = "LisansNotu"
        Me.LisansNotu.Size = New System.Drawing.Size(16, 24)
        Me.LisansNotu.TabIndex = 49
        Me.LisansNotu.Text = "."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(10, 601)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(173, 17)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "E-Mail : can@ornekyazilim.example"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.usb
        Me.PictureBox3.Location = New System.Drawing.Point(12, 436)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(94, 106)
        Me.PictureBox3.TabIndex = 44
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(542, 290)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(353, 131)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'FIYATGORBUTON
        '
        Me.FIYATGORBUTON.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.FIYATGORBUTON.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FIYATGORBUTON.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FIYATGORBUTON.Location = New System.Drawing.Point(12, 266)
        Me.FIYATGORBUTON.Name = "FIYATGORBUTON"
        Me.FIYATGORBUTON.Size = New System.Drawing.Size(223, 28)
        Me.FIYATGORBUTON.TabIndex = 91
        Me.FIYATGORBUTON.Text = "FİYAT GÖR"
        Me.FIYATGORBUTON.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button1.Location = New System.Drawing.Point(12, 300)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(223, 28)
        Me.Button1.TabIndex = 92
        Me.Button1.Text = "PEREKENDE SATIŞ"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'HATIRLATMA
        '
        Me.HATIRLATMA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.HATIRLATMA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HATIRLATMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HATIRLATMA.Location = New System.Drawing.Point(12, 334)
        Me.HATIRLATMA.Name = "HATIRLATMA"
        Me.HATIRLATMA.Size = New System.Drawing.Size(223, 28)
        Me.HATIRLATMA.TabIndex = 93
        Me.HATIRLATMA.Text = "GENEL DURUM ANALİZİ"
        Me.HATIRLATMA.UseVisualStyleBackColor = False
        '
        'EGITIM
        '
        Me.EGITIM.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.EGITIM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EGITIM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.EGITIM.Location = New System.Drawing.Point(12, 368)
        Me.EGITIM.Name = "EGITIM"
        Me.EGITIM.Size = New System.Drawing.Size(223, 28)
        Me.EGITIM.TabIndex = 94
        Me.EGITIM.Text = "EĞİTİM VİDEOLARI"
        Me.EGITIM.UseVisualStyleBackColor = False
        '
        'UZAK
        '
        Me.UZAK.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UZAK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.UZAK.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.UZAK.Location = New System.Drawing.Point(12, 402)
        Me.UZAK.Name = "UZAK"
        Me.UZAK.Size = New System.Drawing.Size(223, 28)
        Me.UZAK.TabIndex = 95
        Me.UZAK.Text = "ALPEMİX"
        Me.UZAK.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button2.Location = New System.Drawing.Point(617, 38)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(282, 28)
        Me.Button2.TabIndex = 96
        Me.Button2.Text = "EN ÇOK SATILAN ÜRÜNLER"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button3.Location = New System.Drawing.Point(617, 72)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(282, 28)
        Me.Button3.TabIndex = 97
        Me.Button3.Text = "EN İYİ MÜŞTERİLER"
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button3.Visible = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button4.Location = New System.Drawing.Point(241, 300)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(223, 28)
        Me.Button4.TabIndex = 98
        Me.Button4.Text = "BARKODLU ALIŞ"
        Me.Button4.UseVisualStyleBackColor = False
        Me.Button4.Visible = False
        '
        'Tanıtım1
        '
        Me.Tanıtım1.AutoSize = True
        Me.Tanıtım1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tanıtım1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Tanıtım1.Location = New System.Drawing.Point(401, 641)
        Me.Tanıtım1.Name = "Tanıtım1"
        Me.Tanıtım1.Size = New System.Drawing.Size(81, 24)
        Me.Tanıtım1.TabIndex = 99
        Me.Tanıtım1.Text = "Tanıtım1"
        '
        'Fatura
        '
        Me.Fatura.AutoSize = True
        Me.Fatura.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Fatura.Location = New System.Drawing.Point(241, 270)
        Me.Fatura.Name = "Fatura"
        Me.Fatura.Size = New System.Drawing.Size(77, 20)
        Me.Fatura.TabIndex = 100
        Me.Fatura.Text = "A4Yatay"
        Me.Fatura.Visible = False
        '
        'FORMBA_BS
        '
        Me.FORMBA_BS.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.FORMBA_BS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FORMBA_BS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FORMBA_BS.Location = New System.Drawing.Point(241, 334)
        Me.FORMBA_BS.Name = "FORMBA_BS"
        Me.FORMBA_BS.Size = New System.Drawing.Size(223, 28)
        Me.FORMBA_BS.TabIndex = 101
        Me.FORMBA_BS.Text = "FORM BA - BS"
        Me.FORMBA_BS.UseVisualStyleBackColor = False
        '
        'Office2013
        '
        Me.Office2013.AutoSize = True
        Me.Office2013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Office2013.Location = New System.Drawing.Point(245, 410)
        Me.Office2013.Name = "Office2013"
        Me.Office2013.Size = New System.Drawing.Size(206, 17)
        Me.Office2013.TabIndex = 164
        Me.Office2013.Text = "Office 2013 Excel  Kullanıyorum"
        Me.Office2013.UseVisualStyleBackColor = True
        '
        'EFATURA
        '
        Me.EFATURA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EFATURA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EFATURA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.EFATURA.Location = New System.Drawing.Point(299, 514)
        Me.EFATURA.Name = "EFATURA"
        Me.EFATURA.Size = New System.Drawing.Size(223, 28)
        Me.EFATURA.TabIndex = 165
        Me.EFATURA.Text = "EFATURA İŞLEMLERİ"
        Me.EFATURA.UseVisualStyleBackColor = False
        Me.EFATURA.Visible = False
        '
        'ENTEGRE_CICEK
        '
        Me.ENTEGRE_CICEK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ENTEGRE_CICEK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ENTEGRE_CICEK.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ENTEGRE_CICEK.Location = New System.Drawing.Point(241, 368)
        Me.ENTEGRE_CICEK.Name = "ENTEGRE_CICEK"
        Me.ENTEGRE_CICEK.Size = New System.Drawing.Size(223, 28)
        Me.ENTEGRE_CICEK.TabIndex = 166
        Me.ENTEGRE_CICEK.Text = "ENTEGRE-ÇİÇEK SEPETİ"
        Me.ENTEGRE_CICEK.UseVisualStyleBackColor = False
        '
        'ÇiçekSepeti
        '
        Me.ÇiçekSepeti.AutoSize = True
        Me.ÇiçekSepeti.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ÇiçekSepeti.Location = New System.Drawing.Point(245, 436)
        Me.ÇiçekSepeti.Name = "ÇiçekSepeti"
        Me.ÇiçekSepeti.Size = New System.Drawing.Size(176, 17)
        Me.ÇiçekSepeti.TabIndex = 167
        Me.ÇiçekSepeti.Text = "Entegre-Çiçek Sepeti Aktif"
        Me.ÇiçekSepeti.UseVisualStyleBackColor = True
        '
        'Giris
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.ControlBox = False
        Me.Controls.Add(Me.ÇiçekSepeti)
        Me.Controls.Add(Me.ENTEGRE_CICEK)
        Me.Controls.Add(Me.EFATURA)
        Me.Controls.Add(Me.Office2013)
        Me.Controls.Add(Me.FORMBA_BS)
        Me.Controls.Add(Me.Fatura)
        Me.Controls.Add(Me.Tanıtım1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.UZAK)
        Me.Controls.Add(Me.EGITIM)
        Me.Controls.Add(Me.HATIRLATMA)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.FIYATGORBUTON)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LisansNotu)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label16)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Giris"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OrnekYazilim.example  "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ProgramıKapat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents kart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents satış As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SatışFaturası As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Mesaj1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Aktar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FaturaDizaynıToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LisansİşlemiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fiş As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rapor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CariBakiyeRaporuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents FirmaParametreleriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CariFişlerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SMeslekMakbuzuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SMeslemMakbuzuDizaynıToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ŞatışİrsaliyesiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Alışİşlemleri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlışFaturasıToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StokFişleriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StokMiktarRaporuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÇekKartıToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MuhasebeciRaporuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents İrsaliyeDizaynıToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BankaKartıToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents e1 As System.Windows.Forms.Label
    Friend WithEvents e5 As System.Windows.Forms.Label
    Friend WithEvents e3 As System.Windows.Forms.Label
    Friend WithEvents e2 As System.Windows.Forms.Label
    Friend WithEvents e4 As System.Windows.Forms.Label
    Friend WithEvents GiderRaporuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents CariHesapAyrıntToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SatışFişiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FişDizaynıToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PersonelİşlemleriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PersonelKartıToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AylıkKDVRaporuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GünlükKasaRaporuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents e6 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents AlışFişiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BölgeselAyarlarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents e7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LisansNotu As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents YüklenenKDVListesiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FIYATGORBUTON As System.Windows.Forms.Button
    Friend WithEvents ProgramGüncelleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents HATIRLATMA As System.Windows.Forms.Button
    Friend WithEvents EGITIM As System.Windows.Forms.Button
    Friend WithEvents UZAK As System.Windows.Forms.Button
    Friend WithEvents LisansSözleşmesiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Tanıtım1 As System.Windows.Forms.Label
    Friend WithEvents Fatura As System.Windows.Forms.Label
    Friend WithEvents FORMBA_BS As System.Windows.Forms.Button
    Friend WithEvents Office2013 As System.Windows.Forms.CheckBox
    Friend WithEvents EFATURA As System.Windows.Forms.Button
    Friend WithEvents ENTEGRE_CICEK As System.Windows.Forms.Button
    Friend WithEvents ÇiçekSepeti As System.Windows.Forms.CheckBox

End Class
