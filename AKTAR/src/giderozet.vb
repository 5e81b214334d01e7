' Reads FIS_ODEME from the local Access file DATA.mdb once on load, totals debit and credit per
' transaction type into the grid with a row count, and reopens Giris on close.
Imports System.Data.OleDb
Public Class giderozet

    Private Sub giderozet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Gives one row per distinct İşlemTipi; SQL Sum skips null amounts.
        Dim stok As New OleDbDataAdapter("SELECT FIS_ODEME.İşlemTipi, Sum(FIS_ODEME.TutarBorç) AS ToplaTutarBorç, Sum(FIS_ODEME.TutarAlacak) AS ToplaTutarAlacak FROM(FIS_ODEME)GROUP BY FIS_ODEME.İşlemTipi;", baglan)
        baglan.Open()
        Dim dt As New DataTable()
        stok.Fill(dt)
        Me.dgcarilist.DataSource = dt
        baglan.Close()
        KayıtSayısı.Text = CStr(dgcarilist.Rows.Count)
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        My.Forms.Giris.Show()
        Me.Close()
    End Sub
End Class
