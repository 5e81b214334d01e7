' Prints the invoice whose document number is in BBelgeNo, with one PrintPage call per sheet. Each
' call reads field positions from the first row of FATURA_DIZAYNI in DATA.mdb and draws the form's
' header text boxes at those positions. It then reads the document's line items from AFATURAH and
' draws a 20-row slice of them. The Static sayfa picks which slice a call prints, and the Static
' toplm carries the sum of the printed amounts to the next sheet as a "Nakli Tutar" line. The call
' that prints the last items draws the form's total fields, sets HasMorePages to False and puts
' sayfa back to 1.
Imports System.Data.OleDb

Partial Public Class Sayım
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called once per printed page. Page one shows up to 20 items, and each later page shows the
    ''' next 20 items, the last page with the totals. The Static page counter and running total below carry state between
    ''' calls, and between print jobs on the same form instance.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        '------------------------------------------------------------
        Dim ofatb As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The layout query runs on every PrintPage call, not once per job, so each sheet uses
        ' whatever FATURA_DIZAYNI holds when that sheet is drawn. Only row 0 of the result is
        ' used.
        Dim da As New OleDbDataAdapter("select * from FATURA_DIZAYNI", ofatb)
        Dim ss As String
        Dim boyut As Integer
        Dim cariy, carix, unvan1y, unvan1x, unvan2y, unvan2x As Integer
        Dim adres1y, adres1x, adres2y, adres2x As Integer
        Dim ilcey, ilcex, ily, ilx As Integer
        Dim vdairesiy, vdairesix, vnumarasiy, vnumarasix As Integer
        Dim belgenoy, belgenox, guny, gunx, ayy, ayx, yily, yilx As Integer
        Dim tarihy, tarihx As Integer
        Dim kolon1y, kolon1x, kolon2y, kolon2x, kolon3y, kolon3x, kolon4y, kolon4x As Integer
        Dim kolon5y, kolon5x, kolon6y, kolon6x, kolon7y, kolon7x As Integer
        Dim toplamy, toplamx, kdvy, kdvx As Integer
        Dim yekuny, yekunx, yyekuny, yyekunx As Integer
        Dim guntarihy, guntarihx, aytarihy, aytarihx, yiltarihy, yiltarihx As Integer
        Dim saaty, saatx As Integer
        Dim aciklama1y, aciklama1x, aciklama2y, aciklama2x As Integer
        Dim neyazi, neyazi2, neyazi3, neyazi4, neyazi5, neyazi6 As String
        Dim neyaziy, neyazix, neyazi2y, neyazi2x, neyazi3y, neyazi3x As Integer
        Dim neyazi4y, neyazi4x, neyazi5y, neyazi5x, neyazi6y, neyazi6x As Integer
        Dim iskontoy, iskontox, nettoplamy, nettoplamx, tevkifaty, tevkifatx As Integer
        Dim kdv1y, kdv1x, kdv8y, kdv8x, kdv18y, kdv18x As Integer
        Dim sira, yuxari, satir2, buyut As Integer
        Dim sayi As Double

        ' Fill would open and close a closed connection by itself. The explicit Open and Close
        ' here give the same result, with the connection released before any drawing starts.
        ofatb.Open()
        Dim dt As New DataTable
        da.Fill(dt)
        ofatb.Close()

        ' The layout table must have at least one row, or Rows(0) throws. Each position cell is
        ' converted implicitly to Integer, so a null cell makes the assignment throw. Every value
        ' is a drawing coordinate, x paired with y. For most optional fields a y of 0 means the
        ' field is not printed.
        cariy = dt.Rows(0).ItemArray(12)
        carix = dt.Rows(0).ItemArray(13)

        unvan1y = dt.Rows(0).ItemArray(14)
        unvan1x = dt.Rows(0).ItemArray(15)
        unvan2y = dt.Rows(0).ItemArray(16)
        unvan2x = dt.Rows(0).ItemArray(17)

        adres1y = dt.Rows(0).ItemArray(18)
        adres1x = dt.Rows(0).ItemArray(19)
        adres2y = dt.Rows(0).ItemArray(20)
        adres2x = dt.Rows(0).ItemArray(21)

        ilcey = dt.Rows(0).ItemArray(22)
        ilcex = dt.Rows(0).ItemArray(23)
        ily = dt.Rows(0).ItemArray(24)
        ilx = dt.Rows(0).ItemArray(25)

        vdairesiy = dt.Rows(0).ItemArray(26)
        vdairesix = dt.Rows(0).ItemArray(27)
        vnumarasiy = dt.Rows(0).ItemArray(28)
        vnumarasix = dt.Rows(0).ItemArray(29)

        belgenoy = dt.Rows(0).ItemArray(2)
        belgenox = dt.Rows(0).ItemArray(3)
        guny = dt.Rows(0).ItemArray(4)
        gunx = dt.Rows(0).ItemArray(5)
        ayy = dt.Rows(0).ItemArray(6)
        ayx = dt.Rows(0).ItemArray(7)
        yily = dt.Rows(0).ItemArray(8)
        yilx = dt.Rows(0).ItemArray(9)
        tarihy = dt.Rows(0).ItemArray(10)
        tarihx = dt.Rows(0).ItemArray(11)

        ' Columns 1, 2, 5, 6 and 7 come from consecutive ordinals 30 to 39. Columns 4 and 3 come
        ' from 69/70 and 80/81 further down, so the ordinal order here does not follow the column
        ' numbers.
        kolon1y = dt.Rows(0).ItemArray(30)
        kolon1x = dt.Rows(0).ItemArray(31)
        kolon2y = dt.Rows(0).ItemArray(32)
        kolon2x = dt.Rows(0).ItemArray(33)
        kolon5y = dt.Rows(0).ItemArray(34)
        kolon5x = dt.Rows(0).ItemArray(35)
        kolon6y = dt.Rows(0).ItemArray(36)
        kolon6x = dt.Rows(0).ItemArray(37)
        kolon7y = dt.Rows(0).ItemArray(38)
        kolon7x = dt.Rows(0).ItemArray(39)

        toplamy = dt.Rows(0).ItemArray(40)
        toplamx = dt.Rows(0).ItemArray(41)
        kdvy = dt.Rows(0).ItemArray(42)
        kdvx = dt.Rows(0).ItemArray(43)
        yekuny = dt.Rows(0).ItemArray(44)
        yekunx = dt.Rows(0).ItemArray(45)
        yyekuny = dt.Rows(0).ItemArray(46)
        yyekunx = dt.Rows(0).ItemArray(47)

        guntarihy = dt.Rows(0).ItemArray(48)
        guntarihx = dt.Rows(0).ItemArray(49)
        aytarihy = dt.Rows(0).ItemArray(50)
        aytarihx = dt.Rows(0).ItemArray(51)
        yiltarihy = dt.Rows(0).ItemArray(52)
        yiltarihx = dt.Rows(0).ItemArray(53)

        saaty = dt.Rows(0).ItemArray(54)
        saatx = dt.Rows(0).ItemArray(55)

        aciklama1y = dt.Rows(0).ItemArray(56)
        aciklama1x = dt.Rows(0).ItemArray(57)
        aciklama2y = dt.Rows(0).ItemArray(58)
        aciklama2x = dt.Rows(0).ItemArray(59)

        neyaziy = dt.Rows(0).ItemArray(60)
        neyazix = dt.Rows(0).ItemArray(61)
        neyazi2y = dt.Rows(0).ItemArray(62)
        neyazi2x = dt.Rows(0).ItemArray(63)
        neyazi3y = dt.Rows(0).ItemArray(64)
        neyazi3x = dt.Rows(0).ItemArray(65)
        ' These three free texts, and neyazi4 to neyazi6 below, are fixed captions read from the
        ' layout row itself, not from the form. A null cell makes the String assignment throw.
        neyazi = dt.Rows(0).ItemArray(66)
        neyazi2 = dt.Rows(0).ItemArray(67)
        neyazi3 = dt.Rows(0).ItemArray(68)

        kolon4y = dt.Rows(0).ItemArray(69)
        kolon4x = dt.Rows(0).ItemArray(70)
        kolon3y = dt.Rows(0).ItemArray(80)
        kolon3x = dt.Rows(0).ItemArray(81)

        neyazi4y = dt.Rows(0).ItemArray(71)
        neyazi4x = dt.Rows(0).ItemArray(72)
        neyazi5y = dt.Rows(0).ItemArray(73)
        neyazi5x = dt.Rows(0).ItemArray(74)
        neyazi6y = dt.Rows(0).ItemArray(75)
        neyazi6x = dt.Rows(0).ItemArray(76)
        neyazi4 = dt.Rows(0).ItemArray(77)
        neyazi5 = dt.Rows(0).ItemArray(78)
        neyazi6 = dt.Rows(0).ItemArray(79)

        iskontoy = dt.Rows(0).ItemArray(82)
        iskontox = dt.Rows(0).ItemArray(83)
        nettoplamy = dt.Rows(0).ItemArray(84)
        nettoplamx = dt.Rows(0).ItemArray(85)
        tevkifaty = dt.Rows(0).ItemArray(86)
        tevkifatx = dt.Rows(0).ItemArray(87)
        kdv1y = dt.Rows(0).ItemArray(88)
        kdv1x = dt.Rows(0).ItemArray(89)
        kdv8y = dt.Rows(0).ItemArray(90)
        kdv8x = dt.Rows(0).ItemArray(91)
        kdv18y = dt.Rows(0).ItemArray(92)
        kdv18x = dt.Rows(0).ItemArray(93)

        ss = "Tahoma"
        ' Every string on the page uses this one 10-point regular Tahoma. A new Font and
        ' SolidBrush are created for each DrawString call.
        boyut = CInt("10")

        '--------------------------------------------------------
        If cariy = 0 Then
        Else

            ' DrawString takes the point as (x, y), so the x value comes first even though the
            ' layout pairs are stored y first.
            e.Graphics.DrawString(BCariKodu.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), carix, cariy)
        End If

        ' The title, address, district and province lines have no zero-y check. They are always
        ' drawn, even at (0, 0) if their layout cells are zero.
        e.Graphics.DrawString(BÜnvan1.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), unvan1x, unvan1y)
        e.Graphics.DrawString(Bünvan2.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), unvan2x, unvan2y)
        e.Graphics.DrawString(BAdres1.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), adres1x, adres1y)
        e.Graphics.DrawString(BAdres2.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), adres2x, adres2y)
        e.Graphics.DrawString(Bİlçe.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), ilcex, ilcey)
        e.Graphics.DrawString(Bİl.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), ilx, ily)
        '--------------------------------------------------------------------------------------
        '----------------------------------------------------SAĞ ÜST----------------------------------------

        If vdairesiy = 0 Then
        Else

            ' Most fields from here on follow one pattern: an empty Then branch skips drawing when
            ' y is 0, and the Else branch draws at the layout point.
            e.Graphics.DrawString(BVergiDairesi.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), vdairesix, vdairesiy)
        End If

        If vnumarasiy = 0 Then
        Else

            ' vnumarasiy decides whether the tax number prints and the height it is drawn at.
            e.Graphics.DrawString(BVergiNumarası.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), vnumarasix, vnumarasiy)
        End If

        If belgenoy = 0 Then
        Else

            e.Graphics.DrawString(BBelgeNo.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), belgenox, belgenoy)
        End If

        ' Day, month and year are always drawn here. The guntarihy, aytarihy and yiltarihy blocks
        ' below can draw the same three texts a second time at other positions.
        e.Graphics.DrawString(BGün.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), gunx, guny)
        e.Graphics.DrawString(BAy.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), ayx, ayy)
        e.Graphics.DrawString(BYıl.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), yilx, yily)
        If tarihy = 0 Then
        Else

            ' This draws the fixed word "Tarih" as a label, not a date value.
            e.Graphics.DrawString("Tarih", New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), tarihx, tarihy)
        End If

        '-------------------------------------
        If guntarihy = 0 Then
        Else

            ' This is a second, optional placement of the same BGün text drawn unconditionally
            ' above. It prints only when its own y is non-zero.
            e.Graphics.DrawString(BGün.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), guntarihx, guntarihy)
        End If

        If aytarihy = 0 Then
        Else

            e.Graphics.DrawString(BAy.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), aytarihx, aytarihy)
        End If

        If yiltarihy = 0 Then
        Else

            e.Graphics.DrawString(BYıl.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), yiltarihx, yiltarihy)
        End If

        'Fatura Saat
        If saaty = 0 Then
        Else

            e.Graphics.DrawString(BSaat.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), saatx, saaty)
        End If
        'Fatura Saat
        'Açıklama1-------------
        If aciklama1y = 0 Then
        Else

            e.Graphics.DrawString(BAçıklama1.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), aciklama1x, aciklama1y)
        End If
        'Açıklama1-------------
        'Açıklama2 ----
        If aciklama2y = 0 Then
        Else

            e.Graphics.DrawString(BAçıklama2.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), aciklama2x, aciklama2y)
        End If
        'Açıklama2 ----
        If neyaziy = 0 Then
        Else

            ' The six caption texts are drawn independently. Each one is shown only when its own y
            ' is non-zero, whatever the other captions' settings.
            e.Graphics.DrawString(neyazi, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), neyazix, neyaziy)
        End If

        If neyazi2y = 0 Then
        Else

            e.Graphics.DrawString(neyazi2, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), neyazi2x, neyazi2y)
        End If

        If neyazi3y = 0 Then
        Else

            e.Graphics.DrawString(neyazi3, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), neyazi3x, neyazi3y)
        End If

        If neyazi4y = 0 Then
        Else

            e.Graphics.DrawString(neyazi4, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), neyazi4x, neyazi4y)
        End If

        If neyazi5y = 0 Then
        Else

            e.Graphics.DrawString(neyazi5, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), neyazi5x, neyazi5y)
        End If

        If neyazi6y = 0 Then
        Else

            e.Graphics.DrawString(neyazi6, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), neyazi6x, neyazi6y)
        End If

        '----------------------------------------------------SAĞ ÜST----------------------------------------
        '------------------------------------------------------------------------------------------
        Dim ws As New System.Drawing.StringFormat
        ' With Far alignment, the x passed to DrawString becomes the right edge of the text.
        ' Quantities, prices and amounts drawn with ws therefore line up on their right side at
        ' the column's x.
        ws.Alignment = System.Drawing.StringAlignment.Far
        '--------------------------hesaplama---------------------
        Dim ofata As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' OleDb binds ? placeholders by position. The name given to AddWithValue is not used for
        ' matching, so this must stay the only parameter and stay first.
        Dim da3 As New OleDbDataAdapter("select * from AFATURAH where HBELGENO=?", ofata)
        da3.SelectCommand.Parameters.AddWithValue("@HBELGENO", BBelgeNo.Text)
        Dim kackayit As Integer
        ofata.Open()
        Dim dt3 As New DataTable
        ' The rows are used in the order the provider returns them, since the query has no ORDER
        ' BY. Row ssn - 1 below is the ssn-th item in that order.
        da3.Fill(dt3)
        ofata.Close()

        ' With no item rows the call shows a message and returns before any page logic runs.
        ' HasMorePages keeps its default of False, so the job ends with only the header fields
        ' drawn, and sayfa and toplm are not touched.
        kackayit = dt3.Rows.Count()
        If kackayit = 0 Or kackayit = -1 Then
            MsgBox(BBelgeNo.Text & " Nolu belgenin hareketleri bulunamadı.")
            Exit Sub
        End If
        ' A Static local is initialised once per form instance, not per call. Only the resets to 1
        ' below bring sayfa back to the first slice for the next job.
        Static sayfa As Integer = 1
        Static toplm As Double = 0

        ' aktartar1 holds the carried total formatted for printing, for example 1234.5 becomes
        ' "1,234.50" under a culture that uses a comma for groups.
        Dim aktartar1 As String
        aktartar1 = ""
        Dim enson As Integer
        If sayfa = 1 Then
            ' The running total restarts on page one. Later pages add their own items to it.
            toplm = 0
            ' These two tests set enson to the smaller of kackayit and 20. For 7 items enson is 7;
            ' for 45 items it is 20.
            If kackayit >= 20 Then
                enson = 20
            End If
            If kackayit < 20 Then
                enson = kackayit
            End If

            For ssn = 1 To enson
                Dim t_yazilacaksira, t_ürünismi, urunismi, t_bfiyat, t_bmiktar, birimfiyati, tutar1 As String

                ' Item columns 1 to 7 are read by ordinal. ToString turns a null cell into an
                ' empty string, which is harmless for the text columns. An empty price or amount
                ' cell, however, makes the CDbl calls below throw.
                t_yazilacaksira = dt3.Rows(ssn - 1).ItemArray(1).ToString
                t_ürünismi = dt3.Rows(ssn - 1).ItemArray(2).ToString
                urunismi = dt3.Rows(ssn - 1).ItemArray(3).ToString
                t_bfiyat = dt3.Rows(ssn - 1).ItemArray(4).ToString
                t_bmiktar = dt3.Rows(ssn - 1).ItemArray(5).ToString
                birimfiyati = dt3.Rows(ssn - 1).ItemArray(6).ToString
                tutar1 = dt3.Rows(ssn - 1).ItemArray(7).ToString

                ' CDbl keeps about 15 significant digits, so large amounts keep their cents. N4 and
                ' N2 use the current culture's group and decimal separators.
                sayi = CDbl(birimfiyati)
                birimfiyati = sayi.ToString("N4")

                sayi = CDbl(tutar1)
                tutar1 = sayi.ToString("N2")

                If kolon1y = 0 Then
                Else
                    ' sira is a local that starts at 0 on every call, so item n on this sheet
                    ' lands at the column's layout y plus 20 × (n - 1).
                    e.Graphics.DrawString(t_yazilacaksira, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon1x, kolon1y + sira)
                End If
                ' Name, quantity, unit price and amount are always drawn. Columns 1, 4 and 3 are
                ' optional and are skipped when their y is 0.
                e.Graphics.DrawString(t_ürünismi, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon2x, kolon2y + sira)
                e.Graphics.DrawString(t_bmiktar, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon5x, kolon5y + sira, ws)
                e.Graphics.DrawString(birimfiyati, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon6x, kolon6y + sira, ws)
                e.Graphics.DrawString(tutar1, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon7x, kolon7y + sira, ws)
                If kolon4y = 0 Then
                Else
                    e.Graphics.DrawString(t_bfiyat, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon4x, kolon4y + sira)
                End If

                If kolon3y = 0 Then
                Else
                    e.Graphics.DrawString(urunismi, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon3x, kolon3y + sira)
                End If

                ' This adds the formatted two-decimal string, which VB converts back to a number.
                ' The carried amount is therefore the sum of the line amounts as printed.
                toplm = toplm + tutar1

                ' Each item row is 20 units below the previous one. After 20 items sira is 400,
                ' which is the slot used for the carry line when more items follow.
                sira = sira + 20
                yuxari = yuxari + ssn
            Next

            ' The totals are printed on page one only when there are 19 items or fewer. With
            ' exactly 20 items, control goes to the carry-line branch and the totals wait for the
            ' next call.
            If kackayit < 20 Then

                '---------------------------------------------------üst

                e.Graphics.DrawString(BToplam.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), toplamx, toplamy, ws)
                If iskontoy = 0 Then
                Else

                    e.Graphics.DrawString(Bİskonto.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), iskontox, iskontoy, ws)
                End If
                If nettoplamy = 0 Then
                Else

                    e.Graphics.DrawString(BNetToplam.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), nettoplamx, nettoplamy, ws)
                End If
                If kdvy = 0 Then
                Else

                    e.Graphics.DrawString(BKDV.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kdvx, kdvy, ws)
                End If
                If kdv1y = 0 Then
                Else

                    e.Graphics.DrawString(BKdv1.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kdv1x, kdv1y, ws)
                End If
                If kdv8y = 0 Then
                Else

                    e.Graphics.DrawString(BKdv8.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kdv8x, kdv8y, ws)
                End If
                If kdv18y = 0 Then
                Else

                    e.Graphics.DrawString(BKdv18.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kdv18x, kdv18y, ws)
                End If
                If tevkifaty = 0 Then
                Else

                    e.Graphics.DrawString(BTevkifat.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), tevkifatx, tevkifaty, ws)
                End If

                e.Graphics.DrawString(BYekün.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), yekunx, yekuny, ws)
                ' The amount in words is drawn left-aligned from its x. All the other totals are
                ' drawn right-aligned with ws.
                e.Graphics.DrawString(yyekün.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), yyekunx, yyekuny)

            Else
                ' With 20 or more items, the running sum of the 20 printed amounts goes in the
                ' 21st row slot, at kolon2y + 400, under the label column and in the amount
                ' column.
                e.Graphics.DrawString("Nakli Tutar", New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon2x, kolon2y + sira)
                ' toplm is already a Double, so CDbl leaves it unchanged. N2 rounds it to two
                ' decimals and adds the culture's group separators.
                sayi = CDbl(toplm)
                aktartar1 = sayi.ToString("N2")
                e.Graphics.DrawString(aktartar1, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon7x, kolon7y + sira, ws)
            End If
            ' For fewer than 20 items, sayfa goes to 2 and is immediately set back to 1, and the
            ' job ends. Otherwise sayfa stays at 2 and another page is requested.
            sayfa = sayfa + 1
            If (sayfa = 2 And kackayit < 20) Then
                sayfa = 1
                e.HasMorePages = False
            Else
                e.HasMorePages = True
            End If
        Else
            ' This branch is reached when a call starts with sayfa not equal to 1 and fewer than
            ' 20 items, for example when a Static counter of 2 is left from an earlier job that
            ' had 20 or more items. The counter is reset, and the sheet ends with only its header
            ' fields.
            If (sayfa = 2 And kackayit < 20) Then
                sayfa = 1
                e.HasMorePages = False
            Else
                ' Worked case for 45 items. Page 2 has enson = 40, prints items 21 to 40, then a
                ' carry line, and sets sayfa to 3. Page 3 has enson = 45, prints items 41 to 45,
                ' then the totals.
                If sayfa >= 2 Then

                    'Sayfa2 içeriği'

                    If kackayit >= sayfa * 20 Then
                        ' enson = min(item count, 20 * page number). Later rows wait for the next
                        ' page.
                        enson = sayfa * 20
                    End If
                    ' With exactly 20 items, page 2 gets enson = 20. The loop below then runs no
                    ' rows, and the sheet carries only the carry-in line and the totals.
                    If kackayit < sayfa * 20 Then
                        enson = kackayit
                    End If

                    ' The total carried in from the previous sheets is drawn one 20-unit row above
                    ' the first item row.
                    e.Graphics.DrawString("Nakli Tutar", New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon2x, kolon2y - 20)
                    sayi = CDbl(toplm)
                    aktartar1 = sayi.ToString("N2")
                    e.Graphics.DrawString(aktartar1, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon7x, kolon7y - 20, ws)
                    ' On sheet sayfa, the loop covers items (sayfa - 1) × 20 + 1 to enson. For
                    ' sheet 2 that is items 21 to 40 at most.
                    For ssn = (sayfa - 1) * 20 + 1 To enson
                        Dim t_yazilacaksira, t_ürünismi, urunismi, t_bfiyat, t_bmiktar, birimfiyati, tutar1 As String

                        t_yazilacaksira = dt3.Rows(ssn - 1).ItemArray(1).ToString
                        t_ürünismi = dt3.Rows(ssn - 1).ItemArray(2).ToString
                        urunismi = dt3.Rows(ssn - 1).ItemArray(3).ToString
                        t_bfiyat = dt3.Rows(ssn - 1).ItemArray(4).ToString
                        t_bmiktar = dt3.Rows(ssn - 1).ItemArray(5).ToString
                        birimfiyati = dt3.Rows(ssn - 1).ItemArray(6).ToString
                        tutar1 = dt3.Rows(ssn - 1).ItemArray(7).ToString

                        sayi = CDbl(birimfiyati)
                        ' On this page the unit price is formatted with four decimals, as on
                        ' page one.
                        birimfiyati = sayi.ToString("N4")

                        sayi = CDbl(tutar1)
                        tutar1 = sayi.ToString("N2")

                        If kolon1y = 0 Then
                        Else
                            ' Rows on later sheets use satir2 instead of sira as the offset. The
                            ' column positions are the same as on page one.
                            e.Graphics.DrawString(t_yazilacaksira, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon1x, kolon1y + satir2)
                        End If
                        e.Graphics.DrawString(t_ürünismi, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon2x, kolon2y + satir2)
                        e.Graphics.DrawString(t_bmiktar, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon5x, kolon5y + satir2, ws)
                        e.Graphics.DrawString(birimfiyati, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon6x, kolon6y + satir2, ws)
                        e.Graphics.DrawString(tutar1, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon7x, kolon7y + satir2, ws)
                        If kolon4y = 0 Then
                        Else
                            e.Graphics.DrawString(t_bfiyat, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon4x, kolon4y + satir2)
                        End If

                        If kolon3y = 0 Then
                        Else
                            e.Graphics.DrawString(urunismi, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon3x, kolon3y + satir2)
                        End If

                        ' The sum keeps growing across sheets. Each carry line, and the carry-in
                        ' at the top of the next sheet, shows the total of every amount printed so
                        ' far in the job.
                        toplm = toplm + tutar1

                        ' satir2 starts at zero on this call, so the page's first item lands exactly on the
                        ' column's layout y.
                        satir2 = satir2 + 20
                        buyut = buyut + ssn
                    Next

                    ' kackayit greater than enson means items remain after this slice. The running
                    ' total is drawn in the next free row slot below the last item, and the call
                    ' ends early.
                    If kackayit > enson Then
                        e.Graphics.DrawString("Nakli Tutar", New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon2x, kolon2y + satir2)
                        sayi = CDbl(toplm)
                        aktartar1 = sayi.ToString("N2")
                        e.Graphics.DrawString(aktartar1, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kolon7x, kolon7y + satir2, ws)
                        ' sayfa is moved on before Exit Sub, so the next call takes the next
                        ' 20-row slice. HasMorePages = True makes the printing system call again.
                        sayfa = sayfa + 1
                        e.HasMorePages = True
                        Exit Sub
                    End If

                    ' On later sheets the totals stack down from toplamx/toplamy in fixed 20-unit
                    ' steps: total, discount, net, tax, tevkifat, grand total. They are all drawn
                    ' unconditionally. The layout's own positions for these fields are not used
                    ' here, except the x of the tax and grand-total columns.
                    e.Graphics.DrawString(BToplam.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), toplamx, toplamy, ws)
                    e.Graphics.DrawString(Bİskonto.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), toplamx, toplamy + 20, ws)
                    e.Graphics.DrawString(BNetToplam.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), toplamx, toplamy + 40, ws)
                    e.Graphics.DrawString(BKDV.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kdvx, toplamy + 60, ws)
                    e.Graphics.DrawString(BTevkifat.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), kdvx, toplamy + 80, ws)
                    e.Graphics.DrawString(BYekün.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), yekunx, toplamy + 100, ws)
                    e.Graphics.DrawString(yyekün.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), yyekunx, yyekuny)
                    ' The captions have no ws, so they are left-aligned and start 200 units left
                    ' of the right edge where the amounts end.
                    e.Graphics.DrawString("Toplam", New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), toplamx - 200, toplamy)
                    e.Graphics.DrawString("İskonto", New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), toplamx - 200, toplamy + 20)
                    e.Graphics.DrawString("NetToplam", New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), toplamx - 200, toplamy + 40)
                    e.Graphics.DrawString("Kdv % 18", New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), toplamx - 200, toplamy + 60)
                    e.Graphics.DrawString("Tevkifat 5/10", New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), toplamx - 200, toplamy + 80)
                    e.Graphics.DrawString("Yekün", New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), toplamx - 200, toplamy + 100)
                    ' A second, left-hand block is drawn on the same two rows. Its labels sit at
                    ' toplamx - 650, and the P and S texts are right-aligned at toplamx - 490 with
                    ' a "% " prefix. The PT and ST texts are right-aligned at toplamx - 400.
                    e.Graphics.DrawString("Parça İskonto", New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), toplamx - 650, toplamy)
                    e.Graphics.DrawString("Servis İskonto", New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), toplamx - 650, toplamy + 20)
                    e.Graphics.DrawString("% " & P.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), toplamx - 490, toplamy, ws)
                    e.Graphics.DrawString("% " & S.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), toplamx - 490, toplamy + 20, ws)
                    e.Graphics.DrawString(PT.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), toplamx - 400, toplamy, ws)
                    e.Graphics.DrawString(ST.Text, New System.Drawing.Font(ss, boyut, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), toplamx - 400, toplamy + 20, ws)
                    ' sayfa is set back to 1 so the next print job on this form starts again at
                    ' page one. toplm is reset there as well.
                    sayfa = 1
                    e.HasMorePages = False
                End If
            End If
        End If
    End Sub

End Class
