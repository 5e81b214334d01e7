' A stock-entry form for a purchase invoice ('Alış Faturası'), backed by the DATA.mdb database,
' where every table row is tied together by the document number in BBelgeNo. Pressing Enter in
' BCariKodu loads the account card, including the price-list name in BUygulanacakFiyat. Pressing
' Enter in HStokKodu then uses that name to choose which price column of the STOK card fills
' HFiyat, so the account must be looked up before the stock. Saving writes the AFATURAB header and
' then copies the AFATURAH lines for the same number into FIS_STOK. Cancelling and closing delete
' rows by that number.
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms

Partial Public Class Sayım
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each key is tested separately. F3 opens FStokFisWin as a modal dialog, F1 opens the stock
    ''' picker, Enter looks up the typed code, Tab moves focus to the name box and F2 moves focus to
    ''' KAYDET.
    ''' </summary>
    Private Sub HStokKodu_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HStokKodu.KeyDown

        If e.KeyValue = Keys.F3 Then
            FStokFisWin.ShowDialog()
        End If

        If e.KeyValue = Keys.F1 Then
            ' İşlem is set before ShowDialog so the picker already holds the "SAYIM" mode when it
            ' opens.
            FStokWİn.İşlem.Text = "SAYIM"
            FStokWİn.ShowDialog()
        End If

        If e.KeyValue = Keys.Enter Then

            ' Each lookup opens its own short-lived connection; the relative path DATA.mdb is
            ' resolved against the process's current directory.
            Dim SQLCon As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim da As New OleDbDataAdapter("select * from STOK where StokKodu=? ", SQLCon)
            ' OleDb parameters are positional, so the "?" name is ignored and only the order of
            ' AddWithValue calls matters.
            da.SelectCommand.Parameters.AddWithValue("?", HStokKodu.Text)
            SQLCon.Open()
            Dim dt As New DataTable
            Dim i As Double
            da.Fill(dt)
            SQLCon.Close()

            i = dt.Rows.Count
            ' No matching card clears every stock field, resets the price to "0" and returns focus
            ' to the code box so the user can type again.
            If i = 0 Or i = -1 Then

                MsgBox(HStokKodu.Text & " Kodlu stok kartı bulunamadı.")
                HStokKodu.Text = ""
                HStokAdı.Text = ""
                HKdvOranı.Text = ""
                HBirim.Text = ""
                HFiyat.Text = "0"
                HStokKodu.Select()
                Exit Sub
            Else
                ' Fields are read by column position in STOK (0 code, 3 name, 5 VAT rate, 4 unit),
                ' so reordering the table's columns would put wrong values into these boxes; if
                ' several rows match, only the first is used.
                HStokKodu.Text = dt.Rows(0).ItemArray(0).ToString()
                HStokAdı.Text = dt.Rows(0).ItemArray(3).ToString()
                HKdvOranı.Text = dt.Rows(0).ItemArray(5).ToString()
                HBirim.Text = dt.Rows(0).ItemArray(4).ToString()
                ' The price column is chosen from the account's price-list text; for example,
                ' "Fiyat2" reads column 8. Any other text, including the empty value left by a
                ' failed account lookup, leaves HFiyat as it was.
                If BUygulanacakFiyat.Text = "Fiyat1" Then HFiyat.Text = dt.Rows(0).ItemArray(7).ToString()
                If BUygulanacakFiyat.Text = "Fiyat2" Then HFiyat.Text = dt.Rows(0).ItemArray(8).ToString()
                If BUygulanacakFiyat.Text = "Fiyat3" Then HFiyat.Text = dt.Rows(0).ItemArray(9).ToString()
                If BUygulanacakFiyat.Text = "Fiyat4" Then HFiyat.Text = dt.Rows(0).ItemArray(10).ToString()
                ' Focus moves to the quantity box only on a successful lookup.
                HMiktar.Select()
            End If
        End If

        If e.KeyValue = Keys.Tab Then
            HStokAdı.Select()
        End If

        If e.KeyValue = Keys.F2 Then
            KAYDET.Select()
        End If

    End Sub

    ''' <summary>
    ''' Cancels after two confirmations. It removes the header, then the lines, then the account
    ''' movements, then the stock movements, each on its own open and close of the same connection.
    ''' </summary>
    Private Sub İPTALET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İPTALET.Click

        Dim Cevap As MsgBoxResult
        Cevap = MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        If Cevap = vbNo Then
            Exit Sub
        Else
            Dim Cevap2 As MsgBoxResult
            Cevap2 = MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
            If Cevap2 = vbNo Then
                Exit Sub
            Else

                ' The four deletes share SQLCon, which is closed after each step and opened again
                ' before the next.
                Dim SQLCon As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
                Dim SQLCom As New OleDbCommand
                SQLCon.Open()
                SQLCom.Connection = SQLCon

                SQLCom.CommandText = "delete * from AFATURAB where BBelgeNo=?"
                SQLCom.Parameters.AddWithValue("?", BBelgeNo.Text)
                SQLCom.ExecuteNonQuery()
                SQLCon.Close()

                ' A fresh command holds exactly one parameter for the line delete. It is then
                ' reused for the two movement deletes.
                Dim SQLCom2 As New OleDbCommand
                SQLCon.Open()
                SQLCom2.Connection = SQLCon
                SQLCom2.CommandText = "delete * from AFATURAH where HBelgeNo=?"
                SQLCom2.Parameters.AddWithValue("?", BBelgeNo.Text)
                SQLCom2.ExecuteNonQuery()
                SQLCon.Close()

                SQLCon.Open()
                SQLCom2.Connection = SQLCon
                ' Only movements whose BelgeTürü is 'AFATURA' are removed, so movements of other
                ' document types that happen to share this number stay in FIS_CARI.
                SQLCom2.CommandText = "delete * from FIS_CARI where BelgeNo=? and BelgeTürü='AFATURA'"
                ' Parameters.Clear is needed because the reused command still holds the previous
                ' value, and a second positional value would be bound alongside the new one.
                SQLCom2.Parameters.Clear()
                SQLCom2.Parameters.AddWithValue("?", BBelgeNo.Text)
                SQLCom2.ExecuteNonQuery()
                SQLCon.Close()

                ' The connection assignment from the previous step still holds, so only the text
                ' and parameter change here.
                SQLCon.Open()
                SQLCom2.CommandText = "delete * from FIS_STOK where BelgeNo=? and BelgeTürü='AFATURA'"
                SQLCom2.Parameters.Clear()
                SQLCom2.Parameters.AddWithValue("?", BBelgeNo.Text)
                SQLCom2.ExecuteNonQuery()
                SQLCon.Close()

                AFaturaListe.Show()
                Me.Close()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Validates three fields, inserts the header, then copies the stored lines into FIS_STOK. The
    ''' list form is shown only when both statements succeed.
    ''' </summary>
    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click

        If Me.BBelgeNo.Text = "" Then
            MsgBox("Dikkat.BelgeNo boş olamaz.")
            BBelgeNo.Select()
            Exit Sub
        End If

        If Me.BCariKodu.Text = "" Then
            MsgBox("Dikkat.CariKodu boş olamaz.")
            Me.BCariKodu.Select()
            Exit Sub
        End If

        ' Only empty text is rejected, so a total of "0" passes this check.
        If Me.BYekün.Text = "" Then
            MsgBox("Dikkat.Yekün sıfır boş olamaz.")
            Me.BCariKodu.Select()
            Exit Sub
        End If

        Dim Tarih As String
        ' The date is the day, month and year texts joined with dots, without padding or
        ' validation, and it is stored as text.
        Tarih = BGün.Text & "." & BAy.Text & "." & BYıl.Text

        Dim SQLCon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim Komut As New OleDb.OleDbCommand
        SQLCon.Open()
        Komut.Connection = SQLCon
        ' BTipi is fixed by a literal, and the remaining values are bound by position in column
        ' order. Adding a column therefore needs its placeholder and its AddWithValue call at the
        ' same position.
        Komut.CommandText = "insert into AFATURAB ( [BBelgeNo], [BTipi], [BAçıklama], [BCariKodu], [BÜnvan], [BAy], [BGün], [BToplam], [BKDV], [BYekün], [BAçıklama1], [BAçıklama2], [BTarih], [Bİskonto], [BNetToplam], [TVar], [BTevkifat], [P], [PT], [S], [ST]) VALUES (?,'Alış Faturası',?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
        Komut.Parameters.AddWithValue("?", Me.BBelgeNo.Text)
        Komut.Parameters.AddWithValue("?", Me.BAçıklama.Text)
        Komut.Parameters.AddWithValue("?", Me.BCariKodu.Text)
        Komut.Parameters.AddWithValue("?", Me.BÜnvan1.Text)
        Komut.Parameters.AddWithValue("?", Me.BAy.Text)
        Komut.Parameters.AddWithValue("?", Me.BGün.Text)
        Komut.Parameters.AddWithValue("?", Me.BToplam.Text)
        Komut.Parameters.AddWithValue("?", Me.BKDV.Text)
        Komut.Parameters.AddWithValue("?", Me.BYekün.Text)
        Komut.Parameters.AddWithValue("?", Me.BAçıklama1.Text)
        Komut.Parameters.AddWithValue("?", Me.BAçıklama2.Text)
        Komut.Parameters.AddWithValue("?", Tarih)
        Komut.Parameters.AddWithValue("?", Me.Bİskonto.Text)
        Komut.Parameters.AddWithValue("?", Me.BNetToplam.Text)
        Komut.Parameters.AddWithValue("?", TVar.Text)
        Komut.Parameters.AddWithValue("?", BTevkifat.Text)
        Komut.Parameters.AddWithValue("?", P.Text)
        Komut.Parameters.AddWithValue("?", PT.Text)
        Komut.Parameters.AddWithValue("?", S.Text)
        Komut.Parameters.AddWithValue("?", ST.Text)
        ' Finally closes the connection even if the insert throws. The exception still propagates,
        ' so the message and the stock copy are skipped.
        Try
            Komut.ExecuteNonQuery()
        Finally
            SQLCon.Close()
        End Try
        MsgBox("Fatura kaydedildi.")

        Dim ab As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim ba As New OleDb.OleDbCommand
        ab.Open()
        ba.Connection = ab
        ' INSERT…SELECT copies every AFATURAH line with this number into FIS_STOK as an incoming
        ' movement: quantity goes to Giren, price to Alacak, and the number goes to both FişNo and
        ' BelgeNo. The type 'AFATURA' is the value İPTALET_Click deletes by. If there are no
        ' lines, zero rows are inserted.
        ba.CommandText = "INSERT INTO FIS_STOK ( FişNo,Tarih, StokKodu, StokAdı, Açıklama,BelgeTürü, Giren, BelgeNo, Alacak, Tutar, Kdvli, CariKodu )SELECT AFATURAH.HBelgeNo, ?, AFATURAH.HStokKodu, AFATURAH.HStokAdı, ?,'AFATURA', AFATURAH.HMiktar, AFATURAH.HBelgeNo, AFATURAH.HFiyat, AFATURAH.HTutar, AFATURAH.HKDVliTutar, ? FROM AFATURAH WHERE AFATURAH.HBelgeNo= ?;"
        ' The parameter order follows the placeholders: date, description and account code are
        ' repeated on every copied line, then the document number feeds the WHERE clause.
        ba.Parameters.AddWithValue("?", Tarih)
        ba.Parameters.AddWithValue("?", BAçıklama.Text)
        ba.Parameters.AddWithValue("?", Me.BCariKodu.Text)
        ba.Parameters.AddWithValue("?", BBelgeNo.Text)
        ba.ExecuteNonQuery()
        ab.Close()

        ' Closing the list before Show makes it open afresh instead of just being brought forward.
        AFaturaListe.Close()
        AFaturaListe.Show()
        Me.Close()


    End Sub

    ''' <summary>
    ''' F3 opens FStokFisWin without blocking, F1 opens the account picker in "AFATURA" mode, and
    ''' Enter loads the account card.
    ''' </summary>
    Private Sub BCariKodu_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BCariKodu.KeyDown

        If e.KeyValue = Keys.F3 Then
            FStokFisWin.Show()
        End If

        If e.KeyValue = Keys.F1 Then
            FCariWin.İşlem.Text = "AFATURA"
            FCariWin.ShowDialog()
        End If

        If e.KeyValue = Keys.Enter Then

            Dim SQLCon As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' The account is matched on CariKOdu with the typed code as the only positional
            ' parameter.
            Dim da As New OleDbDataAdapter("select * from CARI where CariKOdu=? ", SQLCon)
            da.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)
            SQLCon.Open()
            Dim dt As New DataTable
            Dim i As Double
            da.Fill(dt)
            SQLCon.Close()

            i = dt.Rows.Count
            If i = 0 Or i = -1 Then

                ' A failed lookup clears every account field, including BUygulanacakFiyat, so a
                ' following stock lookup leaves the price unset.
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
            Else
                ' Columns are read by position (0–4, 6, 7, 10–12; 5, 8 and 9 are skipped). Column
                ' 12 supplies the price-list name that the stock lookup checks against
                ' "Fiyat1"–"Fiyat4".
                BCariKodu.Text = dt.Rows(0).ItemArray(0).ToString()
                BÜnvan1.Text = dt.Rows(0).ItemArray(1).ToString()
                Bünvan2.Text = dt.Rows(0).ItemArray(2).ToString()
                BAdres1.Text = dt.Rows(0).ItemArray(3).ToString()
                BAdres2.Text = dt.Rows(0).ItemArray(4).ToString()
                Bİlçe.Text = dt.Rows(0).ItemArray(6).ToString()
                Bİl.Text = dt.Rows(0).ItemArray(7).ToString()
                BVergiDairesi.Text = dt.Rows(0).ItemArray(10).ToString()
                BVergiNumarası.Text = dt.Rows(0).ItemArray(11).ToString()
                BUygulanacakFiyat.Text = dt.Rows(0).ItemArray(12).ToString()
                ' Focus moves to the stock code, which keeps the account-then-stock order the
                ' price choice depends on.
                HStokKodu.Select()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks the two cancel questions, then deletes the header and the lines for this number and
    ''' opens SSiparisListe. Unlike İPTALET_Click, it leaves the FIS_CARI and FIS_STOK movements
    ''' untouched.
    ''' </summary>
    Private Sub Anamenü_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Cevap As MsgBoxResult
        Cevap = MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        Dim Cevap2 As MsgBoxResult
        Cevap2 = MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)

        Dim SQLCon As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim SQLCom As New OleDbCommand
        SQLCon.Open()
        SQLCom.Connection = SQLCon
        SQLCom.CommandText = "delete * from AFATURAB where BBelgeNo=?"
        SQLCom.Parameters.AddWithValue("?", BBelgeNo.Text)
        SQLCom.ExecuteNonQuery()
        SQLCon.Close()

        Dim SQLCom1 As New OleDbCommand
        SQLCon.Open()
        SQLCom1.Connection = SQLCon
        SQLCom1.CommandText = "delete * from AFATURAH where HBelgeNo=?"
        SQLCom1.Parameters.AddWithValue("?", BBelgeNo.Text)
        SQLCom1.ExecuteNonQuery()
        SQLCon.Close()

        SSiparisListe.Show()
        Me.Close()

    End Sub

    ''' <summary>
    ''' After confirmation, checks whether a header was saved for this number. If none exists, it
    ''' deletes the lines so that leaving without saving discards them.
    ''' </summary>
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click

        Dim Cevap As MsgBoxResult
        Cevap = MsgBox("Kapatmak istiyormusunuz.", MsgBoxStyle.YesNo)
        If Cevap = MsgBoxResult.No Then
            Exit Sub
        Else
            Dim abc As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim ası As New OleDbCommand
            Dim asıb As New OleDbCommand
            abc.Open()
            asıb.Connection = abc
            ' Empty text and one to three spaces count as a blank number; in that case the
            ' connection is closed and focus returns to the number box.
            If BBelgeNo.Text = "" Or BBelgeNo.Text = " " Or BBelgeNo.Text = "  " Or BBelgeNo.Text = "   " Then
                MsgBox("Belge numarası boş olamaz.")
                abc.Close()
                BBelgeNo.Select()
                Exit Sub
            Else
                ' The existence check uses a separate connection while abc stays open for the
                ' possible delete.
                Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
                Dim da As New OleDbDataAdapter("select * from AFATURAB where bbelgeno=?", con)
                da.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
                con.Open()
                Dim dt As New DataTable
                Dim i As Double
                da.Fill(dt)
                con.Close()

                i = dt.Rows.Count
                ' A saved header keeps its lines, since they back the FIS_STOK movements copied at
                ' save time.
                If i > 0 Then
                    abc.Close()
                    Close()
                    AFaturaListe.Close()
                    AFaturaListe.Show()
                Else
                    ' With no header, every AFATURAH line under this number is treated as unsaved
                    ' and removed before the list reopens.
                    asıb.CommandText = "delete * from AFATURAH where HBelgeNo=?"
                    asıb.Parameters.AddWithValue("?", BBelgeNo.Text)
                    asıb.ExecuteNonQuery()
                    abc.Close()

                    Close()
                    AFaturaListe.Close()
                    AFaturaListe.Show()
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs the same validation, header insert and line copy as KAYDET_Click, then shows a print
    ''' preview before returning to the list.
    ''' </summary>
    Private Sub ÖNİZLEME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖNİZLEME.Click

        If Me.BBelgeNo.Text = "" Then
            MsgBox("Dikkat.BelgeNo boş olamaz.")
            BBelgeNo.Select()
            Exit Sub
        End If

        If Me.BCariKodu.Text = "" Then
            MsgBox("Dikkat.CariKodu boş olamaz.")
            Me.BCariKodu.Select()
            Exit Sub
        End If

        If Me.BYekün.Text = "" Then
            MsgBox("Dikkat.Yekün sıfır boş olamaz.")
            Me.BCariKodu.Select()
            Exit Sub
        End If

        Dim Tarih As String
        Tarih = BGün.Text & "." & BAy.Text & "." & BYıl.Text

        Dim SQLCon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim Komut As New OleDb.OleDbCommand
        SQLCon.Open()
        Komut.Connection = SQLCon
        ' The statement and parameter order match KAYDET_Click, so a change to the header columns
        ' has to be made in both places.
        Komut.CommandText = "insert into AFATURAB ( [BBelgeNo], [BTipi], [BAçıklama], [BCariKodu], [BÜnvan], [BAy], [BGün], [BToplam], [BKDV], [BYekün], [BAçıklama1], [BAçıklama2], [BTarih], [Bİskonto], [BNetToplam], [TVar], [BTevkifat], [P], [PT], [S], [ST]) VALUES (?,'Alış Faturası',?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
        Komut.Parameters.AddWithValue("?", Me.BBelgeNo.Text)
        Komut.Parameters.AddWithValue("?", Me.BAçıklama.Text)
        Komut.Parameters.AddWithValue("?", Me.BCariKodu.Text)
        Komut.Parameters.AddWithValue("?", Me.BÜnvan1.Text)
        Komut.Parameters.AddWithValue("?", Me.BAy.Text)
        Komut.Parameters.AddWithValue("?", Me.BGün.Text)
        Komut.Parameters.AddWithValue("?", Me.BToplam.Text)
        Komut.Parameters.AddWithValue("?", Me.BKDV.Text)
        Komut.Parameters.AddWithValue("?", Me.BYekün.Text)
        Komut.Parameters.AddWithValue("?", Me.BAçıklama1.Text)
        Komut.Parameters.AddWithValue("?", Me.BAçıklama2.Text)
        Komut.Parameters.AddWithValue("?", Tarih)
        Komut.Parameters.AddWithValue("?", Me.Bİskonto.Text)
        Komut.Parameters.AddWithValue("?", Me.BNetToplam.Text)
        Komut.Parameters.AddWithValue("?", TVar.Text)
        Komut.Parameters.AddWithValue("?", BTevkifat.Text)
        Komut.Parameters.AddWithValue("?", P.Text)
        Komut.Parameters.AddWithValue("?", PT.Text)
        Komut.Parameters.AddWithValue("?", S.Text)
        Komut.Parameters.AddWithValue("?", ST.Text)
        ' As in KAYDET_Click, a failed insert closes the connection and propagates, so neither the
        ' copy nor the preview runs.
        Try
            Komut.ExecuteNonQuery()
        Finally
            SQLCon.Close()
        End Try
        MsgBox("Fatura kaydedildi.")

        Dim ab As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim ba As New OleDb.OleDbCommand
        ab.Open()
        ba.Connection = ab
        ' Lines are copied to FIS_STOK in the same way as in KAYDET_Click, including the 'AFATURA'
        ' type used later by cancellation.
        ba.CommandText = "INSERT INTO FIS_STOK ( FişNo,Tarih, StokKodu, StokAdı, Açıklama,BelgeTürü, Giren, BelgeNo, Alacak, Tutar, Kdvli, CariKodu )SELECT AFATURAH.HBelgeNo, ?, AFATURAH.HStokKodu, AFATURAH.HStokAdı, ?,'AFATURA', AFATURAH.HMiktar, AFATURAH.HBelgeNo, AFATURAH.HFiyat, AFATURAH.HTutar, AFATURAH.HKDVliTutar, ? FROM AFATURAH WHERE AFATURAH.HBelgeNo= ?;"
        ba.Parameters.AddWithValue("?", Tarih)
        ba.Parameters.AddWithValue("?", BAçıklama.Text)
        ba.Parameters.AddWithValue("?", Me.BCariKodu.Text)
        ba.Parameters.AddWithValue("?", BBelgeNo.Text)
        ba.ExecuteNonQuery()
        ab.Close()

        ' The document is attached just before the modal preview. ShowDialog blocks, so the list
        ' reopens and this form closes only after the preview is dismissed.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()

        AFaturaListe.Close()
        AFaturaListe.Show()
        Me.Close()

    End Sub

End Class
