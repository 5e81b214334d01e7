<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BankaFisEkle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BankaFisEkle))
        Dim Label6 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim StokKoduLabel As System.Windows.Forms.Label
        Dim StokİsmiLabel As System.Windows.Forms.Label
        Dim ç3 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label26 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim ç4 As System.Windows.Forms.Label
        Dim ç2 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim label9 As System.Windows.Forms.Label
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.KAPAT = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.EKLE = New System.Windows.Forms.Button
        Me.Banka_Seç = New System.Windows.Forms.Button
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BankaAdıKarşı = New System.Windows.Forms.TextBox
        Me.BankaAdı = New System.Windows.Forms.TextBox
        Me.BankaVirman = New System.Windows.Forms.CheckBox
        Me.BankaKarşı_seç = New System.Windows.Forms.Button
        Me.BankaKarşı = New System.Windows.Forms.TextBox
        Me.Şubesi = New System.Windows.Forms.TextBox
        Me.HesapNo = New System.Windows.Forms.TextBox
        Me.SİL = New System.Windows.Forms.Button
        Me.FişNo = New System.Windows.Forms.TextBox
        Me.Alacak = New System.Windows.Forms.TextBox
        Me.Borç = New System.Windows.Forms.TextBox
        Me.Banka = New System.Windows.Forms.TextBox
        Me.Açıklama = New System.Windows.Forms.TextBox
        Me.Tarih = New System.Windows.Forms.TextBox
        Me.CariKodu = New System.Windows.Forms.TextBox
        Me.İsim1 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Label6 = New System.Windows.Forms.Label
        Label5 = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        StokKoduLabel = New System.Windows.Forms.Label
        StokİsmiLabel = New System.Windows.Forms.Label
        ç3 = New System.Windows.Forms.Label
        Label25 = New System.Windows.Forms.Label
        Label26 = New System.Windows.Forms.Label
        Label16 = New System.Windows.Forms.Label
        Label15 = New System.Windows.Forms.Label
        ç4 = New System.Windows.Forms.Label
        ç2 = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        label9 = New System.Windows.Forms.Label
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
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
        Label5.Location = New System.Drawing.Point(245, 243)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(54, 17)
        Label5.TabIndex = 46
        Label5.Text = "Alacak:"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label4.Location = New System.Drawing.Point(12, 243)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(41, 17)
        Label4.TabIndex = 44
        Label4.Text = "Borç:"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label2.Location = New System.Drawing.Point(10, 214)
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
        StokKoduLabel.Visible = False
        '
        'StokİsmiLabel
        '
        StokİsmiLabel.AutoSize = True
        StokİsmiLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        StokİsmiLabel.Location = New System.Drawing.Point(12, 69)
        StokİsmiLabel.Name = "StokİsmiLabel"
        StokİsmiLabel.Size = New System.Drawing.Size(44, 17)
        StokİsmiLabel.TabIndex = 36
        StokİsmiLabel.Text = "İsim1:"
        StokİsmiLabel.Visible = False
        '
        'ç3
        '
        ç3.AutoSize = True
        ç3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        ç3.Location = New System.Drawing.Point(10, 127)
        ç3.Name = "ç3"
        ç3.Size = New System.Drawing.Size(52, 17)
        ç3.TabIndex = 54
        ç3.Text = "Banka:"
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.Location = New System.Drawing.Point(22, 38)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(33, 13)
        Label25.TabIndex = 172
        Label25.Text = "Web:"
        '
        'Label26
        '
        Label26.AutoSize = True
        Label26.Location = New System.Drawing.Point(22, 12)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(38, 13)
        Label26.TabIndex = 170
        Label26.Text = "E-mail:"
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Location = New System.Drawing.Point(22, 38)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(43, 13)
        Label16.TabIndex = 160
        Label16.Text = "Adres2:"
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.Location = New System.Drawing.Point(22, 12)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(43, 13)
        Label15.TabIndex = 159
        Label15.Text = "Adres1:"
        '
        'ç4
        '
        ç4.AutoSize = True
        ç4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        ç4.Location = New System.Drawing.Point(10, 185)
        ç4.Name = "ç4"
        ç4.Size = New System.Drawing.Size(55, 17)
        ç4.TabIndex = 142
        ç4.Text = "Şubesi:"
        '
        'ç2
        '
        ç2.AutoSize = True
        ç2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        ç2.Location = New System.Drawing.Point(10, 156)
        ç2.Name = "ç2"
        ç2.Size = New System.Drawing.Size(75, 17)
        ç2.TabIndex = 141
        ç2.Text = "Hesap No:"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label8.Location = New System.Drawing.Point(24, 442)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(363, 13)
        Label8.TabIndex = 176
        Label8.Text = "Not: Bankaya para YATIRMA'da rakam BORÇ bölümüne yazılır."
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label7.Location = New System.Drawing.Point(52, 459)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(335, 13)
        Label7.TabIndex = 180
        Label7.Text = "Bankaya para ÇEKME'de rakam ALACAK bölümüne yazılır."
        '
        'label9
        '
        label9.AutoSize = True
        label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        label9.Location = New System.Drawing.Point(10, 326)
        label9.Name = "label9"
        label9.Size = New System.Drawing.Size(88, 17)
        label9.TabIndex = 144
        label9.Text = "Karşı Banka:"
        AddHandler label9.Click, AddressOf Me.EtiketBankaKarşı_Click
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
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Location = New System.Drawing.Point(475, 95)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 40)
        Me.KAPAT.TabIndex = 7
        Me.KAPAT.Text = "KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Location = New System.Drawing.Point(9, 31)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(606, 40)
        Me.Panel4.TabIndex = 174
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(353, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(246, 31)
        Me.Label3.TabIndex = 94
        Me.Label3.Text = "Yapım Aşamasında"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label31.Location = New System.Drawing.Point(3, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(211, 31)
        Me.Label31.TabIndex = 93
        Me.Label31.Text = "Banka Fiş - Ekle"
        '
        'EKLE
        '
        Me.EKLE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EKLE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EKLE.Location = New System.Drawing.Point(475, 3)
        Me.EKLE.Name = "EKLE"
        Me.EKLE.Size = New System.Drawing.Size(124, 40)
        Me.EKLE.TabIndex = 6
        Me.EKLE.Text = "KAYDET"
        Me.EKLE.UseVisualStyleBackColor = False
        '
        'Banka_Seç
        '
        Me.Banka_Seç.Location = New System.Drawing.Point(411, 123)
        Me.Banka_Seç.Name = "Banka_Seç"
        Me.Banka_Seç.Size = New System.Drawing.Size(44, 24)
        Me.Banka_Seç.TabIndex = 137
        Me.Banka_Seç.Text = "Seç"
        Me.Banka_Seç.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(621, 25)
        Me.ToolStrip1.TabIndex = 173
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.BankaAdıKarşı)
        Me.Panel1.Controls.Add(Me.BankaAdı)
        Me.Panel1.Controls.Add(Me.BankaVirman)
        Me.Panel1.Controls.Add(Me.BankaKarşı_seç)
        Me.Panel1.Controls.Add(Me.BankaKarşı)
        Me.Panel1.Controls.Add(label9)
        Me.Panel1.Controls.Add(ç4)
        Me.Panel1.Controls.Add(Me.Şubesi)
        Me.Panel1.Controls.Add(Me.HesapNo)
        Me.Panel1.Controls.Add(ç2)
        Me.Panel1.Controls.Add(Me.SİL)
        Me.Panel1.Controls.Add(Me.KAPAT)
        Me.Panel1.Controls.Add(Me.Banka_Seç)
        Me.Panel1.Controls.Add(Me.EKLE)
        Me.Panel1.Controls.Add(Me.FişNo)
        Me.Panel1.Controls.Add(Label6)
        Me.Panel1.Controls.Add(Label5)
        Me.Panel1.Controls.Add(Me.Alacak)
        Me.Panel1.Controls.Add(Label4)
        Me.Panel1.Controls.Add(Me.Borç)
        Me.Panel1.Controls.Add(Label2)
        Me.Panel1.Controls.Add(Me.Banka)
        Me.Panel1.Controls.Add(Me.Açıklama)
        Me.Panel1.Controls.Add(ç3)
        Me.Panel1.Controls.Add(Me.Tarih)
        Me.Panel1.Controls.Add(Label1)
        Me.Panel1.Controls.Add(Me.CariKodu)
        Me.Panel1.Controls.Add(StokKoduLabel)
        Me.Panel1.Controls.Add(StokİsmiLabel)
        Me.Panel1.Controls.Add(Me.İsim1)
        Me.Panel1.Location = New System.Drawing.Point(9, 77)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(606, 357)
        Me.Panel1.TabIndex = 175
        '
        'BankaAdıKarşı
        '
        Me.BankaAdıKarşı.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BankaAdıKarşı.Location = New System.Drawing.Point(232, 323)
        Me.BankaAdıKarşı.MaxLength = 10
        Me.BankaAdıKarşı.Name = "BankaAdıKarşı"
        Me.BankaAdıKarşı.ReadOnly = True
        Me.BankaAdıKarşı.Size = New System.Drawing.Size(173, 23)
        Me.BankaAdıKarşı.TabIndex = 148
        Me.BankaAdıKarşı.Visible = False
        Me.BankaAdıKarşı.WordWrap = False
        '
        'BankaAdı
        '
        Me.BankaAdı.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BankaAdı.Location = New System.Drawing.Point(232, 124)
        Me.BankaAdı.MaxLength = 10
        Me.BankaAdı.Name = "BankaAdı"
        Me.BankaAdı.ReadOnly = True
        Me.BankaAdı.Size = New System.Drawing.Size(173, 23)
        Me.BankaAdı.TabIndex = 147
        '
        'BankaVirman
        '
        Me.BankaVirman.AutoSize = True
        Me.BankaVirman.Location = New System.Drawing.Point(101, 300)
        Me.BankaVirman.Name = "BankaVirman"
        Me.BankaVirman.Size = New System.Drawing.Size(129, 17)
        Me.BankaVirman.TabIndex = 146
        Me.BankaVirman.Text = "Bankalar Arası Virman"
        Me.BankaVirman.UseVisualStyleBackColor = True
        '
        'BankaKarşı_seç
        '
        Me.BankaKarşı_seç.Location = New System.Drawing.Point(411, 322)
        Me.BankaKarşı_seç.Name = "BankaKarşı_seç"
        Me.BankaKarşı_seç.Size = New System.Drawing.Size(44, 24)
        Me.BankaKarşı_seç.TabIndex = 145
        Me.BankaKarşı_seç.Text = "Seç"
        Me.BankaKarşı_seç.UseVisualStyleBackColor = True
        Me.BankaKarşı_seç.Visible = False
        '
        'BankaKarşı
        '
        Me.BankaKarşı.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BankaKarşı.Location = New System.Drawing.Point(101, 323)
        Me.BankaKarşı.MaxLength = 10
        Me.BankaKarşı.Name = "BankaKarşı"
        Me.BankaKarşı.Size = New System.Drawing.Size(125, 23)
        Me.BankaKarşı.TabIndex = 143
        Me.BankaKarşı.Visible = False
        '
        'Şubesi
        '
        Me.Şubesi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Şubesi.Location = New System.Drawing.Point(101, 182)
        Me.Şubesi.MaxLength = 10
        Me.Şubesi.Name = "Şubesi"
        Me.Şubesi.ReadOnly = True
        Me.Şubesi.Size = New System.Drawing.Size(123, 23)
        Me.Şubesi.TabIndex = 140
        '
        'HesapNo
        '
        Me.HesapNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HesapNo.Location = New System.Drawing.Point(101, 153)
        Me.HesapNo.MaxLength = 10
        Me.HesapNo.Name = "HesapNo"
        Me.HesapNo.ReadOnly = True
        Me.HesapNo.Size = New System.Drawing.Size(123, 23)
        Me.HesapNo.TabIndex = 139
        '
        'SİL
        '
        Me.SİL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SİL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SİL.Location = New System.Drawing.Point(475, 49)
        Me.SİL.Name = "SİL"
        Me.SİL.Size = New System.Drawing.Size(124, 40)
        Me.SİL.TabIndex = 138
        Me.SİL.Text = "SİL"
        Me.SİL.UseVisualStyleBackColor = False
        '
        'FişNo
        '
        Me.FişNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FişNo.Location = New System.Drawing.Point(101, 8)
        Me.FişNo.MaxLength = 16
        Me.FişNo.Name = "FişNo"
        Me.FişNo.ReadOnly = True
        Me.FişNo.Size = New System.Drawing.Size(123, 23)
        Me.FişNo.TabIndex = 0
        Me.FişNo.TabStop = False
        '
        'Alacak
        '
        Me.Alacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Alacak.Location = New System.Drawing.Point(332, 240)
        Me.Alacak.MaxLength = 30
        Me.Alacak.Name = "Alacak"
        Me.Alacak.Size = New System.Drawing.Size(123, 23)
        Me.Alacak.TabIndex = 5
        Me.Alacak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Borç
        '
        Me.Borç.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Borç.Location = New System.Drawing.Point(101, 240)
        Me.Borç.MaxLength = 30
        Me.Borç.Name = "Borç"
        Me.Borç.Size = New System.Drawing.Size(123, 23)
        Me.Borç.TabIndex = 4
        Me.Borç.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Banka
        '
        Me.Banka.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Banka.Location = New System.Drawing.Point(101, 124)
        Me.Banka.MaxLength = 10
        Me.Banka.Name = "Banka"
        Me.Banka.Size = New System.Drawing.Size(125, 23)
        Me.Banka.TabIndex = 13
        '
        'Açıklama
        '
        Me.Açıklama.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Açıklama.Location = New System.Drawing.Point(101, 211)
        Me.Açıklama.MaxLength = 50
        Me.Açıklama.Name = "Açıklama"
        Me.Açıklama.Size = New System.Drawing.Size(354, 23)
        Me.Açıklama.TabIndex = 3
        '
        'Tarih
        '
        Me.Tarih.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih.Location = New System.Drawing.Point(101, 95)
        Me.Tarih.MaxLength = 10
        Me.Tarih.Name = "Tarih"
        Me.Tarih.Size = New System.Drawing.Size(123, 23)
        Me.Tarih.TabIndex = 1
        Me.Tarih.Tag = "10"
        '
        'CariKodu
        '
        Me.CariKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CariKodu.Location = New System.Drawing.Point(101, 37)
        Me.CariKodu.MaxLength = 16
        Me.CariKodu.Name = "CariKodu"
        Me.CariKodu.ReadOnly = True
        Me.CariKodu.Size = New System.Drawing.Size(123, 23)
        Me.CariKodu.TabIndex = 0
        Me.CariKodu.TabStop = False
        Me.CariKodu.Visible = False
        '
        'İsim1
        '
        Me.İsim1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.İsim1.Location = New System.Drawing.Point(101, 66)
        Me.İsim1.MaxLength = 30
        Me.İsim1.Name = "İsim1"
        Me.İsim1.ReadOnly = True
        Me.İsim1.Size = New System.Drawing.Size(354, 23)
        Me.İsim1.TabIndex = 0
        Me.İsim1.TabStop = False
        Me.İsim1.Visible = False
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(88, 35)
        Me.TextBox11.MaxLength = 30
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(291, 20)
        Me.TextBox11.TabIndex = 171
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'BankaFisEkle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(621, 485)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Label25)
        Me.Controls.Add(Label26)
        Me.Controls.Add(Label16)
        Me.Controls.Add(Label15)
        Me.Name = "BankaFisEkle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BankaFisEkle"
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents EKLE As System.Windows.Forms.Button
    Friend WithEvents Banka_Seç As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FişNo As System.Windows.Forms.TextBox
    Friend WithEvents Alacak As System.Windows.Forms.TextBox
    Friend WithEvents Borç As System.Windows.Forms.TextBox
    Friend WithEvents Açıklama As System.Windows.Forms.TextBox
    Friend WithEvents Tarih As System.Windows.Forms.TextBox
    Friend WithEvents CariKodu As System.Windows.Forms.TextBox
    Friend WithEvents İsim1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Banka As System.Windows.Forms.TextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents SİL As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Şubesi As System.Windows.Forms.TextBox
    Friend WithEvents HesapNo As System.Windows.Forms.TextBox
    Friend WithEvents BankaVirman As System.Windows.Forms.CheckBox
    Friend WithEvents BankaKarşı_seç As System.Windows.Forms.Button
    Friend WithEvents BankaKarşı As System.Windows.Forms.TextBox
    Friend WithEvents BankaAdı As System.Windows.Forms.TextBox
    Friend WithEvents BankaAdıKarşı As System.Windows.Forms.TextBox
End Class
