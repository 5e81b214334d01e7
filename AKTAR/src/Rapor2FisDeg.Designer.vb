<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rapor2FisDeg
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
        Dim Label1 As System.Windows.Forms.Label
        Dim StokKoduLabel As System.Windows.Forms.Label
        Dim StokİsmiLabel As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label20 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label24 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim ç6 As System.Windows.Forms.Label
        Dim ç5 As System.Windows.Forms.Label
        Dim ç4 As System.Windows.Forms.Label
        Dim ç3 As System.Windows.Forms.Label
        Dim ç2 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Rapor2FisDeg))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.İşlemTipi = New System.Windows.Forms.ComboBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.Borç = New System.Windows.Forms.TextBox
        Me.Alacak = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BELGE = New System.Windows.Forms.TextBox
        Me.YAZDIR = New System.Windows.Forms.Button
        Me.SİL = New System.Windows.Forms.Button
        Me.KAPAT = New System.Windows.Forms.Button
        Me.EKLE = New System.Windows.Forms.Button
        Me.FişNo = New System.Windows.Forms.TextBox
        Me.Açıklama = New System.Windows.Forms.TextBox
        Me.Tarih = New System.Windows.Forms.TextBox
        Me.CariKodu = New System.Windows.Forms.TextBox
        Me.İsim1 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Tutar = New System.Windows.Forms.TextBox
        Me.ÇekNo = New System.Windows.Forms.TextBox
        Me.ç1 = New System.Windows.Forms.Label
        Me.Vade = New System.Windows.Forms.TextBox
        Me.Banka = New System.Windows.Forms.TextBox
        Me.Şubesi = New System.Windows.Forms.TextBox
        Me.HesapNo = New System.Windows.Forms.TextBox
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.LogDeğiştirme = New System.Windows.Forms.TextBox
        Me.LogKayıt = New System.Windows.Forms.TextBox
        Label6 = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        StokKoduLabel = New System.Windows.Forms.Label
        StokİsmiLabel = New System.Windows.Forms.Label
        Label21 = New System.Windows.Forms.Label
        Label20 = New System.Windows.Forms.Label
        Label19 = New System.Windows.Forms.Label
        Label22 = New System.Windows.Forms.Label
        Label25 = New System.Windows.Forms.Label
        Label24 = New System.Windows.Forms.Label
        Label23 = New System.Windows.Forms.Label
        Label16 = New System.Windows.Forms.Label
        Label17 = New System.Windows.Forms.Label
        ç6 = New System.Windows.Forms.Label
        ç5 = New System.Windows.Forms.Label
        ç4 = New System.Windows.Forms.Label
        ç3 = New System.Windows.Forms.Label
        ç2 = New System.Windows.Forms.Label
        Label5 = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        Label13 = New System.Windows.Forms.Label
        Label12 = New System.Windows.Forms.Label
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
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
        Label5.Location = New System.Drawing.Point(231, 156)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(54, 17)
        Label5.TabIndex = 46
        Label5.Text = "Alacak:"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label4.Location = New System.Drawing.Point(10, 156)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(41, 17)
        Label4.TabIndex = 44
        Label4.Text = "Borç:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label3.Location = New System.Drawing.Point(230, 98)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(71, 17)
        Label3.TabIndex = 42
        Label3.Text = "İşlem Tipi:"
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
        StokKoduLabel.Size = New System.Drawing.Size(74, 17)
        StokKoduLabel.TabIndex = 27
        StokKoduLabel.Text = "Cari Kodu:"
        '
        'StokİsmiLabel
        '
        StokİsmiLabel.AutoSize = True
        StokİsmiLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        StokİsmiLabel.Location = New System.Drawing.Point(10, 69)
        StokİsmiLabel.Name = "StokİsmiLabel"
        StokİsmiLabel.Size = New System.Drawing.Size(44, 17)
        StokİsmiLabel.TabIndex = 36
        StokİsmiLabel.Text = "İsim1:"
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
        'Label20
        '
        Label20.AutoSize = True
        Label20.Location = New System.Drawing.Point(211, 122)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(34, 13)
        Label20.TabIndex = 163
        Label20.Text = "V.No:"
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
        'Label23
        '
        Label23.AutoSize = True
        Label23.Location = New System.Drawing.Point(22, 119)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(52, 13)
        Label23.TabIndex = 162
        Label23.Text = "V.Dairesi:"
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
        'Label17
        '
        Label17.AutoSize = True
        Label17.Location = New System.Drawing.Point(22, 171)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(57, 13)
        Label17.TabIndex = 164
        Label17.Text = "Uyg. Fiyat:"
        '
        'ç6
        '
        ç6.AutoSize = True
        ç6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        ç6.Location = New System.Drawing.Point(245, 72)
        ç6.Name = "ç6"
        ç6.Size = New System.Drawing.Size(46, 17)
        ç6.TabIndex = 62
        ç6.Text = "Tutar:"
        '
        'ç5
        '
        ç5.AutoSize = True
        ç5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        ç5.Location = New System.Drawing.Point(12, 72)
        ç5.Name = "ç5"
        ç5.Size = New System.Drawing.Size(45, 17)
        ç5.TabIndex = 60
        ç5.Text = "Vade:"
        '
        'ç4
        '
        ç4.AutoSize = True
        ç4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        ç4.Location = New System.Drawing.Point(245, 43)
        ç4.Name = "ç4"
        ç4.Size = New System.Drawing.Size(55, 17)
        ç4.TabIndex = 58
        ç4.Text = "Şubesi:"
        '
        'ç3
        '
        ç3.AutoSize = True
        ç3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        ç3.Location = New System.Drawing.Point(12, 43)
        ç3.Name = "ç3"
        ç3.Size = New System.Drawing.Size(52, 17)
        ç3.TabIndex = 54
        ç3.Text = "Banka:"
        '
        'ç2
        '
        ç2.AutoSize = True
        ç2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        ç2.Location = New System.Drawing.Point(244, 14)
        ç2.Name = "ç2"
        ç2.Size = New System.Drawing.Size(75, 17)
        ç2.TabIndex = 56
        ç2.Text = "Hesap No:"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label7.Location = New System.Drawing.Point(254, 40)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(48, 17)
        Label7.TabIndex = 65
        Label7.Text = "Belge:"
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label13.Location = New System.Drawing.Point(312, 393)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(56, 13)
        Label13.TabIndex = 176
        Label13.Text = "Değiştirme"
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label12.Location = New System.Drawing.Point(14, 393)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(30, 13)
        Label12.TabIndex = 173
        Label12.Text = "Kayıt"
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
        'İşlemTipi
        '
        Me.İşlemTipi.Enabled = False
        Me.İşlemTipi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.İşlemTipi.FormattingEnabled = True
        Me.İşlemTipi.Items.AddRange(New Object() {"Nakit", "Kredi Kartı", "Çek Aldık", "Çek Verdik", "Kendi Çekimiz", "Senet Aldık", "Senet Verdik", "Kendi Senetimiz", "Havale Aldık", "Havale Verdik", "Devir", "Banka Yatırma-Çekme"})
        Me.İşlemTipi.Location = New System.Drawing.Point(310, 95)
        Me.İşlemTipi.Name = "İşlemTipi"
        Me.İşlemTipi.Size = New System.Drawing.Size(121, 24)
        Me.İşlemTipi.TabIndex = 2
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
        Me.Label31.Size = New System.Drawing.Size(224, 31)
        Me.Label31.TabIndex = 93
        Me.Label31.Text = "Cari Fiş - Değiştir"
        '
        'Borç
        '
        Me.Borç.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Borç.Location = New System.Drawing.Point(90, 153)
        Me.Borç.MaxLength = 30
        Me.Borç.Name = "Borç"
        Me.Borç.Size = New System.Drawing.Size(123, 23)
        Me.Borç.TabIndex = 4
        Me.Borç.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Alacak
        '
        Me.Alacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Alacak.Location = New System.Drawing.Point(308, 153)
        Me.Alacak.MaxLength = 30
        Me.Alacak.Name = "Alacak"
        Me.Alacak.Size = New System.Drawing.Size(123, 23)
        Me.Alacak.TabIndex = 5
        Me.Alacak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.BELGE)
        Me.Panel1.Controls.Add(Label7)
        Me.Panel1.Controls.Add(Me.YAZDIR)
        Me.Panel1.Controls.Add(Me.SİL)
        Me.Panel1.Controls.Add(Me.KAPAT)
        Me.Panel1.Controls.Add(Me.EKLE)
        Me.Panel1.Controls.Add(Me.FişNo)
        Me.Panel1.Controls.Add(Label6)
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
        Me.Panel1.Controls.Add(StokKoduLabel)
        Me.Panel1.Controls.Add(StokİsmiLabel)
        Me.Panel1.Controls.Add(Me.İsim1)
        Me.Panel1.Location = New System.Drawing.Point(9, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(606, 190)
        Me.Panel1.TabIndex = 171
        '
        'BELGE
        '
        Me.BELGE.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BELGE.Location = New System.Drawing.Point(308, 37)
        Me.BELGE.MaxLength = 16
        Me.BELGE.Name = "BELGE"
        Me.BELGE.ReadOnly = True
        Me.BELGE.Size = New System.Drawing.Size(123, 23)
        Me.BELGE.TabIndex = 64
        Me.BELGE.TabStop = False
        '
        'YAZDIR
        '
        Me.YAZDIR.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.YAZDIR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.YAZDIR.Location = New System.Drawing.Point(454, 52)
        Me.YAZDIR.Name = "YAZDIR"
        Me.YAZDIR.Size = New System.Drawing.Size(124, 40)
        Me.YAZDIR.TabIndex = 63
        Me.YAZDIR.Text = "YAZDIR"
        Me.YAZDIR.UseVisualStyleBackColor = False
        '
        'SİL
        '
        Me.SİL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SİL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SİL.Location = New System.Drawing.Point(454, 98)
        Me.SİL.Name = "SİL"
        Me.SİL.Size = New System.Drawing.Size(124, 40)
        Me.SİL.TabIndex = 51
        Me.SİL.Text = "SİL"
        Me.SİL.UseVisualStyleBackColor = False
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Location = New System.Drawing.Point(454, 144)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 40)
        Me.KAPAT.TabIndex = 7
        Me.KAPAT.Text = "KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'EKLE
        '
        Me.EKLE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EKLE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EKLE.Location = New System.Drawing.Point(454, 6)
        Me.EKLE.Name = "EKLE"
        Me.EKLE.Size = New System.Drawing.Size(124, 40)
        Me.EKLE.TabIndex = 6
        Me.EKLE.Text = "KAYDET"
        Me.EKLE.UseVisualStyleBackColor = False
        '
        'FişNo
        '
        Me.FişNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FişNo.Location = New System.Drawing.Point(90, 8)
        Me.FişNo.MaxLength = 16
        Me.FişNo.Name = "FişNo"
        Me.FişNo.ReadOnly = True
        Me.FişNo.Size = New System.Drawing.Size(123, 23)
        Me.FişNo.TabIndex = 0
        Me.FişNo.TabStop = False
        '
        'Açıklama
        '
        Me.Açıklama.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Açıklama.Location = New System.Drawing.Point(90, 124)
        Me.Açıklama.MaxLength = 50
        Me.Açıklama.Name = "Açıklama"
        Me.Açıklama.Size = New System.Drawing.Size(341, 23)
        Me.Açıklama.TabIndex = 3
        '
        'Tarih
        '
        Me.Tarih.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih.Location = New System.Drawing.Point(90, 95)
        Me.Tarih.MaxLength = 10
        Me.Tarih.Name = "Tarih"
        Me.Tarih.Size = New System.Drawing.Size(123, 23)
        Me.Tarih.TabIndex = 1
        Me.Tarih.Tag = "10"
        '
        'CariKodu
        '
        Me.CariKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CariKodu.Location = New System.Drawing.Point(90, 37)
        Me.CariKodu.MaxLength = 16
        Me.CariKodu.Name = "CariKodu"
        Me.CariKodu.ReadOnly = True
        Me.CariKodu.Size = New System.Drawing.Size(123, 23)
        Me.CariKodu.TabIndex = 0
        Me.CariKodu.TabStop = False
        '
        'İsim1
        '
        Me.İsim1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.İsim1.Location = New System.Drawing.Point(90, 66)
        Me.İsim1.MaxLength = 30
        Me.İsim1.Name = "İsim1"
        Me.İsim1.ReadOnly = True
        Me.İsim1.Size = New System.Drawing.Size(341, 23)
        Me.İsim1.TabIndex = 0
        Me.İsim1.TabStop = False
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
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(ç6)
        Me.Panel2.Controls.Add(ç5)
        Me.Panel2.Controls.Add(Me.Tutar)
        Me.Panel2.Controls.Add(Me.ÇekNo)
        Me.Panel2.Controls.Add(Me.ç1)
        Me.Panel2.Controls.Add(Me.Vade)
        Me.Panel2.Controls.Add(Me.Banka)
        Me.Panel2.Controls.Add(ç4)
        Me.Panel2.Controls.Add(ç3)
        Me.Panel2.Controls.Add(Me.Şubesi)
        Me.Panel2.Controls.Add(Me.HesapNo)
        Me.Panel2.Controls.Add(ç2)
        Me.Panel2.Location = New System.Drawing.Point(9, 276)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(606, 104)
        Me.Panel2.TabIndex = 172
        '
        'Tutar
        '
        Me.Tutar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tutar.Location = New System.Drawing.Point(332, 69)
        Me.Tutar.MaxLength = 30
        Me.Tutar.Name = "Tutar"
        Me.Tutar.ReadOnly = True
        Me.Tutar.Size = New System.Drawing.Size(123, 23)
        Me.Tutar.TabIndex = 16
        Me.Tutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ÇekNo
        '
        Me.ÇekNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ÇekNo.Location = New System.Drawing.Point(99, 11)
        Me.ÇekNo.MaxLength = 30
        Me.ÇekNo.Name = "ÇekNo"
        Me.ÇekNo.ReadOnly = True
        Me.ÇekNo.Size = New System.Drawing.Size(123, 23)
        Me.ÇekNo.TabIndex = 11
        '
        'ç1
        '
        Me.ç1.AutoSize = True
        Me.ç1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ç1.Location = New System.Drawing.Point(12, 14)
        Me.ç1.Name = "ç1"
        Me.ç1.Size = New System.Drawing.Size(87, 17)
        Me.ç1.TabIndex = 53
        Me.ç1.Text = "Çek/Sen.No:"
        '
        'Vade
        '
        Me.Vade.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Vade.Location = New System.Drawing.Point(99, 69)
        Me.Vade.MaxLength = 30
        Me.Vade.Name = "Vade"
        Me.Vade.ReadOnly = True
        Me.Vade.Size = New System.Drawing.Size(123, 23)
        Me.Vade.TabIndex = 15
        '
        'Banka
        '
        Me.Banka.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Banka.Location = New System.Drawing.Point(99, 40)
        Me.Banka.MaxLength = 30
        Me.Banka.Name = "Banka"
        Me.Banka.ReadOnly = True
        Me.Banka.Size = New System.Drawing.Size(123, 23)
        Me.Banka.TabIndex = 13
        '
        'Şubesi
        '
        Me.Şubesi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Şubesi.Location = New System.Drawing.Point(332, 40)
        Me.Şubesi.MaxLength = 30
        Me.Şubesi.Name = "Şubesi"
        Me.Şubesi.ReadOnly = True
        Me.Şubesi.Size = New System.Drawing.Size(123, 23)
        Me.Şubesi.TabIndex = 14
        '
        'HesapNo
        '
        Me.HesapNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HesapNo.Location = New System.Drawing.Point(332, 11)
        Me.HesapNo.MaxLength = 30
        Me.HesapNo.Name = "HesapNo"
        Me.HesapNo.ReadOnly = True
        Me.HesapNo.Size = New System.Drawing.Size(123, 23)
        Me.HesapNo.TabIndex = 12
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
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'LogDeğiştirme
        '
        Me.LogDeğiştirme.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LogDeğiştirme.Location = New System.Drawing.Point(374, 391)
        Me.LogDeğiştirme.MaxLength = 16
        Me.LogDeğiştirme.Name = "LogDeğiştirme"
        Me.LogDeğiştirme.ReadOnly = True
        Me.LogDeğiştirme.Size = New System.Drawing.Size(232, 18)
        Me.LogDeğiştirme.TabIndex = 175
        Me.LogDeğiştirme.TabStop = False
        '
        'LogKayıt
        '
        Me.LogKayıt.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LogKayıt.Location = New System.Drawing.Point(50, 391)
        Me.LogKayıt.MaxLength = 16
        Me.LogKayıt.Name = "LogKayıt"
        Me.LogKayıt.ReadOnly = True
        Me.LogKayıt.Size = New System.Drawing.Size(232, 18)
        Me.LogKayıt.TabIndex = 174
        Me.LogKayıt.TabStop = False
        '
        'Rapor2FisDeg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(621, 415)
        Me.ControlBox = False
        Me.Controls.Add(Label13)
        Me.Controls.Add(Me.LogDeğiştirme)
        Me.Controls.Add(Label12)
        Me.Controls.Add(Me.LogKayıt)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Label21)
        Me.Controls.Add(Label20)
        Me.Controls.Add(Label19)
        Me.Controls.Add(Label22)
        Me.Controls.Add(Label25)
        Me.Controls.Add(Label24)
        Me.Controls.Add(Label23)
        Me.Controls.Add(Label16)
        Me.Controls.Add(Label17)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox9)
        Me.Name = "Rapor2FisDeg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MibeLio.net  "
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents İşlemTipi As System.Windows.Forms.ComboBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Borç As System.Windows.Forms.TextBox
    Friend WithEvents Alacak As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents EKLE As System.Windows.Forms.Button
    Friend WithEvents FişNo As System.Windows.Forms.TextBox
    Friend WithEvents Açıklama As System.Windows.Forms.TextBox
    Friend WithEvents Tarih As System.Windows.Forms.TextBox
    Friend WithEvents CariKodu As System.Windows.Forms.TextBox
    Friend WithEvents İsim1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents SİL As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Tutar As System.Windows.Forms.TextBox
    Friend WithEvents ÇekNo As System.Windows.Forms.TextBox
    Friend WithEvents ç1 As System.Windows.Forms.Label
    Friend WithEvents Vade As System.Windows.Forms.TextBox
    Friend WithEvents Banka As System.Windows.Forms.TextBox
    Friend WithEvents Şubesi As System.Windows.Forms.TextBox
    Friend WithEvents HesapNo As System.Windows.Forms.TextBox
    Friend WithEvents YAZDIR As System.Windows.Forms.Button
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents BELGE As System.Windows.Forms.TextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents LogDeğiştirme As System.Windows.Forms.TextBox
    Friend WithEvents LogKayıt As System.Windows.Forms.TextBox
End Class
