' Lists one account's movements for a date range in a grid, shows its overall debit, credit and
' balance totals, opens a detail form for a double-clicked row, and prints a paged statement of
' the account. UYGULA_Click fills dgcarilist from FIS_CARI for the account in CariKodu.Text, so it
' must run before a double-click can find rows. The print path reads CariKodu.Text again and lists
' every movement of that account, whatever date range the grid used. The printed page count rests
' on static counters inside PrintDocument2_PrintPage, which carry the row position and the sums
' from one page to the next.
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Drawing.Font
Imports System.Drawing.Brush
Imports System.Drawing.SolidBrush
Imports System.Drawing.FontStyle
Imports system.data.oleDb
Imports System.Drawing.Imaging

Partial Public Class CariHareket
    Inherits System.Windows.Forms.Form

    Private Sub dgcarilist_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgcarilist.CellContentClick
    End Sub
    ''' <summary>
    ''' Looks up the FIS_CARI row matching the clicked grid row and copies its columns into
    ''' Rapor2FisDeg before showing it.
    ''' </summary>
    Private Sub dgcarilist_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgcarilist.CellContentDoubleClick

        ' Header cells report RowIndex -1; reading Item(1, -1) would throw, so header clicks are
        ' ignored.
        If e.RowIndex < 0 Then Exit Sub


        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' OleDb binds "?" placeholders by position, not by name, so the FişNo value must be added
        ' before the Açıklama value.
        Dim sorgu_ac As New OleDbDataAdapter("select * from FIS_CARI where FişNo=? and Açıklama=? ", baglanti)
        sorgu_ac.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(dgcarilist.Item(1, e.RowIndex).Value))
        sorgu_ac.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(dgcarilist.Item(2, e.RowIndex).Value))
        baglanti.Open()
        Dim tablo As New DataTable()
        sorgu_ac.Fill(tablo)
        baglanti.Close()
        Dim NumRows As Double = tablo.Rows.Count  ' tablodaki satır sayısını verir.
        ' Only the first matching row is used; with no match the message shows and the detail form
        ' is not opened.
        If NumRows = 0 Or NumRows = -1 Then MsgBox(" Kodlu cari kart bulunamadı.") : Exit Sub

        ' The value passes through a string into Date by implicit conversion in the current
        ' culture; text that does not parse throws here, before any field is filled.
        Dim CariKartTarihi As Date = tablo.Rows(0).ItemArray(1).ToString
        ' Fields are filled by column position in FIS_CARI, so reordering the table's columns
        ' shifts every field; column 5 is not read.
        Rapor2FisDeg.FişNo.Text = tablo.Rows(0).ItemArray(0).ToString
        Rapor2FisDeg.CariKodu.Text = tablo.Rows(0).ItemArray(2).ToString
        Rapor2FisDeg.İsim1.Text = tablo.Rows(0).ItemArray(3).ToString
        Rapor2FisDeg.BELGE.Text = tablo.Rows(0).ItemArray(4).ToString
        Rapor2FisDeg.Tarih.Text = CariKartTarihi
        Rapor2FisDeg.İşlemTipi.Text = tablo.Rows(0).ItemArray(6).ToString
        Rapor2FisDeg.Açıklama.Text = tablo.Rows(0).ItemArray(7).ToString
        Rapor2FisDeg.Borç.Text = tablo.Rows(0).ItemArray(8).ToString
        Rapor2FisDeg.Alacak.Text = tablo.Rows(0).ItemArray(9).ToString
        Rapor2FisDeg.ÇekNo.Text = tablo.Rows(0).ItemArray(10).ToString
        Rapor2FisDeg.HesapNo.Text = tablo.Rows(0).ItemArray(11).ToString
        Rapor2FisDeg.Banka.Text = tablo.Rows(0).ItemArray(12).ToString
        Rapor2FisDeg.Şubesi.Text = tablo.Rows(0).ItemArray(13).ToString
        Rapor2FisDeg.Vade.Text = tablo.Rows(0).ItemArray(14).ToString
        Rapor2FisDeg.Tutar.Text = tablo.Rows(0).ItemArray(15).ToString
        Rapor2FisDeg.LogKayıt.Text = tablo.Rows(0).ItemArray(16).ToString
        Rapor2FisDeg.LogDeğiştirme.Text = tablo.Rows(0).ItemArray(17).ToString

        ' Blocks until the detail form is closed.
        Rapor2FisDeg.ShowDialog()

    End Sub
    ''' <summary>
    ''' The preview raises PrintPage once per page for as long as the handler sets HasMorePages to
    ''' True.
    ''' </summary>
    Private Sub YAZDIR2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrintPreviewDialog2.Document = PrintDocument2
        PrintPreviewDialog2.ShowDialog()

    End Sub
    ''' <summary>
    ''' Each call draws one page: the headings, then the rows from IlkSatir on while they and the
    ''' totals under them fit above the bottom margin. The rows that do not fit go on the next
    ''' page, and the last page ends with the totals.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage

        ' SatirNo0 is the current row's offset below y = 270; it grows by 20 per row and starts
        ' again at 0 on every page.
        Dim SatirNo0 As Integer = 0
        Dim SatirNo2 As Integer = 0

        ' The company header comes from the first PARAMETRELER row and is read again on every
        ' page; columns 1 to 6 are drawn at the top left.
        Dim baglanti0 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")  ' PARAMETRELER tablosunu okuma
        Dim sorgu_ac0 As New OleDbDataAdapter("select * from  PARAMETRELER ", baglanti0)
        baglanti0.Open()
        Dim tablo0 As New DataTable()
        sorgu_ac0.Fill(tablo0)
        baglanti0.Close()
        Dim NumRows0 As Double = tablo0.Rows.Count  ' tablodaki satır sayısını verir.
        ' Exiting before HasMorePages is set leaves it False, so the print job ends with this
        ' page.
        If NumRows0 = 0 Or NumRows0 = -1 Then MsgBox(" Fatura dizaynı bulunamadı.") : Exit Sub


        Dim FirmaAdiSatir1 As String = tablo0.Rows(0).ItemArray(1).ToString
        Dim FirmaAdiSatir2 As String = tablo0.Rows(0).ItemArray(2).ToString
        Dim FirmaAdiSatir3 As String = tablo0.Rows(0).ItemArray(3).ToString
        Dim FirmaAdiSatir4 As String = tablo0.Rows(0).ItemArray(4).ToString
        Dim FirmaAdiSatir5 As String = tablo0.Rows(0).ItemArray(5).ToString  '2. vergi dairesi
        Dim FirmaAdiSatir6 As String = tablo0.Rows(0).ItemArray(6).ToString  ' vergi numarası
        Dim FirmaAdiSatir7 As String = tablo0.Rows(0).ItemArray(7).ToString
        Dim FirmaAdiSatir8 As String = tablo0.Rows(0).ItemArray(8).ToString
        Dim FirmaAdiSatir9 As String = tablo0.Rows(0).ItemArray(9).ToString
        Dim FirmaAdiSatir10 As String = tablo0.Rows(0).ItemArray(10).ToString


        e.Graphics.DrawString(FirmaAdiSatir1, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Black), 50, 30)
        e.Graphics.DrawString(FirmaAdiSatir2, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Black), 50, 50)
        e.Graphics.DrawString(FirmaAdiSatir3, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Black), 50, 70)
        e.Graphics.DrawString(FirmaAdiSatir4, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Black), 50, 90)
        ' Columns 5 and 6 share one header line, joined by " / ".
        e.Graphics.DrawString(FirmaAdiSatir5 & " / " & FirmaAdiSatir6, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Black), 50, 110)

        e.Graphics.DrawString("CARİ HESAP HAREKET RAPORU ", New Font("Tahoma", 18, FontStyle.Regular), New SolidBrush(Red), 50, 150)
        e.Graphics.DrawString(Now, New Font("Tahoma", 12, FontStyle.Regular), New SolidBrush(Red), 640, 150)

        ' The account comes from the form's own text boxes, not from the grid.
        e.Graphics.DrawString(CariKodu.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Black), 50, 190)
        e.Graphics.DrawString(Cariİsmi.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Black), 100, 190)

        Dim fntAPTETANIM As String = ("Tahoma")
        Dim lngAPFONTKALINLIK As Integer = CInt("10")

        ' Far alignment makes x = 600, 700 and 800 the right edges of the debit, credit and
        ' balance columns, while the headings at 550, 650 and 750 are left-aligned.
        Dim myFormat2 As New StringFormat()
        myFormat2.Alignment = StringAlignment.Far


        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The query runs again on every page; IlkSatir indexes into its result, so the Tarih,
        ' FişNo order has to come out the same on each page.
        Dim sorgu_ac As New OleDbDataAdapter("SELECT * FROM FIS_CARI where carikodu=? ORDER BY Tarih,fişno", baglanti)
        sorgu_ac.SelectCommand.Parameters.AddWithValue("?", CariKodu.Text)
        baglanti.Open()
        Dim tablo As New DataTable()
        sorgu_ac.Fill(tablo)
        baglanti.Close()
        Dim NumRows As Integer = tablo.Rows.Count  ' tablodaki satır sayısını verir.
        ' With no movements, the page ends after the company header and title.
        If NumRows = 0 Or NumRows = -1 Then MsgBox(" Nolu belgenin hareketleri bulunamadı.") : Exit Sub

        e.Graphics.DrawString("Tarih", New Font(fntAPTETANIM, lngAPFONTKALINLIK, FontStyle.Regular), New SolidBrush(Black), 50, 210)
        e.Graphics.DrawString("Açıklama", New Font(fntAPTETANIM, lngAPFONTKALINLIK, FontStyle.Regular), New SolidBrush(Black), 170, 210)
        e.Graphics.DrawString("Borç", New Font(fntAPTETANIM, lngAPFONTKALINLIK, FontStyle.Regular), New SolidBrush(Black), 550, 210)
        e.Graphics.DrawString("Alacak", New Font(fntAPTETANIM, lngAPFONTKALINLIK, FontStyle.Regular), New SolidBrush(Black), 650, 210)
        e.Graphics.DrawString("Bakiye", New Font(fntAPTETANIM, lngAPFONTKALINLIK, FontStyle.Regular), New SolidBrush(Black), 750, 210)

        e.Graphics.DrawString("-----------", New Font(fntAPTETANIM, lngAPFONTKALINLIK, FontStyle.Regular), New SolidBrush(Black), 50, 230)   'SOLDAKİ SATIR
        e.Graphics.DrawString("------------------------------------------------", New Font(fntAPTETANIM, lngAPFONTKALINLIK, FontStyle.Regular), New SolidBrush(Black), 170, 230)   'SOLDAKİ SATIR
        e.Graphics.DrawString("-----------", New Font(fntAPTETANIM, lngAPFONTKALINLIK, FontStyle.Regular), New SolidBrush(Black), 600, 230, myFormat2)
        e.Graphics.DrawString("-----------", New Font(fntAPTETANIM, lngAPFONTKALINLIK, FontStyle.Regular), New SolidBrush(Black), 700, 230, myFormat2)
        e.Graphics.DrawString("-----------", New Font(fntAPTETANIM, lngAPFONTKALINLIK, FontStyle.Regular), New SolidBrush(Black), 800, 230, myFormat2)

        ' The carried-forward row is fixed at zero, matching the running balance that starts from
        ' zero on the first page. Later pages repeat it with the headings.
        e.Graphics.DrawString("01.01.xxxx", New Font(fntAPTETANIM, lngAPFONTKALINLIK, FontStyle.Regular), New SolidBrush(Black), 50, 250)
        e.Graphics.DrawString("Nakli Yekün", New Font(fntAPTETANIM, lngAPFONTKALINLIK, FontStyle.Regular), New SolidBrush(Black), 170, 250)
        e.Graphics.DrawString("0,00", New Font(fntAPTETANIM, lngAPFONTKALINLIK, FontStyle.Regular), New SolidBrush(Black), 600, 250, myFormat2)
        e.Graphics.DrawString("0,00", New Font(fntAPTETANIM, lngAPFONTKALINLIK, FontStyle.Regular), New SolidBrush(Black), 700, 250, myFormat2)
        e.Graphics.DrawString("0,00", New Font(fntAPTETANIM, lngAPFONTKALINLIK, FontStyle.Regular), New SolidBrush(Black), 800, 250, myFormat2)

        ' Keeps the formatted balance of the last drawn row, which the totals line reuses as the
        ' closing balance.
        Dim DegisenBakiye As String = 0
        ' The running balance and the totals carry on from the page before; IlkSatir is the row
        ' this page starts at, 1 on the first page.
        Static FaturaBakiyeBorc As Double = 0
        Static FaturaBakiyeBorc2 As Double = 0
        Static FaturaBakiyeAlacak As Double = 0
        Static IlkSatir As Integer = 1
        ' The sums are cleared only on a first page, so a new print job starts from zero while
        ' continuation pages keep adding.
        If IlkSatir = 1 Then FaturaBakiyeBorc = 0 : FaturaBakiyeBorc2 = 0 : FaturaBakiyeAlacak = 0


        Dim SatirNo As Integer

        ' One font and brush serve all rows of the page and are disposed on both exits below.
        Dim satirFont As New Font(fntAPTETANIM, lngAPFONTKALINLIK, FontStyle.Regular)
        Dim satirFirca As New SolidBrush(Black)
        ' SatirNo counts from 1, so each row is read at index SatirNo - 1.
        For SatirNo = IlkSatir To NumRows
            Dim DegisenTarih As Date
            Dim DegisenAciklama, DegisenBorc, DegisenAlacak As String
            ' Column 1 is the date, 7 the description, 8 the debit and 9 the credit, the same
            ' positions the detail form uses.
            DegisenTarih = tablo.Rows(SatirNo - 1).ItemArray(1).ToString
            DegisenAciklama = tablo.Rows(SatirNo - 1).ItemArray(7).ToString
            ' DBNull becomes 0 before ToString, so the numeric comparisons below, which convert
            ' the string back by implicit conversion, never see an empty value.
            DegisenBorc = If(IsDBNull(tablo.Rows(SatirNo - 1).ItemArray(8)), 0, tablo.Rows(SatirNo - 1).ItemArray(8)).ToString
            DegisenAlacak = If(IsDBNull(tablo.Rows(SatirNo - 1).ItemArray(9)), 0, tablo.Rows(SatirNo - 1).ItemArray(9)).ToString
            ' FaturaBakiyeBorc is the running balance, debit minus credit; FaturaBakiyeBorc2 and
            ' FaturaBakiyeAlacak are the debit and credit totals. With debit 100, then credit 40,
            ' the balance goes 100, then 60. An empty amount cell is read as 0.
            If DegisenBorc > 0 Then FaturaBakiyeBorc += DegisenBorc
            If DegisenAlacak > 0 Then FaturaBakiyeBorc -= DegisenAlacak
            If DegisenBorc > 0 Then FaturaBakiyeBorc2 += DegisenBorc
            If DegisenAlacak > 0 Then FaturaBakiyeAlacak += DegisenAlacak


            ' Formatting goes through Double, so 1234567.89 prints as 1.234.567,89.
            Dim x As Double = DegisenBorc
            DegisenBorc = x.ToString("N2")

            x = DegisenAlacak
            DegisenAlacak = x.ToString("N2")

            x = FaturaBakiyeBorc
            DegisenBakiye = x.ToString("N2")

            ' Rows start at y = 270, just under the carried-forward row at 250.
            e.Graphics.DrawString(DegisenTarih, satirFont, satirFirca, 50, (270 + SatirNo0))   'SOLDAKİ SATIR
            e.Graphics.DrawString(DegisenAciklama, satirFont, satirFirca, 170, (270 + SatirNo0))   'SOLDAKİ SATIR
            e.Graphics.DrawString(DegisenBorc, satirFont, satirFirca, 600, (270 + SatirNo0), myFormat2)
            e.Graphics.DrawString(DegisenAlacak, satirFont, satirFirca, 700, (270 + SatirNo0), myFormat2)
            e.Graphics.DrawString(DegisenBakiye, satirFont, satirFirca, 800, (270 + SatirNo0), myFormat2)
            SatirNo0 += 20 ' yazıların arasını 20 birim aşağıya kaydırır.
            SatirNo2 += SatirNo
            ' When the next row and the totals under it (down to the sentence at 350) would pass
            ' the bottom margin, the rest go on the next page.
            If SatirNo < NumRows And 370 + SatirNo0 > e.MarginBounds.Bottom Then
                ' The next page starts at the following row; because IlkSatir is no longer 1, the
                ' sums are not cleared there.
                IlkSatir = SatirNo + 1
                e.HasMorePages = True
                satirFont.Dispose()
                satirFirca.Dispose()
                Exit Sub
            End If

        Next
        ' Under-lines at the next row position, with the totals 20 units below them.
        e.Graphics.DrawString("-----------", satirFont, satirFirca, 600, (270 + SatirNo0), myFormat2)
        e.Graphics.DrawString("-----------", satirFont, satirFirca, 700, (270 + SatirNo0), myFormat2)
        e.Graphics.DrawString("-----------", satirFont, satirFirca, 800, (270 + SatirNo0), myFormat2)

        ' The debit and credit totals are turned into text without the N2 format, so they show no
        ' thousands separators or fixed two decimals, unlike the balance beside them.
        e.Graphics.DrawString(FaturaBakiyeBorc2, satirFont, satirFirca, 600, (290 + SatirNo0), myFormat2)
        e.Graphics.DrawString(FaturaBakiyeAlacak, satirFont, satirFirca, 700, (290 + SatirNo0), myFormat2)
        e.Graphics.DrawString(DegisenBakiye, satirFont, satirFirca, 800, (290 + SatirNo0), myFormat2)
        ' The sentence appears only when debit exceeds credit; a zero or credit balance prints
        ' nothing here.
        If FaturaBakiyeBorc > 0 Then e.Graphics.DrawString("Yukarıdaki cari hesap kartı " & DegisenBakiye & " TL Borçludur", satirFont, satirFirca, 100, (350 + SatirNo0))
        ' Resetting here makes the next preview or print start again from row 1 with cleared sums.
        IlkSatir = 1
        satirFont.Dispose()
        satirFirca.Dispose()
    End Sub
    ''' <summary>
    ''' Fills the grid with the account's movements between the two pickers' dates, then shows
    ''' all-time totals for that account.
    ''' </summary>
    Private Sub UYGULA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UYGULA.Click


        Dim baglantı2 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")


        '   'CARI EKSTRE İÇİN TARİHE GÖRE BUL
        Dim d1 As String = Tarih11.Value
        Dim d11 As String = Mid(d1, 1, 2)
        Dim d12 As String = Mid(d1, 4, 2)
        Dim d13 As String = Mid(d1, 7, 4)

        Dim d2 As String = Tarih22.Value
        Dim d21 As String = Mid(d2, 1, 2)
        Dim d22 As String = Mid(d2, 4, 2)
        Dim d23 As String = Mid(d2, 7, 4)

        ' Jet reads #…# literals as month/day/year, so the month goes first; both bounds are
        ' inclusive, and the grid gets FişNo, Tarih, Açıklama, Borç and Alacak as columns 0 to 4.
        Dim sorgu_ac9 As New OleDbDataAdapter("select (FişNo),(Tarih),(Açıklama),(Borç),(Alacak) from FIS_CARI where carikodu=? and (((FIS_CARI.Tarih)>=#" & d12 & "/" & d11 & "/" & d13 & "#)) and  (((FIS_CARI.Tarih)<=#" & d22 & "/" & d21 & "/" & d23 & "#)) ORDER BY Tarih,fişno", baglantı2)
        sorgu_ac9.SelectCommand.Parameters.AddWithValue("?", CariKodu.Text)

        baglantı2.Open()
        Dim tablo9 As New DataTable()
        sorgu_ac9.Fill(tablo9)
        dgcarilist.DataSource = tablo9
        baglantı2.Close()

        ' Returns a row only when the account has at least one movement, and its row count is all
        ' that is checked.
        Dim sorgu_ac2 As New OleDbDataAdapter("SELECT FIS_CARI.CariKodu, FIS_CARI.İsim1, Sum(FIS_CARI.Borç) AS ToplaBorç, Sum(FIS_CARI.Alacak) AS ToplaAlacak FROM(FIS_CARI)GROUP BY " & _
   "FIS_CARI.CariKodu, FIS_CARI.İsim1 HAVING (((FIS_CARI.CariKodu)=?));", baglantı2)
        sorgu_ac2.SelectCommand.Parameters.AddWithValue("?", CariKodu.Text)
        baglantı2.Open()
        Dim tablo2 As New DataTable()
        sorgu_ac2.Fill(tablo2)
        baglantı2.Close()

        Dim NumRows As Double = tablo2.Rows.Count  ' tablodaki satır sayısını verir.
        ' Exiting here leaves the grid already filled by the date query, while the total boxes
        ' keep their previous values.
        If NumRows = 0 Or NumRows = -1 Then MsgBox(" Kodlu cari kart bulunamadı.") : Exit Sub


        ' These sums cover all dates, not just the grid's range. An aggregate over no rows still
        ' returns one row holding Null, whose ToString is empty, which the checks below handle.
        Dim sorgu_ac As New OleDbDataAdapter("SELECT SUM (BORÇ) FROM FIS_CARI where CariKodu =?  ", baglantı2)
        sorgu_ac.SelectCommand.Parameters.AddWithValue("?", CariKodu.Text)
        Dim sorgu_ac3 As New OleDbDataAdapter("SELECT SUM (ALACAK) FROM FIS_CARI where CariKodu=? ", baglantı2)
        sorgu_ac3.SelectCommand.Parameters.AddWithValue("?", CariKodu.Text)
        baglantı2.Open()
        Dim tablo As New DataTable()
        Dim tablo3 As New DataTable()
        sorgu_ac.Fill(tablo)
        sorgu_ac3.Fill(tablo3)


        baglantı2.Close()
        ToplamBorç.Text = tablo.Rows(0).ItemArray(0).ToString
        ToplamAlacak.Text = tablo3.Rows(0).ItemArray(0).ToString

        ' Empty sums are shown as 0 so the Double conversion below can read them.
        If ToplamBorç.Text = "" Then ToplamBorç.Text = 0
        If ToplamAlacak.Text = "" Then ToplamAlacak.Text = 0

        Dim Borç, Alacak, Borç4, Borç5 As Double
        ' The text converts back to Double using the current culture.
        Borç = ToplamBorç.Text
        Alacak = ToplamAlacak.Text
        ' For a debit of 500 and a credit of 200, Borç4 is 300 and Borç5 is -300, so GenelBorç
        ' shows 300,00 and GenelAlacak shows 0,00.
        Borç4 = Borç - Alacak
        Borç5 = Alacak - Borç
        ' A sum can only be negative if stored amounts are negative; in that case the box shows
        ' 0,00 instead.
        If Borç >= 0 Then
            ToplamBorç.Text = Borç.ToString("N2")
        Else
            ToplamBorç.Text = "0,00"
        End If


        If Alacak >= 0 Then
            ToplamAlacak.Text = Alacak.ToString("N2")
        Else
            ToplamAlacak.Text = "0,00"
        End If


        If Borç4 >= 0 Then
            GenelBorç.Text = Borç4.ToString("N2")
        Else
            GenelBorç.Text = "0,00"
        End If

        If Borç5 >= 0 Then
            GenelAlacak.Text = Borç5.ToString("N2")
        Else
            GenelAlacak.Text = "0,00"
        End If



    End Sub

End Class
