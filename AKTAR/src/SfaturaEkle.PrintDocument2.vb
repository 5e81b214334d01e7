' Prints a sales document one page per PrintPage call. Each call loads one row of page coordinates
' from FATURA_DIZAYNI for the document type picked from the form caption. It sums the customer's
' debits and credits in FIS_CARI to get a balance, draws header fields from the form's text boxes,
' and then loads and draws the document's lines from SFATURAH. Paging depends on two Static
' locals, satir and Toplamtoplam_, which the repeated calls share as a page counter and a running
' amount. Page 1 must be drawn first, and setting HasMorePages is what brings the next call. All
' three queries open DATA.mdb through the Jet OLE DB provider using a relative path.
Imports System.Data.OleDb

Partial Public Class SfaturaEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This is called once per printed page. Every call reloads the layout and the balance and
    ''' redraws the header block. Page 1 draws up to 21 lines, and with 21 or more lines it asks for
    ''' further pages of up to 20 rows each, starting at row 22; the last one gets the totals. For
    ''' example, 30 lines give page 1 with rows 1–21 plus a carried amount, and page 2 with rows
    ''' 22–30 plus totals.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage

        ' The caption is compared with seven fixed texts to choose the layout type. A caption that
        ' matches none of them leaves BelgeTipi at "0" (the Integer 0 converts to that string), so
        ' that document prints with the type 0 layout.
        Dim BelgeTipi As String = 0
        If Form.Text = "0 - NORMAL" Then
            BelgeTipi = "0"
        End If
        If Form.Text = "1 - DOVİZLİ(USD)" Then
            BelgeTipi = "1"
        End If
        If Form.Text = "2 - DOVİZLİ(EURO)" Then
            BelgeTipi = "2"
        End If
        If Form.Text = "3 - TEVKİFATLI" Then
            BelgeTipi = "3"
        End If
        If Form.Text = "4 - DİĞER" Then
            BelgeTipi = "4"
        End If
        If Form.Text = "5 - IRSALIYE" Then
            BelgeTipi = "5"
        End If
        If Form.Text = "6 - IRSALIYELI FATURA" Then
            BelgeTipi = "6"
        End If

        ' Each query gets its own connection, which is opened just before its Fill and closed
        ' right after, so no connection stays open between pages.
        Dim baglantı97 As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        ' BelgeTipi is always one of the digit strings set above, and it is placed straight into
        ' the SQL text. Only the first returned row is used. When the type has no layout row, the
        ' Rows(0) reads below fail before anything is drawn.
        Dim da40 As OleDbDataAdapter = New OleDbDataAdapter("select * from FATURA_DIZAYNI WHERE BTipi_s='" & BelgeTipi & "'", baglantı97)
        baglantı97.Open()
        Dim dttt40 As DataTable = New DataTable
        da40.Fill(dttt40)
        baglantı97.Close()
        ' Each value from the layout row is a page coordinate picked by column index, and the
        ' names often don't match what they place. For example, mUnvan is the vertical position of
        ' the customer code and mKodCari is its horizontal one. Each column must hold a value that
        ' converts implicitly to Integer.
        Dim mUnvan As Integer = dttt40.Rows(0).ItemArray(12)
        Dim mKodCari As Integer = dttt40.Rows(0).ItemArray(13)
        Dim mUnvan1 As Integer = dttt40.Rows(0).ItemArray(14)
        Dim mUnvan2 As Integer = dttt40.Rows(0).ItemArray(15)
        Dim mAdrs3 As Integer = dttt40.Rows(0).ItemArray(16)
        Dim mAdrs1 As Integer = dttt40.Rows(0).ItemArray(17)
        Dim mAdrs2 As Integer = dttt40.Rows(0).ItemArray(18)
        Dim mAdrs4 As Integer = dttt40.Rows(0).ItemArray(19)
        Dim mAdrs5 As Integer = dttt40.Rows(0).ItemArray(20)
        Dim mAdrs6 As Integer = dttt40.Rows(0).ItemArray(21)
        Dim mGün As Integer = dttt40.Rows(0).ItemArray(22)
        Dim mAy As Integer = dttt40.Rows(0).ItemArray(23)
        Dim mYıl As Integer = dttt40.Rows(0).ItemArray(24)
        Dim mSaat As Integer = dttt40.Rows(0).ItemArray(25)
        Dim mBlgTarihi As Integer = dttt40.Rows(0).ItemArray(26)
        Dim mBelgeNo As Integer = dttt40.Rows(0).ItemArray(27)
        Dim mVergiDairesi As Integer = dttt40.Rows(0).ItemArray(28)
        Dim mVergiNo As Integer = dttt40.Rows(0).ItemArray(29)
        ' Because every read is by column index, inserting or reordering columns in FATURA_DIZAYNI
        ' moves every item on the printed page.
        Dim mSira As Integer = dttt40.Rows(0).ItemArray(2)
        Dim mKod As Integer = dttt40.Rows(0).ItemArray(3)
        Dim mMalinAdı As Integer = dttt40.Rows(0).ItemArray(4)
        Dim mMiktar As Integer = dttt40.Rows(0).ItemArray(5)
        Dim mBirim As Integer = dttt40.Rows(0).ItemArray(6)
        Dim mBirimFiyat As Integer = dttt40.Rows(0).ItemArray(7)
        Dim mToplamTL As Integer = dttt40.Rows(0).ItemArray(8)
        Dim mToplamDoviz As Integer = dttt40.Rows(0).ItemArray(9)
        Dim mOnceki1 As Integer = dttt40.Rows(0).ItemArray(10)
        Dim mOnceki9 As Integer = dttt40.Rows(0).ItemArray(11)
        Dim mCariKodu As Integer = dttt40.Rows(0).ItemArray(30)
        Dim mBelegeNo As Integer = dttt40.Rows(0).ItemArray(31)
        Dim mİl As Integer = dttt40.Rows(0).ItemArray(32)
        Dim mÜnvan1 As Integer = dttt40.Rows(0).ItemArray(33)
        Dim mÜnvan2 As Integer = dttt40.Rows(0).ItemArray(34)
        Dim mÜnvan3 As Integer = dttt40.Rows(0).ItemArray(35)
        Dim mAdres1 As Integer = dttt40.Rows(0).ItemArray(36)
        Dim mAdres2 As Integer = dttt40.Rows(0).ItemArray(37)
        Dim mAdres3 As Integer = dttt40.Rows(0).ItemArray(38)
        Dim mAdres4 As Integer = dttt40.Rows(0).ItemArray(39)
        Dim mAdres5 As Integer = dttt40.Rows(0).ItemArray(40)
        Dim mAdres6 As Integer = dttt40.Rows(0).ItemArray(41)
        Dim mToplam As Integer = dttt40.Rows(0).ItemArray(42)
        Dim mİskonto As Integer = dttt40.Rows(0).ItemArray(43)
        Dim mNetToplam As Integer = dttt40.Rows(0).ItemArray(44)
        Dim mKDV As Integer = dttt40.Rows(0).ItemArray(45)
        Dim mKDV1 As Integer = dttt40.Rows(0).ItemArray(46)
        Dim mKDV2 As Integer = dttt40.Rows(0).ItemArray(47)
        Dim mKDV3 As Integer = dttt40.Rows(0).ItemArray(48)
        Dim mTevkifat As Integer = dttt40.Rows(0).ItemArray(49)
        Dim mYekün As Integer = dttt40.Rows(0).ItemArray(50)
        Dim myYekün As Integer = dttt40.Rows(0).ItemArray(51)
        Dim mBtyYekün As Integer = dttt40.Rows(0).ItemArray(52)
        Dim mBtyTevkifat As Integer = dttt40.Rows(0).ItemArray(53)
        Dim mBtyKDV As Integer = dttt40.Rows(0).ItemArray(54)
        Dim mBtyKDv2 As Integer = dttt40.Rows(0).ItemArray(55)
        Dim mBtyKDV3 As Integer = dttt40.Rows(0).ItemArray(56)
        Dim mBtyNetToplam As Integer = dttt40.Rows(0).ItemArray(57)
        Dim mBtyİskonto As Integer = dttt40.Rows(0).ItemArray(58)
        Dim mBtyToplam As Integer = dttt40.Rows(0).ItemArray(59)
        Dim mBtyÖnceki1 As Integer = dttt40.Rows(0).ItemArray(60)
        Dim mBtyÖnceki3 As Integer = dttt40.Rows(0).ItemArray(61)
        Dim mBtyÖnceki4 As Integer = dttt40.Rows(0).ItemArray(62)
        Dim mAçıklama1 As Integer = dttt40.Rows(0).ItemArray(63)
        Dim mAçıklama2 As Integer = dttt40.Rows(0).ItemArray(64)
        Dim mAçıklama3 As Integer = dttt40.Rows(0).ItemArray(65)
        ' Columns 66 to 68 hold free text that is printed as stored at the Açıklama positions, not
        ' coordinates.
        Dim mBtyAçıklama1 As String = dttt40.Rows(0).ItemArray(66)
        Dim mBtyAçıklama2 As String = dttt40.Rows(0).ItemArray(67)
        Dim mBtyAçıklama3 As String = dttt40.Rows(0).ItemArray(68)
        Dim mBtyFaturaVadesi As Integer = dttt40.Rows(0).ItemArray(69)
        Dim mBtyÖdeme As Integer = dttt40.Rows(0).ItemArray(70)
        Dim mCariKod As Integer = dttt40.Rows(0).ItemArray(80)
        Dim myCariKodu As Integer = dttt40.Rows(0).ItemArray(81)
        Dim mBtyKDV1 As Integer = dttt40.Rows(0).ItemArray(71)
        Dim mBtyKDV8 As Integer = dttt40.Rows(0).ItemArray(72)
        Dim mKDV8 As Integer = dttt40.Rows(0).ItemArray(73)
        Dim mBelgeNo_s As Integer = dttt40.Rows(0).ItemArray(74)
        Dim mBtyKDV18 As Integer = dttt40.Rows(0).ItemArray(75)
        Dim mKDv18 As Integer = dttt40.Rows(0).ItemArray(76)
        ' Columns 77 to 79 are also text. Each one is printed at a KDV position, but only when the
        ' matching KDV amount on the form is nonzero.
        Dim mBtyYekün_s As String = dttt40.Rows(0).ItemArray(77)
        Dim mToplam_s As String = dttt40.Rows(0).ItemArray(78)
        Dim myXYekün As String = dttt40.Rows(0).ItemArray(79)

        Dim mİsk As Integer = dttt40.Rows(0).ItemArray(82)
        Dim mÜNVAN4 As Integer = dttt40.Rows(0).ItemArray(83)

        Dim mRef As Integer = dttt40.Rows(0).ItemArray(84)
        Dim mDoviz As Integer = dttt40.Rows(0).ItemArray(85)

        Dim mDyekün As Integer = dttt40.Rows(0).ItemArray(86)
        Dim mDToplam As Integer = dttt40.Rows(0).ItemArray(87)

        Dim mRef_y As Integer = dttt40.Rows(0).ItemArray(88)
        Dim mDoviz_y As Integer = dttt40.Rows(0).ItemArray(89)

        Dim mY1 As Integer = dttt40.Rows(0).ItemArray(90)
        Dim mY2 As Integer = dttt40.Rows(0).ItemArray(91)

        Dim mBankaHesaplari As Integer = dttt40.Rows(0).ItemArray(92)
        Dim mSarj As Integer = dttt40.Rows(0).ItemArray(93)

        Dim mEFTBaslik As Integer = dttt40.Rows(0).ItemArray(94)
        Dim mEFTDetay As Integer = dttt40.Rows(0).ItemArray(95)
        Dim myBaslik As Integer = dttt40.Rows(0).ItemArray(96)
        Dim myDetay As Integer = dttt40.Rows(0).ItemArray(97)

        Dim mToplamRef As Integer = dttt40.Rows(0).ItemArray(98)
        Dim mYToplamA1 As Integer = dttt40.Rows(0).ItemArray(99)
        Dim mYToplamA2 As Integer = dttt40.Rows(0).ItemArray(100)

        Dim mYToplam As Integer = dttt40.Rows(0).ItemArray(101)
        Dim mToplam1 As Integer = dttt40.Rows(0).ItemArray(102)

        Dim myKod1 As Integer = dttt40.Rows(0).ItemArray(103)
        Dim myKod2 As Integer = dttt40.Rows(0).ItemArray(104)


        ' Columns 105 to 122 are read as strings but used as coordinates. They are compared with 0
        ' and passed to DrawString through implicit numeric conversion, so they must contain
        ' numeric text.
        Dim mKdv3_s As String = dttt40.Rows(0).ItemArray(105)
        Dim mKdv6_s As String = dttt40.Rows(0).ItemArray(106)

        Dim mKdv8_s As String = dttt40.Rows(0).ItemArray(107)

        Dim mKdv18_s As String = dttt40.Rows(0).ItemArray(108)
        Dim myKdv18_s As String = dttt40.Rows(0).ItemArray(109)
        Dim mKdv8_a As String = dttt40.Rows(0).ItemArray(110)

        Dim mOdeme_s As String = dttt40.Rows(0).ItemArray(111)
        Dim mRisk_s As String = dttt40.Rows(0).ItemArray(112)
        Dim mRefers_s As String = dttt40.Rows(0).ItemArray(113)
        Dim mBelgeNoY_s As String = dttt40.Rows(0).ItemArray(114)
        Dim myOdeme_s As String = dttt40.Rows(0).ItemArray(115)
        Dim myRisk_s As String = dttt40.Rows(0).ItemArray(116)
        Dim myRefers_s As String = dttt40.Rows(0).ItemArray(117)
        Dim myBelgeNo_s As String = dttt40.Rows(0).ItemArray(118)
        Dim mEFTHesabi_s As String = dttt40.Rows(0).ItemArray(119)

        Dim myY1_s As String = dttt40.Rows(0).ItemArray(120)
        Dim myY2_s As String = dttt40.Rows(0).ItemArray(121)
        Dim my3_s As String = dttt40.Rows(0).ItemArray(122)


        Dim baglantı27 As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' OleDb binds "?" parameters by position, so the "@CariKodu" name has no effect. Both sums
        ' are filled on the same open connection.
        Dim daBorç As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (BORÇ) FROM FIS_CARI where CariKodu = ?", baglantı27)
        daBorç.SelectCommand.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)
        Dim daAlacak As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (ALACAK) FROM FIS_CARI where CariKodu = ?", baglantı27)
        daAlacak.SelectCommand.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)
        baglantı27.Open()
        Dim dtBorç As New DataTable
        Dim dtAlacak As New DataTable
        daBorç.Fill(dtBorç)
        daAlacak.Fill(dtAlacak)
        baglantı27.Close()
        Dim Borç, Alacak, Toplam As Double
        ' SUM returns a single row. Its value is turned into text and then back into a Double by
        ' implicit conversion under the current culture.
        Borç = dtBorç.Rows(0).ItemArray(0).ToString()
        Alacak = dtAlacak.Rows(0).ItemArray(0).ToString()
        ' Toplam is the customer's balance over everything in FIS_CARI. For example, debits of
        ' 1500 and credits of 400 give 1100, and SimdiBakiye shows that value with two decimals
        ' and the culture's group separator.
        Toplam = Borç - Alacak
        Dim Toplam_ As Double
        Toplam_ = Toplam
        Dim SimdiBakiye As String
        SimdiBakiye = Toplam_.ToString("N2")
        Dim OncekiBakiye As String
        ' Subtracting this document's total from the balance gives the balance without it. With
        ' Toplam 1100 and BYekün "300", the result is 800.
        Toplam_ = Toplam - (BYekün.Text)
        OncekiBakiye = Toplam_.ToString("N2")

        ' All text uses Tahoma at size 10 (the string "10" converts to Integer). Only the due-date
        ' sentence is bold.
        Dim Fontname As String = "Tahoma"
        Dim Fontsize As Integer = "10"
        ' Items follow a gate rule: a zero in an item's vertical layout value switches the item
        ' off, and the empty Then branch is the skip. For example, myBaslik 500 draws the due-days
        ' sentence at y 520, and myBaslik 0 omits it.
        If myBaslik = 0 Then
        Else
            e.Graphics.DrawString("Bu faturanın ödeme vadesi " & BVadeGün.Text & " gündür.", New Font(Fontname, Fontsize, FontStyle.Bold), New SolidBrush(Color.Black), myDetay, myBaslik + 20)

        End If


        If mUnvan = 0 Then
        Else
            e.Graphics.DrawString(BCariKodu.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mKodCari, mUnvan)

        End If

        ' Seven header texts have no zero gate: the two Ünvan lines, İlçe, İl, Gün, Ay and the
        ' Giris.e5 text. They are always drawn, at the page origin if their layout values are
        ' zero.
        e.Graphics.DrawString(BÜnvan1.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mUnvan2, mUnvan1)
        e.Graphics.DrawString(Bünvan2.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdrs1, mAdrs3)
        If mAdrs2 = 0 Then
        Else
            e.Graphics.DrawString(BAdres1.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdrs4, mAdrs2)

        End If

        If mAdrs5 = 0 Then
        Else
            e.Graphics.DrawString(BAdres2.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdrs6, mAdrs5)

        End If

        e.Graphics.DrawString(Bİlçe.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAy, mGün)
        e.Graphics.DrawString(Bİl.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mSaat, mYıl)

        If mBlgTarihi = 0 Then
        Else
            e.Graphics.DrawString(BVergiDairesi.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mBelgeNo, mBlgTarihi)

        End If
        If mVergiDairesi = 0 Then
        Else
            e.Graphics.DrawString(BVergiNumarası.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mVergiNo, mVergiDairesi)

        End If
        If mSira = 0 Then
        Else
            e.Graphics.DrawString(BBelgeNo.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mKod, mSira)

        End If
        e.Graphics.DrawString(BGün.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mMiktar, mMalinAdı)
        e.Graphics.DrawString(BAy.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mBirimFiyat, mBirim)
        e.Graphics.DrawString(Giris.e5.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mToplamDoviz, mToplamTL)
        If mOnceki1 = 0 Then
        Else
            ' The three texts are joined with a space only between BGün and BAy. Nothing separates
            ' BAy from the Giris.e5 text.
            e.Graphics.DrawString(BGün.Text + " " + BAy.Text + Giris.e5.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mOnceki9, mOnceki1)

        End If


        ' BGün, BAy and the Giris.e5 text can each be printed a second time at another layout
        ' position, and each copy has its own gate.
        If mKDV3 = 0 Then
        Else
            e.Graphics.DrawString(BGün.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mTevkifat, mKDV3)
        End If

        If mYekün = 0 Then
        Else
            e.Graphics.DrawString(BAy.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), myYekün, mYekün)

        End If

        If mBtyYekün = 0 Then
        Else
            e.Graphics.DrawString(Giris.e5.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mBtyTevkifat, mBtyYekün)

        End If

        If mBtyKDV = 0 Then
        Else
            e.Graphics.DrawString(BSaat.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mBtyKDv2, mBtyKDV)

        End If
        If mBtyKDV3 = 0 Then
        Else
            e.Graphics.DrawString(BAçıklama1.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mBtyNetToplam, mBtyKDV3)

        End If
        If mBtyİskonto = 0 Then
        Else
            e.Graphics.DrawString(BAçıklama2.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mBtyToplam, mBtyİskonto)

        End If

        ' The three fixed texts from layout columns 66 to 68 are placed here, each with its own
        ' gate.
        If mBtyÖnceki1 = 0 Then
        Else
            e.Graphics.DrawString(mBtyAçıklama1, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mBtyÖnceki3, mBtyÖnceki1)

        End If

        If mBtyÖnceki4 = 0 Then
        Else
            e.Graphics.DrawString(mBtyAçıklama2, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAçıklama1, mBtyÖnceki4)

        End If

        If mAçıklama2 = 0 Then
        Else
            e.Graphics.DrawString(mBtyAçıklama3, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAçıklama3, mAçıklama2)

        End If

        ' Or evaluates both sides. The text box value is converted to a number, so a zero amount
        ' hides the line whatever its formatting, and non-numeric text fails the conversion.
        If mBtyKDV1 = 0 Or BKdv1.Text = 0 Then
        Else
            e.Graphics.DrawString(mBtyYekün_s, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mBtyKDV8, mBtyKDV1)

        End If

        If mKDV8 = 0 Or BKdv8.Text = 0 Then
        Else
            e.Graphics.DrawString(mToplam_s, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mBelgeNo_s, mKDV8)

        End If

        If mBtyKDV18 = 0 Or BKdv18.Text = 0 Then
        Else
            e.Graphics.DrawString(myXYekün, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mKDv18, mBtyKDV18)

        End If
        ' The BÖdeme text is placed by layout columns 94 and 95.
        If mEFTBaslik = 0 Then
        Else
            e.Graphics.DrawString(BÖdeme.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mEFTDetay, mEFTBaslik)

        End If
        If mYToplamA1 = 0 Then
        Else
            ' & binds more loosely than -, so the label gets the difference Toplam - BYekün
            ' appended without N2 formatting. Toplam 1100 with BYekün "300" prints "Önceki Bakiye
            ' :   800".
            e.Graphics.DrawString("Önceki Bakiye :   " & Toplam - BYekün.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mYToplamA2, mYToplamA1)

        End If

        If mYToplam = 0 Then
        Else
            e.Graphics.DrawString("Fatura Yekünü :   " & BYekün.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mToplam1, mYToplam)

        End If

        If myKod1 = 0 Then
        Else
            ' SimdiBakiye is the N2 text of the full balance, so this line includes the current
            ' document's amount, unlike the previous-balance line.
            e.Graphics.DrawString("Şimdiki Bakiye :   " & SimdiBakiye, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), myKod2, myKod1)

        End If




        ' These gates compare the string-typed layout values with 0 numerically, following the
        ' same zero rule as the Integer positions.
        If mKdv6_s = 0 Then
        Else
            e.Graphics.DrawString(mKdv3_s, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mKdv8_s, mKdv6_s)

        End If

        If myKdv18_s = 0 Then
        Else
            e.Graphics.DrawString(mKdv18_s, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mKdv8_a, myKdv18_s)

        End If

        If mRisk_s = 0 Then
        Else
            e.Graphics.DrawString(mOdeme_s, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mRefers_s, mRisk_s)

        End If

        If myOdeme_s = 0 Then
        Else
            e.Graphics.DrawString(mBelgeNoY_s, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), myRisk_s, myOdeme_s)

        End If

        If myBelgeNo_s = 0 Then
        Else
            e.Graphics.DrawString(myRefers_s, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mEFTHesabi_s, myBelgeNo_s)

        End If

        ' Far alignment makes the x coordinate the right edge of the text. Amounts drawn with this
        ' format line up on their last digit.
        Dim StringFormat As StringFormat = New StringFormat
        StringFormat.Alignment = StringAlignment.Far

        Dim baglantı As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The parameter is positional, like the balance queries. With no ORDER BY, lines print in
        ' whatever order the database returns them.
        Dim da As OleDbDataAdapter = New OleDbDataAdapter("select * from SFATURAH where HBELGENO = ?", baglantı)
        da.SelectCommand.Parameters.AddWithValue("@HBELGENO", BBelgeNo.Text)

        baglantı.Open()
        Dim dtt As DataTable = New DataTable
        da.Fill(dtt)
        baglantı.Close()

        Dim cntr As Integer = dtt.Rows.Count

        ' The header is already drawn on this page when no lines are found. After the message, the
        ' handler leaves HasMorePages at its default False, so the job ends with that one page.
        If cntr = 0 Or cntr = -1 Then
            MsgBox(BBelgeNo.Text + " Nolu belgenin hareketleri bulunamadı.")
            Exit Sub
        End If

        ' satir and Toplamtoplam_ are Static, so they keep their values between PrintPage calls on
        ' this form. satir = 1 means page 1 is being drawn and 2 or more means a continuation page.
        ' satir is set back to 1 only where HasMorePages is set to False.
        Static satir As Integer = 1

        ' This is the running total of the line amounts drawn so far in this print run, starting
        ' from 0 on page 1, printed as the carried
        ' amount ("Nakli Tutar"). Each row adds its Bedel after N2 formatting, so it sums rounded
        ' values: 10.004 and 5.004 add up to 15.00, not 15.01.
        Static Toplamtoplam_ As Double = 0

        ' YB (page 1) and YB2 (continuation pages) are vertical offsets that start at 0 on every
        ' call and grow by 20 per printed row.
        Dim bolunen As String = ""
        Dim YB, B, YB2, B2 As Integer

        If satir = 1 Then
            ' Resetting the total at the start of page 1 keeps amounts from an earlier print run
            ' out of the carried total.
            Toplamtoplam_ = 0
            Dim s As Integer
            ' s is the smaller of cntr and 21. For example, 30 lines give 21 rows here and 8 lines
            ' give 8.
            If cntr >= 21 Then
                s = 21
            End If

            If cntr < 21 Then
                s = cntr
            End If
            For x = 1 To s
                ' Line fields are read by column index 1 to 7 of SFATURAH, so that table's column
                ' order must stay fixed.
                Dim StokKodu As String = dtt.Rows(x - 1).ItemArray(1).ToString()
                Dim StokAdı As String = dtt.Rows(x - 1).ItemArray(2).ToString()
                Dim KdvOranı As String = dtt.Rows(x - 1).ItemArray(3).ToString()
                Dim Birim As String = dtt.Rows(x - 1).ItemArray(4).ToString()
                Dim Miktar As String = dtt.Rows(x - 1).ItemArray(5).ToString()
                Dim MiktarSifir As Boolean = (Miktar = "0")
                ' A non-empty MiktarDetayı text gives the number of decimals, and an empty one
                ' leaves the stored text unchanged. For example, a quantity of 2.5 with "3" prints
                ' as 2.500 with the culture's separator. The conversion goes through Single, which
                ' keeps only about seven significant digits.
                If MiktarDetayı.Text = "" Then
                Else
                    Dim yMiktar As Single
                    yMiktar = Miktar
                    Miktar = yMiktar.ToString("N" + MiktarDetayı.Text)
                End If

                Dim BirimFiyat As String = dtt.Rows(x - 1).ItemArray(6).ToString()
                Dim Bedel As String = dtt.Rows(x - 1).ItemArray(7).ToString()
                Dim yBirimFiyat, yBedel As Double

                ' The unit price always gets four decimals first. When mToplamRef is 2, that text
                ' is parsed again and cut to two: 12.34567 becomes 12.3457, then 12.35.
                yBirimFiyat = BirimFiyat
                BirimFiyat = yBirimFiyat.ToString("N4")

                If mToplamRef = 2 Then
                    yBirimFiyat = BirimFiyat
                    BirimFiyat = yBirimFiyat.ToString("N2")
                End If

                ' The two-decimal text of Bedel is both printed and added to Toplamtoplam_.
                yBedel = Bedel
                Bedel = yBedel.ToString("N2")


                If mCariKodu = 0 Then
                Else
                    ' Each row sits 20 units below the one before it, at base + 20 × (x − 1), so
                    ' row 3 of page 1 is at mCariKodu + 40.
                    e.Graphics.DrawString(StokKodu, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mBelegeNo, mCariKodu + (YB))
                End If

                e.Graphics.DrawString(StokAdı, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mÜnvan1, mİl + (YB))

                ' The comparison is with the quantity text as read, before formatting, so a zero
                ' quantity hides its quantity, price and amount.
                If MiktarSifir Then
                Else
                    e.Graphics.DrawString(Miktar, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mÜnvan3, mÜnvan2 + (YB), StringFormat)

                End If
                If MiktarSifir Then
                Else
                    e.Graphics.DrawString(BirimFiyat, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres2, mAdres1 + (YB), StringFormat)

                End If


                If MiktarSifir Then
                Else
                    e.Graphics.DrawString(Bedel, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres4, mAdres3 + (YB), StringFormat)

                End If


                ' For USD and EUR documents, a currency symbol is drawn 10 units right of the
                ' right edge of the price and the amount. It is skipped only when the formatted
                ' amount is exactly the text "0,00".
                If Form.Text = "1 - DOVİZLİ(USD)" Then

                    If mAdres1 = 0 Or Bedel = "0,00" Then
                    Else
                        e.Graphics.DrawString("$", New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres2 + 10, mAdres1 + (YB))

                    End If

                    If mAdres3 = 0 Or Bedel = "0,00" Then
                    Else
                        e.Graphics.DrawString("$", New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres4 + 10, mAdres3 + (YB))

                    End If
                End If

                If Form.Text = "2 - DOVİZLİ(EURO)" Then

                    If mAdres1 = 0 Or Bedel = "0,00" Then
                    Else
                        e.Graphics.DrawString("€", New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres2 + 10, mAdres1 + (YB))

                    End If

                    If mAdres3 = 0 Or Bedel = "0,00" Then
                    Else
                        e.Graphics.DrawString("€", New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres4 + 10, mAdres3 + (YB))

                    End If
                End If

                ' The unit and KDV rate use layout columns 69/70 and 80/81. Their gates don't
                ' depend on the quantity.
                If mBtyFaturaVadesi = 0 Then
                Else
                    e.Graphics.DrawString(Birim, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mBtyÖdeme, mBtyFaturaVadesi + (YB))

                End If

                If mCariKod = 0 Then
                Else
                    e.Graphics.DrawString(KdvOranı, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), myCariKodu, mCariKod + (YB))

                End If

                'TOPLAM BEDEL HESAPLAMA

                Toplamtoplam_ += Bedel
                ' After 21 rows YB is 420. The page-1 "Nakli Tutar" line then lands one row below
                ' row 21, which sits at +400.
                YB += 20
                B += x
            Next


            ' Totals go on page 1 only when all lines fit. With 21 or more lines, page 1 ends with
            ' the carried amount and the totals move to the last page.
            If cntr < 21 Then

                ' On a single-page document each total goes at its own layout position, gated by
                ' its vertical value like the header items.
                If mAdres5 = 0 Then
                Else
                    e.Graphics.DrawString(BToplam.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres6, mAdres5, StringFormat)
                End If

                If mİsk = 0 Then
                Else
                    e.Graphics.DrawString(Bİskonto.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mÜNVAN4, mİsk, StringFormat)

                End If

                If mRef = 0 Then
                Else
                    e.Graphics.DrawString(BNetToplam.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mDoviz, mRef, StringFormat)
                End If

                If mToplam = 0 Then
                Else
                    e.Graphics.DrawString(BKDV.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mİskonto, mToplam, StringFormat)

                End If


                ' The KDV breakdown amounts need both a nonzero position and a nonzero amount, so
                ' rates the document doesn't use leave no line.
                If mRef_y = 0 Or BKdv1.Text = 0 Then
                Else
                    e.Graphics.DrawString(BKdv1.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mDoviz_y, mRef_y, StringFormat)

                End If

                If mY1 = 0 Or BKdv8.Text = 0 Then
                Else
                    e.Graphics.DrawString(BKdv8.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mY2, mY1, StringFormat)
                End If

                If mBankaHesaplari = 0 Or BKdv18.Text = 0 Then
                Else
                    e.Graphics.DrawString(BKdv18.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mSarj, mBankaHesaplari, StringFormat)
                End If


                If mDyekün = 0 Then
                Else
                    e.Graphics.DrawString(BTevkifat.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mDToplam, mDyekün, StringFormat)

                End If

                If mNetToplam = 0 Then
                Else
                    e.Graphics.DrawString(BYekün.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mKDV, mNetToplam, StringFormat)

                End If

                If mKDV1 = 0 Then
                Else
                    e.Graphics.DrawString(yyekün.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mKDV2, mKDV1)

                End If

                ' The ÖTV label text is fixed here, so only the amount comes from the form.
                If myY2_s = 0 Or OTVTUTAR.Text = 0 Then
                Else
                    e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), my3_s, myY2_s, StringFormat)

                End If

                ' Currency symbols go 10 units right of the right edges of the three totals. This
                ' happens only on page 1, because the last-page totals of a longer document get no
                ' symbol.
                If Form.Text = "1 - DOVİZLİ(USD)" Then

                    If mAdres5 = 0 Then
                    Else
                        e.Graphics.DrawString("$", New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres6 + 10, mAdres5)

                    End If

                    If mToplam = 0 Then
                    Else
                        e.Graphics.DrawString("$", New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mİskonto + 10, mToplam)

                    End If

                    If mNetToplam = 0 Then
                    Else
                        e.Graphics.DrawString("$", New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mKDV + 10, mNetToplam)

                    End If
                End If

                If Form.Text = "2 - DOVİZLİ(EURO)" Then

                    If mAdres5 = 0 Then
                    Else
                        e.Graphics.DrawString("€", New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres6 + 10, mAdres5)

                    End If

                    If mToplam = 0 Then
                    Else
                        e.Graphics.DrawString("€", New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mİskonto + 10, mToplam)

                    End If

                    If mNetToplam = 0 Then
                    Else
                        e.Graphics.DrawString("€", New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mKDV + 10, mNetToplam)

                    End If
                End If
            Else

                ' YB is 420 here, so the label and the amount sit on the row just after the 21st
                ' line.
                e.Graphics.DrawString("Nakli Tutar", New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mÜnvan1, mİl + (YB))

                Dim ToPlamToplam As Double
                ToPlamToplam = Toplamtoplam_
                ' For example, if the first 21 rows add up to 1234.5, this line prints 1234.50
                ' with the culture's separators.
                bolunen = ToPlamToplam.ToString("N2")

                e.Graphics.DrawString(bolunen, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres4, mAdres3 + (YB), StringFormat)


            End If

            ' satir was 1 on entry, so it is now 2 and the test below depends only on cntr.
            satir += 1

            ' With fewer than 21 rows everything fits on one page, so satir is reset and the job
            ' ends. Otherwise the next call comes with satir = 2.
            If satir = 2 And cntr < 21 Then

                satir = 1
                e.HasMorePages = False

            Else

                e.HasMorePages = True

            End If

        Else

            ' This branch runs only when a call arrives with satir at 2 for a document of fewer
            ' than 21 lines. The job then ends with just the header on that page, and the counter
            ' goes back to 1.
            If satir = 2 And cntr < 21 Then

                satir = 1
                e.HasMorePages = False
            Else
                If satir >= 2 Then
                    Dim s As Integer
                    ' Each continuation page holds at most 20 rows: page 2 has rows 22 to 41,
                    ' page 3 rows 42 to 61, and so on.
                    Dim ilk As Integer = 20 * satir - 18
                    ' s becomes the smaller of cntr and ilk + 19. With 30 lines, page 2 gives ilk
                    ' 22 and s 30. With 50 lines, page 2 ends at 41, so rows remain, and page 3
                    ' runs from 42 to 50.
                    If cntr >= ilk + 19 Then
                        s = ilk + 19
                    End If

                    If cntr < ilk + 19 Then
                        s = cntr
                    End If


                    ' The amount carried from earlier pages is printed one row above the first
                    ' line, at the base positions minus 20.
                    e.Graphics.DrawString("Nakli Tutar", New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mÜnvan1, mİl - 20)

                    Dim ToPlamToplam As Double
                    ToPlamToplam = Toplamtoplam_
                    bolunen = ToPlamToplam.ToString("N2")

                    e.Graphics.DrawString(bolunen, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres4, mAdres3 - 20, StringFormat)
                    ' The loop starts right after the last row drawn on the previous page and
                    ' ends at s.
                    For y = ilk To s
                        ' Continuation rows use the same column indices as page 1. Here the
                        ' quantity prints as stored, is never hidden when it is zero, and the unit
                        ' price is always cut to two decimals whatever mToplamRef is.
                        Dim StokKodu As String = dtt.Rows(y - 1).ItemArray(1).ToString()
                        Dim StokAdı As String = dtt.Rows(y - 1).ItemArray(2).ToString()
                        Dim KdvOranı As String = dtt.Rows(y - 1).ItemArray(3).ToString()
                        Dim Birim As String = dtt.Rows(y - 1).ItemArray(4).ToString()
                        Dim Miktar As String = dtt.Rows(y - 1).ItemArray(5).ToString()
                        Dim BirimFiyat As String = dtt.Rows(y - 1).ItemArray(6).ToString()
                        Dim Bedel As String = dtt.Rows(y - 1).ItemArray(7).ToString()
                        Dim yBirimFiyat, yBedel As Double


                        yBirimFiyat = BirimFiyat
                        BirimFiyat = yBirimFiyat.ToString("N2")


                        yBedel = Bedel
                        Bedel = yBedel.ToString("N2")


                        ' YB2 starts from 0 on each page, so continuation rows begin at the same
                        ' base positions as page 1.
                        If mCariKodu = 0 Then
                        Else
                            e.Graphics.DrawString(StokKodu, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mBelegeNo, mCariKodu + (YB2))
                        End If

                        e.Graphics.DrawString(StokAdı, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mÜnvan1, mİl + (YB2))

                        e.Graphics.DrawString(Miktar, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mÜnvan3, mÜnvan2 + (YB2), StringFormat)
                        e.Graphics.DrawString(BirimFiyat, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres2, mAdres1 + (YB2), StringFormat)
                        e.Graphics.DrawString(Bedel, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres4, mAdres3 + (YB2), StringFormat)

                        If mBtyFaturaVadesi = 0 Then
                        Else
                            e.Graphics.DrawString(Birim, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mBtyÖdeme, mBtyFaturaVadesi + (YB2))

                        End If

                        If mCariKod = 0 Then
                        Else
                            e.Graphics.DrawString(KdvOranı, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), myCariKodu, mCariKod + (YB2))

                        End If


                        ' The carried total keeps growing across pages, so each page's opening
                        ' "Nakli Tutar" shows the sum of all earlier rows.
                        Toplamtoplam_ += Bedel
                        YB2 += 20
                        B2 += y

                    Next
                    ' s < cntr means this page used its full 20 rows and at least one row is still
                    ' unprinted.
                    If s < cntr Then
                        ' Rows remain, so this page ends with the carried amount below its last line.
                        e.Graphics.DrawString("Nakli Tutar", New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mÜnvan1, mİl + (YB2))
                        ToPlamToplam = Toplamtoplam_
                        bolunen = ToPlamToplam.ToString("N2")
                        e.Graphics.DrawString(bolunen, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres4, mAdres3 + (YB2), StringFormat)
                        ' Advancing satir moves ilk forward by 20 on the next call. Exit Sub skips
                        ' the totals and leaves satir unreset.
                        satir += 1
                        e.HasMorePages = True
                        Exit Sub
                    End If
                    ' Last-page totals are placed in fixed 20-unit steps below mAdres5, with their
                    ' labels 200 units to the left, instead of at their own layout positions. They
                    ' are drawn without the zero checks used on page 1.
                    e.Graphics.DrawString(BToplam.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres6, mAdres5, StringFormat)

                    ' Bİskonto and BNetToplam share the mAdres6 right edge with BToplam. BKDV and
                    ' BTevkifat use mİskonto instead, and BYekün uses mKDV.
                    e.Graphics.DrawString(Bİskonto.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres6, mAdres5 + (20), StringFormat)

                    e.Graphics.DrawString(BNetToplam.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres6, mAdres5 + (40), StringFormat)

                    e.Graphics.DrawString(BKDV.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mİskonto, mAdres5 + (60), StringFormat)

                    e.Graphics.DrawString(BTevkifat.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mİskonto, mAdres5 + (80), StringFormat)


                    e.Graphics.DrawString(BYekün.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mKDV, mAdres5 + (100), StringFormat)
                    ' yyekün keeps its own layout position here and is drawn with no zero gate.
                    e.Graphics.DrawString(yyekün.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mKDV2, mKDV1)

                    ' The labels are fixed texts drawn left-aligned, so they show "Kdv % 18" and
                    ' "Tevkifat 5/10" whatever rates the document carries.
                    e.Graphics.DrawString("Toplam", New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres6 - 200, mAdres5)

                    e.Graphics.DrawString("İskonto", New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres6 - 200, mAdres5 + 20)

                    e.Graphics.DrawString("NetToplam", New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres6 - 200, mAdres5 + 40)

                    e.Graphics.DrawString("Kdv % 18", New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres6 - 200, mAdres5 + 60)

                    e.Graphics.DrawString("Tevkifat 5/10", New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres6 - 200, mAdres5 + 80)

                    e.Graphics.DrawString("Yekün", New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres6 - 200, mAdres5 + 100)

                    ' KISKTUTAR is right-aligned 400 units left of the totals column, on the same
                    ' row as the discount.
                    e.Graphics.DrawString(KISKTUTAR.Text, New Font(Fontname, Fontsize, FontStyle.Regular), New SolidBrush(Color.Black), mAdres6 - 400, mAdres5 + 20, StringFormat)


                    ' With satir back at 1, the next print run starts at page 1, where
                    ' Toplamtoplam_ is cleared again.
                    satir = 1
                    e.HasMorePages = False
                End If
            End If

        End If

        Exit Sub


    End Sub


End Class
