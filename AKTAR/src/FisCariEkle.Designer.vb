<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FisCariEkle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FisCariEkle))
        Dim Label25 As System.Windows.Forms.Label
        Dim Label26 As System.Windows.Forms.Label
        Dim StokKoduLabel1 As System.Windows.Forms.Label
        Dim StokİsmiLabel As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label20 As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim Label24 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label27 As System.Windows.Forms.Label
        Dim Label28 As System.Windows.Forms.Label
        Me.CariKodu = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.KAPAT = New System.Windows.Forms.Button()
        Me.İPTAL = New System.Windows.Forms.Button()
        Me.EKLE = New System.Windows.Forms.Button()
        Me.FişNo = New System.Windows.Forms.TextBox()
        Me.BCariKodu_Bul = New System.Windows.Forms.Button()
        Me.İşlemTipi = New System.Windows.Forms.ComboBox()
        Me.Alacak = New System.Windows.Forms.TextBox()
        Me.Borç = New System.Windows.Forms.TextBox()
        Me.Açıklama = New System.Windows.Forms.TextBox()
        Me.Tarih = New System.Windows.Forms.TextBox()
        Me.İsim1 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ToplamBorç = New System.Windows.Forms.TextBox()
        Me.BelgeNo = New System.Windows.Forms.TextBox()
        Me.GenelBorç = New System.Windows.Forms.TextBox()
        Me.BelgeTürü = New System.Windows.Forms.TextBox()
        Me.GenelAlacak = New System.Windows.Forms.TextBox()
        Me.ToplamAlacak = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.YAZDIR = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Label25 = New System.Windows.Forms.Label()
        Label26 = New System.Windows.Forms.Label()
        StokKoduLabel1 = New System.Windows.Forms.Label()
        StokİsmiLabel = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        Label20 = New System.Windows.Forms.Label()
        Label21 = New System.Windows.Forms.Label()
        Label22 = New System.Windows.Forms.Label()
        Label23 = New System.Windows.Forms.Label()
        Label24 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Label27 = New System.Windows.Forms.Label()
        Label28 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.Location = New System.Drawing.Point(22, 35)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(33, 13)
        Label25.TabIndex = 79
        Label25.Text = "Web:"
        '
        'Label26
        '
        Label26.AutoSize = True
        Label26.Location = New System.Drawing.Point(22, 9)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(38, 13)
        Label26.TabIndex = 77
        Label26.Text = "E-mail:"
        '
        'StokKoduLabel1
        '
        StokKoduLabel1.AutoSize = True
        StokKoduLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        StokKoduLabel1.Location = New System.Drawing.Point(10, 40)
        StokKoduLabel1.Name = "StokKoduLabel"
        StokKoduLabel1.Size = New System.Drawing.Size(74, 17)
        StokKoduLabel1.TabIndex = 27
        StokKoduLabel1.Text = "Cari Kodu:"
        '
        'StokİsmiLabel
        '
        StokİsmiLabel.AutoSize = True
        StokİsmiLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        StokİsmiLabel.Location = New System.Drawing.Point(10, 69)
        StokİsmiLabel.Name = "StokİsmiLabel"
        StokİsmiLabel.Size = New System.Drawing.Size(53, 17)
        StokİsmiLabel.TabIndex = 36
        StokİsmiLabel.Text = "Ünvan:"
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.Location = New System.Drawing.Point(22, 9)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(43, 13)
        Label15.TabIndex = 56
        Label15.Text = "Adres1:"
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Location = New System.Drawing.Point(22, 35)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(43, 13)
        Label16.TabIndex = 58
        Label16.Text = "Adres2:"
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Location = New System.Drawing.Point(22, 165)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(57, 13)
        Label17.TabIndex = 74
        Label17.Text = "Uyg. Fiyat:"
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Location = New System.Drawing.Point(22, 61)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(62, 13)
        Label18.TabIndex = 64
        Label18.Text = "PostaKodu:"
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.Location = New System.Drawing.Point(211, 142)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(27, 13)
        Label19.TabIndex = 68
        Label19.Text = "Fax:"
        '
        'Label20
        '
        Label20.AutoSize = True
        Label20.Location = New System.Drawing.Point(211, 116)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(34, 13)
        Label20.TabIndex = 72
        Label20.Text = "V.No:"
        '
        'Label21
        '
        Label21.AutoSize = True
        Label21.Location = New System.Drawing.Point(22, 139)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(46, 13)
        Label21.TabIndex = 66
        Label21.Text = "Telefon:"
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.Location = New System.Drawing.Point(22, 87)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(27, 13)
        Label22.TabIndex = 60
        Label22.Text = "İlçe:"
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.Location = New System.Drawing.Point(22, 113)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(52, 13)
        Label23.TabIndex = 70
        Label23.Text = "V.Dairesi:"
        '
        'Label24
        '
        Label24.AutoSize = True
        Label24.Location = New System.Drawing.Point(211, 90)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(15, 13)
        Label24.TabIndex = 62
        Label24.Text = "İl:"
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
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label2.Location = New System.Drawing.Point(10, 156)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(68, 17)
        Label2.TabIndex = 40
        Label2.Text = "Açıklama:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label3.Location = New System.Drawing.Point(10, 127)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(71, 17)
        Label3.TabIndex = 42
        Label3.Text = "İşlem Tipi:"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label4.Location = New System.Drawing.Point(10, 185)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(41, 17)
        Label4.TabIndex = 44
        Label4.Text = "Borç:"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label5.Location = New System.Drawing.Point(231, 185)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(54, 17)
        Label5.TabIndex = 46
        Label5.Text = "Alacak:"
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
        'Label9
        '
        Label9.AutoSize = True
        Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label9.Location = New System.Drawing.Point(3, 8)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(92, 17)
        Label9.TabIndex = 51
        Label9.Text = "Diğer Bilgiler:"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label7.Location = New System.Drawing.Point(12, 37)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(82, 17)
        Label7.TabIndex = 54
        Label7.Text = "Belge Türü:"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label8.Location = New System.Drawing.Point(12, 66)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(70, 17)
        Label8.TabIndex = 56
        Label8.Text = "Belge No:"
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label13.Location = New System.Drawing.Point(300, 95)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(105, 17)
        Label13.TabIndex = 117
        Label13.Text = "Toplam Alacak:"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label14.Location = New System.Drawing.Point(12, 98)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(92, 17)
        Label14.TabIndex = 116
        Label14.Text = "Toplam Borç:"
        '
        'Label27
        '
        Label27.AutoSize = True
        Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label27.Location = New System.Drawing.Point(300, 124)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(96, 17)
        Label27.TabIndex = 120
        Label27.Text = "Genel Alacak:"
        '
        'Label28
        '
        Label28.AutoSize = True
        Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label28.Location = New System.Drawing.Point(12, 124)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(83, 17)
        Label28.TabIndex = 122
        Label28.Text = "Genel Borç:"
        '
        'CariKodu
        '
        Me.CariKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CariKodu.Location = New System.Drawing.Point(90, 37)
        Me.CariKodu.MaxLength = 16
        Me.CariKodu.Name = "CariKodu"
        Me.CariKodu.Size = New System.Drawing.Size(123, 23)
        Me.CariKodu.TabIndex = 2
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(88, 32)
        Me.TextBox11.MaxLength = 30
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(291, 20)
        Me.TextBox11.TabIndex = 78
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(88, 6)
        Me.TextBox12.MaxLength = 30
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(291, 20)
        Me.TextBox12.TabIndex = 76
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(88, 110)
        Me.TextBox7.MaxLength = 15
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(102, 20)
        Me.TextBox7.TabIndex = 11
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(88, 136)
        Me.TextBox8.MaxLength = 15
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(102, 20)
        Me.TextBox8.TabIndex = 9
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(88, 84)
        Me.TextBox9.MaxLength = 15
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(102, 20)
        Me.TextBox9.TabIndex = 7
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(277, 87)
        Me.TextBox10.MaxLength = 15
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(102, 20)
        Me.TextBox10.TabIndex = 8
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.YAZDIR)
        Me.Panel1.Controls.Add(Me.KAPAT)
        Me.Panel1.Controls.Add(Me.İPTAL)
        Me.Panel1.Controls.Add(Me.EKLE)
        Me.Panel1.Controls.Add(Me.FişNo)
        Me.Panel1.Controls.Add(Label6)
        Me.Panel1.Controls.Add(Me.BCariKodu_Bul)
        Me.Panel1.Controls.Add(Me.İşlemTipi)
        Me.Panel1.Controls.Add(Label5)
        Me.Panel1.Controls.Add(Me.Alacak)
        Me.Panel1.Controls.Add(Label4)
        Me.Panel1.Controls.Add(Me.Borç)
        Me.Panel1.Controls.Add(Label3)
        Me.Panel1.Controls.Add(Label2)
        Me.Panel1.Controls.Add(Me.Açıklama)
        Me.Panel1.Controls.Add(Me.Tarih)
        Me.Panel1.Controls.Add(Label1)
        Me.Panel1.Controls.Add(Me.CariKodu)
        Me.Panel1.Controls.Add(StokKoduLabel1)
        Me.Panel1.Controls.Add(StokİsmiLabel)
        Me.Panel1.Controls.Add(Me.İsim1)
        Me.Panel1.Location = New System.Drawing.Point(9, 74)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(606, 219)
        Me.Panel1.TabIndex = 113
        '
        'KAPAT
        '
        Me.KAPAT.Location = New System.Drawing.Point(457, 153)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 40)
        Me.KAPAT.TabIndex = 55
        Me.KAPAT.Text = "KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = True
        '
        'İPTAL
        '
        Me.İPTAL.Location = New System.Drawing.Point(457, 61)
        Me.İPTAL.Name = "İPTAL"
        Me.İPTAL.Size = New System.Drawing.Size(124, 40)
        Me.İPTAL.TabIndex = 54
        Me.İPTAL.Text = "SİL"
        Me.İPTAL.UseVisualStyleBackColor = True
        '
        'EKLE
        '
        Me.EKLE.Location = New System.Drawing.Point(457, 15)
        Me.EKLE.Name = "EKLE"
        Me.EKLE.Size = New System.Drawing.Size(124, 40)
        Me.EKLE.TabIndex = 53
        Me.EKLE.Text = "KAYDET"
        Me.EKLE.UseVisualStyleBackColor = True
        '
        'FişNo
        '
        Me.FişNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FişNo.Location = New System.Drawing.Point(90, 8)
        Me.FişNo.MaxLength = 16
        Me.FişNo.Name = "FişNo"
        Me.FişNo.ReadOnly = True
        Me.FişNo.Size = New System.Drawing.Size(123, 23)
        Me.FişNo.TabIndex = 1
        '
        'BCariKodu_Bul
        '
        Me.BCariKodu_Bul.Location = New System.Drawing.Point(215, 37)
        Me.BCariKodu_Bul.Name = "BCariKodu_Bul"
        Me.BCariKodu_Bul.Size = New System.Drawing.Size(48, 23)
        Me.BCariKodu_Bul.TabIndex = 3
        Me.BCariKodu_Bul.Text = "..."
        Me.BCariKodu_Bul.UseVisualStyleBackColor = True
        '
        'İşlemTipi
        '
        Me.İşlemTipi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.İşlemTipi.FormattingEnabled = True
        Me.İşlemTipi.Items.AddRange(New Object() {"Nakit", "Çek", "Senet", "Havale", "Devir"})
        Me.İşlemTipi.Location = New System.Drawing.Point(90, 124)
        Me.İşlemTipi.Name = "İşlemTipi"
        Me.İşlemTipi.Size = New System.Drawing.Size(121, 24)
        Me.İşlemTipi.TabIndex = 6
        Me.İşlemTipi.Text = "Nakit"
        '
        'Alacak
        '
        Me.Alacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Alacak.Location = New System.Drawing.Point(308, 182)
        Me.Alacak.MaxLength = 30
        Me.Alacak.Name = "Alacak"
        Me.Alacak.Size = New System.Drawing.Size(123, 23)
        Me.Alacak.TabIndex = 9
        Me.Alacak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Borç
        '
        Me.Borç.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Borç.Location = New System.Drawing.Point(90, 182)
        Me.Borç.MaxLength = 30
        Me.Borç.Name = "Borç"
        Me.Borç.Size = New System.Drawing.Size(123, 23)
        Me.Borç.TabIndex = 8
        Me.Borç.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Açıklama
        '
        Me.Açıklama.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Açıklama.Location = New System.Drawing.Point(90, 153)
        Me.Açıklama.MaxLength = 30
        Me.Açıklama.Name = "Açıklama"
        Me.Açıklama.Size = New System.Drawing.Size(341, 23)
        Me.Açıklama.TabIndex = 7
        '
        'Tarih
        '
        Me.Tarih.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih.Location = New System.Drawing.Point(90, 95)
        Me.Tarih.MaxLength = 10
        Me.Tarih.Name = "Tarih"
        Me.Tarih.Size = New System.Drawing.Size(123, 23)
        Me.Tarih.TabIndex = 5
        '
        'İsim1
        '
        Me.İsim1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.İsim1.Location = New System.Drawing.Point(90, 66)
        Me.İsim1.MaxLength = 30
        Me.İsim1.Name = "İsim1"
        Me.İsim1.ReadOnly = True
        Me.İsim1.Size = New System.Drawing.Size(341, 23)
        Me.İsim1.TabIndex = 4
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label31.Location = New System.Drawing.Point(3, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(184, 31)
        Me.Label31.TabIndex = 93
        Me.Label31.Text = "Cari Fiş - Ekle"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Location = New System.Drawing.Point(9, 28)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(606, 40)
        Me.Panel4.TabIndex = 112
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(88, 32)
        Me.TextBox2.MaxLength = 30
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(291, 20)
        Me.TextBox2.TabIndex = 5
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(88, 6)
        Me.TextBox3.MaxLength = 30
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(291, 20)
        Me.TextBox3.TabIndex = 4
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Yok", "Fiyat1", "Fiyat2", "Fiyat3", "Fiyat4"})
        Me.ComboBox1.Location = New System.Drawing.Point(88, 162)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 13
        Me.ComboBox1.Text = "Yok"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(88, 58)
        Me.TextBox4.MaxLength = 5
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(102, 20)
        Me.TextBox4.TabIndex = 6
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(277, 139)
        Me.TextBox5.MaxLength = 15
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(102, 20)
        Me.TextBox5.TabIndex = 10
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(277, 113)
        Me.TextBox6.MaxLength = 15
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(102, 20)
        Me.TextBox6.TabIndex = 12
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.ToplamBorç)
        Me.Panel3.Controls.Add(Me.BelgeNo)
        Me.Panel3.Controls.Add(Label8)
        Me.Panel3.Controls.Add(Me.GenelBorç)
        Me.Panel3.Controls.Add(Me.BelgeTürü)
        Me.Panel3.Controls.Add(Label28)
        Me.Panel3.Controls.Add(Label7)
        Me.Panel3.Controls.Add(Me.GenelAlacak)
        Me.Panel3.Controls.Add(Label9)
        Me.Panel3.Controls.Add(Label27)
        Me.Panel3.Controls.Add(Me.ToplamAlacak)
        Me.Panel3.Controls.Add(Label14)
        Me.Panel3.Controls.Add(Label13)
        Me.Panel3.Location = New System.Drawing.Point(12, 299)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(603, 155)
        Me.Panel3.TabIndex = 115
        '
        'ToplamBorç
        '
        Me.ToplamBorç.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ToplamBorç.Location = New System.Drawing.Point(121, 92)
        Me.ToplamBorç.MaxLength = 16
        Me.ToplamBorç.Name = "ToplamBorç"
        Me.ToplamBorç.ReadOnly = True
        Me.ToplamBorç.Size = New System.Drawing.Size(164, 23)
        Me.ToplamBorç.TabIndex = 125
        Me.ToplamBorç.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BelgeNo
        '
        Me.BelgeNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BelgeNo.Location = New System.Drawing.Point(121, 63)
        Me.BelgeNo.MaxLength = 16
        Me.BelgeNo.Name = "BelgeNo"
        Me.BelgeNo.ReadOnly = True
        Me.BelgeNo.Size = New System.Drawing.Size(164, 23)
        Me.BelgeNo.TabIndex = 55
        '
        'GenelBorç
        '
        Me.GenelBorç.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GenelBorç.Location = New System.Drawing.Point(121, 121)
        Me.GenelBorç.MaxLength = 16
        Me.GenelBorç.Name = "GenelBorç"
        Me.GenelBorç.ReadOnly = True
        Me.GenelBorç.Size = New System.Drawing.Size(164, 23)
        Me.GenelBorç.TabIndex = 123
        Me.GenelBorç.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BelgeTürü
        '
        Me.BelgeTürü.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BelgeTürü.Location = New System.Drawing.Point(121, 34)
        Me.BelgeTürü.MaxLength = 16
        Me.BelgeTürü.Name = "BelgeTürü"
        Me.BelgeTürü.ReadOnly = True
        Me.BelgeTürü.Size = New System.Drawing.Size(164, 23)
        Me.BelgeTürü.TabIndex = 53
        '
        'GenelAlacak
        '
        Me.GenelAlacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GenelAlacak.Location = New System.Drawing.Point(409, 121)
        Me.GenelAlacak.MaxLength = 16
        Me.GenelAlacak.Name = "GenelAlacak"
        Me.GenelAlacak.ReadOnly = True
        Me.GenelAlacak.Size = New System.Drawing.Size(164, 23)
        Me.GenelAlacak.TabIndex = 121
        Me.GenelAlacak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToplamAlacak
        '
        Me.ToplamAlacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ToplamAlacak.Location = New System.Drawing.Point(409, 92)
        Me.ToplamAlacak.MaxLength = 16
        Me.ToplamAlacak.Name = "ToplamAlacak"
        Me.ToplamAlacak.ReadOnly = True
        Me.ToplamAlacak.Size = New System.Drawing.Size(164, 23)
        Me.ToplamAlacak.TabIndex = 119
        Me.ToplamAlacak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(625, 24)
        Me.MenuStrip1.TabIndex = 124
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'YAZDIR
        '
        Me.YAZDIR.Location = New System.Drawing.Point(457, 107)
        Me.YAZDIR.Name = "YAZDIR"
        Me.YAZDIR.Size = New System.Drawing.Size(124, 40)
        Me.YAZDIR.TabIndex = 56
        Me.YAZDIR.Text = "YAZDIR-KAYDET"
        Me.YAZDIR.UseVisualStyleBackColor = True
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
        'FisCariEkle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(625, 464)
        Me.ControlBox = False
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Name = "FisCariEkle"
        Me.Text = "MibeLio.net  "
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CariKodu As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents İsim1 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Alacak As System.Windows.Forms.TextBox
    Friend WithEvents Borç As System.Windows.Forms.TextBox
    Friend WithEvents Açıklama As System.Windows.Forms.TextBox
    Friend WithEvents Tarih As System.Windows.Forms.TextBox
    Friend WithEvents İşlemTipi As System.Windows.Forms.ComboBox
    Friend WithEvents BCariKodu_Bul As System.Windows.Forms.Button
    Friend WithEvents FişNo As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BelgeNo As System.Windows.Forms.TextBox
    Friend WithEvents BelgeTürü As System.Windows.Forms.TextBox
    Friend WithEvents ToplamAlacak As System.Windows.Forms.TextBox
    Friend WithEvents GenelAlacak As System.Windows.Forms.TextBox
    Friend WithEvents GenelBorç As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents İPTAL As System.Windows.Forms.Button
    Friend WithEvents EKLE As System.Windows.Forms.Button
    Friend WithEvents ToplamBorç As System.Windows.Forms.TextBox
    Friend WithEvents YAZDIR As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
End Class
