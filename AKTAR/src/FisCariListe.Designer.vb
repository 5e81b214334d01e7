<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FisCariListe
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.KAPAT = New System.Windows.Forms.Button
        Me.dgcarifislist = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.İsim1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Vade = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Hoşgeldiniz = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.NORTENIX_STOKTableAdapter = New AKTAR.DATADataSetTableAdapters.NORTENIX_STOKTableAdapter
        Me.EKLE = New System.Windows.Forms.Button
        Me.NORTENIX_CARITableAdapter = New AKTAR.DATADataSetTableAdapters.NORTENIX_CARITableAdapter
        Me.DATADataSet = New AKTAR.DATADataSet
        Me.NORTENIX_STOKBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Tipi = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.AYLIK = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Cariİsmi = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.CariKodu = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.FişNo = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Tarih = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.KayıtSayısı = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.EXCEL = New System.Windows.Forms.Button
        CType(Me.dgcarifislist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.DATADataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NORTENIX_STOKBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KAPAT.Location = New System.Drawing.Point(880, 618)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 52)
        Me.KAPAT.TabIndex = 102
        Me.KAPAT.Text = " KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'dgcarifislist
        '
        Me.dgcarifislist.AllowUserToAddRows = False
        Me.dgcarifislist.AllowUserToDeleteRows = False
        Me.dgcarifislist.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgcarifislist.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgcarifislist.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgcarifislist.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column6, Me.İsim1, Me.Column3, Me.Column4, Me.Column5, Me.Vade})
        Me.dgcarifislist.Location = New System.Drawing.Point(12, 114)
        Me.dgcarifislist.Name = "dgcarifislist"
        Me.dgcarifislist.ReadOnly = True
        Me.dgcarifislist.RowHeadersVisible = False
        Me.dgcarifislist.RowHeadersWidth = 10
        Me.dgcarifislist.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgcarifislist.Size = New System.Drawing.Size(992, 498)
        Me.dgcarifislist.TabIndex = 101
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.DataPropertyName = "Fişno"
        Me.Column1.FillWeight = 60.0!
        Me.Column1.Frozen = True
        Me.Column1.HeaderText = "Fiş No"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 60
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column2.DataPropertyName = "Tarih"
        Me.Column2.HeaderText = "Tarih"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 75
        '
        'Column6
        '
        Me.Column6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column6.DataPropertyName = "CariKodu"
        Me.Column6.FillWeight = 60.0!
        Me.Column6.HeaderText = "Cari Kodu"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 60
        '
        'İsim1
        '
        Me.İsim1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.İsim1.DataPropertyName = "İsim1"
        Me.İsim1.FillWeight = 180.0!
        Me.İsim1.HeaderText = "Cari Adı"
        Me.İsim1.Name = "İsim1"
        Me.İsim1.ReadOnly = True
        Me.İsim1.Width = 180
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column3.DataPropertyName = "Açıklama"
        Me.Column3.FillWeight = 310.0!
        Me.Column3.HeaderText = "Açıklama"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 310
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column4.DataPropertyName = "Borç"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column4.HeaderText = "Borç"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column5.DataPropertyName = "Alacak"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column5.HeaderText = "Alacak"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Vade
        '
        Me.Vade.DataPropertyName = "Vade"
        Me.Vade.HeaderText = "Vade"
        Me.Vade.Name = "Vade"
        Me.Vade.ReadOnly = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Hoşgeldiniz})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 712)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1016, 22)
        Me.StatusStrip1.TabIndex = 104
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Hoşgeldiniz
        '
        Me.Hoşgeldiniz.Name = "Hoşgeldiniz"
        Me.Hoşgeldiniz.Size = New System.Drawing.Size(60, 17)
        Me.Hoşgeldiniz.Text = "Hoşgeldiniz"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip1.TabIndex = 99
        Me.MenuStrip1.Text = "MenuStrip1"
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
        Me.EKLE.TabIndex = 103
        Me.EKLE.Text = " EKLE"
        Me.EKLE.UseVisualStyleBackColor = False
        Me.EKLE.Visible = False
        '
        'NORTENIX_CARITableAdapter
        '
        Me.NORTENIX_CARITableAdapter.ClearBeforeFill = True
        '
        'DATADataSet
        '
        Me.DATADataSet.DataSetName = "DATADataSet"
        Me.DATADataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'NORTENIX_STOKBindingSource
        '
        Me.NORTENIX_STOKBindingSource.DataMember = "NORTENIX_STOK"
        Me.NORTENIX_STOKBindingSource.DataSource = Me.DATADataSet
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Location = New System.Drawing.Point(12, 74)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(75, 34)
        Me.Panel3.TabIndex = 111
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
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Tipi)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.AYLIK)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Cariİsmi)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.CariKodu)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.FişNo)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Tarih)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Location = New System.Drawing.Point(12, 74)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(992, 34)
        Me.Panel2.TabIndex = 110
        '
        'Tipi
        '
        Me.Tipi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tipi.FormattingEnabled = True
        Me.Tipi.Items.AddRange(New Object() {"SFATURA", "AFATURA", "Cari Fiş"})
        Me.Tipi.Location = New System.Drawing.Point(121, 3)
        Me.Tipi.Name = "Tipi"
        Me.Tipi.Size = New System.Drawing.Size(105, 24)
        Me.Tipi.TabIndex = 112
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(80, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 17)
        Me.Label9.TabIndex = 111
        Me.Label9.Text = "Tipi"
        '
        'AYLIK
        '
        Me.AYLIK.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.AYLIK.FormattingEnabled = True
        Me.AYLIK.Items.AddRange(New Object() {"OCAK", "ŞUBAT", "MART", "NİSAN", "MAYIS", "HAZİRAN", "TEMMUZ", "AĞUSTOS", "EYLÜL", "EKİM ", "KASIM", "ARALIK"})
        Me.AYLIK.Location = New System.Drawing.Point(867, 3)
        Me.AYLIK.Name = "AYLIK"
        Me.AYLIK.Size = New System.Drawing.Size(120, 24)
        Me.AYLIK.TabIndex = 110
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(819, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 17)
        Me.Label8.TabIndex = 109
        Me.Label8.Text = "Aylık"
        '
        'Cariİsmi
        '
        Me.Cariİsmi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Cariİsmi.Location = New System.Drawing.Point(693, 4)
        Me.Cariİsmi.Name = "Cariİsmi"
        Me.Cariİsmi.Size = New System.Drawing.Size(120, 23)
        Me.Cariİsmi.TabIndex = 105
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(617, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 17)
        Me.Label6.TabIndex = 106
        Me.Label6.Text = "Cari İsmi"
        '
        'CariKodu
        '
        Me.CariKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CariKodu.Location = New System.Drawing.Point(561, 4)
        Me.CariKodu.Name = "CariKodu"
        Me.CariKodu.Size = New System.Drawing.Size(50, 23)
        Me.CariKodu.TabIndex = 103
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(476, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 17)
        Me.Label3.TabIndex = 104
        Me.Label3.Text = "Cari Kodu"
        '
        'FişNo
        '
        Me.FişNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FişNo.Location = New System.Drawing.Point(420, 4)
        Me.FişNo.Name = "FişNo"
        Me.FişNo.Size = New System.Drawing.Size(50, 23)
        Me.FişNo.TabIndex = 101
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(360, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 17)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "Fiş No"
        '
        'Tarih
        '
        Me.Tarih.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih.Location = New System.Drawing.Point(284, 4)
        Me.Tarih.Name = "Tarih"
        Me.Tarih.Size = New System.Drawing.Size(70, 23)
        Me.Tarih.TabIndex = 99
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(232, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 17)
        Me.Label5.TabIndex = 100
        Me.Label5.Text = "Tarih"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.KayıtSayısı)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 40)
        Me.Panel1.TabIndex = 109
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(193, 31)
        Me.Label7.TabIndex = 93
        Me.Label7.Text = "Cari Fiş Listesi"
        '
        'KayıtSayısı
        '
        Me.KayıtSayısı.Location = New System.Drawing.Point(887, 3)
        Me.KayıtSayısı.Name = "KayıtSayısı"
        Me.KayıtSayısı.ReadOnly = True
        Me.KayıtSayısı.Size = New System.Drawing.Size(100, 20)
        Me.KayıtSayısı.TabIndex = 113
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(815, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 112
        Me.Label1.Text = "Kayıt Sayısı :"
        '
        'EXCEL
        '
        Me.EXCEL.BackColor = System.Drawing.Color.White
        Me.EXCEL.BackgroundImage = My.Resources.Resources.EXCEL3
        Me.EXCEL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.EXCEL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EXCEL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.EXCEL.Location = New System.Drawing.Point(12, 618)
        Me.EXCEL.Name = "EXCEL"
        Me.EXCEL.Size = New System.Drawing.Size(90, 52)
        Me.EXCEL.TabIndex = 114
        Me.EXCEL.UseVisualStyleBackColor = False
        '
        'FisCariListe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.ControlBox = False
        Me.Controls.Add(Me.EXCEL)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.dgcarifislist)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.EKLE)
        Me.Name = "FisCariListe"
        Me.Text = "MibeLio.net  "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dgcarifislist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.DATADataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NORTENIX_STOKBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents dgcarifislist As System.Windows.Forms.DataGridView
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Hoşgeldiniz As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents NORTENIX_STOKTableAdapter As AKTAR.DATADataSetTableAdapters.NORTENIX_STOKTableAdapter
    Friend WithEvents EKLE As System.Windows.Forms.Button
    Friend WithEvents NORTENIX_CARITableAdapter As AKTAR.DATADataSetTableAdapters.NORTENIX_CARITableAdapter
    Friend WithEvents DATADataSet As AKTAR.DATADataSet
    Friend WithEvents NORTENIX_STOKBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Cariİsmi As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CariKodu As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents FişNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tarih As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents KayıtSayısı As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AYLIK As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents EXCEL As System.Windows.Forms.Button
    Friend WithEvents Tipi As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents İsim1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Vade As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
