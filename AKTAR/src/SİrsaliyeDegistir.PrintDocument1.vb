' Prints the document on this form through PrintDocument1's PrintPage event. On each page call,
' the handler reads a layout row of positions and fixed texts from IRSALIYE_DIZAYNI and draws the
' header fields from the form's text boxes at those positions. It then reads the item rows whose
' HBELGENO matches BBelgeNo and draws them in columns, 20 per page. Two Static variables tie the
' calls together: myCounter is the page about to print, and ama is the running sum of the printed
' amount column, shown as "Nakli Tutar" at the page break. HasMorePages asks for another call, and
' the final page resets myCounter to 1 so the next job starts over.
Option Explicit On
Option Strict On

Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Public Class SİrsaliyeDegistir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per printed page, and the Static myCounter and ama carry state from one call to
    ''' the next. Page one holds rows 1 to 20. If there are fewer than 20 rows, page one also holds
    ''' the totals. Otherwise each further page holds the next 20 rows, up to sk5, and the last
    ''' page the totals.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' sk5 is the 1-based number of the last item row to draw on this page. s3 and s4 are
        ' vertical offsets added to each column's Y on page one and on later pages. Being ordinary
        ' locals, they start at 0 on every call.
        Dim sk5, s3, is11, s4, is1 As Integer
        Dim cariKoduX, cariKoduY, unvan1X, unvan1Y, unvan2X, unvan2Y, adres1X, adres1Y, adres2X, adres2Y As Integer
        Dim ilceX, ilceY, ilX, ilY, vergiDairesiX, vergiDairesiY, vergiNoX, vergiNoY As Integer
        Dim belgeNoX, belgeNoY, gunX, gunY, ayX, ayY, yilX, yilY, tarihX, tarihY As Integer
        Dim sutun1X, sutun1Y, sutun2X, sutun2Y, sutun3X, sutun3Y, sutun4X, sutun4Y, sutun5X, sutun5Y As Integer
        Dim sutun6X, sutun6Y, sutun7X, sutun7Y As Integer
        Dim toplamX, toplamY, kdvX, kdvY, yekunX, yekunY, yaziylaX, yaziylaY As Integer
        Dim gun2X, gun2Y, ay2X, ay2Y, yil2X, yil2Y, saatX, saatY As Integer
        Dim aciklama1X, aciklama1Y, aciklama2X, aciklama2Y As Integer
        Dim sabit1X, sabit1Y, sabit2X, sabit2Y, sabit3X, sabit3Y As Integer
        Dim sabit4X, sabit4Y, sabit5X, sabit5Y, sabit6X, sabit6Y As Integer
        ' sabit1 to sabit6 are fixed texts stored in the layout row and printed exactly as stored.
        Dim sabit1, sabit2, sabit3, sabit4, sabit5, sabit6 As String
        Dim iskontoX, iskontoY, netToplamX, netToplamY, tevkifatX, tevkifatY As Integer
        Dim kdv1X, kdv1Y, kdv8X, kdv8Y, kdv18X, kdv18Y As Integer

        ' Both the layout and the items are read again from DATA.mdb on every page, so a change to
        ' either table between pages shows up on the next page.
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim değer As String
        Dim ct As DataTable
        ' Only the first row of IRSALIYE_DIZAYNI is used; any further rows are ignored.
        Dim komut As New OleDbDataAdapter("select * from IRSALIYE_DIZAYNI", baglanti)
        baglanti.Open()
        ct = New DataTable
        komut.Fill(ct)
        baglanti.Close()

        ' Cells are read by ordinal, Y before X for each pair: ordinals 12 and 13 are the cariKodu
        ' position. An empty table, a null cell or a non-numeric value throws here and stops the
        ' page, so the table's column order is part of what this code depends on.
        cariKoduY = CInt(ct.Rows(0).ItemArray(12))
        cariKoduX = CInt(ct.Rows(0).ItemArray(13))
        unvan1Y = CInt(ct.Rows(0).ItemArray(14))
        unvan1X = CInt(ct.Rows(0).ItemArray(15))
        unvan2Y = CInt(ct.Rows(0).ItemArray(16))
        unvan2X = CInt(ct.Rows(0).ItemArray(17))
        adres1Y = CInt(ct.Rows(0).ItemArray(18))
        adres1X = CInt(ct.Rows(0).ItemArray(19))
        adres2Y = CInt(ct.Rows(0).ItemArray(20))
        adres2X = CInt(ct.Rows(0).ItemArray(21))
        ilceY = CInt(ct.Rows(0).ItemArray(22))
        ilceX = CInt(ct.Rows(0).ItemArray(23))
        ilY = CInt(ct.Rows(0).ItemArray(24))
        ilX = CInt(ct.Rows(0).ItemArray(25))
        vergiDairesiY = CInt(ct.Rows(0).ItemArray(26))
        vergiDairesiX = CInt(ct.Rows(0).ItemArray(27))
        vergiNoY = CInt(ct.Rows(0).ItemArray(28))
        vergiNoX = CInt(ct.Rows(0).ItemArray(29))
        ' Ordinals 2 to 11 hold belgeNo, gun, ay, yil and the "Tarih" label, ahead of the customer
        ' fields at 12 to 29.
        belgeNoY = CInt(ct.Rows(0).ItemArray(2))
        belgeNoX = CInt(ct.Rows(0).ItemArray(3))
        gunY = CInt(ct.Rows(0).ItemArray(4))
        gunX = CInt(ct.Rows(0).ItemArray(5))
        ayY = CInt(ct.Rows(0).ItemArray(6))
        ayX = CInt(ct.Rows(0).ItemArray(7))
        yilY = CInt(ct.Rows(0).ItemArray(8))
        yilX = CInt(ct.Rows(0).ItemArray(9))
        tarihY = CInt(ct.Rows(0).ItemArray(10))
        tarihX = CInt(ct.Rows(0).ItemArray(11))

        ' Ordinals 30 to 39 give the first five item columns. Each Y is the first item row, and
        ' later rows are drawn 20 units lower.
        sutun1Y = CInt(ct.Rows(0).ItemArray(30))
        sutun1X = CInt(ct.Rows(0).ItemArray(31))
        sutun2Y = CInt(ct.Rows(0).ItemArray(32))
        sutun2X = CInt(ct.Rows(0).ItemArray(33))
        sutun3Y = CInt(ct.Rows(0).ItemArray(34))
        sutun3X = CInt(ct.Rows(0).ItemArray(35))
        sutun4Y = CInt(ct.Rows(0).ItemArray(36))
        sutun4X = CInt(ct.Rows(0).ItemArray(37))

        sutun5Y = CInt(ct.Rows(0).ItemArray(38))
        sutun5X = CInt(ct.Rows(0).ItemArray(39))
        toplamY = CInt(ct.Rows(0).ItemArray(40))
        toplamX = CInt(ct.Rows(0).ItemArray(41))
        kdvY = CInt(ct.Rows(0).ItemArray(42))
        kdvX = CInt(ct.Rows(0).ItemArray(43))
        yekunY = CInt(ct.Rows(0).ItemArray(44))
        yekunX = CInt(ct.Rows(0).ItemArray(45))
        yaziylaY = CInt(ct.Rows(0).ItemArray(46))
        yaziylaX = CInt(ct.Rows(0).ItemArray(47))

        gun2Y = CInt(ct.Rows(0).ItemArray(48))
        gun2X = CInt(ct.Rows(0).ItemArray(49))
        ay2Y = CInt(ct.Rows(0).ItemArray(50))
        ay2X = CInt(ct.Rows(0).ItemArray(51))
        yil2Y = CInt(ct.Rows(0).ItemArray(52))
        yil2X = CInt(ct.Rows(0).ItemArray(53))
        saatY = CInt(ct.Rows(0).ItemArray(54))
        saatX = CInt(ct.Rows(0).ItemArray(55))
        aciklama1Y = CInt(ct.Rows(0).ItemArray(56))
        aciklama1X = CInt(ct.Rows(0).ItemArray(57))
        aciklama2Y = CInt(ct.Rows(0).ItemArray(58))
        aciklama2X = CInt(ct.Rows(0).ItemArray(59))
        sabit1Y = CInt(ct.Rows(0).ItemArray(60))
        sabit1X = CInt(ct.Rows(0).ItemArray(61))
        sabit2Y = CInt(ct.Rows(0).ItemArray(62))
        sabit2X = CInt(ct.Rows(0).ItemArray(63))
        sabit3Y = CInt(ct.Rows(0).ItemArray(64))
        sabit3X = CInt(ct.Rows(0).ItemArray(65))
        ' CStr on a null cell throws, so a fixed-text cell must hold a value even when its Y is 0
        ' and it is not printed.
        sabit1 = CStr(ct.Rows(0).ItemArray(66))
        sabit2 = CStr(ct.Rows(0).ItemArray(67))
        sabit3 = CStr(ct.Rows(0).ItemArray(68))
        ' Item column 6 is at ordinals 69 and 70, but column 7 is at 80 and 81, after the second
        ' group of fixed texts at 71 to 79.
        sutun6Y = CInt(ct.Rows(0).ItemArray(69))
        sutun6X = CInt(ct.Rows(0).ItemArray(70))
        sutun7Y = CInt(ct.Rows(0).ItemArray(80))
        sutun7X = CInt(ct.Rows(0).ItemArray(81))
        sabit4Y = CInt(ct.Rows(0).ItemArray(71))
        sabit4X = CInt(ct.Rows(0).ItemArray(72))
        sabit5Y = CInt(ct.Rows(0).ItemArray(73))
        sabit5X = CInt(ct.Rows(0).ItemArray(74))
        sabit6Y = CInt(ct.Rows(0).ItemArray(75))
        sabit6X = CInt(ct.Rows(0).ItemArray(76))
        sabit4 = CStr(ct.Rows(0).ItemArray(77))
        sabit5 = CStr(ct.Rows(0).ItemArray(78))
        sabit6 = CStr(ct.Rows(0).ItemArray(79))

        ' The iskonto, netToplam, tevkifat and kdv1/kdv8/kdv18 positions are used only when all
        ' items fit on page one.
        iskontoY = CInt(ct.Rows(0).ItemArray(82))
        iskontoX = CInt(ct.Rows(0).ItemArray(83))
        netToplamY = CInt(ct.Rows(0).ItemArray(84))
        netToplamX = CInt(ct.Rows(0).ItemArray(85))
        tevkifatY = CInt(ct.Rows(0).ItemArray(86))
        tevkifatX = CInt(ct.Rows(0).ItemArray(87))
        kdv1Y = CInt(ct.Rows(0).ItemArray(88))
        kdv1X = CInt(ct.Rows(0).ItemArray(89))
        kdv8Y = CInt(ct.Rows(0).ItemArray(90))
        kdv8X = CInt(ct.Rows(0).ItemArray(91))
        kdv18Y = CInt(ct.Rows(0).ItemArray(92))
        kdv18X = CInt(ct.Rows(0).ItemArray(93))

        Dim yazitipi As String = "Tahoma"
        ' CInt("10") gives 10, used as the font size in points for every string on the page.
        Dim yazitipib As Integer = CInt("10")
        Dim sf As StringFormat

        Dim k, l As Integer
        Dim carikodu, adet, açıklama, aciklama, bolum, ücret, turu As String
        Dim carikodub, adetb, açıklamab, aciklamab, bolumb, ücretb, turub As String
        Dim sayi As Double

        ' A Y of 0 in the layout turns a field off, and the empty Then branch skips it. The unvan,
        ' adres, ilçe, il, gün, ay and yıl fields have no such check and are drawn even at 0, 0.
        If cariKoduY = 0 Then

        Else
            e.Graphics.DrawString(BCariKodu.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), cariKoduX, cariKoduY)

        End If


        e.Graphics.DrawString(BÜnvan1.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), unvan1X, unvan1Y)
        e.Graphics.DrawString(Bünvan2.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), unvan2X, unvan2Y)

        e.Graphics.DrawString(BAdres1.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), adres1X, adres1Y)
        e.Graphics.DrawString(BAdres2.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), adres2X, adres2Y)
        e.Graphics.DrawString(Bİlçe.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), ilceX, ilceY)
        e.Graphics.DrawString(Bİl.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), ilX, ilY)
        If vergiDairesiY = 0 Then

        Else
            e.Graphics.DrawString(BVergiDairesi.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), vergiDairesiX, vergiDairesiY)
        End If
        If vergiNoY = 0 Then

        Else
            e.Graphics.DrawString(BVergiNumarası.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), vergiNoX, vergiNoY)
        End If
        If belgeNoY = 0 Then

        Else
            e.Graphics.DrawString(BBelgeNo.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), belgeNoX, belgeNoY)
        End If
        e.Graphics.DrawString(BGün.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), gunX, gunY)
        e.Graphics.DrawString(BAy.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), ayX, ayY)

        e.Graphics.DrawString(BYıl.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), yilX, yilY)
        If tarihY = 0 Then

        Else
            ' The literal "Tarih" is printed as a label, not a form value.
            e.Graphics.DrawString("Tarih", New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), tarihX, tarihY)
        End If
        ' gun2, ay2 and yil2 print the same BGün, BAy and BYıl texts a second time at other
        ' positions.
        If gun2Y = 0 Then

        Else
            e.Graphics.DrawString(BGün.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), gun2X, gun2Y)
        End If
        If ay2Y = 0 Then

        Else
            e.Graphics.DrawString(BAy.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), ay2X, ay2Y)
        End If
        If yil2Y = 0 Then

        Else
            e.Graphics.DrawString(BYıl.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), yil2X, yil2Y)
        End If
        If saatY = 0 Then

        Else
            e.Graphics.DrawString(BSaat.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), saatX, saatY)
        End If
        If aciklama1Y = 0 Then

        Else
            e.Graphics.DrawString(BAçıklama1.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), aciklama1X, aciklama1Y)
        End If
        If aciklama2Y = 0 Then

        Else
            e.Graphics.DrawString(BAçıklama2.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), aciklama2X, aciklama2Y)
        End If
        If sabit1Y = 0 Then

        Else
            e.Graphics.DrawString(sabit1, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sabit1X, sabit1Y)
        End If
        If sabit2Y = 0 Then

        Else
            e.Graphics.DrawString(sabit2, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sabit2X, sabit2Y)
        End If
        If sabit3Y = 0 Then

        Else
            e.Graphics.DrawString(sabit3, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sabit3X, sabit3Y)
        End If
        If sabit4Y = 0 Then

        Else
            e.Graphics.DrawString(sabit4, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sabit4X, sabit4Y)
        End If
        If sabit5Y = 0 Then

        Else
            e.Graphics.DrawString(sabit5, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sabit5X, sabit5Y)
        End If
        If sabit6Y = 0 Then

        Else
            e.Graphics.DrawString(sabit6, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sabit6X, sabit6Y)
        End If

        ' Far alignment with a point makes the text end at the given X, so every string drawn with
        ' sf is right-aligned on its layout X.
        sf = New StringFormat
        sf.Alignment = StringAlignment.Far

        Dim bağlantım As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        ' OleDb parameters are positional, so the "?" name is ignored and the one value binds to
        ' the one placeholder. The match uses the text of BBelgeNo as it stands.
        Dim ada As New OleDbDataAdapter("select * from SIRSALIYEH where HBELGENO=?", bağlantım)
        ada.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        bağlantım.Open()

        Dim tablo As DataTable
        tablo = New DataTable()
        ' With no ORDER BY, the order the database returns decides which items land on which page.
        ada.Fill(tablo)
        bağlantım.Close()

        Dim satırsayısı As Integer
        satırsayısı = tablo.Rows.Count

        ' With no item rows the page keeps only the header already drawn. HasMorePages stays False
        ' so the job ends, and myCounter and ama are left as they were.
        If satırsayısı = 0 Or satırsayısı = -1 Then

            MsgBox(BBelgeNo.Text + " Nolu belgenin hareketleri bulunamadı.")
            Exit Sub

        End If

        ' Static locals are initialized once and then kept between calls on this form. They carry
        ' the page position and running total across the PrintPage calls of a job, and into the
        ' next job if not reset.
        Static myCounter As Integer = 1
        Static ama As Double = 0

        değer = ""

        ' myCounter = 1 marks the first page of a job. Clearing ama here keeps amounts from an
        ' earlier job out of the carried total.
        If myCounter = 1 Then

            ama = 0

            ' sk5 is the smaller of the row count and 20: with 7 rows the loop draws rows 1 to 7,
            ' and with 33 rows it draws rows 1 to 20.
            If satırsayısı >= 20 Then
                sk5 = 20
            End If
            If satırsayısı < 20 Then
                sk5 = satırsayısı
            End If

            For k = 1 To sk5

                ' Ordinals 1 to 7 of the item row fill carikodu, adet, açıklama, aciklama, bolum,
                ' ücret and turu in that order. Ordinal 0 is not printed.
                carikodu = tablo.Rows(k - 1).ItemArray(1).ToString
                adet = tablo.Rows(k - 1).ItemArray(2).ToString
                açıklama = tablo.Rows(k - 1).ItemArray(3).ToString
                aciklama = tablo.Rows(k - 1).ItemArray(4).ToString
                bolum = tablo.Rows(k - 1).ItemArray(5).ToString
                ücret = tablo.Rows(k - 1).ItemArray(6).ToString
                turu = tablo.Rows(k - 1).ItemArray(7).ToString

                ' CDbl on the cell text uses the current culture. An empty or non-numeric price or
                ' amount throws and stops printing.
                sayi = CDbl(ücret)
                ücret = sayi.ToString("N4")
                ' turu becomes the two-decimal text that is both printed and, parsed again below,
                ' added to ama.
                sayi = CDbl(turu)
                turu = sayi.ToString("N2")

                If sutun1Y = 0 Then

                Else
                    ' s3 grows by 20 after each row, so row k prints at the column's Y plus 20 ×
                    ' (k − 1); the third row is at sutun2Y + 40.
                    e.Graphics.DrawString(carikodu, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun1X, sutun1Y + s3)
                End If

                e.Graphics.DrawString(adet, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun2X, sutun2Y + s3)
                ' bolum, ücret and turu use sf and end at their column X. The code, adet and the
                ' two descriptions start at it.
                e.Graphics.DrawString(bolum, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun3X, sutun3Y + s3, sf)
                e.Graphics.DrawString(ücret, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun4X, sutun4Y + s3, sf)
                e.Graphics.DrawString(turu, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun5X, sutun5Y + s3, sf)

                If sutun6Y = 0 Then

                Else
                    ' aciklama (ordinal 4) goes to column 6 and açıklama (ordinal 3) to column 7,
                    ' each only when its column Y is not 0.
                    e.Graphics.DrawString(aciklama, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun6X, sutun6Y + s3)
                End If


                If sutun7Y = 0 Then

                Else
                    e.Graphics.DrawString(açıklama, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun7X, sutun7Y + s3)
                End If

                ' ama adds the amount as printed, rounded, so the carried total equals the sum of
                ' the shown figures: 10.004 and 5.006 print as 10.00 and 5.01 and add 15.01.
                ama = ama + CDbl(turu)
                s3 = s3 + 20 'satır aralığı
                is11 = is11 + k

            Next k

            ' Under 20 rows, everything fits on one page. The totals here are the form's text
            ' boxes, not ama, each drawn at its own layout position. The optional ones are skipped
            ' when their Y is 0, while BToplam, BYekün and yyekün are always drawn.
            If satırsayısı < 20 Then
                e.Graphics.DrawString(BToplam.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), toplamX, toplamY, sf)
                If iskontoY = 0 Then

                Else
                    e.Graphics.DrawString(Bİskonto.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), iskontoX, iskontoY, sf)
                End If
                If netToplamY = 0 Then

                Else
                    e.Graphics.DrawString(BNetToplam.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), netToplamX, netToplamY, sf)
                End If
                If kdvY = 0 Then

                Else
                    e.Graphics.DrawString(BKDV.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), kdvX, kdvY, sf)
                End If
                If kdv1Y = 0 Then

                Else
                    e.Graphics.DrawString(BKdv1.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), kdv1X, kdv1Y, sf)
                End If
                If kdv8Y = 0 Then

                Else
                    e.Graphics.DrawString(BKdv8.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), kdv8X, kdv8Y, sf)
                End If
                If kdv18Y = 0 Then

                Else
                    e.Graphics.DrawString(BKdv18.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), kdv18X, kdv18Y, sf)
                End If
                If tevkifatY = 0 Then

                Else
                    e.Graphics.DrawString(BTevkifat.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), tevkifatX, tevkifatY, sf)
                End If
                e.Graphics.DrawString(BYekün.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), yekunX, yekunY, sf)

                e.Graphics.DrawString(yyekün.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), yaziylaX, yaziylaY)

            Else

                ' With 20 or more rows, page one ends with "Nakli Tutar" and ama on the row after
                ' the last one. After 20 rows s3 is 400, so both print at their column Y plus 400.
                e.Graphics.DrawString("Nakli Tutar", New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun2X, sutun2Y + s3)
                sayi = ama
                değer = sayi.ToString("N2")
                e.Graphics.DrawString(değer, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun5X, sutun5Y + s3, sf)
            End If

            ' myCounter now names the next page. With under 20 rows it is reset to 1 at once and
            ' the job ends; otherwise HasMorePages asks for page two.
            myCounter = myCounter + 1

            If myCounter = 2 And satırsayısı < 20 Then
                myCounter = 1
                e.HasMorePages = False
            Else
                e.HasMorePages = True
            End If
        Else

            ' On entry here myCounter is 2 or more, set by an earlier page, so this test holds
            ' only when the rows now read number under 20. The page then has just the header, and
            ' the counter is reset for the next job.
            If myCounter = 2 And satırsayısı < 20 Then

                myCounter = 1
                e.HasMorePages = False

            Else

                ' A further page redraws the header fields above, then draws its 20 rows onward.
                If myCounter >= 2 Then
                    'BU KISIM TOPLAM İÇİN

                    If satırsayısı >= myCounter * 20 Then
                        ' sk5 is the smaller of the row count and 20 × myCounter, the last row of
                        ' this page: with 45 rows, page two ends at row 40 and page three at row
                        ' 45.
                        sk5 = myCounter * 20
                    End If
                    If satırsayısı < myCounter * 20 Then
                        sk5 = satırsayısı
                    End If

                    ' The carried-forward amount goes one row above the first line position, at Y
                    ' - 20, so the page's first row can start at the layout's first row.
                    e.Graphics.DrawString("Nakli Tutar", New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun2X, sutun2Y - 20)
                    sayi = ama
                    değer = sayi.ToString("N2")
                    e.Graphics.DrawString(değer, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun5X, sutun5Y - 20, sf)
                    ' l counts data rows from 1, so on page two Rows(l - 1) starts at the 21st row. s4
                    ' starts at 0, so that row prints at the layout's first-row Y.
                    For l = (myCounter - 1) * 20 + 1 To sk5

                        carikodub = tablo.Rows(l - 1).ItemArray(1).ToString
                        adetb = tablo.Rows(l - 1).ItemArray(2).ToString
                        açıklamab = tablo.Rows(l - 1).ItemArray(3).ToString
                        aciklamab = tablo.Rows(l - 1).ItemArray(4).ToString
                        bolumb = tablo.Rows(l - 1).ItemArray(5).ToString
                        ücretb = tablo.Rows(l - 1).ItemArray(6).ToString
                        turub = tablo.Rows(l - 1).ItemArray(7).ToString

                        ' These are the same conversions as on page one, so later pages show the
                        ' same number formats and feed ama the same rounded amounts.
                        sayi = CDbl(ücretb)
                        ücretb = sayi.ToString("N4")
                        sayi = CDbl(turub)
                        turub = sayi.ToString("N2")

                        If sutun1Y = 0 Then

                        Else
                            ' Because s4 starts at 0 on each call, the rows of every later page
                            ' line up with those of page one.
                            e.Graphics.DrawString(carikodub, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun1X, sutun1Y + s4)
                        End If

                        e.Graphics.DrawString(adetb, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun2X, sutun2Y + s4)
                        e.Graphics.DrawString(bolumb, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun3X, sutun3Y + s4, sf)
                        e.Graphics.DrawString(ücretb, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun4X, sutun4Y + s4, sf)
                        e.Graphics.DrawString(turub, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun5X, sutun5Y + s4, sf)

                        If sutun6Y = 0 Then

                        Else
                            e.Graphics.DrawString(aciklamab, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun6X, sutun6Y + s4)
                        End If

                        If sutun7Y = 0 Then

                        Else
                            e.Graphics.DrawString(açıklamab, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun7X, sutun7Y + s4)
                        End If


                        ' ama keeps growing across pages. The figure drawn at the top of this page
                        ' was its value before this page's rows were added.
                        ama = ama + CDbl(turub)
                        s4 = s4 + 20 'satır aralığı
                        is1 = is1 + l

                    Next

                    ' If rows remain after sk5, the page closes with the running total at the next
                    ' row position and asks for another page with myCounter advanced. With 45
                    ' rows, page two takes this path and page three prints rows 41 to 45 and the
                    ' totals. With exactly 20 rows, page two's loop runs from 21 to 20, draws
                    ' nothing, and fails this test, so that page holds only the carried amount and
                    ' the totals.
                    If satırsayısı > sk5 Then
                        e.Graphics.DrawString("Nakli Tutar", New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun2X, sutun2Y + s4)
                        sayi = ama
                        değer = sayi.ToString("N2")
                        e.Graphics.DrawString(değer, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), sutun5X, sutun5Y + s4, sf)
                        myCounter = myCounter + 1
                        e.HasMorePages = True
                        Exit Sub
                    End If

                    ' The last page of a multi-page job places the totals at fixed offsets 20
                    ' units apart from toplamX and toplamY, not at their own layout positions, and
                    ' has no Y = 0 check. BKDV and BTevkifat end at kdvX, and the kdv1, kdv8 and
                    ' kdv18 fields are not drawn.
                    e.Graphics.DrawString(BToplam.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), toplamX, toplamY, sf)
                    e.Graphics.DrawString(Bİskonto.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), toplamX, toplamY + 20, sf)
                    e.Graphics.DrawString(BNetToplam.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), toplamX, toplamY + 40, sf)
                    e.Graphics.DrawString(BKDV.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), kdvX, toplamY + 60, sf)
                    e.Graphics.DrawString(BTevkifat.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), kdvX, toplamY + 80, sf)
                    e.Graphics.DrawString(BYekün.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), yekunX, toplamY + 100, sf)
                    e.Graphics.DrawString(yyekün.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), yaziylaX, yaziylaY)
                    ' The labels start 200 units left of toplamX, while the values they name end
                    ' at toplamX through sf.
                    e.Graphics.DrawString("Toplam", New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), toplamX - 200, toplamY)
                    e.Graphics.DrawString("İskonto", New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), toplamX - 200, toplamY + 20)
                    e.Graphics.DrawString("NetToplam", New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), toplamX - 200, toplamY + 40)
                    e.Graphics.DrawString("Kdv % 18", New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), toplamX - 200, toplamY + 60)
                    e.Graphics.DrawString("Tevkifat 5/10", New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), toplamX - 200, toplamY + 80)
                    e.Graphics.DrawString("Yekün", New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), toplamX - 200, toplamY + 100)

                    ' The discount rows sit further left: labels start at toplamX − 650, the P and
                    ' S percentages end at toplamX − 490, and the PT and ST amounts end at toplamX
                    ' − 400.
                    e.Graphics.DrawString("Parça İskonto", New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), toplamX - 650, toplamY)
                    e.Graphics.DrawString("Servis İskonto", New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), toplamX - 650, toplamY + 20)
                    e.Graphics.DrawString("% " + P.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), toplamX - 490, toplamY, sf)
                    e.Graphics.DrawString("% " + S.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), toplamX - 490, toplamY + 20, sf)
                    e.Graphics.DrawString(PT.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), toplamX - 400, toplamY, sf)
                    e.Graphics.DrawString(ST.Text, New Font(yazitipi, yazitipib, FontStyle.Regular), New SolidBrush(Color.Black), toplamX - 400, toplamY + 20, sf)

                    ' Resetting myCounter makes the next print job start from page one, where ama
                    ' is cleared.
                    myCounter = 1
                    e.HasMorePages = False

                End If
            End If
        End If

    End Sub

End Class
