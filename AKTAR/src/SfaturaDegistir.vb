Partial Public Class SfaturaDegistir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per printed sheet. Every call reloads the layout row, the customer balance and all
    ''' invoice lines from DATA.mdb. Only the Static CurrentLine and CurrentPrice carry state from
    ''' one sheet to the next. Page n draws rows 21(n−1)+1 to 21n, the totals, and a "Nakli Tutar"
    ''' line with the running amount; every page after the first also starts with the amount carried
    ''' in.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The Integer 0 converts to the string "0", so a Form.Text that matches none of the seven
        ' captions below prints with the type "0" layout. Each caption is compared as a whole
        ' string, including the dotted capital İ and the parentheses.
        Dim FTipi As String = 0
        ' The seven tests run one after another with no ElseIf. The captions all differ, so at
        ' most one of them changes FTipi. That one digit is the only thing that chooses which
        ' FATURA_DIZAYNI row positions the whole printout.
        If Form.Text = "0 - NORMAL" Then FTipi = "0"
        ' The USD caption is tested again in the page-1 row loop and in the single-page totals,
        ' where it draws "$" signs. This one caption therefore decides both the layout row and
        ' whether dollar signs appear. Editing it here without editing those later tests would
        ' load layout "1" with no signs.
        If Form.Text = "1 - DOVİZLİ(USD)" Then FTipi = "1"
        ' Same role as the USD caption, but for "€". The EURO text is compared again further down
        ' with exactly this spelling.
        If Form.Text = "2 - DOVİZLİ(EURO)" Then FTipi = "2"
        If Form.Text = "3 - TEVKİFATLI" Then FTipi = "3"
        If Form.Text = "4 - DİĞER" Then FTipi = "4"
        ' Types 0, 3, 4, 5 and 6 differ only in which layout row they load. The currency-sign code
        ' reacts only to the USD and EURO captions.
        If Form.Text = "5 - IRSALIYE" Then FTipi = "5"
        If Form.Text = "6 - IRSALIYELI FATURA" Then FTipi = "6"

        ' Each of the three reads in this method (layout, balance, lines) builds its own
        ' connection. Each is opened just around its Fill and closed right after, so no connection
        ' is open while drawing.
        Dim FormConstr As OleDb.OleDbConnection
        Dim FormAdaptr As OleDb.OleDbDataAdapter
        ' The relative Data Source is resolved against the process's current directory, so the
        ' DATA.mdb that opens depends on the working directory at print time.
        FormConstr = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' "select *" returns the table's columns in definition order, and the ItemArray indices
        ' below depend on that order. BTipi_s is compared with FTipi, passed as a one-digit
        ' String.
        FormAdaptr = New OleDb.OleDbDataAdapter("select * from FATURA_DIZAYNI WHERE BTipi_s=?", FormConstr)
        ' OLE DB parameters are positional. The "?" name passed here is not used for binding; only
        ' the order of the AddWithValue calls matches values to placeholders.
        FormAdaptr.SelectCommand.Parameters.AddWithValue("?", FTipi)
        FormConstr.Open()
        Dim FormTable As New DataTable
        ' Only Rows(0) is read below. With no FATURA_DIZAYNI row for FTipi, that indexing throws
        ' before anything is drawn. With several matching rows, whichever Jet returns first wins,
        ' because the query has no ORDER BY.
        FormAdaptr.Fill(FormTable)
        ' The rows stay in FormTable after Close, so every later layout read works on this
        ' in-memory copy.
        FormConstr.Close()

        ' Layout values are read by column position, so the column order of FATURA_DIZAYNI is part
        ' of this method's contract. Adding, removing or moving a column shifts every later index.
        ' The indices are not read in sequence: 2–11 follow 29, and 80–81 come before 71. Each
        ' assignment converts implicitly, so a DBNull in any of these columns throws
        ' InvalidCastException here.
        Dim _BCariKodu As Integer = FormTable.Rows(0).ItemArray(12)
        Dim _Bİl As Integer = FormTable.Rows(0).ItemArray(13)
        Dim _Bİlçe As Integer = FormTable.Rows(0).ItemArray(14)
        Dim _BÜnvan2 As Integer = FormTable.Rows(0).ItemArray(15)
        Dim _BÜnvan1 As Integer = FormTable.Rows(0).ItemArray(16)
        Dim _BAdres2 As Integer = FormTable.Rows(0).ItemArray(17)
        Dim _BAdres1 As Integer = FormTable.Rows(0).ItemArray(18)
        Dim _BBelgeNo As Integer = FormTable.Rows(0).ItemArray(19)
        Dim _BGün As Integer = FormTable.Rows(0).ItemArray(20)
        Dim _BAy As Integer = FormTable.Rows(0).ItemArray(21)
        Dim _BVergiNumarası As Integer = FormTable.Rows(0).ItemArray(22)
        Dim _BVergiDairesi As Integer = FormTable.Rows(0).ItemArray(23)
        Dim _BToplam As Integer = FormTable.Rows(0).ItemArray(24)
        Dim _Bİskonto As Integer = FormTable.Rows(0).ItemArray(25)
        Dim _BNetToplam As Integer = FormTable.Rows(0).ItemArray(26)
        Dim _BKDV As Integer = FormTable.Rows(0).ItemArray(27)
        Dim _BDetayKdv1 As Integer = FormTable.Rows(0).ItemArray(28)
        Dim _BDetayKdv8 As Integer = FormTable.Rows(0).ItemArray(29)
        Dim _BDetayKdv18 As Integer = FormTable.Rows(0).ItemArray(2)
        Dim _BEC As Integer = FormTable.Rows(0).ItemArray(3)
        Dim _BEF As Integer = FormTable.Rows(0).ItemArray(4)
        Dim _BED As Integer = FormTable.Rows(0).ItemArray(5)
        Dim _BEA As Integer = FormTable.Rows(0).ItemArray(6)
        Dim _BEBD As Integer = FormTable.Rows(0).ItemArray(7)
        Dim _BKdv1 As Integer = FormTable.Rows(0).ItemArray(8)
        Dim _BKdv8 As Integer = FormTable.Rows(0).ItemArray(9)
        Dim _BKdv18 As Integer = FormTable.Rows(0).ItemArray(10)
        Dim _BTevkifat As Integer = FormTable.Rows(0).ItemArray(11)
        ' Columns 30 to 39 define the grid for the line table. Each line column has a fixed base
        ' here, and the per-row offset is added to it on every page.
        Dim _BYekün As Integer = FormTable.Rows(0).ItemArray(30)
        Dim _yyekün As Integer = FormTable.Rows(0).ItemArray(31)
        ' _OTVTUTAR moves three things together on every sheet: the second line column, the
        ' carried-in Nakli Tutar label 20 units above it, and the closing Nakli Tutar label below
        ' the last row. _BÖdeme is their shared horizontal position.
        Dim _OTVTUTAR As Integer = FormTable.Rows(0).ItemArray(32)
        Dim _BÖdeme As Integer = FormTable.Rows(0).ItemArray(33)
        ' _DÖvizSim and _ParaSim place the quantity column, not a currency symbol. _DÖvizSim is
        ' its vertical base and _ParaSim its right edge, because the quantity is drawn
        ' right-aligned.
        Dim _DÖvizSim As Integer = FormTable.Rows(0).ItemArray(34)
        Dim _ParaSim As Integer = FormTable.Rows(0).ItemArray(35)
        ' _BSaat is the vertical base of the four-decimal price column, and on page 1 it also
        ' gates that column's "$" or "€" sign. The BSaat text box itself is placed by _x10 and _y9
        ' instead.
        Dim _BSaat As Integer = FormTable.Rows(0).ItemArray(36)
        ' _x1 is the right edge of the price column. The next two, _y1 and _x2, set the amount
        ' column's vertical base and right edge. Both Nakli Tutar amounts are also drawn there.
        Dim _x1 As Integer = FormTable.Rows(0).ItemArray(37)
        Dim _y1 As Integer = FormTable.Rows(0).ItemArray(38)
        ' _y2/_x3, _y3/_x4 and _y4/_x5 place BToplam, BKDV and BYekün, with the y value read first
        ' in each pair. _y2 also anchors the stacked 999 block, and _y4 the tevkifat block.
        Dim _x2 As Integer = FormTable.Rows(0).ItemArray(39)
        Dim _y2 As Integer = FormTable.Rows(0).ItemArray(40)
        Dim _x3 As Integer = FormTable.Rows(0).ItemArray(41)
        Dim _y3 As Integer = FormTable.Rows(0).ItemArray(42)
        Dim _x4 As Integer = FormTable.Rows(0).ItemArray(43)
        Dim _y4 As Integer = FormTable.Rows(0).ItemArray(44)
        Dim _x5 As Integer = FormTable.Rows(0).ItemArray(45)
        Dim _y5 As Integer = FormTable.Rows(0).ItemArray(46)
        Dim _x6 As Integer = FormTable.Rows(0).ItemArray(47)
        Dim _y6 As Integer = FormTable.Rows(0).ItemArray(48)
        Dim _x7 As Integer = FormTable.Rows(0).ItemArray(49)
        Dim _y7 As Integer = FormTable.Rows(0).ItemArray(50)
        Dim _x8 As Integer = FormTable.Rows(0).ItemArray(51)
        Dim _y8 As Integer = FormTable.Rows(0).ItemArray(52)
        Dim _x9 As Integer = FormTable.Rows(0).ItemArray(53)
        Dim _y9 As Integer = FormTable.Rows(0).ItemArray(54)
        Dim _x10 As Integer = FormTable.Rows(0).ItemArray(55)
        Dim _y10 As Integer = FormTable.Rows(0).ItemArray(56)
        Dim _x11 As Integer = FormTable.Rows(0).ItemArray(57)
        Dim _y11 As Integer = FormTable.Rows(0).ItemArray(58)
        Dim _x12 As Integer = FormTable.Rows(0).ItemArray(59)
        Dim _y12 As Integer = FormTable.Rows(0).ItemArray(60)
        Dim _x13 As Integer = FormTable.Rows(0).ItemArray(61)
        Dim _y13 As Integer = FormTable.Rows(0).ItemArray(62)
        Dim _x14 As Integer = FormTable.Rows(0).ItemArray(63)
        Dim _y14 As Integer = FormTable.Rows(0).ItemArray(64)
        Dim _x15 As Integer = FormTable.Rows(0).ItemArray(65)
        ' Columns 66–68 hold fixed text from the layout row, not invoice data. They are drawn
        ' as-is at (_x13, _y12), (_x14, _y13) and (_x15, _y14) when the y value is nonzero.
        Dim _Bİrim As String = FormTable.Rows(0).ItemArray(66)
        Dim _BMiktar As String = FormTable.Rows(0).ItemArray(67)
        Dim _BFİYat As String = FormTable.Rows(0).ItemArray(68)
        Dim _x16 As Integer = FormTable.Rows(0).ItemArray(69)
        Dim _y16 As Integer = FormTable.Rows(0).ItemArray(70)
        Dim _x17 As Integer = FormTable.Rows(0).ItemArray(80)
        Dim _y17 As Integer = FormTable.Rows(0).ItemArray(81)
        ' Here the names match their roles. _yy1 to _yy3 are vertical and _xx1 to _xx3 horizontal
        ' positions for the three rate texts read just below.
        Dim _yy1 As Integer = FormTable.Rows(0).ItemArray(71)
        Dim _xx1 As Integer = FormTable.Rows(0).ItemArray(72)
        Dim _yy2 As Integer = FormTable.Rows(0).ItemArray(73)
        Dim _xx2 As Integer = FormTable.Rows(0).ItemArray(74)
        Dim _yy3 As Integer = FormTable.Rows(0).ItemArray(75)
        Dim _xx3 As Integer = FormTable.Rows(0).ItemArray(76)
        ' These three texts are drawn at (_xx1, _yy1), (_xx2, _yy2) and (_xx3, _yy3). Each appears
        ' only when its y is nonzero and the matching BKdv1, BKdv8 or BKdv18 amount is not zero.
        Dim _Bky1 As String = FormTable.Rows(0).ItemArray(77)
        Dim _Bky2 As String = FormTable.Rows(0).ItemArray(78)
        Dim _Bky3 As String = FormTable.Rows(0).ItemArray(79)
        Dim _x18 As Integer = FormTable.Rows(0).ItemArray(82)
        Dim _y18 As Integer = FormTable.Rows(0).ItemArray(83)
        Dim _x19 As Integer = FormTable.Rows(0).ItemArray(84)
        Dim _y19 As Integer = FormTable.Rows(0).ItemArray(85)
        Dim _x20 As Integer = FormTable.Rows(0).ItemArray(86)
        Dim _y20 As Integer = FormTable.Rows(0).ItemArray(87)
        Dim _x21 As Integer = FormTable.Rows(0).ItemArray(88)
        Dim _y21 As Integer = FormTable.Rows(0).ItemArray(89)
        Dim _x22 As Integer = FormTable.Rows(0).ItemArray(90)
        Dim _y22 As Integer = FormTable.Rows(0).ItemArray(91)
        Dim _x23 As Integer = FormTable.Rows(0).ItemArray(92)
        Dim _y23 As Integer = FormTable.Rows(0).ItemArray(93)
        Dim _x24 As Integer = FormTable.Rows(0).ItemArray(94)
        Dim _y24 As Integer = FormTable.Rows(0).ItemArray(95)
        Dim _x25 As Integer = FormTable.Rows(0).ItemArray(96)
        Dim _y25 As Integer = FormTable.Rows(0).ItemArray(97)
        ' _BCariSay is only ever compared with 2. That value trims unit prices to two decimals.
        ' Any other number, including 0, leaves them at four.
        Dim _BCariSay As Integer = FormTable.Rows(0).ItemArray(98)
        ' _BVade1 to _BYeniB (columns 99–104) serve in this method only as coordinates of the
        ' three balance lines. None of them is printed as a value.
        Dim _BVade1 As Integer = FormTable.Rows(0).ItemArray(99)
        Dim _BVade2 As Integer = FormTable.Rows(0).ItemArray(100)
        Dim _BVadeGün1 As Integer = FormTable.Rows(0).ItemArray(101)
        Dim _BVadeGün2 As Integer = FormTable.Rows(0).ItemArray(102)
        Dim _BOnceki As Integer = FormTable.Rows(0).ItemArray(103)
        Dim _BYeniB As Integer = FormTable.Rows(0).ItemArray(104)
        ' These are declared String but are used as coordinates and compared with 0. Each converts
        ' to a number at the point of use, so an empty or non-numeric column value throws there,
        ' not here.
        Dim _BToplamBakiye As String = FormTable.Rows(0).ItemArray(105)
        Dim _BToplamBakiyex As String = FormTable.Rows(0).ItemArray(106)
        Dim _BToplamBakiyey As String = FormTable.Rows(0).ItemArray(107)
        Dim _BOncekiBakiye As String = FormTable.Rows(0).ItemArray(108)
        Dim _BOncekiBakiyex As String = FormTable.Rows(0).ItemArray(109)
        Dim _BOncekiBakiyey As String = FormTable.Rows(0).ItemArray(110)
        Dim _BFaturaBakiye As String = FormTable.Rows(0).ItemArray(111)
        Dim _BFaturaBakiyex As String = FormTable.Rows(0).ItemArray(112)
        Dim _BFaturaBakiyey As String = FormTable.Rows(0).ItemArray(113)
        Dim _BSimdikiBakiye As String = FormTable.Rows(0).ItemArray(114)
        Dim _BSimdikiBakiyex As String = FormTable.Rows(0).ItemArray(115)
        Dim _BSimdikiBakiyey As String = FormTable.Rows(0).ItemArray(116)
        Dim _BOdemeDetayı As String = FormTable.Rows(0).ItemArray(117)
        Dim _BOdemeDetayıx As String = FormTable.Rows(0).ItemArray(118)
        Dim _BOdemeDetayıy As String = FormTable.Rows(0).ItemArray(119)
        Dim _BAçıklama1 As String = FormTable.Rows(0).ItemArray(120)
        Dim _BAçıklama2 As String = FormTable.Rows(0).ItemArray(121)
        ' _OTVTIPI is a String, yet it is passed as the horizontal position of the ÖTV line;
        ' _BAçıklama2 is that line's vertical position.
        Dim _OTVTIPI As String = FormTable.Rows(0).ItemArray(122)

        ' The balance is queried and drawn on every sheet. A multi-page job repeats these two
        ' queries for each page and prints the same balance lines each time.
        Dim cariconstr As OleDb.OleDbConnection
        Dim bakiyeToplamadaptr As OleDb.OleDbDataAdapter
        Dim bakiyetalepadaptr As OleDb.OleDbDataAdapter
        cariconstr = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Debits and credits are summed by two separate queries over the same open connection.
        ' Both filter on the customer code taken from BCariKodu.Text.
        bakiyeToplamadaptr = New OleDb.OleDbDataAdapter("SELECT SUM (BORÇ) FROM FIS_CARI where CariKodu = ?", cariconstr)
        ' The customer comes from whatever BCariKodu.Text holds at print time. This is separate
        ' from BBelgeNo.Text, which chooses the invoice lines further down.
        bakiyeToplamadaptr.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)
        bakiyetalepadaptr = New OleDb.OleDbDataAdapter("SELECT SUM (ALACAK) FROM FIS_CARI where CariKodu = ?", cariconstr)
        bakiyetalepadaptr.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)
        cariconstr.Open()
        Dim bakiyetalep As New DataTable
        Dim bakiyeaVANSTOPLAM As New DataTable
        ' The adapter names are crossed with their tables. The debit SUM (bakiyeToplamadaptr)
        ' fills bakiyetalep, and the credit SUM (bakiyetalepadaptr) fills bakiyeaVANSTOPLAM. Go by
        ' the SQL, not the names.
        bakiyeToplamadaptr.Fill(bakiyetalep)
        bakiyetalepadaptr.Fill(bakiyeaVANSTOPLAM)
        cariconstr.Close()
        ' SUM over no matching rows returns NULL, which is read here as 0.
        Dim bakiyeBorc As Double = If(IsDBNull(bakiyetalep.Rows(0).ItemArray(0)), 0, CDbl(bakiyetalep.Rows(0).ItemArray(0)))
        ' An aggregate query without GROUP BY always returns one row, so Rows(0) exists even for a
        ' customer with no FIS_CARI records. Only the value inside it can be NULL.
        Dim bakiyealacak As Double = If(IsDBNull(bakiyeaVANSTOPLAM.Rows(0).ItemArray(0)), 0, CDbl(bakiyeaVANSTOPLAM.Rows(0).ItemArray(0)))
        ' Worked example: debits 1500 and credits 500 give sonuc = 1000. With BYekün = 200, the
        ' "Önceki Bakiye" line shows 800. That equals the balance before this invoice only if this
        ' invoice's own debit is already included in FIS_CARI.
        Dim sonuc As Double = bakiyeBorc - bakiyealacak
        ' The balance is formatted as a Double, so 1234567.89 prints as 1.234.567,89 under
        ' Turkish number formatting; group and decimal marks always follow the current culture.
        Dim sonuctext As String = sonuc.ToString("N2")
        Dim sonuc2text As String = CDbl(sonuc - BYekün.Text).ToString("N2")

        ' Every text on the page uses this one face and size. Only the due-date sentence is drawn
        ' bold; all others are regular.
        Dim _font As String = "Tahoma"
        ' The string "10" converts to the Integer 10. A new Font is built from these two values
        ' for every DrawString call in this method.
        Dim _fontsize As Integer = "10"
        ' Throughout this method, a layout value of 0 means "leave this field off the page"; the
        ' coordinate is tested before drawing. Here _x25 is the vertical position and _y25 the
        ' horizontal one, and the text sits 20 units below _x25. Many later pairs are crossed the
        ' same way, so check the argument order, not the suffix, before moving a field.
        If _x25 = 0 Then
        Else
            e.Graphics.DrawString("Bu faturanın ödeme vadesi " & BVadeGün.Text & " gündür.", New Font(_font, _fontsize, FontStyle.Bold), New SolidBrush(Color.Black), _y25, _x25 + 20)
        End If


        ' Coordinates go to e.Graphics in its default page unit, which on a printer is hundredths
        ' of an inch. So the 20-unit row step used for the line table is 0.2 inch.
        If _BCariKodu = 0 Then
        Else
            ' The customer code is placed at x = _Bİl, y = _BCariKodu. Header fields take their
            ' coordinates from neighbouring layout columns in read order, not from the variables
            ' that share their names.
            e.Graphics.DrawString(BCariKodu.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _Bİl, _BCariKodu)
        End If
        ' Both title lines are drawn without a zero check. A layout with 0 in both coordinates
        ' prints them at the top-left corner instead of hiding them.
        e.Graphics.DrawString(BÜnvan1.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÜnvan2, _Bİlçe)
        e.Graphics.DrawString(Bünvan2.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BAdres2, _BÜnvan1)

        ' BAdres1 is gated on _BAdres1 and placed at x = _BBelgeNo.
        If _BAdres1 = 0 Then
        Else
            e.Graphics.DrawString(BAdres1.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BBelgeNo, _BAdres1)
        End If

        If _BGün = 0 Then
        Else
            ' BAdres2 is gated on _BGün and placed at (_BAy, _BGün).
            e.Graphics.DrawString(BAdres2.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BAy, _BGün)
        End If

        ' District and city are drawn unconditionally at (_BVergiDairesi, _BVergiNumarası) and
        ' (_Bİskonto, _BToplam).
        e.Graphics.DrawString(Bİlçe.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BVergiDairesi, _BVergiNumarası)
        e.Graphics.DrawString(Bİl.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _Bİskonto, _BToplam)

        ' The tax office text (BVergiDairesi) is gated and placed vertically by _BNetToplam and
        ' horizontally by _BKDV. Despite their names, these two columns hold no totals here.
        If _BNetToplam = 0 Then
        Else
            e.Graphics.DrawString(BVergiDairesi.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BKDV, _BNetToplam)
        End If

        ' BVergiNumarası is gated on _BDetayKdv1, which is also its vertical position, and sits at
        ' x = _BDetayKdv8.
        If _BDetayKdv1 = 0 Then
        Else
            e.Graphics.DrawString(BVergiNumarası.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BDetayKdv8, _BDetayKdv1)
        End If

        ' The document number BBelgeNo uses columns 2 and 3. _BDetayKdv18 gates it and sets its
        ' vertical position; _BEC sets the horizontal one.
        If _BDetayKdv18 = 0 Then
        Else
            e.Graphics.DrawString(BBelgeNo.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BEC, _BDetayKdv18)
        End If

        ' BGün, BAy and Giris.e5.Text are always drawn here. They can appear again separately at
        ' (_x7, _y6), (_x8, _y7) and (_x9, _y8), and joined at _BKdv18.
        e.Graphics.DrawString(BGün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BED, _BEF)
        e.Graphics.DrawString(BAy.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BEBD, _BEA)
        e.Graphics.DrawString(Giris.e5.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BKdv8, _BKdv1)

        If _BKdv18 = 0 Then
        Else
            ' BGün and BAy are joined with a space, and Giris.e5.Text follows BAy with no
            ' separator.
            e.Graphics.DrawString(BGün.Text & " " & BAy.Text & Giris.e5.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BTevkifat, _BKdv18)
        End If

        ' _x7–_x12 with _y6–_y11 form horizontal/vertical pairs offset by one: each field's x
        ' comes from the next-numbered _x.
        If _y6 = 0 Then
        Else
            e.Graphics.DrawString(BGün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x7, _y6)
        End If

        If _y7 = 0 Then
        Else
            e.Graphics.DrawString(BAy.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x8, _y7)
        End If

        If _y8 = 0 Then
        Else
            e.Graphics.DrawString(Giris.e5.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x9, _y8)
        End If

        ' The BSaat text appears only through this pair. Unlike the date parts, it has no
        ' unconditional copy elsewhere on the page.
        If _y9 = 0 Then
        Else
            e.Graphics.DrawString(BSaat.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x10, _y9)
        End If

        ' Both note texts, BAçıklama1 and BAçıklama2, are part of the header. They therefore print
        ' at the same place on every sheet of a multi-page job.
        If _y10 = 0 Then
        Else
            e.Graphics.DrawString(BAçıklama1.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x11, _y10)
        End If

        If _y11 = 0 Then
        Else
            e.Graphics.DrawString(BAçıklama2.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x12, _y11)
        End If

        ' These three layout texts are printed once per page at fixed positions. They do not move
        ' with the line rows.
        If _y12 = 0 Then
        Else
            e.Graphics.DrawString(_Bİrim, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x13, _y12)
        End If


        If _y13 = 0 Then
        Else
            e.Graphics.DrawString(_BMiktar, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x14, _y13)
        End If

        If _y14 = 0 Then
        Else
            e.Graphics.DrawString(_BFİYat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x15, _y14)
        End If

        ' BKdv1.Text = 0 converts the text to a number. Or evaluates both sides, so the conversion
        ' runs even when _yy1 is 0, and an empty or non-numeric BKdv1 throws InvalidCastException.
        ' The same holds for every "Or BKdvN.Text = 0" and "Or OTVTUTAR.Text = 0" test below.
        If _yy1 = 0 Or BKdv1.Text = 0 Then
        Else
            e.Graphics.DrawString(_Bky1, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _xx1, _yy1)
        End If

        If _yy2 = 0 Or BKdv8.Text = 0 Then
        Else
            e.Graphics.DrawString(_Bky2, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _xx2, _yy2)
        End If

        If _yy3 = 0 Or BKdv18.Text = 0 Then
        Else
            e.Graphics.DrawString(_Bky3, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _xx3, _yy3)
        End If


        ' _x24 is the vertical position of the payment text and _y24 the horizontal one.
        If _x24 = 0 Then
        Else
            e.Graphics.DrawString(BÖdeme.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y24, _x24)
        End If

        ' The three balance lines are placed at (_BVade2, _BVade1), (_BVadeGün2, _BVadeGün1) and
        ' (_BYeniB, _BOnceki), with the second value of each pair as the vertical position.
        If _BVade1 = 0 Then
        Else
            ' BYekün.Text converts to Double here, and the result uses Double's default ToString,
            ' not N2. So this figure has no group separators and is not rounded to two places,
            ' unlike the "Şimdiki Bakiye" line.
            e.Graphics.DrawString("Önceki Bakiye :   " & (sonuc - BYekün.Text), New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BVade2, _BVade1)
        End If


        If _BVadeGün1 = 0 Then
        Else
            ' BYekün.Text is printed exactly as the text box holds it. Its formatting follows the
            ' text box, not the N2 style used for the balance and line amounts.
            e.Graphics.DrawString("Fatura Yekünü :   " & BYekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BVadeGün2, _BVadeGün1)
        End If

        If _BOnceki = 0 Then
        Else
            ' sonuctext is the whole debit-minus-credit balance with two decimals. A customer in
            ' credit gets a negative figure, printed with the culture's negative sign.
            e.Graphics.DrawString("Şimdiki Bakiye :   " & sonuctext, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BYeniB, _BOnceki)
        End If


        ' Each of these label pairs takes its vertical position from the "x" column and its
        ' horizontal one from the "y" column.
        If _BToplamBakiyex = 0 Then
        Else
            e.Graphics.DrawString(_BToplamBakiye, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BToplamBakiyey, _BToplamBakiyex)
        End If

        If _BOncekiBakiyex = 0 Then
        Else
            e.Graphics.DrawString(_BOncekiBakiye, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BOncekiBakiyey, _BOncekiBakiyex)
        End If

        If _BFaturaBakiyex = 0 Then
        Else
            e.Graphics.DrawString(_BFaturaBakiye, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BFaturaBakiyey, _BFaturaBakiyex)
        End If

        If _BSimdikiBakiyex = 0 Then
        Else
            e.Graphics.DrawString(_BSimdikiBakiye, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BSimdikiBakiyey, _BSimdikiBakiyex)
        End If

        If _BOdemeDetayıx = 0 Then
        Else
            ' All five balance captions come from the layout row as fixed text. Each form type can
            ' therefore carry its own wording beside the balance values.
            e.Graphics.DrawString(_BOdemeDetayı, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BOdemeDetayıy, _BOdemeDetayıx)
        End If

        ' Far alignment makes the given x the right edge of the text, so numeric columns line up
        ' on their last digit. Currency signs are drawn at x + 10, just past that edge.
        Dim FormatStrim As New System.Drawing.StringFormat
        FormatStrim.Alignment = StringAlignment.Far

        Dim FormCon3 As OleDb.OleDbConnection
        Dim FormAadp3 As OleDb.OleDbDataAdapter
        ' Lines are matched on HBELGENO against BBelgeNo.Text. The number in that text box at the
        ' moment each sheet prints decides which lines are loaded.
        FormCon3 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Every call loads all lines of the document again. Without ORDER BY, page n relies on Jet
        ' returning the rows in the same order on each call; otherwise rows could repeat or be
        ' skipped across pages.
        FormAadp3 = New OleDb.OleDbDataAdapter("select * from SFATURAH where HBELGENO=?", FormCon3)
        FormAadp3.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        FormCon3.Open()
        Dim FormTable3 As New DataTable
        FormAadp3.Fill(FormTable3)
        FormCon3.Close()
        ' Sayi is the total line count. The page limits below compare it with multiples of 21: 21,
        ' 42, 63 … 315.
        Dim Sayi As Integer = FormTable3.Rows.Count
        ' The header has already been drawn at this point. When no lines exist, the message is
        ' shown and the method returns with HasMorePages still False, so that sheet is the whole
        ' job.
        If Sayi = 0 Or Sayi = -1 Then
            MsgBox(BBelgeNo.Text & " Nolu belgenin hareketleri bulunamadı.")
            Exit Sub
        End If
        ' Static locals survive across PrintPage calls and across print jobs on the same form
        ' instance. CurrentLine is the page about to print (1–15) and goes back to 1 only when a
        ' page finds it is the last. CurrentPrice is the running sum of line amounts, carried from
        ' one sheet to the next.
        Static CurrentLine As Integer = 1
        ' If a call throws after CurrentLine has moved past 1, both statics keep their values. The
        ' next print job on this form then resumes from that page with the old running sum,
        ' because only a completed last page resets CurrentLine.
        Static CurrentPrice As Double = 0
        ' Holds the N2 text of CurrentPrice for the Nakli Tutar line being drawn. It is reassigned
        ' right before each use, so its "" start value is never printed.
        Dim toplamfiyat As String = ""
        ' xtx is the last 1-based row number drawn on this sheet: the smaller of Sayi and 21 ×
        ' page.
        Dim xtx As Integer
        Dim toplamsayida As Integer
        ' Each page has its own offset variable. It starts at 0 on every call and grows by 20 per
        ' row drawn; only the current page's offset is used in a call.
        Dim ilkyukseklik As Integer
        Dim ikincicikaryukseklik As Integer
        Dim ucuncucikaryukseklik As Integer
        Dim dorduncucikaryukseklik As Integer
        Dim besincicikaryukseklik As Integer
        Dim altincikaryukseklik As Integer
        Dim yedincikaryukseklik As Integer
        Dim sekizincikaryukseklik As Integer
        Dim dokuzuncukaryukseklik As Integer
        Dim onuncukaryukseklik As Integer
        Dim onbirincikaryukseklik As Integer
        Dim onikincikaryukseklik As Integer
        Dim onucuncucikaryukseklik As Integer
        Dim ondorduncukaryukseklik As Integer
        Dim onbesincikaryukseklik As Integer
        ' Page 1. This is the only place CurrentPrice is reset, so later pages add to whatever
        ' page 1 left.
        If CurrentLine = 1 Then
            CurrentPrice = 0
            ' At most 21 rows go on page 1. For Sayi = 50, xtx = 21; for Sayi = 8, xtx = 8.
            If Sayi >= 21 Then xtx = 21
            If Sayi < 21 Then xtx = Sayi
            ' Each pass reads one SFATURAH row and formats its number columns. It then draws up to
            ' seven texts plus the currency signs, and advances the offset by one slot.
            For x = 1 To xtx
                ' Row x is Rows(x − 1) because DataTable rows are zero-based. SFATURAH columns 1–7
                ' are read by position, so that table's column order is fixed as well; column 0 is
                ' never printed.
                Dim _Bky2x = FormTable3.Rows(x - 1).ItemArray(1).ToString
                Dim _Bky1x = FormTable3.Rows(x - 1).ItemArray(2).ToString
                Dim _Bky3x = FormTable3.Rows(x - 1).ItemArray(3).ToString
                Dim _BKy1ax = FormTable3.Rows(x - 1).ItemArray(4).ToString
                ' ToString gives the column's stored value as text. A DBNull becomes an empty
                ' string here.
                Dim _BMiktarx = FormTable3.Rows(x - 1).ItemArray(5).ToString ' miktar kısmı için
                ' MiktarDetayı.Text is the number of decimals for the quantity. "3" makes the
                ' format "N3", so 2.5 prints as 2,500 under Turkish formatting. With empty text
                ' the value's plain ToString is printed.
                If MiktarDetayı.Text = "" Then
                Else
                    ' The quantity passes through Single, not Double, so only about seven
                    ' significant digits survive before formatting. An empty quantity text makes
                    ' CSng throw.
                    _BMiktarx = CSng(_BMiktarx).ToString("N" + MiktarDetayı.Text)
                End If
                Dim _BFİYATx = FormTable3.Rows(x - 1).ItemArray(6).ToString
                ' Column 6 feeds the four-decimal price column, and column 7 the two-decimal
                ' column whose values CurrentPrice adds up. Both must hold a value: DBNull gives
                ' "", and CDbl("") throws, which stops the sheet.
                Dim _Bky2yx = FormTable3.Rows(x - 1).ItemArray(7).ToString
                ' The price always gets four decimals first. When _BCariSay is 2, that N4 text is
                ' parsed back and rounded to two. Example: 12.34567 → "12,3457" → "12,35". The
                ' second rounding works on the four-decimal value, not on the stored one.
                _BFİYATx = CDbl(_BFİYATx).ToString("N4")
                If _BCariSay = 2 Then
                    _BFİYATx = CDbl(_BFİYATx).ToString("N2")
                Else
                End If
                ' The amount is rounded to two places here, before it is summed. Two amounts of
                ' 10.004 each print as 10,00 and add 20,00 to CurrentPrice, not the 20,01 that
                ' rounding their exact sum would give.
                _Bky2yx = CDbl(_Bky2yx).ToString("N2")

                ' The first line column is drawn at x = _yyekün, y = _BYekün plus the row offset;
                ' _BYekün = 0 hides the column.
                If _BYekün = 0 Then
                Else
                    e.Graphics.DrawString(_Bky2x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _yyekün, _BYekün + ilkyukseklik)
                End If

                ' The second line column has no zero check and is always drawn at (_BÖdeme,
                ' _OTVTUTAR + offset).
                e.Graphics.DrawString(_Bky1x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + ilkyukseklik)

                ' The "0" test compares the formatted text, so it matches only when no
                ' MiktarDetayı format applied and the value prints as "0". With "N2", a zero
                ' quantity becomes "0,00", and its quantity, price and amount are printed. A
                ' suppressed row still uses a 20-unit slot and still adds its amount to
                ' CurrentPrice.
                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_BMiktarx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _ParaSim, _DÖvizSim + ilkyukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else

                    ' Price and amount use the same quantity "0" test as the quantity. The three
                    ' numeric cells of a row appear or vanish together, while the text columns
                    ' always print.
                    e.Graphics.DrawString(_BFİYATx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x1, _BSaat + ilkyukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_Bky2yx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + ilkyukseklik, FormatStrim)
                End If


                ' Per-line currency signs are drawn only in this page-1 loop; rows on later pages
                ' get none. The "0,00" test matches only where the current culture uses a comma
                ' decimal separator; elsewhere zero amounts also get a sign.
                If Form.Text = "1 - DOVİZLİ(USD)" Then

                    ' The sign tests the amount text, even for the sign beside the price. A row
                    ' whose quantity is hidden but whose amount is not zero still gets both signs
                    ' next to empty cells.
                    If _BSaat = 0 Or _Bky2yx = "0,00" Then
                    Else
                        e.Graphics.DrawString("$", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x1 + 10, _BSaat + ilkyukseklik)
                    End If

                    If _y1 = 0 Or _Bky2yx = "0,00" Then
                    Else
                        e.Graphics.DrawString("$", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2 + 10, _y1 + ilkyukseklik)
                    End If
                End If

                ' This block mirrors the USD block with "€". The two captions differ, so at most
                ' one block runs on any sheet.
                If Form.Text = "2 - DOVİZLİ(EURO)" Then

                    If _BSaat = 0 Or _Bky2yx = "0,00" Then
                    Else
                        e.Graphics.DrawString("€", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x1 + 10, _BSaat + ilkyukseklik)
                    End If

                    If _y1 = 0 Or _Bky2yx = "0,00" Then
                    Else
                        e.Graphics.DrawString("€", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2 + 10, _y1 + ilkyukseklik)
                    End If
                End If

                ' _x16 and _x17 are the vertical bases of these two columns, and _y16 and _y17
                ' their horizontal positions.
                If _x16 = 0 Then
                Else
                    e.Graphics.DrawString(_BKy1ax, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y16, _x16 + ilkyukseklik)
                End If

                If _x17 = 0 Then
                Else
                    e.Graphics.DrawString(_Bky3x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y17, _x17 + ilkyukseklik)
                End If

                ' The N2 text converts back to Double using the current culture, the same culture
                ' that produced it. So "1.234,57" reads as 1234.57 under Turkish formatting.
                CurrentPrice = CurrentPrice + _Bky2yx
                ' Rows are 20 units apart. The 21st row of a page is 400 below the first, and the
                ' carry line goes in the next slot at 420.
                ilkyukseklik = ilkyukseklik + 20
                toplamsayida = toplamsayida + x
            Next
            ' A single-page invoice. Only this branch draws the 999 stacked block, the tevkifat
            ' block and the currency signs on the totals. Every other sheet draws the plain totals
            ' only.
            If Sayi <= 21 Then
                ' _x18 = 999 is a switch, not a position. It stops BToplam and Bİskonto from being
                ' drawn at their own places and turns on the stacked block below.
                If _y2 = 0 Or _x18 = 999 Then
                Else
                    e.Graphics.DrawString(BToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3, _y2, FormatStrim)
                End If

                If _x18 = 0 Or _x18 = 999 Then
                Else
                    e.Graphics.DrawString(Bİskonto.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y18, _x18, FormatStrim)
                End If


                ' The stacked block puts three rows right-aligned at _x3: "Ara Toplam" and BToplam
                ' at _y2 − 40, "İsk.Toplam" and Bİskonto at _y2 − 20, and "Net Toplam" and
                ' BNetToplam at _y2. With _y2 = 700, the rows fall at 660, 680 and 700. Each label
                ' ends where its value begins.
                If _x18 = 999 Then
                    e.Graphics.DrawString(BNetToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3, _y2, FormatStrim)
                End If

                If _x18 = 999 Then
                    e.Graphics.DrawString(Bİskonto.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3, _y2 - 20, FormatStrim)
                End If

                If _x18 = 999 Then
                    e.Graphics.DrawString(BToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3, _y2 - 40, FormatStrim)
                End If

                If _x18 = 999 Then
                    ' MeasureString returns the value's drawn width in this font, and the label is
                    ' right-aligned at _x3 minus that width. If BNetToplam measures 60 and _x3 is
                    ' 500, "Net Toplam :" ends at x = 440.
                    e.Graphics.DrawString("Net Toplam :", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3 - e.Graphics.MeasureString(BNetToplam.Text, New Font(_font, _fontsize, FontStyle.Regular)).Width, _y2, FormatStrim)
                End If

                If _x18 = 999 Then
                    e.Graphics.DrawString("İsk.Toplam :", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3 - e.Graphics.MeasureString(Bİskonto.Text, New Font(_font, _fontsize, FontStyle.Regular)).Width, _y2 - 20, FormatStrim)
                End If

                If _x18 = 999 Then
                    e.Graphics.DrawString("Ara Toplam :", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3 - e.Graphics.MeasureString(BToplam.Text, New Font(_font, _fontsize, FontStyle.Regular)).Width, _y2 - 40, FormatStrim)
                End If

                ' In _x18–_x23 the "x" value is the vertical position and the "y" value the
                ' horizontal one, as the argument order of these calls shows.
                If _x19 = 0 Then
                Else
                    e.Graphics.DrawString(BNetToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y19, _x19, FormatStrim)
                End If

                ' Unlike the pairs above, _x4 is horizontal and _y3 vertical for the KDV total.
                If _y3 = 0 Then
                Else
                    e.Graphics.DrawString(BKDV.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x4, _y3, FormatStrim)
                End If

                ' Each rate line prints only when both its coordinate and its amount are nonzero;
                ' the text is converted as described for the rate texts above.
                If _x21 = 0 Or BKdv1.Text = 0 Then
                Else
                    e.Graphics.DrawString(BKdv1.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y21, _x21, FormatStrim)
                End If


                If _x22 = 0 Or BKdv8.Text = 0 Then
                Else
                    e.Graphics.DrawString(BKdv8.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y22, _x22, FormatStrim)
                End If


                If _x23 = 0 Or BKdv18.Text = 0 Then
                Else
                    e.Graphics.DrawString(BKdv18.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y23, _x23, FormatStrim)
                End If


                ' The tevkifat amount checks only its coordinate. An empty or zero BTevkifat still
                ' prints when _x20 is set.
                If _x20 = 0 Then
                Else
                    e.Graphics.DrawString(BTevkifat.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y20, _x20, FormatStrim)
                End If

                ' BYekün has no zero check. If both _x5 and _y4 are 0, it prints at the corner.
                e.Graphics.DrawString(BYekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4, FormatStrim)


                ' yyekün is drawn left-aligned, because no FormatStrim is passed, unlike the other
                ' totals.
                If _y5 = 0 Then
                Else
                    e.Graphics.DrawString(yyekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x6, _y5)
                End If


                ' _BAçıklama2 is a string compared with 0, so it converts here. The printed label
                ' text is fixed and does not come from _OTVTIPI or the layout.
                If _BAçıklama2 = 0 Or OTVTUTAR.Text = 0 Then
                Else
                    e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _OTVTIPI, _BAçıklama2, FormatStrim)
                End If

                ' This block checks only BTevkifat's text, not a coordinate. Only "0,00" or ""
                ' hide it; "0" or "0.00" would show it. Its four rows sit right-aligned at _x5,
                ' 260, 240, 220 and 200 above _y4; with _y4 = 900 they fall at 640, 660, 680 and
                ' 700.
                If BTevkifat.Text = "0,00" Or BTevkifat.Text = "" Then
                Else
                    e.Graphics.DrawString("Toplam : " & BToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4 - 260, FormatStrim)
                    ' The "Kdv %8" caption is fixed text. The value after it is BKDV.Text, the
                    ' whole KDV total, whatever rates it contains.
                    e.Graphics.DrawString("Kdv %8 : " & BKDV.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4 - 240, FormatStrim)
                    ' "Tevkifat 5/10" is likewise a fixed caption in front of whatever
                    ' BTevkifat.Text holds.
                    e.Graphics.DrawString("Tevkifat 5/10 : " & BTevkifat.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4 - 220, FormatStrim)
                    e.Graphics.DrawString("Genel Toplam : " & BYekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4 - 200, FormatStrim)
                End If


                ' Currency signs for the three totals go 10 units right of their right-aligned
                ' values. Each is skipped when its y is 0.
                If Form.Text = "1 - DOVİZLİ(USD)" Then

                    ' This sign follows _y2 only. With the stacked block on, the value at (_x3,
                    ' _y2) is BNetToplam, so the sign then sits beside the net total rather than
                    ' BToplam.
                    If _y2 = 0 Then
                    Else
                        e.Graphics.DrawString("$", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3 + 10, _y2)
                    End If


                    If _y3 = 0 Then
                    Else
                        e.Graphics.DrawString("$", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x4 + 10, _y3)
                    End If


                    ' BYekün itself is drawn even when _y4 is 0, but its sign honours the zero and
                    ' is skipped.
                    If _y4 = 0 Then
                    Else
                        e.Graphics.DrawString("$", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5 + 10, _y4)
                    End If
                End If

                If Form.Text = "2 - DOVİZLİ(EURO)" Then


                    If _y2 = 0 Then
                    Else
                        e.Graphics.DrawString("€", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3 + 10, _y2)
                    End If

                    If _y3 = 0 Then
                    Else
                        e.Graphics.DrawString("€", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x4 + 10, _y3)
                    End If

                    If _y4 = 0 Then
                    Else
                        e.Graphics.DrawString("€", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5 + 10, _y4)
                    End If
                End If

            Else
                ' First sheet of a multi-page invoice. The full totals are drawn here too, without
                ' the stacked block, the tevkifat block or currency signs. An _x18 of 999 is used
                ' as a real vertical position here.
                If _y2 = 0 Then
                Else
                    e.Graphics.DrawString(BToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3, _y2, FormatStrim)
                End If

                ' In this branch _x18 = 999 is not special, so Bİskonto prints at y = 999.
                If _x18 = 0 Then
                Else
                    e.Graphics.DrawString(Bİskonto.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y18, _x18, FormatStrim)
                End If

                If _x19 = 0 Then
                Else
                    e.Graphics.DrawString(BNetToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y19, _x19, FormatStrim)
                End If

                If _y3 = 0 Then
                Else
                    e.Graphics.DrawString(BKDV.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x4, _y3, FormatStrim)
                End If

                If _x21 = 0 Or BKdv1.Text = 0 Then
                Else
                    e.Graphics.DrawString(BKdv1.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y21, _x21, FormatStrim)
                End If


                If _x22 = 0 Or BKdv8.Text = 0 Then
                Else
                    e.Graphics.DrawString(BKdv8.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y22, _x22, FormatStrim)
                End If


                If _x23 = 0 Or BKdv18.Text = 0 Then
                Else
                    e.Graphics.DrawString(BKdv18.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y23, _x23, FormatStrim)
                End If


                If _x20 = 0 Then
                Else
                    e.Graphics.DrawString(BTevkifat.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y20, _x20, FormatStrim)
                End If

                e.Graphics.DrawString(BYekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4, FormatStrim)

                If _y5 = 0 Then
                Else
                    e.Graphics.DrawString(yyekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x6, _y5)
                End If

                If _BAçıklama2 = 0 Or OTVTUTAR.Text = 0 Then
                Else
                    e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _OTVTIPI, _BAçıklama2, FormatStrim)
                End If

                ' The carry line goes one slot below the last row. With 21 rows, ilkyukseklik is
                ' 420, so the label sits at _OTVTUTAR + 420 and the sum at _y1 + 420.
                e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + ilkyukseklik)
                ' CurrentPrice is formatted as a Double, so the carried amount keeps its cents.
                toplamfiyat = CurrentPrice.ToString("N2")
                e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + ilkyukseklik, FormatStrim)
            End If
        End If

        ' Each If/ElseIf pair joins two things: the end test for page n, and in its ElseIf the
        ' drawing of page n+1. The next pair's If then decides whether another sheet follows. Exit
        ' Sub is needed: CurrentLine has just changed, and without it the next pair's end test
        ' would also run in this call. Example: Sayi = 50 prints rows 1–21, then 22–42, then
        ' 43–50; 50 < 63 ends the job and resets CurrentLine.
        If CurrentLine = 1 Then
            ' With Sayi exactly 21, this test is true, so page 1 is the only sheet.
            If Sayi <= 21 Then
                CurrentLine = 1
                ' Setting CurrentLine back to 1 is what makes the next print job start at page 1.
                e.HasMorePages = False
            Else
                ' Moving CurrentLine to 2 before returning routes the next PrintPage call into the
                ' page-2 block below.
                CurrentLine = CurrentLine + 1
                ' With HasMorePages True, PrintDocument raises PrintPage again for a new sheet.
                ' That call starts at the top of this method, so the layout, balance and header
                ' are read and drawn afresh.
                e.HasMorePages = True
            End If
            Exit Sub
            'ÇOK Sayfa var İse
        ElseIf CurrentLine = 2 Then
            ' Page 2 covers rows 22–42, the smaller of Sayi and 42.
            If Sayi >= 42 Then xtx = 42
            ' Page 2 is reached only when Sayi ≥ 22, so the loop below always draws at least one
            ' row. For Sayi = 30, xtx = 30 and rows 22–30 fill nine slots.
            If Sayi < 42 Then xtx = Sayi
            ' The amount carried in from page 1 goes one slot (20 units) above the first row
            ' position. The layout must leave that slot free on continuation sheets.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR - 20)
            toplamfiyat = CurrentPrice.ToString("N2")
            ' CurrentPrice still holds the rounded amounts of rows 1–21 from page 1. This
            ' carried-in figure therefore equals the Nakli Tutar printed at the foot of page 1.
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 - 20, FormatStrim)


            ' Row 22 is Rows(21). The page offset starts at 0, so row 22 prints in the first row
            ' slot.
            For y = 22 To xtx
                Dim _Bky2x = FormTable3.Rows(y - 1).ItemArray(1).ToString
                Dim _Bky1x = FormTable3.Rows(y - 1).ItemArray(2).ToString
                Dim _Bky3x = FormTable3.Rows(y - 1).ItemArray(3).ToString
                Dim _BKy1ax = FormTable3.Rows(y - 1).ItemArray(4).ToString
                Dim _BMiktarx = FormTable3.Rows(y - 1).ItemArray(5).ToString
                If MiktarDetayı.Text = "" Then
                Else
                    ' MiktarDetayı.Text is read again for every row on every page, so each sheet
                    ' uses the same quantity format as page 1.
                    _BMiktarx = CSng(_BMiktarx).ToString("N" + MiktarDetayı.Text)
                End If
                Dim _BFİYATx = FormTable3.Rows(y - 1).ItemArray(6).ToString
                Dim _Bky2yx = FormTable3.Rows(y - 1).ItemArray(7).ToString
                _BFİYATx = CDbl(_BFİYATx).ToString("N4")
                If _BCariSay = 2 Then
                    _BFİYATx = CDbl(_BFİYATx).ToString("N2")
                Else
                End If
                _Bky2yx = CDbl(_Bky2yx).ToString("N2")

                ' The row-drawing steps repeat page 1's, using the page-2 offset, but without the
                ' per-line currency signs.
                If _BYekün = 0 Then
                Else
                    e.Graphics.DrawString(_Bky2x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _yyekün, _BYekün + ikincicikaryukseklik)
                End If

                e.Graphics.DrawString(_Bky1x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + ikincicikaryukseklik)

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_BMiktarx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _ParaSim, _DÖvizSim + ikincicikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else

                    e.Graphics.DrawString(_BFİYATx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x1, _BSaat + ikincicikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_Bky2yx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + ikincicikaryukseklik, FormatStrim)
                End If


                If _x16 = 0 Then
                Else
                    e.Graphics.DrawString(_BKy1ax, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y16, _x16 + ikincicikaryukseklik)
                End If

                If _x17 = 0 Then
                Else
                    e.Graphics.DrawString(_Bky3x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y17, _x17 + ikincicikaryukseklik)
                End If

                ' CurrentPrice continues from page 1; after this loop it holds the sum of rows
                ' 1–42 as printed.
                CurrentPrice = CurrentPrice + _Bky2yx
                ikincicikaryukseklik = ikincicikaryukseklik + 20
                toplamsayida = toplamsayida + y
            Next


            ' Every sheet prints the same invoice totals from the text boxes, not subtotals for
            ' its own rows; only the Nakli Tutar line differs per page.
            If _y2 = 0 Then
            Else
                e.Graphics.DrawString(BToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3, _y2, FormatStrim)
            End If

            ' On continuation sheets, _x18 = 999 has no special meaning either. Bİskonto prints at
            ' y = 999 when the layout holds that value.
            If _x18 = 0 Then
            Else
                e.Graphics.DrawString(Bİskonto.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y18, _x18, FormatStrim)
            End If

            If _x19 = 0 Then
            Else
                e.Graphics.DrawString(BNetToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y19, _x19, FormatStrim)
            End If

            If _y3 = 0 Then
            Else
                e.Graphics.DrawString(BKDV.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x4, _y3, FormatStrim)
            End If

            If _x21 = 0 Or BKdv1.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv1.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y21, _x21, FormatStrim)
            End If


            If _x22 = 0 Or BKdv8.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv8.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y22, _x22, FormatStrim)
            End If


            If _x23 = 0 Or BKdv18.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv18.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y23, _x23, FormatStrim)
            End If


            If _x20 = 0 Then
            Else
                e.Graphics.DrawString(BTevkifat.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y20, _x20, FormatStrim)
            End If

            e.Graphics.DrawString(BYekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4, FormatStrim)

            If _y5 = 0 Then
            Else
                e.Graphics.DrawString(yyekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x6, _y5)
            End If

            If _BAçıklama2 = 0 Or OTVTUTAR.Text = 0 Then
            Else
                e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _OTVTIPI, _BAçıklama2, FormatStrim)
            End If

            ' The carry line follows the last row drawn. On a final sheet with fewer than 21 rows,
            ' it sits just below that row and shows the sum of all printed amounts.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + ikincicikaryukseklik)
            ' For Sayi = 30, nine rows leave ikincicikaryukseklik at 180. The closing Nakli Tutar
            ' therefore sits 180 below each column base and shows the sum of rows 1–30.
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + ikincicikaryukseklik, FormatStrim)
        End If

        ' Page 2 ends the job when Sayi <= 42.
        If CurrentLine = 2 Then
            If Sayi <= 42 Then
                ' CurrentLine goes back to 1 and HasMorePages stays False, so this sheet ends the
                ' job. The next print job starts on page 1, where CurrentPrice is set back to 0.
                CurrentLine = 1
                e.HasMorePages = False
            Else
                ' For Sayi ≥ 43, the next call draws page 3 and carries CurrentPrice, now the sum
                ' of rows 1–42.
                CurrentLine = CurrentLine + 1
                e.HasMorePages = True
            End If
            Exit Sub
            'üçüncü sayfa kısmı
        ElseIf CurrentLine = 3 Then
            ' Page 3 covers rows 43–63.
            If Sayi >= 63 Then xtx = 63
            ' Page 3 is reached only when Sayi ≥ 43. For Sayi = 50, xtx = 50 and rows 43–50 fill
            ' eight slots.
            If Sayi < 63 Then xtx = Sayi

            ' Carried-in amount for page 3: the sum of rows 1–42.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR - 20)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 - 20, FormatStrim)
            ' Row 43 is Rows(42) and prints in the first slot of this sheet.
            For z = 43 To xtx
                Dim _Bky2x = FormTable3.Rows(z - 1).ItemArray(1).ToString
                Dim _Bky1x = FormTable3.Rows(z - 1).ItemArray(2).ToString
                Dim _Bky3x = FormTable3.Rows(z - 1).ItemArray(3).ToString
                Dim _BKy1ax = FormTable3.Rows(z - 1).ItemArray(4).ToString
                Dim _BMiktarx = FormTable3.Rows(z - 1).ItemArray(5).ToString
                If MiktarDetayı.Text = "" Then
                Else
                    _BMiktarx = CSng(_BMiktarx).ToString("N" + MiktarDetayı.Text)
                End If
                Dim _BFİYATx = FormTable3.Rows(z - 1).ItemArray(6).ToString
                Dim _Bky2yx = FormTable3.Rows(z - 1).ItemArray(7).ToString
                ' With _BCariSay other than 2, the price keeps four decimals. A price of 3 then
                ' prints as 3,0000 under a comma-decimal culture.
                _BFİYATx = CDbl(_BFİYATx).ToString("N4")
                If _BCariSay = 2 Then
                    _BFİYATx = CDbl(_BFİYATx).ToString("N2")
                Else
                End If
                _Bky2yx = CDbl(_Bky2yx).ToString("N2")

                If _BYekün = 0 Then
                Else
                    e.Graphics.DrawString(_Bky2x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _yyekün, _BYekün + ucuncucikaryukseklik)
                End If

                e.Graphics.DrawString(_Bky1x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + ucuncucikaryukseklik)

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_BMiktarx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _ParaSim, _DÖvizSim + ucuncucikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else

                    e.Graphics.DrawString(_BFİYATx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x1, _BSaat + ucuncucikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_Bky2yx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + ucuncucikaryukseklik, FormatStrim)
                End If


                If _x16 = 0 Then
                Else
                    e.Graphics.DrawString(_BKy1ax, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y16, _x16 + ucuncucikaryukseklik)
                End If

                If _x17 = 0 Then
                Else
                    e.Graphics.DrawString(_Bky3x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y17, _x17 + ucuncucikaryukseklik)
                End If

                ' After this loop, CurrentPrice holds the rounded amounts of rows 1 through xtx.
                ' For Sayi = 50, that is rows 1–50.
                CurrentPrice = CurrentPrice + _Bky2yx
                ucuncucikaryukseklik = ucuncucikaryukseklik + 20
                toplamsayida = toplamsayida + z
            Next


            If _y2 = 0 Then
            Else
                e.Graphics.DrawString(BToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3, _y2, FormatStrim)
            End If

            If _x18 = 0 Then
            Else
                e.Graphics.DrawString(Bİskonto.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y18, _x18, FormatStrim)
            End If

            If _x19 = 0 Then
            Else
                e.Graphics.DrawString(BNetToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y19, _x19, FormatStrim)
            End If

            If _y3 = 0 Then
            Else
                e.Graphics.DrawString(BKDV.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x4, _y3, FormatStrim)
            End If


            If _x21 = 0 Or BKdv1.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv1.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y21, _x21, FormatStrim)
            End If


            If _x22 = 0 Or BKdv8.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv8.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y22, _x22, FormatStrim)
            End If

            If _x23 = 0 Or BKdv18.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv18.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y23, _x23, FormatStrim)
            End If


            If _x20 = 0 Then
            Else
                e.Graphics.DrawString(BTevkifat.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y20, _x20, FormatStrim)
            End If

            e.Graphics.DrawString(BYekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4, FormatStrim)

            If _y5 = 0 Then
            Else
                e.Graphics.DrawString(yyekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x6, _y5)
            End If


            If _BAçıklama2 = 0 Or OTVTUTAR.Text = 0 Then
            Else
                e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _OTVTIPI, _BAçıklama2, FormatStrim)
            End If

            ' For Sayi = 50, eight rows leave ucuncucikaryukseklik at 160, so this label lands at
            ' _OTVTUTAR + 160.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + ucuncucikaryukseklik)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + ucuncucikaryukseklik, FormatStrim)
        End If

        ' Page 3 ends the job when Sayi <= 63; otherwise page 4 follows.
        If CurrentLine = 3 Then
            If Sayi <= 63 Then
                CurrentLine = 1
                e.HasMorePages = False
            Else
                ' For Sayi = 63 the third sheet is full and the job ends above. Sayi = 64 sends a
                ' single row to page 4.
                CurrentLine = CurrentLine + 1
                e.HasMorePages = True
            End If
            Exit Sub

        ElseIf CurrentLine = 4 Then

            ' Page 4 covers rows 64–84.
            If Sayi >= 84 Then xtx = 84
            ' Page 4 needs Sayi ≥ 64. With Sayi = 64, xtx = 64 and the loop draws only row 64, in
            ' the first slot.
            If Sayi < 84 Then xtx = Sayi

            ' The amount carried in here is the sum of rows 1–63, as left by page 3.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR - 20)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 - 20, FormatStrim)

            ' Row 64 is Rows(63). The last slot on this sheet is at offset 400, and the carry line
            ' below it at 420.
            For q = 64 To xtx

                Dim _Bky2x = FormTable3.Rows(q - 1).ItemArray(1).ToString
                Dim _Bky1x = FormTable3.Rows(q - 1).ItemArray(2).ToString
                Dim _Bky3x = FormTable3.Rows(q - 1).ItemArray(3).ToString
                Dim _BKy1ax = FormTable3.Rows(q - 1).ItemArray(4).ToString
                Dim _BMiktarx = FormTable3.Rows(q - 1).ItemArray(5).ToString
                If MiktarDetayı.Text = "" Then
                Else
                    ' With MiktarDetayı.Text = "0" the format is "N0". Then 2.4 prints as 2, and a
                    ' quantity of 0.4 prints as "0", which hides that row's quantity, price and
                    ' amount.
                    _BMiktarx = CSng(_BMiktarx).ToString("N" + MiktarDetayı.Text)
                End If
                Dim _BFİYATx = FormTable3.Rows(q - 1).ItemArray(6).ToString
                Dim _Bky2yx = FormTable3.Rows(q - 1).ItemArray(7).ToString
                _BFİYATx = CDbl(_BFİYATx).ToString("N4")
                If _BCariSay = 2 Then
                    _BFİYATx = CDbl(_BFİYATx).ToString("N2")
                Else
                End If
                _Bky2yx = CDbl(_Bky2yx).ToString("N2")

                If _BYekün = 0 Then
                Else
                    e.Graphics.DrawString(_Bky2x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _yyekün, _BYekün + dorduncucikaryukseklik)
                End If

                e.Graphics.DrawString(_Bky1x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + dorduncucikaryukseklik)

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_BMiktarx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _ParaSim, _DÖvizSim + dorduncucikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else

                    e.Graphics.DrawString(_BFİYATx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x1, _BSaat + dorduncucikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_Bky2yx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + dorduncucikaryukseklik, FormatStrim)
                End If


                If _x16 = 0 Then
                Else
                    e.Graphics.DrawString(_BKy1ax, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y16, _x16 + dorduncucikaryukseklik)
                End If

                If _x17 = 0 Then
                Else
                    e.Graphics.DrawString(_Bky3x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y17, _x17 + dorduncucikaryukseklik)
                End If

                ' CurrentPrice adds rows 64 onward to the rows 1–63 sum carried in from page 3.
                CurrentPrice = CurrentPrice + _Bky2yx
                dorduncucikaryukseklik = dorduncucikaryukseklik + 20
                toplamsayida = toplamsayida + q
            Next

            If _y2 = 0 Then
            Else
                e.Graphics.DrawString(BToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3, _y2, FormatStrim)
            End If

            If _x18 = 0 Then
            Else
                e.Graphics.DrawString(Bİskonto.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y18, _x18, FormatStrim)
            End If

            If _x19 = 0 Then
            Else
                e.Graphics.DrawString(BNetToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y19, _x19, FormatStrim)
            End If

            If _y3 = 0 Then
            Else
                e.Graphics.DrawString(BKDV.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x4, _y3, FormatStrim)
            End If


            If _x21 = 0 Or BKdv1.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv1.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y21, _x21, FormatStrim)
            End If


            If _x22 = 0 Or BKdv8.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv8.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y22, _x22, FormatStrim)
            End If

            If _x23 = 0 Or BKdv18.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv18.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y23, _x23, FormatStrim)
            End If

            If _x20 = 0 Then
            Else
                e.Graphics.DrawString(BTevkifat.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y20, _x20, FormatStrim)
            End If

            e.Graphics.DrawString(BYekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4, FormatStrim)

            If _y5 = 0 Then
            Else
                e.Graphics.DrawString(yyekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x6, _y5)
            End If


            If _BAçıklama2 = 0 Or OTVTUTAR.Text = 0 Then
            Else
                e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _OTVTIPI, _BAçıklama2, FormatStrim)
            End If

            ' For Sayi = 70, seven rows put this closing line at offset 140.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + dorduncucikaryukseklik)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + dorduncucikaryukseklik, FormatStrim)
        End If
        ' Page 4 ends the job when Sayi <= 84.
        If CurrentLine = 4 Then
            If Sayi <= 84 Then
                CurrentLine = 1
                e.HasMorePages = False
            Else
                ' Sayi from 64 to 84 ends the job on this sheet. Sayi = 85 or more sends the
                ' remaining rows to page 5.
                CurrentLine = CurrentLine + 1
                e.HasMorePages = True
            End If
            Exit Sub

        ElseIf CurrentLine = 5 Then
            ' Page 5 covers rows 85–105.
            If Sayi >= 105 Then xtx = 105
            ' For Sayi = 100, rows 85–100 fill sixteen slots, at offsets 0 to 300.
            If Sayi < 105 Then xtx = Sayi


            ' The carried-in figure on page 5 is the sum of rows 1–84.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR - 20)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 - 20, FormatStrim)

            ' Row 85 is Rows(84).
            For w = 85 To xtx
                Dim _Bky2x = FormTable3.Rows(w - 1).ItemArray(1).ToString
                Dim _Bky1x = FormTable3.Rows(w - 1).ItemArray(2).ToString
                Dim _Bky3x = FormTable3.Rows(w - 1).ItemArray(3).ToString
                Dim _BKy1ax = FormTable3.Rows(w - 1).ItemArray(4).ToString
                Dim _BMiktarx = FormTable3.Rows(w - 1).ItemArray(5).ToString
                If MiktarDetayı.Text = "" Then
                Else
                    _BMiktarx = CSng(_BMiktarx).ToString("N" + MiktarDetayı.Text)
                End If
                Dim _BFİYATx = FormTable3.Rows(w - 1).ItemArray(6).ToString
                Dim _Bky2yx = FormTable3.Rows(w - 1).ItemArray(7).ToString
                _BFİYATx = CDbl(_BFİYATx).ToString("N4")
                If _BCariSay = 2 Then
                    _BFİYATx = CDbl(_BFİYATx).ToString("N2")
                Else
                End If
                _Bky2yx = CDbl(_Bky2yx).ToString("N2")

                If _BYekün = 0 Then
                Else
                    e.Graphics.DrawString(_Bky2x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _yyekün, _BYekün + besincicikaryukseklik)
                End If

                e.Graphics.DrawString(_Bky1x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + besincicikaryukseklik)

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_BMiktarx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _ParaSim, _DÖvizSim + besincicikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else

                    e.Graphics.DrawString(_BFİYATx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x1, _BSaat + besincicikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_Bky2yx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + besincicikaryukseklik, FormatStrim)
                End If


                If _x16 = 0 Then
                Else
                    e.Graphics.DrawString(_BKy1ax, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y16, _x16 + besincicikaryukseklik)
                End If

                If _x17 = 0 Then
                Else
                    e.Graphics.DrawString(_Bky3x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y17, _x17 + besincicikaryukseklik)
                End If

                ' CurrentPrice is a Double and _Bky2yx a String. Under these implicit conversions,
                ' + turns the text into a number and adds; it does not join the two as text.
                CurrentPrice = CurrentPrice + _Bky2yx
                besincicikaryukseklik = besincicikaryukseklik + 20
                toplamsayida = toplamsayida + w
            Next

            If _y2 = 0 Then
            Else
                e.Graphics.DrawString(BToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3, _y2, FormatStrim)
            End If

            If _x18 = 0 Then
            Else
                e.Graphics.DrawString(Bİskonto.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y18, _x18, FormatStrim)
            End If

            If _x19 = 0 Then
            Else
                e.Graphics.DrawString(BNetToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y19, _x19, FormatStrim)
            End If

            If _y3 = 0 Then
            Else
                e.Graphics.DrawString(BKDV.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x4, _y3, FormatStrim)
            End If


            If _x21 = 0 Or BKdv1.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv1.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y21, _x21, FormatStrim)
            End If


            If _x22 = 0 Or BKdv8.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv8.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y22, _x22, FormatStrim)
            End If


            If _x23 = 0 Or BKdv18.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv18.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y23, _x23, FormatStrim)
            End If


            If _x20 = 0 Then
            Else
                e.Graphics.DrawString(BTevkifat.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y20, _x20, FormatStrim)
            End If

            e.Graphics.DrawString(BYekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4, FormatStrim)

            If _y5 = 0 Then
            Else
                e.Graphics.DrawString(yyekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x6, _y5)
            End If


            If _BAçıklama2 = 0 Or OTVTUTAR.Text = 0 Then
            Else
                e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _OTVTIPI, _BAçıklama2, FormatStrim)
            End If

            ' For Sayi = 100, the closing line falls at offset 320, one slot below row 100 at 300.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + besincicikaryukseklik)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + besincicikaryukseklik, FormatStrim)
        End If

        ' Page 5 ends the job when Sayi <= 105.
        If CurrentLine = 5 Then
            If Sayi <= 105 Then
                CurrentLine = 1
                e.HasMorePages = False
            Else
                ' Sayi = 106 sends just row 106 to page 6.
                CurrentLine = CurrentLine + 1
                e.HasMorePages = True
            End If
            Exit Sub

        ElseIf CurrentLine = 6 Then
            ' Page 6 covers rows 106–126.
            If Sayi >= 126 Then xtx = 126
            ' For Sayi = 120, rows 106–120 fill fifteen slots.
            If Sayi < 126 Then xtx = Sayi

            ' Carried in on page 6: the rounded amounts of rows 1–105.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR - 20)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 - 20, FormatStrim)

            ' Row 106 is Rows(105).
            For j = 106 To xtx
                Dim _Bky2x = FormTable3.Rows(j - 1).ItemArray(1).ToString
                Dim _Bky1x = FormTable3.Rows(j - 1).ItemArray(2).ToString
                Dim _Bky3x = FormTable3.Rows(j - 1).ItemArray(3).ToString
                Dim _BKy1ax = FormTable3.Rows(j - 1).ItemArray(4).ToString
                Dim _BMiktarx = FormTable3.Rows(j - 1).ItemArray(5).ToString
                If MiktarDetayı.Text = "" Then
                Else
                    _BMiktarx = CSng(_BMiktarx).ToString("N" + MiktarDetayı.Text)
                End If
                Dim _BFİYATx = FormTable3.Rows(j - 1).ItemArray(6).ToString
                Dim _Bky2yx = FormTable3.Rows(j - 1).ItemArray(7).ToString
                _BFİYATx = CDbl(_BFİYATx).ToString("N4")
                If _BCariSay = 2 Then
                    _BFİYATx = CDbl(_BFİYATx).ToString("N2")
                Else
                End If
                _Bky2yx = CDbl(_Bky2yx).ToString("N2")

                If _BYekün = 0 Then
                Else
                    e.Graphics.DrawString(_Bky2x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _yyekün, _BYekün + altincikaryukseklik)
                End If

                e.Graphics.DrawString(_Bky1x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + altincikaryukseklik)

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_BMiktarx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _ParaSim, _DÖvizSim + altincikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else

                    e.Graphics.DrawString(_BFİYATx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x1, _BSaat + altincikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_Bky2yx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + altincikaryukseklik, FormatStrim)
                End If


                If _x16 = 0 Then
                Else
                    e.Graphics.DrawString(_BKy1ax, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y16, _x16 + altincikaryukseklik)
                End If

                If _x17 = 0 Then
                Else
                    e.Graphics.DrawString(_Bky3x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y17, _x17 + altincikaryukseklik)
                End If


                ' A negative amount lowers CurrentPrice, so the Nakli Tutar figures can fall from
                ' one sheet to the next.
                CurrentPrice = CurrentPrice + _Bky2yx
                altincikaryukseklik = altincikaryukseklik + 20
                toplamsayida = toplamsayida + j
            Next

            If _y2 = 0 Then
            Else
                e.Graphics.DrawString(BToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3, _y2, FormatStrim)
            End If

            If _x18 = 0 Then
            Else
                e.Graphics.DrawString(Bİskonto.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y18, _x18, FormatStrim)
            End If

            If _x19 = 0 Then
            Else
                e.Graphics.DrawString(BNetToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y19, _x19, FormatStrim)
            End If

            If _y3 = 0 Then
            Else
                e.Graphics.DrawString(BKDV.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x4, _y3, FormatStrim)
            End If


            If _x21 = 0 Or BKdv1.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv1.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y21, _x21, FormatStrim)
            End If


            If _x22 = 0 Or BKdv8.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv8.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y22, _x22, FormatStrim)
            End If


            If _x23 = 0 Or BKdv18.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv18.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y23, _x23, FormatStrim)
            End If


            If _x20 = 0 Then
            Else
                e.Graphics.DrawString(BTevkifat.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y20, _x20, FormatStrim)
            End If

            e.Graphics.DrawString(BYekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4, FormatStrim)

            If _y5 = 0 Then
            Else
                e.Graphics.DrawString(yyekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x6, _y5)
            End If

            If _BAçıklama2 = 0 Or OTVTUTAR.Text = 0 Then
            Else
                e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _OTVTIPI, _BAçıklama2, FormatStrim)
            End If

            ' For Sayi = 120, fifteen rows put this line at offset 300.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + altincikaryukseklik)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + altincikaryukseklik, FormatStrim)
        End If


        ' Page 6 ends the job when Sayi <= 126.
        If CurrentLine = 6 Then
            If Sayi <= 126 Then
                CurrentLine = 1
                e.HasMorePages = False
            Else
                ' Page 7 follows only when Sayi ≥ 127.
                CurrentLine = CurrentLine + 1
                e.HasMorePages = True
            End If
            Exit Sub

        ElseIf CurrentLine = 7 Then
            ' Page 7 covers rows 127–147.
            If Sayi >= 147 Then xtx = 147
            ' For Sayi = 130, rows 127–130 fill four slots, and the rest of the line area stays
            ' empty.
            If Sayi < 147 Then xtx = Sayi

            ' Carried in on page 7: rows 1–126.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR - 20)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 - 20, FormatStrim)

            ' Row 127 is Rows(126).
            For k = 127 To xtx
                Dim _Bky2x = FormTable3.Rows(k - 1).ItemArray(1).ToString
                Dim _Bky1x = FormTable3.Rows(k - 1).ItemArray(2).ToString
                Dim _Bky3x = FormTable3.Rows(k - 1).ItemArray(3).ToString
                Dim _BKy1ax = FormTable3.Rows(k - 1).ItemArray(4).ToString
                Dim _BMiktarx = FormTable3.Rows(k - 1).ItemArray(5).ToString
                If MiktarDetayı.Text = "" Then
                Else
                    _BMiktarx = CSng(_BMiktarx).ToString("N" + MiktarDetayı.Text)
                End If
                Dim _BFİYATx = FormTable3.Rows(k - 1).ItemArray(6).ToString
                Dim _Bky2yx = FormTable3.Rows(k - 1).ItemArray(7).ToString
                _BFİYATx = CDbl(_BFİYATx).ToString("N4")
                If _BCariSay = 2 Then
                    _BFİYATx = CDbl(_BFİYATx).ToString("N2")
                Else
                End If
                _Bky2yx = CDbl(_Bky2yx).ToString("N2")

                If _BYekün = 0 Then
                Else
                    e.Graphics.DrawString(_Bky2x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _yyekün, _BYekün + yedincikaryukseklik)
                End If

                e.Graphics.DrawString(_Bky1x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + yedincikaryukseklik)

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_BMiktarx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _ParaSim, _DÖvizSim + yedincikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else

                    ' The price is right-aligned at _x1 whether it has four or two decimals, so
                    ' prices of different lengths end on the same x.
                    e.Graphics.DrawString(_BFİYATx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x1, _BSaat + yedincikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_Bky2yx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + yedincikaryukseklik, FormatStrim)
                End If


                If _x16 = 0 Then
                Else
                    e.Graphics.DrawString(_BKy1ax, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y16, _x16 + yedincikaryukseklik)
                End If

                If _x17 = 0 Then
                Else
                    e.Graphics.DrawString(_Bky3x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y17, _x17 + yedincikaryukseklik)
                End If


                CurrentPrice = CurrentPrice + _Bky2yx
                yedincikaryukseklik = yedincikaryukseklik + 20
                toplamsayida = toplamsayida + k
            Next

            If _y2 = 0 Then
            Else
                e.Graphics.DrawString(BToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3, _y2, FormatStrim)
            End If

            If _x18 = 0 Then
            Else
                e.Graphics.DrawString(Bİskonto.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y18, _x18, FormatStrim)
            End If

            If _x19 = 0 Then
            Else
                e.Graphics.DrawString(BNetToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y19, _x19, FormatStrim)
            End If

            If _y3 = 0 Then
            Else
                e.Graphics.DrawString(BKDV.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x4, _y3, FormatStrim)
            End If


            If _x21 = 0 Or BKdv1.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv1.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y21, _x21, FormatStrim)
            End If


            If _x22 = 0 Or BKdv8.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv8.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y22, _x22, FormatStrim)
            End If


            If _x23 = 0 Or BKdv18.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv18.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y23, _x23, FormatStrim)
            End If


            If _x20 = 0 Then
            Else
                e.Graphics.DrawString(BTevkifat.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y20, _x20, FormatStrim)
            End If

            e.Graphics.DrawString(BYekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4, FormatStrim)

            If _y5 = 0 Then
            Else
                e.Graphics.DrawString(yyekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x6, _y5)
            End If


            If _BAçıklama2 = 0 Or OTVTUTAR.Text = 0 Then
            Else
                e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _OTVTIPI, _BAçıklama2, FormatStrim)
            End If

            ' For Sayi = 130, four rows put the closing line at offset 80.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + yedincikaryukseklik)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + yedincikaryukseklik, FormatStrim)
        End If

        ' Page 7 ends the job when Sayi <= 147.
        If CurrentLine = 7 Then
            If Sayi <= 147 Then
                CurrentLine = 1
                e.HasMorePages = False
            Else
                ' Sayi = 148 sends a single row to page 8.
                CurrentLine = CurrentLine + 1
                e.HasMorePages = True
            End If
            Exit Sub

        ElseIf CurrentLine = 8 Then

            ' Page 8 covers rows 148–168.
            If Sayi >= 168 Then xtx = 168
            ' For Sayi = 160, rows 148–160 fill thirteen slots.
            If Sayi < 168 Then xtx = Sayi


            ' Carried in on page 8: rows 1–147.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR - 20)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 - 20, FormatStrim)

            ' Row 148 is Rows(147).
            For l = 148 To xtx
                Dim _Bky2x = FormTable3.Rows(l - 1).ItemArray(1).ToString
                Dim _Bky1x = FormTable3.Rows(l - 1).ItemArray(2).ToString
                Dim _Bky3x = FormTable3.Rows(l - 1).ItemArray(3).ToString
                Dim _BKy1ax = FormTable3.Rows(l - 1).ItemArray(4).ToString
                Dim _BMiktarx = FormTable3.Rows(l - 1).ItemArray(5).ToString
                If MiktarDetayı.Text = "" Then
                Else
                    _BMiktarx = CSng(_BMiktarx).ToString("N" + MiktarDetayı.Text)
                End If
                Dim _BFİYATx = FormTable3.Rows(l - 1).ItemArray(6).ToString
                Dim _Bky2yx = FormTable3.Rows(l - 1).ItemArray(7).ToString
                _BFİYATx = CDbl(_BFİYATx).ToString("N4")
                If _BCariSay = 2 Then
                    _BFİYATx = CDbl(_BFİYATx).ToString("N2")
                Else
                End If
                _Bky2yx = CDbl(_Bky2yx).ToString("N2")

                If _BYekün = 0 Then
                Else
                    e.Graphics.DrawString(_Bky2x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _yyekün, _BYekün + sekizincikaryukseklik)
                End If

                ' Column 2 is printed as stored, with no number formatting, so its text is
                ' whatever ToString gives for the column's type.
                e.Graphics.DrawString(_Bky1x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + sekizincikaryukseklik)

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_BMiktarx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _ParaSim, _DÖvizSim + sekizincikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else

                    e.Graphics.DrawString(_BFİYATx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x1, _BSaat + sekizincikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_Bky2yx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + sekizincikaryukseklik, FormatStrim)
                End If


                If _x16 = 0 Then
                Else
                    e.Graphics.DrawString(_BKy1ax, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y16, _x16 + sekizincikaryukseklik)
                End If

                If _x17 = 0 Then
                Else
                    e.Graphics.DrawString(_Bky3x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y17, _x17 + sekizincikaryukseklik)
                End If


                CurrentPrice = CurrentPrice + _Bky2yx
                sekizincikaryukseklik = sekizincikaryukseklik + 20
                toplamsayida = toplamsayida + l
            Next

            If _y2 = 0 Then
            Else
                e.Graphics.DrawString(BToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3, _y2, FormatStrim)
            End If

            If _x18 = 0 Then
            Else
                e.Graphics.DrawString(Bİskonto.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y18, _x18, FormatStrim)
            End If

            If _x19 = 0 Then
            Else
                e.Graphics.DrawString(BNetToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y19, _x19, FormatStrim)
            End If

            If _y3 = 0 Then
            Else
                e.Graphics.DrawString(BKDV.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x4, _y3, FormatStrim)
            End If


            If _x21 = 0 Or BKdv1.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv1.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y21, _x21, FormatStrim)
            End If


            If _x22 = 0 Or BKdv8.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv8.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y22, _x22, FormatStrim)
            End If


            If _x23 = 0 Or BKdv18.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv18.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y23, _x23, FormatStrim)
            End If


            If _x20 = 0 Then
            Else
                e.Graphics.DrawString(BTevkifat.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y20, _x20, FormatStrim)
            End If

            e.Graphics.DrawString(BYekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4, FormatStrim)

            If _y5 = 0 Then
            Else
                e.Graphics.DrawString(yyekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x6, _y5)
            End If


            If _BAçıklama2 = 0 Or OTVTUTAR.Text = 0 Then
            Else
                e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _OTVTIPI, _BAçıklama2, FormatStrim)
            End If

            ' For Sayi = 160, thirteen rows put this line at offset 260.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + sekizincikaryukseklik)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + sekizincikaryukseklik, FormatStrim)
        End If

        ' Page 8 ends the job when Sayi <= 168.
        If CurrentLine = 8 Then
            If Sayi <= 168 Then
                CurrentLine = 1
                e.HasMorePages = False
            Else
                ' Sayi = 169 or more continues on page 9.
                CurrentLine = CurrentLine + 1
                e.HasMorePages = True
            End If
            Exit Sub

        ElseIf CurrentLine = 9 Then

            ' Page 9 covers rows 169–189.
            If Sayi >= 189 Then xtx = 189
            ' For Sayi = 189, xtx = 189 and all 21 slots are used, at offsets 0 to 400.
            If Sayi < 189 Then xtx = Sayi

            ' Carried in on page 9: rows 1–168.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR - 20)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 - 20, FormatStrim)

            ' Row 169 is Rows(168).
            For m = 169 To xtx
                Dim _Bky2x = FormTable3.Rows(m - 1).ItemArray(1).ToString
                Dim _Bky1x = FormTable3.Rows(m - 1).ItemArray(2).ToString
                Dim _Bky3x = FormTable3.Rows(m - 1).ItemArray(3).ToString
                Dim _BKy1ax = FormTable3.Rows(m - 1).ItemArray(4).ToString
                Dim _BMiktarx = FormTable3.Rows(m - 1).ItemArray(5).ToString
                If MiktarDetayı.Text = "" Then
                Else
                    _BMiktarx = CSng(_BMiktarx).ToString("N" + MiktarDetayı.Text)
                End If
                Dim _BFİYATx = FormTable3.Rows(m - 1).ItemArray(6).ToString
                Dim _Bky2yx = FormTable3.Rows(m - 1).ItemArray(7).ToString
                _BFİYATx = CDbl(_BFİYATx).ToString("N4")
                If _BCariSay = 2 Then
                    _BFİYATx = CDbl(_BFİYATx).ToString("N2")
                Else
                End If
                _Bky2yx = CDbl(_Bky2yx).ToString("N2")

                If _BYekün = 0 Then
                Else
                    e.Graphics.DrawString(_Bky2x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _yyekün, _BYekün + dokuzuncukaryukseklik)
                End If

                e.Graphics.DrawString(_Bky1x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + dokuzuncukaryukseklik)

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_BMiktarx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _ParaSim, _DÖvizSim + dokuzuncukaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else

                    e.Graphics.DrawString(_BFİYATx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x1, _BSaat + dokuzuncukaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_Bky2yx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + dokuzuncukaryukseklik, FormatStrim)
                End If


                If _x16 = 0 Then
                Else
                    e.Graphics.DrawString(_BKy1ax, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y16, _x16 + dokuzuncukaryukseklik)
                End If

                If _x17 = 0 Then
                Else
                    e.Graphics.DrawString(_Bky3x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y17, _x17 + dokuzuncukaryukseklik)
                End If


                CurrentPrice = CurrentPrice + _Bky2yx
                dokuzuncukaryukseklik = dokuzuncukaryukseklik + 20
                toplamsayida = toplamsayida + m
            Next

            If _y2 = 0 Then
            Else
                e.Graphics.DrawString(BToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3, _y2, FormatStrim)
            End If

            If _x18 = 0 Then
            Else
                e.Graphics.DrawString(Bİskonto.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y18, _x18, FormatStrim)
            End If

            If _x19 = 0 Then
            Else
                e.Graphics.DrawString(BNetToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y19, _x19, FormatStrim)
            End If

            If _y3 = 0 Then
            Else
                e.Graphics.DrawString(BKDV.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x4, _y3, FormatStrim)
            End If

            If _x21 = 0 Or BKdv1.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv1.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y21, _x21, FormatStrim)
            End If


            If _x22 = 0 Or BKdv8.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv8.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y22, _x22, FormatStrim)
            End If


            If _x23 = 0 Or BKdv18.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv18.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y23, _x23, FormatStrim)
            End If

            If _x20 = 0 Then
            Else
                e.Graphics.DrawString(BTevkifat.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y20, _x20, FormatStrim)
            End If

            e.Graphics.DrawString(BYekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4, FormatStrim)

            If _y5 = 0 Then
            Else
                e.Graphics.DrawString(yyekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x6, _y5)
            End If


            If _BAçıklama2 = 0 Or OTVTUTAR.Text = 0 Then
            Else
                e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _OTVTIPI, _BAçıklama2, FormatStrim)
            End If

            ' With a full page 9, the closing line sits at offset 420, just past the last row at
            ' 400.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + dokuzuncukaryukseklik)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + dokuzuncukaryukseklik, FormatStrim)
        End If

        ' Page 9 ends the job when Sayi <= 189.
        If CurrentLine = 9 Then
            ' Sayi = 189 exactly ends the job on this full sheet.
            If Sayi <= 189 Then
                CurrentLine = 1
                e.HasMorePages = False
            Else
                CurrentLine = CurrentLine + 1
                e.HasMorePages = True
            End If
            Exit Sub

        ElseIf CurrentLine = 10 Then

            ' Page 10 covers rows 190–210.
            If Sayi >= 210 Then xtx = 210
            ' For Sayi = 200, rows 190–200 fill eleven slots.
            If Sayi < 210 Then xtx = Sayi

            ' Carried in on page 10: rows 1–189.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR - 20)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 - 20, FormatStrim)

            ' Row 190 is Rows(189).
            For n = 190 To xtx
                Dim _Bky2x = FormTable3.Rows(n - 1).ItemArray(1).ToString
                Dim _Bky1x = FormTable3.Rows(n - 1).ItemArray(2).ToString
                Dim _Bky3x = FormTable3.Rows(n - 1).ItemArray(3).ToString
                Dim _BKy1ax = FormTable3.Rows(n - 1).ItemArray(4).ToString
                Dim _BMiktarx = FormTable3.Rows(n - 1).ItemArray(5).ToString
                If MiktarDetayı.Text = "" Then
                Else
                    _BMiktarx = CSng(_BMiktarx).ToString("N" + MiktarDetayı.Text)
                End If
                Dim _BFİYATx = FormTable3.Rows(n - 1).ItemArray(6).ToString
                Dim _Bky2yx = FormTable3.Rows(n - 1).ItemArray(7).ToString
                _BFİYATx = CDbl(_BFİYATx).ToString("N4")
                If _BCariSay = 2 Then
                    _BFİYATx = CDbl(_BFİYATx).ToString("N2")
                Else
                End If
                _Bky2yx = CDbl(_Bky2yx).ToString("N2")

                If _BYekün = 0 Then
                Else
                    e.Graphics.DrawString(_Bky2x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _yyekün, _BYekün + onuncukaryukseklik)
                End If

                e.Graphics.DrawString(_Bky1x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + onuncukaryukseklik)

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_BMiktarx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _ParaSim, _DÖvizSim + onuncukaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else

                    e.Graphics.DrawString(_BFİYATx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x1, _BSaat + onuncukaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_Bky2yx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + onuncukaryukseklik, FormatStrim)
                End If


                If _x16 = 0 Then
                Else
                    ' Columns 4 and 3 (_BKy1ax and _Bky3x) are drawn without FormatStrim. They are
                    ' left-aligned, starting at _y16 and _y17.
                    e.Graphics.DrawString(_BKy1ax, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y16, _x16 + onuncukaryukseklik)
                End If

                If _x17 = 0 Then
                Else
                    e.Graphics.DrawString(_Bky3x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y17, _x17 + onuncukaryukseklik)
                End If


                CurrentPrice = CurrentPrice + _Bky2yx
                onuncukaryukseklik = onuncukaryukseklik + 20
                toplamsayida = toplamsayida + n
            Next

            If _y2 = 0 Then
            Else
                e.Graphics.DrawString(BToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3, _y2, FormatStrim)
            End If

            If _x18 = 0 Then
            Else
                e.Graphics.DrawString(Bİskonto.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y18, _x18, FormatStrim)
            End If

            If _x19 = 0 Then
            Else
                e.Graphics.DrawString(BNetToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y19, _x19, FormatStrim)
            End If

            If _y3 = 0 Then
            Else
                e.Graphics.DrawString(BKDV.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x4, _y3, FormatStrim)
            End If


            If _x21 = 0 Or BKdv1.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv1.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y21, _x21, FormatStrim)
            End If


            If _x22 = 0 Or BKdv8.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv8.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y22, _x22, FormatStrim)
            End If

            If _x23 = 0 Or BKdv18.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv18.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y23, _x23, FormatStrim)
            End If

            If _x20 = 0 Then
            Else
                e.Graphics.DrawString(BTevkifat.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y20, _x20, FormatStrim)
            End If

            e.Graphics.DrawString(BYekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4, FormatStrim)

            If _y5 = 0 Then
            Else
                e.Graphics.DrawString(yyekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x6, _y5)
            End If


            If _BAçıklama2 = 0 Or OTVTUTAR.Text = 0 Then
            Else
                e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _OTVTIPI, _BAçıklama2, FormatStrim)
            End If

            ' For Sayi = 200, eleven rows put this line at offset 220.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + onuncukaryukseklik)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + onuncukaryukseklik, FormatStrim)
        End If

        ' Page 10 ends the job when Sayi <= 210.
        If CurrentLine = 10 Then
            If Sayi <= 210 Then
                CurrentLine = 1
                e.HasMorePages = False
            Else
                ' Page 11 follows only when Sayi ≥ 211.
                CurrentLine = CurrentLine + 1
                e.HasMorePages = True
            End If
            Exit Sub

        ElseIf CurrentLine = 11 Then

            ' Page 11 covers rows 211–231.
            If Sayi >= 231 Then xtx = 231
            ' For Sayi = 225, rows 211–225 fill fifteen slots.
            If Sayi < 231 Then xtx = Sayi

            ' Carried in on page 11: rows 1–210.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR - 20)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 - 20, FormatStrim)

            ' Row 211 is Rows(210).
            For o = 211 To xtx
                Dim _Bky2x = FormTable3.Rows(o - 1).ItemArray(1).ToString
                Dim _Bky1x = FormTable3.Rows(o - 1).ItemArray(2).ToString
                Dim _Bky3x = FormTable3.Rows(o - 1).ItemArray(3).ToString
                Dim _BKy1ax = FormTable3.Rows(o - 1).ItemArray(4).ToString
                Dim _BMiktarx = FormTable3.Rows(o - 1).ItemArray(5).ToString
                If MiktarDetayı.Text = "" Then
                Else
                    _BMiktarx = CSng(_BMiktarx).ToString("N" + MiktarDetayı.Text)
                End If
                Dim _BFİYATx = FormTable3.Rows(o - 1).ItemArray(6).ToString
                Dim _Bky2yx = FormTable3.Rows(o - 1).ItemArray(7).ToString
                _BFİYATx = CDbl(_BFİYATx).ToString("N4")
                If _BCariSay = 2 Then
                    _BFİYATx = CDbl(_BFİYATx).ToString("N2")
                Else
                End If
                _Bky2yx = CDbl(_Bky2yx).ToString("N2")

                If _BYekün = 0 Then
                Else
                    e.Graphics.DrawString(_Bky2x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _yyekün, _BYekün + onbirincikaryukseklik)
                End If

                e.Graphics.DrawString(_Bky1x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + onbirincikaryukseklik)

                If _BMiktarx = "0" Then
                Else
                    ' The quantity is right-aligned at _ParaSim, so whole and decimal quantities
                    ' end on the same x.
                    e.Graphics.DrawString(_BMiktarx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _ParaSim, _DÖvizSim + onbirincikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else

                    e.Graphics.DrawString(_BFİYATx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x1, _BSaat + onbirincikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_Bky2yx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + onbirincikaryukseklik, FormatStrim)
                End If


                If _x16 = 0 Then
                Else
                    e.Graphics.DrawString(_BKy1ax, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y16, _x16 + onbirincikaryukseklik)
                End If

                If _x17 = 0 Then
                Else
                    e.Graphics.DrawString(_Bky3x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y17, _x17 + onbirincikaryukseklik)
                End If


                CurrentPrice = CurrentPrice + _Bky2yx
                onbirincikaryukseklik = onbirincikaryukseklik + 20
                toplamsayida = toplamsayida + o
            Next

            If _y2 = 0 Then
            Else
                e.Graphics.DrawString(BToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3, _y2, FormatStrim)
            End If

            If _x18 = 0 Then
            Else
                e.Graphics.DrawString(Bİskonto.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y18, _x18, FormatStrim)
            End If

            If _x19 = 0 Then
            Else
                e.Graphics.DrawString(BNetToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y19, _x19, FormatStrim)
            End If

            If _y3 = 0 Then
            Else
                e.Graphics.DrawString(BKDV.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x4, _y3, FormatStrim)
            End If


            If _x21 = 0 Or BKdv1.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv1.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y21, _x21, FormatStrim)
            End If


            If _x22 = 0 Or BKdv8.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv8.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y22, _x22, FormatStrim)
            End If

            If _x23 = 0 Or BKdv18.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv18.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y23, _x23, FormatStrim)
            End If

            If _x20 = 0 Then
            Else
                e.Graphics.DrawString(BTevkifat.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y20, _x20, FormatStrim)
            End If

            e.Graphics.DrawString(BYekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4, FormatStrim)

            If _y5 = 0 Then
            Else
                e.Graphics.DrawString(yyekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x6, _y5)
            End If


            If _BAçıklama2 = 0 Or OTVTUTAR.Text = 0 Then
            Else
                e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _OTVTIPI, _BAçıklama2, FormatStrim)
            End If

            ' For Sayi = 225, fifteen rows put this line at offset 300.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + onbirincikaryukseklik)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + onbirincikaryukseklik, FormatStrim)
        End If

        ' Page 11 ends the job when Sayi <= 231.
        If CurrentLine = 11 Then
            If Sayi <= 231 Then
                CurrentLine = 1
                e.HasMorePages = False
            Else
                ' Sayi = 232 or more continues on page 12.
                CurrentLine = CurrentLine + 1
                e.HasMorePages = True
            End If
            Exit Sub

        ElseIf CurrentLine = 12 Then

            ' Page 12 covers rows 232–252.
            If Sayi >= 252 Then xtx = 252
            ' For Sayi = 240, rows 232–240 fill nine slots.
            If Sayi < 252 Then xtx = Sayi

            ' Carried in on page 12: rows 1–231.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR - 20)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 - 20, FormatStrim)

            ' Row 232 is Rows(231).
            For p = 232 To xtx
                Dim _Bky2x = FormTable3.Rows(p - 1).ItemArray(1).ToString
                Dim _Bky1x = FormTable3.Rows(p - 1).ItemArray(2).ToString
                Dim _Bky3x = FormTable3.Rows(p - 1).ItemArray(3).ToString
                Dim _BKy1ax = FormTable3.Rows(p - 1).ItemArray(4).ToString
                Dim _BMiktarx = FormTable3.Rows(p - 1).ItemArray(5).ToString
                If MiktarDetayı.Text = "" Then
                Else
                    _BMiktarx = CSng(_BMiktarx).ToString("N" + MiktarDetayı.Text)
                End If
                Dim _BFİYATx = FormTable3.Rows(p - 1).ItemArray(6).ToString
                Dim _Bky2yx = FormTable3.Rows(p - 1).ItemArray(7).ToString
                _BFİYATx = CDbl(_BFİYATx).ToString("N4")
                If _BCariSay = 2 Then
                    _BFİYATx = CDbl(_BFİYATx).ToString("N2")
                Else
                End If
                _Bky2yx = CDbl(_Bky2yx).ToString("N2")

                If _BYekün = 0 Then
                Else
                    e.Graphics.DrawString(_Bky2x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _yyekün, _BYekün + onikincikaryukseklik)
                End If

                e.Graphics.DrawString(_Bky1x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + onikincikaryukseklik)

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_BMiktarx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _ParaSim, _DÖvizSim + onikincikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else

                    e.Graphics.DrawString(_BFİYATx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x1, _BSaat + onikincikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_Bky2yx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + onikincikaryukseklik, FormatStrim)
                End If


                If _x16 = 0 Then
                Else
                    e.Graphics.DrawString(_BKy1ax, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y16, _x16 + onikincikaryukseklik)
                End If

                If _x17 = 0 Then
                Else
                    e.Graphics.DrawString(_Bky3x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y17, _x17 + onikincikaryukseklik)
                End If


                CurrentPrice = CurrentPrice + _Bky2yx
                onikincikaryukseklik = onikincikaryukseklik + 20
                toplamsayida = toplamsayida + p
            Next

            If _y2 = 0 Then
            Else
                e.Graphics.DrawString(BToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3, _y2, FormatStrim)
            End If

            If _x18 = 0 Then
            Else
                e.Graphics.DrawString(Bİskonto.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y18, _x18, FormatStrim)
            End If

            If _x19 = 0 Then
            Else
                e.Graphics.DrawString(BNetToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y19, _x19, FormatStrim)
            End If

            If _y3 = 0 Then
            Else
                e.Graphics.DrawString(BKDV.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x4, _y3, FormatStrim)
            End If


            If _x21 = 0 Or BKdv1.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv1.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y21, _x21, FormatStrim)
            End If


            If _x22 = 0 Or BKdv8.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv8.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y22, _x22, FormatStrim)
            End If

            If _x23 = 0 Or BKdv18.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv18.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y23, _x23, FormatStrim)
            End If

            If _x20 = 0 Then
            Else
                e.Graphics.DrawString(BTevkifat.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y20, _x20, FormatStrim)
            End If

            e.Graphics.DrawString(BYekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4, FormatStrim)

            If _y5 = 0 Then
            Else
                e.Graphics.DrawString(yyekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x6, _y5)
            End If


            If _BAçıklama2 = 0 Or OTVTUTAR.Text = 0 Then
            Else
                e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _OTVTIPI, _BAçıklama2, FormatStrim)
            End If

            ' For Sayi = 240, nine rows put this line at offset 180.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + onikincikaryukseklik)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + onikincikaryukseklik, FormatStrim)
        End If


        ' Page 12 ends the job when Sayi <= 252.
        If CurrentLine = 12 Then
            If Sayi <= 252 Then
                CurrentLine = 1
                e.HasMorePages = False
            Else
                ' Page 13 follows only when Sayi ≥ 253.
                CurrentLine = CurrentLine + 1
                e.HasMorePages = True
            End If
            Exit Sub

        ElseIf CurrentLine = 13 Then

            ' Page 13 covers rows 253–273.
            If Sayi >= 273 Then xtx = 273
            ' For Sayi = 260, rows 253–260 fill eight slots.
            If Sayi < 273 Then xtx = Sayi

            ' Carried in on page 13: rows 1–252.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR - 20)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 - 20, FormatStrim)

            ' Row 253 is Rows(252).
            For r = 253 To xtx
                Dim _Bky2x = FormTable3.Rows(r - 1).ItemArray(1).ToString
                Dim _Bky1x = FormTable3.Rows(r - 1).ItemArray(2).ToString
                Dim _Bky3x = FormTable3.Rows(r - 1).ItemArray(3).ToString
                Dim _BKy1ax = FormTable3.Rows(r - 1).ItemArray(4).ToString
                Dim _BMiktarx = FormTable3.Rows(r - 1).ItemArray(5).ToString
                If MiktarDetayı.Text = "" Then
                Else
                    _BMiktarx = CSng(_BMiktarx).ToString("N" + MiktarDetayı.Text)
                End If
                Dim _BFİYATx = FormTable3.Rows(r - 1).ItemArray(6).ToString
                Dim _Bky2yx = FormTable3.Rows(r - 1).ItemArray(7).ToString
                _BFİYATx = CDbl(_BFİYATx).ToString("N4")
                If _BCariSay = 2 Then
                    _BFİYATx = CDbl(_BFİYATx).ToString("N2")
                Else
                End If
                _Bky2yx = CDbl(_Bky2yx).ToString("N2")

                If _BYekün = 0 Then
                Else
                    e.Graphics.DrawString(_Bky2x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _yyekün, _BYekün + onucuncucikaryukseklik)
                End If

                e.Graphics.DrawString(_Bky1x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + onucuncucikaryukseklik)

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_BMiktarx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _ParaSim, _DÖvizSim + onucuncucikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else

                    e.Graphics.DrawString(_BFİYATx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x1, _BSaat + onucuncucikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_Bky2yx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + onucuncucikaryukseklik, FormatStrim)
                End If


                If _x16 = 0 Then
                Else
                    e.Graphics.DrawString(_BKy1ax, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y16, _x16 + onucuncucikaryukseklik)
                End If

                If _x17 = 0 Then
                Else
                    e.Graphics.DrawString(_Bky3x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y17, _x17 + onucuncucikaryukseklik)
                End If


                CurrentPrice = CurrentPrice + _Bky2yx
                onucuncucikaryukseklik = onucuncucikaryukseklik + 20
                toplamsayida = toplamsayida + r
            Next

            If _y2 = 0 Then
            Else
                e.Graphics.DrawString(BToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3, _y2, FormatStrim)
            End If

            If _x18 = 0 Then
            Else
                e.Graphics.DrawString(Bİskonto.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y18, _x18, FormatStrim)
            End If

            If _x19 = 0 Then
            Else
                e.Graphics.DrawString(BNetToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y19, _x19, FormatStrim)
            End If

            If _y3 = 0 Then
            Else
                e.Graphics.DrawString(BKDV.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x4, _y3, FormatStrim)
            End If


            If _x21 = 0 Or BKdv1.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv1.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y21, _x21, FormatStrim)
            End If


            If _x22 = 0 Or BKdv8.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv8.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y22, _x22, FormatStrim)
            End If


            If _x23 = 0 Or BKdv18.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv18.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y23, _x23, FormatStrim)
            End If


            If _x20 = 0 Then
            Else
                e.Graphics.DrawString(BTevkifat.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y20, _x20, FormatStrim)
            End If


            e.Graphics.DrawString(BYekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4, FormatStrim)

            If _y5 = 0 Then
            Else
                e.Graphics.DrawString(yyekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x6, _y5)
            End If


            If _BAçıklama2 = 0 Or OTVTUTAR.Text = 0 Then
            Else
                e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _OTVTIPI, _BAçıklama2, FormatStrim)
            End If

            ' For Sayi = 260, eight rows put this line at offset 160.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + onucuncucikaryukseklik)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + onucuncucikaryukseklik, FormatStrim)
        End If


        ' Page 13 ends the job when Sayi <= 273.
        If CurrentLine = 13 Then
            If Sayi <= 273 Then
                CurrentLine = 1
                e.HasMorePages = False
            Else
                ' Sayi = 274 or more continues on page 14.
                CurrentLine = CurrentLine + 1
                e.HasMorePages = True
            End If
            Exit Sub

        ElseIf CurrentLine = 14 Then


            ' Page 14 covers rows 274–294.
            If Sayi >= 294 Then xtx = 294
            ' For Sayi = 290, rows 274–290 fill seventeen slots.
            If Sayi < 294 Then xtx = Sayi

            ' Carried in on page 14: rows 1–273.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR - 20)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 - 20, FormatStrim)

            ' Row 274 is Rows(273).
            For s = 274 To xtx
                Dim _Bky2x = FormTable3.Rows(s - 1).ItemArray(1).ToString
                Dim _Bky1x = FormTable3.Rows(s - 1).ItemArray(2).ToString
                Dim _Bky3x = FormTable3.Rows(s - 1).ItemArray(3).ToString
                Dim _BKy1ax = FormTable3.Rows(s - 1).ItemArray(4).ToString
                Dim _BMiktarx = FormTable3.Rows(s - 1).ItemArray(5).ToString
                If MiktarDetayı.Text = "" Then
                Else
                    _BMiktarx = CSng(_BMiktarx).ToString("N" + MiktarDetayı.Text)
                End If
                Dim _BFİYATx = FormTable3.Rows(s - 1).ItemArray(6).ToString
                Dim _Bky2yx = FormTable3.Rows(s - 1).ItemArray(7).ToString
                _BFİYATx = CDbl(_BFİYATx).ToString("N4")
                If _BCariSay = 2 Then
                    _BFİYATx = CDbl(_BFİYATx).ToString("N2")
                Else
                End If
                _Bky2yx = CDbl(_Bky2yx).ToString("N2")

                If _BYekün = 0 Then
                Else
                    e.Graphics.DrawString(_Bky2x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _yyekün, _BYekün + ondorduncukaryukseklik)
                End If

                e.Graphics.DrawString(_Bky1x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + ondorduncukaryukseklik)

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_BMiktarx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _ParaSim, _DÖvizSim + ondorduncukaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else

                    e.Graphics.DrawString(_BFİYATx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x1, _BSaat + ondorduncukaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_Bky2yx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + ondorduncukaryukseklik, FormatStrim)
                End If


                If _x16 = 0 Then
                Else
                    e.Graphics.DrawString(_BKy1ax, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y16, _x16 + ondorduncukaryukseklik)
                End If

                If _x17 = 0 Then
                Else
                    e.Graphics.DrawString(_Bky3x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y17, _x17 + ondorduncukaryukseklik)
                End If


                CurrentPrice = CurrentPrice + _Bky2yx
                ondorduncukaryukseklik = ondorduncukaryukseklik + 20
                toplamsayida = toplamsayida + s
            Next

            If _y2 = 0 Then
            Else
                e.Graphics.DrawString(BToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3, _y2, FormatStrim)
            End If

            If _x18 = 0 Then
            Else
                e.Graphics.DrawString(Bİskonto.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y18, _x18, FormatStrim)
            End If

            If _x19 = 0 Then
            Else
                e.Graphics.DrawString(BNetToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y19, _x19, FormatStrim)
            End If

            If _y3 = 0 Then
            Else
                e.Graphics.DrawString(BKDV.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x4, _y3, FormatStrim)
            End If


            If _x21 = 0 Or BKdv1.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv1.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y21, _x21, FormatStrim)
            End If


            If _x22 = 0 Or BKdv8.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv8.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y22, _x22, FormatStrim)
            End If


            If _x23 = 0 Or BKdv18.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv18.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y23, _x23, FormatStrim)
            End If


            If _x20 = 0 Then
            Else
                e.Graphics.DrawString(BTevkifat.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y20, _x20, FormatStrim)
            End If

            e.Graphics.DrawString(BYekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4, FormatStrim)

            If _y5 = 0 Then
            Else
                e.Graphics.DrawString(yyekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x6, _y5)
            End If


            If _BAçıklama2 = 0 Or OTVTUTAR.Text = 0 Then
            Else
                e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _OTVTIPI, _BAçıklama2, FormatStrim)
            End If

            ' For Sayi = 290, seventeen rows put this line at offset 340.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + ondorduncukaryukseklik)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + ondorduncukaryukseklik, FormatStrim)
        End If

        ' Page 14 ends the job when Sayi <= 294.
        If CurrentLine = 14 Then
            If Sayi <= 294 Then
                CurrentLine = 1
                e.HasMorePages = False
            Else
                ' Page 15 follows only when Sayi ≥ 295.
                CurrentLine = CurrentLine + 1
                e.HasMorePages = True
            End If
            Exit Sub

        ElseIf CurrentLine = 15 Then

            ' Page 15 is the last page this method can draw; it covers rows 295–315.
            If Sayi >= 315 Then xtx = 315
            ' For Sayi = 300, rows 295–300 are drawn. For Sayi = 330, xtx = 315, and rows 316–330
            ' are not drawn on any sheet.
            If Sayi < 315 Then xtx = Sayi

            ' Carried in on page 15: rows 1–294.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR - 20)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 - 20, FormatStrim)

            ' Row 295 is Rows(294).
            For t = 295 To xtx
                Dim _Bky2x = FormTable3.Rows(t - 1).ItemArray(1).ToString
                Dim _Bky1x = FormTable3.Rows(t - 1).ItemArray(2).ToString
                Dim _Bky3x = FormTable3.Rows(t - 1).ItemArray(3).ToString
                Dim _BKy1ax = FormTable3.Rows(t - 1).ItemArray(4).ToString
                Dim _BMiktarx = FormTable3.Rows(t - 1).ItemArray(5).ToString
                If MiktarDetayı.Text = "" Then
                Else
                    _BMiktarx = CSng(_BMiktarx).ToString("N" + MiktarDetayı.Text)
                End If
                Dim _BFİYATx = FormTable3.Rows(t - 1).ItemArray(6).ToString
                Dim _Bky2yx = FormTable3.Rows(t - 1).ItemArray(7).ToString
                _BFİYATx = CDbl(_BFİYATx).ToString("N4")
                If _BCariSay = 2 Then
                    _BFİYATx = CDbl(_BFİYATx).ToString("N2")
                Else
                End If
                _Bky2yx = CDbl(_Bky2yx).ToString("N2")

                If _BYekün = 0 Then
                Else
                    e.Graphics.DrawString(_Bky2x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _yyekün, _BYekün + onbesincikaryukseklik)
                End If

                e.Graphics.DrawString(_Bky1x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + onbesincikaryukseklik)

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_BMiktarx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _ParaSim, _DÖvizSim + onbesincikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else

                    e.Graphics.DrawString(_BFİYATx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x1, _BSaat + onbesincikaryukseklik, FormatStrim)
                End If

                If _BMiktarx = "0" Then
                Else
                    e.Graphics.DrawString(_Bky2yx, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + onbesincikaryukseklik, FormatStrim)
                End If


                If _x16 = 0 Then
                Else
                    e.Graphics.DrawString(_BKy1ax, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y16, _x16 + onbesincikaryukseklik)
                End If

                If _x17 = 0 Then
                Else
                    e.Graphics.DrawString(_Bky3x, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y17, _x17 + onbesincikaryukseklik)
                End If


                ' After this loop CurrentPrice covers at most rows 1–315, even when SFATURAH holds
                ' more lines for this document.
                CurrentPrice = CurrentPrice + _Bky2yx
                onbesincikaryukseklik = onbesincikaryukseklik + 20
                toplamsayida = toplamsayida + t
            Next

            If _y2 = 0 Then
            Else
                e.Graphics.DrawString(BToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x3, _y2, FormatStrim)
            End If

            If _x18 = 0 Then
            Else
                e.Graphics.DrawString(Bİskonto.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y18, _x18, FormatStrim)
            End If

            If _x19 = 0 Then
            Else
                e.Graphics.DrawString(BNetToplam.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y19, _x19, FormatStrim)
            End If

            If _y3 = 0 Then
            Else
                e.Graphics.DrawString(BKDV.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x4, _y3, FormatStrim)
            End If


            If _x21 = 0 Or BKdv1.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv1.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y21, _x21, FormatStrim)
            End If


            If _x22 = 0 Or BKdv8.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv8.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y22, _x22, FormatStrim)
            End If


            If _x23 = 0 Or BKdv18.Text = 0 Then
            Else
                e.Graphics.DrawString(BKdv18.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y23, _x23, FormatStrim)
            End If


            If _x20 = 0 Then
            Else
                e.Graphics.DrawString(BTevkifat.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _y20, _x20, FormatStrim)
            End If


            e.Graphics.DrawString(BYekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x5, _y4, FormatStrim)

            If _y5 = 0 Then
            Else
                e.Graphics.DrawString(yyekün.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x6, _y5)
            End If


            If _BAçıklama2 = 0 Or OTVTUTAR.Text = 0 Then
            Else
                e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _OTVTIPI, _BAçıklama2, FormatStrim)
            End If

            ' With a full page 15, this line sits at offset 420 and shows the sum of rows 1–315.
            e.Graphics.DrawString("Nakli Tutar", New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _BÖdeme, _OTVTUTAR + onbesincikaryukseklik)
            toplamfiyat = CurrentPrice.ToString("N2")
            e.Graphics.DrawString(toplamfiyat, New Font(_font, _fontsize, FontStyle.Regular), New SolidBrush(Color.Black), _x2, _y1 + onbesincikaryukseklik, FormatStrim)
        End If

        ' Fifteen sheets is the limit. Both branches below set HasMorePages to False, so at most
        ' 315 lines are printed.
        If CurrentLine = 15 Then
            If Sayi <= 315 Then
                CurrentLine = 1
                e.HasMorePages = False
            Else
                CurrentLine = 1
                e.HasMorePages = False
            End If
            Exit Sub
        End If

    End Sub

End Class
