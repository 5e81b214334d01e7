<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BarkodPrint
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BarkodPrint))
        Dim StokKoduLabel As System.Windows.Forms.Label
        Dim StokİsmiLabel As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim BARKODULabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.KAYDET = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.DEĞİŞTİR = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SİL = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.KAPAT = New System.Windows.Forms.ToolStripButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Barkodu = New System.Windows.Forms.TextBox()
        Me.barkodetiket = New System.Windows.Forms.Button()
        Me.GrupAdı = New System.Windows.Forms.TextBox()
        Me.StokKodu = New System.Windows.Forms.TextBox()
        Me.Stokİsmi = New System.Windows.Forms.TextBox()
        Label2 = New System.Windows.Forms.Label()
        StokKoduLabel = New System.Windows.Forms.Label()
        StokİsmiLabel = New System.Windows.Forms.Label()
        BARKODULabel = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label2.Location = New System.Drawing.Point(34, 127)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(78, 17)
        Label2.TabIndex = 57
        Label2.Text = "Özel Kodu:"
        '
        'StokKoduLabel
        '
        StokKoduLabel.AutoSize = True
        StokKoduLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        StokKoduLabel.Location = New System.Drawing.Point(35, 69)
        StokKoduLabel.Name = "StokKoduLabel"
        StokKoduLabel.Size = New System.Drawing.Size(77, 17)
        StokKoduLabel.TabIndex = 1
        StokKoduLabel.Text = "Stok Kodu:"
        '
        'StokİsmiLabel
        '
        StokİsmiLabel.AutoSize = True
        StokİsmiLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        StokİsmiLabel.Location = New System.Drawing.Point(44, 98)
        StokİsmiLabel.Name = "StokİsmiLabel"
        StokİsmiLabel.Size = New System.Drawing.Size(68, 17)
        StokİsmiLabel.TabIndex = 7
        StokİsmiLabel.Text = "Stok İsmi:"
        '
        'BARKODULabel
        '
        BARKODULabel.AutoSize = True
        BARKODULabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        BARKODULabel.Location = New System.Drawing.Point(47, 21)
        BARKODULabel.Name = "BARKODULabel"
        BARKODULabel.Size = New System.Drawing.Size(65, 17)
        BARKODULabel.TabIndex = 61
        BARKODULabel.Text = "Barkodu:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label1.Location = New System.Drawing.Point(34, 185)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(78, 17)
        Label1.TabIndex = 64
        Label1.Text = "Özel Kodu:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label3.Location = New System.Drawing.Point(44, 156)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(68, 17)
        Label3.TabIndex = 63
        Label3.Text = "Stok İsmi:"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KAYDET, Me.ToolStripSeparator3, Me.DEĞİŞTİR, Me.ToolStripSeparator1, Me.SİL, Me.ToolStripSeparator4, Me.KAPAT})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(367, 25)
        Me.ToolStrip1.TabIndex = 27
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'KAYDET
        '
        Me.KAYDET.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.KAYDET.Image = CType(resources.GetObject("KAYDET.Image"), System.Drawing.Image)
        Me.KAYDET.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.KAYDET.Name = "KAYDET"
        Me.KAYDET.Size = New System.Drawing.Size(76, 22)
        Me.KAYDET.Text = "Kaydet"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'DEĞİŞTİR
        '
        Me.DEĞİŞTİR.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.DEĞİŞTİR.Image = CType(resources.GetObject("DEĞİŞTİR.Image"), System.Drawing.Image)
        Me.DEĞİŞTİR.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DEĞİŞTİR.Name = "DEĞİŞTİR"
        Me.DEĞİŞTİR.Size = New System.Drawing.Size(83, 22)
        Me.DEĞİŞTİR.Text = "Değiştir"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'SİL
        '
        Me.SİL.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SİL.Image = CType(resources.GetObject("SİL.Image"), System.Drawing.Image)
        Me.SİL.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SİL.Name = "SİL"
        Me.SİL.Size = New System.Drawing.Size(45, 22)
        Me.SİL.Text = "Sil"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'KAPAT
        '
        Me.KAPAT.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.KAPAT.Image = CType(resources.GetObject("KAPAT.Image"), System.Drawing.Image)
        Me.KAPAT.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(68, 22)
        Me.KAPAT.Text = "Kapat"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Location = New System.Drawing.Point(12, 28)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(340, 40)
        Me.Panel4.TabIndex = 109
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label31.Location = New System.Drawing.Point(3, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(317, 31)
        Me.Label31.TabIndex = 93
        Me.Label31.Text = "Stok Kart - Ekle / Değiştir"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Label1)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Controls.Add(Label3)
        Me.Panel1.Controls.Add(Me.Barkodu)
        Me.Panel1.Controls.Add(BARKODULabel)
        Me.Panel1.Controls.Add(Me.barkodetiket)
        Me.Panel1.Controls.Add(Me.GrupAdı)
        Me.Panel1.Controls.Add(Label2)
        Me.Panel1.Controls.Add(Me.StokKodu)
        Me.Panel1.Controls.Add(StokKoduLabel)
        Me.Panel1.Controls.Add(Me.Stokİsmi)
        Me.Panel1.Controls.Add(StokİsmiLabel)
        Me.Panel1.Location = New System.Drawing.Point(12, 74)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(340, 273)
        Me.Panel1.TabIndex = 110
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(118, 182)
        Me.TextBox1.MaxLength = 50
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(66, 23)
        Me.TextBox1.TabIndex = 65
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(118, 153)
        Me.TextBox2.MaxLength = 50
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(66, 23)
        Me.TextBox2.TabIndex = 62
        '
        'Barkodu
        '
        Me.Barkodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Barkodu.Location = New System.Drawing.Point(118, 18)
        Me.Barkodu.MaxLength = 20
        Me.Barkodu.Name = "Barkodu"
        Me.Barkodu.Size = New System.Drawing.Size(177, 23)
        Me.Barkodu.TabIndex = 59
        '
        'barkodetiket
        '
        Me.barkodetiket.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.barkodetiket.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.barkodetiket.Location = New System.Drawing.Point(9, 223)
        Me.barkodetiket.Name = "barkodetiket"
        Me.barkodetiket.Size = New System.Drawing.Size(311, 35)
        Me.barkodetiket.TabIndex = 60
        Me.barkodetiket.Text = "Barkod Etiketi Yazdır"
        Me.barkodetiket.UseVisualStyleBackColor = True
        '
        'GrupAdı
        '
        Me.GrupAdı.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GrupAdı.Location = New System.Drawing.Point(118, 124)
        Me.GrupAdı.MaxLength = 50
        Me.GrupAdı.Name = "GrupAdı"
        Me.GrupAdı.Size = New System.Drawing.Size(66, 23)
        Me.GrupAdı.TabIndex = 58
        '
        'StokKodu
        '
        Me.StokKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StokKodu.Location = New System.Drawing.Point(118, 66)
        Me.StokKodu.MaxLength = 16
        Me.StokKodu.Name = "StokKodu"
        Me.StokKodu.Size = New System.Drawing.Size(66, 23)
        Me.StokKodu.TabIndex = 1
        '
        'Stokİsmi
        '
        Me.Stokİsmi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Stokİsmi.Location = New System.Drawing.Point(118, 95)
        Me.Stokİsmi.MaxLength = 50
        Me.Stokİsmi.Name = "Stokİsmi"
        Me.Stokİsmi.Size = New System.Drawing.Size(66, 23)
        Me.Stokİsmi.TabIndex = 3
        '
        'BarkodPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(367, 366)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "BarkodPrint"
        Me.Text = "BarkodPrint"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents KAYDET As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DEĞİŞTİR As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SİL As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KAPAT As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GrupAdı As System.Windows.Forms.TextBox
    Friend WithEvents StokKodu As System.Windows.Forms.TextBox
    Friend WithEvents Stokİsmi As System.Windows.Forms.TextBox
    Friend WithEvents Barkodu As System.Windows.Forms.TextBox
    Friend WithEvents barkodetiket As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
End Class
