' Prints a personnel balance report one page at a time from the PrintDocument's PrintPage event.
' Each call reruns a grouped query that joins FIS_PER to PERSONEL, filtered by the period and
' department fields. It then draws the header and the rows that pass the balance-type filter
' chosen on the form. Static locals carry the page number, the running count of visited rows and
' the row to resume at from one call to the next. The branch for the current page picks up where
' the previous page stopped. When the rows run out, the column totals are drawn and one more page
' is requested, and that extra call resets the statics and ends the job.
Partial Public Class PListe
    Inherits Form

    ''' <summary>
    ''' PrintDocument calls this again for as long as a call leaves e.HasMorePages True. Every call
    ''' therefore repeats the setup below (fonts, sort field, query) from the current form values
    ''' before choosing the branch for the page held in FISCARI1sayfanumarasi. The form fields must
    ''' not change between the pages of one job, or later pages read a different result set while
    ''' resuming at an index taken from the earlier one.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' fontb is the point size for the header and row text, and fonta is the vertical step in
        ' page units between printed rows. Both come from the BOYUT choice below and stay 0 when
        ' BOYUT holds none of the three known texts.
        Dim fontb As Integer
        Dim fonta As Integer
        ' fontismi names the face used for the filter summary, headings, rows and totals. The
        ' title and date lines use the same face, written as a literal.
        Dim fontismi As String = "Tahoma"
        Dim baslik As String
        baslik = "PERSONEL BAKİYE RAPORU "
        ' The title and the current date and time are drawn before any branch is chosen, so they
        ' appear on every page this handler emits, including the closing call that only resets the
        ' statics.
        e.Graphics.DrawString(baslik, New Font("Tahoma", 12, FontStyle.Bold), New SolidBrush(Color.Red), 50, 50)
        ' Now is passed where a string is expected, so it is converted with the current culture's
        ' date and time format. It is drawn at x 600, y 70, a little below and to the right of the
        ' title.
        e.Graphics.DrawString(Now, New Font("Tahoma", 12, FontStyle.Regular), New SolidBrush(Color.Red), 600, 70)
        ' NORMAL and NORMAL-ÇİZGİLİ give size 10 with a step of 15, and KÜÇÜK gives size 7 with a
        ' step of 10. The quoted numbers are converted to Integer on assignment, which compiles
        ' only while Option Strict is off. Any other BOYUT text leaves both values at 0, and
        ' creating a Font of size 0 throws an ArgumentException at the first header draw.
        If BOYUT.Text = "NORMAL" Then fontb = "10"
        If BOYUT.Text = "NORMAL" Then fonta = "15"
        If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then fontb = "10"
        If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then fonta = "15"
        ' With KÜÇÜK, 68 printed rows take 68 * 10 = 680 units below y 140, while with NORMAL they
        ' take 68 * 15 = 1020. Which of the two page-break tests fires first therefore depends on
        ' BOYUT and on the paper size.
        If BOYUT.Text = "KÜÇÜK" Then fontb = "7"
        If BOYUT.Text = "KÜÇÜK" Then fonta = "10"
        ' The ORDER BY field list comes from a fixed string chosen here. SIRALAMA.Text is
        ' concatenated only after it has matched one of the literal values, so the SQL receives
        ' one of three known strings, and any other choice keeps the employee-code default.
        Dim siralamaAlani As String = "FIS_PER.PersonelKodu"
        If SIRALAMA.Text = "PersonelKodu" Then siralamaAlani = "FIS_PER." & SIRALAMA.Text
        ' Sorting by first name adds the employee code as a second key, so rows with equal names
        ' still return in a fixed order. This matters because each page reruns the query and
        ' resumes by row index.
        If SIRALAMA.Text = "Adı" Then siralamaAlani = "PERSONEL." & SIRALAMA.Text & ", FIS_PER.PersonelKodu"
        Dim aylikbaslangic As String = ""
        If AYLIK.Text = "OCAK" Then aylikbaslangic = "%.01.%"
        If AYLIK.Text = "ŞUBAT" Then aylikbaslangic = "%.02.%"
        If AYLIK.Text = "MART" Then aylikbaslangic = "%.03.%"
        If AYLIK.Text = "NİSAN" Then aylikbaslangic = "%.04.%"
        If AYLIK.Text = "MAYIS" Then aylikbaslangic = "%.05.%"
        If AYLIK.Text = "HAZİRAN" Then aylikbaslangic = "%.06.%"
        If AYLIK.Text = "TEMMUZ" Then aylikbaslangic = "%.07.%"
        If AYLIK.Text = "AĞUSTOS" Then aylikbaslangic = "%.08.%"
        If AYLIK.Text = "EYLÜL" Then aylikbaslangic = "%.09.%"
        If AYLIK.Text = "EKİM" Then aylikbaslangic = "%.10.%"
        If AYLIK.Text = "KASIM" Then aylikbaslangic = "%.11.%"
        If AYLIK.Text = "ARALIK" Then aylikbaslangic = "%.12.%"
        ' A placeholder in BölümSec is cleared on the form control itself. The department
        ' parameter then becomes just %, which matches every department, and the page header below
        ' shows the department as empty.
        If BölümSec.Text = "SECINIZ" Or BölümSec.Text = "SEÇİNİZ" Then BölümSec.Text = ""
        ' sf is passed only to the amount columns and their dashes. The text columns use the
        ' default left alignment.
        Dim sf As New StringFormat
        ' With Far alignment, the x coordinate passed with sf is the right edge of the text, so
        ' the Ödenen, Maaş and Bakiye columns line up on their last character at 620, 700 and 780.
        sf.Alignment = StringAlignment.Far
        Dim baglan As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Sums Borç and Alacak for each employee over the FIS_PER rows whose Dönem matches the
        ' first parameter, and keeps only the groups whose department matches the second. The
        ' loops read code, first name, surname, Borç sum, Alacak sum and department by ItemArray
        ' index 0 to 5, so reordering the SELECT list changes what each printed column shows.
        Dim com3 As New OleDb.OleDbDataAdapter("SELECT FIS_PER.PersonelKodu, PERSONEL.Adı, PERSONEL.Soyadı, Sum(FIS_PER.Borç) AS ToplaBorç, Sum(FIS_PER.Alacak) AS ToplaAlacak, PERSONEL.ÇalıştığıBölüm FROM FIS_PER INNER JOIN PERSONEL ON FIS_PER.PersonelKodu = PERSONEL.PersonelKodu WHERE (((FIS_PER.Dönem) Like ?)) GROUP BY FIS_PER.PersonelKodu, PERSONEL.Adı, PERSONEL.Soyadı, PERSONEL.ÇalıştığıBölüm HAVING (((PERSONEL.ÇalıştığıBölüm) Like ?)) ORDER BY " & siralamaAlani & ";", baglan)
        ' OleDb binds the ? placeholders by position and ignores the names given here. These two
        ' calls must stay in the same order as the two ? marks: period first, department second.
        ' The period goes in exactly as typed, so any wildcard in it must come from the text
        ' itself.
        com3.SelectCommand.Parameters.AddWithValue("@Donem", DönemSeç.Text)
        ' The trailing % turns the department into a prefix match. For example, a department value
        ' of AB matches both AB and ABC.
        com3.SelectCommand.Parameters.AddWithValue("@Bolum", BölümSec.Text & "%")
        ' The connection is opened and closed around one Fill on every call. The database is
        ' therefore read once per printed page, and rows added to FIS_PER between pages shift
        ' which row kacinci points at.
        baglan.Open()
        Dim tablo As New DataTable
        ' Fill loads the whole grouped result into tablo. The page branches index it with i - 1
        ' because their loop counters run from 1 to sonuc.
        com3.Fill(tablo)
        baglan.Close()
        ' sonuc is the number of grouped rows. Each page loop stops at it, and the zero check
        ' below ends things before any page state is read or written.
        Dim sonuc As Integer = tablo.Rows.Count
        ' With no rows, the user gets a message and the handler returns without setting
        ' HasMorePages. That property stays False, so the job ends after this single page with
        ' only the title and date. The statics are left as they were.
        If sonuc = 0 Or sonuc = -1 Then
            MsgBox("Hareket bulunamadı.")
            Exit Sub
        End If
        ' FISCARI1sayfanumarasi is the number of the page being drawn and keeps its value between
        ' calls because it is Static. It starts at 1, goes up by one whenever a page asks for
        ' another, and returns to 1 only in the branches that end a job.
        Static FISCARI1sayfanumarasi As Integer = 1
        ' Kacincikayit counts result rows visited since the job began. This includes rows
        ' dropped by the code check or the balance filter, so a page can print fewer than 68
        ' lines. Its page limits are cumulative multiples of 68: 68, 136, 204, 272 and so on.
        Static Kacincikayit As Integer = 0
        ' kacinci is the 1-based index of the row where the next page resumes. It is written just
        ' before a page break and read only by the branches for page 2 onward, so its value from
        ' an earlier job is always overwritten before it is used.
        Static kacinci As Integer = 0
        Static CariBakiye As Double = 0
        ' Page 1 draws the filter summary and column headings, then walks the rows from the first
        ' one. Positions are page units from the top left: summary at y 80, headings at 120, their
        ' underline at 130, first row at 140.
        If FISCARI1sayfanumarasi = 1 Then
            ' The summary echoes the form selections as they stand now. BölümSec is already blank
            ' here if it held the placeholder.
            e.Graphics.DrawString("Personel Kodu : " & CariKodu1.Text & " / Aylık : " & AYLIK.Text & " / Çalıştığı Bölüm : " & BölümSec.Text & " / Bakiye Tipi : " & BakiyeTipi.Text, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 50, 80)
            ' The headings map to the query columns: Ödenen heads the Borç sum, Maaş heads the
            ' Alacak sum, and Bakiye heads their difference.
            e.Graphics.DrawString("Personel Kodu", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 120)
            e.Graphics.DrawString("Adı Soyadı", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 120)
            e.Graphics.DrawString("Bölüm", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 120)
            e.Graphics.DrawString("Ödenen", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 120, sf)
            e.Graphics.DrawString("Maaş", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 120, sf)
            e.Graphics.DrawString("Bakiye", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 130)
            e.Graphics.DrawString("------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 130)
            e.Graphics.DrawString("-------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 130)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 130, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 130, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 130, sf)
            ' satiracma is the offset of the next row below y 140. It starts at 0 and grows by the
            ' row step after each printed row.
            Dim satiracma As Integer
            ' The three totals are declared inside this branch, so they start at zero on each
            ' call. They add up the rows drawn during this call.
            Dim BorcTop As Double
            Dim alacakTop As Double
            Dim BakiyeTop As Double
            Dim kacinciTop As Integer
            Dim kod As String
            Dim Adı As String
            Dim Soyadı As String
            Dim borçtoplam As Double
            Dim alacaktoplam As Double
            Dim bakiye As Double
            Dim bölüm As String
            Dim borc As String
            Dim alacak As String
            Dim Bakiyeson As String
            Dim floatYazdır As Double
            ' i is 1-based, so row i lives at tablo.Rows(i - 1). The page-break code below stores
            ' i + 1 in kacinci so that the next page begins at the following row.
            For i As Integer = 1 To sonuc
                kod = tablo.Rows(i - 1).ItemArray(0).ToString
                Adı = tablo.Rows(i - 1).ItemArray(1).ToString
                Soyadı = tablo.Rows(i - 1).ItemArray(2).ToString
                bölüm = tablo.Rows(i - 1).ItemArray(5).ToString
                ' The Borç sum is read as text and converted with CDbl under the current culture.
                ' N2 then formats it with two decimals and that culture's separators: 1234.5
                ' becomes 1,234.50 under en-US and 1.234,50 under tr-TR.
                borçtoplam = CDbl(tablo.Rows(i - 1).ItemArray(3).ToString)
                ' Display values go through Double, like the balance and the totals, so large
                ' amounts print with their cents.
                floatYazdır = borçtoplam
                borc = floatYazdır.ToString("N2")
                ' The Alacak sum is assigned straight from the item's Object value to a Double,
                ' which needs Option Strict off, just as the integer assignments above do.
                alacaktoplam = tablo.Rows(i - 1).ItemArray(4)
                floatYazdır = alacaktoplam
                alacak = floatYazdır.ToString("N2")
                ' Balance is Borç minus Alacak. With Borç 3000 and Alacak 2500 the balance is 500,
                ' and the row qualifies as a debtor. With Borç 2000 and Alacak 2500 it is -500,
                ' and the row qualifies as a creditor.
                bakiye = borçtoplam - alacaktoplam
                ' The GoTo skips all four balance filters and goes straight to the shared counting
                ' step at a0. Codes 00000 and 00001 are never drawn or added to the totals on any
                ' page.
                If kod = "00000" Or kod = "00001" Then GoTo a0
                ' The four BakiyeTipi blocks run one after another, but each needs a different
                ' BakiyeTipi text, so a row is drawn at most once. Borçlular needs a balance
                ' strictly above 1: 0.80 and exactly 1.00 are left out, while 1.01 is printed.
                If BakiyeTipi.Text = "Borçlular" And bakiye > 1 Then
                    BorcTop += borçtoplam
                    alacakTop += alacaktoplam
                    BakiyeTop += bakiye
                    floatYazdır = bakiye
                    Bakiyeson = floatYazdır.ToString("N2")
                    ' Each printed row draws six cells at the heading positions: code at 10, first
                    ' name and surname joined by a space at 150, department at 350, then the three
                    ' right-aligned amounts.
                    e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma)
                    e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma)
                    e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma)
                    e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma, sf)
                    e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma, sf)
                    e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma, sf)
                    ' In the ruled layout, a dashed line is drawn 10 units under the row and the
                    ' next row moves down an extra fonta - 5. With fonta 15, the row sits at 140,
                    ' its rule at 150, and the next row at 165, as satiracma goes from 0 to 10 to
                    ' 25.
                    If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then
                        ' The row rules start at x 10 and 150 and end at 620, 700 and 780,
                        ' matching the edges of the heading underlines. No rule starts at the
                        ' department column's x of 350.
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma + 10)
                        e.Graphics.DrawString("------------------------------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma + 10)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma + 10, sf)
                        satiracma = satiracma + (fonta - 5)
                    End If
                    ' Moves the offset down for the next row. A printed row costs 15 units in
                    ' NORMAL, 10 in KÜÇÜK, and 25 in NORMAL-ÇİZGİLİ once the extra ruled step is
                    ' counted.
                    satiracma = satiracma + fonta
                    kacinciTop = kacinciTop + i
                End If
                ' Alacaklılar is the mirror case and prints only balances strictly below -1: -1.00
                ' and -0.40 are skipped, while -1.50 is printed and adds a negative amount to
                ' BakiyeTop.
                If BakiyeTipi.Text = "Alacaklılar" And bakiye < -1 Then
                    BorcTop += borçtoplam
                    alacakTop += alacaktoplam
                    BakiyeTop += bakiye
                    floatYazdır = bakiye
                    Bakiyeson = floatYazdır.ToString("N2")
                    e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma)
                    e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma)
                    e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma)
                    e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma, sf)
                    e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma, sf)
                    e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma, sf)
                    If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma + 10)
                        e.Graphics.DrawString("------------------------------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma + 10)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma + 10, sf)
                        satiracma = satiracma + (fonta - 5)
                    End If
                    satiracma = satiracma + fonta
                    kacinciTop = kacinciTop + i
                End If
                ' Tümü prints debtors and creditors together and drops only balances from -1 to 1
                ' inclusive. Its column totals therefore mix positive and negative balances.
                If BakiyeTipi.Text = "Tümü" Then
                    If bakiye > 1 Or bakiye < -1 Then
                        BorcTop += borçtoplam
                        alacakTop += alacaktoplam
                        BakiyeTop += bakiye
                        floatYazdır = bakiye
                        Bakiyeson = floatYazdır.ToString("N2")
                        e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma)
                        e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma)
                        e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma)
                        e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma, sf)
                        e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma, sf)
                        e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma, sf)
                        If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma + 10)
                            e.Graphics.DrawString("------------------------------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma + 10)
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma + 10, sf)
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma + 10, sf)
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma + 10, sf)
                            satiracma = satiracma + (fonta - 5)
                        End If
                        satiracma = satiracma + fonta
                        kacinciTop = kacinciTop + i
                    End If
                End If
                ' Tümü Tüm Cariler prints every row that passed the code check, including zero
                ' balances. It has no ruled variant, so its rows always advance by fonta alone,
                ' even when BOYUT is NORMAL-ÇİZGİLİ.
                If BakiyeTipi.Text = "Tümü Tüm Cariler" Then
                    BorcTop += borçtoplam
                    alacakTop += alacaktoplam
                    BakiyeTop += bakiye
                    floatYazdır = bakiye
                    Bakiyeson = floatYazdır.ToString("N2")
                    e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma)
                    e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma)
                    e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma)
                    e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma, sf)
                    e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma, sf)
                    e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma, sf)
                    satiracma = satiracma + fonta
                    kacinciTop = kacinciTop + i
                End If
