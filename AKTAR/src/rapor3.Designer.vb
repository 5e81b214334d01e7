<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rapor3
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.StokKodu = New System.Windows.Forms.TextBox
        Me.StokKodu_Seç = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.CariKodu = New System.Windows.Forms.TextBox
        Me.CariKodu_Seç = New System.Windows.Forms.Button
        Me.dgstoklist = New System.Windows.Forms.DataGridView
        Me.KAPAT = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        CType(Me.dgstoklist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(190, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Stok Miktar Raporu"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.StokKodu)
        Me.Panel1.Controls.Add(Me.StokKodu_Seç)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.CariKodu)
        Me.Panel1.Controls.Add(Me.CariKodu_Seç)
        Me.Panel1.Location = New System.Drawing.Point(12, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(760, 42)
        Me.Panel1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Stok Kodu:"
        '
        'StokKodu
        '
        Me.StokKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StokKodu.Location = New System.Drawing.Point(90, 8)
        Me.StokKodu.MaxLength = 16
        Me.StokKodu.Name = "StokKodu"
        Me.StokKodu.Size = New System.Drawing.Size(150, 23)
        Me.StokKodu.TabIndex = 1
        '
        'StokKodu_Seç
        '
        Me.StokKodu_Seç.Location = New System.Drawing.Point(245, 7)
        Me.StokKodu_Seç.Name = "StokKodu_Seç"
        Me.StokKodu_Seç.Size = New System.Drawing.Size(50, 25)
        Me.StokKodu_Seç.TabIndex = 2
        Me.StokKodu_Seç.Text = "Seç"
        Me.StokKodu_Seç.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(330, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 17)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Cari Kodu:"
        '
        'CariKodu
        '
        Me.CariKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CariKodu.Location = New System.Drawing.Point(410, 8)
        Me.CariKodu.MaxLength = 16
        Me.CariKodu.Name = "CariKodu"
        Me.CariKodu.Size = New System.Drawing.Size(150, 23)
        Me.CariKodu.TabIndex = 4
        '
        'CariKodu_Seç
        '
        Me.CariKodu_Seç.Location = New System.Drawing.Point(565, 7)
        Me.CariKodu_Seç.Name = "CariKodu_Seç"
        Me.CariKodu_Seç.Size = New System.Drawing.Size(50, 25)
        Me.CariKodu_Seç.TabIndex = 5
        Me.CariKodu_Seç.Text = "Seç"
        Me.CariKodu_Seç.UseVisualStyleBackColor = True
        '
        'dgstoklist
        '
        Me.dgstoklist.AllowUserToAddRows = False
        Me.dgstoklist.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgstoklist.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgstoklist.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgstoklist.Location = New System.Drawing.Point(12, 88)
        Me.dgstoklist.Name = "dgstoklist"
        Me.dgstoklist.ReadOnly = True
        Me.dgstoklist.RowHeadersVisible = False
        Me.dgstoklist.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgstoklist.Size = New System.Drawing.Size(760, 400)
        Me.dgstoklist.TabIndex = 6
        '
        'KAPAT
        '
        Me.KAPAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KAPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KAPAT.Location = New System.Drawing.Point(648, 494)
        Me.KAPAT.Name = "KAPAT"
        Me.KAPAT.Size = New System.Drawing.Size(124, 50)
        Me.KAPAT.TabIndex = 7
        Me.KAPAT.Text = "KAPAT"
        Me.KAPAT.UseVisualStyleBackColor = False
        '
        'rapor3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 556)
        Me.ControlBox = False
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.dgstoklist)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "rapor3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MibeLio.net  "
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgstoklist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents StokKodu As System.Windows.Forms.TextBox
    Friend WithEvents StokKodu_Seç As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CariKodu As System.Windows.Forms.TextBox
    Friend WithEvents CariKodu_Seç As System.Windows.Forms.Button
    Friend WithEvents dgstoklist As System.Windows.Forms.DataGridView
    Friend WithEvents KAPAT As System.Windows.Forms.Button
End Class
