' Handles keyboard entry, checks and database writes for a receipt form backed by an Access file
' through Jet OLE DB. The day and month boxes take digits only, check their range on Enter and are
' zero-padded on leave. The amount box takes digits and commas and is reformatted to two decimals.
' KAYDET and ÖNİZLEME both save through MakbuzuKaydet, which replaces the SMakbuz header and its
' FIS_CARI ledger row for the receipt number, while İPTAL ET deletes header, lines and ledger rows
' and KAPAT deletes lines only when no header was saved. Most paths end by closing this form and
' reopening SMakbuzListe.
Imports System.Data.OleDb
Partial Public Class SMakbuzEkle
    Inherits System.Windows.Forms.Form

    Private Sub HFiyat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Same filter as the amount box: digits, backspace and comma pass, and every other key is
        ' marked handled so it never reaches the text.
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = "," Then
            e.Handled = True
        End If
    End Sub

    Private Sub HTutar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HTutar.KeyDown
        ' Enter moves focus to the EKLE button, so an amount can be confirmed without the mouse.
        If e.KeyValue = Keys.Enter Then
            EKLE.Select()
        End If

    End Sub

    Private Sub HTutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HTutar.KeyPress
        ' Only digits, backspace and the comma decimal separator reach the box. Every
        ' other key is swallowed.
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = "," Then
            e.Handled = True
        End If
    End Sub

    Private Sub HTutar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTutar.Leave
        ' CDbl parses with the current culture and N2 rewrites with two decimals and grouping,
        ' e.g. "1234,5" becomes "1.234,50" where comma is the decimal separator and dot the group
        ' separator.
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub

    Private Sub HTutar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HTutar.MouseClick
        HTutar.SelectAll()
    End Sub

    Private Sub HTutar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTutar.TextChanged
        ' An emptied box gets "0" back, selected, so the next digit typed replaces it and the CDbl
        ' on leave does not meet an empty string. Setting the text re-raises TextChanged, but with
        ' "0" this branch is not taken again.
        If HTutar.Text = "" Then
            HTutar.Text = "0"
            HTutar.SelectAll()
            Exit Sub
        End If

    End Sub

    Private Sub BGün_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BGün.KeyDown
        If e.KeyValue = Keys.Enter Then
            ' The text is converted to a number for the comparison. Only 1 to 31 moves focus on to
            ' the month; 0 or 32, for example, shows the message and keeps focus on the day.
            If BGün.Text >= 32 Or BGün.Text <= 0 Then
                MsgBox("Gün en fazla 31 olabilir")
                BGün.Select()
            Else
                BAy.Select()
            End If

        End If
    End Sub

    Private Sub BGün_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BGün.KeyPress
        ' Only digits and backspace pass; unlike the amount box, no comma is accepted.
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub BGün_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BGün.Leave
        Dim BBGün As Integer
        ' Val reads the leading digits and gives 0 for empty text; the "00" format pads, so "7"
        ' becomes "07" and an empty box becomes "00".
        BBGün = Val(BGün.Text)
        BGün.Text = Format(BBGün, "00")
    End Sub

    Private Sub BGün_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BGün.TextChanged
        ' The description is rebuilt on every day change, overwriting any manual edit, e.g. number
        ' "A12" and title "X" give "S.Ft. A12 - X".
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub BAy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BAy.KeyDown
        If e.KeyValue = Keys.Enter Then
            ' Same check as the day, with 1 to 12 accepted; a valid month sends focus to the
            ' customer code.
            If BAy.Text >= 13 Or BAy.Text <= 0 Then
                MsgBox("Ay en fazla 12 olabilir")
                BAy.Select()
            Else
                BCariKodu.Select()
            End If

        End If
    End Sub

    Private Sub BAy_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BAy.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub BAy_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BAy.Leave
        Dim BBAy As Integer
        BBAy = Val(BAy.Text)
        BAy.Text = Format(BBAy, "00")
        Dim Mod1 As String
        ' The licence file is read on every month leave: a missing file closes the form, and text
        ' other than the fixed value puts the form in demo mode.
        If IO.File.Exists("c:\windows\lisanssys.txt") = True Then
            Mod1 = System.IO.File.ReadAllText("C:\windows\lisanssys.Txt")
            If Mod1 = "157100" Then
            Else
                ' The comparison is on the padded text from the lines above, so typing "2" still
                ' matches "02".
                If BAy.Text = "02" Or BAy.Text = "04" Or BAy.Text = "06" Or BAy.Text = "08" Or BAy.Text = "10" Then
                    MsgBox("Demoda 2. 4. 6. 8. ve 10. aylara Makbuz giremezsiniz.")
                    Me.Close()
                    SMakbuzListe.Close()
                    SMakbuzListe.Show()
                End If
            End If
        Else
            MsgBox("Lisans hatası : Lisans dosyası bulunamadı.")
            Me.Close()
        End If
    End Sub

    Private Sub BAy_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BAy.TextChanged
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub İPTALET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İPTALET.Click
        Dim i As MsgBoxResult
        ' Two confirmations; No on either exits before anything is deleted.
        i = MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        If i = MsgBoxResult.No Then Exit Sub
        Dim ii As MsgBoxResult
        ii = MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        If ii = MsgBoxResult.No Then Exit Sub
        ' The data source is a relative path, so DATA.mdb is looked up from the process's current
        ' working directory.
        Dim baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=DATA.mdb")

        Dim ekle As New OleDbCommand
        baglan.Open()
        ekle.Connection = baglan
        ' Jet takes the "delete *" form; the "?" placeholders are positional and bound in the
        ' order parameters are added.
        ekle.CommandText = "delete * from SMakbuzB where BBelgeNo=?"
        ekle.Parameters.AddWithValue("?", BBelgeNo.Text)
        ekle.ExecuteNonQuery()
        baglan.Close()

        Dim ekle2 As New OleDbCommand
        baglan.Open()
        ekle2.Connection = baglan
        ekle2.CommandText = "delete * from SMakbuzH where HBelgeNo=?"
        ekle2.Parameters.AddWithValue("?", BBelgeNo.Text)
        ekle2.ExecuteNonQuery()
        baglan.Close()
        baglan.Open()
        ekle2.Connection = baglan
        ' Unlike the save path, this removes FIS_CARI rows of any BelgeTürü that carry this
        ' number.
        ekle2.CommandText = "delete * from FIS_CARI where BelgeNo=?"
        ' The command already holds one value from the previous delete; without clearing, it would
        ' carry two values for one placeholder.
        ekle2.Parameters.Clear()
        ekle2.Parameters.AddWithValue("?", BBelgeNo.Text)
        ekle2.ExecuteNonQuery()
        baglan.Close()
        ' Closing the default instance disposes it, so the following Show gets a new SMakbuzListe
        ' instance rather than the old window.
        SMakbuzListe.Close()
        SMakbuzListe.Show()
        Me.Close()
    End Sub

    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click
        ' A False result means a check refused the receipt, and the form stays open for
        ' correction.
        If Not MakbuzuKaydet() Then Exit Sub
        SMakbuzListe.Close()
        SMakbuzListe.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the receipt and its ledger row for KAYDET and ÖNİZLEME, in place of a saved one with
    ''' the same number. False when a check refuses it.
    ''' </summary>
    Private Function MakbuzuKaydet() As Boolean
        ' Each refused check leaves through Exit Function, which returns the Boolean default
        ' False.
        If BBelgeNo.Text = "" Then
            MsgBox("Dikkat.BelgeNo boş olamaz.")
            BBelgeNo.Select()
            Exit Function
        End If
        If BCariKodu.Text = "" Then
            MsgBox("Dikkat.CariKodu boş olamaz.")
            BCariKodu.Select()
            Exit Function
        End If
        If BYekün.Text = "" Then
            MsgBox("Dikkat.Yekün sıfır boş olamaz.")
            BCariKodu.Select()
            Exit Function
        End If
        ' The date is stored as text made from the day, month and year boxes joined by dots, e.g.
        ' "07.03." followed by the year text.
        Dim Tarih As String = BGün.Text & "." & BAy.Text & "." & BYıl.Text
        Dim baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=DATA.mdb")
        Dim ekle As New OleDbCommand


        baglan.Open()
        ekle.Connection = baglan
        ' A saved receipt opened from the list is replaced: its header and its ledger row go first,
        ' as İPTAL ET removes them.
        ekle.CommandText = "delete * from SMakbuzB where BBelgeNo=?"
        ekle.Parameters.AddWithValue("?", BBelgeNo.Text)
        ekle.ExecuteNonQuery()
        ekle.Parameters.Clear()
        ' Only SMakbuz ledger rows for this number are removed, so other document types sharing
        ' the number keep theirs.
        ekle.CommandText = "delete * from FIS_CARI where BelgeNo=? and BelgeTürü='SMakbuz'"
        ekle.Parameters.AddWithValue("?", BBelgeNo.Text)
        ekle.ExecuteNonQuery()
        ekle.Parameters.Clear()

        ' Seventeen columns take the seventeen parameters below in order; BTipi receives the
        ' HStokAdı text.
        ekle.CommandText = "insert into SMakbuzB ( [BBelgeNo], [BTipi], [BAçıklama], [BCariKodu], [BÜnvan], [BAy], [BGün], [BToplam], [BKDV], [BYekün], [BAçıklama1], [BAçıklama2], [BTarih], [BStopaj], [BNet], [BYYekün], [BTevkifat]) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
        ekle.Parameters.AddWithValue("?", BBelgeNo.Text)
        ekle.Parameters.AddWithValue("?", HStokAdı.Text)
        ekle.Parameters.AddWithValue("?", BAçıklama.Text)
        ekle.Parameters.AddWithValue("?", BCariKodu.Text)
        ekle.Parameters.AddWithValue("?", BÜnvan1.Text)
        ekle.Parameters.AddWithValue("?", BAy.Text)
        ekle.Parameters.AddWithValue("?", BGün.Text)
        ekle.Parameters.AddWithValue("?", BToplam.Text)
        ekle.Parameters.AddWithValue("?", BKDV.Text)
        ekle.Parameters.AddWithValue("?", BYekün.Text)
        ekle.Parameters.AddWithValue("?", BAçıklama1.Text)
        ekle.Parameters.AddWithValue("?", BAçıklama2.Text)
        ekle.Parameters.AddWithValue("?", Tarih)
        ekle.Parameters.AddWithValue("?", BStopaj.Text)
        ekle.Parameters.AddWithValue("?", BNetToplam.Text)
        ekle.Parameters.AddWithValue("?", yyekün.Text)
        ekle.Parameters.AddWithValue("?", BTevkifat.Text)
        ekle.ExecuteNonQuery()
        ' The message appears once the header is written, before the ledger row is inserted.
        MsgBox("Makbuz kaydedildi.")
        baglan.Close()

        Dim baglan2 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=DATA.mdb")
        ' Ds3 gets the largest FişNo, and Ds4 loads every FIS_CARI row only so its count can pick
        ' the first number.
        Dim AddAdaptor As New OleDb.OleDbDataAdapter("select max (FişNo) from FIS_CARI ", baglan2)
        Dim AddAdaptor2 As New OleDb.OleDbDataAdapter("select * from FIS_CARI ", baglan2)
        baglan2.Open()
        Dim Ds3 As DataTable
        Dim Ds4 As DataTable
        Ds3 = New DataTable
        Ds4 = New DataTable
        AddAdaptor.Fill(Ds3)
        AddAdaptor2.Fill(Ds4)
        baglan2.Close()
        Dim gel As Double
        gel = Ds4.Rows.Count
        Dim say As String
        ' An empty ledger starts at "00001". Otherwise the maximum plus one is used: a maximum of
        ' "00041" gives 42, and the Format below turns that into "00042".
        If gel = 0 Then
            say = "00001"
        Else
            say = Ds3.Rows(0).ItemArray(0) + 1
        End If


        Dim ekle2 As New OleDbCommand
        ' The header connection, closed above, is reopened for the ledger insert.
        baglan.Open()
        ekle2.Connection = baglan
        Dim sayi As Integer
        sayi = say
        ' Five-digit zero padding; a number above 99999 keeps all its digits.
        Dim Fno As String = Format(sayi, "00000")

        ' BelgeTürü, İşlemTipi and Alacak are fixed in the SQL, and the receipt total goes to
        ' Borç. Seven placeholders match the seven parameters below.
        ekle2.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak]) VALUES (?,?,?,?,'SMakbuz',?,'nakit',?,?,'0' )"
        ekle2.Parameters.AddWithValue("?", Fno)
        ekle2.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
        ekle2.Parameters.AddWithValue("?", BCariKodu.Text)
        ekle2.Parameters.AddWithValue("?", BÜnvan1.Text)
        ekle2.Parameters.AddWithValue("?", BBelgeNo.Text)
        ekle2.Parameters.AddWithValue("?", BAçıklama.Text)
        ekle2.Parameters.AddWithValue("?", BYekün.Text)

        ekle2.ExecuteNonQuery()
        baglan.Close()
        Return True
    End Function

    Private Sub BCariKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BCariKodu.KeyDown
        ' F3 opens FStokFisWin without blocking, F1 opens FCariWin as a modal dialog, and Enter
        ' looks up the typed customer code.
        If e.KeyValue = Keys.F3 Then
            FStokFisWin.Show()
        End If
        If e.KeyValue = Keys.F1 Then
            FCariWin.ShowDialog()
        End If
        If e.KeyValue = Keys.Enter Then
            Dim baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=DATA.mdb")
            Dim AddAdaptor As New OleDb.OleDbDataAdapter("select * from CARI where CariKOdu=? ", baglan)
            AddAdaptor.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)
            baglan.Open()

            Dim Ds3 As DataTable
            Ds3 = New DataTable
            AddAdaptor.Fill(Ds3)
            baglan.Close()

            Dim gel As Double
            gel = Ds3.Rows.Count
            ' When no CARI row matches, every customer field is cleared and focus returns to the
            ' code box.
            If gel = 0 Or gel = -1 Then
                MsgBox(BCariKodu.Text & " Kodlu cari kart bulunamadı.")
                BCariKodu.Text = ""
                BÜnvan1.Text = ""
                BÜnvan2.Text = ""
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
            ' Values are read by column position from "select *", so this depends on the CARI
            ' column order; positions 5, 8 and 9 are skipped.
            BCariKodu.Text = Ds3.Rows(0).ItemArray(0).ToString

            BÜnvan1.Text = Ds3.Rows(0).ItemArray(1).ToString

            BÜnvan2.Text = Ds3.Rows(0).ItemArray(2).ToString

            BAdres1.Text = Ds3.Rows(0).ItemArray(3).ToString

            BAdres2.Text = Ds3.Rows(0).ItemArray(4).ToString

            Bİlçe.Text = Ds3.Rows(0).ItemArray(6).ToString

            Bİl.Text = Ds3.Rows(0).ItemArray(7).ToString

            BVergiDairesi.Text = Ds3.Rows(0).ItemArray(10).ToString

            BVergiNumarası.Text = Ds3.Rows(0).ItemArray(11).ToString

            BUygulanacakFiyat.Text = Ds3.Rows(0).ItemArray(12).ToString

            ' Focus moves to HStokAdı, whose text MakbuzuKaydet saves as BTipi.
            HStokAdı.Select()
        End If
    End Sub

    Private Sub Anamenü_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As MsgBoxResult
        i = MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        Dim ii As MsgBoxResult
        ii = MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        ' Deletes the header and line rows for the number, leaving FIS_CARI rows, then shows
        ' SSiparisListe instead of the receipt list.
        Dim baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=DATA.mdb")
        Dim ekle As New OleDbCommand
        baglan.Open()
        ekle.Connection = baglan
        ekle.CommandText = "delete * from SMakbuzB where BBelgeNo=?"
        ekle.Parameters.AddWithValue("?", BBelgeNo.Text)
        ekle.ExecuteNonQuery()
        baglan.Close()
        Dim ekle2 As New OleDbCommand
        baglan.Open()
        ekle2.Connection = baglan
        ekle2.CommandText = "delete * from SMakbuzH where HBelgeNo=?"
        ekle2.Parameters.AddWithValue("?", BBelgeNo.Text)
        ekle2.ExecuteNonQuery()
        baglan.Close()
        SSiparisListe.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing deletes the SMakbuzH line rows of an unsaved receipt (no SMakbuzB header for its
    ''' number); a saved one keeps them. Header and ledger rows stay.
    ''' </summary>
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Dim B As MsgBoxResult
        B = MsgBox("Kapatmak istiyormusunuz.", MsgBoxStyle.YesNo)
        If B = MsgBoxResult.No Then Exit Sub
        Dim baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=DATA.mdb")
        Dim ekle As New OleDbCommand
        Dim ekle2 As New OleDbCommand
        Dim kayitli As New OleDbDataAdapter("select * from SMakbuzB where BBelgeNo=?", baglan)
        kayitli.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        Dim Tablo As New DataTable
        baglan.Open()
        kayitli.Fill(Tablo)
        ekle2.Connection = baglan
        ekle2.CommandText = "delete * from SMakbuzH where HBelgeNo=?"
        ekle2.Parameters.AddWithValue("?", BBelgeNo.Text)
        ' The line rows are deleted only when the lookup found no saved header for this number.
        If Tablo.Rows.Count = 0 Then ekle2.ExecuteNonQuery()
        baglan.Close()
        Me.Close()
        SMakbuzListe.Close()
        SMakbuzListe.Show()
    End Sub

    ''' <summary>
    ''' Preview first saves the receipt and its ledger row through MakbuzuKaydet, as KAYDET does,
    ''' then offers printing.
    ''' </summary>
    Private Sub ÖNİZLEME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖNİZLEME.Click
        If Not MakbuzuKaydet() Then Exit Sub

        PrintPreviewDialog1.Document = PrintDocument1
        ' The dialog is given the document's own PrinterSettings object, so printer choices made
        ' there apply to PrintDocument1.
        PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings

        ' A zoom of 1 shows the page at full size.
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
        ' The preview opens only when the print dialog is confirmed; either way the receipt is
        ' already saved and the list is reopened.
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.PrintPreviewDialog1.WindowState = FormWindowState.Maximized
            PrintPreviewDialog1.ShowDialog()
        End If

        SMakbuzListe.Close()
        SMakbuzListe.Show()
        Me.Close()
    End Sub


End Class
