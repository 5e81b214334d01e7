Imports System.Data.OleDb
Public Class AylıkKdvRaporu

    Private Sub AylıkKdvRaporu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A relative Data Source is resolved against the current working directory, which may
        ' differ from the program folder shown in the status bar.
        Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Each alias must match a column's DataPropertyName in the designer. A month with no rows
        ' gets no grid row.
        Dim stokAdapter As New OleDbDataAdapter("SELECT SFATURAB.BAy, Sum(SFATURAB.BToplam) AS ToplaBToplam, Sum(SFATURAB.BKDV) AS ToplaBKDV, Sum(SFATURAB.BYekün) AS ToplaBYekün FROM(SFATURAB)GROUP BY SFATURAB.BAy;", conn)
        conn.Open()
        Dim stokTable As New DataTable
        stokAdapter.Fill(stokTable)
        dg.DataSource = stokTable
        conn.Close()
        Dim stokAdapte1 As New OleDbDataAdapter("SELECT AFATURAB.BAy, Sum(AFATURAB.BToplam) AS ToplaBToplam, Sum(AFATURAB.BKDV) AS ToplaBKDV, Sum(AFATURAB.BYekün) AS ToplaBYekün FROM(AFATURAB)GROUP BY AFATURAB.BAy;", conn)
        conn.Open()
        Dim stokTable1 As New DataTable
        stokAdapte1.Fill(stokTable1)
        dg1.DataSource = stokTable1
        conn.Close()

        Dim stokAdapte11 As New OleDbDataAdapter("SELECT AFISB.BAy, Sum(AFISB.BToplam) AS ToplaBToplam, Sum(AFISB.BKDV) AS ToplaBKDV, Sum(AFISB.BYekün) AS ToplaBYekün FROM(AFISB)GROUP BY AFISB.BAy;", conn)
        conn.Open()
        Dim stokTable11 As New DataTable
        stokAdapte11.Fill(stokTable11)
        dg11.DataSource = stokTable11
        conn.Close()
        ' Sales receipts fill the top-right grid, beside sales invoices.
        Dim stokAdapte22 As New OleDbDataAdapter("SELECT SFISB.BAy, Sum(SFISB.BToplam) AS ToplaBToplam, Sum(SFISB.BKDV) AS ToplaBKDV, Sum(SFISB.BYekün) AS ToplaBYekün FROM(SFISB)GROUP BY SFISB.BAy;", conn)
        conn.Open()
        Dim stokTable22 As New DataTable
        stokAdapte22.Fill(stokTable22)
        dg22.DataSource = stokTable22
        conn.Close()
        ' Reads the text boxes of the default Giris instance, so they must still hold the session
        ' values.
        Mesaj1.Text = Giris.e5.Text & " - " & Giris.e1.Text & " / " & "Program Yolu: " & My.Application.Info.DirectoryPath
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()

    End Sub

End Class
