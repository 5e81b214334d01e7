<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StokEkle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StokEkle))
        Dim StokKoduLabel As System.Windows.Forms.Label
        Dim GrupKoduLabel As System.Windows.Forms.Label
        Dim StokİsmiLabel As System.Windows.Forms.Label
        Dim BirimLabel As System.Windows.Forms.Label
        Dim KDV_Oranı As System.Windows.Forms.Label
        Dim KDV_TİPİLabel As System.Windows.Forms.Label
        Dim BARKODULabel As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Me.F4 = New System.Windows.Forms.Label()
        Me.F2 = New System.Windows.Forms.Label()
        Me.F3 = New System.Windows.Forms.Label()
        Me.StokKodu = New System.Windows.Forms.TextBox()
        Me.Stokİsmi = New System.Windows.Forms.TextBox()
        Me.Fiyat1 = New System.Windows.Forms.TextBox()
        Me.Fiyat2 = New System.Windows.Forms.TextBox()
        Me.Fiyat3 = New System.Windows.Forms.TextBox()
        Me.Fiyat4 = New System.Windows.Forms.TextBox()
        Me.Barkodu = New System.Windows.Forms.TextBox()
        Me.KDVOranı = New System.Windows.Forms.ComboBox()
        Me.KDVTipi = New System.Windows.Forms.ComboBox()
        Me.Birim = New System.Windows.Forms.ComboBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.KAYDET = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.DEĞİŞTİR = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SİL = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.KAPAT = New System.Windows.Forms.ToolStripButton()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Gelirİşaret = New System.Windows.Forms.CheckBox()
        Me.Giderİşaret = New System.Windows.Forms.CheckBox()
        Me.ResimEkle = New System.Windows.Forms.Button()
        Me.GrupAdı = New System.Windows.Forms.TextBox()
        Me.Resim = New System.Windows.Forms.PictureBox()
        Me.kodup = New System.Windows.Forms.Button()
        Me.GrupKodu = New System.Windows.Forms.ComboBox()
        Me.barkodboyut = New System.Windows.Forms.TextBox()
        Me.barkodgoster = New System.Windows.Forms.PictureBox()
        Me.barkodetiket = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.F1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.İşlem = New System.Windows.Forms.TextBox()
        Me.KolayMiktarEkle = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MiktarEkle = New System.Windows.Forms.TextBox()
        StokKoduLabel = New System.Windows.Forms.Label()
        GrupKoduLabel = New System.Windows.Forms.Label()
        StokİsmiLabel = New System.Windows.Forms.Label()
        BirimLabel = New System.Windows.Forms.Label()
        KDV_Oranı = New System.Windows.Forms.Label()
        KDV_TİPİLabel = New System.Windows.Forms.Label()
        BARKODULabel = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Resim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barkodgoster, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'StokKoduLabel
        '
        StokKoduLabel.AutoSize = True
        StokKoduLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        StokKoduLabel.Location = New System.Drawing.Point(12, 11)
        StokKoduLabel.Name = "StokKoduLabel"
        StokKoduLabel.Size = New System.Drawing.Size(77, 17)
        StokKoduLabel.TabIndex = 1
        StokKoduLabel.Text = "Stok Kodu:"
        '
        'GrupKoduLabel
        '
        GrupKoduLabel.AutoSize = True
        GrupKoduLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        GrupKoduLabel.Location = New System.Drawing.Point(8, 69)
        GrupKoduLabel.Name = "GrupKoduLabel"
        GrupKoduLabel.Size = New System.Drawing.Size(81, 17)
        GrupKoduLabel.TabIndex = 3
        GrupKoduLabel.Text = "Grup Kodu:"
        '
        'StokİsmiLabel
        '
        StokİsmiLabel.AutoSize = True
        StokİsmiLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        StokİsmiLabel.Location = New System.Drawing.Point(21, 40)
        StokİsmiLabel.Name = "StokİsmiLabel"
        StokİsmiLabel.Size = New System.Drawing.Size(68, 17)
        StokİsmiLabel.TabIndex = 7
        StokİsmiLabel.Text = "Stok İsmi:"
        '
        'BirimLabel
        '
        BirimLabel.AutoSize = True
        BirimLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        BirimLabel.Location = New System.Drawing.Point(64, 9)
        BirimLabel.Name = "BirimLabel"
        BirimLabel.Size = New System.Drawing.Size(43, 17)
        BirimLabel.TabIndex = 9
        BirimLabel.Text = "Birim:"
        '
        'KDV_Oranı
        '
        KDV_Oranı.AutoSize = True
        KDV_Oranı.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        KDV_Oranı.Location = New System.Drawing.Point(32, 39)
        KDV_Oranı.Name = "KDV_Oranı"
        KDV_Oranı.Size = New System.Drawing.Size(75, 17)
        KDV_Oranı.TabIndex = 12
        KDV_Oranı.Text = "Kdv Oranı:"
        '
        'KDV_TİPİLabel
        '
        KDV_TİPİLabel.AutoSize = True
        KDV_TİPİLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        KDV_TİPİLabel.Location = New System.Drawing.Point(44, 73)
        KDV_TİPİLabel.Name = "KDV_TİPİLabel"
        KDV_TİPİLabel.Size = New System.Drawing.Size(63, 17)
        KDV_TİPİLabel.TabIndex = 14
        KDV_TİPİLabel.Text = "Kdv Tipi:"
        '
        'BARKODULabel
        '
        BARKODULabel.AutoSize = True
        BARKODULabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        BARKODULabel.Location = New System.Drawing.Point(42, 99)
        BARKODULabel.Name = "BARKODULabel"
        BARKODULabel.Size = New System.Drawing.Size(65, 17)
        BARKODULabel.TabIndex = 24
        BARKODULabel.Text = "Barkodu:"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label2.Location = New System.Drawing.Point(11, 99)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(78, 17)
        Label2.TabIndex = 57
        Label2.Text = "Özel Kodu:"
        '
        'F4
        '
        Me.F4.AutoSize = True
        Me.F4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.F4.Location = New System.Drawing.Point(26, 96)
        Me.F4.Name = "F4"
        Me.F4.Size = New System.Drawing.Size(93, 17)
        Me.F4.TabIndex = 22
        Me.F4.Text = "Fiyat SonAlış:"
        '
        'F2
        '
        Me.F2.AutoSize = True
        Me.F2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.F2.Location = New System.Drawing.Point(28, 38)
        Me.F2.Name = "F2"
        Me.F2.Size = New System.Drawing.Size(91, 17)
        Me.F2.TabIndex = 18
        Me.F2.Text = "Fiyat Toptan:"
        '
        'F3
        '
        Me.F3.AutoSize = True
        Me.F3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.F3.Location = New System.Drawing.Point(7, 67)
        Me.F3.Name = "F3"
        Me.F3.Size = New System.Drawing.Size(115, 17)
        Me.F3.TabIndex = 20
        Me.F3.Text = "Fiyat Perekende:"
        '
        'StokKodu
        '
        Me.StokKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StokKodu.Location = New System.Drawing.Point(95, 8)
        Me.StokKodu.MaxLength = 16
        Me.StokKodu.Name = "StokKodu"
        Me.StokKodu.Size = New System.Drawing.Size(160, 23)
        Me.StokKodu.TabIndex = 1
        '
        'Stokİsmi
        '
        Me.Stokİsmi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Stokİsmi.Location = New System.Drawing.Point(95, 37)
        Me.Stokİsmi.MaxLength = 50
        Me.Stokİsmi.Name = "Stokİsmi"
        Me.Stokİsmi.Size = New System.Drawing.Size(291, 23)
        Me.Stokİsmi.TabIndex = 3
        '
        'Fiyat1
        '
        Me.Fiyat1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Fiyat1.Location = New System.Drawing.Point(125, 6)
        Me.Fiyat1.MaxLength = 15
        Me.Fiyat1.Name = "Fiyat1"
        Me.Fiyat1.Size = New System.Drawing.Size(100, 23)
        Me.Fiyat1.TabIndex = 10
        Me.Fiyat1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Fiyat2
        '
        Me.Fiyat2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Fiyat2.Location = New System.Drawing.Point(125, 35)
        Me.Fiyat2.MaxLength = 15
        Me.Fiyat2.Name = "Fiyat2"
        Me.Fiyat2.Size = New System.Drawing.Size(100, 23)
        Me.Fiyat2.TabIndex = 11
        Me.Fiyat2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Fiyat3
        '
        Me.Fiyat3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Fiyat3.Location = New System.Drawing.Point(125, 64)
        Me.Fiyat3.MaxLength = 15
        Me.Fiyat3.Name = "Fiyat3"
        Me.Fiyat3.Size = New System.Drawing.Size(100, 23)
        Me.Fiyat3.TabIndex = 12
        Me.Fiyat3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Fiyat4
        '
        Me.Fiyat4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Fiyat4.Location = New System.Drawing.Point(125, 93)
        Me.Fiyat4.MaxLength = 15
        Me.Fiyat4.Name = "Fiyat4"
        Me.Fiyat4.Size = New System.Drawing.Size(100, 23)
        Me.Fiyat4.TabIndex = 13
        Me.Fiyat4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Barkodu
        '
        Me.Barkodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Barkodu.Location = New System.Drawing.Point(113, 96)
        Me.Barkodu.MaxLength = 20
        Me.Barkodu.Name = "Barkodu"
        Me.Barkodu.Size = New System.Drawing.Size(177, 23)
        Me.Barkodu.TabIndex = 9
        '
        'KDVOranı
        '
        Me.KDVOranı.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KDVOranı.FormattingEnabled = True
        Me.KDVOranı.Items.AddRange(New Object() {"00", "01", "08", "18"})
        Me.KDVOranı.Location = New System.Drawing.Point(113, 36)
        Me.KDVOranı.MaxLength = 2
        Me.KDVOranı.Name = "KDVOranı"
        Me.KDVOranı.Size = New System.Drawing.Size(100, 24)
        Me.KDVOranı.TabIndex = 7
        '
        'KDVTipi
        '
        Me.KDVTipi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KDVTipi.FormattingEnabled = True
        Me.KDVTipi.Items.AddRange(New Object() {"Hariç", "Dahil"})
        Me.KDVTipi.Location = New System.Drawing.Point(113, 66)
        Me.KDVTipi.Name = "KDVTipi"
        Me.KDVTipi.Size = New System.Drawing.Size(100, 24)
        Me.KDVTipi.TabIndex = 8
        Me.KDVTipi.Text = "Hariç"
        '
        'Birim
        '
        Me.Birim.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Birim.FormattingEnabled = True
        Me.Birim.Items.AddRange(New Object() {"-", "Kg", "Ad", "Lt", "Tk", "Mt", "Dz", "Pk", "Kl"})
        Me.Birim.Location = New System.Drawing.Point(113, 6)
        Me.Birim.Name = "Birim"
        Me.Birim.Size = New System.Drawing.Size(100, 24)
        Me.Birim.TabIndex = 6
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KAYDET, Me.ToolStripSeparator3, Me.DEĞİŞTİR, Me.ToolStripSeparator1, Me.SİL, Me.ToolStripSeparator4, Me.KAPAT})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(597, 25)
        Me.ToolStrip1.TabIndex = 26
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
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
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Location = New System.Drawing.Point(9, 28)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(580, 40)
        Me.Panel4.TabIndex = 108
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label31.Location = New System.Drawing.Point(3, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(317, 31)
        Me.Label31.TabIndex = 93
        Me.Label31.Text = "Stok Kart - Ekle / Değiştir"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Gelirİşaret)
        Me.Panel1.Controls.Add(Me.Giderİşaret)
        Me.Panel1.Controls.Add(Me.ResimEkle)
        Me.Panel1.Controls.Add(Me.GrupAdı)
        Me.Panel1.Controls.Add(Label2)
        Me.Panel1.Controls.Add(Me.Resim)
        Me.Panel1.Controls.Add(Me.kodup)
        Me.Panel1.Controls.Add(Me.GrupKodu)
        Me.Panel1.Controls.Add(Me.StokKodu)
        Me.Panel1.Controls.Add(StokKoduLabel)
        Me.Panel1.Controls.Add(GrupKoduLabel)
        Me.Panel1.Controls.Add(Me.Stokİsmi)
        Me.Panel1.Controls.Add(StokİsmiLabel)
        Me.Panel1.Location = New System.Drawing.Point(9, 74)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(580, 161)
        Me.Panel1.TabIndex = 109
        '
        'Gelirİşaret
        '
        Me.Gelirİşaret.AutoSize = True
        Me.Gelirİşaret.Location = New System.Drawing.Point(220, 125)
        Me.Gelirİşaret.Name = "Gelirİşaret"
        Me.Gelirİşaret.Size = New System.Drawing.Size(115, 17)
        Me.Gelirİşaret.TabIndex = 61
        Me.Gelirİşaret.Text = "Gelir olarak işaretle"
        Me.Gelirİşaret.UseVisualStyleBackColor = True
        '
        'Giderİşaret
        '
        Me.Giderİşaret.AutoSize = True
        Me.Giderİşaret.Location = New System.Drawing.Point(95, 125)
        Me.Giderİşaret.Name = "Giderİşaret"
        Me.Giderİşaret.Size = New System.Drawing.Size(119, 17)
        Me.Giderİşaret.TabIndex = 60
        Me.Giderİşaret.Text = "Gider olarak işaretle"
        Me.Giderİşaret.UseVisualStyleBackColor = True
        '
        'ResimEkle
        '
        Me.ResimEkle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ResimEkle.Location = New System.Drawing.Point(392, 133)
        Me.ResimEkle.Name = "ResimEkle"
        Me.ResimEkle.Size = New System.Drawing.Size(183, 23)
        Me.ResimEkle.TabIndex = 59
        Me.ResimEkle.Text = "Resim Ekle"
        Me.ResimEkle.UseVisualStyleBackColor = True
        '
        'GrupAdı
        '
        Me.GrupAdı.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GrupAdı.Location = New System.Drawing.Point(95, 96)
        Me.GrupAdı.MaxLength = 50
        Me.GrupAdı.Name = "GrupAdı"
        Me.GrupAdı.Size = New System.Drawing.Size(160, 23)
        Me.GrupAdı.TabIndex = 58
        '
        'Resim
        '
        Me.Resim.BackColor = System.Drawing.SystemColors.Menu
        Me.Resim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Resim.ErrorImage = CType(resources.GetObject("Resim.ErrorImage"), System.Drawing.Image)
        Me.Resim.Location = New System.Drawing.Point(392, 3)
        Me.Resim.Name = "Resim"
        Me.Resim.Size = New System.Drawing.Size(183, 124)
        Me.Resim.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Resim.TabIndex = 25
        Me.Resim.TabStop = False
        '
        'kodup
        '
        Me.kodup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.kodup.Location = New System.Drawing.Point(261, 8)
        Me.kodup.Name = "kodup"
        Me.kodup.Size = New System.Drawing.Size(44, 23)
        Me.kodup.TabIndex = 2
        Me.kodup.Text = "+"
        Me.kodup.UseVisualStyleBackColor = True
        '
        'GrupKodu
        '
        Me.GrupKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GrupKodu.FormattingEnabled = True
        Me.GrupKodu.Items.AddRange(New Object() {"-", "150-Hammadde (Alış)", "151-Yarı Mamül (Alış)", "152-Mamül (Alış)", "153-Ticari Mal (Alış) ", "600-Mamül (Satış) ", "601-Ticari Mal (Satış) ", "602-Hizmet (Satış) ", "730-Genel Üretim Gider (Alış)", "740-Hizmet Üretim Gider (Alış)", "770-Genel Yönetim Gider (Alış)"})
        Me.GrupKodu.Location = New System.Drawing.Point(95, 66)
        Me.GrupKodu.Name = "GrupKodu"
        Me.GrupKodu.Size = New System.Drawing.Size(291, 24)
        Me.GrupKodu.TabIndex = 4
        Me.GrupKodu.Text = "-"
        '
        'barkodboyut
        '
        Me.barkodboyut.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.barkodboyut.Location = New System.Drawing.Point(9, 96)
        Me.barkodboyut.MaxLength = 13
        Me.barkodboyut.Name = "barkodboyut"
        Me.barkodboyut.Size = New System.Drawing.Size(36, 23)
        Me.barkodboyut.TabIndex = 61
        Me.barkodboyut.Text = "50"
        Me.barkodboyut.Visible = False
        '
        'barkodgoster
        '
        Me.barkodgoster.Location = New System.Drawing.Point(47, 124)
        Me.barkodgoster.Name = "barkodgoster"
        Me.barkodgoster.Size = New System.Drawing.Size(206, 38)
        Me.barkodgoster.TabIndex = 62
        Me.barkodgoster.TabStop = False
        '
        'barkodetiket
        '
        Me.barkodetiket.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.barkodetiket.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.barkodetiket.Location = New System.Drawing.Point(67, 167)
        Me.barkodetiket.Name = "barkodetiket"
        Me.barkodetiket.Size = New System.Drawing.Size(173, 35)
        Me.barkodetiket.TabIndex = 14
        Me.barkodetiket.Text = "Barkod Etiketi Yazdır"
        Me.barkodetiket.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.barkodboyut)
        Me.Panel2.Controls.Add(Me.barkodgoster)
        Me.Panel2.Controls.Add(Me.Birim)
        Me.Panel2.Controls.Add(Me.KDVOranı)
        Me.Panel2.Controls.Add(Me.Barkodu)
        Me.Panel2.Controls.Add(BARKODULabel)
        Me.Panel2.Controls.Add(Me.barkodetiket)
        Me.Panel2.Controls.Add(KDV_TİPİLabel)
        Me.Panel2.Controls.Add(Me.KDVTipi)
        Me.Panel2.Controls.Add(KDV_Oranı)
        Me.Panel2.Controls.Add(BirimLabel)
        Me.Panel2.Location = New System.Drawing.Point(9, 241)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(315, 207)
        Me.Panel2.TabIndex = 109
        '
        'F1
        '
        Me.F1.AutoSize = True
        Me.F1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.F1.Location = New System.Drawing.Point(43, 9)
        Me.F1.Name = "F1"
        Me.F1.Size = New System.Drawing.Size(76, 17)
        Me.F1.TabIndex = 16
        Me.F1.Text = "Fiyat Liste:"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Fiyat1)
        Me.Panel3.Controls.Add(Me.F1)
        Me.Panel3.Controls.Add(Me.F4)
        Me.Panel3.Controls.Add(Me.Fiyat2)
        Me.Panel3.Controls.Add(Me.Fiyat4)
        Me.Panel3.Controls.Add(Me.F2)
        Me.Panel3.Controls.Add(Me.F3)
        Me.Panel3.Controls.Add(Me.Fiyat3)
        Me.Panel3.Location = New System.Drawing.Point(332, 241)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(257, 128)
        Me.Panel3.TabIndex = 109
        '
        'İşlem
        '
        Me.İşlem.Location = New System.Drawing.Point(568, 2)
        Me.İşlem.MaxLength = 16
        Me.İşlem.Name = "İşlem"
        Me.İşlem.Size = New System.Drawing.Size(21, 20)
        Me.İşlem.TabIndex = 26
        Me.İşlem.Text = "S"
        Me.İşlem.Visible = False
        '
        'KolayMiktarEkle
        '
        Me.KolayMiktarEkle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KolayMiktarEkle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KolayMiktarEkle.Location = New System.Drawing.Point(52, 33)
        Me.KolayMiktarEkle.Name = "KolayMiktarEkle"
        Me.KolayMiktarEkle.Size = New System.Drawing.Size(173, 35)
        Me.KolayMiktarEkle.TabIndex = 63
        Me.KolayMiktarEkle.Text = "Kolay Miktar Ekle"
        Me.KolayMiktarEkle.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.KolayMiktarEkle)
        Me.Panel5.Controls.Add(Me.MiktarEkle)
        Me.Panel5.Location = New System.Drawing.Point(332, 375)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(257, 73)
        Me.Panel5.TabIndex = 110
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(42, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 17)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Miktar Ekle"
        '
        'MiktarEkle
        '
        Me.MiktarEkle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.MiktarEkle.Location = New System.Drawing.Point(125, 4)
        Me.MiktarEkle.MaxLength = 15
        Me.MiktarEkle.Name = "MiktarEkle"
        Me.MiktarEkle.Size = New System.Drawing.Size(100, 23)
        Me.MiktarEkle.TabIndex = 23
        Me.MiktarEkle.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'StokEkle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(597, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.İşlem)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "StokEkle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stok Kart"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Resim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barkodgoster, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StokKodu As System.Windows.Forms.TextBox
    Friend WithEvents Stokİsmi As System.Windows.Forms.TextBox
    Friend WithEvents Fiyat1 As System.Windows.Forms.TextBox
    Friend WithEvents Fiyat2 As System.Windows.Forms.TextBox
    Friend WithEvents Fiyat3 As System.Windows.Forms.TextBox
    Friend WithEvents Fiyat4 As System.Windows.Forms.TextBox
    Friend WithEvents Barkodu As System.Windows.Forms.TextBox
    Friend WithEvents KDVOranı As System.Windows.Forms.ComboBox
    Friend WithEvents KDVTipi As System.Windows.Forms.ComboBox
    Friend WithEvents Birim As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents KAYDET As System.Windows.Forms.ToolStripButton
    Friend WithEvents DEĞİŞTİR As System.Windows.Forms.ToolStripButton
    Friend WithEvents SİL As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KAPAT As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents İşlem As System.Windows.Forms.TextBox
    Friend WithEvents GrupKodu As System.Windows.Forms.ComboBox
    Friend WithEvents kodup As System.Windows.Forms.Button
    Friend WithEvents Resim As System.Windows.Forms.PictureBox
    Friend WithEvents F1 As System.Windows.Forms.Label
    Friend WithEvents F2 As System.Windows.Forms.Label
    Friend WithEvents F3 As System.Windows.Forms.Label
    Friend WithEvents F4 As System.Windows.Forms.Label
    Friend WithEvents barkodetiket As System.Windows.Forms.Button
    Friend WithEvents barkodboyut As System.Windows.Forms.TextBox
    Friend WithEvents barkodgoster As System.Windows.Forms.PictureBox

    Friend WithEvents GrupAdı As System.Windows.Forms.TextBox
    Friend WithEvents ResimEkle As System.Windows.Forms.Button
    Friend WithEvents Giderİşaret As System.Windows.Forms.CheckBox
    Friend WithEvents Gelirİşaret As System.Windows.Forms.CheckBox
    Friend WithEvents KolayMiktarEkle As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MiktarEkle As System.Windows.Forms.TextBox
    Private WithEvents pdPrint As System.Drawing.Printing.PrintDocument
    Dim PrintDocType As String = "Barcode"
    Dim StrPrinterName As String = "Microsoft XPS Document Writer" 'write here your installed printer name
End Class
