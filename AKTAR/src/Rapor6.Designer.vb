<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rapor6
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Tarih1 = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Tarih2 = New System.Windows.Forms.DateTimePicker()
        Me.LISTELE = New System.Windows.Forms.Button()
        Me.dgcarilist = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.KayıtSayısı = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BToplam = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BKDV = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BYekün = New System.Windows.Forms.TextBox()
        Me.YAZDIR = New System.Windows.Forms.Button()
        Me.EXCEL = New System.Windows.Forms.Button()
        Me.KAPAT = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgcarilist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip1.TabIndex = 119
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 40)
        Me.Panel1.TabIndex = 122
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 31)
        Me.Label1.TabIndex = 93
        Me.Label1.Text = "Gider Raporu"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Tarih1)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Tarih2)
        Me.Panel2.Controls.Add(Me.LISTELE)
        Me.Panel2.Location = New System.Drawing.Point(12, 74)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(992, 36)
        Me.Panel2.TabIndex = 123
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 17)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "Başla:"
        '
        'Tarih1
        '
        Me.Tarih1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Tarih1.Location = New System.Drawing.Point(66, 5)
        Me.Tarih1.Name = "Tarih1"
        Me.Tarih1.Size = New System.Drawing.Size(120, 23)
        Me.Tarih1.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(200, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 17)
        Me.Label3.TabIndex = 101
        Me.Label3.Text = "Bitiş:"
        '
        'Tarih2
        '
        Me.Tarih2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Tarih2.Location = New System.Drawing.Point(254, 5)
        Me.Tarih2.Name = "Tarih2"
        Me.Tarih2.Size = New System.Drawing.Size(120, 23)
        Me.Tarih2.TabIndex = 2
        '
        'LISTELE
        '
        Me.LISTELE.Location = New System.Drawing.Point(390, 3)
        Me.LISTELE.Name = "LISTELE"
        Me.LISTELE.Size = New System.Drawing.Size(124, 28)
        Me.LISTELE.TabIndex = 3
        Me.LISTELE.Text = "LİSTELE"
        Me.LISTELE.UseVisualStyleBackColor = True
        '
        'dgcarilist
        '
        Me.dgcarilist.AllowUserToAddRows = False
        Me.dgcarilist.AllowUserToDeleteRows = False
        Me.dgcarilist.AllowUserToResizeRows = False
        Me.dgcarilist.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgcarilist.Location = New System.Drawing.Point(12, 116)
        Me.dgcarilist.Name = "dgcarilist"
        Me.dgcarilist.ReadOnly = True
        Me.dgcarilist.RowHeadersWidth = 10
        Me.dgcarilist.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgcarilist.Size = New System.Drawing.Size(992, 496)
        Me.dgcarilist.TabIndex = 125
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 621)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 126
        Me.Label5.Text = "Kayıt Sayısı :"
        '
        'KayıtSayısı
        '
        Me.KayıtSayısı.Location = New System.Drawing.Point(84, 618)
        Me.KayıtSayısı.Name = "KayıtSayısı"
        Me.KayıtSayısı.ReadOnly = True
        Me.KayıtSayısı.Size = New System.Drawing.Size(100, 20)
        Me.KayıtSayısı.TabIndex = 127
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(200, 621)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 128
        Me.Label6.Text = "Toplam :"
        '
        'BToplam
        '
        Me.BToplam.Location = New System.Drawing.Point(252, 618)
        Me.BToplam.Name = "BToplam"
        Me.BToplam.ReadOnly = True
        Me.BToplam.Size = New System.Drawing.Size(110, 20)
        Me.BToplam.TabIndex = 129
        Me.BToplam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(378, 621)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 13)
        Me.Label7.TabIndex = 130
        Me.Label7.Text = "KDV :"
        '
        'BKDV
        '
        Me.BKDV.Location = New System.Drawing.Point(418, 618)
        Me.BKDV.Name = "BKDV"
        Me.BKDV.ReadOnly = True
        Me.BKDV.Size = New System.Drawing.Size(110, 20)
        Me.BKDV.TabIndex = 131
        Me.BKDV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(544, 621)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 13)
        Me.Label8.TabIndex = 132
        Me.Label8.Text = "Yekün :"
        '
        'BYekün
        '
        Me.BYekün.Location = New System.Drawing.Point(593, 618)
        Me.BYekün.Name = "BYekün"
        Me.BYekün.ReadOnly = True
        Me.BYekün.Size = New System.Drawing.Size(110, 20)
        Me.BYekün.TabIndex = 133
        Me.BYekün.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'YAZDIR
        '
        Me.YAZDIR.Location = New System.Drawing.Point(620, 660)
        Me.YAZDIR.Name = "YAZDIR"
        Me.YAZDIR.Size = New System.Drawing.Size(124, 50)
        Me.YAZDIR.TabIndex = 134
        Me.YAZDIR.Text = "YAZDIR"
        Me.YAZDIR.UseVisualStyleBackColor = True
        '
        'EXCEL
        '
        Me.EXCEL.Location = New System.Drawing.Point(750, 660)
        Me.EXCEL.Name = "EXCEL"
        Me.EXCEL.Size = New System.Drawing.Size(124, 50)
        Me.EXCEL.TabIndex = 135
        Me.EXCEL.Text = "EXCEL"
        Me.EXCEL.UseVisualStyleBackColor = True
        '
        'KAPAT
        '
        Me.KAPAT.Location = New System.Drawing.Point(880, 660)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 50)
        Me.KAPAT.TabIndex = 120
        Me.KAPAT.Text = "(K) KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Rapor6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.ControlBox = False
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.EXCEL)
        Me.Controls.Add(Me.YAZDIR)
        Me.Controls.Add(Me.BYekün)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.BKDV)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.BToplam)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.KayıtSayısı)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dgcarilist)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Rapor6"
        Me.Text = "Ornek.example  "
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dgcarilist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tarih1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Tarih2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents LISTELE As System.Windows.Forms.Button
    Friend WithEvents dgcarilist As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents KayıtSayısı As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BToplam As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BKDV As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BYekün As System.Windows.Forms.TextBox
    Friend WithEvents YAZDIR As System.Windows.Forms.Button
    Friend WithEvents EXCEL As System.Windows.Forms.Button
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
