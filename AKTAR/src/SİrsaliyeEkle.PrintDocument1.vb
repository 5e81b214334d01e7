' Prints a document page by page. Each PrintPage call reads a one-row layout table that gives an x
' and a y position for every field, draws the form's header texts at those positions, and then
' draws up to twenty matching line rows from SIRSALIYEH. Two Static variables, the page counter
' and a running sum of line amounts, carry state from one PrintPage call to the next, so pages
' must be drawn in order, starting with the counter at 1. Pages after the first show the carried
' sum above their lines. The totals block is drawn only on a page that finishes the line list, and
' that page sets the counter back to 1.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Windows.Forms.ListViewItem
Partial Public Class SİrsaliyeEkle
    Inherits System.Windows.Forms.Form


    '---------------------------------------------------------YAZICI DİZAYN--------------------------------------------------------------------------

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Every page opens its own connection and re-reads both the layout table and the line
        ' rows. Nothing is kept between PrintPage calls except the two Static values further down.
        Dim cn As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        Dim sorguVeri1 As OleDbDataAdapter = New OleDbDataAdapter("select * from IRSALIYE_DIZAYNI", cn)
        Dim sorgu_sonuc1 As DataTable
        cn.Open()
        sorgu_sonuc1 = New DataTable
        sorguVeri1.Fill(sorgu_sonuc1)
        cn.Close()

        ' Only row 0 of IRSALIYE_DIZAYNI is used, and its columns are read by position. The table
        ' needs at least one row, since Rows(0) throws otherwise, and its column order must match
        ' these indexes. The indexes do not follow field order: belge_no starts at 2, cari_kodu at
        ' 12, and stokad sits at 80/81 after the titles. In each pair the first value is passed to
        ' DrawString as y and the second as x. A null column cannot convert to Integer.
        Dim cari_kodu_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(12)
        Dim cari_kodu_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(13)
        Dim unvan_1_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(14)
        Dim unvan_1_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(15)
        Dim unvan_2_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(16)
        Dim unvan_2_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(17)
        Dim adres_1_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(18)
        Dim adres_1_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(19)
        Dim adres_2_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(20)
        Dim adres_2_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(21)
        Dim ilce_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(22)
        Dim ilce_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(23)
        Dim il_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(24)
        Dim il_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(25)
        Dim vergi_dairesi_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(26)
        Dim vergi_dairesi_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(27)
        Dim vergi_numarası_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(28)
        Dim vergi_numarası_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(29)
        Dim belge_no_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(2)
        Dim belge_no_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(3)
        Dim gun_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(4)
        Dim gun_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(5)
        Dim ay_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(6)
        Dim ay_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(7)
        Dim yil_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(8)
        Dim yil_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(9)
        Dim tarih_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(10)
        Dim tarih_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(11)
        Dim no_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(30)
        Dim no_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(31)
        Dim stokkod_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(32)
        Dim stokkod_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(33)
        Dim miktar_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(34)
        Dim miktar_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(35)
        Dim fiyat_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(36)
        Dim fiyat_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(37)
        Dim tutar_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(38)
        Dim tutar_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(39)
        Dim toplam_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(40)
        Dim toplam_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(41)
        Dim kdv_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(42)
        Dim kdv_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(43)
        Dim yekun_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(44)
        Dim yekun_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(45)
        Dim yekun2_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(46)
        Dim yekun2_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(47)
        Dim gun2_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(48)
        Dim gun2_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(49)
        Dim ay2_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(50)
        Dim ay2_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(51)
        Dim yil2_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(52)
        Dim yil2_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(53)
        Dim saat_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(54)
        Dim saat_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(55)
        Dim aciklama1_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(56)
        Dim aciklama1_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(57)
        Dim aciklama2_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(58)
        Dim aciklama2_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(59)
        Dim baslik1_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(60)
        Dim baslik1_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(61)
        Dim baslik2_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(62)
        Dim baslik2_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(63)
        Dim baslik3_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(64)
        Dim baslik3_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(65)
        ' The title texts come from columns 66 to 68 and 77 to 79 and are printed as stored; their
        ' positions come from the paired columns around them.
        Dim baslik1_ As String = sorgu_sonuc1.Rows(0).ItemArray(66)
        Dim baslik2_ As String = sorgu_sonuc1.Rows(0).ItemArray(67)
        Dim baslik3_ As String = sorgu_sonuc1.Rows(0).ItemArray(68)
        Dim birim_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(69)
        Dim birim_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(70)
        Dim stokad_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(80)
        Dim stokad_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(81)
        Dim baslik4_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(71)
        Dim baslik4_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(72)
        Dim baslik5_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(73)
        Dim baslik5_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(74)
        Dim baslik6_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(75)
        Dim baslik6_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(76)
        Dim baslik4_ As String = sorgu_sonuc1.Rows(0).ItemArray(77)
        Dim baslik5_ As String = sorgu_sonuc1.Rows(0).ItemArray(78)
        Dim baslik6_ As String = sorgu_sonuc1.Rows(0).ItemArray(79)
        Dim iskonto_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(82)
        Dim iskonto_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(83)
        Dim nettoplam_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(84)
        Dim nettoplam_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(85)
        Dim tevkifat_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(86)
        Dim tevkifat_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(87)
        Dim kdv_1_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(88)
        Dim kdv_1_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(89)
        Dim kdv_8_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(90)
        Dim kdv_8_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(91)
        Dim kdv_18_sut_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(92)
        Dim kdv_18_sat_ As Integer = sorgu_sonuc1.Rows(0).ItemArray(93)

        ' satirtop is the y offset of the current line on the first page and grows by 20 per line;
        ' satirtop2 does the same on later pages. Both are locals, so every page starts its lines
        ' at the layout's y values.
        Dim satirtop = 0
        Dim satirtop2 As Integer
        Dim tekst As String = "Tahoma"
        ' VB's implicit conversion turns the string "10" into the Integer 10. Every text on the
        ' page uses Tahoma at this size in regular style.
        Dim tekst_boyutu As Integer = "10"

        Dim kayit_sayisi As Integer
        Dim string_ As Integer
        Dim string2_ As Integer
        Dim hm As Double

        ' Comparing an Integer with False converts False to 0, so a y coordinate of 0 in the
        ' layout turns a field off; only the Else branch draws. Every optional field below uses
        ' the same test.
        If cari_kodu_sut_ = False Then
        Else
            e.Graphics.DrawString(BCariKodu.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), cari_kodu_sat_, cari_kodu_sut_)
        End If


        ' Titles, addresses, district and province have no on/off test, so they are drawn even
        ' when their layout y is 0.
        e.Graphics.DrawString(BÜnvan1.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), unvan_1_sat_, unvan_1_sut_)
        e.Graphics.DrawString(Bünvan2.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), unvan_2_sat_, unvan_2_sut_)

        e.Graphics.DrawString(BAdres1.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), adres_1_sat_, adres_1_sut_)
        e.Graphics.DrawString(BAdres2.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), adres_2_sat_, adres_2_sut_)

        e.Graphics.DrawString(Bİlçe.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), ilce_sat_, ilce_sut_)
        e.Graphics.DrawString(Bİl.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), il_sat_, il_sut_)
        If vergi_dairesi_sut_ = False Then
        Else
            e.Graphics.DrawString(BVergiDairesi.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), vergi_dairesi_sat_, vergi_dairesi_sut_)
        End If
        If vergi_numarası_sut_ = False Then
        Else
            e.Graphics.DrawString(BVergiNumarası.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), vergi_numarası_sat_, vergi_numarası_sut_)
        End If
        ' All header fields are drawn before any paging logic, so each page repeats the whole
        ' header.
        If belge_no_sut_ = False Then
        Else
            e.Graphics.DrawString(BBelgeNo.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), belge_no_sat_, belge_no_sut_)
        End If
        ' Day, month and year are printed here unconditionally and may be printed a second time at
        ' the optional gun2/ay2/yil2 positions below.
        e.Graphics.DrawString(BGün.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), gun_sat_, gun_sut_)
        e.Graphics.DrawString(BAy.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), ay_sat_, ay_sut_)
        e.Graphics.DrawString(BYıl.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), yil_sat_, yil_sut_)
        If tarih_sut_ = False Then
        Else
            ' Only the literal word "Tarih" is printed at this position, not a value from the
            ' form.
            e.Graphics.DrawString("Tarih", New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), tarih_sat_, tarih_sut_)
        End If

        If gun2_sut_ = False Then
        Else
            e.Graphics.DrawString(BGün.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), gun2_sat_, gun2_sut_)
        End If
        If ay2_sut_ = False Then
        Else
            e.Graphics.DrawString(BAy.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), ay2_sat_, ay2_sut_)
        End If
        If yil2_sut_ = False Then
        Else
            e.Graphics.DrawString(BYıl.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), yil2_sat_, yil2_sut_)
        End If
        If saat_sut_ = False Then
        Else
            e.Graphics.DrawString(BSaat.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), saat_sat_, saat_sut_)
        End If
        If aciklama1_sut_ = False Then
        Else
            e.Graphics.DrawString(BAçıklama1.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), aciklama1_sat_, aciklama1_sut_)
        End If
        If aciklama2_sut_ = False Then
        Else
            e.Graphics.DrawString(BAçıklama2.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), aciklama2_sat_, aciklama2_sut_)
        End If
        ' The six titles follow the same on/off rule, so a title whose y is 0 is skipped even if
        ' its text is set.
        If baslik1_sut_ = False Then
        Else
            e.Graphics.DrawString(baslik1_, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), baslik1_sat_, baslik1_sut_)
        End If
        If baslik2_sut_ = False Then
        Else
            e.Graphics.DrawString(baslik2_, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), baslik2_sat_, baslik2_sut_)
        End If

        If baslik3_sut_ = False Then
        Else
            e.Graphics.DrawString(baslik3_, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), baslik3_sat_, baslik3_sut_)
        End If
        If baslik4_sut_ = False Then
        Else
            e.Graphics.DrawString(baslik4_, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), baslik4_sat_, baslik4_sut_)
        End If
        If baslik5_sut_ = False Then
        Else
            e.Graphics.DrawString(baslik5_, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), baslik5_sat_, baslik5_sut_)
        End If

        If baslik6_sut_ = False Then
        Else
            e.Graphics.DrawString(baslik6_, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), baslik6_sat_, baslik6_sut_)
        End If
        ' With StringAlignment.Far and a point location, x becomes the right end of the text, so
        ' numbers drawn with this format line up on their last digit. Fields drawn without it
        ' start at their x.
        Dim sayfabasi As New StringFormat()
        sayfabasi.Alignment = StringAlignment.Far

        Dim cn1 As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim sorgu1x As String
        Dim sorguVeri1x As OleDbDataAdapter
        Dim sorgu_sonuc1x As DataTable
        ' OleDb binds parameters by position to the ? marker; the name passed to AddWithValue
        ' plays no part in binding. The document number is taken from the BBelgeNo text box at
        ' print time.
        sorgu1x = "select * from SIRSALIYEH where HBELGENO=?"
        sorguVeri1x = New OleDbDataAdapter(sorgu1x, cn1)
        sorguVeri1x.SelectCommand.Parameters.AddWithValue("@HBELGENO", BBelgeNo.Text)
        cn1.Open()
        sorgu_sonuc1x = New DataTable
        sorguVeri1x.Fill(sorgu_sonuc1x)
        cn1.Close()
        Dim Row_Sayisi As Integer = sorgu_sonuc1x.Rows.Count


        ' With zero line rows the message box appears and no lines are drawn. The header is
        ' already on the page, and HasMorePages keeps its default of False, so the job ends after
        ' this page.
        If Row_Sayisi = False Or Row_Sayisi = -1 Then
            MsgBox(BBelgeNo.Text & " Nolu belgenin hareketleri bulunamadı.")
        Else

            ' Static locals keep their values between PrintPage calls on this form instance: sayfa
            ' is the number of the page being drawn, and toplam is the sum of line amounts printed
            ' so far. Only the branches that finish the line list set sayfa back to 1.
            Static sayfa As Integer = 1
            Static toplam As Double = 0
            Dim nak_tutar = ""
            ' The first page clears the running sum, so a new job does not add to the previous
            ' job's total.
            If sayfa = 1 Then
                toplam = 0
                ' kayit_sayisi becomes the smaller of the row count and 20: 7 rows give 7, and 45
                ' rows give 20.
                If Row_Sayisi >= 20 Then
                    kayit_sayisi = 20
                End If
                If Row_Sayisi < 20 Then
                    kayit_sayisi = Row_Sayisi
                End If
                Dim x As Integer
                Dim stokad_yazdir As String
                Dim stokkod_yazdir As String
                Dim miktar As String
                Dim birim_yazdir As String
                Dim fiyat As String
                Dim tutar As String
                Dim sat As String
                ' x counts from 1, so row x - 1 is read. Columns 1 to 7 of each row hold, in
                ' order, the text printed in the no column, stock code, stock name, unit,
                ' quantity, price and amount.
                For x = 1 To kayit_sayisi
                    sat = sorgu_sonuc1x.Rows(x - 1).ItemArray(1).ToString
                    stokkod_yazdir = sorgu_sonuc1x.Rows(x - 1).ItemArray(2).ToString
                    stokad_yazdir = sorgu_sonuc1x.Rows(x - 1).ItemArray(3).ToString
                    birim_yazdir = sorgu_sonuc1x.Rows(x - 1).ItemArray(4).ToString
                    miktar = sorgu_sonuc1x.Rows(x - 1).ItemArray(5).ToString
                    fiyat = sorgu_sonuc1x.Rows(x - 1).ItemArray(6).ToString
                    tutar = sorgu_sonuc1x.Rows(x - 1).ItemArray(7).ToString
                    ' CType to Decimal throws if the price or amount text is not numeric. A null
                    ' column gives an empty string through ToString, and that also fails to
                    ' convert.
                    Dim fiyatX As Decimal = CType(fiyat, Decimal)
                    ' The unit price shows four decimals, the amount two.
                    fiyat = fiyatX.ToString("N4")
                    Dim tutarX As Decimal = CType(tutar, Decimal)
                    tutar = tutarX.ToString("N2")
                    If no_sut_ = False Then
                    Else
                        ' Each line is drawn at its column's layout y plus satirtop. With
                        ' stokkod_sut_ = 300, twenty lines on the first page land at y 300, 320,
                        ' ... 680.
                        e.Graphics.DrawString(sat, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), no_sat_, (no_sut_ + satirtop))
                    End If
                    e.Graphics.DrawString(stokkod_yazdir, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), stokkod_sat_, (stokkod_sut_ + satirtop))
                    ' Quantity, price and amount are right-aligned at their x, while number, code,
                    ' unit and name start at theirs.
                    e.Graphics.DrawString(miktar, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), miktar_sat_, (miktar_sut_ + satirtop), sayfabasi)
                    e.Graphics.DrawString(fiyat, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), fiyat_sat_, (fiyat_sut_ + satirtop), sayfabasi)
                    e.Graphics.DrawString(tutar, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), tutar_sat_, (tutar_sut_ + satirtop), sayfabasi)
                    If birim_sut_ = False Then
                    Else
                        e.Graphics.DrawString(birim_yazdir, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), birim_sat_, (birim_sut_ + satirtop))
                    End If
                    If stokad_sut_ = False Then
                    Else
                        e.Graphics.DrawString(stokad_yazdir, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), stokad_sat_, (stokad_sut_ + satirtop))
                    End If

                    ' tutar now holds the two-decimal formatted string, and adding it to a Double
                    ' makes VB parse it back with the current culture. The running sum therefore
                    ' adds the rounded amount: 12.3456 is formatted as 12.35, and 12.35 is added.
                    toplam += tutar

                    ' Each line moves the next one down 20 units. After twenty lines satirtop is
                    ' 400, and the carried total is drawn there.
                    satirtop += 20
                    string_ += x
                Next
                ' Fewer than 20 rows means the whole document fits on this page, so the totals
                ' block is drawn here. The totals come from the form's text boxes, not from
                ' toplam.
                If Row_Sayisi < 20 Then

                    ' In this block each total has its own x and y from the layout, and most can
                    ' be turned off with a y of 0. Toplam and both Yekün values cannot be turned
                    ' off.
                    e.Graphics.DrawString(BToplam.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), toplam_sat_, toplam_sut_, sayfabasi)
                    If iskonto_sut_ = False Then
                    Else
                        e.Graphics.DrawString(Bİskonto.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), iskonto_sat_, iskonto_sut_, sayfabasi)
                    End If
                    If nettoplam_sut_ = False Then
                    Else
                        e.Graphics.DrawString(BNetToplam.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), nettoplam_sat_, nettoplam_sut_, sayfabasi)
                    End If
                    If kdv_sut_ = False Then
                    Else
                        e.Graphics.DrawString(BKDV.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), kdv_sat_, kdv_sut_, sayfabasi)
                    End If
                    If kdv_1_sut_ = False Then
                    Else
                        e.Graphics.DrawString(BKdv1.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), kdv_1_sat_, kdv_1_sut_, sayfabasi)
                    End If
                    If kdv_8_sut_ = False Then
                    Else
                        e.Graphics.DrawString(BKdv8.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), kdv_8_sat_, kdv_8_sut_, sayfabasi)
                    End If
                    If kdv_18_sut_ = False Then
                    Else
                        e.Graphics.DrawString(BKdv18.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), kdv_18_sat_, kdv_18_sut_, sayfabasi)
                    End If
                    If tevkifat_sut_ = False Then
                    Else
                        e.Graphics.DrawString(BTevkifat.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), tevkifat_sat_, tevkifat_sut_, sayfabasi)
                    End If
                    e.Graphics.DrawString(BYekün.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), yekun_sat_, yekun_sut_, sayfabasi)

                    ' The second grand-total text is the only one in this block drawn without Far
                    ' alignment, so it starts at its x instead of ending there.
                    e.Graphics.DrawString(yyekün.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), yekun2_sat_, yekun2_sut_)
                Else
                    ' With 20 or more rows, "Nakli Tutar" and this page's running sum go on the
                    ' row after the twentieth line, for example at stokkod_sut_ + 400; the totals
                    ' wait for the last page.
                    e.Graphics.DrawString("Nakli Tutar", New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), stokkod_sat_, (stokkod_sut_ + satirtop))
                    hm = toplam
                    nak_tutar = hm.ToString("N2")
                    e.Graphics.DrawString(nak_tutar, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), tutar_sat_, (tutar_sut_ + satirtop), sayfabasi)
                End If


                ' sayfa moves to 2. A document under 20 rows is complete, so sayfa goes straight
                ' back to 1 and the job ends; any other count asks for another page. Exactly 20
                ' rows also asks for one, and that second page has no lines, only the carried
                ' total and the totals block.
                sayfa = sayfa + 1
                If sayfa = 2 And Row_Sayisi < 20 Then
                    sayfa = 1
                    e.HasMorePages = False
                Else
                    e.HasMorePages = True
                End If


            Else
                ' This branch is reached with sayfa = 2 and fewer than 20 rows only when an
                ' earlier call left sayfa at 2. It ends the job without drawing lines and resets
                ' the counter.
                If sayfa = 2 And Row_Sayisi < 20 Then
                    sayfa = 1
                    e.HasMorePages = False
                Else
                    If sayfa >= 2 Then
                        ' kayit_sayisi is the last row number for this page, the smaller of the
                        ' row count and sayfa * 20. With 45 rows, page 2 gets 40 and page 3 gets
                        ' 45.
                        If Row_Sayisi >= sayfa * 20 Then
                            kayit_sayisi = sayfa * 20
                        End If
                        If Row_Sayisi < sayfa * 20 Then
                            kayit_sayisi = Row_Sayisi
                        End If
                        ' The total carried from the previous page goes one row (20 units) above the first
                        ' line position.
                        e.Graphics.DrawString("Nakli Tutar", New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), stokkod_sat_, (stokkod_sut_ - 20))
                        ' toplam still holds the sum of every earlier page's amounts, because it
                        ' is Static and is reset only on page 1.
                        hm = toplam
                        nak_tutar = hm.ToString("N2")
                        e.Graphics.DrawString(nak_tutar, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), tutar_sat_, (tutar_sut_ - 20), sayfabasi)
                        Dim y As Integer
                        ' The loop covers rows (sayfa - 1) * 20 + 1 to kayit_sayisi. With 45 rows
                        ' that is 21 to 40 on page 2 and 41 to 45 on page 3; when the start is
                        ' past the end, no line is drawn.
                        For y = (sayfa - 1) * 20 + 1 To kayit_sayisi
                            Dim stokad_yazdir As String
                            Dim stokkod_yazdir As String
                            Dim miktar As String
                            Dim birim_yazdir As String
                            Dim fiyat As String
                            Dim tutar As String
                            Dim sat As String
                            sat = sorgu_sonuc1x.Rows(y - 1).ItemArray(1).ToString
                            stokkod_yazdir = sorgu_sonuc1x.Rows(y - 1).ItemArray(2).ToString
                            stokad_yazdir = sorgu_sonuc1x.Rows(y - 1).ItemArray(3).ToString
                            birim_yazdir = sorgu_sonuc1x.Rows(y - 1).ItemArray(4).ToString
                            miktar = sorgu_sonuc1x.Rows(y - 1).ItemArray(5).ToString
                            fiyat = sorgu_sonuc1x.Rows(y - 1).ItemArray(6).ToString
                            tutar = sorgu_sonuc1x.Rows(y - 1).ItemArray(7).ToString
                            Dim fiyatX As Decimal = CType(fiyat, Decimal)
                            fiyat = fiyatX.ToString("N4")
                            Dim tutarX As Decimal = CType(tutar, Decimal)
                            tutar = tutarX.ToString("N2")
                            If no_sut_ = False Then
                            Else
                                ' satirtop2 starts at 0 on every page, so later pages reuse the y
                                ' positions of the first page's lines.
                                e.Graphics.DrawString(sat, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), no_sat_, (no_sut_ + satirtop2))
                            End If
                            e.Graphics.DrawString(stokkod_yazdir, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), stokkod_sat_, (stokkod_sut_ + satirtop2))
                            e.Graphics.DrawString(miktar, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), miktar_sat_, (miktar_sut_ + satirtop2), sayfabasi)
                            e.Graphics.DrawString(fiyat, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), fiyat_sat_, (fiyat_sut_ + satirtop2), sayfabasi)
                            e.Graphics.DrawString(tutar, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), tutar_sat_, (tutar_sut_ + satirtop2), sayfabasi)
                            If birim_sut_ = False Then
                            Else
                                e.Graphics.DrawString(birim_yazdir, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), birim_sat_, (birim_sut_ + satirtop2))
                            End If
                            If stokad_sut_ = False Then
                            Else
                                e.Graphics.DrawString(stokad_yazdir, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), stokad_sat_, (stokad_sut_ + satirtop2))
                            End If

                            ' As on page 1, the formatted amount is parsed back and added, so
                            ' toplam is the rounded sum through the last line drawn.
                            toplam += tutar

                            satirtop2 += 20
                            string2_ += y
                        Next
                        ' Rows remain after this page, so the carried sum goes under the last
                        ' line, the counter advances, and Exit Sub skips the totals and the reset.
                        ' With 45 rows, page 2 takes this path because 45 > 40.
                        If Row_Sayisi > kayit_sayisi Then
                            e.Graphics.DrawString("Nakli Tutar", New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), stokkod_sat_, (stokkod_sut_ + satirtop2))
                            hm = toplam
                            nak_tutar = hm.ToString("N2")
                            e.Graphics.DrawString(nak_tutar, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), tutar_sat_, (tutar_sut_ + satirtop2), sayfabasi)
                            sayfa = sayfa + 1
                            e.HasMorePages = True
                            Exit Sub
                        End If
                        ' On the last page the totals are placed in fixed 20-unit steps down from
                        ' toplam_sut_, not at each field's own y, and none of them can be turned
                        ' off. KDV and Tevkifat use kdv_sat_ as their right edge.
                        e.Graphics.DrawString(BToplam.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), toplam_sat_, toplam_sut_, sayfabasi)
                        e.Graphics.DrawString(Bİskonto.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), toplam_sat_, (toplam_sut_ + 20), sayfabasi)
                        e.Graphics.DrawString(BNetToplam.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), toplam_sat_, (toplam_sut_ + 40), sayfabasi)
                        e.Graphics.DrawString(BKDV.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), kdv_sat_, (toplam_sut_ + 60), sayfabasi)
                        e.Graphics.DrawString(BTevkifat.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), kdv_sat_, (toplam_sut_ + 80), sayfabasi)
                        e.Graphics.DrawString(BYekün.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), yekun_sat_, (toplam_sut_ + 100), sayfabasi)
                        ' Only the second grand-total text keeps its own layout y here, and it is
                        ' drawn left-aligned.
                        e.Graphics.DrawString(yyekün.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), yekun2_sat_, yekun2_sut_)
                        ' Diğer Yazılanlar------------------------------------------------------------------------------------------
                        e.Graphics.DrawString("Toplam", New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), toplam_sat_ - 200, toplam_sut_)
                        ' These labels start 200 units left of the totals' right edge, on the same
                        ' rows as the values, and are left-aligned. With toplam_sat_ = 700 they
                        ' begin at x 500, in rows from toplam_sut_ to toplam_sut_ + 100.
                        e.Graphics.DrawString("İskonto", New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), toplam_sat_ - 200, toplam_sut_ + 20)
                        e.Graphics.DrawString("NetToplam", New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), toplam_sat_ - 200, toplam_sut_ + 40)
                        e.Graphics.DrawString("Kdv % 18", New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), toplam_sat_ - 200, toplam_sut_ + 60)
                        e.Graphics.DrawString("Tevkifat 5/10", New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), toplam_sat_ - 200, toplam_sut_ + 80)
                        e.Graphics.DrawString("Yekün", New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), toplam_sat_ - 200, toplam_sut_ + 100)

                        ' A second block sits further left on the first two total rows. Its labels
                        ' start 650 units left of toplam_sat_, the texts prefixed with "% " end
                        ' 490 units left, and the two plain texts end 400 units left. With
                        ' toplam_sat_ = 700 that gives x 50, 210 and 300.
                        e.Graphics.DrawString("Parça İskonto", New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), toplam_sat_ - 650, toplam_sut_)
                        e.Graphics.DrawString("Servis İskonto", New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), toplam_sat_ - 650, toplam_sut_ + 20)
                        e.Graphics.DrawString("% " & P.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), toplam_sat_ - 490, toplam_sut_, sayfabasi)
                        e.Graphics.DrawString("% " & S.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), toplam_sat_ - 490, toplam_sut_ + 20, sayfabasi)
                        e.Graphics.DrawString(PT.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), toplam_sat_ - 400, toplam_sut_, sayfabasi)
                        e.Graphics.DrawString(ST.Text, New Font(tekst, tekst_boyutu, FontStyle.Regular), New SolidBrush(Color.Black), toplam_sat_ - 400, toplam_sut_ + 20, sayfabasi)


                        ' The line list is finished, so the counter returns to 1 for the next job;
                        ' toplam is cleared when that job draws its first page.
                        sayfa = 1

                        e.HasMorePages = False
                    End If
                End If

            End If
        End If
    End Sub
End Class
