<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KayıtIs
    Inherits System.Windows.Forms.Form

    'Form, bileşen listesini temizlemek için dispose geçersiz kılmasını bırakır.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form Tasarımcısı tarafından gerektirilir
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgkayitis = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.EKLE = New System.Windows.Forms.Button()
        Me.BİTENİŞLER = New System.Windows.Forms.Button()
        Me.KAPAT = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.KayıtSayısı = New System.Windows.Forms.TextBox()
        CType(Me.dgkayitis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgkayitis
        '
        Me.dgkayitis.AllowUserToAddRows = False
        Me.dgkayitis.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgkayitis.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgkayitis.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgkayitis.Location = New System.Drawing.Point(12, 53)
        Me.dgkayitis.Name = "dgkayitis"
        Me.dgkayitis.ReadOnly = True
        Me.dgkayitis.RowHeadersVisible = False
        Me.dgkayitis.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgkayitis.Size = New System.Drawing.Size(992, 552)
        Me.dgkayitis.TabIndex = 107
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(163, 24)
        Me.Label1.TabIndex = 106
        Me.Label1.Text = "İş Takibi Listesi"
        '
        'EKLE
        '
        Me.EKLE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EKLE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EKLE.Location = New System.Drawing.Point(620, 625)
        Me.EKLE.Name = "EKLE"
        Me.EKLE.Size = New System.Drawing.Size(124, 50)
        Me.EKLE.TabIndex = 108
        Me.EKLE.Text = "YENİ KAYIT"
        Me.EKLE.UseVisualStyleBackColor = False
        '
        'BİTENİŞLER
        '
        Me.BİTENİŞLER.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BİTENİŞLER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BİTENİŞLER.Location = New System.Drawing.Point(750, 625)
        Me.BİTENİŞLER.Name = "BİTENİŞLER"
        Me.BİTENİŞLER.Size = New System.Drawing.Size(124, 50)
        Me.BİTENİŞLER.TabIndex = 109
        Me.BİTENİŞLER.Text = "BİTEN İŞLER"
        Me.BİTENİŞLER.UseVisualStyleBackColor = False
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Location = New System.Drawing.Point(880, 625)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 50)
        Me.KAPAT.TabIndex = 110
        Me.KAPAT.Text = "KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 642)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 17)
        Me.Label5.TabIndex = 111
        Me.Label5.Text = "Kayıt Sayısı:"
        '
        'KayıtSayısı
        '
        Me.KayıtSayısı.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KayıtSayısı.Location = New System.Drawing.Point(110, 639)
        Me.KayıtSayısı.Name = "KayıtSayısı"
        Me.KayıtSayısı.ReadOnly = True
        Me.KayıtSayısı.Size = New System.Drawing.Size(80, 23)
        Me.KayıtSayısı.TabIndex = 112
        Me.KayıtSayısı.TabStop = False
        '
        'KayıtIs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 690)
        Me.ControlBox = False
        Me.Controls.Add(Me.KayıtSayısı)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.BİTENİŞLER)
        Me.Controls.Add(Me.EKLE)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgkayitis)
        Me.Name = "KayıtIs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "MibeLio.net  -  İŞ TAKİBİ"
        CType(Me.dgkayitis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgkayitis As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EKLE As System.Windows.Forms.Button
    Friend WithEvents BİTENİŞLER As System.Windows.Forms.Button
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents KayıtSayısı As System.Windows.Forms.TextBox
End Class
