<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BölgeselAyarlar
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GerekenTarih = New System.Windows.Forms.Label()
        Me.MevcutTarih = New System.Windows.Forms.Label()
        Me.DurumTarih = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GerekenOndalık = New System.Windows.Forms.Label()
        Me.MevcutOndalık = New System.Windows.Forms.Label()
        Me.DurumOndalık = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GerekenSayı = New System.Windows.Forms.Label()
        Me.MevcutSayı = New System.Windows.Forms.Label()
        Me.DurumSayı = New System.Windows.Forms.Label()
        Me.KAPAT = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(230, 31)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Bölgesel Ayarlar"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(150, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Gereken"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(330, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Mevcut"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(440, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 17)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Durum"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 17)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Tarih Formatı :"
        '
        'GerekenTarih
        '
        Me.GerekenTarih.AutoSize = True
        Me.GerekenTarih.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GerekenTarih.Location = New System.Drawing.Point(150, 85)
        Me.GerekenTarih.Name = "GerekenTarih"
        Me.GerekenTarih.Size = New System.Drawing.Size(170, 17)
        Me.GerekenTarih.TabIndex = 5
        Me.GerekenTarih.Text = "gg.aa.yyyy veya dd.MM.yyyy"
        '
        'MevcutTarih
        '
        Me.MevcutTarih.AutoSize = True
        Me.MevcutTarih.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.MevcutTarih.Location = New System.Drawing.Point(330, 85)
        Me.MevcutTarih.Name = "MevcutTarih"
        Me.MevcutTarih.Size = New System.Drawing.Size(100, 17)
        Me.MevcutTarih.TabIndex = 6
        Me.MevcutTarih.Text = "."
        '
        'DurumTarih
        '
        Me.DurumTarih.AutoSize = True
        Me.DurumTarih.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.DurumTarih.Location = New System.Drawing.Point(440, 85)
        Me.DurumTarih.Name = "DurumTarih"
        Me.DurumTarih.Size = New System.Drawing.Size(90, 17)
        Me.DurumTarih.TabIndex = 7
        Me.DurumTarih.Text = "."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 115)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 17)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Ondalık Ayracı :"
        '
        'GerekenOndalık
        '
        Me.GerekenOndalık.AutoSize = True
        Me.GerekenOndalık.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GerekenOndalık.Location = New System.Drawing.Point(150, 115)
        Me.GerekenOndalık.Name = "GerekenOndalık"
        Me.GerekenOndalık.Size = New System.Drawing.Size(170, 17)
        Me.GerekenOndalık.TabIndex = 9
        Me.GerekenOndalık.Text = ","
        '
        'MevcutOndalık
        '
        Me.MevcutOndalık.AutoSize = True
        Me.MevcutOndalık.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.MevcutOndalık.Location = New System.Drawing.Point(330, 115)
        Me.MevcutOndalık.Name = "MevcutOndalık"
        Me.MevcutOndalık.Size = New System.Drawing.Size(100, 17)
        Me.MevcutOndalık.TabIndex = 10
        Me.MevcutOndalık.Text = "."
        '
        'DurumOndalık
        '
        Me.DurumOndalık.AutoSize = True
        Me.DurumOndalık.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.DurumOndalık.Location = New System.Drawing.Point(440, 115)
        Me.DurumOndalık.Name = "DurumOndalık"
        Me.DurumOndalık.Size = New System.Drawing.Size(90, 17)
        Me.DurumOndalık.TabIndex = 11
        Me.DurumOndalık.Text = "."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 145)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 17)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Sayı Ayracı :"
        '
        'GerekenSayı
        '
        Me.GerekenSayı.AutoSize = True
        Me.GerekenSayı.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GerekenSayı.Location = New System.Drawing.Point(150, 145)
        Me.GerekenSayı.Name = "GerekenSayı"
        Me.GerekenSayı.Size = New System.Drawing.Size(170, 17)
        Me.GerekenSayı.TabIndex = 13
        Me.GerekenSayı.Text = "."
        '
        'MevcutSayı
        '
        Me.MevcutSayı.AutoSize = True
        Me.MevcutSayı.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.MevcutSayı.Location = New System.Drawing.Point(330, 145)
        Me.MevcutSayı.Name = "MevcutSayı"
        Me.MevcutSayı.Size = New System.Drawing.Size(100, 17)
        Me.MevcutSayı.TabIndex = 14
        Me.MevcutSayı.Text = "."
        '
        'DurumSayı
        '
        Me.DurumSayı.AutoSize = True
        Me.DurumSayı.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.DurumSayı.Location = New System.Drawing.Point(440, 145)
        Me.DurumSayı.Name = "DurumSayı"
        Me.DurumSayı.Size = New System.Drawing.Size(90, 17)
        Me.DurumSayı.TabIndex = 15
        Me.DurumSayı.Text = "."
        '
        'KAPAT
        '
        Me.KAPAT.Location = New System.Drawing.Point(421, 180)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 40)
        Me.KAPAT.TabIndex = 16
        Me.KAPAT.Text = "(K) KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = True
        '
        'BölgeselAyarlar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(557, 232)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.DurumSayı)
        Me.Controls.Add(Me.MevcutSayı)
        Me.Controls.Add(Me.GerekenSayı)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DurumOndalık)
        Me.Controls.Add(Me.MevcutOndalık)
        Me.Controls.Add(Me.GerekenOndalık)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DurumTarih)
        Me.Controls.Add(Me.MevcutTarih)
        Me.Controls.Add(Me.GerekenTarih)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BölgeselAyarlar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bölgesel Ayarlar"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GerekenTarih As System.Windows.Forms.Label
    Friend WithEvents MevcutTarih As System.Windows.Forms.Label
    Friend WithEvents DurumTarih As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GerekenOndalık As System.Windows.Forms.Label
    Friend WithEvents MevcutOndalık As System.Windows.Forms.Label
    Friend WithEvents DurumOndalık As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GerekenSayı As System.Windows.Forms.Label
    Friend WithEvents MevcutSayı As System.Windows.Forms.Label
    Friend WithEvents DurumSayı As System.Windows.Forms.Label
    Friend WithEvents KAPAT As System.Windows.Forms.Button
End Class
