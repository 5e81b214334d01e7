Partial Class Rapor1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Rapor1))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ibul = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NORTENIX_STOKBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DATADataSet = New AKTAR.DATADataSet()
        Me.NORTENIX_STOKTableAdapter = New AKTAR.DATADataSetTableAdapters.NORTENIX_STOKTableAdapter()
        Me.NORTENIX_CARITableAdapter = New AKTAR.DATADataSetTableAdapters.NORTENIX_CARITableAdapter()
        Me.KAPAT = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.YAZDIR = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.CariKodu1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CariKodu2 = New System.Windows.Forms.TextBox()
        Me.Bakiye2 = New System.Windows.Forms.TextBox()
        Me.Bakiye1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BakiyeTipi = New System.Windows.Forms.ComboBox()
        Me.Seç1 = New System.Windows.Forms.Button()
        Me.Seç2 = New System.Windows.Forms.Button()
        Me.FYAZDIR = New System.Windows.Forms.Button()
        Me.PrintPreviewDialog2 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Tarih1 = New System.Windows.Forms.DateTimePicker()
        Me.Tarih2 = New System.Windows.Forms.DateTimePicker()
        Me.EXCEL = New System.Windows.Forms.Button()
        Me.PrintDialog2 = New System.Windows.Forms.PrintDialog()
        Me.BOYUT = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SIRALAMA = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ÖZELKOD1 = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Mesaj1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.vade2 = New System.Windows.Forms.DateTimePicker()
        Me.vade1 = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.vadefiltre = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        CType(Me.NORTENIX_STOKBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DATADataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(306, 169)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(142, 24)
        Me.Label3.TabIndex = 102
        Me.Label3.Text = "Bakiye Aralığı:"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ibul)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 40)
        Me.Panel1.TabIndex = 113
        '
        'ibul
        '
        Me.ibul.Location = New System.Drawing.Point(959, 14)
        Me.ibul.Name = "ibul"
        Me.ibul.Size = New System.Drawing.Size(28, 20)
        Me.ibul.TabIndex = 172
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(335, 31)
        Me.Label1.TabIndex = 93
        Me.Label1.Text = "Cari Hesap Bakiye Raporu"
        '
        'NORTENIX_STOKBindingSource
        '
        Me.NORTENIX_STOKBindingSource.DataMember = "NORTENIX_STOK"
        Me.NORTENIX_STOKBindingSource.DataSource = Me.DATADataSet
        '
        'DATADataSet
        '
        Me.DATADataSet.DataSetName = "DATADataSet"
        Me.DATADataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'NORTENIX_STOKTableAdapter
        '
        Me.NORTENIX_STOKTableAdapter.ClearBeforeFill = True
        '
        'NORTENIX_CARITableAdapter
        '
        Me.NORTENIX_CARITableAdapter.ClearBeforeFill = True
        '
        'KAPAT
        '
        Me.KAPAT.Location = New System.Drawing.Point(813, 602)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 50)
        Me.KAPAT.TabIndex = 110
        Me.KAPAT.Text = "KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip1.TabIndex = 109
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'YAZDIR
        '
        Me.YAZDIR.Location = New System.Drawing.Point(423, 602)
        Me.YAZDIR.Name = "YAZDIR"
        Me.YAZDIR.Size = New System.Drawing.Size(124, 50)
        Me.YAZDIR.TabIndex = 119
        Me.YAZDIR.Text = "YAZDIR"
        Me.YAZDIR.UseVisualStyleBackColor = True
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
        'CariKodu1
        '
        Me.CariKodu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CariKodu1.Location = New System.Drawing.Point(454, 129)
        Me.CariKodu1.Name = "CariKodu1"
        Me.CariKodu1.Size = New System.Drawing.Size(141, 29)
        Me.CariKodu1.TabIndex = 1
        Me.CariKodu1.Text = "C0001"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(275, 132)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(173, 24)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "Cari Kodu Aralığı:"
        '
        'CariKodu2
        '
        Me.CariKodu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CariKodu2.Location = New System.Drawing.Point(666, 129)
        Me.CariKodu2.Name = "CariKodu2"
        Me.CariKodu2.Size = New System.Drawing.Size(141, 29)
        Me.CariKodu2.TabIndex = 2
        Me.CariKodu2.Text = "C9999"
        '
        'Bakiye2
        '
        Me.Bakiye2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Bakiye2.Location = New System.Drawing.Point(601, 164)
        Me.Bakiye2.Name = "Bakiye2"
        Me.Bakiye2.ReadOnly = True
        Me.Bakiye2.Size = New System.Drawing.Size(141, 29)
        Me.Bakiye2.TabIndex = 4
        Me.Bakiye2.Text = "99999999"
        Me.Bakiye2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Bakiye1
        '
        Me.Bakiye1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Bakiye1.Location = New System.Drawing.Point(454, 164)
        Me.Bakiye1.Name = "Bakiye1"
        Me.Bakiye1.ReadOnly = True
        Me.Bakiye1.Size = New System.Drawing.Size(141, 29)
        Me.Bakiye1.TabIndex = 3
        Me.Bakiye1.Text = "1"
        Me.Bakiye1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(336, 272)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 24)
        Me.Label4.TabIndex = 124
        Me.Label4.Text = "BakiyeTipi:"
        '
        'BakiyeTipi
        '
        Me.BakiyeTipi.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BakiyeTipi.FormattingEnabled = True
        Me.BakiyeTipi.Items.AddRange(New Object() {"Tümü", "Borçlular", "Alacaklılar", "Tümü Tüm Cariler"})
        Me.BakiyeTipi.Location = New System.Drawing.Point(454, 269)
        Me.BakiyeTipi.Name = "BakiyeTipi"
        Me.BakiyeTipi.Size = New System.Drawing.Size(288, 32)
        Me.BakiyeTipi.TabIndex = 5
        Me.BakiyeTipi.Text = "Tümü"
        '
        'Seç1
        '
        Me.Seç1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Seç1.Location = New System.Drawing.Point(601, 130)
        Me.Seç1.Name = "Seç1"
        Me.Seç1.Size = New System.Drawing.Size(59, 29)
        Me.Seç1.TabIndex = 125
        Me.Seç1.Text = "Seç1"
        Me.Seç1.UseVisualStyleBackColor = True
        '
        'Seç2
        '
        Me.Seç2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Seç2.Location = New System.Drawing.Point(813, 130)
        Me.Seç2.Name = "Seç2"
        Me.Seç2.Size = New System.Drawing.Size(59, 29)
        Me.Seç2.TabIndex = 126
        Me.Seç2.Text = "Seç2"
        Me.Seç2.UseVisualStyleBackColor = True
        '
        'FYAZDIR
        '
        Me.FYAZDIR.Location = New System.Drawing.Point(683, 602)
        Me.FYAZDIR.Name = "FYAZDIR"
        Me.FYAZDIR.Size = New System.Drawing.Size(124, 50)
        Me.FYAZDIR.TabIndex = 127
        Me.FYAZDIR.Text = "FİLTRELİ YAZDIR"
        Me.FYAZDIR.UseVisualStyleBackColor = True
        '
        'PrintPreviewDialog2
        '
        Me.PrintPreviewDialog2.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog2.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog2.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog2.Enabled = True
        Me.PrintPreviewDialog2.Icon = CType(resources.GetObject("PrintPreviewDialog2.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog2.Name = "PrintPreviewDialog2"
        Me.PrintPreviewDialog2.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(319, 201)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(129, 24)
        Me.Label5.TabIndex = 130
        Me.Label5.Text = "Tarih Aralığı:"
        '
        'Tarih1
        '
        Me.Tarih1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Tarih1.Location = New System.Drawing.Point(454, 199)
        Me.Tarih1.Name = "Tarih1"
        Me.Tarih1.Size = New System.Drawing.Size(141, 29)
        Me.Tarih1.TabIndex = 131
        Me.Tarih1.Value = New Date(2016, 1, 1, 0, 0, 0, 0)
        '
        'Tarih2
        '
        Me.Tarih2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Tarih2.Location = New System.Drawing.Point(601, 199)
        Me.Tarih2.Name = "Tarih2"
        Me.Tarih2.Size = New System.Drawing.Size(141, 29)
        Me.Tarih2.TabIndex = 132
        Me.Tarih2.Value = New Date(2016, 12, 31, 0, 0, 0, 0)
        '
        'EXCEL
        '
        Me.EXCEL.Location = New System.Drawing.Point(553, 602)
        Me.EXCEL.Name = "EXCEL"
        Me.EXCEL.Size = New System.Drawing.Size(124, 50)
        Me.EXCEL.TabIndex = 133
        Me.EXCEL.Text = "EXCEL"
        Me.EXCEL.UseVisualStyleBackColor = True
        '
        'PrintDialog2
        '
        Me.PrintDialog2.UseEXDialog = True
        '
        'BOYUT
        '
        Me.BOYUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BOYUT.FormattingEnabled = True
        Me.BOYUT.Items.AddRange(New Object() {"NORMAL", "NORMAL-ÇİZGİLİ", "KÜÇÜK"})
        Me.BOYUT.Location = New System.Drawing.Point(454, 342)
        Me.BOYUT.Name = "BOYUT"
        Me.BOYUT.Size = New System.Drawing.Size(141, 32)
        Me.BOYUT.TabIndex = 167
        Me.BOYUT.Text = "NORMAL"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(380, 345)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 24)
        Me.Label6.TabIndex = 166
        Me.Label6.Text = "Boyut:"
        '
        'SIRALAMA
        '
        Me.SIRALAMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SIRALAMA.FormattingEnabled = True
        Me.SIRALAMA.Items.AddRange(New Object() {"CARİ KODU", "ÜNVANI"})
        Me.SIRALAMA.Location = New System.Drawing.Point(454, 380)
        Me.SIRALAMA.Name = "SIRALAMA"
        Me.SIRALAMA.Size = New System.Drawing.Size(141, 32)
        Me.SIRALAMA.TabIndex = 169
        Me.SIRALAMA.Text = "CARİ KODU"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(352, 383)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 24)
        Me.Label7.TabIndex = 168
        Me.Label7.Text = "Sıralama:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(335, 310)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 24)
        Me.Label8.TabIndex = 170
        Me.Label8.Text = "Özel Kod1:"
        '
        'ÖZELKOD1
        '
        Me.ÖZELKOD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ÖZELKOD1.Location = New System.Drawing.Point(454, 307)
        Me.ÖZELKOD1.Name = "ÖZELKOD1"
        Me.ÖZELKOD1.Size = New System.Drawing.Size(141, 29)
        Me.ÖZELKOD1.TabIndex = 171
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mesaj1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 710)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.StatusStrip1.TabIndex = 181
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Mesaj1
        '
        Me.Mesaj1.Name = "Mesaj1"
        Me.Mesaj1.Size = New System.Drawing.Size(67, 19)
        Me.Mesaj1.Text = "Mesaj1"
        '
        'vade2
        '
        Me.vade2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.vade2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.vade2.Location = New System.Drawing.Point(601, 234)
        Me.vade2.Name = "vade2"
        Me.vade2.Size = New System.Drawing.Size(141, 29)
        Me.vade2.TabIndex = 184
        Me.vade2.Value = New Date(2016, 12, 31, 0, 0, 0, 0)
        '
        'vade1
        '
        Me.vade1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.vade1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.vade1.Location = New System.Drawing.Point(454, 234)
        Me.vade1.Name = "vade1"
        Me.vade1.Size = New System.Drawing.Size(141, 29)
        Me.vade1.TabIndex = 183
        Me.vade1.Value = New Date(2016, 1, 1, 0, 0, 0, 0)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(319, 236)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(130, 24)
        Me.Label9.TabIndex = 182
        Me.Label9.Text = "Vade Aralığı:"
        '
        'vadefiltre
        '
        Me.vadefiltre.AutoSize = True
        Me.vadefiltre.Location = New System.Drawing.Point(748, 243)
        Me.vadefiltre.Name = "vadefiltre"
        Me.vadefiltre.Size = New System.Drawing.Size(76, 17)
        Me.vadefiltre.TabIndex = 185
        Me.vadefiltre.Text = "Vade Filtre"
        Me.vadefiltre.UseVisualStyleBackColor = True
        '
        'Rapor1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.ControlBox = False
        Me.Controls.Add(Me.vadefiltre)
        Me.Controls.Add(Me.vade2)
        Me.Controls.Add(Me.vade1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ÖZELKOD1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.SIRALAMA)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.BOYUT)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.EXCEL)
        Me.Controls.Add(Me.Tarih2)
        Me.Controls.Add(Me.Tarih1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.FYAZDIR)
        Me.Controls.Add(Me.Seç2)
        Me.Controls.Add(Me.Seç1)
        Me.Controls.Add(Me.BakiyeTipi)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Bakiye2)
        Me.Controls.Add(Me.Bakiye1)
        Me.Controls.Add(Me.CariKodu2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CariKodu1)
        Me.Controls.Add(Me.YAZDIR)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "Rapor1"
        Me.Text = "MibeLio.net  "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.NORTENIX_STOKBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DATADataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