a0:
                Kacincikayit = Kacincikayit + 1
                ' Once 68 rows have been visited, or the next row would fall below the page,
                ' this records the limit, saves the next row index, advances the page and
                ' asks for another page. Leaving here skips the totals block below, so the
                ' column totals appear only on the page where the loop runs out of rows.
                If Kacincikayit = 68 Or 140 + satiracma + fonta > e.PageBounds.Bottom Then
                    ' The counter is forced to the page limit even when the break came from page
                    ' height, because the page 2 branch runs only when Kacincikayit equals exactly
                    ' 68. If the page fills after 50 visited rows, the value jumps from 50 to 68,
                    ' and page 2 can then visit at most 68 more rows before it reaches 136.
                    Kacincikayit = 68
                    ' The height test fires when the next row would pass e.PageBounds.Bottom. If
                    ' Bottom were 1100 with a step of 15, the break would come after 64 printed
                    ' rows: satiracma reaches 960, and 140 + 960 + 15 = 1115 exceeds 1100.
                    kacinci = i + 1
                    FISCARI1sayfanumarasi = FISCARI1sayfanumarasi + 1
                    ' Requesting another page and returning at once leaves the rest of this branch
                    ' unrun. The next call enters with the page number at 2 and the counter at 68.
                    e.HasMorePages = True
                    Exit Sub
                End If
            Next
            ' Reached only when the loop ran past the last row without a break. It underlines the
            ' three amount columns at the current offset and prints the totals 10 units lower.
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma, sf)
            Dim stToplambor As String
            Dim stToplamalacak As String
            Dim stToplamBakiye As String
            ' The totals grow only inside the blocks that draw a row. Filtered rows and the two
            ' excluded codes add nothing to them.
            floatYazdır = BorcTop
            stToplambor = floatYazdır.ToString("N2")
            floatYazdır = alacakTop
            stToplamalacak = floatYazdır.ToString("N2")
            floatYazdır = BakiyeTop
            stToplamBakiye = floatYazdır.ToString("N2")
            e.Graphics.DrawString(stToplambor, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 150 + satiracma, sf)
            e.Graphics.DrawString(stToplamalacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 150 + satiracma, sf)
            e.Graphics.DrawString(stToplamBakiye, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 150 + satiracma, sf)
            ' The page number still goes up after the last row, and another page is requested.
            ' That call sees page 2 with Kacincikayit below 68 and ends the job through the reset
            ' branch that follows.
            FISCARI1sayfanumarasi = FISCARI1sayfanumarasi + 1
            e.HasMorePages = True
            Exit Sub
        End If
        ' Closes a one-page report. Page 1 reached its last row without a break, so Kacincikayit
        ' stayed under 68. The statics return to their starting values so that the next print job
        ' begins on page 1 with the counter at 0, and HasMorePages False stops this job.
        If FISCARI1sayfanumarasi = 2 And Kacincikayit < 68 Then
            FISCARI1sayfanumarasi = 1
            Kacincikayit = 0
            e.HasMorePages = False
            Exit Sub
        End If
        ' Page 2 runs when page 1 broke and forced the counter to 68. It redraws the same header
        ' and resumes the rows at kacinci, with its own offset and totals.
        If FISCARI1sayfanumarasi = 2 And Kacincikayit = 68 Then
            e.Graphics.DrawString("Personel Kodu : " & CariKodu1.Text & " / Aylık : " & AYLIK.Text & " / Çalıştığı Bölüm : " & BölümSec.Text & " / Bakiye Tipi : " & BakiyeTipi.Text, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 50, 80)
            e.Graphics.DrawString("Personel Kodu", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 120)
            e.Graphics.DrawString("Adı Soyadı", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 120)
            e.Graphics.DrawString("Bölüm", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 120)
            e.Graphics.DrawString("Ödenen", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 120, sf)
            e.Graphics.DrawString("Maaş", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 120, sf)
            e.Graphics.DrawString("Bakiye", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 130)
            e.Graphics.DrawString("------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 130)
            e.Graphics.DrawString("-------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 130)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 130, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 130, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 130, sf)
            ' satiracma1 starts at 0, so the first resumed row is drawn at y 140, just as the
            ' first row is on page 1.
            Dim satiracma1 As Integer
            Dim BorcTop As Double
            Dim alacakTop As Double
            Dim BakiyeTop As Double
            Dim kacinciTop1 As Integer
            Dim kod As String
            Dim Adı As String
            Dim Soyadı As String
            Dim borçtoplam As Double
            Dim alacaktoplam As Double
            Dim bakiye As Double
            Dim bölüm As String
            Dim borc As String
            Dim alacak As String
            Dim Bakiyeson As String
            Dim floatYazdır As Double
            ' kacinci was set to i + 1 by the break on page 1, so the row that triggered that
            ' break is not drawn again here.
            For i As Integer = kacinci To sonuc
                kod = tablo.Rows(i - 1).ItemArray(0).ToString
                Adı = tablo.Rows(i - 1).ItemArray(1).ToString
                Soyadı = tablo.Rows(i - 1).ItemArray(2).ToString
                bölüm = tablo.Rows(i - 1).ItemArray(5).ToString
                borçtoplam = CDbl(tablo.Rows(i - 1).ItemArray(3).ToString)
                floatYazdır = borçtoplam
                borc = floatYazdır.ToString("N2")
                alacaktoplam = tablo.Rows(i - 1).ItemArray(4)
                floatYazdır = alacaktoplam
                alacak = floatYazdır.ToString("N2")
                bakiye = borçtoplam - alacaktoplam
                ' The same code exclusion as page 1, jumping to b0 so that the skipped row still
                ' counts toward this page's cumulative limit of 136.
                If kod = "00000" Or kod = "00001" Then GoTo b0
                ' The balance filters, cell positions and ruled layout repeat page 1 exactly. A
                ' change to the thresholds, columns or row step has to be made in every page
                ' branch, or the pages of one report will disagree.
                If BakiyeTipi.Text = "Borçlular" And bakiye > 1 Then
                    BorcTop += borçtoplam
                    alacakTop += alacaktoplam
                    BakiyeTop += bakiye
                    floatYazdır = bakiye
                    Bakiyeson = floatYazdır.ToString("N2")
                    e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1)
                    e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1)
                    e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma1)
                    e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
                    e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
                    e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
                    If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1 + 10)
                        e.Graphics.DrawString("------------------------------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1 + 10)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1 + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1 + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1 + 10, sf)
                        satiracma1 = satiracma1 + (fonta - 5)
                    End If
                    satiracma1 = satiracma1 + fonta
                    kacinciTop1 = kacinciTop1 + i
                End If
                If BakiyeTipi.Text = "Alacaklılar" And bakiye < -1 Then
                    BorcTop += borçtoplam
                    alacakTop += alacaktoplam
                    BakiyeTop += bakiye
                    floatYazdır = bakiye
                    Bakiyeson = floatYazdır.ToString("N2")
                    e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1)
                    e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1)
                    e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma1)
                    e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
                    e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
                    e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
                    If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1 + 10)
                        e.Graphics.DrawString("------------------------------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1 + 10)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1 + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1 + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1 + 10, sf)
                        satiracma1 = satiracma1 + (fonta - 5)
                    End If
                    satiracma1 = satiracma1 + fonta
                    kacinciTop1 = kacinciTop1 + i
                End If
                If BakiyeTipi.Text = "Tümü" Then
                    If bakiye > 1 Or bakiye < -1 Then
                        BorcTop += borçtoplam
                        alacakTop += alacaktoplam
                        BakiyeTop += bakiye
                        floatYazdır = bakiye
                        Bakiyeson = floatYazdır.ToString("N2")
                        e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1)
                        e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1)
                        e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma1)
                        e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
                        e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
                        e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
                        If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1 + 10)
                            e.Graphics.DrawString("------------------------------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1 + 10)
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1 + 10, sf)
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1 + 10, sf)
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1 + 10, sf)
                            satiracma1 = satiracma1 + (fonta - 5)
                        End If
                        satiracma1 = satiracma1 + fonta
                        kacinciTop1 = kacinciTop1 + i
                    End If
                End If
                If BakiyeTipi.Text = "Tümü Tüm Cariler" Then
                    BorcTop += borçtoplam
                    alacakTop += alacaktoplam
                    BakiyeTop += bakiye
                    floatYazdır = bakiye
                    Bakiyeson = floatYazdır.ToString("N2")
                    e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1)
                    e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1)
                    e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma1)
                    e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
                    e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
                    e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
                    satiracma1 = satiracma1 + fonta
                    kacinciTop1 = kacinciTop1 + i
                End If
