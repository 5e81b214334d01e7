Imports System.Data.OleDb

''' <summary>
''' Lookup list of BANKA cards. The caller sets the hidden İşlem box before showing this form, and
''' that value decides which fields of BankaFisEkle a double-clicked row is copied into.
''' </summary>
Public Class FBankaWin
    Private Sub FBankaWin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim dasbisi As New OleDbDataAdapter("select BankaKodu,BankaAdı,Şube,HesapNo,IBAN from BANKA ORDER BY BankaAdı", Baglan)
        Baglan.Open()
        Dim bankabilgi As New DataTable
        dasbisi.Fill(bankabilgi)
        dgbanka.DataSource = bankabilgi
        Baglan.Close()
        BulText.Text = ""
        BulText.Select()
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the chosen bank into BankaFisEkle, then closes this window: "BankaFiş" fills the
    ''' voucher's bank (code, name, account number, branch), "BankaFişKarşı" the counter bank of a
    ''' transfer (code and name).
    ''' </summary>
    Private Sub dgbanka_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgbanka.CellMouseDoubleClick
        ' Header-row clicks arrive with RowIndex -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub
        ' Column 0 of the grid is BankaKodu.
        Dim Baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim dasbisi As New OleDbDataAdapter("select BankaKodu,BankaAdı,Şube,HesapNo,IBAN from BANKA where BankaKodu=?", Baglan)
        dasbisi.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(dgbanka.Item(0, e.RowIndex).Value))
        Baglan.Open()
        Dim bankabilgi As New DataTable
        dasbisi.Fill(bankabilgi)
        Baglan.Close()

        If İşlem.Text = "BankaFiş" Then
            BankaFisEkle.Banka.Text = bankabilgi.Rows(0).ItemArray(0).ToString
            BankaFisEkle.BankaAdı.Text = bankabilgi.Rows(0).ItemArray(1).ToString
            BankaFisEkle.Şubesi.Text = bankabilgi.Rows(0).ItemArray(2).ToString
            BankaFisEkle.HesapNo.Text = bankabilgi.Rows(0).ItemArray(3).ToString
        End If
        If İşlem.Text = "BankaFişKarşı" Then
            BankaFisEkle.BankaKarşı.Text = bankabilgi.Rows(0).ItemArray(0).ToString
            BankaFisEkle.BankaAdıKarşı.Text = bankabilgi.Rows(0).ItemArray(1).ToString
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Filters on every keystroke by a prefix of the bank's name; empty text lists every bank.
    ''' </summary>
    Private Sub BulText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BulText.TextChanged
        Dim Baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim dasbisi As New OleDbDataAdapter("select BankaKodu,BankaAdı,Şube,HesapNo,IBAN from BANKA WHERE BankaAdı like ? ORDER BY BankaAdı", Baglan)
        dasbisi.SelectCommand.Parameters.AddWithValue("?", BulText.Text & "%")
        Baglan.Open()
        Dim bankabilgi As New DataTable
        dasbisi.Fill(bankabilgi)
        dgbanka.DataSource = bankabilgi
        Baglan.Close()
    End Sub
End Class
