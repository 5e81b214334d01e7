Imports System.Data.OleDb

Partial Public Class SfaturaEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one invoice page. The printing framework calls it again while HasMorePages is True.
    ''' Every call redraws the full header in three side-by-side copies shifted by xb1 and xb2. It
    ''' then draws either items 1–21 (page 1) or items 22–40 (page 2). The layout row, the customer
    ''' balance and the items are queried again on every page.
    ''' </summary>
    Private Sub PrintDocument3_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument3.PrintPage
        ' st4 is the last 1-based item index the current page draws. yiciklama and Satır2 are the
        ' vertical offsets of page-1 and later-page item rows. All five are ordinary locals, so
        ' each starts at 0 on every PrintPage call and none carries a value from one page to the
        ' next.
        Dim st4, yiciklama, ytt4, Satır2, ekbakıye81 As Integer
        ' Each y/x pair below holds one field's printer position from the layout row. As Integers
        ' they go to the DrawString overload that takes Single coordinates through a widening
        ' conversion.
        Dim yCariKodu, xCariKodu, yÜnvan1, xÜnvan1, yÜnvan2, xÜnvan2, yAdres1, xAdres1, yAdres2, xAdres2, yİlçe, xİlçe, yİl, xİl As Integer
        ' The BelgeNo, Gün, Ay, Yıl and Tarih pairs place the invoice number and the date parts.
        ' Gün, Ay and Yıl print even when their y is 0, while BelgeNo and Tarih follow the zero
        ' rule.
        Dim yVergiDairesi, xVergiDairesi, yVergiNo, xVergiNo, yBelgeNo, xBelgeNo, yGün, xGün, yAy, xAy, yYıl, xYıl, yTarih, xTarih As Integer
        ' Alan1 to Alan7 are the item-column anchors. Every item row adds its own offset to these
        ' y values, so one layout row positions all item rows of a page.
        Dim yAlan1, xAlan1, yAlan2, xAlan2, yAlan3, xAlan3, yAlan4, xAlan4, yAlan5, xAlan5, yAlan6, xAlan6, yAlan7, xAlan7 As Integer
        ' yToplam through xYYekünAlanı place the totals block, which page 1 draws in all three
        ' copies when the whole invoice fits there.
        Dim yToplam, xToplam, yKdv, xKdv, yYekünTutarı, xYekünTutarı, yYYekünAlanı, xYYekünAlanı As Integer
        ' Gün2, Ay2 and Yıl2 give a second placement of the date parts. Saat places the time, and
        ' Açıklama1 and Açıklama2 place the form's note controls. Each of these prints only when
        ' its own y is not 0.
        Dim yGün2, xGün2, yAy2, xAy2, yYıl2, xYıl2, ySaat, xSaat, yAçıklama1, xAçıklama1, yAçıklama2, xAçıklama2 As Integer
        Dim yEkAçıklama1, xEkAçıklama1, yEkAçıklama2, xEkAçıklama2, yEkAçıklama3, xEkAçıklama3 As Integer
        ' These three label positions pair with the texts kdv1Etiket, kdv8Etiket and kdv18Etiket,
        ' which come from the same layout row rather than from form controls.
        Dim yKdv1Etiket, xKdv1Etiket, yKdv8Etiket, xKdv8Etiket, yKdv18Etiket, xKdv18Etiket As Integer
        ' These positions place İskonto, NetToplam, Tevkifat and the three per-rate KDV amounts in
        ' the page-1 totals block. The per-rate amounts also need a nonzero control value to
        ' print.
        Dim yİskonto, xİskonto, yNetToplam, xNetToplam, yTevkifat, xTevkifat, yKdv1, xKdv1, yKdv8, xKdv8, yKdv18, xKdv18 As Integer
        ' alan6Biçimi is a format switch, not a position. The other fields here are y/x pairs for
        ' the two texts below the header and for the three balance lines.
        Dim yÖdeme, xÖdeme, yVadeNotu, xVadeNotu, alan6Biçimi, yÖncekiBakiye, xÖncekiBakiye, yFaturaYekünü, xFaturaYekünü, yŞimdikiBakiye, xŞimdikiBakiye As Integer
        ' The three ek açıklama texts and the three KDV label texts are printed exactly as stored
        ' in the layout row. Changing their wording therefore changes only table data.
        Dim ekAçıklama1, ekAçıklama2, ekAçıklama3, kdv1Etiket, kdv8Etiket, kdv18Etiket As String
        Dim vadeMetni1, yVadeMetni1, xVadeMetni1, vadeMetni2, yVadeMetni2, xVadeMetni2, vadeMetni3, yVadeMetni3, xVadeMetni3 As String
        ' ötvMetni, yÖtv and xÖtv come from columns 120 to 122, the highest positions read. The
        ' layout table therefore needs at least 123 columns for the reads above to succeed.
        Dim vadeMetni4, yVadeMetni4, xVadeMetni4, vadeMetni5, yVadeMetni5, xVadeMetni5, ötvMetni, yÖtv, xÖtv As String
        ' sayı2 is the layout key. It starts as "0", the Integer 0 converted to String, so a
        ' Form.Text matching none of the seven strings below uses layout type 0. The comparisons
        ' are exact, including case and the dotted İ.
        Dim sayı2 As String = 0
        ' Each If is tested on its own and assigns a digit string. The seven texts differ, so at
        ' most one matches. Example: "3 - TEVKİFATLI" sets sayı2 to "3", while "3 - Tevkifatlı"
        ' matches nothing and keeps layout 0.
        If Form.Text = "0 - NORMAL" Then sayı2 = "0"
        ' The two DOVİZLİ texts are tested again in the item rows and the totals to choose between
        ' "$" and "€". Their exact spelling therefore drives both the layout row and the currency
        ' symbol.
        If Form.Text = "1 - DOVİZLİ(USD)" Then sayı2 = "1"
        If Form.Text = "2 - DOVİZLİ(EURO)" Then sayı2 = "2"
        If Form.Text = "3 - TEVKİFATLI" Then sayı2 = "3"
        If Form.Text = "4 - DİĞER" Then sayı2 = "4"
        If Form.Text = "5 - IRSALIYE" Then sayı2 = "5"
        If Form.Text = "6 - IRSALIYELI FATURA" Then sayı2 = "6"
        ' Jet resolves the relative Data Source "DATA.mdb" against the process's current
        ' directory.
        Dim voser As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Only the first returned row is used. The table must hold at least one row for the
        ' selected type, or Rows(0) has nothing to read.
        Dim sever As New OleDbDataAdapter("select * from FATURA_DIZAYNI WHERE BTipi_s=?", voser)
        ' OLE DB binds ? markers by position, not by name. "@BTipi_s" is only a label, so
        ' AddWithValue calls must follow the order of the markers.
        sever.SelectCommand.Parameters.AddWithValue("@BTipi_s", sayı2)
        ' The Jet 4.0 provider is available only to 32-bit processes, so Open throws when the
        ' program runs as 64-bit. The connection is opened explicitly here, which is why it must
        ' be closed after Fill.
        voser.Open()
        Dim dbers As New DataTable
        ' Fill copies every matching layout row into dbers. Only the first row is read below, so a
        ' second row for the same type changes nothing that is printed.
        sever.Fill(dbers)
        ' The connection is closed before any drawing, so none stays open for the rest of the
        ' page. Each of the three queries in this routine opens and closes its own connection.
        voser.Close()
        ' Layout values are taken by column position in FATURA_DIZAYNI, not by column name.
        ' Adding, removing or reordering columns in that table moves every field below. Values
        ' come in y/x pairs, and a y of 0 means "do not print this field" throughout. Positions
        ' are not read in column order: BelgeNo and the date fields sit at 2–11, and Alan3 sits at
        ' 80–81 after the KDV labels at 71–79.
        yCariKodu = CType(dbers.Rows(0).ItemArray(12), Integer)
        ' CType to Integer rounds a fractional column value half to even, so 12.5 becomes 12 and
        ' 13.5 becomes 14. A null column value cannot be converted, and the page stops with an
        ' exception.
        xCariKodu = CType(dbers.Rows(0).ItemArray(13), Integer)
        yÜnvan1 = CType(dbers.Rows(0).ItemArray(14), Integer)
        xÜnvan1 = CType(dbers.Rows(0).ItemArray(15), Integer)
        yÜnvan2 = CType(dbers.Rows(0).ItemArray(16), Integer)
        xÜnvan2 = CType(dbers.Rows(0).ItemArray(17), Integer)
        yAdres1 = CType(dbers.Rows(0).ItemArray(18), Integer)
        xAdres1 = CType(dbers.Rows(0).ItemArray(19), Integer)
        yAdres2 = CType(dbers.Rows(0).ItemArray(20), Integer)
        xAdres2 = CType(dbers.Rows(0).ItemArray(21), Integer)
        yİlçe = CType(dbers.Rows(0).ItemArray(22), Integer)
        xİlçe = CType(dbers.Rows(0).ItemArray(23), Integer)
        yİl = CType(dbers.Rows(0).ItemArray(24), Integer)
        xİl = CType(dbers.Rows(0).ItemArray(25), Integer)
        yVergiDairesi = CType(dbers.Rows(0).ItemArray(26), Integer)
        xVergiDairesi = CType(dbers.Rows(0).ItemArray(27), Integer)
        yVergiNo = CType(dbers.Rows(0).ItemArray(28), Integer)
        xVergiNo = CType(dbers.Rows(0).ItemArray(29), Integer)
        ' This routine never reads layout columns 0 and 1. The first pair it uses is BelgeNo at 2
        ' and 3.
        yBelgeNo = CType(dbers.Rows(0).ItemArray(2), Integer)
        xBelgeNo = CType(dbers.Rows(0).ItemArray(3), Integer)
        yGün = CType(dbers.Rows(0).ItemArray(4), Integer)
        xGün = CType(dbers.Rows(0).ItemArray(5), Integer)
        yAy = CType(dbers.Rows(0).ItemArray(6), Integer)
        xAy = CType(dbers.Rows(0).ItemArray(7), Integer)
        yYıl = CType(dbers.Rows(0).ItemArray(8), Integer)
        xYıl = CType(dbers.Rows(0).ItemArray(9), Integer)
        yTarih = CType(dbers.Rows(0).ItemArray(10), Integer)
        xTarih = CType(dbers.Rows(0).ItemArray(11), Integer)
        ' In item rows, Alan5, Alan6 and Alan7 are right edges because those columns are drawn
        ' with Fm134. Alan1 to Alan4 are left edges.
        yAlan1 = CType(dbers.Rows(0).ItemArray(30), Integer)
        xAlan1 = CType(dbers.Rows(0).ItemArray(31), Integer)
        yAlan2 = CType(dbers.Rows(0).ItemArray(32), Integer)
        xAlan2 = CType(dbers.Rows(0).ItemArray(33), Integer)
        yAlan5 = CType(dbers.Rows(0).ItemArray(34), Integer)
        xAlan5 = CType(dbers.Rows(0).ItemArray(35), Integer)
        yAlan6 = CType(dbers.Rows(0).ItemArray(36), Integer)
        xAlan6 = CType(dbers.Rows(0).ItemArray(37), Integer)
        yAlan7 = CType(dbers.Rows(0).ItemArray(38), Integer)
        xAlan7 = CType(dbers.Rows(0).ItemArray(39), Integer)
        ' yToplam is also the anchor of the stacked totals on the last later page, which sit at
        ' yToplam plus multiples of 20.
        yToplam = CType(dbers.Rows(0).ItemArray(40), Integer)
        xToplam = CType(dbers.Rows(0).ItemArray(41), Integer)
        yKdv = CType(dbers.Rows(0).ItemArray(42), Integer)
        xKdv = CType(dbers.Rows(0).ItemArray(43), Integer)
        yYekünTutarı = CType(dbers.Rows(0).ItemArray(44), Integer)
        xYekünTutarı = CType(dbers.Rows(0).ItemArray(45), Integer)
        ' YYekünAlanı is the one totals field drawn left-aligned on every page, because none of
        ' its DrawString calls passes Fm134.
        yYYekünAlanı = CType(dbers.Rows(0).ItemArray(46), Integer)
        xYYekünAlanı = CType(dbers.Rows(0).ItemArray(47), Integer)
        yGün2 = CType(dbers.Rows(0).ItemArray(48), Integer)
        xGün2 = CType(dbers.Rows(0).ItemArray(49), Integer)
        yAy2 = CType(dbers.Rows(0).ItemArray(50), Integer)
        xAy2 = CType(dbers.Rows(0).ItemArray(51), Integer)
        yYıl2 = CType(dbers.Rows(0).ItemArray(52), Integer)
        xYıl2 = CType(dbers.Rows(0).ItemArray(53), Integer)
        ySaat = CType(dbers.Rows(0).ItemArray(54), Integer)
        xSaat = CType(dbers.Rows(0).ItemArray(55), Integer)
        ' Açıklama1 and Açıklama2 print the form's note controls. EkAçıklama1 to 3 print texts
        ' fixed in the layout.
        yAçıklama1 = CType(dbers.Rows(0).ItemArray(56), Integer)
        xAçıklama1 = CType(dbers.Rows(0).ItemArray(57), Integer)
        yAçıklama2 = CType(dbers.Rows(0).ItemArray(58), Integer)
        xAçıklama2 = CType(dbers.Rows(0).ItemArray(59), Integer)
        yEkAçıklama1 = CType(dbers.Rows(0).ItemArray(60), Integer)
        xEkAçıklama1 = CType(dbers.Rows(0).ItemArray(61), Integer)
        yEkAçıklama2 = CType(dbers.Rows(0).ItemArray(62), Integer)
        xEkAçıklama2 = CType(dbers.Rows(0).ItemArray(63), Integer)
        yEkAçıklama3 = CType(dbers.Rows(0).ItemArray(64), Integer)
        xEkAçıklama3 = CType(dbers.Rows(0).ItemArray(65), Integer)
        ' These texts are read from columns 66 to 68. Every invoice printed with this layout type
        ' therefore shows the same wording in these three places.
        ekAçıklama1 = CType(dbers.Rows(0).ItemArray(66), String)
        ekAçıklama2 = CType(dbers.Rows(0).ItemArray(67), String)
        ekAçıklama3 = CType(dbers.Rows(0).ItemArray(68), String)
        yAlan4 = CType(dbers.Rows(0).ItemArray(69), Integer)
        xAlan4 = CType(dbers.Rows(0).ItemArray(70), Integer)
        yAlan3 = CType(dbers.Rows(0).ItemArray(80), Integer)
        xAlan3 = CType(dbers.Rows(0).ItemArray(81), Integer)
        yKdv1Etiket = CType(dbers.Rows(0).ItemArray(71), Integer)
        xKdv1Etiket = CType(dbers.Rows(0).ItemArray(72), Integer)
        yKdv8Etiket = CType(dbers.Rows(0).ItemArray(73), Integer)
        xKdv8Etiket = CType(dbers.Rows(0).ItemArray(74), Integer)
        yKdv18Etiket = CType(dbers.Rows(0).ItemArray(75), Integer)
        xKdv18Etiket = CType(dbers.Rows(0).ItemArray(76), Integer)
        ' The KDV label texts come from columns 77 to 79. Each is shown only when its matching
        ' amount control parses to a nonzero number.
        kdv1Etiket = CType(dbers.Rows(0).ItemArray(77), String)
        kdv8Etiket = CType(dbers.Rows(0).ItemArray(78), String)
        kdv18Etiket = CType(dbers.Rows(0).ItemArray(79), String)
        yİskonto = CType(dbers.Rows(0).ItemArray(82), Integer)
        xİskonto = CType(dbers.Rows(0).ItemArray(83), Integer)
        yNetToplam = CType(dbers.Rows(0).ItemArray(84), Integer)
        xNetToplam = CType(dbers.Rows(0).ItemArray(85), Integer)
        yTevkifat = CType(dbers.Rows(0).ItemArray(86), Integer)
        xTevkifat = CType(dbers.Rows(0).ItemArray(87), Integer)
        yKdv1 = CType(dbers.Rows(0).ItemArray(88), Integer)
        xKdv1 = CType(dbers.Rows(0).ItemArray(89), Integer)
        yKdv8 = CType(dbers.Rows(0).ItemArray(90), Integer)
        xKdv8 = CType(dbers.Rows(0).ItemArray(91), Integer)
        yKdv18 = CType(dbers.Rows(0).ItemArray(92), Integer)
        xKdv18 = CType(dbers.Rows(0).ItemArray(93), Integer)
        yÖdeme = CType(dbers.Rows(0).ItemArray(94), Integer)
        xÖdeme = CType(dbers.Rows(0).ItemArray(95), Integer)
        yVadeNotu = CType(dbers.Rows(0).ItemArray(96), Integer)
        xVadeNotu = CType(dbers.Rows(0).ItemArray(97), Integer)
        ' Only alan6Biçimi = 2 switches page-1 prices to N2. Every other value, including 0,
        ' leaves them at N4.
        alan6Biçimi = CType(dbers.Rows(0).ItemArray(98), Integer)
        ' ÖncekiBakiye, FaturaYekünü and ŞimdikiBakiye each print a fixed label followed by a
        ' value. Their x is where the label begins, not a right edge, because no Fm134 is passed.
        yÖncekiBakiye = CType(dbers.Rows(0).ItemArray(99), Integer)
        xÖncekiBakiye = CType(dbers.Rows(0).ItemArray(100), Integer)
        yFaturaYekünü = CType(dbers.Rows(0).ItemArray(101), Integer)
        xFaturaYekünü = CType(dbers.Rows(0).ItemArray(102), Integer)
        yŞimdikiBakiye = CType(dbers.Rows(0).ItemArray(103), Integer)
        xŞimdikiBakiye = CType(dbers.Rows(0).ItemArray(104), Integer)
        ' The vade texts, their positions and the ÖTV positions are read as String and converted
        ' with CDbl/CSng where they are used. These columns must therefore hold numeric text under
        ' the current culture wherever they are tested.
        vadeMetni1 = CType(dbers.Rows(0).ItemArray(105), String)
        yVadeMetni1 = CType(dbers.Rows(0).ItemArray(106), String)
        xVadeMetni1 = CType(dbers.Rows(0).ItemArray(107), String)
        vadeMetni2 = CType(dbers.Rows(0).ItemArray(108), String)
        yVadeMetni2 = CType(dbers.Rows(0).ItemArray(109), String)
        xVadeMetni2 = CType(dbers.Rows(0).ItemArray(110), String)
        vadeMetni3 = CType(dbers.Rows(0).ItemArray(111), String)
        yVadeMetni3 = CType(dbers.Rows(0).ItemArray(112), String)
        xVadeMetni3 = CType(dbers.Rows(0).ItemArray(113), String)
        vadeMetni4 = CType(dbers.Rows(0).ItemArray(114), String)
        yVadeMetni4 = CType(dbers.Rows(0).ItemArray(115), String)
        xVadeMetni4 = CType(dbers.Rows(0).ItemArray(116), String)
        vadeMetni5 = CType(dbers.Rows(0).ItemArray(117), String)
        yVadeMetni5 = CType(dbers.Rows(0).ItemArray(118), String)
        xVadeMetni5 = CType(dbers.Rows(0).ItemArray(119), String)
        ötvMetni = CType(dbers.Rows(0).ItemArray(120), String)
        yÖtv = CType(dbers.Rows(0).ItemArray(121), String)
        xÖtv = CType(dbers.Rows(0).ItemArray(122), String)

        '''''''''''''''''''''''''''''''''''''''''''''''''' CARİ BAKİYE BULMA 
        Dim xAlan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The balance is the sum of debits minus the sum of credits in FIS_CARI for the customer
        ' code. Each adapter carries its own copy of the ? parameter. Example: debits 1500.00 and
        ' credits 400.00 give sonuç4 = 1100.00.
        Dim xBorç As New OleDbDataAdapter("SELECT SUM (BORÇ) FROM FIS_CARI where CariKodu =?", xAlan)
        ' The same customer code is bound to both adapters, because each SelectCommand has its own
        ' Parameters collection and binding it on one does not reach the other.
        xBorç.SelectCommand.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)
        Dim xAlacak As New OleDbDataAdapter("SELECT SUM (ALACAK) FROM FIS_CARI where CariKodu=?", xAlan)
        xAlacak.SelectCommand.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)
        ' One Open covers both Fill calls, so the two sums are read on the same connection one
        ' after the other.
        xAlan.Open()
        Dim Toplamborç As New DataTable
        Dim ToplamAlacak As New DataTable
        xBorç.Fill(Toplamborç)
        ' An aggregate query without GROUP BY returns one row even for an unknown customer code.
        ' That single row is what Rows(0) reads below.
        xAlacak.Fill(ToplamAlacak)
        ' The DataTables keep their rows after Close, so the connection can be closed before
        ' either value is read.
        xAlan.Close()
        ' SUM returns a single row. Its value becomes text and then an implicit Double, parsed
        ' under the current culture. A customer with no FIS_CARI rows gives a null SUM, which
        ' is read as 0.
        Dim xB As Double = If(IsDBNull(Toplamborç.Rows(0).ItemArray(0)), "0", Toplamborç.Rows(0).ItemArray(0).ToString)
        ' Example: a customer with debits only gives a null credit SUM here, so xA = 0 and the
        ' balance equals the debit sum.
        Dim xA As Double = If(IsDBNull(ToplamAlacak.Rows(0).ItemArray(0)), "0", ToplamAlacak.Rows(0).ItemArray(0).ToString)
        ' sonuç4 is printed as Şimdiki Bakiye. Önceki Bakiye is shown as sonuç4 minus BYekün.
        Dim sonuç4 As Double = xB - xA

        ' bakiye44 equals sonuç4 and is used only to produce the N2 text below.
        Dim bakiye44 As Double = sonuç4
        ' N2 uses the current culture's group and decimal separators. Example: 1100 prints as
        ' "1,100.00" under en-US and as "1.100,00" under tr-TR.
        Dim ekranbakıye44 As String = bakiye44.ToString("N2")
        ' CType parses BYekün.Text under the current culture, so BYekün must hold numeric text
        ' before printing starts. Each Önceki Bakiye line parses it again the same way.
        Dim bakiye4 As Double = sonuç4 - CType(BYekün.Text, Double)
        Dim ekranbakıye4 As String = bakiye4.ToString("N2")
        ' fonk and fonk2 feed every New Font in this routine. Changing them resizes all printed
        ' text at once, including the bold vade notes.
        Dim fonk As String = "Tahoma"
        ' Every field uses this font name and size. These numeric strings, and xb1 and xb2 below,
        ' are converted implicitly to Integer.
        Dim fonk2 As Integer = "8"
        ' xb1 and xb2 are the horizontal shifts of the second and third header copies. Example:
        ' xÜnvan1 = 40 places the three titles at 40, 430 and 815.
        Dim xb1 As Integer = "390"
        ' The gap from the second copy to the third is 385, five less than the 390 from the first
        ' to the second. Example: xCariKodu = 20 prints at 20, 410 and 795.
        Dim xb2 As Integer = "775"

        ' The three due-day notes print 20 units below yVadeNotu, one in each copy.
        If yVadeNotu = 0 Then
        Else
            ' The vade note is the only bold text on the page, and BVadeGün.Text is inserted as
            ' typed. Example: BVadeGün "30" prints "Bu faturanın ödeme vadesi 30 gündür.".
            e.Graphics.DrawString("Bu faturanın ödeme vadesi " & BVadeGün.Text & " gündür.", New Font(fonk, fonk2, FontStyle.Bold), New SolidBrush(Color.Black), xVadeNotu, yVadeNotu + 20)
        End If

        ' Each copy repeats the same zero test, so the note appears in all three copies or in
        ' none.
        If yVadeNotu = 0 Then
        Else
            e.Graphics.DrawString("Bu faturanın ödeme vadesi " & BVadeGün.Text & " gündür.", New Font(fonk, fonk2, FontStyle.Bold), New SolidBrush(Color.Black), xVadeNotu + xb1, yVadeNotu + 20)
        End If

        If yVadeNotu = 0 Then
        Else
            e.Graphics.DrawString("Bu faturanın ödeme vadesi " & BVadeGün.Text & " gündür.", New Font(fonk, fonk2, FontStyle.Bold), New SolidBrush(Color.Black), xVadeNotu + xb2, yVadeNotu + 20)
        End If

        ' When yCariKodu is 0, the customer code is hidden in all three copies, because copies two
        ' and three repeat this same test.
        If yCariKodu = 0 Then
        Else
            e.Graphics.DrawString(BCariKodu.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xCariKodu, yCariKodu)
        End If

        ' Ünvan1, Ünvan2, İlçe and İl have no zero check. They are drawn even when their layout y
        ' is 0.
        e.Graphics.DrawString(BÜnvan1.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xÜnvan1, yÜnvan1)
        e.Graphics.DrawString(Bünvan2.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xÜnvan2, yÜnvan2)
        ' The address lines keep the zero check that the title lines lack. An address line can
        ' therefore be switched off in the layout, while the titles cannot.
        If yAdres1 = 0 Then
        Else
            e.Graphics.DrawString(BAdres1.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAdres1, yAdres1)
        End If
        If yAdres2 = 0 Then
        Else
            e.Graphics.DrawString(BAdres2.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAdres2, yAdres2)
        End If
        ' İlçe and İl print at whatever position the layout holds. A y of 0 places them at y 0
        ' instead of hiding them.
        e.Graphics.DrawString(Bİlçe.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xİlçe, yİlçe)
        e.Graphics.DrawString(Bİl.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xİl, yİl)

        ' The second copy repeats the first with the same conditions, shifted right by xb1. The
        ' block after it uses xb2.
        If yCariKodu = 0 Then
        Else
            ' Only x changes between copies, and every y stays the same, so all three copies share
            ' one vertical layout.
            e.Graphics.DrawString(BCariKodu.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xCariKodu + xb1, yCariKodu)
        End If

        ' The two titles repeat here without a zero check, as in the first copy.
        e.Graphics.DrawString(BÜnvan1.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xÜnvan1 + xb1, yÜnvan1)
        e.Graphics.DrawString(Bünvan2.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xÜnvan2 + xb1, yÜnvan2)
        If yAdres1 = 0 Then
        Else
            e.Graphics.DrawString(BAdres1.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAdres1 + xb1, yAdres1)
        End If
        If yAdres2 = 0 Then
        Else
            e.Graphics.DrawString(BAdres2.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAdres2 + xb1, yAdres2)
        End If
        e.Graphics.DrawString(Bİlçe.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xİlçe + xb1, yİlçe)
        e.Graphics.DrawString(Bİl.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xİl + xb1, yİl)

        ' This third copy of the customer block is shifted by xb2 and uses the same tests as the
        ' first.
        If yCariKodu = 0 Then
        Else
            e.Graphics.DrawString(BCariKodu.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xCariKodu + xb2, yCariKodu)
        End If

        e.Graphics.DrawString(BÜnvan1.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xÜnvan1 + xb2, yÜnvan1)
        e.Graphics.DrawString(Bünvan2.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xÜnvan2 + xb2, yÜnvan2)
        If yAdres1 = 0 Then
        Else
            e.Graphics.DrawString(BAdres1.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAdres1 + xb2, yAdres1)
        End If
        If yAdres2 = 0 Then
        Else
            e.Graphics.DrawString(BAdres2.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAdres2 + xb2, yAdres2)
        End If
        e.Graphics.DrawString(Bİlçe.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xİlçe + xb2, yİlçe)
        e.Graphics.DrawString(Bİl.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xİl + xb2, yİl)

        ' VergiDairesi and VergiNo are drawn as three pairs, one pair per copy. Draw order matters
        ' only where texts overlap, so the printed result matches a per-field order.
        If yVergiDairesi = 0 Then
        Else
            e.Graphics.DrawString(BVergiDairesi.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xVergiDairesi, yVergiDairesi)
        End If
        If yVergiNo = 0 Then
        Else
            e.Graphics.DrawString(BVergiNumarası.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xVergiNo, yVergiNo)
        End If

        If yVergiDairesi = 0 Then
        Else
            e.Graphics.DrawString(BVergiDairesi.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xVergiDairesi + xb1, yVergiDairesi)
        End If
        If yVergiNo = 0 Then
        Else
            e.Graphics.DrawString(BVergiNumarası.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xVergiNo + xb1, yVergiNo)
        End If

        If yVergiDairesi = 0 Then
        Else
            e.Graphics.DrawString(BVergiDairesi.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xVergiDairesi + xb2, yVergiDairesi)
        End If
        If yVergiNo = 0 Then
        Else
            e.Graphics.DrawString(BVergiNumarası.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xVergiNo + xb2, yVergiNo)
        End If

        ' The invoice number, date, time, notes, VAT labels and balance lines for the first copy
        ' follow. The same block repeats below with xb1 and then xb2.
        If yBelgeNo = 0 Then
        Else
            ' BBelgeNo.Text is also the key of the item query further down, so the printed number
            ' and the listed items come from the same control value.
            e.Graphics.DrawString(BBelgeNo.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xBelgeNo, yBelgeNo)
        End If
        ' Gün and Ay, like Yıl below, have no zero check. They print in every copy at their layout
        ' positions, even when y is 0.
        e.Graphics.DrawString(BGün.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xGün, yGün)
        e.Graphics.DrawString(BAy.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAy, yAy)
        ' Giris.e5.Text feeds every Yıl and Tarih field. The combined Tarih string puts a space
        ' between BGün and BAy but none before Giris.e5.Text.
        e.Graphics.DrawString(Giris.e5.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYıl, yYıl)
        ' The combined Tarih is hidden only when yTarih is 0, independently of the separate Gün,
        ' Ay and Yıl fields, so a layout can show the date both ways at once.
        If yTarih = 0 Then
        Else
            e.Graphics.DrawString(BGün.Text & " " & BAy.Text & Giris.e5.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xTarih, yTarih)
        End If
        ' Gün2, Ay2 and Yıl2 place the same date parts a second time, and each is hidden
        ' separately by its own zero y.
        If yGün2 = 0 Then
        Else
            e.Graphics.DrawString(BGün.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xGün2, yGün2)
        End If
        If yAy2 = 0 Then
        Else
            e.Graphics.DrawString(BAy.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAy2, yAy2)
        End If
        If yYıl2 = 0 Then
        Else
            e.Graphics.DrawString(Giris.e5.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYıl2, yYıl2)
        End If
        If ySaat = 0 Then
        Else
            ' BSaat.Text is printed as shown on the form, and no formatting is applied here.
            e.Graphics.DrawString(BSaat.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xSaat, ySaat)
        End If
        If yAçıklama1 = 0 Then
        Else
            e.Graphics.DrawString(BAçıklama1.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAçıklama1, yAçıklama1)
        End If
        If yAçıklama2 = 0 Then
        Else
            e.Graphics.DrawString(BAçıklama2.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAçıklama2, yAçıklama2)
        End If

        ' Unlike Açıklama1 and Açıklama2, these texts do not come from the form's controls, so
        ' editing the invoice on screen never changes them.
        If yEkAçıklama1 = 0 Then
        Else
            e.Graphics.DrawString(ekAçıklama1, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xEkAçıklama1, yEkAçıklama1)
        End If

        If yEkAçıklama2 = 0 Then
        Else
            e.Graphics.DrawString(ekAçıklama2, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xEkAçıklama2, yEkAçıklama2)
        End If

        If yEkAçıklama3 = 0 Then
        Else
            e.Graphics.DrawString(ekAçıklama3, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xEkAçıklama3, yEkAçıklama3)
        End If

        ' Or evaluates both sides, unlike OrElse, so BKdv1, BKdv8 and BKdv18 must hold numeric
        ' text even when the label's position is 0. A label prints only when its position is set
        ' and its amount is not zero.
        If yKdv1Etiket = 0 Or CDbl(BKdv1.Text) = 0 Then
        Else
            ' The label shows in a copy only when yKdv1Etiket is set and BKdv1 parses to a nonzero
            ' number. Both conditions are tested again in every copy.
            e.Graphics.DrawString(kdv1Etiket, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv1Etiket, yKdv1Etiket)
        End If
        If yKdv8Etiket = 0 Or CDbl(BKdv8.Text) = 0 Then
        Else
            e.Graphics.DrawString(kdv8Etiket, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv8Etiket, yKdv8Etiket)
        End If
        If yKdv18Etiket = 0 Or CDbl(BKdv18.Text) = 0 Then
        Else
            e.Graphics.DrawString(kdv18Etiket, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv18Etiket, yKdv18Etiket)
        End If
        ' BÖdeme.Text is printed without any numeric conversion, unlike the KDV fields, so it may
        ' hold any text.
        If yÖdeme = 0 Then
        Else
            e.Graphics.DrawString(BÖdeme.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xÖdeme, yÖdeme)
        End If
        If yÖncekiBakiye = 0 Then
        Else
            ' & binds more loosely than -, so sonuç4 - BYekün is computed first and then appended.
            ' The result is appended as a raw Double with no N2 formatting. Şimdiki Bakiye uses
            ' the N2 text ekranbakıye44 instead. Example: sonuç4 1100 and BYekün 250 print "Önceki
            ' Bakiye :   850".
            e.Graphics.DrawString("Önceki Bakiye :   " & sonuç4 - CType(BYekün.Text, Double), New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xÖncekiBakiye, yÖncekiBakiye)
        End If
        If yFaturaYekünü = 0 Then
        Else
            ' BYekün.Text is appended exactly as the control shows it, while the Önceki Bakiye
            ' line uses the parsed value. The two can therefore show related amounts in different
            ' formats.
            e.Graphics.DrawString("Fatura Yekünü :   " & BYekün.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xFaturaYekünü, yFaturaYekünü)
        End If
        If yŞimdikiBakiye = 0 Then
        Else
            ' ekranbakıye44 is the FIS_CARI balance read while this page is drawn. A multi-page
            ' job reads it again for every page.
            e.Graphics.DrawString("Şimdiki Bakiye :   " & ekranbakıye44, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xŞimdikiBakiye, yŞimdikiBakiye)
        End If
        ' yVadeMetni1–5 are strings, and CDbl compares them as numbers, so any numeric zero turns
        ' the text off. Text that is not numeric does not convert.
        If CDbl(yVadeMetni1) = 0 Then
        Else
            ' CSng turns the stored text into the Single coordinates that DrawString takes. Copy
            ' one converts both x and y this way.
            e.Graphics.DrawString(vadeMetni1, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), CSng(xVadeMetni1), CSng(yVadeMetni1))
        End If
        If CDbl(yVadeMetni2) = 0 Then
        Else
            e.Graphics.DrawString(vadeMetni2, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), CSng(xVadeMetni2), CSng(yVadeMetni2))
        End If
        If CDbl(yVadeMetni3) = 0 Then
        Else
            e.Graphics.DrawString(vadeMetni3, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), CSng(xVadeMetni3), CSng(yVadeMetni3))
        End If
        If CDbl(yVadeMetni4) = 0 Then
        Else
            e.Graphics.DrawString(vadeMetni4, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), CSng(xVadeMetni4), CSng(yVadeMetni4))
        End If
        If CDbl(yVadeMetni5) = 0 Then
        Else
            e.Graphics.DrawString(vadeMetni5, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), CSng(xVadeMetni5), CSng(yVadeMetni5))
        End If

        ' This second copy of the invoice-data block adds xb1 to every x, while the y values and
        ' zero tests stay as in the first copy.
        If yBelgeNo = 0 Then
        Else
            e.Graphics.DrawString(BBelgeNo.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xBelgeNo + xb1, yBelgeNo)
        End If
        e.Graphics.DrawString(BGün.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xGün + xb1, yGün)
        e.Graphics.DrawString(BAy.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAy + xb1, yAy)
        e.Graphics.DrawString(Giris.e5.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYıl + xb1, yYıl)
        If yTarih = 0 Then
        Else
            e.Graphics.DrawString(BGün.Text & " " & BAy.Text & Giris.e5.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xTarih + xb1, yTarih)
        End If
        If yGün2 = 0 Then
        Else
            e.Graphics.DrawString(BGün.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xGün2 + xb1, yGün2)
        End If
        If yAy2 = 0 Then
        Else
            e.Graphics.DrawString(BAy.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAy2 + xb1, yAy2)
        End If
        If yYıl2 = 0 Then
        Else
            e.Graphics.DrawString(Giris.e5.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYıl2 + xb1, yYıl2)
        End If
        If ySaat = 0 Then
        Else
            e.Graphics.DrawString(BSaat.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xSaat + xb1, ySaat)
        End If
        If yAçıklama1 = 0 Then
        Else
            e.Graphics.DrawString(BAçıklama1.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAçıklama1 + xb1, yAçıklama1)
        End If
        If yAçıklama2 = 0 Then
        Else
            e.Graphics.DrawString(BAçıklama2.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAçıklama2 + xb1, yAçıklama2)
        End If

        If yEkAçıklama1 = 0 Then
        Else
            e.Graphics.DrawString(ekAçıklama1, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xEkAçıklama1 + xb1, yEkAçıklama1)
        End If

        If yEkAçıklama2 = 0 Then
        Else
            e.Graphics.DrawString(ekAçıklama2, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xEkAçıklama2 + xb1, yEkAçıklama2)
        End If

        If yEkAçıklama3 = 0 Then
        Else
            e.Graphics.DrawString(ekAçıklama3, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xEkAçıklama3 + xb1, yEkAçıklama3)
        End If

        ' The KDV label tests repeat in each copy, so BKdv1, BKdv8 and BKdv18 are parsed three
        ' times for every page.
        If yKdv1Etiket = 0 Or CDbl(BKdv1.Text) = 0 Then
        Else
            e.Graphics.DrawString(kdv1Etiket, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv1Etiket + xb1, yKdv1Etiket)
        End If
        If yKdv8Etiket = 0 Or CDbl(BKdv8.Text) = 0 Then
        Else
            e.Graphics.DrawString(kdv8Etiket, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv8Etiket + xb1, yKdv8Etiket)
        End If
        If yKdv18Etiket = 0 Or CDbl(BKdv18.Text) = 0 Then
        Else
            e.Graphics.DrawString(kdv18Etiket, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv18Etiket + xb1, yKdv18Etiket)
        End If
        If yÖdeme = 0 Then
        Else
            e.Graphics.DrawString(BÖdeme.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xÖdeme + xb1, yÖdeme)
        End If
        If yÖncekiBakiye = 0 Then
        Else
            ' As in the first copy, the value is not rounded. It prints with as many decimals as
            ' the Double carries, such as 850.25 or 850,25 depending on the current culture.
            e.Graphics.DrawString("Önceki Bakiye :   " & sonuç4 - CType(BYekün.Text, Double), New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xÖncekiBakiye + xb1, yÖncekiBakiye)
        End If
        If yFaturaYekünü = 0 Then
        Else
            e.Graphics.DrawString("Fatura Yekünü :   " & BYekün.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xFaturaYekünü + xb1, yFaturaYekünü)
        End If
        If yŞimdikiBakiye = 0 Then
        Else
            e.Graphics.DrawString("Şimdiki Bakiye :   " & ekranbakıye44, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xŞimdikiBakiye + xb1, yŞimdikiBakiye)
        End If
        If CDbl(yVadeMetni1) = 0 Then
        Else
            ' CDbl(xVadeMetni1) + xb1 is a Double, which DrawString receives as Single through an
            ' implicit narrowing conversion. The y still uses CSng, as in copy one.
            e.Graphics.DrawString(vadeMetni1, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), CDbl(xVadeMetni1) + xb1, CSng(yVadeMetni1))
        End If
        If CDbl(yVadeMetni2) = 0 Then
        Else
            e.Graphics.DrawString(vadeMetni2, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), CDbl(xVadeMetni2) + xb1, CSng(yVadeMetni2))
        End If
        If CDbl(yVadeMetni3) = 0 Then
        Else
            e.Graphics.DrawString(vadeMetni3, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), CDbl(xVadeMetni3) + xb1, CSng(yVadeMetni3))
        End If
        If CDbl(yVadeMetni4) = 0 Then
        Else
            e.Graphics.DrawString(vadeMetni4, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), CDbl(xVadeMetni4) + xb1, CSng(yVadeMetni4))
        End If
        If CDbl(yVadeMetni5) = 0 Then
        Else
            e.Graphics.DrawString(vadeMetni5, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), CDbl(xVadeMetni5) + xb1, CSng(yVadeMetni5))
        End If

        ' This third copy of the invoice-data block is shifted by xb2. All three copies must
        ' change together to stay identical on paper.
        If yBelgeNo = 0 Then
        Else
            e.Graphics.DrawString(BBelgeNo.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xBelgeNo + xb2, yBelgeNo)
        End If
        e.Graphics.DrawString(BGün.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xGün + xb2, yGün)
        e.Graphics.DrawString(BAy.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAy + xb2, yAy)
        e.Graphics.DrawString(Giris.e5.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYıl + xb2, yYıl)
        If yTarih = 0 Then
        Else
            e.Graphics.DrawString(BGün.Text & " " & BAy.Text & Giris.e5.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xTarih + xb2, yTarih)
        End If
        If yGün2 = 0 Then
        Else
            e.Graphics.DrawString(BGün.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xGün2 + xb2, yGün2)
        End If
        If yAy2 = 0 Then
        Else
            e.Graphics.DrawString(BAy.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAy2 + xb2, yAy2)
        End If
        If yYıl2 = 0 Then
        Else
            e.Graphics.DrawString(Giris.e5.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYıl2 + xb2, yYıl2)
        End If
        If ySaat = 0 Then
        Else
            e.Graphics.DrawString(BSaat.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xSaat + xb2, ySaat)
        End If
        If yAçıklama1 = 0 Then
        Else
            e.Graphics.DrawString(BAçıklama1.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAçıklama1 + xb2, yAçıklama1)
        End If
        If yAçıklama2 = 0 Then
        Else
            e.Graphics.DrawString(BAçıklama2.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAçıklama2 + xb2, yAçıklama2)
        End If

        If yEkAçıklama1 = 0 Then
        Else
            e.Graphics.DrawString(ekAçıklama1, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xEkAçıklama1 + xb2, yEkAçıklama1)
        End If

        If yEkAçıklama2 = 0 Then
        Else
            e.Graphics.DrawString(ekAçıklama2, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xEkAçıklama2 + xb2, yEkAçıklama2)
        End If

        If yEkAçıklama3 = 0 Then
        Else
            e.Graphics.DrawString(ekAçıklama3, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xEkAçıklama3 + xb2, yEkAçıklama3)
        End If

        If yKdv1Etiket = 0 Or CDbl(BKdv1.Text) = 0 Then
        Else
            e.Graphics.DrawString(kdv1Etiket, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv1Etiket + xb2, yKdv1Etiket)
        End If
        If yKdv8Etiket = 0 Or CDbl(BKdv8.Text) = 0 Then
        Else
            e.Graphics.DrawString(kdv8Etiket, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv8Etiket + xb2, yKdv8Etiket)
        End If
        If yKdv18Etiket = 0 Or CDbl(BKdv18.Text) = 0 Then
        Else
            e.Graphics.DrawString(kdv18Etiket, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv18Etiket + xb2, yKdv18Etiket)
        End If
        If yÖdeme = 0 Then
        Else
            e.Graphics.DrawString(BÖdeme.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xÖdeme + xb2, yÖdeme)
        End If
        If yÖncekiBakiye = 0 Then
        Else
            e.Graphics.DrawString("Önceki Bakiye :   " & sonuç4 - CType(BYekün.Text, Double), New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xÖncekiBakiye + xb2, yÖncekiBakiye)
        End If
        If yFaturaYekünü = 0 Then
        Else
            e.Graphics.DrawString("Fatura Yekünü :   " & BYekün.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xFaturaYekünü + xb2, yFaturaYekünü)
        End If
        If yŞimdikiBakiye = 0 Then
        Else
            e.Graphics.DrawString("Şimdiki Bakiye :   " & ekranbakıye44, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xŞimdikiBakiye + xb2, yŞimdikiBakiye)
        End If
        If CDbl(yVadeMetni1) = 0 Then
        Else
            e.Graphics.DrawString(vadeMetni1, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), CDbl(xVadeMetni1) + xb2, CSng(yVadeMetni1))
        End If
        If CDbl(yVadeMetni2) = 0 Then
        Else
            e.Graphics.DrawString(vadeMetni2, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), CDbl(xVadeMetni2) + xb2, CSng(yVadeMetni2))
        End If
        If CDbl(yVadeMetni3) = 0 Then
        Else
            e.Graphics.DrawString(vadeMetni3, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), CDbl(xVadeMetni3) + xb2, CSng(yVadeMetni3))
        End If
        If CDbl(yVadeMetni4) = 0 Then
        Else
            e.Graphics.DrawString(vadeMetni4, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), CDbl(xVadeMetni4) + xb2, CSng(yVadeMetni4))
        End If
        If CDbl(yVadeMetni5) = 0 Then
        Else
            e.Graphics.DrawString(vadeMetni5, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), CDbl(xVadeMetni5) + xb2, CSng(yVadeMetni5))
        End If

        ' Far alignment makes the given x the right edge of the text, so amounts drawn with Fm134
        ' line up on their right side. Currency symbols are drawn without it at x + 10, so they
        ' start 10 units right of that edge.
        Dim Fm134 As New StringFormat()
        ' Fm134 is created once per call and is passed to every right-aligned amount on this page,
        ' for both items and totals.
        Fm134.Alignment = StringAlignment.Far

        ' A third connection, separate from the two above, reads the item rows. It too is opened
        ' and closed around a single Fill.
        Dim m133 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Items are read again on every page and the query has no ORDER BY. Page 2 indexes rows 22
        ' onward and assumes both reads return the rows in the same order.
        Dim m23 As New OleDbDataAdapter("select * from SFATURAH where HBELGENO=?", m133)
        ' The item rows are matched by the invoice number shown on the form, which is bound by
        ' position to the single ? marker.
        m23.SelectCommand.Parameters.AddWithValue("@HBELGENO", BBelgeNo.Text)
        m133.Open()
        Dim dt333 As New DataTable
        ' dt333 holds every item of the invoice, although each page draws only its own slice of
        ' rows.
        m23.Fill(dt333)
        m133.Close()
        ' ST2 is the item count from this call's read. Both the page-1 size test and the
        ' later-page end test compare against it.
        Dim ST2 As Integer = dt333.Rows.Count
        ' With no items, the message box opens inside the print callback. HasMorePages keeps its
        ' default False, so the single page holds only the header already drawn above.
        If ST2 = 0 Or ST2 = -1 Then
            ' The message names the invoice number whose item query returned no rows.
            MsgBox(BBelgeNo.Text & " Nolu belgenin hareketleri bulunamadı.")
        Else
            ' Both Static locals keep their values between PrintPage calls on this form instance.
            ' That is how the second call knows it is printing page 2, and how the page-1 total
            ' reaches it. Toplam42 is 1 while page 1 is printed and 2 for page 2. Toplam4 holds
            ' the running sum of item amounts.
            Static Toplam42 As Integer = 1
            ' Toplam4 is set back to 0 at the start of every page 1. Its initializer therefore
            ' matters only for the first print on a form instance.
            Static Toplam4 As Double = 0

            ' ekbakiye4 receives the N2 text of Toplam4 each time a carried-total line is drawn.
            Dim ekbakiye4 As String = ""
            ' ara is scratch space reused for every numeric conversion in the item loops. Each use
            ' overwrites it before reading.
            Dim ara As Double

            ' Toplam42 = 1 selects the page-1 branch, which draws up to the first 21 items in all
            ' three copies.
            If Toplam42 = 1 Then
                ' Clearing the total here stops a second print job on the same form from adding
                ' onto the previous job's sum.
                Toplam4 = 0
                ' Page 1 holds at most 21 items. Example: 35 items give st4 = 21, and 12 items
                ' give 12.
                If ST2 >= 21 Then st4 = 21
                If ST2 < 21 Then st4 = ST2

                ' xU3 counts items from 1, so each row is read at index xU3 − 1. ST2 is at least 1
                ' here, so the loop always draws at least one row.
                For xU3 As Integer = 1 To st4

                    ' SFATURAH columns 1–7 map to alan1–alan7 by position. Column 0 is never
                    ' printed.
                    Dim alan1 As String = dt333.Rows(xU3 - 1).ItemArray(1).ToString
                    ' alan2 has no zero check and prints in every copy. It is cut to 40 characters
                    ' further down.
                    Dim alan2 As String = dt333.Rows(xU3 - 1).ItemArray(2).ToString
                    Dim alan3 As String = dt333.Rows(xU3 - 1).ItemArray(3).ToString
                    Dim alan4 As String = dt333.Rows(xU3 - 1).ItemArray(4).ToString
                    Dim alan5 As String = dt333.Rows(xU3 - 1).ItemArray(5).ToString
                    ' A non-empty MiktarDetayı is the decimal count for quantity and must form a
                    ' valid "N" format. Example: "3" turns 12.5 into "12,500" under a
                    ' comma-decimal culture. A zero quantity is left as read.
                    If MiktarDetayı.Text = "" Or alan5 = "0" Then
                    Else
                        ' The quantity is parsed under the current culture and passes through
                        ' Single before it lands in the Double ara.
                        ara = CSng(alan5)
                        alan5 = ara.ToString("N" & MiktarDetayı.Text)
                    End If
                    ' alan6 and alan7 hold raw column text here and become formatted strings just
                    ' below.
                    Dim alan6 As String = dt333.Rows(xU3 - 1).ItemArray(6).ToString
                    Dim alan7 As String = dt333.Rows(xU3 - 1).ItemArray(7).ToString
                    ' Price is always formatted N4 first. When alan6Biçimi = 2, that text is
                    ' parsed back and formatted N2, which relies on the current culture reading
                    ' its own N4 output. Example: 3.14159 becomes "3,1416" and then "3,14".
                    ara = CDbl(alan6)
                    alan6 = ara.ToString("N4")

                    If alan6Biçimi = 2 Then
                        ara = CDbl(alan6)
                        alan6 = ara.ToString("N2")
                    End If

                    ' The amount is always formatted N2. Example: 1234.5 becomes "1,234.50" under
                    ' en-US and "1.234,50" under tr-TR. The "0,00" tests further down compare
                    ' against this text.
                    ara = CDbl(alan7)
                    alan7 = ara.ToString("N2")
                    ' Every field in a row shares one offset, yiciklama, so the whole row moves
                    ' down by 20 on each iteration.
                    If yAlan1 = 0 Then
                    Else
                        e.Graphics.DrawString(alan1, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan1, yAlan1 + yiciklama)
                    End If
                    ' The description is cut to 40 characters before the first copy is drawn, and
                    ' all three copies reuse the cut text.
                    alan2 = Mid(alan2, 1, 40)
                    ' alan2 is drawn without a zero test on its y, unlike alan1.
                    e.Graphics.DrawString(alan2, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan2, yAlan2 + yiciklama)

                    ' Only the exact text "0" hides quantity, price and amount together. A zero
                    ' quantity is left unformatted above, so it matches whatever MiktarDetayı is.
                    If alan5 = "0" Then
                    Else
                        ' Fm134 right-aligns quantity, price and amount at xAlan5, xAlan6 and
                        ' xAlan7, so numbers with different digit counts still line up.
                        e.Graphics.DrawString(alan5, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan5, yAlan5 + yiciklama, Fm134)
                    End If
                    ' Price and amount are hidden by the quantity test, not by their own values,
                    ' so a row with a zero quantity drops all three numbers.
                    If alan5 = "0" Then
                    Else
                        e.Graphics.DrawString(alan6, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan6, yAlan6 + yiciklama, Fm134)
                    End If
                    If alan5 = "0" Then
                    Else
                        e.Graphics.DrawString(alan7, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan7, yAlan7 + yiciklama, Fm134)
                    End If
                    ' Both symbols are tested against alan7, the amount, including the one placed
                    ' beside the price. "0,00" equals a zero amount only under a culture whose
                    ' decimal separator is a comma.
                    If Form.Text = "1 - DOVİZLİ(USD)" Then
                        ' For USD, the symbol sits 10 units right of the right-aligned price and
                        ' amount. It is skipped when the amount text is "0,00" or when that
                        ' column's y is 0.
                        If yAlan6 = 0 Or alan7 = "0,00" Then
                        Else
                            e.Graphics.DrawString("$", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan6 + 10, yAlan6 + yiciklama)
                        End If
                        If yAlan7 = 0 Or alan7 = "0,00" Then
                        Else
                            e.Graphics.DrawString("$", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan7 + 10, yAlan7 + yiciklama)
                        End If
                    End If
                    ' The EURO block mirrors the USD block with "€". At most one of the two runs,
                    ' because Form.Text holds one value.
                    If Form.Text = "2 - DOVİZLİ(EURO)" Then
                        If yAlan6 = 0 Or alan7 = "0,00" Then
                        Else
                            e.Graphics.DrawString("€", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan6 + 10, yAlan6 + yiciklama)
                        End If
                        If yAlan7 = 0 Or alan7 = "0,00" Then
                        Else
                            e.Graphics.DrawString("€", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan7 + 10, yAlan7 + yiciklama)
                        End If
                    End If
                    ' Alan4 and Alan3 print their raw column text with no numeric formatting, and
                    ' each is hidden by its own zero y.
                    If yAlan4 = 0 Then
                    Else
                        e.Graphics.DrawString(alan4, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan4, yAlan4 + yiciklama)
                    End If
                    If yAlan3 = 0 Then
                    Else
                        e.Graphics.DrawString(alan3, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan3, yAlan3 + yiciklama)
                    End If

                    ' This second copy of the row is shifted by xb1 and reuses alan2, alan5, alan6
                    ' and alan7 as already formatted and cut above.
                    If yAlan1 = 0 Then
                    Else
                        e.Graphics.DrawString(alan1, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan1 + xb1, yAlan1 + yiciklama)
                    End If
                    e.Graphics.DrawString(alan2, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan2 + xb1, yAlan2 + yiciklama)
                    If alan5 = "0" Then
                    Else
                        e.Graphics.DrawString(alan5, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan5 + xb1, yAlan5 + yiciklama, Fm134)
                    End If
                    If alan5 = "0" Then
                    Else
                        e.Graphics.DrawString(alan6, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan6 + xb1, yAlan6 + yiciklama, Fm134)
                    End If
                    If alan5 = "0" Then
                    Else
                        e.Graphics.DrawString(alan7, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan7 + xb1, yAlan7 + yiciklama, Fm134)
                    End If

                    If Form.Text = "1 - DOVİZLİ(USD)" Then
                        If yAlan6 = 0 Or alan7 = "0,00" Then
                        Else
                            e.Graphics.DrawString("$", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan6 + 10 + xb1, yAlan6 + yiciklama)
                        End If
                        If yAlan7 = 0 Or alan7 = "0,00" Then
                        Else
                            e.Graphics.DrawString("$", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan7 + 10 + xb1, yAlan7 + yiciklama)
                        End If
                    End If
                    If Form.Text = "2 - DOVİZLİ(EURO)" Then
                        If yAlan6 = 0 Or alan7 = "0,00" Then
                        Else
                            e.Graphics.DrawString("€", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan6 + 10 + xb1, yAlan6 + yiciklama)
                        End If
                        If yAlan7 = 0 Or alan7 = "0,00" Then
                        Else
                            e.Graphics.DrawString("€", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan7 + 10 + xb1, yAlan7 + yiciklama)
                        End If
                    End If
                    If yAlan4 = 0 Then
                    Else
                        e.Graphics.DrawString(alan4, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan4 + xb1, yAlan4 + yiciklama)
                    End If
                    If yAlan3 = 0 Then
                    Else
                        e.Graphics.DrawString(alan3, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan3 + xb1, yAlan3 + yiciklama)
                    End If

                    ' This third copy of the row is shifted by xb2 and is identical to the first
                    ' apart from the shift.
                    If yAlan1 = 0 Then
                    Else
                        e.Graphics.DrawString(alan1, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan1 + xb2, yAlan1 + yiciklama)
                    End If
                    e.Graphics.DrawString(alan2, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan2 + xb2, yAlan2 + yiciklama)
                    If alan5 = "0" Then
                    Else
                        e.Graphics.DrawString(alan5, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan5 + xb2, yAlan5 + yiciklama, Fm134)
                    End If
                    If alan5 = "0" Then
                    Else
                        e.Graphics.DrawString(alan6, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan6 + xb2, yAlan6 + yiciklama, Fm134)
                    End If
                    If alan5 = "0" Then
                    Else
                        e.Graphics.DrawString(alan7, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan7 + xb2, yAlan7 + yiciklama, Fm134)
                    End If

                    If Form.Text = "1 - DOVİZLİ(USD)" Then
                        If yAlan6 = 0 Or alan7 = "0,00" Then
                        Else
                            e.Graphics.DrawString("$", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan6 + 10 + xb2, yAlan6 + yiciklama)
                        End If
                        If yAlan7 = 0 Or alan7 = "0,00" Then
                        Else
                            e.Graphics.DrawString("$", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan7 + 10 + xb2, yAlan7 + yiciklama)
                        End If
                    End If
                    If Form.Text = "2 - DOVİZLİ(EURO)" Then
                        If yAlan6 = 0 Or alan7 = "0,00" Then
                        Else
                            e.Graphics.DrawString("€", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan6 + 10 + xb2, yAlan6 + yiciklama)
                        End If
                        If yAlan7 = 0 Or alan7 = "0,00" Then
                        Else
                            e.Graphics.DrawString("€", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan7 + 10 + xb2, yAlan7 + yiciklama)
                        End If
                    End If
                    If yAlan4 = 0 Then
                    Else
                        e.Graphics.DrawString(alan4, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan4 + xb2, yAlan4 + yiciklama)
                    End If
                    If yAlan3 = 0 Then
                    Else
                        e.Graphics.DrawString(alan3, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan3 + xb2, yAlan3 + yiciklama)
                    End If

                    ' Adds the amount as printed, already rounded to two decimals, so the carried
                    ' total agrees with the printed column. This runs for every page-1 row,
                    ' including invoices that end on page 1.
                    Toplam4 += CDbl(alan7)

                    ' Rows are 20 units apart, so row n sits at layout y + 20·(n−1). Example: row
                    ' 21 is at +400, and the carried-total line after it is at +420.
                    yiciklama = yiciklama + 20
                    ' ytt4 grows by the row number on each pass and is local to this call.
                    ytt4 = ytt4 + xU3
                Next
                ' Totals appear on page 1 only when every item fits, which means fewer than 21. An
                ' invoice with exactly 21 items still takes the two-page path. Page 1 ends with
                ' the carried total, and page 2 repeats that total and prints the totals block
                ' with no item rows (the loop runs 22 To 21).
                If ST2 < 21 Then
                    ' The totals block prints the form's total controls, not a sum of the printed
                    ' rows. Toplam4 appears only in the Nakli Tutar lines.
                    If yToplam = 0 Then
                    Else
                        ' The amounts here are right-aligned with Fm134 at their x. The currency
                        ' symbols further down start 10 units right of those same edges.
                        e.Graphics.DrawString(BToplam.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xToplam, yToplam, Fm134)
                    End If
                    If yİskonto = 0 Then
                    Else
                        e.Graphics.DrawString(Bİskonto.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xİskonto, yİskonto, Fm134)
                    End If
                    If yNetToplam = 0 Then
                    Else
                        e.Graphics.DrawString(BNetToplam.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xNetToplam, yNetToplam, Fm134)
                    End If
                    If yKdv = 0 Then
                    Else
                        e.Graphics.DrawString(BKDV.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv, yKdv, Fm134)
                    End If
                    ' Each per-rate KDV amount prints only when its position is set and its
                    ' control parses to a nonzero number, matching the label tests in the header.
                    If yKdv1 = 0 Or CDbl(BKdv1.Text) = 0 Then
                    Else
                        e.Graphics.DrawString(BKdv1.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv1, yKdv1, Fm134)
                    End If
                    If yKdv8 = 0 Or CDbl(BKdv8.Text) = 0 Then
                    Else
                        e.Graphics.DrawString(BKdv8.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv8, yKdv8, Fm134)
                    End If
                    If yKdv18 = 0 Or CDbl(BKdv18.Text) = 0 Then
                    Else
                        e.Graphics.DrawString(BKdv18.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv18, yKdv18, Fm134)
                    End If
                    If yTevkifat = 0 Then
                    Else
                        ' BTevkifat.Text prints whenever yTevkifat is set, with no test on TVar.
                        ' The later-page Tevkifat label does test TVar.
                        e.Graphics.DrawString(BTevkifat.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xTevkifat, yTevkifat, Fm134)
                    End If
                    If yYekünTutarı = 0 Then
                    Else
                        e.Graphics.DrawString(BYekün.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYekünTutarı, yYekünTutarı, Fm134)
                    End If
                    If yYYekünAlanı = 0 Then
                    Else
                        e.Graphics.DrawString(yyekün.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYYekünAlanı, yYYekünAlanı)
                    End If
                    ' yÖtv is text compared as a number. This line's label text is fixed here
                    ' rather than taken from the layout. OTVTUTAR must hold numeric text, because
                    ' Or evaluates it even when the position is 0.
                    If CDbl(yÖtv) = 0 Or CDbl(OTVTUTAR.Text) = 0 Then
                    Else
                        ' Fm134 makes xÖtv the right edge of the whole string, label included.
                        ' Example: OTVTUTAR "12,00" prints "Ötv % 6,7 :      12,00" ending at
                        ' xÖtv.
                        e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), CSng(xÖtv), CSng(yÖtv), Fm134)
                    End If
                    ' The totals symbols use the same 10-unit offset as the item columns. They
                    ' depend only on the position being set, with no test of the amount.
                    If Form.Text = "1 - DOVİZLİ(USD)" Then
                        If yToplam = 0 Then
                        Else
                            e.Graphics.DrawString("$", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xToplam + 10, yToplam)
                        End If
                        If yKdv = 0 Then
                        Else
                            e.Graphics.DrawString("$", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv + 10, yKdv)
                        End If
                        If yYekünTutarı = 0 Then
                        Else
                            e.Graphics.DrawString("$", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYekünTutarı + 10, yYekünTutarı)
                        End If
                    End If
                    If Form.Text = "2 - DOVİZLİ(EURO)" Then
                        If yToplam = 0 Then
                        Else
                            e.Graphics.DrawString("€", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xToplam + 10, yToplam)
                        End If
                        If yKdv = 0 Then
                        Else
                            e.Graphics.DrawString("€", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv + 10, yKdv)
                        End If
                        If yYekünTutarı = 0 Then
                        Else
                            e.Graphics.DrawString("€", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYekünTutarı + 10, yYekünTutarı)
                        End If
                    End If
                    ' This second copy of the totals block is shifted by xb1. Its tests are the
                    ' same, so the copies always agree on which totals they show.
                    If yToplam = 0 Then
                    Else
                        e.Graphics.DrawString(BToplam.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xToplam + xb1, yToplam, Fm134)
                    End If
                    If yİskonto = 0 Then
                    Else
                        e.Graphics.DrawString(Bİskonto.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xİskonto + xb1, yİskonto, Fm134)
                    End If
                    If yNetToplam = 0 Then
                    Else
                        e.Graphics.DrawString(BNetToplam.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xNetToplam + xb1, yNetToplam, Fm134)
                    End If
                    If yKdv = 0 Then
                    Else
                        e.Graphics.DrawString(BKDV.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv + xb1, yKdv, Fm134)
                    End If
                    If yKdv1 = 0 Or CDbl(BKdv1.Text) = 0 Then
                    Else
                        e.Graphics.DrawString(BKdv1.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv1 + xb1, yKdv1, Fm134)
                    End If
                    If yKdv8 = 0 Or CDbl(BKdv8.Text) = 0 Then
                    Else
                        e.Graphics.DrawString(BKdv8.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv8 + xb1, yKdv8, Fm134)
                    End If
                    If yKdv18 = 0 Or CDbl(BKdv18.Text) = 0 Then
                    Else
                        e.Graphics.DrawString(BKdv18.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv18 + xb1, yKdv18, Fm134)
                    End If
                    If yTevkifat = 0 Then
                    Else
                        e.Graphics.DrawString(BTevkifat.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xTevkifat + xb1, yTevkifat, Fm134)
                    End If
                    If yYekünTutarı = 0 Then
                    Else
                        e.Graphics.DrawString(BYekün.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYekünTutarı + xb1, yYekünTutarı, Fm134)
                    End If
                    If yYYekünAlanı = 0 Then
                    Else
                        e.Graphics.DrawString(yyekün.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYYekünAlanı + xb1, yYYekünAlanı)
                    End If
                    If CDbl(yÖtv) = 0 Or CDbl(OTVTUTAR.Text) = 0 Then
                    Else
                        ' CDbl(xÖtv) + xb1 yields a Double that is passed as Single, as with the
                        ' vade texts.
                        e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), CDbl(xÖtv) + xb1, CSng(yÖtv), Fm134)
                    End If
                    If Form.Text = "1 - DOVİZLİ(USD)" Then
                        If yToplam = 0 Then
                        Else
                            e.Graphics.DrawString("$", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xToplam + 10 + xb1, yToplam)
                        End If
                        If yKdv = 0 Then
                        Else
                            e.Graphics.DrawString("$", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv + 10 + xb1, yKdv)
                        End If
                        If yYekünTutarı = 0 Then
                        Else
                            e.Graphics.DrawString("$", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYekünTutarı + 10 + xb1, yYekünTutarı)
                        End If
                    End If
                    If Form.Text = "2 - DOVİZLİ(EURO)" Then
                        If yToplam = 0 Then
                        Else
                            e.Graphics.DrawString("€", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xToplam + 10 + xb1, yToplam)
                        End If
                        If yKdv = 0 Then
                        Else
                            e.Graphics.DrawString("€", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv + 10 + xb1, yKdv)
                        End If
                        If yYekünTutarı = 0 Then
                        Else
                            e.Graphics.DrawString("€", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYekünTutarı + 10 + xb1, yYekünTutarı)
                        End If
                    End If
                    ' This third copy of the totals block is shifted by xb2.
                    If yToplam = 0 Then
                    Else
                        e.Graphics.DrawString(BToplam.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xToplam + xb2, yToplam, Fm134)
                    End If
                    If yİskonto = 0 Then
                    Else
                        e.Graphics.DrawString(Bİskonto.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xİskonto + xb2, yİskonto, Fm134)
                    End If
                    If yNetToplam = 0 Then
                    Else
                        e.Graphics.DrawString(BNetToplam.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xNetToplam + xb2, yNetToplam, Fm134)
                    End If
                    If yKdv = 0 Then
                    Else
                        e.Graphics.DrawString(BKDV.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv + xb2, yKdv, Fm134)
                    End If
                    If yKdv1 = 0 Or CDbl(BKdv1.Text) = 0 Then
                    Else
                        e.Graphics.DrawString(BKdv1.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv1 + xb2, yKdv1, Fm134)
                    End If
                    If yKdv8 = 0 Or CDbl(BKdv8.Text) = 0 Then
                    Else
                        e.Graphics.DrawString(BKdv8.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv8 + xb2, yKdv8, Fm134)
                    End If
                    If yKdv18 = 0 Or CDbl(BKdv18.Text) = 0 Then
                    Else
                        e.Graphics.DrawString(BKdv18.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv18 + xb2, yKdv18, Fm134)
                    End If
                    If yTevkifat = 0 Then
                    Else
                        e.Graphics.DrawString(BTevkifat.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xTevkifat + xb2, yTevkifat, Fm134)
                    End If
                    If yYekünTutarı = 0 Then
                    Else
                        e.Graphics.DrawString(BYekün.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYekünTutarı + xb2, yYekünTutarı, Fm134)
                    End If
                    If yYYekünAlanı = 0 Then
                    Else
                        e.Graphics.DrawString(yyekün.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYYekünAlanı + xb2, yYYekünAlanı)
                    End If
                    If CDbl(yÖtv) = 0 Or CDbl(OTVTUTAR.Text) = 0 Then
                    Else
                        e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), CDbl(xÖtv) + xb2, CSng(yÖtv), Fm134)
                    End If
                    If Form.Text = "1 - DOVİZLİ(USD)" Then
                        If yToplam = 0 Then
                        Else
                            e.Graphics.DrawString("$", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xToplam + 10 + xb2, yToplam)
                        End If
                        If yKdv = 0 Then
                        Else
                            e.Graphics.DrawString("$", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv + 10 + xb2, yKdv)
                        End If
                        If yYekünTutarı = 0 Then
                        Else
                            e.Graphics.DrawString("$", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYekünTutarı + 10 + xb2, yYekünTutarı)
                        End If
                    End If
                    If Form.Text = "2 - DOVİZLİ(EURO)" Then
                        If yToplam = 0 Then
                        Else
                            e.Graphics.DrawString("€", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xToplam + 10 + xb2, yToplam)
                        End If
                        If yKdv = 0 Then
                        Else
                            e.Graphics.DrawString("€", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv + 10 + xb2, yKdv)
                        End If
                        If yYekünTutarı = 0 Then
                        Else
                            e.Graphics.DrawString("€", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYekünTutarı + 10 + xb2, yYekünTutarı)
                        End If
                    End If
                Else
                    ' The carried total on page 1 is drawn in the first copy only, one row below
                    ' the last item. Toplam4 passes through the Double ara before N2 formatting.
                    e.Graphics.DrawString("Nakli Tutar", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan2, yAlan2 + yiciklama)
                    ' Example: after 21 rows summing 12345.6, ara.ToString("N2") gives "12,345.60"
                    ' under en-US.
                    ara = Toplam4
                    ekbakiye4 = ara.ToString("N2")
                    ' The carried total is right-aligned at xAlan7, the amount column's right
                    ' edge, so it lines up under the amounts above it.
                    e.Graphics.DrawString(ekbakiye4, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan7, yAlan7 + yiciklama, Fm134)
                End If

                ' Every page-1 call moves the counter to 2, and the test below decides whether it
                ' stays there.
                Toplam42 = Toplam42 + 1

                ' After page 1 the counter is 2. If all items fitted, it is set back to 1 so the
                ' next job starts on page 1. Otherwise HasMorePages requests one more call, which
                ' takes the Else branch.
                If Toplam42 = 2 And ST2 < 21 Then
                    ' The counter is restored before HasMorePages is set, so a one-page invoice
                    ' leaves it ready for the next print. Toplam4 is cleared separately when the
                    ' next page 1 begins.
                    Toplam42 = 1
                    e.HasMorePages = False
                Else
                    ' True makes the framework call PrintPage again, with Toplam42 = 2, which
                    ' leads into the later-page branch.
                    e.HasMorePages = True
                End If
            Else
                ' Reached when Toplam42 was left at 2 and the current invoice has fewer than 21
                ' items. The page then shows only the header drawn above, the counter is reset,
                ' and the job ends.
                If Toplam42 = 2 And ST2 < 21 Then
                    ' Resetting here lets the next print start fresh on page 1 instead of reusing
                    ' the counter.
                    Toplam42 = 1
                    ' False ends the job with this page, which holds only the header and no item
                    ' rows.
                    e.HasMorePages = False
                Else
                    ' Each later page prints 19 items: page 2 items 22 through 40, page 3 items
                    ' 41 through 59, and so on. Example: 52 items give rows 22–40 on page 2 and
                    ' 41–52 on page 3.
                    If Toplam42 >= 2 Then
                        ' Example: 35 items give 21 + 19 = 40, which is not below 35, so st4 = 35
                        ' and page 2 draws items 22 to 35 and then the totals.
                        If ST2 >= 21 + (Toplam42 - 1) * 19 Then st4 = 21 + (Toplam42 - 1) * 19
                        If ST2 < 21 + (Toplam42 - 1) * 19 Then st4 = ST2
                        ' The carried total is drawn one row pitch (20) above the first item slot,
                        ' so page-2 items start at the layout's first row position.
                        e.Graphics.DrawString("Nakli Tutar", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan2, yAlan2 - 20)
                        ' Toplam4 still holds the page-1 sum because it is Static, so this line
                        ' repeats the carried total printed at the bottom of page 1.
                        ara = Toplam4
                        ekbakiye4 = ara.ToString("N2")
                        e.Graphics.DrawString(ekbakiye4, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan7, yAlan7 - 20, Fm134)
                        ' Page 2 differs from page 1 in several ways. Only the first copy is
                        ' drawn, MiktarDetayı is not applied to quantity, price is always N2, zero
                        ' quantities are not hidden, and no currency symbols appear. Satır2 is a
                        ' plain local, so it starts at 0 on each call.
                        For satırNo As Integer = 3 + (Toplam42 - 1) * 19 To st4
                            ' Rows are read by the same SFATURAH column positions as on page 1, so
                            ' both branches depend on the same column order.
                            Dim alan1b As String = dt333.Rows(satırNo - 1).ItemArray(1).ToString
                            Dim alan2b As String = dt333.Rows(satırNo - 1).ItemArray(2).ToString
                            Dim alan3b As String = dt333.Rows(satırNo - 1).ItemArray(3).ToString
                            Dim alan4b As String = dt333.Rows(satırNo - 1).ItemArray(4).ToString
                            Dim alan5b As String = dt333.Rows(satırNo - 1).ItemArray(5).ToString
                            Dim alan6b As String = dt333.Rows(satırNo - 1).ItemArray(6).ToString
                            Dim alan7b As String = dt333.Rows(satırNo - 1).ItemArray(7).ToString

                            ' Price and amount are parsed and formatted N2 under the current
                            ' culture. Example: 3.14159 prints as "3.14" under en-US.
                            ara = CDbl(alan6b)
                            alan6b = ara.ToString("N2")
                            ara = CDbl(alan7b)
                            alan7b = ara.ToString("N2")

                            If yAlan1 = 0 Then
                            Else
                                e.Graphics.DrawString(alan1b, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan1, yAlan1 + Satır2)
                            End If
                            ' alan2b prints at full length here, because the 40-character cut
                            ' applies only on page 1.
                            e.Graphics.DrawString(alan2b, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan2, yAlan2 + Satır2)
                            ' alan5b is drawn as the raw column text, so the quantity prints with
                            ' whatever digits ToString gives it.
                            e.Graphics.DrawString(alan5b, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan5, yAlan5 + Satır2, Fm134)
                            e.Graphics.DrawString(alan6b, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan6, yAlan6 + Satır2, Fm134)
                            e.Graphics.DrawString(alan7b, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan7, yAlan7 + Satır2, Fm134)
                            If yAlan4 = 0 Then
                            Else
                                e.Graphics.DrawString(alan4b, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan4, yAlan4 + Satır2)
                            End If
                            If yAlan3 = 0 Then
                            Else
                                e.Graphics.DrawString(alan3b, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan3, yAlan3 + Satır2)
                            End If
                            ' Toplam4 keeps growing across pages, so every Nakli Tutar line shows
                            ' the sum of all items printed so far.
                            Toplam4 += CDbl(alan7b)
                            Satır2 = Satır2 + 20
                            ekbakıye81 = ekbakıye81 + satırNo
                        Next
                        ' When items remain past st4, this page ends with a carried total and asks
                        ' for another page. Example: 52 items give st4 = 40 on page 2, so page 3
                        ' follows.
                        If st4 < ST2 Then
                            ' Satır2 is now 20 times the number of rows drawn, so this line sits
                            ' one row pitch below the last item.
                            e.Graphics.DrawString("Nakli Tutar", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan2, yAlan2 + Satır2)
                            ara = Toplam4
                            ekbakiye4 = ara.ToString("N2")
                            e.Graphics.DrawString(ekbakiye4, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xAlan7, yAlan7 + Satır2, Fm134)
                            ' The counter is raised before Exit Sub, so the next call starts at
                            ' item 41 and stops at item 59 or at the last item.
                            Toplam42 = Toplam42 + 1
                            e.HasMorePages = True
                            ' Exit Sub skips the totals block, which only the last page prints.
                            Exit Sub
                        End If
                        ' The page-2 totals ignore the zero-position rule and most layout
                        ' positions. They stack 20 units apart starting at yToplam, with fixed
                        ' labels 200 units left of xToplam. KISKTUTAR is drawn 400 units left of
                        ' xToplam on the İskonto line. Example: yToplam = 900 places Yekün at
                        ' 1000.
                        e.Graphics.DrawString(BToplam.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xToplam, yToplam, Fm134)
                        ' İskonto and NetToplam sit 20 and 40 units below yToplam, and both share
                        ' xToplam as their right edge with Toplam above them.
                        e.Graphics.DrawString(Bİskonto.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xToplam, yToplam + 20, Fm134)
                        e.Graphics.DrawString(BNetToplam.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xToplam, yToplam + 40, Fm134)
                        ' BKDV and BTevkifat are right-aligned at xKdv, on the fourth and fifth
                        ' lines of the stack.
                        e.Graphics.DrawString(BKDV.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv, yToplam + 60, Fm134)
                        e.Graphics.DrawString(BTevkifat.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xKdv, yToplam + 80, Fm134)
                        ' Yekün is right-aligned at xYekünTutarı on the sixth line, 100 units
                        ' below yToplam.
                        e.Graphics.DrawString(BYekün.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYekünTutarı, yToplam + 100, Fm134)
                        ' yyekün is the only page-2 total drawn at its own layout position, and it
                        ' is left-aligned.
                        e.Graphics.DrawString(yyekün.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xYYekünAlanı, yYYekünAlanı)
                        ' The labels are left-aligned from xToplam − 200. Example: xToplam = 700
                        ' starts every label at 500, on the same lines as the amounts.
                        e.Graphics.DrawString("Toplam", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xToplam - 200, yToplam)
                        e.Graphics.DrawString("İskonto", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xToplam - 200, yToplam + 20)
                        e.Graphics.DrawString("NetToplam", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xToplam - 200, yToplam + 40)
                        ' BKDV is the VAT of every rate together, so its label names no rate; the
                        ' withholding label prints only on a withholding invoice, with its share.
                        e.Graphics.DrawString("Kdv", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xToplam - 200, yToplam + 60)
                        ' The Tevkifat amount above prints in every case, and only this label
                        ' depends on TVar being checked.
                        If TVar.Checked = True Then
                            ' The label is "Tevkifat " followed by BT.Text exactly as it appears
                            ' on the form.
                            e.Graphics.DrawString("Tevkifat " & BT.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xToplam - 200, yToplam + 80)
                        End If
                        e.Graphics.DrawString("Yekün", New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xToplam - 200, yToplam + 100)
                        e.Graphics.DrawString(KISKTUTAR.Text, New Font(fonk, fonk2, FontStyle.Regular), New SolidBrush(Color.Black), xToplam - 400, yToplam + 20, Fm134)
                        ' Toplam42 goes back to 1 only here and after a one-page invoice. If a job
                        ' stops after page 1, the next PrintPage call on this form starts in the
                        ' page-2 branch with the old counter.
                        Toplam42 = 1
                        ' False ends the job, so this page with the stacked totals is the last one
                        ' printed.
                        e.HasMorePages = False
                    End If
                End If

            End If
        End If
    End Sub

End Class
