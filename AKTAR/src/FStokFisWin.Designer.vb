<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FStokFisWin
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.KAPAT = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.StokKodu = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.İşlem = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CariKodu = New System.Windows.Forms.TextBox()
        Me.AYIKLA = New System.Windows.Forms.Button()
        Me.StokAdı = New System.Windows.Forms.TextBox()
        Me.İşlemTipi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tutar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Alacak = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Borç = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Çıkan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Giren = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Açıklama = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tarih = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgstokfis = New System.Windows.Forms.DataGridView()
        Me.Geçenyıl = New System.Windows.Forms.CheckBox()
        CType(Me.dgstokfis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KAPAT.Location = New System.Drawing.Point(729, 369)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 30)
        Me.KAPAT.TabIndex = 11
        Me.KAPAT.Text = "KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Stok Hareket Listesi"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 374)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Stok Kodu :"
        '
        'StokKodu
        '
        Me.StokKodu.Location = New System.Drawing.Point(93, 371)
        Me.StokKodu.Name = "StokKodu"
        Me.StokKodu.ReadOnly = True
        Me.StokKodu.Size = New System.Drawing.Size(96, 20)
        Me.StokKodu.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(606, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "İşlem :"
        '
        'İşlem
        '
        Me.İşlem.Location = New System.Drawing.Point(653, 0)
        Me.İşlem.Name = "İşlem"
        Me.İşlem.Size = New System.Drawing.Size(200, 20)
        Me.İşlem.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(361, 374)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Cari Kodu :"
        '
        'CariKodu
        '
        Me.CariKodu.Location = New System.Drawing.Point(437, 371)
        Me.CariKodu.Name = "CariKodu"
        Me.CariKodu.ReadOnly = True
        Me.CariKodu.Size = New System.Drawing.Size(72, 20)
        Me.CariKodu.TabIndex = 16
        '
        'AYIKLA
        '
        Me.AYIKLA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.AYIKLA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AYIKLA.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.AYIKLA.Location = New System.Drawing.Point(515, 369)
        Me.AYIKLA.Name = "AYIKLA"
        Me.AYIKLA.Size = New System.Drawing.Size(124, 30)
        Me.AYIKLA.TabIndex = 18
        Me.AYIKLA.Text = "AYIKLA"
        Me.AYIKLA.UseVisualStyleBackColor = False
        '
        'StokAdı
        '
        Me.StokAdı.Location = New System.Drawing.Point(195, 371)
        Me.StokAdı.Name = "StokAdı"
        Me.StokAdı.ReadOnly = True
        Me.StokAdı.Size = New System.Drawing.Size(160, 20)
        Me.StokAdı.TabIndex = 19
        '
        'İşlemTipi
        '
        Me.İşlemTipi.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.İşlemTipi.DataPropertyName = "İşlemTipi"
        Me.İşlemTipi.Frozen = True
        Me.İşlemTipi.HeaderText = "İşlemTipi"
        Me.İşlemTipi.Name = "İşlemTipi"
        Me.İşlemTipi.ReadOnly = True
        Me.İşlemTipi.Width = 80
        '
        'Tutar
        '
        Me.Tutar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.Tutar.DefaultCellStyle = DataGridViewCellStyle1
        Me.Tutar.Frozen = True
        Me.Tutar.HeaderText = "Tutar"
        Me.Tutar.Name = "Tutar"
        Me.Tutar.ReadOnly = True
        Me.Tutar.Width = 90
        '
        'Alacak
        '
        Me.Alacak.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Alacak.DataPropertyName = "Alacak"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.Alacak.DefaultCellStyle = DataGridViewCellStyle2
        Me.Alacak.Frozen = True
        Me.Alacak.HeaderText = "Alacak"
        Me.Alacak.Name = "Alacak"
        Me.Alacak.ReadOnly = True
        Me.Alacak.Width = 90
        '
        'Borç
        '
        Me.Borç.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Borç.DataPropertyName = "Borç"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Borç.DefaultCellStyle = DataGridViewCellStyle3
        Me.Borç.Frozen = True
        Me.Borç.HeaderText = "Borç"
        Me.Borç.Name = "Borç"
        Me.Borç.ReadOnly = True
        Me.Borç.Width = 90
        '
        'Çıkan
        '
        Me.Çıkan.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Çıkan.DataPropertyName = "Çıkan"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.Çıkan.DefaultCellStyle = DataGridViewCellStyle4
        Me.Çıkan.Frozen = True
        Me.Çıkan.HeaderText = "Çıkan"
        Me.Çıkan.Name = "Çıkan"
        Me.Çıkan.ReadOnly = True
        Me.Çıkan.Width = 80
        '
        'Giren
        '
        Me.Giren.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Giren.DataPropertyName = "Giren"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle5.NullValue = Nothing
        Me.Giren.DefaultCellStyle = DataGridViewCellStyle5
        Me.Giren.Frozen = True
        Me.Giren.HeaderText = "Giren"
        Me.Giren.Name = "Giren"
        Me.Giren.ReadOnly = True
        Me.Giren.Width = 80
        '
        'Açıklama
        '
        Me.Açıklama.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Açıklama.DataPropertyName = "Açıklama"
        Me.Açıklama.FillWeight = 250.0!
        Me.Açıklama.Frozen = True
        Me.Açıklama.HeaderText = "Açıklama"
        Me.Açıklama.Name = "Açıklama"
        Me.Açıklama.ReadOnly = True
        Me.Açıklama.Width = 250
        '
        'Tarih
        '
        Me.Tarih.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Tarih.DataPropertyName = "Tarih"
        Me.Tarih.Frozen = True
        Me.Tarih.HeaderText = "Tarih"
        Me.Tarih.Name = "Tarih"
        Me.Tarih.ReadOnly = True
        Me.Tarih.Width = 70
        '
        'dgstokfis
        '
        Me.dgstokfis.AllowUserToAddRows = False
        Me.dgstokfis.AllowUserToDeleteRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgstokfis.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgstokfis.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.dgstokfis.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgstokfis.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Tarih, Me.Açıklama, Me.Giren, Me.Çıkan, Me.Borç, Me.Alacak, Me.Tutar, Me.İşlemTipi})
        Me.dgstokfis.Location = New System.Drawing.Point(14, 23)
        Me.dgstokfis.Name = "dgstokfis"
        Me.dgstokfis.ReadOnly = True
        Me.dgstokfis.RowHeadersVisible = False
        Me.dgstokfis.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgstokfis.Size = New System.Drawing.Size(839, 340)
        Me.dgstokfis.TabIndex = 9
        '
        'Geçenyıl
        '
        Me.Geçenyıl.AutoSize = True
        Me.Geçenyıl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Geçenyıl.Location = New System.Drawing.Point(645, 373)
        Me.Geçenyıl.Name = "Geçenyıl"
        Me.Geçenyıl.Size = New System.Drawing.Size(55, 17)
        Me.Geçenyıl.TabIndex = 20
        Me.Geçenyıl.Text = ".. Yılı"
        Me.Geçenyıl.UseVisualStyleBackColor = True
        '
        'FStokFisWin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(873, 410)
        Me.ControlBox = False
        Me.Controls.Add(Me.Geçenyıl)
        Me.Controls.Add(Me.StokAdı)
        Me.Controls.Add(Me.AYIKLA)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CariKodu)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.İşlem)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.StokKodu)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgstokfis)
        Me.Location = New System.Drawing.Point(50, 50)
        Me.Name = "FStokFisWin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MibeLio.net  "
        CType(Me.dgstokfis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents StokKodu As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents İşlem As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CariKodu As System.Windows.Forms.TextBox
    Friend WithEvents AYIKLA As System.Windows.Forms.Button
    Friend WithEvents StokAdı As System.Windows.Forms.TextBox
    Friend WithEvents İşlemTipi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tutar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Alacak As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Borç As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Çıkan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Giren As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Açıklama As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tarih As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgstokfis As System.Windows.Forms.DataGridView
    Friend WithEvents Geçenyıl As System.Windows.Forms.CheckBox
End Class