b0:
                ' Counting continues from 68, so this page reaches its limit of 136 after at most
                ' 68 visited rows, printed or not.
                Kacincikayit = Kacincikayit + 1
                ' Same two tests as page 1, with the limit 136 and the height measured from
                ' satiracma1, which restarted at 0 on this page.
                If Kacincikayit = 136 Or 140 + satiracma1 + fonta > e.PageBounds.Bottom Then
                    ' Forced to 136 for the same reason as on page 1: the page 3 branch runs only
                    ' when the counter has exactly that value.
                    Kacincikayit = 136
                    kacinci = i + 1
                    FISCARI1sayfanumarasi = FISCARI1sayfanumarasi + 1
                    e.HasMorePages = True
                    Exit Sub
                End If
            Next
            ' Reached only when page 2 consumed the last row. The underline and the totals use
            ' satiracma1, so they land directly under the last row drawn on this page.
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
            Dim stToplambor As String
            Dim stToplamalacak As String
            Dim stToplamBakiye As String
            floatYazdır = BorcTop
            stToplambor = floatYazdır.ToString("N2")
            floatYazdır = alacakTop
            stToplamalacak = floatYazdır.ToString("N2")
            floatYazdır = BakiyeTop
            stToplamBakiye = floatYazdır.ToString("N2")
            e.Graphics.DrawString(stToplambor, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 150 + satiracma1, sf)
            e.Graphics.DrawString(stToplamalacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 150 + satiracma1, sf)
            e.Graphics.DrawString(stToplamBakiye, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 150 + satiracma1, sf)
            ' Requests one more call. That call falls into the page 3 reset branch below, because
            ' the counter ended this page below 136.
            FISCARI1sayfanumarasi = FISCARI1sayfanumarasi + 1
            e.HasMorePages = True
            Exit Sub
        End If
        ' Closes a two-page report. Page 2 ran out of rows before its limit, so the statics are
        ' reset and the job stops.
        If FISCARI1sayfanumarasi = 3 And Kacincikayit < 136 Then
            FISCARI1sayfanumarasi = 1
            Kacincikayit = 0
            e.HasMorePages = False
            Exit Sub
        End If
        ' Page 3 runs when page 2 broke and forced the counter to 136. It matches page 2 except
        ' for the label c0 and the limit of 204.
        If FISCARI1sayfanumarasi = 3 And Kacincikayit = 136 Then
            e.Graphics.DrawString("Personel Kodu : " & CariKodu1.Text & " / Aylık : " & AYLIK.Text & " / Çalıştığı Bölüm : " & BölümSec.Text & " / Bakiye Tipi : " & BakiyeTipi.Text, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 50, 80)
            e.Graphics.DrawString("Personel Kodu", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 120)
            e.Graphics.DrawString("Adı Soyadı", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 120)
            e.Graphics.DrawString("Bölüm", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 120)
            e.Graphics.DrawString("Ödenen", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 120, sf)
            e.Graphics.DrawString("Maaş", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 120, sf)
            e.Graphics.DrawString("Bakiye", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 130)
            e.Graphics.DrawString("------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 130)
            e.Graphics.DrawString("-------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 130)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 130, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 130, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 130, sf)
            Dim satiracma1 As Integer
            Dim BorcTop As Double
            Dim alacakTop As Double
            Dim BakiyeTop As Double
            Dim kacinciTop1 As Integer
            Dim kod As String
            Dim Adı As String
            Dim Soyadı As String
            Dim borçtoplam As Double
            Dim alacaktoplam As Double
            Dim bakiye As Double
            Dim bölüm As String
            Dim borc As String
            Dim alacak As String
            Dim Bakiyeson As String
            Dim floatYazdır As Double
            ' Resumes at the row after the one that triggered the page 2 break.
            For i As Integer = kacinci To sonuc
                kod = tablo.Rows(i - 1).ItemArray(0).ToString
                Adı = tablo.Rows(i - 1).ItemArray(1).ToString
                Soyadı = tablo.Rows(i - 1).ItemArray(2).ToString
                bölüm = tablo.Rows(i - 1).ItemArray(5).ToString
                borçtoplam = CDbl(tablo.Rows(i - 1).ItemArray(3).ToString)
                floatYazdır = borçtoplam
                borc = floatYazdır.ToString("N2")
                alacaktoplam = tablo.Rows(i - 1).ItemArray(4)
                floatYazdır = alacaktoplam
                alacak = floatYazdır.ToString("N2")
                bakiye = borçtoplam - alacaktoplam
                ' Excluded codes jump to c0 and still advance the count toward 204.
                If kod = "00000" Or kod = "00001" Then GoTo c0
                If BakiyeTipi.Text = "Borçlular" And bakiye > 1 Then
                    BorcTop += borçtoplam
                    alacakTop += alacaktoplam
                    BakiyeTop += bakiye
                    floatYazdır = bakiye
                    Bakiyeson = floatYazdır.ToString("N2")
                    e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1)
                    e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1)
                    e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma1)
                    e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
                    e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
                    e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
                    If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1 + 10)
                        e.Graphics.DrawString("------------------------------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1 + 10)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1 + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1 + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1 + 10, sf)
                        satiracma1 = satiracma1 + (fonta - 5)
                    End If
                    satiracma1 = satiracma1 + fonta
                    kacinciTop1 = kacinciTop1 + i
                End If
                If BakiyeTipi.Text = "Alacaklılar" And bakiye < -1 Then
                    BorcTop += borçtoplam
                    alacakTop += alacaktoplam
                    BakiyeTop += bakiye
                    floatYazdır = bakiye
                    Bakiyeson = floatYazdır.ToString("N2")
                    e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1)
                    e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1)
                    e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma1)
                    e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
                    e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
                    e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
                    If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1 + 10)
                        e.Graphics.DrawString("------------------------------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1 + 10)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1 + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1 + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1 + 10, sf)
                        satiracma1 = satiracma1 + (fonta - 5)
                    End If
                    satiracma1 = satiracma1 + fonta
                    kacinciTop1 = kacinciTop1 + i
                End If
                If BakiyeTipi.Text = "Tümü" Then
                    If bakiye > 1 Or bakiye < -1 Then
                        BorcTop += borçtoplam
                        alacakTop += alacaktoplam
                        BakiyeTop += bakiye
                        floatYazdır = bakiye
                        Bakiyeson = floatYazdır.ToString("N2")
                        e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1)
                        e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1)
                        e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma1)
                        e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
                        e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
                        e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
                        If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1 + 10)
                            e.Graphics.DrawString("------------------------------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1 + 10)
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1 + 10, sf)
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1 + 10, sf)
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1 + 10, sf)
                            satiracma1 = satiracma1 + (fonta - 5)
                        End If
                        satiracma1 = satiracma1 + fonta
                        kacinciTop1 = kacinciTop1 + i
                    End If
                End If
                If BakiyeTipi.Text = "Tümü Tüm Cariler" Then
                    BorcTop += borçtoplam
                    alacakTop += alacaktoplam
                    BakiyeTop += bakiye
                    floatYazdır = bakiye
                    Bakiyeson = floatYazdır.ToString("N2")
                    e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1)
                    e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1)
                    e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma1)
                    e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
                    e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
                    e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
                    satiracma1 = satiracma1 + fonta
                    kacinciTop1 = kacinciTop1 + i
                End If
