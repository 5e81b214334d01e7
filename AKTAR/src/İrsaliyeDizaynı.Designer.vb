Partial Class İrsaliyeDizaynı
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.StokKoduLabel = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.KAYDET = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.KAPAT = New System.Windows.Forms.ToolStripButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.s28 = New System.Windows.Forms.TextBox
        Me.k29 = New System.Windows.Forms.TextBox
        Me.s26 = New System.Windows.Forms.TextBox
        Me.k27 = New System.Windows.Forms.TextBox
        Me.s24 = New System.Windows.Forms.TextBox
        Me.k25 = New System.Windows.Forms.TextBox
        Me.s22 = New System.Windows.Forms.TextBox
        Me.k23 = New System.Windows.Forms.TextBox
        Me.s20 = New System.Windows.Forms.TextBox
        Me.k21 = New System.Windows.Forms.TextBox
        Me.s18 = New System.Windows.Forms.TextBox
        Me.k19 = New System.Windows.Forms.TextBox
        Me.s16 = New System.Windows.Forms.TextBox
        Me.k17 = New System.Windows.Forms.TextBox
        Me.s14 = New System.Windows.Forms.TextBox
        Me.k15 = New System.Windows.Forms.TextBox
        Me.s12 = New System.Windows.Forms.TextBox
        Me.k13 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.s80 = New System.Windows.Forms.TextBox
        Me.k81 = New System.Windows.Forms.TextBox
        Me.n79 = New System.Windows.Forms.TextBox
        Me.n77 = New System.Windows.Forms.TextBox
        Me.n78 = New System.Windows.Forms.TextBox
        Me.s75 = New System.Windows.Forms.TextBox
        Me.k76 = New System.Windows.Forms.TextBox
        Me.s73 = New System.Windows.Forms.TextBox
        Me.k74 = New System.Windows.Forms.TextBox
        Me.s71 = New System.Windows.Forms.TextBox
        Me.k72 = New System.Windows.Forms.TextBox
        Me.s69 = New System.Windows.Forms.TextBox
        Me.k70 = New System.Windows.Forms.TextBox
        Me.n68 = New System.Windows.Forms.TextBox
        Me.n66 = New System.Windows.Forms.TextBox
        Me.n67 = New System.Windows.Forms.TextBox
        Me.s64 = New System.Windows.Forms.TextBox
        Me.k65 = New System.Windows.Forms.TextBox
        Me.s62 = New System.Windows.Forms.TextBox
        Me.k63 = New System.Windows.Forms.TextBox
        Me.s60 = New System.Windows.Forms.TextBox
        Me.k61 = New System.Windows.Forms.TextBox
        Me.s58 = New System.Windows.Forms.TextBox
        Me.k59 = New System.Windows.Forms.TextBox
        Me.s56 = New System.Windows.Forms.TextBox
        Me.k57 = New System.Windows.Forms.TextBox
        Me.s54 = New System.Windows.Forms.TextBox
        Me.k55 = New System.Windows.Forms.TextBox
        Me.s52 = New System.Windows.Forms.TextBox
        Me.k53 = New System.Windows.Forms.TextBox
        Me.s50 = New System.Windows.Forms.TextBox
        Me.k51 = New System.Windows.Forms.TextBox
        Me.s48 = New System.Windows.Forms.TextBox
        Me.k49 = New System.Windows.Forms.TextBox
        Me.s10 = New System.Windows.Forms.TextBox
        Me.k11 = New System.Windows.Forms.TextBox
        Me.s8 = New System.Windows.Forms.TextBox
        Me.k9 = New System.Windows.Forms.TextBox
        Me.s6 = New System.Windows.Forms.TextBox
        Me.k7 = New System.Windows.Forms.TextBox
        Me.s4 = New System.Windows.Forms.TextBox
        Me.k5 = New System.Windows.Forms.TextBox
        Me.s2 = New System.Windows.Forms.TextBox
        Me.k3 = New System.Windows.Forms.TextBox
        Me.s0 = New System.Windows.Forms.TextBox
        Me.k1 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.s46 = New System.Windows.Forms.TextBox
        Me.k47 = New System.Windows.Forms.TextBox
        Me.s44 = New System.Windows.Forms.TextBox
        Me.k45 = New System.Windows.Forms.TextBox
        Me.s42 = New System.Windows.Forms.TextBox
        Me.k43 = New System.Windows.Forms.TextBox
        Me.s40 = New System.Windows.Forms.TextBox
        Me.k41 = New System.Windows.Forms.TextBox
        Me.s38 = New System.Windows.Forms.TextBox
        Me.k39 = New System.Windows.Forms.TextBox
        Me.s36 = New System.Windows.Forms.TextBox
        Me.k37 = New System.Windows.Forms.TextBox
        Me.s34 = New System.Windows.Forms.TextBox
        Me.k35 = New System.Windows.Forms.TextBox
        Me.s32 = New System.Windows.Forms.TextBox
        Me.k33 = New System.Windows.Forms.TextBox
        Me.s30 = New System.Windows.Forms.TextBox
        Me.k31 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.s98 = New System.Windows.Forms.TextBox
        Me.k99 = New System.Windows.Forms.TextBox
        Me.s96 = New System.Windows.Forms.TextBox
        Me.k97 = New System.Windows.Forms.TextBox
        Me.s94 = New System.Windows.Forms.TextBox
        Me.k95 = New System.Windows.Forms.TextBox
        Me.s92 = New System.Windows.Forms.TextBox
        Me.k93 = New System.Windows.Forms.TextBox
        Me.s90 = New System.Windows.Forms.TextBox
        Me.k91 = New System.Windows.Forms.TextBox
        Me.s88 = New System.Windows.Forms.TextBox
        Me.k89 = New System.Windows.Forms.TextBox
        Me.s86 = New System.Windows.Forms.TextBox
        Me.k87 = New System.Windows.Forms.TextBox
        Me.s84 = New System.Windows.Forms.TextBox
        Me.k85 = New System.Windows.Forms.TextBox
        Me.s82 = New System.Windows.Forms.TextBox
        Me.k83 = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'StokKoduLabel
        '
        Me.StokKoduLabel.AutoSize = True
        Me.StokKoduLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StokKoduLabel.Location = New System.Drawing.Point(20, 30)
        Me.StokKoduLabel.Name = "StokKoduLabel"
        Me.StokKoduLabel.Size = New System.Drawing.Size(70, 17)
        Me.StokKoduLabel.TabIndex = 27
        Me.StokKoduLabel.Text = "Cari Kodu"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 17)
        Me.Label2.TabIndex = 99
        Me.Label2.Text = "Ünvan1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(20, 117)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 17)
        Me.Label5.TabIndex = 105
        Me.Label5.Text = "Adres1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(20, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 17)
        Me.Label6.TabIndex = 102
        Me.Label6.Text = "Ünvan2"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(20, 233)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 17)
        Me.Label7.TabIndex = 117
        Me.Label7.Text = "Vergi Dairesi"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(20, 204)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 17)
        Me.Label8.TabIndex = 114
        Me.Label8.Text = "İl"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(20, 175)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 17)
        Me.Label9.TabIndex = 111
        Me.Label9.Text = "İlçe"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(20, 146)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 17)
        Me.Label10.TabIndex = 108
        Me.Label10.Text = "Adres2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.Location = New System.Drawing.Point(20, 262)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 17)
        Me.Label12.TabIndex = 120
        Me.Label12.Text = "Vergi No"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.Location = New System.Drawing.Point(17, 175)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 17)
        Me.Label15.TabIndex = 111
        Me.Label15.Text = "Tarih"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label16.Location = New System.Drawing.Point(17, 146)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 17)
        Me.Label16.TabIndex = 108
        Me.Label16.Text = "Belge Yıl"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label17.Location = New System.Drawing.Point(17, 117)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 17)
        Me.Label17.TabIndex = 105
        Me.Label17.Text = "Belge Ay"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label18.Location = New System.Drawing.Point(17, 88)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(75, 17)
        Me.Label18.TabIndex = 102
        Me.Label18.Text = "Belge Gün"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label19.Location = New System.Drawing.Point(17, 59)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(66, 17)
        Me.Label19.TabIndex = 99
        Me.Label19.Text = "Belge No"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label23.Location = New System.Drawing.Point(17, 30)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(71, 17)
        Me.Label23.TabIndex = 27
        Me.Label23.Text = "Belge Tipi"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.Location = New System.Drawing.Point(20, 235)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 17)
        Me.Label13.TabIndex = 117
        Me.Label13.Text = "Yekün"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.Location = New System.Drawing.Point(20, 206)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 17)
        Me.Label14.TabIndex = 114
        Me.Label14.Text = "Kdv"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label24.Location = New System.Drawing.Point(20, 177)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(55, 17)
        Me.Label24.TabIndex = 111
        Me.Label24.Text = "Toplam"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label25.Location = New System.Drawing.Point(20, 148)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(42, 17)
        Me.Label25.TabIndex = 108
        Me.Label25.Text = "Tutar"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label26.Location = New System.Drawing.Point(20, 119)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(38, 17)
        Me.Label26.TabIndex = 105
        Me.Label26.Text = "Fiyat"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label27.Location = New System.Drawing.Point(20, 90)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(46, 17)
        Me.Label27.TabIndex = 102
        Me.Label27.Text = "Miktar"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label28.Location = New System.Drawing.Point(20, 61)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(60, 17)
        Me.Label28.TabIndex = 99
        Me.Label28.Text = "Stok Adı"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label33.Location = New System.Drawing.Point(20, 32)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(73, 17)
        Me.Label33.TabIndex = 27
        Me.Label33.Text = "Stok Kodu"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(20, 264)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(97, 17)
        Me.Label11.TabIndex = 120
        Me.Label11.Text = "Yazı ile Yekün"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label34.Location = New System.Drawing.Point(17, 294)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(37, 17)
        Me.Label34.TabIndex = 123
        Me.Label34.Text = "Saat"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label35.Location = New System.Drawing.Point(17, 265)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(70, 17)
        Me.Label35.TabIndex = 120
        Me.Label35.Text = "F.Sevk Yıl"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label36.Location = New System.Drawing.Point(17, 236)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(71, 17)
        Me.Label36.TabIndex = 117
        Me.Label36.Text = "F.Sevk Ay"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label37.Location = New System.Drawing.Point(17, 207)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(82, 17)
        Me.Label37.TabIndex = 114
        Me.Label37.Text = "F.Sevk Gün"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label39.Location = New System.Drawing.Point(17, 352)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(72, 17)
        Me.Label39.TabIndex = 129
        Me.Label39.Text = "Açıklama2"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label40.Location = New System.Drawing.Point(17, 323)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(72, 17)
        Me.Label40.TabIndex = 126
        Me.Label40.Text = "Açıklama1"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label38.Location = New System.Drawing.Point(20, 468)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(71, 17)
        Me.Label38.TabIndex = 147
        Me.Label38.Text = "Stok Birim"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label41.Location = New System.Drawing.Point(20, 584)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(68, 17)
        Me.Label41.TabIndex = 150
        Me.Label41.Text = "Stok KDV"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label42.Location = New System.Drawing.Point(20, 262)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(32, 17)
        Me.Label42.TabIndex = 120
        Me.Label42.Text = "Boş"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label43.Location = New System.Drawing.Point(20, 233)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(32, 17)
        Me.Label43.TabIndex = 117
        Me.Label43.Text = "Boş"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label44.Location = New System.Drawing.Point(20, 204)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(32, 17)
        Me.Label44.TabIndex = 114
        Me.Label44.Text = "Boş"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label45.Location = New System.Drawing.Point(20, 175)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(109, 17)
        Me.Label45.TabIndex = 111
        Me.Label45.Text = "% 18 Kdv Tutarı"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label46.Location = New System.Drawing.Point(20, 146)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(109, 17)
        Me.Label46.TabIndex = 108
        Me.Label46.Text = "% 08 Kdv Tutarı"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label47.Location = New System.Drawing.Point(20, 117)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(109, 17)
        Me.Label47.TabIndex = 105
        Me.Label47.Text = "% 01 Kdv Tutarı"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label48.Location = New System.Drawing.Point(20, 88)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(112, 17)
        Me.Label48.TabIndex = 102
        Me.Label48.Text = "Tevkifat Toplamı"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label49.Location = New System.Drawing.Point(20, 59)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(81, 17)
        Me.Label49.TabIndex = 99
        Me.Label49.Text = "Net Toplam"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label53.Location = New System.Drawing.Point(20, 30)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(104, 17)
        Me.Label53.TabIndex = 27
        Me.Label53.Text = "Toplam İskonto"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KAYDET, Me.ToolStripSeparator3, Me.KAPAT})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1016, 25)
        Me.ToolStrip1.TabIndex = 53
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'KAYDET
        '
        Me.KAYDET.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.KAYDET.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.KAYDET.Name = "KAYDET"
        Me.KAYDET.Size = New System.Drawing.Size(60, 22)
        Me.KAYDET.Text = "Kaydet"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'KAPAT
        '
        Me.KAPAT.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.KAPAT.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(52, 22)
        Me.KAPAT.Text = "Kapat"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.s28)
        Me.Panel1.Controls.Add(Me.k29)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.s26)
        Me.Panel1.Controls.Add(Me.k27)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.s24)
        Me.Panel1.Controls.Add(Me.k25)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.s22)
        Me.Panel1.Controls.Add(Me.k23)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.s20)
        Me.Panel1.Controls.Add(Me.k21)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.s18)
        Me.Panel1.Controls.Add(Me.k19)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.s16)
        Me.Panel1.Controls.Add(Me.k17)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.s14)
        Me.Panel1.Controls.Add(Me.k15)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.s12)
        Me.Panel1.Controls.Add(Me.k13)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.StokKoduLabel)
        Me.Panel1.Location = New System.Drawing.Point(12, 74)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(287, 294)
        Me.Panel1.TabIndex = 110
        '
        's28
        '
        Me.s28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s28.Location = New System.Drawing.Point(162, 259)
        Me.s28.MaxLength = 16
        Me.s28.Name = "s28"
        Me.s28.Size = New System.Drawing.Size(44, 23)
        Me.s28.TabIndex = 17
        '
        'k29
        '
        Me.k29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k29.Location = New System.Drawing.Point(212, 259)
        Me.k29.MaxLength = 16
        Me.k29.Name = "k29"
        Me.k29.Size = New System.Drawing.Size(44, 23)
        Me.k29.TabIndex = 18
        '
        's26
        '
        Me.s26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s26.Location = New System.Drawing.Point(162, 230)
        Me.s26.MaxLength = 16
        Me.s26.Name = "s26"
        Me.s26.Size = New System.Drawing.Size(44, 23)
        Me.s26.TabIndex = 15
        '
        'k27
        '
        Me.k27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k27.Location = New System.Drawing.Point(212, 230)
        Me.k27.MaxLength = 16
        Me.k27.Name = "k27"
        Me.k27.Size = New System.Drawing.Size(44, 23)
        Me.k27.TabIndex = 16
        '
        's24
        '
        Me.s24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s24.Location = New System.Drawing.Point(162, 201)
        Me.s24.MaxLength = 16
        Me.s24.Name = "s24"
        Me.s24.Size = New System.Drawing.Size(44, 23)
        Me.s24.TabIndex = 13
        '
        'k25
        '
        Me.k25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k25.Location = New System.Drawing.Point(212, 201)
        Me.k25.MaxLength = 16
        Me.k25.Name = "k25"
        Me.k25.Size = New System.Drawing.Size(44, 23)
        Me.k25.TabIndex = 14
        '
        's22
        '
        Me.s22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s22.Location = New System.Drawing.Point(162, 172)
        Me.s22.MaxLength = 16
        Me.s22.Name = "s22"
        Me.s22.Size = New System.Drawing.Size(44, 23)
        Me.s22.TabIndex = 11
        '
        'k23
        '
        Me.k23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k23.Location = New System.Drawing.Point(212, 172)
        Me.k23.MaxLength = 16
        Me.k23.Name = "k23"
        Me.k23.Size = New System.Drawing.Size(44, 23)
        Me.k23.TabIndex = 12
        '
        's20
        '
        Me.s20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s20.Location = New System.Drawing.Point(162, 143)
        Me.s20.MaxLength = 16
        Me.s20.Name = "s20"
        Me.s20.Size = New System.Drawing.Size(44, 23)
        Me.s20.TabIndex = 9
        '
        'k21
        '
        Me.k21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k21.Location = New System.Drawing.Point(212, 143)
        Me.k21.MaxLength = 16
        Me.k21.Name = "k21"
        Me.k21.Size = New System.Drawing.Size(44, 23)
        Me.k21.TabIndex = 10
        '
        's18
        '
        Me.s18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s18.Location = New System.Drawing.Point(162, 114)
        Me.s18.MaxLength = 16
        Me.s18.Name = "s18"
        Me.s18.Size = New System.Drawing.Size(44, 23)
        Me.s18.TabIndex = 7
        '
        'k19
        '
        Me.k19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k19.Location = New System.Drawing.Point(212, 114)
        Me.k19.MaxLength = 16
        Me.k19.Name = "k19"
        Me.k19.Size = New System.Drawing.Size(44, 23)
        Me.k19.TabIndex = 8
        '
        's16
        '
        Me.s16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s16.Location = New System.Drawing.Point(162, 85)
        Me.s16.MaxLength = 16
        Me.s16.Name = "s16"
        Me.s16.Size = New System.Drawing.Size(44, 23)
        Me.s16.TabIndex = 5
        '
        'k17
        '
        Me.k17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k17.Location = New System.Drawing.Point(212, 85)
        Me.k17.MaxLength = 16
        Me.k17.Name = "k17"
        Me.k17.Size = New System.Drawing.Size(44, 23)
        Me.k17.TabIndex = 6
        '
        's14
        '
        Me.s14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s14.Location = New System.Drawing.Point(162, 56)
        Me.s14.MaxLength = 16
        Me.s14.Name = "s14"
        Me.s14.Size = New System.Drawing.Size(44, 23)
        Me.s14.TabIndex = 3
        '
        'k15
        '
        Me.k15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k15.Location = New System.Drawing.Point(212, 56)
        Me.k15.MaxLength = 16
        Me.k15.Name = "k15"
        Me.k15.Size = New System.Drawing.Size(44, 23)
        Me.k15.TabIndex = 4
        '
        's12
        '
        Me.s12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s12.Location = New System.Drawing.Point(162, 27)
        Me.s12.MaxLength = 16
        Me.s12.Name = "s12"
        Me.s12.Size = New System.Drawing.Size(44, 23)
        Me.s12.TabIndex = 1
        '
        'k13
        '
        Me.k13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k13.Location = New System.Drawing.Point(212, 27)
        Me.k13.MaxLength = 16
        Me.k13.Name = "k13"
        Me.k13.Size = New System.Drawing.Size(44, 23)
        Me.k13.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(208, -1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 24)
        Me.Label4.TabIndex = 96
        Me.Label4.Text = "Kolon"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(158, -1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 24)
        Me.Label3.TabIndex = 95
        Me.Label3.Text = "Satır"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 24)
        Me.Label1.TabIndex = 94
        Me.Label1.Text = "Açıklama"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Location = New System.Drawing.Point(12, 28)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(992, 40)
        Me.Panel4.TabIndex = 109
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label31.Location = New System.Drawing.Point(3, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(198, 31)
        Me.Label31.TabIndex = 93
        Me.Label31.Text = "İrsaliye Dizaynı"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label41)
        Me.Panel2.Controls.Add(Me.s80)
        Me.Panel2.Controls.Add(Me.k81)
        Me.Panel2.Controls.Add(Me.n79)
        Me.Panel2.Controls.Add(Me.n77)
        Me.Panel2.Controls.Add(Me.n78)
        Me.Panel2.Controls.Add(Me.s75)
        Me.Panel2.Controls.Add(Me.k76)
        Me.Panel2.Controls.Add(Me.s73)
        Me.Panel2.Controls.Add(Me.k74)
        Me.Panel2.Controls.Add(Me.s71)
        Me.Panel2.Controls.Add(Me.k72)
        Me.Panel2.Controls.Add(Me.Label38)
        Me.Panel2.Controls.Add(Me.s69)
        Me.Panel2.Controls.Add(Me.k70)
        Me.Panel2.Controls.Add(Me.n68)
        Me.Panel2.Controls.Add(Me.n66)
        Me.Panel2.Controls.Add(Me.n67)
        Me.Panel2.Controls.Add(Me.s64)
        Me.Panel2.Controls.Add(Me.k65)
        Me.Panel2.Controls.Add(Me.s62)
        Me.Panel2.Controls.Add(Me.k63)
        Me.Panel2.Controls.Add(Me.s60)
        Me.Panel2.Controls.Add(Me.k61)
        Me.Panel2.Controls.Add(Me.s58)
        Me.Panel2.Controls.Add(Me.k59)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Controls.Add(Me.s56)
        Me.Panel2.Controls.Add(Me.k57)
        Me.Panel2.Controls.Add(Me.Label40)
        Me.Panel2.Controls.Add(Me.s54)
        Me.Panel2.Controls.Add(Me.k55)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.s52)
        Me.Panel2.Controls.Add(Me.k53)
        Me.Panel2.Controls.Add(Me.Label35)
        Me.Panel2.Controls.Add(Me.s50)
        Me.Panel2.Controls.Add(Me.k51)
        Me.Panel2.Controls.Add(Me.Label36)
        Me.Panel2.Controls.Add(Me.s48)
        Me.Panel2.Controls.Add(Me.k49)
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Controls.Add(Me.s10)
        Me.Panel2.Controls.Add(Me.k11)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.s8)
        Me.Panel2.Controls.Add(Me.k9)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.s6)
        Me.Panel2.Controls.Add(Me.k7)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.s4)
        Me.Panel2.Controls.Add(Me.k5)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.s2)
        Me.Panel2.Controls.Add(Me.k3)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.s0)
        Me.Panel2.Controls.Add(Me.k1)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Location = New System.Drawing.Point(305, 74)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(272, 624)
        Me.Panel2.TabIndex = 123
        '
        's80
        '
        Me.s80.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s80.Location = New System.Drawing.Point(159, 581)
        Me.s80.MaxLength = 16
        Me.s80.Name = "s80"
        Me.s80.Size = New System.Drawing.Size(44, 23)
        Me.s80.TabIndex = 81
        '
        'k81
        '
        Me.k81.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k81.Location = New System.Drawing.Point(209, 581)
        Me.k81.MaxLength = 16
        Me.k81.Name = "k81"
        Me.k81.Size = New System.Drawing.Size(44, 23)
        Me.k81.TabIndex = 82
        '
        'n79
        '
        Me.n79.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.n79.Location = New System.Drawing.Point(20, 552)
        Me.n79.MaxLength = 40
        Me.n79.Name = "n79"
        Me.n79.Size = New System.Drawing.Size(133, 23)
        Me.n79.TabIndex = 78
        '
        'n77
        '
        Me.n77.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.n77.Location = New System.Drawing.Point(20, 494)
        Me.n77.MaxLength = 40
        Me.n77.Name = "n77"
        Me.n77.Size = New System.Drawing.Size(133, 23)
        Me.n77.TabIndex = 72
        '
        'n78
        '
        Me.n78.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.n78.Location = New System.Drawing.Point(20, 523)
        Me.n78.MaxLength = 40
        Me.n78.Name = "n78"
        Me.n78.Size = New System.Drawing.Size(133, 23)
        Me.n78.TabIndex = 75
        '
        's75
        '
        Me.s75.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s75.Location = New System.Drawing.Point(159, 552)
        Me.s75.MaxLength = 16
        Me.s75.Name = "s75"
        Me.s75.Size = New System.Drawing.Size(44, 23)
        Me.s75.TabIndex = 79
        '
        'k76
        '
        Me.k76.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k76.Location = New System.Drawing.Point(209, 552)
        Me.k76.MaxLength = 16
        Me.k76.Name = "k76"
        Me.k76.Size = New System.Drawing.Size(44, 23)
        Me.k76.TabIndex = 80
        '
        's73
        '
        Me.s73.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s73.Location = New System.Drawing.Point(159, 523)
        Me.s73.MaxLength = 16
        Me.s73.Name = "s73"
        Me.s73.Size = New System.Drawing.Size(44, 23)
        Me.s73.TabIndex = 76
        '
        'k74
        '
        Me.k74.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k74.Location = New System.Drawing.Point(209, 523)
        Me.k74.MaxLength = 16
        Me.k74.Name = "k74"
        Me.k74.Size = New System.Drawing.Size(44, 23)
        Me.k74.TabIndex = 77
        '
        's71
        '
        Me.s71.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s71.Location = New System.Drawing.Point(159, 494)
        Me.s71.MaxLength = 16
        Me.s71.Name = "s71"
        Me.s71.Size = New System.Drawing.Size(44, 23)
        Me.s71.TabIndex = 73
        '
        'k72
        '
        Me.k72.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k72.Location = New System.Drawing.Point(209, 494)
        Me.k72.MaxLength = 16
        Me.k72.Name = "k72"
        Me.k72.Size = New System.Drawing.Size(44, 23)
        Me.k72.TabIndex = 74
        '
        's69
        '
        Me.s69.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s69.Location = New System.Drawing.Point(159, 465)
        Me.s69.MaxLength = 16
        Me.s69.Name = "s69"
        Me.s69.Size = New System.Drawing.Size(44, 23)
        Me.s69.TabIndex = 70
        '
        'k70
        '
        Me.k70.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k70.Location = New System.Drawing.Point(209, 465)
        Me.k70.MaxLength = 16
        Me.k70.Name = "k70"
        Me.k70.Size = New System.Drawing.Size(44, 23)
        Me.k70.TabIndex = 71
        '
        'n68
        '
        Me.n68.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.n68.Location = New System.Drawing.Point(20, 436)
        Me.n68.MaxLength = 40
        Me.n68.Name = "n68"
        Me.n68.Size = New System.Drawing.Size(133, 23)
        Me.n68.TabIndex = 67
        '
        'n66
        '
        Me.n66.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.n66.Location = New System.Drawing.Point(20, 378)
        Me.n66.MaxLength = 40
        Me.n66.Name = "n66"
        Me.n66.Size = New System.Drawing.Size(133, 23)
        Me.n66.TabIndex = 61
        '
        'n67
        '
        Me.n67.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.n67.Location = New System.Drawing.Point(20, 407)
        Me.n67.MaxLength = 40
        Me.n67.Name = "n67"
        Me.n67.Size = New System.Drawing.Size(133, 23)
        Me.n67.TabIndex = 64
        '
        's64
        '
        Me.s64.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s64.Location = New System.Drawing.Point(159, 436)
        Me.s64.MaxLength = 16
        Me.s64.Name = "s64"
        Me.s64.Size = New System.Drawing.Size(44, 23)
        Me.s64.TabIndex = 68
        '
        'k65
        '
        Me.k65.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k65.Location = New System.Drawing.Point(209, 436)
        Me.k65.MaxLength = 16
        Me.k65.Name = "k65"
        Me.k65.Size = New System.Drawing.Size(44, 23)
        Me.k65.TabIndex = 69
        '
        's62
        '
        Me.s62.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s62.Location = New System.Drawing.Point(159, 407)
        Me.s62.MaxLength = 16
        Me.s62.Name = "s62"
        Me.s62.Size = New System.Drawing.Size(44, 23)
        Me.s62.TabIndex = 65
        '
        'k63
        '
        Me.k63.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k63.Location = New System.Drawing.Point(209, 407)
        Me.k63.MaxLength = 16
        Me.k63.Name = "k63"
        Me.k63.Size = New System.Drawing.Size(44, 23)
        Me.k63.TabIndex = 66
        '
        's60
        '
        Me.s60.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s60.Location = New System.Drawing.Point(159, 378)
        Me.s60.MaxLength = 16
        Me.s60.Name = "s60"
        Me.s60.Size = New System.Drawing.Size(44, 23)
        Me.s60.TabIndex = 62
        '
        'k61
        '
        Me.k61.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k61.Location = New System.Drawing.Point(209, 378)
        Me.k61.MaxLength = 16
        Me.k61.Name = "k61"
        Me.k61.Size = New System.Drawing.Size(44, 23)
        Me.k61.TabIndex = 63
        '
        's58
        '
        Me.s58.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s58.Location = New System.Drawing.Point(159, 349)
        Me.s58.MaxLength = 16
        Me.s58.Name = "s58"
        Me.s58.Size = New System.Drawing.Size(44, 23)
        Me.s58.TabIndex = 59
        '
        'k59
        '
        Me.k59.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k59.Location = New System.Drawing.Point(209, 349)
        Me.k59.MaxLength = 16
        Me.k59.Name = "k59"
        Me.k59.Size = New System.Drawing.Size(44, 23)
        Me.k59.TabIndex = 60
        '
        's56
        '
        Me.s56.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s56.Location = New System.Drawing.Point(159, 320)
        Me.s56.MaxLength = 16
        Me.s56.Name = "s56"
        Me.s56.Size = New System.Drawing.Size(44, 23)
        Me.s56.TabIndex = 57
        '
        'k57
        '
        Me.k57.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k57.Location = New System.Drawing.Point(209, 320)
        Me.k57.MaxLength = 16
        Me.k57.Name = "k57"
        Me.k57.Size = New System.Drawing.Size(44, 23)
        Me.k57.TabIndex = 58
        '
        's54
        '
        Me.s54.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s54.Location = New System.Drawing.Point(159, 291)
        Me.s54.MaxLength = 16
        Me.s54.Name = "s54"
        Me.s54.Size = New System.Drawing.Size(44, 23)
        Me.s54.TabIndex = 55
        '
        'k55
        '
        Me.k55.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k55.Location = New System.Drawing.Point(209, 291)
        Me.k55.MaxLength = 16
        Me.k55.Name = "k55"
        Me.k55.Size = New System.Drawing.Size(44, 23)
        Me.k55.TabIndex = 56
        '
        's52
        '
        Me.s52.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s52.Location = New System.Drawing.Point(159, 262)
        Me.s52.MaxLength = 16
        Me.s52.Name = "s52"
        Me.s52.Size = New System.Drawing.Size(44, 23)
        Me.s52.TabIndex = 53
        '
        'k53
        '
        Me.k53.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k53.Location = New System.Drawing.Point(209, 262)
        Me.k53.MaxLength = 16
        Me.k53.Name = "k53"
        Me.k53.Size = New System.Drawing.Size(44, 23)
        Me.k53.TabIndex = 54
        '
        's50
        '
        Me.s50.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s50.Location = New System.Drawing.Point(159, 233)
        Me.s50.MaxLength = 16
        Me.s50.Name = "s50"
        Me.s50.Size = New System.Drawing.Size(44, 23)
        Me.s50.TabIndex = 51
        '
        'k51
        '
        Me.k51.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k51.Location = New System.Drawing.Point(209, 233)
        Me.k51.MaxLength = 16
        Me.k51.Name = "k51"
        Me.k51.Size = New System.Drawing.Size(44, 23)
        Me.k51.TabIndex = 52
        '
        's48
        '
        Me.s48.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s48.Location = New System.Drawing.Point(159, 204)
        Me.s48.MaxLength = 16
        Me.s48.Name = "s48"
        Me.s48.Size = New System.Drawing.Size(44, 23)
        Me.s48.TabIndex = 49
        '
        'k49
        '
        Me.k49.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k49.Location = New System.Drawing.Point(209, 204)
        Me.k49.MaxLength = 16
        Me.k49.Name = "k49"
        Me.k49.Size = New System.Drawing.Size(44, 23)
        Me.k49.TabIndex = 50
        '
        's10
        '
        Me.s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s10.Location = New System.Drawing.Point(159, 172)
        Me.s10.MaxLength = 16
        Me.s10.Name = "s10"
        Me.s10.Size = New System.Drawing.Size(44, 23)
        Me.s10.TabIndex = 47
        '
        'k11
        '
        Me.k11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k11.Location = New System.Drawing.Point(209, 172)
        Me.k11.MaxLength = 16
        Me.k11.Name = "k11"
        Me.k11.Size = New System.Drawing.Size(44, 23)
        Me.k11.TabIndex = 48
        '
        's8
        '
        Me.s8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s8.Location = New System.Drawing.Point(159, 143)
        Me.s8.MaxLength = 16
        Me.s8.Name = "s8"
        Me.s8.Size = New System.Drawing.Size(44, 23)
        Me.s8.TabIndex = 45
        '
        'k9
        '
        Me.k9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k9.Location = New System.Drawing.Point(209, 143)
        Me.k9.MaxLength = 16
        Me.k9.Name = "k9"
        Me.k9.Size = New System.Drawing.Size(44, 23)
        Me.k9.TabIndex = 46
        '
        's6
        '
        Me.s6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s6.Location = New System.Drawing.Point(159, 114)
        Me.s6.MaxLength = 16
        Me.s6.Name = "s6"
        Me.s6.Size = New System.Drawing.Size(44, 23)
        Me.s6.TabIndex = 43
        '
        'k7
        '
        Me.k7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k7.Location = New System.Drawing.Point(209, 114)
        Me.k7.MaxLength = 16
        Me.k7.Name = "k7"
        Me.k7.Size = New System.Drawing.Size(44, 23)
        Me.k7.TabIndex = 44
        '
        's4
        '
        Me.s4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s4.Location = New System.Drawing.Point(159, 85)
        Me.s4.MaxLength = 16
        Me.s4.Name = "s4"
        Me.s4.Size = New System.Drawing.Size(44, 23)
        Me.s4.TabIndex = 41
        '
        'k5
        '
        Me.k5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k5.Location = New System.Drawing.Point(209, 85)
        Me.k5.MaxLength = 16
        Me.k5.Name = "k5"
        Me.k5.Size = New System.Drawing.Size(44, 23)
        Me.k5.TabIndex = 42
        '
        's2
        '
        Me.s2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s2.Location = New System.Drawing.Point(159, 56)
        Me.s2.MaxLength = 16
        Me.s2.Name = "s2"
        Me.s2.Size = New System.Drawing.Size(44, 23)
        Me.s2.TabIndex = 39
        '
        'k3
        '
        Me.k3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k3.Location = New System.Drawing.Point(209, 56)
        Me.k3.MaxLength = 16
        Me.k3.Name = "k3"
        Me.k3.Size = New System.Drawing.Size(44, 23)
        Me.k3.TabIndex = 40
        '
        's0
        '
        Me.s0.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s0.Location = New System.Drawing.Point(159, 27)
        Me.s0.MaxLength = 16
        Me.s0.Name = "s0"
        Me.s0.Size = New System.Drawing.Size(44, 23)
        Me.s0.TabIndex = 37
        '
        'k1
        '
        Me.k1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k1.Location = New System.Drawing.Point(209, 27)
        Me.k1.MaxLength = 16
        Me.k1.Name = "k1"
        Me.k1.Size = New System.Drawing.Size(44, 23)
        Me.k1.TabIndex = 38
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.Location = New System.Drawing.Point(205, 2)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 24)
        Me.Label20.TabIndex = 96
        Me.Label20.Text = "Kolon"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label21.Location = New System.Drawing.Point(155, 2)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(46, 24)
        Me.Label21.TabIndex = 95
        Me.Label21.Text = "Satır"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.Location = New System.Drawing.Point(19, 2)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(86, 24)
        Me.Label22.TabIndex = 94
        Me.Label22.Text = "Açıklama"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.s46)
        Me.Panel3.Controls.Add(Me.k47)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.s44)
        Me.Panel3.Controls.Add(Me.k45)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.s42)
        Me.Panel3.Controls.Add(Me.k43)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.s40)
        Me.Panel3.Controls.Add(Me.k41)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.s38)
        Me.Panel3.Controls.Add(Me.k39)
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Controls.Add(Me.s36)
        Me.Panel3.Controls.Add(Me.k37)
        Me.Panel3.Controls.Add(Me.Label26)
        Me.Panel3.Controls.Add(Me.s34)
        Me.Panel3.Controls.Add(Me.k35)
        Me.Panel3.Controls.Add(Me.Label27)
        Me.Panel3.Controls.Add(Me.s32)
        Me.Panel3.Controls.Add(Me.k33)
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Controls.Add(Me.s30)
        Me.Panel3.Controls.Add(Me.k31)
        Me.Panel3.Controls.Add(Me.Label29)
        Me.Panel3.Controls.Add(Me.Label30)
        Me.Panel3.Controls.Add(Me.Label32)
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Location = New System.Drawing.Point(12, 374)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(287, 324)
        Me.Panel3.TabIndex = 123
        '
        's46
        '
        Me.s46.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s46.Location = New System.Drawing.Point(162, 261)
        Me.s46.MaxLength = 16
        Me.s46.Name = "s46"
        Me.s46.Size = New System.Drawing.Size(44, 23)
        Me.s46.TabIndex = 35
        '
        'k47
        '
        Me.k47.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k47.Location = New System.Drawing.Point(212, 261)
        Me.k47.MaxLength = 16
        Me.k47.Name = "k47"
        Me.k47.Size = New System.Drawing.Size(44, 23)
        Me.k47.TabIndex = 36
        '
        's44
        '
        Me.s44.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s44.Location = New System.Drawing.Point(162, 232)
        Me.s44.MaxLength = 16
        Me.s44.Name = "s44"
        Me.s44.Size = New System.Drawing.Size(44, 23)
        Me.s44.TabIndex = 33
        '
        'k45
        '
        Me.k45.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k45.Location = New System.Drawing.Point(212, 232)
        Me.k45.MaxLength = 16
        Me.k45.Name = "k45"
        Me.k45.Size = New System.Drawing.Size(44, 23)
        Me.k45.TabIndex = 34
        '
        's42
        '
        Me.s42.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s42.Location = New System.Drawing.Point(162, 203)
        Me.s42.MaxLength = 16
        Me.s42.Name = "s42"
        Me.s42.Size = New System.Drawing.Size(44, 23)
        Me.s42.TabIndex = 31
        '
        'k43
        '
        Me.k43.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k43.Location = New System.Drawing.Point(212, 203)
        Me.k43.MaxLength = 16
        Me.k43.Name = "k43"
        Me.k43.Size = New System.Drawing.Size(44, 23)
        Me.k43.TabIndex = 32
        '
        's40
        '
        Me.s40.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s40.Location = New System.Drawing.Point(162, 174)
        Me.s40.MaxLength = 16
        Me.s40.Name = "s40"
        Me.s40.Size = New System.Drawing.Size(44, 23)
        Me.s40.TabIndex = 29
        '
        'k41
        '
        Me.k41.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k41.Location = New System.Drawing.Point(212, 174)
        Me.k41.MaxLength = 16
        Me.k41.Name = "k41"
        Me.k41.Size = New System.Drawing.Size(44, 23)
        Me.k41.TabIndex = 30
        '
        's38
        '
        Me.s38.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s38.Location = New System.Drawing.Point(162, 145)
        Me.s38.MaxLength = 16
        Me.s38.Name = "s38"
        Me.s38.Size = New System.Drawing.Size(44, 23)
        Me.s38.TabIndex = 27
        '
        'k39
        '
        Me.k39.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k39.Location = New System.Drawing.Point(212, 145)
        Me.k39.MaxLength = 16
        Me.k39.Name = "k39"
        Me.k39.Size = New System.Drawing.Size(44, 23)
        Me.k39.TabIndex = 28
        '
        's36
        '
        Me.s36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s36.Location = New System.Drawing.Point(162, 116)
        Me.s36.MaxLength = 16
        Me.s36.Name = "s36"
        Me.s36.Size = New System.Drawing.Size(44, 23)
        Me.s36.TabIndex = 25
        '
        'k37
        '
        Me.k37.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k37.Location = New System.Drawing.Point(212, 116)
        Me.k37.MaxLength = 16
        Me.k37.Name = "k37"
        Me.k37.Size = New System.Drawing.Size(44, 23)
        Me.k37.TabIndex = 26
        '
        's34
        '
        Me.s34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s34.Location = New System.Drawing.Point(162, 87)
        Me.s34.MaxLength = 16
        Me.s34.Name = "s34"
        Me.s34.Size = New System.Drawing.Size(44, 23)
        Me.s34.TabIndex = 23
        '
        'k35
        '
        Me.k35.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k35.Location = New System.Drawing.Point(212, 87)
        Me.k35.MaxLength = 16
        Me.k35.Name = "k35"
        Me.k35.Size = New System.Drawing.Size(44, 23)
        Me.k35.TabIndex = 24
        '
        's32
        '
        Me.s32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s32.Location = New System.Drawing.Point(162, 58)
        Me.s32.MaxLength = 16
        Me.s32.Name = "s32"
        Me.s32.Size = New System.Drawing.Size(44, 23)
        Me.s32.TabIndex = 21
        '
        'k33
        '
        Me.k33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k33.Location = New System.Drawing.Point(212, 58)
        Me.k33.MaxLength = 16
        Me.k33.Name = "k33"
        Me.k33.Size = New System.Drawing.Size(44, 23)
        Me.k33.TabIndex = 22
        '
        's30
        '
        Me.s30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s30.Location = New System.Drawing.Point(162, 29)
        Me.s30.MaxLength = 16
        Me.s30.Name = "s30"
        Me.s30.Size = New System.Drawing.Size(44, 23)
        Me.s30.TabIndex = 19
        '
        'k31
        '
        Me.k31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k31.Location = New System.Drawing.Point(212, 29)
        Me.k31.MaxLength = 16
        Me.k31.Name = "k31"
        Me.k31.Size = New System.Drawing.Size(44, 23)
        Me.k31.TabIndex = 20
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label29.Location = New System.Drawing.Point(208, 2)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(59, 24)
        Me.Label29.TabIndex = 96
        Me.Label29.Text = "Kolon"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label30.Location = New System.Drawing.Point(158, 2)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(46, 24)
        Me.Label30.TabIndex = 95
        Me.Label30.Text = "Satır"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label32.Location = New System.Drawing.Point(19, 2)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(86, 24)
        Me.Label32.TabIndex = 94
        Me.Label32.Text = "Açıklama"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.s98)
        Me.Panel5.Controls.Add(Me.k99)
        Me.Panel5.Controls.Add(Me.Label42)
        Me.Panel5.Controls.Add(Me.s96)
        Me.Panel5.Controls.Add(Me.k97)
        Me.Panel5.Controls.Add(Me.Label43)
        Me.Panel5.Controls.Add(Me.s94)
        Me.Panel5.Controls.Add(Me.k95)
        Me.Panel5.Controls.Add(Me.Label44)
        Me.Panel5.Controls.Add(Me.s92)
        Me.Panel5.Controls.Add(Me.k93)
        Me.Panel5.Controls.Add(Me.Label45)
        Me.Panel5.Controls.Add(Me.s90)
        Me.Panel5.Controls.Add(Me.k91)
        Me.Panel5.Controls.Add(Me.Label46)
        Me.Panel5.Controls.Add(Me.s88)
        Me.Panel5.Controls.Add(Me.k89)
        Me.Panel5.Controls.Add(Me.Label47)
        Me.Panel5.Controls.Add(Me.s86)
        Me.Panel5.Controls.Add(Me.k87)
        Me.Panel5.Controls.Add(Me.Label48)
        Me.Panel5.Controls.Add(Me.s84)
        Me.Panel5.Controls.Add(Me.k85)
        Me.Panel5.Controls.Add(Me.Label49)
        Me.Panel5.Controls.Add(Me.s82)
        Me.Panel5.Controls.Add(Me.k83)
        Me.Panel5.Controls.Add(Me.Label50)
        Me.Panel5.Controls.Add(Me.Label51)
        Me.Panel5.Controls.Add(Me.Label52)
        Me.Panel5.Controls.Add(Me.Label53)
        Me.Panel5.Location = New System.Drawing.Point(583, 75)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(287, 294)
        Me.Panel5.TabIndex = 121
        '
        's98
        '
        Me.s98.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s98.Location = New System.Drawing.Point(162, 259)
        Me.s98.MaxLength = 16
        Me.s98.Name = "s98"
        Me.s98.Size = New System.Drawing.Size(44, 23)
        Me.s98.TabIndex = 17
        '
        'k99
        '
        Me.k99.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k99.Location = New System.Drawing.Point(212, 259)
        Me.k99.MaxLength = 16
        Me.k99.Name = "k99"
        Me.k99.Size = New System.Drawing.Size(44, 23)
        Me.k99.TabIndex = 18
        '
        's96
        '
        Me.s96.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s96.Location = New System.Drawing.Point(162, 230)
        Me.s96.MaxLength = 16
        Me.s96.Name = "s96"
        Me.s96.Size = New System.Drawing.Size(44, 23)
        Me.s96.TabIndex = 15
        '
        'k97
        '
        Me.k97.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k97.Location = New System.Drawing.Point(212, 230)
        Me.k97.MaxLength = 16
        Me.k97.Name = "k97"
        Me.k97.Size = New System.Drawing.Size(44, 23)
        Me.k97.TabIndex = 16
        '
        's94
        '
        Me.s94.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s94.Location = New System.Drawing.Point(162, 201)
        Me.s94.MaxLength = 16
        Me.s94.Name = "s94"
        Me.s94.Size = New System.Drawing.Size(44, 23)
        Me.s94.TabIndex = 13
        '
        'k95
        '
        Me.k95.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k95.Location = New System.Drawing.Point(212, 201)
        Me.k95.MaxLength = 16
        Me.k95.Name = "k95"
        Me.k95.Size = New System.Drawing.Size(44, 23)
        Me.k95.TabIndex = 14
        '
        's92
        '
        Me.s92.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s92.Location = New System.Drawing.Point(162, 172)
        Me.s92.MaxLength = 16
        Me.s92.Name = "s92"
        Me.s92.Size = New System.Drawing.Size(44, 23)
        Me.s92.TabIndex = 11
        '
        'k93
        '
        Me.k93.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k93.Location = New System.Drawing.Point(212, 172)
        Me.k93.MaxLength = 16
        Me.k93.Name = "k93"
        Me.k93.Size = New System.Drawing.Size(44, 23)
        Me.k93.TabIndex = 12
        '
        's90
        '
        Me.s90.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s90.Location = New System.Drawing.Point(162, 143)
        Me.s90.MaxLength = 16
        Me.s90.Name = "s90"
        Me.s90.Size = New System.Drawing.Size(44, 23)
        Me.s90.TabIndex = 9
        '
        'k91
        '
        Me.k91.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k91.Location = New System.Drawing.Point(212, 143)
        Me.k91.MaxLength = 16
        Me.k91.Name = "k91"
        Me.k91.Size = New System.Drawing.Size(44, 23)
        Me.k91.TabIndex = 10
        '
        's88
        '
        Me.s88.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s88.Location = New System.Drawing.Point(162, 114)
        Me.s88.MaxLength = 16
        Me.s88.Name = "s88"
        Me.s88.Size = New System.Drawing.Size(44, 23)
        Me.s88.TabIndex = 7
        '
        'k89
        '
        Me.k89.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k89.Location = New System.Drawing.Point(212, 114)
        Me.k89.MaxLength = 16
        Me.k89.Name = "k89"
        Me.k89.Size = New System.Drawing.Size(44, 23)
        Me.k89.TabIndex = 8
        '
        's86
        '
        Me.s86.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s86.Location = New System.Drawing.Point(162, 85)
        Me.s86.MaxLength = 16
        Me.s86.Name = "s86"
        Me.s86.Size = New System.Drawing.Size(44, 23)
        Me.s86.TabIndex = 5
        '
        'k87
        '
        Me.k87.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k87.Location = New System.Drawing.Point(212, 85)
        Me.k87.MaxLength = 16
        Me.k87.Name = "k87"
        Me.k87.Size = New System.Drawing.Size(44, 23)
        Me.k87.TabIndex = 6
        '
        's84
        '
        Me.s84.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s84.Location = New System.Drawing.Point(162, 56)
        Me.s84.MaxLength = 16
        Me.s84.Name = "s84"
        Me.s84.Size = New System.Drawing.Size(44, 23)
        Me.s84.TabIndex = 3
        '
        'k85
        '
        Me.k85.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k85.Location = New System.Drawing.Point(212, 56)
        Me.k85.MaxLength = 16
        Me.k85.Name = "k85"
        Me.k85.Size = New System.Drawing.Size(44, 23)
        Me.k85.TabIndex = 4
        '
        's82
        '
        Me.s82.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.s82.Location = New System.Drawing.Point(162, 27)
        Me.s82.MaxLength = 16
        Me.s82.Name = "s82"
        Me.s82.Size = New System.Drawing.Size(44, 23)
        Me.s82.TabIndex = 1
        '
        'k83
        '
        Me.k83.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.k83.Location = New System.Drawing.Point(212, 27)
        Me.k83.MaxLength = 16
        Me.k83.Name = "k83"
        Me.k83.Size = New System.Drawing.Size(44, 23)
        Me.k83.TabIndex = 2
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label50.Location = New System.Drawing.Point(208, -1)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(59, 24)
        Me.Label50.TabIndex = 96
        Me.Label50.Text = "Kolon"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label51.Location = New System.Drawing.Point(158, -1)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(46, 24)
        Me.Label51.TabIndex = 95
        Me.Label51.Text = "Satır"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label52.Location = New System.Drawing.Point(19, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(55, 24)
        Me.Label52.TabIndex = 94
        Me.Label52.Text = "Diğer"
        '
        'İrsaliyeDizaynı
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "İrsaliyeDizaynı"
        Me.Text = "MibeLio.net  "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StokKoduLabel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents s80 As System.Windows.Forms.TextBox
    Friend WithEvents k81 As System.Windows.Forms.TextBox
    Friend WithEvents n79 As System.Windows.Forms.TextBox
    Friend WithEvents n77 As System.Windows.Forms.TextBox
    Friend WithEvents n78 As System.Windows.Forms.TextBox
    Friend WithEvents s75 As System.Windows.Forms.TextBox
    Friend WithEvents k76 As System.Windows.Forms.TextBox
    Friend WithEvents s73 As System.Windows.Forms.TextBox
    Friend WithEvents k74 As System.Windows.Forms.TextBox
    Friend WithEvents s71 As System.Windows.Forms.TextBox
    Friend WithEvents k72 As System.Windows.Forms.TextBox
    Friend WithEvents s69 As System.Windows.Forms.TextBox
    Friend WithEvents k70 As System.Windows.Forms.TextBox
    Friend WithEvents k61 As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents s98 As System.Windows.Forms.TextBox
    Friend WithEvents k99 As System.Windows.Forms.TextBox
    Friend WithEvents s96 As System.Windows.Forms.TextBox
    Friend WithEvents k97 As System.Windows.Forms.TextBox
    Friend WithEvents s94 As System.Windows.Forms.TextBox
    Friend WithEvents k95 As System.Windows.Forms.TextBox
    Friend WithEvents s92 As System.Windows.Forms.TextBox
    Friend WithEvents k93 As System.Windows.Forms.TextBox
    Friend WithEvents s90 As System.Windows.Forms.TextBox
    Friend WithEvents k91 As System.Windows.Forms.TextBox
    Friend WithEvents s88 As System.Windows.Forms.TextBox
    Friend WithEvents k89 As System.Windows.Forms.TextBox
    Friend WithEvents s86 As System.Windows.Forms.TextBox
    Friend WithEvents k87 As System.Windows.Forms.TextBox
    Friend WithEvents s84 As System.Windows.Forms.TextBox
    Friend WithEvents k85 As System.Windows.Forms.TextBox
    Friend WithEvents s82 As System.Windows.Forms.TextBox
    Friend WithEvents k83 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
End Class
