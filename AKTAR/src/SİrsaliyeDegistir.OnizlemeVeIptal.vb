' Prints and cancels a waybill document. Preview opens the print dialog and shows the preview only
' on OK. Cancel asks twice for confirmation, then deletes the document's rows from three tables in
' DATA.mdb, matched on BBelgeNo.Text, and reopens the list form.
Imports System.Data.OleDb

Partial Public Class SİrsaliyeDegistir
    Inherits System.Windows.Forms.Form

    Private Sub ÖNİZLEME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖNİZLEME.Click

        PrintPreviewDialog1.Document = PrintDocument1
        ' The print dialog gets the same PrinterSettings object as the document, so choices made
        ' there carry into the preview.
        PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then PrintPreviewDialog1.ShowDialog()

    End Sub
    Private Sub İPTALET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İPTALET.Click
        Dim SQLSBD As OleDbCommand
        Dim SQLSD As OleDbCommand
        Dim Baglanti As OleDbConnection
        Dim mesaj As MsgBoxResult
        Dim mesaj2 As MsgBoxResult
        mesaj = MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        If mesaj = vbNo Then Exit Sub
        mesaj2 = MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        If mesaj2 = vbNo Then Exit Sub

        Baglanti = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        SQLSBD = New OleDbCommand
        Try
        Baglanti.Open()
        SQLSBD.Connection = Baglanti
        ' The three deletes run as separate statements, so if one throws, rows removed by the
        ' earlier ones stay removed.
        SQLSBD.CommandText = "delete * from SIRSALIYEB where BBelgeNo=?"
        SQLSBD.Parameters.AddWithValue("?", BBelgeNo.Text)
        SQLSBD.ExecuteNonQuery()
        Baglanti.Close()

        SQLSD = New OleDbCommand

        Baglanti.Open()
        SQLSD.Connection = Baglanti
        SQLSD.CommandText = "delete * from SIRSALIYEH where HBelgeNo=?"
        SQLSD.Parameters.AddWithValue("?", BBelgeNo.Text)
        SQLSD.ExecuteNonQuery()
        Baglanti.Close()

        Baglanti.Open()
        SQLSD.Connection = Baglanti
        SQLSD.CommandText = "delete * from FIS_STOK where BelgeNo=? and BelgeTürü='SIRSALIYE'"
        ' SQLSD is reused, so without Clear its earlier parameter would stay and the statement
        ' would get two values.
        SQLSD.Parameters.Clear()
        SQLSD.Parameters.AddWithValue("?", BBelgeNo.Text)
        SQLSD.ExecuteNonQuery()
        Baglanti.Close()
        Finally
            Baglanti.Dispose()
        End Try

        ' Reached only if every delete succeeded, since an exception leaves the method after
        ' Finally runs.
        SİrsaliyeListe.Close()
        SİrsaliyeListe.Show()
        Me.Close()
    End Sub

End Class
