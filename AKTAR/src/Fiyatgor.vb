' Looks up a stock record by code or barcode when Enter is pressed in HStokKodu, then fills the
' display fields from the first matching row. Each lookup opens DATA.mdb, fills a DataTable,
' closes the connection, then clears and refocuses the input.
Imports System.Data
Imports system.data.oledb
Public Class Fiyatgor
    Private Sub HStokKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HStokKodu.KeyDown
        If e.KeyValue = Keys.Enter Then
            Dim con As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' OleDb binds the ? markers by position, so the two parameters below must stay in this
            ' order; both get the same entered text.
            Dim da As OleDbDataAdapter = New OleDbDataAdapter("select * from STOK where StokKodu=? or barkodu=? ", con)
            da.SelectCommand.Parameters.AddWithValue("@StokKodu", Me.HStokKodu.Text)
            da.SelectCommand.Parameters.AddWithValue("@barkodu", Me.HStokKodu.Text)
            con.Open()
            Dim dt As DataTable = New DataTable
            da.Fill(dt)
            con.Close()
            Dim sayac As Double = dt.Rows.Count
            If sayac = 0 Or sayac = -1 Then
                MsgBox(Me.HStokKodu.Text & " Kodlu stok kartı bulunamadı.")
                Me.HStokKodu.Select()
            Else
                ' If several rows match, only the first is shown; columns are read by position, so
                ' reordering STOK's columns changes what appears.
                Me.HStokAdı.Text = dt.Rows(0).ItemArray(3).ToString()
                Me.HKdvOranı.Text = dt.Rows(0).ItemArray(5).ToString()
                Me.HBirim.Text = dt.Rows(0).ItemArray(4).ToString()
                Me.HFiyat1.Text = dt.Rows(0).ItemArray(9).ToString()
                ' A blank price stays blank; otherwise it is converted to Decimal and shown with
                ' four decimals, e.g. 12.5 becomes 12.5000.
                If Me.HFiyat1.Text.Trim() <> "" Then Me.HFiyat1.Text = CDec(Me.HFiyat1.Text).ToString("N4")
                ' Copied before the input is cleared so the searched value stays visible.
                Me.HBarkod.Text = Me.HStokKodu.Text

                Me.HStokKodu.Text = ""


                Me.HStokKodu.Select()

               
            End If
        End If
    End Sub
    Private Sub HStokKodu_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HStokKodu.MouseClick
        Me.HStokKodu.Text = ""
    End Sub

    Private Sub HStokKodu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HStokKodu.TextChanged

    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
    End Sub

    Private Sub HStokKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HStokKodu_Bul.Click
        ' Sets İşlem on the default FStokWİn instance before showing it.
        FStokWİn.İşlem.Text = "FIYATGOR"
        FStokWİn.Show()
    End Sub

    Private Sub HFiyat1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HFiyat1.TextChanged

    End Sub
End Class
