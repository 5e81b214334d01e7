<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fiyatgor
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
        Me.HStokKodu = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.HFiyat1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.HStokAdı = New System.Windows.Forms.TextBox
        Me.HStokKodu_Bul = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.KAPAT = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.HBirim = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.HKdvOranı = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.HBarkod = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'HStokKodu
        '
        Me.HStokKodu.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.HStokKodu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HStokKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HStokKodu.Location = New System.Drawing.Point(279, 39)
        Me.HStokKodu.MaxLength = 16
        Me.HStokKodu.Name = "HStokKodu"
        Me.HStokKodu.Size = New System.Drawing.Size(459, 41)
        Me.HStokKodu.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(150, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 31)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Barkod :"
        '
        'HFiyat1
        '
        Me.HFiyat1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HFiyat1.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HFiyat1.Location = New System.Drawing.Point(279, 159)
        Me.HFiyat1.MaxLength = 15
        Me.HFiyat1.Name = "HFiyat1"
        Me.HFiyat1.ReadOnly = True
        Me.HFiyat1.Size = New System.Drawing.Size(241, 41)
        Me.HFiyat1.TabIndex = 22
        Me.HFiyat1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(102, 162)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 31)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Perekende :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(133, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(140, 31)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Stok Adı :"
        '
        'HStokAdı
        '
        Me.HStokAdı.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HStokAdı.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HStokAdı.Location = New System.Drawing.Point(279, 112)
        Me.HStokAdı.MaxLength = 15
        Me.HStokAdı.Name = "HStokAdı"
        Me.HStokAdı.ReadOnly = True
        Me.HStokAdı.Size = New System.Drawing.Size(578, 41)
        Me.HStokAdı.TabIndex = 28
        '
        'HStokKodu_Bul
        '
        Me.HStokKodu_Bul.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HStokKodu_Bul.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HStokKodu_Bul.Location = New System.Drawing.Point(744, 38)
        Me.HStokKodu_Bul.Name = "HStokKodu_Bul"
        Me.HStokKodu_Bul.Size = New System.Drawing.Size(113, 42)
        Me.HStokKodu_Bul.TabIndex = 30
        Me.HStokKodu_Bul.Text = "Seç"
        Me.HStokKodu_Bul.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(526, 162)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 31)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "tl"
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KAPAT.Location = New System.Drawing.Point(349, 490)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(373, 63)
        Me.KAPAT.TabIndex = 93
        Me.KAPAT.Text = " KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(176, 361)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 31)
        Me.Label4.TabIndex = 95
        Me.Label4.Text = "Birim :"
        '
        'HBirim
        '
        Me.HBirim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HBirim.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HBirim.Location = New System.Drawing.Point(279, 358)
        Me.HBirim.MaxLength = 15
        Me.HBirim.Name = "HBirim"
        Me.HBirim.ReadOnly = True
        Me.HBirim.Size = New System.Drawing.Size(160, 41)
        Me.HBirim.TabIndex = 94
        Me.HBirim.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(495, 361)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 31)
        Me.Label8.TabIndex = 97
        Me.Label8.Text = "Kdv :"
        '
        'HKdvOranı
        '
        Me.HKdvOranı.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HKdvOranı.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HKdvOranı.Location = New System.Drawing.Point(582, 358)
        Me.HKdvOranı.MaxLength = 15
        Me.HKdvOranı.Name = "HKdvOranı"
        Me.HKdvOranı.ReadOnly = True
        Me.HKdvOranı.Size = New System.Drawing.Size(156, 41)
        Me.HKdvOranı.TabIndex = 96
        Me.HKdvOranı.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(153, 314)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 31)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Barkod :"
        '
        'HBarkod
        '
        Me.HBarkod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HBarkod.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.HBarkod.Location = New System.Drawing.Point(279, 311)
        Me.HBarkod.MaxLength = 15
        Me.HBarkod.Name = "HBarkod"
        Me.HBarkod.ReadOnly = True
        Me.HBarkod.Size = New System.Drawing.Size(459, 41)
        Me.HBarkod.TabIndex = 24
        Me.HBarkod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Fiyatgor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 666)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.HKdvOranı)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.HBirim)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.HStokKodu_Bul)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.HStokAdı)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.HBarkod)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.HFiyat1)
        Me.Controls.Add(Me.HStokKodu)
        Me.Controls.Add(Me.Label3)
        Me.Name = "Fiyatgor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fiyatgor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HStokKodu As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents HFiyat1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents HStokAdı As System.Windows.Forms.TextBox
    Friend WithEvents HStokKodu_Bul As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents HBirim As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents HKdvOranı As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents HBarkod As System.Windows.Forms.TextBox
End Class
