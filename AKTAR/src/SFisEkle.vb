' Prints the document shown on SFisEkle through PrintDocument1. Each PrintPage call reads the
' layout row from FIS_DIZAYNI, the customer's SUM(BORÇ) and SUM(ALACAK) from FIS_CARI and the
' document's line rows from SFISH, all in DATA.mdb, then draws form fields, stored texts and lines
' at the stored positions. Header fields are drawn on every page, and most of them are left off
' when their stored y is 0. Line rows go 20 to a page, and a Static page counter and a Static
' running total carry state from one call to the next. Each job therefore depends on the counter
' being 1 when its first page is drawn, and the counter is set back to 1 on the last page. A page
' that is not the last ends with the running total carried forward, the next page repeats that
' total at its top, and the totals are drawn on the last page of a job that has line rows.
Option Explicit On
Imports System.Data.OleDb
Partial Public Class SFisEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles one printed page per call. The Static page counter below selects page 1 (rows 1 to
    ''' 20) or a later page (the next 20 rows each: page 2 rows 21 to 40, and so on). Every drawing
    ''' position comes from the layout row, in the Graphics default unit of hundredths of an inch.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Each call reads the layout, the balance and the line rows again, opening three
        ' connections to DATA.mdb per page. Every page of a job is therefore placed from the
        ' tables as they stand when that page is drawn.
        Dim BAğlantı As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim ADaptor As New OleDbDataAdapter("select * from FIS_DIZAYNI", BAğlantı)
        Dim Dizayn As New DataTable

        BAğlantı.Open()
        ADaptor.Fill(Dizayn)
        BAğlantı.Close()
        ' Only row 0 of FIS_DIZAYNI is read, so an empty table makes Rows(0) throw, and a DBNull
        ' in any column used below fails its conversion to Integer or String. Columns 0 and 1 are
        ' not read. Positions are stored as adjacent (y, x) column pairs with the vertical value
        ' first, so kc is the customer code's y and ko its x.
        Dim kc As Integer = Dizayn.Rows(0).ItemArray(12) 'kodu
        Dim ko As Integer = Dizayn.Rows(0).ItemArray(13) 'kod
        Dim d As Integer = Dizayn.Rows(0).ItemArray(14) 'ünvan1(y)
        Dim df As Integer = Dizayn.Rows(0).ItemArray(15) 'unvan1
        Dim f As Integer = Dizayn.Rows(0).ItemArray(16) 'ünvan2
        Dim t As Integer = Dizayn.Rows(0).ItemArray(17)

        Dim fontt As String = "Tahoma"
        ' The string "10" converts to the Integer 10, and every DrawString turns it into a
        ' 10-point Single size for the one Tahoma font used throughout.
        Dim fonts As Integer = "10"
        '1. Üst Bilgi
        Dim adr As Integer = Dizayn.Rows(0).ItemArray(18)  'adres1 (y)
        Dim adrx As Integer = Dizayn.Rows(0).ItemArray(19)   'adres1(x)
        Dim adr2y As Integer = Dizayn.Rows(0).ItemArray(20)  'adres2(y)
        Dim adr2x As Integer = Dizayn.Rows(0).ItemArray(21)   'adres2(x)
        Dim ilcey As Integer = Dizayn.Rows(0).ItemArray(22) 'ilçe(y)
        Dim ilcex As Integer = Dizayn.Rows(0).ItemArray(23)  'ilçe(x)
        Dim ily As Integer = Dizayn.Rows(0).ItemArray(24)    'il(y)
        Dim ilx As Integer = Dizayn.Rows(0).ItemArray(25)    'il(x)
        Dim VD As Integer = Dizayn.Rows(0).ItemArray(26)     'vergidairesi(y)
        Dim VDX As Integer = Dizayn.Rows(0).ItemArray(27)    'vergidairesi(x)
        Dim VN As Integer = Dizayn.Rows(0).ItemArray(28)     'vergino(y)
        Dim VNX As Integer = Dizayn.Rows(0).ItemArray(29)   'vergino(x)

        '2. Üst Bilgi
        Dim bno As Integer = Dizayn.Rows(0).ItemArray(2)    'belgeno(y)
        ' bno to acx place BBelgeNo, the day, the month, the year and the fixed word "Tarih".
        Dim bnox As Integer = Dizayn.Rows(0).ItemArray(3)  'belgeno(x)
        Dim g As Integer = Dizayn.Rows(0).ItemArray(4)  'Gün(y)
        Dim gx As Integer = Dizayn.Rows(0).ItemArray(5)  'Gün(x)
        Dim a As Integer = Dizayn.Rows(0).ItemArray(6)  'Ay(y)
        Dim ax As Integer = Dizayn.Rows(0).ItemArray(7) 'Ay(x)
        Dim yl As Integer = Dizayn.Rows(0).ItemArray(8) 'yıl(y)
        Dim yx As Integer = Dizayn.Rows(0).ItemArray(9) 'yıl(x)
        Dim acy As Integer = Dizayn.Rows(0).ItemArray(10) 'tarih(y)
        Dim acx As Integer = Dizayn.Rows(0).ItemArray(11) 'tarih(x)
        ' c1 to br are the first-row positions of the line columns: stokKodu (c1), stokAdı (c2),
        ' miktar (pb), fiyat (od) and tutar (br). The loops add a per-row offset to each of these
        ' y values, while the str, so, st and sg pairs place the totals.
        Dim c1y As Integer = Dizayn.Rows(0).ItemArray(30)
        Dim c1x As Integer = Dizayn.Rows(0).ItemArray(31)
        Dim c2y As Integer = Dizayn.Rows(0).ItemArray(32)
        Dim c2x As Integer = Dizayn.Rows(0).ItemArray(33)
        Dim pby As Integer = Dizayn.Rows(0).ItemArray(34)
        Dim pbx As Integer = Dizayn.Rows(0).ItemArray(35)
        Dim ody As Integer = Dizayn.Rows(0).ItemArray(36)
        Dim odx As Integer = Dizayn.Rows(0).ItemArray(37)
        Dim bry As Integer = Dizayn.Rows(0).ItemArray(38)
        Dim brx As Integer = Dizayn.Rows(0).ItemArray(39)
        Dim stry As Integer = Dizayn.Rows(0).ItemArray(40)
        Dim strx As Integer = Dizayn.Rows(0).ItemArray(41)
        Dim soy As Integer = Dizayn.Rows(0).ItemArray(42)
        Dim sox As Integer = Dizayn.Rows(0).ItemArray(43)
        Dim sty As Integer = Dizayn.Rows(0).ItemArray(44)
        Dim stx As Integer = Dizayn.Rows(0).ItemArray(45)
        Dim sgy As Integer = Dizayn.Rows(0).ItemArray(46)
        Dim sgx As Integer = Dizayn.Rows(0).ItemArray(47)
        Dim miy As Integer = Dizayn.Rows(0).ItemArray(48)
        Dim mix As Integer = Dizayn.Rows(0).ItemArray(49)
        Dim bby As Integer = Dizayn.Rows(0).ItemArray(50)
        Dim bbx As Integer = Dizayn.Rows(0).ItemArray(51)
        Dim kdvy As Integer = Dizayn.Rows(0).ItemArray(52)
        Dim kdvx As Integer = Dizayn.Rows(0).ItemArray(53)
        Dim kskty As Integer = Dizayn.Rows(0).ItemArray(54)
        Dim kstkx As Integer = Dizayn.Rows(0).ItemArray(55)
        Dim tny As Integer = Dizayn.Rows(0).ItemArray(56) 'açıklama1(y)
        Dim tnx As Integer = Dizayn.Rows(0).ItemArray(57) 'açıklama1(x)
        Dim ack1y As Integer = Dizayn.Rows(0).ItemArray(58) 'açıklama2(y)
        Dim ack1x As Integer = Dizayn.Rows(0).ItemArray(59) 'açıklama2(x)
        Dim am As Integer = Dizayn.Rows(0).ItemArray(60)
        Dim amx As Integer = Dizayn.Rows(0).ItemArray(61)
        Dim bm As Integer = Dizayn.Rows(0).ItemArray(62)
        Dim bmx As Integer = Dizayn.Rows(0).ItemArray(63)
        Dim cm As Integer = Dizayn.Rows(0).ItemArray(64)
        Dim cmm As Integer = Dizayn.Rows(0).ItemArray(65)
        ' a1 to a3 are fixed texts kept in the layout row itself. They print at (amx, am), (bmx,
        ' bm) and (cmm, cm) when their y is not 0. y1 to y3 below work the same way at the isk1,
        ' yk and kdv1 positions.
        Dim a1 As String = Dizayn.Rows(0).ItemArray(66)
        Dim a2 As String = Dizayn.Rows(0).ItemArray(67)
        Dim a3 As String = Dizayn.Rows(0).ItemArray(68)
        Dim sly As Integer = Dizayn.Rows(0).ItemArray(69)
        Dim slx As Integer = Dizayn.Rows(0).ItemArray(70)
        Dim isk1y As Integer = Dizayn.Rows(0).ItemArray(71)
        Dim isk1x As Integer = Dizayn.Rows(0).ItemArray(72)
        Dim yky As Integer = Dizayn.Rows(0).ItemArray(73)
        Dim ykx As Integer = Dizayn.Rows(0).ItemArray(74)
        Dim kdvy1 As Integer = Dizayn.Rows(0).ItemArray(75)
        Dim kdv1x As Integer = Dizayn.Rows(0).ItemArray(76)
        Dim y1 As String = Dizayn.Rows(0).ItemArray(77)
        Dim y2 As String = Dizayn.Rows(0).ItemArray(78)
        Dim y3 As String = Dizayn.Rows(0).ItemArray(79)
        Dim ky As Integer = Dizayn.Rows(0).ItemArray(80)
        Dim kx As Integer = Dizayn.Rows(0).ItemArray(81)

        '2. Üst Bilgi 2
        Dim xy As Integer = Dizayn.Rows(0).ItemArray(82)
        ' xy to er are the page-1 positions of Bİskonto (xy), BNetToplam (cy), BTevkifat (zy),
        ' BKdv1 (vy), BKdv8 (fy) and BKdv18 (er). On the last of several pages these fields use a
        ' fixed stack instead, and BKdv1, BKdv8 and BKdv18 are not printed there.
        Dim xx As Integer = Dizayn.Rows(0).ItemArray(83)
        Dim cy As Integer = Dizayn.Rows(0).ItemArray(84)
        Dim cco As Integer = Dizayn.Rows(0).ItemArray(85)
        Dim zy As Integer = Dizayn.Rows(0).ItemArray(86)
        Dim zx As Integer = Dizayn.Rows(0).ItemArray(87)
        Dim vy As Integer = Dizayn.Rows(0).ItemArray(88)     'kdv1
        Dim vx As Integer = Dizayn.Rows(0).ItemArray(89)     'kdv1
        Dim fy As Integer = Dizayn.Rows(0).ItemArray(90)     'kdv8(y)
        Dim fx As Integer = Dizayn.Rows(0).ItemArray(91)
        Dim er As Integer = Dizayn.Rows(0).ItemArray(92)     'kdv18(y)
        Dim ert As Integer = Dizayn.Rows(0).ItemArray(93)
        Dim fgy As Integer = Dizayn.Rows(0).ItemArray(94)
        Dim fgx As Integer = Dizayn.Rows(0).ItemArray(95)
        Dim fyt As Integer = Dizayn.Rows(0).ItemArray(96)
        Dim fz As Integer = Dizayn.Rows(0).ItemArray(97)

        ' sfrw is a switch, not a position: only the value 2 cuts page-1 prices from four decimals
        ' to two. kdvform/cf18, kf24fg/kf18fg and styy/sgy9 place the previous balance, invoice
        ' total and current balance lines.
        Dim sfrw As Integer = Dizayn.Rows(0).ItemArray(98)
        Dim kdvform As Integer = Dizayn.Rows(0).ItemArray(99)
        Dim cf18 As Integer = Dizayn.Rows(0).ItemArray(100)
        Dim kf24fg As Integer = Dizayn.Rows(0).ItemArray(101)
        Dim kf18fg As Integer = Dizayn.Rows(0).ItemArray(102)
        Dim styy As Integer = Dizayn.Rows(0).ItemArray(103)
        Dim sgy9 As Integer = Dizayn.Rows(0).ItemArray(104)
        ' Columns 105 to 122 hold six free texts, each stored as a (text, y, x) triplet read as
        ' strings. They are sstr at (rstk, solo), ssto at (sayyi, sgrp), savym at (savm18, say18),
        ' savym18 at (savym8, say8), say24 at (savym24, savm24) and say23 at (savym23, savm23).
        Dim sstr As String = Dizayn.Rows(0).ItemArray(105)
        Dim solo As String = Dizayn.Rows(0).ItemArray(106)
        Dim rstk As String = Dizayn.Rows(0).ItemArray(107)
        Dim ssto As String = Dizayn.Rows(0).ItemArray(108)
        Dim sgrp As String = Dizayn.Rows(0).ItemArray(109)
        Dim sayyi As String = Dizayn.Rows(0).ItemArray(110)
        Dim savym As String = Dizayn.Rows(0).ItemArray(111)
        Dim say18 As String = Dizayn.Rows(0).ItemArray(112)
        Dim savm18 As String = Dizayn.Rows(0).ItemArray(113)
        Dim savym18 As String = Dizayn.Rows(0).ItemArray(114)
        Dim say8 As String = Dizayn.Rows(0).ItemArray(115)
        Dim savym8 As String = Dizayn.Rows(0).ItemArray(116)
        Dim say24 As String = Dizayn.Rows(0).ItemArray(117)
        Dim savm24 As String = Dizayn.Rows(0).ItemArray(118)
        Dim savym24 As String = Dizayn.Rows(0).ItemArray(119)
        Dim say23 As String = Dizayn.Rows(0).ItemArray(120)
        Dim savm23 As String = Dizayn.Rows(0).ItemArray(121)
        Dim savym23 As String = Dizayn.Rows(0).ItemArray(122)


        ' A second connection sums the FIS_CARI movements of the customer code shown in BCariKodu.
        ' OleDb binds parameters by position, so the "?" name carries no meaning, and each adapter
        ' gets its own copy of the code.
        Dim BnAkEk As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim adtr As New OleDbDataAdapter("SELECT SUM (BORÇ) FROM FIS_CARI where CariKodu = ?", BnAkEk)
        adtr.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)
        Dim adtr2 As New OleDbDataAdapter("SELECT SUM (ALACAK) FROM FIS_CARI where CariKodu = ?", BnAkEk)
        adtr2.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)

        BnAkEk.Open()
        Dim dst As New DataTable
        Dim dst2 As New DataTable
        adtr.Fill(dst)
        adtr2.Fill(dst2)
        BnAkEk.Close()
        Dim x, y As Double
        ' The sum goes through a string and then to Double using the current culture. A customer
        ' with no FIS_CARI rows makes SUM return NULL, which is read as 0.
        y = If(IsDBNull(dst.Rows(0).ItemArray(0)), "0", dst.Rows(0).ItemArray(0).ToString)
        x = If(IsDBNull(dst2.Rows(0).ItemArray(0)), "0", dst2.Rows(0).ItemArray(0).ToString)
        ' The balance is SUM(BORÇ) minus SUM(ALACAK). For example, 2000 and 500 give 1500, and a
        ' negative result means the ALACAK side is larger.
        Dim cari As Double = y - x
        ' Rounds the balance to two decimals by way of a formatted string.
        cari = cari.ToString("N2")


        ' Each empty Then branch here and below acts as the layout's off switch: a y of 0 leaves
        ' the field off the page. The BVadeGün sentence is bold and sits 20 units below its stored
        ' y, so fyt 900 prints at 920.
        If fyt = 0 Then
        Else
            e.Graphics.DrawString("Bu faturanın ödeme vadesi " & BVadeGün.Text & " gündür.", New Font(fontt, CType(fonts, Single), FontStyle.Bold), New SolidBrush(Color.Black), fz, fyt + 20)
        End If
        If kc = 0 Then
        Else
            e.Graphics.DrawString(BCariKodu.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), ko, kc)
        End If

        ' BÜnvan1 and Bünvan2 here, and Bİlçe and Bİl below, have no zero check and are drawn at
        ' whatever position is stored, even (0, 0).
        e.Graphics.DrawString(BÜnvan1.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), df, d)
        e.Graphics.DrawString(Bünvan2.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), t, f)
        If adr = 0 Then
        Else
            e.Graphics.DrawString(BAdres1.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), adrx, adr)
        End If
        If adr2y = 0 Then
        Else
            e.Graphics.DrawString(BAdres2.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), adr2x, adr2y)
        End If

        e.Graphics.DrawString(Bİlçe.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), ilcex, ilcey)
        e.Graphics.DrawString(Bİl.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), ilx, ily)
        If VD = 0 Then
        Else
            e.Graphics.DrawString(BVergiDairesi.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), VDX, VD)
        End If

        If VN = 0 Then
        Else
            e.Graphics.DrawString(BVergiNumarası.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), VNX, VN)
        End If

        If bno = 0 Then
        Else
            e.Graphics.DrawString(BBelgeNo.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), bnox, bno)
        End If

        ' Day, month and year have no zero check. The year comes from the e5 text box of the
        ' default Giris form instance, not from this form.
        e.Graphics.DrawString(BGün.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), gx, g)

        e.Graphics.DrawString(BAy.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), ax, a)

        e.Graphics.DrawString(My.Forms.Giris.e5.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), yx, yl)
        If acy = 0 Then
        Else
            e.Graphics.DrawString("Tarih", New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), acx, acy)
        End If
        ' miy/mix and bby/bbx draw the day and month a second time, and kdvy/kdvx below draw the
        ' year again, so a layout can show the date in two places.
        If miy = 0 Then
        Else
            e.Graphics.DrawString(BGün.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), mix, miy)
        End If
        If bby = 0 Then
        Else
            e.Graphics.DrawString(BAy.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), bbx, bby)
        End If

        If kdvy = 0 Then
        Else
            e.Graphics.DrawString(My.Forms.Giris.e5.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), kdvx, kdvy)
        End If
        If kskty = 0 Then
        Else
            e.Graphics.DrawString(BSaat.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), kstkx, kskty)
        End If
        If tny = 0 Then
        Else
            e.Graphics.DrawString(BAçıklama1.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), tnx, tny)
        End If

        If ack1y = 0 Then
        Else
            e.Graphics.DrawString(BAçıklama2.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), ack1x, ack1y)
        End If

        If am = 0 Then
        Else
            e.Graphics.DrawString(a1, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), amx, am)
        End If

        If bm = 0 Then
        Else
            e.Graphics.DrawString(a2, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), bmx, bm)
        End If

        If cm = 0 Then
        Else
            e.Graphics.DrawString(a3, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), cmm, cm)
        End If

        If isk1y = 0 Then
        Else
            e.Graphics.DrawString(y1, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), isk1x, isk1y)
        End If

        If yky = 0 Then
        Else
            e.Graphics.DrawString(y2, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), ykx, yky)
        End If

        If kdvy1 = 0 Then
        Else
            e.Graphics.DrawString(y3, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), kdv1x, kdvy1)
        End If
        If fgy = 0 Then
        Else
            e.Graphics.DrawString(BÖdeme.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), fgx, fgy)
        End If
        If kdvform = 0 Then
        Else
            ' & binds more loosely than -, so the subtraction is done first. With cari 1500 and
            ' BYekün "250", the line reads "Önceki Bakiye :   1250". BYekün must hold number text
            ' in the current culture or the conversion throws.
            e.Graphics.DrawString("Önceki Bakiye :   " & cari - CType(BYekün.Text, Double), New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), cf18, kdvform)
        End If

        If kf24fg = 0 Then
        Else
            e.Graphics.DrawString("Fatura Yekünü :   " & BYekün.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), kf18fg, kf24fg)
        End If

        If styy = 0 Then
        Else
            ' cari is appended with the Double's default current-culture formatting, so 1500.50
            ' prints as 1500.5, without the N2 form the line amounts use.
            e.Graphics.DrawString("Şimdiki Bakiye :   " & cari, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), sgy9, styy)

        End If

        'değişkenler
        If solo = 0 Then
        Else
            ' rstk and solo are strings, and CType turns them into Single coordinates using the
            ' current culture.
            e.Graphics.DrawString(sstr, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), CType(rstk, Single), CType(solo, Single))
        End If

        ' Comparing a String with 0 converts the String to a number, so each stored y must be
        ' numeric text. The text "0" turns the item off, just as 0 does for the Integer fields.
        If sgrp = 0 Then
        Else
            e.Graphics.DrawString(ssto, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), CType(sayyi, Single), CType(sgrp, Single))
        End If
        If say18 = 0 Then
        Else
            e.Graphics.DrawString(savym, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), CType(savm18, Single), CType(say18, Single))
        End If
        If say8 = 0 Then
        Else
            e.Graphics.DrawString(savym18, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), CType(savym8, Single), CType(say8, Single))
        End If
        If savm24 = 0 Then
        Else
            e.Graphics.DrawString(say24, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), CType(savym24, Single), CType(savm24, Single))
        End If
        If savm23 = 0 Then
        Else
            e.Graphics.DrawString(say23, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), CType(savym23, Single), CType(savm23, Single))
        End If

        ' Far alignment makes the given x the right edge of the text, so the numbers in one column
        ' line up on their last digit.
        Dim sagaYasla As New StringFormat
        sagaYasla.Alignment = StringAlignment.Far

        Dim BnAk As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The document's line rows are read by the number in BBelgeNo, and columns 1 to 7 go to
        ' stokKodu, stokAdı, kdvOranı, birim, miktar, fiyat and tutar. The query has no ORDER BY,
        ' so rows print in whatever order it returns them.
        Dim Adtr4 As New OleDbDataAdapter("select * from SFISH where HBELGENO = ?", BnAk)
        Adtr4.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        BnAk.Open()
        Dim DT3 As New DataTable
        Adtr4.Fill(DT3)
        BnAk.Close()

        'RaporYazdırma

        Dim RaporSatırSayısı As Integer
        RaporSatırSayısı = DT3.Rows.Count
        ' With no line rows, the header is already drawn when this check runs. The message shows
        ' during printing, HasMorePages stays False so the job ends with this one page, and sayfa
        ' keeps its value.
        If RaporSatırSayısı = 0 Or RaporSatırSayısı = -1 Then
            MsgBox(BBelgeNo.Text & " Nolu belgenin hareketleri bulunamadı.")
            Exit Sub
        End If

        ' Static locals keep their values across PrintPage calls and across print jobs.
        ' sayfa must be set back to 1 when a job ends, or the next job starts on the page-2
        ' branch.
        Static sayfa As Integer = 1
        Static toplam As Double = 0

        Dim nakliTutar As String = ""
        If sayfa = 1 Then
            ' toplam is zeroed on every page-1 call, so a new job does not continue the previous
            ' job's total.
            toplam = 0
            Dim ra As Integer
            ' ra is the number of rows on page 1, the smaller of the row count and 20: 12 rows
            ' give 12, and 45 give 20.
            If RaporSatırSayısı >= 20 Then
                ra = 20
            End If
            If RaporSatırSayısı < 20 Then
                ra = RaporSatırSayısı
            End If

            Dim satırKayması As Integer
            Dim sıraToplamı As Integer
            For i As Integer = 1 To ra
                Dim stokKodu As String = DT3.Rows(i - 1).ItemArray(1).ToString
                Dim stokAdı As String = DT3.Rows(i - 1).ItemArray(2).ToString
                Dim kdvOranı As String = DT3.Rows(i - 1).ItemArray(3).ToString
                Dim birim As String = DT3.Rows(i - 1).ItemArray(4).ToString
                Dim miktar As String = DT3.Rows(i - 1).ItemArray(5).ToString
                Dim fiyat As String = DT3.Rows(i - 1).ItemArray(6).ToString
                Dim tutar As String = DT3.Rows(i - 1).ItemArray(7).ToString

                ' Prices pass through N4 first. With sfrw 2, that string is parsed back and
                ' rounded again, so 12.34567 gives 12.3457 and then 12.35.
                fiyat = CType(fiyat, Double).ToString("N4")

                If sfrw = 2 Then
                    fiyat = CType(fiyat, Double).ToString("N2")
                End If

                ' From here on tutar is only text. The printed value and the zero tests below use
                ' this N2 form, which includes group separators such as 1,234.50.
                tutar = CType(tutar, Double).ToString("N2")

                If c1y = 0 Then
                Else : e.Graphics.DrawString(stokKodu, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), c1x, c1y + satırKayması)
                End If
                ' stokAdı has no zero check, so each row is placed even when its amount columns
                ' are left blank.
                e.Graphics.DrawString(stokAdı, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), c2x, c2y + satırKayması)

                ' "0,00" matches only where the decimal separator is a comma. Rows whose amount
                ' rounds to zero print no values in the quantity, price or amount columns.
                If tutar = "0,00" Then
                Else : e.Graphics.DrawString(miktar, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), pbx, pby + satırKayması, sagaYasla)
                End If

                ' The fiyat and tutar columns each have their own y switch on top of the
                ' zero-amount test, while miktar has only the zero-amount test.
                If ody = 0 Or tutar = "0,00" Then
                Else : e.Graphics.DrawString(fiyat, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), odx, ody + satırKayması, sagaYasla)
                End If

                If bry = 0 Or tutar = "0,00" Then
                Else : e.Graphics.DrawString(tutar, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), brx, bry + satırKayması, sagaYasla)
                End If

                ' The birim and kdvOranı columns are each switched off by their own stored y of 0,
                ' checked again on every row.
                If sly = 0 Then
                Else : e.Graphics.DrawString(birim, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), slx, sly + satırKayması)
                End If


                If ky = 0 Then
                Else : e.Graphics.DrawString(kdvOranı, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), kx, ky + satırKayması)
                End If

                ' The running total adds the amounts after rounding to two decimals. It is the
                ' figure carried to the next page.
                toplam += CType(tutar, Double)
                ' Page-1 rows are 15 units apart: row 1 sits at c2y and row 20 at c2y + 285. After
                ' 20 rows the offset is 300, which places the carried total one row below the last
                ' line.
                satırKayması = satırKayması + 15
                sıraToplamı = sıraToplamı + i
            Next
            ' Totals print at their own layout positions only when every row fits with room to
            ' spare. With exactly 20 rows this branch is skipped and the totals move to page 2.
            If RaporSatırSayısı < 20 Then
                e.Graphics.DrawString(BToplam.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), strx, stry, sagaYasla)
                If xy = 0 Then
                Else
                    e.Graphics.DrawString(Bİskonto.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), xx, xy, sagaYasla)
                End If

                If cy = 0 Then
                Else
                    e.Graphics.DrawString(BNetToplam.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), cco, cy, sagaYasla)
                End If

                If soy = 0 Then
                Else
                    e.Graphics.DrawString(BKDV.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), sox, soy, sagaYasla)
                End If

                If vy = 0 Then
                Else
                    e.Graphics.DrawString(BKdv1.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), vx, vy, sagaYasla)
                End If

                If fy = 0 Then
                Else
                    e.Graphics.DrawString(BKdv8.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), fx, fy, sagaYasla)
                End If

                If er = 0 Then
                Else
                    e.Graphics.DrawString(BKdv18.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), ert, er, sagaYasla)
                End If

                If zy = 0 Then
                Else
                    e.Graphics.DrawString(BTevkifat.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), zx, zy, sagaYasla)
                End If


                ' BYekün is always drawn at (stx, sty). yyekün is drawn left aligned at (sgx, sgy)
                ' when sgy is not 0.
                e.Graphics.DrawString(BYekün.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), stx, sty, sagaYasla)
                If sgy = 0 Then
                Else
                    e.Graphics.DrawString(yyekün.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), sgx, sgy)
                End If
            Else
                ' The carried total goes in the stokAdı column and the tutar column, on the row
                ' after the last printed line.
                e.Graphics.DrawString("Nakli Tutar", New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), c2x, c2y + satırKayması)
                nakliTutar = toplam.ToString("N2")
                e.Graphics.DrawString(nakliTutar, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), brx, bry + satırKayması, sagaYasla)
            End If

            ' sayfa becomes 2 after page 1. The check below stops the job when all rows fit
            ' on page 1; otherwise a second page is requested.
            sayfa = sayfa + 1
            ' sayfa is always 2 at this point, so the test comes down to the row count. For
            ' example, 12 rows end the job and reset the counter, while 20 or more ask for another
            ' call.
            If sayfa = 2 And RaporSatırSayısı < 20 Then
                sayfa = 1
                e.HasMorePages = False
            Else
                e.HasMorePages = True
            End If
            Exit Sub
        End If

        ' This is reached only when sayfa is not 1 on entry. With fewer than 20 rows there is
        ' nothing for a later page, so the counter is reset and the job ends after the header.
        If sayfa = 2 And RaporSatırSayısı < 20 Then
            sayfa = 1
            e.HasMorePages = False
            Exit Sub

        End If


        ' Each later page prints the next 20 rows (page 2 rows 21 to min(row count, 40), and so
        ' on), starting at the same layout positions as page 1.
        If sayfa >= 2 Then

            Dim ra As Integer
            ' ra is the last row number for this page, the smaller of the row count and sayfa *
            ' 20. With 45 rows, page 2 gets 40 and page 3 gets 45.
            If RaporSatırSayısı >= sayfa * 20 Then
                ra = sayfa * 20
            End If
            If RaporSatırSayısı < sayfa * 20 Then
                ra = RaporSatırSayısı
            End If

            ' The total carried from earlier pages is repeated 20 units above the first line
            ' position, at the top of the line area.
            e.Graphics.DrawString("Nakli Tutar", New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), c2x, c2y - 20)
            nakliTutar = toplam.ToString("N2")
            e.Graphics.DrawString(nakliTutar, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), brx, bry - 20, sagaYasla)

            Dim satırKayması2 As Integer
            Dim sıraToplamı2 As Integer
            ' The loop starts after the rows of earlier pages: row 21 on page 2, row 41 on page 3.
            ' With exactly 20 rows, page 2 runs from 21 to 20 and draws no lines, only the carried
            ' total and the totals.
            For i As Integer = (sayfa - 1) * 20 + 1 To ra

                Dim stokKodu As String = DT3.Rows(i - 1).ItemArray(1).ToString
                Dim stokAdı As String = DT3.Rows(i - 1).ItemArray(2).ToString
                Dim kdvOranı As String = DT3.Rows(i - 1).ItemArray(3).ToString
                Dim birim As String = DT3.Rows(i - 1).ItemArray(4).ToString
                Dim miktar As String = DT3.Rows(i - 1).ItemArray(5).ToString
                Dim fiyat As String = DT3.Rows(i - 1).ItemArray(6).ToString
                Dim tutar As String = DT3.Rows(i - 1).ItemArray(7).ToString


                ' Page 2 always uses two decimals here and ignores sfrw. It draws the quantity,
                ' price and amount columns without the zero checks used on page 1.
                fiyat = CType(fiyat, Double).ToString("N2")
                tutar = CType(tutar, Double).ToString("N2")

                If c1y = 0 Then
                Else : e.Graphics.DrawString(stokKodu, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), c1x, c1y + satırKayması2)
                End If
                e.Graphics.DrawString(stokAdı, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), c2x, c2y + satırKayması2)
                e.Graphics.DrawString(miktar, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), pbx, pby + satırKayması2, sagaYasla)
                e.Graphics.DrawString(fiyat, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), odx, ody + satırKayması2, sagaYasla)
                e.Graphics.DrawString(tutar, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), brx, bry + satırKayması2, sagaYasla)

                If sly = 0 Then
                Else : e.Graphics.DrawString(birim, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), slx, sly + satırKayması2)
                End If
                If ky = 0 Then
                Else : e.Graphics.DrawString(kdvOranı, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), kx, ky + satırKayması2)
                End If

                ' toplam now covers every row printed so far in the job and becomes the carried
                ' total for the next page.
                toplam += CType(tutar, Double)
                ' Later pages space rows 20 units apart, so row 21 is at c2y and row 40 at c2y +
                ' 380.
                satırKayması2 = satırKayması2 + 20
                sıraToplamı2 = sıraToplamı2 + i
            Next
            ' This branch runs when rows remain beyond this page. For 45 rows, page 2 ends here at
            ' row 40, draws the carried total below it, moves sayfa to 3 and asks for one more
            ' call.
            If RaporSatırSayısı > sayfa * 20 Then
                e.Graphics.DrawString("Nakli Tutar", New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), c2x, c2y + satırKayması2)
                nakliTutar = toplam.ToString("N2")
                e.Graphics.DrawString(nakliTutar, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), brx, bry + satırKayması2, sagaYasla)
                sayfa = sayfa + 1
                e.HasMorePages = True
                Exit Sub
            End If
            ' On the last page the totals do not use their own layout positions. They stack in
            ' 20-unit steps below (strx, stry); only KDV and withholding use the sox column, and the
            ' invoice total uses stx.
            e.Graphics.DrawString(BToplam.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), strx, stry, sagaYasla)
            e.Graphics.DrawString(Bİskonto.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), strx, stry + 20, sagaYasla)
            e.Graphics.DrawString(BNetToplam.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), strx, stry + 40, sagaYasla)
            e.Graphics.DrawString(BKDV.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), sox, stry + 60, sagaYasla)
            e.Graphics.DrawString(BTevkifat.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), sox, stry + 80, sagaYasla)
            e.Graphics.DrawString(BYekün.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), stx, stry + 100, sagaYasla)
            ' yyekün is drawn at its stored position here with no zero check, unlike on page 1.
            e.Graphics.DrawString(yyekün.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), sgx, sgy)

            ' The labels have no alignment format, so they start 200 units left of strx while the
            ' values end at strx. Their rows match the value stack above.
            e.Graphics.DrawString("Toplam", New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), strx - 200, stry)
            e.Graphics.DrawString("İskonto", New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), strx - 200, stry + 20)
            e.Graphics.DrawString("NetToplam", New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), strx - 200, stry + 40)
            e.Graphics.DrawString("Kdv % 18", New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), strx - 200, stry + 60)
            e.Graphics.DrawString("Tevkifat 5/10", New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), strx - 200, stry + 80)
            e.Graphics.DrawString("Yekün", New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), strx - 200, stry + 100)
            ' KISKTUTAR is right aligned to end 400 units left of strx, on the İskonto row.
            e.Graphics.DrawString(KISKTUTAR.Text, New Font(fontt, CType(fonts, Single), FontStyle.Regular), New SolidBrush(Color.Black), strx - 400, stry + 20, sagaYasla)


            ' Resetting here lets the next job start on the page-1 branch, and toplam is cleared
            ' when that branch runs.
            sayfa = 1
            e.HasMorePages = False
            Exit Sub

        End If

    End Sub


End Class
