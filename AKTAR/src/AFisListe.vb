Imports System.Data.OleDb

Public Class AFisListe

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()
    End Sub

    Private Sub AFisListe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Sorting BBelgeNo DESC puts the newest receipts first.
        Dim KOMUT As New OleDbDataAdapter("select BBelgeNo,BTarih,BTipi,BCariKodu,BÜnvan,BAçıklama,BToplam,BKDV,BYekün from AFISB ORDER BY BBelgeNo DESC", baglanti)
        Dim Tablo As New DataTable
        baglanti.Open()
        KOMUT.Fill(Tablo)
        baglanti.Close()
        dgafislist.DataSource = Tablo
        KayıtSayısı.Text = dgafislist.Rows.Count
    End Sub

    ''' <summary>
    ''' Every filter box narrows the list together with the others: number and account by prefix,
    ''' date by any part of it (e.g. ".03." for March).
    ''' </summary>
    Private Sub Bul_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BelgeNo.TextChanged, Tarih.TextChanged, CariKodu.TextChanged, Cariİsmi.TextChanged
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KOMUT As New OleDbDataAdapter("select BBelgeNo,BTarih,BTipi,BCariKodu,BÜnvan,BAçıklama,BToplam,BKDV,BYekün from AFISB where BBelgeNo like ? and BTarih like ? and BCariKodu like ? and BÜnvan like ? ORDER BY BBelgeNo DESC", baglanti)
        ' OleDb binds ? by position, so the parameters follow the order of the placeholders.
        KOMUT.SelectCommand.Parameters.AddWithValue("?", BelgeNo.Text + "%")
        KOMUT.SelectCommand.Parameters.AddWithValue("?", "%" + Tarih.Text + "%")
        KOMUT.SelectCommand.Parameters.AddWithValue("?", CariKodu.Text + "%")
        KOMUT.SelectCommand.Parameters.AddWithValue("?", Cariİsmi.Text + "%")
        Dim Tablo As New DataTable
        baglanti.Open()
        KOMUT.Fill(Tablo)
        baglanti.Close()
        dgafislist.DataSource = Tablo
        KayıtSayısı.Text = dgafislist.Rows.Count
    End Sub

    ''' <summary>
    ''' Opens a new purchase receipt; the list stays open behind it.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        AFisEkle.Show()
    End Sub

    ''' <summary>
    ''' Opens the receipt in AFisDegistir, whose Load reads it by BBelgeNo. The list closes, so
    ''' the AFisListe.Show() calls on the way back make a fresh, reloaded list.
    ''' </summary>
    Private Sub dgafislist_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgafislist.CellDoubleClick
        ' A row index of -1 means the header row was double-clicked.
        If e.RowIndex = -1 Then Exit Sub
        ' Grid column 0 is the Belge No column, and Column1 is frozen at that position.
        AFisDegistir.BBelgeNo.Text = Convert.ToString(dgafislist(0, e.RowIndex).Value)
        AFisDegistir.Show()
        Me.Close()
    End Sub
End Class
