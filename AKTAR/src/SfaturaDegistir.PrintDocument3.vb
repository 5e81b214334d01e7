' Prints one page of the sales invoice shown on this form. Each call loads the layout row from
' FATURA_DIZAYNI, chosen by the document type read from Form.Text, and, when a customer code is
' set, that customer's balance from FIS_CARI. It then draws the form's header fields at the design
' coordinates, leaving out most fields whose design coordinate is zero. Next it loads the invoice
' lines from SFATURAH and prints one page's worth, followed by a carry-forward total or the totals
' block. With the A4Yatay layout, every header item and first-page line is drawn three times,
' shifted 390 and 775 units to the right.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Public Class SfaturaDegistir
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The page being printed is tracked in the Static Sfatura, not in the event arguments. The
    ''' first call prints up to 21 lines. With 21 or more lines it asks for a second call, which
    ''' prints rows from index 21 up to index 39, and each further call the next 19 rows. The
    ''' whole body depends on Option Strict Off: text
    ''' boxes are compared with 0 and used in arithmetic, and strings such as "8" are assigned to
    ''' Integers.
    ''' </summary>
    Private Sub PrintDocument3_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument3.PrintPage
        ' T starts as "0", so if the caption matches none of the seven captions below, the design
        ' row for type "0" is used. The comparisons are exact string matches, including case and
        ' the dotted capital İ, so any change to a caption elsewhere must be repeated here.
        Dim T As String = 0

        If Form.Text = "0 - NORMAL" Then T = "0"
        If Form.Text = "1 - DOVİZLİ(USD)" Then T = "1"
        If Form.Text = "2 - DOVİZLİ(EURO)" Then T = "2"
        If Form.Text = "3 - TEVKİFATLI" Then T = "3"
        If Form.Text = "4 - DİĞER" Then T = "4"
        If Form.Text = "5 - IRSALIYE" Then T = "5"
        If Form.Text = "6 - IRSALIYELI FATURA" Then T = "6"

        ' Everything is queried again on every PrintPage call: the design row, the balance and the
        ' invoice lines. A change to the design table or the lines between two pages of one job
        ' therefore shows up on the later pages.
        Dim zconn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' T can only be one of the seven digits set above, and it is compared as text with
        ' BTipi_s, so the column must hold those digits as strings.
        Dim adatpercihesap As New OleDb.OleDbDataAdapter("select * from FATURA_DIZAYNI WHERE BTipi_s='" & T & "'", zconn)
        zconn.Open()
        Dim myrow As New System.Data.DataTable
        ' Only Rows(0) is read afterwards. If several design records share one BTipi_s, whichever
        ' the provider returns first wins. If there is none, Rows(0) throws before anything is
        ' drawn, which makes a design row for every type a precondition of printing.
        adatpercihesap.Fill(myrow)
        zconn.Close()
        ' Design values are read by ordinal position (columns 2 to 122, with 0 and 1 never read),
        ' so inserting or reordering columns in FATURA_DIZAYNI shifts every value. CInt throws on
        ' DBNull or on non-numeric text, so each of these columns needs a value. CInt rounds
        ' halves to even, so 12.5 becomes 12 and 13.5 becomes 14. The names often do not match
        ' what they place; read the DrawString calls to see which field each value positions.
        Dim rSCodeYUKARISOLCan As Integer = CInt(myrow.Rows(0).ItemArray(12))
        Dim rSCodeYUKARISOLYatay As Integer = CInt(myrow.Rows(0).ItemArray(13))
        Dim rSCodeYUKARISOLUst As Integer = CInt(myrow.Rows(0).ItemArray(14))
        Dim rSCodeYUKARISOLTasarım As Integer = CInt(myrow.Rows(0).ItemArray(15))
        Dim rSCodeYUKARISAGUst As Integer = CInt(myrow.Rows(0).ItemArray(16))
        Dim rSCodeYUKARISAGTasarım As Integer = CInt(myrow.Rows(0).ItemArray(17))
        Dim rsOlusturmatarihiYUKARISOLcan As Integer = CInt(myrow.Rows(0).ItemArray(18))
        Dim rsOlusturmatarihiYUKARISOLUst As Integer = CInt(myrow.Rows(0).ItemArray(19))
        Dim rSDamgavergisiYUKARISOLCan As Integer = CInt(myrow.Rows(0).ItemArray(20))
        Dim rSDamgavergisiYUKARISOLUst As Integer = CInt(myrow.Rows(0).ItemArray(21))
        Dim rSVergiDairesiASGCan As Integer = CInt(myrow.Rows(0).ItemArray(22))
        Dim rSVergiDairesiASGUst As Integer = CInt(myrow.Rows(0).ItemArray(23))
        Dim rSFaturaAdresiASGCan As Integer = CInt(myrow.Rows(0).ItemArray(24))
        Dim rSFaturaAdresiASGUst As Integer = CInt(myrow.Rows(0).ItemArray(25))
        Dim rsBelgeNoASGCan As Integer = CInt(myrow.Rows(0).ItemArray(26))
        Dim rsBelgeNoASGUst As Integer = CInt(myrow.Rows(0).ItemArray(27))
        Dim rsVergiNoASGCan As Integer = CInt(myrow.Rows(0).ItemArray(28))
        Dim rsVergiNoASGUst As Integer = CInt(myrow.Rows(0).ItemArray(29))
        ' The declarations do not follow column order: columns 2 to 11 come after 12 to 29. Each
        ' pair here is used later as an X or Y coordinate of BBelgeNo, BGün, BAy and Giris.e5
        ' rather than of the fields the names suggest.
        Dim rsVergiDairesiYUKARISOLCan As Integer = CInt(myrow.Rows(0).ItemArray(2))
        Dim rsVergiDairesiYUKARISOLUst As Integer = CInt(myrow.Rows(0).ItemArray(3))
        Dim rsVergiNoYUKARISOLCan As Integer = CInt(myrow.Rows(0).ItemArray(4))
        Dim rsVergiNoYUKARISOLUst As Integer = CInt(myrow.Rows(0).ItemArray(5))
        Dim rsBelgeNoYUKARISOLCan As Integer = CInt(myrow.Rows(0).ItemArray(6))
        Dim rsBelgeNoYUKARISOLUst As Integer = CInt(myrow.Rows(0).ItemArray(7))
        Dim rsIcerikYUKARISOLAsagiTasarımCan As Integer = CInt(myrow.Rows(0).ItemArray(8))
        Dim rsIcerikYUKARISOLGozDegistirmeAlanTasarımCan As Integer = CInt(myrow.Rows(0).ItemArray(9))
        Dim rsIcerikUrunKoduCan As Integer = CInt(myrow.Rows(0).ItemArray(10))
        Dim rsIcerikaciklamaCan As Integer = CInt(myrow.Rows(0).ItemArray(11))
        ' Columns 30 to 39 position the invoice-line columns. In each pair, the one named Tasarım
        ' is the Y of the first line and the other is the X. Every following line adds 20 to the
        ' Y.
        Dim rsYUKARISAGüstBELGENOTasarımHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(30))
        Dim rsYUKARISAGüstBelgeNoHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(31))
        Dim rsYUKARISAGüstBELGETARIHÜstTasarımHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(32))
        Dim rsYUKARISAGüstBELGETARIHÜstHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(33))
        Dim rsYUKARISAGüstBELGESAATTasarımHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(34))
        Dim rsYUKARISAGüstBELGESAATHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(35))
        Dim rsYUKARISAGüstBELGETURÜTasarımHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(36))
        Dim rsYUKARISAGüstBELGETURÜHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(37))
        Dim rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(38))
        Dim rsYUKARISAGüstBELGETÜRTemsilciHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(39))
        ' Column 40 is the Y and column 41 the X of the first totals row. On continuation pages
        ' the whole totals stack is laid out from this single point.
        Dim rsMALHEMCESonu As Integer = CInt(myrow.Rows(0).ItemArray(40))
        Dim rsMALHEMCEBASI As Integer = CInt(myrow.Rows(0).ItemArray(41))
        Dim rsKDVTUTARÜst As Integer = CInt(myrow.Rows(0).ItemArray(42))
        Dim rsKDVTUTARTasarımSolCan As Integer = CInt(myrow.Rows(0).ItemArray(43))
        Dim rsKDV1Üst As Integer = CInt(myrow.Rows(0).ItemArray(44))
        Dim rsKDV1Tasarım As Integer = CInt(myrow.Rows(0).ItemArray(45))
        Dim rsKDV8Üst As Integer = CInt(myrow.Rows(0).ItemArray(46))
        Dim rsKDV8Tasarım As Integer = CInt(myrow.Rows(0).ItemArray(47))
        Dim rsTEVKİÜst As Integer = CInt(myrow.Rows(0).ItemArray(48))
        Dim rsTEVKİTasarımSolCan As Integer = CInt(myrow.Rows(0).ItemArray(49))
        Dim rsYEKÜNÜst As Integer = CInt(myrow.Rows(0).ItemArray(50))
        Dim rsYEKÜNTasarımSolCan As Integer = CInt(myrow.Rows(0).ItemArray(51))
        Dim rsALTÜst As Integer = CInt(myrow.Rows(0).ItemArray(52))
        Dim rsALTTasarımSolCan As Integer = CInt(myrow.Rows(0).ItemArray(53))
        Dim rsALTBELGESİÜst As Integer = CInt(myrow.Rows(0).ItemArray(54))
        Dim rsALTBELGESİTasarımSolCan As Integer = CInt(myrow.Rows(0).ItemArray(55))
        Dim rsAçıklamaÜst1 As Integer = CInt(myrow.Rows(0).ItemArray(56))
        Dim rsAçıklamaTasarımSolCan1 As Integer = CInt(myrow.Rows(0).ItemArray(57))
        Dim rsAçıklamaÜst2 As Integer = CInt(myrow.Rows(0).ItemArray(58))
        Dim rsAçıklamaTasarımSolCan2 As Integer = CInt(myrow.Rows(0).ItemArray(59))
        Dim rsKDVTUTARTasarımSolHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(60))
        Dim rsKDVTUTARÜstHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(61))
        Dim rsKDVTutarTasarımSağHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(62))
        Dim rsKDVTutarÜstSağHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(63))
        Dim rsKDVYÜZDESAğTasarımHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(64))
        Dim rsKDVYÜZDEÜstHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(65))
        ' Columns 66 to 68 are read as strings because they are printed as fixed text, not used as
        ' coordinates. CStr of a DBNull value throws, so these columns need values too.
        Dim rsALTBELGESİTasarımSolHDAHK As String = CStr(myrow.Rows(0).ItemArray(66))
        Dim rsÖDEMETasarımSolHDAHK As String = CStr(myrow.Rows(0).ItemArray(67))
        Dim rsALTYAZITasarımSolHDAHK As String = CStr(myrow.Rows(0).ItemArray(68))
        Dim rsOLUSTURMATARIHIALTTasarımHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(69))
        Dim rsOLUSTURMATARIHIALTÜstHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(70))
        ' Columns 80 and 81 are read between 70 and 71. They position the third column of each
        ' invoice line: 81 is its X and 80 its Y.
        Dim rsOLUSTURMATARIHIALTÜstHDAHK1 As Integer = CInt(myrow.Rows(0).ItemArray(80))
        Dim rsOLUSTURMATARIHIALTÜstHDAHK2 As Integer = CInt(myrow.Rows(0).ItemArray(81))
        Dim rsCHBÜstHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(71))
        Dim rsCHBTasarımSolHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(72))
        Dim rsYEKÜNÜSTHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(73))
        Dim rsYEKÜNTasarımSolHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(74))
        Dim rsÖDEMETasarımHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(75))
        Dim rsÖDEMEÜsttHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(76))
        ' Columns 77 to 79 are fixed captions. Each is printed only when the matching KDV text box
        ' on the form is non-zero.
        Dim rsALTBELGESİTasarımSolHDAHK1 As String = CStr(myrow.Rows(0).ItemArray(77))
        Dim rsALTYAZITasarımSolHDAHK1 As String = CStr(myrow.Rows(0).ItemArray(78))
        Dim rsALTYAZIÜstHDAHK As String = CStr(myrow.Rows(0).ItemArray(79))
        ' Columns 82 to 93 position the first-page totals. Each pair is an X and a Y, and a zero Y
        ' hides that total.
        Dim rsVERGIDAIRESIÜstSAGHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(82))
        Dim rsVERGIDAIRESISAGHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(83))
        Dim rsVERGIDAIRESIÜstDIGERHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(84))
        Dim rsVERGIDAIRESIDIGERHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(85))
        Dim rsVERGIDAIRESIÜstSAGTEVKIFATHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(86))
        Dim rsVERGIDAIRESISAGTEVKIFATHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(87))
        Dim rsVERGIDAIRESIÜstSAGHDAHK1 As Integer = CInt(myrow.Rows(0).ItemArray(88))
        Dim rsVERGIDAIRESISAGHDAHK1 As Integer = CInt(myrow.Rows(0).ItemArray(89))
        Dim rsVERGIDAIRESIÜstSAGHDAHK2 As Integer = CInt(myrow.Rows(0).ItemArray(90))
        Dim rsVERGIDAIRESISAGHDAHK2 As Integer = CInt(myrow.Rows(0).ItemArray(91))
        Dim rsÖDEMETasarımSAGTEVKIFATHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(92))
        Dim rsÖDEMEÜstSAGTEVKIFATHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(93))
        ' Columns 94 and 95 place BÖdeme, with 94 as the Y and 95 as the X, despite the names.
        Dim rsMALHEMCESATIRARASIHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(94))
        Dim rsMALHEMCESATIRÜSTHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(95))
        Dim rsALTBELGESİTasarımHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(96))
        Dim rsAlTBELGESİÜstHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(97))
        ' Column 98 works as a switch rather than a coordinate: the value 2 makes first-page unit
        ' prices print with two decimals instead of four.
        Dim rsYÜKSEKLİKA5YATAY As Integer = CInt(myrow.Rows(0).ItemArray(98))
        ' Columns 99 to 102 place the previous-balance and invoice-total lines. 99 and 101 are the
        ' Ys and are also the on/off tests; 100 and 102 are the Xs.
        Dim YATAYFATURABASLANGICübaslangıcT As Integer = CInt(myrow.Rows(0).ItemArray(99))
        Dim YATAYFATURABASLANGICTaslangıcT As Integer = CInt(myrow.Rows(0).ItemArray(100))
        Dim YATAYFATURABASLANGICTasarımBackGTAciklama As Integer = CInt(myrow.Rows(0).ItemArray(101))
        Dim YATAYFATURABASLANGICBackGTabAciklama As Integer = CInt(myrow.Rows(0).ItemArray(102))
        ' Column 103 is the Y of the current-balance line and also its on/off test. Column 104 is
        ' its X.
        Dim rsCariKodu As Integer = CInt(myrow.Rows(0).ItemArray(103))
        Dim rsAcıklamaTasarımSolHDAHK As Integer = CInt(myrow.Rows(0).ItemArray(104))
        ' Columns 105 to 119 form five groups of three strings. In each group the first is printed
        ' text, the second its Y (also the zero test) and the third its X. Under Option Strict
        ' Off, these texts are parsed as numbers when compared or used as coordinates, so a
        ' non-numeric value throws at that point.
        Dim rsKDVTUTARTasarımSolHDAHK1 As String = CStr(myrow.Rows(0).ItemArray(105))
        Dim rsKDVTutarÜstSağHDAHK1 As String = CStr(myrow.Rows(0).ItemArray(106))
        Dim rsKDVYÜZDESAğTasarımHDAHK1 As String = CStr(myrow.Rows(0).ItemArray(107))
        Dim rsKDVTUTARTasarımSolHDAHK2 As String = CStr(myrow.Rows(0).ItemArray(108))
        Dim rsKDVTutarÜstSağHDAHK2 As String = CStr(myrow.Rows(0).ItemArray(109))
        Dim rsKDVYÜZDESAğTasarımHDAHK2 As String = CStr(myrow.Rows(0).ItemArray(110))
        Dim rsKDVTUTARTasarımSolHDAHK3 As String = CStr(myrow.Rows(0).ItemArray(111))
        Dim rsKDVTutarÜstSağHDAHK3 As String = CStr(myrow.Rows(0).ItemArray(112))
        Dim rsKDVYÜZDESAğTasarımHDAHK3 As String = CStr(myrow.Rows(0).ItemArray(113))
        Dim rsKDVTUTARTasarımSolHDAHK4 As String = CStr(myrow.Rows(0).ItemArray(114))
        Dim rsKDVTutarÜstSağHDAHK4 As String = CStr(myrow.Rows(0).ItemArray(115))
        Dim rsKDVYÜZDESAğTasarımHDAHK4 As String = CStr(myrow.Rows(0).ItemArray(116))
        Dim rsKDVTUTARTasarımSolHDAHK5 As String = CStr(myrow.Rows(0).ItemArray(117))
        Dim rsKDVTutarÜstSağHDAHK5 As String = CStr(myrow.Rows(0).ItemArray(118))
        Dim rsKDVYÜZDESAğTasarımHDAHK5 As String = CStr(myrow.Rows(0).ItemArray(119))
        Dim rsOTVTasarımUST As String = CStr(myrow.Rows(0).ItemArray(120))
        ' The ÖTV line takes its Y and on/off test from column 121 and its X from column 122, both
        ' held as strings.
        Dim rstasarımSAG As String = CStr(myrow.Rows(0).ItemArray(121))
        Dim rsOTVTasarımSAG As String = CStr(myrow.Rows(0).ItemArray(122))
        ' DATA and CreditsDATA hold the two sums. Credits is their difference. nablet and netablo
        ' start as the text "0", which is what prints when there is no customer code.
        Dim DATA As Double = 0
        Dim CreditsDATA As Double = 0
        Dim Credits As Double = 0
        Dim nablet As String = 0
        Dim netablo As String = 0


        ' With an empty customer code, no balance query runs. Credits stays 0, so the
        ' previous-balance line later shows the negated invoice total and the current balance
        ' shows "0".
        If BCariKodu.Text = "" Then
        Else
            Dim zconnn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' OleDb binds "?" placeholders by position, not by name. The "@CariKodu" name is only
            ' a label, and each adapter needs its own parameter because each has its own command.
            Dim zAdaptercari As New OleDb.OleDbDataAdapter("SELECT SUM (BORÇ) FROM FIS_CARI where CariKodu = ?", zconnn)
            zAdaptercari.SelectCommand.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)
            Dim zAdaptercari1 As New OleDb.OleDbDataAdapter("SELECT SUM (ALACAK) FROM FIS_CARI where CariKodu = ?", zconnn)
            zAdaptercari1.SelectCommand.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)
            ' The connection is opened once so both fills share it. Fill leaves an already-open
            ' connection open, and the Close below ends it.
            zconnn.Open()
            Dim myTable As New System.Data.DataTable
            Dim myTable1 As New System.Data.DataTable
            zAdaptercari.Fill(myTable)
            ' Each fill returns one row with one column, the SUM, which is why only
            ' Rows(0).ItemArray(0) is read below.
            zAdaptercari1.Fill(myTable1)
            zconnn.Close()
            ' SUM returns NULL when the customer has no FIS_CARI rows. Such a sum leaves its value
            ' at 0.
            If Not IsDBNull(myTable.Rows(0).ItemArray(0)) Then DATA = CDbl(myTable.Rows(0).ItemArray(0).ToString())
            If Not IsDBNull(myTable1.Rows(0).ItemArray(0)) Then CreditsDATA = CDbl((myTable1.Rows(0).ItemArray(0).ToString()))
            ' The balance is total debits minus total credits. For example, BORÇ rows summing to
            ' 1500 and ALACAK rows summing to 400 give Credits = 1100.
            Credits = DATA - CreditsDATA
            ' The balance is formatted as a Double, so 12345678.91 prints as "12.345.678,91" under
            ' Turkish settings.
            nablet = Credits.ToString("N2")
            ' BYekün.Text is parsed as a Double using the current culture, so non-numeric text
            ' throws here. With Credits 1100 and a total of "250", netablo becomes "850,00" under
            ' Turkish settings.
            netablo = CDbl(Credits - BYekün.Text).ToString("N2")

        End If

        ' Every text on the page uses this font family and size. A new Font and brush are created
        ' for each DrawString call.
        Dim YaziTipi As String = "Tahoma"
        Dim BOYUT As Integer = "8"
        ' The A4CICEK layout raises the size from 8 to 10 points. No coordinate changes with it,
        ' so larger text must fit the same design positions.
        If Giris.Fatura.Text = "A4CICEK" Then BOYUT = CInt("10")
        ' These are the horizontal offsets of the second and third copy on the A4Yatay layout. An
        ' item at X = 40 is repeated at 430 and 815 with the same Y. Only X is shifted, so all
        ' three copies share one set of design rows.
        Dim İKİNCİYATAYBASLA As Integer = "390"
        Dim aralık As Integer = "775"
        ' The payment-term sentence is drawn 20 units below the design Y from column 96. For the
        ' first copy, the only condition is that this Y is non-zero.
        If rsALTBELGESİTasarımHDAHK = 0 Then
        Else
            e.Graphics.DrawString("Bu faturanın ödeme vadesi " & BVadeGün.Text & " gündür.", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Bold), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsAlTBELGESİÜstHDAHK, rsALTBELGESİTasarımHDAHK + 20)
        End If
        ' The second and third copies of the sentence need both a non-zero Y and the A4Yatay
        ' layout. Both copies use the same offsets as the rest of the landscape block.
        If rsALTBELGESİTasarımHDAHK = 0 Or Giris.Fatura.Text <> "A4Yatay" Then
        Else
            e.Graphics.DrawString("Bu faturanın ödeme vadesi " & BVadeGün.Text & " gündür.", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Bold), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsAlTBELGESİÜstHDAHK + İKİNCİYATAYBASLA), rsALTBELGESİTasarımHDAHK + 20)
        End If
        If rsALTBELGESİTasarımHDAHK = 0 Or Giris.Fatura.Text <> "A4Yatay" Then
        Else
            e.Graphics.DrawString("Bu faturanın ödeme vadesi " & BVadeGün.Text & " gündür.", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Bold), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsAlTBELGESİÜstHDAHK + aralık), rsALTBELGESİTasarımHDAHK + 20)
        End If
        ' A zero Y in column 12 means the layout has no place for the customer code, so it is left
        ' out.
        If rSCodeYUKARISOLCan = 0 Then
        Else
            e.Graphics.DrawString(BCariKodu.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rSCodeYUKARISOLYatay, rSCodeYUKARISOLCan)
        End If
        ' The two title lines have no zero test. They are always drawn, and a layout with zeros in
        ' columns 14 to 17 puts them at the page origin.
        e.Graphics.DrawString(BÜnvan1.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rSCodeYUKARISOLTasarım, rSCodeYUKARISOLUst)
        e.Graphics.DrawString(Bünvan2.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rSCodeYUKARISAGTasarım, rSCodeYUKARISAGUst)
        ' The pair named for a creation date actually places BAdres1, and the pair named for stamp
        ' duty places BAdres2. Each is skipped when its Y is zero.
        If rsOlusturmatarihiYUKARISOLcan = 0 Then
        Else
            e.Graphics.DrawString(BAdres1.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsOlusturmatarihiYUKARISOLUst, rsOlusturmatarihiYUKARISOLcan)
        End If
        If rSDamgavergisiYUKARISOLCan = 0 Then
        Else
            e.Graphics.DrawString(BAdres2.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rSDamgavergisiYUKARISOLUst, rSDamgavergisiYUKARISOLCan)
        End If
        ' District and city are also drawn without a zero test, at columns 22/23 and 24/25.
        e.Graphics.DrawString(Bİlçe.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rSVergiDairesiASGUst, rSVergiDairesiASGCan)
        e.Graphics.DrawString(Bİl.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rSFaturaAdresiASGUst, rSFaturaAdresiASGCan)
        ' The notes block uses fixed coordinates, not design values. It appears only when the
        ' ÇiçekSepeti box is checked on Giris and the document type is "0 - NORMAL".
        If Giris.ÇiçekSepeti.Checked = True Then
            If Form.Text = "0 - NORMAL" Then
                e.Graphics.DrawString(BNot1.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), 40, 195)
                e.Graphics.DrawString(BNot2.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), 40, 210)
                e.Graphics.DrawString(BNot3.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), 40, 225)
                ' BNot4 and BNot5 start at X = 70, while the "Vd.:" and "VNo:" labels are drawn at
                ' X = 40 on the same Ys (240 and 255). Each label therefore sits just left of its
                ' value.
                e.Graphics.DrawString(BNot4.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), 70, 240)
                e.Graphics.DrawString(BNot5.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), 70, 255)
                ' On the A4CICEK layout, BNot6 and the two labels are left out and only the first
                ' five notes print.
                If Giris.Fatura.Text = "A4CICEK" Then
                Else
                    e.Graphics.DrawString(BNot6.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), 280, 280)
                    e.Graphics.DrawString("Vd.:", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), 40, 240)
                    e.Graphics.DrawString("VNo:", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), 40, 255)
                End If
            End If

        End If


        ' The landscape block repeats the header drawn above, first shifted by 390 and then by
        ' 775. Every zero test matches the one used for the first copy.
        If Giris.Fatura.Text = "A4Yatay" Then
            If rSCodeYUKARISOLCan = 0 Then
            Else
                e.Graphics.DrawString(BCariKodu.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rSCodeYUKARISOLYatay + İKİNCİYATAYBASLA), rSCodeYUKARISOLCan)
            End If
            e.Graphics.DrawString(BÜnvan1.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rSCodeYUKARISOLTasarım + İKİNCİYATAYBASLA), rSCodeYUKARISOLUst)
            e.Graphics.DrawString(Bünvan2.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rSCodeYUKARISAGTasarım + İKİNCİYATAYBASLA), rSCodeYUKARISAGUst)
            If rsOlusturmatarihiYUKARISOLcan = 0 Then
            Else
                e.Graphics.DrawString(BAdres1.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsOlusturmatarihiYUKARISOLUst + İKİNCİYATAYBASLA), rsOlusturmatarihiYUKARISOLcan)
            End If
            If rSDamgavergisiYUKARISOLCan = 0 Then
            Else
                e.Graphics.DrawString(BAdres2.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rSDamgavergisiYUKARISOLUst + İKİNCİYATAYBASLA), rSDamgavergisiYUKARISOLCan)
            End If
            e.Graphics.DrawString(Bİlçe.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rSVergiDairesiASGUst + İKİNCİYATAYBASLA), rSVergiDairesiASGCan)
            e.Graphics.DrawString(Bİl.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rSFaturaAdresiASGUst + İKİNCİYATAYBASLA), rSFaturaAdresiASGCan)
            ' Inside this block the layout is A4Yatay, so the A4CICEK exclusion cannot apply.
            ' BNot6 and both labels are always part of each copy.
            If Giris.ÇiçekSepeti.Checked = True Then
                If Form.Text = "0 - NORMAL" Then
                    e.Graphics.DrawString(BNot1.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(40 + İKİNCİYATAYBASLA), 195)
                    e.Graphics.DrawString(BNot2.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(40 + İKİNCİYATAYBASLA), 210)
                    e.Graphics.DrawString(BNot3.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(40 + İKİNCİYATAYBASLA), 225)
                    e.Graphics.DrawString(BNot4.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(70 + İKİNCİYATAYBASLA), 240)
                    e.Graphics.DrawString(BNot5.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(70 + İKİNCİYATAYBASLA), 255)
                    e.Graphics.DrawString(BNot6.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(280 + İKİNCİYATAYBASLA), 280)
                    e.Graphics.DrawString("Vd.:", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(40 + İKİNCİYATAYBASLA), 240)
                    e.Graphics.DrawString("VNo:", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(40 + İKİNCİYATAYBASLA), 255)
                End If
            End If
            ' This is the third copy, identical to the second except that the offset is 775. A
            ' change to any header item must be made in all three places.
            If rSCodeYUKARISOLCan = 0 Then
            Else
                e.Graphics.DrawString(BCariKodu.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rSCodeYUKARISOLYatay + aralık), rSCodeYUKARISOLCan)
            End If
            e.Graphics.DrawString(BÜnvan1.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rSCodeYUKARISOLTasarım + aralık), rSCodeYUKARISOLUst)
            e.Graphics.DrawString(Bünvan2.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rSCodeYUKARISAGTasarım + aralık), rSCodeYUKARISAGUst)
            If rsOlusturmatarihiYUKARISOLcan = 0 Then
            Else
                e.Graphics.DrawString(BAdres1.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsOlusturmatarihiYUKARISOLUst + aralık), rsOlusturmatarihiYUKARISOLcan)
            End If
            If rSDamgavergisiYUKARISOLCan = 0 Then
            Else
                e.Graphics.DrawString(BAdres2.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rSDamgavergisiYUKARISOLUst + aralık), rSDamgavergisiYUKARISOLCan)
            End If
            e.Graphics.DrawString(Bİlçe.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rSVergiDairesiASGUst + aralık), rSVergiDairesiASGCan)
            e.Graphics.DrawString(Bİl.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rSFaturaAdresiASGUst + aralık), rSFaturaAdresiASGCan)
            If Giris.ÇiçekSepeti.Checked = True Then
                If Form.Text = "0 - NORMAL" Then
                    e.Graphics.DrawString(BNot1.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(40 + aralık), 195)
                    e.Graphics.DrawString(BNot2.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(40 + aralık), 210)
                    e.Graphics.DrawString(BNot3.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(40 + aralık), 225)
                    e.Graphics.DrawString(BNot4.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(70 + aralık), 240)
                    e.Graphics.DrawString(BNot5.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(70 + aralık), 255)
                    e.Graphics.DrawString(BNot6.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(280 + aralık), 280)
                    e.Graphics.DrawString("Vd.:", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(40 + aralık), 240)
                    e.Graphics.DrawString("VNo:", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(40 + aralık), 255)
                End If
            End If
        End If

        ' The tax office and tax number are placed by columns 26 to 29, whose names mention
        ' BelgeNo and VergiNo. A zero Y hides each one.
        If rsBelgeNoASGCan = 0 Then
        Else
            e.Graphics.DrawString(BVergiDairesi.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsBelgeNoASGUst, rsBelgeNoASGCan)
        End If
        If rsVergiNoASGCan = 0 Then
        Else
            e.Graphics.DrawString(BVergiNumarası.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsVergiNoASGUst, rsVergiNoASGCan)
        End If
        ' Both fields are repeated for the two landscape copies with the same zero tests.
        If Giris.Fatura.Text = "A4Yatay" Then

            If rsBelgeNoASGCan = 0 Then
            Else
                e.Graphics.DrawString(BVergiDairesi.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsBelgeNoASGUst + İKİNCİYATAYBASLA), rsBelgeNoASGCan)
            End If
            If rsVergiNoASGCan = 0 Then
            Else
                e.Graphics.DrawString(BVergiNumarası.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsVergiNoASGUst + İKİNCİYATAYBASLA), rsVergiNoASGCan)
            End If
            If rsBelgeNoASGCan = 0 Then
            Else
                e.Graphics.DrawString(BVergiDairesi.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsBelgeNoASGUst + aralık), rsBelgeNoASGCan)
            End If
            If rsVergiNoASGCan = 0 Then
            Else
                e.Graphics.DrawString(BVergiNumarası.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsVergiNoASGUst + aralık), rsVergiNoASGCan)
            End If
        End If
        ' BBelgeNo is placed by columns 2 and 3 and hidden when column 2 is zero. BGün, BAy and
        ' Giris.e5 below have no zero test.
        If rsVergiDairesiYUKARISOLCan = 0 Then
        Else
            e.Graphics.DrawString(BBelgeNo.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsVergiDairesiYUKARISOLUst, rsVergiDairesiYUKARISOLCan)
        End If
        e.Graphics.DrawString(BGün.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsVergiNoYUKARISOLUst, rsVergiNoYUKARISOLCan)
        e.Graphics.DrawString(BAy.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsBelgeNoYUKARISOLUst, rsBelgeNoYUKARISOLCan)
        e.Graphics.DrawString(Giris.e5.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsIcerikYUKARISOLGozDegistirmeAlanTasarımCan, rsIcerikYUKARISOLAsagiTasarımCan)

        If rsIcerikUrunKoduCan = 0 Then
        Else
            ' This joins day and month with a space and appends Giris.e5.Text with no separator.
            ' For example, "12", "05" and "X" print as "12 05X".
            e.Graphics.DrawString(BGün.Text & " " & BAy.Text & Giris.e5.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsIcerikaciklamaCan, rsIcerikUrunKoduCan)
        End If
        ' The day, month and Giris.e5 are drawn again at a second set of positions, taken from
        ' columns 48 to 53, whose names refer to other totals. Each is hidden when its Y is zero.
        If rsTEVKİÜst = 0 Then
        Else
            e.Graphics.DrawString(BGün.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsTEVKİTasarımSolCan, rsTEVKİÜst)
        End If
        If rsYEKÜNÜst = 0 Then
        Else
            e.Graphics.DrawString(BAy.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYEKÜNTasarımSolCan, rsYEKÜNÜst)
        End If
        If rsALTÜst = 0 Then
        Else
            e.Graphics.DrawString(Giris.e5.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsALTTasarımSolCan, rsALTÜst)
        End If
        ' BSaat is placed by columns 54 and 55, and the two description lines by columns 56 to 59.
        If rsALTBELGESİÜst = 0 Then
        Else
            e.Graphics.DrawString(BSaat.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsALTBELGESİTasarımSolCan, rsALTBELGESİÜst)
        End If
        If rsAçıklamaÜst1 = 0 Then
        Else
            e.Graphics.DrawString(BAçıklama1.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsAçıklamaTasarımSolCan1, rsAçıklamaÜst1)
        End If
        If rsAçıklamaÜst2 = 0 Then
        Else
            e.Graphics.DrawString(BAçıklama2.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsAçıklamaTasarımSolCan2, rsAçıklamaÜst2)
        End If

        ' These three fixed texts come from columns 66 to 68 of the design row. Their Y values
        ' (60, 62, 64) double as on/off switches and their X values come from 61, 63, 65.
        If rsKDVTUTARTasarımSolHDAHK = 0 Then
        Else
            e.Graphics.DrawString(rsALTBELGESİTasarımSolHDAHK, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVTUTARÜstHDAHK, rsKDVTUTARTasarımSolHDAHK)
        End If
        If rsKDVTutarTasarımSağHDAHK = 0 Then
        Else
            e.Graphics.DrawString(rsÖDEMETasarımSolHDAHK, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVTutarÜstSağHDAHK, rsKDVTutarTasarımSağHDAHK)
        End If
        If rsKDVYÜZDESAğTasarımHDAHK = 0 Then
        Else
            e.Graphics.DrawString(rsALTYAZITasarımSolHDAHK, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVYÜZDEÜstHDAHK, rsKDVYÜZDESAğTasarımHDAHK)
        End If
        ' BKdv1.Text is compared with 0 as a number, so "0" and "0,00" both hide the caption,
        ' while empty or non-numeric text throws. Or evaluates both sides, so the text is parsed
        ' even when the design Y is already zero.
        If rsCHBÜstHDAHK = 0 Or BKdv1.Text = 0 Then
        Else
            e.Graphics.DrawString(rsALTBELGESİTasarımSolHDAHK1, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsCHBTasarımSolHDAHK, rsCHBÜstHDAHK)
        End If
        ' The same rule ties the second caption to BKdv8 and the third to BKdv18. Each caption
        ' appears only when its tax amount is non-zero.
        If rsYEKÜNÜSTHDAHK = 0 Or BKdv8.Text = 0 Then
        Else
            e.Graphics.DrawString(rsALTYAZITasarımSolHDAHK1, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYEKÜNTasarımSolHDAHK, rsYEKÜNÜSTHDAHK)
        End If
        If rsÖDEMETasarımHDAHK = 0 Or BKdv18.Text = 0 Then
        Else
            e.Graphics.DrawString(rsALTYAZIÜstHDAHK, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsÖDEMEÜsttHDAHK, rsÖDEMETasarımHDAHK)
        End If
        If rsMALHEMCESATIRARASIHDAHK = 0 Then
        Else
            e.Graphics.DrawString(BÖdeme.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsMALHEMCESATIRÜSTHDAHK, rsMALHEMCESATIRARASIHDAHK)
        End If
        ' The previous balance is the current balance minus this invoice's total, printed as a raw
        ' Double. With Credits 1100 and BYekün "250,75", it prints "Önceki Bakiye :   849,25";
        ' other values may show more decimals because no format is applied.
        If YATAYFATURABASLANGICübaslangıcT = 0 Then
        Else
            e.Graphics.DrawString("Önceki Bakiye :   " & (Credits - BYekün.Text), _
        New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
        New System.Drawing.SolidBrush(System.Drawing.Color.Black), _
        YATAYFATURABASLANGICTaslangıcT, _
        YATAYFATURABASLANGICübaslangıcT)
        End If
        If YATAYFATURABASLANGICTasarımBackGTAciklama = 0 Then
        Else
            ' The invoice total is printed exactly as typed in BYekün, with no reformatting.
            e.Graphics.DrawString("Fatura Yekünü :   " & BYekün.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), YATAYFATURABASLANGICBackGTabAciklama, YATAYFATURABASLANGICTasarımBackGTAciklama)
        End If
        If rsCariKodu = 0 Then
        Else
            ' This prints the N2 text computed earlier, or "0" when no customer code was entered.
            e.Graphics.DrawString("Şimdiki Bakiye :   " & nablet, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsAcıklamaTasarımSolHDAHK, rsCariKodu)
        End If
        ' rsKDVTutarÜstSağHDAHK1 is a string compared with 0, so it is parsed as a number: "0"
        ' hides the line and empty text throws. The same holds for groups 2 to 5 below.
        If rsKDVTutarÜstSağHDAHK1 = 0 Then

        Else
            e.Graphics.DrawString(rsKDVTUTARTasarımSolHDAHK1, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVYÜZDESAğTasarımHDAHK1, rsKDVTutarÜstSağHDAHK1)
        End If
        If rsKDVTutarÜstSağHDAHK2 = 0 Then
        Else
            e.Graphics.DrawString(rsKDVTUTARTasarımSolHDAHK2, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVYÜZDESAğTasarımHDAHK2, rsKDVTutarÜstSağHDAHK2)
        End If
        If rsKDVTutarÜstSağHDAHK3 = 0 Then
        Else
            e.Graphics.DrawString(rsKDVTUTARTasarımSolHDAHK3, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVYÜZDESAğTasarımHDAHK3, rsKDVTutarÜstSağHDAHK3)
        End If
        If rsKDVTutarÜstSağHDAHK4 = 0 Then
        Else
            e.Graphics.DrawString(rsKDVTUTARTasarımSolHDAHK4, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVYÜZDESAğTasarımHDAHK4, rsKDVTutarÜstSağHDAHK4)
        End If
        If rsKDVTutarÜstSağHDAHK5 = 0 Then
        Else
            e.Graphics.DrawString(rsKDVTUTARTasarımSolHDAHK5, _
            New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
            New System.Drawing.SolidBrush(System.Drawing.Color.Black), _
            rsKDVYÜZDESAğTasarımHDAHK5, rsKDVTutarÜstSağHDAHK5)
        End If

        ' The landscape block repeats every item from the document number down to the five free
        ' texts for the second and third copies, with the same conditions as the first copy.
        If Giris.Fatura.Text = "A4Yatay" Then
            If rsVergiDairesiYUKARISOLCan = 0 Then
            Else
                e.Graphics.DrawString(BBelgeNo.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsVergiDairesiYUKARISOLUst + İKİNCİYATAYBASLA), rsVergiDairesiYUKARISOLCan)
            End If
            e.Graphics.DrawString(BGün.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsVergiNoYUKARISOLUst + İKİNCİYATAYBASLA), rsVergiNoYUKARISOLCan)
            e.Graphics.DrawString(BAy.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsBelgeNoYUKARISOLUst + İKİNCİYATAYBASLA), rsBelgeNoYUKARISOLCan)
            e.Graphics.DrawString(Giris.e5.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsIcerikYUKARISOLGozDegistirmeAlanTasarımCan + İKİNCİYATAYBASLA), rsIcerikYUKARISOLAsagiTasarımCan)

            If rsIcerikUrunKoduCan = 0 Then
            Else
                e.Graphics.DrawString(BGün.Text & " " & BAy.Text & Giris.e5.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsIcerikaciklamaCan + İKİNCİYATAYBASLA), rsIcerikUrunKoduCan)
            End If
            If rsTEVKİÜst = 0 Then
            Else
                e.Graphics.DrawString(BGün.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsTEVKİTasarımSolCan + İKİNCİYATAYBASLA), rsTEVKİÜst)
            End If
            If rsYEKÜNÜst = 0 Then
            Else
                e.Graphics.DrawString(BAy.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsYEKÜNTasarımSolCan + İKİNCİYATAYBASLA), rsYEKÜNÜst)
            End If
            If rsALTÜst = 0 Then
            Else
                e.Graphics.DrawString(Giris.e5.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsALTTasarımSolCan + İKİNCİYATAYBASLA), rsALTÜst)
            End If
            If rsALTBELGESİÜst = 0 Then
            Else
                e.Graphics.DrawString(BSaat.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsALTBELGESİTasarımSolCan + İKİNCİYATAYBASLA), rsALTBELGESİÜst)
            End If
            If rsAçıklamaÜst1 = 0 Then
            Else
                e.Graphics.DrawString(BAçıklama1.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsAçıklamaTasarımSolCan1 + İKİNCİYATAYBASLA), rsAçıklamaÜst1)
            End If
            If rsAçıklamaÜst2 = 0 Then
            Else
                e.Graphics.DrawString(BAçıklama2.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsAçıklamaTasarımSolCan2 + İKİNCİYATAYBASLA), rsAçıklamaÜst2)
            End If

            If rsKDVTUTARTasarımSolHDAHK = 0 Then
            Else
                e.Graphics.DrawString(rsALTBELGESİTasarımSolHDAHK, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsKDVTUTARÜstHDAHK + İKİNCİYATAYBASLA), rsKDVTUTARTasarımSolHDAHK)
            End If
            If rsKDVTutarTasarımSağHDAHK = 0 Then
            Else
                e.Graphics.DrawString(rsÖDEMETasarımSolHDAHK, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsKDVTutarÜstSağHDAHK + İKİNCİYATAYBASLA), rsKDVTutarTasarımSağHDAHK)
            End If
            If rsKDVYÜZDESAğTasarımHDAHK = 0 Then
            Else
                e.Graphics.DrawString(rsALTYAZITasarımSolHDAHK, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsKDVYÜZDEÜstHDAHK + İKİNCİYATAYBASLA), rsKDVYÜZDESAğTasarımHDAHK)
            End If
            If rsCHBÜstHDAHK = 0 Or BKdv1.Text = 0 Then
            Else
                e.Graphics.DrawString(rsALTBELGESİTasarımSolHDAHK1, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsCHBTasarımSolHDAHK + İKİNCİYATAYBASLA), rsCHBÜstHDAHK)
            End If
            If rsYEKÜNÜSTHDAHK = 0 Or BKdv8.Text = 0 Then
            Else
                e.Graphics.DrawString(rsALTYAZITasarımSolHDAHK1, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsYEKÜNTasarımSolHDAHK + İKİNCİYATAYBASLA), rsYEKÜNÜSTHDAHK)
            End If
            If rsÖDEMETasarımHDAHK = 0 Or BKdv18.Text = 0 Then
            Else
                e.Graphics.DrawString(rsALTYAZIÜstHDAHK, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsÖDEMEÜsttHDAHK + İKİNCİYATAYBASLA), rsÖDEMETasarımHDAHK)
            End If
            If rsMALHEMCESATIRARASIHDAHK = 0 Then
            Else
                e.Graphics.DrawString(BÖdeme.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsMALHEMCESATIRÜSTHDAHK + İKİNCİYATAYBASLA), rsMALHEMCESATIRARASIHDAHK)
            End If
            ' The previous-balance arithmetic is repeated for each copy, so all three show the
            ' same figure.
            If YATAYFATURABASLANGICübaslangıcT = 0 Then
            Else
                e.Graphics.DrawString("Önceki Bakiye :   " & (Credits - BYekün.Text), _
        New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
        New System.Drawing.SolidBrush(System.Drawing.Color.Black), _
        CInt(YATAYFATURABASLANGICTaslangıcT + İKİNCİYATAYBASLA), _
        YATAYFATURABASLANGICübaslangıcT)

            End If
            If YATAYFATURABASLANGICTasarımBackGTAciklama = 0 Then
            Else
                e.Graphics.DrawString("Fatura Yekünü :   " & BYekün.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(YATAYFATURABASLANGICBackGTabAciklama + İKİNCİYATAYBASLA), YATAYFATURABASLANGICTasarımBackGTAciklama)
            End If
            If rsCariKodu = 0 Then
            Else
                e.Graphics.DrawString("Şimdiki Bakiye :   " & nablet, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsAcıklamaTasarımSolHDAHK + İKİNCİYATAYBASLA), rsCariKodu)
            End If
            ' Here the string X is added to an Integer. Under Option Strict Off the string is
            ' parsed as a Double and added numerically, so "120" + 390 gives 510 rather than
            ' "120390".
            If rsKDVTutarÜstSağHDAHK1 = 0 Then
            Else
                e.Graphics.DrawString(rsKDVTUTARTasarımSolHDAHK1, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVYÜZDESAğTasarımHDAHK1 + İKİNCİYATAYBASLA, rsKDVTutarÜstSağHDAHK1)
            End If
            If rsKDVTutarÜstSağHDAHK2 = 0 Then
            Else
                e.Graphics.DrawString(rsKDVTUTARTasarımSolHDAHK2, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVYÜZDESAğTasarımHDAHK2 + İKİNCİYATAYBASLA, rsKDVTutarÜstSağHDAHK2)
            End If
            If rsKDVTutarÜstSağHDAHK3 = 0 Then
            Else
                e.Graphics.DrawString(rsKDVTUTARTasarımSolHDAHK3, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVYÜZDESAğTasarımHDAHK3 + İKİNCİYATAYBASLA, rsKDVTutarÜstSağHDAHK3)
            End If
            If rsKDVTutarÜstSağHDAHK4 = 0 Then
            Else
                e.Graphics.DrawString(rsKDVTUTARTasarımSolHDAHK4, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVYÜZDESAğTasarımHDAHK4 + İKİNCİYATAYBASLA, rsKDVTutarÜstSağHDAHK4)
            End If
            If rsKDVTutarÜstSağHDAHK5 = 0 Then
            Else
                e.Graphics.DrawString(rsKDVTUTARTasarımSolHDAHK5, _
            New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
            New System.Drawing.SolidBrush(System.Drawing.Color.Black), _
            rsKDVYÜZDESAğTasarımHDAHK5 + İKİNCİYATAYBASLA, _
            rsKDVTutarÜstSağHDAHK5)
            End If

            ' The third copy follows, using offset 775 and otherwise the same calls and tests as
            ' the second copy.
            If rsVergiDairesiYUKARISOLCan = 0 Then
            Else
                e.Graphics.DrawString(BBelgeNo.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsVergiDairesiYUKARISOLUst + aralık), rsVergiDairesiYUKARISOLCan)
            End If
            e.Graphics.DrawString(BGün.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsVergiNoYUKARISOLUst + aralık), rsVergiNoYUKARISOLCan)
            e.Graphics.DrawString(BAy.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsBelgeNoYUKARISOLUst + aralık), rsBelgeNoYUKARISOLCan)
            e.Graphics.DrawString(Giris.e5.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsIcerikYUKARISOLGozDegistirmeAlanTasarımCan + aralık), rsIcerikYUKARISOLAsagiTasarımCan)

            If rsIcerikUrunKoduCan = 0 Then
            Else
                e.Graphics.DrawString(BGün.Text & " " & BAy.Text & Giris.e5.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsIcerikaciklamaCan + aralık), rsIcerikUrunKoduCan)
            End If
            If rsTEVKİÜst = 0 Then
            Else
                e.Graphics.DrawString(BGün.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsTEVKİTasarımSolCan + aralık), rsTEVKİÜst)
            End If
            If rsYEKÜNÜst = 0 Then
            Else
                e.Graphics.DrawString(BAy.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsYEKÜNTasarımSolCan + aralık), rsYEKÜNÜst)
            End If
            If rsALTÜst = 0 Then
            Else
                e.Graphics.DrawString(Giris.e5.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsALTTasarımSolCan + aralık), rsALTÜst)
            End If
            If rsALTBELGESİÜst = 0 Then
            Else
                e.Graphics.DrawString(BSaat.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsALTBELGESİTasarımSolCan + aralık), rsALTBELGESİÜst)
            End If
            If rsAçıklamaÜst1 = 0 Then
            Else
                e.Graphics.DrawString(BAçıklama1.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsAçıklamaTasarımSolCan1 + aralık), rsAçıklamaÜst1)
            End If
            If rsAçıklamaÜst2 = 0 Then
            Else
                e.Graphics.DrawString(BAçıklama2.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsAçıklamaTasarımSolCan2 + aralık), rsAçıklamaÜst2)
            End If

            If rsKDVTUTARTasarımSolHDAHK = 0 Then
            Else
                e.Graphics.DrawString(rsALTBELGESİTasarımSolHDAHK, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsKDVTUTARÜstHDAHK + aralık), rsKDVTUTARTasarımSolHDAHK)
            End If
            If rsKDVTutarTasarımSağHDAHK = 0 Then
            Else
                e.Graphics.DrawString(rsÖDEMETasarımSolHDAHK, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsKDVTutarÜstSağHDAHK + aralık), rsKDVTutarTasarımSağHDAHK)
            End If
            If rsKDVYÜZDESAğTasarımHDAHK = 0 Then
            Else
                e.Graphics.DrawString(rsALTYAZITasarımSolHDAHK, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsKDVYÜZDEÜstHDAHK + aralık), rsKDVYÜZDESAğTasarımHDAHK)
            End If
            If rsCHBÜstHDAHK = 0 Or BKdv1.Text = 0 Then
            Else
                e.Graphics.DrawString(rsALTBELGESİTasarımSolHDAHK1, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsCHBTasarımSolHDAHK + aralık), rsCHBÜstHDAHK)
            End If
            If rsYEKÜNÜSTHDAHK = 0 Or BKdv8.Text = 0 Then
            Else
                e.Graphics.DrawString(rsALTYAZITasarımSolHDAHK1, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsYEKÜNTasarımSolHDAHK + aralık), rsYEKÜNÜSTHDAHK)
            End If
            If rsÖDEMETasarımHDAHK = 0 Or BKdv18.Text = 0 Then
            Else
                e.Graphics.DrawString(rsALTYAZIÜstHDAHK, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsÖDEMEÜsttHDAHK + aralık), rsÖDEMETasarımHDAHK)
            End If
            If rsMALHEMCESATIRARASIHDAHK = 0 Then
            Else
                e.Graphics.DrawString(BÖdeme.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsMALHEMCESATIRÜSTHDAHK + aralık), rsMALHEMCESATIRARASIHDAHK)
            End If
            If YATAYFATURABASLANGICübaslangıcT = 0 Then
            Else
                e.Graphics.DrawString("Önceki Bakiye :   " & (Credits - BYekün.Text), _
        New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
        New System.Drawing.SolidBrush(System.Drawing.Color.Black), _
        CInt(YATAYFATURABASLANGICTaslangıcT + aralık), _
        YATAYFATURABASLANGICübaslangıcT)

            End If
            If YATAYFATURABASLANGICTasarımBackGTAciklama = 0 Then
            Else
                e.Graphics.DrawString("Fatura Yekünü :   " & BYekün.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(YATAYFATURABASLANGICBackGTabAciklama + aralık), YATAYFATURABASLANGICTasarımBackGTAciklama)
            End If
            If rsCariKodu = 0 Then
            Else
                e.Graphics.DrawString("Şimdiki Bakiye :   " & nablet, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsAcıklamaTasarımSolHDAHK + aralık), rsCariKodu)
            End If
            ' The same numeric addition applies with aralık: an X of "120" becomes 895.
            If rsKDVTutarÜstSağHDAHK1 = 0 Then
            Else
                e.Graphics.DrawString(rsKDVTUTARTasarımSolHDAHK1, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVYÜZDESAğTasarımHDAHK1 + aralık, rsKDVTutarÜstSağHDAHK1)
            End If
            If rsKDVTutarÜstSağHDAHK2 = 0 Then
            Else
                e.Graphics.DrawString(rsKDVTUTARTasarımSolHDAHK2, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVYÜZDESAğTasarımHDAHK2 + aralık, rsKDVTutarÜstSağHDAHK2)
            End If
            If rsKDVTutarÜstSağHDAHK3 = 0 Then
            Else
                e.Graphics.DrawString(rsKDVTUTARTasarımSolHDAHK3, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVYÜZDESAğTasarımHDAHK3 + aralık, rsKDVTutarÜstSağHDAHK3)
            End If
            If rsKDVTutarÜstSağHDAHK4 = 0 Then
            Else
                e.Graphics.DrawString(rsKDVTUTARTasarımSolHDAHK4, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVYÜZDESAğTasarımHDAHK4 + aralık, rsKDVTutarÜstSağHDAHK4)
            End If
            If rsKDVTutarÜstSağHDAHK5 = 0 Then
            Else
                e.Graphics.DrawString(rsKDVTUTARTasarımSolHDAHK5, _
            New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
            New System.Drawing.SolidBrush(System.Drawing.Color.Black), _
            rsKDVYÜZDESAğTasarımHDAHK5 + aralık, _
            rsKDVTutarÜstSağHDAHK5)
            End If
        End If



        ' With Far alignment, the X passed to DrawString is the right edge of the text. Number
        ' columns drawn with Yen therefore line up on their last digit.
        Dim Yen As New StringFormat
        Yen.Alignment = StringAlignment.Far
        ' The invoice lines are matched by document number. The query has no ORDER BY, so line
        ' order is whatever the provider returns. Every page runs the query again and picks rows
        ' by position, so each page relies on getting the same order.
        Dim zconn111 As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim adatpercihesap11 As New OleDb.OleDbDataAdapter("select * from SFATURAH where HBELGENO = ?", zconn111)
        adatpercihesap11.SelectCommand.Parameters.AddWithValue("@HBELGENO", BBelgeNo.Text)
        zconn111.Open()
        Dim myrow11 As New System.Data.DataTable
        adatpercihesap11.Fill(myrow11)
        zconn111.Close()
        ' Each page reads lines by index from this table, so count11 sets the page count: at most
        ' 21 lines on the first page and 19 on each later page.
        Dim count11 As Integer = myrow11.Rows.Count
        ' When no lines are found, a message box appears and nothing else is drawn. HasMorePages
        ' keeps its default of False, so the job ends with the header page, and Sfatura is left
        ' unchanged.
        If count11 = 0 Or count11 = -1 Then
            MsgBox(BBelgeNo.Text & " Nolu belgenin hareketleri bulunamadı.")
        Else
            ' Static locals live as long as this form instance and keep their values between
            ' PrintPage calls and between print jobs. Sfatura is the page about to print, starting at 1.
            ' Each branch that ends the job sets it back to 1 so the next job starts on page 1.
            ' genel carries the running line total from the first page to the "Nakli Tutar" lines.
            Static Sfatura As Integer = 1
            Static genel As Double = 0
            ' teslim holds the formatted carry-forward text and is filled wherever "Nakli Tutar"
            ' is printed.
            Dim teslim As String = ""
            Dim SatırLabel As Integer
            If Sfatura = 1 Then
                ' genel is static, so it must be cleared at the start of each job. Otherwise the
                ' previous invoice's total would carry into this one.
                genel = 0
                ' SatırLabel is the number of lines printed on page one, the smaller of count11
                ' and 21. Thirty lines give 21 and twelve give 12.
                If count11 >= 21 Then SatırLabel = 21
                If count11 < 21 Then SatırLabel = count11
                Dim aci1 As Integer
                Dim aci As Integer
                ' gg counts from 1, so row gg - 1 of the zero-based table is read. aci1 starts at
                ' 0 for the first line.
                For gg = 1 To SatırLabel
                    ' Invoice-line columns 1 to 7 are read by ordinal position as text. Column 1
                    ' goes to the first position, column 2 is truncated, columns 3 and 4 go to
                    ' extra positions, and columns 5 to 7 are right-aligned numbers.
                    Dim AKRABA1 As String = myrow11.Rows(gg - 1).ItemArray(1).ToString
                    Dim AKRABA2 As String = myrow11.Rows(gg - 1).ItemArray(2).ToString
                    Dim AKRABA3 As String = myrow11.Rows(gg - 1).ItemArray(3).ToString
                    Dim AKRABA4 As String = myrow11.Rows(gg - 1).ItemArray(4).ToString
                    Dim AKRABA5 As String = myrow11.Rows(gg - 1).ItemArray(5).ToString
                    ' MiktarDetayı sets the decimal places for column 5. With "3", the value 2.5
                    ' becomes "2,500" under Turkish settings. CSng keeps only about seven
                    ' significant digits, so very large values lose their last digits.
                    If MiktarDetayı.Text = "" Then
                    Else
                        ' Once formatted, a zero becomes text such as "0,000", so the "0" tests
                        ' below no longer match it, and that line's three number columns print.
                        ' When MiktarDetayı is empty, a zero stays "0" and those columns are
                        ' hidden.
                        AKRABA5 = CSng(AKRABA5).ToString("N" & MiktarDetayı.Text)
                    End If

                    Dim AKRABA6 As String = myrow11.Rows(gg - 1).ItemArray(6).ToString
                    Dim AKRABA7 As String = myrow11.Rows(gg - 1).ItemArray(7).ToString
                    ' Column 6 gets four decimals, so 12.5 becomes "12,5000". When column 98 of
                    ' the design is 2, that text is parsed back under the current culture and
                    ' reformatted as "12,50".
                    AKRABA6 = CDbl(AKRABA6).ToString("N4")
                    If rsYÜKSEKLİKA5YATAY = 2 Then AKRABA6 = CDbl(AKRABA6).ToString("N2")
                    ' The "0,00" tests below only match where the current culture uses a decimal
                    ' comma. Elsewhere a zero amount formats as "0.00" and the currency symbol
                    ' would still print.
                    AKRABA7 = CDbl(AKRABA7).ToString("N2")

                    ' aci1 is added to every Y, so each line sits 20 units below the previous one.
                    ' The third line lands 40 units below the design Y.
                    If rsYUKARISAGüstBELGENOTasarımHDAHK = 0 Then
                    Else
                        e.Graphics.DrawString(AKRABA1, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBelgeNoHDAHK, rsYUKARISAGüstBELGENOTasarımHDAHK + aci1)
                    End If
                    ' Only the first 40 characters of column 2 print on this page. Mid returns the
                    ' whole string when it is shorter.
                    AKRABA2 = Mid(AKRABA2, 1, 40)
                    e.Graphics.DrawString(AKRABA2, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETARIHÜstHDAHK, rsYUKARISAGüstBELGETARIHÜstTasarımHDAHK + aci1)
                    ' A column 5 text of exactly "0" hides the three number columns of that line,
                    ' leaving only its text columns.
                    If AKRABA5 = "0" Then
                    Else
                        e.Graphics.DrawString(AKRABA5, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGESAATHDAHK, rsYUKARISAGüstBELGESAATTasarımHDAHK + aci1, Yen)
                    End If
                    If AKRABA5 = "0" Then
                    Else
                        e.Graphics.DrawString(AKRABA6, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETURÜHDAHK, rsYUKARISAGüstBELGETURÜTasarımHDAHK + aci1, Yen)
                    End If
                    If AKRABA5 = "0" Then
                    Else
                        e.Graphics.DrawString(AKRABA7, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETÜRTemsilciHDAHK, rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK + aci1, Yen)
                    End If

                    ' The currency symbol goes 10 units right of the right edge of the number.
                    ' Both symbol checks test the amount in column 7, so a line with a zero amount
                    ' shows no symbol beside its price either.
                    If Form.Text = "1 - DOVİZLİ(USD)" Then
                        If rsYUKARISAGüstBELGETURÜTasarımHDAHK = 0 Or AKRABA7 = "0,00" Then
                        Else
                            e.Graphics.DrawString("$", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETURÜHDAHK + 10, rsYUKARISAGüstBELGETURÜTasarımHDAHK + aci1)
                        End If
                        If rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK = 0 Or AKRABA7 = "0,00" Then
                        Else
                            e.Graphics.DrawString("$", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETÜRTemsilciHDAHK + 10, rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK + aci1)
                        End If
                    End If
                    If Form.Text = "2 - DOVİZLİ(EURO)" Then
                        If rsYUKARISAGüstBELGETURÜTasarımHDAHK = 0 Or AKRABA7 = "0,00" Then
                        Else
                            e.Graphics.DrawString("€", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETURÜHDAHK + 10, rsYUKARISAGüstBELGETURÜTasarımHDAHK + aci1)
                        End If
                        If rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK = 0 Or AKRABA7 = "0,00" Then
                        Else
                            e.Graphics.DrawString("€", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETÜRTemsilciHDAHK + 10, rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK + aci1)
                        End If
                    End If
                    ' Column 4 is placed by design columns 69 and 70, and column 3 by 80 and 81.
                    ' Each is hidden when its design Y is zero.
                    If rsOLUSTURMATARIHIALTTasarımHDAHK = 0 Then
                    Else
                        e.Graphics.DrawString(AKRABA4, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsOLUSTURMATARIHIALTÜstHDAHK, rsOLUSTURMATARIHIALTTasarımHDAHK + aci1)
                    End If
                    If rsOLUSTURMATARIHIALTÜstHDAHK1 = 0 Then
                    Else
                        e.Graphics.DrawString(AKRABA3, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsOLUSTURMATARIHIALTÜstHDAHK2, rsOLUSTURMATARIHIALTÜstHDAHK1 + aci1)
                    End If
                    ' For A4Yatay, the whole line (text, numbers and currency symbols) is repeated
                    ' for the two extra copies at the same row offset.
                    If Giris.Fatura.Text = "A4Yatay" Then
                        If rsYUKARISAGüstBELGENOTasarımHDAHK = 0 Then
                        Else
                            e.Graphics.DrawString(AKRABA1, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsYUKARISAGüstBelgeNoHDAHK + İKİNCİYATAYBASLA), rsYUKARISAGüstBELGENOTasarımHDAHK + aci1)
                        End If
                        e.Graphics.DrawString(AKRABA2, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsYUKARISAGüstBELGETARIHÜstHDAHK + İKİNCİYATAYBASLA), rsYUKARISAGüstBELGETARIHÜstTasarımHDAHK + aci1)
                        If AKRABA5 = "0" Then
                        Else
                            e.Graphics.DrawString(AKRABA5, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsYUKARISAGüstBELGESAATHDAHK + İKİNCİYATAYBASLA), rsYUKARISAGüstBELGESAATTasarımHDAHK + aci1, Yen)
                        End If
                        If AKRABA5 = "0" Then
                        Else
                            e.Graphics.DrawString(AKRABA6, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsYUKARISAGüstBELGETURÜHDAHK + İKİNCİYATAYBASLA), rsYUKARISAGüstBELGETURÜTasarımHDAHK + aci1, Yen)
                        End If
                        If AKRABA5 = "0" Then
                        Else
                            e.Graphics.DrawString(AKRABA7, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsYUKARISAGüstBELGETÜRTemsilciHDAHK + İKİNCİYATAYBASLA), rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK + aci1, Yen)
                        End If
                        If Form.Text = "1 - DOVİZLİ(USD)" Then
                            If rsYUKARISAGüstBELGETURÜTasarımHDAHK = 0 Or AKRABA7 = "0,00" Then
                            Else
                                e.Graphics.DrawString("$", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETURÜHDAHK + 10 + İKİNCİYATAYBASLA, rsYUKARISAGüstBELGETURÜTasarımHDAHK + aci1)
                            End If
                            If rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK = 0 Or AKRABA7 = "0,00" Then
                            Else
                                e.Graphics.DrawString("$", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETÜRTemsilciHDAHK + 10 + İKİNCİYATAYBASLA, rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK + aci1)
                            End If
                        End If
                        If Form.Text = "2 - DOVİZLİ(EURO)" Then
                            If rsYUKARISAGüstBELGETURÜTasarımHDAHK = 0 Or AKRABA7 = "0,00" Then
                            Else
                                e.Graphics.DrawString("€", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETURÜHDAHK + 10 + İKİNCİYATAYBASLA, rsYUKARISAGüstBELGETURÜTasarımHDAHK + aci1)
                            End If
                            If rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK = 0 Or AKRABA7 = "0,00" Then
                            Else
                                e.Graphics.DrawString("€", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETÜRTemsilciHDAHK + 10 + İKİNCİYATAYBASLA, rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK + aci1)
                            End If
                        End If
                        If rsOLUSTURMATARIHIALTTasarımHDAHK = 0 Then
                        Else
                            e.Graphics.DrawString(AKRABA4, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsOLUSTURMATARIHIALTÜstHDAHK + İKİNCİYATAYBASLA), rsOLUSTURMATARIHIALTTasarımHDAHK + aci1)
                        End If
                        If rsOLUSTURMATARIHIALTÜstHDAHK1 = 0 Then
                        Else
                            e.Graphics.DrawString(AKRABA3, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsOLUSTURMATARIHIALTÜstHDAHK2 + İKİNCİYATAYBASLA), rsOLUSTURMATARIHIALTÜstHDAHK1 + aci1)
                        End If
                        If rsYUKARISAGüstBELGENOTasarımHDAHK = 0 Then
                        Else
                            e.Graphics.DrawString(AKRABA1, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsYUKARISAGüstBelgeNoHDAHK + aralık), rsYUKARISAGüstBELGENOTasarımHDAHK + aci1)
                        End If
                        e.Graphics.DrawString(AKRABA2, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsYUKARISAGüstBELGETARIHÜstHDAHK + aralık), rsYUKARISAGüstBELGETARIHÜstTasarımHDAHK + aci1)
                        If AKRABA5 = "0" Then
                        Else
                            e.Graphics.DrawString(AKRABA5, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsYUKARISAGüstBELGESAATHDAHK + aralık), rsYUKARISAGüstBELGESAATTasarımHDAHK + aci1, Yen)
                        End If
                        If AKRABA5 = "0" Then
                        Else
                            e.Graphics.DrawString(AKRABA6, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsYUKARISAGüstBELGETURÜHDAHK + aralık), rsYUKARISAGüstBELGETURÜTasarımHDAHK + aci1, Yen)
                        End If
                        If AKRABA5 = "0" Then
                        Else
                            e.Graphics.DrawString(AKRABA7, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsYUKARISAGüstBELGETÜRTemsilciHDAHK + aralık), rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK + aci1, Yen)
                        End If
                        If Form.Text = "1 - DOVİZLİ(USD)" Then
                            If rsYUKARISAGüstBELGETURÜTasarımHDAHK = 0 Or AKRABA7 = "0,00" Then
                            Else
                                e.Graphics.DrawString("$", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETURÜHDAHK + 10 + aralık, rsYUKARISAGüstBELGETURÜTasarımHDAHK + aci1)
                            End If
                            If rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK = 0 Or AKRABA7 = "0,00" Then
                            Else
                                e.Graphics.DrawString("$", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETÜRTemsilciHDAHK + 10 + aralık, rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK + aci1)
                            End If
                        End If
                        If Form.Text = "2 - DOVİZLİ(EURO)" Then
                            If rsYUKARISAGüstBELGETURÜTasarımHDAHK = 0 Or AKRABA7 = "0,00" Then
                            Else
                                e.Graphics.DrawString("€", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETURÜHDAHK + 10 + aralık, rsYUKARISAGüstBELGETURÜTasarımHDAHK + aci1)
                            End If
                            If rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK = 0 Or AKRABA7 = "0,00" Then
                            Else
                                e.Graphics.DrawString("€", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETÜRTemsilciHDAHK + 10 + aralık, rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK + aci1)
                            End If
                        End If
                        If rsOLUSTURMATARIHIALTTasarımHDAHK = 0 Then
                        Else
                            e.Graphics.DrawString(AKRABA4, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsOLUSTURMATARIHIALTÜstHDAHK + aralık), rsOLUSTURMATARIHIALTTasarımHDAHK + aci1)
                        End If
                        If rsOLUSTURMATARIHIALTÜstHDAHK1 = 0 Then
                        Else
                            e.Graphics.DrawString(AKRABA3, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsOLUSTURMATARIHIALTÜstHDAHK2 + aralık), rsOLUSTURMATARIHIALTÜstHDAHK1 + aci1)
                        End If

                    End If
                    ' The carry-forward total adds the two-decimal amounts as printed, so it
                    ' matches the printed figures. Lines whose quantity was hidden still add their
                    ' amount. For example, 100,00 and 250,50 make 350,50.
                    genel += CDbl(AKRABA7)
                    ' The row pitch is fixed at 20. After 21 lines aci1 is 420, which puts the
                    ' "Nakli Tutar" line directly below the last printed line.
                    aci1 = aci1 + 20
                    aci += gg
                Next
                ' With fewer than 21 lines, the whole invoice fits on page one and the totals
                ' print here. With exactly 21, it takes the else branch, and page two prints only
                ' the carried total and the totals block, because its line loop runs from 22 to 21
                ' and does nothing.
                If count11 < 21 Then
                    If rsMALHEMCESonu = 0 Then
                    Else
                        ' Each total is right-aligned at its design X and hidden when its design Y
                        ' is zero. BToplam, Bİskonto, BNetToplam and BKDV are printed as their
                        ' text boxes show them.
                        e.Graphics.DrawString(BToplam.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                            New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsMALHEMCEBASI, rsMALHEMCESonu, Yen)
                    End If
                    If rsVERGIDAIRESIÜstSAGHDAHK = 0 Then
                    Else
                        e.Graphics.DrawString(Bİskonto.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                            New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsVERGIDAIRESISAGHDAHK, rsVERGIDAIRESIÜstSAGHDAHK, Yen)
                    End If
                    If rsVERGIDAIRESIÜstDIGERHDAHK = 0 Then
                    Else
                        e.Graphics.DrawString(BNetToplam.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                            New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsVERGIDAIRESIDIGERHDAHK, rsVERGIDAIRESIÜstDIGERHDAHK, Yen)
                    End If
                    If rsKDVTUTARÜst = 0 Then
                    Else
                        e.Graphics.DrawString(BKDV.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                            New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVTUTARTasarımSolCan, rsKDVTUTARÜst, Yen)
                    End If
                    ' The three tax-rate amounts each print only when their text box parses to a
                    ' non-zero number. As above, empty text in those boxes throws.
                    If rsVERGIDAIRESIÜstSAGHDAHK1 = 0 Or BKdv1.Text = 0 Then
                    Else
                        e.Graphics.DrawString(BKdv1.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                            New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsVERGIDAIRESISAGHDAHK1, rsVERGIDAIRESIÜstSAGHDAHK1, Yen)
                    End If
                    If rsVERGIDAIRESIÜstSAGHDAHK2 = 0 Or BKdv8.Text = 0 Then
                    Else
                        e.Graphics.DrawString(BKdv8.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                            New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsVERGIDAIRESISAGHDAHK2, rsVERGIDAIRESIÜstSAGHDAHK2, Yen)
                    End If
                    If rsÖDEMETasarımSAGTEVKIFATHDAHK = 0 Or BKdv18.Text = 0 Then
                    Else
                        e.Graphics.DrawString(BKdv18.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsÖDEMEÜstSAGTEVKIFATHDAHK, rsÖDEMETasarımSAGTEVKIFATHDAHK, Yen)
                    End If
                    ' BTevkifat depends only on its design Y. Its text is not tested, so a zero
                    ' amount still prints.
                    If rsVERGIDAIRESIÜstSAGTEVKIFATHDAHK = 0 Then
                    Else
                        e.Graphics.DrawString(BTevkifat.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                        New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsVERGIDAIRESISAGTEVKIFATHDAHK, rsVERGIDAIRESIÜstSAGTEVKIFATHDAHK, Yen)
                    End If
                    If rsKDV1Üst = 0 Then
                    Else
                        e.Graphics.DrawString(BYekün.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                       New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDV1Tasarım, rsKDV1Üst, Yen)
                    End If
                    ' yyekün is drawn without Yen, so its X is the left edge rather than the right
                    ' edge, unlike the other totals.
                    If rsKDV8Üst = 0 Then
                    Else
                        e.Graphics.DrawString(yyekün.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                         New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDV8Tasarım, rsKDV8Üst)
                    End If
                    ' The ÖTV line needs both a non-zero design Y (a string parsed as a number)
                    ' and a non-zero OTVTUTAR amount. The label text is fixed in code.
                    If rstasarımSAG = 0 Or OTVTUTAR.Text = 0 Then
                    Else
                        e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                     New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsOTVTasarımSAG, rstasarımSAG, Yen)
                    End If
                    ' For the dollar and euro types, a symbol goes 10 units right of the subtotal,
                    ' the KDV amount and the grand total, and only where those totals are shown.
                    If Form.Text = "1 - DOVİZLİ(USD)" Then

                        If rsMALHEMCESonu = 0 Then
                        Else
                            e.Graphics.DrawString("$", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsMALHEMCEBASI + 10, rsMALHEMCESonu)
                        End If

                        If rsKDVTUTARÜst = 0 Then
                        Else
                            e.Graphics.DrawString("$", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVTUTARTasarımSolCan + 10, rsKDVTUTARÜst)
                        End If
                        If rsKDV1Üst = 0 Then
                        Else
                            e.Graphics.DrawString("$", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDV1Tasarım + 10, rsKDV1Üst)
                        End If

                    End If
                    If Form.Text = "2 - DOVİZLİ(EURO)" Then
                        If rsMALHEMCESonu = 0 Then
                        Else
                            e.Graphics.DrawString("€", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsMALHEMCEBASI + 10, rsMALHEMCESonu)
                        End If

                        If rsKDVTUTARÜst = 0 Then
                        Else
                            e.Graphics.DrawString("€", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVTUTARTasarımSolCan + 10, rsKDVTUTARÜst)
                        End If
                        If rsKDV1Üst = 0 Then
                        Else
                            e.Graphics.DrawString("€", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDV1Tasarım + 10, rsKDV1Üst)
                        End If

                    End If
                    ' For A4Yatay, the totals and their symbols are repeated at offsets 390 and
                    ' 775, with the same tests as the first copy.
                    If Giris.Fatura.Text = "A4Yatay" Then
                        If rsMALHEMCESonu = 0 Then
                        Else
                            e.Graphics.DrawString(BToplam.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsMALHEMCEBASI + İKİNCİYATAYBASLA), rsMALHEMCESonu, Yen)
                        End If
                        If rsVERGIDAIRESIÜstSAGHDAHK = 0 Then
                        Else
                            e.Graphics.DrawString(Bİskonto.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsVERGIDAIRESISAGHDAHK + İKİNCİYATAYBASLA), rsVERGIDAIRESIÜstSAGHDAHK, Yen)
                        End If
                        If rsVERGIDAIRESIÜstDIGERHDAHK = 0 Then
                        Else
                            e.Graphics.DrawString(BNetToplam.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsVERGIDAIRESIDIGERHDAHK + İKİNCİYATAYBASLA), rsVERGIDAIRESIÜstDIGERHDAHK, Yen)
                        End If
                        If rsKDVTUTARÜst = 0 Then
                        Else
                            e.Graphics.DrawString(BKDV.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsKDVTUTARTasarımSolCan + İKİNCİYATAYBASLA), rsKDVTUTARÜst, Yen)
                        End If
                        If rsVERGIDAIRESIÜstSAGHDAHK1 = 0 Or BKdv1.Text = 0 Then
                        Else
                            e.Graphics.DrawString(BKdv1.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsVERGIDAIRESISAGHDAHK1 + İKİNCİYATAYBASLA), rsVERGIDAIRESIÜstSAGHDAHK1, Yen)
                        End If
                        If rsVERGIDAIRESIÜstSAGHDAHK2 = 0 Or BKdv8.Text = 0 Then
                        Else
                            e.Graphics.DrawString(BKdv8.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsVERGIDAIRESISAGHDAHK2 + İKİNCİYATAYBASLA), rsVERGIDAIRESIÜstSAGHDAHK2, Yen)
                        End If
                        If rsÖDEMETasarımSAGTEVKIFATHDAHK = 0 Or BKdv18.Text = 0 Then
                        Else
                            e.Graphics.DrawString(BKdv18.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                    New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsÖDEMEÜstSAGTEVKIFATHDAHK + İKİNCİYATAYBASLA), rsÖDEMETasarımSAGTEVKIFATHDAHK, Yen)
                        End If
                        If rsVERGIDAIRESIÜstSAGTEVKIFATHDAHK = 0 Then
                        Else
                            e.Graphics.DrawString(BTevkifat.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                            New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsVERGIDAIRESISAGTEVKIFATHDAHK + İKİNCİYATAYBASLA), rsVERGIDAIRESIÜstSAGTEVKIFATHDAHK, Yen)
                        End If
                        If rsKDV1Üst = 0 Then
                        Else
                            e.Graphics.DrawString(BYekün.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                           New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsKDV1Tasarım + İKİNCİYATAYBASLA), rsKDV1Üst, Yen)
                        End If
                        If rsKDV8Üst = 0 Then
                        Else
                            e.Graphics.DrawString(yyekün.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                             New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsKDV8Tasarım + İKİNCİYATAYBASLA), rsKDV8Üst)
                        End If
                        If rstasarımSAG = 0 Or OTVTUTAR.Text = 0 Then
                        Else
                            e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                         New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsOTVTasarımSAG + İKİNCİYATAYBASLA, rstasarımSAG, Yen)
                        End If


                        If Form.Text = "1 - DOVİZLİ(USD)" Then

                            If rsMALHEMCESonu = 0 Then
                            Else
                                e.Graphics.DrawString("$", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsMALHEMCEBASI + 10 + İKİNCİYATAYBASLA, rsMALHEMCESonu)
                            End If

                            If rsKDVTUTARÜst = 0 Then
                            Else
                                e.Graphics.DrawString("$", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVTUTARTasarımSolCan + 10 + İKİNCİYATAYBASLA, rsKDVTUTARÜst)
                            End If
                            If rsKDV1Üst = 0 Then
                            Else
                                e.Graphics.DrawString("$", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDV1Tasarım + 10 + İKİNCİYATAYBASLA, rsKDV1Üst)
                            End If

                        End If
                        If Form.Text = "2 - DOVİZLİ(EURO)" Then
                            If rsMALHEMCESonu = 0 Then
                            Else
                                e.Graphics.DrawString("€", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsMALHEMCEBASI + 10 + İKİNCİYATAYBASLA, rsMALHEMCESonu)
                            End If

                            If rsKDVTUTARÜst = 0 Then
                            Else
                                e.Graphics.DrawString("€", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVTUTARTasarımSolCan + 10 + İKİNCİYATAYBASLA, rsKDVTUTARÜst)
                            End If
                            If rsKDV1Üst = 0 Then
                            Else
                                e.Graphics.DrawString("€", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDV1Tasarım + 10 + İKİNCİYATAYBASLA, rsKDV1Üst)
                            End If

                        End If
                        If rsMALHEMCESonu = 0 Then
                        Else
                            e.Graphics.DrawString(BToplam.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsMALHEMCEBASI + aralık), rsMALHEMCESonu, Yen)
                        End If
                        If rsVERGIDAIRESIÜstSAGHDAHK = 0 Then
                        Else
                            e.Graphics.DrawString(Bİskonto.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsVERGIDAIRESISAGHDAHK + aralık), rsVERGIDAIRESIÜstSAGHDAHK, Yen)
                        End If
                        If rsVERGIDAIRESIÜstDIGERHDAHK = 0 Then
                        Else
                            e.Graphics.DrawString(BNetToplam.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsVERGIDAIRESIDIGERHDAHK + aralık), rsVERGIDAIRESIÜstDIGERHDAHK, Yen)
                        End If
                        If rsKDVTUTARÜst = 0 Then
                        Else
                            e.Graphics.DrawString(BKDV.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsKDVTUTARTasarımSolCan + aralık), rsKDVTUTARÜst, Yen)
                        End If
                        If rsVERGIDAIRESIÜstSAGHDAHK1 = 0 Or BKdv1.Text = 0 Then
                        Else
                            e.Graphics.DrawString(BKdv1.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsVERGIDAIRESISAGHDAHK1 + aralık), rsVERGIDAIRESIÜstSAGHDAHK1, Yen)
                        End If
                        If rsVERGIDAIRESIÜstSAGHDAHK2 = 0 Or BKdv8.Text = 0 Then
                        Else
                            e.Graphics.DrawString(BKdv8.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsVERGIDAIRESISAGHDAHK2 + aralık), rsVERGIDAIRESIÜstSAGHDAHK2, Yen)
                        End If
                        If rsÖDEMETasarımSAGTEVKIFATHDAHK = 0 Or BKdv18.Text = 0 Then
                        Else
                            e.Graphics.DrawString(BKdv18.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                    New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsÖDEMEÜstSAGTEVKIFATHDAHK + aralık), rsÖDEMETasarımSAGTEVKIFATHDAHK, Yen)
                        End If
                        If rsVERGIDAIRESIÜstSAGTEVKIFATHDAHK = 0 Then
                        Else
                            e.Graphics.DrawString(BTevkifat.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                            New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsVERGIDAIRESISAGTEVKIFATHDAHK + aralık), rsVERGIDAIRESIÜstSAGTEVKIFATHDAHK, Yen)
                        End If
                        If rsKDV1Üst = 0 Then
                        Else
                            e.Graphics.DrawString(BYekün.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                           New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsKDV1Tasarım + aralık), rsKDV1Üst, Yen)
                        End If
                        If rsKDV8Üst = 0 Then
                        Else
                            e.Graphics.DrawString(yyekün.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                             New System.Drawing.SolidBrush(System.Drawing.Color.Black), CInt(rsKDV8Tasarım + aralık), rsKDV8Üst)
                        End If
                        If rstasarımSAG = 0 Or OTVTUTAR.Text = 0 Then
                        Else
                            e.Graphics.DrawString("Ötv % 6,7 :      " & OTVTUTAR.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), _
                                         New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsOTVTasarımSAG + aralık, rstasarımSAG, Yen)
                        End If

                    ' These currency blocks are still inside the A4Yatay block. The End If after
                    ' the euro block closes it, so third-copy symbols print only on the landscape
                    ' layout.
                    If Form.Text = "1 - DOVİZLİ(USD)" Then

                        If rsMALHEMCESonu = 0 Then
                        Else
                            e.Graphics.DrawString("$", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsMALHEMCEBASI + 10 + aralık, rsMALHEMCESonu)
                        End If

                        If rsKDVTUTARÜst = 0 Then
                        Else
                            e.Graphics.DrawString("$", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVTUTARTasarımSolCan + 10 + aralık, rsKDVTUTARÜst)
                        End If
                        If rsKDV1Üst = 0 Then
                        Else
                            e.Graphics.DrawString("$", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDV1Tasarım + 10 + aralık, rsKDV1Üst)
                        End If

                    End If
                    If Form.Text = "2 - DOVİZLİ(EURO)" Then
                        If rsMALHEMCESonu = 0 Then
                        Else
                            e.Graphics.DrawString("€", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsMALHEMCEBASI + 10 + aralık, rsMALHEMCESonu)
                        End If

                        If rsKDVTUTARÜst = 0 Then
                        Else
                            e.Graphics.DrawString("€", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVTUTARTasarımSolCan + 10 + aralık, rsKDVTUTARÜst)
                        End If
                        If rsKDV1Üst = 0 Then
                        Else
                            e.Graphics.DrawString("€", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDV1Tasarım + 10 + aralık, rsKDV1Üst)
                        End If

                    End If
                    End If
                Else
                    e.Graphics.DrawString("Nakli Tutar", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETARIHÜstHDAHK, rsYUKARISAGüstBELGETARIHÜstTasarımHDAHK + aci1)
                    teslim = genel.ToString("N2")
                    e.Graphics.DrawString(teslim, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETÜRTemsilciHDAHK, rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK + aci1, Yen)
                End If
                ' Moving to 2 means the next call prints the first continuation page. When
                ' everything fit on page one, the counter goes straight back to 1 and the job
                ' ends, so a 12-line invoice is one page and a 30-line one asks for a second.
                Sfatura = Sfatura + 1
                If Sfatura = 2 And count11 < 21 Then
                    Sfatura = 1

                    e.HasMorePages = False

                Else
                    e.HasMorePages = True
                End If
            ElseIf Sfatura = 2 And count11 < 21 Then
                Sfatura = 1

                e.HasMorePages = False
            ElseIf Sfatura >= 2 Then
                ' Each continuation page reads up to 19 rows. The first one runs gg from 22 to at
                ' most 40, so it reads rows at indexes 21 to 39; the next one starts at index 40.
                Dim ilkSatır As Integer = 22 + 19 * (Sfatura - 2)
                ' SatırLabel is the last 1-based line number printed on this page. With 50 lines,
                ' page 2 prints 22 to 40 and page 3 prints 41 to 50, because 50 is below 41 + 18.
                If count11 >= ilkSatır + 18 Then SatırLabel = ilkSatır + 18
                If count11 < ilkSatır + 18 Then SatırLabel = count11
                ' The carried-in total prints 20 units above the first line's Y, in the row just
                ' above where this page's lines begin.
                e.Graphics.DrawString("Nakli Tutar", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETARIHÜstHDAHK, rsYUKARISAGüstBELGETARIHÜstTasarımHDAHK - 20)
                teslim = genel.ToString("N2")
                e.Graphics.DrawString(teslim, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETÜRTemsilciHDAHK, rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK - 20, Yen)
                ' g restarts at 0 on every call, so each continuation page starts its lines at the
                ' design Y again.
                Dim g As Integer
                Dim H As Integer

                For gg = ilkSatır To SatırLabel
                    ' The variable names differ from the first page, but the mapping is the same:
                    ' column 1 goes to the first position, 2 to the description position, 5, 6 and
                    ' 7 to the number columns, and 4 and 3 to the two extra positions.
                    Dim akraba3 As String = myrow11.Rows(gg - 1).ItemArray(1).ToString
                    Dim akraba4 As String = myrow11.Rows(gg - 1).ItemArray(2).ToString
                    Dim AKRABA1 As String = myrow11.Rows(gg - 1).ItemArray(3).ToString
                    Dim akraba2 As String = myrow11.Rows(gg - 1).ItemArray(4).ToString
                    Dim akraba8 As String = myrow11.Rows(gg - 1).ItemArray(5).ToString
                    Dim akraba6 As String = myrow11.Rows(gg - 1).ItemArray(6).ToString
                    Dim akraba7 As String = myrow11.Rows(gg - 1).ItemArray(7).ToString
                    ' Continuation pages differ from page one. Column 6 always gets two decimals,
                    ' column 5 prints unformatted, the description is not truncated, zero lines
                    ' are not hidden, and there are no currency symbols or landscape copies.
                    akraba6 = CDbl(akraba6).ToString("N2")
                    akraba7 = CDbl(akraba7).ToString("N2")

                    If rsYUKARISAGüstBELGENOTasarımHDAHK = 0 Then
                    Else
                        e.Graphics.DrawString(akraba3, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBelgeNoHDAHK, rsYUKARISAGüstBELGENOTasarımHDAHK + g)
                    End If
                    e.Graphics.DrawString(akraba4, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETARIHÜstHDAHK, rsYUKARISAGüstBELGETARIHÜstTasarımHDAHK + g)
                    e.Graphics.DrawString(akraba8, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGESAATHDAHK, rsYUKARISAGüstBELGESAATTasarımHDAHK + g, Yen)
                    e.Graphics.DrawString(akraba6, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETURÜHDAHK, rsYUKARISAGüstBELGETURÜTasarımHDAHK + g, Yen)
                    e.Graphics.DrawString(akraba7, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETÜRTemsilciHDAHK, rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK + g, Yen)
                    If rsOLUSTURMATARIHIALTTasarımHDAHK = 0 Then
                    Else
                        e.Graphics.DrawString(akraba2, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsOLUSTURMATARIHIALTÜstHDAHK, rsOLUSTURMATARIHIALTTasarımHDAHK + g)
                    End If
                    If rsOLUSTURMATARIHIALTÜstHDAHK1 = 0 Then
                    Else
                        e.Graphics.DrawString(AKRABA1, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsOLUSTURMATARIHIALTÜstHDAHK2, rsOLUSTURMATARIHIALTÜstHDAHK1 + g)
                    End If
                    ' genel keeps accumulating across pages, so the total carried to the next page
                    ' covers every line printed so far.
                    genel += CDbl(akraba7)
                    g = g + 20
                    H = H + gg
                Next
                ' When lines remain, the total goes one row below the last line, the counter
                ' advances and the next page is requested. Exit Sub skips the totals and the
                ' reset, so both happen only on the final page.
                If count11 > SatırLabel Then
                    e.Graphics.DrawString("Nakli Tutar", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETARIHÜstHDAHK, rsYUKARISAGüstBELGETARIHÜstTasarımHDAHK + g)
                    teslim = genel.ToString("N2")
                    e.Graphics.DrawString(teslim, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsYUKARISAGüstBELGETÜRTemsilciHDAHK, rsYUKARISAGüstBELGETÜRTemsilciTasarımHDAHK + g, Yen)
                    Sfatura = Sfatura + 1
                    e.HasMorePages = True
                    Exit Sub
                End If
                ' On the last continuation page, the totals form a fixed stack 20 units apart
                ' starting at the design point of columns 40 and 41. With a Y of 900, the rows
                ' fall at 900, 920, 940, 960, 980 and 1000.
                e.Graphics.DrawString(BToplam.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsMALHEMCEBASI, rsMALHEMCESonu, Yen)
                e.Graphics.DrawString(Bİskonto.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsMALHEMCEBASI, rsMALHEMCESonu + 20, Yen)
                e.Graphics.DrawString(BNetToplam.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsMALHEMCEBASI, rsMALHEMCESonu + 40, Yen)
                e.Graphics.DrawString(BKDV.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVTUTARTasarımSolCan, rsMALHEMCESonu + 60, Yen)
                e.Graphics.DrawString(BTevkifat.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDVTUTARTasarımSolCan, rsMALHEMCESonu + 80, Yen)
                e.Graphics.DrawString(BYekün.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDV1Tasarım, rsMALHEMCESonu + 100, Yen)
                ' yyekün is the one total here that still uses its own design position, columns 46
                ' and 47, and it is drawn left-aligned.
                e.Graphics.DrawString(yyekün.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsKDV8Tasarım, rsKDV8Üst)
                ' The captions are fixed in code and drawn 200 units left of the amounts' right
                ' edge, on the same rows. The KDV and withholding captions do not depend on the
                ' invoice's actual rates.
                e.Graphics.DrawString("Toplam", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsMALHEMCEBASI - 200, rsMALHEMCESonu)
                e.Graphics.DrawString("İskonto", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsMALHEMCEBASI - 200, rsMALHEMCESonu + 20)
                e.Graphics.DrawString("NetToplam", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsMALHEMCEBASI - 200, rsMALHEMCESonu + 40)
                e.Graphics.DrawString("Kdv % 18", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsMALHEMCEBASI - 200, rsMALHEMCESonu + 60)
                e.Graphics.DrawString("Tevkifat 5/10", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsMALHEMCEBASI - 200, rsMALHEMCESonu + 80)
                e.Graphics.DrawString("Yekün", New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsMALHEMCEBASI - 200, rsMALHEMCESonu + 100)
                ' KISKTUTAR shares the discount row, 400 units left of the amounts' right edge and
                ' right-aligned.
                e.Graphics.DrawString(KISKTUTAR.Text, New System.Drawing.Font(YaziTipi, BOYUT, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), rsMALHEMCEBASI - 400, rsMALHEMCESonu + 20, Yen)
                ' The job is finished, so the counter goes back to 1 for the next print, and no
                ' further page is requested.
                Sfatura = 1
                e.HasMorePages = False
            End If
        End If

    End Sub
End Class
