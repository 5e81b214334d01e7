<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StokResim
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Yukle = New System.Windows.Forms.Button
        Me.ResimAdı = New System.Windows.Forms.TextBox
        Me.Kaydet = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Tarayıcı = New System.Windows.Forms.Button
        Me.comboZoom = New System.Windows.Forms.ComboBox
        Me.Panel = New System.Windows.Forms.Panel
        Me.resim = New System.Windows.Forms.PictureBox
        Me.KAPAT = New System.Windows.Forms.Button
        Me.Panel.SuspendLayout()
        CType(Me.resim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 325)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Resim Adı :"
        '
        'Yukle
        '
        Me.Yukle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Yukle.Location = New System.Drawing.Point(111, 401)
        Me.Yukle.Name = "Yukle"
        Me.Yukle.Size = New System.Drawing.Size(80, 56)
        Me.Yukle.TabIndex = 0
        Me.Yukle.Text = "Fotoğraf Yükle"
        Me.Yukle.UseVisualStyleBackColor = True
        '
        'ResimAdı
        '
        Me.ResimAdı.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ResimAdı.Location = New System.Drawing.Point(100, 322)
        Me.ResimAdı.Name = "ResimAdı"
        Me.ResimAdı.ReadOnly = True
        Me.ResimAdı.Size = New System.Drawing.Size(189, 26)
        Me.ResimAdı.TabIndex = 1
        '
        'Kaydet
        '
        Me.Kaydet.Enabled = False
        Me.Kaydet.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Kaydet.Location = New System.Drawing.Point(12, 354)
        Me.Kaydet.Name = "Kaydet"
        Me.Kaydet.Size = New System.Drawing.Size(74, 29)
        Me.Kaydet.TabIndex = 3
        Me.Kaydet.Text = "Kaydet"
        Me.Kaydet.UseVisualStyleBackColor = True
        Me.Kaydet.Visible = False
        '
        'Tarayıcı
        '
        Me.Tarayıcı.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarayıcı.Location = New System.Drawing.Point(12, 401)
        Me.Tarayıcı.Name = "Tarayıcı"
        Me.Tarayıcı.Size = New System.Drawing.Size(80, 56)
        Me.Tarayıcı.TabIndex = 27
        Me.Tarayıcı.Text = "Tarayıcı Seç"
        Me.Tarayıcı.UseVisualStyleBackColor = True
        '
        'comboZoom
        '
        Me.comboZoom.Enabled = False
        Me.comboZoom.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.comboZoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.comboZoom.FormattingEnabled = True
        Me.comboZoom.Items.AddRange(New Object() {"% 600", "% 500", "% 400", "% 300", "% 250", "% 200", "% 150", "% 120", "% 100", "% 80", "% 50", "% 40", "% 30", "% 20", "% 10"})
        Me.comboZoom.Location = New System.Drawing.Point(199, 354)
        Me.comboZoom.Name = "comboZoom"
        Me.comboZoom.Size = New System.Drawing.Size(90, 28)
        Me.comboZoom.TabIndex = 28
        '
        'Panel
        '
        Me.Panel.AutoScroll = True
        Me.Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel.Controls.Add(Me.resim)
        Me.Panel.Location = New System.Drawing.Point(12, 12)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(277, 304)
        Me.Panel.TabIndex = 29
        '
        'resim
        '
        Me.resim.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.resim.Cursor = System.Windows.Forms.Cursors.Default
        Me.resim.ForeColor = System.Drawing.SystemColors.WindowText
        Me.resim.Location = New System.Drawing.Point(-2, -2)
        Me.resim.Name = "resim"
        Me.resim.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.resim.Size = New System.Drawing.Size(89, 47)
        Me.resim.TabIndex = 7
        Me.resim.TabStop = False
        Me.resim.Visible = False
        '
        'KAPAT
        '
        Me.KAPAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KAPAT.Location = New System.Drawing.Point(210, 401)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(80, 56)
        Me.KAPAT.TabIndex = 30
        Me.KAPAT.Text = "Kapat"
        Me.KAPAT.UseVisualStyleBackColor = True
        '
        'StokResim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(302, 471)
        Me.ControlBox = False
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.Panel)
        Me.Controls.Add(Me.comboZoom)
        Me.Controls.Add(Me.Tarayıcı)
        Me.Controls.Add(Me.Kaydet)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ResimAdı)
        Me.Controls.Add(Me.Yukle)
        Me.Name = "StokResim"
        Me.Text = "StokResim"
        Me.Panel.ResumeLayout(False)
        CType(Me.resim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Yukle As System.Windows.Forms.Button
    Friend WithEvents ResimAdı As System.Windows.Forms.TextBox
    Friend WithEvents Kaydet As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Tarayıcı As System.Windows.Forms.Button
    Friend WithEvents comboZoom As System.Windows.Forms.ComboBox
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Public WithEvents resim As System.Windows.Forms.PictureBox
    Friend WithEvents KAPAT As System.Windows.Forms.Button
End Class
