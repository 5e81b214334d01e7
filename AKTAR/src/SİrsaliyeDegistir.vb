' Edits one stored note, chosen by the number already in BBelgeNo when the form loads: Load fills
' the header fields from SIRSALIYEB, the grid from its SIRSALIYEH lines and the per-rate VAT boxes
' from sums of those lines. The entry row is filled by typing a stock code or clicking a grid
' line, and its amount is recomputed on leaving price or quantity. EKLE stores that row,
' recomputes the totals and reposts stock movements through StokHareketleri. KAYDET saves the
' header and reposts, Anamenü_Click deletes the whole note, and TXTVER_Click writes a fixed-width
' text line and starts an external program. Each database step opens and closes its own connection
' to DATA.mdb, and the methods share state only through the form's controls.
Partial Public Class SİrsaliyeDegistir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the description from the note number and BÜnvan1 only: note 125 for customer X gives
    ''' "S.Ft. 125 - X". The other TextChanged handlers below write the same text, so whichever of
    ''' these fields changes, the result is identical.
    ''' </summary>
    Private Sub BBelgeNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub SIRSALIYE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' DATA.mdb is a relative path, so it resolves against the process's current directory;
        ' this one connection is opened and closed around each query below.
        Dim CnAra As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim DaAra As System.Data.DataTable
        ' The header is looked up by the number already in BBelgeNo, so that box must be set
        ' before the form loads; with several matches only the first row is used.
        Dim DaityekAra As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from SIRSALIYEB where BBelgeNo=? ", CnAra)
        DaityekAra.SelectCommand.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)
        CnAra.Open()
        DaAra = New System.Data.DataTable
        DaityekAra.Fill(DaAra)
        CnAra.Close()

        Dim say As Double
        say = DaAra.Rows.Count

        ' A note with no header row only gets the message; the fields, grid and totals keep their
        ' designed values.
        If say = 0 Or say = -1 Then
            MsgBox(BBelgeNo.Text & " Kodlu cari kart bulunamadı.")
        Else
            ' Header columns are read by position, so these fields depend on SIRSALIYEB's column
            ' order; positions 0 and 12 are not shown on the form.
            BTipi.Text = DaAra.Rows(0).ItemArray(1).ToString
            BAçıklama.Text = DaAra.Rows(0).ItemArray(2).ToString
            BCariKodu.Text = DaAra.Rows(0).ItemArray(3).ToString
            BÜnvan1.Text = DaAra.Rows(0).ItemArray(4).ToString
            BAy.Text = DaAra.Rows(0).ItemArray(5).ToString
            BGün.Text = DaAra.Rows(0).ItemArray(6).ToString
            BToplam.Text = DaAra.Rows(0).ItemArray(7).ToString
            BKDV.Text = DaAra.Rows(0).ItemArray(8).ToString
            BYekün.Text = DaAra.Rows(0).ItemArray(9).ToString
            BAçıklama1.Text = DaAra.Rows(0).ItemArray(10).ToString
            BAçıklama2.Text = DaAra.Rows(0).ItemArray(11).ToString
            Bİskonto.Text = DaAra.Rows(0).ItemArray(13).ToString
            BNetToplam.Text = DaAra.Rows(0).ItemArray(14).ToString
            TVar.Text = DaAra.Rows(0).ItemArray(15).ToString
            BTevkifat.Text = DaAra.Rows(0).ItemArray(16).ToString
            P.Text = DaAra.Rows(0).ItemArray(17).ToString
            PT.Text = DaAra.Rows(0).ItemArray(18).ToString
            S.Text = DaAra.Rows(0).ItemArray(19).ToString
            ST.Text = DaAra.Rows(0).ItemArray(20).ToString

            'Fiş içi adları
            Dim Dau As System.Data.DataTable
            ' Lines go into the grid as returned, so dg1's column positions follow SIRSALIYEH's
            ' column order, which dg1_CellContentClick relies on.
            Dim Daityeku As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from SIRSALIYEH where HBelgeNo=?", CnAra)
            Daityeku.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
            CnAra.Open()
            Dau = New System.Data.DataTable
            Daityeku.Fill(Dau)
            dg1.DataSource = Dau
            CnAra.Close()
            ' BYıl always shows the current year, not a year stored with the note.
            BYıl.Text = Today.Year
            ' The entry row starts at zero, so the Leave handlers always have numbers to multiply.
            HMiktar.Text = "0"
            HFiyat.Text = "0"
            HTutar.Text = "0"


            '*************************************************************************
            Dim DaSaveInc1 As System.Data.OleDb.OleDbDataAdapter, Dt As String, iHour As Integer, iMinute As Integer, DaSaveInc2 As System.Data.OleDb.OleDbDataAdapter, DaSaveInc3 As System.Data.OleDb.OleDbDataAdapter
            Dim Tt As String
            ' The hour text converts back to Integer on assignment, and Format with "00" pads it,
            ' so 9:05 shows as "09:05".
            iHour = Now.Hour.ToString()
            iMinute = Now.Minute.ToString()



            Dt = Format(iHour, "00")
            Tt = Format(iMinute, "00")
            BSaat.Text = Dt + ":" + Tt

            ' SUM over no matching lines still returns one row whose value is null, so Rows(0)
            ' exists, its text is empty and the VAT stays 0.
            DaSaveInc1 = New System.Data.OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM SIRSALIYEH where HBelgeNo=? and HKDVOranı='01' ", CnAra)
            DaSaveInc1.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)

            Dim kdv1 As Double
            CnAra.Open()
            Dim tutar1Tablo As System.Data.DataTable = New System.Data.DataTable
            DaSaveInc1.Fill(tutar1Tablo)
            CnAra.Close()
            kdv1 = 0
            If tutar1Tablo.Rows(0).ItemArray(0).ToString = "" Then
            Else
                ' Example: lines at rate "01" totalling 300 give 3, shown as "3.00".
                kdv1 = CDbl(tutar1Tablo.Rows(0).ItemArray(0).ToString) * 0.01
            End If
            BKdv1.Text = CStr(kdv1)
            ' "N2" formats with the current culture's separators.
            BKdv1.Text = CDbl(BKdv1.Text).ToString("N2")

            DaSaveInc2 = New System.Data.OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM SIRSALIYEH where HBelgeNo=? and HKDVOranı='08' ", CnAra)
            DaSaveInc2.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)

            Dim kdv8 As String
            CnAra.Open()
            Dim tutar8Tablo As System.Data.DataTable = New System.Data.DataTable
            DaSaveInc2.Fill(tutar8Tablo)
            CnAra.Close()
            ' kdv8 and kdv18 are strings, so the product goes through culture-dependent
            ' text before CDbl parses it back.
            kdv8 = 0
            If tutar8Tablo.Rows(0).ItemArray(0).ToString = "" Then
            Else
                kdv8 = CDbl(tutar8Tablo.Rows(0).ItemArray(0).ToString) * 0.08
            End If
            BKdv8.Text = kdv8
            BKdv8.Text = CDbl(BKdv8.Text).ToString("N2")

            DaSaveInc3 = New System.Data.OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM SIRSALIYEH where HBelgeNo=? and HKDVOranı='18' ", CnAra)
            DaSaveInc3.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)

            Dim kdv18 As String
            CnAra.Open()
            Dim tutar18Tablo As System.Data.DataTable = New System.Data.DataTable
            DaSaveInc3.Fill(tutar18Tablo)
            CnAra.Close()
            kdv18 = 0
            If tutar18Tablo.Rows(0).ItemArray(0).ToString = "" Then
            Else
                ' Example: lines at "18" totalling 1000 give 180, shown as "180.00".
                kdv18 = CDbl(tutar18Tablo.Rows(0).ItemArray(0).ToString) * 0.18
            End If
            BKdv18.Text = kdv18
            BKdv18.Text = CDbl(BKdv18.Text).ToString("N2")

            '****************************************************************************************
        End If
    End Sub

    Private Sub BÜnvan_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub


    Private Sub BGün_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub


    Private Sub BAy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Enter on the month moves on to the customer code, part of the keyboard path from the
        ' header to the lines.
        If e.KeyValue = Keys.Enter Then
            BCariKodu.Select()
        End If
    End Sub

    Private Sub BAy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub BCariKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' F1 only shows the customer list form; the code is still taken from whatever is in
        ' BCariKodu when Enter is pressed.
        If e.KeyValue = Keys.F1 Then
            FCariWin.Show()
        End If

        If e.KeyValue = Keys.Enter Then
            Dim Cn As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim Da As System.Data.DataTable
            ' Customer lookup by code; the first match's columns are read by position below.
            Dim Dad As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from CARI where CariKOdu=? ", Cn)
            Dad.SelectCommand.Parameters.AddWithValue("@CariKOdu", BCariKodu.Text)

            Cn.Open()
            Da = New System.Data.DataTable
            Dad.Fill(Da)

            Cn.Close()

            Dim s As Double
            s = Da.Rows.Count

            ' On a miss every customer field, including the price list name, is cleared so nothing
            ' from a previous customer remains, and focus stays on the code.
            If s = 0 Or s = -1 Then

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
                BVadeGün.Text = ""

                BCariKodu.Select()

            Else

                ' The code is rewritten from the record, and focus then goes to the stock code so
                ' line entry can start.
                BCariKodu.Text = Da.Rows(0).ItemArray(0).ToString
                BÜnvan1.Text = Da.Rows(0).ItemArray(1).ToString
                Bünvan2.Text = Da.Rows(0).ItemArray(2).ToString
                BAdres1.Text = Da.Rows(0).ItemArray(3).ToString
                BAdres2.Text = Da.Rows(0).ItemArray(4).ToString
                Bİlçe.Text = Da.Rows(0).ItemArray(6).ToString
                Bİl.Text = Da.Rows(0).ItemArray(7).ToString

                BVergiDairesi.Text = Da.Rows(0).ItemArray(10).ToString
                BVergiNumarası.Text = Da.Rows(0).ItemArray(11).ToString
                ' BUygulanacakFiyat receives the price list name that HStokKodu_KeyDown uses to
                ' pick its price column.
                BUygulanacakFiyat.Text = Da.Rows(0).ItemArray(12).ToString
                BVadeGün.Text = Da.Rows(0).ItemArray(16).ToString
                HStokKodu.Select()

            End If
        End If

    End Sub

    Private Sub Anamenü_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Two Yes answers are needed before anything is deleted; any other answer leaves the note
        ' untouched.
        If MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

        If MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

        Dim CnSil As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim CmdSil As New System.Data.OleDb.OleDbCommand
        CnSil.Open()
        CmdSil.Connection = CnSil
        ' The header is deleted first, then the lines on the same connection opened again; both
        ' deletes match by the note number alone.
        CmdSil.CommandText = "delete * from SIRSALIYEB where BBelgeNo=?"
        CmdSil.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)
        CmdSil.ExecuteNonQuery()
        CnSil.Close()

        Dim CmdSil1 As New System.Data.OleDb.OleDbCommand
        CnSil.Open()
        CmdSil1.Connection = CnSil
        CmdSil1.CommandText = "delete * from SIRSALIYEH where HBelgeNo=?"
        CmdSil1.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
        CmdSil1.ExecuteNonQuery()
        CnSil.Close()

        ' The list is shown before this form closes.
        SİrsaliyeListe.Show()
        Me.Close()


    End Sub


    Private Sub BTipi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyValue = Keys.Enter Then
            ' Enter on the type moves on to the note number.
            BBelgeNo.Select()
        End If
    End Sub

    Private Sub BToplam_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Text that is empty or not a number makes CDbl throw. Writing back the already formatted
        ' text does not change it, so no further TextChanged follows.
        BToplam.Text = CDbl(BToplam.Text).ToString("N2")
    End Sub


    ''' <summary>
    ''' Spells a string of digits as Turkish words with no spaces. The text is padded to 18 digits
    ''' and read as six groups of three, each spelled as hundreds, tens and units followed by its
    ''' scale word. Example: "1250" pads to ...001250; group five "001" gives "BirBin", cut to
    ''' "Bin", and group six "250" gives "İkiYüzElli", so the result is "BinİkiYüzElli".
    ''' </summary>
    Public Function çevir(ByVal sayi As String) As String

        Dim sonuc As String
        Dim birler As Object() = {"", "Bir", "İki", "Üç", "Dört", "Beş", "Altı", "Yedi", "Sekiz", "Dokuz"}
        Dim onlar As Object() = {"", "On", "Yirmi", "Otuz", "Kırk", "Elli", "Altmış", "Yetmiş", "Seksen", "Doksan"}
        Dim binler As Object() = {"Katrilyon", "Trilyon", "Milyar", "Milyon", "Bin", ""}
        Dim xbas(3) As Integer
        çevir = ""
        Dim say As Integer
        say = Len(sayi)
        Dim basamak_kontrol As Integer = 18
        ' PadLeft never shortens, so input longer than 18 characters keeps its length and only its
        ' first 18 characters are read.
        sayi = sayi.PadLeft(basamak_kontrol, "0")
        ' 18 / 3 - 1 = 5, giving six three-digit groups that line up with the six entries of
        ' binler.
        For s As Integer = 0 To basamak_kontrol / 3 - 1
            ' Each character is converted to Integer, so sayi may hold only digits; a sign or
            ' decimal separator throws.
            xbas(1) = Mid(sayi, s * 3 + 1, 1)
            xbas(2) = Mid(sayi, s * 3 + 2, 1)
            xbas(3) = Mid(sayi, s * 3 + 3, 1)

            If xbas(1) = 0 Then
                sonuc = ""
            ElseIf xbas(1) = 1 Then
                sonuc = "Yüz"
            Else
                sonuc = birler(xbas(1)) & "Yüz"
            End If
            sonuc = sonuc & onlar(xbas(2)) & birler(xbas(3))
            ' An all-zero group adds nothing, not even its scale word, so 1000000 gives
            ' "BirMilyon" with no "Bin".
            If sonuc <> "" Then
                sonuc = sonuc & binler(s)
            End If
            ' A thousands group of exactly one reads "Bin", while 2000 gives "İkiBin"; other
            ' scales keep "Bir", as in "BirMilyon".
            If s > 1 And sonuc = "BirBin" Then
                sonuc = "Bin"
            End If
            If sonuc <> "" Then
                çevir = çevir & sonuc & ""
            End If
        Next
        ' No non-zero group, as for "0", gives "Sıfır".
        If Trim(çevir) = "" Then çevir = "Sıfır"
        Return Trim(çevir)
    End Function

    Private Sub BKDV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same re-formatting as BToplam_TextChanged: "180" becomes "180.00".
        BKDV.Text = CDbl(BKDV.Text).ToString("N2")
    End Sub

    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Writes one fixed-width record for the note to a fixed text file, then starts an external
    ''' program with a fixed command line.
    ''' </summary>
    Private Sub TXTVER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim AdBelgeNo1, AdTipi, AdAciklama1, AdCariKodu1, AdUnvan1, AdAy1, AdGun1 As String
        Dim BelgeNoBoyu, AciklamaBoyu, CariKoduBoyu, UnvanBoyu, AyBoyu, GunBoyu As String

        ' FreeFile gives an unused file number for the FileOpen, PrintLine and FileClose calls.
        Dim DosyaAcD As Short = FreeFile()
        Dim DosyaAcK As String

        DosyaAcK = "D:\nortenix60\DATATS10\A1234567.TXT"

        ' The width variables are Strings holding numbers; they convert back to numbers for the
        ' subtraction inside Space.
        BelgeNoBoyu = 8
        ' Every field is padded with spaces to a fixed width. A value longer than its width gives
        ' Space a negative count, which throws before the file is opened.
        AdBelgeNo1 = BBelgeNo.Text + Space(BelgeNoBoyu - Len(BBelgeNo.Text))
        AdTipi = "A"
        AciklamaBoyu = 50
        AdAciklama1 = BAçıklama.Text + Space(AciklamaBoyu - Len(BAçıklama.Text))
        CariKoduBoyu = 15
        AdCariKodu1 = BCariKodu.Text + Space(CariKoduBoyu - Len(BCariKodu.Text))
        UnvanBoyu = 25
        AdUnvan1 = BÜnvan1.Text + Space(UnvanBoyu - Len(BÜnvan1.Text))
        AyBoyu = 2
        AdAy1 = BAy.Text + Space(AyBoyu - Len(BAy.Text))
        GunBoyu = 2
        AdGun1 = BGün.Text + Space(GunBoyu - Len(BGün.Text))

        ' OpenMode.Output replaces any existing file, so each click leaves exactly one record in
        ' it.
        FileOpen(DosyaAcD, DosyaAcK, OpenMode.Output)
        ' Record layout: "BS", number (8), "A", description (50), customer code (15), name (25),
        ' "A", month (2), day (2), then "99999999", 114 characters in all.
        PrintLine(DosyaAcD, "BS" + AdBelgeNo1 + AdTipi + AdAciklama1 + AdCariKodu1 + AdUnvan1 + "A" + AdAy1 + AdGun1 + "99999999")

        FileClose(DosyaAcD)

        ' The message box blocks, so the external program below starts only after it is dismissed.
        MsgBox("txt hazır")

        Dim bf As String = "D:\NORTENIX60\dsoftw D:\NORTENIX60\onln05ft" + " " + "0510111" + "FE" + "000099990000000099999999" + "SA1234567" + " " + "00000000" + " " + "ZZZZZZZZ" + " " + "d:\NORTENIX60\DATATS10"

        ' Shell starts the program and returns without waiting for it to finish.
        Shell(bf, AppWinStyle.NormalFocus)

    End Sub

    ''' <summary>
    ''' Adds a new line or changes the one picked in the grid, depending on the button caption. It
    ''' then recomputes the totals from the stored lines, writes them to the header and posts the
    ''' note's stock movements again.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        ' The grid's row count sets both the 20-line limit and the next line number below.
        SatırSayısı.Text = dg1.Rows.Count
        ' SatırSayısı.Text converts to a number for the comparison, so once 20 rows are shown no
        ' line can be added or changed.
        If SatırSayısı.Text >= 20 Then
            MsgBox("Belge En fazla 20 Satırdan Oluşabilir")
            HStokKodu.Select()
            Exit Sub
        End If
        Dim Mesaj As MsgBoxResult
        If EKLE.Text = "+ EKLE" Then Mesaj = MsgBox("Satır EKLE işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If EKLE.Text = "= DEĞİŞTİR" Then Mesaj = MsgBox("Satır DEĞİŞTİR işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        ' Each prompt is asked twice; a No at either one stops before anything is checked or
        ' written.
        If Mesaj = MsgBoxResult.No Then Exit Sub
        If EKLE.Text = "+ EKLE" Then Mesaj = MsgBox("Tekrar : Satır EKLE işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If EKLE.Text = "= DEĞİŞTİR" Then Mesaj = MsgBox("Tekrar : Satır DEĞİŞTİR işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If Mesaj = MsgBoxResult.No Then Exit Sub
        If BCariKodu.Text = "" Then
            MsgBox("Cari Kodu Seçiniz.")
            BCariKodu.Select()
            Exit Sub
        End If
        ' CDbl needs numeric text here; the Leave handlers keep HTutar formatted as a number.
        If CDbl(HTutar.Text) = 0 Then
            MsgBox("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.")
            HStokKodu.Select()
            Exit Sub
        End If
        ' A note number of "0" counts as missing, the same as an empty one.
        If BBelgeNo.Text = "0" Or BBelgeNo.Text = "" Then
            MsgBox("Dikkat.Belge numarasını kontrol ediniz.")
            HStokKodu.Select()
            Exit Sub
        End If

        ' Amount with VAT: 100 at rate "18" gives 118.
        Dim HTutarKdvli As String = CDbl(HTutar.Text) * (CDbl(HKdvOranı.Text) / 100) + CDbl(HTutar.Text)
        ' A new line is numbered after the note's lines; a changed one keeps HHSatırno.
        If EKLE.Text = "+ EKLE" Then SatırSayısı.Text = SatırSayısı.Text + 1

        Dim Baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KomutH As New OleDb.OleDbCommand
        Baglanti.Open()
        KomutH.Connection = Baglanti
        If EKLE.Text = "+ EKLE" Then
            ' OleDb binds "?" placeholders by position, so the AddWithValue order must match the
            ' column list; the names passed are ignored.
            KomutH.CommandText = "insert into SIRSALIYEH ( [HBelgeNo], [HStokKodu], [HStokAdı], [HKdvOranı], [HBirim], [HMiktar], [HFiyat], [HTutar],[HkdvliTutar],[HSatırNo]) VALUES (?,?,?,?,?,?,?,?,?,?)"
            KomutH.Parameters.AddWithValue("?", BBelgeNo.Text)
            KomutH.Parameters.AddWithValue("?", HStokKodu.Text)
            KomutH.Parameters.AddWithValue("?", HStokAdı.Text)
            KomutH.Parameters.AddWithValue("?", HKdvOranı.Text)
            KomutH.Parameters.AddWithValue("?", HBirim.Text)
            KomutH.Parameters.AddWithValue("?", HMiktar.Text)
            KomutH.Parameters.AddWithValue("?", HFiyat.Text)
            KomutH.Parameters.AddWithValue("?", HTutar.Text)
            KomutH.Parameters.AddWithValue("?", HTutarKdvli)
            KomutH.Parameters.AddWithValue("?", SatırSayısı.Text)
        End If
        If EKLE.Text = "= DEĞİŞTİR" Then
            ' The last two values fill the WHERE clause: line number, then note number.
            KomutH.CommandText = "UPDATE SIRSALIYEH SET [HStokKodu]=?, [HStokAdı]=?, [HKdvOranı]=?, [HBirim]=?, [HMiktar]=?, [HFiyat]=?, [HTutar]=?,[HkdvliTutar]=? where HSatırno= ? and HBelgeNo= ?"
            KomutH.Parameters.AddWithValue("?", HStokKodu.Text)
            KomutH.Parameters.AddWithValue("?", HStokAdı.Text)
            KomutH.Parameters.AddWithValue("?", HKdvOranı.Text)
            KomutH.Parameters.AddWithValue("?", HBirim.Text)
            KomutH.Parameters.AddWithValue("?", HMiktar.Text)
            KomutH.Parameters.AddWithValue("?", HFiyat.Text)
            KomutH.Parameters.AddWithValue("?", HTutar.Text)
            KomutH.Parameters.AddWithValue("?", HTutarKdvli)
            KomutH.Parameters.AddWithValue("?", HHSatırno.Text)
            KomutH.Parameters.AddWithValue("?", BBelgeNo.Text)
        End If
        KomutH.ExecuteNonQuery()
        Baglanti.Close()

        ' Reading the lines back after the write shows the stored state, including a new line's
        ' number.
        Dim Tablo As New OleDb.OleDbDataAdapter("select * from SIRSALIYEH where HBelgeNo=?", Baglanti)
        Tablo.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        Baglanti.Open()
        Dim Satırlar As New DataTable
        Tablo.Fill(Satırlar)
        dg1.DataSource = Satırlar
        Baglanti.Close()

        ' Totals: net and gross sums, then VAT per rate on the net amounts of that rate.
        Dim Toplamlar As New OleDb.OleDbDataAdapter("SELECT SUM (HTutar), SUM (HKdvliTutar) FROM SIRSALIYEH where HBelgeNo=?", Baglanti)
        Toplamlar.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        Baglanti.Open()
        Dim ToplamTablo As New DataTable
        Toplamlar.Fill(ToplamTablo)
        Baglanti.Close()
        ' The net sum is formatted, the gross sum is left as returned; both come from the stored
        ' lines, so they include the line just written.
        BToplam.Text = CDbl(ToplamTablo.Rows(0).ItemArray(0).ToString).ToString("N2")
        BYekün.Text = ToplamTablo.Rows(0).ItemArray(1).ToString
        For Each Oran As String In {"01", "08", "18"}
            Dim Kdv As New OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM SIRSALIYEH where HBelgeNo=? and HKDVOranı=? ", Baglanti)
            Kdv.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            Kdv.SelectCommand.Parameters.AddWithValue("?", Oran)
            Baglanti.Open()
            Dim KdvTablo As New DataTable
            Kdv.Fill(KdvTablo)
            Baglanti.Close()
            Dim KdvTutarı As Double = 0
            ' Example: lines at "08" totalling 250 give 250 × 8 / 100 = 20, shown as "20.00".
            ' Lines at any other rate, such as the "00" the entry row resets to, count in the
            ' totals but in none of these three boxes.
            If KdvTablo.Rows(0).ItemArray(0).ToString <> "" Then KdvTutarı = CDbl(KdvTablo.Rows(0).ItemArray(0).ToString) * CDbl(Oran) / 100
            If Oran = "01" Then BKdv1.Text = KdvTutarı.ToString("N2")
            If Oran = "08" Then BKdv8.Text = KdvTutarı.ToString("N2")
            If Oran = "18" Then BKdv18.Text = KdvTutarı.ToString("N2")
        Next
        ' BKDV is gross minus net; VB converts both texts to numbers, so BYekün "118" and BToplam
        ' "100.00" give 18, shown as "18.00".
        BKDV.Text = CDbl(BYekün.Text - BToplam.Text).ToString("N2")

        Dim KomutB As New OleDb.OleDbCommand
        Baglanti.Open()
        KomutB.Connection = Baglanti
        ' The header totals and notes are written here already, without waiting for KAYDET.
        KomutB.CommandText = "UPDATE SIRSALIYEB SET [BToplam]=?, [BKDV]=?, [BYekün]=?, [BAçıklama1]=?, [BAçıklama2]=? where BBelgeNo= ?"
        KomutB.Parameters.AddWithValue("?", BToplam.Text)
        KomutB.Parameters.AddWithValue("?", BKDV.Text)
        KomutB.Parameters.AddWithValue("?", BYekün.Text)
        KomutB.Parameters.AddWithValue("?", BAçıklama1.Text)
        KomutB.Parameters.AddWithValue("?", BAçıklama2.Text)
        KomutB.Parameters.AddWithValue("?", BBelgeNo.Text)
        KomutB.ExecuteNonQuery()
        Baglanti.Close()
        ' Movements are reposted after every line change, so FIS_STOK follows the stored lines.
        StokHareketleri()

        HStokKodu.Text = ""
        HStokAdı.Text = ""
        ' The rate resets to "00", the amounts to "0" and the caption to add mode, so the next
        ' EKLE inserts unless a grid line is clicked first.
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        EKLE.Text = "+ EKLE"
        MsgBox("İrsaliye kaydedildi.")
        HStokKodu.Select()
    End Sub

    ''' <summary>
    ''' Posts the note's stock movements again: its SIRSALIYE rows in FIS_STOK are deleted and
    ''' every SIRSALIYEH line is written back as an outgoing movement with the header's date,
    ''' description and customer, as SİrsaliyeEkle's KAYDET first posts them.
    ''' </summary>
    Private Sub StokHareketleri()
        Dim Baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim Komut As New OleDb.OleDbCommand
        Baglanti.Open()
        Komut.Connection = Baglanti
        ' Deleting first keeps reposting from duplicating movements; the match on both the number
        ' and the type SIRSALIYE leaves other documents' rows alone.
        Komut.CommandText = "delete * from FIS_STOK where BelgeNo=? and BelgeTürü='SIRSALIYE'"
        Komut.Parameters.AddWithValue("?", BBelgeNo.Text)
        Komut.ExecuteNonQuery()
        ' The command object is reused, so its parameters are cleared before the insert's single
        ' placeholder is bound.
        Komut.Parameters.Clear()
        ' Each line joined to its header becomes one row: quantity goes to Çıkan, price to Alacak
        ' and the note number to both FişNo and BelgeNo. A note with no header row joins to
        ' nothing and ends with no movements.
        Komut.CommandText = "INSERT INTO FIS_STOK ( FişNo,Tarih, StokKodu, StokAdı, Açıklama,BelgeTürü, Çıkan, BelgeNo, Alacak, Tutar, Kdvli, CariKodu ) SELECT SIRSALIYEH.HBelgeNo, SIRSALIYEB.BTarih, SIRSALIYEH.HStokKodu, SIRSALIYEH.HStokAdı, SIRSALIYEB.BAçıklama,'SIRSALIYE', SIRSALIYEH.HMiktar, SIRSALIYEH.HBelgeNo, SIRSALIYEH.HFiyat, SIRSALIYEH.HTutar, SIRSALIYEH.HKDVliTutar, SIRSALIYEB.BCariKodu FROM SIRSALIYEH, SIRSALIYEB WHERE SIRSALIYEB.BBelgeNo=SIRSALIYEH.HBelgeNo and SIRSALIYEH.HBelgeNo= ?"
        Komut.Parameters.AddWithValue("?", BBelgeNo.Text)
        Komut.ExecuteNonQuery()
        Baglanti.Close()
    End Sub

    ''' <summary>
    ''' Loads the clicked line into the entry row and switches EKLE to change mode. Column 9 holds
    ''' the line number.
    ''' </summary>
    Private Sub dg1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick
        ' A click on the column header row has index -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        ' Cells are read by position; columns 0 and 8 are not loaded, and EKLE always recomputes
        ' the VAT-inclusive amount itself.
        HStokKodu.Text = dg1.Item(1, e.RowIndex).Value
        HStokAdı.Text = dg1.Item(2, e.RowIndex).Value
        HKdvOranı.Text = dg1.Item(3, e.RowIndex).Value
        HBirim.Text = dg1.Item(4, e.RowIndex).Value
        HMiktar.Text = dg1.Item(5, e.RowIndex).Value
        HFiyat.Text = dg1.Item(6, e.RowIndex).Value
        HTutar.Text = dg1.Item(7, e.RowIndex).Value
        HHSatırno.Text = dg1.Item(9, e.RowIndex).Value
        EKLE.Text = "= DEĞİŞTİR"
    End Sub

    ''' <summary>
    ''' Enter looks the typed stock code up in STOK and fills the line from it, the price from the
    ''' customer's price list.
    ''' </summary>
    Private Sub HStokKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HStokKodu.KeyDown
        If e.KeyValue = Keys.Enter Then
            Dim Baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim Adaptor As New OleDb.OleDbDataAdapter("select * from STOK where StokKodu=? ", Baglanti)
            Adaptor.SelectCommand.Parameters.AddWithValue("?", HStokKodu.Text)
            Baglanti.Open()
            Dim Tablo As New DataTable
            Adaptor.Fill(Tablo)
            Baglanti.Close()
            ' On a miss the stock fields are cleared and the price set to 0; quantity and amount
            ' keep what they held.
            If Tablo.Rows.Count = 0 Then
                MsgBox(HStokKodu.Text & " Kodlu stok kartı bulunamadı.")
                HStokKodu.Text = ""
                HStokAdı.Text = ""
                HKdvOranı.Text = ""
                HBirim.Text = ""
                HFiyat.Text = "0"
                HStokKodu.Select()
                Exit Sub
            End If
            ' STOK columns are read by position: code 0, name 3, unit 4, VAT rate 5, and the four
            ' prices 7 to 10.
            HStokKodu.Text = Tablo.Rows(0).ItemArray(0).ToString
            HStokAdı.Text = Tablo.Rows(0).ItemArray(3).ToString
            HKdvOranı.Text = Tablo.Rows(0).ItemArray(5).ToString
            HBirim.Text = Tablo.Rows(0).ItemArray(4).ToString
            ' Only "Fiyat1" to "Fiyat4" pick a price; any other price list name leaves HFiyat as
            ' it was.
            If BUygulanacakFiyat.Text = "Fiyat1" Then HFiyat.Text = Tablo.Rows(0).ItemArray(7).ToString
            If BUygulanacakFiyat.Text = "Fiyat2" Then HFiyat.Text = Tablo.Rows(0).ItemArray(8).ToString
            If BUygulanacakFiyat.Text = "Fiyat3" Then HFiyat.Text = Tablo.Rows(0).ItemArray(9).ToString
            If BUygulanacakFiyat.Text = "Fiyat4" Then HFiyat.Text = Tablo.Rows(0).ItemArray(10).ToString
            HMiktar.Select()
        End If
    End Sub

    Private Sub HFiyat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HFiyat.Leave
        ' Only the exact text "0" skips; "0.0000" from an earlier format goes on and gives an
        ' amount of 0.
        If HFiyat.Text = "0" Then Exit Sub
        ' Example: price 12.5 and quantity 4 give 50, shown as "50.00", with the price shown as
        ' "12.5000".
        HTutar.Text = CDbl(HFiyat.Text) * CDbl(HMiktar.Text)
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub

    Private Sub HMiktar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HMiktar.Leave
        ' A zero quantity leaves the amount alone; the amount is price times quantity.
        If HMiktar.Text <> 0 Then HTutar.Text = CDbl(HFiyat.Text) * CDbl(HMiktar.Text)
        ' Both fields are re-formatted even when the quantity is zero, so price and amount always
        ' leave this handler as N4 and N2 text.
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub

    ''' <summary>
    ''' Saves the header's totals and notes, posts the note's stock movements again from its lines,
    ''' then goes back to a reloaded list.
    ''' </summary>
    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click
        If MsgBox("Belge KAYIT edilsin mi?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim Baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim Komut As New OleDb.OleDbCommand
        Baglanti.Open()
        Komut.Connection = Baglanti
        ' Writes whatever the total boxes show, as set by Load or the last EKLE; nothing is
        ' recomputed here.
        Komut.CommandText = "UPDATE SIRSALIYEB SET [BToplam]=?, [BKDV]=?, [BYekün]=?, [BAçıklama1]=?, [BAçıklama2]=? where BBelgeNo= ?"
        Komut.Parameters.AddWithValue("?", BToplam.Text)
        Komut.Parameters.AddWithValue("?", BKDV.Text)
        Komut.Parameters.AddWithValue("?", BYekün.Text)
        Komut.Parameters.AddWithValue("?", BAçıklama1.Text)
        Komut.Parameters.AddWithValue("?", BAçıklama2.Text)
        Komut.Parameters.AddWithValue("?", BBelgeNo.Text)
        Komut.ExecuteNonQuery()
        Baglanti.Close()
        StokHareketleri()
        MsgBox("İrsaliye kaydedildi.")
        ' Closing the list's default instance disposes it, so the next Show creates a new instance
        ' that loads its data again.
        SİrsaliyeListe.Close()
        SİrsaliyeListe.Show()
        Me.Close()
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        ' Closes without writing anything; what EKLE already stored stays, while header notes
        ' edited since the last EKLE are not saved.
        Me.Close()
        SİrsaliyeListe.Show()

    End Sub


End Class