c0:
                ' Counting continues from 136, so page 3 allows at most 68 more visited rows
                ' before its limit of 204.
                Kacincikayit = Kacincikayit + 1
                If Kacincikayit = 204 Or 140 + satiracma1 + fonta > e.PageBounds.Bottom Then
                    ' Forcing the counter to 204 lets the page 4 branch's exact comparison match
                    ' on the next call.
                    Kacincikayit = 204
                    kacinci = i + 1
                    FISCARI1sayfanumarasi = FISCARI1sayfanumarasi + 1
                    e.HasMorePages = True
                    Exit Sub
                End If
            Next
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
            Dim stToplambor As String
            Dim stToplamalacak As String
            Dim stToplamBakiye As String
            floatYazdır = BorcTop
            stToplambor = floatYazdır.ToString("N2")
            floatYazdır = alacakTop
            stToplamalacak = floatYazdır.ToString("N2")
            floatYazdır = BakiyeTop
            stToplamBakiye = floatYazdır.ToString("N2")
            e.Graphics.DrawString(stToplambor, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 150 + satiracma1, sf)
            e.Graphics.DrawString(stToplamalacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 150 + satiracma1, sf)
            e.Graphics.DrawString(stToplamBakiye, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 150 + satiracma1, sf)
            ' After page 3 runs out of rows, one more call is requested. That call sees page 4
            ' with the counter below 204 and takes the reset branch.
            FISCARI1sayfanumarasi = FISCARI1sayfanumarasi + 1
            e.HasMorePages = True
            Exit Sub
        End If
        ' Closes a three-page report and restores page 1 and a zero counter for the next job.
        If FISCARI1sayfanumarasi = 4 And Kacincikayit < 204 Then
            FISCARI1sayfanumarasi = 1
            Kacincikayit = 0
            e.HasMorePages = False
            Exit Sub
        End If
        ' Page 4 runs when page 3 broke and forced the counter to 204. It has the same layout,
        ' with label d0 and limit 272.
        If FISCARI1sayfanumarasi = 4 And Kacincikayit = 204 Then
            e.Graphics.DrawString("Personel Kodu : " & CariKodu1.Text & " / Aylık : " & AYLIK.Text & " / Çalıştığı Bölüm : " & BölümSec.Text & " / Bakiye Tipi : " & BakiyeTipi.Text, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 50, 80)
            e.Graphics.DrawString("Personel Kodu", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 120)
            e.Graphics.DrawString("Adı Soyadı", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 120)
            e.Graphics.DrawString("Bölüm", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 120)
            e.Graphics.DrawString("Ödenen", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 120, sf)
            e.Graphics.DrawString("Maaş", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 120, sf)
            e.Graphics.DrawString("Bakiye", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 130)
            e.Graphics.DrawString("------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 130)
            e.Graphics.DrawString("-------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 130)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 130, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 130, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 130, sf)
            Dim satiracma1 As Integer
            Dim BorcTop As Double
            Dim alacakTop As Double
            Dim BakiyeTop As Double
            Dim kacinciTop1 As Integer
            Dim kod As String
            Dim Adı As String
            Dim Soyadı As String
            Dim borçtoplam As Double
            Dim alacaktoplam As Double
            Dim bakiye As Double
            Dim bölüm As String
            Dim borc As String
            Dim alacak As String
            Dim Bakiyeson As String
            Dim floatYazdır As Double
            ' Resumes at the row after the one that ended page 3.
            For i As Integer = kacinci To sonuc
                kod = tablo.Rows(i - 1).ItemArray(0).ToString
                Adı = tablo.Rows(i - 1).ItemArray(1).ToString
                Soyadı = tablo.Rows(i - 1).ItemArray(2).ToString
                bölüm = tablo.Rows(i - 1).ItemArray(5).ToString
                borçtoplam = CDbl(tablo.Rows(i - 1).ItemArray(3).ToString)
                floatYazdır = borçtoplam
                borc = floatYazdır.ToString("N2")
                alacaktoplam = tablo.Rows(i - 1).ItemArray(4)
                floatYazdır = alacaktoplam
                alacak = floatYazdır.ToString("N2")
                bakiye = borçtoplam - alacaktoplam
                ' Excluded codes jump to d0 and still count toward 272.
                If kod = "00000" Or kod = "00001" Then GoTo d0
                If BakiyeTipi.Text = "Borçlular" And bakiye > 1 Then
                    BorcTop += borçtoplam
                    alacakTop += alacaktoplam
                    BakiyeTop += bakiye
                    floatYazdır = bakiye
                    Bakiyeson = floatYazdır.ToString("N2")
                    e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1)
                    e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1)
                    e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma1)
                    e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
                    e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
                    e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
                    If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1 + 10)
                        e.Graphics.DrawString("------------------------------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1 + 10)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1 + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1 + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1 + 10, sf)
                        satiracma1 = satiracma1 + (fonta - 5)
                    End If
                    satiracma1 = satiracma1 + fonta
                    kacinciTop1 = kacinciTop1 + i
                End If
                If BakiyeTipi.Text = "Alacaklılar" And bakiye < -1 Then
                    BorcTop += borçtoplam
                    alacakTop += alacaktoplam
                    BakiyeTop += bakiye
                    floatYazdır = bakiye
                    Bakiyeson = floatYazdır.ToString("N2")
                    e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1)
                    e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1)
                    e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma1)
                    e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
                    e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
                    e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
                    If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1 + 10)
                        e.Graphics.DrawString("------------------------------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1 + 10)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1 + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1 + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1 + 10, sf)
                        satiracma1 = satiracma1 + (fonta - 5)
                    End If
                    satiracma1 = satiracma1 + fonta
                    kacinciTop1 = kacinciTop1 + i
                End If
                If BakiyeTipi.Text = "Tümü" Then
                    If bakiye > 1 Or bakiye < -1 Then
                        BorcTop += borçtoplam
                        alacakTop += alacaktoplam
                        BakiyeTop += bakiye
                        floatYazdır = bakiye
                        Bakiyeson = floatYazdır.ToString("N2")
                        e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1)
                        e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1)
                        e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma1)
                        e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
                        e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
                        e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
                        If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1 + 10)
                            e.Graphics.DrawString("------------------------------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1 + 10)
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1 + 10, sf)
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1 + 10, sf)
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1 + 10, sf)
                            satiracma1 = satiracma1 + (fonta - 5)
                        End If
                        satiracma1 = satiracma1 + fonta
                        kacinciTop1 = kacinciTop1 + i
                    End If
                End If
                If BakiyeTipi.Text = "Tümü Tüm Cariler" Then
                    BorcTop += borçtoplam
                    alacakTop += alacaktoplam
                    BakiyeTop += bakiye
                    floatYazdır = bakiye
                    Bakiyeson = floatYazdır.ToString("N2")
                    e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1)
                    e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1)
                    e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma1)
                    e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
                    e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
                    e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
                    satiracma1 = satiracma1 + fonta
                    kacinciTop1 = kacinciTop1 + i
                End If
