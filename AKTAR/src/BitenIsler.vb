' Loads into a grid every KAYITIS row whose KaydıKapat column equals 'KAYIDI KAPAT', and its close
' button returns to the KayıtIs form.
Imports System.Data.OleDb
Public Class BitenIsler

    Private Sub BitenIsler_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim sorgu As New OleDbDataAdapter("select * from KAYITIS where KaydıKapat='KAYIDI KAPAT' ", conn)
        Dim AdaptorTablosu As DataTable

        conn.Open()
        AdaptorTablosu = New DataTable
        ' The connection was opened explicitly, so Fill leaves it open until the Close call below.
        sorgu.Fill(AdaptorTablosu)
        dgbitenis.DataSource = AdaptorTablosu

        conn.Close()
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        ' KayıtIs is shown before this form closes.
        KayıtIs.Show()
        Me.Close()
    End Sub
End Class
