<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StokAnaliz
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.dghareket = New System.Windows.Forms.DataGridView
        Me.KAPAT = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.StokKodu = New System.Windows.Forms.TextBox
        Me.Stokİsmi = New System.Windows.Forms.TextBox
        Me.ToplamGiren = New System.Windows.Forms.TextBox
        Me.ToplamÇıkan = New System.Windows.Forms.TextBox
        Me.Kalan = New System.Windows.Forms.TextBox
        Me.GirenTutar = New System.Windows.Forms.TextBox
        Me.ÇıkanTutar = New System.Windows.Forms.TextBox
        Me.KayıtSayısı = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dghareket, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Stok Analizi"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.StokKodu)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Stokİsmi)
        Me.Panel1.Location = New System.Drawing.Point(12, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(760, 42)
        Me.Panel1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 17)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Stok Kodu:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(250, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 17)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Stok İsmi:"
        '
        'StokKodu
        '
        Me.StokKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StokKodu.Location = New System.Drawing.Point(90, 8)
        Me.StokKodu.MaxLength = 16
        Me.StokKodu.Name = "StokKodu"
        Me.StokKodu.Size = New System.Drawing.Size(140, 23)
        Me.StokKodu.TabIndex = 1
        '
        'Stokİsmi
        '
        Me.Stokİsmi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Stokİsmi.Location = New System.Drawing.Point(325, 8)
        Me.Stokİsmi.Name = "Stokİsmi"
        Me.Stokİsmi.ReadOnly = True
        Me.Stokİsmi.Size = New System.Drawing.Size(420, 23)
        Me.Stokİsmi.TabIndex = 2
        Me.Stokİsmi.TabStop = False
        '
        'dghareket
        '
        Me.dghareket.AllowUserToAddRows = False
        Me.dghareket.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dghareket.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dghareket.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dghareket.Location = New System.Drawing.Point(12, 88)
        Me.dghareket.Name = "dghareket"
        Me.dghareket.ReadOnly = True
        Me.dghareket.RowHeadersVisible = False
        Me.dghareket.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dghareket.Size = New System.Drawing.Size(760, 330)
        Me.dghareket.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.ToplamGiren)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.ToplamÇıkan)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Kalan)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.GirenTutar)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.ÇıkanTutar)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.KayıtSayısı)
        Me.Panel3.Location = New System.Drawing.Point(12, 424)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(630, 100)
        Me.Panel3.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 17)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Toplam Giren:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 17)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Toplam Çıkan:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 17)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Kalan:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(330, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 17)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Giren Tutarı:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(330, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 17)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Çıkan Tutarı:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(330, 69)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 17)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Kayıt Sayısı:"
        '
        'ToplamGiren
        '
        Me.ToplamGiren.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ToplamGiren.Location = New System.Drawing.Point(110, 8)
        Me.ToplamGiren.Name = "ToplamGiren"
        Me.ToplamGiren.ReadOnly = True
        Me.ToplamGiren.Size = New System.Drawing.Size(150, 23)
        Me.ToplamGiren.TabIndex = 30
        Me.ToplamGiren.TabStop = False
        Me.ToplamGiren.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToplamÇıkan
        '
        Me.ToplamÇıkan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ToplamÇıkan.Location = New System.Drawing.Point(110, 37)
        Me.ToplamÇıkan.Name = "ToplamÇıkan"
        Me.ToplamÇıkan.ReadOnly = True
        Me.ToplamÇıkan.Size = New System.Drawing.Size(150, 23)
        Me.ToplamÇıkan.TabIndex = 31
        Me.ToplamÇıkan.TabStop = False
        Me.ToplamÇıkan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Kalan
        '
        Me.Kalan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Kalan.Location = New System.Drawing.Point(110, 66)
        Me.Kalan.Name = "Kalan"
        Me.Kalan.ReadOnly = True
        Me.Kalan.Size = New System.Drawing.Size(150, 23)
        Me.Kalan.TabIndex = 32
        Me.Kalan.TabStop = False
        Me.Kalan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GirenTutar
        '
        Me.GirenTutar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GirenTutar.Location = New System.Drawing.Point(430, 8)
        Me.GirenTutar.Name = "GirenTutar"
        Me.GirenTutar.ReadOnly = True
        Me.GirenTutar.Size = New System.Drawing.Size(150, 23)
        Me.GirenTutar.TabIndex = 33
        Me.GirenTutar.TabStop = False
        Me.GirenTutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ÇıkanTutar
        '
        Me.ÇıkanTutar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ÇıkanTutar.Location = New System.Drawing.Point(430, 37)
        Me.ÇıkanTutar.Name = "ÇıkanTutar"
        Me.ÇıkanTutar.ReadOnly = True
        Me.ÇıkanTutar.Size = New System.Drawing.Size(150, 23)
        Me.ÇıkanTutar.TabIndex = 34
        Me.ÇıkanTutar.TabStop = False
        Me.ÇıkanTutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'KayıtSayısı
        '
        Me.KayıtSayısı.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KayıtSayısı.Location = New System.Drawing.Point(430, 66)
        Me.KayıtSayısı.Name = "KayıtSayısı"
        Me.KayıtSayısı.ReadOnly = True
        Me.KayıtSayısı.Size = New System.Drawing.Size(150, 23)
        Me.KayıtSayısı.TabIndex = 35
        Me.KayıtSayısı.TabStop = False
        Me.KayıtSayısı.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Location = New System.Drawing.Point(648, 474)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 50)
        Me.KAPAT.TabIndex = 5
        Me.KAPAT.Text = "KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'StokAnaliz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 536)
        Me.ControlBox = False
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.dghareket)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "StokAnaliz"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MibeLio.net  "
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dghareket, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents dghareket As System.Windows.Forms.DataGridView
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents StokKodu As System.Windows.Forms.TextBox
    Friend WithEvents Stokİsmi As System.Windows.Forms.TextBox
    Friend WithEvents ToplamGiren As System.Windows.Forms.TextBox
    Friend WithEvents ToplamÇıkan As System.Windows.Forms.TextBox
    Friend WithEvents Kalan As System.Windows.Forms.TextBox
    Friend WithEvents GirenTutar As System.Windows.Forms.TextBox
    Friend WithEvents ÇıkanTutar As System.Windows.Forms.TextBox
    Friend WithEvents KayıtSayısı As System.Windows.Forms.TextBox
End Class