d0:
                ' Counting continues from 204, so page 4 can visit up to 68 rows before 272.
                Kacincikayit = Kacincikayit + 1
                If Kacincikayit = 272 Or 140 + satiracma1 + fonta > e.PageBounds.Bottom Then
                    ' Forcing the counter to 272 makes it equal (5 - 1) * 68, which is the entry
                    ' test of the general branch used from page 5 onward.
                    Kacincikayit = 272
                    kacinci = i + 1
                    FISCARI1sayfanumarasi = FISCARI1sayfanumarasi + 1
                    e.HasMorePages = True
                    Exit Sub
                End If
            Next
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
            Dim stToplambor As String
            Dim stToplamalacak As String
            Dim stToplamBakiye As String
            floatYazdır = BorcTop
            stToplambor = floatYazdır.ToString("N2")
            floatYazdır = alacakTop
            stToplamalacak = floatYazdır.ToString("N2")
            floatYazdır = BakiyeTop
            stToplamBakiye = floatYazdır.ToString("N2")
            e.Graphics.DrawString(stToplambor, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 150 + satiracma1, sf)
            e.Graphics.DrawString(stToplamalacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 150 + satiracma1, sf)
            e.Graphics.DrawString(stToplamBakiye, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 150 + satiracma1, sf)
            ' As on the earlier pages, the extra call this requests lands in a reset branch. With
            ' the page number now 5 and the counter below 272, that is the general one for page 5
            ' onward.
            FISCARI1sayfanumarasi = FISCARI1sayfanumarasi + 1
            e.HasMorePages = True
            Exit Sub
        End If
        ' Ends a job that finished on page 4 or a later page and restores the statics.
        If FISCARI1sayfanumarasi >= 5 And Kacincikayit < (FISCARI1sayfanumarasi - 1) * 68 Then
            ' For example, page 5 runs out of rows with Kacincikayit at 300, below its limit of
            ' 340. Page 6 is then requested, and on that call 300 < (6 - 1) * 68 = 340 holds, so
            ' the statics are reset and the job stops. The same test also closes a job whose last
            ' rows fell on page 4, since 272 = (5 - 1) * 68 is never reached then.
            FISCARI1sayfanumarasi = 1
            Kacincikayit = 0
            e.HasMorePages = False
            Exit Sub
        End If
        ' Fifth and later pages, each reached when the previous page hit its limit. Header and
        ' layout match the earlier pages, and the loop resumes at kacinci.
        If FISCARI1sayfanumarasi >= 5 And Kacincikayit = (FISCARI1sayfanumarasi - 1) * 68 Then
            ' For example, page 5 is entered after page 4 broke and forced the counter to 272,
            ' which equals (5 - 1) * 68. Page 6 is entered with 340, which equals (6 - 1) * 68.
            e.Graphics.DrawString("Personel Kodu : " & CariKodu1.Text & " / Aylık : " & AYLIK.Text & " / Çalıştığı Bölüm : " & BölümSec.Text & " / Bakiye Tipi : " & BakiyeTipi.Text, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 50, 80)
            e.Graphics.DrawString("Personel Kodu", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 120)
            e.Graphics.DrawString("Adı Soyadı", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 120)
            e.Graphics.DrawString("Bölüm", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 120)
            e.Graphics.DrawString("Ödenen", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 120, sf)
            e.Graphics.DrawString("Maaş", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 120, sf)
            e.Graphics.DrawString("Bakiye", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 130)
            e.Graphics.DrawString("------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 130)
            e.Graphics.DrawString("-------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 130)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 130, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 130, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 130, sf)
            Dim satiracma1 As Integer
            Dim BorcTop As Double
            Dim alacakTop As Double
            Dim BakiyeTop As Double
            Dim kacinciTop1 As Integer
            Dim kod As String
            Dim Adı As String
            Dim Soyadı As String
            Dim borçtoplam As Double
            Dim alacaktoplam As Double
            Dim bakiye As Double
            Dim bölüm As String
            Dim borc As String
            Dim alacak As String
            Dim Bakiyeson As String
            Dim floatYazdır As Double
            ' Resumes at the row after the one that ended the previous page, however many pages
            ' came before it.
            For i As Integer = kacinci To sonuc
                kod = tablo.Rows(i - 1).ItemArray(0).ToString
                Adı = tablo.Rows(i - 1).ItemArray(1).ToString
                Soyadı = tablo.Rows(i - 1).ItemArray(2).ToString
                bölüm = tablo.Rows(i - 1).ItemArray(5).ToString
                borçtoplam = CDbl(tablo.Rows(i - 1).ItemArray(3).ToString)
                floatYazdır = borçtoplam
                borc = floatYazdır.ToString("N2")
                alacaktoplam = tablo.Rows(i - 1).ItemArray(4)
                floatYazdır = alacaktoplam
                alacak = floatYazdır.ToString("N2")
                bakiye = borçtoplam - alacaktoplam
                ' Excluded codes jump to e0 and still count toward this page's limit.
                If kod = "00000" Or kod = "00001" Then GoTo e0
                If BakiyeTipi.Text = "Borçlular" And bakiye > 1 Then
                    BorcTop += borçtoplam
                    alacakTop += alacaktoplam
                    BakiyeTop += bakiye
                    floatYazdır = bakiye
                    Bakiyeson = floatYazdır.ToString("N2")
                    e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1)
                    e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1)
                    e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma1)
                    e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
                    e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
                    e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
                    If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1 + 10)
                        e.Graphics.DrawString("------------------------------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1 + 10)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1 + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1 + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1 + 10, sf)
                        satiracma1 = satiracma1 + (fonta - 5)
                    End If
                    satiracma1 = satiracma1 + fonta
                    kacinciTop1 = kacinciTop1 + i
                End If
                If BakiyeTipi.Text = "Alacaklılar" And bakiye < -1 Then
                    BorcTop += borçtoplam
                    alacakTop += alacaktoplam
                    BakiyeTop += bakiye
                    floatYazdır = bakiye
                    Bakiyeson = floatYazdır.ToString("N2")
                    e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1)
                    e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1)
                    e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma1)
                    e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
                    e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
                    e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
                    If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1 + 10)
                        e.Graphics.DrawString("------------------------------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1 + 10)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1 + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1 + 10, sf)
                        e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1 + 10, sf)
                        satiracma1 = satiracma1 + (fonta - 5)
                    End If
                    satiracma1 = satiracma1 + fonta
                    kacinciTop1 = kacinciTop1 + i
                End If
                If BakiyeTipi.Text = "Tümü" Then
                    If bakiye > 1 Or bakiye < -1 Then
                        BorcTop += borçtoplam
                        alacakTop += alacaktoplam
                        BakiyeTop += bakiye
                        floatYazdır = bakiye
                        Bakiyeson = floatYazdır.ToString("N2")
                        e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1)
                        e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1)
                        e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma1)
                        e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
                        e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
                        e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
                        If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1 + 10)
                            e.Graphics.DrawString("------------------------------------------------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1 + 10)
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1 + 10, sf)
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1 + 10, sf)
                            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1 + 10, sf)
                            satiracma1 = satiracma1 + (fonta - 5)
                        End If
                        satiracma1 = satiracma1 + fonta
                        kacinciTop1 = kacinciTop1 + i
                    End If
                End If
                If BakiyeTipi.Text = "Tümü Tüm Cariler" Then
                    BorcTop += borçtoplam
                    alacakTop += alacaktoplam
                    BakiyeTop += bakiye
                    floatYazdır = bakiye
                    Bakiyeson = floatYazdır.ToString("N2")
                    e.Graphics.DrawString(kod, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 10, 140 + satiracma1)
                    e.Graphics.DrawString(Adı & " " & Soyadı, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140 + satiracma1)
                    e.Graphics.DrawString(bölüm, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 350, 140 + satiracma1)
                    e.Graphics.DrawString(borc, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
                    e.Graphics.DrawString(alacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
                    e.Graphics.DrawString(Bakiyeson, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
                    satiracma1 = satiracma1 + fonta
                    kacinciTop1 = kacinciTop1 + i
                End If
e0:
                ' The limit here is the page number times 68, so page 5 stops at 340 and page 6 at
                ' 408. This continues the fixed limits 68, 136, 204 and 272 of the first four
                ' branches.
                Kacincikayit = Kacincikayit + 1
                If Kacincikayit = FISCARI1sayfanumarasi * 68 Or 140 + satiracma1 + fonta > e.PageBounds.Bottom Then
                    ' Forcing the counter to N * 68 before the page number becomes N + 1 makes the
                    ' next call satisfy this branch's entry test, (N + 1 - 1) * 68.
                    Kacincikayit = FISCARI1sayfanumarasi * 68
                    kacinci = i + 1
                    FISCARI1sayfanumarasi = FISCARI1sayfanumarasi + 1
                    e.HasMorePages = True
                    Exit Sub
                End If
            Next
            ' Reached when a page from 5 onward drew the last row. The underline and totals are
            ' placed under that page's last row, using its own offset.
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 140 + satiracma1, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 140 + satiracma1, sf)
            e.Graphics.DrawString("-----------", New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 140 + satiracma1, sf)
            Dim stToplambor As String
            Dim stToplamalacak As String
            Dim stToplamBakiye As String
            floatYazdır = BorcTop
            stToplambor = floatYazdır.ToString("N2")
            floatYazdır = alacakTop
            stToplamalacak = floatYazdır.ToString("N2")
            floatYazdır = BakiyeTop
            stToplamBakiye = floatYazdır.ToString("N2")
            e.Graphics.DrawString(stToplambor, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 620, 150 + satiracma1, sf)
            e.Graphics.DrawString(stToplamalacak, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 700, 150 + satiracma1, sf)
            e.Graphics.DrawString(stToplamBakiye, New Font(fontismi, fontb, FontStyle.Regular), New SolidBrush(Color.Black), 780, 150 + satiracma1, sf)
            ' The extra call requested here takes the reset branch for page 5 onward, because the
            ' counter ended below this page's limit.
            FISCARI1sayfanumarasi = FISCARI1sayfanumarasi + 1
            e.HasMorePages = True
            Exit Sub
        End If
    End Sub
End Class
