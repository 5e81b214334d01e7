' Prints a document slip titled "BİLGİ FİŞİ" for the document number on this form, one page for
' each PrintPage call of PrintDocument3. Each call draws a fixed grid of boxes and reads field
' coordinates from the first FIS_DIZAYNI row whose BTipi_s is '0'. It computes the account balance
' from FIS_CARI and places the form's texts at those coordinates, leaving out most fields whose
' configured Y is 0. The SFISH rows of the document are then printed 20 per page. Two Static
' locals carry state between calls on the same form instance: SatırNo3, the page number, and
' printedGeneralTotal3, the running sum of printed prices that later pages show as "Nakli Tutar".
Imports System.Data.OleDb
Imports GenCode128
Imports System.Drawing.Printing
Imports System.Data.SqlClient


Partial Public Class SFisDegistir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once for each printed page, and the print controller calls it again while
    ''' e.HasMorePages is True after it returns. Every call redraws the frame, rereads the layout
    ''' and the balance, and requeries the rows, so only the two Static locals below tell one page
    ''' from the next.
    ''' </summary>
    Private Sub PrintDocument3_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument3.PrintPage

        ' These are ordinary locals, so they restart at 0 on every page. yaziyer4 is the vertical
        ' offset of the current row on the first page (step 15), SatırNo4 is the same offset on
        ' later pages (step 20), and sonSatır is the last row number to print on this page.
        Dim sonSatır, yaziyer4, sıraToplamı, SatırNo4, sıraToplamı2 As Integer

        Dim Grafik = e.Graphics
        Dim KlmKalem As New Pen(Color.Gray, 2)
        ' The frame uses fixed positions that do not depend on the layout table: a header box at
        ' the top left and a smaller box at the right.
        Dim Dörtgen As New Rectangle(30, 30, 300, 150)
        Grafik.DrawRectangle(KlmKalem, Dörtgen)
        'BİRİNCİ REC


        Dim Grafik1 = e.Graphics
        Dim KlmKalem1 As New Pen(Color.Gray, 2)
        Dim Dörtgen1 As New Rectangle(650, 110, 120, 70)
        Grafik1.DrawRectangle(KlmKalem1, Dörtgen1)
        'BİRİNCİ DÖRTGEN
        Dim Grafik2 = e.Graphics
        Dim KlmKalem2 As New Pen(Color.Gray, 2)
        ' The header strip from Y 190 to 220 is split into four columns with edges at X 30, 430,
        ' 530, 650 and 770. The body boxes below repeat these edges down to Y 510.
        Dim Dörtgen2 As New Rectangle(30, 190, 400, 30)
        Grafik2.DrawRectangle(KlmKalem2, Dörtgen2)
        'İKİNCİ DÖRTGEN AÇIKLAMA

        Dim Grafik3 = e.Graphics
        Dim KlmKalem3 As New Pen(Color.Gray, 2)
        Dim Dörtgen3 As New Rectangle(430, 190, 100, 30)
        Grafik3.DrawRectangle(KlmKalem3, Dörtgen3)
        'MİKTAR

        Dim Grafik4 = e.Graphics
        Dim KlmKalem4 As New Pen(Color.Gray, 2)
        Dim Dörtgen4 As New Rectangle(530, 190, 120, 30)
        Grafik4.DrawRectangle(KlmKalem4, Dörtgen4)
        'fiyat

        Dim Grafik5 = e.Graphics
        Dim KlmKalem5 As New Pen(Color.Gray, 2)
        Dim Dörtgen5 As New Rectangle(650, 190, 120, 30)
        Grafik5.DrawRectangle(KlmKalem5, Dörtgen5)
        'Tutar

        Dim Grafik6 = e.Graphics
        Dim KlmKalem6 As New Pen(Color.Gray, 2)
        Dim Dörtgen6 As New Rectangle(30, 220, 400, 290)
        Grafik6.DrawRectangle(KlmKalem6, Dörtgen6)
        'FATURA İKİNCİ DÖRTGEN

        Dim Grafik7 = e.Graphics
        Dim KlmKalem7 As New Pen(Color.Gray, 2)
        Dim Dörtgen7 As New Rectangle(430, 220, 100, 290)
        Grafik7.DrawRectangle(KlmKalem7, Dörtgen7)
        'MİKTAR

        Dim Grafik8 = e.Graphics
        Dim KlmKalem8 As New Pen(Color.Gray, 2)
        Dim Dörtgen8 As New Rectangle(530, 220, 120, 290)
        Grafik8.DrawRectangle(KlmKalem8, Dörtgen8)
        'ÜRÜN BİRİM FİYATI

        Dim Grafik9 = e.Graphics
        Dim KlmKalem9 As New Pen(Color.Gray, 2)
        Dim Dörtgen9 As New Rectangle(650, 220, 120, 290)
        Grafik9.DrawRectangle(KlmKalem9, Dörtgen9)
        'TUTAR

        Dim Grafik10 = e.Graphics
        Dim KlmKalem10 As New Pen(Color.Gray, 2)
        ' The bottom area starts at Y 520. It holds a 500-wide strip, two 250-wide boxes under it
        ' for the "Teslim Eden" and "Teslim Alan" signatures, and a 240 by 115 box on the right.
        Dim Dörtgen10 As New Rectangle(30, 520, 500, 30)
        Grafik10.DrawRectangle(KlmKalem10, Dörtgen10)
        'ÜÇÜNCÜ DÖRTGEN

        Dim Grafik11 = e.Graphics
        Dim KlmKalem11 As New Pen(Color.Gray, 2)
        Dim Dörtgen11 As New Rectangle(30, 520, 250, 85)
        Grafik11.DrawRectangle(KlmKalem11, Dörtgen11)
        'ÜÇÜNCÜ DÖRTGEN

        Dim Grafik12 = e.Graphics
        Dim KlmKalem12 As New Pen(Color.Gray, 2)
        Dim Dörtgen12 As New Rectangle(280, 520, 250, 85)
        Grafik12.DrawRectangle(KlmKalem12, Dörtgen12)
        'ÜÇÜNCÜ DÖRTGEN

        Dim Grafik13 = e.Graphics
        Dim KlmKalem13 As New Pen(Color.Gray, 2)
        Dim Dörtgen13 As New Rectangle(530, 520, 240, 115)
        Grafik13.DrawRectangle(KlmKalem13, Dörtgen13)
        'ÜÇÜNCÜ DÖRTGEN


        Dim conn7 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Only the first returned row is used, so the table must hold at least one row with
        ' BTipi_s '0'. Otherwise Rows(0) throws before anything but the frame is drawn.
        Dim komut22 As New OleDb.OleDbDataAdapter("select * from FIS_DIZAYNI where BTipi_s = '0' ", conn7)

        conn7.Open()
        Dim Tablo As New DataTable
        komut22.Fill(Tablo)
        conn7.Close()

        ' Columns are read by position, not by name, so the column order of FIS_DIZAYNI is part of
        ' the contract. Positions 2 to 11 hold the document number and date fields, 12 to 29 hold
        ' the account fields, and most later positions come in Y, X pairs. Each value is converted
        ' to Integer on assignment, so a null cell here throws.
        Dim SCariKoduY As Integer = Tablo.Rows(0).ItemArray(12)
        Dim SCariKoduX As Integer = Tablo.Rows(0).ItemArray(13)
        Dim SÜnvan1Y As Integer = Tablo.Rows(0).ItemArray(14)
        Dim SÜnvan1X As Integer = Tablo.Rows(0).ItemArray(15)
        Dim SÜnvan2Y As Integer = Tablo.Rows(0).ItemArray(16)
        Dim SÜnvan2X As Integer = Tablo.Rows(0).ItemArray(17)
        Dim SAdres1Y As Integer = Tablo.Rows(0).ItemArray(18)
        Dim SAdres1X As Integer = Tablo.Rows(0).ItemArray(19)
        Dim SAdres2Y As Integer = Tablo.Rows(0).ItemArray(20)
        Dim SAdres2X As Integer = Tablo.Rows(0).ItemArray(21)
        Dim SİlçeY As Integer = Tablo.Rows(0).ItemArray(22)
        Dim SİlçeX As Integer = Tablo.Rows(0).ItemArray(23)
        Dim SİlY As Integer = Tablo.Rows(0).ItemArray(24)
        Dim SİlX As Integer = Tablo.Rows(0).ItemArray(25)
        Dim SVergiDairesiY As Integer = Tablo.Rows(0).ItemArray(26)
        Dim SVergiDairesiX As Integer = Tablo.Rows(0).ItemArray(27)
        Dim SVergiNoY As Integer = Tablo.Rows(0).ItemArray(28)
        Dim SVergiNoX As Integer = Tablo.Rows(0).ItemArray(29)
        Dim SBelgeNoY As Integer = Tablo.Rows(0).ItemArray(2)
        Dim SBelgeNoX As Integer = Tablo.Rows(0).ItemArray(3)
        Dim SGünY As Integer = Tablo.Rows(0).ItemArray(4)
        Dim SGünX As Integer = Tablo.Rows(0).ItemArray(5)
        Dim SAyY As Integer = Tablo.Rows(0).ItemArray(6)
        Dim SAyX As Integer = Tablo.Rows(0).ItemArray(7)
        Dim SYılY As Integer = Tablo.Rows(0).ItemArray(8)
        Dim SYılX As Integer = Tablo.Rows(0).ItemArray(9)
        Dim STarihY As Integer = Tablo.Rows(0).ItemArray(10)
        Dim STarihX As Integer = Tablo.Rows(0).ItemArray(11)
        Dim SSatırAçıklamaY As Integer = Tablo.Rows(0).ItemArray(30)
        Dim SSatırAçıklamaX As Integer = Tablo.Rows(0).ItemArray(31)
        Dim SStokY As Integer = Tablo.Rows(0).ItemArray(32)
        Dim SStokX As Integer = Tablo.Rows(0).ItemArray(33)
        Dim SBirimY As Integer = Tablo.Rows(0).ItemArray(34)
        Dim SBirimX As Integer = Tablo.Rows(0).ItemArray(35)
        Dim SMiktarY As Integer = Tablo.Rows(0).ItemArray(36)
        Dim SMiktarX As Integer = Tablo.Rows(0).ItemArray(37)
        Dim SFiyatY As Integer = Tablo.Rows(0).ItemArray(38)
        Dim SFiyatX As Integer = Tablo.Rows(0).ItemArray(39)
        Dim SToplamY As Integer = Tablo.Rows(0).ItemArray(40)
        Dim SToplamX As Integer = Tablo.Rows(0).ItemArray(41)
        Dim SKDVY As Integer = Tablo.Rows(0).ItemArray(42)
        Dim SKDVX As Integer = Tablo.Rows(0).ItemArray(43)
        Dim SYekünY As Integer = Tablo.Rows(0).ItemArray(44)
        Dim SYekünX As Integer = Tablo.Rows(0).ItemArray(45)
        Dim SYazıYekünY As Integer = Tablo.Rows(0).ItemArray(46)
        Dim SYazıYekünX As Integer = Tablo.Rows(0).ItemArray(47)
        Dim SGün2Y As Integer = Tablo.Rows(0).ItemArray(48)
        Dim SGün2X As Integer = Tablo.Rows(0).ItemArray(49)
        Dim SAy2Y As Integer = Tablo.Rows(0).ItemArray(50)
        Dim SAy2X As Integer = Tablo.Rows(0).ItemArray(51)
        Dim SYıl2Y As Integer = Tablo.Rows(0).ItemArray(52)
        Dim SYıl2X As Integer = Tablo.Rows(0).ItemArray(53)
        Dim SSaatY As Integer = Tablo.Rows(0).ItemArray(54)
        Dim SSaatX As Integer = Tablo.Rows(0).ItemArray(55)
        Dim SAçıklama1Y As Integer = Tablo.Rows(0).ItemArray(56)
        Dim SAçıklama1X As Integer = Tablo.Rows(0).ItemArray(57)
        Dim SAçıklama2Y As Integer = Tablo.Rows(0).ItemArray(58)
        Dim SAçıklama2X As Integer = Tablo.Rows(0).ItemArray(59)
        Dim SMetin1Y As Integer = Tablo.Rows(0).ItemArray(60)
        Dim SMetin1X As Integer = Tablo.Rows(0).ItemArray(61)
        Dim SMetin2Y As Integer = Tablo.Rows(0).ItemArray(62)
        Dim SMetin2X As Integer = Tablo.Rows(0).ItemArray(63)
        Dim SMetin3Y As Integer = Tablo.Rows(0).ItemArray(64)
        Dim SMetin3X As Integer = Tablo.Rows(0).ItemArray(65)
        ' Positions 66 to 68 hold the literal texts printed at the Metin1 to Metin3 coordinates
        ' read just before them.
        Dim SMetin1 As String = Tablo.Rows(0).ItemArray(66)
        Dim SMetin2 As String = Tablo.Rows(0).ItemArray(67)
        Dim SMetin3 As String = Tablo.Rows(0).ItemArray(68)
        Dim SÜrünNoY As Integer = Tablo.Rows(0).ItemArray(69)
        Dim SÜrünNoX As Integer = Tablo.Rows(0).ItemArray(70)
        ' The positions are not in declaration order here. 80 and 81 belong to SonAçıklama, while
        ' 71 to 76 hold the Metin4 to Metin6 coordinates and 77 to 79 their texts.
        Dim SSonAçıklamaY As Integer = Tablo.Rows(0).ItemArray(80)
        Dim SSonAçıklamaX As Integer = Tablo.Rows(0).ItemArray(81)
        Dim SMetin4Y As Integer = Tablo.Rows(0).ItemArray(71)
        Dim SMetin4X As Integer = Tablo.Rows(0).ItemArray(72)
        Dim SMetin5Y As Integer = Tablo.Rows(0).ItemArray(73)
        Dim SMetin5X As Integer = Tablo.Rows(0).ItemArray(74)
        Dim SMetin6Y As Integer = Tablo.Rows(0).ItemArray(75)
        Dim SMetin6X As Integer = Tablo.Rows(0).ItemArray(76)
        Dim SMetin4 As String = Tablo.Rows(0).ItemArray(77)
        Dim SMetin5 As String = Tablo.Rows(0).ItemArray(78)
        Dim SMetin6 As String = Tablo.Rows(0).ItemArray(79)
        Dim SİskontoY As Integer = Tablo.Rows(0).ItemArray(82)
        Dim SİskontoX As Integer = Tablo.Rows(0).ItemArray(83)
        Dim SNetToplamY As Integer = Tablo.Rows(0).ItemArray(84)
        Dim SNetToplamX As Integer = Tablo.Rows(0).ItemArray(85)
        Dim STevkifatY As Integer = Tablo.Rows(0).ItemArray(86)
        Dim STevkifatX As Integer = Tablo.Rows(0).ItemArray(87)
        Dim SKdv1Y As Integer = Tablo.Rows(0).ItemArray(88)
        Dim SKdv1X As Integer = Tablo.Rows(0).ItemArray(89)
        Dim SKdv8Y As Integer = Tablo.Rows(0).ItemArray(90)
        Dim SKdv8X As Integer = Tablo.Rows(0).ItemArray(91)
        Dim SKdv18Y As Integer = Tablo.Rows(0).ItemArray(92)
        Dim SKdv18X As Integer = Tablo.Rows(0).ItemArray(93)
        Dim SÖdemeY As Integer = Tablo.Rows(0).ItemArray(94)
        Dim SÖdemeX As Integer = Tablo.Rows(0).ItemArray(95)
        Dim SVadeY As Integer = Tablo.Rows(0).ItemArray(96)
        Dim SVadeX As Integer = Tablo.Rows(0).ItemArray(97)
        ' This is a single setting, not a pair: when it is 2, first-page quantities are shortened
        ' from four decimals to two.
        Dim SMiktarBasamak As Integer = Tablo.Rows(0).ItemArray(98)
        Dim SÖncekiBakiyeY As Integer = Tablo.Rows(0).ItemArray(99)
        Dim SÖncekiBakiyeX As Integer = Tablo.Rows(0).ItemArray(100)
        Dim SFişYekünüY As Integer = Tablo.Rows(0).ItemArray(101)
        Dim SFişYekünüX As Integer = Tablo.Rows(0).ItemArray(102)
        Dim SŞimdikiBakiyeY As Integer = Tablo.Rows(0).ItemArray(103)
        Dim SŞimdikiBakiyeX As Integer = Tablo.Rows(0).ItemArray(104)
        ' From position 105 on, each group is text, Y, X, and the coordinates are kept as String.
        ' The later Y = 0 tests and DrawString calls convert them to numbers at run time.
        Dim SMetin7 As String = Tablo.Rows(0).ItemArray(105)
        Dim SMetin7Y As String = Tablo.Rows(0).ItemArray(106)
        Dim SMetin7X As String = Tablo.Rows(0).ItemArray(107)
        Dim SMetin8 As String = Tablo.Rows(0).ItemArray(108)
        Dim SMetin8Y As String = Tablo.Rows(0).ItemArray(109)
        Dim SMetin8X As String = Tablo.Rows(0).ItemArray(110)
        Dim SMetin9 As String = Tablo.Rows(0).ItemArray(111)
        Dim SMetin9Y As String = Tablo.Rows(0).ItemArray(112)
        Dim SMetin9X As String = Tablo.Rows(0).ItemArray(113)
        Dim SMetin10 As String = Tablo.Rows(0).ItemArray(114)
        Dim SMetin10Y As String = Tablo.Rows(0).ItemArray(115)
        Dim SMetin10X As String = Tablo.Rows(0).ItemArray(116)
        Dim SMetin11 As String = Tablo.Rows(0).ItemArray(117)
        Dim SMetin11Y As String = Tablo.Rows(0).ItemArray(118)
        Dim SMetin11X As String = Tablo.Rows(0).ItemArray(119)
        Dim SMetin12 As String = Tablo.Rows(0).ItemArray(120)
        Dim SMetin12Y As String = Tablo.Rows(0).ItemArray(121)
        Dim SMetin12X As String = Tablo.Rows(0).ItemArray(122)

        Dim conn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Both sums filter on the account code typed on the form. OleDb matches parameters by
        ' position, so the "?" name passed to AddWithValue is only a placeholder.
        Dim komut5 As New OleDb.OleDbDataAdapter("SELECT SUM (BORÇ) FROM FIS_CARI where CariKodu = ?", conn)
        komut5.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)
        Dim komut6 As New OleDb.OleDbDataAdapter("SELECT SUM (ALACAK) FROM FIS_CARI where CariKodu = ?", conn)
        komut6.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)

        conn.Open()
        Dim Tablo3 As New DataTable
        Dim Tablo4 As New DataTable
        komut5.Fill(Tablo3)
        komut6.Fill(Tablo4)
        conn.Close()
        Dim SBorç As Double
        Dim SAlacak As Double
        Dim sonDeger2 As Double

        ' SUM returns a null when no FIS_CARI row matches the code, so that case is taken as 0
        ' rather than failing the Double conversion.
        SBorç = If(IsDBNull(Tablo3.Rows(0).ItemArray(0)), "0", Tablo3.Rows(0).ItemArray(0).ToString)
        SAlacak = If(IsDBNull(Tablo4.Rows(0).ItemArray(0)), "0", Tablo4.Rows(0).ItemArray(0).ToString)

        ' The balance is debit minus credit. Example: debits of 1500 and credits of 400 give 1100.
        sonDeger2 = SBorç - SAlacak
        ' The value round-trips through an N2 string so it keeps two decimals. The rounding is
        ' done at Double precision.
        sonDeger2 = sonDeger2.ToString("N2")

        Dim yazısekli As String = "Tahoma"
        ' The string is converted to the Integer 10 on assignment. It is the font size for every
        ' text except the title.
        Dim boytanım As Integer = "10"

        ' The title and the column headings are fixed text at fixed positions. The headings sit 5
        ' units inside the header strip drawn above.
        e.Graphics.DrawString("BİLGİ FİŞİ", New Font(yazısekli, 25, FontStyle.Regular), New SolidBrush(Color.Black), 600, 30)
        e.Graphics.DrawString("Açıklama", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), 50, 195)
        e.Graphics.DrawString("Miktar", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), 450, 195)
        e.Graphics.DrawString("B.Fiyat", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), 550, 195)
        e.Graphics.DrawString("Tutar", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), 670, 195)


        e.Graphics.DrawString("Teslim Eden", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), 110, 525)
        e.Graphics.DrawString("Teslim Alan", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), 370, 525)

        ' A configured Y of 0 turns a field off, and this pattern repeats for most fields below.
        ' The payment-term sentence prints 20 units below its configured Y.
        If SVadeY = 0 Then
        Else
            e.Graphics.DrawString("Bu fişin ödeme vadesi " + BVadeGün.Text + " gündür.", New Font(yazısekli, boytanım, FontStyle.Bold), New SolidBrush(Color.Black), SVadeX, SVadeY + 20)
        End If

        If SCariKoduY = 0 Then
        Else
            e.Graphics.DrawString(BCariKodu.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SCariKoduX, SCariKoduY)
        End If


        ' The two title lines, district, province, day, month and first year are printed without a
        ' Y = 0 check. A 0 in the layout therefore puts them at the top edge instead of hiding
        ' them.
        e.Graphics.DrawString(BÜnvan1.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SÜnvan1X, SÜnvan1Y)

        e.Graphics.DrawString(Bünvan2.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SÜnvan2X, SÜnvan2Y)

        If SAdres1Y = 0 Then
        Else
            e.Graphics.DrawString(BAdres1.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SAdres1X, SAdres1Y)
        End If

        If SAdres2Y = 0 Then
        Else
            e.Graphics.DrawString(BAdres2.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SAdres2X, SAdres2Y)
        End If


        e.Graphics.DrawString(Bİlçe.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SİlçeX, SİlçeY)
        e.Graphics.DrawString(Bİl.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SİlX, SİlY)

        If SVergiDairesiY = 0 Then
        Else
            e.Graphics.DrawString(BVergiDairesi.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SVergiDairesiX, SVergiDairesiY)
        End If

        If SVergiNoY = 0 Then
        Else
            e.Graphics.DrawString(BVergiNumarası.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SVergiNoX, SVergiNoY)
        End If

        If SBelgeNoY = 0 Then
        Else
            e.Graphics.DrawString(BBelgeNo.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SBelgeNoX, SBelgeNoY)
        End If

        e.Graphics.DrawString(BGün.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SGünX, SGünY)
        e.Graphics.DrawString(BAy.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SAyX, SAyY)


        ' The year text comes from Giris.e5.Text rather than from a control on this form. The
        ' second year position below uses the same text.
        e.Graphics.DrawString(Giris.e5.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SYılX, SYılY)

        If STarihY = 0 Then
        Else
            ' Only the word "Tarih" is printed here; the date itself comes from the day, month and
            ' year fields.
            e.Graphics.DrawString("Tarih", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), STarihX, STarihY)
        End If

        If SGün2Y = 0 Then
        Else
            e.Graphics.DrawString(BGün.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SGün2X, SGün2Y)
        End If

        If SAy2Y = 0 Then
        Else
            e.Graphics.DrawString(BAy.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SAy2X, SAy2Y)
        End If


        If SYıl2Y = 0 Then
        Else
            e.Graphics.DrawString(Giris.e5.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SYıl2X, SYıl2Y)
        End If

        If SSaatY = 0 Then
        Else
            e.Graphics.DrawString(BSaat.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SSaatX, SSaatY)
        End If


        If SAçıklama1Y = 0 Then
        Else
            e.Graphics.DrawString(BAçıklama1.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SAçıklama1X, SAçıklama1Y)
        End If

        If SAçıklama2Y = 0 Then
        Else
            e.Graphics.DrawString(BAçıklama2.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SAçıklama2X, SAçıklama2Y)
        End If


        ' Metin1 to Metin12 are free texts stored in the layout table itself, so a label can be
        ' added to the slip by editing the table alone.
        If SMetin1Y = 0 Then
        Else
            e.Graphics.DrawString(SMetin1, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SMetin1X, SMetin1Y)
        End If

        If SMetin2Y = 0 Then
        Else
            e.Graphics.DrawString(SMetin2, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SMetin2X, SMetin2Y)
        End If

        If SMetin3Y = 0 Then
        Else
            e.Graphics.DrawString(SMetin3, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SMetin3X, SMetin3Y)
        End If

        If SMetin4Y = 0 Then
        Else
            e.Graphics.DrawString(SMetin4, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SMetin4X, SMetin4Y)
        End If

        If SMetin5Y = 0 Then
        Else
            e.Graphics.DrawString(SMetin5, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SMetin5X, SMetin5Y)
        End If

        If SMetin6Y = 0 Then
        Else
            e.Graphics.DrawString(SMetin6, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SMetin6X, SMetin6Y)
        End If

        If SÖdemeY = 0 Then
        Else
            e.Graphics.DrawString(BÖdeme.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SÖdemeX, SÖdemeY)
        End If

        If SÖncekiBakiyeY = 0 Then
        Else
            ' Subtraction binds tighter than &, so the balance minus BYekün.Text is computed first
            ' and then appended. Example: a balance of 1100 and a slip total of 250 print "Önceki
            ' Bakiye :   850", the balance before this slip.
            e.Graphics.DrawString("Önceki Bakiye :   " & sonDeger2 - BYekün.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SÖncekiBakiyeX, SÖncekiBakiyeY)
        End If

        If SFişYekünüY = 0 Then
        Else
            e.Graphics.DrawString("Fiş Yekünü :   " & BYekün.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SFişYekünüX, SFişYekünüY)
        End If

        If SŞimdikiBakiyeY = 0 Then
        Else
            ' sonDeger2 is a Double appended with default formatting, so it prints without
            ' thousand separators or fixed decimals. For example, 1100 prints as 1100.
            e.Graphics.DrawString("Şimdiki Bakiye :   " & sonDeger2, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SŞimdikiBakiyeX, SŞimdikiBakiyeY)
        End If


        ' Here a String is compared with 0, and VB converts the string to a number for the
        ' comparison.
        If SMetin7Y = 0 Then
        Else
            e.Graphics.DrawString(SMetin7, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SMetin7X, SMetin7Y)
        End If

        If SMetin8Y = 0 Then
        Else
            e.Graphics.DrawString(SMetin8, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SMetin8X, SMetin8Y)
        End If

        If SMetin9Y = 0 Then
        Else
            e.Graphics.DrawString(SMetin9, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SMetin9X, SMetin9Y)
        End If

        If SMetin10Y = 0 Then
        Else
            e.Graphics.DrawString(SMetin10, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SMetin10X, SMetin10Y)
        End If

        If SMetin11Y = 0 Then
        Else
            e.Graphics.DrawString(SMetin11, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SMetin11X, SMetin11Y)

        End If

        If SMetin12Y = 0 Then
        Else
            e.Graphics.DrawString(SMetin12, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SMetin12X, SMetin12Y)
        End If

        ' Right alignment makes the given X the right edge of the text. The X positions for units,
        ' quantities, prices and totals are therefore the right edges of those columns.
        Dim sag As New StringFormat
        sag.Alignment = StringAlignment.Far

        Dim conn4 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The query fetches all movement rows for the document number typed on the form, again on
        ' every page. It has no ORDER BY, and pages pick rows by their position in the returned
        ' table.
        Dim komut2 As New OleDb.OleDbDataAdapter("select * from SFISH where HBELGENO = ?", conn4)
        komut2.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        conn4.Open()
        Dim dsHesap As New DataTable
        komut2.Fill(dsHesap)
        conn4.Close()

        Dim hareketSayısı As Integer
        hareketSayısı = dsHesap.Rows.Count

        Dim sonDeger7 As String

        ' With no rows, the user sees a message and nothing else is drawn. e.HasMorePages keeps
        ' its default False, so printing ends after this page and the Static page counter is left
        ' unchanged.
        If hareketSayısı = 0 Or hareketSayısı = -1 Then
            MsgBox(BBelgeNo.Text + " Nolu belgenin hareketleri bulunamadı.")
        Else
            ' Page number of the current print, kept across calls because it is Static. It must be
            ' 1 when a new print starts, and the paths that finish a print set it back to 1.
            Static SatırNo3 As Integer = 1
            ' Also Static, so each page can add up its row prices here and the next page can
            ' print them as the carried total ("Nakli Tutar").
            Static printedGeneralTotal3 As Double = 0

            sonDeger7 = ""



            If SatırNo3 = 1 Then
                ' A new print starts the carried total from zero; later pages only add to it.
                printedGeneralTotal3 = 0

                ' The first page holds at most 20 rows, so sonSatır ends up as the smaller of the row
                ' count and 20.
                If hareketSayısı >= 20 Then
                    sonSatır = 20
                End If

                If hareketSayısı < 20 Then
                    sonSatır = hareketSayısı
                End If

                ' Rows are numbered from 1 here, hence the i - 1 index into the table. Positions 1
                ' to 7 of each SFISH row are read as text in a fixed order.
                For i As Integer = 1 To sonSatır
                    Dim sonaciklama, başaçıklama, birim47, artiurunno, yenifiyat, miktar3, stok As String
                    başaçıklama = dsHesap.Rows(i - 1).ItemArray(1).ToString
                    stok = dsHesap.Rows(i - 1).ItemArray(2).ToString
                    sonaciklama = dsHesap.Rows(i - 1).ItemArray(3).ToString
                    artiurunno = dsHesap.Rows(i - 1).ItemArray(4).ToString
                    birim47 = dsHesap.Rows(i - 1).ItemArray(5).ToString
                    miktar3 = dsHesap.Rows(i - 1).ItemArray(6).ToString
                    yenifiyat = dsHesap.Rows(i - 1).ItemArray(7).ToString

                    ' The quantity is formatted with four decimals. When SMiktarBasamak is 2, it
                    ' is then parsed back and shortened to two. Example: 2.5 becomes 2.5000, or
                    ' 2.50 with the two-digit setting, using the separators of the current
                    ' culture.
                    miktar3 = CDbl(miktar3).ToString("N4")

                    If SMiktarBasamak = 2 Then
                        miktar3 = CDbl(miktar3).ToString("N2")
                    End If

                    yenifiyat = CDbl(yenifiyat).ToString("N2")


                    If SSatırAçıklamaY = 0 Then
                    Else
                        e.Graphics.DrawString(başaçıklama, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SSatırAçıklamaX, SSatırAçıklamaY + yaziyer4)
                    End If

                    e.Graphics.DrawString(stok, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SStokX, SStokY + yaziyer4)

                    ' The comparison is against the N2 text, which reads "0,00" for zero only
                    ' under a culture whose decimal separator is a comma. When it matches, unit,
                    ' quantity and price are left blank for that row, while description, stock and
                    ' notes still print.
                    If yenifiyat = "0,00" Then
                    Else
                        e.Graphics.DrawString(birim47, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SBirimX, SBirimY + yaziyer4, sag)
                    End If

                    If SMiktarY = 0 Or yenifiyat = "0,00" Then
                    Else
                        e.Graphics.DrawString(miktar3, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SMiktarX, SMiktarY + yaziyer4, sag)
                    End If

                    If SFiyatY = 0 Or yenifiyat = "0,00" Then
                    Else
                        e.Graphics.DrawString(yenifiyat, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SFiyatX, SFiyatY + yaziyer4, sag)
                    End If


                    If SÜrünNoY = 0 Then
                    Else
                        e.Graphics.DrawString(artiurunno, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SÜrünNoX, SÜrünNoY + yaziyer4)
                    End If

                    If SSonAçıklamaY = 0 Then
                    Else
                        e.Graphics.DrawString(sonaciklama, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SSonAçıklamaX, SSonAçıklamaY + yaziyer4)
                    End If

                    ' The formatted unit price is converted back to Double and added, so the
                    ' carried total is the sum of the printed price column, not quantity times
                    ' price. Example: prices 10.00 and 2.50 add 12.50.
                    printedGeneralTotal3 = printedGeneralTotal3 + yenifiyat
                    ' First-page rows are 15 units apart.
                    yaziyer4 = yaziyer4 + 15
                    sıraToplamı = sıraToplamı + i
                Next i

                ' With fewer than 20 rows everything fits on one page, so the totals print at
                ' their own layout positions, most with a Y = 0 check.
                If hareketSayısı < 20 Then


                    e.Graphics.DrawString(BToplam.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SToplamX, SToplamY, sag)

                    If SİskontoY = 0 Then
                    Else
                        e.Graphics.DrawString(Bİskonto.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SİskontoX, SİskontoY, sag)
                    End If

                    If SNetToplamY = 0 Then
                    Else
                        e.Graphics.DrawString(BNetToplam.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SNetToplamX, SNetToplamY, sag)
                    End If

                    If SKDVY = 0 Then
                    Else
                        e.Graphics.DrawString(BKDV.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SKDVX, SKDVY, sag)
                    End If

                    If SKdv1Y = 0 Then
                    Else
                        e.Graphics.DrawString(BKdv1.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SKdv1X, SKdv1Y, sag)
                    End If


                    If SKdv8Y = 0 Then
                    Else
                        e.Graphics.DrawString(BKdv8.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SKdv8X, SKdv8Y, sag)
                    End If

                    If SKdv18Y = 0 Then
                    Else
                        e.Graphics.DrawString(BKdv18.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SKdv18X, SKdv18Y, sag)
                    End If

                    If STevkifatY = 0 Then
                    Else
                        e.Graphics.DrawString(BTevkifat.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), STevkifatX, STevkifatY, sag)
                    End If

                    ' Yekün is printed without a Y = 0 check, like Toplam above.
                    e.Graphics.DrawString(BYekün.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SYekünX, SYekünY, sag)

                    If SYazıYekünY = 0 Then
                    Else
                        e.Graphics.DrawString(yyekün.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SYazıYekünX, SYazıYekünY)
                    End If

                Else
                    ' With 20 or more rows, the first page ends with the carried total one row
                    ' below the last row. After 20 rows yaziyer4 is 300, so it prints at SStokY +
                    ' 300. This case includes exactly 20 rows, which then get a second page
                    ' holding only the carried total and the totals.
                    e.Graphics.DrawString("Nakli Tutar", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SStokX, SStokY + yaziyer4)
                    sonDeger7 = printedGeneralTotal3.ToString("N2")
                    e.Graphics.DrawString(sonDeger7, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SFiyatX, SFiyatY + yaziyer4, sag)

                End If


                ' After the first page the counter is 2. The test below ends the print at once
                ' when all rows fitted, and otherwise asks for page two.
                SatırNo3 = SatırNo3 + 1


                If SatırNo3 = 2 And hareketSayısı < 20 Then
                    SatırNo3 = 1
                    e.HasMorePages = False
                Else
                    e.HasMorePages = True
                End If


            Else


                ' This is the same end test as after the first page.
                If SatırNo3 = 2 And hareketSayısı < 20 Then
                    SatırNo3 = 1
                    e.HasMorePages = False
                Else

                    If SatırNo3 >= 2 Then
                        ' sonSatır becomes the smaller of the row count and SatırNo3 * 20.
                        ' Example: page 3 with 45 rows gives min(45, 60) = 45.
                        If hareketSayısı >= SatırNo3 * 20 Then
                            sonSatır = SatırNo3 * 20
                        End If
                        If hareketSayısı < SatırNo3 * 20 Then
                            sonSatır = hareketSayısı
                        End If


                        ' On each later page the carried total prints 20 units above the first
                        ' row.
                        e.Graphics.DrawString("Nakli Tutar", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SStokX, SStokY - 20)
                        ' The total printed at the top is the one carried from earlier pages,
                        ' before this page's rows are added.
                        sonDeger7 = printedGeneralTotal3.ToString("N2")

                        e.Graphics.DrawString(sonDeger7, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SFiyatX, SFiyatY - 20, sag)

                        ' Each later page shows the next 20 rows, up to the last row. Example: with
                        ' 45 rows, page one shows rows 1 to 20, page two rows 21 to 40 and page
                        ' three rows 41 to 45.
                        For i As Integer = (SatırNo3 - 1) * 20 + 1 To sonSatır
                            Dim sonaciklama, başaçıklama, birim47, artiurunno, yenifiyat, miktar3, stok As String
                            başaçıklama = dsHesap.Rows(i - 1).ItemArray(1).ToString
                            stok = dsHesap.Rows(i - 1).ItemArray(2).ToString
                            sonaciklama = dsHesap.Rows(i - 1).ItemArray(3).ToString
                            artiurunno = dsHesap.Rows(i - 1).ItemArray(4).ToString
                            birim47 = dsHesap.Rows(i - 1).ItemArray(5).ToString
                            miktar3 = dsHesap.Rows(i - 1).ItemArray(6).ToString
                            yenifiyat = dsHesap.Rows(i - 1).ItemArray(7).ToString

                            ' Later pages always show quantities with two decimals, whatever
                            ' SMiktarBasamak holds. They also print unit, quantity and price even
                            ' when the price is zero.
                            miktar3 = CDbl(miktar3).ToString("N2")
                            yenifiyat = CDbl(yenifiyat).ToString("N2")

                            If SSatırAçıklamaY = 0 Then
                            Else
                                e.Graphics.DrawString(başaçıklama, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SSatırAçıklamaX, SSatırAçıklamaY + SatırNo4)
                            End If

                            e.Graphics.DrawString(stok, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SStokX, SStokY + SatırNo4)

                            e.Graphics.DrawString(birim47, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SBirimX, SBirimY + SatırNo4, sag)

                            e.Graphics.DrawString(miktar3, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SMiktarX, SMiktarY + SatırNo4, sag)

                            e.Graphics.DrawString(yenifiyat, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SFiyatX, SFiyatY + SatırNo4, sag)

                            If SÜrünNoY = 0 Then
                            Else
                                e.Graphics.DrawString(artiurunno, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SÜrünNoX, SÜrünNoY + SatırNo4)
                            End If

                            If SSonAçıklamaY = 0 Then
                            Else
                                e.Graphics.DrawString(sonaciklama, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SSonAçıklamaX, SSonAçıklamaY + SatırNo4)
                            End If

                            printedGeneralTotal3 = printedGeneralTotal3 + yenifiyat
                            ' Later-page rows are 20 units apart, not 15 as on the first page.
                            SatırNo4 = SatırNo4 + 20
                            sıraToplamı2 = sıraToplamı2 + i

                        Next i

                        ' Rows remain beyond this page, so the carried total goes one row below
                        ' the last row. The page number moves on, and the method returns early so
                        ' the totals below are not printed.
                        If hareketSayısı > SatırNo3 * 20 Then
                            e.Graphics.DrawString("Nakli Tutar", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SStokX, SStokY + SatırNo4)
                            sonDeger7 = printedGeneralTotal3.ToString("N2")
                            e.Graphics.DrawString(sonDeger7, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SFiyatX, SFiyatY + SatırNo4, sag)
                            SatırNo3 = SatırNo3 + 1
                            e.HasMorePages = True
                            Exit Sub
                        End If

                        ' On the last page the totals stack at fixed 20-unit steps below the
                        ' Toplam position and print without the Y = 0 checks. Their labels sit 200
                        ' units to the left.
                        e.Graphics.DrawString(BToplam.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SToplamX, SToplamY, sag)

                        e.Graphics.DrawString(Bİskonto.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SToplamX, SToplamY + 20, sag)

                        e.Graphics.DrawString(BNetToplam.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SToplamX, SToplamY + 40, sag)

                        ' KDV and Tevkifat take their X from the KDV position but their Y from the
                        ' Toplam stack.
                        e.Graphics.DrawString(BKDV.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SKDVX, SToplamY + 60, sag)

                        e.Graphics.DrawString(BTevkifat.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SKDVX, SToplamY + 80, sag)

                        e.Graphics.DrawString(BYekün.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SYekünX, SToplamY + 100, sag)

                        ' The written total keeps its own layout position and is printed without a
                        ' check.
                        e.Graphics.DrawString(yyekün.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SYazıYekünX, SYazıYekünY)

                        e.Graphics.DrawString("Toplam", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SToplamX - 200, SToplamY)
                        e.Graphics.DrawString("İskonto", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SToplamX - 200, SToplamY + 20)
                        e.Graphics.DrawString("NetToplam", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SToplamX - 200, SToplamY + 40)
                        e.Graphics.DrawString("Kdv % 18", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SToplamX - 200, SToplamY + 60)
                        e.Graphics.DrawString("Tevkifat 5/10", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SToplamX - 200, SToplamY + 80)
                        e.Graphics.DrawString("Yekün", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SToplamX - 200, SToplamY + 100)

                        ' A second label column sits 650 units left of the Toplam position. On the
                        ' same two lines, the texts of P and S follow with a "% " prefix,
                        ' right-aligned to X − 490, and PT and ST are right-aligned to X − 400.
                        e.Graphics.DrawString("Parça İskonto", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SToplamX - 650, SToplamY)
                        e.Graphics.DrawString("Servis İskonto", New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SToplamX - 650, SToplamY + 20)

                        e.Graphics.DrawString("% " & P.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SToplamX - 490, SToplamY, sag)
                        e.Graphics.DrawString("% " & S.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SToplamX - 490, SToplamY + 20, sag)

                        e.Graphics.DrawString(PT.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SToplamX - 400, SToplamY, sag)
                        e.Graphics.DrawString(ST.Text, New Font(yazısekli, boytanım, FontStyle.Regular), New SolidBrush(Color.Black), SToplamX - 400, SToplamY + 20, sag)

                        ' This is the last page, so the page number is reset and the next print
                        ' starts in the first-page branch.
                        SatırNo3 = 1
                        e.HasMorePages = False
                    End If

                End If
            End If
        End If
    End Sub

End Class
