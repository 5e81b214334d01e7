Imports System.Data.OleDb
Public Class AylıkKdvRaporu

    ''' <summary>
    ''' On load, fills four grids from four tables. Each query groups by BAy and sums BToplam, BKDV
    ''' and BYekün, so each grid gets one row per distinct BAy value. A BAy value with no rows in a
    ''' table simply has no row in that grid.
    ''' </summary>
    Private Sub AylıkKdvRaporu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The relative Data Source is resolved by Jet against the process working directory, which
        ' can differ from the program folder shown in Mesaj1.
        Dim sfaturaAdapter As New OleDbDataAdapter("SELECT SFATURAB.BAy, Sum(SFATURAB.BToplam) AS ToplaBToplam, Sum(SFATURAB.BKDV) AS ToplaBKDV, Sum(SFATURAB.BYekün) AS ToplaBYekün FROM(SFATURAB)GROUP BY SFATURAB.BAy;", conn)
        ' The single conn object is opened and closed around each Fill, so the same connection is
        ' reused for all four queries.
        conn.Open()
        Dim sfaturaTablo As New DataTable
        sfaturaAdapter.Fill(sfaturaTablo)
        dg.DataSource = sfaturaTablo
        conn.Close()
        ' This is the same grouping query over AFATURAB. The aliases match, so the grids show
        ' identical column headings.
        Dim afaturaAdapter As New OleDbDataAdapter("SELECT AFATURAB.BAy, Sum(AFATURAB.BToplam) AS ToplaBToplam, Sum(AFATURAB.BKDV) AS ToplaBKDV, Sum(AFATURAB.BYekün) AS ToplaBYekün FROM(AFATURAB)GROUP BY AFATURAB.BAy;", conn)
        conn.Open()
        Dim afaturaTablo As New DataTable
        afaturaAdapter.Fill(afaturaTablo)
        dg1.DataSource = afaturaTablo
        conn.Close()

        ' The same pattern repeats for AFISB into dg11, then for SFISB into dg22.
        Dim afisAdapter As New OleDbDataAdapter("SELECT AFISB.BAy, Sum(AFISB.BToplam) AS ToplaBToplam, Sum(AFISB.BKDV) AS ToplaBKDV, Sum(AFISB.BYekün) AS ToplaBYekün FROM(AFISB)GROUP BY AFISB.BAy;", conn)
        conn.Open()
        Dim afisTablo As New DataTable
        afisAdapter.Fill(afisTablo)
        dg11.DataSource = afisTablo
        conn.Close()
        Dim sfisAdapter As New OleDbDataAdapter("SELECT SFISB.BAy, Sum(SFISB.BToplam) AS ToplaBToplam, Sum(SFISB.BKDV) AS ToplaBKDV, Sum(SFISB.BYekün) AS ToplaBYekün FROM(SFISB)GROUP BY SFISB.BAy;", conn)
        conn.Open()
        Dim sfisTablo As New DataTable
        sfisAdapter.Fill(sfisTablo)
        dg22.DataSource = sfisTablo
        conn.Close()
        Mesaj1.Text = Giris.e5.Text & " - " & Giris.e1.Text & " / " & "Program Yolu: " & My.Application.Info.DirectoryPath
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        ' Giris is shown again before this form closes.
        Giris.Show()
        Me.Close()

    End Sub

End Class
