' Edits a stored sales receipt: cancelling deletes it, saving updates its header and rewrites its
' ledger rows, and other handlers format totals, spell numbers out in Turkish words, export a
' fixed-width text record and preview printing. Each database handler opens its own Jet connection
' to DATA.mdb in the working folder and closes it in a Finally block. Every query finds the
' receipt by BBelgeNo.Text. The save and cancel paths end by closing this form and showing
' SFisListe.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO
Partial Public Class SFisDegistir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks twice, then deletes the SFISB header and the SFISH lines of this receipt. Unlike
    ''' İPTALET_Click, it leaves the FIS_CARI and FIS_STOK rows in place.
    ''' </summary>
    Private Sub Anamenü_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        If MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        ' The connection is closed after each delete and opened again. The Close in Finally has no
        ' effect on a connection that is already closed.
        Dim bgl As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        Dim k As New OleDbCommand

        ' OleDb parameters are bound by position, so the "?" name passed to AddWithValue is only a
        ' placeholder.
        Dim s7 As String = "delete * from SFISB where BBelgeNo=?"

        Try
        bgl.Open()
        k.Connection = bgl
        k.CommandText = s7
        k.Parameters.AddWithValue("?", BBelgeNo.Text)

        k.ExecuteNonQuery()
        bgl.Close()

        Dim f As New OleDbCommand

        Dim s8 As String = "delete * from SFISH where HBelgeNo=?"

        bgl.Open()
        f.Connection = bgl
        f.CommandText = s8
        f.Parameters.AddWithValue("?", BBelgeNo.Text)

        f.ExecuteNonQuery()
        bgl.Close()
        Finally
            bgl.Close()
        End Try

        SFisListe.Show()
        Me.Close()

    End Sub
    ''' <summary>
    ''' Pressing Enter moves focus to the document number box.
    ''' </summary>
    Private Sub BTipi_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyValue = Keys.Enter Then BBelgeNo.Select()
    End Sub
    Private Sub BToplam_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Assigning Text raises TextChanged again. The already formatted value parses back to the
        ' same string, so that second call does not change Text again. Empty or non-numeric text
        ' makes CDec throw.
        BToplam.Text = CDec(BToplam.Text).ToString("N2")
    End Sub
    ''' <summary>
    ''' Pads the digit string to 18 characters and reads it as six groups of three digits, from
    ''' Katrilyon down to units. For example, "1250" yields empty groups until the thousands group
    ''' "001" gives "BirBin", which becomes "Bin", and the last group "250" gives "İkiYüzElli", so
    ''' the result is "BinİkiYüzElli". A non-digit makes CInt throw.
    ''' </summary>
    Function çevir(ByVal sayi As String) As String
        Dim say As String, sayi0() As Integer, srs As Object(), srs0 As Object(), br As Integer, i As Integer, gs As Object()
        ' The width of 18 gives 18 / 3 = 6 groups, one for each entry of srs0.
        Dim sayi2 As Object = 18
        gs = New Object() {"", "Bir", "İki", "Üç", "Dört", "Beş", "Altı", "Yedi", "Sekiz", "Dokuz"}
        srs = New Object() {"", "On", "Yirmi", "Otuz", "Kırk", "Elli", "Altmış", "Yetmiş", "Seksen", "Doksan"}
        srs0 = New Object() {"Katrilyon", "Trilyon", "Milyar", "Milyon", "Bin", ""}

        ' Only indexes 1 to 3 are used, for the hundreds, tens and units digits.
        ReDim sayi0(3)
        çevir = ""
        br = Len(sayi)
        sayi = sayi.PadLeft(sayi2, "0"c)
        For i = 0 To sayi2 / 3 - 1
            sayi0(1) = CInt(Mid(sayi, i * 3 + 1, 1))
            sayi0(2) = CInt(Mid(sayi, i * 3 + 2, 1))
            sayi0(3) = CInt(Mid(sayi, i * 3 + 3, 1))
            If sayi0(1) = 0 Then
                say = ""
            ElseIf sayi0(1) = 1 Then
                say = "Yüz"
            Else
                say = gs(sayi0(1)) + "Yüz"
            End If
            say = say + srs(sayi0(2)) + gs(sayi0(3))
            If say <> "" Then say = say + srs0(i)
            ' A thousands group of exactly one is said as "Bin" alone, not "BirBin".
            If i > 1 And say = "BirBin" Then say = "Bin"
            If say <> "" Then çevir = çevir + say + ""
        Next
        ' An all-zero input builds no words, so "Sıfır" is returned.
        If Trim(çevir) = "" Then çevir = "Sıfır"
        çevir = Trim(çevir)
    End Function
    ''' <summary>
    ''' Uses the same self-reformatting pattern as BToplam. Both CDec and "N2" follow the current
    ''' culture, so under Turkish settings 1234,5 becomes 1.234,50.
    ''' </summary>
    Private Sub BKDV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BKDV.Text = CDec(BKDV.Text).ToString("N2")
    End Sub
    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub
    ''' <summary>
    ''' Writes one fixed-width record, then starts an external program without waiting for it to
    ''' finish. Each field is padded with spaces to its width; text longer than the width gives
    ''' Space a negative count, which throws.
    ''' </summary>
    Private Sub TXTVER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim filenum As Short = FreeFile()
        Dim dim1 As String = "D:\nortenix60\DATATS10\A1234567.TXT"
        ' OpenMode.Output replaces any existing file content.
        FileOpen(filenum, dim1, OpenMode.Output)
        Try

        Dim BBelgeNoHS As String

        Dim BGünHS As String
        Dim BAyHS As String

        Dim BAçıklamaHS As String
        Dim BCariKoduHS As String
        Dim BÜnvan1HS As String
        Dim TLBToplamHS As String


        ' The string briefly holds the width, which converts back to a number in the subtraction.
        ' A BBelgeNo of "123" becomes "123" followed by five spaces.
        BBelgeNoHS = 8
        BBelgeNoHS = BBelgeNo.Text & Space(BBelgeNoHS - Len(BBelgeNo.Text))

        TLBToplamHS = "A"

        BAçıklamaHS = 50
        BAçıklamaHS = BAçıklama.Text & Space(BAçıklamaHS - Len(BAçıklama.Text))

        BCariKoduHS = 15
        BCariKoduHS = BCariKodu.Text & Space(BCariKoduHS - Len(BCariKodu.Text))
        BÜnvan1HS = 25
        BÜnvan1HS = BÜnvan1.Text & Space(BÜnvan1HS - Len(BÜnvan1.Text))
        BAyHS = 2
        BAyHS = BAy.Text & Space(BAyHS - Len(BAy.Text))

        BGünHS = 2
        BGünHS = BGün.Text & Space(BGünHS - Len(BGün.Text))


        ' The line length is 2+8+1+50+15+25+1+2+2+8 = 114 characters.
        PrintLine(filenum, "BS" & BBelgeNoHS & TLBToplamHS & BAçıklamaHS & BCariKoduHS & BÜnvan1HS & "A" & BAyHS & BGünHS & "99999999")
        Finally
        ' The file is closed before the program is launched, so the record is fully written when
        ' that program starts.
        FileClose(filenum)
        End Try
        Dim prc As String
        MsgBox("txt hazır")
        prc = "D:\NORTENIX60\dsoftw D:\NORTENIX60\onln05ft 0510111FE000099990000000099999999SA1234567 00000000 ZZZZZZZZ d:\NORTENIX60\DATATS10"
        Shell(prc, AppWinStyle.NormalFocus, False)
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
        SFisListe.Show()

    End Sub

    ''' <summary>
    ''' Saves the payment type and the description lines in SFISB and writes this receipt's SFiS
    ''' ledger rows again for that payment, as SfaturaDegistir's payment KAYDET does: the account's
    ''' debit for the total and, for cash or card, its credit and the KASA (00000) or KREDİ KARTI
    ''' (00001) debit, under one new FişNo (the rows SFisEkle writes); then back to the list.
    ''' </summary>
    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click
        If MsgBox("Belge KAYIT edilsin mi?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Dim bgl As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Open sits outside Try, so if it fails there is nothing to close.
        bgl.Open()
        Try
        Dim k As New OleDbCommand("UPDATE SFISB SET [BTipi]=?, [BAçıklama1]=?, [BAçıklama2]=? where BBelgeNo= ?", bgl)
        k.Parameters.AddWithValue("?", BÖdeme.Text)
        k.Parameters.AddWithValue("?", BAçıklama1.Text)
        k.Parameters.AddWithValue("?", BAçıklama2.Text)
        k.Parameters.AddWithValue("?", BBelgeNo.Text)
        k.ExecuteNonQuery()
        ' Removes the earlier 'SFiS' ledger rows of this receipt so that saving again does not
        ' duplicate them.
        Dim sil As New OleDbCommand("delete * from FIS_CARI where BelgeNo=? and BelgeTürü='SFiS'", bgl)
        sil.Parameters.AddWithValue("?", BBelgeNo.Text)
        sil.ExecuteNonQuery()

        ' The next FişNo is the highest plus one, "00001" for an empty FIS_CARI.
        Dim enbuyuk As New OleDbDataAdapter("select max (FişNo) from FIS_CARI ", bgl)
        Dim tablo As New DataTable
        enbuyuk.Fill(tablo)
        Dim fisno As Integer = 1
        ' The MAX value is late-bound, and adding 1 converts it to a number.
        If Not IsDBNull(tablo.Rows(0).ItemArray(0)) Then fisno = tablo.Rows(0).ItemArray(0) + 1

        Dim fno As String = Format(fisno, "00000")
        ' Every save writes this debit row for the total. For a NAKİT total of 100, three rows
        ' share one FişNo: account debit 100, account credit 100 and KASA debit 100. Any other
        ' payment text adds nothing further.
        Cari(bgl, fno, BCariKodu.Text, BÜnvan1.Text, "nakit", BAçıklama.Text, BYekün.Text, "0")
        ' The comparison is exact, so only these literal payment texts add the settlement rows.
        If BÖdeme.Text = "NAKİT" Then
            Cari(bgl, fno, BCariKodu.Text, BÜnvan1.Text, "nakit", BAçıklama.Text & "-Nakit Tahsilat", "0", BYekün.Text)
            Cari(bgl, fno, "00000", "KASA", "nakit", BAçıklama.Text & "-Nakit Tahsilat", BYekün.Text, "0")
        End If
        If BÖdeme.Text = "KREDİ KARTI" Then
            Cari(bgl, fno, BCariKodu.Text, BÜnvan1.Text, "Kredi Kartı", BAçıklama.Text & "-Kredi Kartı Tahsilat", "0", BYekün.Text)
            Cari(bgl, fno, "00001", "KREDİ KARTI", "Kredi Kartı", BAçıklama.Text & "-Kredi Kartı Tahsilat", BYekün.Text, "0")
        End If
        Finally
            bgl.Close()
        End Try
        MsgBox("Kayıt Edildi.")

        Me.Close()
        SFisListe.Show()
    End Sub

    ''' <summary>
    ''' One FIS_CARI row of this receipt (BelgeTürü 'SFiS') on the open connection.
    ''' </summary>
    Private Sub Cari(ByVal bgl As OleDbConnection, ByVal fisno As String, ByVal kod As String, ByVal isim As String, ByVal tip As String, ByVal aciklama As String, ByVal borc As String, ByVal alacak As String)
        Dim c As New OleDbCommand("insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak]) VALUES (?,?,?,?,'SFiS',?,?,?,?,? )", bgl)
        c.Parameters.AddWithValue("?", fisno)
        ' Tarih is stored as the text "day.month.year" built from the three date boxes.
        c.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
        c.Parameters.AddWithValue("?", kod)
        c.Parameters.AddWithValue("?", isim)
        c.Parameters.AddWithValue("?", BBelgeNo.Text)
        c.Parameters.AddWithValue("?", tip)
        c.Parameters.AddWithValue("?", aciklama)
        ' Borç and Alacak are passed as the box text, and the provider converts them to the column
        ' types.
        c.Parameters.AddWithValue("?", borc)
        c.Parameters.AddWithValue("?", alacak)
        c.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Prints PrintDocument1 unless OzelTasarım is checked. A settings file can give PrintDocument1
    ''' a custom paper size.
    ''' </summary>
    Private Sub ÖNİZLEME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖNİZLEME.Click
        PrintPreviewDialog1.Document = PrintDocument1
        PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings


        Dim dosyayolu As String
        dosyayolu = "c:\MIBELIO\skagitboyutu.txt"
        If File.Exists(dosyayolu) = True Then
            Dim strdosya As String = IO.File.ReadAllText("C:\MIBELIO\skagitboyutu.txt")
            ' Characters 1–3 hold the width and 5–7 the height, in hundredths of an inch. For
            ' example, "827 583" gives 827 by 583, converted implicitly to Integer.
            Dim Width As String = Mid(strdosya, 1, 3)
            Dim Height As String = Mid(strdosya, 5, 3)

            PrintDocument1.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize("Custom", Width, Height)
        End If


        If OzelTasarım.Checked = True Then

            ' The custom design uses its own fixed size, so the file's size does not apply here.
            PrintPreviewDialog1.Document = PrintDocument3
            PrintDialog1.PrinterSettings = PrintDocument3.PrinterSettings
            PrintDocument3.DefaultPageSettings.PaperSize = New PaperSize("A5 (210 x 148 mm)", 842, 642)
        Else
            PrintPreviewDialog1.Document = PrintDocument1
            PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings

        End If

        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
        ' The preview opens only after the printer dialog returns OK. The dialog edits the chosen
        ' document's PrinterSettings, so those choices carry into the preview.
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            PrintPreviewDialog1.WindowState = FormWindowState.Maximized
            PrintPreviewDialog1.ShowDialog()

        End If


    End Sub

    ''' <summary>
    ''' Asks twice, then deletes the header, lines, ledger rows and stock rows of this receipt in
    ''' that order. No transaction is used, so if a later delete fails the earlier ones stay done.
    ''' </summary>
    Private Sub İPTALET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İPTALET.Click
        Dim sec As MsgBoxResult
        sec = MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        If sec = MsgBoxResult.No Then Exit Sub

        Dim osec As MsgBoxResult
        osec = MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        If osec = MsgBoxResult.No Then Exit Sub

        Dim bgl As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        Dim k As New OleDbCommand

        Dim s7 As String = "delete * from SFISB where BBelgeNo=?"

        Try
        bgl.Open()
        k.Connection = bgl
        k.CommandText = s7
        k.Parameters.AddWithValue("?", BBelgeNo.Text)

        k.ExecuteNonQuery()
        bgl.Close()

        Dim f As New OleDbCommand

        Dim s8 As String = "delete * from SFISH where HBelgeNo=?"

        bgl.Open()
        f.Connection = bgl
        f.CommandText = s8
        ' Clear keeps exactly one value for the single placeholder when the command is reused.
        f.Parameters.Clear()
        f.Parameters.AddWithValue("?", BBelgeNo.Text)

        f.ExecuteNonQuery()
        bgl.Close()

        bgl.Open()
        Dim s9 As String = "delete * from FIS_CARI where BelgeNo=? and BelgeTürü='SFis'"

        f.Connection = bgl
        f.CommandText = s9
        f.Parameters.Clear()
        f.Parameters.AddWithValue("?", BBelgeNo.Text)

        f.ExecuteNonQuery()
        bgl.Close()

        bgl.Open()
        Dim s10 As String = "delete * from FIS_STOK where BelgeNo=? and BelgeTürü='SFis'"

        f.Connection = bgl
        f.CommandText = s10
        f.Parameters.Clear()
        f.Parameters.AddWithValue("?", BBelgeNo.Text)

        f.ExecuteNonQuery()
        bgl.Close()
        Finally
            bgl.Close()
        End Try

        ' Closing the default SFisListe instance and then calling Show creates a fresh instance in
        ' its place.
        SFisListe.Close()
        SFisListe.Show()
        Me.Close()

    End Sub

End Class
