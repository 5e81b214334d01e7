<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FBankaWin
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
        Me.dgbanka = New System.Windows.Forms.DataGridView
        Me.BankaKodu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BankaAdı = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Şube = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HesapNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IBAN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.KAPAT = New System.Windows.Forms.Button
        Me.BulText = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.İşlem = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.dgbanka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgbanka
        '
        Me.dgbanka.AllowUserToAddRows = False
        Me.dgbanka.AllowUserToDeleteRows = False
        Me.dgbanka.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgbanka.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgbanka.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgbanka.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BankaKodu, Me.BankaAdı, Me.Şube, Me.HesapNo, Me.IBAN})
        Me.dgbanka.Location = New System.Drawing.Point(14, 32)
        Me.dgbanka.Name = "dgbanka"
        Me.dgbanka.ReadOnly = True
        Me.dgbanka.RowHeadersVisible = False
        Me.dgbanka.RowHeadersWidth = 10
        Me.dgbanka.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgbanka.Size = New System.Drawing.Size(867, 354)
        Me.dgbanka.TabIndex = 1
        '
        'BankaKodu
        '
        Me.BankaKodu.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.BankaKodu.DataPropertyName = "BankaKodu"
        Me.BankaKodu.HeaderText = "Banka Kodu"
        Me.BankaKodu.Name = "BankaKodu"
        Me.BankaKodu.ReadOnly = True
        Me.BankaKodu.Width = 80
        '
        'BankaAdı
        '
        Me.BankaAdı.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.BankaAdı.DataPropertyName = "BankaAdı"
        Me.BankaAdı.HeaderText = "Banka Adı"
        Me.BankaAdı.Name = "BankaAdı"
        Me.BankaAdı.ReadOnly = True
        Me.BankaAdı.Width = 200
        '
        'Şube
        '
        Me.Şube.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Şube.DataPropertyName = "Şube"
        Me.Şube.HeaderText = "Şube"
        Me.Şube.Name = "Şube"
        Me.Şube.ReadOnly = True
        Me.Şube.Width = 150
        '
        'HesapNo
        '
        Me.HesapNo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.HesapNo.DataPropertyName = "HesapNo"
        Me.HesapNo.HeaderText = "Hesap No"
        Me.HesapNo.Name = "HesapNo"
        Me.HesapNo.ReadOnly = True
        Me.HesapNo.Width = 150
        '
        'IBAN
        '
        Me.IBAN.DataPropertyName = "IBAN"
        Me.IBAN.HeaderText = "IBAN"
        Me.IBAN.Name = "IBAN"
        Me.IBAN.ReadOnly = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Banka Listesi"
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
        Me.BulText.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(31, 400)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 24)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "B u l :"
        '
        'İşlem
        '
        Me.İşlem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.İşlem.Location = New System.Drawing.Point(679, 5)
        Me.İşlem.Name = "İşlem"
        Me.İşlem.Size = New System.Drawing.Size(200, 20)
        Me.İşlem.TabIndex = 6
        Me.İşlem.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(632, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "İşlem :"
        Me.Label3.Visible = False
        '
        'FBankaWin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 445)
        Me.ControlBox = False
        Me.Location = New System.Drawing.Point(50, 50)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Controls.Add(Me.dgbanka)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.KAPAT)
        Me.Controls.Add(Me.BulText)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.İşlem)
        Me.Controls.Add(Me.Label3)
        Me.Name = "FBankaWin"
        Me.Text = "Banka Listesi"
        CType(Me.dgbanka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgbanka As System.Windows.Forms.DataGridView
    Friend WithEvents BankaKodu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BankaAdı As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Şube As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HesapNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IBAN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents BulText As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents İşlem As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
