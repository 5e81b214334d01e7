' Edits one saved receipt, chosen by the number BBelgeNo holds when the form loads: Load reads its
' header from AFISB and its lines from AFISH into the boxes and dg1, and works out VAT per rate
' code. Each handler opens Jet OLE DB connections to DATA.mdb and binds every value by position to
' the ? markers, so the order of AddWithValue calls must follow the order of ? in the SQL. Line
' edits go from a dg1 click to EKLE, which rewrites AFISH, FIS_STOK, the AFISB totals and the
' FIS_CARI amounts. ODEME_KAYDET rebuilds the receipt's FIS_CARI rows for the chosen payment, and
' İPTALET deletes the receipt from all four tables. Some boxes react to assignments made in code:
' setting BCariKodu runs a CARI lookup, and setting BYekün reformats the total and writes it in
' words to yyekün through çevir.
Imports System.Data.DataTable
Imports System.Data.OleDb
Imports System.Math
Imports System.Drawing.Printing
Imports System
Imports System.Data
Imports System.String
Imports System.Object


Public Class AFisDegistir

    ''' <summary>
    ''' Rebuilds BAçıklama from the receipt number and the first title box; for example, number 15
    ''' and title ABC give "S.Ft. 15 - ABC".
    ''' </summary>
    Private Sub BBelgeNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    ''' <summary>
    ''' The receipt is looked up by whatever BBelgeNo holds at load time, so the form that opens
    ''' this one must fill that box before showing it. If no header row matches, only the message is
    ''' shown, and the lines, VAT boxes, year and time keep their designed contents.
    ''' </summary>
    Private Sub AFis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim adaptor As New OleDb.OleDbDataAdapter("select * from AFISB where BBelgeNo=? ", baglanti)
        adaptor.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        Dim table As New DataTable
        adaptor.Fill(table)
        baglanti.Close()
        Dim sayı As Double
        sayı = table.Rows.Count
        If sayı = 0 Or sayı = -1 Then
            MsgBox(BBelgeNo.Text & " Kodlu cari kart bulunamadı.")
        Else

            ' Header fields are copied by column position in AFISB, not by name, so a change in
            ' the table's column order shifts every box; position 12 is skipped here and read
            ' further down as the year.
            BÖdeme.Text = (table.Rows(0).ItemArray(1).ToString)
            BAçıklama.Text = (table.Rows(0).ItemArray(2).ToString)
            ' Setting BCariKodu raises BCariKodu_TextChanged, which loads the card fields from
            ' CARI, or shows its not-found message and clears them when the box has no focus. The
            ' next line then overwrites BÜnvan1 with the title stored on the receipt, so the
            ' stored title wins over the card's.
            BCariKodu.Text = (table.Rows(0).ItemArray(3).ToString)
            BÜnvan1.Text = (table.Rows(0).ItemArray(4).ToString)
            BAy.Text = (table.Rows(0).ItemArray(5).ToString)
            BGün.Text = (table.Rows(0).ItemArray(6).ToString)
            BToplam.Text = (table.Rows(0).ItemArray(7).ToString)
            BKDV.Text = (table.Rows(0).ItemArray(8).ToString)
            BYekün.Text = (table.Rows(0).ItemArray(9).ToString)
            BAçıklama1.Text = (table.Rows(0).ItemArray(10).ToString)
            BAçıklama2.Text = (table.Rows(0).ItemArray(11).ToString)
            Bİskonto.Text = (table.Rows(0).ItemArray(13).ToString)
            BNetToplam.Text = (table.Rows(0).ItemArray(14).ToString)
            TVar.Text = (table.Rows(0).ItemArray(15).ToString) ' TVar
            BTevkifat.Text = (table.Rows(0).ItemArray(16).ToString)
            P.Text = (table.Rows(0).ItemArray(17).ToString) ' P
            PT.Text = (table.Rows(0).ItemArray(18).ToString) ' PT
            S.Text = (table.Rows(0).ItemArray(19).ToString) ' S
            ST.Text = (table.Rows(0).ItemArray(20).ToString) ' ST


            ' The grid is bound to a new DataTable holding every AFISH line with this receipt
            ' number; dg1_CellContentClick later reads its cells by column index.
            Dim adaptordg1 As New OleDb.OleDbDataAdapter("select * from AFISH where HBelgeNo=?", baglanti)
            adaptordg1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti.Open()
            Dim tabledg1 As New DataTable
            adaptordg1.Fill(tabledg1)
            dg1.DataSource = tabledg1
            baglanti.Close()
            ' The year is the stored receipt's (BTarih, position 12); the time reflects when the
            ' form was opened. For example, 9:05 is shown as "09:05".
            BYıl.Text = CDate(table.Rows(0).ItemArray(12)).Year
            Dim ssaati, ssaat, sdakika, ssdakika, anow As String
            Dim saat, dakika As Integer
            saat = Now.Hour
            ssaati = saat.ToString
            dakika = Now.Minute
            sdakika = dakika.ToString
            ssaat = Format(CInt(ssaati), "00")
            ssdakika = Format(CInt(sdakika), "00")
            anow = ssaat & ":" & ssdakika
            BSaat.Text = anow

            ' VAT for rate code '01' is the sum of the line amounts before VAT times 0.01, and the
            ' blocks for '08' and '18' repeat the same steps. When no line has that code, SUM
            ' gives NULL, its ToString is empty, and the VAT stays 0.
            Dim adaptor1 As New OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM AFISH where HBelgeNo=? and HKDVOranı='01' ", baglanti)
            adaptor1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti.Open()
            Dim table1 As New DataTable
            adaptor1.Fill(table1)
            baglanti.Close()
            Dim stopxp1 As Double
            stopxp1 = 0
            If table1.Rows(0).ItemArray(0).ToString = "" Then
            Else
                stopxp1 = CDbl(table1.Rows(0).ItemArray(0).ToString) * 0.01
            End If
            BKdv1.Text = stopxp1
            ' The value goes through Double before N2 formatting.
            BKdv1.Text = CDbl(BKdv1.Text).ToString("N2")



            Dim adaptor8 As New OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM AFISH where HBelgeNo=? and HKDVOranı='08' ", baglanti)
            adaptor8.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti.Open()
            Dim table8 As New DataTable
            adaptor8.Fill(table8)
            baglanti.Close()
            ' stopxp8 is a String, so the product is turned into text in the current culture and
            ' then parsed back by CDbl before N2 formatting. Both conversions use the same
            ' culture, so the value comes through unchanged.
            Dim stopxp8 As String
            stopxp8 = 0
            If table8.Rows(0).ItemArray(0).ToString = "" Then
            Else
                stopxp8 = CDbl(table8.Rows(0).ItemArray(0).ToString) * 0.08
            End If
            BKdv8.Text = stopxp8
            BKdv8.Text = CDbl(BKdv8.Text).ToString("N2")

            Dim adaptor18 As New OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM AFISH where HBelgeNo=? and HKDVOranı='18' ", baglanti)
            adaptor18.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti.Open()
            Dim table18 As New DataTable
            adaptor18.Fill(table18)
            baglanti.Close()
            Dim stopxp18 As String
            stopxp18 = 0
            If table18.Rows(0).ItemArray(0).ToString = "" Then
            Else
                ' For example, lines of 100 and 150 at code '18' give 250 × 0.18 = 45, which is
                ' shown as 45,00 or 45.00 depending on the culture.
                stopxp18 = CDbl(table18.Rows(0).ItemArray(0).ToString) * 0.18
            End If
            BKdv18.Text = stopxp18
            BKdv18.Text = CDbl(BKdv18.Text).ToString("N2")
        End If
    End Sub
    Private Sub BÜnvan_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub
    Private Sub BGün_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text

    End Sub
    ''' <summary>
    ''' Enter in BAy moves focus on to BCariKodu.
    ''' </summary>
    Private Sub BAy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyValue = Keys.Enter Then BCariKodu.Select()
    End Sub
    Private Sub BAy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub
    ''' <summary>
    ''' F1 shows FCariWin, and Enter looks the typed code up in CARI. Unlike BCariKodu_TextChanged,
    ''' a miss here always shows the message, clears the card boxes and returns focus to the code
    ''' box, whatever has focus.
    ''' </summary>
    Private Sub BCariKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyValue = Keys.F1 Then FCariWin.Show()
        If e.KeyValue = Keys.Enter Then
            Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim adaptor As New OleDb.OleDbDataAdapter("select * from CARI where CariKOdu=? ", baglanti)
            adaptor.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)
            baglanti.Open()
            Dim table As New DataTable
            adaptor.Fill(table)
            baglanti.Close()
            Dim sayı As Double
            sayı = table.Rows.Count
            If sayı = 0 Or sayı = -1 Then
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
            Else

                ' Card fields come from CARI by column position, and positions 5, 8, 9, 13, 14 and
                ' 15 are not read. BVadeGün is filled only on a match; the miss branch above does
                ' not clear it.
                BCariKodu.Text = (table.Rows(0).ItemArray(0).ToString) ' BcariKOdu
                BÜnvan1.Text = (table.Rows(0).ItemArray(1).ToString)   ' Bünvan
                Bünvan2.Text = (table.Rows(0).ItemArray(2).ToString)
                BAdres1.Text = (table.Rows(0).ItemArray(3).ToString)
                BAdres2.Text = (table.Rows(0).ItemArray(4).ToString)
                Bİlçe.Text = (table.Rows(0).ItemArray(6).ToString)
                Bİl.Text = (table.Rows(0).ItemArray(7).ToString)
                BVergiDairesi.Text = (table.Rows(0).ItemArray(10).ToString)
                BVergiNumarası.Text = (table.Rows(0).ItemArray(11).ToString)
                BUygulanacakFiyat.Text = (table.Rows(0).ItemArray(12).ToString)
                BVadeGün.Text = (table.Rows(0).ItemArray(16).ToString)
                HStokKodu.Select()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletes the header from AFISB and then its lines from AFISH, opening the same connection
    ''' again for each command. It then shows AFisListe and closes this form. Unlike İPTALET_Click,
    ''' it leaves this receipt's FIS_CARI and FIS_STOK rows in place.
    ''' </summary>
    Private Sub Anamenü_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim sorgu As New OleDb.OleDbCommand
        baglanti.Open()
        sorgu.Connection = baglanti
        sorgu.CommandText = ("delete * from AFISB where BBelgeNo=?")
        sorgu.Parameters.AddWithValue("?", BBelgeNo.Text)
        sorgu.ExecuteNonQuery()
        baglanti.Close()
        Dim sorgu1 As New OleDb.OleDbCommand
        baglanti.Open()
        sorgu1.Connection = baglanti
        sorgu1.CommandText = ("delete * from AFISH where HBelgeNo=?")
        sorgu1.Parameters.AddWithValue("?", BBelgeNo.Text)
        sorgu1.ExecuteNonQuery()
        baglanti.Close()
        AFisListe.Show()
        Me.Close()
    End Sub
    Private Sub BTipi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Enter in BTipi moves focus to BBelgeNo.
        If e.KeyValue = Keys.Enter Then BBelgeNo.Select()
    End Sub
    Private Sub BToplam_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' CDbl throws when the box is empty or does not hold a number in the current culture, so
        ' the box must already contain a number when this runs.
        BToplam.Text = CDbl(BToplam.Text).ToString("N2")
    End Sub
    ''' <summary>
    ''' Spells a non-negative whole number, given as a string of digits, in Turkish words with no
    ''' spaces between them; BYekün_TextChanged uses it for the lira and kuruş parts. The string is
    ''' padded with zeros to 18 digits and read as six groups of three. Each group is spelled as
    ''' hundreds, tens and units, followed by the GrupSG word at the same index. Every character
    ''' must be a digit, or CInt throws on it.
    ''' </summary>
    Function çevir(ByVal sayi As String) As String
        Dim UntSG(9) As Object
        UntSG(0) = ""
        UntSG(1) = "Bir"
        UntSG(2) = "İki"
        UntSG(3) = "Üç"
        UntSG(4) = "Dört"
        UntSG(5) = "Beş"
        UntSG(6) = "Altı"
        UntSG(7) = "Yedi"
        UntSG(8) = "Sekiz"
        UntSG(9) = "Dokuz"
        Dim DestekSG(9) As Object
        DestekSG(0) = ""
        DestekSG(1) = "On"
        DestekSG(2) = "Yirmi"
        DestekSG(3) = "Otuz"
        DestekSG(4) = "Kırk"
        DestekSG(5) = "Elli"
        DestekSG(6) = "Altmış"
        DestekSG(7) = "Yetmiş"
        DestekSG(8) = "Seksen"
        DestekSG(9) = "Doksan"
        Dim GrupSG(5) As Object
        GrupSG(0) = "Katrilyon"
        GrupSG(1) = "Trilyon"
        GrupSG(2) = "Milyar"
        GrupSG(3) = "Milyon"
        GrupSG(4) = "Bin"
        GrupSG(5) = ""
        Dim Grup(3) As Integer
        Dim Deger As String = ""
        Dim HaneSayisi As Integer = Len(sayi)
        Dim Basamak As Object = 18
        ' For "1234" the padded text is fourteen zeros followed by 1234, so group 4 reads "001"
        ' and group 5 reads "234".
        sayi = sayi.PadLeft(Basamak, "0")
        Dim Sayac As Integer
        ' Basamak / 3 − 1 is 5, so Sayac runs through the six groups 0 to 5, from Katrilyon down
        ' to the unnamed last group.
        For Sayac = 0 To (Basamak / 3) - 1
            Grup(1) = CInt(Mid(sayi, Sayac * 3 + 1, 1))
            Grup(2) = CInt(Mid(sayi, Sayac * 3 + 2, 1))
            Grup(3) = CInt(Mid(sayi, Sayac * 3 + 3, 1))
            Dim Yuzler, Onlar As String
            ' A hundreds digit of 1 is spelled "Yüz" on its own. Any other digit puts its unit
            ' word in front, so 2 gives "İkiYüz".
            If Grup(1) = 0 Then
                Yuzler = ""
            ElseIf Grup(1) = 1 Then
                Yuzler = "Yüz"
            Else
                Yuzler = UntSG(Grup(1)) + "Yüz"
            End If
            Onlar = Yuzler + DestekSG(Grup(2)) + UntSG(Grup(3))
            ' The group word is added only when the group is not all zeros. For example, 1000000
            ' gives "BirMilyon", and the zero groups after it add nothing, not even "Bin".
            If Onlar <> "" Then Onlar = Onlar + GrupSG(Sayac)
            ' One thousand is "Bin", not "BirBin". For 1234 the thousands group first gives
            ' "BirBin", which becomes "Bin", and the last group gives "İkiYüzOtuzDört", so the
            ' result is "BinİkiYüzOtuzDört". Only the Bin group can produce "BirBin", so the Sayac
            ' test never blocks the change.
            If Sayac > 1 And Onlar = "BirBin" Then Onlar = "Bin"
            If Onlar <> "" Then Deger = Deger & Onlar & ""
        Next Sayac
        ' An all-zero input leaves Deger empty and returns "Sıfır", so a kuruş part of "00" reads
        ' as Sıfır.
        If Strings.Trim(Deger) = "" Then Deger = "Sıfır"
        Return (Strings.Trim(Deger))
    End Function
    Private Sub BKDV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' As with BToplam, the box must hold a number in the current culture, or CDbl throws.
        BKDV.Text = CDbl(BKDV.Text).ToString("N2")

    End Sub
    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub


    ''' <summary>
    ''' Writes one fixed-width line for this receipt to a text file and then starts an external
    ''' command with Shell, without waiting for it to end. Each field is padded with spaces to its
    ''' width: number 8, description 50, card code 15, title 25, month 2 and day 2, so with the
    ''' fixed parts the line is 114 characters long. A field longer than its width gives Space a
    ''' negative count, and that throws.
    ''' </summary>
    Private Sub TXTVER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim FARK, FARK0, BELGEH, BELGEN, BELGEN0, HTH, HTH0, BÜNV, BÜNV0, HAY, HAY0, HGÜN, HGÜN0, dosya_adı As String
        Dim dosya_yaz As Short
        dosya_yaz = FreeFile()
        dosya_adı = "D:\nortenix60\DATATS10\A1234567.TXT"
        FileOpen(dosya_yaz, dosya_adı, OpenMode.Output)
        FARK0 = 8
        ' For example, receipt number "123" becomes "123" followed by five spaces.
        FARK = BBelgeNo.Text & Space(FARK0 - Len(BBelgeNo.Text))
        BELGEH = "A"
        BELGEN0 = 50
        BELGEN = BAçıklama.Text & Space(BELGEN0 - Len(BAçıklama.Text))
        HTH0 = 15
        HTH = BCariKodu.Text & Space(HTH0 - Len(BCariKodu.Text))
        BÜNV0 = 25
        BÜNV = BÜnvan1.Text & Space(BÜNV0 - Len(BÜnvan1.Text))
        HAY0 = 2
        HAY = BAy.Text & Space(HAY0 - Len(BAy.Text))
        HGÜN0 = 2
        HGÜN = BGün.Text & Space(HGÜN0 - Len(BGün.Text))
        ' The fixed "BS", the two "A" markers and "99999999" sit at the same places in every line;
        ' PrintLine adds the line break after them.
        PrintLine(dosya_yaz, "BS" & FARK & BELGEH & BELGEN & HTH & BÜNV & "A" & HAY & HGÜN & "99999999")
        FileClose(dosya_yaz)
        MsgBox("txt hazır")
        Dim komut As String
        komut = "D:\NORTENIX60\dsoftw D:\NORTENIX60\onln05ft 0510111FE000099990000000099999999SA1234567 00000000 ZZZZZZZZ d:\NORTENIX60\DATATS10"
        Shell(komut)
    End Sub
    ''' <summary>
    ''' Close does not stop this handler, so the list is still shown after this form closes.
    ''' </summary>
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
        AFisListe.Show()
    End Sub


    ''' <summary>
    ''' Cancels the receipt after two Yes answers. It deletes the header from AFISB, the lines from
    ''' AFISH, and the receipt's AFIS rows from FIS_CARI and FIS_STOK, in that order, opening the
    ''' connection again for each delete. A No at either prompt leaves the database unchanged.
    ''' </summary>
    Private Sub İPTALET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İPTALET.Click
        Dim cevap1 As MsgBoxResult
        cevap1 = MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        If cevap1 = MsgBoxResult.No Then
        Else
            Dim cevap2 As MsgBoxResult
            cevap2 = MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
            If cevap2 = MsgBoxResult.No Then
                Exit Sub
            End If
            Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim sorgu As New OleDb.OleDbCommand
            baglanti.Open()
            sorgu.Connection = baglanti
            sorgu.CommandText = ("delete * from AFISB where BBelgeNo=?")
            sorgu.Parameters.AddWithValue("?", BBelgeNo.Text)
            sorgu.ExecuteNonQuery()
            baglanti.Close()

            Dim sorgu1 As New OleDb.OleDbCommand
            baglanti.Open()
            sorgu1.Connection = baglanti
            sorgu1.CommandText = ("delete * from AFISH where HBelgeNo=?")
            ' sorgu1 is reused for three deletes, so its parameter list is cleared before each new
            ' value; without Clear, a later command would carry two values for its single ?.
            sorgu1.Parameters.Clear()
            sorgu1.Parameters.AddWithValue("?", BBelgeNo.Text)
            sorgu1.ExecuteNonQuery()
            baglanti.Close()

            baglanti.Open()
            sorgu1.Connection = baglanti
            sorgu1.CommandText = ("delete * from FIS_CARI where BelgeNo=? and BelgeTürü='AFIS'")
            sorgu1.Parameters.Clear()
            sorgu1.Parameters.AddWithValue("?", BBelgeNo.Text)
            sorgu1.ExecuteNonQuery()
            baglanti.Close()

            baglanti.Open()
            sorgu1.Connection = baglanti
            sorgu1.CommandText = ("delete * from FIS_STOK where BelgeNo=? and BelgeTürü='AFIS'")
            sorgu1.Parameters.Clear()
            sorgu1.Parameters.AddWithValue("?", BBelgeNo.Text)
            sorgu1.ExecuteNonQuery()
            baglanti.Close()

            ' Closing AFisListe disposes its default instance, so Show creates a new one and its
            ' Load runs again after the deletes.
            AFisListe.Close()
            AFisListe.Show()
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Runs on every change, including each keystroke and each assignment made in code. That
    ''' includes the assignments below, so they trigger the lookup again. If no card matches while
    ''' the code box has focus, nothing happens. Otherwise the fields are cleared and focus returns
    ''' to the code box.
    ''' </summary>
    Private Sub BCariKodu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCariKodu.TextChanged
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim adaptor As New OleDb.OleDbDataAdapter("select * from CARI where CariKOdu=? ", baglanti)
        adaptor.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)
        baglanti.Open()
        Dim table As New DataTable
        adaptor.Fill(table)
        baglanti.Close()
        Dim sayı As Double
        sayı = table.Rows.Count
        If sayı = 0 Or sayı = -1 Then
            ' A partly typed code misses on every keystroke, and this check keeps those misses
            ' silent so the user can keep typing.
            If BCariKodu.Focused Then Exit Sub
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
        Else

            BCariKodu.Text = (table.Rows(0).ItemArray(0).ToString)
            BÜnvan1.Text = (table.Rows(0).ItemArray(1).ToString)
            Bünvan2.Text = (table.Rows(0).ItemArray(2).ToString)
            BAdres1.Text = (table.Rows(0).ItemArray(3).ToString)
            BAdres2.Text = (table.Rows(0).ItemArray(4).ToString)
            Bİlçe.Text = (table.Rows(0).ItemArray(6).ToString)
            Bİl.Text = (table.Rows(0).ItemArray(7).ToString)
            BVergiDairesi.Text = (table.Rows(0).ItemArray(10).ToString)
            BVergiNumarası.Text = (table.Rows(0).ItemArray(11).ToString)
            BUygulanacakFiyat.Text = (table.Rows(0).ItemArray(12).ToString)
            BVadeGün.Text = (table.Rows(0).ItemArray(16).ToString)
            HStokKodu.Select()
        End If
    End Sub

    ''' <summary>
    ''' Runs whenever BYekün changes, including when Load fills it. It reformats the text to N2 and
    ''' then splits that text into lira and kuruş digits by fixed positions. The positions assume
    ''' the current culture's N2 layout, with a one-character group separator and two decimals. For
    ''' example, 1234.56 shown as "1.234,56" gives lira "1" &amp; "234" = "1234" and kurus "56".
    ''' A total of 100000 or more takes its whole part and the last two digits. A total of zero or
    ''' a negative total matches no branch, so both parts stay "0".
    ''' </summary>
    Private Sub BYekün_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BYekün.TextChanged

        ' The reassignment raises this handler once more. The nested pass gets text that is
        ' already in N2 form and formats to the same string, so no further change event follows.
        BYekün.Text = CDbl(BYekün.Text).ToString("N2")
        Dim toplam = BYekün.Text

        Dim lira, kurus As String

        ' Each range test cuts the whole part out of the N2 text by position. For 5.5 the text is
        ' "5,50" or "5.50", so lira is "5" and kuruş, below, is "50", and yyekün becomes "BeşTL
        ' ElliKr".
        lira = "0" : If CDbl(toplam) = 0 Then lira = "0"
        If CDbl(toplam) < 10 And CDbl(toplam) > 0 Then lira = Mid(toplam, 1, 1)
        If CDbl(toplam) < 100 And CDbl(toplam) >= 10 Then lira = Mid(toplam, 1, 2)
        If CDbl(toplam) < 1000 And CDbl(toplam) >= 100 Then lira = Mid(toplam, 1, 3)
        If CDbl(toplam) < 10000 And CDbl(toplam) >= 1000 Then lira = Mid(toplam, 1, 1) & Mid(toplam, 3, 3)
        ' From 10000 up the group separator sits at position 3, so "12.345,67" gives lira "12" &
        ' "345" = "12345", and kuruş taken at position 8 gives "67".
        If CDbl(toplam) < 100000 And CDbl(toplam) >= 10000 Then lira = Mid(toplam, 1, 2) & Mid(toplam, 4, 3)
        ' From 100000 up the whole part comes from Truncate instead of positions, so any number of
        ' separators is handled. For example, 1234567.8 gives "1234567", and the last two
        ' characters of "1.234.567,80" give kuruş "80".
        If CDbl(toplam) >= 100000 Then lira = Math.Truncate(CDbl(toplam)).ToString("0")

        kurus = "0" : If CDbl(toplam) = 0 Then kurus = "0"
        If CDbl(toplam) < 10 And CDbl(toplam) > 0 Then kurus = Mid(toplam, 3, 2)
        If CDbl(toplam) < 100 And CDbl(toplam) >= 10 Then kurus = Mid(toplam, 4, 2)
        If CDbl(toplam) < 1000 And CDbl(toplam) >= 100 Then kurus = Mid(toplam, 5, 2)
        If CDbl(toplam) < 10000 And CDbl(toplam) >= 1000 Then kurus = Mid(toplam, 7, 2)
        If CDbl(toplam) < 100000 And CDbl(toplam) >= 10000 Then kurus = Mid(toplam, 8, 2)
        If CDbl(toplam) >= 100000 Then kurus = Mid(toplam, Len(toplam) - 1, 2)

        ' Both pieces are digit strings cut from digit positions, as çevir requires. For 0.05 the
        ' text "0,05" gives lira "0" and kuruş "05", so the result is "SıfırTL BeşKr".
        yyekün.Text = (çevir(lira) + "TL " + çevir(kurus) + "Kr")
    End Sub
    Private Sub ZARF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZARF.Click
        ' The printer dialog shares the document's PrinterSettings, so the printer chosen there
        ' applies to PrintDocument2. Only OK opens the preview, and the preview draws the page by
        ' raising PrintDocument2_PrintPage.
        PrintPreviewDialog2.Document = PrintDocument2
        PrintDocument2.DefaultPageSettings.Landscape = True
        PrintDialog2.PrinterSettings = PrintDocument2.PrinterSettings
        If (PrintDialog2.ShowDialog() = DialogResult.OK) Then
            PrintPreviewDialog2.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Draws one page, since HasMorePages is never set. The first PARAMETRELER row's name and
    ''' address, taken from column 1 onward, go at x 350, and the card fields on this form go at x
    ''' 820. Coordinates use the default printer unit of hundredths of an inch. The table is read
    ''' again each time the page is drawn, including in the preview. With no PARAMETRELER row, only
    ''' a message shows and the page stays blank.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        Dim GÖNDERİCİ_ADI, SOYADI, İLİ, İLÇESİ, ADRES1, ADRES2, POSTAKODU, TELNO, FAXNO, VERGİDAİRESİ, VERGİNO As String
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim adaptor As New OleDb.OleDbDataAdapter("select * from  PARAMETRELER ", baglanti)
        baglanti.Open()
        Dim table As New DataTable
        adaptor.Fill(table)
        baglanti.Close()
        Dim sayı As Double
        sayı = table.Rows.Count
        If sayı = 0 Or sayı = -1 Then
            MsgBox(" kayıt bulunamadı.")
        Else
            Dim X, X1, X2, XY, XY1, XY2, PSK1 As String
            X = table.Rows(0).ItemArray(1).ToString : GÖNDERİCİ_ADI = X
            X1 = table.Rows(0).ItemArray(2).ToString : ADRES1 = X1
            X2 = table.Rows(0).ItemArray(3).ToString : ADRES2 = X2
            XY2 = table.Rows(0).ItemArray(4).ToString : İLİ = XY2
            XY1 = table.Rows(0).ItemArray(5).ToString : İLÇESİ = XY1
            XY = table.Rows(0).ItemArray(6).ToString : POSTAKODU = XY
            PSK1 = table.Rows(0).ItemArray(7).ToString : TELNO = PSK1
            PSK1 = table.Rows(0).ItemArray(8).ToString : FAXNO = PSK1
            PSK1 = table.Rows(0).ItemArray(9).ToString : VERGİDAİRESİ = PSK1
            PSK1 = table.Rows(0).ItemArray(10).ToString : VERGİNO = PSK1


            Dim fontx As String = "Tahoma"

            ' Using disposes the two fonts and the brush once the drawing calls are done.
            Using f14 As New Font(fontx, 14, FontStyle.Regular), f12 As New Font(fontx, 12, FontStyle.Regular), br As New SolidBrush(Color.Black)
            '--HANDADRES--print adr
            e.Graphics.DrawString("GÖNDERİCİ:", f14, br, 350, 230)
            e.Graphics.DrawString(GÖNDERİCİ_ADI, f14, br, 350, 250)
            e.Graphics.DrawString(ADRES1, f14, br, 350, 270)
            e.Graphics.DrawString(ADRES2, f12, br, 350, 290)
            e.Graphics.DrawString(İLİ, f12, br, 350, 310)

            e.Graphics.DrawString(İLÇESİ & "/" & POSTAKODU, f12, br, 400, 330)

            '--konihandadres --print adr

            e.Graphics.DrawString("ALICI:", f14, br, 820, 410)
            e.Graphics.DrawString(BÜnvan1.Text, f14, br, 820, 430)
            e.Graphics.DrawString(Bünvan2.Text, f14, br, 820, 450)
            e.Graphics.DrawString(BAdres1.Text, f12, br, 820, 470)
            e.Graphics.DrawString(BAdres2.Text, f12, br, 820, 490)
            e.Graphics.DrawString(Bİlçe.Text & "/" & Bİl.Text, f12, br, 820, 510)
            End Using

        End If

    End Sub

    Private Sub IT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IT.TextChanged

    End Sub

    ''' <summary>
    ''' After a Yes, stores BÖdeme in AFISB's BTipi and rebuilds this receipt's FIS_CARI rows: the
    ''' old AFis rows are deleted, a new FişNo is taken, and a credit row of BYekün is written for
    ''' the card. For exactly "NAKİT" or "KREDİ KARTI", two more rows with the same FişNo follow:
    ''' the card gets a debit of the total, and account '00000' or '00001' gets a credit of it. Any
    ''' other payment text leaves only the credit row.
    ''' </summary>
    Private Sub ODEME_KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ODEME_KAYDET.Click
        Dim cevap As MsgBoxResult
        cevap = MsgBox("Ödeme Şekli KAYDETME işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If cevap = MsgBoxResult.No Then
            Exit Sub
        End If
        '   --------------------------------------Fişteki Ödeme şekli düzenleniyor:
        Dim baglanti1 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim sorgu1 As New OleDb.OleDbCommand
        baglanti1.Open()
        sorgu1.Connection = baglanti1
        sorgu1.CommandText = ("UPDATE AFISB SET [BTipi]=? where BBelgeNo= ?")
        sorgu1.Parameters.AddWithValue("?", BÖdeme.Text)
        sorgu1.Parameters.AddWithValue("?", BBelgeNo.Text)
        sorgu1.ExecuteNonQuery()
        baglanti1.Close()

        '   --------------------------------------Aynı fiş bilgileri cari kartta varsa siliniyor :
        Dim sorgu9 As New OleDb.OleDbCommand
        baglanti1.Open()
        sorgu9.Connection = baglanti1
        ' Deleting first means that pressing the button again replaces this receipt's ledger rows
        ' instead of adding a second set.
        sorgu9.CommandText = ("delete * from FIS_CARI where BelgeNo=? AND BelgeTürü='AFis'")
        sorgu9.Parameters.AddWithValue("?", BBelgeNo.Text)
        sorgu9.ExecuteNonQuery()
        baglanti1.Close()

        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim adaptor As New OleDb.OleDbDataAdapter("select max (FişNo) from FIS_CARI ", baglanti)
        Dim adaptor1 As New OleDb.OleDbDataAdapter("select * from FIS_CARI ", baglanti)

        baglanti1.Open()
        baglanti1.Close()
        baglanti.Open()
        Dim table As New data.datatable
        Dim table1 As New data.datatable
        adaptor.Fill(table)
        adaptor1.Fill(table1)
        baglanti.Close()
        Dim sayı As Double
        ' Only whether FIS_CARI has any row at all decides the branch; the whole table is loaded
        ' just to count it.
        sayı = table1.Rows.Count
        Dim bakiye As String
        If sayı = 0 Then
            bakiye = "00001"
        Else
            ' The next FişNo is the highest existing one plus one, formatted to five digits below.
            ' Object + 1 is late bound, so a text value such as "00041" is converted to 41 first,
            ' which gives 42 and then "00042". Every row written by this handler shares that
            ' number.
            bakiye = table.Rows(0).ItemArray(0) + 1
        End If

        Dim sorgu As New OleDb.OleDbCommand
        baglanti1.Open()
        sorgu.Connection = baglanti1
        Dim eni As Integer
        eni = bakiye
        Dim guncay As String
        guncay = Format(eni, "00000")
        ' BelgeTürü, İşlemTipi and Borç are fixed in the SQL, so this row is the card's credit,
        ' with Alacak = BYekün and Borç = '0'.
        sorgu.CommandText = ("insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama],  [Alacak],[Borç]) " & _
                             "VALUES (?,?,?,?,'AFis',?,'nakit',?,?,'0' )")
        sorgu.Parameters.AddWithValue("?", guncay)
        ' The date is stored as text in the form day.month.year, built from the boxes as typed. It
        ' is not zero-padded unless the boxes already are. BYıl holds the receipt's year, set on
        ' load.
        sorgu.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
        sorgu.Parameters.AddWithValue("?", BCariKodu.Text)
        sorgu.Parameters.AddWithValue("?", BÜnvan1.Text)
        sorgu.Parameters.AddWithValue("?", BBelgeNo.Text)
        sorgu.Parameters.AddWithValue("?", BAçıklama.Text)
        sorgu.Parameters.AddWithValue("?", BYekün.Text)

        sorgu.ExecuteNonQuery()
        baglanti1.Close()
        If BÖdeme.Text = "NAKİT" Then
            Dim sorgu2 As New OleDb.OleDbCommand
            Dim sorgu11 As New OleDb.OleDbCommand
            baglanti1.Open()
            sorgu2.Connection = baglanti1
            Dim eni1 As Integer
            eni1 = bakiye
            Dim guncay1 As String
            guncay1 = Format(eni, "00000")
            sorgu2.CommandText = ("insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Alacak],[Borç]) " & _
                             "VALUES (?,?,?,?,'AFis',?,'nakit',?,'0',? )")
            ' Uses the same FişNo, date and receipt number as the credit row, but the sides are
            ' swapped: the card's Borç takes the total, which balances its Alacak.
            sorgu2.Parameters.AddWithValue("?", guncay)
            sorgu2.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
            sorgu2.Parameters.AddWithValue("?", BCariKodu.Text)
            sorgu2.Parameters.AddWithValue("?", BÜnvan1.Text)
            sorgu2.Parameters.AddWithValue("?", BBelgeNo.Text)
            sorgu2.Parameters.AddWithValue("?", BAçıklama.Text & "-Nakit Tahsilat")
            sorgu2.Parameters.AddWithValue("?", BYekün.Text)


            sorgu2.ExecuteNonQuery()
            sorgu11.Connection = baglanti1
            ' This column list puts Borç before Alacak, so '0' goes to Borç and the total to
            ' Alacak of account '00000' named KASA.
            sorgu11.CommandText = ("insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama],[Borç],[Alacak]) " & _
                             "VALUES (?,?,'00000','KASA','AFis',?,'nakit',?,'0',? )")
            sorgu11.Parameters.AddWithValue("?", guncay)
            sorgu11.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
            sorgu11.Parameters.AddWithValue("?", BBelgeNo.Text)
            sorgu11.Parameters.AddWithValue("?", BAçıklama.Text & "-Nakit Tahsilat")
            sorgu11.Parameters.AddWithValue("?", BYekün.Text)

            sorgu11.ExecuteNonQuery()
            baglanti1.Close()
        End If
        If BÖdeme.Text = "KREDİ KARTI" Then
            Dim sorgux As New OleDb.OleDbCommand
            Dim sorgux1 As New OleDb.OleDbCommand
            baglanti1.Open()
            sorgux.Connection = baglanti1
            Dim enix As Integer
            enix = bakiye
            Dim guncayx As String
            guncayx = Format(eni, "00000")
            sorgux.CommandText = ("insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Alacak],[Borç]) " & _
                             "VALUES (?,?,?,?,'AFis',?,'Kredi Kartı',?,'0',? )")
            sorgux.Parameters.AddWithValue("?", guncay)
            sorgux.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
            sorgux.Parameters.AddWithValue("?", BCariKodu.Text)
            sorgux.Parameters.AddWithValue("?", BÜnvan1.Text)
            sorgux.Parameters.AddWithValue("?", BBelgeNo.Text)
            sorgux.Parameters.AddWithValue("?", BAçıklama.Text & "-Kredi Kartı Tahsilat")
            sorgux.Parameters.AddWithValue("?", BYekün.Text)

            sorgux.ExecuteNonQuery()
            sorgux1.Connection = baglanti1
            ' The same layout as the KASA row, with account '00001' taking the credit of the
            ' total.
            sorgux1.CommandText = ("insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç],[Alacak]) " & _
                             "VALUES (?,?,'00001','KREDİ KARTI','AFis',?,'Kredi Kartı',?,'0',? )")
            sorgux1.Parameters.AddWithValue("?", guncay)
            sorgux1.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
            sorgux1.Parameters.AddWithValue("?", BBelgeNo.Text)
            sorgux1.Parameters.AddWithValue("?", BAçıklama.Text & "-Kredi Kartı Tahsilat")
            sorgux1.Parameters.AddWithValue("?", BYekün.Text)
            sorgux1.ExecuteNonQuery()
            baglanti1.Close()
        End If
        MsgBox("Kayıt Edildi.")
    End Sub

    ''' <summary>
    ''' A clicked line (columns of "select * from AFISH") is loaded for change; EKLE then changes it.
    ''' </summary>
    Private Sub dg1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick
        ' A click on the header row gives RowIndex −1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        HStokKodu.Text = dg1.Item(1, e.RowIndex).Value
        HStokAdı.Text = dg1.Item(2, e.RowIndex).Value
        HKdvOranı.Text = dg1.Item(3, e.RowIndex).Value
        HBirim.Text = dg1.Item(4, e.RowIndex).Value
        HMiktar.Text = dg1.Item(5, e.RowIndex).Value
        HFiyat.Text = dg1.Item(6, e.RowIndex).Value
        HTutar.Text = dg1.Item(7, e.RowIndex).Value
        ' EKLE's update matches this number in HSatırno, together with the receipt number, and the
        ' new caption switches EKLE into change mode.
        HHSatırno.Text = dg1.Item(9, e.RowIndex).Value
        EKLE.Text = "= DEĞİŞTİR"
    End Sub

    ''' <summary>
    ''' Adds a line to the saved receipt (or changes the clicked one) in AFISH, as SFisDegistir's and
    ''' AfaturaDegistir's EKLE do: after two confirmations, the totals and VAT per rate are made
    ''' again from the lines and written to AFISB, the AFis ledger rows take the new total on their
    ''' side (the supplier's credit and, for cash or card, the settling rows), and the line's stock
    ''' movement is written (a new line) or changed.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        Dim cevap As MsgBoxResult
        ' The mode comes from the button caption, which dg1_CellContentClick sets to "= DEĞİŞTİR"
        ' and the end of this method sets back to "+ EKLE". Each mode asks twice, and a No at
        ' either prompt stops before anything is written.
        If EKLE.Text = "+ EKLE" Then cevap = MsgBox("Satır EKLE işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If EKLE.Text = "= DEĞİŞTİR" Then cevap = MsgBox("Satır DEĞİŞTİR işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If cevap = MsgBoxResult.No Then Exit Sub
        If EKLE.Text = "+ EKLE" Then cevap = MsgBox("Tekrar : Satır EKLE işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If EKLE.Text = "= DEĞİŞTİR" Then cevap = MsgBox("Tekrar : Satır DEĞİŞTİR işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If cevap = MsgBoxResult.No Then Exit Sub

        If BCariKodu.Text = "" Then
            MsgBox("Cari Kodu Seçiniz.")
            BCariKodu.Select()
            Exit Sub
        End If
        ' HTutar must hold a number, and zero is refused here before any write.
        If CDbl(HTutar.Text) = 0 Then
            MsgBox("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.")
            HStokKodu.Select()
            Exit Sub
        End If
        If BBelgeNo.Text = "0" Or BBelgeNo.Text = "" Then
            MsgBox("Dikkat.Belge numarasını kontrol ediniz.")
            HStokKodu.Select()
            Exit Sub
        End If
        ' Line amount with VAT, e.g. 100 at "18" gives 118; a new line is numbered after the others.
        Dim kdvli As String = (HTutar.Text * (HKdvOranı.Text / 100)) + HTutar.Text
        ' With three rows in the grid, a new line gets number 4. In change mode the count is
        ' stored, but the update uses the clicked row's own number from HHSatırno.
        SatırSayısı.Text = dg1.Rows.Count
        If EKLE.Text = "+ EKLE" Then SatırSayısı.Text = SatırSayısı.Text + 1

        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDb.OleDbCommand
        baglanti.Open()
        komut.Connection = baglanti
        ' Parameters follow the ? order of each SQL. The insert takes the receipt number first,
        ' then the eight line values, then the line number. The update takes the eight values,
        ' then the line number and the receipt number of its WHERE.
        If EKLE.Text = "+ EKLE" Then
            komut.CommandText = "insert into AFISH ( [HBelgeNo], [HStokKodu], [HStokAdı], [HKdvOranı], [HBirim], [HMiktar], [HFiyat], [HTutar],[HkdvliTutar],[HSatırNo],[Hİsk1],[Hİsk2],[Hİsk3],[HİskTutar]) VALUES (?,?,?,?,?,?,?,?,?,?,'0','0','0','0')"
            komut.Parameters.AddWithValue("?", BBelgeNo.Text)
        Else
            komut.CommandText = "UPDATE AFISH SET [HStokKodu]=?, [HStokAdı]=?, [HKdvOranı]=?, [HBirim]=?, [HMiktar]=?, [HFiyat]=?, [HTutar]=?,[HkdvliTutar]=? where HSatırno= ? and HBelgeNo= ?"
        End If
        komut.Parameters.AddWithValue("?", HStokKodu.Text)
        komut.Parameters.AddWithValue("?", HStokAdı.Text)
        komut.Parameters.AddWithValue("?", HKdvOranı.Text)
        komut.Parameters.AddWithValue("?", HBirim.Text)
        komut.Parameters.AddWithValue("?", HMiktar.Text)
        komut.Parameters.AddWithValue("?", HFiyat.Text)
        komut.Parameters.AddWithValue("?", HTutar.Text)
        komut.Parameters.AddWithValue("?", kdvli)
        If EKLE.Text = "+ EKLE" Then
            komut.Parameters.AddWithValue("?", SatırSayısı.Text)
        Else
            komut.Parameters.AddWithValue("?", HHSatırno.Text)
            komut.Parameters.AddWithValue("?", BBelgeNo.Text)
        End If
        komut.ExecuteNonQuery()

        ' The line's incoming stock: a new line gets its movement, as AFisEkle's save writes them; a
        ' changed line's movement (found by the receipt and stock code) takes the new figures.
        Dim stok As New OleDb.OleDbCommand
        stok.Connection = baglanti
        If EKLE.Text = "+ EKLE" Then
            stok.CommandText = "INSERT INTO FIS_STOK ( FişNo,Tarih, StokKodu, StokAdı, Açıklama,BelgeTürü, Giren, BelgeNo, Alacak, Tutar, Kdvli, CariKodu,İşlemTipi ) VALUES (?,?,?,?,?,'AFis',?,?,?,?,?,?,'')"
            ' The stock row's FişNo is the receipt number itself, the same value that goes into
            ' BelgeNo.
            stok.Parameters.AddWithValue("?", BBelgeNo.Text)
            stok.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
            stok.Parameters.AddWithValue("?", HStokKodu.Text)
            stok.Parameters.AddWithValue("?", HStokAdı.Text)
            stok.Parameters.AddWithValue("?", BAçıklama.Text)
            stok.Parameters.AddWithValue("?", HMiktar.Text)
            stok.Parameters.AddWithValue("?", BBelgeNo.Text)
            stok.Parameters.AddWithValue("?", HFiyat.Text)
            stok.Parameters.AddWithValue("?", HTutar.Text)
            stok.Parameters.AddWithValue("?", kdvli)
            stok.Parameters.AddWithValue("?", BCariKodu.Text)
        Else
            stok.CommandText = "UPDATE FIS_STOK SET [Giren]=?, [Alacak]=?, [Tutar]=?, [Kdvli]=? WHERE [BelgeTürü]='AFis' and [BelgeNo]=? and [StokKodu]=?"
            stok.Parameters.AddWithValue("?", HMiktar.Text)
            stok.Parameters.AddWithValue("?", HFiyat.Text)
            stok.Parameters.AddWithValue("?", HTutar.Text)
            stok.Parameters.AddWithValue("?", kdvli)
            stok.Parameters.AddWithValue("?", BBelgeNo.Text)
            stok.Parameters.AddWithValue("?", HStokKodu.Text)
        End If
        stok.ExecuteNonQuery()
        baglanti.Close()

        ' The grid is reloaded from the table after the write, so the next row count and the next
        ' click see the saved lines.
        Dim satirlar As New OleDb.OleDbDataAdapter("select * from AFISH where HBelgeNo=?", baglanti)
        satirlar.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        Dim tablo As New DataTable
        satirlar.Fill(tablo)
        dg1.DataSource = tablo
        baglanti.Close()

        ' Totals from the saved lines: subtotal, discount (line discounts and IT), net, grand total
        ' with VAT, VAT per rate code on the amounts before VAT.
        BToplam.Text = CDbl(Toplam("SELECT SUM (HTutar) FROM AFISH where HBelgeNo=?", "")).ToString("N2")
        Bİskonto.Text = CDbl(Toplam("SELECT SUM (HİskTutar) FROM AFISH where HBelgeNo=?", "") + CDbl(IT.Text)).ToString("N2")
        ' The two N2 texts are subtracted by late binding, each parsed back in the current
        ' culture. For example, in a comma-decimal culture, 1.000,00 − 50,00 gives 950,00.
        BNetToplam.Text = CDbl(BToplam.Text - Bİskonto.Text).ToString("N2")
        ' Assigning the raw sum raises BYekün_TextChanged, which formats it and refreshes yyekün,
        ' so the BKDV line below reads formatted text. For one line of 100 at code "18", BYekün
        ' becomes 118,00, BKdv18 18,00 and BKDV 118 − 100 = 18,00.
        BYekün.Text = Toplam("SELECT SUM (HKdvliTutar) FROM AFISH where HBelgeNo=?", "")
        BKdv1.Text = CDbl(Toplam("SELECT SUM (HTutar) FROM AFISH where HBelgeNo=? and HKDVOranı=?", "01") * 0.01).ToString("N2")
        BKdv8.Text = CDbl(Toplam("SELECT SUM (HTutar) FROM AFISH where HBelgeNo=? and HKDVOranı=?", "08") * 0.08).ToString("N2")
        BKdv18.Text = CDbl(Toplam("SELECT SUM (HTutar) FROM AFISH where HBelgeNo=? and HKDVOranı=?", "18") * 0.18).ToString("N2")
        BKDV.Text = CDbl(BYekün.Text - BToplam.Text).ToString("N2")

        ' The header takes the totals just shown, and BAçıklama1 and BAçıklama2 are saved as typed
        ' in the same update.
        Dim baslik As New OleDb.OleDbCommand("UPDATE AFISB SET [BToplam]=?, [BKDV]=?, [BYekün]=?, [BAçıklama1]=?, [BAçıklama2]=?, [Bİskonto]=?, [BNetToplam]=? where BBelgeNo= ?", baglanti)
        baslik.Parameters.AddWithValue("?", BToplam.Text)
        baslik.Parameters.AddWithValue("?", BKDV.Text)
        baslik.Parameters.AddWithValue("?", BYekün.Text)
        baslik.Parameters.AddWithValue("?", BAçıklama1.Text)
        baslik.Parameters.AddWithValue("?", BAçıklama2.Text)
        baslik.Parameters.AddWithValue("?", Bİskonto.Text)
        baslik.Parameters.AddWithValue("?", BNetToplam.Text)
        baslik.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        baslik.ExecuteNonQuery()
        ' Each ledger row keeps its side: the credits (supplier, KASA or card) and the supplier's
        ' settling debit take the new total.
        For Each taraf As String In {"Alacak", "Borç"}
            ' taraf can only be one of the two fixed names in the array, so the spliced column is
            ' always Alacak or Borç, and the <>0 test leaves each row's zero side unchanged. For a
            ' cash receipt with a new total of 236, the card's and KASA's credits become 236 in
            ' the first pass, and the card's settling debit becomes 236 in the second.
            Dim cari As New OleDb.OleDbCommand("UPDATE FIS_CARI SET [" & taraf & "]=? WHERE [BelgeTürü]='AFis' and [BelgeNo]=? and [" & taraf & "]<>0", baglanti)
            cari.Parameters.AddWithValue("?", BYekün.Text)
            cari.Parameters.AddWithValue("?", BBelgeNo.Text)
            cari.ExecuteNonQuery()
        Next
        baglanti.Close()

        HStokKodu.Text = ""
        HStokAdı.Text = ""
        ' Clearing the line boxes and restoring "+ EKLE" puts the form back in add mode, so the
        ' next click inserts a line unless a grid row is clicked first.
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        EKLE.Text = "+ EKLE"
        MsgBox("Fiş kaydedildi.")
        HStokKodu.Select()
    End Sub

    ''' <summary>
    ''' One SUM over this receipt's lines (and a rate code where the SQL has a second ?); no line
    ''' gives 0.
    ''' </summary>
    Private Function Toplam(ByVal sql As String, ByVal oran As String) As Double
        ' Callers pass "" as the rate when the SQL has a single ?, and pass a rate code only with
        ' the two-? form. In that case the receipt number binds to the first ? and the code to the
        ' second.
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim adaptor As New OleDb.OleDbDataAdapter(sql, baglanti)
        adaptor.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        If oran <> "" Then adaptor.SelectCommand.Parameters.AddWithValue("?", oran)
        baglanti.Open()
        Dim tablo As New DataTable
        adaptor.Fill(tablo)
        baglanti.Close()
        ' SUM over no matching rows still returns one row whose value is NULL, and this maps it to
        ' 0.
        If IsDBNull(tablo.Rows(0).ItemArray(0)) Then Return 0
        Return CDbl(tablo.Rows(0).ItemArray(0))
    End Function

    ''' <summary>
    ''' Saves the receipt's description lines (the payment has its own KAYDET beside it) and goes
    ''' back to the list, as AfaturaDegistir's DEĞİŞTİR does.
    ''' </summary>
    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click
        ' Writes only the two description lines; the header totals stay as EKLE last stored them.
        ' A No leaves the database unchanged.
        If MsgBox("Belge KAYIT edilsin mi?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim sorgu As New OleDb.OleDbCommand("UPDATE AFISB SET [BAçıklama1]=?, [BAçıklama2]=? where BBelgeNo= ?", baglanti)
        sorgu.Parameters.AddWithValue("?", BAçıklama1.Text)
        sorgu.Parameters.AddWithValue("?", BAçıklama2.Text)
        sorgu.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        sorgu.ExecuteNonQuery()
        baglanti.Close()
        MsgBox("Kayıt Edildi.")
        Me.Close()
        AFisListe.Show()
    End Sub
End Class
