Imports System.Data.OleDb

''' <summary>
''' Stock quantity report: entries, exits and remaining quantity per stock item from FIS_STOK. The
''' stock and account codes narrow it; FStokWİn and FCariWin fill them when İşlem is "Rapor3".
''' </summary>
Public Class rapor3

    Private Sub rapor3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Listele()
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()
    End Sub

    Private Sub StokKodu_Seç_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StokKodu_Seç.Click
        FStokWİn.İşlem.Text = "Rapor3"
        FStokWİn.ShowDialog()
    End Sub

    Private Sub CariKodu_Seç_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CariKodu_Seç.Click
        FCariWin.İşlem.Text = "Rapor3"
        FCariWin.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each code is a prefix match, so an empty box leaves that filter out.
    ''' </summary>
    Private Sub StokKodu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StokKodu.TextChanged
        Listele()
    End Sub

    Private Sub CariKodu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CariKodu.TextChanged
        Listele()
    End Sub

    Private Sub Listele()
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim sorgu As String = "SELECT FIS_STOK.StokKodu, Max(FIS_STOK.StokAdı) AS Stokİsmi, Sum(FIS_STOK.Giren) AS ToplaGiren, Sum(FIS_STOK.Çıkan) AS ToplaÇıkan, Sum([Giren]-[Çıkan]) AS Kalan FROM FIS_STOK WHERE FIS_STOK.StokKodu like ?"
        ' Stock slips carry no account code, so the account filter is added only when one is given.
        If CariKodu.Text <> "" Then
            sorgu = sorgu & " and FIS_STOK.CariKodu like ?"
        End If
        sorgu = sorgu & " GROUP BY FIS_STOK.StokKodu ORDER BY FIS_STOK.StokKodu"
        Dim adaptor As New OleDbDataAdapter(sorgu, baglanti)
        ' OleDb binds by position: the stock code first, then the account code.
        adaptor.SelectCommand.Parameters.AddWithValue("@StokKodu", StokKodu.Text & "%")
        If CariKodu.Text <> "" Then
            adaptor.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text & "%")
        End If
        Dim tablo As New DataTable
        baglanti.Open()
        adaptor.Fill(tablo)
        baglanti.Close()
        dgstoklist.DataSource = tablo
    End Sub

End Class
