' Prints the invoice shown on this form across one or more pages. Each field's position comes from
' the first row of FATURA_DIZAYNI, and the item lines come from AFATURAH for the document number
' in BBelgeNo. Header values are taken from the form's text boxes and redrawn on every page, while
' item lines print twenty per page. When the rows run onto another page, a carried total ("Nakli
' Tutar") is printed under the last row of the full page and again at the top of the next one. Two
' Static locals carry the page counter and running total between calls, so each call depends on
' the one before it in the same job, and the counter has to be back at 1 when a job ends.
Imports System.Data.OleDb
Partial Public Class AfaturaDegistir
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Runs once per printed page. Each call reads the layout and item rows from the database again
  ''' before drawing anything.
  ''' </summary>
  Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
    Dim i As Integer
    ' DATA.mdb is a relative path, so it is resolved against the process's current directory. The
    ' item query below uses the same path.
    Dim co As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
    Dim da As New OleDbDataAdapter("select * from FATURA_DIZAYNI", co)
    co.Open()
    Dim dt As New DataTable()
    da.Fill(dt)
    co.Close()
    ' Only the first layout row is used, so the table needs at least one row. Columns are read by
    ' position, so the table's column order decides which coordinate each variable receives, and
    ' each cell is converted to Integer implicitly.
    Dim MLY As Integer = dt.Rows(0).ItemArray(12)
    Dim MLX As Integer = dt.Rows(0).ItemArray(13)
    Dim ÜST1Y As Integer = dt.Rows(0).ItemArray(14)
    Dim ÜST1X As Integer = dt.Rows(0).ItemArray(15)
    Dim ÜST2Y As Integer = dt.Rows(0).ItemArray(16)
    Dim ÜST2X As Integer = dt.Rows(0).ItemArray(17)
    Dim ADRES1Y As Integer = dt.Rows(0).ItemArray(18)
    Dim ADRES1X As Integer = dt.Rows(0).ItemArray(19)
    Dim ADRES2Y As Integer = dt.Rows(0).ItemArray(20)
    Dim ADRES2X As Integer = dt.Rows(0).ItemArray(21)
    Dim ILCEY As Integer = dt.Rows(0).ItemArray(22)
    Dim ILCEX As Integer = dt.Rows(0).ItemArray(23)
    Dim ILY As Integer = dt.Rows(0).ItemArray(24)
    Dim ILX As Integer = dt.Rows(0).ItemArray(25)
    Dim VERGIDY As Integer = dt.Rows(0).ItemArray(26)
    Dim VERGIDX As Integer = dt.Rows(0).ItemArray(27)
    Dim VERGINY As Integer = dt.Rows(0).ItemArray(28)
    Dim VERGINX As Integer = dt.Rows(0).ItemArray(29)
    Dim BELGENOY As Integer = dt.Rows(0).ItemArray(2)
    Dim BELGENOX As Integer = dt.Rows(0).ItemArray(3)
    Dim SAATY As Integer = dt.Rows(0).ItemArray(4)
    Dim SAATX As Integer = dt.Rows(0).ItemArray(5)
    Dim GÜNY As Integer = dt.Rows(0).ItemArray(6)
    Dim GÜNX As Integer = dt.Rows(0).ItemArray(7)
    Dim AYY As Integer = dt.Rows(0).ItemArray(8)
    Dim AYX As Integer = dt.Rows(0).ItemArray(9)
    Dim TARIHY As Integer = dt.Rows(0).ItemArray(10)
    Dim TARIHX As Integer = dt.Rows(0).ItemArray(11)
    Dim ACIKLAMA1Y As Integer = dt.Rows(0).ItemArray(30)
    Dim ACIKLAMA1X As Integer = dt.Rows(0).ItemArray(31)
    Dim ACIKLAMA2Y As Integer = dt.Rows(0).ItemArray(32)
    Dim ACIKLAMA2X As Integer = dt.Rows(0).ItemArray(33)
    Dim ACIKLAMA3Y As Integer = dt.Rows(0).ItemArray(34)
    Dim ACIKLAMA3X As Integer = dt.Rows(0).ItemArray(35)
    Dim ACIKLAMA4Y As Integer = dt.Rows(0).ItemArray(36)
    Dim ACIKLAMA4X As Integer = dt.Rows(0).ItemArray(37)
    Dim ACIKLAMA5Y As Integer = dt.Rows(0).ItemArray(38)
    Dim ACIKLAMA5X As Integer = dt.Rows(0).ItemArray(39)
    Dim TOPLAMY As Integer = dt.Rows(0).ItemArray(40)
    Dim TOPLAMX As Integer = dt.Rows(0).ItemArray(41)
    Dim NETTOPLAMY As Integer = dt.Rows(0).ItemArray(42)
    Dim NETTOPLAMX As Integer = dt.Rows(0).ItemArray(43)
    Dim KDV1Y As Integer = dt.Rows(0).ItemArray(44)
    Dim KDV1X As Integer = dt.Rows(0).ItemArray(45)
    Dim KDV8Y As Integer = dt.Rows(0).ItemArray(46)
    Dim KDV8X As Integer = dt.Rows(0).ItemArray(47)
    Dim KDV18Y As Integer = dt.Rows(0).ItemArray(48)
    Dim KDV18X As Integer = dt.Rows(0).ItemArray(49)
    Dim TEVKIFAT510Y As Integer = dt.Rows(0).ItemArray(50)
    Dim TEVKIFAT510X As Integer = dt.Rows(0).ItemArray(51)
    Dim YEKÜNY As Integer = dt.Rows(0).ItemArray(52)
    Dim YEKÜNX As Integer = dt.Rows(0).ItemArray(53)
    Dim yYEKÜNY As Integer = dt.Rows(0).ItemArray(54)
    Dim yYEKÜNX As Integer = dt.Rows(0).ItemArray(55)
    Dim İSKONTOY As Integer = dt.Rows(0).ItemArray(56)
    Dim İSKONTOX As Integer = dt.Rows(0).ItemArray(57)
    Dim DN1Y As Integer = dt.Rows(0).ItemArray(58)
    Dim DN1X As Integer = dt.Rows(0).ItemArray(59)
    Dim DN2Y As Integer = dt.Rows(0).ItemArray(60)
    Dim DN2X As Integer = dt.Rows(0).ItemArray(61)
    Dim DN3Y As Integer = dt.Rows(0).ItemArray(62)
    Dim DN3X As Integer = dt.Rows(0).ItemArray(63)
    Dim DN4Y As Integer = dt.Rows(0).ItemArray(64)
    Dim DN4X As Integer = dt.Rows(0).ItemArray(65)
    ' Columns 66 to 68 hold text rather than coordinates. These strings are printed as they are,
    ' further down, at the DN2, DN3 and DN4 positions.
    Dim DN1 As String = dt.Rows(0).ItemArray(66)
    Dim DN2 As String = dt.Rows(0).ItemArray(67)
    Dim DN3 As String = dt.Rows(0).ItemArray(68)
    Dim DMIKTAR11Y As Integer = dt.Rows(0).ItemArray(69)
    Dim DMIKTAR11X As Integer = dt.Rows(0).ItemArray(70)
    Dim DMIKTAR21Y As Integer = dt.Rows(0).ItemArray(80)
    Dim DMIKTAR21X As Integer = dt.Rows(0).ItemArray(81)
    Dim DMIKTAR12Y As Integer = dt.Rows(0).ItemArray(71)
    Dim DMIKTAR12X As Integer = dt.Rows(0).ItemArray(72)
    Dim DMIKTAR22Y As Integer = dt.Rows(0).ItemArray(73)
    Dim DMIKTAR22X As Integer = dt.Rows(0).ItemArray(74)
    Dim DTUTAR12Y As Integer = dt.Rows(0).ItemArray(75)
    Dim DTUTAR12X As Integer = dt.Rows(0).ItemArray(76)
    ' These three cells are read as strings and are printed as plain text at the DMIKTAR12,
    ' DMIKTAR22 and DTUTAR12 positions.
    Dim BARKODY As String = dt.Rows(0).ItemArray(77)
    Dim BARKODX As String = dt.Rows(0).ItemArray(78)
    Dim KISIT11 As String = dt.Rows(0).ItemArray(79)
    Dim VERGITUTARY As Integer = dt.Rows(0).ItemArray(82)
    Dim VERGITUTARX As Integer = dt.Rows(0).ItemArray(83)
    Dim BTOPLAMY As Integer = dt.Rows(0).ItemArray(84)
    Dim BTOPLAMX As Integer = dt.Rows(0).ItemArray(85)
    Dim BDY As Integer = dt.Rows(0).ItemArray(86)
    Dim BDX As Integer = dt.Rows(0).ItemArray(87)
    Dim TAKVİYEY As Integer = dt.Rows(0).ItemArray(88)
    Dim TAKVİYEX As Integer = dt.Rows(0).ItemArray(89)
    Dim KILMETETİRY As Integer = dt.Rows(0).ItemArray(90)
    Dim KILMETETİRX As Integer = dt.Rows(0).ItemArray(91)
    Dim GIDAY As Integer = dt.Rows(0).ItemArray(92)
    Dim GIDAX As Integer = dt.Rows(0).ItemArray(93)


    Dim fontAdı As String = "Tahoma"
    Dim boyut As Integer = CInt("10")
    ' Throughout this method, a Y value of 0 in the layout means the field is left off the page.
    ' Fields drawn without such a check are printed even when their Y is 0.
    If MLY = 0 Then

    Else

      e.Graphics.DrawString(BCariKodu.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), MLX, MLY)
    End If


    ' The two title lines and the address, district and province lines have no zero check, so they
    ' always print at their layout positions.
    e.Graphics.DrawString(BÜnvan1.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ÜST1X, ÜST1Y)
    e.Graphics.DrawString(Bünvan2.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ÜST2X, ÜST2Y)

    e.Graphics.DrawString(BAdres1.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ADRES1X, ADRES1Y)
    e.Graphics.DrawString(BAdres2.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ADRES2X, ADRES2Y)
    e.Graphics.DrawString(Bİlçe.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ILCEX, ILCEY)
    e.Graphics.DrawString(Bİl.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ILX, ILY)

    If VERGIDY = 0 Then

    Else

      e.Graphics.DrawString(BVergiDairesi.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), VERGIDX, VERGIDY)
    End If


    If VERGINY = 0 Then

    Else

      e.Graphics.DrawString(BVergiNumarası.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), VERGINX, VERGINY)
    End If
    If BELGENOY = 0 Then

    Else
      e.Graphics.DrawString(BBelgeNo.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), BELGENOX, BELGENOY)
    End If

    ' The day, month and year texts go to the coordinate pairs from columns 4 to 9 and are always
    ' printed.
    e.Graphics.DrawString(BGün.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), SAATX, SAATY)
    e.Graphics.DrawString(BAy.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), GÜNX, GÜNY)
    e.Graphics.DrawString(BYıl.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), AYX, AYY)

    If TARIHY = 0 Then

    Else
      ' When the TARIH position is set, the fixed word Tarih is printed there rather than a form
      ' value.
      e.Graphics.DrawString("Tarih", New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), TARIHX, TARIHY)
    End If
    ' This block and the next three print the day, month, year and BSaat texts a second time, at
    ' the KDV18, TEVKIFAT510, YEKÜN and yYEKÜN positions, each only when its Y is non-zero.
    If KDV18Y = 0 Then

    Else
      e.Graphics.DrawString(BGün.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), KDV18X, KDV18Y)
    End If

    If TEVKIFAT510Y = 0 Then

    Else
      e.Graphics.DrawString(BAy.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), TEVKIFAT510X, TEVKIFAT510Y)
    End If

    If YEKÜNY = 0 Then

    Else
      e.Graphics.DrawString(BYıl.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), YEKÜNX, YEKÜNY)
    End If

    If yYEKÜNY = 0 Then

    Else
      e.Graphics.DrawString(BSaat.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), yYEKÜNX, yYEKÜNY)
    End If

    If İSKONTOY = 0 Then

    Else
      e.Graphics.DrawString(BAçıklama1.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), İSKONTOX, İSKONTOY)
    End If

    If DN1Y = 0 Then

    Else

      e.Graphics.DrawString(BAçıklama2.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), DN1X, DN1Y)
    End If

    ' Each DN string is printed one slot along: DN1 at DN2's position, DN2 at DN3's and DN3 at
    ' DN4's. BAçıklama2 takes the DN1 position above.
    If DN2Y = 0 Then

    Else
      e.Graphics.DrawString(DN1, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), DN2X, DN2Y)
    End If
    If DN3Y = 0 Then

    Else

      e.Graphics.DrawString(DN2, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), DN3X, DN3Y)
    End If
    If DN4Y = 0 Then

    Else
      e.Graphics.DrawString(DN3, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), DN4X, DN4Y)
    End If

    If DMIKTAR12Y = 0 Then

    Else
      e.Graphics.DrawString(BARKODY, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), DMIKTAR12X, DMIKTAR12Y)
    End If

    If DMIKTAR22Y = 0 Then

    Else
      e.Graphics.DrawString(BARKODX, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), DMIKTAR22X, DMIKTAR22Y)
    End If

    If DTUTAR12Y = 0 Then

    Else

      e.Graphics.DrawString(KISIT11, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), DTUTAR12X, DTUTAR12Y)
    End If


    ' With Far alignment, text drawn at a point ends at its X. For the amount columns, the layout
    ' X is therefore the right edge of the text.
    Dim drawFormat As New StringFormat
    drawFormat.Alignment = StringAlignment.Far
    Dim cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")


    Dim da1 = New OleDbDataAdapter("select * from AFATURAH where HBELGENO=?", cn)
    ' OleDb matches parameters to the ? placeholders by position, so the parameter name given here
    ' plays no part in matching.
    da1.SelectCommand.Parameters.AddWithValue("@HBELGENO", BBelgeNo.Text)

    cn.Open()
    Dim dt1 = New DataTable()
    da1.Fill(dt1)
    cn.Close()
    Dim satirsayisi As Integer
    satirsayisi = dt1.Rows.Count
    ' With no item rows, only a message is shown. HasMorePages keeps its default of False, so the
    ' job ends after this page, which carries just the header fields drawn above.
    If satirsayisi = 0 Or satirsayisi = -1 Then
      MsgBox(BBelgeNo.Text & " Nolu belgenin hareketleri bulunamadı.")
    Else

      ' These two Statics keep their values between PrintPage calls on this form, so they carry
      ' the page number and the running total from each page to the next. Every other local,
      ' including the layout and the invoice lines, is read again from the database for each page.
      Static sayfasayisi As Integer = 1
      Static toplamm As Double = 0
      Dim knevi As String = ""
      Dim haneler As Integer
      Dim tutar As Double
      ' namaz is the vertical offset of the current item row on page one, and namaz2 is the offset
      ' on later pages. Both are ordinary locals, so they start at 0 on every call.
      Dim namaz As Integer
      Dim namaz1 As Integer
      Dim namaz2 As Integer
      Dim namaz3 As Integer
      ' Page one prints rows 1 to 20. Page two prints rows 21 to 40, and each later page the
      ' next 20 rows.
      If sayfasayisi = 1 Then
        ' Resetting the total here keeps a new print job from adding to the total left over from
        ' the previous job.
        toplamm = 0
        If satirsayisi >= 20 Then
          haneler = 20
        End If
        If satirsayisi < 20 Then
          haneler = satirsayisi
        End If

        ' Rows are counted from 1 and read with i - 1. Columns 1 to 7 of each AFATURAH row are
        ' read as text by position, and column 0 is not used.
        For i = 1 To haneler


          Dim bkodu As String = dt1.Rows(i - 1).ItemArray(1).ToString()
          Dim bcinsi As String = dt1.Rows(i - 1).ItemArray(2).ToString()
          Dim bnevi As String = dt1.Rows(i - 1).ItemArray(3).ToString()
          Dim bfiyat As String = dt1.Rows(i - 1).ItemArray(4).ToString()
          Dim bstoplam As String = dt1.Rows(i - 1).ItemArray(5).ToString()
          Dim kadet As String = dt1.Rows(i - 1).ItemArray(6).ToString()
          Dim kadet8 As String = dt1.Rows(i - 1).ItemArray(7).ToString()


          ' The quantity and amount texts are parsed with CDbl and reformatted using the current
          ' culture. A non-numeric value in either column throws here.
          tutar = CDbl(kadet)
          ' Page one shows column 6 with four decimals, while later pages show it with two. Column
          ' 7 always uses two.
          kadet = tutar.ToString("N4")
          tutar = CDbl(kadet8)
          kadet8 = tutar.ToString("N2")

          If ACIKLAMA1Y = 0 Then

          Else

            e.Graphics.DrawString(bkodu, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ACIKLAMA1X, ACIKLAMA1Y + namaz)
          End If
          e.Graphics.DrawString(bcinsi, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ACIKLAMA2X, ACIKLAMA2Y + namaz)


          ' Columns 5, 6 and 7 are right-aligned at their X. The code, kind, price and nevi values
          ' print left-aligned from their X.
          e.Graphics.DrawString(bstoplam, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ACIKLAMA3X, ACIKLAMA3Y + namaz, drawFormat)

          e.Graphics.DrawString(kadet, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ACIKLAMA4X, ACIKLAMA4Y + namaz, drawFormat)


          e.Graphics.DrawString(kadet8, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ACIKLAMA5X, ACIKLAMA5Y + namaz, drawFormat)
          If DMIKTAR11Y = 0 Then

          Else

            e.Graphics.DrawString(bfiyat, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), DMIKTAR11X, DMIKTAR11Y + namaz)
          End If
          If DMIKTAR21Y = 0 Then

          Else

            e.Graphics.DrawString(bnevi, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), DMIKTAR21X, DMIKTAR21Y + namaz)
          End If


          ' kadet8 is already the two-decimal text, so the running total adds the rounded value.
          ' For example, a cell of 10.006 shows as 10.01 and adds 10.01. The String-to-Double step
          ' relies on implicit conversion under the current culture.
          toplamm = toplamm + kadet8


          ' Each row sits 20 units below the one before. On a full page, row 20 is therefore 380
          ' below the base Y, and the carried total after it lands at 400.
          namaz = namaz + 20

          namaz1 = namaz1 + i
        Next
        ' With fewer than 20 rows, the whole invoice fits on page one and the totals print at
        ' their own layout positions. With 20 or more rows, only the carried total is printed,
        ' below the last row.
        If satirsayisi < 20 Then


          e.Graphics.DrawString(BToplam.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), TOPLAMX, TOPLAMY, drawFormat)

          ' On page one several totals go to positions named for other fields. İskonto goes at
          ' VERGITUTAR, NetToplam at BTOPLAM and KDV at NETTOPLAM. Kdv1, Kdv8 and Kdv18 go at
          ' TAKVİYE, KILMETETİR and GIDA, and Tevkifat goes at BD.
          If VERGITUTARY = 0 Then

          Else

            e.Graphics.DrawString(Bİskonto.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), VERGITUTARX, VERGITUTARY, drawFormat)
          End If

          If BTOPLAMY = 0 Then

          Else

            e.Graphics.DrawString(BNetToplam.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), BTOPLAMX, BTOPLAMY, drawFormat)
          End If
          If NETTOPLAMY = 0 Then

          Else

            e.Graphics.DrawString(BKDV.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), NETTOPLAMX, NETTOPLAMY, drawFormat)
          End If


          If TAKVİYEY = 0 Then

          Else

            e.Graphics.DrawString(BKdv1.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), TAKVİYEX, TAKVİYEY, drawFormat)
          End If
          If KILMETETİRY = 0 Then

          Else

            e.Graphics.DrawString(BKdv8.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), KILMETETİRX, KILMETETİRY, drawFormat)
          End If
          If GIDAY = 0 Then

          Else

            e.Graphics.DrawString(BKdv18.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), GIDAX, GIDAY, drawFormat)
          End If

          If BDY = 0 Then

          Else

            e.Graphics.DrawString(BTevkifat.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), BDX, BDY, drawFormat)
          End If

          ' Yekün and yyekün print without a zero check at the KDV1 and KDV8 positions. yyekün is
          ' left-aligned because no format is passed.
          e.Graphics.DrawString(BYekün.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), KDV1X, KDV1Y, drawFormat)


          e.Graphics.DrawString(yyekün.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), KDV8X, KDV8Y)
        Else

          e.Graphics.DrawString("Nakli Tutar", New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ACIKLAMA2X, ACIKLAMA2Y + namaz)
          ' toplamm is already a Double, so this step only formats it with two decimals and the
          ' current culture's group separators.
          tutar = CDbl(toplamm)
          knevi = tutar.ToString("N2")
          e.Graphics.DrawString(knevi, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ACIKLAMA5X, ACIKLAMA5Y + namaz, drawFormat)

        End If


        ' After this increment the counter is always 2, so the test below depends only on the row
        ' count.
        sayfasayisi = sayfasayisi + 1

        ' Under 20 rows the job ends and the counter goes back to 1 for the next job; otherwise
        ' page two follows. With exactly 20 rows, page two gets no item rows, only the carried
        ' total and the totals block.
        If sayfasayisi = 2 And satirsayisi < 20 Then
          sayfasayisi = 1
          e.HasMorePages = False
        Else
          e.HasMorePages = True
        End If

      Else
        If sayfasayisi = 2 And satirsayisi < 20 Then
          sayfasayisi = 1
          e.HasMorePages = False
        Else

          If sayfasayisi >= 2 Then
            ' Caps each page at 20 rows. For example, 35 rows print rows 21 to 35 on page two.
            If satirsayisi >= sayfasayisi * 20 Then
              haneler = sayfasayisi * 20
            End If
            If satirsayisi < sayfasayisi * 20 Then
              haneler = satirsayisi
            End If

            ' On later pages the carried total sits one row above the first item row, at base Y -
            ' 20. namaz2 starts at 0, so the page's first row (21, 41, ...) prints at the base Y.
            e.Graphics.DrawString("Nakli Tutar", New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ACIKLAMA2X, ACIKLAMA2Y - 20)

            tutar = CDbl(toplamm)
            knevi = tutar.ToString("N2")
            e.Graphics.DrawString(knevi, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ACIKLAMA5X, ACIKLAMA5Y - 20, drawFormat)

            ' The loop starts at the first row after the earlier pages: 21 on page two, 41 on page
            ' three. It stops at haneler.
            For i = (sayfasayisi - 1) * 20 + 1 To haneler


              Dim bkodu As String = dt1.Rows(i - 1).ItemArray(1).ToString()
              Dim bcinsi As String = dt1.Rows(i - 1).ItemArray(2).ToString()
              Dim bnevi As String = dt1.Rows(i - 1).ItemArray(3).ToString()
              Dim bfiyat As String = dt1.Rows(i - 1).ItemArray(4).ToString()
              Dim bstoplam As String = dt1.Rows(i - 1).ItemArray(5).ToString()
              Dim kadet As String = dt1.Rows(i - 1).ItemArray(6).ToString()
              Dim kadet8 As String = dt1.Rows(i - 1).ItemArray(7).ToString()


              tutar = CDbl(kadet)
              kadet = tutar.ToString("N2")
              tutar = CDbl(kadet8)
              kadet8 = tutar.ToString("N2")
              If ACIKLAMA1Y = 0 Then

              Else


                e.Graphics.DrawString(bkodu, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ACIKLAMA1X, ACIKLAMA1Y + namaz2)
              End If
              e.Graphics.DrawString(bcinsi, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ACIKLAMA2X, ACIKLAMA2Y + namaz2)


              e.Graphics.DrawString(bstoplam, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ACIKLAMA3X, ACIKLAMA3Y + namaz2, drawFormat)

              e.Graphics.DrawString(kadet, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ACIKLAMA4X, ACIKLAMA4Y + namaz2, drawFormat)


              e.Graphics.DrawString(kadet8, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ACIKLAMA5X, ACIKLAMA5Y + namaz2, drawFormat)
              If DMIKTAR11Y = 0 Then

              Else

                e.Graphics.DrawString(bfiyat, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), DMIKTAR11X, DMIKTAR11Y + namaz2)

              End If

              If DMIKTAR21Y = 0 Then

              Else

                e.Graphics.DrawString(bnevi, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), DMIKTAR21X, DMIKTAR21Y + namaz2)
              End If

              ' Adds this page's rows to the total carried in from earlier pages, again using the
              ' rounded two-decimal text.
              toplamm = toplamm + kadet8
              namaz2 = namaz2 + 20

              namaz3 = namaz3 + i

            Next i

            ' More rows than this page holds: the carried total goes below its last row, and the
            ' next page follows.
            If satirsayisi > sayfasayisi * 20 Then
              e.Graphics.DrawString("Nakli Tutar", New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ACIKLAMA2X, ACIKLAMA2Y + namaz2)
              e.Graphics.DrawString(toplamm.ToString("N2"), New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), ACIKLAMA5X, ACIKLAMA5Y + namaz2, drawFormat)
              ' Advancing the counter before leaving makes the next call print the following 20
              ' rows. For 45 rows, page two prints rows 21 to 40 and page three prints rows 41 to
              ' 45 and the totals.
              sayfasayisi = sayfasayisi + 1
              e.HasMorePages = True
              Exit Sub
            End If

            ' The last page stacks the totals every 20 units below TOPLAMY rather than using each
            ' field's own layout position. For example, İskonto goes at TOPLAMY + 20 and Yekün at
            ' TOPLAMY + 100.
            e.Graphics.DrawString(BToplam.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), TOPLAMX, TOPLAMY, drawFormat)

            e.Graphics.DrawString(Bİskonto.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), TOPLAMX, TOPLAMY + 20, drawFormat)


            e.Graphics.DrawString(BNetToplam.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), TOPLAMX, TOPLAMY + 40, drawFormat)


            ' KDV and Tevkifat take their right edge from NETTOPLAMX, and Yekün takes it from
            ' KDV1X, while their Y follows the TOPLAMY stack.
            e.Graphics.DrawString(BKDV.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), NETTOPLAMX, TOPLAMY + 60, drawFormat)

            e.Graphics.DrawString(BTevkifat.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), NETTOPLAMX, TOPLAMY + 80, drawFormat)

            e.Graphics.DrawString(BYekün.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), KDV1X, TOPLAMY + 100, drawFormat)

            ' yyekün is the only total that keeps its own layout position, KDV8X and KDV8Y, and it
            ' prints left-aligned.
            e.Graphics.DrawString(yyekün.Text, New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), KDV8X, KDV8Y)


            ' The labels are left-aligned 200 units left of TOPLAMX, on the same rows as the
            ' stacked amounts they name.
            e.Graphics.DrawString("Toplam", New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), TOPLAMX - 200, TOPLAMY)

            e.Graphics.DrawString("İskonto", New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), TOPLAMX - 200, TOPLAMY + 20)

            e.Graphics.DrawString("NetToplam", New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), TOPLAMX - 200, TOPLAMY + 40)

            e.Graphics.DrawString("Kdv % 18", New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), TOPLAMX - 200, TOPLAMY + 60)

            e.Graphics.DrawString("Tevkifat 5/10", New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), TOPLAMX - 200, TOPLAMY + 80)

            e.Graphics.DrawString("Yekün", New Font(fontAdı, boyut, FontStyle.Regular), New SolidBrush(Color.Black), TOPLAMX - 200, TOPLAMY + 100)

            ' Putting the counter back to 1 makes the next print or preview from this form start
            ' again at page one. Page one resets toplamm on its own.
            sayfasayisi = 1
            e.HasMorePages = False
          End If
        End If
      End If
    End If
  End Sub
End Class
