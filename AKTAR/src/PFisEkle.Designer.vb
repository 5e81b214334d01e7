<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PFisEkle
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
        Me.components = New System.ComponentModel.Container
        Dim Label6 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim StokKoduLabel As System.Windows.Forms.Label
        Dim StokİsmiLabel As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label24 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label20 As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim Label26 As System.Windows.Forms.Label
        Dim Label27 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label28 As System.Windows.Forms.Label
        Dim Label29 As System.Windows.Forms.Label
        Dim Label30 As System.Windows.Forms.Label
        Dim Label32 As System.Windows.Forms.Label
        Dim Label33 As System.Windows.Forms.Label
        Dim Label34 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PFisEkle))
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.KAPAT = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.DönemGüncelle = New System.Windows.Forms.Button
        Me.Dönem = New System.Windows.Forms.ComboBox
        Me.ISLEM = New System.Windows.Forms.TextBox
        Me.Soyadı = New System.Windows.Forms.TextBox
        Me.FişNo = New System.Windows.Forms.TextBox
        Me.Açıklama = New System.Windows.Forms.TextBox
        Me.Tarih = New System.Windows.Forms.TextBox
        Me.PersonelKodu = New System.Windows.Forms.TextBox
        Me.Adı = New System.Windows.Forms.TextBox
        Me.EKLE = New System.Windows.Forms.Button
        Me.Alacak = New System.Windows.Forms.TextBox
        Me.Borç = New System.Windows.Forms.TextBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ÇalıştığıBölüm1 = New System.Windows.Forms.TextBox
        Me.tmücreti = New System.Windows.Forms.TextBox
        Me.tyücreti = New System.Windows.Forms.TextBox
        Me.msaat = New System.Windows.Forms.TextBox
        Me.ygün = New System.Windows.Forms.TextBox
        Me.Saat = New System.Windows.Forms.TextBox
        Me.msaatücreti = New System.Windows.Forms.TextBox
        Me.ygünücreti = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.besavans = New System.Windows.Forms.TextBox
        Me.BankaKodu = New System.Windows.Forms.TextBox
        Me.BankaTekrar = New System.Windows.Forms.CheckBox
        Me.BankaFisNo = New System.Windows.Forms.TextBox
        Me.nakitavans2 = New System.Windows.Forms.TextBox
        Me.kalan = New System.Windows.Forms.TextBox
        Me.bankaavans = New System.Windows.Forms.TextBox
        Me.nakitavans = New System.Windows.Forms.TextBox
        Me.toplamücret = New System.Windows.Forms.TextBox
        Me.Banka = New System.Windows.Forms.ComboBox
        Me.BANKABindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DATADataSet = New AKTAR.DATADataSet
        Me.SIL = New System.Windows.Forms.Button
        Me.BANKATableAdapter = New AKTAR.DATADataSetTableAdapters.BANKATableAdapter
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.eklenti1 = New System.Windows.Forms.TextBox
        Me.kesinti1 = New System.Windows.Forms.TextBox
        Label6 = New System.Windows.Forms.Label
        Label5 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        StokKoduLabel = New System.Windows.Forms.Label
        StokİsmiLabel = New System.Windows.Forms.Label
        Label22 = New System.Windows.Forms.Label
        Label25 = New System.Windows.Forms.Label
        Label24 = New System.Windows.Forms.Label
        Label19 = New System.Windows.Forms.Label
        Label20 = New System.Windows.Forms.Label
        Label21 = New System.Windows.Forms.Label
        Label23 = New System.Windows.Forms.Label
        Label17 = New System.Windows.Forms.Label
        Label16 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        Label9 = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        Label10 = New System.Windows.Forms.Label
        Label11 = New System.Windows.Forms.Label
        Label12 = New System.Windows.Forms.Label
        Label13 = New System.Windows.Forms.Label
        Label14 = New System.Windows.Forms.Label
        Label15 = New System.Windows.Forms.Label
        Label18 = New System.Windows.Forms.Label
        Label26 = New System.Windows.Forms.Label
        Label27 = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        Label28 = New System.Windows.Forms.Label
        Label29 = New System.Windows.Forms.Label
        Label30 = New System.Windows.Forms.Label
        Label32 = New System.Windows.Forms.Label
        Label33 = New System.Windows.Forms.Label
        Label34 = New System.Windows.Forms.Label
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.BANKABindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DATADataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label6.Location = New System.Drawing.Point(10, 11)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(52, 17)
        Label6.TabIndex = 50
        Label6.Text = "Fiş No:"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label5.Location = New System.Drawing.Point(387, 41)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(54, 17)
        Label5.TabIndex = 46
        Label5.Text = "Alacak:"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label2.Location = New System.Drawing.Point(10, 127)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(68, 17)
        Label2.TabIndex = 40
        Label2.Text = "Açıklama:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label1.Location = New System.Drawing.Point(10, 98)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(45, 17)
        Label1.TabIndex = 38
        Label1.Text = "Tarih:"
        '
        'StokKoduLabel
        '
        StokKoduLabel.AutoSize = True
        StokKoduLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        StokKoduLabel.Location = New System.Drawing.Point(10, 40)
        StokKoduLabel.Name = "StokKoduLabel"
        StokKoduLabel.Size = New System.Drawing.Size(75, 17)
        StokKoduLabel.TabIndex = 27
        StokKoduLabel.Text = "Per. Kodu:"
        '
        'StokİsmiLabel
        '
        StokİsmiLabel.AutoSize = True
        StokİsmiLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        StokİsmiLabel.Location = New System.Drawing.Point(12, 69)
        StokİsmiLabel.Name = "StokİsmiLabel"
        StokİsmiLabel.Size = New System.Drawing.Size(32, 17)
        StokİsmiLabel.TabIndex = 36
        StokİsmiLabel.Text = "Adı:"
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.Location = New System.Drawing.Point(22, 93)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(27, 13)
        Label22.TabIndex = 158
        Label22.Text = "İlçe:"
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.Location = New System.Drawing.Point(22, 41)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(33, 13)
        Label25.TabIndex = 168
        Label25.Text = "Web:"
        '
        'Label24
        '
        Label24.AutoSize = True
        Label24.Location = New System.Drawing.Point(211, 96)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(15, 13)
        Label24.TabIndex = 159
        Label24.Text = "İl:"
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.Location = New System.Drawing.Point(211, 148)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(27, 13)
        Label19.TabIndex = 161
        Label19.Text = "Fax:"
        '
        'Label20
        '
        Label20.AutoSize = True
        Label20.Location = New System.Drawing.Point(211, 122)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(34, 13)
        Label20.TabIndex = 163
        Label20.Text = "V.No:"
        '
        'Label21
        '
        Label21.AutoSize = True
        Label21.Location = New System.Drawing.Point(22, 145)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(46, 13)
        Label21.TabIndex = 160
        Label21.Text = "Telefon:"
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.Location = New System.Drawing.Point(22, 119)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(52, 13)
        Label23.TabIndex = 162
        Label23.Text = "V.Dairesi:"
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Location = New System.Drawing.Point(22, 171)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(57, 13)
        Label17.TabIndex = 164
        Label17.Text = "Uyg. Fiyat:"
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Location = New System.Drawing.Point(22, 41)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(43, 13)
        Label16.TabIndex = 157
        Label16.Text = "Adres2:"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label7.Location = New System.Drawing.Point(10, 41)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(137, 17)
        Label7.TabIndex = 52
        Label7.Text = "Yevmiye Gün Ücreti:"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label9.Location = New System.Drawing.Point(40, 11)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(107, 17)
        Label9.TabIndex = 54
        Label9.Text = "Çalıştığı Bölüm :"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label8.Location = New System.Drawing.Point(318, 38)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(123, 17)
        Label8.TabIndex = 56
        Label8.Text = "Mesai Saat Ücreti:"
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label10.Location = New System.Drawing.Point(295, 11)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(146, 17)
        Label10.TabIndex = 58
        Label10.Text = "Günlük Çalışma Saati:"
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label11.Location = New System.Drawing.Point(51, 70)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(96, 17)
        Label11.TabIndex = 60
        Label11.Text = "Yevmiye Gün:"
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label12.Location = New System.Drawing.Point(355, 67)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(86, 17)
        Label12.TabIndex = 62
        Label12.Text = "Mesai Saat :"
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label13.Location = New System.Drawing.Point(12, 99)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(135, 17)
        Label13.TabIndex = 64
        Label13.Text = "Top.Yevmiye Ücreti:"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label14.Location = New System.Drawing.Point(318, 96)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(123, 17)
        Label14.TabIndex = 66
        Label14.Text = "Top.Mesai Ücreti :"
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label15.Location = New System.Drawing.Point(50, 12)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(97, 17)
        Label15.TabIndex = 66
        Label15.Text = "Toplam Ücret:"
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label18.Location = New System.Drawing.Point(52, 41)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(95, 17)
        Label18.TabIndex = 68
        Label18.Text = "Nakit Avans1:"
        '
        'Label26
        '
        Label26.AutoSize = True
        Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label26.Location = New System.Drawing.Point(52, 99)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(95, 17)
        Label26.TabIndex = 70
        Label26.Text = "Banka Avans:"
        '
        'Label27
        '
        Label27.AutoSize = True
        Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label27.Location = New System.Drawing.Point(90, 157)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(57, 17)
        Label27.TabIndex = 72
        Label27.Text = "KALAN:"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label4.Location = New System.Drawing.Point(400, 12)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(41, 17)
        Label4.TabIndex = 44
        Label4.Text = "Borç:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label3.Location = New System.Drawing.Point(397, 10)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(44, 17)
        Label3.TabIndex = 53
        Label3.Text = "İşlem:"
        '
        'Label28
        '
        Label28.AutoSize = True
        Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label28.Location = New System.Drawing.Point(58, 11)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(89, 17)
        Label28.TabIndex = 70
        Label28.Text = "(-) Kesintiler:"
        '
        'Label29
        '
        Label29.AutoSize = True
        Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label29.Location = New System.Drawing.Point(361, 11)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(80, 17)
        Label29.TabIndex = 72
        Label29.Text = "(+) Eklenti :"
        '
        'Label30
        '
        Label30.AutoSize = True
        Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label30.Location = New System.Drawing.Point(52, 70)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(95, 17)
        Label30.TabIndex = 74
        Label30.Text = "Nakit Avans2:"
        '
        'Label32
        '
        Label32.AutoSize = True
        Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label32.Location = New System.Drawing.Point(305, 158)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(92, 17)
        Label32.TabIndex = 76
        Label32.Text = "Banka FişNo:"
        Label32.Visible = False
        '
        'Label33
        '
        Label33.AutoSize = True
        Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label33.Location = New System.Drawing.Point(240, 98)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(57, 17)
        Label33.TabIndex = 54
        Label33.Text = "Dönem:"
        '
        'Label34
        '
        Label34.AutoSize = True
        Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label34.Location = New System.Drawing.Point(108, 128)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(39, 17)
        Label34.TabIndex = 80
        Label34.Text = "BES:"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Location = New System.Drawing.Point(9, 34)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(606, 40)
        Me.Panel4.TabIndex = 170
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label31.Location = New System.Drawing.Point(3, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(241, 31)
        Me.Label31.TabIndex = 93
        Me.Label31.Text = "Personel Fiş - Ekle"
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Location = New System.Drawing.Point(491, 645)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 40)
        Me.KAPAT.TabIndex = 7
        Me.KAPAT.Text = "KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.DönemGüncelle)
        Me.Panel1.Controls.Add(Me.Dönem)
        Me.Panel1.Controls.Add(Label33)
        Me.Panel1.Controls.Add(Label3)
        Me.Panel1.Controls.Add(Me.ISLEM)
        Me.Panel1.Controls.Add(Me.Soyadı)
        Me.Panel1.Controls.Add(Me.FişNo)
        Me.Panel1.Controls.Add(Label6)
        Me.Panel1.Controls.Add(Label2)
        Me.Panel1.Controls.Add(Me.Açıklama)
        Me.Panel1.Controls.Add(Me.Tarih)
        Me.Panel1.Controls.Add(Label1)
        Me.Panel1.Controls.Add(Me.PersonelKodu)
        Me.Panel1.Controls.Add(StokKoduLabel)
        Me.Panel1.Controls.Add(StokİsmiLabel)
        Me.Panel1.Controls.Add(Me.Adı)
        Me.Panel1.Location = New System.Drawing.Point(9, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(606, 168)
        Me.Panel1.TabIndex = 172
        '
        'DönemGüncelle
        '
        Me.DönemGüncelle.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DönemGüncelle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DönemGüncelle.Location = New System.Drawing.Point(403, 95)
        Me.DönemGüncelle.Name = "DönemGüncelle"
        Me.DönemGüncelle.Size = New System.Drawing.Size(167, 24)
        Me.DönemGüncelle.TabIndex = 175
        Me.DönemGüncelle.Text = "<< DÖNEM GÜNCELLE"
        Me.DönemGüncelle.UseVisualStyleBackColor = False
        '
        'Dönem
        '
        Me.Dönem.BackColor = System.Drawing.Color.Yellow
        Me.Dönem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Dönem.FormattingEnabled = True
        Me.Dönem.Items.AddRange(New Object() {"DİĞER", "01-2021", "02-2021", "03-2021", "04-2021", "05-2021", "06-2021", "07-2021", "08-2021", "09-2021", "10-2021", "11-2021", "12-2021", "---", "01-2020", "02-2020", "03-2020", "04-2020", "05-2020", "06-2020", "07-2020", "08-2020", "09-2020", "10-2020", "11-2020", "12-2020", "---", "01-2019", "02-2019", "03-2019", "04-2019", "05-2019", "06-2019", "07-2019", "08-2019", "09-2019", "10-2019", "11-2019", "12-2019"})
        Me.Dönem.Location = New System.Drawing.Point(303, 95)
        Me.Dönem.Name = "Dönem"
        Me.Dönem.Size = New System.Drawing.Size(94, 24)
        Me.Dönem.TabIndex = 55
        '
        'ISLEM
        '
        Me.ISLEM.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ISLEM.Location = New System.Drawing.Point(447, 7)
        Me.ISLEM.MaxLength = 16
        Me.ISLEM.Name = "ISLEM"
        Me.ISLEM.ReadOnly = True
        Me.ISLEM.Size = New System.Drawing.Size(123, 23)
        Me.ISLEM.TabIndex = 52
        Me.ISLEM.TabStop = False
        '
        'Soyadı
        '
        Me.Soyadı.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Soyadı.Location = New System.Drawing.Point(282, 66)
        Me.Soyadı.MaxLength = 30
        Me.Soyadı.Name = "Soyadı"
        Me.Soyadı.ReadOnly = True
        Me.Soyadı.Size = New System.Drawing.Size(175, 23)
        Me.Soyadı.TabIndex = 51
        Me.Soyadı.TabStop = False
        '
        'FişNo
        '
        Me.FişNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FişNo.Location = New System.Drawing.Point(101, 8)
        Me.FişNo.MaxLength = 16
        Me.FişNo.Name = "FişNo"
        Me.FişNo.ReadOnly = True
        Me.FişNo.Size = New System.Drawing.Size(123, 23)
        Me.FişNo.TabIndex = 0
        Me.FişNo.TabStop = False
        '
        'Açıklama
        '
        Me.Açıklama.BackColor = System.Drawing.Color.Yellow
        Me.Açıklama.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Açıklama.Location = New System.Drawing.Point(101, 124)
        Me.Açıklama.MaxLength = 50
        Me.Açıklama.Name = "Açıklama"
        Me.Açıklama.Size = New System.Drawing.Size(354, 23)
        Me.Açıklama.TabIndex = 3
        '
        'Tarih
        '
        Me.Tarih.BackColor = System.Drawing.Color.Yellow
        Me.Tarih.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih.Location = New System.Drawing.Point(101, 95)
        Me.Tarih.MaxLength = 10
        Me.Tarih.Name = "Tarih"
        Me.Tarih.Size = New System.Drawing.Size(123, 23)
        Me.Tarih.TabIndex = 1
        Me.Tarih.Tag = "10"
        '
        'PersonelKodu
        '
        Me.PersonelKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.PersonelKodu.Location = New System.Drawing.Point(101, 37)
        Me.PersonelKodu.MaxLength = 16
        Me.PersonelKodu.Name = "PersonelKodu"
        Me.PersonelKodu.ReadOnly = True
        Me.PersonelKodu.Size = New System.Drawing.Size(123, 23)
        Me.PersonelKodu.TabIndex = 0
        Me.PersonelKodu.TabStop = False
        '
        'Adı
        '
        Me.Adı.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Adı.Location = New System.Drawing.Point(101, 66)
        Me.Adı.MaxLength = 30
        Me.Adı.Name = "Adı"
        Me.Adı.ReadOnly = True
        Me.Adı.Size = New System.Drawing.Size(175, 23)
        Me.Adı.TabIndex = 0
        Me.Adı.TabStop = False
        '
        'EKLE
        '
        Me.EKLE.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.EKLE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EKLE.Location = New System.Drawing.Point(361, 645)
        Me.EKLE.Name = "EKLE"
        Me.EKLE.Size = New System.Drawing.Size(124, 40)
        Me.EKLE.TabIndex = 6
        Me.EKLE.Text = "KAYDET"
        Me.EKLE.UseVisualStyleBackColor = False
        '
        'Alacak
        '
        Me.Alacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Alacak.Location = New System.Drawing.Point(447, 38)
        Me.Alacak.MaxLength = 30
        Me.Alacak.Name = "Alacak"
        Me.Alacak.ReadOnly = True
        Me.Alacak.Size = New System.Drawing.Size(123, 23)
        Me.Alacak.TabIndex = 5
        Me.Alacak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Borç
        '
        Me.Borç.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Borç.Location = New System.Drawing.Point(447, 9)
        Me.Borç.MaxLength = 30
        Me.Borç.Name = "Borç"
        Me.Borç.ReadOnly = True
        Me.Borç.Size = New System.Drawing.Size(123, 23)
        Me.Borç.TabIndex = 4
        Me.Borç.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(621, 25)
        Me.ToolStrip1.TabIndex = 169
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(88, 38)
        Me.TextBox11.MaxLength = 30
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(291, 20)
        Me.TextBox11.TabIndex = 167
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(88, 116)
        Me.TextBox7.MaxLength = 15
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(102, 20)
        Me.TextBox7.TabIndex = 155
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(277, 93)
        Me.TextBox10.MaxLength = 15
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(102, 20)
        Me.TextBox10.TabIndex = 153
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(88, 142)
        Me.TextBox8.MaxLength = 15
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(102, 20)
        Me.TextBox8.TabIndex = 154
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(88, 90)
        Me.TextBox9.MaxLength = 15
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(102, 20)
        Me.TextBox9.TabIndex = 152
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
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.ÇalıştığıBölüm1)
        Me.Panel2.Controls.Add(Me.tmücreti)
        Me.Panel2.Controls.Add(Label14)
        Me.Panel2.Controls.Add(Me.tyücreti)
        Me.Panel2.Controls.Add(Label13)
        Me.Panel2.Controls.Add(Me.msaat)
        Me.Panel2.Controls.Add(Label12)
        Me.Panel2.Controls.Add(Me.ygün)
        Me.Panel2.Controls.Add(Label11)
        Me.Panel2.Controls.Add(Me.Saat)
        Me.Panel2.Controls.Add(Label10)
        Me.Panel2.Controls.Add(Me.msaatücreti)
        Me.Panel2.Controls.Add(Label8)
        Me.Panel2.Controls.Add(Label9)
        Me.Panel2.Controls.Add(Me.ygünücreti)
        Me.Panel2.Controls.Add(Label7)
        Me.Panel2.Location = New System.Drawing.Point(9, 254)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(606, 136)
        Me.Panel2.TabIndex = 171
        '
        'ÇalıştığıBölüm1
        '
        Me.ÇalıştığıBölüm1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ÇalıştığıBölüm1.Location = New System.Drawing.Point(153, 8)
        Me.ÇalıştığıBölüm1.MaxLength = 10
        Me.ÇalıştığıBölüm1.Name = "ÇalıştığıBölüm1"
        Me.ÇalıştığıBölüm1.ReadOnly = True
        Me.ÇalıştığıBölüm1.Size = New System.Drawing.Size(123, 23)
        Me.ÇalıştığıBölüm1.TabIndex = 67
        Me.ÇalıştığıBölüm1.Tag = "10"
        '
        'tmücreti
        '
        Me.tmücreti.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tmücreti.Location = New System.Drawing.Point(447, 93)
        Me.tmücreti.MaxLength = 10
        Me.tmücreti.Name = "tmücreti"
        Me.tmücreti.ReadOnly = True
        Me.tmücreti.Size = New System.Drawing.Size(123, 23)
        Me.tmücreti.TabIndex = 65
        Me.tmücreti.Tag = "10"
        Me.tmücreti.Text = "0"
        '
        'tyücreti
        '
        Me.tyücreti.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tyücreti.Location = New System.Drawing.Point(153, 96)
        Me.tyücreti.MaxLength = 10
        Me.tyücreti.Name = "tyücreti"
        Me.tyücreti.ReadOnly = True
        Me.tyücreti.Size = New System.Drawing.Size(123, 23)
        Me.tyücreti.TabIndex = 63
        Me.tyücreti.Tag = "10"
        Me.tyücreti.Text = "0"
        '
        'msaat
        '
        Me.msaat.BackColor = System.Drawing.Color.Yellow
        Me.msaat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.msaat.Location = New System.Drawing.Point(447, 64)
        Me.msaat.MaxLength = 10
        Me.msaat.Name = "msaat"
        Me.msaat.Size = New System.Drawing.Size(60, 23)
        Me.msaat.TabIndex = 61
        Me.msaat.Tag = "10"
        '
        'ygün
        '
        Me.ygün.BackColor = System.Drawing.Color.Yellow
        Me.ygün.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ygün.Location = New System.Drawing.Point(153, 67)
        Me.ygün.MaxLength = 10
        Me.ygün.Name = "ygün"
        Me.ygün.Size = New System.Drawing.Size(60, 23)
        Me.ygün.TabIndex = 59
        Me.ygün.Tag = "10"
        '
        'Saat
        '
        Me.Saat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Saat.Location = New System.Drawing.Point(447, 8)
        Me.Saat.MaxLength = 10
        Me.Saat.Name = "Saat"
        Me.Saat.ReadOnly = True
        Me.Saat.Size = New System.Drawing.Size(60, 23)
        Me.Saat.TabIndex = 57
        Me.Saat.Tag = "10"
        '
        'msaatücreti
        '
        Me.msaatücreti.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.msaatücreti.Location = New System.Drawing.Point(447, 35)
        Me.msaatücreti.MaxLength = 10
        Me.msaatücreti.Name = "msaatücreti"
        Me.msaatücreti.ReadOnly = True
        Me.msaatücreti.Size = New System.Drawing.Size(123, 23)
        Me.msaatücreti.TabIndex = 55
        Me.msaatücreti.Tag = "10"
        '
        'ygünücreti
        '
        Me.ygünücreti.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ygünücreti.Location = New System.Drawing.Point(153, 38)
        Me.ygünücreti.MaxLength = 10
        Me.ygünücreti.Name = "ygünücreti"
        Me.ygünücreti.ReadOnly = True
        Me.ygünücreti.Size = New System.Drawing.Size(123, 23)
        Me.ygünücreti.TabIndex = 51
        Me.ygünücreti.Tag = "10"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.besavans)
        Me.Panel3.Controls.Add(Label34)
        Me.Panel3.Controls.Add(Me.BankaKodu)
        Me.Panel3.Controls.Add(Me.BankaTekrar)
        Me.Panel3.Controls.Add(Me.BankaFisNo)
        Me.Panel3.Controls.Add(Label32)
        Me.Panel3.Controls.Add(Me.nakitavans2)
        Me.Panel3.Controls.Add(Label30)
        Me.Panel3.Controls.Add(Me.kalan)
        Me.Panel3.Controls.Add(Label27)
        Me.Panel3.Controls.Add(Me.bankaavans)
        Me.Panel3.Controls.Add(Label26)
        Me.Panel3.Controls.Add(Me.nakitavans)
        Me.Panel3.Controls.Add(Label5)
        Me.Panel3.Controls.Add(Label18)
        Me.Panel3.Controls.Add(Me.Alacak)
        Me.Panel3.Controls.Add(Me.toplamücret)
        Me.Panel3.Controls.Add(Label4)
        Me.Panel3.Controls.Add(Label15)
        Me.Panel3.Controls.Add(Me.Borç)
        Me.Panel3.Controls.Add(Me.Banka)
        Me.Panel3.Location = New System.Drawing.Point(9, 442)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(606, 197)
        Me.Panel3.TabIndex = 171
        '
        'besavans
        '
        Me.besavans.BackColor = System.Drawing.Color.Yellow
        Me.besavans.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.besavans.Location = New System.Drawing.Point(153, 125)
        Me.besavans.MaxLength = 10
        Me.besavans.Name = "besavans"
        Me.besavans.Size = New System.Drawing.Size(123, 23)
        Me.besavans.TabIndex = 79
        Me.besavans.Tag = "10"
        '
        'BankaKodu
        '
        Me.BankaKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BankaKodu.Location = New System.Drawing.Point(282, 96)
        Me.BankaKodu.MaxLength = 10
        Me.BankaKodu.Name = "BankaKodu"
        Me.BankaKodu.ReadOnly = True
        Me.BankaKodu.Size = New System.Drawing.Size(76, 23)
        Me.BankaKodu.TabIndex = 78
        Me.BankaKodu.Tag = "10"
        '
        'BankaTekrar
        '
        Me.BankaTekrar.AutoSize = True
        Me.BankaTekrar.Location = New System.Drawing.Point(479, 154)
        Me.BankaTekrar.Name = "BankaTekrar"
        Me.BankaTekrar.Size = New System.Drawing.Size(91, 17)
        Me.BankaTekrar.TabIndex = 77
        Me.BankaTekrar.Text = "Banka Tekrar"
        Me.BankaTekrar.UseVisualStyleBackColor = True
        '
        'BankaFisNo
        '
        Me.BankaFisNo.BackColor = System.Drawing.Color.Yellow
        Me.BankaFisNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BankaFisNo.Location = New System.Drawing.Point(403, 155)
        Me.BankaFisNo.MaxLength = 10
        Me.BankaFisNo.Name = "BankaFisNo"
        Me.BankaFisNo.Size = New System.Drawing.Size(38, 23)
        Me.BankaFisNo.TabIndex = 75
        Me.BankaFisNo.Tag = "10"
        Me.BankaFisNo.Visible = False
        '
        'nakitavans2
        '
        Me.nakitavans2.BackColor = System.Drawing.Color.Yellow
        Me.nakitavans2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.nakitavans2.Location = New System.Drawing.Point(153, 67)
        Me.nakitavans2.MaxLength = 10
        Me.nakitavans2.Name = "nakitavans2"
        Me.nakitavans2.Size = New System.Drawing.Size(123, 23)
        Me.nakitavans2.TabIndex = 73
        Me.nakitavans2.Tag = "10"
        '
        'kalan
        '
        Me.kalan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.kalan.Location = New System.Drawing.Point(153, 154)
        Me.kalan.MaxLength = 10
        Me.kalan.Name = "kalan"
        Me.kalan.ReadOnly = True
        Me.kalan.Size = New System.Drawing.Size(123, 23)
        Me.kalan.TabIndex = 71
        Me.kalan.Tag = "10"
        '
        'bankaavans
        '
        Me.bankaavans.BackColor = System.Drawing.Color.Yellow
        Me.bankaavans.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.bankaavans.Location = New System.Drawing.Point(153, 96)
        Me.bankaavans.MaxLength = 10
        Me.bankaavans.Name = "bankaavans"
        Me.bankaavans.Size = New System.Drawing.Size(123, 23)
        Me.bankaavans.TabIndex = 69
        Me.bankaavans.Tag = "10"
        '
        'nakitavans
        '
        Me.nakitavans.BackColor = System.Drawing.Color.Yellow
        Me.nakitavans.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.nakitavans.Location = New System.Drawing.Point(153, 38)
        Me.nakitavans.MaxLength = 10
        Me.nakitavans.Name = "nakitavans"
        Me.nakitavans.Size = New System.Drawing.Size(123, 23)
        Me.nakitavans.TabIndex = 67
        Me.nakitavans.Tag = "10"
        '
        'toplamücret
        '
        Me.toplamücret.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.toplamücret.Location = New System.Drawing.Point(153, 9)
        Me.toplamücret.MaxLength = 10
        Me.toplamücret.Name = "toplamücret"
        Me.toplamücret.ReadOnly = True
        Me.toplamücret.Size = New System.Drawing.Size(123, 23)
        Me.toplamücret.TabIndex = 65
        Me.toplamücret.Tag = "10"
        '
        'Banka
        '
        Me.Banka.BackColor = System.Drawing.Color.Yellow
        Me.Banka.DataSource = Me.BANKABindingSource
        Me.Banka.DisplayMember = "BankaAdı"
        Me.Banka.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Banka.FormattingEnabled = True
        Me.Banka.Location = New System.Drawing.Point(364, 96)
        Me.Banka.Name = "Banka"
        Me.Banka.Size = New System.Drawing.Size(206, 24)
        Me.Banka.TabIndex = 53
        Me.Banka.ValueMember = "BankaKodu"
        Me.Banka.Visible = False
        '
        'BANKABindingSource
        '
        Me.BANKABindingSource.DataMember = "BANKA"
        Me.BANKABindingSource.DataSource = Me.DATADataSet
        '
        'DATADataSet
        '
        Me.DATADataSet.DataSetName = "DATADataSet"
        Me.DATADataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SIL
        '
        Me.SIL.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SIL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SIL.Location = New System.Drawing.Point(231, 645)
        Me.SIL.Name = "SIL"
        Me.SIL.Size = New System.Drawing.Size(124, 40)
        Me.SIL.TabIndex = 173
        Me.SIL.Text = "SİL"
        Me.SIL.UseVisualStyleBackColor = False
        '
        'BANKATableAdapter
        '
        Me.BANKATableAdapter.ClearBeforeFill = True
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.eklenti1)
        Me.Panel5.Controls.Add(Label29)
        Me.Panel5.Controls.Add(Me.kesinti1)
        Me.Panel5.Controls.Add(Label28)
        Me.Panel5.Location = New System.Drawing.Point(9, 396)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(606, 40)
        Me.Panel5.TabIndex = 174
        '
        'eklenti1
        '
        Me.eklenti1.BackColor = System.Drawing.Color.Yellow
        Me.eklenti1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.eklenti1.Location = New System.Drawing.Point(447, 8)
        Me.eklenti1.MaxLength = 10
        Me.eklenti1.Name = "eklenti1"
        Me.eklenti1.Size = New System.Drawing.Size(123, 23)
        Me.eklenti1.TabIndex = 71
        Me.eklenti1.Tag = "10"
        '
        'kesinti1
        '
        Me.kesinti1.BackColor = System.Drawing.Color.Yellow
        Me.kesinti1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.kesinti1.Location = New System.Drawing.Point(153, 8)
        Me.kesinti1.MaxLength = 10
        Me.kesinti1.Name = "kesinti1"
        Me.kesinti1.Size = New System.Drawing.Size(123, 23)
        Me.kesinti1.TabIndex = 69
        Me.kesinti1.Tag = "10"
        '
        'PFisEkle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(621, 713)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.SIL)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.EKLE)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Label22)
        Me.Controls.Add(Label25)
        Me.Controls.Add(Label24)
        Me.Controls.Add(Label19)
        Me.Controls.Add(Label20)
        Me.Controls.Add(Label21)
        Me.Controls.Add(Label23)
        Me.Controls.Add(Label17)
        Me.Controls.Add(Label16)
        Me.Name = "PFisEkle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PFisEkle"
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.BANKABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DATADataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents EKLE As System.Windows.Forms.Button
    Friend WithEvents FişNo As System.Windows.Forms.TextBox
    Friend WithEvents Alacak As System.Windows.Forms.TextBox
    Friend WithEvents Borç As System.Windows.Forms.TextBox
    Friend WithEvents Açıklama As System.Windows.Forms.TextBox
    Friend WithEvents Tarih As System.Windows.Forms.TextBox
    Friend WithEvents PersonelKodu As System.Windows.Forms.TextBox
    Friend WithEvents Adı As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ygünücreti As System.Windows.Forms.TextBox
    Friend WithEvents Saat As System.Windows.Forms.TextBox
    Friend WithEvents msaatücreti As System.Windows.Forms.TextBox
    Friend WithEvents msaat As System.Windows.Forms.TextBox
    Friend WithEvents ygün As System.Windows.Forms.TextBox
    Friend WithEvents tmücreti As System.Windows.Forms.TextBox
    Friend WithEvents tyücreti As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents bankaavans As System.Windows.Forms.TextBox
    Friend WithEvents nakitavans As System.Windows.Forms.TextBox
    Friend WithEvents toplamücret As System.Windows.Forms.TextBox
    Friend WithEvents kalan As System.Windows.Forms.TextBox
    Friend WithEvents Soyadı As System.Windows.Forms.TextBox
    Friend WithEvents SIL As System.Windows.Forms.Button
    Friend WithEvents ISLEM As System.Windows.Forms.TextBox
    Friend WithEvents ÇalıştığıBölüm1 As System.Windows.Forms.TextBox
    Friend WithEvents Banka As System.Windows.Forms.ComboBox
    Friend WithEvents DATADataSet As AKTAR.DATADataSet
    Friend WithEvents BANKABindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BANKATableAdapter As AKTAR.DATADataSetTableAdapters.BANKATableAdapter
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents eklenti1 As System.Windows.Forms.TextBox
    Friend WithEvents kesinti1 As System.Windows.Forms.TextBox
    Friend WithEvents nakitavans2 As System.Windows.Forms.TextBox
    Friend WithEvents BankaFisNo As System.Windows.Forms.TextBox
    Friend WithEvents BankaTekrar As System.Windows.Forms.CheckBox
    Friend WithEvents BankaKodu As System.Windows.Forms.TextBox
    Friend WithEvents Dönem As System.Windows.Forms.ComboBox
    Friend WithEvents DönemGüncelle As System.Windows.Forms.Button
    Friend WithEvents besavans As System.Windows.Forms.TextBox
End Class
