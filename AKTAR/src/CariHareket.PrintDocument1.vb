' Prints a multi-page account movement report for the customer code in CariKodu, covering the
' dates between Tarih11 and Tarih22, one page per PrintPage call. Every call reloads the header
' parameters from PARAMETRELER and the period's FIS_CARI entries from DATA.mdb, then picks a
' layout branch from the Static page counter sayfa. Page 1 prints the company header, an opening
' balance summed from entries before the start date, and up to 60 rows. Each later page prints up
' to 70 rows under a shorter header. Static carry values pass the running debit total, credit
' total and balance from one page to the next, and HasMorePages tells the print controller whether
' to call again.
Imports System.Data.OleDb

Partial Public Class CariHareket
    Inherits Form

    ''' <summary>
    ''' The print controller calls this once per page until HasMorePages comes back False. The
    ''' queries run again on every call, so the row count that picks and ends pages is the one
    ''' current at that page, not the one seen when printing began.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage


        ' The data source is a relative path, which Jet resolves against the process's current
        ' directory, so the report reads whichever DATA.mdb sits there.
        Dim BaglantısınıAc As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        ' PARAMETRELER supplies the company header. Only its first row is read, by column
        ' position, so the table's column order decides which text lands where.
        Dim Adaptoroku As OleDbDataAdapter = New _
        OleDbDataAdapter("select * from  PARAMETRELER ", BaglantısınıAc)

        ' The connection is opened explicitly, so Fill leaves it open and the Close below is
        ' needed to release the database file.
        BaglantısınıAc.Open()

        Dim Data3 As DataTable = New DataTable
        ' The whole parameter table is loaded, though only its first row is read.
        Adaptoroku.Fill(Data3)
        BaglantısınıAc.Close()

        ''aktarım işlemi


        Dim kayitsayisi1 As Double = Data3.Rows.Count()


        ' An empty parameter table stops the handler before anything is drawn. HasMorePages keeps
        ' its default False, so the job ends with this page blank.
        If kayitsayisi1 = 0 Or kayitsayisi1 = -1 Then

            MsgBox(" Fatura dizaynı bulunamadı.")
            Exit Sub
        End If

        ' Columns 1 to 4 hold the company text that page 1 draws as two header lines; column 0 is
        ' not read.
        Dim Firma123 As String = Data3.Rows(0).ItemArray(1).ToString()
        Dim Firma1223 As String = Data3.Rows(0).ItemArray(2).ToString()
        Dim firma3 As String = Data3.Rows(0).ItemArray(3).ToString()
        Dim firma4 As String = Data3.Rows(0).ItemArray(4).ToString()

        ' Columns 5 and 6 form the third header line, joined by a slash.
        Dim girisyapan As String = Data3.Rows(0).ItemArray(5).ToString()
        Dim birim As String = Data3.Rows(0).ItemArray(6).ToString()
        Dim nakliyeyapan As String = Data3.Rows(0).ItemArray(7).ToString()
        Dim teslimalan As String = Data3.Rows(0).ItemArray(8).ToString()
        Dim Yazici As String = Data3.Rows(0).ItemArray(9).ToString()
        Dim Yazici777 As String = Data3.Rows(0).ItemArray(10).ToString()







        ' One 8-point Tahoma regular font serves headings, rows and totals; the larger page-1
        ' header fonts are created inline.
        Dim fontFamilyName As String = "Tahoma"
        Dim fontSize As Integer = CInt("8")


        ' Far alignment right-aligns each string at its x, so the Vade, Borç, Alacak and Bakiye
        ' columns end at x = 520, 600, 680 and 780, and numbers of different widths line up on
        ' their last digit.
        Dim strAlignment As New StringFormat()
        strAlignment.Alignment = StringAlignment.Far

        ' This second connection carries the movement query, and page 1 reuses it for the two
        ' opening-balance sums.
        Dim BaglantısınıAc1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")


        ' The picker value becomes text in the current culture and is sliced by position, assuming
        ' a day.month.year layout: characters 1-2 are the day, 4-5 the month and 7-10 the year. A
        ' different short-date format would put the wrong digits into the query.
        Dim birim1 As String = CStr(Tarih11.Value)
        Dim tarih455 As String = Mid(birim1, 1, 2)
        Dim tarih322 As String = Mid(birim1, 4, 2)
        Dim tarih266 As String = Mid(birim1, 7, 4)
        ' The end date is sliced the same way, into day, month and year parts.
        Dim tarih33 As String = CStr(Tarih22.Value)
        Dim tarih4551 As String = Mid(tarih33, 1, 2)
        Dim tarih3221 As String = Mid(tarih33, 4, 2)
        Dim tarih2661 As String = Mid(tarih33, 7, 4)


        Dim FISBILGILERI As DataTable
        ' Jet reads date literals between # signs as month/day/year, so the sliced parts are
        ' reordered as month, day, year. Both bounds are inclusive. Rows come sorted by date and
        ' then fişno, which fixes the order in which the running balance builds up across pages.
        Dim FISBILGILERIA As OleDbDataAdapter = New OleDbDataAdapter("select * from FIS_CARI where carikodu=? and (((FIS_CARI.Tarih)>=#" + tarih322 + "/" + tarih455 + "/" + tarih266 + "#)) and  (((FIS_CARI.Tarih)<=#" + tarih3221 + "/" + tarih4551 + "/" + tarih2661 + "#)) ORDER BY Tarih,fişno", BaglantısınıAc1)
        ' OleDb binds ? placeholders by position, not by name, so the parameter name is only a
        ' label. The customer code goes in as a value, not as text inside the SQL.
        FISBILGILERIA.SelectCommand.Parameters.AddWithValue("@carikodu", CariKodu.Text)


        BaglantısınıAc1.Open()
        FISBILGILERI = New DataTable
        FISBILGILERIA.Fill(FISBILGILERI)
        BaglantısınıAc1.Close()

        ' This count decides how many pages exist. Every page compares it with that page's last
        ' row number: 60, 130, 200, 270, then 340 and up by 70.
        Dim kayitsayisi As Integer = FISBILGILERI.Rows.Count()


        ' A customer with no entries in the range leaves before the font and brush are created, so
        ' this path has nothing to dispose, and the job ends after this page.
        If kayitsayisi = 0 Or kayitsayisi = -1 Then
            MsgBox("Hereketi yok.")
            Exit Sub
        End If
        ' The font and brush are created after the early exits and disposed at the end of the
        ' handler.
        Dim satirFont As New Font(fontFamilyName, fontSize, FontStyle.Regular)
        Dim satirFirca As New SolidBrush(Color.Black)


        ' Initialised only on the first call. It selects the branch below: page 1 prints rows 1 to
        ' 60, page 2 rows 61 to 130, page 3 rows 131 to 200, page 4 rows 201 to 270, page 5
        ' rows 271 to 340 and each later page the next 70 rows. It is set back to 1 whenever the
        ' job ends, so the next print starts on page 1.
        Static sayfa As Integer = 1
        ' Debit total carried to the next page, taken from toplamborc at the end of each page that
        ' prints rows.
        Static eski As Double = 0
        ' Credit total carried to the next page, taken from borc.
        Static eskiborc1 As Double = 0
        ' Running balance after the last row of the previous page. Continuation pages print it on
        ' their Nakli Yekün line and continue from it.
        Static eskitoplam As Double = 0

        ' Page 1 is the only branch that ignores the carry values. It rebuilds the starting
        ' balance from entries before the start date, so a new job's first page does not depend on
        ' what an earlier job left in the Static variables.
        If (sayfa = 1) Then


            ' Three header lines from PARAMETRELER are drawn at y = 10, 30 and 50, 20 points
            ' apart.
            e.Graphics.DrawString(Firma123 + " " + Firma1223, New Font("Tahoma", 10, FontStyle.Regular),
            satirFirca, 50, 10)
            e.Graphics.DrawString(firma3 + " " + firma4, New Font("Tahoma", 10, FontStyle.Regular),
            satirFirca, 50, 30)
            e.Graphics.DrawString(girisyapan + " / " + birim, New Font("Tahoma", 10, FontStyle.Regular),
               satirFirca, 50, 50)



            ' Report title in red at 18 points, with the print time to its right at x = 600.
            e.Graphics.DrawString("CARİ HESAP HAREKET RAPORU ", New Font("Tahoma", 18, FontStyle.Regular),
           New SolidBrush(Color.Red), 50, 80)
            ' Now reaches DrawString through implicit conversion to text, so the print time
            ' appears in the current culture's default date and time format.
            e.Graphics.DrawString(Now, New Font("Tahoma", 12, FontStyle.Regular),
           New SolidBrush(Color.Red), 600, 80)
            ' The customer code and name come from the form's text boxes as they stand at print
            ' time, not from the query.
            e.Graphics.DrawString(CariKodu.Text + "     " + Cariİsmi.Text, New Font("Tahoma", 10, FontStyle.Bold),
           satirFirca, 50, 120)
            ' Column headings sit at y = 150, with dashed rules 10 points lower; only page 1 has
            ' the Vade column.
            e.Graphics.DrawString("Tarih", satirFont,
                                          satirFirca, 50, 150)

            e.Graphics.DrawString("Açıklama", satirFont,
                 satirFirca, 120, 150)

            e.Graphics.DrawString("Vade", satirFont,
                                          satirFirca, 520, 150, strAlignment)

            e.Graphics.DrawString("Borç", satirFont,
                                          satirFirca, 600, 150, strAlignment)

            e.Graphics.DrawString("Alacak", satirFont,
                                          satirFirca, 680, 150, strAlignment)
            e.Graphics.DrawString("Bakiye", satirFont,
                                         satirFirca, 780, 150, strAlignment)


            e.Graphics.DrawString("-----------", satirFont,
                                          satirFirca, 50, 160)

            e.Graphics.DrawString("------------------------------------------------", satirFont,
                                          satirFirca, 120, 160)

            e.Graphics.DrawString("-----------", satirFont,
                                          satirFirca, 520, 160, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                                          satirFirca, 600, 160, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                                          satirFirca, 680, 160, strAlignment)
            e.Graphics.DrawString("-----------", satirFont,
                                         satirFirca, 780, 160, strAlignment)


            ' A Static declared inside a block still keeps its value between calls, but it is
            ' reassigned below before each use, so nothing carries over through it.
            Static Borç1 As Double = 0

            ' Both sums cover only this customer's entries strictly before the start date, which
            ' gives the balance brought forward. Grouping by CariKodu and filtering with HAVING
            ' yields one row when such entries exist and none otherwise.
            Dim sqlhesapbakiye As String = "SELECT FIS_CARI.CariKodu, Sum(FIS_CARI.Borç) AS ToplaBorç FROM(FIS_CARI) WHERE(((FIS_CARI.Tarih)<#" + tarih322 + "/" + tarih455 + "/" + tarih266 + "#)) GROUP BY FIS_CARI.CariKodu HAVING (((FIS_CARI.CariKodu)=?));"
            Dim sqlhesaplistele As String = "SELECT FIS_CARI.CariKodu, Sum(FIS_CARI.Alacak) AS ToplaAlacak FROM(FIS_CARI) WHERE(((FIS_CARI.Tarih)<#" + tarih322 + "/" + tarih455 + "/" + tarih266 + "#)) GROUP BY FIS_CARI.CariKodu HAVING (((FIS_CARI.CariKodu)=?));"


            Dim cBaglantısı112 As OleDbDataAdapter

            Dim cBaglantısı11 As OleDbDataAdapter

            ' Each adapter gets its own copy of the customer code parameter. Both are filled while
            ' the shared connection is open.
            cBaglantısı11 = New OleDbDataAdapter(sqlhesapbakiye, BaglantısınıAc1)
            cBaglantısı11.SelectCommand.Parameters.AddWithValue("@carikodu", CariKodu.Text)
            cBaglantısı112 = New OleDbDataAdapter(sqlhesaplistele, BaglantısınıAc1)
            cBaglantısı112.SelectCommand.Parameters.AddWithValue("@carikodu", CariKodu.Text)


            BaglantısınıAc1.Open()

            Dim fistoplamborc As DataTable = New DataTable

            Dim fistoplamalacak As DataTable = New DataTable


            cBaglantısı11.Fill(fistoplamborc)
            cBaglantısı112.Fill(fistoplamalacak)
            BaglantısınıAc1.Close()


            ' Each sum table holds 0 or 1 rows, and the counts are checked before Rows(0) is read.
            Dim kayitsayisi3 As Integer = fistoplamborc.Rows.Count()

            Dim kayitsayisi4 As Integer = fistoplamalacak.Rows.Count()


            Dim FirmaTelefonNO1 As String

            ' No earlier entries means no group row, and the carried debit is then taken as zero,
            ' as it is when the earlier debits are all empty and their sum is null.
            If kayitsayisi3 = 0 OrElse IsDBNull(fistoplamborc.Rows(0).ItemArray(1)) Then

                FirmaTelefonNO1 = 0

            Else

                ' The summed debit is kept as text here; the subtraction below turns it back into
                ' a number.
                FirmaTelefonNO1 = fistoplamborc.Rows(0).ItemArray(1).ToString()
            End If
            Dim FirmaTelefonNO12 As Double

            ' The credit sum follows the same rule: no row or a null sum counts as zero.
            If kayitsayisi4 = 0 OrElse IsDBNull(fistoplamalacak.Rows(0).ItemArray(1)) Then

                FirmaTelefonNO12 = 0

            Else

                FirmaTelefonNO12 = fistoplamalacak.Rows(0).ItemArray(1).ToString()
            End If

            ' Opening balance = earlier debits minus earlier credits. For example, 500 in earlier
            ' debits and 200 in earlier credits give 300, which N2 prints as 300.00 on the Nakli
            ' Yekün line.
            Borç1 = FirmaTelefonNO1 - FirmaTelefonNO12
            e.Graphics.DrawString("Nakli Yekün", satirFont,
                                       satirFirca, 120, 170)

            Dim format11 As String
            ' N2 gives two decimals, with separators taken from the current culture.
            format11 = Borç1.ToString("N2")

            e.Graphics.DrawString(format11, satirFont,
                                        satirFirca, 780, 170, strAlignment)


            '' FIS_DETAY ürün ve toplam kısmı

            Dim bakiye12 As String = CStr(0)
            ' The running balance starts from the opening balance, while both column totals start
            ' at zero. The page totals therefore cover only the period's entries, but the Bakiye
            ' figure includes what came before.
            Dim alacak As Double = Borç1

            Dim toplamborc As Double = 0.0
            Dim borc As Double = 0.0

            Dim bakiye As String = CStr(0)
            Dim Format211 As String = CStr(0)

            Dim sayfada As Integer

            ' Page 1 holds 60 rows when there are at least 60, otherwise all of them.
            If kayitsayisi >= 60 Then
                sayfada = 60
            End If
            If kayitsayisi < 60 Then
                sayfada = kayitsayisi
            End If

            Dim derece As Integer
            Dim derece1 As Integer

            ' sira is a 1-based row number and Rows is 0-based, hence sira - 1.
            For sira = 1 To sayfada


                ' Columns are read by position from select *: 1 is the date, 7 the description, 8
                ' the debit, 9 the credit and 14 the due date. The date text is parsed back into a
                ' Date, so a value that does not parse throws here.
                Dim tarih1 As Date = FISBILGILERI.Rows(sira - 1).ItemArray(1).ToString()
                Dim aciklama As String = FISBILGILERI.Rows(sira - 1).ItemArray(7).ToString()
                Dim vademiz As String = FISBILGILERI.Rows(sira - 1).ItemArray(14).ToString()


                ' An empty cell is read as 0.
                Dim borc1 As Double = If(IsDBNull(FISBILGILERI.Rows(sira - 1).ItemArray(8)), 0, FISBILGILERI.Rows(sira - 1).ItemArray(8))
                Dim alacak1 As Double = If(IsDBNull(FISBILGILERI.Rows(sira - 1).ItemArray(9)), 0, FISBILGILERI.Rows(sira - 1).ItemArray(9))

                ' Only amounts above zero change the balance and totals; a zero or negative amount
                ' still prints in its column but changes nothing. Worked example: balance 300,
                ' then a debit of 100 makes it 400, then a credit of 50 makes it 350, printed as
                ' 350.00.
                If borc1 > 0 Then
                    alacak = alacak + borc1
                End If
                If alacak1 > 0 Then
                    alacak = alacak - alacak1
                End If
                ' toplamborc accumulates the debits printed so far and borc the credits printed so
                ' far.
                If borc1 > 0 Then
                    toplamborc = toplamborc + borc1
                End If
                If alacak1 > 0 Then
                    borc = borc + alacak1
                End If
                Dim borc12 As String
                Dim alacak12 As String

                borc12 = borc1.ToString("N2")
                alacak12 = alacak1.ToString("N2")
                ' After the loop, bakiye12 still holds the last row's balance text, which the
                ' Bakiye total and the debt sentence reuse.
                bakiye12 = alacak.ToString("N2")

                ' Rows start at y = 185, 15 points apart.
                e.Graphics.DrawString(tarih1, satirFont,
                                        satirFirca, 50, 185 + derece)

                e.Graphics.DrawString(aciklama, satirFont,
                                              satirFirca, 120, 185 + derece)
                e.Graphics.DrawString(vademiz, satirFont,
                                             satirFirca, 520, 185 + derece, strAlignment)

                e.Graphics.DrawString(borc12, satirFont,
                                           satirFirca, 600, 185 + derece, strAlignment)

                e.Graphics.DrawString(alacak12, satirFont,
                                             satirFirca, 680, 185 + derece, strAlignment)

                e.Graphics.DrawString(bakiye12, satirFont,
                                         satirFirca, 780, 185 + derece, strAlignment)


                ' derece is the vertical row offset. After 60 rows it is 900, so the last row sits
                ' at 185 + 885 = 1070, the dashes at 1085, the totals at 1105 and the debt
                ' sentence at 1115.
                derece = derece + 15
                derece1 = derece1 + sira
            Next


            ' The totals block starts with dashes under the three money columns; the debit total,
            ' credit total and closing balance follow 20 points below the last row.
            e.Graphics.DrawString("-----------", satirFont,
                                        satirFirca, 600, 185 + derece, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                                     satirFirca, 680, 185 + derece, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                                         satirFirca, 780, 185 + derece, strAlignment)


            ' Period debit total, without the opening balance.
            bakiye = toplamborc.ToString("N2")

            e.Graphics.DrawString(bakiye, satirFont,
                                       satirFirca, 600, 205 + derece, strAlignment)

            Format211 = borc.ToString("N2")

            e.Graphics.DrawString(Format211, satirFont,
                                         satirFirca, 680, 205 + derece, strAlignment)

            ' The closing balance equals the opening balance plus the positive debits minus the
            ' positive credits of the rows printed.
            e.Graphics.DrawString(bakiye12, satirFont,
                                     satirFirca, 780, 205 + derece, strAlignment)


            ' The debt sentence appears only when the balance is above zero. It names TL when
            ' ÖzelKodu is empty and EURO or USD when it holds exactly that text; any other text
            ' prints no sentence on this page.
            If alacak > 0 And ÖzelKodu.Text = "" Then
                e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + bakiye12 + " TL Borçludur", satirFont,
                                         satirFirca, 100, 215 + derece)
            End If

            If alacak > 0 And ÖzelKodu.Text = "EURO" Then
                e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + bakiye12 + " EURO Borçludur", satirFont,
                                         satirFirca, 100, 215 + derece)
            End If
            If alacak > 0 And ÖzelKodu.Text = "USD" Then
                e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + bakiye12 + " USD Borçludur", satirFont,
                                         satirFirca, 100, 215 + derece)
            End If

            ' This page's totals and final balance pass to the next page through the Static
            ' fields.
            eski = toplamborc
            eskiborc1 = borc
            eskitoplam = alacak

            ' Under 60 rows everything fit, so the counter returns to 1 for the next job and
            ' printing stops. At 60 or more, the next call takes the page-2 branch. With exactly
            ' 60 rows, that page prints only its header, carry line and totals, because its loop
            ' from 61 to 60 runs zero times.
            If kayitsayisi < 60 Then
                sayfa = 1
                e.HasMorePages = False
            Else
                sayfa = sayfa + 1
                e.HasMorePages = True
            End If

        ElseIf (sayfa = 2 And kayitsayisi < 60) Then
            ' This branch is reached when the counter says page 2 but the freshly queried count is
            ' below 60. Nothing is drawn, the counter resets and the job ends with this page.
            sayfa = 1
            e.HasMorePages = False


        ElseIf (sayfa = 2) Then


            ' Continuation header at the top of the page, with no company lines and no Vade
            ' column: headings at y = 10, rules at y = 20.
            e.Graphics.DrawString("Tarih", satirFont,
                                       satirFirca, 50, 10)

            e.Graphics.DrawString("Açıklama", satirFont,
                 satirFirca, 120, 10)


            e.Graphics.DrawString("Borç", satirFont,
                                         satirFirca, 600, 10, strAlignment)

            e.Graphics.DrawString("Alacak", satirFont,
                                         satirFirca, 680, 10, strAlignment)

            e.Graphics.DrawString("Bakiye", satirFont,
                                        satirFirca, 780, 10, strAlignment)


            e.Graphics.DrawString("-----------", satirFont,
                                          satirFirca, 50, 20)

            e.Graphics.DrawString("------------------------------------------------", satirFont,
                                         satirFirca, 120, 20)


            e.Graphics.DrawString("-----------", satirFont,
                                         satirFirca, 600, 20, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                                         satirFirca, 680, 20, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                                        satirFirca, 780, 20, strAlignment)

            Dim format12 As String = CStr(0)

            ' The balance carried from the previous page is printed on the Nakli Yekün line at y =
            ' 30.
            format12 = eskitoplam.ToString("N2")

            e.Graphics.DrawString("Nakli Yekün", satirFont,
                                       satirFirca, 170, 30)

            e.Graphics.DrawString(format12, satirFont,
                                         satirFirca, 780, 30, strAlignment)


            Dim bakiye12 As String = CStr(0)
            ' The running balance and both totals resume from the carried values, so page 2's
            ' totals cover pages 1 and 2 together.
            Dim alacak As Double = eskitoplam

            Dim toplamborc As Double = eski
            Dim borc As Double = eskiborc1

            Dim bakiye As String = CStr(0)
            Dim Format211 As String = CStr(0)

            Dim sayfada1 As Integer

            ' Page 2 ends at row 130 or at the last row, whichever comes first.
            If kayitsayisi >= 130 Then
                sayfada1 = 130
            End If
            If kayitsayisi < 130 Then
                sayfada1 = kayitsayisi
            End If

            Dim derece As Integer
            Dim derece1 As Integer

            ' Rows 61 to 130 start at y = 45. Seventy rows leave derece at 1050, putting the last
            ' row at 1080, the dashes at 1100, the totals at 1110 and the debt sentence at 1125.
            For sira = 61 To sayfada1


                ' The same positional columns as page 1, without the due date.
                Dim tarih1 As Date = FISBILGILERI.Rows(sira - 1).ItemArray(1).ToString()
                Dim aciklama As String = FISBILGILERI.Rows(sira - 1).ItemArray(7).ToString()

                Dim borc1 As Double = If(IsDBNull(FISBILGILERI.Rows(sira - 1).ItemArray(8)), 0, FISBILGILERI.Rows(sira - 1).ItemArray(8))
                Dim alacak1 As Double = If(IsDBNull(FISBILGILERI.Rows(sira - 1).ItemArray(9)), 0, FISBILGILERI.Rows(sira - 1).ItemArray(9))

                ' Same balance rule as page 1: only positive debits and credits move the balance
                ' and totals.
                If borc1 > 0 Then
                    alacak = alacak + borc1
                End If
                If alacak1 > 0 Then
                    alacak = alacak - alacak1
                End If
                If borc1 > 0 Then
                    toplamborc = toplamborc + borc1
                End If
                If alacak1 > 0 Then
                    borc = borc + alacak1
                End If

                Dim borc12 As String
                Dim alacak12 As String

                borc12 = borc1.ToString("N2")
                alacak12 = alacak1.ToString("N2")
                bakiye12 = alacak.ToString("N2")

                e.Graphics.DrawString(tarih1, satirFont,
                                         satirFirca, 50, 45 + derece)

                e.Graphics.DrawString(aciklama, satirFont,
                                              satirFirca, 120, 45 + derece)

                e.Graphics.DrawString(borc12, satirFont,
                                           satirFirca, 600, 45 + derece, strAlignment)

                e.Graphics.DrawString(alacak12, satirFont,
                                             satirFirca, 680, 45 + derece, strAlignment)

                e.Graphics.DrawString(bakiye12, satirFont,
                                         satirFirca, 780, 45 + derece, strAlignment)


                derece = derece + 15
                derece1 = derece1 + sira
            Next

            e.Graphics.DrawString("-----------", satirFont,
                                      satirFirca, 600, 50 + derece, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                               satirFirca, 680, 50 + derece, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                                         satirFirca, 780, 50 + derece, strAlignment)


            ' Cumulative debit total since page 1, formatted with N2 as on page 1.
            bakiye = toplamborc.ToString("N2")

            e.Graphics.DrawString(bakiye, satirFont,
                                   satirFirca, 600, 60 + derece, strAlignment)

            Format211 = borc.ToString("N2")

            e.Graphics.DrawString(Format211, satirFont,
                                         satirFirca, 680, 60 + derece, strAlignment)

            ' Closing balance after the last row on this page.
            e.Graphics.DrawString(bakiye12, satirFont,
                                         satirFirca, 780, 60 + derece, strAlignment)

            ' Only a balance above zero gets the debt sentence; a zero or credit balance prints
            ' none. It names EURO or USD when ÖzelKodu holds one, as the other pages do, and TL
            ' otherwise.
            If alacak > 0 And ÖzelKodu.Text <> "EURO" And ÖzelKodu.Text <> "USD" Then
                e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + bakiye12 + " TL Borçludur", satirFont,
                                        satirFirca, 100, 75 + derece)
            End If

            If alacak > 0 And ÖzelKodu.Text = "EURO" Then
                e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + bakiye12 + " EURO Borçludur", satirFont,
                                         satirFirca, 100, 75 + derece)
            End If

            If alacak > 0 And ÖzelKodu.Text = "USD" Then
                e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + bakiye12 + " USD Borçludur", satirFont,
                                         satirFirca, 100, 75 + derece)
            End If

            ' This page's results carry forward for page 3.
            eski = toplamborc
            eskiborc1 = borc
            eskitoplam = alacak


            ' Below 130 rows this was the last page; otherwise page 3 follows.
            If kayitsayisi < 130 Then
                sayfa = 1
                e.HasMorePages = False
            Else
                sayfa = sayfa + 1
                e.HasMorePages = True
            End If

        ElseIf (sayfa = 3 And kayitsayisi < 130) Then
            ' The counter is at 3 but fewer than 130 rows exist, so the job ends without drawing
            ' and the counter resets.
            sayfa = 1
            e.HasMorePages = False


        ElseIf (sayfa = 3) Then


            ' Page 3 repeats the continuation layout, for rows 131 to 200.
            e.Graphics.DrawString("Tarih", satirFont,
                                       satirFirca, 50, 10)

            e.Graphics.DrawString("Açıklama", satirFont,
                satirFirca, 120, 10)


            e.Graphics.DrawString("Borç", satirFont,
                                         satirFirca, 600, 10, strAlignment)

            e.Graphics.DrawString("Alacak", satirFont,
                                         satirFirca, 680, 10, strAlignment)

            e.Graphics.DrawString("Bakiye", satirFont,
                                        satirFirca, 780, 10, strAlignment)


            e.Graphics.DrawString("-----------", satirFont,
                                          satirFirca, 50, 20)

            e.Graphics.DrawString("------------------------------------------------", satirFont,
                                         satirFirca, 120, 20)


            e.Graphics.DrawString("-----------", satirFont,
                                         satirFirca, 600, 20, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                                         satirFirca, 680, 20, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                                        satirFirca, 780, 20, strAlignment)

            Dim format12 As String = CStr(0)

            format12 = eskitoplam.ToString("N2")

            e.Graphics.DrawString("Nakli Yekün", satirFont,
                                       satirFirca, 170, 30)

            e.Graphics.DrawString(format12, satirFont,
                                         satirFirca, 780, 30, strAlignment)


            Dim bakiye12 As String = CStr(0)
            ' Page 3 resumes from page 2's carried balance and totals.
            Dim alacak As Double = eskitoplam

            Dim toplamborc As Double = eski
            Dim borc As Double = eskiborc1

            Dim sayfada2 As Integer

            ' Page 3 stops at row 200 or at the last row.
            If kayitsayisi >= 200 Then
                sayfada2 = 200
            End If
            If kayitsayisi < 200 Then
                sayfada2 = kayitsayisi
            End If

            Dim derece5 As Integer
            Dim derece51 As Integer

            ' Rows 131 to 200 start at y = 45; seventy rows leave derece5 at 1050, as on page 2.
            For sira = 131 To sayfada2


                Dim tarih1 As Date = FISBILGILERI.Rows(sira - 1).ItemArray(1).ToString()
                Dim aciklama As String = FISBILGILERI.Rows(sira - 1).ItemArray(7).ToString()

                Dim borc1 As Double = If(IsDBNull(FISBILGILERI.Rows(sira - 1).ItemArray(8)), 0, FISBILGILERI.Rows(sira - 1).ItemArray(8))
                Dim alacak1 As Double = If(IsDBNull(FISBILGILERI.Rows(sira - 1).ItemArray(9)), 0, FISBILGILERI.Rows(sira - 1).ItemArray(9))

                If borc1 > 0 Then
                    alacak = alacak + borc1
                End If
                If alacak1 > 0 Then
                    alacak = alacak - alacak1
                End If
                If borc1 > 0 Then
                    toplamborc = toplamborc + borc1
                End If
                If alacak1 > 0 Then
                    borc = borc + alacak1
                End If

                Dim borc12 As String
                Dim alacak12 As String

                borc12 = borc1.ToString("N2")
                alacak12 = alacak1.ToString("N2")
                bakiye12 = alacak.ToString("N2")

                e.Graphics.DrawString(tarih1, satirFont,
                                         satirFirca, 50, 45 + derece5)

                e.Graphics.DrawString(aciklama, satirFont,
                                              satirFirca, 120, 45 + derece5)

                e.Graphics.DrawString(borc12, satirFont,
                                           satirFirca, 600, 45 + derece5, strAlignment)

                e.Graphics.DrawString(alacak12, satirFont,
                                             satirFirca, 680, 45 + derece5, strAlignment)

                e.Graphics.DrawString(bakiye12, satirFont,
                                         satirFirca, 780, 45 + derece5, strAlignment)


                derece5 = derece5 + 15
                derece51 = derece51 + sira
            Next

            e.Graphics.DrawString("-----------", satirFont,
                                      satirFirca, 600, 50 + derece5, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                                      satirFirca, 680, 50 + derece5, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                                         satirFirca, 780, 50 + derece5, strAlignment)


            ' The Double totals reach DrawString through implicit conversion, using the default
            ' number format rather than N2.
            e.Graphics.DrawString(toplamborc, satirFont,
                                       satirFirca, 600, 60 + derece5, strAlignment)


            e.Graphics.DrawString(borc, satirFont,
                                         satirFirca, 680, 60 + derece5, strAlignment)

            e.Graphics.DrawString(bakiye12, satirFont,
                                         satirFirca, 780, 60 + derece5, strAlignment)


            ' The debt sentence here sits at y = 215 + derece5 and names TL only when ÖzelKodu is
            ' empty.
            If alacak > 0 And ÖzelKodu.Text = "" Then
                e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + bakiye12 + " TL Borçludur", satirFont,
                                         satirFirca, 100, 215 + derece5)
            End If

            If alacak > 0 And ÖzelKodu.Text = "EURO" Then
                e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + bakiye12 + " EURO Borçludur", satirFont,
                                         satirFirca, 100, 215 + derece5)
            End If

            If alacak > 0 And ÖzelKodu.Text = "USD" Then
                e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + bakiye12 + " USD Borçludur", satirFont,
                                         satirFirca, 100, 215 + derece5)
            End If


            ' This page's results carry forward for page 4.
            eski = toplamborc
            eskiborc1 = borc
            eskitoplam = alacak

            ' Below 200 rows the job ends here; otherwise page 4 follows.
            If kayitsayisi < 200 Then
                sayfa = 1
                e.HasMorePages = False
            Else
                sayfa = sayfa + 1
                e.HasMorePages = True
            End If

        ElseIf (sayfa = 4 And kayitsayisi < 200) Then
            ' The counter is at 4 but fewer than 200 rows exist, so the job ends without drawing
            ' and the counter resets.
            sayfa = 1
            e.HasMorePages = False


        ElseIf (sayfa = 4) Then


            ' Page 4 prints rows 201 to 270 in the continuation layout.
            e.Graphics.DrawString("Tarih", satirFont,
                                       satirFirca, 50, 10)

            e.Graphics.DrawString("Açıklama", satirFont,
                satirFirca, 120, 10)


            e.Graphics.DrawString("Borç", satirFont,
                                         satirFirca, 600, 10, strAlignment)

            e.Graphics.DrawString("Alacak", satirFont,
                                         satirFirca, 680, 10, strAlignment)

            e.Graphics.DrawString("Bakiye", satirFont,
                                        satirFirca, 780, 10, strAlignment)


            e.Graphics.DrawString("-----------", satirFont,
                                          satirFirca, 50, 20)

            e.Graphics.DrawString("------------------------------------------------", satirFont,
                                         satirFirca, 120, 20)


            e.Graphics.DrawString("-----------", satirFont,
                                         satirFirca, 600, 20, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                                         satirFirca, 680, 20, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                                        satirFirca, 780, 20, strAlignment)

            Dim format12 As String = CStr(0)

            format12 = eskitoplam.ToString("N2")

            e.Graphics.DrawString("Nakli Yekün", satirFont,
                                       satirFirca, 170, 30)

            e.Graphics.DrawString(format12, satirFont,
                                         satirFirca, 780, 30, strAlignment)


            Dim bakiye12 As String = CStr(0)
            ' Page 4 resumes from page 3's carried values.
            Dim alacak As Double = eskitoplam

            Dim toplamborc As Double = eski
            Dim borc As Double = eskiborc1

            Dim sayfada3 As Integer

            ' Page 4 stops at row 270 or at the last row, whichever comes first.
            If kayitsayisi >= 270 Then
                sayfada3 = 270
            End If
            If kayitsayisi < 270 Then
                sayfada3 = kayitsayisi
            End If

            Dim derece10 As Integer
            Dim derece105 As Integer

            ' Rows 201 to 270, drawn at y = 45 + derece10.
            For sira = 201 To sayfada3


                Dim tarih1 As Date = FISBILGILERI.Rows(sira - 1).ItemArray(1).ToString()
                Dim aciklama As String = FISBILGILERI.Rows(sira - 1).ItemArray(7).ToString()

                Dim borc1 As Double = If(IsDBNull(FISBILGILERI.Rows(sira - 1).ItemArray(8)), 0, FISBILGILERI.Rows(sira - 1).ItemArray(8))
                Dim alacak1 As Double = If(IsDBNull(FISBILGILERI.Rows(sira - 1).ItemArray(9)), 0, FISBILGILERI.Rows(sira - 1).ItemArray(9))

                If borc1 > 0 Then
                    alacak = alacak + borc1
                End If
                If alacak1 > 0 Then
                    alacak = alacak - alacak1
                End If
                If borc1 > 0 Then
                    toplamborc = toplamborc + borc1
                End If
                If alacak1 > 0 Then
                    borc = borc + alacak1
                End If

                Dim borc12 As String
                Dim alacak12 As String

                borc12 = borc1.ToString("N2")
                alacak12 = alacak1.ToString("N2")
                bakiye12 = alacak.ToString("N2")

                e.Graphics.DrawString(tarih1, satirFont,
                                         satirFirca, 50, 45 + derece10)

                e.Graphics.DrawString(aciklama, satirFont,
                                              satirFirca, 120, 45 + derece10)

                e.Graphics.DrawString(borc12, satirFont,
                                           satirFirca, 600, 45 + derece10, strAlignment)

                e.Graphics.DrawString(alacak12, satirFont,
                                             satirFirca, 680, 45 + derece10, strAlignment)

                e.Graphics.DrawString(bakiye12, satirFont,
                                         satirFirca, 780, 45 + derece10, strAlignment)


                derece10 = derece10 + 15
                derece105 = derece105 + sira
            Next

            e.Graphics.DrawString("-----------", satirFont,
                                      satirFirca, 600, 50 + derece10, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                                     satirFirca, 680, 50 + derece10, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                                         satirFirca, 780, 50 + derece10, strAlignment)


            e.Graphics.DrawString(toplamborc, satirFont,
                                       satirFirca, 600, 60 + derece10, strAlignment)


            e.Graphics.DrawString(borc, satirFont,
                                         satirFirca, 680, 60 + derece10, strAlignment)

            e.Graphics.DrawString(bakiye12, satirFont,
                                         satirFirca, 780, 60 + derece10, strAlignment)

            If alacak > 0 And ÖzelKodu.Text = "" Then
                e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + bakiye12 + " TL Borçludur", satirFont,
                                        satirFirca, 100, 215 + derece10)
            End If

            If alacak > 0 And ÖzelKodu.Text = "EURO" Then
                e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + bakiye12 + " EURO Borçludur", satirFont,
                                         satirFirca, 100, 215 + derece10)
            End If

            If alacak > 0 And ÖzelKodu.Text = "USD" Then
                e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + bakiye12 + " USD Borçludur", satirFont,
                                         satirFirca, 100, 215 + derece10)
            End If


            ' This page's results carry forward for page 5.
            eski = toplamborc
            eskiborc1 = borc
            eskitoplam = alacak


            ' Below 270 rows this was the last page; otherwise the open-ended branch prints page 5
            ' and beyond.
            If kayitsayisi < 270 Then
                sayfa = 1
                e.HasMorePages = False
            Else
                sayfa = sayfa + 1
                e.HasMorePages = True
            End If

        ElseIf (sayfa = 5 And kayitsayisi < 270) Then
            ' The counter is at 5 but fewer than 270 rows exist, so the job ends without drawing
            ' and the counter resets.
            sayfa = 1
            e.HasMorePages = False


        ElseIf (sayfa >= 5) Then


            ' This branch serves page 5 and every later page, moving the 70-row window forward by
            ' the counter's value.
            e.Graphics.DrawString("Tarih", satirFont,
                                       satirFirca, 50, 10)

            e.Graphics.DrawString("Açıklama", satirFont,
                 satirFirca, 120, 10)


            e.Graphics.DrawString("Borç", satirFont,
                                         satirFirca, 600, 10, strAlignment)

            e.Graphics.DrawString("Alacak", satirFont,
                                         satirFirca, 680, 10, strAlignment)

            e.Graphics.DrawString("Bakiye", satirFont,
                                        satirFirca, 780, 10, strAlignment)


            e.Graphics.DrawString("-----------", satirFont,
                                          satirFirca, 50, 20)

            e.Graphics.DrawString("------------------------------------------------", satirFont,
                                         satirFirca, 120, 20)


            e.Graphics.DrawString("-----------", satirFont,
                                         satirFirca, 600, 20, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                                         satirFirca, 680, 20, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                                        satirFirca, 780, 20, strAlignment)

            Dim format12 As String = CStr(0)

            format12 = eskitoplam.ToString("N2")

            e.Graphics.DrawString("Nakli Yekün", satirFont,
                                       satirFirca, 170, 30)

            e.Graphics.DrawString(format12, satirFont,
                                         satirFirca, 780, 30, strAlignment)


            Dim bakiye12 As String = CStr(0)
            ' Continues the running balance and the totals from the end of the previous page.
            Dim alacak As Double = eskitoplam

            Dim toplamborc As Double = eski
            Dim borc As Double = eskiborc1

            Dim sayfada1111 As Integer
            ' Page 5 covers rows 271 to 340, and each later page the next 70 rows.
            Dim sonsira As Integer = 340 + (sayfa - 5) * 70

            ' Worked example: on page 6 sonsira is 340 + 70 = 410. With 380 rows the loop prints
            ' rows 341 to 380, and since 380 < 410 the job ends after this page.
            If kayitsayisi >= sonsira Then
                sayfada1111 = sonsira
            End If
            If kayitsayisi < sonsira Then
                sayfada1111 = kayitsayisi
            End If

            Dim derece7 As Integer
            Dim derece71 As Integer

            ' sonsira - 69 is the window's first row, for example 271 on page 5 and 341 on page 6.
            For sira = sonsira - 69 To sayfada1111


                Dim tarih1 As Date = FISBILGILERI.Rows(sira - 1).ItemArray(1).ToString()
                Dim aciklama As String = FISBILGILERI.Rows(sira - 1).ItemArray(7).ToString()

                Dim borc1 As Double = If(IsDBNull(FISBILGILERI.Rows(sira - 1).ItemArray(8)), 0, FISBILGILERI.Rows(sira - 1).ItemArray(8))
                Dim alacak1 As Double = If(IsDBNull(FISBILGILERI.Rows(sira - 1).ItemArray(9)), 0, FISBILGILERI.Rows(sira - 1).ItemArray(9))

                If borc1 > 0 Then
                    alacak = alacak + borc1
                End If
                If alacak1 > 0 Then
                    alacak = alacak - alacak1
                End If
                If borc1 > 0 Then
                    toplamborc = toplamborc + borc1
                End If
                If alacak1 > 0 Then
                    borc = borc + alacak1
                End If

                Dim borc12 As String
                Dim alacak12 As String

                borc12 = borc1.ToString("N2")
                alacak12 = alacak1.ToString("N2")
                bakiye12 = alacak.ToString("N2")

                e.Graphics.DrawString(tarih1, satirFont,
                                         satirFirca, 50, 45 + derece7)

                e.Graphics.DrawString(aciklama, satirFont,
                    satirFirca, 120, 45 + derece7)

                e.Graphics.DrawString(borc12, satirFont,
                                           satirFirca, 600, 45 + derece7, strAlignment)

                e.Graphics.DrawString(alacak12, satirFont,
                                             satirFirca, 680, 45 + derece7, strAlignment)

                e.Graphics.DrawString(bakiye12, satirFont,
                                         satirFirca, 780, 45 + derece7, strAlignment)


                derece7 = derece7 + 15
                derece71 = derece71 + sira
            Next

            e.Graphics.DrawString("-----------", satirFont,
                                      satirFirca, 600, 50 + derece7, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                                     satirFirca, 680, 50 + derece7, strAlignment)

            e.Graphics.DrawString("-----------", satirFont,
                                         satirFirca, 780, 50 + derece7, strAlignment)


            e.Graphics.DrawString(toplamborc, satirFont,
                                       satirFirca, 600, 60 + derece7, strAlignment)


            e.Graphics.DrawString(borc, satirFont,
                                         satirFirca, 680, 60 + derece7, strAlignment)

            e.Graphics.DrawString(bakiye12, satirFont,
                                         satirFirca, 780, 60 + derece7, strAlignment)

            ' As on pages 3 and 4, the sentence names TL only when ÖzelKodu is empty, drawn at y =
            ' 215 + derece7.
            If alacak > 0 And ÖzelKodu.Text = "" Then
                e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + bakiye12 + " TL Borçludur", satirFont,
                                        satirFirca, 100, 215 + derece7)
            End If

            If alacak > 0 And ÖzelKodu.Text = "EURO" Then
                e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + bakiye12 + " EURO Borçludur", satirFont,
                                         satirFirca, 100, 215 + derece7)
            End If

            If alacak > 0 And ÖzelKodu.Text = "USD" Then
                e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + bakiye12 + " USD Borçludur", satirFont,
                                         satirFirca, 100, 215 + derece7)
            End If


            ' Fewer rows than this page's cap means it held the last one. The carried values are
            ' then zeroed so a following print starts clean; otherwise they seed the next page.
            If kayitsayisi < sonsira Then
                eski = 0
                eskiborc1 = 0
                eskitoplam = 0

                sayfa = 1
                e.HasMorePages = False
            Else
                ' More rows remain, so this page's totals and balance seed the next window and the
                ' counter moves on.
                eski = toplamborc
                eskiborc1 = borc
                eskitoplam = alacak
                sayfa = sayfa + 1
                e.HasMorePages = True
            End If

        End If
        ' Only the row font and brush are released here; the early Exit Sub paths return before
        ' either is created.
        satirFont.Dispose()
        satirFirca.Dispose()
    End Sub
End Class
