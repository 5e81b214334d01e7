<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Önemli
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgceklist = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgfaturalist = New System.Windows.Forms.DataGridView()
        Me.FişNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tarih = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Açıklama = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tutar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FtVade3 = New System.Windows.Forms.Button()
        Me.FtVade2 = New System.Windows.Forms.Button()
        Me.FtVade1 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Tarih44 = New System.Windows.Forms.DateTimePicker()
        Me.Tarih33 = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Tarih22 = New System.Windows.Forms.DateTimePicker()
        Me.Tarih11 = New System.Windows.Forms.DateTimePicker()
        Me.UYGULA = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.aciro = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.sciro = New System.Windows.Forms.TextBox()
        Me.kkmevcut = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.kasamevcut = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tborç = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.talacak = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.KAPAT = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        CType(Me.dgceklist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgfaturalist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgceklist
        '
        Me.dgceklist.AllowUserToAddRows = False
        Me.dgceklist.AllowUserToDeleteRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgceklist.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgceklist.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgceklist.Location = New System.Drawing.Point(6, 50)
        Me.dgceklist.Name = "dgceklist"
        Me.dgceklist.ReadOnly = True
        Me.dgceklist.RowHeadersVisible = False
        Me.dgceklist.Size = New System.Drawing.Size(894, 245)
        Me.dgceklist.TabIndex = 113
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(2, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 24)
        Me.Label6.TabIndex = 114
        Me.Label6.Text = "Çekler"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(446, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(202, 24)
        Me.Label12.TabIndex = 115
        Me.Label12.Text = "Genel Durum Analizi"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(3, 321)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 24)
        Me.Label1.TabIndex = 117
        Me.Label1.Text = "Faturalar"
        '
        'dgfaturalist
        '
        Me.dgfaturalist.AllowUserToAddRows = False
        Me.dgfaturalist.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgfaturalist.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgfaturalist.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgfaturalist.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FişNo, Me.Tarih, Me.Açıklama, Me.Tutar, Me.Vade})
        Me.dgfaturalist.Location = New System.Drawing.Point(6, 348)
        Me.dgfaturalist.Name = "dgfaturalist"
        Me.dgfaturalist.ReadOnly = True
        Me.dgfaturalist.RowHeadersVisible = False
        Me.dgfaturalist.Size = New System.Drawing.Size(894, 250)
        Me.dgfaturalist.TabIndex = 116
        '
        'FişNo
        '
        Me.FişNo.DataPropertyName = "FişNo"
        Me.FişNo.HeaderText = "FişNo"
        Me.FişNo.Name = "FişNo"
        Me.FişNo.ReadOnly = True
        '
        'Tarih
        '
        Me.Tarih.DataPropertyName = "Tarih"
        Me.Tarih.HeaderText = "Tarih"
        Me.Tarih.Name = "Tarih"
        Me.Tarih.ReadOnly = True
        '
        'Açıklama
        '
        Me.Açıklama.DataPropertyName = "Açıklama"
        Me.Açıklama.FillWeight = 450.0!
        Me.Açıklama.HeaderText = "Açıklama"
        Me.Açıklama.Name = "Açıklama"
        Me.Açıklama.ReadOnly = True
        Me.Açıklama.Width = 450
        '
        'Tutar
        '
        Me.Tutar.DataPropertyName = "Borç"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.Tutar.DefaultCellStyle = DataGridViewCellStyle5
        Me.Tutar.HeaderText = "Tutar"
        Me.Tutar.Name = "Tutar"
        Me.Tutar.ReadOnly = True
        '
        'Vade
        '
        Me.Vade.DataPropertyName = "Vade"
        Me.Vade.HeaderText = "Vade"
        Me.Vade.Name = "Vade"
        Me.Vade.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(-1, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 24)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "Satış Toplamı"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.FtVade3)
        Me.Panel1.Controls.Add(Me.FtVade2)
        Me.Panel1.Controls.Add(Me.FtVade1)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Tarih44)
        Me.Panel1.Controls.Add(Me.Tarih33)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Tarih22)
        Me.Panel1.Controls.Add(Me.Tarih11)
        Me.Panel1.Controls.Add(Me.UYGULA)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.dgceklist)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.dgfaturalist)
        Me.Panel1.Location = New System.Drawing.Point(153, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(905, 606)
        Me.Panel1.TabIndex = 119
        '
        'FtVade3
        '
        Me.FtVade3.Location = New System.Drawing.Point(391, 306)
        Me.FtVade3.Name = "FtVade3"
        Me.FtVade3.Size = New System.Drawing.Size(71, 31)
        Me.FtVade3.TabIndex = 172
        Me.FtVade3.Text = "Bu Yıl"
        Me.FtVade3.UseVisualStyleBackColor = True
        '
        'FtVade2
        '
        Me.FtVade2.Location = New System.Drawing.Point(314, 306)
        Me.FtVade2.Name = "FtVade2"
        Me.FtVade2.Size = New System.Drawing.Size(71, 31)
        Me.FtVade2.TabIndex = 171
        Me.FtVade2.Text = "Bu Ay"
        Me.FtVade2.UseVisualStyleBackColor = True
        '
        'FtVade1
        '
        Me.FtVade1.Location = New System.Drawing.Point(237, 306)
        Me.FtVade1.Name = "FtVade1"
        Me.FtVade1.Size = New System.Drawing.Size(71, 31)
        Me.FtVade1.TabIndex = 170
        Me.FtVade1.Text = "Bu Gün"
        Me.FtVade1.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.Location = New System.Drawing.Point(514, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(128, 17)
        Me.Label15.TabIndex = 169
        Me.Label15.Text = "Vade Aralığı >>>"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.Location = New System.Drawing.Point(514, 313)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(128, 17)
        Me.Label14.TabIndex = 168
        Me.Label14.Text = "Vade Aralığı >>>"
        '
        'Tarih44
        '
        Me.Tarih44.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tarih44.CustomFormat = ""
        Me.Tarih44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih44.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Tarih44.Location = New System.Drawing.Point(707, 322)
        Me.Tarih44.Name = "Tarih44"
        Me.Tarih44.Size = New System.Drawing.Size(114, 20)
        Me.Tarih44.TabIndex = 167
        Me.Tarih44.Value = New Date(2016, 12, 31, 0, 0, 0, 0)
        '
        'Tarih33
        '
        Me.Tarih33.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tarih33.CustomFormat = ""
        Me.Tarih33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih33.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Tarih33.Location = New System.Drawing.Point(707, 301)
        Me.Tarih33.Name = "Tarih33"
        Me.Tarih33.Size = New System.Drawing.Size(114, 20)
        Me.Tarih33.TabIndex = 166
        Me.Tarih33.Value = New Date(2016, 1, 1, 0, 0, 0, 0)
        '
        'Button1
        '
        Me.Button1.BackgroundImage = My.Resources.Resources.Zoom
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button1.Location = New System.Drawing.Point(827, 301)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 41)
        Me.Button1.TabIndex = 165
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(648, 324)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 17)
        Me.Label9.TabIndex = 164
        Me.Label9.Text = "Bitiş:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.Location = New System.Drawing.Point(648, 303)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 17)
        Me.Label13.TabIndex = 163
        Me.Label13.Text = "Başla:"
        '
        'Tarih22
        '
        Me.Tarih22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tarih22.CustomFormat = ""
        Me.Tarih22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih22.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Tarih22.Location = New System.Drawing.Point(707, 24)
        Me.Tarih22.Name = "Tarih22"
        Me.Tarih22.Size = New System.Drawing.Size(114, 20)
        Me.Tarih22.TabIndex = 162
        Me.Tarih22.Value = New Date(2016, 12, 31, 0, 0, 0, 0)
        '
        'Tarih11
        '
        Me.Tarih11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tarih11.CustomFormat = ""
        Me.Tarih11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Tarih11.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Tarih11.Location = New System.Drawing.Point(707, 3)
        Me.Tarih11.Name = "Tarih11"
        Me.Tarih11.Size = New System.Drawing.Size(114, 20)
        Me.Tarih11.TabIndex = 161
        Me.Tarih11.Value = New Date(2016, 1, 1, 0, 0, 0, 0)
        '
        'UYGULA
        '
        Me.UYGULA.BackgroundImage = My.Resources.Resources.Zoom
        Me.UYGULA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.UYGULA.Location = New System.Drawing.Point(827, 3)
        Me.UYGULA.Name = "UYGULA"
        Me.UYGULA.Size = New System.Drawing.Size(73, 41)
        Me.UYGULA.TabIndex = 160
        Me.UYGULA.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(648, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 17)
        Me.Label10.TabIndex = 159
        Me.Label10.Text = "Bitiş:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(648, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 17)
        Me.Label11.TabIndex = 158
        Me.Label11.Text = "Başla:"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.aciro)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.sciro)
        Me.Panel2.Location = New System.Drawing.Point(13, 40)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(134, 160)
        Me.Panel2.TabIndex = 120
        '
        'aciro
        '
        Me.aciro.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.aciro.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.aciro.Location = New System.Drawing.Point(3, 98)
        Me.aciro.Name = "aciro"
        Me.aciro.Size = New System.Drawing.Size(121, 26)
        Me.aciro.TabIndex = 121
        Me.aciro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(-1, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 24)
        Me.Label3.TabIndex = 120
        Me.Label3.Text = "Alış Toplamı"
        '
        'sciro
        '
        Me.sciro.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.sciro.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.sciro.Location = New System.Drawing.Point(3, 38)
        Me.sciro.Name = "sciro"
        Me.sciro.Size = New System.Drawing.Size(121, 26)
        Me.sciro.TabIndex = 119
        Me.sciro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'kkmevcut
        '
        Me.kkmevcut.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kkmevcut.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.kkmevcut.Location = New System.Drawing.Point(6, 105)
        Me.kkmevcut.Name = "kkmevcut"
        Me.kkmevcut.Size = New System.Drawing.Size(121, 26)
        Me.kkmevcut.TabIndex = 129
        Me.kkmevcut.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(2, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 24)
        Me.Label8.TabIndex = 128
        Me.Label8.Text = "K.Kartı"
        '
        'kasamevcut
        '
        Me.kasamevcut.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.kasamevcut.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.kasamevcut.Location = New System.Drawing.Point(6, 50)
        Me.kasamevcut.Name = "kasamevcut"
        Me.kasamevcut.Size = New System.Drawing.Size(121, 26)
        Me.kasamevcut.TabIndex = 127
        Me.kasamevcut.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(4, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 24)
        Me.Label7.TabIndex = 126
        Me.Label7.Text = "Kasa"
        '
        'tborç
        '
        Me.tborç.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tborç.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tborç.Location = New System.Drawing.Point(4, 102)
        Me.tborç.Name = "tborç"
        Me.tborç.Size = New System.Drawing.Size(121, 26)
        Me.tborç.TabIndex = 125
        Me.tborç.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(0, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 24)
        Me.Label5.TabIndex = 124
        Me.Label5.Text = "Borcumuz"
        '
        'talacak
        '
        Me.talacak.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.talacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.talacak.Location = New System.Drawing.Point(4, 46)
        Me.talacak.Name = "talacak"
        Me.talacak.Size = New System.Drawing.Size(121, 26)
        Me.talacak.TabIndex = 123
        Me.talacak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(2, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 24)
        Me.Label4.TabIndex = 122
        Me.Label4.Text = "Alacaklarımız"
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KAPAT.Location = New System.Drawing.Point(930, 652)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 29)
        Me.KAPAT.TabIndex = 118
        Me.KAPAT.Text = "KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Location = New System.Drawing.Point(13, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1045, 28)
        Me.Panel3.TabIndex = 121
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.tborç)
        Me.Panel4.Controls.Add(Me.talacak)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Location = New System.Drawing.Point(12, 206)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(135, 160)
        Me.Panel4.TabIndex = 121
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.kkmevcut)
        Me.Panel5.Controls.Add(Me.kasamevcut)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Location = New System.Drawing.Point(12, 372)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(135, 160)
        Me.Panel5.TabIndex = 122
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(12, 538)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(135, 108)
        Me.Panel6.TabIndex = 123
        '
        'Önemli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1066, 693)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Önemli"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Önemli"
        CType(Me.dgceklist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgfaturalist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgceklist As System.Windows.Forms.DataGridView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgfaturalist As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tborç As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents talacak As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents aciro As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents sciro As System.Windows.Forms.TextBox
    Friend WithEvents kkmevcut As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents kasamevcut As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Tarih22 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Tarih11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents UYGULA As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Tarih44 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Tarih33 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents FişNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tarih As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Açıklama As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tutar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Vade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FtVade1 As System.Windows.Forms.Button
    Friend WithEvents FtVade3 As System.Windows.Forms.Button
    Friend WithEvents FtVade2 As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
End Class
