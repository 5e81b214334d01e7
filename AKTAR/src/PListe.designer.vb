Partial Class PListe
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
        Me.components = New System.ComponentModel.Container()
        Dim label14 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PListe))
        Me.Seçilen2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.HAREKETLER = New System.Windows.Forms.Button()
        Me.Seçilen1 = New System.Windows.Forms.TextBox()
        Me.NORTENIX_CARITableAdapter = New AKTAR.DATADataSetTableAdapters.NORTENIX_CARITableAdapter()
        Me.KayıtSayısı = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dgcarilist = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ÇalıştığıBölüm = New System.Windows.Forms.ComboBox()
        Me.OZELKODFATURABindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DATADataSet = New AKTAR.DATADataSet()
        Me.CariKodu = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Cariİsmi = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NORTENIX_STOKBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NORTENIX_STOKTableAdapter = New AKTAR.DATADataSetTableAdapters.NORTENIX_STOKTableAdapter()
        Me.EKLE = New System.Windows.Forms.Button()
        Me.KAPAT = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ROZET = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DönemSeç = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.BölümSec = New System.Windows.Forms.ComboBox()
        Me.BakiyeTipi = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SIRALAMA = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BOYUT = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.AYLIK = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CariKodu1 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Seçilen3 = New System.Windows.Forms.TextBox()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Mesaj1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ÜcretGün = New System.Windows.Forms.TextBox()
        Me.ÜcretAylık = New System.Windows.Forms.TextBox()
        Me.saat = New System.Windows.Forms.TextBox()
        Me.Bölüm = New System.Windows.Forms.TextBox()
        Me.HAREKETLERTUMU = New System.Windows.Forms.Button()
        Me.OZELKOD_FATURATableAdapter = New AKTAR.DATADataSetTableAdapters.OZELKOD_FATURATableAdapter()
        label14 = New System.Windows.Forms.Label()
        CType(Me.dgcarilist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.OZELKODFATURABindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DATADataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.NORTENIX_STOKBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'label14
        '
        label14.AutoSize = True
        label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        label14.Location = New System.Drawing.Point(597, 7)
        label14.Name = "Label14"
        label14.Size = New System.Drawing.Size(103, 17)
        label14.TabIndex = 104
        label14.Text = "Çalıştığı Bölüm:"
        '
        'Seçilen2
        '
        Me.Seçilen2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Seçilen2.Location = New System.Drawing.Point(84, 664)
        Me.Seçilen2.Name = "Seçilen2"
        Me.Seçilen2.ReadOnly = True
        Me.Seçilen2.Size = New System.Drawing.Size(75, 20)
        Me.Seçilen2.TabIndex = 174
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 25)
        Me.Label4.TabIndex = 94
        Me.Label4.Text = "Bul :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 647)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 13)
        Me.Label6.TabIndex = 172
        Me.Label6.Text = "Seçilen :"
        '
        'HAREKETLER
        '
        Me.HAREKETLER.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HAREKETLER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HAREKETLER.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HAREKETLER.Location = New System.Drawing.Point(246, 618)
        Me.HAREKETLER.Name = "HAREKETLER"
        Me.HAREKETLER.Size = New System.Drawing.Size(140, 52)
        Me.HAREKETLER.TabIndex = 170
        Me.HAREKETLER.Text = "KİŞİSEL HAREKETLER"
        Me.HAREKETLER.UseVisualStyleBackColor = False
        '
        'Seçilen1
        '
        Me.Seçilen1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Seçilen1.Location = New System.Drawing.Point(84, 641)
        Me.Seçilen1.Name = "Seçilen1"
        Me.Seçilen1.ReadOnly = True
        Me.Seçilen1.Size = New System.Drawing.Size(75, 20)
        Me.Seçilen1.TabIndex = 171
        '
        'NORTENIX_CARITableAdapter
        '
        Me.NORTENIX_CARITableAdapter.ClearBeforeFill = True
        '
        'KayıtSayısı
        '
        Me.KayıtSayısı.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KayıtSayısı.Location = New System.Drawing.Point(84, 618)
        Me.KayıtSayısı.Name = "KayıtSayısı"
        Me.KayıtSayısı.ReadOnly = True
        Me.KayıtSayısı.Size = New System.Drawing.Size(75, 20)
        Me.KayıtSayısı.TabIndex = 169
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 621)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 168
        Me.Label5.Text = "Kayıt Sayısı :"
        '
        'dgcarilist
        '
        Me.dgcarilist.AllowUserToAddRows = False
        Me.dgcarilist.AllowUserToDeleteRows = False
        Me.dgcarilist.AllowUserToResizeRows = False
        Me.dgcarilist.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgcarilist.Location = New System.Drawing.Point(12, 114)
        Me.dgcarilist.Name = "dgcarilist"
        Me.dgcarilist.ReadOnly = True
        Me.dgcarilist.RowHeadersWidth = 10
        Me.dgcarilist.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgcarilist.Size = New System.Drawing.Size(992, 498)
        Me.dgcarilist.TabIndex = 167
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Location = New System.Drawing.Point(12, 74)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(75, 34)
        Me.Panel3.TabIndex = 166
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.ÇalıştığıBölüm)
        Me.Panel2.Controls.Add(label14)
        Me.Panel2.Controls.Add(Me.CariKodu)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Cariİsmi)
        Me.Panel2.Location = New System.Drawing.Point(12, 74)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(992, 34)
        Me.Panel2.TabIndex = 165
        '
        'ÇalıştığıBölüm
        '
        Me.ÇalıştığıBölüm.DataSource = Me.OZELKODFATURABindingSource
        Me.ÇalıştığıBölüm.DisplayMember = "ADI"
        Me.ÇalıştığıBölüm.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ÇalıştığıBölüm.FormattingEnabled = True
        Me.ÇalıştığıBölüm.Location = New System.Drawing.Point(706, 4)
        Me.ÇalıştığıBölüm.Name = "ÇalıştığıBölüm"
        Me.ÇalıştığıBölüm.Size = New System.Drawing.Size(259, 24)
        Me.ÇalıştığıBölüm.TabIndex = 103
        Me.ÇalıştığıBölüm.ValueMember = "ADI"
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
        'CariKodu
        '
        Me.CariKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CariKodu.Location = New System.Drawing.Point(170, 4)
        Me.CariKodu.Name = "CariKodu"
        Me.CariKodu.Size = New System.Drawing.Size(96, 23)
        Me.CariKodu.TabIndex = 99
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(80, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 17)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "Per. Kodu:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(288, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 17)
        Me.Label3.TabIndex = 102
        Me.Label3.Text = "Per. İsmi:"
        '
        'Cariİsmi
        '
        Me.Cariİsmi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Cariİsmi.Location = New System.Drawing.Point(369, 4)
        Me.Cariİsmi.Name = "Cariİsmi"
        Me.Cariİsmi.Size = New System.Drawing.Size(196, 23)
        Me.Cariİsmi.TabIndex = 101
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 40)
        Me.Panel1.TabIndex = 164
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(263, 31)
        Me.Label1.TabIndex = 93
        Me.Label1.Text = "Personel Kart Listesi"
        '
        'NORTENIX_STOKBindingSource
        '
        Me.NORTENIX_STOKBindingSource.DataMember = "NORTENIX_STOK"
        Me.NORTENIX_STOKBindingSource.DataSource = Me.DATADataSet
        '
        'NORTENIX_STOKTableAdapter
        '
        Me.NORTENIX_STOKTableAdapter.ClearBeforeFill = True
        '
        'EKLE
        '
        Me.EKLE.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.EKLE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EKLE.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.EKLE.Location = New System.Drawing.Point(750, 618)
        Me.EKLE.Name = "EKLE"
        Me.EKLE.Size = New System.Drawing.Size(124, 52)
        Me.EKLE.TabIndex = 162
        Me.EKLE.Text = "EKLE"
        Me.EKLE.UseVisualStyleBackColor = False
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KAPAT.Location = New System.Drawing.Point(880, 618)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 52)
        Me.KAPAT.TabIndex = 161
        Me.KAPAT.Text = "KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip1.TabIndex = 160
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ROZET
        '
        Me.ROZET.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ROZET.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ROZET.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ROZET.Location = New System.Drawing.Point(579, 618)
        Me.ROZET.Name = "ROZET"
        Me.ROZET.Size = New System.Drawing.Size(124, 52)
        Me.ROZET.TabIndex = 175
        Me.ROZET.Text = "RAPOR ÖZET"
        Me.ROZET.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Button1)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.DönemSeç)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.BölümSec)
        Me.Panel4.Controls.Add(Me.BakiyeTipi)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.SIRALAMA)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.BOYUT)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.AYLIK)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.CariKodu1)
        Me.Panel4.Controls.Add(Me.Button3)
        Me.Panel4.Controls.Add(Me.Button2)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Location = New System.Drawing.Point(437, 272)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(378, 340)
        Me.Panel4.TabIndex = 176
        Me.Panel4.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(170, 289)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(92, 23)
        Me.Button1.TabIndex = 178
        Me.Button1.Text = "Excel"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.Location = New System.Drawing.Point(93, 104)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 17)
        Me.Label15.TabIndex = 177
        Me.Label15.Text = "Dönem"
        '
        'DönemSeç
        '
        Me.DönemSeç.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.DönemSeç.FormattingEnabled = True
        Me.DönemSeç.Items.AddRange(New Object() {"DİĞER", "01-2017", "02-2017", "03-2017", "04-2017", "05-2017", "06-2017", "07-2017", "08-2017", "09-2017", "10-2017", "11-2017", "12-2017", "---", "01-2018", "02-2018", "03-2018", "04-2018", "05-2018", "06-2018", "07-2018", "08-2018", "09-2018", "10-2018", "11-2018", "12-2018", "---", "01-2019", "02-2019", "03-2019", "04-2019", "05-2019", "06-2019", "07-2019", "08-2019", "09-2019", "10-2019", "11-2019", "12-2019", "---", "01-2020", "02-2020", "03-2020", "04-2020", "05-2020", "06-2020", "07-2020", "08-2020", "09-2020", "10-2020", "11-2020", "12-2020"})
        Me.DönemSeç.Location = New System.Drawing.Point(157, 101)
        Me.DönemSeç.Name = "DönemSeç"
        Me.DönemSeç.Size = New System.Drawing.Size(170, 24)
        Me.DönemSeç.TabIndex = 176
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.Location = New System.Drawing.Point(37, 242)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(114, 17)
        Me.Label13.TabIndex = 175
        Me.Label13.Text = "Çalıştığı Bölüm"
        '
        'BölümSec
        '
        Me.BölümSec.DataSource = Me.OZELKODFATURABindingSource
        Me.BölümSec.DisplayMember = "ADI"
        Me.BölümSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BölümSec.FormattingEnabled = True
        Me.BölümSec.Location = New System.Drawing.Point(157, 239)
        Me.BölümSec.Name = "BölümSec"
        Me.BölümSec.Size = New System.Drawing.Size(170, 24)
        Me.BölümSec.TabIndex = 174
        Me.BölümSec.ValueMember = "ADI"
        '
        'BakiyeTipi
        '
        Me.BakiyeTipi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BakiyeTipi.FormattingEnabled = True
        Me.BakiyeTipi.Items.AddRange(New Object() {"Tümü", "Borçlular", "Alacaklılar", "Tümü Tüm Cariler"})
        Me.BakiyeTipi.Location = New System.Drawing.Point(157, 209)
        Me.BakiyeTipi.Name = "BakiyeTipi"
        Me.BakiyeTipi.Size = New System.Drawing.Size(170, 24)
        Me.BakiyeTipi.TabIndex = 172
        Me.BakiyeTipi.Text = "Tümü"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.Location = New System.Drawing.Point(68, 212)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 17)
        Me.Label12.TabIndex = 173
        Me.Label12.Text = "BakiyeTipi"
        '
        'SIRALAMA
        '
        Me.SIRALAMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SIRALAMA.FormattingEnabled = True
        Me.SIRALAMA.Items.AddRange(New Object() {"---"})
        Me.SIRALAMA.Location = New System.Drawing.Point(157, 179)
        Me.SIRALAMA.Name = "SIRALAMA"
        Me.SIRALAMA.Size = New System.Drawing.Size(170, 24)
        Me.SIRALAMA.TabIndex = 171
        Me.SIRALAMA.Text = "---"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(80, 182)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 17)
        Me.Label11.TabIndex = 170
        Me.Label11.Text = "Sıralama"
        '
        'BOYUT
        '
        Me.BOYUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BOYUT.FormattingEnabled = True
        Me.BOYUT.Items.AddRange(New Object() {"NORMAL", "NORMAL-ÇİZGİLİ", "KÜÇÜK"})
        Me.BOYUT.Location = New System.Drawing.Point(157, 149)
        Me.BOYUT.Name = "BOYUT"
        Me.BOYUT.Size = New System.Drawing.Size(170, 24)
        Me.BOYUT.TabIndex = 169
        Me.BOYUT.Text = "NORMAL"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(102, 152)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 17)
        Me.Label10.TabIndex = 168
        Me.Label10.Text = "Boyut"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(109, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 17)
        Me.Label9.TabIndex = 167
        Me.Label9.Text = "Aylık"
        '
        'AYLIK
        '
        Me.AYLIK.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.AYLIK.FormattingEnabled = True
        Me.AYLIK.Items.AddRange(New Object() {"OCAK", "ŞUBAT", "MART", "NİSAN", "MAYIS", "HAZİRAN", "TEMMUZ", "AĞUSTOS", "EYLÜL", "EKİM", "KASIM", "ARALIK"})
        Me.AYLIK.Location = New System.Drawing.Point(157, 71)
        Me.AYLIK.Name = "AYLIK"
        Me.AYLIK.Size = New System.Drawing.Size(170, 24)
        Me.AYLIK.TabIndex = 166
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(37, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 17)
        Me.Label7.TabIndex = 164
        Me.Label7.Text = "Personel Kodu"
        '
        'CariKodu1
        '
        Me.CariKodu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CariKodu1.Location = New System.Drawing.Point(157, 42)
        Me.CariKodu1.Name = "CariKodu1"
        Me.CariKodu1.Size = New System.Drawing.Size(170, 23)
        Me.CariKodu1.TabIndex = 163
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(268, 289)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(59, 23)
        Me.Button3.TabIndex = 162
        Me.Button3.Text = "İptal"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(30, 289)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(134, 23)
        Me.Button2.TabIndex = 161
        Me.Button2.Text = "Rapor"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(37, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(121, 17)
        Me.Label8.TabIndex = 159
        Me.Label8.Text = "Rapor Filitre >>"
        '
        'Seçilen3
        '
        Me.Seçilen3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Seçilen3.Location = New System.Drawing.Point(165, 664)
        Me.Seçilen3.Name = "Seçilen3"
        Me.Seçilen3.ReadOnly = True
        Me.Seçilen3.Size = New System.Drawing.Size(75, 20)
        Me.Seçilen3.TabIndex = 177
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
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mesaj1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 710)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.StatusStrip1.TabIndex = 178
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Mesaj1
        '
        Me.Mesaj1.Name = "Mesaj1"
        Me.Mesaj1.Size = New System.Drawing.Size(67, 19)
        Me.Mesaj1.Text = "Mesaj1"
        '
        'ÜcretGün
        '
        Me.ÜcretGün.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ÜcretGün.Location = New System.Drawing.Point(165, 687)
        Me.ÜcretGün.Name = "ÜcretGün"
        Me.ÜcretGün.ReadOnly = True
        Me.ÜcretGün.Size = New System.Drawing.Size(75, 20)
        Me.ÜcretGün.TabIndex = 180
        '
        'ÜcretAylık
        '
        Me.ÜcretAylık.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ÜcretAylık.Location = New System.Drawing.Point(84, 687)
        Me.ÜcretAylık.Name = "ÜcretAylık"
        Me.ÜcretAylık.ReadOnly = True
        Me.ÜcretAylık.Size = New System.Drawing.Size(75, 20)
        Me.ÜcretAylık.TabIndex = 179
        '
        'saat
        '
        Me.saat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.saat.Location = New System.Drawing.Point(49, 687)
        Me.saat.Name = "saat"
        Me.saat.ReadOnly = True
        Me.saat.Size = New System.Drawing.Size(29, 20)
        Me.saat.TabIndex = 181
        '
        'Bölüm
        '
        Me.Bölüm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Bölüm.Location = New System.Drawing.Point(246, 687)
        Me.Bölüm.Name = "Bölüm"
        Me.Bölüm.ReadOnly = True
        Me.Bölüm.Size = New System.Drawing.Size(108, 20)
        Me.Bölüm.TabIndex = 182
        '
        'HAREKETLERTUMU
        '
        Me.HAREKETLERTUMU.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HAREKETLERTUMU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HAREKETLERTUMU.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HAREKETLERTUMU.Location = New System.Drawing.Point(392, 618)
        Me.HAREKETLERTUMU.Name = "HAREKETLERTUMU"
        Me.HAREKETLERTUMU.Size = New System.Drawing.Size(140, 52)
        Me.HAREKETLERTUMU.TabIndex = 183
        Me.HAREKETLERTUMU.Text = "TÜM HAREKETLER"
        Me.HAREKETLERTUMU.UseVisualStyleBackColor = False
        '
        'OZELKOD_FATURATableAdapter
        '
        Me.OZELKOD_FATURATableAdapter.ClearBeforeFill = True
        '
        'PListe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.ControlBox = False
        Me.Controls.Add(Me.HAREKETLERTUMU)
        Me.Controls.Add(Me.Bölüm)
        Me.Controls.Add(Me.saat)
        Me.Controls.Add(Me.ÜcretGün)
        Me.Controls.Add(Me.ÜcretAylık)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Seçilen3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.ROZET)
        Me.Controls.Add(Me.Seçilen2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.HAREKETLER)
        Me.Controls.Add(Me.Seçilen1)
        Me.Controls.Add(Me.KayıtSayısı)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dgcarilist)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.EKLE)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "PListe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "MibeLio.net  "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dgcarilist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.OZELKODFATURABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DATADataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.NORTENIX_STOKBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Seçilen2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents HAREKETLER As System.Windows.Forms.Button
    Friend WithEvents Seçilen1 As System.Windows.Forms.TextBox
    Friend WithEvents NORTENIX_CARITableAdapter As AKTAR.DATADataSetTableAdapters.NORTENIX_CARITableAdapter
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents OZELKODFATURABindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DATADataSet As AKTAR.DATADataSet
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NORTENIX_STOKBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NORTENIX_STOKTableAdapter As AKTAR.DATADataSetTableAdapters.NORTENIX_STOKTableAdapter
    Friend WithEvents EKLE As System.Windows.Forms.Button
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ROZET As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BakiyeTipi As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents SIRALAMA As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BOYUT As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents AYLIK As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CariKodu1 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Seçilen3 As System.Windows.Forms.TextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Mesaj1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents saat As System.Windows.Forms.TextBox
    Friend WithEvents Bölüm As System.Windows.Forms.TextBox
    Friend WithEvents HAREKETLERTUMU As System.Windows.Forms.Button
    Friend WithEvents OZELKOD_FATURATableAdapter As AKTAR.DATADataSetTableAdapters.OZELKOD_FATURATableAdapter

End Class
