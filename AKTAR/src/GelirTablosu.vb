' Loads per-group totals from the local Access database into a grid and shows the row count;
' closing the form reopens the stock list.
Imports System.Data.OleDb

Public Class GelirTablosu
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        ' Show the stock list before closing this form so the user returns to it.
        StokListe.Show()
        Me.Close()
    End Sub

    Private Sub GelirTablosu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        ' The inner join drops groups whose stock has no FIS_STOK rows; each group gets one row of
        ' summed amounts and VAT-inclusive amounts.
        Dim sorgu As New OleDb.OleDbDataAdapter("SELECT STOK.GrupKodu, Sum(FIS_STOK.Tutar) AS ToplaTutar, Sum(FIS_STOK.Kdvli) AS ToplaKdvli FROM STOK INNER JOIN FIS_STOK ON STOK.StokKodu = FIS_STOK.StokKodu GROUP BY STOK.GrupKodu;", baglanti)
        baglanti.Open()
        Try

        Dim oku As New DataTable()
        sorgu.Fill(oku)

        'Bilgileri ekrana yolluyoruz 
        dgstoklist.DataSource = oku
        Finally
        'Veritabanını kapatmayı unutmuyoruz. 
        baglanti.Close()
        End Try
        'Kayıt sayısını veriyoruz. 
        KayıtSayısı.Text = dgstoklist.Rows.Count
    End Sub

End Class
