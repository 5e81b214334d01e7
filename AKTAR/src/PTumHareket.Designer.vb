<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PTumHareket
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PTumHareket))
        Me.Mesaj1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.KayıtSayısı = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dgcarilist = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Bölüm = New System.Windows.Forms.TextBox()
        Me.Tarih22 = New System.Windows.Forms.DateTimePicker()
        Me.Tarih11 = New System.Windows.Forms.DateTimePicker()
        Me.UYGULA = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CariKodu = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Cariİsmi = New System.Windows.Forms.TextBox()
        Me.NORTENIX_CARITableAdapter = New AKTAR.DATADataSetTableAdapters.NORTENIX_CARITableAdapter()
        Me.NORTENIX_STOKTableAdapter = New AKTAR.DATADataSetTableAdapters.NORTENIX_STOKTableAdapter()
        Me.KAPAT = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.NORTENIX_STOKBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DATADataSet = New AKTAR.DATADataSet()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.EXCEL = New System.Windows.Forms.Button()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.dgcarilist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.NORTENIX_STOKBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DATADataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Mesaj1
        '
        Me.Mesaj1.Name = "Mesaj1"
        Me.Mesaj1.Size = New System.Drawing.Size(67, 19)
        Me.Mesaj1.Text = "Mesaj1"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mesaj1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 710)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.StatusStrip1.TabIndex = 200
        Me.StatusStrip1.Text = "StatusStrip1"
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
        'KayıtSayısı
        '
        Me.KayıtSayısı.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KayıtSayısı.Location = New System.Drawing.Point(84, 618)
        Me.KayıtSayısı.Name = "KayıtSayısı"
        Me.KayıtSayısı.ReadOnly = True
        Me.KayıtSayısı.Size = New System.Drawing.Size(75, 20)
        Me.KayıtSayısı.TabIndex = 192
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 621)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 191
        Me.Label5.Text = "Kayıt Sayısı :"
        '
        'dgcarilist
        '
        Me.dgcarilist.AllowUserToAddRows = False
        Me.dgcarilist.AllowUserToDeleteRows = False
        Me.dgcarilist.AllowUserToResizeRows = False
        Me.dgcarilist.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgcarilist.Location = New System.Drawing.Point(12, 226)
        Me.dgcarilist.Name = "dgcarilist"
        Me.dgcarilist.ReadOnly = True
        Me.dgcarilist.RowHeadersWidth = 10
        Me.dgcarilist.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgcarilist.Size = New System.Drawing.Size(992, 386)
        Me.dgcarilist.TabIndex = 190
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Location = New System.Drawing.Point(12, 74)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(75, 121)
        Me.Panel3.TabIndex = 189
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 25)
        Me.Label4.TabIndex = 94
        Me.Label4.Text = "Bul :"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Bölüm)
        Me.Panel2.Controls.Add(Me.Tarih22)
        Me.Panel2.Controls.Add(Me.Tarih11)
        Me.Panel2.Controls.Add(Me.UYGULA)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.CariKodu)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Cariİsmi)
        Me.Panel2.Location = New System.Drawing.Point(12, 74)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(992, 121)
        Me.Panel2.TabIndex = 188
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(92, 70)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(119, 17)
        Me.Label8.TabIndex = 164
        Me.Label8.Text = "Çalıştığı Bölüm:"
        '
        'Bölüm
        '
        Me.Bölüm.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Bölüm.Location = New System.Drawing.Point(217, 67)
        Me.Bölüm.Name = "Bölüm"
        Me.Bölüm.Size = New System.Drawing.Size(305, 23)
        Me.Bölüm.TabIndex = 163
        '
        'Tarih22
        '
        Me.Tarih22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tarih22.CustomFormat = ""
        Me.Tarih22.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Tarih22.Location = New System.Drawing.Point(773, 39)
        Me.Tarih22.Name = "Tarih22"
        Me.Tarih22.Size = New System.Drawing.Size(114, 20)
        Me.Tarih22.TabIndex = 162
        Me.Tarih22.Value = New Date(2016, 12, 31, 0, 0, 0, 0)
        '
        'Tarih11
        '
        Me.Tarih11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tarih11.CustomFormat = ""
        Me.Tarih11.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Tarih11.Location = New System.Drawing.Point(773, 14)
        Me.Tarih11.Name = "Tarih11"
        Me.Tarih11.Size = New System.Drawing.Size(114, 20)
        Me.Tarih11.TabIndex = 161
        Me.Tarih11.Value = New Date(2016, 1, 1, 0, 0, 0, 0)
        '
        'UYGULA
        '
        Me.UYGULA.BackgroundImage = My.Resources.Resources.Zoom
        Me.UYGULA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.UYGULA.Location = New System.Drawing.Point(893, 9)
        Me.UYGULA.Name = "UYGULA"
        Me.UYGULA.Size = New System.Drawing.Size(71, 54)
        Me.UYGULA.TabIndex = 160
        Me.UYGULA.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(680, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 17)
        Me.Label6.TabIndex = 159
        Me.Label6.Text = "Tarih Bitiş:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(641, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(126, 17)
        Me.Label7.TabIndex = 158
        Me.Label7.Text = "Tarih Başlangıç:"
        '
        'CariKodu
        '
        Me.CariKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CariKodu.Location = New System.Drawing.Point(217, 9)
        Me.CariKodu.Name = "CariKodu"
        Me.CariKodu.Size = New System.Drawing.Size(120, 23)
        Me.CariKodu.TabIndex = 99
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(126, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 17)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "Per. Kodu:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(135, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 17)
        Me.Label3.TabIndex = 102
        Me.Label3.Text = "Per. İsmi:"
        '
        'Cariİsmi
        '
        Me.Cariİsmi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Cariİsmi.Location = New System.Drawing.Point(217, 38)
        Me.Cariİsmi.Name = "Cariİsmi"
        Me.Cariİsmi.Size = New System.Drawing.Size(305, 23)
        Me.Cariİsmi.TabIndex = 101
        '
        'NORTENIX_CARITableAdapter
        '
        Me.NORTENIX_CARITableAdapter.ClearBeforeFill = True
        '
        'NORTENIX_STOKTableAdapter
        '
        Me.NORTENIX_STOKTableAdapter.ClearBeforeFill = True
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KAPAT.Location = New System.Drawing.Point(880, 618)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 52)
        Me.KAPAT.TabIndex = 185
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
        Me.MenuStrip1.TabIndex = 184
        Me.MenuStrip1.Text = "MenuStrip1"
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 31)
        Me.Label1.TabIndex = 93
        Me.Label1.Text = "Personel Tüm Hareketler Listesi"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 40)
        Me.Panel1.TabIndex = 187
        '
        'EXCEL
        '
        Me.EXCEL.BackColor = System.Drawing.Color.White
        Me.EXCEL.BackgroundImage = My.Resources.Resources.EXCEL3
        Me.EXCEL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.EXCEL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EXCEL.Location = New System.Drawing.Point(191, 618)
        Me.EXCEL.Name = "EXCEL"
        Me.EXCEL.Size = New System.Drawing.Size(90, 52)
        Me.EXCEL.TabIndex = 201
        Me.EXCEL.UseVisualStyleBackColor = False
        '
        'PTumHareket
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.EXCEL)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.KayıtSayısı)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dgcarilist)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "PTumHareket"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MibeLio.net  "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.dgcarilist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.NORTENIX_STOKBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DATADataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Mesaj1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents KayıtSayısı As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dgcarilist As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CariKodu As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Cariİsmi As System.Windows.Forms.TextBox
    Friend WithEvents NORTENIX_CARITableAdapter As AKTAR.DATADataSetTableAdapters.NORTENIX_CARITableAdapter
    Friend WithEvents NORTENIX_STOKTableAdapter As AKTAR.DATADataSetTableAdapters.NORTENIX_STOKTableAdapter
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents NORTENIX_STOKBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DATADataSet As AKTAR.DATADataSet
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Tarih22 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Tarih11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents UYGULA As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Bölüm As System.Windows.Forms.TextBox
    Friend WithEvents EXCEL As System.Windows.Forms.Button
End Class
