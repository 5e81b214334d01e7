' Prints a statement for one current account. It lists each FIS_CARI movement between the two
' chosen dates with its debit, credit and running balance, and under each movement it lists the
' FIS_STOK lines that share its document value. YAZDIR_Click checks that an account code is set
' and opens the print dialog and then the preview, which calls PrintDocument1_PrintPage once per
' page. That handler reads the database again on every page and keeps its place in Static locals:
' the next row to draw, the page number, the running line count and the running totals, which feed
' the next page's carried-forward row. After the last row it resets those statics, because Static
' locals outlive the print job and a later preview or print would otherwise start partway through
' the report.
Imports System.Data.OleDb
''' <summary>
''' The form's CariKodu, Cariİsmi, Tarih11 and Tarih22 controls supply the account and date range
''' for the report. All paging state lives in Static locals of PrintDocument1_PrintPage rather than
''' in class fields.
''' </summary>
Public Class Rapor5

    ''' <summary>
    ''' Shows the Giris form again before this report form closes.
    ''' </summary>
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()
    End Sub
    Private Sub YAZDIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YAZDIR.Click

        ' The whole report is built for the code in CariKodu, so with an empty box neither dialog
        ' opens and the cursor is put back in the box.
        If CariKodu.Text = "" Then
            MsgBox("Cari Seçiniz.")
            CariKodu.Select()
            Exit Sub
        End If

        ' The preview renders PrintDocument1, and every page is drawn by its PrintPage handler
        ' below.
        PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintDocument2.DefaultPageSettings.Landscape = True
        ' PrinterSettings is a reference type, so the dialog and PrintDocument1 now share one
        ' settings object. The printer picked in the dialog is therefore the one the document
        ' prints to.
        Me.PrintDialog1.PrinterSettings = Me.PrintDocument1.PrinterSettings
        ' A zoom factor of 1.0 shows the preview pages at 100 percent.
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1.0
        ' The preview only opens when the print dialog is confirmed. Cancel ends the click here
        ' without drawing anything.
        If PrintDialog1.ShowDialog = DialogResult.OK Then
            PrintPreviewDialog1.WindowState = FormWindowState.Maximized
            ' ShowDialog renders the document by calling PrintDocument1_PrintPage until a call
            ' leaves HasMorePages False. Printing from the preview window runs the handler again
            ' from its first page, so it depends on the Static state having been reset when the
            ' previous run finished.
            PrintPreviewDialog1.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' Draws one page per call. FhrktoplamSıraNo is the 1-based FIS_CARI row to draw next,
    ''' CariSıraNo the page number, and Fhsayisi the number of lines drawn so far in the whole
    ''' report. gidecekmiktar is the running balance, and gidecekmiktar1 and gidecekiskonto are the
    ''' running debit and credit totals. Every other local, including the vertical offset
    ''' FaturaSırtoplam, starts fresh on each call.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Resume index. For example, with 80 movements and a break just before row 58, page 1
        ' leaves this at 58 and page 2 runs SRNO from 58 to 80.
        Static FhrktoplamSıraNo As Integer = 1
        Static CariSıraNo As Integer = 1
        Static FhSırtoplam As Double = 0
        Static gidecekmiktar As Double = 0
        ' Counts movement rows and stock lines over the whole report, not per page. It is zeroed
        ' only when the report ends, which is why the page thresholds below grow with the page
        ' number.
        Static Fhsayisi As Integer = 0
        ' istenensatir is raised and reset together with CariSıraNo in every branch, so the two
        ' stay equal and the test before the row loop passes on every page.
        Static istenensatir As Integer = 1
        ' These two have no initializer. They are zeroed on page 1 by the CariSıraNo = 1 test, so
        ' the end-of-report reset can leave them as they are.
        Static gidecekmiktar1, gidecekiskonto As Double
        ' Text holders for the totals that are drawn. Assigning 0 to them gives the text 0.
        Dim gidecekkdv, gidecekkdv1, gidecekiskonto1 As String
        Dim ilkTarih, sonTarih, ilkYıl As String
        Dim fatadiz, stokisim, kodu, miktar, fiyat, toplamtutar, mvz, mvz1, kdv1, kdv As String
        Dim Tarih00 As Date
        Dim sonhareket, stokhareket As Integer
        Dim newsntr, NYeniStokK, NYeniStokT, NYeniStokS As String
        Dim NYeniStokD, sntr, satirsayisi As Integer
        ' Local Integer, so it is 0 at the top of every page. It is the vertical offset below the
        ' fixed header rows and grows by 15 units per drawn line.
        Dim FaturaSırtoplam As Integer
        Dim ilkGun, sonGun, fmdsyfsrdnjlf, fmdFtrTip, fmdHspTip, sonAy, ilkAy, sonYıl As String
        Dim baglanti, baglanti000 As OleDbConnection
        Dim adaptor, adaptor000, stokAdaptor As OleDbDataAdapter
        Dim parametreler, tablo000, stoktablosu As DataTable
        Dim satirSayi00 As Double

        ' DATA.mdb is named without a folder, so it is looked up relative to the process's current
        ' directory. Each connection here is opened just before a Fill and closed right after it.
        baglanti = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=DATA.mdb")
        adaptor = New OleDbDataAdapter("select * from  PARAMETRELER ", baglanti)
        baglanti.Open()
        parametreler = New DataTable
        adaptor.Fill(parametreler)
        baglanti.Close()
        ' Only the first PARAMETRELER row is read, and its columns 1 and 2 end up as text at the
        ' top right of every page.
        satirSayi00 = parametreler.Rows.Count

        ' With no parameter row the page is abandoned before anything is drawn. HasMorePages keeps
        ' its default of False, so the job ends on a blank page after the message box.
        If satirSayi00 = 0 Or satirSayi00 = -1 Then
            MsgBox(" Fatura dizaynı bulunamadı.")
            Exit Sub
        End If
        ' Columns are taken by position, so the order of PARAMETRELER's columns matters. mvz is
        ' overwritten for each movement further down.
        fatadiz = parametreler.Rows(0).ItemArray(1).ToString
        fmdsyfsrdnjlf = parametreler.Rows(0).ItemArray(2).ToString
        mvz = parametreler.Rows(0).ItemArray(3).ToString
        fiyat = parametreler.Rows(0).ItemArray(4).ToString
        toplamtutar = parametreler.Rows(0).ItemArray(5).ToString
        kdv = parametreler.Rows(0).ItemArray(6).ToString
        kdv1 = parametreler.Rows(0).ItemArray(7).ToString
        mvz1 = parametreler.Rows(0).ItemArray(8).ToString
        fmdHspTip = parametreler.Rows(0).ItemArray(9).ToString
        fmdFtrTip = parametreler.Rows(0).ItemArray(10).ToString
        Dim raporfont As String = "Tahoma"
        ' The text 8 becomes the Integer 8 through implicit conversion. Stock lines use yaziBoyutu
        ' - 1, which is 7.
        Dim yaziBoyutu As Integer = "8"
        ' Far alignment with a point origin makes the text end at the given x. That right-aligns
        ' the Borç, Alacak and Bakiye columns on x = 580, 680 and 780.
        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Far

        baglanti000 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=DATA.mdb")
        ' Tarih11.Value is turned into text with the current culture and cut by position:
        ' characters 1-2 are the day, 4-5 the month and 7-10 the year. This only works for a
        ' day.month.year text with two-digit day and month, the same order as the prefixes set in
        ' Rapor5_Load.
        ilkTarih = Tarih11.Value
        ilkGun = Mid(ilkTarih, 1, 2)
        ilkAy = Mid(ilkTarih, 4, 2)
        ilkYıl = Mid(ilkTarih, 7, 4)
        sonTarih = Tarih22.Value
        sonGun = Mid(sonTarih, 1, 2)
        sonAy = Mid(sonTarih, 4, 2)
        sonYıl = Mid(sonTarih, 7, 4)
        ' Jet reads dates between # signs as month/day/year, so the parts are put back together in
        ' that order. A text whose first five characters are 05.03 yields a literal starting
        ' #03/05/. Both bounds are inclusive, and rows arrive sorted by Tarih and then fişno,
        ' which is the order the running balance is built in.
        adaptor000 = New OleDbDataAdapter("select * from FIS_CARI where carikodu=? and (((FIS_CARI.Tarih)>=#" & ilkAy & "/" & ilkGun & "/" & ilkYıl & "#)) and  (((FIS_CARI.Tarih)<=#" & sonAy & "/" & sonGun & "/" & sonYıl & "#)) ORDER BY Tarih,fişno", baglanti000)
        ' OleDb binds ? markers by position, so the name passed here is not used; only the order
        ' of the AddWithValue calls matters. The account code goes in as a parameter, while the
        ' dates are spliced into the SQL text.
        adaptor000.SelectCommand.Parameters.AddWithValue("?", CariKodu.Text)
        baglanti000.Open()
        tablo000 = New DataTable
        ' The full range is fetched again on every page and indexed by position. The resume index
        ' in FhrktoplamSıraNo therefore only points at the right row if the rows and their order
        ' stay the same between pages.
        adaptor000.Fill(tablo000)
        baglanti000.Close()
        satirsayisi = tablo000.Rows.Count()
        ' No movements in the range: the message is shown and the page is left empty with
        ' HasMorePages False, which ends the job.
        If satirsayisi = 0 Or satirsayisi = -1 Then
            MsgBox("Hereketi yok.")
            Exit Sub
        End If
        ' On page 1 every total starts at zero, which also clears the debit and credit totals left
        ' over from a previous job. Later pages format the totals reached at the previous break
        ' for the carried-forward row: gidecekkdv is the balance, gidecekkdv1 the debit total and
        ' gidecekiskonto1 the credit total.
        If CariSıraNo = 1 Then
            gidecekmiktar = 0
            gidecekmiktar1 = 0
            gidecekiskonto = 0
            gidecekkdv = 0
            gidecekkdv1 = 0
            gidecekiskonto1 = 0
        Else
            gidecekkdv = gidecekmiktar.ToString("N2")
            gidecekkdv1 = gidecekmiktar1.ToString("N2")
            gidecekiskonto1 = gidecekiskonto.ToString("N2")
        End If
        ' The header block is drawn on every page at fixed positions: the parameter text, the
        ' title, the print time, the account code and name, the column heads and their underlines.
        e.Graphics.DrawString(fatadiz + " " + fmdsyfsrdnjlf, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 550, 5)
        e.Graphics.DrawString("CARİ HESAP HAREKET RAPORU ", New Font("Tahoma", 20, FontStyle.Regular), New SolidBrush(Color.Red), 50, 5)
        ' Now is converted to text implicitly, so the printed time follows the current culture's
        ' date and time format.
        e.Graphics.DrawString(Now, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Red), 600, 20)
        e.Graphics.DrawString(CariKodu.Text + "   " + Cariİsmi.Text, New Font("Tahoma", 10, FontStyle.Bold), New SolidBrush(Color.Black), 50, 40)
        e.Graphics.DrawString("Tarih", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 30, 60)
        e.Graphics.DrawString("Açıklama", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 120, 60)
        e.Graphics.DrawString("Borç", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 60, sf)
        e.Graphics.DrawString("Alacak", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 60, sf)
        e.Graphics.DrawString("Bakiye", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 60, sf)
        ' The dash strings act as column underlines, and their length sets how wide each underline
        ' is.
        e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 30, 70)
        e.Graphics.DrawString("------------------------------------------------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 120, 70)
        e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 70, sf)
        e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 70, sf)
        e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 70, sf)
        ' Nakli Yekün row at y = 80, with FaturaSırtoplam still 0. On page 1 it shows the three
        ' zeros set above. On later pages it shows the debit total, credit total and balance
        ' reached where the previous page broke off.
        e.Graphics.DrawString("Nakli Yekün", New Font(raporfont, yaziBoyutu, FontStyle.Bold), New SolidBrush(Color.Black), 120, 80 + FaturaSırtoplam)
        e.Graphics.DrawString(gidecekkdv1, New Font(raporfont, yaziBoyutu, FontStyle.Bold), New SolidBrush(Color.Black), 580, 80 + FaturaSırtoplam, sf)
        e.Graphics.DrawString(gidecekiskonto1, New Font(raporfont, yaziBoyutu, FontStyle.Bold), New SolidBrush(Color.Black), 680, 80 + FaturaSırtoplam, sf)
        e.Graphics.DrawString(gidecekkdv, New Font(raporfont, yaziBoyutu, FontStyle.Bold), New SolidBrush(Color.Black), 780, 80 + FaturaSırtoplam, sf)

        sonhareket = satirsayisi
        If CariSıraNo = istenensatir Then
            ' The loop resumes at the first movement not yet drawn and runs to the last row. SRNO
            ' is 1-based, hence SRNO - 1 when reading rows. A page break leaves the handler from
            ' inside the loop.
            For SRNO As Integer = FhrktoplamSıraNo To sonhareket

                ' A page ends once the running line count passes 60 times the page number: more
                ' than 60 on page 1, more than 120 by the end of page 2, and so on. The test runs
                ' only before an entry is drawn, so an entry and all its stock lines stay on one
                ' page, and a page can hold more than 60 lines. For example, 55 lines followed by
                ' an entry with 10 stock lines leaves 66 lines on page 1. Page 2 then breaks after
                ' 121 lines in all, so it holds about 55. Pages from 15 on share the last break branch.
                If CariSıraNo = 1 And Fhsayisi > 60 Then
                    ' Page-end block. It draws a rule under the three amount columns, then on the
                    ' next line the debit total, credit total and balance so far. gidecekkdv
                    ' already holds the balance after the last row drawn, because it was set when
                    ' that row was drawn.
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 100 + FaturaSırtoplam, sf)
                    gidecekkdv1 = gidecekmiktar1.ToString("N2")
                    ' The totals are formatted again here rather than reused from the top of the
                    ' page, because the rows drawn on this page have changed them.
                    e.Graphics.DrawString(gidecekkdv1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 120 + FaturaSırtoplam, sf)
                    gidecekiskonto1 = gidecekiskonto.ToString("N2")
                    e.Graphics.DrawString(gidecekiskonto1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 120 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString(gidecekkdv, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120 + FaturaSırtoplam, sf)

                    ' The debt sentence is printed only for a positive balance, that is, when
                    ' debits exceed credits. A zero or credit balance prints nothing on this line.
                    If gidecekmiktar > 0 Then
                        e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + gidecekkdv + " TL Borçludur", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 100, 140 + FaturaSırtoplam)
                    End If
                    ' The page number and istenensatir move together. FhrktoplamSıraNo still
                    ' equals SRNO, so the next page starts with the movement that triggered this
                    ' break.
                    CariSıraNo += 1
                    istenensatir += 1
                    ' True makes the print system call this handler again for another page. Exit
                    ' Sub leaves before the triggering movement is drawn.
                    e.HasMorePages = True
                    Exit Sub
                ElseIf CariSıraNo = 2 And Fhsayisi > 120 Then
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 100 + FaturaSırtoplam, sf)
                    gidecekkdv1 = gidecekmiktar1.ToString("N2")
                    e.Graphics.DrawString(gidecekkdv1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 120 + FaturaSırtoplam, sf)
                    gidecekiskonto1 = gidecekiskonto.ToString("N2")
                    e.Graphics.DrawString(gidecekiskonto1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 120 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString(gidecekkdv, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120 + FaturaSırtoplam, sf)

                    If gidecekmiktar > 0 Then
                        e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + gidecekkdv + " TL Borçludur", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 100, 140 + FaturaSırtoplam)
                    End If
                    CariSıraNo += 1
                    istenensatir += 1
                    e.HasMorePages = True
                    Exit Sub
                ElseIf CariSıraNo = 3 And Fhsayisi > 180 Then
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 100 + FaturaSırtoplam, sf)
                    gidecekkdv1 = gidecekmiktar1.ToString("N2")
                    e.Graphics.DrawString(gidecekkdv1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 120 + FaturaSırtoplam, sf)
                    gidecekiskonto1 = gidecekiskonto.ToString("N2")
                    e.Graphics.DrawString(gidecekiskonto1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 120 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString(gidecekkdv, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120 + FaturaSırtoplam, sf)

                    If gidecekmiktar > 0 Then
                        e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + gidecekkdv + " TL Borçludur", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 100, 140 + FaturaSırtoplam)
                    End If
                    CariSıraNo += 1
                    istenensatir += 1
                    e.HasMorePages = True
                    Exit Sub
                ElseIf CariSıraNo = 4 And Fhsayisi > 240 Then
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 100 + FaturaSırtoplam, sf)
                    gidecekkdv1 = gidecekmiktar1.ToString("N2")
                    e.Graphics.DrawString(gidecekkdv1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 120 + FaturaSırtoplam, sf)
                    gidecekiskonto1 = gidecekiskonto.ToString("N2")
                    e.Graphics.DrawString(gidecekiskonto1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 120 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString(gidecekkdv, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120 + FaturaSırtoplam, sf)

                    If gidecekmiktar > 0 Then
                        e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + gidecekkdv + " TL Borçludur", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 100, 140 + FaturaSırtoplam)
                    End If
                    CariSıraNo += 1
                    istenensatir += 1
                    e.HasMorePages = True
                    Exit Sub
                ElseIf CariSıraNo = 5 And Fhsayisi > 300 Then
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 100 + FaturaSırtoplam, sf)
                    gidecekkdv1 = gidecekmiktar1.ToString("N2")
                    e.Graphics.DrawString(gidecekkdv1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 120 + FaturaSırtoplam, sf)
                    gidecekiskonto1 = gidecekiskonto.ToString("N2")
                    e.Graphics.DrawString(gidecekiskonto1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 120 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString(gidecekkdv, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120 + FaturaSırtoplam, sf)

                    If gidecekmiktar > 0 Then
                        e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + gidecekkdv + " TL Borçludur", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 100, 140 + FaturaSırtoplam)
                    End If
                    CariSıraNo += 1
                    istenensatir += 1
                    e.HasMorePages = True
                    Exit Sub
                ElseIf CariSıraNo = 6 And Fhsayisi > 360 Then
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 100 + FaturaSırtoplam, sf)
                    gidecekkdv1 = gidecekmiktar1.ToString("N2")
                    e.Graphics.DrawString(gidecekkdv1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 120 + FaturaSırtoplam, sf)
                    gidecekiskonto1 = gidecekiskonto.ToString("N2")
                    e.Graphics.DrawString(gidecekiskonto1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 120 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString(gidecekkdv, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120 + FaturaSırtoplam, sf)

                    If gidecekmiktar > 0 Then
                        e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + gidecekkdv + " TL Borçludur", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 100, 140 + FaturaSırtoplam)
                    End If
                    CariSıraNo += 1
                    istenensatir += 1
                    e.HasMorePages = True
                    Exit Sub
                ElseIf CariSıraNo = 7 And Fhsayisi > 420 Then
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 100 + FaturaSırtoplam, sf)
                    gidecekkdv1 = gidecekmiktar1.ToString("N2")
                    e.Graphics.DrawString(gidecekkdv1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 120 + FaturaSırtoplam, sf)
                    gidecekiskonto1 = gidecekiskonto.ToString("N2")
                    e.Graphics.DrawString(gidecekiskonto1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 120 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString(gidecekkdv, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120 + FaturaSırtoplam, sf)

                    If gidecekmiktar > 0 Then
                        e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + gidecekkdv + " TL Borçludur", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 100, 140 + FaturaSırtoplam)
                    End If
                    CariSıraNo += 1
                    istenensatir += 1
                    e.HasMorePages = True
                    Exit Sub
                ElseIf CariSıraNo = 8 And Fhsayisi > 480 Then
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 100 + FaturaSırtoplam, sf)
                    gidecekkdv1 = gidecekmiktar1.ToString("N2")
                    e.Graphics.DrawString(gidecekkdv1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 120 + FaturaSırtoplam, sf)
                    gidecekiskonto1 = gidecekiskonto.ToString("N2")
                    e.Graphics.DrawString(gidecekiskonto1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 120 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString(gidecekkdv, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120 + FaturaSırtoplam, sf)

                    If gidecekmiktar > 0 Then
                        e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + gidecekkdv + " TL Borçludur", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 100, 140 + FaturaSırtoplam)
                    End If
                    CariSıraNo += 1
                    istenensatir += 1
                    e.HasMorePages = True
                    Exit Sub
                ElseIf CariSıraNo = 9 And Fhsayisi > 540 Then
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 100 + FaturaSırtoplam, sf)
                    gidecekkdv1 = gidecekmiktar1.ToString("N2")
                    e.Graphics.DrawString(gidecekkdv1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 120 + FaturaSırtoplam, sf)
                    gidecekiskonto1 = gidecekiskonto.ToString("N2")
                    e.Graphics.DrawString(gidecekiskonto1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 120 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString(gidecekkdv, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120 + FaturaSırtoplam, sf)

                    If gidecekmiktar > 0 Then
                        e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + gidecekkdv + " TL Borçludur", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 100, 140 + FaturaSırtoplam)
                    End If
                    CariSıraNo += 1
                    istenensatir += 1
                    e.HasMorePages = True
                    Exit Sub
                ElseIf CariSıraNo = 10 And Fhsayisi > 600 Then
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 100 + FaturaSırtoplam, sf)
                    gidecekkdv1 = gidecekmiktar1.ToString("N2")
                    e.Graphics.DrawString(gidecekkdv1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 120 + FaturaSırtoplam, sf)
                    gidecekiskonto1 = gidecekiskonto.ToString("N2")
                    e.Graphics.DrawString(gidecekiskonto1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 120 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString(gidecekkdv, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120 + FaturaSırtoplam, sf)

                    If gidecekmiktar > 0 Then
                        e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + gidecekkdv + " TL Borçludur", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 100, 140 + FaturaSırtoplam)
                    End If
                    CariSıraNo += 1
                    istenensatir += 1
                    e.HasMorePages = True
                    Exit Sub
                ElseIf CariSıraNo = 11 And Fhsayisi > 660 Then
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 100 + FaturaSırtoplam, sf)
                    gidecekkdv1 = gidecekmiktar1.ToString("N2")
                    e.Graphics.DrawString(gidecekkdv1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 120 + FaturaSırtoplam, sf)
                    gidecekiskonto1 = gidecekiskonto.ToString("N2")
                    e.Graphics.DrawString(gidecekiskonto1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 120 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString(gidecekkdv, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120 + FaturaSırtoplam, sf)

                    If gidecekmiktar > 0 Then
                        e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + gidecekkdv + " TL Borçludur", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 100, 140 + FaturaSırtoplam)
                    End If
                    CariSıraNo += 1
                    istenensatir += 1
                    e.HasMorePages = True
                    Exit Sub
                ElseIf CariSıraNo = 12 And Fhsayisi > 720 Then
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 100 + FaturaSırtoplam, sf)
                    gidecekkdv1 = gidecekmiktar1.ToString("N2")
                    e.Graphics.DrawString(gidecekkdv1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 120 + FaturaSırtoplam, sf)
                    gidecekiskonto1 = gidecekiskonto.ToString("N2")
                    e.Graphics.DrawString(gidecekiskonto1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 120 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString(gidecekkdv, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120 + FaturaSırtoplam, sf)

                    If gidecekmiktar > 0 Then
                        e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + gidecekkdv + " TL Borçludur", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 100, 140 + FaturaSırtoplam)
                    End If
                    CariSıraNo += 1
                    istenensatir += 1
                    e.HasMorePages = True
                    Exit Sub
                ElseIf CariSıraNo = 13 And Fhsayisi > 780 Then
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 100 + FaturaSırtoplam, sf)
                    gidecekkdv1 = gidecekmiktar1.ToString("N2")
                    e.Graphics.DrawString(gidecekkdv1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 120 + FaturaSırtoplam, sf)
                    gidecekiskonto1 = gidecekiskonto.ToString("N2")
                    e.Graphics.DrawString(gidecekiskonto1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 120 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString(gidecekkdv, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120 + FaturaSırtoplam, sf)

                    If gidecekmiktar > 0 Then
                        e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + gidecekkdv + " TL Borçludur", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 100, 140 + FaturaSırtoplam)
                    End If
                    CariSıraNo += 1
                    istenensatir += 1
                    e.HasMorePages = True
                    Exit Sub
                ElseIf CariSıraNo = 14 And Fhsayisi > 840 Then
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 100 + FaturaSırtoplam, sf)
                    gidecekkdv1 = gidecekmiktar1.ToString("N2")
                    e.Graphics.DrawString(gidecekkdv1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 120 + FaturaSırtoplam, sf)
                    gidecekiskonto1 = gidecekiskonto.ToString("N2")
                    e.Graphics.DrawString(gidecekiskonto1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 120 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString(gidecekkdv, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120 + FaturaSırtoplam, sf)

                    If gidecekmiktar > 0 Then
                        e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + gidecekkdv + " TL Borçludur", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 100, 140 + FaturaSırtoplam)
                    End If
                    CariSıraNo += 1
                    istenensatir += 1
                    e.HasMorePages = True
                    Exit Sub
                ElseIf CariSıraNo >= 15 And Fhsayisi > 60 * CariSıraNo Then
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 100 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 100 + FaturaSırtoplam, sf)
                    gidecekkdv1 = gidecekmiktar1.ToString("N2")
                    e.Graphics.DrawString(gidecekkdv1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 120 + FaturaSırtoplam, sf)
                    gidecekiskonto1 = gidecekiskonto.ToString("N2")
                    e.Graphics.DrawString(gidecekiskonto1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 120 + FaturaSırtoplam, sf)
                    e.Graphics.DrawString(gidecekkdv, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120 + FaturaSırtoplam, sf)

                    If gidecekmiktar > 0 Then
                        e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + gidecekkdv + " TL Borçludur", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 100, 140 + FaturaSırtoplam)
                    End If
                    CariSıraNo += 1
                    istenensatir += 1
                    e.HasMorePages = True
                    Exit Sub
                End If
                ' FIS_CARI columns are read by position: 1 is the date, 7 is the text shown under
                ' Açıklama, and 5 is the value matched against FIS_STOK.BelgeNo further down. The
                ' date cell's text is converted back to Date using the current culture.
                Tarih00 = tablo000.Rows(SRNO - 1).ItemArray(1).ToString
                kodu = tablo000.Rows(SRNO - 1).ItemArray(7).ToString
                miktar = tablo000.Rows(SRNO - 1).ItemArray(5).ToString
                ' An empty debit or credit is read as 0.
                mvz = If(IsDBNull(tablo000.Rows(SRNO - 1).ItemArray(8)), 0, tablo000.Rows(SRNO - 1).ItemArray(8)).ToString
                mvz1 = If(IsDBNull(tablo000.Rows(SRNO - 1).ItemArray(9)), 0, tablo000.Rows(SRNO - 1).ItemArray(9)).ToString
                ' The amounts are strings that are compared and added through implicit conversion
                ' to Double. Only positive amounts count: the balance gains debits and loses
                ' credits. For example, a balance of 100 with a debit of 50 becomes 150, and a
                ' later credit of 30 brings it to 120. A zero or negative amount changes nothing.
                If mvz > 0 Then
                    gidecekmiktar += mvz
                End If
                If mvz1 > 0 Then
                    gidecekmiktar -= mvz1
                End If
                ' Separate running totals of debits and credits, shown in the Borç and Alacak
                ' columns of the page-end and carried-forward rows. In the example above they
                ' would grow by 50 and 30.
                If mvz > 0 Then
                    gidecekmiktar1 += mvz
                End If
                If mvz1 > 0 Then
                    gidecekiskonto += mvz1
                End If
                ' Formatting comes after the sums because from here on mvz and mvz1 hold display
                ' text with two decimals.
                mvz = CDbl(mvz).ToString("N2")
                mvz1 = CDbl(mvz1).ToString("N2")
                gidecekkdv = gidecekmiktar.ToString("N2")
                ' Each movement counts as one line toward the page threshold, and its stock lines
                ' add their own counts below.
                Fhsayisi += 1

                ' Bold movement row: the date, the text, the debit, the credit and the balance
                ' after this movement.
                e.Graphics.DrawString(Tarih00, New Font(raporfont, yaziBoyutu, FontStyle.Bold), New SolidBrush(Color.Black), 30, 100 + FaturaSırtoplam)
                e.Graphics.DrawString(kodu, New Font(raporfont, yaziBoyutu, FontStyle.Bold), New SolidBrush(Color.Black), 120, 100 + FaturaSırtoplam)
                e.Graphics.DrawString(mvz, New Font(raporfont, yaziBoyutu, FontStyle.Bold), New SolidBrush(Color.Black), 580, 100 + FaturaSırtoplam, sf)
                e.Graphics.DrawString(mvz1, New Font(raporfont, yaziBoyutu, FontStyle.Bold), New SolidBrush(Color.Black), 680, 100 + FaturaSırtoplam, sf)
                e.Graphics.DrawString(gidecekkdv, New Font(raporfont, yaziBoyutu, FontStyle.Bold), New SolidBrush(Color.Black), 780, 100 + FaturaSırtoplam, sf)

                ' Moves the offset down one line and the resume index past this movement before
                ' its stock lines are fetched. A break at the next iteration then continues with
                ' the following movement.
                FaturaSırtoplam += 15
                sntr += SRNO
                FhrktoplamSıraNo += 1
                ' One query per movement. It fetches the FIS_STOK rows with the same account code
                ' and a BelgeNo equal to column 5 of the movement, reusing the same connection,
                ' which is opened and closed around each Fill.
                stokAdaptor = New OleDbDataAdapter("select * from FIS_STOK where carikodu=? and BelgeNo=?", baglanti000)
                stokAdaptor.SelectCommand.Parameters.AddWithValue("?", CariKodu.Text)
                stokAdaptor.SelectCommand.Parameters.AddWithValue("?", miktar)
                baglanti000.Open()
                stoktablosu = New DataTable
                stokAdaptor.Fill(stoktablosu)
                baglanti000.Close()

                stokhareket = stoktablosu.Rows.Count
                ' With no stock rows nothing more is drawn, and the movement takes a single line.
                If stokhareket = 0 Or stokhareket = -1 Then
                Else
                    ' NYeniStokD is 1-based, hence NYeniStokD - 1 when reading rows.
                    For NYeniStokD = 1 To stokhareket
                        ' Stock columns by position: 3 is the name, 9 and 10 are the two
                        ' quantities printed side by side, and 13 is the line total.
                        stokisim = stoktablosu.Rows(NYeniStokD - 1).ItemArray(3).ToString
                        newsntr = stoktablosu.Rows(NYeniStokD - 1).ItemArray(9).ToString
                        NYeniStokK = stoktablosu.Rows(NYeniStokD - 1).ItemArray(10).ToString
                        NYeniStokT = stoktablosu.Rows(NYeniStokD - 1).ItemArray(13).ToString
                        ' The unit price is the total divided by column 9, or by column 10 when
                        ' column 9 is 0. For example, a total of 100 with column 9 = 0 and column
                        ' 10 = 4 gives 25.0000. This has to run before the blanking below, which
                        ' replaces a zero quantity with a space.
                        If newsntr = 0 Then
                            NYeniStokS = NYeniStokT / NYeniStokK
                        Else
                            NYeniStokS = NYeniStokT / newsntr
                        End If
                        ' A zero quantity is printed as a blank rather than as 0.
                        If newsntr = 0 Then
                            newsntr = " "
                        End If
                        If NYeniStokK = 0 Then
                            NYeniStokK = " "
                        End If
                        ' The unit price is shown with four decimals and the line total with two.
                        NYeniStokS = CDbl(NYeniStokS).ToString("N4")
                        NYeniStokT = CDbl(NYeniStokT).ToString("N2")
                        ' Stock lines use the size-7 font and start at x = 130, indented under the
                        ' movement text. The quantities, unit price and total are right-aligned to
                        ' end at x = 400, 470 and 540, left of the Borç column.
                        e.Graphics.DrawString(stokisim, New Font(raporfont, yaziBoyutu - 1, FontStyle.Regular), New SolidBrush(Color.Black), 130, 100 + FaturaSırtoplam)
                        e.Graphics.DrawString(newsntr + "  " + NYeniStokK, New Font(raporfont, yaziBoyutu - 1, FontStyle.Regular), New SolidBrush(Color.Black), 400, 100 + FaturaSırtoplam, sf)
                        e.Graphics.DrawString(NYeniStokS, New Font(raporfont, yaziBoyutu - 1, FontStyle.Regular), New SolidBrush(Color.Black), 470, 100 + FaturaSırtoplam, sf)
                        e.Graphics.DrawString(NYeniStokT, New Font(raporfont, yaziBoyutu - 1, FontStyle.Regular), New SolidBrush(Color.Black), 540, 100 + FaturaSırtoplam, sf)

                        ' Each stock line takes its own line on the page and counts in Fhsayisi
                        ' exactly like a movement row.
                        FaturaSırtoplam += 15
                        Fhsayisi += 1
                    Next NYeniStokD
                End If

            Next SRNO
            ' All movements are drawn. The closing rule and final totals go directly under the
            ' last line in the same layout as a page-end block, followed by the debt sentence when
            ' the balance is positive.
            e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 100 + FaturaSırtoplam, sf)
            e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 100 + FaturaSırtoplam, sf)
            e.Graphics.DrawString("-----------", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 100 + FaturaSırtoplam, sf)
            gidecekkdv1 = gidecekmiktar1.ToString("N2")
            e.Graphics.DrawString(gidecekkdv1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 580, 120 + FaturaSırtoplam, sf)
            gidecekiskonto1 = gidecekiskonto.ToString("N2")
            e.Graphics.DrawString(gidecekiskonto1, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 680, 120 + FaturaSırtoplam, sf)
            e.Graphics.DrawString(gidecekkdv, New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 780, 120 + FaturaSırtoplam, sf)

            If gidecekmiktar > 0 Then
                e.Graphics.DrawString("Yukarıdaki cari hesap kartı " + gidecekkdv + " TL Borçludur", New Font(raporfont, yaziBoyutu, FontStyle.Regular), New SolidBrush(Color.Black), 100, 140 + FaturaSırtoplam)
            End If
            FhSırtoplam = gidecekmiktar
            ' Every branch of this chain and the fall-through after it leave the same state, so
            ' the report ends whichever test matches. For example, a last page 2 with 125 counted
            ' lines fails the <= 120 test and reaches the fall-through. The reset matters because
            ' Static locals survive the job, and the next preview or print would otherwise start
            ' past the last row.
            If CariSıraNo = 1 And Fhsayisi <= 60 Then
                CariSıraNo = 1
                ' False ends the job after this page.
                e.HasMorePages = False
                FhrktoplamSıraNo = 1

                CariSıraNo = 1
                FhSırtoplam = 0
                gidecekmiktar = 0
                Fhsayisi = 0
                istenensatir = 1
                Exit Sub
            ElseIf CariSıraNo = 2 And Fhsayisi <= 120 Then
                CariSıraNo = 1
                e.HasMorePages = False
                FhrktoplamSıraNo = 1

                CariSıraNo = 1
                FhSırtoplam = 0
                gidecekmiktar = 0
                Fhsayisi = 0
                istenensatir = 1
                Exit Sub
            ElseIf CariSıraNo = 3 And Fhsayisi <= 180 Then
                CariSıraNo = 1
                e.HasMorePages = False
                FhrktoplamSıraNo = 1

                CariSıraNo = 1
                FhSırtoplam = 0
                gidecekmiktar = 0
                Fhsayisi = 0
                istenensatir = 1
                Exit Sub
            ElseIf CariSıraNo = 4 And Fhsayisi <= 240 Then
                CariSıraNo = 1
                e.HasMorePages = False
                FhrktoplamSıraNo = 1

                CariSıraNo = 1
                FhSırtoplam = 0
                gidecekmiktar = 0
                Fhsayisi = 0
                istenensatir = 1
                Exit Sub
            ElseIf CariSıraNo = 5 And Fhsayisi <= 300 Then
                CariSıraNo = 1
                e.HasMorePages = False
                FhrktoplamSıraNo = 1

                CariSıraNo = 1
                FhSırtoplam = 0
                gidecekmiktar = 0
                Fhsayisi = 0
                istenensatir = 1
                Exit Sub
            ElseIf CariSıraNo = 6 And Fhsayisi <= 360 Then
                CariSıraNo = 1
                e.HasMorePages = False
                FhrktoplamSıraNo = 1

                CariSıraNo = 1
                FhSırtoplam = 0
                gidecekmiktar = 0
                Fhsayisi = 0
                istenensatir = 1
                Exit Sub
            ElseIf CariSıraNo = 7 And Fhsayisi <= 420 Then
                CariSıraNo = 1
                e.HasMorePages = False
                FhrktoplamSıraNo = 1

                CariSıraNo = 1
                FhSırtoplam = 0
                gidecekmiktar = 0
                Fhsayisi = 0
                istenensatir = 1
                Exit Sub
            ElseIf CariSıraNo = 8 And Fhsayisi <= 480 Then
                CariSıraNo = 1
                e.HasMorePages = False
                FhrktoplamSıraNo = 1

                CariSıraNo = 1
                FhSırtoplam = 0
                gidecekmiktar = 0
                Fhsayisi = 0
                istenensatir = 1
                Exit Sub
            ElseIf CariSıraNo = 9 And Fhsayisi <= 540 Then
                CariSıraNo = 1
                e.HasMorePages = False
                FhrktoplamSıraNo = 1

                CariSıraNo = 1
                FhSırtoplam = 0
                gidecekmiktar = 0
                Fhsayisi = 0
                istenensatir = 1
                Exit Sub
            ElseIf CariSıraNo = 10 And Fhsayisi <= 600 Then
                CariSıraNo = 1
                e.HasMorePages = False
                FhrktoplamSıraNo = 1

                CariSıraNo = 1
                FhSırtoplam = 0
                gidecekmiktar = 0
                Fhsayisi = 0
                istenensatir = 1
                Exit Sub
            ElseIf CariSıraNo = 11 And Fhsayisi <= 660 Then
                CariSıraNo = 1
                e.HasMorePages = False
                FhrktoplamSıraNo = 1

                CariSıraNo = 1
                FhSırtoplam = 0
                gidecekmiktar = 0
                Fhsayisi = 0
                istenensatir = 1
                Exit Sub
            ElseIf CariSıraNo = 12 And Fhsayisi <= 720 Then
                CariSıraNo = 1
                e.HasMorePages = False
                FhrktoplamSıraNo = 1

                CariSıraNo = 1
                FhSırtoplam = 0
                gidecekmiktar = 0
                Fhsayisi = 0
                istenensatir = 1
                Exit Sub
            ElseIf CariSıraNo = 13 And Fhsayisi <= 780 Then
                CariSıraNo = 1
                e.HasMorePages = False
                FhrktoplamSıraNo = 1

                CariSıraNo = 1
                FhSırtoplam = 0
                gidecekmiktar = 0
                Fhsayisi = 0
                istenensatir = 1
                Exit Sub
            ElseIf CariSıraNo = 14 And Fhsayisi <= 840 Then
                CariSıraNo = 1
                e.HasMorePages = False
                FhrktoplamSıraNo = 1

                CariSıraNo = 1
                FhSırtoplam = 0
                gidecekmiktar = 0
                Fhsayisi = 0
                istenensatir = 1
                Exit Sub
            ElseIf CariSıraNo = 15 And Fhsayisi <= 999 Then
                CariSıraNo = 1
                e.HasMorePages = False
                FhrktoplamSıraNo = 1

                CariSıraNo = 1
                FhSırtoplam = 0
                gidecekmiktar = 0
                Fhsayisi = 0
                istenensatir = 1
                Exit Sub
            End If
            ' Fall-through for any last page not matched above, such as page 16, or a page whose
            ' count passed its threshold through the last movement's stock lines.
            CariSıraNo = 1
            istenensatir = 1
            e.HasMorePages = False
            FhrktoplamSıraNo = 1
            FhSırtoplam = 0
            gidecekmiktar = 0
            Fhsayisi = 0
        End If

    End Sub

    ''' <summary>
    ''' Writes Rapor5 into FCariWin's İşlem box and then opens FCariWin modally. Execution waits
    ''' here until that window closes.
    ''' </summary>
    Private Sub Seç1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Seç1.Click
        FCariWin.İşlem.Text = "Rapor5"
        FCariWin.ShowDialog()
    End Sub

    ''' <summary>
    ''' Presets the range to 01.01 through 31.12, each followed by the text of Giris.e5. If that
    ''' text is empty, the message is shown and the date boxes keep whatever they held.
    ''' </summary>
    Private Sub Rapor5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Giris.e5.Text = "" Then
            MsgBox("Parametreler>Firma Paramreler>Çalışma Yılı alanını doldurunuz.")
            Exit Sub
        End If
        ' The day.month prefix order matches the order in which the print handler cuts
        ' Tarih11.Value and Tarih22.Value into day, month and year.
        Tarih11.Text = "01.01." & Giris.e5.Text
        Tarih22.Text = "31.12." & Giris.e5.Text
        ' Status line: the texts of Giris.e5 and Giris.e1, followed by the folder the application
        ' runs from.
        Mesaj1.Text = Giris.e5.Text & " - " & Giris.e1.Text & " / Program Yolu: " & My.Application.Info.DirectoryPath
    End Sub

    ''' <summary>
    ''' Draws nothing. Only PrintDocument1 is given to the preview dialog.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage

    End Sub

End Class
