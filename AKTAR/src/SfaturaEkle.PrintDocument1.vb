' Prints one sales invoice onto a preprinted form, one page per PrintPage call of PrintDocument1.
' Each call picks a layout row from FATURA_DIZAYNI by the code matching the form's title. It sums
' the customer's FIS_CARI debits and credits for the balance lines, and draws header fields from
' the form's controls at the layout's positions. Line items come from SFATURAH for the document
' number, twenty per page, with a running amount total carried from page to page. Two Static
' variables keep the page number and that total across calls: the page counter returns to 1 after
' the last page, and the total is zeroed when page one starts.
Partial Public Class SfaturaEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call re-reads the layout, the balance and all line items, redraws the header, then
    ''' draws only the slice of lines for the page held in the static counter C. It sets
    ''' e.HasMorePages to tell the print engine whether to call again.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage


        ' The String is initialised from the number 0, so it starts as "0". A title that matches
        ' none of the texts below keeps that code.
        Dim BCode As String = 0
        ' The titles are compared exactly, including case and the Turkish dotted capitals, so any
        ' change to the title texts elsewhere must be mirrored here.
        If Me.Text = "0 - NORMAL" Then BCode = "0"
        If Me.Text = "1 - DOVİZLİ(USD)" Then BCode = "1"
        If Me.Text = "2 - DOVİZLİ(EURO)" Then BCode = "2"
        If Me.Text = "3 - TEVKİFATLI" Then BCode = "3"
        If Me.Text = "4 - DİĞER" Then BCode = "4"
        If Me.Text = "5 - IRSALIYE" Then BCode = "5"
        If Me.Text = "6 - IRSALIYELI FATURA" Then BCode = "6"



        'Yazılcak değerleri okuyalım

        Dim SfaturaTablamm As System.Data.DataTable
        Dim adapterr As System.Data.OleDb.OleDbDataAdapter


        Dim Okuyucu As System.Data.OleDb.OleDbConnection
        Okuyucu = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")


        ' Selects the layout rows whose BTipi_s equals the code; only the first row returned is
        ' used below.
        adapterr = New System.Data.OleDb.OleDbDataAdapter("select * from FATURA_DIZAYNI WHERE BTipi_s='" & BCode & "'", Okuyucu)
        ' The connection is opened only around the Fill and closed straight after, so the
        ' DataTable holds the layout for the rest of the call.
        Okuyucu.Open()
        SfaturaTablamm = New DataTable
        adapterr.Fill(SfaturaTablamm)
        Okuyucu.Close()


        ' Every slot is read by column position, so the FATURA_DIZAYNI column order must not
        ' change, and at least one layout row must exist for the code. Each _X value is later
        ' passed as the vertical coordinate and each _Y value as the horizontal one.
        Dim F_CariKodu_X As Integer = SfaturaTablamm.Rows(0).ItemArray(12)
        Dim F_CariKodu_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(13)
        Dim Bünvan1_X As Integer = SfaturaTablamm.Rows(0).ItemArray(14)
        Dim Bünvan1_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(15)
        Dim Bünvan2_X As Integer = SfaturaTablamm.Rows(0).ItemArray(16)
        Dim Bünvan2_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(17)
        Dim BAdres1_X As Integer = SfaturaTablamm.Rows(0).ItemArray(18)
        Dim BAdres1_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(19)
        Dim BAdres2_X As Integer = SfaturaTablamm.Rows(0).ItemArray(20)
        Dim BAdres2_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(21)
        Dim Bİlçe_X As Integer = SfaturaTablamm.Rows(0).ItemArray(22)
        Dim Bİlçe_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(23)
        Dim Bİl_X As Integer = SfaturaTablamm.Rows(0).ItemArray(24)
        Dim Bİl_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(25)
        Dim BVergiDairesi_X As Integer = SfaturaTablamm.Rows(0).ItemArray(26)
        Dim BVergiDairesi_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(27)
        Dim BVergiNumarası_X As Integer = SfaturaTablamm.Rows(0).ItemArray(28)
        Dim BVergiNumarası_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(29)
        ' Columns 2 to 11 hold the document number and date slots, and 12 to 29 the customer
        ' slots; columns 0 and 1 are never read.
        Dim BBelgeNo_X As Integer = SfaturaTablamm.Rows(0).ItemArray(2)
        Dim BBelgeNo_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(3)
        Dim BTarih_Gün_X As Integer = SfaturaTablamm.Rows(0).ItemArray(4)
        Dim BTarih_Gün_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(5)
        Dim BTarih_Ay_X As Integer = SfaturaTablamm.Rows(0).ItemArray(6)
        Dim BTarih_Ay_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(7)
        Dim BTarih_Yıl_X As Integer = SfaturaTablamm.Rows(0).ItemArray(8)
        Dim BTarih_Yıl_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(9)
        Dim BUzunTarih_X As Integer = SfaturaTablamm.Rows(0).ItemArray(10)
        Dim BUzunTarih_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(11)
        Dim BÖdeme_X As Integer = SfaturaTablamm.Rows(0).ItemArray(30)
        Dim BÖdeme_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(31)
        Dim BPlasiyer_X As Integer = SfaturaTablamm.Rows(0).ItemArray(32)
        Dim BPlasiyer_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(33)
        Dim BSaat_X As Integer = SfaturaTablamm.Rows(0).ItemArray(34)
        Dim BSaat_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(35)
        Dim BAçıklama1_X As Integer = SfaturaTablamm.Rows(0).ItemArray(36)
        Dim BAçıklama1_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(37)
        Dim BAçıklama2_X As Integer = SfaturaTablamm.Rows(0).ItemArray(38)
        Dim BAçıklama2_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(39)
        Dim Bdeğer0_X As Integer = SfaturaTablamm.Rows(0).ItemArray(40)
        Dim Bdeğer0_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(41)
        Dim Bdeğer1_X As Integer = SfaturaTablamm.Rows(0).ItemArray(42)
        Dim Bdeğer1_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(43)
        Dim Bdeğer8_X As Integer = SfaturaTablamm.Rows(0).ItemArray(44)
        Dim Bdeğer8_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(45)
        Dim Bdeğer18_X As Integer = SfaturaTablamm.Rows(0).ItemArray(46)
        Dim Bdeğer18_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(47)
        Dim Toplam_X As Integer = SfaturaTablamm.Rows(0).ItemArray(48)
        Dim Toplam_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(49)
        Dim İskonto_X As Integer = SfaturaTablamm.Rows(0).ItemArray(50)
        Dim İskonto_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(51)
        Dim NetToplam_X As Integer = SfaturaTablamm.Rows(0).ItemArray(52)
        Dim NetToplam_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(53)
        Dim KDV_X As Integer = SfaturaTablamm.Rows(0).ItemArray(54)
        Dim KDV_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(55)

        Dim Açıklama1_X As Integer = SfaturaTablamm.Rows(0).ItemArray(56)
        Dim Açıklama1_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(57)
        Dim Açıklama2_X As Integer = SfaturaTablamm.Rows(0).ItemArray(58)
        Dim Açıklama2_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(59)

        Dim Bemri_x As Integer = SfaturaTablamm.Rows(0).ItemArray(60)
        Dim Bemri_y As Integer = SfaturaTablamm.Rows(0).ItemArray(61)
        Dim Bçıkanlar_x As Integer = SfaturaTablamm.Rows(0).ItemArray(62)
        Dim Bçıkanlar_y As Integer = SfaturaTablamm.Rows(0).ItemArray(63)
        Dim BKALANLAR_x As Integer = SfaturaTablamm.Rows(0).ItemArray(64)
        Dim BKALANLAR_y As Integer = SfaturaTablamm.Rows(0).ItemArray(65)

        ' These three columns hold literal text that is printed as stored, not coordinates.
        Dim öde_text As String = SfaturaTablamm.Rows(0).ItemArray(66)
        Dim Ocaddebakıye_text As String = SfaturaTablamm.Rows(0).ItemArray(67)
        Dim Bcaddebakıye_text As String = SfaturaTablamm.Rows(0).ItemArray(68)

        Dim Önemli_X As Integer = SfaturaTablamm.Rows(0).ItemArray(69)
        Dim Önemli_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(70)

        ' Columns 80 and 81 are read here, ahead of 71 to 79, so the variable order does not
        ' follow the column order.
        Dim Bİcraalt_X As Integer = SfaturaTablamm.Rows(0).ItemArray(80)
        Dim Bİcraalt_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(81)

        Dim kdvyok1_x As Integer = SfaturaTablamm.Rows(0).ItemArray(71)
        Dim kdvyok1_y As Integer = SfaturaTablamm.Rows(0).ItemArray(72)
        Dim kdvyok8_x As Integer = SfaturaTablamm.Rows(0).ItemArray(73)
        Dim kdvyok8_y As Integer = SfaturaTablamm.Rows(0).ItemArray(74)
        Dim kdvyok18_x As Integer = SfaturaTablamm.Rows(0).ItemArray(75)
        Dim kdvyok18_y As Integer = SfaturaTablamm.Rows(0).ItemArray(76)

        ' Fixed texts from the layout, each printed beside its own position only when the matching
        ' VAT rate's amount on the form is nonzero.
        Dim str20_kdv1 As String = SfaturaTablamm.Rows(0).ItemArray(77)
        Dim str20_kdv8 As String = SfaturaTablamm.Rows(0).ItemArray(78)
        Dim str20_kdv18 As String = SfaturaTablamm.Rows(0).ItemArray(79)

        Dim Bİcraüst_X As Integer = SfaturaTablamm.Rows(0).ItemArray(82)
        Dim Bİcraüst_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(83)
        Dim Btevkifat_X As Integer = SfaturaTablamm.Rows(0).ItemArray(84)
        Dim Btevkifat_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(85)
        Dim Byekün_X As Integer = SfaturaTablamm.Rows(0).ItemArray(86)
        Dim Byekün_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(87)


        Dim yyekün_X As Integer = SfaturaTablamm.Rows(0).ItemArray(88)
        Dim yyekün_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(89)

        Dim BKGV_X As Integer = SfaturaTablamm.Rows(0).ItemArray(90)
        Dim BKGV_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(91)
        Dim BBSMV_X As Integer = SfaturaTablamm.Rows(0).ItemArray(92)
        Dim BBSMV_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(93)
        Dim Bekno_X As Integer = SfaturaTablamm.Rows(0).ItemArray(94)
        Dim Bekno_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(95)
        Dim bvade_x As Integer = SfaturaTablamm.Rows(0).ItemArray(96)
        Dim bvade_y As Integer = SfaturaTablamm.Rows(0).ItemArray(97)

        ' A value of 2 cuts first-page unit prices to two decimals; any other value leaves them at
        ' four.
        Dim BFiyatHane As Integer = SfaturaTablamm.Rows(0).ItemArray(98)

        Dim bönceki_X As Integer = SfaturaTablamm.Rows(0).ItemArray(99)
        Dim bönceki_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(100)
        Dim bfatura_X As Integer = SfaturaTablamm.Rows(0).ItemArray(101)
        Dim bfatura_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(102)

        Dim bşimdiki_X As Integer = SfaturaTablamm.Rows(0).ItemArray(103)
        Dim bşimdiki_Y As Integer = SfaturaTablamm.Rows(0).ItemArray(104)
        ' The custom-line positions are held as String and are turned into numbers by VB's
        ' implicit conversion when they are compared with 0 or passed to DrawString.
        Dim öz_satirText As String = SfaturaTablamm.Rows(0).ItemArray(105)
        Dim öz_satirX As String = SfaturaTablamm.Rows(0).ItemArray(106)
        Dim öz_satirY As String = SfaturaTablamm.Rows(0).ItemArray(107)

        Dim öz2_satirText As String = SfaturaTablamm.Rows(0).ItemArray(108)
        Dim öz2_satirX As String = SfaturaTablamm.Rows(0).ItemArray(109)
        Dim öz2_satirY As String = SfaturaTablamm.Rows(0).ItemArray(110)

        Dim öz3_satirText As String = SfaturaTablamm.Rows(0).ItemArray(111)
        Dim öz3_satirX As String = SfaturaTablamm.Rows(0).ItemArray(112)
        Dim öz3_satirY As String = SfaturaTablamm.Rows(0).ItemArray(113)

        Dim öz4_satirText As String = SfaturaTablamm.Rows(0).ItemArray(114)
        Dim öz4_satirX As String = SfaturaTablamm.Rows(0).ItemArray(115)
        Dim öz4_satirY As String = SfaturaTablamm.Rows(0).ItemArray(116)

        Dim öz5_satirText As String = SfaturaTablamm.Rows(0).ItemArray(117)
        Dim öz5_satirX As String = SfaturaTablamm.Rows(0).ItemArray(118)
        Dim öz5_satirY As String = SfaturaTablamm.Rows(0).ItemArray(119)

        Dim öz6_satirText As String = SfaturaTablamm.Rows(0).ItemArray(120)
        ' The ÖTV line's position is also kept as String and converted on use, like the custom
        ' lines.
        Dim BOTV6_7_X As String = SfaturaTablamm.Rows(0).ItemArray(121)
        Dim BOTV6_7_Y As String = SfaturaTablamm.Rows(0).ItemArray(122)


        '*****************************************************************************************

        Dim OkuyucuTop As System.Data.OleDb.OleDbConnection
        ' A separate connection serves both balance queries, opened once for the two fills.
        OkuyucuTop = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim adapterTOP As System.Data.OleDb.OleDbDataAdapter
        ' The customer code is passed as a positional OleDb parameter; SUM over no matching rows
        ' yields one row holding DBNull, which the read below turns into 0.
        adapterTOP = New System.Data.OleDb.OleDbDataAdapter("SELECT SUM (BORÇ) FROM FIS_CARI where CariKodu =?  ", OkuyucuTop)
        adapterTOP.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)

        Dim adapterTOP1 As System.Data.OleDb.OleDbDataAdapter
        adapterTOP1 = New System.Data.OleDb.OleDbDataAdapter("SELECT SUM (ALACAK) FROM FIS_CARI where CariKodu=? ", OkuyucuTop)
        adapterTOP1.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)

        ' Both adapters share this one open connection, so it must stay open until both Fill calls
        ' have run.
        OkuyucuTop.Open()
        Dim CARITOP As System.Data.DataTable
        CARITOP = New DataTable
        Dim CARITOP1 As System.Data.DataTable
        CARITOP1 = New DataTable

        adapterTOP.Fill(CARITOP)
        adapterTOP1.Fill(CARITOP1)

        OkuyucuTop.Close()
        ' Boraalacak holds the BORÇ sum and BOraborc the ALACAK sum. A customer with no FIS_CARI
        ' rows gives a null sum, which is read as 0.
        Dim Boraalacak As Double = If(IsDBNull(CARITOP.Rows(0).ItemArray(0)), "0", CARITOP.Rows(0).ItemArray(0).ToString)
        Dim BOraborc As Double = If(IsDBNull(CARITOP1.Rows(0).ItemArray(0)), "0", CARITOP1.Rows(0).ItemArray(0).ToString)
        ' The balance is total debit minus total credit, and already includes this invoice if it
        ' is posted to FIS_CARI.
        Dim Oncekibakiye As Double = Boraalacak - BOraborc
        Dim Önceki As New Double
        Önceki = Oncekibakiye
        ' This N2 text of the full ledger balance is what the "Şimdiki Bakiye" line prints further
        ' down.
        Dim first As String = Önceki.ToString("N2")
        Dim Shdi As New Double
        ' BYekün's text is converted to Double implicitly, so it must hold a number for this
        ' subtraction to succeed.
        Shdi = Oncekibakiye - BYekün.Text
        Dim Şimdiki As String = Shdi.ToString("N2")

        '**************************************************************

        Dim fontAdı As String = "Tahoma"
        ' The size is written as a string and converted to Integer, then to Single for each Font.
        Dim boyut As Integer = "10"


        ' Across this method, a layout _X of 0 means the field is left off the page. The
        ' payment-term sentence is drawn bold and shifted 20 units down from its stored position.
        If bvade_x = 0 Then
            'vade yeri boş ise yazdırmıyoruz
        Else
            ' DrawString takes the horizontal position before the vertical one, so the _Y value
            ' goes first and the _X value second here and in every call below.
            e.Graphics.DrawString("Bu faturanın ödeme vadesi " & BVadeGün.Text & " gündür.", New Font(fontAdı, CType(boyut, Single), FontStyle.Bold), New SolidBrush(Color.Black), bvade_y, bvade_x + 20)
        End If

        If F_CariKodu_X = 0 Then
            'Cari kodu boş ise yazdırmıyor
        Else
            e.Graphics.DrawString(BCariKodu.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), F_CariKodu_Y, F_CariKodu_X)
        End If

        ' Both title lines are drawn on every call with no zero check, so a 0,0 position prints
        ' them at the page's top-left corner.
        e.Graphics.DrawString(BÜnvan1.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bünvan1_Y, Bünvan1_X)

        e.Graphics.DrawString(Bünvan2.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bünvan2_Y, Bünvan2_X)


        If BAdres1_X = 0 Then
            'boş ise yazdırmıyoruz
        Else
            e.Graphics.DrawString(BAdres1.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BAdres1_Y, BAdres1_X)
        End If


        If BAdres2_X = 0 Then
            'boş ise yazdırmıyoruz
        Else
            e.Graphics.DrawString(BAdres2.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BAdres2_Y, BAdres2_X)
        End If

        ' District and city are also drawn unconditionally, like the title lines.
        e.Graphics.DrawString(Bİlçe.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bİlçe_Y, Bİlçe_X)
        e.Graphics.DrawString(Bİl.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bİl_Y, Bİl_X)

        If BVergiDairesi_X = 0 Then
            'boş ise yazdırmıyoruz
        Else
            e.Graphics.DrawString(BVergiDairesi.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BVergiDairesi_Y, BVergiDairesi_X)
        End If

        If BVergiNumarası_X = 0 Then
            'boş ise yazdırmıyoruz
        Else
            e.Graphics.DrawString(BVergiNumarası.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BVergiNumarası_Y, BVergiNumarası_X)
        End If

        If BBelgeNo_X = 0 Then
            'boş ise yazdırmıyoruz
        Else
            e.Graphics.DrawString(BBelgeNo.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BBelgeNo_Y, BBelgeNo_X)
        End If


        ' Day, month and Giris.e5's text are drawn unconditionally at their three separate date
        ' slots.
        e.Graphics.DrawString(BGün.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BTarih_Gün_Y, BTarih_Gün_X)
        e.Graphics.DrawString(BAy.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BTarih_Ay_Y, BTarih_Ay_X)
        e.Graphics.DrawString(Giris.e5.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BTarih_Yıl_Y, BTarih_Yıl_X)

        If BUzunTarih_X = 0 Then
            'boş ise yazdırmıyoruz
        Else
            ' The long date joins day, a space, month and Giris.e5's text, with no space between
            ' the last two.
            e.Graphics.DrawString(BGün.Text & " " & BAy.Text & Giris.e5.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BUzunTarih_Y, BUzunTarih_X)
        End If

        ' The Toplam, İskonto and NetToplam slots are reused in the header to print BGün, BAy and
        ' Giris.e5's text again; the real totals are drawn in the Bdeğer slots further down.
        If Toplam_X = 0 Then
            'boş ise yazdırmıyoruz
        Else
            e.Graphics.DrawString(BGün.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Toplam_Y, Toplam_X)
        End If

        If İskonto_X = 0 Then
            'boş ise yazdırmıyoruz
        Else
            e.Graphics.DrawString(BAy.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), İskonto_Y, İskonto_X)
        End If

        If NetToplam_X = 0 Then
            'boş ise yazdırmıyoruz
        Else
            e.Graphics.DrawString(Giris.e5.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), NetToplam_Y, NetToplam_X)
        End If


        If KDV_X = 0 Then
            'boş ise yazdırmıyoruz 
        Else
            ' The KDV slot prints the BSaat control's text.
            e.Graphics.DrawString(BSaat.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), KDV_Y, KDV_X)
        End If


        If Açıklama1_X = 0 Then
            'boş ise yazdırmıyoruz
        Else
            e.Graphics.DrawString(BAçıklama1.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Açıklama1_Y, Açıklama1_X)
        End If

        If Açıklama2_X = 0 Then
            'boş ise yazdırmıyoruz
        Else
            e.Graphics.DrawString(BAçıklama2.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Açıklama2_Y, Açıklama2_X)
        End If

        If Bemri_x = 0 Then
        Else
            ' Payment-order and balance-column headings come straight from the layout's text
            ' columns 66 to 68.
            e.Graphics.DrawString(öde_text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bemri_y, Bemri_x)

        End If

        If Bçıkanlar_x = 0 Then
        Else
            e.Graphics.DrawString(Ocaddebakıye_text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bçıkanlar_y, Bçıkanlar_x)

        End If

        If BKALANLAR_x = 0 Then
        Else
            e.Graphics.DrawString(Bcaddebakıye_text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BKALANLAR_y, BKALANLAR_x)

        End If



        ' The text is printed only when both the slot is set and BKdv1's text converts to a
        ' nonzero number; BKdv8 and BKdv18 gate the next two in the same way.
        If kdvyok1_x = 0 Or BKdv1.Text = 0 Then
        Else
            e.Graphics.DrawString(str20_kdv1, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), kdvyok1_y, kdvyok1_x)

        End If

        If kdvyok8_x = 0 Or BKdv8.Text = 0 Then
        Else
            e.Graphics.DrawString(str20_kdv8, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), kdvyok8_y, kdvyok8_x)

        End If

        If kdvyok18_x = 0 Or BKdv18.Text = 0 Then
        Else
            e.Graphics.DrawString(str20_kdv18, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), kdvyok18_y, kdvyok18_x)

        End If


        If Bekno_X = 0 Then
            'boş ise yazdırmıyoruz
        Else
            ' The Bekno slot prints the BÖdeme control's text.
            e.Graphics.DrawString(BÖdeme.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bekno_Y, Bekno_X)
        End If

        If bönceki_X = 0 Then
        Else
            ' The previous balance is the ledger balance less this invoice's total, converted with
            ' the default Double-to-String rule rather than N2. Example: debits 1500, credits 500
            ' and BYekün 200 print "800".
            e.Graphics.DrawString("Önceki Bakiye :   " & CType(Oncekibakiye - BYekün.Text, String), New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), bönceki_Y, bönceki_X)

        End If

        If bfatura_X = 0 Then
        Else
            ' The invoice total is printed as BYekün's text, unformatted.
            e.Graphics.DrawString("Fatura Yekünü :   " & BYekün.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), bfatura_Y, bfatura_X)

        End If

        If bşimdiki_X = 0 Then
        Else
            ' With the numbers above, this line prints "1,000.00" in the current culture's
            ' separators, the whole ledger balance including this invoice.
            e.Graphics.DrawString("Şimdiki Bakiye :   " & first, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), bşimdiki_Y, bşimdiki_X)

        End If

        ' Up to five free-text lines from the layout are printed at their own positions; each is
        ' skipped when its vertical position is 0.
        If öz_satirX = 0 Then
        Else
            e.Graphics.DrawString(öz_satirText, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), öz_satirY, öz_satirX)

        End If


        If öz2_satirX = 0 Then
        Else
            e.Graphics.DrawString(öz2_satirText, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), öz2_satirY, öz2_satirX)

        End If

        If öz3_satirX = 0 Then
        Else
            e.Graphics.DrawString(öz3_satirText, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), öz3_satirY, öz3_satirX)

        End If

        If öz4_satirX = 0 Then
        Else
            e.Graphics.DrawString(öz4_satirText, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), öz4_satirY, öz4_satirX)

        End If

        If öz5_satirX = 0 Then
        Else
            e.Graphics.DrawString(öz5_satirText, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), öz5_satirY, öz5_satirX)

        End If



        Dim string_yazdır As New StringFormat
        ' Far alignment right-aligns text so that it ends at the given horizontal position, which
        ' lines numbers up on their right edge in each column.
        string_yazdır.Alignment = StringAlignment.Far


        'Faturanın kalemlerini okuyalım

        Dim SfaturaTabla1 As System.Data.DataTable
        Dim adapter1 As System.Data.OleDb.OleDbDataAdapter


        Dim Okuyucuk As System.Data.OleDb.OleDbConnection
        Okuyucuk = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        ' The document number is passed as a parameter; lines come back in whatever order the
        ' provider returns them, and that order is the printed order.
        adapter1 = New System.Data.OleDb.OleDbDataAdapter("select * from SFATURAH where HBELGENO=?", Okuyucuk)
        adapter1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        Okuyucuk.Open()
        SfaturaTabla1 = New DataTable
        adapter1.Fill(SfaturaTabla1)
        Okuyucuk.Close()
        ' The line count decides the paging: twenty lines per page, with the totals on the page
        ' that holds the last line.
        Dim kalemrows As Integer = SfaturaTabla1.Rows.Count()

        ' With no lines only the message appears, the page keeps just its header, and C is not
        ' touched, so HasMorePages stays at its default of False.
        If kalemrows = 0 Or kalemrows = -1 Then
            MsgBox(BBelgeNo.Text & " Nolu belgenin hareketleri bulunamadı.")
        Else

            ' C is the page number of the current print job, kept between PrintPage calls; it is 1
            ' for the first page.
            Static C As Integer = 1

            'sayfa toplamını bir sonraki sayfaya nakletmek için biriktiriyorum
            Static onalttoplam As Double = 0

            ' Text form of the carried total, rebuilt each time a "Nakli Tutar" line is drawn.
            Dim nkle As String = ""

            Dim dest As Integer
            Dim satiryaz As Integer
            Dim küsutoplamı As Integer
            Dim y As Integer
            Dim bh_n As Integer

            If C = 1 Then

                ' Zeroing here keeps a total left over from an earlier job out of this one.
                onalttoplam = 0

                'kalem sayısı 20'nin üstünde ise ilk sayfaya 20 kalem
                If kalemrows >= 21 Then
                    ' With 21 or more lines, page one stops after 20; for example, 45 lines print
                    ' 20 here, 20 on page two and 5 on page three.
                    dest = 20
                End If
                If kalemrows < 21 Then
                    ' With 20 or fewer lines they all fit on page one, which then also carries the
                    ' totals.
                    dest = kalemrows
                End If

                'kalem sayısı kadar kalem bastıracağız.
                For i As Integer = 1 To dest
                    ' Line columns are read by position: 1 stock code, 2 stock name, 3 VAT rate, 4 unit,
                    ' 5 quantity, 6 unit price, 7 amount. Column 0 is not printed.
                    Dim stokKodu As String = SfaturaTabla1.Rows(i - 1).ItemArray(1).ToString()
                    Dim stokAdı As String = SfaturaTabla1.Rows(i - 1).ItemArray(2).ToString()
                    Dim kdvOranı As String = SfaturaTabla1.Rows(i - 1).ItemArray(3).ToString()
                    Dim birim As String = SfaturaTabla1.Rows(i - 1).ItemArray(4).ToString()
                    Dim miktar As String = SfaturaTabla1.Rows(i - 1).ItemArray(5).ToString()

                    ' MiktarDetayı holds the number of decimals for the quantity column; empty
                    ' leaves the text as read, and so does a zero. Example: 2.5 with "3" becomes
                    ' 2.500 in the current culture's separators.
                    If MiktarDetayı.Text = "" Or miktar = "0" Then
                    Else
                        Dim singleValue0 As New Single
                        singleValue0 = miktar
                        miktar = singleValue0.ToString("N" & MiktarDetayı.Text)
                    End If

                    ' Unit price and amount sit in columns 6 and 7 and are read only after the
                    ' quantity has been formatted.
                    Dim birim_fiyatı As String = SfaturaTabla1.Rows(i - 1).ItemArray(6).ToString()
                    Dim Tutar As String = SfaturaTabla1.Rows(i - 1).ItemArray(7).ToString()

                    'Birim Fiyat Float  
                    Dim singleValue As New Double
                    ' The text is converted to Double implicitly, so a non-numeric or empty price
                    ' would stop the page with an exception.
                    singleValue = birim_fiyatı
                    ' Four decimals by default; for example, 3.14159 becomes 3.1416 in the current
                    ' culture's separators.
                    birim_fiyatı = singleValue.ToString("N4")

                    ' The four-decimal text is parsed again and rounded to two places, so 3.1416
                    ' becomes 3.14.
                    If BFiyatHane = 2 Then
                        Dim singleValuev3 As New Double
                        singleValuev3 = birim_fiyatı
                        birim_fiyatı = singleValuev3.ToString("N2")
                    End If

                    ' Tutar FLAT 
                    Dim singleValue2 As New Double
                    singleValue2 = Tutar
                    ' Amounts always show two decimals with group separators.
                    Tutar = singleValue2.ToString("N2")

                    ' Header slots are reused for the line grid: BÖdeme for the stock code, BPlasiyer
                    ' for the stock name, BSaat for quantity, BAçıklama1 for unit price, BAçıklama2 for
                    ' amount, Önemli for the unit and Bİcraalt for the VAT rate.
                    If BÖdeme_X = 0 Then
                    Else
                        e.Graphics.DrawString(stokKodu, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BÖdeme_Y, BÖdeme_X + satiryaz)

                    End If

                    ' The stock name has no zero check and is drawn for every line.
                    e.Graphics.DrawString(stokAdı, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BPlasiyer_Y, BPlasiyer_X + satiryaz)

                    ' A quantity text of exactly "0" hides the quantity, unit price and amount for
                    ' the line. A zero is left unformatted above, so this holds whatever
                    ' MiktarDetayı is.
                    If miktar = "0" Then
                    Else
                        e.Graphics.DrawString(miktar, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BSaat_Y, BSaat_X + satiryaz, string_yazdır)
                    End If

                    If miktar = "0" Then
                    Else
                        e.Graphics.DrawString(birim_fiyatı, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BAçıklama1_Y, BAçıklama1_X + satiryaz, string_yazdır)
                    End If

                    If miktar = "0" Then
                    Else
                        e.Graphics.DrawString(Tutar, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BAçıklama2_Y, BAçıklama2_X + satiryaz, string_yazdır)

                    End If


                    ' Currency signs go 10 units to the right of the right-aligned price and
                    ' amount anchors, only on the dollar and euro invoice titles.
                    If Me.Text = "1 - DOVİZLİ(USD)" Then

                        ' An amount whose N2 text is exactly "0,00" gets no sign; that text is
                        ' what a zero produces under a comma-decimal culture.
                        If BAçıklama1_X = 0 Or Tutar = "0,00" Then
                            'boş ise yazdırmıyoruz
                        Else
                            e.Graphics.DrawString("$", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BAçıklama1_Y + 10, BAçıklama1_X + satiryaz)
                        End If

                        If BAçıklama2_X = 0 Or Tutar = "0,00" Then
                            'boş ise yazdırmıyoruz
                        Else
                            e.Graphics.DrawString("$", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BAçıklama2_Y + 10, BAçıklama2_X + satiryaz)
                        End If

                    End If

                    If Me.Text = "2 - DOVİZLİ(EURO)" Then

                        If BAçıklama1_X = 0 Or Tutar = "0,00" Then
                            'boş ise yazdırmıyoruz
                        Else
                            e.Graphics.DrawString("€", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BAçıklama1_Y + 10, BAçıklama1_X + satiryaz)
                        End If

                        If BAçıklama2_X = 0 Or Tutar = "0,00" Then
                            'boş ise yazdırmıyoruz
                        Else
                            e.Graphics.DrawString("€", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BAçıklama2_Y + 10, BAçıklama2_X + satiryaz)
                        End If

                    End If


                    ' The unit and the VAT rate use the Önemli and Bİcraalt slots as their
                    ' columns, with the same row offset.
                    If Önemli_X = 0 Then
                        'boş ise yazdırmıyoruz
                    Else
                        e.Graphics.DrawString(birim, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Önemli_Y, Önemli_X + satiryaz)

                    End If

                    If Bİcraalt_X = 0 Then
                        'boş ise yazdırmıyoruz
                    Else
                        e.Graphics.DrawString(kdvOranı, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bİcraalt_Y, Bİcraalt_X + satiryaz)

                    End If


                    ' The formatted amount text is converted back to Double, so the carried total
                    ' sums the two-decimal rounded amounts.
                    onalttoplam = onalttoplam + Tutar
                    ' satiryaz starts at 0 on each call, so 20 rows end with it at 400.
                    satiryaz = satiryaz + 20
                    küsutoplamı = küsutoplamı + i
                Next

                'son sayfa mı değil mi?
                If kalemrows < 21 Then
                    'son sayfa

                    If Bdeğer0_X = 0 Or Bİcraüst_X = 999 Then
                    Else

                        ' Bİcraüst_X doubles as a switch: 999 replaces the separate subtotal and
                        ' discount slots with the three-row block drawn at Bdeğer0 below.
                        e.Graphics.DrawString(BToplam.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer0_Y, Bdeğer0_X, string_yazdır)

                    End If

                    If Bİcraüst_X = 0 Or Bİcraüst_X = 999 Then
                    Else

                        ' The discount goes to the Bİcraüst slot only when that slot holds a real
                        ' position, neither 0 nor 999.
                        e.Graphics.DrawString(Bİskonto.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bİcraüst_Y, Bİcraüst_X, string_yazdır)

                    End If

                    If Bİcraüst_X = 999 Then
                        ' In the 999 layout the net total sits at Bdeğer0, with the discount 20
                        ' units above it and the subtotal 40 units above that.
                        e.Graphics.DrawString(BNetToplam.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer0_Y, Bdeğer0_X, string_yazdır)
                    End If

                    If Bİcraüst_X = 999 Then
                        e.Graphics.DrawString(Bİskonto.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer0_Y, Bdeğer0_X - 20, string_yazdır)
                    End If

                    If Bİcraüst_X = 999 Then
                        e.Graphics.DrawString(BToplam.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer0_Y, Bdeğer0_X - 40, string_yazdır)
                    End If

                    If Bİcraüst_X = 999 Then
                        ' Each label ends where its right-aligned value begins. Example: Bdeğer0_Y
                        ' 700 and a value 50 units wide put the label's right edge at 650.
                        e.Graphics.DrawString("Net Toplam :", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer0_Y - e.Graphics.MeasureString(BNetToplam.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular)).Width, Bdeğer0_X, string_yazdır)
                    End If

                    If Bİcraüst_X = 999 Then
                        e.Graphics.DrawString("İsk.Toplam :", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer0_Y - e.Graphics.MeasureString(Bİskonto.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular)).Width, Bdeğer0_X - 20, string_yazdır)
                    End If

                    If Bİcraüst_X = 999 Then
                        e.Graphics.DrawString("Ara Toplam :", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer0_Y - e.Graphics.MeasureString(BToplam.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular)).Width, Bdeğer0_X - 40, string_yazdır)
                    End If

                    If Btevkifat_X = 0 Then
                        'boş ise yazdırmıyoruz
                    Else
                        ' The Btevkifat slot shows the net total, not the withholding amount,
                        ' which goes to the Byekün slot below.
                        e.Graphics.DrawString(BNetToplam.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Btevkifat_Y, Btevkifat_X, string_yazdır)
                    End If

                    If Bdeğer1_X = 0 Then
                        'boş ise yazdırmıyoruz
                    Else
                        ' Bdeğer1 shows the VAT of every rate together.
                        e.Graphics.DrawString(BKDV.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer1_Y, Bdeğer1_X, string_yazdır)

                    End If


                    If yyekün_X = 0 Or BKdv1.Text = 0 Then
                        'boş ise yazdırmıyoruz
                    Else
                        ' The per-rate VAT amounts reuse the yyekün, BKGV and BBSMV slots for the
                        ' 1, 8 and 18 rates, each printed only when its amount is nonzero.
                        e.Graphics.DrawString(BKdv1.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), yyekün_Y, yyekün_X, string_yazdır)

                    End If

                    If BKGV_X = 0 Or BKdv8.Text = 0 Then
                        'boş ise yazdırmıyoruz
                    Else
                        e.Graphics.DrawString(BKdv8.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BKGV_Y, BKGV_X, string_yazdır)

                    End If


                    If BBSMV_X = 0 Or BKdv18.Text = 0 Then
                        'boş ise yazdırmıyoruz
                    Else
                        e.Graphics.DrawString(BKdv18.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BBSMV_Y, BBSMV_X, string_yazdır)

                    End If
                    'Tevkifat
                    If Byekün_X = 0 Then
                        'boş ise yazdırmıyoruz
                    Else
                        ' The withholding amount goes to the Byekün slot.
                        e.Graphics.DrawString(BTevkifat.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Byekün_Y, Byekün_X, string_yazdır)

                    End If

                    If Bdeğer8_X = 0 Then
                        'boş ise yazdırmıyoruz
                    Else
                        ' Bdeğer8 holds the invoice total; the withholding summary and the
                        ' currency sign are both placed relative to it.
                        e.Graphics.DrawString(BYekün.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer8_Y, Bdeğer8_X, string_yazdır)

                    End If

                    If Bdeğer18_X = 0 Then
                        'boş ise yazdırmıyoruz
                    Else
                        ' This value is drawn left-aligned, without the right-aligning format the
                        ' other totals use.
                        e.Graphics.DrawString(yyekün.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer18_Y, Bdeğer18_X)

                    End If


                    ' The ÖTV line prints only when its position is set and OTVTUTAR's text
                    ' converts to a nonzero number.
                    If BOTV6_7_X = 0 Or OTVTUTAR.Text = 0 Then
                    Else
                        e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BOTV6_7_Y, BOTV6_7_X, string_yazdır)
                    End If


                    'Toplam , kdv ,Tevkifat ,yekün
                    If TVar.Checked = False Then
                    Else
                        ' This runs only on a withholding invoice (a cleared box leaves "0,00" in
                        ' BTevkifat). It draws a four-row summary stacked from 260 to 200 units
                        ' above the Bdeğer8 position, 20 units apart; BKDV is the VAT of every
                        ' rate, and the withholding share is the invoice's own.
                        e.Graphics.DrawString("Toplam : " & BToplam.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer8_Y, Bdeğer8_X - 260, string_yazdır)
                        e.Graphics.DrawString("Kdv : " & BKDV.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer8_Y, Bdeğer8_X - 240, string_yazdır)
                        e.Graphics.DrawString("Tevkifat " & BT.Text & " : " & BTevkifat.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer8_Y, Bdeğer8_X - 220, string_yazdır)
                        e.Graphics.DrawString("Genel Toplam : " & BYekün.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer8_Y, Bdeğer8_X - 200, string_yazdır)

                    End If


                    If Me.Text = "1 - DOVİZLİ(USD)" Then


                        If Bdeğer0_X = 0 Then
                            'boş ise yazdırmıyoruz
                        Else
                            ' Total-row signs follow the same +10 offset as the line signs, but
                            ' for the subtotal, VAT and invoice total positions only.
                            e.Graphics.DrawString("$", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer0_Y + 10, Bdeğer0_X)
                        End If


                        If Bdeğer1_X = 0 Then
                            'boş ise yazdırmıyoruz
                        Else
                            e.Graphics.DrawString("$", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer1_Y + 10, Bdeğer1_X)
                        End If

                        If Bdeğer8_X = 0 Then
                            'boş ise yazdırmıyoruz
                        Else
                            e.Graphics.DrawString("$", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer8_Y + 10, Bdeğer8_X)
                        End If

                    End If

                    If Me.Text = "2 - DOVİZLİ(EURO)" Then

                        If Bdeğer0_X = 0 Then
                            'boş ise yazdırmıyoruz
                        Else
                            e.Graphics.DrawString("€", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer0_Y + 10, Bdeğer0_X)
                        End If


                        If Bdeğer1_X = 0 Then
                            'boş ise yazdırmıyoruz
                        Else
                            e.Graphics.DrawString("€", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer1_Y + 10, Bdeğer1_X)
                        End If

                        If Bdeğer8_X = 0 Then
                            'boş ise yazdırmıyoruz
                        Else
                            e.Graphics.DrawString("€", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer8_Y + 10, Bdeğer8_X)
                        End If

                    End If

                Else

                    ' On a page that is not the last, a "Nakli Tutar" row goes directly under the
                    ' 20th line (offset 400) with the total so far.
                    e.Graphics.DrawString("Nakli Tutar", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BPlasiyer_Y, BPlasiyer_X + satiryaz)

                    Dim str_küsut As New Double
                    str_küsut = onalttoplam
                    nkle = str_küsut.ToString("N2")

                    ' The carried total is right-aligned in the amount column, like the line
                    ' amounts above it.
                    e.Graphics.DrawString(nkle, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BAçıklama2_Y, BAçıklama2_X + satiryaz, string_yazdır)

                End If

                C = C + 1
                ' A one-page invoice ends here, and C goes back to 1 so the next print job starts
                ' again at page one.
                If C = 2 And kalemrows < 21 Then

                    C = 1
                    e.HasMorePages = False
                Else
                    ' More lines remain, so the print engine will call again and enter the C >= 2
                    ' branch.
                    e.HasMorePages = True
                End If

            ElseIf C = 2 And kalemrows < 21 Then
                ' If C is 2 while the invoice has fewer than 21 lines, no lines are drawn on this
                ' call and printing stops with the counter reset.
                C = 1
                e.HasMorePages = False
            ElseIf C >= 2 Then

                If kalemrows >= C * 20 Then
                    dest = C * 20
                End If
                If kalemrows < C * 20 Then
                    dest = kalemrows
                End If

                ' Continuation pages open with the carried total 20 units above the first line's
                ' row.
                e.Graphics.DrawString("Nakli Tutar", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BPlasiyer_Y, BPlasiyer_X - 20)

                Dim str_küsut As New Double
                str_küsut = onalttoplam
                nkle = str_küsut.ToString("N2")

                e.Graphics.DrawString(nkle, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BAçıklama2_Y, BAçıklama2_X - 20, string_yazdır)


                'Her sayfada 20 kalem.
                For i As Integer = (C - 1) * 20 + 1 To dest

                    Dim stokKodu As String = SfaturaTabla1.Rows(i - 1).ItemArray(1).ToString()
                    Dim stokAdı As String = SfaturaTabla1.Rows(i - 1).ItemArray(2).ToString()
                    Dim kdvOranı As String = SfaturaTabla1.Rows(i - 1).ItemArray(3).ToString()
                    Dim birim As String = SfaturaTabla1.Rows(i - 1).ItemArray(4).ToString()
                    Dim miktar As String = SfaturaTabla1.Rows(i - 1).ItemArray(5).ToString()
                    Dim birim_fiyatı As String = SfaturaTabla1.Rows(i - 1).ItemArray(6).ToString()
                    Dim Tutar As String = SfaturaTabla1.Rows(i - 1).ItemArray(7).ToString()


                    ' On page two the unit price always has two decimals and the quantity column
                    ' is printed as read, whatever BFiyatHane and MiktarDetayı hold. No currency
                    ' signs are drawn here.
                    Dim singleValue As New Double
                    singleValue = birim_fiyatı
                    birim_fiyatı = singleValue.ToString("N2")

                    Dim singleValue2 As New Double
                    singleValue2 = Tutar
                    Tutar = singleValue2.ToString("N2")

                    If BÖdeme_X = 0 Then
                        'boş ise yazdırmıyoruz
                    Else
                        ' y starts at 0 on each call, so the first line of every continuation page
                        ' sits at the columns' stored positions.
                        e.Graphics.DrawString(stokKodu, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BÖdeme_Y, BÖdeme_X + y)
                    End If


                    e.Graphics.DrawString(stokAdı, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BPlasiyer_Y, BPlasiyer_X + y)

                    ' A quantity of "0" does not hide anything on these pages: quantity, price and
                    ' amount are drawn for every line.
                    e.Graphics.DrawString(miktar, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BSaat_Y, BSaat_X + y, string_yazdır)

                    e.Graphics.DrawString(birim_fiyatı, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BAçıklama1_Y, BAçıklama1_X + y, string_yazdır)

                    e.Graphics.DrawString(Tutar, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BAçıklama2_Y, BAçıklama2_X + y, string_yazdır)

                    If Önemli_X = 0 Then
                        'boş ise yazdırmıyoruz
                    Else
                        e.Graphics.DrawString(birim, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Önemli_Y, Önemli_X + y)

                    End If


                    If Bİcraalt_X = 0 Then
                        'boş ise yazdırmıyoruz
                    Else
                        e.Graphics.DrawString(kdvOranı, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bİcraalt_Y, Bİcraalt_X + y)

                    End If

                    ' The same implicit Double conversion as on page one, so the carried total
                    ' keeps growing page after page.
                    onalttoplam = onalttoplam + Tutar
                    ' Rows step 20 units down; after 20 lines the offset is 400, where the carry
                    ' row below is drawn.
                    y = y + 20
                    bh_n = bh_n + i

                Next

                If dest < kalemrows Then
                    e.Graphics.DrawString("Nakli Tutar", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BPlasiyer_Y, BPlasiyer_X + y)
                    str_küsut = onalttoplam
                    nkle = str_küsut.ToString("N2")
                    e.Graphics.DrawString(nkle, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), BAçıklama2_Y, BAçıklama2_X + y, string_yazdır)
                    ' C advances to the next page number for the following call.
                    C = C + 1
                    e.HasMorePages = True
                    ' Leaving here skips the totals block, which belongs only on the page with the
                    ' last line.
                    Exit Sub
                End If


                '****************************************************************************************************************************************


                e.Graphics.DrawString(BToplam.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer0_Y, Bdeğer0_X, string_yazdır)

                ' On a closing continuation page the totals run down from Bdeğer0_X in 20-unit
                ' steps: subtotal, discount, net, VAT, withholding and invoice total, at offsets 0
                ' to 100.
                e.Graphics.DrawString(Bİskonto.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer0_Y, Bdeğer0_X + 20, string_yazdır)

                e.Graphics.DrawString(BNetToplam.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer0_Y, Bdeğer0_X + 40, string_yazdır)

                ' VAT and withholding use Bdeğer1's horizontal position and the invoice total uses
                ' Bdeğer8's, but their heights all come from Bdeğer0_X.
                e.Graphics.DrawString(BKDV.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer1_Y, Bdeğer0_X + 60, string_yazdır)

                e.Graphics.DrawString(BTevkifat.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer1_Y, Bdeğer0_X + 80, string_yazdır)

                e.Graphics.DrawString(BYekün.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer8_Y, Bdeğer0_X + 100, string_yazdır)

                e.Graphics.DrawString(yyekün.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer18_Y, Bdeğer18_X)

                ' The labels sit 200 units left of the value column and are left-aligned, at the
                ' same heights as their values.
                e.Graphics.DrawString("Toplam", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer0_Y - 200, Bdeğer0_X)

                e.Graphics.DrawString("İskonto", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer0_Y - 200, Bdeğer0_X + 20)


                e.Graphics.DrawString("NetToplam", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer0_Y - 200, Bdeğer0_X + 40)


                ' BKDV is the VAT of every rate together, so its label names no rate; the
                ' withholding label prints only on a withholding invoice, with its share.
                e.Graphics.DrawString("Kdv", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer0_Y - 200, Bdeğer0_X + 60)


                If TVar.Checked = True Then
                    e.Graphics.DrawString("Tevkifat " & BT.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer0_Y - 200, Bdeğer0_X + 80)
                End If


                ' The "Yekün" label lines up with the invoice total at the bottom of the block.
                e.Graphics.DrawString("Yekün", New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer0_Y - 200, Bdeğer0_X + 100)


                ' KISKTUTAR's text is right-aligned 400 units left of the values, on the discount
                ' row.
                e.Graphics.DrawString(KISKTUTAR.Text, New Font(fontAdı, CType(boyut, Single), FontStyle.Regular), New SolidBrush(Color.Black), Bdeğer0_Y - 400, Bdeğer0_X + 20, string_yazdır)


                ' The last page resets the counter so the next print job starts again at page one.
                C = 1
                e.HasMorePages = False

            End If


        End If

    End Sub


End Class
