<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Firma_Parametreleri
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Firma1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Firma2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Adres = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.VergiDairesi = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Telefon = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ÇalışmaYılı = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.KartMenü = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SatışMenü = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.FişMenü = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.RaporMenü = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Şifre = New System.Windows.Forms.TextBox()
        Me.KAYDET = New System.Windows.Forms.Button()
        Me.KAPAT = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(260, 31)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Firma Parametreleri"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 17)
        Me.Label2.TabIndex = 101
        Me.Label2.Text = "Firma Satır 1 :"
        '
        'Firma1
        '
        Me.Firma1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Firma1.Location = New System.Drawing.Point(210, 60)
        Me.Firma1.Name = "Firma1"
        Me.Firma1.Size = New System.Drawing.Size(450, 23)
        Me.Firma1.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(180, 17)
        Me.Label3.TabIndex = 102
        Me.Label3.Text = "Firma Satır 2 :"
        '
        'Firma2
        '
        Me.Firma2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Firma2.Location = New System.Drawing.Point(210, 92)
        Me.Firma2.Name = "Firma2"
        Me.Firma2.Size = New System.Drawing.Size(450, 23)
        Me.Firma2.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(14, 127)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(180, 17)
        Me.Label4.TabIndex = 103
        Me.Label4.Text = "Adres :"
        '
        'Adres
        '
        Me.Adres.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Adres.Location = New System.Drawing.Point(210, 124)
        Me.Adres.Name = "Adres"
        Me.Adres.Size = New System.Drawing.Size(450, 23)
        Me.Adres.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 159)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(180, 17)
        Me.Label5.TabIndex = 104
        Me.Label5.Text = "Vergi Dairesi / No :"
        '
        'VergiDairesi
        '
        Me.VergiDairesi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.VergiDairesi.Location = New System.Drawing.Point(210, 156)
        Me.VergiDairesi.Name = "VergiDairesi"
        Me.VergiDairesi.Size = New System.Drawing.Size(450, 23)
        Me.VergiDairesi.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 191)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(180, 17)
        Me.Label6.TabIndex = 105
        Me.Label6.Text = "Telefon / Fax :"
        '
        'Telefon
        '
        Me.Telefon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Telefon.Location = New System.Drawing.Point(210, 188)
        Me.Telefon.Name = "Telefon"
        Me.Telefon.Size = New System.Drawing.Size(450, 23)
        Me.Telefon.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 223)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(180, 17)
        Me.Label7.TabIndex = 106
        Me.Label7.Text = "Çalışma Yılı :"
        '
        'ÇalışmaYılı
        '
        Me.ÇalışmaYılı.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ÇalışmaYılı.Location = New System.Drawing.Point(210, 220)
        Me.ÇalışmaYılı.Name = "ÇalışmaYılı"
        Me.ÇalışmaYılı.Size = New System.Drawing.Size(80, 23)
        Me.ÇalışmaYılı.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 255)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(180, 17)
        Me.Label8.TabIndex = 107
        Me.Label8.Text = "Kart Menüsü :"
        '
        'KartMenü
        '
        Me.KartMenü.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KartMenü.FormattingEnabled = True
        Me.KartMenü.Items.AddRange(New Object() {"Evet", "Hayır"})
        Me.KartMenü.Location = New System.Drawing.Point(210, 252)
        Me.KartMenü.Name = "KartMenü"
        Me.KartMenü.Size = New System.Drawing.Size(120, 24)
        Me.KartMenü.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(14, 287)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(180, 17)
        Me.Label9.TabIndex = 108
        Me.Label9.Text = "Satış Menüsü :"
        '
        'SatışMenü
        '
        Me.SatışMenü.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SatışMenü.FormattingEnabled = True
        Me.SatışMenü.Items.AddRange(New Object() {"Evet", "Hayır"})
        Me.SatışMenü.Location = New System.Drawing.Point(210, 284)
        Me.SatışMenü.Name = "SatışMenü"
        Me.SatışMenü.Size = New System.Drawing.Size(120, 24)
        Me.SatışMenü.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(14, 319)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(180, 17)
        Me.Label10.TabIndex = 109
        Me.Label10.Text = "Fiş Menüsü :"
        '
        'FişMenü
        '
        Me.FişMenü.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FişMenü.FormattingEnabled = True
        Me.FişMenü.Items.AddRange(New Object() {"Evet", "Hayır"})
        Me.FişMenü.Location = New System.Drawing.Point(210, 316)
        Me.FişMenü.Name = "FişMenü"
        Me.FişMenü.Size = New System.Drawing.Size(120, 24)
        Me.FişMenü.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(14, 351)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(180, 17)
        Me.Label11.TabIndex = 110
        Me.Label11.Text = "Rapor Menüsü :"
        '
        'RaporMenü
        '
        Me.RaporMenü.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RaporMenü.FormattingEnabled = True
        Me.RaporMenü.Items.AddRange(New Object() {"Evet", "Hayır"})
        Me.RaporMenü.Location = New System.Drawing.Point(210, 348)
        Me.RaporMenü.Name = "RaporMenü"
        Me.RaporMenü.Size = New System.Drawing.Size(120, 24)
        Me.RaporMenü.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.Location = New System.Drawing.Point(14, 383)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(180, 17)
        Me.Label12.TabIndex = 111
        Me.Label12.Text = "Yönetici (admin) Şifresi :"
        '
        'Şifre
        '
        Me.Şifre.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Şifre.Location = New System.Drawing.Point(210, 380)
        Me.Şifre.Name = "Şifre"
        Me.Şifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Şifre.Size = New System.Drawing.Size(160, 23)
        Me.Şifre.TabIndex = 11
        '
        'KAYDET
        '
        Me.KAYDET.Location = New System.Drawing.Point(416, 422)
        Me.KAYDET.Name = "KAYDET"
        Me.KAYDET.Size = New System.Drawing.Size(124, 50)
        Me.KAYDET.TabIndex = 12
        Me.KAYDET.Text = "(S) KAYDET"
        Me.KAYDET.UseVisualStyleBackColor = True
        '
        'KAPAT
        '
        Me.KAPAT.Location = New System.Drawing.Point(546, 422)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 50)
        Me.KAPAT.TabIndex = 13
        Me.KAPAT.Text = "(K) KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = True
        '
        'Firma_Parametreleri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 484)
        Me.ControlBox = False
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.KAYDET)
        Me.Controls.Add(Me.Şifre)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.RaporMenü)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.FişMenü)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.SatışMenü)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.KartMenü)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ÇalışmaYılı)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Telefon)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.VergiDairesi)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Adres)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Firma2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Firma1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Firma_Parametreleri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Firma Parametreleri"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Firma1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Firma2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Adres As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents VergiDairesi As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Telefon As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ÇalışmaYılı As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents KartMenü As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents SatışMenü As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents FişMenü As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents RaporMenü As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Şifre As System.Windows.Forms.TextBox
    Friend WithEvents KAYDET As System.Windows.Forms.Button
    Friend WithEvents KAPAT As System.Windows.Forms.Button
End Class
