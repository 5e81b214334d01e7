Imports System.Data.OleDb

''' <summary>
''' Account picker for the freelance receipt (SMakbuzEkle), as FCariWin is for the other screens. A
''' double-clicked row fills SMakbuzEkle's account fields and closes this window.
''' </summary>
Public Class MCariWin
    Private Sub MCariWin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim dasbisi As New OleDbDataAdapter("select CariKodu,İsim1,İsim2,VergiDairesi,VergiNumarası,İlçe,İl from CARI ORDER BY İsim1", Baglan)
        Baglan.Open()
        Dim tablo As New DataTable
        dasbisi.Fill(tablo)
        dgcari.DataSource = tablo
        Baglan.Close()
        BulText.Text = ""
        BulText.Select()
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
    End Sub

    Private Sub dgcari_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgcari.CellMouseDoubleClick
        ' Header-row clicks arrive with RowIndex -1.
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim Baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim dasbisi As New OleDbDataAdapter("select * from CARI where CariKodu=?", Baglan)
        dasbisi.SelectCommand.Parameters.AddWithValue("@CariKodu", Convert.ToString(dgcari.Item(0, e.RowIndex).Value))
        Baglan.Open()
        Dim tablo As New DataTable
        dasbisi.Fill(tablo)
        Baglan.Close()
        If tablo.Rows.Count = 0 Then
            Exit Sub
        End If
        ' Positions in "select * from CARI", the same ones SMakbuzEkle's own code lookup reads.
        SMakbuzEkle.BCariKodu.Text = tablo.Rows(0).ItemArray(0).ToString
        SMakbuzEkle.BÜnvan1.Text = tablo.Rows(0).ItemArray(1).ToString
        SMakbuzEkle.BÜnvan2.Text = tablo.Rows(0).ItemArray(2).ToString
        SMakbuzEkle.BAdres1.Text = tablo.Rows(0).ItemArray(3).ToString
        SMakbuzEkle.BAdres2.Text = tablo.Rows(0).ItemArray(4).ToString
        SMakbuzEkle.Bİlçe.Text = tablo.Rows(0).ItemArray(6).ToString
        SMakbuzEkle.Bİl.Text = tablo.Rows(0).ItemArray(7).ToString
        SMakbuzEkle.BVergiDairesi.Text = tablo.Rows(0).ItemArray(10).ToString
        SMakbuzEkle.BVergiNumarası.Text = tablo.Rows(0).ItemArray(11).ToString
        SMakbuzEkle.BUygulanacakFiyat.Text = tablo.Rows(0).ItemArray(12).ToString
        Me.Close()
        SMakbuzEkle.HStokAdı.Select()
    End Sub

    Private Sub dgcari_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgcari.KeyDown
        ' Escape closes without copying; B moves to the search box.
        If e.KeyValue = Keys.Escape Then
            Me.Close()
        End If
        If e.KeyValue = Keys.B Then
            BulText.Select()
        End If
    End Sub

    ''' <summary>
    ''' Prefix search on İsim1, run on every keystroke; an empty box lists every account again.
    ''' </summary>
    Private Sub BulText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BulText.TextChanged
        Dim Baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim dasbisi As New OleDbDataAdapter("select CariKodu,İsim1,İsim2,VergiDairesi,VergiNumarası,İlçe,İl from CARI WHERE isim1 like ? ORDER BY İsim1", Baglan)
        dasbisi.SelectCommand.Parameters.AddWithValue("@isim1", BulText.Text & "%")
        Baglan.Open()
        Dim tablo As New DataTable
        dasbisi.Fill(tablo)
        dgcari.DataSource = tablo
        Baglan.Close()
    End Sub

End Class
