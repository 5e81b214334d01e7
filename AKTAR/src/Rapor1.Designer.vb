<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rapor1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NORTENIX_STOKBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DATADataSet As AKTAR.DATADataSet
    Friend WithEvents NORTENIX_STOKTableAdapter As AKTAR.DATADataSetTableAdapters.NORTENIX_STOKTableAdapter
    Friend WithEvents NORTENIX_CARITableAdapter As AKTAR.DATADataSetTableAdapters.NORTENIX_CARITableAdapter
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents YAZDIR As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents CariKodu1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CariKodu2 As System.Windows.Forms.TextBox
    Friend WithEvents Bakiye2 As System.Windows.Forms.TextBox
    Friend WithEvents Bakiye1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BakiyeTipi As System.Windows.Forms.ComboBox
    Friend WithEvents Seç1 As System.Windows.Forms.Button
    Friend WithEvents Seç2 As System.Windows.Forms.Button
    Friend WithEvents FYAZDIR As System.Windows.Forms.Button
    Friend WithEvents PrintPreviewDialog2 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Tarih1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Tarih2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents EXCEL As System.Windows.Forms.Button
    Friend WithEvents PrintDialog2 As System.Windows.Forms.PrintDialog
    Friend WithEvents BOYUT As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents SIRALAMA As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ÖZELKOD1 As System.Windows.Forms.TextBox
    Friend WithEvents ibul As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Mesaj1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents vade2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents vade1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents vadefiltre As System.Windows.Forms.CheckBox
End Class
