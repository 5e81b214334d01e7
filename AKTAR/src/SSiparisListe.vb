Imports System.Data.OleDb

Public Class SSiparisListe

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()
    End Sub

    Private Sub SSiparisListe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Sorting BBelgeNo DESC puts the newest orders first. BTipi holds the order's state.
        Dim KOMUT As New OleDbDataAdapter("select BBelgeNo,BTarih,BTipi,BCariKodu,BÜnvan,BAçıklama,BToplam,BKDV,BYekün from SSIPARISB ORDER BY BBelgeNo DESC", baglanti)
        Dim Tablo As New DataTable
        baglanti.Open()
        KOMUT.Fill(Tablo)
        baglanti.Close()
        dgssiparislist.DataSource = Tablo
        KayıtSayısı.Text = dgssiparislist.Rows.Count
    End Sub

    ''' <summary>
    ''' Every filter box narrows the list together with the others: number and account by prefix,
    ''' date by any part of it.
    ''' </summary>
    Private Sub Bul_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BelgeNo.TextChanged, Tarih.TextChanged, CariKodu.TextChanged, Cariİsmi.TextChanged
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KOMUT As New OleDbDataAdapter("select BBelgeNo,BTarih,BTipi,BCariKodu,BÜnvan,BAçıklama,BToplam,BKDV,BYekün from SSIPARISB where BBelgeNo like ? and BTarih like ? and BCariKodu like ? and BÜnvan like ? ORDER BY BBelgeNo DESC", baglanti)
        ' OleDb binds ? by position, so the parameters follow the order of the placeholders.
        KOMUT.SelectCommand.Parameters.AddWithValue("?", BelgeNo.Text + "%")
        KOMUT.SelectCommand.Parameters.AddWithValue("?", "%" + Tarih.Text + "%")
        KOMUT.SelectCommand.Parameters.AddWithValue("?", CariKodu.Text + "%")
        KOMUT.SelectCommand.Parameters.AddWithValue("?", Cariİsmi.Text + "%")
        Dim Tablo As New DataTable
        baglanti.Open()
        KOMUT.Fill(Tablo)
        baglanti.Close()
        dgssiparislist.DataSource = Tablo
        KayıtSayısı.Text = dgssiparislist.Rows.Count
    End Sub

    ''' <summary>
    ''' SSiparisEkle takes its order number from the user (BBelgeNo is checked on Enter).
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        SSiparisEkle.Show()
    End Sub

    ''' <summary>
    ''' Opens the order in SSiparisDegistir, whose Load reads it by BBelgeNo. The list closes, so
    ''' the SSiparisListe.Show() calls on the way back make a fresh, reloaded list.
    ''' </summary>
    Private Sub dgssiparislist_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgssiparislist.CellDoubleClick
        ' A row index of -1 means the header row was double-clicked.
        If e.RowIndex = -1 Then Exit Sub
        ' Grid column 0 is the Belge No column, and Column1 is frozen at that position.
        SSiparisDegistir.BBelgeNo.Text = Convert.ToString(dgssiparislist(0, e.RowIndex).Value)
        SSiparisDegistir.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the selected order for delivery in SSiparisTeslim, whose Load reads it by BBelgeNo.
    ''' </summary>
    Private Sub TESLİM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TESLİM.Click
        If dgssiparislist.CurrentRow Is Nothing Then
            MsgBox("Sipariş seçiniz.")
            Exit Sub
        End If
        SSiparisTeslim.BBelgeNo.Text = Convert.ToString(dgssiparislist(0, dgssiparislist.CurrentRow.Index).Value)
        SSiparisTeslim.Show()
        Me.Close()
    End Sub
End Class
