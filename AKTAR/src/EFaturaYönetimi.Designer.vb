<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EFaturaYönetimi
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgsfaturalist = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Tarih22 = New System.Windows.Forms.DateTimePicker()
        Me.AYLIK = New System.Windows.Forms.ComboBox()
        Me.Tarih11 = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TARIHSUZ = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Cariİsmi = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CariKodu = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FaturaNo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tarih = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.KayıtSayısı = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.EXCEL = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.dgsfaturalist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgsfaturalist
        '
        Me.dgsfaturalist.AllowUserToAddRows = False
        Me.dgsfaturalist.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgsfaturalist.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgsfaturalist.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.dgsfaturalist.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgsfaturalist.Location = New System.Drawing.Point(12, 132)
        Me.dgsfaturalist.Name = "dgsfaturalist"
        Me.dgsfaturalist.ReadOnly = True
        Me.dgsfaturalist.RowHeadersVisible = False
        Me.dgsfaturalist.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgsfaturalist.Size = New System.Drawing.Size(992, 195)
        Me.dgsfaturalist.TabIndex = 90
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(293, 31)
        Me.Label5.TabIndex = 110
        Me.Label5.Text = "Satış E-Faturası Listesi"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Location = New System.Drawing.Point(12, 67)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(75, 59)
        Me.Panel3.TabIndex = 112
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
        Me.Panel2.Controls.Add(Me.Tarih22)
        Me.Panel2.Controls.Add(Me.AYLIK)
        Me.Panel2.Controls.Add(Me.Tarih11)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.TARIHSUZ)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Cariİsmi)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.CariKodu)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.FaturaNo)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Tarih)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(12, 67)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(992, 59)
        Me.Panel2.TabIndex = 111
        '
        'Tarih22
        '
        Me.Tarih22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tarih22.CustomFormat = ""
        Me.Tarih22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih22.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Tarih22.Location = New System.Drawing.Point(794, 24)
        Me.Tarih22.Name = "Tarih22"
        Me.Tarih22.Size = New System.Drawing.Size(114, 20)
        Me.Tarih22.TabIndex = 167
        Me.Tarih22.Value = New Date(2016, 12, 31, 0, 0, 0, 0)
        '
        'AYLIK
        '
        Me.AYLIK.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.AYLIK.FormattingEnabled = True
        Me.AYLIK.Items.AddRange(New Object() {"OCAK", "ŞUBAT", "MART", "NİSAN", "MAYIS", "HAZİRAN", "TEMMUZ", "AĞUSTOS", "EYLÜL", "EKİM", "KASIM", "ARALIK"})
        Me.AYLIK.Location = New System.Drawing.Point(584, 3)
        Me.AYLIK.Name = "AYLIK"
        Me.AYLIK.Size = New System.Drawing.Size(120, 24)
        Me.AYLIK.TabIndex = 108
        '
        'Tarih11
        '
        Me.Tarih11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tarih11.CustomFormat = ""
        Me.Tarih11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih11.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Tarih11.Location = New System.Drawing.Point(794, 3)
        Me.Tarih11.Name = "Tarih11"
        Me.Tarih11.Size = New System.Drawing.Size(114, 20)
        Me.Tarih11.TabIndex = 166
        Me.Tarih11.Value = New Date(2016, 1, 1, 0, 0, 0, 0)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(531, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 17)
        Me.Label8.TabIndex = 107
        Me.Label8.Text = "Aylık:"
        '
        'TARIHSUZ
        '
        Me.TARIHSUZ.BackgroundImage = My.Resources.Resources.Zoom
        Me.TARIHSUZ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.TARIHSUZ.Location = New System.Drawing.Point(914, 3)
        Me.TARIHSUZ.Name = "TARIHSUZ"
        Me.TARIHSUZ.Size = New System.Drawing.Size(73, 41)
        Me.TARIHSUZ.TabIndex = 165
        Me.TARIHSUZ.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(735, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 17)
        Me.Label10.TabIndex = 164
        Me.Label10.Text = "Bitiş:"
        '
        'Cariİsmi
        '
        Me.Cariİsmi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Cariİsmi.Location = New System.Drawing.Point(359, 32)
        Me.Cariİsmi.Name = "Cariİsmi"
        Me.Cariİsmi.Size = New System.Drawing.Size(345, 23)
        Me.Cariİsmi.TabIndex = 105
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(735, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 17)
        Me.Label11.TabIndex = 163
        Me.Label11.Text = "Başla:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(278, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 17)
        Me.Label6.TabIndex = 106
        Me.Label6.Text = "Cari İsmi:"
        '
        'CariKodu
        '
        Me.CariKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CariKodu.Location = New System.Drawing.Point(359, 3)
        Me.CariKodu.Name = "CariKodu"
        Me.CariKodu.Size = New System.Drawing.Size(120, 23)
        Me.CariKodu.TabIndex = 103
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(269, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 17)
        Me.Label3.TabIndex = 104
        Me.Label3.Text = "Cari Kodu:"
        '
        'FaturaNo
        '
        Me.FaturaNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FaturaNo.Location = New System.Drawing.Point(174, 32)
        Me.FaturaNo.Name = "FaturaNo"
        Me.FaturaNo.Size = New System.Drawing.Size(75, 23)
        Me.FaturaNo.TabIndex = 101
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(83, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 17)
        Me.Label1.TabIndex = 102
        Me.Label1.Text = "Fatura No:"
        '
        'Tarih
        '
        Me.Tarih.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih.Location = New System.Drawing.Point(174, 3)
        Me.Tarih.Name = "Tarih"
        Me.Tarih.Size = New System.Drawing.Size(75, 23)
        Me.Tarih.TabIndex = 99
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(117, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 17)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "Tarih:"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip1.TabIndex = 109
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'KayıtSayısı
        '
        Me.KayıtSayısı.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KayıtSayısı.Location = New System.Drawing.Point(904, 41)
        Me.KayıtSayısı.Name = "KayıtSayısı"
        Me.KayıtSayısı.ReadOnly = True
        Me.KayıtSayısı.Size = New System.Drawing.Size(100, 20)
        Me.KayıtSayısı.TabIndex = 160
        Me.KayıtSayısı.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(832, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 13)
        Me.Label7.TabIndex = 159
        Me.Label7.Text = "Kayıt Sayısı :"
        '
        'EXCEL
        '
        Me.EXCEL.BackColor = System.Drawing.Color.White
        Me.EXCEL.BackgroundImage = My.Resources.Resources.EXCEL3
        Me.EXCEL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.EXCEL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EXCEL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.EXCEL.Location = New System.Drawing.Point(12, 333)
        Me.EXCEL.Name = "EXCEL"
        Me.EXCEL.Size = New System.Drawing.Size(90, 52)
        Me.EXCEL.TabIndex = 163
        Me.EXCEL.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button1.Location = New System.Drawing.Point(119, 333)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 52)
        Me.Button1.TabIndex = 164
        Me.Button1.Text = "Entegratör Sayfası"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'EFaturaYönetimi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1016, 387)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.EXCEL)
        Me.Controls.Add(Me.KayıtSayısı)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.dgsfaturalist)
        Me.Name = "EFaturaYönetimi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EFaturaYönetimi"
        CType(Me.dgsfaturalist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgsfaturalist As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Tarih22 As System.Windows.Forms.DateTimePicker
    Friend WithEvents AYLIK As System.Windows.Forms.ComboBox
    Friend WithEvents Tarih11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TARIHSUZ As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Cariİsmi As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CariKodu As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents FaturaNo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Tarih As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents KayıtSayısı As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents EXCEL As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
