Imports System.Data.OleDb

Public Class SİrsaliyeListe

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()
    End Sub

    Private Sub SİrsaliyeListe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Sorting BBelgeNo DESC puts the newest dispatch notes first.
        Dim KOMUT As New OleDbDataAdapter("select BBelgeNo,BTarih,BTipi,BCariKodu,BÜnvan,BAçıklama,BToplam,BKDV,BYekün from SIRSALIYEB ORDER BY BBelgeNo DESC", baglanti)
        Dim Tablo As New DataTable
        baglanti.Open()
        KOMUT.Fill(Tablo)
        baglanti.Close()
        dgsirsaliyelist.DataSource = Tablo
        ' SİrsaliyeEkle reads this count for the demo limit, so it holds the number of note headers.
        KayıtSayısı.Text = dgsirsaliyelist.Rows.Count
    End Sub

    ''' <summary>
    ''' Every filter box narrows the list together with the others: number and account by prefix,
    ''' date by any part of it (e.g. ".03." for March).
    ''' </summary>
    Private Sub Bul_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BelgeNo.TextChanged, Tarih.TextChanged, CariKodu.TextChanged, Cariİsmi.TextChanged
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KOMUT As New OleDbDataAdapter("select BBelgeNo,BTarih,BTipi,BCariKodu,BÜnvan,BAçıklama,BToplam,BKDV,BYekün from SIRSALIYEB where BBelgeNo like ? and BTarih like ? and BCariKodu like ? and BÜnvan like ? ORDER BY BBelgeNo DESC", baglanti)
        ' OleDb binds ? by position, so the parameters follow the order of the placeholders.
        KOMUT.SelectCommand.Parameters.AddWithValue("?", BelgeNo.Text + "%")
        KOMUT.SelectCommand.Parameters.AddWithValue("?", "%" + Tarih.Text + "%")
        KOMUT.SelectCommand.Parameters.AddWithValue("?", CariKodu.Text + "%")
        KOMUT.SelectCommand.Parameters.AddWithValue("?", Cariİsmi.Text + "%")
        Dim Tablo As New DataTable
        baglanti.Open()
        KOMUT.Fill(Tablo)
        baglanti.Close()
        dgsirsaliyelist.DataSource = Tablo
        KayıtSayısı.Text = dgsirsaliyelist.Rows.Count
    End Sub

    ''' <summary>
    ''' Opens a new dispatch note with the next number: the highest BBelgeNo plus one, or 100001
    ''' when there is none (numbered as S_rsaliyeDegistir's FATURALA numbers invoices). The list
    ''' stays open: SİrsaliyeEkle's Load reads KayıtSayısı.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KOMUT As New OleDbDataAdapter("select max (BBelgeNo) from SIRSALIYEB ", baglanti)
        Dim Tablo As New DataTable
        baglanti.Open()
        KOMUT.Fill(Tablo)
        baglanti.Close()
        ' MAX returns one row even when nothing matches; its value is then DBNull.
        If IsDBNull(Tablo.Rows(0).ItemArray(0)) Then
            SİrsaliyeEkle.BBelgeNo.Text = "100001"
        Else
            Dim sonno As Integer = Tablo.Rows(0).ItemArray(0).ToString
            SİrsaliyeEkle.BBelgeNo.Text = sonno + 1
        End If
        SİrsaliyeEkle.Show()
    End Sub

    ''' <summary>
    ''' Opens the note in SİrsaliyeDegistir, whose Load reads it by BBelgeNo. The list closes, so
    ''' the SİrsaliyeListe.Show() calls on the way back make a fresh, reloaded list.
    ''' </summary>
    Private Sub dgsirsaliyelist_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgsirsaliyelist.CellDoubleClick
        ' A row index of -1 means the header row was double-clicked.
        If e.RowIndex = -1 Then Exit Sub
        ' Grid column 0 is the Belge No column, and Column1 is frozen at that position.
        SİrsaliyeDegistir.BBelgeNo.Text = Convert.ToString(dgsirsaliyelist(0, e.RowIndex).Value)
        SİrsaliyeDegistir.Show()
        Me.Close()
    End Sub
End Class
