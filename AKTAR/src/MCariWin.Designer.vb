<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MCariWin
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgcari = New System.Windows.Forms.DataGridView
        Me.CariKodu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.İsim1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.İsim2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VergiDairesi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VergiNumarası = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.İlçe = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.İl = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.KAPAT = New System.Windows.Forms.Button
        Me.BulText = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.dgcari, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgcari
        '
        Me.dgcari.AllowUserToAddRows = False
        Me.dgcari.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgcari.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgcari.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgcari.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CariKodu, Me.İsim1, Me.İsim2, Me.VergiDairesi, Me.VergiNumarası, Me.İlçe, Me.İl})
        Me.dgcari.Location = New System.Drawing.Point(14, 32)
        Me.dgcari.Name = "dgcari"
        Me.dgcari.ReadOnly = True
        Me.dgcari.RowHeadersVisible = False
        Me.dgcari.RowHeadersWidth = 5
        Me.dgcari.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgcari.Size = New System.Drawing.Size(867, 354)
        Me.dgcari.TabIndex = 0
        '
        'CariKodu
        '
        Me.CariKodu.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.CariKodu.DataPropertyName = "CariKodu"
        Me.CariKodu.FillWeight = 60.0!
        Me.CariKodu.HeaderText = "CariKodu"
        Me.CariKodu.Name = "CariKodu"
        Me.CariKodu.ReadOnly = True
        Me.CariKodu.Width = 60
        '
        'İsim1
        '
        Me.İsim1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.İsim1.DataPropertyName = "İsim1"
        Me.İsim1.FillWeight = 200.0!
        Me.İsim1.HeaderText = "İsim1"
        Me.İsim1.Name = "İsim1"
        Me.İsim1.ReadOnly = True
        Me.İsim1.Width = 200
        '
        'İsim2
        '
        Me.İsim2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.İsim2.DataPropertyName = "İsim2"
        Me.İsim2.FillWeight = 200.0!
        Me.İsim2.HeaderText = "İsim2"
        Me.İsim2.Name = "İsim2"
        Me.İsim2.ReadOnly = True
        Me.İsim2.Width = 200
        '
        'VergiDairesi
        '
        Me.VergiDairesi.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.VergiDairesi.DataPropertyName = "VergiDairesi"
        Me.VergiDairesi.HeaderText = "VergiDairesi"
        Me.VergiDairesi.Name = "VergiDairesi"
        Me.VergiDairesi.ReadOnly = True
        '
        'VergiNumarası
        '
        Me.VergiNumarası.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.VergiNumarası.DataPropertyName = "VergiNumarası"
        Me.VergiNumarası.HeaderText = "VergiNumarası"
        Me.VergiNumarası.Name = "VergiNumarası"
        Me.VergiNumarası.ReadOnly = True
        '
        'İlçe
        '
        Me.İlçe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.İlçe.DataPropertyName = "İlçe"
        Me.İlçe.FillWeight = 80.0!
        Me.İlçe.HeaderText = "İlçe"
        Me.İlçe.Name = "İlçe"
        Me.İlçe.ReadOnly = True
        Me.İlçe.Width = 80
        '
        'İl
        '
        Me.İl.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.İl.DataPropertyName = "İl"
        Me.İl.FillWeight = 80.0!
        Me.İl.HeaderText = "İl"
        Me.İl.Name = "İl"
        Me.İl.ReadOnly = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Cari Kod Listesi"
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KAPAT.Location = New System.Drawing.Point(778, 392)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(101, 50)
        Me.KAPAT.TabIndex = 3
        Me.KAPAT.Text = " Kapat"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'BulText
        '
        Me.BulText.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BulText.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BulText.Location = New System.Drawing.Point(101, 400)
        Me.BulText.Name = "BulText"
        Me.BulText.Size = New System.Drawing.Size(200, 29)
        Me.BulText.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(31, 400)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 24)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "B u l :"
        '
        'MCariWin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 445)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BulText)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgcari)
        Me.Location = New System.Drawing.Point(50, 50)
        Me.Name = "MCariWin"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "MibeLio.net  "
        CType(Me.dgcari, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgcari As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents BulText As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CariKodu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents İsim1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents İsim2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VergiDairesi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VergiNumarası As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents İlçe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents İl As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
