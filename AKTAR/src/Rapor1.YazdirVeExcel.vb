' Prints the current-account balance report for this form and exports per-account totals to an
' Excel workbook. PrintDocument1_PrintPage reruns a Jet query that groups FIS_CARI movements per
' account joined to CARI. It filters the rows by the BakiyeTipi choice and splits them into pages,
' keeping its starting row and running totals in Static locals between PrintPage calls until the
' last page resets them. EXCEL_Click runs a similar grouped query through an Excel query table and
' saves the sheet to a fixed path. The Seç buttons set İşlem on FCariWin and open it modally, and
' FYAZDIR shows a printer dialog and then a maximized preview of PrintDocument2.
Imports System.IO.StringReader
Imports System.Data
Imports System.Data.DataTable
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Drawing.StringFormat
Imports System.Drawing.Font

Partial Public Class Rapor1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one page per PrintPage call, from row ilksatir on; when the next row would pass the
    ''' bottom margin the rest go on the next page. Rows are filtered by BakiyeTipi, laid out by
    ''' BOYUT, and followed on the last page by the Borç, Alacak and Bakiye totals of the rows
    ''' actually printed.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim Carikodu As String
        Dim CariIsmi As String
        Dim Telefon As String
        Dim Borc As String
        Dim birimText As String
        Dim Alacak As String
        Dim Bakiye As String
        ' FbtOzel is the size of a long dash string in the form's font; it sets the width and
        ' height of the light-gray band painted behind the heading row and every second data row.
        Dim FbtOzel As System.Drawing.Size = e.Graphics.MeasureString("-----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------", Me.Font).ToSize

        Dim ToplamBorc As Double
        Dim ToplamAlacak As Double
        ' These are Static so the sums survive across the PrintPage calls of a multi-page print.
        ' genelalacak collects each printed row's Borç sum and is drawn in the Borç column, while
        ' genelborc collects the Alacak sums and is drawn in the Alacak column.
        Static genelalacak As Double
        Static genelborc As Double
        Dim ToplamBakiye As Double
        Static ToplamBakiye1 As Double
        Dim YEKUN As String
        Dim BOSA As String
        Dim SAY0 As String
        Dim adet As Integer
        Dim gosterim As Integer
        Dim PunktoPixsel As Integer
        Dim PunktoPixsel1 As Integer
        Dim sayac As Integer
        Dim Toplam As String
        Dim YBorc As String
        Dim YAlacak As String
        Dim YBakiye As String
        ' The totals carry on from the page before; ilksatir is the row this page starts at, 1 on
        ' the first page.
        Static ilksatir As Integer = 1
        ' Only a print that starts at row 1 clears the totals; later pages add to them. Since
        ' ilksatir goes back to 1 after the last page, each new print from the same form starts
        ' from zero.
        If ilksatir = 1 Then genelalacak = 0 : genelborc = 0 : ToplamBakiye1 = 0
        ' SAY0 flips between 0 and 1 on each printed row, so starting at 0 on every page leaves
        ' the first row plain, shades the second, and so on. SAY0 is a String, so the assignments
        ' and the "= 1" tests rely on VB's implicit string-number conversions.
        SAY0 = 0


        ' The title and current date and time are drawn on every page at y=1, before the data
        ' check, so an empty result still yields a page holding just these.
        e.Graphics.DrawString("CARİ HESAP BAKİYE RAPORU ", New System.Drawing.Font("Tahoma", 12, FontStyle.Bold), New SolidBrush(Color.Black), 50, 1)
        e.Graphics.DrawString(Now, New System.Drawing.Font("Tahoma", 12, FontStyle.Regular), New SolidBrush(Color.Black), 600, 1)
        Dim Font As String = "Tahoma"


        ' PunktoPixsel is the font size in points and PunktoPixsel1 the row step in page units.
        ' BOYUT must hold one of these three texts, since otherwise both stay 0 and the fonts
        ' below are built with size 0, which the Font constructor rejects.
        If BOYUT.Text = "NORMAL" Then PunktoPixsel = "10"
        If BOYUT.Text = "NORMAL" Then PunktoPixsel1 = "15"

        If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then PunktoPixsel = "10"
        If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then PunktoPixsel1 = "15"

        If BOYUT.Text = "KÜÇÜK" Then PunktoPixsel = "7"
        If BOYUT.Text = "KÜÇÜK" Then PunktoPixsel1 = "10"

        Dim SIRA As String

        If SIRALAMA.Text = "Carikodu" Then SIRA = "FIS_CARI." & SIRALAMA.Text
        If SIRALAMA.Text = "İsim1" Then SIRA = "CARI." & SIRALAMA.Text


        ' DAHA1 right-aligns text at the given x, so the money columns drawn at 600, 700 and 800
        ' end at those x values and their digits line up.
        Dim DAHA1 As New System.Drawing.StringFormat

        DAHA1.Alignment = StringAlignment.Far
        Dim tabloAdı As String

        ' The Jet provider resolves DATA.mdb against the process's current directory. The whole
        ' table is refetched on every page and ilksatir indexes into it, so the rows must come
        ' back in the same order on each call for pages to follow on.
        Dim baglanti As New System.Data.OleDb.OleDbConnection( _
            "Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Data Source=DATA.mdb")
        ' Each result row is one account: column 0 is the code, 1 the name, 2 the summed Borç, 3
        ' the summed Alacak and 4 the telephone; the loop reads them by these positions. The inner
        ' join drops movements whose code has no CARI row.
        Dim adapter As New OleDb.OleDbDataAdapter("SELECT FIS_CARI.Carikodu,CARI.İsim1,Sum(FIS_CARI.Borç) AS ToplaBorç, Sum(FIS_CARI.Alacak) AS ToplaAlacak, CARI.Telefon FROM FIS_CARI INNER JOIN CARI ON FIS_CARI.CariKodu = CARI.CariKodu GROUP BY FIS_CARI.CariKodu,CARI.İsim1, CARI.Telefon;", baglanti)
        Dim tablo As New System.Data.DataTable

        ' Open sits outside the Try, so a failed open throws straight out; once the connection is
        ' open, Finally closes it even if Fill fails.
        baglanti.Open()

        Try
            adapter.Fill(tablo)
        Finally
            baglanti.Close()
        End Try


        Dim kayitsayisi As Integer

        kayitsayisi = tablo.Rows.Count

        If kayitsayisi = 0 Or kayitsayisi = -1 Then

            ' With no rows only the message box appears; HasMorePages stays False, so printing
            ' ends after the title page.
            MsgBox("Hareket bulunamadı.")

        Else
            ' The heading band at y=20 is painted before the heading text so the text draws on top
            ' of the gray.
            e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 20), FbtOzel))
            e.Graphics.DrawString("Cari Kodu", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 10, 20)
            e.Graphics.DrawString("Ünvan", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 80, 20)
            e.Graphics.DrawString("Telefon", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 360, 20)
            e.Graphics.DrawString("Borç", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 600, 20, DAHA1)
            e.Graphics.DrawString("Alacak", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 700, 20, DAHA1)
            e.Graphics.DrawString("Bakiye", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 800, 20, DAHA1)
            e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 10, 30)
            e.Graphics.DrawString("------------------------------------------------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 80, 30)
            e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 360, 30)
            e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 600, 30, DAHA1)
            e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 700, 30, DAHA1)
            e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 800, 30, DAHA1)

            ' i counts from 1, so rows are read at index i - 1.
            For i = ilksatir To kayitsayisi

                Carikodu = tablo.Rows(i - 1).ItemArray(0).ToString
                CariIsmi = tablo.Rows(i - 1).ItemArray(1).ToString
                Telefon = tablo.Rows(i - 1).ItemArray(4).ToString
                ' A sum over only null rows comes back as DBNull, and is read as 0.
                ToplamBorc = If(IsDBNull(tablo.Rows(i - 1).ItemArray(2)), 0, tablo.Rows(i - 1).ItemArray(2))
                YBorc = ToplamBorc.ToString("N2")
                ToplamAlacak = If(IsDBNull(tablo.Rows(i - 1).ItemArray(3)), 0, tablo.Rows(i - 1).ItemArray(3))
                YAlacak = ToplamAlacak.ToString("N2")
                ' The balance is debit minus credit. For example, Borç 150.00 and Alacak 40.00
                ' give 110.00, which passes the Borçlular, Tümü and Tümü Tüm Cariler tests below.
                ToplamBakiye = ToplamBorc - ToplamAlacak

                ' Accounts with these two codes are never drawn or added to the totals, whatever
                ' BakiyeTipi says; the page-break check below still runs for them.
                If Carikodu = "00000" Or Carikodu = "00001" Then

                Else
                    ' Borçlular keeps balances above 1, so a leftover of 0.50 or exactly 1.00 is
                    ' left out; Alacaklılar below keeps only those under -1.
                    If BakiyeTipi.Text = "Borçlular" And ToplamBakiye > 1 Then
                        genelalacak = genelalacak + ToplamBorc
                        genelborc = genelborc + ToplamAlacak
                        ToplamBakiye1 = ToplamBakiye1 + ToplamBakiye
                        YBakiye = ToplamBakiye.ToString("N2")
                        ' The shading is painted before the row text so the text sits on the band,
                        ' and the band is as wide as FbtOzel.
                        If SAY0 = 1 Then
                            e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 40 + sayac), FbtOzel))
                            SAY0 = 0
                        Else
                            SAY0 = 1
                        End If
                        e.Graphics.DrawString(Carikodu, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 10, 40 + sayac)
                        e.Graphics.DrawString(CariIsmi, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 80, 40 + sayac)
                        e.Graphics.DrawString(Telefon, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 360, 40 + sayac)
                        e.Graphics.DrawString(YBorc, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 600, 40 + sayac, DAHA1)
                        e.Graphics.DrawString(YAlacak, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 700, 40 + sayac, DAHA1)
                        e.Graphics.DrawString(YBakiye, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 800, 40 + sayac, DAHA1)
                        ' The ruled style draws dashes 10 units below the row and adds
                        ' PunktoPixsel1 - 5 more, so in NORMAL-ÇİZGİLİ each row takes 10 + 15 = 25
                        ' units instead of 15.
                        If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then
                            e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 10, 40 + sayac + 10)
                            e.Graphics.DrawString("------------------------------------------------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 80, 40 + sayac + 10)
                            e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 600, 40 + sayac + 10, DAHA1)
                            e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 700, 40 + sayac + 10, DAHA1)
                            e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 800, 40 + sayac + 10, DAHA1)
                            sayac = sayac + (PunktoPixsel1 - 5)
                        End If
                        ' sayac is the y offset below the first data line at 40, so the next row
                        ' lands at 40 + sayac.
                        sayac = sayac + PunktoPixsel1
                        adet = adet + i
                    End If

                    If BakiyeTipi.Text = "Alacaklılar" And ToplamBakiye < -1 Then
                        genelalacak = genelalacak + ToplamBorc
                        genelborc = genelborc + ToplamAlacak
                        ToplamBakiye1 = ToplamBakiye1 + ToplamBakiye
                        YBakiye = ToplamBakiye.ToString("N2")
                        If SAY0 = 1 Then
                            e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 40 + sayac), FbtOzel))
                            SAY0 = 0
                        Else
                            SAY0 = 1
                        End If
                        e.Graphics.DrawString(Carikodu, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 10, 40 + sayac)
                        e.Graphics.DrawString(CariIsmi, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 80, 40 + sayac)
                        e.Graphics.DrawString(Telefon, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 360, 40 + sayac)
                        e.Graphics.DrawString(YBorc, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 600, 40 + sayac, DAHA1)
                        e.Graphics.DrawString(YAlacak, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 700, 40 + sayac, DAHA1)
                        e.Graphics.DrawString(YBakiye, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 800, 40 + sayac, DAHA1)
                        If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then
                            e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 10, 40 + sayac + 10)
                            e.Graphics.DrawString("------------------------------------------------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 80, 40 + sayac + 10)
                            e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 600, 40 + sayac + 10, DAHA1)
                            e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 700, 40 + sayac + 10, DAHA1)
                            e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 800, 40 + sayac + 10, DAHA1)
                            sayac = sayac + (PunktoPixsel1 - 5)
                        End If
                        sayac = sayac + PunktoPixsel1
                        adet = adet + i
                    End If

                    ' Tümü keeps any balance outside -1..1: for example, 110.00 and -75.00 both
                    ' print, but 0.40 does not.
                    If BakiyeTipi.Text = "Tümü" Then
                        If ToplamBakiye > 1 Or ToplamBakiye < -1 Then
                            genelalacak = genelalacak + ToplamBorc
                            genelborc = genelborc + ToplamAlacak
                            ToplamBakiye1 = ToplamBakiye1 + ToplamBakiye
                            YBakiye = ToplamBakiye.ToString("N2")
                            If SAY0 = 1 Then
                                e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 40 + sayac), FbtOzel))
                                SAY0 = 0
                            Else
                                SAY0 = 1
                            End If
                            e.Graphics.DrawString(Carikodu, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 10, 40 + sayac)
                            e.Graphics.DrawString(CariIsmi, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 80, 40 + sayac)
                            e.Graphics.DrawString(Telefon, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 360, 40 + sayac)
                            e.Graphics.DrawString(YBorc, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 600, 40 + sayac, DAHA1)
                            e.Graphics.DrawString(YAlacak, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 700, 40 + sayac, DAHA1)
                            e.Graphics.DrawString(YBakiye, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 800, 40 + sayac, DAHA1)
                            If BOYUT.Text = "NORMAL-ÇİZGİLİ" Then
                                e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 10, 40 + sayac + 10)
                                e.Graphics.DrawString("------------------------------------------------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 80, 40 + sayac + 10)
                                e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 600, 40 + sayac + 10, DAHA1)
                                e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 700, 40 + sayac + 10, DAHA1)
                                e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 800, 40 + sayac + 10, DAHA1)
                                sayac = sayac + (PunktoPixsel1 - 5)
                            End If
                            sayac = sayac + PunktoPixsel1
                            adet = adet + i
                        End If
                    End If

                    ' Tümü Tüm Cariler prints every account except the two skipped codes, zero
                    ' balances included. It never draws the ruled lines, even in NORMAL-ÇİZGİLİ,
                    ' so its step is always PunktoPixsel1.
                    If BakiyeTipi.Text = "Tümü Tüm Cariler" Then
                        genelalacak = genelalacak + ToplamBorc
                        genelborc = genelborc + ToplamAlacak
                        ToplamBakiye1 = ToplamBakiye1 + ToplamBakiye
                        YBakiye = ToplamBakiye.ToString("N2")
                        If SAY0 = 1 Then
                            e.Graphics.FillRectangle(Brushes.LightGray, New Rectangle(New Point(5, 40 + sayac), FbtOzel))
                            SAY0 = 0
                        Else
                            SAY0 = 1
                        End If
                        e.Graphics.DrawString(Carikodu, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 10, 40 + sayac)
                        e.Graphics.DrawString(CariIsmi, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 80, 40 + sayac)
                        e.Graphics.DrawString(Telefon, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 360, 40 + sayac)
                        e.Graphics.DrawString(YBorc, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 600, 40 + sayac, DAHA1)
                        e.Graphics.DrawString(YAlacak, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 700, 40 + sayac, DAHA1)
                        e.Graphics.DrawString(YBakiye, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 800, 40 + sayac, DAHA1)
                        sayac = sayac + PunktoPixsel1
                        adet = adet + i
                    End If
                End If

                ' When the next row would pass the bottom margin, the rest go on the next page. After
                ' the last row that page holds only the headings and the totals.
                If 40 + sayac + PunktoPixsel1 > e.MarginBounds.Bottom Then
                    ' Setting ilksatir to i + 1 means the row just handled, printed or skipped, is
                    ' not revisited. For example, in NORMAL with MarginBounds.Bottom at 1000 and a
                    ' step of 15, after the 64th printed row 40 + 960 + 15 = 1015 > 1000, so the
                    ' page ends there.
                    ilksatir = i + 1
                    e.HasMorePages = True
                    Return
                End If
            Next

            ' The dash lines under the money columns, and the totals 10 units lower, appear only
            ' on the last page, because earlier pages return before reaching this point.
            e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 600, 40 + sayac, DAHA1)
            e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 700, 40 + sayac, DAHA1)
            e.Graphics.DrawString("-----------", New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 800, 40 + sayac, DAHA1)

            ' The totals cover the rows printed across all pages of this run, not just this page.
            Toplam = genelalacak.ToString("N2")
            BOSA = genelborc.ToString("N2")
            YEKUN = ToplamBakiye1.ToString("N2")

            e.Graphics.DrawString(Toplam, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 600, 50 + sayac, DAHA1)
            e.Graphics.DrawString(BOSA, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 700, 50 + sayac, DAHA1)
            e.Graphics.DrawString(YEKUN, New System.Drawing.Font(Font, PunktoPixsel, FontStyle.Regular), New SolidBrush(Color.Black), 800, 50 + sayac, DAHA1)
            ' Resetting ilksatir makes the next print start at row 1 and so clear the Static
            ' totals.
            ilksatir = 1

        End If



    End Sub

    ''' <summary>
    ''' Drives Excel through late-bound COM objects from CreateObject, so member calls are resolved
    ''' at run time and Excel must be installed for them to succeed.
    ''' </summary>
    Private Sub EXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim App As Object
        Dim oExcel As Object
        Dim SheetX As Object

        'BAKİYELER TOPLAM

        Dim tmpConnectionString As String

        ' Create a new Excel workbook.
        App = CreateObject("Excel.Application")

        oExcel = App.Workbooks.Add
        SheetX = oExcel.Worksheets(1)

        ' Despite its name, tmpConnectionString holds only the database file path, which is
        ' spliced into the OLEDB connection string below.
        tmpConnectionString = "c:\MIBELIO\data.mdb"

        ' This SQL reads FIS_CARI alone, without the CARI join, telephone or BakiyeTipi filter
        ' used for printing. The sheet therefore lists every account with its summed debit and
        ' credit, starting at A1.
        With SheetX.QueryTables.Add("OLEDB;Provider=Microsoft.Jet.OLEDB.4.0;" & _
               "Data Source=" & tmpConnectionString & ";", SheetX.Range("A1"), _
                 "SELECT FIS_CARI.Carikodu,FIS_CARI.İsim1,Sum(FIS_CARI.Borç) AS ToplaBorç, Sum(FIS_CARI.Alacak) AS ToplaAlacak FROM(FIS_CARI)GROUP BY FIS_CARI.CariKodu,FIS_CARI.İsim1;")

            ' Refresh(False) runs the query synchronously, so the rows are on the sheet before
            ' SaveAs writes the file.
            .Refresh(False)
        End With

        ' The workbook is written to a fixed folder, which must already exist for the save to
        ' succeed.
        oExcel.SaveAs("C:\MIBELIO\RAPOR\BAKIYELER.XLS")

        ' Quit closes the Excel instance after saving, so the workbook is not left open.
        App.Quit()
    End Sub

    Private Sub Seç1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Seç1.Click
        ' İşlem.Text is set before ShowDialog so the value is in place when the modal dialog
        ' opens; Seç1 and Seç2 differ only in this text, and ShowDialog blocks until FCariWin
        ' closes.
        FCariWin.İşlem.Text = "Rapor1Seç1"
        FCariWin.ShowDialog()
    End Sub

    Private Sub Seç2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Seç2.Click
        FCariWin.İşlem.Text = "Rapor1Seç2"
        FCariWin.ShowDialog()
    End Sub

    Private Sub FYAZDIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FYAZDIR.Click
        ' The preview renders PrintDocument2, and PrintDialog2 is given the same PrinterSettings
        ' object, so the printer and pages picked in the dialog carry over to the preview.
        PrintPreviewDialog2.Document = PrintDocument2
        PrintDialog2.PrinterSettings = PrintDocument2.PrinterSettings
        ' A zoom of 1 shows the preview pages at 100% size.
        PrintPreviewDialog2.PrintPreviewControl.Zoom = 1
        ' Only OK goes on to the preview; cancelling the printer dialog shows nothing.
        If PrintDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The preview window is maximized through its Form base type before being shown
            ' modally.
            DirectCast(PrintPreviewDialog2, Form).WindowState = FormWindowState.Maximized
            PrintPreviewDialog2.ShowDialog()
        End If
    End Sub
End Class
