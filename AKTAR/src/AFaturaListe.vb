Imports System.Data.OleDb

Public Class AFaturaListe

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()
    End Sub

    Private Sub AFaturaListe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Sorting BBelgeNo DESC puts the newest invoices first.
        Dim KOMUT As New OleDbDataAdapter("select BBelgeNo,BTarih,BTipi,BCariKodu,BÜnvan,BAçıklama,BToplam,BKDV,BYekün from AFATURAB ORDER BY BBelgeNo DESC", baglanti)
        Dim Tablo As New DataTable
        baglanti.Open()
        KOMUT.Fill(Tablo)
        baglanti.Close()
        dgafaturalist.DataSource = Tablo
        ' afaturaEkle and Sayım read this count for the demo limit, so it holds the number of
        ' invoice headers.
        KayıtSayısı.Text = dgafaturalist.Rows.Count
    End Sub

    ''' <summary>
    ''' Every filter box narrows the list together with the others: number and account by prefix,
    ''' date by any part of it (e.g. ".03." for March).
    ''' </summary>
    Private Sub Bul_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BelgeNo.TextChanged, Tarih.TextChanged, CariKodu.TextChanged, Cariİsmi.TextChanged
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KOMUT As New OleDbDataAdapter("select BBelgeNo,BTarih,BTipi,BCariKodu,BÜnvan,BAçıklama,BToplam,BKDV,BYekün from AFATURAB where BBelgeNo like ? and BTarih like ? and BCariKodu like ? and BÜnvan like ? ORDER BY BBelgeNo DESC", baglanti)
        ' OleDb binds ? by position, so the parameters follow the order of the placeholders.
        KOMUT.SelectCommand.Parameters.AddWithValue("?", BelgeNo.Text + "%")
        KOMUT.SelectCommand.Parameters.AddWithValue("?", "%" + Tarih.Text + "%")
        KOMUT.SelectCommand.Parameters.AddWithValue("?", CariKodu.Text + "%")
        KOMUT.SelectCommand.Parameters.AddWithValue("?", Cariİsmi.Text + "%")
        Dim Tablo As New DataTable
        baglanti.Open()
        KOMUT.Fill(Tablo)
        baglanti.Close()
        dgafaturalist.DataSource = Tablo
        KayıtSayısı.Text = dgafaturalist.Rows.Count
    End Sub

    ''' <summary>
    ''' Opens a new purchase invoice with the next number: the highest BBelgeNo plus one, padded to
    ''' five digits as the list forms number their documents ("00041" gives "00042"), or "00001"
    ''' when there is none. afaturaEkle's Load does not set the number itself. The list stays open:
    ''' afaturaEkle's Load reads KayıtSayısı, and its save closes and shows the list again.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KOMUT As New OleDbDataAdapter("select max (BBelgeNo) from AFATURAB ", baglanti)
        Dim Tablo As New DataTable
        baglanti.Open()
        KOMUT.Fill(Tablo)
        baglanti.Close()
        ' MAX returns one row even when nothing matches; its value is then DBNull.
        If IsDBNull(Tablo.Rows(0).ItemArray(0)) Then
            afaturaEkle.BBelgeNo.Text = "00001"
        Else
            Dim sonno As Integer = Tablo.Rows(0).ItemArray(0).ToString
            afaturaEkle.BBelgeNo.Text = Format(sonno + 1, "00000")
        End If
        afaturaEkle.Show()
    End Sub

    ''' <summary>
    ''' Opens the invoice in AfaturaDegistir, whose Load reads it by BBelgeNo. The list closes, so
    ''' the AFaturaListe.Show() calls on the way back make a fresh, reloaded list.
    ''' </summary>
    Private Sub dgafaturalist_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgafaturalist.CellDoubleClick
        ' A row index of -1 means the header row was double-clicked.
        If e.RowIndex = -1 Then Exit Sub
        ' Grid column 0 is the Belge No column, and Column1 is frozen at that position.
        AfaturaDegistir.BBelgeNo.Text = Convert.ToString(dgafaturalist(0, e.RowIndex).Value)
        AfaturaDegistir.Show()
        Me.Close()
    End Sub
End Class
