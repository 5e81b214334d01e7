Imports System.Data.OleDb

Public Class SSiparisTeslimListe

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lists the delivery log that SSiparisTeslim's KAYDET keeps, one row per order number.
    ''' </summary>
    Private Sub SSiparisTeslimListe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KOMUT As New OleDbDataAdapter("select BBelgeNo,BSiparisTarihi,BOnayTarihi,BHazırlanmaTarihi,BTeslimTarihi from SSIPARISB_LOG ORDER BY BBelgeNo DESC", baglanti)
        Dim Tablo As New DataTable
        baglanti.Open()
        KOMUT.Fill(Tablo)
        baglanti.Close()
        dgsteslimlist.DataSource = Tablo
        KayıtSayısı.Text = dgsteslimlist.Rows.Count
    End Sub

    ''' <summary>
    ''' Opens the order in SSiparisTeslim, whose Load reads it by BBelgeNo. Its KAPAT shows this
    ''' list again, so the list closes and comes back reloaded.
    ''' </summary>
    Private Sub dgsteslimlist_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgsteslimlist.CellDoubleClick
        ' A row index of -1 means the header row was double-clicked.
        If e.RowIndex = -1 Then Exit Sub
        SSiparisTeslim.BBelgeNo.Text = Convert.ToString(dgsteslimlist(0, e.RowIndex).Value)
        SSiparisTeslim.Show()
        Me.Close()
    End Sub
End Class
