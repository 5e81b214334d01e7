' Draws an invoice one page per PrintPage call, placing each value at coordinates read from the
' first row of the FATURA_DIZAYNI layout table. Header values come from the form's text boxes and
' from text stored in the layout row. Line items come from the SFATURAH rows whose HBELGENO
' matches the document number box, printed 20 per page. The static page counter sayac and running
' total genelt carry state from one call to the next, so pages must be requested in order, as
' PrintDocument does. Each page that has more to follow ends with a carried total, Nakli Tutar,
' and the closing page prints the form's totals.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class BSfaturaEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Page layout and item rows are both reloaded on every call, so edits to either table between
    ''' pages show up on the later pages.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Only row 0 of the layout table is read, so the table must hold at least one row or
        ' Rows(0) throws.
        Dim bvcx As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim bvms As String
        Dim yh, yh2, kayit, yatay As Integer
        Dim bvcx3 As New OleDbDataAdapter("select * from FATURA_DIZAYNI", bvcx)
        bvcx.Open()
        Dim bvds As DataTable = New DataTable
        bvcx3.Fill(bvds)
        bvcx.Close()
        ' Layout values are read by fixed column index, so reordering the table's columns moves
        ' every printed field. Assigning a cell to Integer converts it, and a DBNull cell throws
        ' here.
        Dim socyy As Integer = bvds.Rows(0).ItemArray(12)
        Dim socyx As Integer = bvds.Rows(0).ItemArray(13)
        Dim unvan1y As Integer = bvds.Rows(0).ItemArray(14)
        Dim unvan1x As Integer = bvds.Rows(0).ItemArray(15)
        Dim unvan2y As Integer = bvds.Rows(0).ItemArray(16)
        Dim unvan2x As Integer = bvds.Rows(0).ItemArray(17)
        Dim vkay As Integer = bvds.Rows(0).ItemArray(18)
        Dim vkax As Integer = bvds.Rows(0).ItemArray(19)
        Dim belgekey As Integer = bvds.Rows(0).ItemArray(20)
        Dim belgekex As Integer = bvds.Rows(0).ItemArray(21)
        Dim gunx As Integer = bvds.Rows(0).ItemArray(22)
        Dim guny As Integer = bvds.Rows(0).ItemArray(23)
        Dim aymx As Integer = bvds.Rows(0).ItemArray(24)
        Dim aymy As Integer = bvds.Rows(0).ItemArray(25)
        Dim yilx As Integer = bvds.Rows(0).ItemArray(26)
        Dim yily As Integer = bvds.Rows(0).ItemArray(27)
        Dim tarihx As Integer = bvds.Rows(0).ItemArray(28)
        Dim tarihy As Integer = bvds.Rows(0).ItemArray(29)
        ' The header draws the document number, day, month, year and the Tarih label with these
        ' columns 2 through 11.
        Dim belgekey2 As Integer = bvds.Rows(0).ItemArray(2)
        Dim belgekex2 As Integer = bvds.Rows(0).ItemArray(3)
        Dim guny2 As Integer = bvds.Rows(0).ItemArray(4)
        Dim gunx2 As Integer = bvds.Rows(0).ItemArray(5)
        Dim aymy2 As Integer = bvds.Rows(0).ItemArray(6)
        Dim aymx2 As Integer = bvds.Rows(0).ItemArray(7)
        Dim yily2 As Integer = bvds.Rows(0).ItemArray(8)
        Dim yilx2 As Integer = bvds.Rows(0).ItemArray(9)
        Dim tarihy2 As Integer = bvds.Rows(0).ItemArray(10)
        Dim tarihx2 As Integer = bvds.Rows(0).ItemArray(11)
        Dim urunkoduy As Integer = bvds.Rows(0).ItemArray(30)
        Dim urunkodux As Integer = bvds.Rows(0).ItemArray(31)
        Dim urunaciklamay As Integer = bvds.Rows(0).ItemArray(32)
        Dim urunaciklamax As Integer = bvds.Rows(0).ItemArray(33)
        Dim miktary As Integer = bvds.Rows(0).ItemArray(34)
        Dim miktarx As Integer = bvds.Rows(0).ItemArray(35)
        Dim fiyaty As Integer = bvds.Rows(0).ItemArray(36)
        Dim fiyatx As Integer = bvds.Rows(0).ItemArray(37)
        Dim tutary As Integer = bvds.Rows(0).ItemArray(38)
        Dim tutarx As Integer = bvds.Rows(0).ItemArray(39)
        Dim toplamy As Integer = bvds.Rows(0).ItemArray(40)
        Dim toplamx As Integer = bvds.Rows(0).ItemArray(41)
        Dim kdvy As Integer = bvds.Rows(0).ItemArray(42)
        Dim kdvx As Integer = bvds.Rows(0).ItemArray(43)
        Dim yekuny As Integer = bvds.Rows(0).ItemArray(44)
        Dim yekunx As Integer = bvds.Rows(0).ItemArray(45)
        Dim yekun2y As Integer = bvds.Rows(0).ItemArray(46)
        Dim yekun2x As Integer = bvds.Rows(0).ItemArray(47)

        ' The odeme, saat and kirilim pairs below are all optional positions, each switched off by
        ' a y of 0.
        Dim odemeguny As Integer = bvds.Rows(0).ItemArray(48)
        Dim odemegunx As Integer = bvds.Rows(0).ItemArray(49)
        Dim odemeayy As Integer = bvds.Rows(0).ItemArray(50)
        Dim odemeayx As Integer = bvds.Rows(0).ItemArray(51)
        Dim odemeyily As Integer = bvds.Rows(0).ItemArray(52)
        Dim odemeyilx As Integer = bvds.Rows(0).ItemArray(53)
        Dim saaty As Integer = bvds.Rows(0).ItemArray(54)
        Dim saatx As Integer = bvds.Rows(0).ItemArray(55)

        Dim kirilimcevsizy As Integer = bvds.Rows(0).ItemArray(56)
        Dim kirilimcevsizx As Integer = bvds.Rows(0).ItemArray(57)
        Dim kirilimcevkapay As Integer = bvds.Rows(0).ItemArray(58)
        Dim kirilimcevkapax As Integer = bvds.Rows(0).ItemArray(59)
        Dim kirilimortay As Integer = bvds.Rows(0).ItemArray(60)
        Dim kirilimortax As Integer = bvds.Rows(0).ItemArray(61)
        Dim kirilimsoly As Integer = bvds.Rows(0).ItemArray(62)
        Dim kirilimsolx As Integer = bvds.Rows(0).ItemArray(63)
        Dim kirilimcevdisy As Integer = bvds.Rows(0).ItemArray(64)
        Dim kirilimcevdisx As Integer = bvds.Rows(0).ItemArray(65)

        ' Columns 66 to 68 and 77 to 79 hold text rather than coordinates; that text is printed as
        ' it stands at the kirilim and address positions.
        Dim urunkodux2 As String = bvds.Rows(0).ItemArray(66)
        Dim urunaciklamay2 As String = bvds.Rows(0).ItemArray(67)
        Dim miktarfix2 As String = bvds.Rows(0).ItemArray(68)
        Dim miktar2y As Integer = bvds.Rows(0).ItemArray(69)
        Dim miktar2x As Integer = bvds.Rows(0).ItemArray(70)
        Dim capay As Integer = bvds.Rows(0).ItemArray(80)
        Dim capax As Integer = bvds.Rows(0).ItemArray(81)
        Dim adresy As Integer = bvds.Rows(0).ItemArray(71)
        Dim adresx As Integer = bvds.Rows(0).ItemArray(72)
        Dim caddey As Integer = bvds.Rows(0).ItemArray(73)
        Dim caddex As Integer = bvds.Rows(0).ItemArray(74)
        Dim ilcey As Integer = bvds.Rows(0).ItemArray(75)
        Dim ilcex As Integer = bvds.Rows(0).ItemArray(76)
        Dim adres As String = bvds.Rows(0).ItemArray(77)
        Dim cadde As String = bvds.Rows(0).ItemArray(78)
        Dim ilce As String = bvds.Rows(0).ItemArray(79)

        Dim odemeacx As Integer = bvds.Rows(0).ItemArray(82)
        Dim odemeacy As Integer = bvds.Rows(0).ItemArray(83)
        Dim odemealtx As Integer = bvds.Rows(0).ItemArray(84)
        Dim odemealty As Integer = bvds.Rows(0).ItemArray(85)
        Dim odemefinansx As Integer = bvds.Rows(0).ItemArray(86)
        Dim odemefinansy As Integer = bvds.Rows(0).ItemArray(87)
        Dim kdv1y As Integer = bvds.Rows(0).ItemArray(88)
        Dim kdv1x As Integer = bvds.Rows(0).ItemArray(89)
        Dim kdv8y As Integer = bvds.Rows(0).ItemArray(90)
        Dim kdv8x As Integer = bvds.Rows(0).ItemArray(91)
        Dim kdv18y As Integer = bvds.Rows(0).ItemArray(92)
        Dim kdv18x As Integer = bvds.Rows(0).ItemArray(93)

        ' Every string on the page is drawn in 10-point Tahoma and black. The header builds a new
        ' Font and brush for each field, and the item rows share one pair.
        Dim rfont As String = "Tahoma"
        Dim rboyut As Integer = "10"
        ' A y value of 0 in the layout turns a field off: the If branch is empty and only the Else
        ' draws. Fields with no such test, such as the two Ünvan lines, always print, even at 0,0.
        If socyy = 0 Then
        Else : e.Graphics.DrawString(BCariKodu.Text, New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), socyx, socyy)
        End If
        e.Graphics.DrawString(BÜnvan1.Text, New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), unvan1x, unvan1y)
        e.Graphics.DrawString(Bünvan2.Text, New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), unvan2x, unvan2y)
        ' The document number prints only when its y is set, and then at the position from columns
        ' 2 and 3.
        If belgekey2 = 0 Then
        Else : e.Graphics.DrawString(BBelgeNo.Text, New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), belgekex2, belgekey2)
        End If

        ' Day, month and year print unconditionally at their header positions from columns 4
        ' through 9.
        e.Graphics.DrawString(BGün.Text, New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), gunx2, guny2)
        e.Graphics.DrawString(BAy.Text, New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), aymx2, aymy2)
        e.Graphics.DrawString(BYıl.Text, New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), yilx2, yily2)
        If tarihy2 = 0 Then
        Else : e.Graphics.DrawString("Tarih", New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), tarihx2, tarihy2)
        End If

        ' The odeme date repeats BGün, BAy and BYıl, so when shown it always matches the header
        ' date.
        If odemeguny = 0 Then
        Else : e.Graphics.DrawString(BGün.Text, New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), odemegunx, odemeguny)
        End If
        If odemeayy = 0 Then
        Else : e.Graphics.DrawString(BAy.Text, New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), odemeayx, odemeayy)
        End If
        If odemeyily = 0 Then
        Else : e.Graphics.DrawString(BYıl.Text, New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), odemeyilx, odemeyily)
        End If
        If saaty = 0 Then
        Else : e.Graphics.DrawString(BSaat.Text, New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), saatx, saaty)
        End If
        If kirilimcevsizy = 0 Then
        Else : e.Graphics.DrawString(BAçıklama1.Text, New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), kirilimcevsizx, kirilimcevsizy)
        End If
        If kirilimcevkapay = 0 Then
        Else : e.Graphics.DrawString(BAçıklama2.Text, New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), kirilimcevkapax, kirilimcevkapay)
        End If
        If kirilimortay = 0 Then
        Else : e.Graphics.DrawString(urunkodux2, New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), kirilimortax, kirilimortay)
        End If
        If kirilimsoly = 0 Then
        Else : e.Graphics.DrawString(urunaciklamay2, New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), kirilimsolx, kirilimsoly)
        End If
        If kirilimcevdisy = 0 Then
        Else : e.Graphics.DrawString(miktarfix2, New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), kirilimcevdisx, kirilimcevdisy)
        End If
        If adresy = 0 Then
        Else : e.Graphics.DrawString(adres, New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), adresx, adresy)
        End If
        If caddey = 0 Then
        Else : e.Graphics.DrawString(cadde, New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), caddex, caddey)
        End If
        If ilcey = 0 Then
        Else : e.Graphics.DrawString(ilce, New Font(rfont, rboyut, FontStyle.Regular), New SolidBrush(Color.Black), ilcex, ilcey)
        End If
        ' Far alignment makes x the right edge of the text, so amounts of different widths line up
        ' on their last digit.
        Dim pStringdorme As New StringFormat()
        pStringdorme.Alignment = Drawing.StringAlignment.Far
        Dim bvcx1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The ? is an OleDb positional parameter, so the value is bound by order and the name
        ' @HBELGENO is not matched against it.
        Dim bvcx2 As New OleDbDataAdapter("select * from SFATURAH " & "where HBELGENO=?", bvcx1)
        bvcx2.SelectCommand.Parameters.AddWithValue("@HBELGENO", BBelgeNo.Text)
        bvcx1.Open()
        Dim bvdt As DataTable = New DataTable
        bvcx2.Fill(bvdt)
        bvcx1.Close()
        Dim bvno As Integer = bvdt.Rows.Count

        ' With no rows the header is already drawn; leaving before HasMorePages is set ends the
        ' job after this one page.
        If bvno = 0 Or bvno = -1 Then
            MsgBox(BBelgeNo.Text & " Nolu belgenin hareketleri bulunamadı.")
            Exit Sub
        End If
        ' Static locals persist across PrintPage calls on this form: sayac is the number of the
        ' page being drawn and genelt the sum of amounts printed so far. sayac is set back to 1
        ' only where HasMorePages is set False.
        Static sayac As Integer = 1
        Static genelt As Double = 0
        bvms = ""
        Dim d, bvstok, bvmiktar, urunkodu, tsatir, bvstokkod, bvstokadi As String
        Dim bvy As Double
        Dim rsatirfont As New Font(rfont, rboyut, FontStyle.Regular)
        Dim rsatirfirca As New SolidBrush(Color.Black)
        ' genelt starts over only on page one, so each job that begins at sayac = 1 restarts its
        ' carried total.
        If sayac = 1 Then
            genelt = 0
            ' yh2 caps page one at 20 rows: 7 rows give 7, 45 rows give 20.
            If bvno >= 20 Then yh2 = 20
            If bvno < 20 Then yh2 = bvno
            For yh = 1 To yh2

                ' The row index is yh - 1 because the loop counts from 1. SFATURAH columns 1
                ' through 7 are read by position.
                bvstokkod = bvdt.Rows(yh - 1).ItemArray(1).ToString()
                bvstokadi = bvdt.Rows(yh - 1).ItemArray(2).ToString
                bvstok = bvdt.Rows(yh - 1).ItemArray(3).ToString()
                bvmiktar = bvdt.Rows(yh - 1).ItemArray(4).ToString

                urunkodu = bvdt.Rows(yh - 1).ItemArray(5).ToString
                tsatir = bvdt.Rows(yh - 1).ItemArray(6).ToString
                d = bvdt.Rows(yh - 1).ItemArray(7).ToString

                ' CDbl parses with the current culture. An empty or non-numeric field throws here.
                bvy = CDbl(tsatir)
                ' tsatir is shown with four decimals and d with two; under en-US formatting a d of
                ' 1234.5 becomes 1,234.50.
                tsatir = bvy.ToString("N4")
                bvy = CDbl(d)
                d = bvy.ToString("N2")

                ' Each row sits kayit units below the layout's first-row y; kayit is 0 for row 1
                ' and grows by 20, so row 5 lands 80 units down.
                If urunkoduy = 0 Then
                Else : e.Graphics.DrawString(bvstokkod, rsatirfont, rsatirfirca, urunkodux, urunkoduy + kayit)
                End If
                e.Graphics.DrawString(bvstokadi, rsatirfont, rsatirfirca, urunaciklamax, urunaciklamay + kayit)
                ' Column 5 prints right-aligned at the miktar position, and column 4 goes to the
                ' optional miktar2 position.
                e.Graphics.DrawString(urunkodu, rsatirfont, rsatirfirca, miktarx, miktary + kayit, pStringdorme)
                e.Graphics.DrawString(tsatir, rsatirfont, rsatirfirca, fiyatx, fiyaty + kayit, pStringdorme)
                e.Graphics.DrawString(d, rsatirfont, rsatirfirca, tutarx, tutary + kayit, pStringdorme)
                If miktar2y = 0 Then
                Else : e.Graphics.DrawString(bvmiktar, rsatirfont, rsatirfirca, miktar2x, miktar2y + kayit)
                End If
                If capay = 0 Then
                Else : e.Graphics.DrawString(bvstok, rsatirfont, rsatirfirca, capax, capay + kayit)
                End If


                ' genelt adds each row's amount taken from the N2 text of d, so the carried total
                ' is the sum of the amounts as printed.
                genelt += d
                kayit = kayit + 20
                yatay = yatay + yh
            Next
            ' Fewer than 20 rows fit on one page, so the totals go straight to their layout
            ' positions. At 20 or more, the page ends with the carried total instead; exactly 20
            ' rows leaves page two with only the carried total and the totals.
            If bvno < 20 Then
                e.Graphics.DrawString(BToplam.Text, rsatirfont, rsatirfirca, toplamx, toplamy, pStringdorme)
                If kdvy = 0 Then
                Else : e.Graphics.DrawString(BKDV.Text, rsatirfont, rsatirfirca, kdvx, kdvy, pStringdorme)
                End If
                If kdv1y = 0 Then
                Else : e.Graphics.DrawString(BKdv1.Text, rsatirfont, rsatirfirca, kdv1x, kdv1y, pStringdorme)
                End If
                If kdv8y = 0 Then
                Else : e.Graphics.DrawString(BKdv8.Text, rsatirfont, rsatirfirca, kdv8x, kdv8y, pStringdorme)
                End If
                If kdv18y = 0 Then
                Else : e.Graphics.DrawString(BKdv18.Text, rsatirfont, rsatirfirca, kdv18x, kdv18y, pStringdorme)
                End If
                e.Graphics.DrawString(BYekün.Text, rsatirfont, rsatirfirca, yekunx, yekuny, pStringdorme)
                e.Graphics.DrawString(yyekün.Text, rsatirfont, rsatirfirca, yekun2x, yekun2y)
            Else : e.Graphics.DrawString("Nakli Tutar", rsatirfont, rsatirfirca, urunaciklamax, urunaciklamay + kayit)
                ' The carried total lands just under the last row: after 20 rows kayit is 400, so
                ' it prints at tutary + 400.
                bvy = genelt
                bvms = bvy.ToString("N2")
                e.Graphics.DrawString(bvms, rsatirfont, rsatirfirca, tutarx, tutary + kayit, pStringdorme)

            End If
            sayac = sayac + 1
            ' After page one sayac is 2; the job stops here only for under 20 rows, otherwise the
            ' next call enters with sayac = 2.
            If sayac = 2 And bvno < 20 Then
                sayac = 1 : e.HasMorePages = False
            Else : e.HasMorePages = True
            End If

        Else
            ' This branch runs when sayac is 2 but the current query returns fewer than 20 rows;
            ' it ends the job without drawing any items.
            If sayac = 2 And bvno < 20 Then
                sayac = 1 : e.HasMorePages = False
            Else
                If sayac >= 2 Then
                    ' Each later page prints the next 20 rows: page two rows 21 through 40, page
                    ' three rows 41 through 60, and so on.
                    If bvno >= sayac * 20 Then yh = sayac * 20
                    ' For 45 rows on page three, sayac * 20 is 60, so yh stops at 45.
                    If bvno < sayac * 20 Then yh = bvno
                    ' The carried total of the earlier pages is printed one 20-unit line above the
                    ' first row position of the page.
                    e.Graphics.DrawString("Nakli Tutar", rsatirfont, rsatirfirca, urunaciklamax, urunaciklamay - 20)
                    bvy = genelt
                    bvms = bvy.ToString("N2")
                    e.Graphics.DrawString(bvms, rsatirfont, rsatirfirca, tutarx, tutary - 20, pStringdorme)

                    ' Row numbers are absolute, so page three runs yh2 from 41. yatay starts at 0
                    ' on each call, which puts the page's first row at the same y as row 1 on page
                    ' one.
                    For yh2 = (sayac - 1) * 20 + 1 To yh

                        bvstokkod = bvdt.Rows(yh2 - 1).ItemArray(1).ToString
                        bvstokadi = bvdt.Rows(yh2 - 1).ItemArray(2).ToString()
                        bvstok = bvdt.Rows(yh2 - 1).ItemArray(3).ToString()
                        bvmiktar = bvdt.Rows(yh2 - 1).ItemArray(4).ToString

                        urunkodu = bvdt.Rows(yh2 - 1).ItemArray(5).ToString
                        tsatir = bvdt.Rows(yh2 - 1).ItemArray(6).ToString
                        d = bvdt.Rows(yh2 - 1).ItemArray(7).ToString

                        bvy = CDbl(tsatir)
                        tsatir = bvy.ToString("N4")
                        bvy = CDbl(d)
                        d = bvy.ToString("N2")


                        ' Rows on later pages use yatay as the offset, growing by 20 per row in
                        ' the same way kayit does on page one.
                        If urunkoduy = 0 Then
                        Else : e.Graphics.DrawString(bvstokkod, rsatirfont, rsatirfirca, urunkodux, urunkoduy + yatay)
                        End If

                        e.Graphics.DrawString(bvstokadi, rsatirfont, rsatirfirca, urunaciklamax, urunaciklamay + yatay)
                        e.Graphics.DrawString(urunkodu, rsatirfont, rsatirfirca, miktarx, miktary + yatay, pStringdorme)
                        e.Graphics.DrawString(tsatir, rsatirfont, rsatirfirca, fiyatx, fiyaty + yatay, pStringdorme)
                        e.Graphics.DrawString(d, rsatirfont, rsatirfirca, tutarx, tutary + yatay, pStringdorme)
                        If miktar2y = 0 Then
                        Else : e.Graphics.DrawString(bvmiktar, rsatirfont, rsatirfirca, miktar2x, miktar2y + yatay)
                        End If

                        If capay = 0 Then
                        Else : e.Graphics.DrawString(bvstok, rsatirfont, rsatirfirca, capax, capay + yatay)
                        End If
                        ' genelt keeps adding across pages because it is static, so each carried
                        ' total includes all earlier pages.
                        genelt += d
                        yatay = yatay + 20
                        kayit = kayit + yh2
                    Next
                    ' More rows remain only when bvno exceeds this page's last row number; exactly
                    ' 40 rows ends page two with the totals, not a third page.
                    If bvno > sayac * 20 Then
                        e.Graphics.DrawString("Nakli Tutar", rsatirfont, rsatirfirca, urunaciklamax, urunaciklamay + yatay)
                        bvy = genelt
                        bvms = bvy.ToString("N2")
                        e.Graphics.DrawString(bvms, rsatirfont, rsatirfirca, tutarx, tutary + yatay, pStringdorme)
                        ' Leaving here skips the totals block, which prints only on the page that
                        ' holds the last row.
                        sayac = sayac + 1 : e.HasMorePages = True
                        Exit Sub
                    End If
                    ' The last page uses fixed offsets from toplamy instead of the layout's kdvy and
                    ' yekuny. Labels go 200 units left of toplamx, 20 units apart. The per-rate
                    ' KDV fields are not printed on this page.
                    e.Graphics.DrawString(BToplam.Text, rsatirfont, rsatirfirca, toplamx, toplamy, pStringdorme)
                    ' Values sit at toplamy, toplamy + 60 and toplamy + 100, matching the Toplam,
                    ' Kdv % 18 and Yekün labels. The İskonto, NetToplam and Tevkifat label rows
                    ' have no value beside them.
                    e.Graphics.DrawString(BKDV.Text, rsatirfont, rsatirfirca, kdvx, toplamy + 60, pStringdorme)
                    e.Graphics.DrawString(BYekün.Text, rsatirfont, rsatirfirca, yekunx, toplamy + 100, pStringdorme)
                    ' yyekün keeps its own layout position from columns 46 and 47 and is drawn
                    ' left-aligned.
                    e.Graphics.DrawString(yyekün.Text, rsatirfont, rsatirfirca, yekun2x, yekun2y)
                    e.Graphics.DrawString("Toplam", rsatirfont, rsatirfirca, toplamx - 200, toplamy)
                    e.Graphics.DrawString("İskonto", rsatirfont, rsatirfirca, toplamx - 200, toplamy + 20)
                    e.Graphics.DrawString("NetToplam", rsatirfont, rsatirfirca, toplamx - 200, toplamy + 40)
                    e.Graphics.DrawString("Kdv % 18", rsatirfont, rsatirfirca, toplamx - 200, toplamy + 60)
                    e.Graphics.DrawString("Tevkifat 5/10", rsatirfont, rsatirfirca, toplamx - 200, toplamy + 80)
                    e.Graphics.DrawString("Yekün", rsatirfont, rsatirfirca, toplamx - 200, toplamy + 100)

                    ' Resetting sayac makes the next job start at page one and clear genelt.
                    sayac = 1 : e.HasMorePages = False
                End If
            End If
        End If
        ' Releases the row font and brush shared by the item loops of this call.
        rsatirfont.Dispose() : rsatirfirca.Dispose()
    End Sub
End Class
