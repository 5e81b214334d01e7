<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rapor4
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Rapor4))
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.CariKodu = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.NORTENIX_STOKBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DATADataSet = New AKTAR.DATADataSet()
        Me.NORTENIX_CARITableAdapter = New AKTAR.DATADataSetTableAdapters.NORTENIX_CARITableAdapter()
        Me.KAPAT = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.NORTENIX_STOKTableAdapter = New AKTAR.DATADataSetTableAdapters.NORTENIX_STOKTableAdapter()
        Me.EXCEL = New System.Windows.Forms.Button()
        Me.PrintDialog2 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog2 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.CariKodu_Seç = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.AYLIK = New System.Windows.Forms.ComboBox()
        Me.EXCEL1 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Mesaj1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.EXCEL2 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.NORTENIX_STOKBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DATADataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'CariKodu
        '
        Me.CariKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CariKodu.Location = New System.Drawing.Point(387, 185)
        Me.CariKodu.Name = "CariKodu"
        Me.CariKodu.Size = New System.Drawing.Size(237, 29)
        Me.CariKodu.TabIndex = 133
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(208, 188)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(173, 24)
        Me.Label3.TabIndex = 126
        Me.Label3.Text = "Cari Kodu Aralığı:"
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(189, 150)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(192, 24)
        Me.Label2.TabIndex = 125
        Me.Label2.Text = "Dönem Aralığı (Ay):"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(256, 31)
        Me.Label1.TabIndex = 93
        Me.Label1.Text = "Muhasebeci Raporu"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 40)
        Me.Panel1.TabIndex = 130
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
        'NORTENIX_CARITableAdapter
        '
        Me.NORTENIX_CARITableAdapter.ClearBeforeFill = True
        '
        'KAPAT
        '
        Me.KAPAT.Location = New System.Drawing.Point(131, 636)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 50)
        Me.KAPAT.TabIndex = 128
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
        Me.MenuStrip1.TabIndex = 127
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'NORTENIX_STOKTableAdapter
        '
        Me.NORTENIX_STOKTableAdapter.ClearBeforeFill = True
        '
        'EXCEL
        '
        Me.EXCEL.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.EXCEL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.EXCEL.Location = New System.Drawing.Point(131, 333)
        Me.EXCEL.Name = "EXCEL"
        Me.EXCEL.Size = New System.Drawing.Size(358, 46)
        Me.EXCEL.TabIndex = 134
        Me.EXCEL.Text = "ÖZET EXCEL RAPOR1"
        Me.EXCEL.UseVisualStyleBackColor = False
        '
        'PrintDialog2
        '
        Me.PrintDialog2.UseEXDialog = True
        '
        'PrintPreviewDialog2
        '
        Me.PrintPreviewDialog2.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog2.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog2.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog2.Enabled = True
        Me.PrintPreviewDialog2.Icon = CType(resources.GetObject("PrintPreviewDialog2.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog2.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog2.Visible = False
        '
        'CariKodu_Seç
        '
        Me.CariKodu_Seç.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CariKodu_Seç.Location = New System.Drawing.Point(630, 185)
        Me.CariKodu_Seç.Name = "CariKodu_Seç"
        Me.CariKodu_Seç.Size = New System.Drawing.Size(122, 29)
        Me.CariKodu_Seç.TabIndex = 135
        Me.CariKodu_Seç.Text = "Seç"
        Me.CariKodu_Seç.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(68, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(903, 31)
        Me.Label4.TabIndex = 136
        Me.Label4.Text = "Not : Bu rapor muhasebe bürolarına aylık verilerin gönderilmesini sağlayan"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(137, 102)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(426, 31)
        Me.Label5.TabIndex = 137
        Me.Label5.Text = "işlemleri kolaylaştıran bir rapordur."
        '
        'AYLIK
        '
        Me.AYLIK.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.AYLIK.FormattingEnabled = True
        Me.AYLIK.Items.AddRange(New Object() {"OCAK", "ŞUBAT", "MART", "NİSAN", "MAYIS", "HAZİRAN", "TEMMUZ", "AĞUSTOS", "EYLÜL", "EKİM", "KASIM", "ARALIK", ""})
        Me.AYLIK.Location = New System.Drawing.Point(387, 147)
        Me.AYLIK.Name = "AYLIK"
        Me.AYLIK.Size = New System.Drawing.Size(237, 32)
        Me.AYLIK.TabIndex = 138
        '
        'EXCEL1
        '
        Me.EXCEL1.BackColor = System.Drawing.Color.Lime
        Me.EXCEL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.EXCEL1.Location = New System.Drawing.Point(131, 554)
        Me.EXCEL1.Name = "EXCEL1"
        Me.EXCEL1.Size = New System.Drawing.Size(358, 46)
        Me.EXCEL1.TabIndex = 139
        Me.EXCEL1.Text = "AYRINTILI EXCEL RAPOR (MATRAHLAR AYRI)"
        Me.EXCEL1.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(128, 462)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(550, 17)
        Me.Label6.TabIndex = 140
        Me.Label6.Text = "Nakit Satışlar C:\MIBELIO\RAPOR\MUHASEBE_NAKIT.XLS dosyasındadır."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(128, 490)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(572, 17)
        Me.Label7.TabIndex = 141
        Me.Label7.Text = "K.Kartı Satışlar C:\MIBELIO\RAPOR\MUHASEBE_KKARTI.XLS dosyasındadır."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(128, 517)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(532, 17)
        Me.Label8.TabIndex = 142
        Me.Label8.Text = "Cari Satışlar C:\MIBELIO\RAPOR\MUHASEBE_CARI.XLS dosyasındadır."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(128, 426)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(394, 25)
        Me.Label9.TabIndex = 143
        Me.Label9.Text = "Ayrıntılı Excel Raporu butonunu kullanırsanız"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(128, 227)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(374, 25)
        Me.Label10.TabIndex = 146
        Me.Label10.Text = "Özet Excel Raporu butonunu kullanırsanız"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(128, 290)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(574, 17)
        Me.Label11.TabIndex = 145
        Me.Label11.Text = "Tevkifatlı Satışlar C:\MIBELIO\RAPOR\MUHASEBE_TEVK.XLS dosyasındadır."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.Location = New System.Drawing.Point(128, 263)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(490, 17)
        Me.Label12.TabIndex = 144
        Me.Label12.Text = "Tüm Satışlar C:\MIBELIO\RAPOR\MUHASEBE.XLS dosyasındadır."
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mesaj1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 710)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.StatusStrip1.TabIndex = 182
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Mesaj1
        '
        Me.Mesaj1.Name = "Mesaj1"
        Me.Mesaj1.Size = New System.Drawing.Size(67, 19)
        Me.Mesaj1.Text = "Mesaj1"
        '
        'EXCEL2
        '
        Me.EXCEL2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.EXCEL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.EXCEL2.Location = New System.Drawing.Point(495, 333)
        Me.EXCEL2.Name = "EXCEL2"
        Me.EXCEL2.Size = New System.Drawing.Size(358, 46)
        Me.EXCEL2.TabIndex = 183
        Me.EXCEL2.Text = "ÖZET EXCEL RAPOR2"
        Me.EXCEL2.UseVisualStyleBackColor = False
        '
        'Rapor4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.ControlBox = False
        Me.Controls.Add(Me.EXCEL2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.EXCEL1)
        Me.Controls.Add(Me.AYLIK)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CariKodu_Seç)
        Me.Controls.Add(Me.EXCEL)
        Me.Controls.Add(Me.CariKodu)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "Rapor4"
        Me.Text = "MibeLio.net "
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
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents CariKodu As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents NORTENIX_STOKBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DATADataSet As AKTAR.DATADataSet
    Friend WithEvents NORTENIX_CARITableAdapter As AKTAR.DATADataSetTableAdapters.NORTENIX_CARITableAdapter
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents NORTENIX_STOKTableAdapter As AKTAR.DATADataSetTableAdapters.NORTENIX_STOKTableAdapter
    Friend WithEvents EXCEL As System.Windows.Forms.Button
    Friend WithEvents PrintDialog2 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog2 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents CariKodu_Seç As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents AYLIK As System.Windows.Forms.ComboBox
    Friend WithEvents EXCEL1 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Mesaj1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents EXCEL2 As System.Windows.Forms.Button
End Class
