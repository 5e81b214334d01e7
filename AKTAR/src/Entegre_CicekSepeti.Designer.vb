<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Entegre_CicekSepeti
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Durum = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Dosya = New System.Windows.Forms.TextBox()
        Me.DOSYASEC = New System.Windows.Forms.Button()
        Me.YUKLE = New System.Windows.Forms.Button()
        Me.dglist = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.KayıtSayısı = New System.Windows.Forms.TextBox()
        Me.KAPAT = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dglist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Durum)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 40)
        Me.Panel1.TabIndex = 100
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 31)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Entegre - Çiçek Sepeti"
        '
        'Durum
        '
        Me.Durum.AutoSize = True
        Me.Durum.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Durum.Location = New System.Drawing.Point(680, 11)
        Me.Durum.Name = "Durum"
        Me.Durum.Size = New System.Drawing.Size(14, 17)
        Me.Durum.TabIndex = 1
        Me.Durum.Text = "."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(12, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(600, 17)
        Me.Label2.TabIndex = 101
        Me.Label2.Text = "DİKKAT! ÖNCEKİ FATURALARI KESMEYİ BİTİRMEDEN SİSTEME YENİDEN YÜKLEME YAPMAYINIZ."
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Dosya)
        Me.Panel2.Controls.Add(Me.DOSYASEC)
        Me.Panel2.Controls.Add(Me.YUKLE)
        Me.Panel2.Location = New System.Drawing.Point(12, 86)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(992, 36)
        Me.Panel2.TabIndex = 102
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Dosya :"
        '
        'Dosya
        '
        Me.Dosya.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Dosya.Location = New System.Drawing.Point(72, 5)
        Me.Dosya.Name = "Dosya"
        Me.Dosya.Size = New System.Drawing.Size(600, 23)
        Me.Dosya.TabIndex = 1
        '
        'DOSYASEC
        '
        Me.DOSYASEC.Location = New System.Drawing.Point(678, 4)
        Me.DOSYASEC.Name = "DOSYASEC"
        Me.DOSYASEC.Size = New System.Drawing.Size(39, 25)
        Me.DOSYASEC.TabIndex = 2
        Me.DOSYASEC.Text = "..."
        Me.DOSYASEC.UseVisualStyleBackColor = True
        '
        'YUKLE
        '
        Me.YUKLE.Location = New System.Drawing.Point(730, 3)
        Me.YUKLE.Name = "YUKLE"
        Me.YUKLE.Size = New System.Drawing.Size(124, 28)
        Me.YUKLE.TabIndex = 3
        Me.YUKLE.Text = "YÜKLE"
        Me.YUKLE.UseVisualStyleBackColor = True
        '
        'dglist
        '
        Me.dglist.AllowUserToAddRows = False
        Me.dglist.AllowUserToDeleteRows = False
        Me.dglist.AllowUserToResizeRows = False
        Me.dglist.Location = New System.Drawing.Point(12, 128)
        Me.dglist.Name = "dglist"
        Me.dglist.ReadOnly = True
        Me.dglist.RowHeadersWidth = 10
        Me.dglist.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dglist.Size = New System.Drawing.Size(992, 484)
        Me.dglist.TabIndex = 103
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 621)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 104
        Me.Label5.Text = "Kayıt Sayısı :"
        '
        'KayıtSayısı
        '
        Me.KayıtSayısı.Location = New System.Drawing.Point(84, 618)
        Me.KayıtSayısı.Name = "KayıtSayısı"
        Me.KayıtSayısı.ReadOnly = True
        Me.KayıtSayısı.Size = New System.Drawing.Size(100, 20)
        Me.KayıtSayısı.TabIndex = 105
        '
        'KAPAT
        '
        Me.KAPAT.Location = New System.Drawing.Point(880, 618)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 50)
        Me.KAPAT.TabIndex = 106
        Me.KAPAT.Text = "(K) KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Metin Dosyası (*.csv;*.txt)|*.csv;*.txt|Tüm Dosyalar (*.*)|*.*"
        '
        'Entegre_CicekSepeti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 680)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.KayıtSayısı)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dglist)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Entegre_CicekSepeti"
        Me.Text = "Entegre - Çiçek Sepeti"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dglist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Durum As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Dosya As System.Windows.Forms.TextBox
    Friend WithEvents DOSYASEC As System.Windows.Forms.Button
    Friend WithEvents YUKLE As System.Windows.Forms.Button
    Friend WithEvents dglist As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents KayıtSayısı As System.Windows.Forms.TextBox
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
