' Lets the user pick a current account from the CARI table in DATA.mdb and copy its code and first
' name into the CariKodu and İsim1 boxes of the FisCariEkle form. The grid is filled on load, then
' refilled on each change to BulText with the rows whose isim1 starts with the typed text.
' Entering a cell copies that row at once, and a double click copies and closes. Each query opens
' and closes its own connection.
Imports System.Data.OleDb

Public Class FisCariWin

    Private Sub FisCariWin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'veriyonunun belirlenmesi
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The column order matters because later handlers read the code from column 0 and the name
        ' from column 1.
        Dim dataadapter As New OleDb.OleDbDataAdapter("select CariKodu,İsim1,İsim2,Telefon,İlçe,İl from CARI", baglanti)
        baglanti.Open()
        Dim dtable As New DataTable
        dataadapter.Fill(dtable)
        dgcari.DataSource = dtable
        baglanti.Close()
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Close()
    End Sub

    Private Sub dgcari_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgcari.CellEnter
        dgcari.Rows(e.RowIndex).Selected = True
        dgcari.Item(e.ColumnIndex, e.RowIndex).Selected = True
        ' Keyboard moves also enter cells, so the target boxes follow the current row without a
        ' click.
        FisCariEkle.CariKodu.Text = Convert.ToString(dgcari.Item(0, e.RowIndex).Value)
        FisCariEkle.İsim1.Text = Convert.ToString(dgcari.Item(1, e.RowIndex).Value)
        FisCariEkle.CariKodu.Select()
    End Sub

    Private Sub dgcari_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgcari.CellMouseClick
        ' Clicks on headers report index -1, so they are skipped before Rows is indexed.
        If e.Button = Windows.Forms.MouseButtons.Left AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            dgcari.Rows(e.RowIndex).Selected = True
            dgcari.Item(e.ColumnIndex, e.RowIndex).Selected = True
        End If
    End Sub

    Private Sub dgcari_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgcari.CellMouseDoubleClick
        ' A double click on the column header gives RowIndex -1, which Item would reject.
        If e.RowIndex < 0 Then Return
        FisCariEkle.CariKodu.Text = Convert.ToString(dgcari.Item(0, e.RowIndex).Value)
        FisCariEkle.İsim1.Text = Convert.ToString(dgcari.Item(1, e.RowIndex).Value)
        Close()
        ' Focus moves to the account box only after this window has closed.
        FisCariEkle.CariKodu.Select()
    End Sub

    Private Sub dgcari_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgcari.KeyDown
        ' Escape and Enter both keep the account the last entered row already
        ' copied.
        If e.KeyValue = Keys.Escape Then Close()
        If e.KeyValue = Keys.Enter Then
            Close()
            ' Enter moves focus past the account box to Tarih.
            FisCariEkle.Tarih.Select()
        End If
        If e.KeyValue = Keys.B Then
            BulText.Select()
        End If
        If e.KeyValue = Keys.F3 Then
            FStokFisWin.Show()
        End If
    End Sub

    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CariEkle.Show()
    End Sub

    Private Sub BulText_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BulText.KeyDown
        ' Enter in the search box closes the window and keeps the row that was last copied.
        If e.KeyValue = Keys.Enter Then Close()
    End Sub

    Private Sub BulText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BulText.TextChanged
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim dataadapter As New OleDb.OleDbDataAdapter("select CariKodu,İsim1,İsim2,Telefon,İlçe,İl from CARI WHERE isim1 like ?", baglanti)
        ' The appended % makes this a prefix match, so typing ab searches for ab%.
        dataadapter.SelectCommand.Parameters.AddWithValue("?", BulText.Text & "%")
        baglanti.Open()
        Dim dtable As New DataTable
        dataadapter.Fill(dtable)
        dgcari.DataSource = dtable
        baglanti.Close()
    End Sub

End Class
