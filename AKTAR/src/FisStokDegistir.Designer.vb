<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FisStokDegistir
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
        Dim Label6 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim StokKoduLabel As System.Windows.Forms.Label
        Dim StokİsmiLabel As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label27 As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim Label20 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label24 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Me.KAPAT = New System.Windows.Forms.Button
        Me.İPTAL = New System.Windows.Forms.Button
        Me.FişNo = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.EKLE = New System.Windows.Forms.Button
        Me.İşlemTipi = New System.Windows.Forms.ComboBox
        Me.Çıkan = New System.Windows.Forms.TextBox
        Me.Giren = New System.Windows.Forms.TextBox
        Me.Açıklama = New System.Windows.Forms.TextBox
        Me.Tarih = New System.Windows.Forms.TextBox
        Me.StokKodu = New System.Windows.Forms.TextBox
        Me.Stokİsmi = New System.Windows.Forms.TextBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.BelgeNo = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Kalan = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.BelgeTürü = New System.Windows.Forms.TextBox
        Me.ToplamGiren = New System.Windows.Forms.TextBox
        Me.ToplamÇıkan = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Tutar = New System.Windows.Forms.TextBox
        Label6 = New System.Windows.Forms.Label
        Label5 = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        StokKoduLabel = New System.Windows.Forms.Label
        StokİsmiLabel = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        Label9 = New System.Windows.Forms.Label
        Label13 = New System.Windows.Forms.Label
        Label14 = New System.Windows.Forms.Label
        Label27 = New System.Windows.Forms.Label
        Label22 = New System.Windows.Forms.Label
        Label20 = New System.Windows.Forms.Label
        Label23 = New System.Windows.Forms.Label
        Label21 = New System.Windows.Forms.Label
        Label19 = New System.Windows.Forms.Label
        Label17 = New System.Windows.Forms.Label
        Label24 = New System.Windows.Forms.Label
        Label25 = New System.Windows.Forms.Label
        Label16 = New System.Windows.Forms.Label
        Label10 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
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
        Label5.Location = New System.Drawing.Point(231, 185)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(47, 17)
        Label5.TabIndex = 46
        Label5.Text = "Çıkan:"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label4.Location = New System.Drawing.Point(10, 185)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(47, 17)
        Label4.TabIndex = 44
        Label4.Text = "Giren:"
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
        StokKoduLabel.Size = New System.Drawing.Size(77, 17)
        StokKoduLabel.TabIndex = 27
        StokKoduLabel.Text = "Stok Kodu:"
        '
        'StokİsmiLabel
        '
        StokİsmiLabel.AutoSize = True
        StokİsmiLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        StokİsmiLabel.Location = New System.Drawing.Point(10, 69)
        StokİsmiLabel.Name = "StokİsmiLabel"
        StokİsmiLabel.Size = New System.Drawing.Size(68, 17)
        StokİsmiLabel.TabIndex = 36
        StokİsmiLabel.Text = "Stok İsmi:"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label8.Location = New System.Drawing.Point(12, 62)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(70, 17)
        Label8.TabIndex = 56
        Label8.Text = "Belge No:"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label7.Location = New System.Drawing.Point(12, 33)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(82, 17)
        Label7.TabIndex = 54
        Label7.Text = "Belge Türü:"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label9.Location = New System.Drawing.Point(3, 4)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(92, 17)
        Label9.TabIndex = 51
        Label9.Text = "Diğer Bilgiler:"
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label13.Location = New System.Drawing.Point(305, 62)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(98, 17)
        Label13.TabIndex = 147
        Label13.Text = "Toplam Çıkan:"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label14.Location = New System.Drawing.Point(305, 33)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(98, 17)
        Label14.TabIndex = 146
        Label14.Text = "Toplam Giren:"
        '
        'Label27
        '
        Label27.AutoSize = True
        Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label27.Location = New System.Drawing.Point(305, 91)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(48, 17)
        Label27.TabIndex = 150
        Label27.Text = "Kalan:"
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.Location = New System.Drawing.Point(25, 93)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(27, 13)
        Label22.TabIndex = 160
        Label22.Text = "İlçe:"
        '
        'Label20
        '
        Label20.AutoSize = True
        Label20.Location = New System.Drawing.Point(214, 122)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(34, 13)
        Label20.TabIndex = 165
        Label20.Text = "V.No:"
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.Location = New System.Drawing.Point(25, 119)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(52, 13)
        Label23.TabIndex = 164
        Label23.Text = "V.Dairesi:"
        '
        'Label21
        '
        Label21.AutoSize = True
        Label21.Location = New System.Drawing.Point(25, 145)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(46, 13)
        Label21.TabIndex = 162
        Label21.Text = "Telefon:"
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.Location = New System.Drawing.Point(214, 148)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(27, 13)
        Label19.TabIndex = 163
        Label19.Text = "Fax:"
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Location = New System.Drawing.Point(25, 171)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(57, 13)
        Label17.TabIndex = 166
        Label17.Text = "Uyg. Fiyat:"
        '
        'Label24
        '
        Label24.AutoSize = True
        Label24.Location = New System.Drawing.Point(214, 96)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(15, 13)
        Label24.TabIndex = 161
        Label24.Text = "İl:"
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.Location = New System.Drawing.Point(25, 41)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(33, 13)
        Label25.TabIndex = 168
        Label25.Text = "Web:"
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Location = New System.Drawing.Point(25, 41)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(43, 13)
        Label16.TabIndex = 159
        Label16.Text = "Adres2:"
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Location = New System.Drawing.Point(454, 155)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 50)
        Me.KAPAT.TabIndex = 52
        Me.KAPAT.Text = "KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'İPTAL
        '
        Me.İPTAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.İPTAL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.İPTAL.Location = New System.Drawing.Point(454, 99)
        Me.İPTAL.Name = "İPTAL"
        Me.İPTAL.Size = New System.Drawing.Size(124, 50)
        Me.İPTAL.TabIndex = 51
        Me.İPTAL.Text = "SİL"
        Me.İPTAL.UseVisualStyleBackColor = False
        '
        'FişNo
        '
        Me.FişNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FişNo.Location = New System.Drawing.Point(90, 8)
        Me.FişNo.MaxLength = 16
        Me.FişNo.Name = "FişNo"
        Me.FişNo.ReadOnly = True
        Me.FişNo.Size = New System.Drawing.Size(123, 23)
        Me.FişNo.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Label10)
        Me.Panel1.Controls.Add(Me.Tutar)
        Me.Panel1.Controls.Add(Me.KAPAT)
        Me.Panel1.Controls.Add(Me.İPTAL)
        Me.Panel1.Controls.Add(Me.EKLE)
        Me.Panel1.Controls.Add(Me.FişNo)
        Me.Panel1.Controls.Add(Label6)
        Me.Panel1.Controls.Add(Me.İşlemTipi)
        Me.Panel1.Controls.Add(Label5)
        Me.Panel1.Controls.Add(Me.Çıkan)
        Me.Panel1.Controls.Add(Label4)
        Me.Panel1.Controls.Add(Me.Giren)
        Me.Panel1.Controls.Add(Label3)
        Me.Panel1.Controls.Add(Label2)
        Me.Panel1.Controls.Add(Me.Açıklama)
        Me.Panel1.Controls.Add(Me.Tarih)
        Me.Panel1.Controls.Add(Label1)
        Me.Panel1.Controls.Add(Me.StokKodu)
        Me.Panel1.Controls.Add(StokKoduLabel)
        Me.Panel1.Controls.Add(StokİsmiLabel)
        Me.Panel1.Controls.Add(Me.Stokİsmi)
        Me.Panel1.Location = New System.Drawing.Point(12, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(606, 249)
        Me.Panel1.TabIndex = 170
        '
        'EKLE
        '
        Me.EKLE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EKLE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EKLE.Location = New System.Drawing.Point(454, 43)
        Me.EKLE.Name = "EKLE"
        Me.EKLE.Size = New System.Drawing.Size(124, 50)
        Me.EKLE.TabIndex = 10
        Me.EKLE.Text = "DEĞİŞTİR"
        Me.EKLE.UseVisualStyleBackColor = False
        Me.EKLE.Visible = False
        '
        'İşlemTipi
        '
        Me.İşlemTipi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.İşlemTipi.FormattingEnabled = True
        Me.İşlemTipi.Items.AddRange(New Object() {"Stok Fişi", "Sayım Fişi", "Fire Fişi", "Diğer"})
        Me.İşlemTipi.Location = New System.Drawing.Point(90, 124)
        Me.İşlemTipi.Name = "İşlemTipi"
        Me.İşlemTipi.Size = New System.Drawing.Size(121, 24)
        Me.İşlemTipi.TabIndex = 6
        '
        'Çıkan
        '
        Me.Çıkan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Çıkan.Location = New System.Drawing.Point(308, 182)
        Me.Çıkan.MaxLength = 30
        Me.Çıkan.Name = "Çıkan"
        Me.Çıkan.Size = New System.Drawing.Size(123, 23)
        Me.Çıkan.TabIndex = 9
        Me.Çıkan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Giren
        '
        Me.Giren.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Giren.Location = New System.Drawing.Point(90, 182)
        Me.Giren.MaxLength = 30
        Me.Giren.Name = "Giren"
        Me.Giren.Size = New System.Drawing.Size(123, 23)
        Me.Giren.TabIndex = 8
        Me.Giren.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Açıklama
        '
        Me.Açıklama.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Açıklama.Location = New System.Drawing.Point(90, 153)
        Me.Açıklama.MaxLength = 30
        Me.Açıklama.Name = "Açıklama"
        Me.Açıklama.Size = New System.Drawing.Size(341, 23)
        Me.Açıklama.TabIndex = 7
        '
        'Tarih
        '
        Me.Tarih.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih.Location = New System.Drawing.Point(90, 95)
        Me.Tarih.MaxLength = 16
        Me.Tarih.Name = "Tarih"
        Me.Tarih.Size = New System.Drawing.Size(123, 23)
        Me.Tarih.TabIndex = 5
        '
        'StokKodu
        '
        Me.StokKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StokKodu.Location = New System.Drawing.Point(90, 37)
        Me.StokKodu.MaxLength = 16
        Me.StokKodu.Name = "StokKodu"
        Me.StokKodu.ReadOnly = True
        Me.StokKodu.Size = New System.Drawing.Size(123, 23)
        Me.StokKodu.TabIndex = 2
        '
        'Stokİsmi
        '
        Me.Stokİsmi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Stokİsmi.Location = New System.Drawing.Point(90, 66)
        Me.Stokİsmi.MaxLength = 30
        Me.Stokİsmi.Name = "Stokİsmi"
        Me.Stokİsmi.Size = New System.Drawing.Size(341, 23)
        Me.Stokİsmi.TabIndex = 4
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(629, 24)
        Me.MenuStrip1.TabIndex = 172
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(91, 116)
        Me.TextBox7.MaxLength = 15
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(102, 20)
        Me.TextBox7.TabIndex = 158
        '
        'BelgeNo
        '
        Me.BelgeNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BelgeNo.Location = New System.Drawing.Point(121, 59)
        Me.BelgeNo.MaxLength = 16
        Me.BelgeNo.Name = "BelgeNo"
        Me.BelgeNo.ReadOnly = True
        Me.BelgeNo.Size = New System.Drawing.Size(164, 23)
        Me.BelgeNo.TabIndex = 55
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(91, 90)
        Me.TextBox9.MaxLength = 15
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(102, 20)
        Me.TextBox9.TabIndex = 155
        '
        'Kalan
        '
        Me.Kalan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Kalan.Location = New System.Drawing.Point(414, 88)
        Me.Kalan.MaxLength = 16
        Me.Kalan.Name = "Kalan"
        Me.Kalan.ReadOnly = True
        Me.Kalan.Size = New System.Drawing.Size(164, 23)
        Me.Kalan.TabIndex = 151
        Me.Kalan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(280, 93)
        Me.TextBox10.MaxLength = 15
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(102, 20)
        Me.TextBox10.TabIndex = 156
        '
        'BelgeTürü
        '
        Me.BelgeTürü.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BelgeTürü.Location = New System.Drawing.Point(121, 30)
        Me.BelgeTürü.MaxLength = 16
        Me.BelgeTürü.Name = "BelgeTürü"
        Me.BelgeTürü.ReadOnly = True
        Me.BelgeTürü.Size = New System.Drawing.Size(164, 23)
        Me.BelgeTürü.TabIndex = 53
        '
        'ToplamGiren
        '
        Me.ToplamGiren.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ToplamGiren.Location = New System.Drawing.Point(414, 30)
        Me.ToplamGiren.MaxLength = 16
        Me.ToplamGiren.Name = "ToplamGiren"
        Me.ToplamGiren.ReadOnly = True
        Me.ToplamGiren.Size = New System.Drawing.Size(164, 23)
        Me.ToplamGiren.TabIndex = 148
        Me.ToplamGiren.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToplamÇıkan
        '
        Me.ToplamÇıkan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ToplamÇıkan.Location = New System.Drawing.Point(414, 59)
        Me.ToplamÇıkan.MaxLength = 16
        Me.ToplamÇıkan.Name = "ToplamÇıkan"
        Me.ToplamÇıkan.ReadOnly = True
        Me.ToplamÇıkan.Size = New System.Drawing.Size(164, 23)
        Me.ToplamÇıkan.TabIndex = 149
        Me.ToplamÇıkan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(91, 142)
        Me.TextBox8.MaxLength = 15
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(102, 20)
        Me.TextBox8.TabIndex = 157
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label31.Location = New System.Drawing.Point(3, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(229, 31)
        Me.Label31.TabIndex = 93
        Me.Label31.Text = "Stok Fiş - Değiştir"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Location = New System.Drawing.Point(12, 34)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(606, 40)
        Me.Panel4.TabIndex = 169
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.BelgeNo)
        Me.Panel3.Controls.Add(Label8)
        Me.Panel3.Controls.Add(Me.BelgeTürü)
        Me.Panel3.Controls.Add(Label7)
        Me.Panel3.Controls.Add(Label9)
        Me.Panel3.Controls.Add(Label13)
        Me.Panel3.Controls.Add(Label14)
        Me.Panel3.Controls.Add(Me.Kalan)
        Me.Panel3.Controls.Add(Me.ToplamGiren)
        Me.Panel3.Controls.Add(Me.ToplamÇıkan)
        Me.Panel3.Controls.Add(Label27)
        Me.Panel3.Location = New System.Drawing.Point(12, 335)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(606, 117)
        Me.Panel3.TabIndex = 171
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label10.Location = New System.Drawing.Point(10, 214)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(46, 17)
        Label10.TabIndex = 59
        Label10.Text = "Tutar:"
        '
        'Tutar
        '
        Me.Tutar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tutar.Location = New System.Drawing.Point(90, 211)
        Me.Tutar.MaxLength = 30
        Me.Tutar.Name = "Tutar"
        Me.Tutar.Size = New System.Drawing.Size(123, 23)
        Me.Tutar.TabIndex = 58
        Me.Tutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FisStokDegistir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(629, 464)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Label22)
        Me.Controls.Add(Label20)
        Me.Controls.Add(Label23)
        Me.Controls.Add(Label21)
        Me.Controls.Add(Label19)
        Me.Controls.Add(Label17)
        Me.Controls.Add(Label24)
        Me.Controls.Add(Label25)
        Me.Controls.Add(Label16)
        Me.Name = "FisStokDegistir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stok Fiş"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents İPTAL As System.Windows.Forms.Button
    Friend WithEvents FişNo As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents EKLE As System.Windows.Forms.Button
    Friend WithEvents İşlemTipi As System.Windows.Forms.ComboBox
    Friend WithEvents Çıkan As System.Windows.Forms.TextBox
    Friend WithEvents Giren As System.Windows.Forms.TextBox
    Friend WithEvents Açıklama As System.Windows.Forms.TextBox
    Friend WithEvents Tarih As System.Windows.Forms.TextBox
    Friend WithEvents StokKodu As System.Windows.Forms.TextBox
    Friend WithEvents Stokİsmi As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents BelgeNo As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Kalan As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents BelgeTürü As System.Windows.Forms.TextBox
    Friend WithEvents ToplamGiren As System.Windows.Forms.TextBox
    Friend WithEvents ToplamÇıkan As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Tutar As System.Windows.Forms.TextBox
End Class
