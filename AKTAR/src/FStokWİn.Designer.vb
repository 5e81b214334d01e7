<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FStokWİn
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label1 = New System.Windows.Forms.Label
        Me.dgstok = New System.Windows.Forms.DataGridView
        Me.StokKodu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Stokİsmi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Kalan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Birim = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.KDVOranı = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Fiyat1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Fiyat2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Fiyat3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Fiyat4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.KdvTipi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BulText = New System.Windows.Forms.TextBox
        Me.KAPAT = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.İşlem = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Ekle = New System.Windows.Forms.Button
        Me.GHareketler = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.BulBarkodText = New System.Windows.Forms.TextBox
        Me.Bulİçinde = New System.Windows.Forms.CheckBox
        Me.BulStokkodu = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.SeçilenEnter = New System.Windows.Forms.TextBox
        CType(Me.dgstok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Stok Kod Listesi"
        '
        'dgstok
        '
        Me.dgstok.AllowUserToAddRows = False
        Me.dgstok.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgstok.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgstok.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgstok.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgstok.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StokKodu, Me.Stokİsmi, Me.Kalan, Me.Birim, Me.KDVOranı, Me.Fiyat1, Me.Fiyat2, Me.Fiyat3, Me.Fiyat4, Me.KdvTipi, Me.Column1})
        Me.dgstok.Location = New System.Drawing.Point(6, 32)
        Me.dgstok.Name = "dgstok"
        Me.dgstok.ReadOnly = True
        Me.dgstok.RowHeadersVisible = False
        Me.dgstok.RowHeadersWidth = 5
        Me.dgstok.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgstok.Size = New System.Drawing.Size(1015, 356)
        Me.dgstok.TabIndex = 4
        '
        'StokKodu
        '
        Me.StokKodu.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.StokKodu.DataPropertyName = "StokKodu"
        Me.StokKodu.HeaderText = "Stok Kodu"
        Me.StokKodu.Name = "StokKodu"
        Me.StokKodu.ReadOnly = True
        '
        'Stokİsmi
        '
        Me.Stokİsmi.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Stokİsmi.DataPropertyName = "Stokİsmi"
        Me.Stokİsmi.FillWeight = 350.0!
        Me.Stokİsmi.HeaderText = "Stok İsmi"
        Me.Stokİsmi.Name = "Stokİsmi"
        Me.Stokİsmi.ReadOnly = True
        Me.Stokİsmi.Width = 400
        '
        'Kalan
        '
        Me.Kalan.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Kalan.DataPropertyName = "Kalan"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.Kalan.DefaultCellStyle = DataGridViewCellStyle2
        Me.Kalan.FillWeight = 43.0!
        Me.Kalan.HeaderText = "Kalan"
        Me.Kalan.Name = "Kalan"
        Me.Kalan.ReadOnly = True
        Me.Kalan.Width = 43
        '
        'Birim
        '
        Me.Birim.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Birim.DataPropertyName = "Birim"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.Birim.DefaultCellStyle = DataGridViewCellStyle3
        Me.Birim.FillWeight = 40.0!
        Me.Birim.HeaderText = "Birim"
        Me.Birim.Name = "Birim"
        Me.Birim.ReadOnly = True
        Me.Birim.Width = 40
        '
        'KDVOranı
        '
        Me.KDVOranı.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.KDVOranı.DataPropertyName = "KDVOranı"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.KDVOranı.DefaultCellStyle = DataGridViewCellStyle4
        Me.KDVOranı.FillWeight = 35.0!
        Me.KDVOranı.HeaderText = "KDV"
        Me.KDVOranı.Name = "KDVOranı"
        Me.KDVOranı.ReadOnly = True
        Me.KDVOranı.Width = 35
        '
        'Fiyat1
        '
        Me.Fiyat1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Fiyat1.DataPropertyName = "Fiyat1"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle5.Format = "N4"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.Fiyat1.DefaultCellStyle = DataGridViewCellStyle5
        Me.Fiyat1.FillWeight = 65.0!
        Me.Fiyat1.HeaderText = "Fiyat Liste"
        Me.Fiyat1.Name = "Fiyat1"
        Me.Fiyat1.ReadOnly = True
        Me.Fiyat1.Width = 65
        '
        'Fiyat2
        '
        Me.Fiyat2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Fiyat2.DataPropertyName = "Fiyat2"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle6.Format = "N4"
        DataGridViewCellStyle6.NullValue = "0"
        Me.Fiyat2.DefaultCellStyle = DataGridViewCellStyle6
        Me.Fiyat2.FillWeight = 65.0!
        Me.Fiyat2.HeaderText = "Fiyat Toptan"
        Me.Fiyat2.Name = "Fiyat2"
        Me.Fiyat2.ReadOnly = True
        Me.Fiyat2.Width = 65
        '
        'Fiyat3
        '
        Me.Fiyat3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Fiyat3.DataPropertyName = "Fiyat3"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle7.Format = "N4"
        DataGridViewCellStyle7.NullValue = "0"
        Me.Fiyat3.DefaultCellStyle = DataGridViewCellStyle7
        Me.Fiyat3.FillWeight = 65.0!
        Me.Fiyat3.HeaderText = "Fiyat Perekende"
        Me.Fiyat3.Name = "Fiyat3"
        Me.Fiyat3.ReadOnly = True
        Me.Fiyat3.Width = 65
        '
        'Fiyat4
        '
        Me.Fiyat4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Fiyat4.DataPropertyName = "Fiyat4"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle8.Format = "N4"
        DataGridViewCellStyle8.NullValue = "0"
        Me.Fiyat4.DefaultCellStyle = DataGridViewCellStyle8
        Me.Fiyat4.FillWeight = 65.0!
        Me.Fiyat4.HeaderText = "Fiyat SonAlış"
        Me.Fiyat4.Name = "Fiyat4"
        Me.Fiyat4.ReadOnly = True
        Me.Fiyat4.Width = 65
        '
        'KdvTipi
        '
        Me.KdvTipi.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.KdvTipi.DataPropertyName = "KdvTipi"
        Me.KdvTipi.HeaderText = "KdvTipi"
        Me.KdvTipi.MinimumWidth = 50
        Me.KdvTipi.Name = "KdvTipi"
        Me.KdvTipi.ReadOnly = True
        Me.KdvTipi.Width = 50
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "Barkodu"
        Me.Column1.FillWeight = 90.0!
        Me.Column1.HeaderText = "Barkodu"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'BulText
        '
        Me.BulText.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BulText.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BulText.Location = New System.Drawing.Point(77, 402)
        Me.BulText.Name = "BulText"
        Me.BulText.Size = New System.Drawing.Size(200, 29)
        Me.BulText.TabIndex = 11
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KAPAT.Location = New System.Drawing.Point(920, 394)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(101, 50)
        Me.KAPAT.TabIndex = 8
        Me.KAPAT.Text = " Kapat"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 402)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 24)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "B u l :"
        '
        'İşlem
        '
        Me.İşlem.Location = New System.Drawing.Point(887, 6)
        Me.İşlem.Name = "İşlem"
        Me.İşlem.Size = New System.Drawing.Size(134, 20)
        Me.İşlem.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(845, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "İşlem:"
        Me.Label3.Visible = False
        '
        'Ekle
        '
        Me.Ekle.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Ekle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ekle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Ekle.Location = New System.Drawing.Point(706, 394)
        Me.Ekle.Name = "Ekle"
        Me.Ekle.Size = New System.Drawing.Size(101, 50)
        Me.Ekle.TabIndex = 15
        Me.Ekle.Text = "Yeni Stok Ekle"
        Me.Ekle.UseVisualStyleBackColor = False
        '
        'GHareketler
        '
        Me.GHareketler.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GHareketler.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GHareketler.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GHareketler.Location = New System.Drawing.Point(813, 394)
        Me.GHareketler.Name = "GHareketler"
        Me.GHareketler.Size = New System.Drawing.Size(101, 50)
        Me.GHareketler.TabIndex = 16
        Me.GHareketler.Text = "Geçmiş Hareketler"
        Me.GHareketler.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(405, 405)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 24)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Barkod :"
        '
        'BulBarkodText
        '
        Me.BulBarkodText.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BulBarkodText.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BulBarkodText.Location = New System.Drawing.Point(494, 402)
        Me.BulBarkodText.Name = "BulBarkodText"
        Me.BulBarkodText.Size = New System.Drawing.Size(200, 29)
        Me.BulBarkodText.TabIndex = 17
        '
        'Bulİçinde
        '
        Me.Bulİçinde.AutoSize = True
        Me.Bulİçinde.Location = New System.Drawing.Point(303, 398)
        Me.Bulİçinde.Name = "Bulİçinde"
        Me.Bulİçinde.Size = New System.Drawing.Size(90, 17)
        Me.Bulİçinde.TabIndex = 19
        Me.Bulİçinde.Text = "İçinde Geçen"
        Me.Bulİçinde.UseVisualStyleBackColor = True
        '
        'BulStokkodu
        '
        Me.BulStokkodu.AutoSize = True
        Me.BulStokkodu.Location = New System.Drawing.Point(303, 421)
        Me.BulStokkodu.Name = "BulStokkodu"
        Me.BulStokkodu.Size = New System.Drawing.Size(76, 17)
        Me.BulStokkodu.TabIndex = 20
        Me.BulStokkodu.Text = "Stok Kodu"
        Me.BulStokkodu.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(647, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Seçilen:"
        Me.Label5.Visible = False
        '
        'SeçilenEnter
        '
        Me.SeçilenEnter.Location = New System.Drawing.Point(706, 6)
        Me.SeçilenEnter.Name = "SeçilenEnter"
        Me.SeçilenEnter.Size = New System.Drawing.Size(134, 20)
        Me.SeçilenEnter.TabIndex = 21
        '
        'FStokWİn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1031, 452)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.SeçilenEnter)
        Me.Controls.Add(Me.BulStokkodu)
        Me.Controls.Add(Me.Bulİçinde)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BulBarkodText)
        Me.Controls.Add(Me.GHareketler)
        Me.Controls.Add(Me.Ekle)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.İşlem)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BulText)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgstok)
        Me.Location = New System.Drawing.Point(50, 100)
        Me.Name = "FStokWİn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MibeLio.net  "
        CType(Me.dgstok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgstok As System.Windows.Forms.DataGridView
    Friend WithEvents BulText As System.Windows.Forms.TextBox
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents İşlem As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Ekle As System.Windows.Forms.Button
    Friend WithEvents GHareketler As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BulBarkodText As System.Windows.Forms.TextBox
    Friend WithEvents StokKodu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Stokİsmi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kalan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Birim As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KDVOranı As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fiyat1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fiyat2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fiyat3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fiyat4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KdvTipi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bulİçinde As System.Windows.Forms.CheckBox
    Friend WithEvents BulStokkodu As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SeçilenEnter As System.Windows.Forms.TextBox
End Class
