' Prints a slip through the PrintDocument1.PrintPage event, one call per page. Each call draws
' text from the form's fields, label texts from the database and the slip's line items, all at
' coordinates kept in the first row of the FIS_DIZAYNI table. Each call also re-reads that layout
' row, works out the account balance from the FIS_CARI debit and credit sums for the code in
' BCariKodu, and loads the slip's rows from SFISH by the number in BBelgeNo. Page one holds up to
' 20 rows and each later page holds the next 20, with the page number and running total passed
' between calls in two static locals. Setting e.HasMorePages to True asks for another call, and
' the totals block is drawn only on the last page.
#Region "Imports"

Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.Data
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing.Printing.PrintDocument


#End Region

Partial Public Class SFisDegistir
    Inherits System.Windows.Forms.Form

    'PRİNT İŞLEMLERİ'



    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Each page call opens its own connections to DATA.mdb, given as a relative file name, and
        ' reads the layout again. Nothing is cached between pages except the two static locals
        ' further down.
        Dim sil As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut1 As System.Data.OleDb.OleDbDataAdapter
        komut1 = New System.Data.OleDb.OleDbDataAdapter("select * from FIS_DIZAYNI", sil)

        sil.Open()
        Dim dt1 As New DataTable
        komut1.Fill(dt1)
        sil.Close()


        ' Only the first row of FIS_DIZAYNI is used, so the table must hold at least one row.
        ' Every column read into an Integer must hold a number, because a DBNull there fails the
        ' conversion. Columns are read by position, so their order in the table is part of the
        ' layout; columns 12 to 29 feed the customer fields.
        Dim py1 As Integer = dt1.Rows(0).ItemArray(12)
        Dim px1 As Integer = dt1.Rows(0).ItemArray(13)

        Dim py2 As Integer = dt1.Rows(0).ItemArray(14)
        Dim px2 As Integer = dt1.Rows(0).ItemArray(15)

        Dim py3 As Integer = dt1.Rows(0).ItemArray(16)
        Dim px3 As Integer = dt1.Rows(0).ItemArray(17)

        Dim py4 As Integer = dt1.Rows(0).ItemArray(18)
        Dim px4 As Integer = dt1.Rows(0).ItemArray(19)

        Dim py5 As Integer = dt1.Rows(0).ItemArray(20)
        Dim px5 As Integer = dt1.Rows(0).ItemArray(21)

        Dim py6 As Integer = dt1.Rows(0).ItemArray(22)
        Dim px6 As Integer = dt1.Rows(0).ItemArray(23)

        Dim py7 As Integer = dt1.Rows(0).ItemArray(24)
        Dim px7 As Integer = dt1.Rows(0).ItemArray(25)

        Dim py8 As Integer = dt1.Rows(0).ItemArray(26)
        Dim px8 As Integer = dt1.Rows(0).ItemArray(27)

        Dim py9 As Integer = dt1.Rows(0).ItemArray(28)
        Dim px9 As Integer = dt1.Rows(0).ItemArray(29)

        ' Columns 2 to 11 hold the positions of the document number, the date parts and the
        ' "Tarih" label.
        Dim py10 As Integer = dt1.Rows(0).ItemArray(2)
        Dim px10 As Integer = dt1.Rows(0).ItemArray(3)

        Dim py11 As Integer = dt1.Rows(0).ItemArray(4)
        Dim px11 As Integer = dt1.Rows(0).ItemArray(5)

        Dim py12 As Integer = dt1.Rows(0).ItemArray(6)
        Dim px12 As Integer = dt1.Rows(0).ItemArray(7)

        Dim py13 As Integer = dt1.Rows(0).ItemArray(8)
        Dim px13 As Integer = dt1.Rows(0).ItemArray(9)

        Dim py14 As Integer = dt1.Rows(0).ItemArray(10)
        Dim px14 As Integer = dt1.Rows(0).ItemArray(11)

        ' Columns 30 to 41 hold the item-row column positions and the first totals positions. For
        ' the row columns, each py value is the baseline of the first line, and the row offset G
        ' or YF is added to it.
        Dim py15 As Integer = dt1.Rows(0).ItemArray(30)
        Dim px15 As Integer = dt1.Rows(0).ItemArray(31)

        Dim py16 As Integer = dt1.Rows(0).ItemArray(32)
        Dim px16 As Integer = dt1.Rows(0).ItemArray(33)

        Dim py17 As Integer = dt1.Rows(0).ItemArray(34)
        Dim px17 As Integer = dt1.Rows(0).ItemArray(35)

        Dim py18 As Integer = dt1.Rows(0).ItemArray(36)
        Dim px18 As Integer = dt1.Rows(0).ItemArray(37)

        Dim py19 As Integer = dt1.Rows(0).ItemArray(38)
        Dim px19 As Integer = dt1.Rows(0).ItemArray(39)

        Dim py20 As Integer = dt1.Rows(0).ItemArray(40)
        Dim px20 As Integer = dt1.Rows(0).ItemArray(41)

        Dim py21 As Integer = dt1.Rows(0).ItemArray(42)
        Dim px21 As Integer = dt1.Rows(0).ItemArray(43)

        Dim py22 As Integer = dt1.Rows(0).ItemArray(44)
        Dim px22 As Integer = dt1.Rows(0).ItemArray(45)

        Dim py23 As Integer = dt1.Rows(0).ItemArray(46)
        Dim px23 As Integer = dt1.Rows(0).ItemArray(47)

        Dim py24 As Integer = dt1.Rows(0).ItemArray(48)
        Dim px24 As Integer = dt1.Rows(0).ItemArray(49)

        Dim py25 As Integer = dt1.Rows(0).ItemArray(50)
        Dim px25 As Integer = dt1.Rows(0).ItemArray(51)

        Dim py26 As Integer = dt1.Rows(0).ItemArray(52)
        Dim px26 As Integer = dt1.Rows(0).ItemArray(53)

        Dim py27 As Integer = dt1.Rows(0).ItemArray(54)
        Dim px27 As Integer = dt1.Rows(0).ItemArray(55)

        Dim py28 As Integer = dt1.Rows(0).ItemArray(56)
        Dim px28 As Integer = dt1.Rows(0).ItemArray(57)

        Dim py29 As Integer = dt1.Rows(0).ItemArray(58)
        Dim px29 As Integer = dt1.Rows(0).ItemArray(59)

        Dim py30 As Integer = dt1.Rows(0).ItemArray(60)
        Dim px30 As Integer = dt1.Rows(0).ItemArray(61)

        Dim py31 As Integer = dt1.Rows(0).ItemArray(62)
        Dim px31 As Integer = dt1.Rows(0).ItemArray(63)

        Dim py32 As Integer = dt1.Rows(0).ItemArray(64)
        Dim px32 As Integer = dt1.Rows(0).ItemArray(65)

        ' Columns 66 to 68 are free texts, drawn further down at the positions in py30/px30,
        ' py31/px31 and py32/px32.
        Dim py33 As String = dt1.Rows(0).ItemArray(66)
        Dim py34 As String = dt1.Rows(0).ItemArray(67)
        Dim py35 As String = dt1.Rows(0).ItemArray(68)

        Dim py36 As Integer = dt1.Rows(0).ItemArray(69)
        Dim px36 As Integer = dt1.Rows(0).ItemArray(70)

        Dim py37 As Integer = dt1.Rows(0).ItemArray(80)
        Dim px37 As Integer = dt1.Rows(0).ItemArray(81)


        ' From here on, names do not pair with axes consistently. In several draw calls below, a
        ' name starting with px supplies the vertical position and one starting with py the
        ' horizontal one, so the call itself shows which value is which.
        Dim px33 As Integer = dt1.Rows(0).ItemArray(71)
        Dim px34 As Integer = dt1.Rows(0).ItemArray(72)
        Dim px35 As Integer = dt1.Rows(0).ItemArray(73)

        Dim py39 As Integer = dt1.Rows(0).ItemArray(74)
        Dim px39 As Integer = dt1.Rows(0).ItemArray(75)
        Dim py40 As Integer = dt1.Rows(0).ItemArray(76)

        ' Columns 77 to 79 are further free texts: px40 is drawn at (px34, px33), py38 at (py39,
        ' px35) and px38 at (py40, px39).
        Dim px40 As String = dt1.Rows(0).ItemArray(77)
        Dim py38 As String = dt1.Rows(0).ItemArray(78)
        Dim px38 As String = dt1.Rows(0).ItemArray(79)


        ' x8 is the horizontal and x5 the vertical position of the discount total on page one, and
        ' x5 = 0 suppresses it.
        Dim x5 As Integer = dt1.Rows(0).ItemArray(82)
        Dim x8 As Integer = dt1.Rows(0).ItemArray(83)

        Dim px41 As Integer = dt1.Rows(0).ItemArray(84)
        Dim py41 As Integer = dt1.Rows(0).ItemArray(85)
        Dim px42 As Integer = dt1.Rows(0).ItemArray(86)
        Dim py42 As Integer = dt1.Rows(0).ItemArray(87)
        Dim px43 As Integer = dt1.Rows(0).ItemArray(88)
        Dim py43 As Integer = dt1.Rows(0).ItemArray(89)
        Dim px44 As Integer = dt1.Rows(0).ItemArray(90)
        Dim py44 As Integer = dt1.Rows(0).ItemArray(91)
        Dim px45 As Integer = dt1.Rows(0).ItemArray(92)
        Dim py45 As Integer = dt1.Rows(0).ItemArray(93)

        ' The h pairs place the payment, due-date and balance lines. In each pair the px value is
        ' used as the vertical coordinate and also as the show/hide switch.
        Dim pxh1 As Integer = dt1.Rows(0).ItemArray(94)
        Dim pyh1 As Integer = dt1.Rows(0).ItemArray(95)

        Dim pxh2 As Integer = dt1.Rows(0).ItemArray(96)
        Dim pyh2 As Integer = dt1.Rows(0).ItemArray(97)
        ' yatay2 acts as a mode flag rather than a position: when it equals 2, the column-6 value
        ' of page-one rows is shown with two decimals instead of four.
        Dim yatay2 As Integer = dt1.Rows(0).ItemArray(98)

        Dim pxh3 As Integer = dt1.Rows(0).ItemArray(99)
        Dim pyh3 As Integer = dt1.Rows(0).ItemArray(100)

        ' yatay1 is the vertical and dikey1 the horizontal position of the slip-total line, and
        ' yatay1 = 0 hides it.
        Dim yatay1 As Integer = dt1.Rows(0).ItemArray(101)
        Dim dikey1 As Integer = dt1.Rows(0).ItemArray(102)

        Dim pxh4 As Integer = dt1.Rows(0).ItemArray(103)
        Dim pyh4 As Integer = dt1.Rows(0).ItemArray(104)


        ' Columns 105 to 122 form six groups of three strings, each a text plus its two
        ' coordinates. The comparisons with 0 and the draw calls below convert these strings to
        ' numbers implicitly, so the coordinate columns must hold numeric text.
        Dim py50 As String = dt1.Rows(0).ItemArray(105)
        Dim py51 As String = dt1.Rows(0).ItemArray(106)
        Dim px50 As String = dt1.Rows(0).ItemArray(107)

        Dim py53 As String = dt1.Rows(0).ItemArray(108)
        Dim px53 As String = dt1.Rows(0).ItemArray(109)
        Dim py52 As String = dt1.Rows(0).ItemArray(110)

        Dim py55 As String = dt1.Rows(0).ItemArray(111)
        Dim px55 As String = dt1.Rows(0).ItemArray(112)
        Dim py54 As String = dt1.Rows(0).ItemArray(113)

        Dim py57 As String = dt1.Rows(0).ItemArray(114)
        Dim px57 As String = dt1.Rows(0).ItemArray(115)
        Dim py56 As String = dt1.Rows(0).ItemArray(116)

        Dim px60 As String = dt1.Rows(0).ItemArray(117)
        Dim py60 As String = dt1.Rows(0).ItemArray(118)
        Dim px59 As String = dt1.Rows(0).ItemArray(119)

        Dim py62 As String = dt1.Rows(0).ItemArray(120)
        Dim px62 As String = dt1.Rows(0).ItemArray(121)
        Dim py61 As String = dt1.Rows(0).ItemArray(122)


        Dim sil2 As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        Dim komut2, komut3 As OleDbDataAdapter
        ' The balance comes from two aggregate queries over FIS_CARI, each bound to the account
        ' code. OleDb matches parameters by the order of the ? markers, not by the name given.
        komut2 = New System.Data.OleDb.OleDbDataAdapter("SELECT SUM (BORÇ) FROM FIS_CARI where CariKodu = ?  ", sil2)
        komut2.SelectCommand.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)
        komut3 = New System.Data.OleDb.OleDbDataAdapter("SELECT SUM (ALACAK) FROM FIS_CARI where CariKodu= ? ", sil2)
        komut3.SelectCommand.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)

        sil2.Open()
        Dim dt2, dt3 As New DataTable
        komut2.Fill(dt2)
        komut3.Fill(dt3)
        sil2.Close()

        Dim borç, alacak As Double

        ' SUM over no matching rows yields DBNull, which maps to 0. The If yields a string either
        ' way, and the assignment converts it to Double.
        borç = If(IsDBNull(dt2.Rows(0).ItemArray(0)), "0", dt2.Rows(0).ItemArray(0).ToString)
        alacak = If(IsDBNull(dt3.Rows(0).ItemArray(0)), "0", dt3.Rows(0).ItemArray(0).ToString)

        Dim onkin As Double
        ' For example, debits of 1500 and credits of 500 give onkin = 1000.
        onkin = borç - alacak

        ' The value is rounded to two decimals by formatting and parsing it back, at Double
        ' precision.
        onkin = onkin.ToString("N2")

        ' Every text on the page uses Tahoma at size 10; the string "10" is converted to Integer
        ' on assignment.
        Dim yazısekli As String = "Tahoma"
        Dim boytanım As Integer = ("10")

        ' G is the vertical offset of page-one rows and YF that of later-page rows. Both are
        ' ordinary locals, so they start at 0 on every call.
        Dim G, i, YF, K As Integer


        ' An optional field is switched off by storing 0 in the coordinate it tests. The due-date
        ' sentence is drawn 20 units below its stored vertical position, with pyh2 as x.
        If pxh2 <> 0 Then
            e.Graphics.DrawString("Bu fişin ödeme vadesi " & BVadeGün.Text & " gündür.", New Font(yazısekli, boytanım, FontStyle.Bold), New SolidBrush(Color.Black), pyh2, pxh2 + 20)
        End If

        If py1 <> 0 Then
            e.Graphics.DrawString(BCariKodu.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px1, py1)
        End If

        ' This line, the second title line, district and city are drawn without a zero check, so
        ' they always print, even when their stored position is 0,0.
        e.Graphics.DrawString(BÜnvan1.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px2, py2)

        e.Graphics.DrawString(Bünvan2.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px3, py3)

        If py4 <> 0 Then
            e.Graphics.DrawString(BAdres1.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px4, py4)
        End If

        If py5 <> 0 Then
            e.Graphics.DrawString(BAdres2.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px5, py5)
        End If

        e.Graphics.DrawString(Bİlçe.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px6, py6)

        e.Graphics.DrawString(Bİl.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px7, py7)

        If py8 <> 0 Then
            e.Graphics.DrawString(BVergiDairesi.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px8, py8)
        End If

        If py9 <> 0 Then
            e.Graphics.DrawString(BVergiNumarası.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px9, py9)
        End If

        ' The document number and date parts appear twice: here at positions 10 to 13, and again
        ' at positions 24 to 26 further down. The second set prints only when its vertical value
        ' is nonzero.
        If py10 <> 0 Then
            e.Graphics.DrawString(BBelgeNo.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px10, py10)
        End If

        e.Graphics.DrawString(BGün.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px11, py11)

        e.Graphics.DrawString(BAy.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px12, py12)

        e.Graphics.DrawString(Giris.e5.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px13, py13)

        If py14 <> 0 Then
            e.Graphics.DrawString("Tarih", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px14, py14)
        End If


        ' These second copies of day, month, Giris.e5 and time are drawn on every page, because
        ' the whole header runs before the page branching.
        If py24 <> 0 Then
            e.Graphics.DrawString(BGün.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px24, py24)
        End If

        If py25 <> 0 Then
            e.Graphics.DrawString(BAy.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px25, py25)
        End If


        If py26 <> 0 Then
            e.Graphics.DrawString(Giris.e5.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px26, py26)

        End If

        If py27 <> 0 Then
            e.Graphics.DrawString(BSaat.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px27, py27)

        End If


        If py28 <> 0 Then
            e.Graphics.DrawString(BAçıklama1.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px28, py28)
        End If

        If py29 <> 0 Then
            e.Graphics.DrawString(BAçıklama2.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px29, py29)
        End If

        If py30 <> 0 Then
            e.Graphics.DrawString(py33, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px30, py30)
        End If

        If py31 <> 0 Then
            e.Graphics.DrawString(py34, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px31, py31)
        End If

        If py32 <> 0 Then
            e.Graphics.DrawString(py35, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px32, py32)
        End If

        If px33 <> 0 Then
            e.Graphics.DrawString(px40, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px34, px33)
        End If


        If px35 <> 0 Then
            e.Graphics.DrawString(py38, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), py39, px35)
        End If

        If px39 <> 0 Then
            e.Graphics.DrawString(px38, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), py40, px39)
        End If


        If pxh1 <> 0 Then
            e.Graphics.DrawString(BÖdeme.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), pyh1, pxh1)
        End If

        ' The previous balance is the ledger balance minus the slip total: with onkin = 1000 and
        ' BYekün "250" it prints 750. BYekün.Text is converted to a number for the subtraction, so
        ' it must hold numeric text whenever pxh3 is nonzero.
        If pxh3 <> 0 Then
            e.Graphics.DrawString("Önceki Bakiye " & ": " & "  " & onkin - (BYekün.Text), New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), pyh3, pxh3)

        End If

        If yatay1 <> 0 Then
            e.Graphics.DrawString("Fiş Yekünü " & ": " & "  " & BYekün.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), dikey1, yatay1)

        End If

        ' The current balance prints onkin itself, that is, the ledger balance after the
        ' two-decimal rounding above.
        If pxh4 <> 0 Then
            e.Graphics.DrawString("Şimdiki Bakiye " & ": " & "  " & onkin, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), pyh4, pxh4)

        End If

        ' These six groups draw the string triples from columns 105 to 122. Which member of a
        ' triple is the text, the x and the y differs from group to group, as each call shows.
        If py51 <> 0 Then
            e.Graphics.DrawString(py50, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px50, py51)
        End If

        If px53 <> 0 Then
            e.Graphics.DrawString(py53, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), py52, px53)
        End If

        If px55 <> 0 Then
            e.Graphics.DrawString(py55, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), py54, px55)
        End If

        If px57 <> 0 Then
            e.Graphics.DrawString(py57, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), py56, px57)
        End If

        If py60 <> 0 Then
            e.Graphics.DrawString(px60, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px59, py60)
        End If

        If px62 <> 0 Then
            e.Graphics.DrawString(py62, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), py61, px62)
        End If


        ' Right alignment makes the given x the right edge of the text, so numeric columns and
        ' totals line up on their last digit.
        Dim format As New StringFormat()
        format.Alignment = StringAlignment.Far


        'ÜRÜN BİLGİLERİ'
        Dim sil3 As System.Data.OleDb.OleDbConnection
        sil3 = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Rows are indexed from this result on every page call, so the page slicing assumes the
        ' query returns them in the same order each time.
        Dim komutz As New System.Data.OleDb.OleDbDataAdapter("select * from SFISH where HBELGENO= ?", sil3)
        komutz.SelectCommand.Parameters.AddWithValue("@HBELGENO", BBelgeNo.Text)
        Dim ds2 As DataTable
        sil3.Open()
        ds2 = New DataTable
        komutz.Fill(ds2)
        sil3.Close()
        Dim satırsayısı As Integer
        satırsayısı = ds2.Rows.Count

        ' With no rows, a message box appears and the handler returns after drawing the header.
        ' HasMorePages stays False, so the job ends with that one page and the static counters are
        ' left as they were.
        If satırsayısı = 0 Or satırsayısı = -1 Then
            MsgBox(BBelgeNo.Text & " Nolu belgenin hareketleri bulunamadı.", MsgBoxStyle.OkOnly) : Exit Sub
        End If

        ' Static locals survive between PrintPage calls on this form. This carries the page number
        ' from page to page, and across later print jobs. Every path that ends a job
        ' resets it to 1.
        Static sayfa As Integer = 1

        ' The running total of the amounts printed so far is kept here so each further page can
        ' print it as the carried-over figure.
        Static toplamTutar As Double = 0

        ' dtop holds the formatted carried-over total for the Nakli Tutar lines.
        Dim dtop As String = ""

        If sayfa = 1 Then

            ' The total is cleared on each job's first page, so the sum from a previous job is not
            ' carried in.
            toplamTutar = 0

            Dim deg1 As Integer
            ' deg1 is page one's row count, capped at 20: 7 rows give 7 and 35 rows give 20.
            If satırsayısı >= 20 Then
                deg1 = 20
            End If
            If satırsayısı < 20 Then
                deg1 = satırsayısı
            End If
            ' d is 1-based, hence Rows(d - 1). Columns 1 to 7 of each row are used and column 0 is
            ' not printed; column 3 goes into x4 and column 4 into x3.
            For d As Integer = 1 To deg1
                Dim x1 As String = ds2.Rows(d - 1).ItemArray(1).ToString
                Dim x2 As String = ds2.Rows(d - 1).ItemArray(2).ToString
                Dim x4 As String = ds2.Rows(d - 1).ItemArray(3).ToString
                Dim x3 As String = ds2.Rows(d - 1).ItemArray(4).ToString
                Dim x9 As String = ds2.Rows(d - 1).ItemArray(5).ToString
                Dim x6 As String = ds2.Rows(d - 1).ItemArray(6).ToString
                Dim x7 As String = ds2.Rows(d - 1).ItemArray(7).ToString

                ' The value is first rounded to four decimals as text. In mode 2 CDbl reads that
                ' text back under the current culture and formats it again with two decimals.
                x6 = CDbl(x6).ToString("N4")
                If yatay2 = 2 Then
                    x6 = CDbl(x6).ToString("N2")

                End If
                x7 = CDbl(x7).ToString("N2")

                If py15 <> 0 Then
                    e.Graphics.DrawString(x1, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px15, py15 + G)
                End If
                e.Graphics.DrawString(x2, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px16, py16 + G)

                ' A row whose amount formats as "0,00" leaves the values of columns 5, 6 and 7
                ' blank. The test compares text, so it matches only where the current culture uses
                ' a comma as the decimal separator.
                If x7 = "0,00" Then
                Else
                    e.Graphics.DrawString(x9, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px17, py17 + G, format)

                End If

                ' Column 6 and column 7 also need their own vertical position to be nonzero; the
                ' column-5 value above has no such switch.
                If py18 = 0 Or x7 = "0,00" Then

                Else
                    e.Graphics.DrawString(x6, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px18, py18 + G, format)


                End If

                If py19 = 0 Or x7 = "0,00" Then

                Else
                    e.Graphics.DrawString(x7, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px19, py19 + G, format)


                End If


                If py36 <> 0 Then
                    e.Graphics.DrawString(x3, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px36, py36 + G)

                End If

                If py37 <> 0 Then
                    e.Graphics.DrawString(x4, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px37, py37 + G)

                End If

                'paraya çevirme

                toplamTutar = toplamTutar + x7

                ' The running total above adds the rounded two-decimal text of each amount, so a
                ' blanked zero row adds 0. Rows are 15 units apart on page one, so the 20th row
                ' sits 285 below the first.
                G = G + 15
                i = i + d

            Next

            ' Fewer than 20 rows means the whole slip fits on page one, so the totals block is
            ' drawn here, each total with its own stored position and zero switch. Exactly 20 rows
            ' takes the else branch instead, which puts the totals on a second page.
            If satırsayısı < 20 Then
                e.Graphics.DrawString(BToplam.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px20, py20, format)

                If x5 = 0 Then

                Else
                    e.Graphics.DrawString(Bİskonto.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), x8, x5, format)
                End If


                ' For the net total, the three rate-specific VAT lines and the withholding line,
                ' the px value is the vertical coordinate and the py value the horizontal one.
                If px41 = 0 Then

                Else
                    e.Graphics.DrawString(BNetToplam.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), py41, px41, format)

                End If

                If py21 = 0 Then
                Else
                    e.Graphics.DrawString(BKDV.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px21, py21, format)

                End If

                If px43 = 0 Then
                Else
                    e.Graphics.DrawString(BKdv1.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), py43, px43, format)

                End If

                If px44 = 0 Then

                Else
                    e.Graphics.DrawString(BKdv8.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), py44, px44, format)

                End If

                If px45 = 0 Then

                Else
                    e.Graphics.DrawString(BKdv18.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), py45, px45, format)

                End If

                If px42 = 0 Then
                Else
                    e.Graphics.DrawString(BTevkifat.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), py42, px42, format)

                End If
                ' The slip total has no zero switch and always prints; the text of yyekün follows
                ' only when py23 is nonzero.
                e.Graphics.DrawString(BYekün.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px22, py22, format)

                If py23 = 0 Then
                Else
                    e.Graphics.DrawString(yyekün.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px23, py23)

                End If
            Else

                ' With 20 or more rows, page one ends with the carried total one row below the
                ' last row. After 20 rows G is 300, so it lands 300 below py16.
                e.Graphics.DrawString("Nakli Tutar", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px16, py16 + G)

                dtop = toplamTutar.ToString("N2")

                e.Graphics.DrawString(dtop, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px19, py19 + G, format)

            End If

            ' The counter moves to 2 before the test below, and it goes back to 1 only when
            ' everything fitted on this page.
            sayfa = sayfa + 1

            ' For example, 12 rows end the job here. With 20 or more rows another PrintPage call
            ' is requested, and that call takes the sayfa >= 2 branch.
            If sayfa = 2 And satırsayısı < 20 Then
                sayfa = 1
                e.HasMorePages = False
            Else
                e.HasMorePages = True
            End If

        ElseIf sayfa = 2 And satırsayısı < 20 Then
            ' Reached only when a call finds sayfa already at 2 while the current slip has fewer
            ' than 20 rows. The header has been drawn but no rows, and the counter is reset.
            sayfa = 1
            e.HasMorePages = False

        ElseIf sayfa >= 2 Then

            ' deg1 is the last 1-based row of this page: with 45 rows, page 2 gets 40 and page 3
            ' gets 45.
            Dim deg1 As Integer
            ' Each further page prints the next 20 rows, so page two prints rows 21 to 40 and
            ' later pages continue from there.
            If satırsayısı >= sayfa * 20 Then
                deg1 = sayfa * 20
            End If
            If satırsayısı < sayfa * 20 Then
                deg1 = satırsayısı
            End If

            ' The carried total sits 20 units above the first line of the page.
            e.Graphics.DrawString("Nakli Tutar", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px16, py16 - 20)

            dtop = toplamTutar.ToString("N2")

            e.Graphics.DrawString(dtop, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px19, py19 - 20, format)

            ' With exactly 20 rows, page 2 starts at row 21 while deg1 is 20. The loop is then
            ' empty, and the page holds only the carried total and the totals block.
            For d As Integer = (sayfa - 1) * 20 + 1 To deg1
                Dim x21 As String = ds2.Rows(d - 1).ItemArray(1).ToString
                Dim x22 As String = ds2.Rows(d - 1).ItemArray(2).ToString
                Dim x24 As String = ds2.Rows(d - 1).ItemArray(3).ToString
                Dim x23 As String = ds2.Rows(d - 1).ItemArray(4).ToString
                Dim x25 As String = ds2.Rows(d - 1).ItemArray(5).ToString
                Dim x26 As String = ds2.Rows(d - 1).ItemArray(6).ToString
                Dim x27 As String = ds2.Rows(d - 1).ItemArray(7).ToString

                ' Unlike page one, column 6 is always shown with two decimals, and the yatay2 flag
                ' is not consulted.
                x26 = CDbl(x26).ToString("N2")
                x27 = CDbl(x27).ToString("N2")

                If py15 <> 0 Then
                    e.Graphics.DrawString(x21, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px15, py15 + YF)
                End If
                e.Graphics.DrawString(x22, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px16, py16 + YF)


                ' These three columns are drawn unconditionally here, without the zero-amount and
                ' zero-position switches used on page one.
                e.Graphics.DrawString(x25, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px17, py17 + YF, format)
                e.Graphics.DrawString(x26, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px18, py18 + YF, format)
                e.Graphics.DrawString(x27, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px19, py19 + YF, format)

                If py36 <> 0 Then

                    e.Graphics.DrawString(x23, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px36, py36 + YF)

                End If

                If py37 <> 0 Then

                    e.Graphics.DrawString(x24, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px37, py37 + YF)

                End If

                ' The total grows with this page's rows, so the figure printed at the top of the
                ' next page includes every row printed so far.
                toplamTutar = toplamTutar + x27

                ' Later pages space rows 20 units apart instead of 15. Because YF restarts at 0 on
                ' each call, every page's rows begin at the stored row positions.
                YF = YF + 20
                K = K + d
            Next

            ' More rows remain when the count exceeds this page's last row. With 45 rows, page 2
            ' ends here because 45 > 40, the counter moves to 3 and another call is requested;
            ' Exit Sub skips the totals block and the reset.
            If satırsayısı > sayfa * 20 Then
                e.Graphics.DrawString("Nakli Tutar", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px16, py16 + YF)
                dtop = toplamTutar.ToString("N2")
                e.Graphics.DrawString(dtop, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px19, py19 + YF, format)
                sayfa = sayfa + 1
                e.HasMorePages = True
                Exit Sub
            End If

            ' The last page's totals are stacked at fixed 20-unit steps below py20. They ignore the
            ' separate positions and zero checks that page one uses for each total.
            e.Graphics.DrawString(BToplam.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px20, py20, format)
            e.Graphics.DrawString(Bİskonto.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px20, py20 + 20, format)
            e.Graphics.DrawString(BNetToplam.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px20, py20 + 40, format)
            e.Graphics.DrawString(BKDV.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px21, py20 + 60, format)
            e.Graphics.DrawString(BTevkifat.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px21, py20 + 80, format)
            e.Graphics.DrawString(BYekün.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px22, py20 + 100, format)
            ' yyekün is drawn at its own stored position, the only total in this block that does
            ' not follow the py20 stack.
            e.Graphics.DrawString(yyekün.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px23, py23)


            ' The labels sit 200 units left of px20, on the same 20-unit rows as the values, which
            ' are right-aligned at px20.
            e.Graphics.DrawString("Toplam", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px20 - 200, py20)
            e.Graphics.DrawString("İskonto", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px20 - 200, py20 + 20)
            e.Graphics.DrawString("NetToplam", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px20 - 200, py20 + 40)
            e.Graphics.DrawString("Kdv % 18", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px20 - 200, py20 + 60)
            e.Graphics.DrawString("Tevkifat 5/10", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px20 - 200, py20 + 80)
            e.Graphics.DrawString("Yekün", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px20 - 200, py20 + 100)

            'yatay hesaplar'
            e.Graphics.DrawString("Parça İskonto", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px20 - 650, py20)
            ' A further label column sits 650 units left of px20, with the values beside it
            ' right-aligned at 490 and 400 units left of px20.
            e.Graphics.DrawString("Servis İskonto", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px20 - 650, py20 + 20)

            e.Graphics.DrawString("% " & P.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px20 - 490, py20, format)
            e.Graphics.DrawString("% " & S.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px20 - 490, py20 + 20, format)

            e.Graphics.DrawString(PT.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px20 - 400, py20, format)
            e.Graphics.DrawString(ST.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), px20 - 400, py20 + 20, format)

            ' The reset leaves sayfa at 1 for the next job; toplamTutar is cleared when that job's
            ' first page starts.
            sayfa = 1
            e.HasMorePages = False

        End If

    End Sub

End Class
