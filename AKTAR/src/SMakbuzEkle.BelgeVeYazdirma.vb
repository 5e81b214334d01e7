' Handles entry and printing of a receipt whose header number is BBelgeNo and whose lines are
' stored in SMakbuzH of the Jet DATA.mdb database. Loading the form checks a license file, fills
' the date and time, and sets the line defaults. EKLE inserts one line, reloads all lines of the
' receipt into dg1, and recomputes the gross total, 20 percent withholding, net, VAT and grand
' total. Each total box reformats itself to N2 on every change, and the grand total also writes
' itself out in words through AFisDegistir.çevir. PrintPage draws header fields, lines and totals
' at positions read from the first FIS_DIZAYNI row.
Imports System.Data.OleDb

Partial Public Class SMakbuzEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one line to the open receipt after a Yes answer, then rebuilds every total from the
    ''' grid, so the totals cover all saved lines of this receipt number and not only the new one.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        Dim yt As MsgBoxResult = MsgBox("Satır EKLE işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If yt = MsgBoxResult.No Then Exit Sub

        ' A header in SMakbuzB with this number means the receipt is already saved, so no line is
        ' added to it; BBelgeNo_KeyDown runs the same check earlier, when the number is typed.
        Dim baglan As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim adaptor As New OleDb.OleDbDataAdapter("select * from SMakbuzB where bbelgeno=?", baglan)
        adaptor.SelectCommand.Parameters.AddWithValue("@bbelgeno", BBelgeNo.Text)
        baglan.Open()
        Dim datatable As New DataTable()
        adaptor.Fill(datatable)
        baglan.Close()
        Dim kayitsayisi As Double = datatable.Rows.Count
        If kayitsayisi > 0 Then
            MsgBox("Belge numarasını değiştiriniz.")
            BBelgeNo.Select()
            Exit Sub
        End If

        ' Only the exact text "0" is caught here; the numeric check below rejects empty or
        ' non-numeric amounts and rates, which would otherwise fail in the arithmetic that
        ' follows.
        If HTutar.Text = "0" Then
            MsgBox("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.")
            HTutar.Select()
            Exit Sub
        End If

        If Not IsNumeric(HTutar.Text) Or Not IsNumeric(HKdvOranı.Text) Then
            MsgBox("Dikkat.Hareket Satırındaki TUTAR ve KDV oranı sayı olmalıdır.")
            HTutar.Select()
            Exit Sub
        End If

        Dim kdvtutar As String
        ' Amount with VAT, computed by late-bound arithmetic on the box texts: amount 100 and rate
        ' 18 give 100 * 0.18 + 100 = 118, which is kept as text and saved into HkdvliTutar.
        kdvtutar = HTutar.Text * (HKdvOranı.Text / 100) + HTutar.Text

        Dim baglan1 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDbCommand
        baglan1.Open()
        komut.Connection = baglan1
        ' OleDb binds ? placeholders by position, so the order of the AddWithValue calls must
        ' match this column list; the parameter names play no part.
        komut.CommandText = "insert into SMakbuzH ( [HBelgeNo], [HStokAdı], [HKdvOranı], [HTutar],[HkdvliTutar]) VALUES (?, ?, ?, ?, ?)"
        komut.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
        komut.Parameters.AddWithValue("@HStokAdi", HStokAdı.Text)
        komut.Parameters.AddWithValue("@HKdvOrani", HKdvOranı.Text)
        komut.Parameters.AddWithValue("@HTutar", HTutar.Text)
        komut.Parameters.AddWithValue("@HkdvliTutar", kdvtutar)
        komut.ExecuteNonQuery()
        baglan1.Close()


        Dim baglan2 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Reloads every line of this receipt, including the one just inserted, and binds them to
        ' dg1; the totals below are summed from the grid cells.
        Dim adaptor1 As New OleDb.OleDbDataAdapter("select * from SMakbuzH where HBelgeNo=?", baglan2)
        adaptor1.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
        baglan2.Open()
        Dim datatable1 As New DataTable()
        adaptor1.Fill(datatable1)
        dg1.DataSource = datatable1
        baglan2.Close()
        ' The line inputs return to their defaults (empty name, rate 18, amount 0), ready for the
        ' next line.
        HStokAdı.Text = ""
        HKdvOranı.Text = "18"
        HTutar.Text = "0"

        'TOPLAM BÖLÜMÜ
        Dim satirsayisi As Double
        satirsayisi = dg1.Rows.Count

        ' With no rows the method stops here, and the total boxes keep whatever they showed
        ' before.
        If satirsayisi = 0 Or satirsayisi = -1 Then
            MsgBox("satır boş")
            Exit Sub
        End If
        'Toplam toplaması
        Dim icsatirtoplam As Double = 0
        ' Column 7 is summed for 1 to 10 rows below; larger grids are summed in a loop.
        If satirsayisi = 1 Then icsatirtoplam = dg1.Item(7, 0).Value
        If satirsayisi = 2 Then icsatirtoplam = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value
        If satirsayisi = 3 Then icsatirtoplam = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value
        If satirsayisi = 4 Then icsatirtoplam = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value
        If satirsayisi = 5 Then icsatirtoplam = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value + dg1.Item(7, 4).Value
        If satirsayisi = 6 Then icsatirtoplam = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value + dg1.Item(7, 4).Value + dg1.Item(7, 5).Value
        If satirsayisi = 7 Then icsatirtoplam = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value + dg1.Item(7, 4).Value + dg1.Item(7, 5).Value + dg1.Item(7, 6).Value
        If satirsayisi = 8 Then icsatirtoplam = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value + dg1.Item(7, 4).Value + dg1.Item(7, 5).Value + dg1.Item(7, 6).Value + dg1.Item(7, 7).Value
        If satirsayisi = 9 Then icsatirtoplam = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value + dg1.Item(7, 4).Value + dg1.Item(7, 5).Value + dg1.Item(7, 6).Value + dg1.Item(7, 7).Value + dg1.Item(7, 8).Value
        If satirsayisi = 10 Then icsatirtoplam = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value + dg1.Item(7, 4).Value + dg1.Item(7, 5).Value + dg1.Item(7, 6).Value + dg1.Item(7, 7).Value + dg1.Item(7, 8).Value + dg1.Item(7, 9).Value
        ' The loop starts from the zero set above, so for any count it gives the same sum the
        ' fixed expressions give for up to ten rows.
        If satirsayisi > 10 Then
            For i As Integer = 0 To CInt(satirsayisi) - 1
                icsatirtoplam = icsatirtoplam + dg1.Item(7, i).Value
            Next
        End If
        BToplam.Text = icsatirtoplam

        Dim stopajtoplam As Double
        ' Withholding is 20 percent of the subtotal: 1000 gives 200, and the net computed next is
        ' 1000 - 200 = 800.
        stopajtoplam = icsatirtoplam / 100 * 20
        BStopaj.Text = stopajtoplam

        Dim net As Double
        net = icsatirtoplam - stopajtoplam
        BNetToplam.Text = net


        'KDV Toplaması
        Dim kdvtoplam As Double = 0
        ' Column 8 follows the same row rule as the subtotal, so both sums always cover
        ' the same rows.
        If satirsayisi = 1 Then kdvtoplam = dg1.Item(8, 0).Value
        If satirsayisi = 2 Then kdvtoplam = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value
        If satirsayisi = 3 Then kdvtoplam = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value
        If satirsayisi = 4 Then kdvtoplam = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value
        If satirsayisi = 5 Then kdvtoplam = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value + dg1.Item(8, 4).Value
        If satirsayisi = 6 Then kdvtoplam = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value + dg1.Item(8, 4).Value + dg1.Item(8, 5).Value
        If satirsayisi = 7 Then kdvtoplam = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value + dg1.Item(8, 4).Value + dg1.Item(8, 5).Value + dg1.Item(8, 6).Value
        If satirsayisi = 8 Then kdvtoplam = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value + dg1.Item(8, 4).Value + dg1.Item(8, 5).Value + dg1.Item(8, 6).Value + dg1.Item(8, 7).Value
        If satirsayisi = 9 Then kdvtoplam = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value + dg1.Item(8, 4).Value + dg1.Item(8, 5).Value + dg1.Item(8, 6).Value + dg1.Item(8, 7).Value + dg1.Item(8, 8).Value
        If satirsayisi = 10 Then kdvtoplam = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value + dg1.Item(8, 4).Value + dg1.Item(8, 5).Value + dg1.Item(8, 6).Value + dg1.Item(8, 7).Value + dg1.Item(8, 8).Value + dg1.Item(8, 9).Value
        If satirsayisi > 10 Then
            For i As Integer = 0 To CInt(satirsayisi) - 1
                kdvtoplam = kdvtoplam + dg1.Item(8, i).Value
            Next
        End If
        ' VAT is the column 8 sum less the subtotal; one line of 100 at 18 percent gives 118 - 100
        ' = 18. BToplam.Text already holds N2 text here, reformatted by its TextChanged handler.
        ' The grand total then adds this to the net: 80 + 18 = 98.
        BKDV.Text = kdvtoplam - BToplam.Text

        'Genel Toplam
        BYekün.Text = net + BKDV.Text

        ' Focus returns to the stock name so the next line can be typed at once.
        HStokAdı.Select()
    End Sub

    Private Sub BBelgeNo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BBelgeNo.Enter
    End Sub

    Private Sub BBelgeNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BBelgeNo.KeyDown
        ' On Enter the receipt number is checked for blanks and for an existing
        ' header before focus moves to the day field.
        If e.KeyValue = Keys.Enter Then

            ' Empty text and one to three spaces all count as blank; spaces can arrive only by
            ' pasting, since KeyPress drops them when typed.
            If BBelgeNo.Text = "" Or BBelgeNo.Text = " " Or BBelgeNo.Text = "  " Or BBelgeNo.Text = "   " Then
                MsgBox("Belge numarası boş olamaz.")
                BBelgeNo.Select()
            Else

                ' Same SMakbuzB header check as in EKLE, done here so a used number is reported
                ' before any line is entered.
                Dim baglan As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
                Dim adaptor As New OleDb.OleDbDataAdapter("select * from SMakbuzB where bbelgeno=?", baglan)
                adaptor.SelectCommand.Parameters.AddWithValue("@bbelgeno", BBelgeNo.Text)
                baglan.Open()
                Dim datatable As New DataTable()
                adaptor.Fill(datatable)
                baglan.Close()
                Dim kayitsayisi As Double = datatable.Rows.Count
                If kayitsayisi > 0 Then
                    MsgBox("Belge numarasını değiştiriniz.")
                    BBelgeNo.Select()
                Else
                    BGün.Select()
                End If
            End If
        End If
    End Sub

    Private Sub BBelgeNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BBelgeNo.KeyPress
        ' Only digits and backspace are let through typing. Pasted text does not pass
        ' through KeyPress.
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub BBelgeNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BBelgeNo.TextChanged
        ' The description takes the form "S.Ft. <number> - <title>"; BÜnvan_TextChanged builds the
        ' same text, so a change in either box keeps it current.
        BAçıklama.Text = "S.Ft. " + BBelgeNo.Text + " - " + BÜnvan1.Text
    End Sub

    Private Sub BCariKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Opens the account picker as a modal dialog; Button1 also answers F3 in Button1_KeyDown.
        MCariWin.ShowDialog()
    End Sub

    Private Sub SMakbuz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The file content is compared with a fixed value. Any other content applies the demo
        ' limit, which is reached when the count shown on SMakbuzListe equals 20; a missing file
        ' closes the form.
        Dim fullPath As String = "c:\windows\lisanssys.txt"
        If System.IO.File.Exists(fullPath) Then
            Dim metin1 As String = System.IO.File.ReadAllText("C:\windows\lisanssys.Txt")
            If metin1 = "157100" Then
            Else
                If SMakbuzListe.KayıtSayısı.Text = 20 Then
                    MsgBox("Demoda en fazla 20 adet Makbuz girebilirsiniz.")
                    Me.Close()
                    SMakbuzListe.Close()
                    SMakbuzListe.Show()
                End If
            End If
        Else
            MsgBox("Lisans hatası : Lisans dosyası bulunamadı.")
            Me.Close()
        End If

        ' Line input defaults, the same as those EKLE restores after each line except for the name
        ' placeholder.
        HStokAdı.Text = "..."
        HKdvOranı.Text = "18"
        HTutar.Text = "0"

        BGün.Text = Today.Day
        BAy.Text = Today.Month
        BYıl.Text = Today.Year
        BYıl.Text = Today.Year

        Dim sayi1 As Integer
        Dim sayi2 As Integer
        ' Day and month are padded to two digits, so day 5 becomes "05".
        sayi1 = BGün.Text
        BGün.Text = Format(sayi1, "00")

        sayi2 = BAy.Text
        BAy.Text = Format(sayi2, "00")

        Dim saat As Integer
        Dim Dakikaaa As Integer
        ' The time is shown as HH:mm; 9:07 gives "09:07".
        saat = Now.Hour.ToString
        Dakikaaa = Now.Minute.ToString

        Dim SA As String
        Dim Dk As String
        Dim Tam As String

        SA = Format(saat, "00")
        Dk = Format(Dakikaaa, "00")
        Tam = SA + ":" + Dk

        BSaat.Text = Tam


        HStokAdı.Select()
    End Sub

    Private Sub BÜnvan_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BÜnvan1.TextChanged
        BAçıklama.Text = "S.Ft. " + BBelgeNo.Text + " - " + BÜnvan1.Text
    End Sub

    Private Sub HFiyat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Enter in the price box moves focus to the amount.
        If e.KeyValue = Keys.Enter Then
            HTutar.Select()
        End If
    End Sub

    Private Sub BToplam_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BToplam.TextChanged
        ' Rewrites the value with two decimals and group separators; from then on, every reader of
        ' the box, including the VAT step and printing, sees the N2 string.
        BToplam.Text = CDbl(BToplam.Text).ToString("N2")
    End Sub

    Private Sub BStopaj_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BStopaj.TextChanged
        ' Same N2 reformatting as BToplam.
        BStopaj.Text = CDbl(BStopaj.Text).ToString("N2")
    End Sub

    Private Sub BNetToplam_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNetToplam.TextChanged
        ' Same N2 reformatting as BToplam.
        BNetToplam.Text = CDbl(BNetToplam.Text).ToString("N2")
    End Sub

    Private Sub BKDV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BKDV.TextChanged
        ' Same N2 reformatting as BToplam.
        BKDV.Text = CDbl(BKDV.Text).ToString("N2")
    End Sub

    ''' <summary>
    ''' Formats the total and writes it out in words into yyekün, which KAYDET saves as BYYekün: 980
    ''' gives "DokuzYüzSeksenTL SıfırKr".
    ''' </summary>
    Private Sub BYekün_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BYekün.TextChanged
        BYekün.Text = CType(BYekün.Text, Double).ToString("N2")
        ' s keeps the N2 text; each comparison with a number below converts it back to a Double,
        ' while Mid cuts characters by position.
        Dim s As String = BYekün.Text
        Dim s1 As String
        Dim s2 As String
        ' Lira and kuruş are cut from the N2 text by position, as in the sales screens.
        s1 = "0"
        If s = 0 Then s1 = "0"
        If s < 10 And s > 0 Then s1 = Mid(s, 1, 1)
        If s < 100 And s >= 10 Then s1 = Mid(s, 1, 2)
        If s < 1000 And s >= 100 Then s1 = Mid(s, 1, 3)
        ' Four-digit totals skip the group separator at position 2: "1,234.56" gives lira "1" +
        ' "234" = "1234".
        If s < 10000 And s >= 1000 Then s1 = Mid(s, 1, 1) + Mid(s, 3, 3)
        If s < 100000 And s >= 10000 Then s1 = Mid(s, 1, 2) + Mid(s, 4, 3)
        ' From 100000 up, the lira part is taken from the numeric value itself rather than from
        ' character positions.
        If s >= 100000 Then s1 = Math.Truncate(CDbl(s)).ToString("0")
        s2 = "0"
        If s = 0 Then s2 = "0"
        If s < 10 And s > 0 Then s2 = Mid(s, 3, 2)
        If s < 100 And s >= 10 Then s2 = Mid(s, 4, 2)
        If s < 1000 And s >= 100 Then s2 = Mid(s, 5, 2)
        ' Kuruş are the two digits after the decimal separator: for "1,234.56", Mid(s, 7, 2) gives
        ' "56".
        If s < 10000 And s >= 1000 Then s2 = Mid(s, 7, 2)
        If s < 100000 And s >= 10000 Then s2 = Mid(s, 8, 2)
        ' For larger totals, the last two characters of the N2 text are the kuruş.
        If s >= 100000 Then s2 = Mid(s, Len(s) - 1, 2)
        yyekün.Text = AFisDegistir.çevir(s1) + "TL " + AFisDegistir.çevir(s2) + "Kr"
    End Sub

    Private Sub Button1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Button1.KeyDown
        ' F3 opens the earlier-sales window.
        If e.KeyValue = Keys.F3 Then
            FStokFisWin.Show()
        End If
    End Sub

    Private Sub HStokAdı_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HStokAdı.KeyDown
        ' Enter moves on to the VAT rate.
        If e.KeyValue = Keys.Enter Then
            HKdvOranı.Select()
        End If
    End Sub

    ''' <summary>
    ''' Prints the receipt on one page, every position taken from the first FIS_DIZAYNI row (as the
    ''' sales receipt prints): the account and date fields, the lines from SMakbuzH (service at the
    ''' stock-name column, amount at the amount column), then gross total, withholding (in the
    ''' discount place), net, VAT, withheld VAT, total and the total in words. A y of 0 leaves a
    ''' field out.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' One connection serves both reads, and both tables are filled before any drawing, so the
        ' page is drawn from data held in memory.
        Dim BAğlantı As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim ADaptor As New OleDbDataAdapter("select * from FIS_DIZAYNI", BAğlantı)
        Dim Dizayn As New DataTable
        Dim ADaptor2 As New OleDbDataAdapter("select * from SMakbuzH where HBelgeNo=?", BAğlantı)
        ' The single ? placeholder is bound by position to the receipt number.
        ADaptor2.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        Dim Satırlar As New DataTable
        BAğlantı.Open()
        ADaptor.Fill(Dizayn)
        ADaptor2.Fill(Satırlar)
        BAğlantı.Close()

        Dim yazı As New Font("Tahoma", 10, FontStyle.Regular)
        Dim fırça As New SolidBrush(Color.Black)
        Dim sagaYasla As New StringFormat
        sagaYasla.Alignment = StringAlignment.Far
        ' Pairs of FIS_DIZAYNI column positions (y, x) and the text printed there.
        Dim alanlar As New List(Of Object())
        alanlar.Add(New Object() {12, 13, BCariKodu.Text})
        alanlar.Add(New Object() {14, 15, BÜnvan1.Text})
        alanlar.Add(New Object() {16, 17, BÜnvan2.Text})
        alanlar.Add(New Object() {18, 19, BAdres1.Text})
        alanlar.Add(New Object() {20, 21, BAdres2.Text})
        alanlar.Add(New Object() {22, 23, Bİlçe.Text})
        alanlar.Add(New Object() {24, 25, Bİl.Text})
        alanlar.Add(New Object() {26, 27, BVergiDairesi.Text})
        alanlar.Add(New Object() {28, 29, BVergiNumarası.Text})
        alanlar.Add(New Object() {2, 3, BBelgeNo.Text})
        alanlar.Add(New Object() {4, 5, BGün.Text})
        alanlar.Add(New Object() {6, 7, BAy.Text})
        alanlar.Add(New Object() {8, 9, BYıl.Text})
        alanlar.Add(New Object() {54, 55, BSaat.Text})
        alanlar.Add(New Object() {56, 57, BAçıklama1.Text})
        alanlar.Add(New Object() {58, 59, BAçıklama2.Text})
        alanlar.Add(New Object() {46, 47, yyekün.Text})
        For Each alan As Object() In alanlar
            ' Positions are read by column index from the first layout row, with alan(0) as the y
            ' column and alan(1) as the x column; BBelgeNo, for example, uses columns 2 and 3.
            Dim y As Integer = Dizayn.Rows(0).ItemArray(alan(0))
            Dim x As Integer = Dizayn.Rows(0).ItemArray(alan(1))
            If y <> 0 Then e.Graphics.DrawString(alan(2), yazı, fırça, x, y)
        Next

        ' Lines are 15 units apart, from the first line position of the layout.
        Dim ady As Integer = Dizayn.Rows(0).ItemArray(32)
        Dim adx As Integer = Dizayn.Rows(0).ItemArray(33)
        Dim tuy As Integer = Dizayn.Rows(0).ItemArray(38)
        Dim tux As Integer = Dizayn.Rows(0).ItemArray(39)
        Dim kdy As Integer = Dizayn.Rows(0).ItemArray(80)
        Dim kdx As Integer = Dizayn.Rows(0).ItemArray(81)
        Dim kayma As Integer = 0
        ' Each line prints 15 units below the one before, so the third line lands at ady + 30; the
        ' stock name is drawn whatever its y, while the VAT rate and amount are drawn only when
        ' their y is nonzero.
        For Each satır As DataRow In Satırlar.Rows
            e.Graphics.DrawString(satır("HStokAdı").ToString, yazı, fırça, adx, ady + kayma)
            If kdy <> 0 Then e.Graphics.DrawString(satır("HKdvOranı").ToString, yazı, fırça, kdx, kdy + kayma)
            ' The amount is converted to Double so it prints with two decimals, right-aligned so
            ' that its end falls at tux.
            If tuy <> 0 Then e.Graphics.DrawString(CType(satır("HTutar"), Double).ToString("N2"), yazı, fırça, tux, tuy + kayma, sagaYasla)
            kayma = kayma + 15
        Next

        ' Amounts are right-aligned at their x positions.
        Dim toplamlar As New List(Of Object())
        toplamlar.Add(New Object() {40, 41, BToplam.Text})
        toplamlar.Add(New Object() {82, 83, BStopaj.Text})
        toplamlar.Add(New Object() {84, 85, BNetToplam.Text})
        toplamlar.Add(New Object() {42, 43, BKDV.Text})
        toplamlar.Add(New Object() {86, 87, BTevkifat.Text})
        toplamlar.Add(New Object() {44, 45, BYekün.Text})
        For Each alan As Object() In toplamlar
            ' Same (y, x) lookup as for the header fields, but here the text is right-aligned so
            ' its end falls at x.
            Dim y As Integer = Dizayn.Rows(0).ItemArray(alan(0))
            Dim x As Integer = Dizayn.Rows(0).ItemArray(alan(1))
            If y <> 0 Then e.Graphics.DrawString(alan(2), yazı, fırça, x, y, sagaYasla)
        Next
        ' The receipt always ends on this page, however many lines it has.
        e.HasMorePages = False
    End Sub

End Class
