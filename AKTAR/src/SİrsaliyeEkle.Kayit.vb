' Looks up and stores a form's document against the DATA.mdb Jet database through OLE DB, driven
' by key presses and buttons. Pressing Enter in the cari code fills the customer fields and the
' price selector, and the stock-code Enter lookup later reads that selector to choose a price
' column. Saving or previewing inserts a header row into SIRSALIYEB and copies the SIRSALIYEH line
' rows already stored under the same belge number into FIS_STOK. Cancelling removes the document
' from the header, line, FIS_CARI and FIS_STOK tables. Each handler opens its own connection and
' binds parameters by position.
Imports System.Data.OleDb
Partial Public Class SİrsaliyeEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' F3 and F1 open lookup forms modally, Enter resolves the typed stock code, Tab and F2 move
    ''' focus. Each test is a separate If, so exactly one branch runs for a given key.
    ''' </summary>
    Private Sub HStokKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HStokKodu.KeyDown

        If e.KeyValue = Keys.F3 Then
            FStokFisWin.ShowDialog()
        End If
        If e.KeyValue = Keys.F1 Then
            ' The İşlem text is set before ShowDialog so it is already in place when the lookup
            ' form opens.
            FStokWİn.İşlem.Text = "SIRSALIYE"
            FStokWİn.ShowDialog()
        End If
        If e.KeyValue = Keys.Enter Then
            Dim oleDbConnection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' OLE DB binds "?" markers by position, so the "@StokKodu" name is only a label and
            ' the parameter order is what counts.
            Dim oleDbDataAdapter As New OleDbDataAdapter("select * from STOK where StokKodu=? ", oleDbConnection)
            oleDbDataAdapter.SelectCommand.Parameters.AddWithValue("@StokKodu", HStokKodu.Text)
            oleDbConnection.Open()
            Dim DataTable As New DataTable
            oleDbDataAdapter.Fill(DataTable)
            oleDbConnection.Close()
            Dim i As Double = DataTable.Rows.Count
            ' No matching row clears the line fields, resets the price to "0" and returns focus to
            ' the code box, so the previous card's values cannot stay on screen.
            If i = 0 Or i = -1 Then
                MsgBox(HStokKodu.Text & " Kodlu stok kartı bulunamadı.")
                HStokKodu.Text = ""
                HStokAdı.Text = ""
                HKdvOranı.Text = ""
                HBirim.Text = ""
                HFiyat.Text = "0"
                HStokKodu.Select()
                Exit Sub
            End If
            ' Fields are read by column position (0, 3, 5, 4), so they depend on the column order
            ' of STOK. The code is rewritten from the database value.
            HStokKodu.Text = DataTable.Rows(0).ItemArray(0).ToString
            HStokAdı.Text = DataTable.Rows(0).ItemArray(3).ToString
            HKdvOranı.Text = DataTable.Rows(0).ItemArray(5).ToString
            HBirim.Text = DataTable.Rows(0).ItemArray(4).ToString
            ' BUygulanacakFiyat holds the text that the cari lookup copied from CARI column 12.
            ' "Fiyat1" to "Fiyat4" map to STOK columns 7 to 10; for example, "Fiyat3" reads column
            ' 9. Any other text leaves HFiyat unchanged.
            If BUygulanacakFiyat.Text = "Fiyat1" Then HFiyat.Text = DataTable.Rows(0).ItemArray(7).ToString
            If BUygulanacakFiyat.Text = "Fiyat2" Then HFiyat.Text = DataTable.Rows(0).ItemArray(8).ToString
            If BUygulanacakFiyat.Text = "Fiyat3" Then HFiyat.Text = DataTable.Rows(0).ItemArray(9).ToString
            If BUygulanacakFiyat.Text = "Fiyat4" Then HFiyat.Text = DataTable.Rows(0).ItemArray(10).ToString

            ' After a successful lookup, focus moves on to the quantity so the line can be
            ' completed.
            HMiktar.Select()
        End If
        If e.KeyValue = Keys.Tab Then
            HStokAdı.Select()
        End If
        If e.KeyValue = Keys.F2 Then
            KAYDET.Select()
        End If
    End Sub

    ''' <summary>
    ''' Two separate Yes/No confirmations must both be answered Yes before anything is deleted.
    ''' </summary>
    Private Sub İPTALET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İPTALET.Click
        Select Case MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
            Case MsgBoxResult.No
                Exit Sub
        End Select
        Select Case MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
            Case MsgBoxResult.No
                Exit Sub
        End Select


        ' The four deletes are separate statements with no shared transaction. A failure part way
        ' leaves the earlier deletions in place, and the exception escapes after Finally disposes
        ' the connection, so the form stays open.
        Dim oleDbConnection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim oleDbCommand As New OleDbCommand
        Try
        oleDbConnection.Open()
        oleDbCommand.Connection = oleDbConnection
        oleDbCommand.CommandText = "delete * from SIRSALIYEB where BBelgeNo=?"
        oleDbCommand.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)
        oleDbCommand.ExecuteNonQuery()
        oleDbConnection.Close()

        Dim oleDbCommand1 As New OleDbCommand
        oleDbConnection.Open()
        oleDbCommand1.Connection = oleDbConnection
        oleDbCommand1.CommandText = "delete * from SIRSALIYEH where HBelgeNo=?"
        oleDbCommand1.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
        oleDbCommand1.ExecuteNonQuery()
        oleDbConnection.Close()

        oleDbConnection.Open()
        oleDbCommand1.Connection = oleDbConnection
        ' Clear removes the "@HBelgeNo" parameter left from the previous statement, so only the
        ' one BelgeNo value is bound.
        oleDbCommand1.CommandText = "delete * from FIS_CARI where BelgeNo=? and BelgeTürü='SIRSALIYE'"
        oleDbCommand1.Parameters.Clear()
        oleDbCommand1.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
        oleDbCommand1.ExecuteNonQuery()
        ' Only CommandText changes here, so the BelgeNo parameter added above is reused. Only
        ' movements tagged 'SIRSALIYE' are removed.
        oleDbCommand1.CommandText = "delete * from FIS_STOK where BelgeNo=? and BelgeTürü='SIRSALIYE'"
        oleDbCommand1.ExecuteNonQuery()
        oleDbConnection.Close()
        Finally
            oleDbConnection.Dispose()
        End Try

        SİrsaliyeListe.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run in order (belge number, cari code, total) and stop at the first empty field,
    ''' moving focus there. The last ElseIf is reached exactly when all three are non-empty.
    ''' </summary>
    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click
        If BBelgeNo.Text = "" Then
            MsgBox("Dikkat.BelgeNo boş olamaz.")
            BBelgeNo.Select()
        ElseIf BCariKodu.Text = "" Then
            MsgBox("Dikkat.CariKodu boş olamaz.")
            BCariKodu.Select()
        ElseIf BYekün.Text = "" Then
            MsgBox("Dikkat.Yekün sıfır boş olamaz.")
            BYekün.Select()
        ElseIf BYekün.Text <> "" Then

            Dim BTermin As String
            ' The parts are joined as typed, without padding. For example, day "5" and month "3"
            ' give "5.3." followed by the year text, and this string is stored as BTarih and as
            ' the FIS_STOK Tarih.
            BTermin = BGün.Text & "." & BAy.Text & "." & BYıl.Text

            Dim Baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim OleDbCommand As New OleDbCommand
            Baglanti.Open()
            OleDbCommand.Connection = Baglanti
            ' BTipi is fixed to 'BEKLEYEN' in the SQL, so there are 21 columns but 20 markers. The
            ' AddWithValue calls below must stay in exactly this column order.
            OleDbCommand.CommandText = "insert into SIRSALIYEB ( [BBelgeNo], [BTipi], [BAçıklama], [BCariKodu], [BÜnvan], [BAy], [BGün], [BToplam], [BKDV], [BYekün], [BAçıklama1], [BAçıklama2], [BTarih], [Bİskonto], [BNetToplam], [TVar], [BTevkifat], [P], [PT], [S], [ST]) VALUES (?,'BEKLEYEN',?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            OleDbCommand.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)
            OleDbCommand.Parameters.AddWithValue("@BAçıklama", BAçıklama.Text)
            OleDbCommand.Parameters.AddWithValue("@BCariKodu", BCariKodu.Text)
            OleDbCommand.Parameters.AddWithValue("@BÜnvan", BÜnvan1.Text)
            OleDbCommand.Parameters.AddWithValue("@BAy", BAy.Text)
            OleDbCommand.Parameters.AddWithValue("@BGün", BGün.Text)
            OleDbCommand.Parameters.AddWithValue("@BToplam", BToplam.Text)
            OleDbCommand.Parameters.AddWithValue("@BKDV", BKDV.Text)
            OleDbCommand.Parameters.AddWithValue("@BYekün", BYekün.Text)
            OleDbCommand.Parameters.AddWithValue("@BAçıklama1", BAçıklama1.Text)
            OleDbCommand.Parameters.AddWithValue("@BAçıklama2", BAçıklama2.Text)
            OleDbCommand.Parameters.AddWithValue("@BTarih", BTermin)
            OleDbCommand.Parameters.AddWithValue("@Bİskonto", Bİskonto.Text)
            OleDbCommand.Parameters.AddWithValue("@BNetToplam", BNetToplam.Text)
            OleDbCommand.Parameters.AddWithValue("@TVar", TVar.Text)
            OleDbCommand.Parameters.AddWithValue("@BTevkifat", BTevkifat.Text)
            OleDbCommand.Parameters.AddWithValue("@P", P.Text)
            OleDbCommand.Parameters.AddWithValue("@PT", PT.Text)
            OleDbCommand.Parameters.AddWithValue("@S", S.Text)
            OleDbCommand.Parameters.AddWithValue("@ST", ST.Text)
            OleDbCommand.ExecuteNonQuery()
            ' The confirmation appears after the header insert but before the FIS_STOK copy.
            MsgBox("İrsaliye kaydedildi.")

            Baglanti.Close()

            Dim Baglanti1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim OleDbCommand1 As New OleDbCommand
            Baglanti1.Open()
            OleDbCommand1.Connection = Baglanti1
            ' The INSERT ... SELECT writes one FIS_STOK row per SIRSALIYEH line of this belge
            ' number. HMiktar goes to Çıkan, HFiyat to Alacak, HTutar to Tutar and HKDVliTutar to
            ' Kdvli. If no lines are stored, no rows are added.
            OleDbCommand1.CommandText = "INSERT INTO FIS_STOK ( FişNo,Tarih, StokKodu, StokAdı, Açıklama,BelgeTürü, Çıkan, BelgeNo, Alacak, Tutar, Kdvli, CariKodu )" & "SELECT SIRSALIYEH.HBelgeNo, ?, SIRSALIYEH.HStokKodu, SIRSALIYEH.HStokAdı, ?,'SIRSALIYE', SIRSALIYEH.HMiktar, SIRSALIYEH.HBelgeNo, SIRSALIYEH.HFiyat, SIRSALIYEH.HTutar, SIRSALIYEH.HKDVliTutar, ? FROM SIRSALIYEH WHERE SIRSALIYEH.HBelgeNo= ?;"
            ' The markers are bound in order: Tarih, Açıklama and CariKodu fill the select list,
            ' and the fourth fills the WHERE clause.
            OleDbCommand1.Parameters.AddWithValue("@Tarih", BTermin)
            OleDbCommand1.Parameters.AddWithValue("@Açıklama", BAçıklama.Text)
            OleDbCommand1.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)
            OleDbCommand1.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
            OleDbCommand1.ExecuteNonQuery()
            Baglanti1.Close()

            ' Closing the list before showing it means the next Show starts a new instance of the
            ' list form rather than bringing back the old one.
            SİrsaliyeListe.Close()
            SİrsaliyeListe.Show()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' F3 opens FStokFisWin non-modally here, unlike the stock-code box, which uses ShowDialog.
    ''' </summary>
    Private Sub BCariKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BCariKodu.KeyDown
        If e.KeyValue = Keys.F3 Then
            FStokFisWin.Show()
        End If
        If e.KeyValue = Keys.F1 Then
            FCariWin.İşlem.Text = "SIRSALIYE"
            FCariWin.ShowDialog()
        End If
        If e.KeyValue = Keys.Enter Then
            Dim oleDbConnection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' The query has one positional marker, so the "@CariKodu" label does not need to match
            ' the column spelling.
            Dim oleDbDataAdapter As New OleDbDataAdapter("select * from CARI where CariKOdu=? ", oleDbConnection)
            oleDbDataAdapter.SelectCommand.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)
            oleDbConnection.Open()
            Dim DataTable As New DataTable
            oleDbDataAdapter.Fill(DataTable)
            oleDbConnection.Close()
            Dim i As Double = DataTable.Rows.Count
            ' An unknown code clears every customer field, including BUygulanacakFiyat, so later
            ' stock lookups set no price until a valid cari code is entered.
            If i = 0 Or i = -1 Then
                MsgBox(BCariKodu.Text & " Kodlu cari kart bulunamadı.")
                BCariKodu.Text = ""
                BÜnvan1.Text = ""
                Bünvan2.Text = ""
                BAdres1.Text = ""
                BAdres2.Text = ""
                Bİlçe.Text = ""
                Bİl.Text = ""
                BVergiDairesi.Text = ""
                BVergiNumarası.Text = ""
                BUygulanacakFiyat.Text = ""
                BCariKodu.Select()
                Exit Sub
            End If
            ' Columns are read by position: 0 to 4, 6, 7, 10, 11 and 12. Column 12 supplies the
            ' "FiyatN" text used to pick the stock price.
            BCariKodu.Text = DataTable.Rows(0).ItemArray(0).ToString
            BÜnvan1.Text = DataTable.Rows(0).ItemArray(1).ToString
            Bünvan2.Text = DataTable.Rows(0).ItemArray(2).ToString
            BAdres1.Text = DataTable.Rows(0).ItemArray(3).ToString
            BAdres2.Text = DataTable.Rows(0).ItemArray(4).ToString
            Bİlçe.Text = DataTable.Rows(0).ItemArray(6).ToString
            Bİl.Text = DataTable.Rows(0).ItemArray(7).ToString
            BVergiDairesi.Text = DataTable.Rows(0).ItemArray(10).ToString
            BVergiNumarası.Text = DataTable.Rows(0).ItemArray(11).ToString
            BUygulanacakFiyat.Text = DataTable.Rows(0).ItemArray(12).ToString
            ' Focus moves to the stock code so line entry can begin.
            HStokKodu.Select()

        End If
    End Sub

    ''' <summary>
    ''' Deletes the header and then the line rows for the belge number, reusing one connection
    ''' opened and closed around each statement, then shows SSiparisListe and closes this form.
    ''' </summary>
    Private Sub Anamenü_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)


        Dim oleDbConnection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim oleDbCommand1 As New OleDbCommand
        oleDbConnection.Open()
        oleDbCommand1.Connection = oleDbConnection
        oleDbCommand1.CommandText = "delete * from SIRSALIYEB where BBelgeNo=?"
        oleDbCommand1.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)
        oleDbCommand1.ExecuteNonQuery()
        oleDbConnection.Close()

        Dim oleDbCommand2 As New OleDbCommand
        oleDbConnection.Open()
        oleDbCommand2.Connection = oleDbConnection
        oleDbCommand2.CommandText = "delete * from SIRSALIYEH where HBelgeNo=?"
        oleDbCommand2.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
        oleDbCommand2.ExecuteNonQuery()
        oleDbConnection.Close()

        SSiparisListe.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' After confirmation, this decides whether to discard the line rows. If a SIRSALIYEB header
    ''' already exists for the number, the document was saved and its lines are kept. Otherwise the
    ''' SIRSALIYEH lines entered under the number are deleted.
    ''' </summary>
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Select Case MsgBox("Kapatmak istiyormusunuz.", MsgBoxStyle.YesNo)
            Case MsgBoxResult.No
                Exit Sub
        End Select

        Dim Baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim OleDbCommand1 As New OleDbCommand
        Dim OleDbCommand2 As New OleDbCommand
        ' Baglanti is opened before the belge-number check, so every branch below closes it
        ' itself.
        Baglanti.Open()
        OleDbCommand2.Connection = Baglanti

        ' Empty text and texts of one, two or three spaces are treated as a blank number. A blank
        ' number keeps the form open and deletes nothing.
        If BBelgeNo.Text = "" Or BBelgeNo.Text = " " Or BBelgeNo.Text = "  " Or BBelgeNo.Text = "   " Then
            MsgBox("Belge numarası boş olamaz.")
            Baglanti.Close()
            BBelgeNo.Select()
        Else

            Dim Baglanti1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' This uses a second connection only for the existence check, while Baglanti stays
            ' open for the delete.
            Dim oleDbDataAdapter1 As New OleDbDataAdapter("select * from SIRSALIYEB where bbelgeno=?", Baglanti1)
            oleDbDataAdapter1.SelectCommand.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)
            Baglanti1.Open()
            Dim DataTable1 As New DataTable
            oleDbDataAdapter1.Fill(DataTable1)
            Baglanti1.Close()
            Dim i As Double = DataTable1.Rows.Count
            ' A count above zero means the header was already saved, so the form closes without
            ' touching SIRSALIYEH.
            If i > 0 Then
                Baglanti.Close()
                Me.Close()
                SİrsaliyeListe.Close()
                SİrsaliyeListe.Show()
            Else

                ' With no header, the only rows for this number are the line rows, which are
                ' removed before leaving.
                OleDbCommand2.CommandText = "delete * from SIRSALIYEH where HBelgeNo=?"
                OleDbCommand2.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
                OleDbCommand2.ExecuteNonQuery()
                Baglanti.Close()
                Me.Close()
                SİrsaliyeListe.Close()
                SİrsaliyeListe.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same validation, header insert and FIS_STOK copy as KAYDET, then offers printing.
    ''' </summary>
    Private Sub ÖNİZLEME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖNİZLEME.Click
        If BBelgeNo.Text = "" Then
            MsgBox("Dikkat.BelgeNo boş olamaz.")
            BBelgeNo.Select()
        ElseIf BCariKodu.Text = "" Then
            MsgBox("Dikkat.CariKodu boş olamaz.")
            BCariKodu.Select()
        ElseIf BYekün.Text = "" Then
            MsgBox("Dikkat.Yekün sıfır boş olamaz.")
            BYekün.Select()
        ElseIf BYekün.Text <> "" Then

            Dim BTermin As String
            BTermin = BGün.Text & "." & BAy.Text & "." & BYıl.Text

            Dim Baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim OleDbCommand As New OleDbCommand
            Baglanti.Open()
            OleDbCommand.Connection = Baglanti
            OleDbCommand.CommandText = "insert into SIRSALIYEB ( [BBelgeNo], [BTipi], [BAçıklama], [BCariKodu], [BÜnvan], [BAy], [BGün], [BToplam], [BKDV], [BYekün], [BAçıklama1], [BAçıklama2], [BTarih], [Bİskonto], [BNetToplam], [TVar], [BTevkifat], [P], [PT], [S], [ST]) VALUES (?,'BEKLEYEN',?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            OleDbCommand.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)
            OleDbCommand.Parameters.AddWithValue("@BAçıklama", BAçıklama.Text)
            OleDbCommand.Parameters.AddWithValue("@BCariKodu", BCariKodu.Text)
            OleDbCommand.Parameters.AddWithValue("@BÜnvan", BÜnvan1.Text)
            OleDbCommand.Parameters.AddWithValue("@BAy", BAy.Text)
            OleDbCommand.Parameters.AddWithValue("@BGün", BGün.Text)
            OleDbCommand.Parameters.AddWithValue("@BToplam", BToplam.Text)
            OleDbCommand.Parameters.AddWithValue("@BKDV", BKDV.Text)
            OleDbCommand.Parameters.AddWithValue("@BYekün", BYekün.Text)
            OleDbCommand.Parameters.AddWithValue("@BAçıklama1", BAçıklama1.Text)
            OleDbCommand.Parameters.AddWithValue("@BAçıklama2", BAçıklama2.Text)
            OleDbCommand.Parameters.AddWithValue("@BTarih", BTermin)
            OleDbCommand.Parameters.AddWithValue("@Bİskonto", Bİskonto.Text)
            OleDbCommand.Parameters.AddWithValue("@BNetToplam", BNetToplam.Text)
            OleDbCommand.Parameters.AddWithValue("@TVar", TVar.Text)
            OleDbCommand.Parameters.AddWithValue("@BTevkifat", BTevkifat.Text)
            OleDbCommand.Parameters.AddWithValue("@P", P.Text)
            OleDbCommand.Parameters.AddWithValue("@PT", PT.Text)
            OleDbCommand.Parameters.AddWithValue("@S", S.Text)
            OleDbCommand.Parameters.AddWithValue("@ST", ST.Text)
            OleDbCommand.ExecuteNonQuery()
            MsgBox("İrsaliye kaydedildi.")

            Baglanti.Close()

            Dim Baglanti1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim OleDbCommand1 As New OleDbCommand
            Baglanti1.Open()
            OleDbCommand1.Connection = Baglanti1
            OleDbCommand1.CommandText = "INSERT INTO FIS_STOK ( FişNo,Tarih, StokKodu, StokAdı, Açıklama,BelgeTürü, Çıkan, BelgeNo, Alacak, Tutar, Kdvli, CariKodu )" & "SELECT SIRSALIYEH.HBelgeNo, ?, SIRSALIYEH.HStokKodu, SIRSALIYEH.HStokAdı, ?,'SIRSALIYE', SIRSALIYEH.HMiktar, SIRSALIYEH.HBelgeNo, SIRSALIYEH.HFiyat, SIRSALIYEH.HTutar, SIRSALIYEH.HKDVliTutar, ? FROM SIRSALIYEH WHERE SIRSALIYEH.HBelgeNo= ?;"
            OleDbCommand1.Parameters.AddWithValue("@Tarih", BTermin)
            OleDbCommand1.Parameters.AddWithValue("@Açıklama", BAçıklama.Text)
            OleDbCommand1.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)
            OleDbCommand1.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
            OleDbCommand1.ExecuteNonQuery()
            Baglanti1.Close()

            ' The preview uses PrintDocument1, and the print dialog starts from that document's
            ' printer settings.
            PrintPreviewDialog1.Document = PrintDocument1
            PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings

            ' The preview opens only if the print dialog returns OK. The list reload and form
            ' close below run whatever the answer.
            If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                PrintPreviewDialog1.ShowDialog()
            End If

            SİrsaliyeListe.Close()
            SİrsaliyeListe.Show()
            Me.Close()
        End If
    End Sub
End Class
