Partial Public Class Rapor1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles one printed page per call, and the print system calls it again while e.HasMorePages
    ''' is True. No state passes through the arguments. The Static locals carry it from call to
    ''' call: sayfasayi is the page about to print, satir3 records where a page stopped on the row
    ''' limit, ilksatir2 is the 1-based row where the next page resumes, and the three running
    ''' totals sum every page. The query runs again on every call.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        ' YSAT is the point size for every header, row and total font built from raporfont. It is
        ' an Integer, so only whole sizes such as 7 or 10 can be chosen here, and it is widened
        ' when it reaches the Font constructor.
        Dim YSAT As Integer
        ' YSATt is the vertical gap between one data row and the next, in the units DrawString
        ' uses. It is added to pstep once for each drawn row that does not end the page.
        Dim YSATt As Integer
        ' pstep is the y offset of the current row below y = 70. Each row, its gray band, and the
        ' closing dashes and totals are placed from it, so they all move together when YSATt
        ' changes.
        Dim pstep As Integer
        ' toproweli is the number of printed rows after which a page ends. It is compared with the
        ' page's own row counter, not with the loop index, so rows that are skipped or filtered
        ' out never use up a slot on the page.
        Dim toproweli As Integer
        ' BOYUT picks three linked values: the font size, the row step and the rows per page.
        ' NORMAL and NORMAL-ÇİZGİLİ give 10 pt, 15 and 70. KÜÇÜK gives 7 pt, 10 and 90.
        If BOYUT.Text = "NORMAL" Then YSAT = "10"
        ' The quoted values are strings, and each assignment converts them to Integer implicitly,
        ' so "15" becomes 15.
        If BOYUT.Text = "NORMAL" Then YSATt = "15"
        If BOYUT.Text = "NORMAL" Then toproweli = "70"
        ' NORMAL-ÇİZGİLİ gets exactly the NORMAL values, and nothing later in this handler tests
        ' for it, so the two choices print the same way.
        If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then YSAT = "10"
        If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then YSATt = "15"
        If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then toproweli = "70"
        ' If BOYUT holds any other text, none of these nine tests match and all three values stay
        ' 0. The first New Font built from YSAT then throws, because a font size must be greater
        ' than zero, and a toproweli of 0 could never equal a counter that starts at 1.
        If BOYUT.Text = "KÜÇÜK" Then YSAT = "7"
        If BOYUT.Text = "KÜÇÜK" Then YSATt = "10"
        ' KÜÇÜK gives up font size and spacing for 20 more rows per page. Its last row sits at
        ' 960, which is 145 units higher than the last NORMAL row at 1105.
        If BOYUT.Text = "KÜÇÜK" Then toproweli = "90"
        ' The text of Value is cut by position and never parsed. Characters 1–2 are taken as the
        ' day, 4–5 as the month and 7–10 as the year. This only holds while the current culture
        ' prints a two-digit day first, e.g. dd.MM.yyyy. The same cut is used for the due dates
        ' and for the end date.
        Dim Tarihyeniyol As String = Tarih1.Value
        Dim t11 As String = Mid(Tarihyeniyol, 1, 2)
        Dim t22 As String = Mid(Tarihyeniyol, 4, 2)
        Dim t33 As String = Mid(Tarihyeniyol, 7, 4)

        ' V11 to V333 reach the SQL only through the vadefiltre query, and that query takes effect
        ' only when ÖZELKOD1 is empty.
        Dim Vyeniyol As String = vade1.Value
        Dim V11 As String = Mid(Vyeniyol, 1, 2)
        Dim V22 As String = Mid(Vyeniyol, 4, 2)
        Dim V33 As String = Mid(Vyeniyol, 7, 4)

        ' Tarih2 gives the upper date bound. t111, t222 and t333 become its day, month and year in
        ' every query below.
        Dim Tarihyeniyol2 As String = Tarih2.Value
        Dim t111 As String = Mid(Tarihyeniyol2, 1, 2)
        Dim t222 As String = Mid(Tarihyeniyol2, 4, 2)
        Dim t333 As String = Mid(Tarihyeniyol2, 7, 4)

        Dim Vyeniyol2 As String = vade2.Value
        Dim V111 As String = Mid(Vyeniyol2, 1, 2)
        Dim V222 As String = Mid(Vyeniyol2, 4, 2)
        Dim V333 As String = Mid(Vyeniyol2, 7, 4)
        ' This measures a long dash line in the form's own font. Its width and height become the
        ' size of every shaded band, so the band height follows Me.Font and not the report font
        ' chosen by BOYUT.
        Dim size2 As Size = e.Graphics.MeasureString("------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------", Me.Font).ToSize()
        ' gafe4 is a String that holds "0" or "1". Each test gafe4 = 1 compares it with an
        ' Integer, so VB converts the text to a number first, and assigning 0 or 1 stores the
        ' digit as text again.
        Dim gafe4 As String = 0
        ' raporfont names the face for the column titles, underlines, rows and totals. The title,
        ' the print time and the filter line name Tahoma directly, so changing raporfont leaves
        ' those three as they are.
        Dim raporfont As String = "Tahoma"
        ' formatRight is used for all right-aligned text. The other DrawString calls pass no
        ' format, so their x is the left edge of the text.
        Dim formatRight As New StringFormat
        ' With Far alignment, the x passed to DrawString is the right edge of the text. The amount
        ' columns at 580, 680 and 780 therefore line up on their last digit.
        formatRight.Alignment = StringAlignment.Far
        ' The dates go into the SQL as Jet literals written #month/day/year#. For that reason t22,
        ' the month, comes before t11, the day. For dd.MM.yyyy input this gives #MM/dd/yyyy#. Both
        ' bounds use >= and <=, so both end dates are included. Rows are grouped per account, so
        ' each result row holds one account's debit sum, credit sum, name and phone.
        Dim KNO As String = "SELECT FIS_CARI.Carikodu,CARI.İsim1,Sum(FIS_CARI.Borç) AS ToplaBorç, Sum(FIS_CARI.Alacak) AS ToplaAlacak, CARI.Telefon FROM FIS_CARI INNER JOIN CARI ON FIS_CARI.CariKodu = CARI.CariKodu WHERE CARI.CariKodu>=? and CARI.CariKodu<=? and ((FIS_CARI.Tarih)>=#" & t22 & "/" & t11 & "/" & t33 & "#) and ((FIS_CARI.Tarih)<=#" & t222 & "/" & t111 & "/" & t333 & "#) GROUP BY FIS_CARI.CariKodu,CARI.İsim1,CARI.Telefon;"

        ' Microsoft.Jet.OLEDB.4.0 is a 32-bit-only provider, so the process must run as 32-bit.
        ' DATA.mdb has no folder in the path and is resolved against the current working
        ' directory, not the executable's folder.
        Dim Connection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The adapter over KNO is the fallback. Its parameters are filled here so it can be used
        ' as it is when none of the later branches replaces it.
        Dim dataadapt1 As New System.Data.OleDb.OleDbDataAdapter(KNO, Connection)
        ' OleDb binds "?" placeholders by position and ignores the name given here. The
        ' AddWithValue calls must follow the order of the "?" marks in the SQL: lower account code
        ' first, then upper.
        dataadapt1.SelectCommand.Parameters.AddWithValue("?", CariKodu1.Text)
        dataadapt1.SelectCommand.Parameters.AddWithValue("?", CariKodu2.Text)

        ' The query choices run in sequence, and the last one that applies replaces dataadapt1.
        ' KNO, which has no ORDER BY, is used only when SIRALAMA matches neither choice and no
        ' later filter applies.
        If SIRALAMA.Text = "CARİ KODU" Then
            ' NO1 differs from KNO only by ORDER BY FIS_CARI.CariKodu, so the accounts come back
            ' in ascending code order.
            Dim NO1 As String = "SELECT FIS_CARI.Carikodu,CARI.İsim1,Sum(FIS_CARI.Borç) AS ToplaBorç, Sum(FIS_CARI.Alacak) AS ToplaAlacak, CARI.Telefon FROM FIS_CARI INNER JOIN CARI ON FIS_CARI.CariKodu = CARI.CariKodu WHERE CARI.CariKodu>=? and CARI.CariKodu<=? and ((FIS_CARI.Tarih)>=#" & t22 & "/" & t11 & "/" & t33 & "#) and ((FIS_CARI.Tarih)<=#" & t222 & "/" & t111 & "/" & t333 & "#)  GROUP BY FIS_CARI.CariKodu,CARI.İsim1,CARI.Telefon ORDER BY FIS_CARI.CariKodu;"
            ' Each new adapter starts with an empty parameter collection, so both account codes
            ' must be added to it again.
            dataadapt1 = New System.Data.OleDb.OleDbDataAdapter(NO1, Connection)
            dataadapt1.SelectCommand.Parameters.AddWithValue("?", CariKodu1.Text)
            dataadapt1.SelectCommand.Parameters.AddWithValue("?", CariKodu2.Text)
        End If
        If SIRALAMA.Text = "ÜNVANI" Then
            ' This variant orders by CARI.İsim1, so accounts print alphabetically by name. The
            ' filters stay the same as in KNO.
            Dim NO1 As String = "SELECT FIS_CARI.Carikodu,CARI.İsim1,Sum(FIS_CARI.Borç) AS ToplaBorç, Sum(FIS_CARI.Alacak) AS ToplaAlacak, CARI.Telefon FROM FIS_CARI INNER JOIN CARI ON FIS_CARI.CariKodu = CARI.CariKodu WHERE CARI.CariKodu>=? and CARI.CariKodu<=? and ((FIS_CARI.Tarih)>=#" & t22 & "/" & t11 & "/" & t33 & "#) and ((FIS_CARI.Tarih)<=#" & t222 & "/" & t111 & "/" & t333 & "#) GROUP BY FIS_CARI.CariKodu,CARI.İsim1,CARI.Telefon ORDER BY CARI.İsim1 ;"
            dataadapt1 = New System.Data.OleDb.OleDbDataAdapter(NO1, Connection)
            dataadapt1.SelectCommand.Parameters.AddWithValue("?", CariKodu1.Text)
            dataadapt1.SelectCommand.Parameters.AddWithValue("?", CariKodu2.Text)
        End If
        ' When the due-date filter is on, it replaces any order chosen in SIRALAMA with an order
        ' by account code.
        If vadefiltre.Checked = True Then
            ' This query adds a due-date range on FIS_CARI.vade, written month-first from
            ' V22/V11/V33 and V222/V111/V333 like the other dates. Only entries that meet both
            ' date ranges and the account range enter the sums.
            Dim NO1 As String = "SELECT FIS_CARI.Carikodu,CARI.İsim1,Sum(FIS_CARI.Borç) AS ToplaBorç, Sum(FIS_CARI.Alacak) AS ToplaAlacak, CARI.Telefon FROM FIS_CARI INNER JOIN CARI ON FIS_CARI.CariKodu = CARI.CariKodu WHERE CARI.CariKodu>=? and CARI.CariKodu<=? and ((FIS_CARI.Tarih)>=#" & t22 & "/" & t11 & "/" & t33 & "#) and ((FIS_CARI.Tarih)<=#" & t222 & "/" & t111 & "/" & t333 & "#)and ((FIS_CARI.vade)>=#" & V22 & "/" & V11 & "/" & V33 & "#) and ((FIS_CARI.vade)<=#" & V222 & "/" & V111 & "/" & V333 & "#) GROUP BY FIS_CARI.CariKodu,CARI.İsim1,CARI.Telefon ORDER BY FIS_CARI.CariKodu ;"
            ' The due dates are written into the SQL text and add no "?" marks, so this adapter
            ' still takes only the two account-code parameters.
            dataadapt1 = New System.Data.OleDb.OleDbDataAdapter(NO1, Connection)
            dataadapt1.SelectCommand.Parameters.AddWithValue("?", CariKodu1.Text)
            dataadapt1.SelectCommand.Parameters.AddWithValue("?", CariKodu2.Text)
        End If
        ' An empty ÖZELKOD1 leaves the earlier choice in place.
        If ÖZELKOD1.Text = "" Then
        Else
            ' A non-empty ÖZELKOD1 overrides everything chosen above. It drops the due-date filter
            ' even when vadefiltre is checked, and it always orders by name.
            Dim NO1 As String = "SELECT FIS_CARI.Carikodu,CARI.İsim1,Sum(FIS_CARI.Borç) AS ToplaBorç, Sum(FIS_CARI.Alacak) AS ToplaAlacak, CARI.Telefon FROM FIS_CARI INNER JOIN CARI ON FIS_CARI.CariKodu = CARI.CariKodu WHERE CARI.İlgili2=? and CARI.CariKodu>=? and CARI.CariKodu<=? and ((FIS_CARI.Tarih)>=#" & t22 & "/" & t11 & "/" & t33 & "#) and ((FIS_CARI.Tarih)<=#" & t222 & "/" & t111 & "/" & t333 & "#) GROUP BY FIS_CARI.CariKodu,CARI.İsim1,CARI.Telefon ORDER BY CARI.İsim1 ;"
            ' ÖZELKOD1 is compared for equality with CARI.İlgili2, so only accounts whose İlgili2
            ' matches the text exactly are kept. The account range and the transaction-date range
            ' still apply.
            dataadapt1 = New System.Data.OleDb.OleDbDataAdapter(NO1, Connection)
            ' In this query CARI.İlgili2 is the first "?", so ÖZELKOD1 must be added before the
            ' two account codes. Moving it after them would shift every binding by one.
            dataadapt1.SelectCommand.Parameters.AddWithValue("?", ÖZELKOD1.Text)
            dataadapt1.SelectCommand.Parameters.AddWithValue("?", CariKodu1.Text)
            dataadapt1.SelectCommand.Parameters.AddWithValue("?", CariKodu2.Text)
        End If
        ' Fill works on the already open connection and leaves it open. Close follows right after,
        ' so the connection is never held between pages.
        Connection.Open()
        ' The table gets its columns in SELECT order, and every loop reads them by position: 0 is
        ' the code, 1 the name, 2 the debit sum, 3 the credit sum and 4 the phone. Changing the
        ' column list in any query shifts these positions.
        Dim DataSetBul1 As New DataTable
        Dim tepe As Integer
        Try
            ' Fill runs whichever query was chosen above. If it throws, Finally still closes the
            ' connection and the exception leaves the handler before anything is drawn.
            dataadapt1.Fill(DataSetBul1)
        Finally
            Connection.Close()
        End Try
        ' Static locals live as long as the form instance, so they survive from one print job to
        ' the next. Only sayfasayi is set back to 1 when a job ends. The totals, satir3 and
        ' ilksatir2 are cleared when page 1 starts.
        Static ilksatir2 As Integer = 0
        ' tepe is the number of grouped accounts returned, counted before the skipped codes and
        ' the BakiyeTipi filter remove any of them. It can therefore exceed the number of rows
        ' that print.
        tepe = DataSetBul1.Rows.Count
        ' When the query returns no rows, a message box appears and nothing is drawn.
        ' e.HasMorePages keeps its default False, so the job ends after this one page. The Static
        ' state is left as it was.
        If tepe = 0 Or tepe = -1 Then
            ' The message box is modal, so the handler waits until the user closes it, and the
            ' page is then left empty.
            MsgBox("Hareket bulunamadı.")
        Else
            ' Static initializers run once per form instance. After that, sayfasayi holds whatever
            ' the last call left in it, which is 1 whenever an ending branch ran.
            Static sayfasayi As Integer = 1
            ' satir3 is the break marker. A full page sets it to the number of the page that
            ' should follow, and the branch tests below compare it with sayfasayi to tell a real
            ' continuation from a call that has no break behind it.
            Static satir3 As Integer = 0
            Static toplamnomre1 As Double = 0
            ' toplaborc2 sums the balances (debit minus credit), not the debits, and it is printed
            ' under the Bakiye column.
            Static toplaborc2 As Double
            ' toplab3 sums the debit column and is printed under Borç.
            Static toplab3 As Double
            ' toplaal3 sums the credit column and is printed under Alacak. Over the printed rows,
            ' toplab3 minus toplaal3 equals toplaborc2, up to the rounding of Double sums.
            Static toplaal3 As Double
            ' Page 1 draws the report title, the time and the column titles, then walks the rows
            ' from the first one. This branch is the only place where the running totals start
            ' from zero.
            If sayfasayi = 1 Then
                ' The totals must be cleared here because they are Static. Without this, a second
                ' print from the same form would add onto the figures of the first.
                toplaborc2 = 0
                toplab3 = 0
                toplaal3 = 0
                satir3 = 0
                ilksatir2 = 0
                ' The report title is drawn only on page 1. Continuation pages start directly with
                ' the filter line and the column titles.
                e.Graphics.DrawString("CARİ HESAP BAKİYE RAPORU-FİLTRELİ ", New Font("Tahoma", 18, FontStyle.Regular), New SolidBrush(Color.Black), 50, 5)
                ' Now is turned into text with the current culture's date and time format.
                e.Graphics.DrawString(Now, New Font("Tahoma", 12, FontStyle.Regular), New SolidBrush(Color.Black), 600, 10)
                ' The gray band behind the column titles is filled before their text, so the
                ' titles stay on top of it. It starts at y = 50, the same y as the titles.
                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 50), size2))

                ' The small line at y = 35 repeats every filter the user chose. It is drawn again
                ' on each continuation page, so every printed sheet shows the range it covers.
                e.Graphics.DrawString("Cari :   " & CariKodu1.Text & " - " & CariKodu2.Text & "   Tarih :   " & Tarih1.Text & " - " & Tarih2.Text & "   Bakiye :   " & BakiyeTipi.Text & "   Boyut :   " & BOYUT.Text & "   Sıralma :   " & SIRALAMA.Text & "   ÖzelKod1 :   " & ÖZELKOD1.Text, New Font("Tahoma", 6, FontStyle.Regular), New SolidBrush(Color.Black), 50, 35)
                ' Titles, underlines and rows share the same column anchors: code at x = 30, name
                ' at 100, phone at 400, and the three amounts ending at 580, 680 and 780. Moving a
                ' column means changing the same number in every page block.
                e.Graphics.DrawString("Cari Kodu", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 50)
                e.Graphics.DrawString("Ünvan", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 50)
                e.Graphics.DrawString("Telefon", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 50)
                e.Graphics.DrawString("Borç", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 50, formatRight)
                e.Graphics.DrawString("Alacak", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 50, formatRight)
                e.Graphics.DrawString("Bakiye", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 50, formatRight)

                ' The underlines sit at a fixed y = 60, 10 below the titles, whatever font size
                ' YSAT holds.
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 60)
                ' The longer dash run under Ünvan covers the wider name column, which runs from x
                ' = 100 to the phone column at 400.
                e.Graphics.DrawString("-------------------------------------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 60)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 60)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 60, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 60, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 60, formatRight)
                ' i, sayfada3 and toplamnomre are plain locals, so they start at 0 on each call.
                Dim i As Integer
                ' sayfada3 counts only the rows printed on this page. It supplies the left-margin
                ' row number and is the value the page-break test compares with toproweli.
                Dim sayfada3 As Integer
                Dim toplamnomre As Integer
                ' i runs from 1, and each row is read as Rows(i - 1). Keeping i 1-based lets
                ' ilksatir2 be stored as i + 1 and used directly as the start of the next page's
                ' loop.
                For i = 1 To tepe
                    ' Rows(i - 1) turns the 1-based i into the table's 0-based index, so i = 1
                    ' reads the first row. Code and name are read with ToString, so a Null name
                    ' prints as an empty string.
                    Dim c1a As String = DataSetBul1.Rows(i - 1).ItemArray(0).ToString
                    Dim c2b As String = DataSetBul1.Rows(i - 1).ItemArray(1).ToString
                    ' A Null sum, which Jet returns when every summed entry is Null, becomes 0
                    ' here. The value is then converted to Double on assignment.
                    Dim ttop As Double = If(IsDBNull(DataSetBul1.Rows(i - 1).ItemArray(2)), 0, DataSetBul1.Rows(i - 1).ItemArray(2))
                    ' N2 gives two decimals with the current culture's separators. For example,
                    ' 1234.5 prints as 1,234.50 under en-US and as 1.234,50 under tr-TR.
                    Dim a333 As String = ttop.ToString("N2")
                    Dim ttop2 As Double = If(IsDBNull(DataSetBul1.Rows(i - 1).ItemArray(3)), 0, DataSetBul1.Rows(i - 1).ItemArray(3))
                    Dim a3332 As String = ttop2.ToString("N2")
                    ' The balance is debit minus credit. For example, Borç 150.00 and Alacak
                    ' 149.50 give 0.50, and Borç 100.00 and Alacak 250.00 give -150.00. A positive
                    ' balance marks a debtor and a negative one a creditor.
                    Dim ttop3 As Double = ttop - ttop2
                    ' The phone is read with ToString, so an account with no phone prints an empty
                    ' cell.
                    Dim c7g As String = DataSetBul1.Rows(i - 1).ItemArray(4).ToString
                    ' Accounts "00000" and "00001" are skipped completely. They are not drawn, not
                    ' numbered and not added to the totals, whatever BakiyeTipi says.
                    If c1a = "00000" Or c1a = "00001" Then
                    Else
                        ' Borçlular keeps only balances strictly above 1. A balance of 1.00 or
                        ' 0.50 is left out, and so is that account's debit and credit from the
                        ' totals.
                        If BakiyeTipi.Text = "Borçlular" And ttop3 > 1 Then
                            ' The totals are added before the page-break check. A row that ends a
                            ' page is still counted once, and the next page resumes after it, so
                            ' no row is counted twice.
                            toplab3 = toplab3 + ttop
                            toplaal3 = toplaal3 + ttop2
                            toplaborc2 = toplaborc2 + ttop3
                            ' CDbl leaves the Double balance unchanged, and a433 is its N2 text.
                            ' Because the test uses the raw value, a balance of 1.004 passes > 1
                            ' and still prints as 1.00.
                            Dim a433 As String = CDbl(ttop3).ToString("N2")
                            ' sayfada3 rises only for a printed row. With Borçlular, a run of
                            ' creditors between two debtors therefore leaves the printed numbers
                            ' consecutive.
                            sayfada3 = sayfada3 + 1
                            ' gafe4 is local and restarts at "0" on each page, so the first row of
                            ' every page is plain and every second row gets the gray band. The
                            ' band is filled before the text so that the text stays on top.
                            If gafe4 = 1 Then
                                ' The band's top is the row's own y, so it lies behind the row's
                                ' text. Its height comes from size2, not YSATt, so the band size
                                ' and the row spacing are set separately.
                                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                gafe4 = 0
                            Else
                                gafe4 = 1
                            End If
                            ' The row number restarts at 1 on every page, because sayfada3 and its
                            ' counterparts on the later pages are local to one call. It does not
                            ' count rows across the whole report.
                            e.Graphics.DrawString(sayfada3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                            ' Code, name and phone are drawn left-aligned at their x positions and
                            ' are not clipped. A name wider than 300 units therefore reaches into
                            ' the phone column.
                            e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                            e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                            e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                            e.Graphics.DrawString(a333, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                            e.Graphics.DrawString(a3332, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                            e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                            ' Page break: the row that reaches toproweli is drawn and counted into
                            ' the totals before the return. pstep is then local and restarts at 0,
                            ' so the next page begins at y = 70 again. The 70th NORMAL row sits at
                            ' y = 70 + 69 × 15 = 1105, and the 90th KÜÇÜK row at 70 + 89 × 10 =
                            ' 960, in the printer's default hundredths of an inch.
                            If sayfada3 = toproweli Then
                                ' satir3 is set to the number of the next page, so the next call,
                                ' with sayfasayi incremented to that same number, takes the
                                ' continuation branch instead of the ending branch.
                                satir3 = 2
                                ' ilksatir2 is 1-based like i, so i + 1 is the row after the one
                                ' just drawn. If this row was also the last one, ilksatir2 becomes
                                ' tepe + 1, the next page's loop runs zero times, and that page
                                ' shows only the headers and the totals.
                                ilksatir2 = i + 1
                                ' For page 1 this makes sayfasayi 2, which matches the satir3 = 2
                                ' set just above.
                                sayfasayi = sayfasayi + 1
                                ' HasMorePages = True asks the print system for another page,
                                ' which raises this same event again with a fresh Graphics.
                                e.HasMorePages = True
                                ' Returning here skips the closing dashes and totals below. Totals
                                ' therefore appear only on the page where the rows run out.
                                Return
                            End If
                            ' pstep moves down only after a row is drawn and the page did not
                            ' break. After n rows pstep is n × YSATt; for example, 3 NORMAL rows
                            ' give 45.
                            pstep = pstep + YSATt
                            toplamnomre = toplamnomre + i
                        End If
                        ' Alacaklılar keeps only balances strictly below -1, so -1.00 and -0.50
                        ' are left out.
                        If BakiyeTipi.Text = "Alacaklılar" And ttop3 < -1 Then
                            ' The Alacaklılar branch repeats the same steps for creditors. The
                            ' balances it adds to toplaborc2 are negative, so the Bakiye total is
                            ' negative: -150.00 and -20.00 give -170.00.
                            toplab3 = toplab3 + ttop
                            toplaal3 = toplaal3 + ttop2
                            toplaborc2 = toplaborc2 + ttop3
                            Dim a433 As String = CDbl(ttop3).ToString("N2")
                            ' The row counter, the banding and the break test work exactly as in
                            ' the Borçlular branch, so a page holds toproweli creditors.
                            sayfada3 = sayfada3 + 1
                            If gafe4 = 1 Then
                                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                gafe4 = 0
                            Else
                                gafe4 = 1
                            End If
                            e.Graphics.DrawString(sayfada3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                            e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                            e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                            e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                            e.Graphics.DrawString(a333, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                            e.Graphics.DrawString(a3332, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                            e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                            ' A page that fills on a creditor row sets the same page 2 markers as
                            ' one that fills on a debtor row, since only one BakiyeTipi branch is
                            ' active per report.
                            If sayfada3 = toproweli Then
                                satir3 = 2
                                ilksatir2 = i + 1
                                sayfasayi = sayfasayi + 1
                                e.HasMorePages = True
                                Return
                            End If
                            pstep = pstep + YSATt
                            toplamnomre = toplamnomre + i


                        End If
                        ' The four BakiyeTipi checks are separate Ifs, but they compare against
                        ' different texts, so at most one of them runs for each row. Any other
                        ' text prints no rows and totals of zero.
                        If BakiyeTipi.Text = "Tümü" Then
                            ' Tümü drops balances from -1 to 1 inclusive. For example, 0.50 and
                            ' -1.00 are omitted, while 1.01 and -150.00 are printed.
                            If ttop3 > 1 Or ttop3 < -1 Then
                                ' With Tümü, debtors and creditors share one list, so the Bakiye
                                ' total nets them out. Rows of 200.00 and -150.00 leave a total of
                                ' 50.00, while Borç and Alacak keep adding up separately.
                                toplab3 = toplab3 + ttop
                                toplaal3 = toplaal3 + ttop2
                                toplaborc2 = toplaborc2 + ttop3
                                Dim a433 As String = CDbl(ttop3).ToString("N2")
                                sayfada3 = sayfada3 + 1

                                ' The band alternation depends only on how many rows this page has
                                ' printed, not on whether each row is a debtor or a creditor.
                                If gafe4 = 1 Then
                                    e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                    gafe4 = 0
                                Else
                                    gafe4 = 1
                                End If
                                e.Graphics.DrawString(sayfada3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                                e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                                e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                                e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                                e.Graphics.DrawString(a333, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                                e.Graphics.DrawString(a3332, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                                e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                                ' Tümü breaks pages like the other filters. Only rows outside the
                                ' range -1 to 1 count toward toproweli.
                                If sayfada3 = toproweli Then
                                    satir3 = 2
                                    ilksatir2 = i + 1
                                    sayfasayi = sayfasayi + 1
                                    e.HasMorePages = True
                                    Return
                                End If
                                pstep = pstep + YSATt
                                toplamnomre = toplamnomre + i
                            End If
                        End If
                        ' "Tümü Tüm Cariler" prints every row, including zero and near-zero
                        ' balances. Only the two skipped codes are still left out.
                        If BakiyeTipi.Text = "Tümü Tüm Cariler" Then

                            ' This branch has no balance test, so accounts that balance to zero
                            ' still take a row slot and still add to the debit and credit totals.
                            ' Borç 500.00 with Alacak 500.00 prints a balance of 0.00 and adds
                            ' 500.00 to both of those columns.
                            toplab3 = toplab3 + ttop
                            toplaal3 = toplaal3 + ttop2
                            toplaborc2 = toplaborc2 + ttop3
                            Dim a433 As String = CDbl(ttop3).ToString("N2")
                            sayfada3 = sayfada3 + 1

                            If gafe4 = 1 Then
                                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                gafe4 = 0
                            Else
                                gafe4 = 1
                            End If
                            e.Graphics.DrawString(sayfada3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                            e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                            e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                            e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                            e.Graphics.DrawString(a333, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                            e.Graphics.DrawString(a3332, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                            e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                            ' With every row printed, page breaks fall every toproweli result
                            ' rows, apart from any of the two skipped codes.
                            If sayfada3 = toproweli Then
                                satir3 = 2
                                ilksatir2 = i + 1
                                sayfasayi = sayfasayi + 1
                                e.HasMorePages = True
                                Return
                            End If
                            ' pstep grows only for a row that stayed on this page, so the closing
                            ' dashes land one step below the last row.
                            pstep = pstep + YSATt
                            toplamnomre = toplamnomre + i
                        End If

                    End If
                Next



                ' The closing dashes go on the next free row line, at y = 70 + pstep. With 3
                ' NORMAL rows that is y = 115.
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                ' The totals are formatted with N2, which gives two decimals and the current
                ' culture's group and decimal separators, the same as the row amounts.
                Dim top33 As String = toplab3.ToString("N2")
                Dim top32 As String = toplaal3.ToString("N2")
                Dim top31 As String = toplaborc2.ToString("N2")

                ' The totals sit a fixed 10 below the dashes whatever the font size, at y = 125 in
                ' the same example. They are grand totals of all pages printed so far, since the
                ' sums are Static.
                e.Graphics.DrawString(top33, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 80 + pstep, formatRight)
                e.Graphics.DrawString(top32, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 80 + pstep, formatRight)
                e.Graphics.DrawString(top31, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 80 + pstep, formatRight)

                ' This is the last data page: all rows fitted. The job ends here and sayfasayi
                ' goes back to 1.
                sayfasayi = 1
                e.HasMorePages = False
            ElseIf sayfasayi = 2 And satir3 < 2 Then
                ' This branch is reached when page 2 is requested but satir3 records no page-1
                ' break. Nothing is drawn, sayfasayi goes back to 1, and the job ends on an empty
                ' page.
                sayfasayi = 1
                e.HasMorePages = False
            ElseIf sayfasayi = 2 And satir3 = 2 Then
                ' Page 2 begins with the header band and the column titles but no report title or
                ' print time. Continuation sheets are therefore identified only by the filter
                ' line.
                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 50), size2))

                ' The filter line shows the Text of each control as it stands, including the dates
                ' as Tarih1 and Tarih2 display them, not the month-first values placed in the SQL.
                e.Graphics.DrawString("Cari :   " & CariKodu1.Text & " - " & CariKodu2.Text & "   Tarih :   " & Tarih1.Text & " - " & Tarih2.Text & "   Bakiye :   " & BakiyeTipi.Text & "   Boyut :   " & BOYUT.Text & "   Sıralma :   " & SIRALAMA.Text & "   ÖzelKod1 :   " & ÖZELKOD1.Text, New Font("Tahoma", 6, FontStyle.Regular), New SolidBrush(Color.Black), 50, 35)
                e.Graphics.DrawString("Cari Kodu", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 50)
                e.Graphics.DrawString("Ünvan", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 50)
                e.Graphics.DrawString("Telefon", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 50)
                e.Graphics.DrawString("Borç", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 50, formatRight)
                e.Graphics.DrawString("Alacak", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 50, formatRight)
                e.Graphics.DrawString("Bakiye", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 50, formatRight)

                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 60)
                e.Graphics.DrawString("-------------------------------------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 60)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 60)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 60, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 60, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 60, formatRight)
                ' sayfada4 does on page 2 what sayfada3 does on page 1, so page 2 can take another
                ' toproweli printed rows before it breaks.
                Dim i As Integer
                Dim sayfada4 As Integer
                Dim toplamnomre As Integer
                ' The loop resumes at ilksatir2, which counts rows of a fresh query result.
                ' Continuation therefore relies on each run returning the same rows in the same
                ' order as the run before it.
                For i = ilksatir2 To tepe
                    ' The continuation loops repeat the page 1 row logic. Here ttop3 is the
                    ' formatted credit text and ttop32 is the balance, the reverse of the names
                    ' used on page 1.
                    Dim c1a As String = DataSetBul1.Rows(i - 1).ItemArray(0).ToString
                    ' For example, take NORMAL with 150 result rows that all print. Page 1 breaks
                    ' at i = 70 and stores ilksatir2 = 71. This loop then prints rows 71 to 140
                    ' and breaks at i = 140, storing ilksatir2 = 141.
                    Dim c2b As String = DataSetBul1.Rows(i - 1).ItemArray(1).ToString
                    Dim ttop As Double = If(IsDBNull(DataSetBul1.Rows(i - 1).ItemArray(2)), 0, DataSetBul1.Rows(i - 1).ItemArray(2))
                    ' ttop4 is the debit text for the Borç column and plays the part that a333
                    ' plays on page 1.
                    Dim ttop4 As String = ttop.ToString("N2")
                    Dim ttop2 As Double = If(IsDBNull(DataSetBul1.Rows(i - 1).ItemArray(3)), 0, DataSetBul1.Rows(i - 1).ItemArray(3))
                    Dim ttop3 As String = ttop2.ToString("N2")
                    Dim ttop32 As Double = ttop - ttop2
                    Dim c7g As String = DataSetBul1.Rows(i - 1).ItemArray(4).ToString
                    ' Skipped codes still advance i, so ilksatir2 counts result rows, not printed
                    ' rows. If result row 5 is 00000, page 1's 70th printed row is result row 71,
                    ' and the next page starts at 72.
                    If c1a = "00000" Or c1a = "00001" Then
                    Else
                        ' Borçlular keeps balances above 1, as on page 1. The totals keep growing
                        ' from the values page 1 left in the Static variables.
                        If BakiyeTipi.Text = "Borçlular" And ttop32 > 1 Then
                            toplab3 = toplab3 + ttop
                            toplaal3 = toplaal3 + ttop2
                            toplaborc2 = toplaborc2 + ttop32
                            Dim a433 As String = ttop32.ToString("N2")
                            sayfada4 = sayfada4 + 1
                            ' gafe4 was set to "0" at the top of this call, so the first row on
                            ' page 2 is plain, whatever page 1 ended with.
                            If gafe4 = 1 Then
                                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                gafe4 = 0
                            Else
                                gafe4 = 1
                            End If
                            e.Graphics.DrawString(sayfada4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                            e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                            e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                            e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                            ' The debit and credit cells draw ttop4 and ttop3, the texts formatted
                            ' above, and the Bakiye cell draws a433.
                            e.Graphics.DrawString(ttop4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                            e.Graphics.DrawString(ttop3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                            e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                            ' Page 2 breaks when sayfada4 reaches toproweli, which is after 70
                            ' NORMAL or 90 KÜÇÜK printed rows on this page.
                            If sayfada4 = toproweli Then
                                ' On page 2 the break marker becomes 3 so that page 3 takes its
                                ' continuation branch. Each later page block sets satir3 one
                                ' higher in the same way.
                                satir3 = 3
                                ' ilksatir2 again takes the row after the one just drawn, which is
                                ' 141 in the 150-row case.
                                ilksatir2 = i + 1
                                ' sayfasayi goes from 2 to 3 and matches the satir3 = 3 above, so
                                ' the next call runs the page 3 block.
                                sayfasayi = sayfasayi + 1
                                e.HasMorePages = True
                                Return
                            End If
                            pstep = pstep + YSATt
                            toplamnomre = toplamnomre + i
                        End If
                        ' Creditor rows on page 2 follow the same rules as on page 1, with
                        ' sayfada4 as the counter.
                        If BakiyeTipi.Text = "Alacaklılar" And ttop32 < -1 Then
                            toplab3 = toplab3 + ttop
                            toplaal3 = toplaal3 + ttop2
                            toplaborc2 = toplaborc2 + ttop32
                            Dim a433 As String = ttop32.ToString("N2")
                            sayfada4 = sayfada4 + 1
                            If gafe4 = 1 Then
                                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                gafe4 = 0
                            Else
                                gafe4 = 1
                            End If
                            e.Graphics.DrawString(sayfada4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                            e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                            e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                            e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                            e.Graphics.DrawString(ttop4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                            e.Graphics.DrawString(ttop3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                            e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                            If sayfada4 = toproweli Then
                                ' The same page 3 marker is set whichever BakiyeTipi branch fills
                                ' the page.
                                satir3 = 3
                                ilksatir2 = i + 1
                                sayfasayi = sayfasayi + 1
                                e.HasMorePages = True
                                Return
                            End If
                            pstep = pstep + YSATt
                            toplamnomre = toplamnomre + i

                        End If
                        ' A balance of exactly 1 or -1 is left out here too, so its debit and
                        ' credit never reach the totals on any page.
                        If BakiyeTipi.Text = "Tümü" Then
                            If ttop32 > 1 Or ttop32 < -1 Then
                                toplab3 = toplab3 + ttop
                                toplaal3 = toplaal3 + ttop2
                                toplaborc2 = toplaborc2 + ttop32
                                Dim a433 As String = ttop32.ToString("N2")
                                sayfada4 = sayfada4 + 1
                                If gafe4 = 1 Then
                                    e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                    gafe4 = 0
                                Else
                                    gafe4 = 1
                                End If
                                e.Graphics.DrawString(sayfada4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                                e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                                e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                                e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                                e.Graphics.DrawString(ttop4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                                e.Graphics.DrawString(ttop3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                                e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                                If sayfada4 = toproweli Then
                                    satir3 = 3
                                    ilksatir2 = i + 1
                                    sayfasayi = sayfasayi + 1
                                    e.HasMorePages = True
                                    Return
                                End If
                                pstep = pstep + YSATt
                                toplamnomre = toplamnomre + i

                            End If
                        End If
                        ' Tüm Cariler on page 2 prints every remaining row except the two skipped
                        ' codes, so a full page 2 covers exactly the next toproweli printable
                        ' result rows.
                        If BakiyeTipi.Text = "Tümü Tüm Cariler" Then
                            toplab3 = toplab3 + ttop
                            toplaal3 = toplaal3 + ttop2
                            toplaborc2 = toplaborc2 + ttop32
                            Dim a433 As String = ttop32.ToString("N2")
                            sayfada4 = sayfada4 + 1
                            If gafe4 = 1 Then
                                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                gafe4 = 0
                            Else
                                gafe4 = 1
                            End If
                            e.Graphics.DrawString(sayfada4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                            e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                            e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                            e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                            e.Graphics.DrawString(ttop4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                            e.Graphics.DrawString(ttop3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                            e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                            If sayfada4 = toproweli Then
                                satir3 = 3
                                ilksatir2 = i + 1
                                sayfasayi = sayfasayi + 1
                                e.HasMorePages = True
                                Return
                            End If
                            pstep = pstep + YSATt
                            toplamnomre = toplamnomre + i

                        End If

                    End If
                Next

                ' Reaching this point means the loop ran out of rows before sayfada4 reached
                ' toproweli. In the 150-row case page 2 is full, so these lines run on page 3
                ' instead.
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                ' The totals here cover every printed row from page 1 and page 2, because nothing
                ' resets the Static sums between the two calls. For example, 10,000.00 of debit on
                ' page 1 and 2,500.00 on page 2 print as 12,500.00.
                Dim top33 As String = toplab3.ToString("N2")
                Dim top32 As String = toplaal3.ToString("N2")
                Dim top31 As String = toplaborc2.ToString("N2")

                ' After n rows pstep is n × YSATt and the totals land at 80 + pstep, so 25 NORMAL
                ' rows put them at y = 80 + 375 = 455.
                e.Graphics.DrawString(top33, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 80 + pstep, formatRight)
                e.Graphics.DrawString(top32, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 80 + pstep, formatRight)
                e.Graphics.DrawString(top31, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 80 + pstep, formatRight)

                ' When the rows run out on page 2, the job ends here and sayfasayi returns to 1,
                ' so the next print starts with the title page.
                sayfasayi = 1
                e.HasMorePages = False

            ElseIf sayfasayi = 3 And satir3 < 3 Then
                ' If page 3 is requested while satir3 is below 3, the job ends on an empty page,
                ' as it does for page 2.
                sayfasayi = 1
                e.HasMorePages = False
            ElseIf sayfasayi = 3 And satir3 = 3 Then
                ' Page 3 draws the same continuation header as page 2. In the 150-row case it
                ' resumes at ilksatir2 = 141 and prints rows 141 to 150.
                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 50), size2))
                e.Graphics.DrawString("Cari :   " & CariKodu1.Text & " - " & CariKodu2.Text & "   Tarih :   " & Tarih1.Text & " - " & Tarih2.Text & "   Bakiye :   " & BakiyeTipi.Text & "   Boyut :   " & BOYUT.Text & "   Sıralma :   " & SIRALAMA.Text & "   ÖzelKod1 :   " & ÖZELKOD1.Text, New Font("Tahoma", 6, FontStyle.Regular), New SolidBrush(Color.Black), 50, 35)
                e.Graphics.DrawString("Cari Kodu", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 50)
                e.Graphics.DrawString("Ünvan", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 50)
                e.Graphics.DrawString("Telefon", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 50)
                e.Graphics.DrawString("Borç", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 50, formatRight)
                e.Graphics.DrawString("Alacak", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 50, formatRight)
                e.Graphics.DrawString("Bakiye", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 50, formatRight)

                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 60)
                e.Graphics.DrawString("-------------------------------------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 60)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 60)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 60, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 60, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 60, formatRight)
                ' sayfada is page 3's row counter and starts at 0, like sayfada3 and sayfada4.
                Dim i As Integer
                Dim sayfada As Integer
                Dim toplamnomre As Integer
                ' The loop runs from ilksatir2 to tepe. If this call's query returns fewer than
                ' ilksatir2 - 1 rows, it runs zero times and only the headers, dashes and totals
                ' appear.
                For i = ilksatir2 To tepe
                    Dim c1a As String = DataSetBul1.Rows(i - 1).ItemArray(0).ToString
                    Dim c2b As String = DataSetBul1.Rows(i - 1).ItemArray(1).ToString
                    Dim ttop As Double = If(IsDBNull(DataSetBul1.Rows(i - 1).ItemArray(2)), 0, DataSetBul1.Rows(i - 1).ItemArray(2))
                    Dim ttop4 As String = ttop.ToString("N2")
                    Dim ttop2 As Double = If(IsDBNull(DataSetBul1.Rows(i - 1).ItemArray(3)), 0, DataSetBul1.Rows(i - 1).ItemArray(3))
                    Dim ttop3 As String = ttop2.ToString("N2")
                    Dim ttop32 As Double = ttop - ttop2
                    Dim c7g As String = DataSetBul1.Rows(i - 1).ItemArray(4).ToString
                    ' Skipped accounts get neither a number nor a band, so gafe4 keeps its state
                    ' across them and the striping continues unbroken.
                    If c1a = "00000" Or c1a = "00001" Then
                    Else
                        ' Borçlular on page 3 applies the same test, and the totals now carry
                        ' pages 1 and 2.
                        If BakiyeTipi.Text = "Borçlular" And ttop32 > 1 Then
                            toplab3 = toplab3 + ttop
                            toplaal3 = toplaal3 + ttop2
                            toplaborc2 = toplaborc2 + ttop32
                            Dim a433 As String = ttop32.ToString("N2")
                            ' In the 150-row case sayfada stops at 10 after rows 141 to 150, well
                            ' below toproweli, so page 3 does not break.
                            sayfada = sayfada + 1
                            If gafe4 = 1 Then
                                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                gafe4 = 0
                            Else
                                gafe4 = 1
                            End If
                            e.Graphics.DrawString(sayfada, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                            e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                            e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                            e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                            e.Graphics.DrawString(ttop4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                            e.Graphics.DrawString(ttop3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                            e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                            If sayfada = toproweli Then
                                ' A full page 3 marks page 4 as the one that follows.
                                satir3 = 4
                                ilksatir2 = i + 1
                                ' sayfasayi becomes 4, matching satir3, so the next call takes the
                                ' page 4 block.
                                sayfasayi = sayfasayi + 1
                                e.HasMorePages = True
                                Return
                            End If
                            ' In the 150-row case pstep reaches 10 × 15 = 150 after the last row.
                            pstep = pstep + YSATt
                            toplamnomre = toplamnomre + i

                        End If
                        ' Creditors on page 3 follow the same steps, with sayfada as the counter.
                        If BakiyeTipi.Text = "Alacaklılar" And ttop32 < -1 Then
                            toplab3 = toplab3 + ttop
                            toplaal3 = toplaal3 + ttop2
                            toplaborc2 = toplaborc2 + ttop32
                            Dim a433 As String = ttop32.ToString("N2")
                            sayfada = sayfada + 1
                            If gafe4 = 1 Then
                                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                gafe4 = 0
                            Else
                                gafe4 = 1
                            End If
                            e.Graphics.DrawString(sayfada, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                            e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                            e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                            e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                            e.Graphics.DrawString(ttop4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                            e.Graphics.DrawString(ttop3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                            e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                            If sayfada = toproweli Then
                                satir3 = 4
                                ilksatir2 = i + 1
                                sayfasayi = sayfasayi + 1
                                e.HasMorePages = True
                                Return
                            End If
                            pstep = pstep + YSATt
                            toplamnomre = toplamnomre + i

                        End If
                        ' Tümü on page 3 keeps the same gap from -1 to 1 inclusive.
                        If BakiyeTipi.Text = "Tümü" Then
                            If ttop32 > 1 Or ttop32 < -1 Then
                                toplab3 = toplab3 + ttop
                                toplaal3 = toplaal3 + ttop2
                                toplaborc2 = toplaborc2 + ttop32
                                Dim a433 As String = ttop32.ToString("N2")
                                sayfada = sayfada + 1
                                If gafe4 = 1 Then
                                    e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                    gafe4 = 0
                                Else
                                    gafe4 = 1
                                End If
                                e.Graphics.DrawString(sayfada, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                                e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                                e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                                e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                                e.Graphics.DrawString(ttop4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                                e.Graphics.DrawString(ttop3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                                e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                                If sayfada = toproweli Then
                                    satir3 = 4
                                    ilksatir2 = i + 1
                                    sayfasayi = sayfasayi + 1
                                    e.HasMorePages = True
                                    Return
                                End If
                                pstep = pstep + YSATt
                                toplamnomre = toplamnomre + i

                            End If
                        End If
                        ' Tüm Cariler on page 3 prints every row that is left apart from the two
                        ' skipped codes.
                        If BakiyeTipi.Text = "Tümü Tüm Cariler" Then
                            toplab3 = toplab3 + ttop
                            toplaal3 = toplaal3 + ttop2
                            toplaborc2 = toplaborc2 + ttop32
                            Dim a433 As String = ttop32.ToString("N2")
                            sayfada = sayfada + 1
                            If gafe4 = 1 Then
                                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                gafe4 = 0
                            Else
                                gafe4 = 1
                            End If
                            e.Graphics.DrawString(sayfada, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                            e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                            e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                            e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                            e.Graphics.DrawString(ttop4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                            e.Graphics.DrawString(ttop3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                            e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                            If sayfada = toproweli Then
                                satir3 = 4
                                ilksatir2 = i + 1
                                sayfasayi = sayfasayi + 1
                                e.HasMorePages = True
                                Return
                            End If
                            pstep = pstep + YSATt
                            toplamnomre = toplamnomre + i

                        End If

                    End If
                Next


                ' In the 150-row case the dashes go at y = 70 + 150 = 220 and the totals at 230,
                ' just below the tenth row.
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                ' In the 150-row case these totals cover all 150 rows across pages 1, 2 and 3.
                Dim top33 As String = toplab3.ToString("N2")
                Dim top32 As String = toplaal3.ToString("N2")
                Dim top31 As String = toplaborc2.ToString("N2")

                e.Graphics.DrawString(top33, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 80 + pstep, formatRight)
                e.Graphics.DrawString(top32, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 80 + pstep, formatRight)
                e.Graphics.DrawString(top31, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 80 + pstep, formatRight)

                sayfasayi = 1
                e.HasMorePages = False

            ElseIf sayfasayi = 4 And satir3 < 4 Then
                ' If page 4 is requested without a page-3 break recorded, the page is left empty
                ' and the counter goes back to 1.
                sayfasayi = 1
                e.HasMorePages = False

            ElseIf sayfasayi = 4 And satir3 = 4 Then
                ' Page 4 repeats the continuation header. With KÜÇÜK and every row printed, it
                ' begins at result row 271, after three full pages of 90.
                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 50), size2))

                e.Graphics.DrawString("Cari :   " & CariKodu1.Text & " - " & CariKodu2.Text & "   Tarih :   " & Tarih1.Text & " - " & Tarih2.Text & "   Bakiye :   " & BakiyeTipi.Text & "   Boyut :   " & BOYUT.Text & "   Sıralma :   " & SIRALAMA.Text & "   ÖzelKod1 :   " & ÖZELKOD1.Text, New Font("Tahoma", 6, FontStyle.Regular), New SolidBrush(Color.Black), 50, 35)
                e.Graphics.DrawString("Cari Kodu", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 50)
                e.Graphics.DrawString("Ünvan", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 50)
                e.Graphics.DrawString("Telefon", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 50)
                e.Graphics.DrawString("Borç", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 50, formatRight)
                e.Graphics.DrawString("Alacak", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 50, formatRight)
                e.Graphics.DrawString("Bakiye", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 50, formatRight)

                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 60)
                e.Graphics.DrawString("-------------------------------------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 60)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 60)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 60, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 60, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 60, formatRight)
                Dim i As Integer
                ' sayfada5 counts page 4's printed rows from 0.
                Dim sayfada5 As Integer
                Dim toplamnomre As Integer
                For i = ilksatir2 To tepe
                    Dim c1a As String = DataSetBul1.Rows(i - 1).ItemArray(0).ToString
                    Dim c2b As String = DataSetBul1.Rows(i - 1).ItemArray(1).ToString
                    Dim ttop As Double = If(IsDBNull(DataSetBul1.Rows(i - 1).ItemArray(2)), 0, DataSetBul1.Rows(i - 1).ItemArray(2))
                    Dim ttop4 As String = ttop.ToString("N2")
                    Dim ttop2 As Double = If(IsDBNull(DataSetBul1.Rows(i - 1).ItemArray(3)), 0, DataSetBul1.Rows(i - 1).ItemArray(3))
                    Dim ttop3 As String = ttop2.ToString("N2")
                    Dim ttop32 As Double = ttop - ttop2
                    Dim c7g As String = DataSetBul1.Rows(i - 1).ItemArray(4).ToString
                    If c1a = "00000" Or c1a = "00001" Then
                    Else
                        ' Borçlular on page 4 works as on the earlier pages, with sayfada5 as the
                        ' counter.
                        If BakiyeTipi.Text = "Borçlular" And ttop32 > 1 Then
                            toplab3 = toplab3 + ttop
                            toplaal3 = toplaal3 + ttop2
                            toplaborc2 = toplaborc2 + ttop32
                            Dim a433 As String = ttop32.ToString("N2")
                            sayfada5 = sayfada5 + 1
                            If gafe4 = 1 Then
                                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                gafe4 = 0
                            Else
                                gafe4 = 1
                            End If
                            e.Graphics.DrawString(sayfada5, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                            e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                            e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                            e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                            e.Graphics.DrawString(ttop4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                            e.Graphics.DrawString(ttop3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                            e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                            If sayfada5 = toproweli Then
                                ' A full page 4 points satir3 and sayfasayi at 5, the last page
                                ' that has its own block.
                                satir3 = 5
                                ilksatir2 = i + 1
                                sayfasayi = sayfasayi + 1
                                e.HasMorePages = True
                                Return
                            End If
                            pstep = pstep + YSATt
                            toplamnomre = toplamnomre + i

                        End If
                        ' Creditors on page 4 use the same threshold of -1.
                        If BakiyeTipi.Text = "Alacaklılar" And ttop32 < -1 Then
                            toplab3 = toplab3 + ttop
                            toplaal3 = toplaal3 + ttop2
                            toplaborc2 = toplaborc2 + ttop32
                            Dim a433 As String = ttop32.ToString("N2")
                            sayfada5 = sayfada5 + 1
                            If gafe4 = 1 Then
                                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                gafe4 = 0
                            Else
                                gafe4 = 1
                            End If
                            e.Graphics.DrawString(sayfada5, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                            e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                            e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                            e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                            e.Graphics.DrawString(ttop4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                            e.Graphics.DrawString(ttop3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                            e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                            If sayfada5 = toproweli Then
                                satir3 = 5
                                ilksatir2 = i + 1
                                sayfasayi = sayfasayi + 1
                                e.HasMorePages = True
                                Return
                            End If
                            pstep = pstep + YSATt
                            toplamnomre = toplamnomre + i

                        End If
                        ' Tümü on page 4 applies the same two-sided test.
                        If BakiyeTipi.Text = "Tümü" Then
                            If ttop32 > 1 Or ttop32 < -1 Then
                                toplab3 = toplab3 + ttop
                                toplaal3 = toplaal3 + ttop2
                                toplaborc2 = toplaborc2 + ttop32
                                Dim a433 As String = ttop32.ToString("N2")
                                sayfada5 = sayfada5 + 1
                                If gafe4 = 1 Then
                                    e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                    gafe4 = 0
                                Else
                                    gafe4 = 1
                                End If
                                e.Graphics.DrawString(sayfada5, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                                e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                                e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                                e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                                e.Graphics.DrawString(ttop4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                                e.Graphics.DrawString(ttop3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                                e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                                If sayfada5 = toproweli Then
                                    satir3 = 5
                                    ilksatir2 = i + 1
                                    sayfasayi = sayfasayi + 1
                                    e.HasMorePages = True
                                    Return
                                End If
                                pstep = pstep + YSATt
                                toplamnomre = toplamnomre + i

                            End If
                        End If
                        ' Tüm Cariler on page 4 prints every remaining row apart from the two
                        ' skipped codes.
                        If BakiyeTipi.Text = "Tümü Tüm Cariler" Then
                            toplab3 = toplab3 + ttop
                            toplaal3 = toplaal3 + ttop2
                            toplaborc2 = toplaborc2 + ttop32
                            Dim a433 As String = ttop32.ToString("N2")
                            sayfada5 = sayfada5 + 1
                            If gafe4 = 1 Then
                                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                gafe4 = 0
                            Else
                                gafe4 = 1
                            End If
                            e.Graphics.DrawString(sayfada5, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                            e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                            e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                            e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                            e.Graphics.DrawString(ttop4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                            e.Graphics.DrawString(ttop3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                            e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                            If sayfada5 = toproweli Then
                                satir3 = 5
                                ilksatir2 = i + 1
                                sayfasayi = sayfasayi + 1
                                e.HasMorePages = True
                                Return
                            End If
                            pstep = pstep + YSATt
                            toplamnomre = toplamnomre + i

                        End If

                    End If
                Next

                ' These are the closing lines when the rows run out on page 4. The totals include
                ' pages 1 to 4.
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                Dim top33 As String = toplab3.ToString("N2")
                Dim top32 As String = toplaal3.ToString("N2")
                Dim top31 As String = toplaborc2.ToString("N2")

                e.Graphics.DrawString(top33, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 80 + pstep, formatRight)
                e.Graphics.DrawString(top32, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 80 + pstep, formatRight)
                e.Graphics.DrawString(top31, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 80 + pstep, formatRight)

                sayfasayi = 1
                e.HasMorePages = False

            ElseIf sayfasayi = 5 And satir3 < 5 Then
                ' If page 5 is requested without a page-4 break recorded, the job ends on an empty
                ' page.
                sayfasayi = 1
                e.HasMorePages = False
            ElseIf sayfasayi = 5 And satir3 = 5 Then
                ' Page 5 is the last continuation block. It also serves every later page through
                ' the recursive call in the final branch, so its markers are what keep a long
                ' report going.
                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 50), size2))

                e.Graphics.DrawString("Cari :   " & CariKodu1.Text & " - " & CariKodu2.Text & "   Tarih :   " & Tarih1.Text & " - " & Tarih2.Text & "   Bakiye :   " & BakiyeTipi.Text & "   Boyut :   " & BOYUT.Text & "   Sıralma :   " & SIRALAMA.Text & "   ÖzelKod1 :   " & ÖZELKOD1.Text, New Font("Tahoma", 6, FontStyle.Regular), New SolidBrush(Color.Black), 50, 35)
                e.Graphics.DrawString("Cari Kodu", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 50)
                e.Graphics.DrawString("Ünvan", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 50)
                e.Graphics.DrawString("Telefon", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 50)
                e.Graphics.DrawString("Borç", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 50, formatRight)
                e.Graphics.DrawString("Alacak", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 50, formatRight)
                e.Graphics.DrawString("Bakiye", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 50, formatRight)

                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 60)
                e.Graphics.DrawString("-------------------------------------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 60)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 60)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 60, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 60, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 60, formatRight)
                Dim i As Integer
                ' sayfada6 counts this page's rows. Each re-entry for a sixth or later sheet is a
                ' new invocation, so it starts again at 0.
                Dim sayfada6 As Integer
                Dim toplamnomre As Integer
                ' On a re-entry, ilksatir2 comes from the previous page 5 pass, so each pass
                ' continues where the last one stopped.
                For i = ilksatir2 To tepe
                    Dim c1a As String = DataSetBul1.Rows(i - 1).ItemArray(0).ToString
                    Dim c2b As String = DataSetBul1.Rows(i - 1).ItemArray(1).ToString
                    Dim ttop As Double = If(IsDBNull(DataSetBul1.Rows(i - 1).ItemArray(2)), 0, DataSetBul1.Rows(i - 1).ItemArray(2))
                    Dim ttop4 As String = ttop.ToString("N2")
                    Dim ttop2 As Double = If(IsDBNull(DataSetBul1.Rows(i - 1).ItemArray(3)), 0, DataSetBul1.Rows(i - 1).ItemArray(3))
                    Dim ttop3 As String = ttop2.ToString("N2")
                    Dim ttop32 As Double = ttop - ttop2
                    Dim c7g As String = DataSetBul1.Rows(i - 1).ItemArray(4).ToString
                    If c1a = "00000" Or c1a = "00001" Then
                    Else
                        ' Borçlular on page 5, and on every sheet printed through re-entry.
                        If BakiyeTipi.Text = "Borçlular" And ttop32 > 1 Then
                            toplab3 = toplab3 + ttop
                            toplaal3 = toplaal3 + ttop2
                            toplaborc2 = toplaborc2 + ttop32
                            Dim a433 As String = ttop32.ToString("N2")
                            sayfada6 = sayfada6 + 1
                            If gafe4 = 1 Then
                                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                gafe4 = 0
                            Else
                                gafe4 = 1
                            End If
                            e.Graphics.DrawString(sayfada6, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                            e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                            e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                            e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                            e.Graphics.DrawString(ttop4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                            e.Graphics.DrawString(ttop3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                            e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                            If sayfada6 = toproweli Then
                                ' A full page 5 sets both markers to 6. The next call finds no
                                ' block for 6, lands in the final branch, and is sent back into
                                ' this block.
                                satir3 = 6
                                ilksatir2 = i + 1
                                sayfasayi = sayfasayi + 1
                                e.HasMorePages = True
                                Return
                            End If
                            pstep = pstep + YSATt
                            toplamnomre = toplamnomre + i

                        End If
                        ' Creditors on page 5 and later sheets follow the same steps.
                        If BakiyeTipi.Text = "Alacaklılar" And ttop32 < -1 Then
                            toplab3 = toplab3 + ttop
                            toplaal3 = toplaal3 + ttop2
                            toplaborc2 = toplaborc2 + ttop32
                            Dim a433 As String = ttop32.ToString("N2")
                            sayfada6 = sayfada6 + 1
                            If gafe4 = 1 Then
                                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                gafe4 = 0
                            Else
                                gafe4 = 1
                            End If
                            e.Graphics.DrawString(sayfada6, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                            e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                            e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                            e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                            e.Graphics.DrawString(ttop4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                            e.Graphics.DrawString(ttop3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                            e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                            If sayfada6 = toproweli Then
                                satir3 = 6
                                ilksatir2 = i + 1
                                sayfasayi = sayfasayi + 1
                                e.HasMorePages = True
                                Return
                            End If
                            pstep = pstep + YSATt
                            toplamnomre = toplamnomre + i

                        End If
                        ' Tümü on page 5 and later sheets keeps the same gap from -1 to 1.
                        If BakiyeTipi.Text = "Tümü" Then
                            If ttop32 > 1 Or ttop32 < -1 Then
                                toplab3 = toplab3 + ttop
                                toplaal3 = toplaal3 + ttop2
                                toplaborc2 = toplaborc2 + ttop32
                                Dim a433 As String = ttop32.ToString("N2")
                                sayfada6 = sayfada6 + 1
                                If gafe4 = 1 Then
                                    e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                    gafe4 = 0
                                Else
                                    gafe4 = 1
                                End If
                                e.Graphics.DrawString(sayfada6, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                                e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                                e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                                e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                                e.Graphics.DrawString(ttop4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                                e.Graphics.DrawString(ttop3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                                e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                                If sayfada6 = toproweli Then
                                    satir3 = 6
                                    ilksatir2 = i + 1
                                    sayfasayi = sayfasayi + 1
                                    e.HasMorePages = True
                                    Return
                                End If
                                pstep = pstep + YSATt
                                toplamnomre = toplamnomre + i

                            End If
                        End If
                        ' Tüm Cariler on page 5 and later sheets prints every remaining row apart
                        ' from the two skipped codes.
                        If BakiyeTipi.Text = "Tümü Tüm Cariler" Then
                            toplab3 = toplab3 + ttop
                            toplaal3 = toplaal3 + ttop2
                            toplaborc2 = toplaborc2 + ttop32
                            Dim a433 As String = ttop32.ToString("N2")
                            sayfada6 = sayfada6 + 1
                            If gafe4 = 1 Then
                                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 70 + pstep), size2))
                                gafe4 = 0
                            Else
                                gafe4 = 1
                            End If
                            e.Graphics.DrawString(sayfada6, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + pstep)
                            e.Graphics.DrawString(c1a, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70 + pstep)
                            e.Graphics.DrawString(c2b, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 100, 70 + pstep)
                            e.Graphics.DrawString(c7g, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 400, 70 + pstep)

                            e.Graphics.DrawString(ttop4, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                            e.Graphics.DrawString(ttop3, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                            e.Graphics.DrawString(a433, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                            If sayfada6 = toproweli Then
                                satir3 = 6
                                ilksatir2 = i + 1
                                sayfasayi = sayfasayi + 1
                                e.HasMorePages = True
                                Return
                            End If
                            pstep = pstep + YSATt
                            toplamnomre = toplamnomre + i

                        End If

                    End If
                Next

                ' These dashes and totals end the report when the rows run out on page 5 or on any
                ' later sheet reached through re-entry.
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70 + pstep, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70 + pstep, formatRight)
                e.Graphics.DrawString("-----------", New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70 + pstep, formatRight)
                ' By this point the Static sums hold every printed row of the job, however many
                ' re-entries ran.
                Dim top33 As String = toplab3.ToString("N2")
                Dim top32 As String = toplaal3.ToString("N2")
                Dim top31 As String = toplaborc2.ToString("N2")

                e.Graphics.DrawString(top33, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 580, 80 + pstep, formatRight)
                e.Graphics.DrawString(top32, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 680, 80 + pstep, formatRight)
                e.Graphics.DrawString(top31, New Font(raporfont, YSAT, FontStyle.Regular), New SolidBrush(Color.Black), 780, 80 + pstep, formatRight)


                sayfasayi = 1
                e.HasMorePages = False

            Else
                ' Five page blocks exist, each holding 70 rows with NORMAL or 90 with KÜÇÜK. When
                ' page 5 breaks, the page 5 block runs again for the next rows, once per further
                ' page.
                If sayfasayi = 6 And satir3 < 6 Then
                    ' sayfasayi = 6 with satir3 below 6 means no page-5 break was recorded, so the
                    ' job ends on an empty page.
                    sayfasayi = 1
                    e.HasMorePages = False
                ElseIf sayfasayi = 6 Then
                    ' Both markers go back to 5, so the recursive call passes the page 5 test and
                    ' continues from ilksatir2. For example, 500 printed NORMAL rows fill pages 1
                    ' to 5 with 350; the sixth sheet then prints 351 to 420, the seventh 421 to
                    ' 490, and the eighth the last 10 with the totals.
                    sayfasayi = 5
                    satir3 = 5
                    ' The recursive call receives the same e, so it draws on the current sheet and
                    ' sets the HasMorePages value this page reports. It repeats the whole handler,
                    ' including the query, before it returns here, and nothing after it runs in
                    ' this outer call.
                    PrintDocument2_PrintPage(sender, e)
                End If

            End If
        End If
    End Sub
End Class
