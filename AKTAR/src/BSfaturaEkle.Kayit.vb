' Saves a barcoded sales invoice into an Access database through OLE DB, then prepares the form
' for the next document. KAYDET_Click and ÖNİZLEME_Click write the same three records in the same
' order. First comes the header row in SFATURAB. Next, the line rows already stored in SFATURAH
' under that document number are copied into FIS_STOK as stock movements. Last comes one ledger
' row in FIS_CARI, numbered one past the current maximum. After saving, the save path moves to the
' next barcoded document number and resets the fields, while the preview path prints and returns
' to Giris. BCariKodu_KeyDown fills customer fields from CARI, and the close and cancel handlers
' delete rows tied to the current document number, each step opening its own connection to
' DATA.mdb.
Imports System.Data.OleDb

Partial Public Class BSfaturaEkle
    Inherits System.Windows.Forms.Form

    '***********************************************************
    ' BELGEYİ KAYDET BUTONU CODE
    '***********************************************************

    Private Sub KAYDET_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KAYDET.Click

        ' These checks run before any database write, so an empty document number, customer code
        ' or grand total stops the save with nothing inserted; only the empty string is rejected,
        ' so a box holding a space passes.
        If BBelgeNo.Text = "" Then
            MsgBox("Dikkat.BelgeNo boş olamaz.")
            BBelgeNo.Select()
            Exit Sub
        End If

        If BCariKodu.Text = "" Then
            MsgBox("Dikkat.CariKodu boş olamaz.")
            BCariKodu.Select()
            Exit Sub
        End If

        If BYekün.Text = "" Then
            MsgBox("Dikkat.Yekün sıfır boş olamaz.")
            BYekün.Select()
            Exit Sub
        End If


        Dim Time As String
        ' The date is stored as text in day.month.year order taken straight from the three boxes;
        ' the reset code pads day and month to two digits, so the format depends on those boxes
        ' still holding that padding.
        Time = (BGün.Text & "." & BAy.Text & "." & BYıl.Text) ' String variable

        '#########################################################
        '# DEVREYE GİRİYOR OPEN , CONNECTION "BELGELER" TABLOSU #
        ' ########################################################
        'BARKODLU BELGE KAYDET TABLOSUNA KAYDETMEMİZ GEREKİYOR.

        Dim CAriBaglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Jet's OLE DB provider binds the ? marks by position, not by the names given to
        ' AddWithValue, so the twelve parameters must be added in exactly the order of the twelve
        ' ? marks; the names are only labels. BTipi is fixed to 'Barkodlu', the value the
        ' next-number query further down filters on.
        Dim CariEkleKomutu As New OleDbCommand
        CAriBaglan.Open()
        CariEkleKomutu.Connection = CAriBaglan
        CariEkleKomutu.CommandText = "insert into SFATURAB ( [BBelgeNo], [BTipi], [BAçıklama], [BCariKodu], [BÜnvan], [BAy], [BGün], [BToplam], [BKDV], [BYekün], [BAçıklama1], [BAçıklama2], [BTarih], [Bİskonto], [BNetToplam], [TVar], [BTevkifat], [P], [PT], [S], [ST]) VALUES (?,'Barkodlu',?,?,?,?,?,?,?,?,?,?,?,'0','0','','0','0','0','0','0')"
        CariEkleKomutu.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BAciklama", BAçıklama.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BCariKodu", BCariKodu.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BUnvan", BÜnvan1.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BAy", BAy.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BGun", BGün.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BToplam", BToplam.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BKDV", BKDV.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BYekun", BYekün.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BAciklama1", BAçıklama1.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BAciklama2", BAçıklama2.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BTarih", Time)
        CariEkleKomutu.ExecuteNonQuery()
        CAriBaglan.Close()

        '############################################################
        '###  DEVREYE GİRİYOR OPEN  ve ConnectionSTOK-FİŞ BAŞLASIN  ###
        '############################################################
        Dim FisİcerikEkle As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' One INSERT...SELECT copies every SFATURAH line whose HBelgeNo equals the document number
        ' into FIS_STOK; with no lines it inserts zero rows without error. FişNo and BelgeNo both
        ' receive the document number, and the quantity goes to Çıkan. The parameters follow the ?
        ' order: date, description, customer code, then the document number used by WHERE.
        Dim fisekleKomutu As New OleDbCommand
        FisİcerikEkle.Open()
        fisekleKomutu.Connection = FisİcerikEkle
        fisekleKomutu.CommandText = "INSERT INTO FIS_STOK ( FişNo,Tarih, StokKodu, StokAdı, Açıklama,BelgeTürü, Çıkan, BelgeNo, Alacak, Tutar, Kdvli, CariKodu )SELECT SFATURAH.HBelgeNo, ?, SFATURAH.HStokKodu, SFATURAH.HStokAdı, ?,'SFATURA', SFATURAH.HMiktar, SFATURAH.HBelgeNo, SFATURAH.HFiyat, SFATURAH.HTutar, SFATURAH.HKDVliTutar, ? FROM SFATURAH WHERE SFATURAH.HBelgeNo= ?;"
        fisekleKomutu.Parameters.AddWithValue("@Tarih", Time)
        fisekleKomutu.Parameters.AddWithValue("@Aciklama", BAçıklama.Text)
        fisekleKomutu.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)
        fisekleKomutu.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
        fisekleKomutu.ExecuteNonQuery()
        FisİcerikEkle.Close()

        '###########################################################
        '#####  DEVREYE GİRİYOR OPEN , CONNECTION,FİŞ CARİ 14 SÜTUN  ####
        '######################################################

        Dim Baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        ' Two reads of FIS_CARI: the maximum FişNo gives the base for the next ledger number, and
        ' the full table is loaded only to count its rows, which decides whether numbering starts
        ' fresh.
        Dim da87 As New OleDbDataAdapter("select max (FişNo) from FIS_CARI ", Baglanti)
        Dim da88 As New OleDbDataAdapter("select * from FIS_CARI ", Baglanti)
        Baglanti.Open()

        Dim dt87 As New DataTable
        Dim dt88 As New DataTable
        da87.Fill(dt87)
        da88.Fill(dt88)
        Baglanti.Close()

        Dim satirsayisi88 As Double
        satirsayisi88 = dt88.Rows.Count
        Dim deger88 As String
        Dim sayi88 As Integer
        Dim sayi88_5 As String


        ' An empty FIS_CARI starts at "00001"; otherwise VB's late-bound addition turns the
        ' maximum into a number plus one, e.g. a maximum of 41 yields 42.
        If satirsayisi88 = 0 Then
            deger88 = "00001"
        Else
            deger88 = dt87.Rows(0).ItemArray(0) + 1
        End If

        ' CAriBaglan was closed after the header insert; it is reopened here and reused for the
        ' ledger insert.
        Dim CariEkleKomutu88 As New OleDbCommand
        CAriBaglan.Open()
        CariEkleKomutu88.Connection = CAriBaglan

        ' Assigning the string to an Integer converts it, and Format pads to five digits, so 42
        ' becomes "00042" while 7 becomes "00007"; values past 99999 come out with more digits.
        sayi88 = deger88
        sayi88_5 = Format(sayi88, "00000")

        ' The ledger row books the grand total as debit (Borç) and '0' as credit, with document
        ' type 'SFATURA' and transaction type 'nakit'. Its date is rebuilt from the same three
        ' boxes, so it matches the header's BTarih.
        CariEkleKomutu88.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak]) VALUES (?,?,?,?,'SFATURA',?,'nakit',?,?,'0' )"
        CariEkleKomutu88.Parameters.AddWithValue("@FisNo", sayi88_5)
        CariEkleKomutu88.Parameters.AddWithValue("@Tarih", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
        CariEkleKomutu88.Parameters.AddWithValue("@Carikodu", BCariKodu.Text)
        CariEkleKomutu88.Parameters.AddWithValue("@Isim1", BÜnvan1.Text)
        CariEkleKomutu88.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
        CariEkleKomutu88.Parameters.AddWithValue("@Aciklama", BAçıklama.Text)
        CariEkleKomutu88.Parameters.AddWithValue("@Borc", BYekün.Text)
        CariEkleKomutu88.ExecuteNonQuery()
        CAriBaglan.Close()

        ' With the invoice stored, the highest BBelgeNo among 'Barkodlu' headers is read to choose
        ' the next document number; the full row set is loaded only for its count.
        Dim Baglanti85 As New OleDbDataAdapter("select max (BBelgeNo) from SFATURAB where BTipi='Barkodlu' ", Baglanti)
        Dim Baglanti85b As New OleDbDataAdapter("select * from SFATURAB where BTipi='Barkodlu' ", Baglanti)
        Baglanti.Open()

        Dim dt85 As New DataTable
        Dim dt85b As New DataTable
        Baglanti85.Fill(dt85)
        Baglanti85b.Fill(dt85b)
        Baglanti.Close()

        Dim satirsayisi86 As Double
        satirsayisi86 = dt85b.Rows.Count

        ' When no barcoded header is found, numbering starts at 2000001 with the retail customer
        ' defaults; this branch leaves the grid, totals, line fields and date untouched.
        If satirsayisi86 = 0 Or satirsayisi86 <= 0 Then

            BBelgeNo.Text = "2000001"
            BCariKodu.Text = "0PEREKENDE"
            BÜnvan1.Text = "PEREKENDE MÜŞTERİ"
            Bünvan2.Text = "NAKİT"
            BUygulanacakFiyat.Text = "Fiyat3"

        Else
            ' The next number is the maximum plus one, e.g. a maximum of 2000005 gives 2000006 in
            ' BBelgeNo. Customer fields return to the retail customer defaults with price level
            ' Fiyat3.
            Dim deger86 As Integer
            deger86 = dt85.Rows(0).ItemArray(0).ToString
            deger86 = deger86 + 1

            BBelgeNo.Text = (deger86)
            BCariKodu.Text = "0PEREKENDE"
            BÜnvan1.Text = "PEREKENDE MÜŞTERİ"
            Bünvan2.Text = "NAKİT "
            BUygulanacakFiyat.Text = "Fiyat3"


            '###################################################
            '############## BELGEBAŞI SAYFASI DİKKAT   ######
            'Burdada BBelgeNo alanında ki numaraya göre sonranki numaraya geçecek.
            '################################################################

            Dim baglanti58 As New OleDbDataAdapter("select * from SFATURAH where HBelgeNo=?", Baglanti)
            ' The grid is bound to whatever SFATURAH rows already carry the new number, so it
            ' shows lines only if some were stored under that number before.
            baglanti58.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
            Baglanti.Open()
            Dim dt58 As New DataTable
            baglanti58.Fill(dt58)
            dg1.DataSource = dt58
            Baglanti.Close()


            ' Totals and the line-entry fields are cleared for the next document; BKDV is first
            ' set to "0" here and then to an empty string below, so it ends empty.
            BToplam.Text = "0"
            BKDV.Text = "0"
            BYekün.Text = "0"

            HStokKodu.Text = ""
            HStokAdı.Text = ""
            HKdvOranı.Text = "00"
            HBirim.Text = ""
            HMiktar.Text = "0"
            HFiyat.Text = "0"
            HTutar.Text = "0"
            SatırSayısı.Text = "0" '----kullanılmıyor 
            HHSatırno.Text = "0"
            BKDV.Text = ""

            ' Day, month and year are filled from today's date, then day and month are read back
            ' as Integer and padded to two digits, e.g. day 5 becomes "05", matching the format
            ' the save code concatenates.
            BGün.Text = Today.Day
            BAy.Text = Today.Month
            BYıl.Text = Today.Year

            BYıl.Text = Today.Year


            Dim GünINT As Integer
            GünINT = BGün.Text
            BGün.Text = Format(GünINT, "00")

            Dim AyINT As Integer
            AyINT = BAy.Text
            BAy.Text = Format(AyINT, "00")
            ' The clock shows as hours and minutes, each padded to two digits, e.g. 9 and 7 give
            ' "09:07". Focus then moves to the stock code box for entering the first line.
            Dim Saat, Dakika As Integer
            Dim SaatData, SaatX, DakikaX As String

            Saat = Now.Hour.ToString
            Dakika = Now.Minute.ToString

            SaatX = Format(Saat, "00")
            DakikaX = Format(Dakika, "00")

            SaatData = SaatX & ":" & DakikaX
            BSaat.Text = SaatData
            HStokKodu.Select()
        End If

    End Sub


    '***************
    ' CARİKODUNDAN VERİ ÇEK
    '***********************
    Private Sub BCariKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BCariKodu.KeyDown

        ' F3 opens the stock window without blocking this form.
        If e.KeyValue = Keys.F3 Then
            'f3 BASARAK STOKTAN ÇEKMELER GETİRİLECEK
            FStokFisWin.Show()

        End If
        ' F1 marks the customer window's operation as "SFATURA" and opens it modally, so this
        ' handler resumes only after that window closes.
        If e.KeyValue = Keys.F1 Then
            FCariWin.İşlem.Text = "SFATURA"
            FCariWin.ShowDialog()
        End If


        ' Enter looks the typed code up in CARI by exact match and uses the first row
        ' found.
        If e.KeyValue = Keys.Enter Then

            ' The typed code is passed as a parameter, so its text is never spliced into the SQL;
            ' a fresh connection is opened and closed just for this lookup.
            Dim barkodcaribaglan26 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim barkodstokCariGetir26 As New OleDbDataAdapter("select * from CARI where CariKOdu=? ", barkodcaribaglan26)
            barkodstokCariGetir26.SelectCommand.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)
            barkodcaribaglan26.Open()
            Dim Cariguncelledt26 As New DataTable
            barkodstokCariGetir26.Fill(Cariguncelledt26)
            barkodcaribaglan26.Close()

            Dim satirsayi188 As Double
            satirsayi188 = Cariguncelledt26.Rows.Count

            ' Rows.Count is never negative, so in effect this branch runs only when no customer
            ' matches; it clears the customer fields and returns focus so a new code can be typed.
            If satirsayi188 = 0 Or satirsayi188 = -1 Then
                MsgBox(BCariKodu.Text & " Kodlu cari kart bulunamadı.")
                BCariKodu.Text = ""
                BÜnvan1.Text = ""
                Bünvan2.Text = ""
                BUygulanacakFiyat.Text = ""
                BCariKodu.Select()
            Else

                ' CARI columns are read by position: 0 is the code, 1 and 2 the two name lines, 12
                ' the price level to apply; reordering CARI's columns would change what lands in
                ' each box. The typed code is replaced by the stored one.
                BCariKodu.Text = Cariguncelledt26.Rows(0).ItemArray(0).ToString
                BÜnvan1.Text = Cariguncelledt26.Rows(0).ItemArray(1).ToString
                Bünvan2.Text = Cariguncelledt26.Rows(0).ItemArray(2).ToString
                BUygulanacakFiyat.Text = Cariguncelledt26.Rows(0).ItemArray(12).ToString

                HStokKodu.Select()


            End If
        End If
    End Sub

    '******************************************
    ' BELGE İPTAL DÜĞMESİ EYLEMİ
    '*******************************************
    Private Sub Anamenü_Click(ByVal sender As Object, ByVal e As System.EventArgs)


        ' Two separate Yes/No confirmations are required; answering No to either leaves before
        ' anything is deleted.
        Dim OnayMsj As MsgBoxResult

        OnayMsj = MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        If OnayMsj = MsgBoxResult.No Then
            Exit Sub
        End If

        OnayMsj = MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        If OnayMsj = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The header is deleted first, then the line rows, both matched on the current document
        ' number; one connection object is opened and closed for each delete. The order list is
        ' then shown and the form closed.
        Dim KayıtSilBaglan1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim delcari1 As New OleDbCommand
        KayıtSilBaglan1.Open()
        delcari1.Connection = KayıtSilBaglan1
        delcari1.CommandText = "delete * from SFATURAB where BBelgeNo=?"
        delcari1.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)
        delcari1.ExecuteNonQuery()
        KayıtSilBaglan1.Close()

        Dim delcari As New OleDbCommand
        KayıtSilBaglan1.Open()
        delcari.Connection = KayıtSilBaglan1
        delcari.CommandText = "delete * from SFATURAH where HBelgeNo=?"
        delcari.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
        delcari.ExecuteNonQuery()
        KayıtSilBaglan1.Close()


        SSiparisListe.Show()
        Close()
    End Sub

    '***************************************************
    '# BELGEPENCERESİ KAPAT & BOŞ BELGE Mİ? KONTROLÜ  #
    '***************************************************

    Private Sub KAPAT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KAPAT.Click

        ' Nothing is checked or deleted unless the user confirms closing.
        Dim OnayMSJ As MsgBoxResult

        OnayMSJ = MsgBox("Kapatmak istiyormusunuz.", MsgBoxStyle.YesNo)
        If OnayMSJ = MsgBoxResult.No Then
            Exit Sub
        End If
        '###########################################################
        ' KUALLANICI "EVET" İSE FORM KAPATILACAK , İPTAL EDİLECEK.#
        ' AMA  SÖZKONUSU BELGE BOŞ İSE BUDA ÖNCE KONTROL EDİLECEK.#
        '############################################################

        Dim CariBaglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim CariSilKomutu As New OleDbCommand
        Dim ReferansSİLkomutu As New OleDbCommand
        CariBaglan.Open()
        ReferansSİLkomutu.Connection = CariBaglan
        ' Only an empty box or one holding one, two or three spaces counts as blank; the
        ' connection opened above is closed before leaving.
        If BBelgeNo.Text = "" Or BBelgeNo.Text = " " Or BBelgeNo.Text = "  " Or BBelgeNo.Text = "   " Then
            MsgBox("Belge numarası boş olamaz.")
            BBelgeNo.Select()
            CariBaglan.Close()
            Exit Sub
        Else
            ' AŞAĞIDA BELGEBAŞI BOŞMU DOLUMU KONTROL EDİLECEK
            Dim Booking As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' A header row under this number means the invoice was saved, so the form simply
            ' closes and its stored lines are kept.
            Dim BookingAdapter As New OleDbDataAdapter("select * from SFATURAB where bbelgeno=?", Booking)
            BookingAdapter.SelectCommand.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)
            Booking.Open()
            Dim BooksTable As New DataTable
            BookingAdapter.Fill(BooksTable)
            Booking.Close()

            Dim Counting1 As Double

            Counting1 = BooksTable.Rows.Count

            If Counting1 > 0 Then
                CariBaglan.Close()
                Close()
            Else
                ' With no header, the line rows entered for this number are deleted so they do not
                ' stay in SFATURAH without a header, and Giris is shown before closing.
                ReferansSİLkomutu.CommandText = "delete * from SFATURAH where HBelgeNo=?"
                ReferansSİLkomutu.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
                ReferansSİLkomutu.ExecuteNonQuery()
                CariBaglan.Close()
                Giris.Show()
                Close()


            End If
        End If




    End Sub


    '***************************************
    'ÖNİZLEME
    '****************************************

    Private Sub ÖNİZLEME_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ÖNİZLEME.Click

        ' Same checks as the save button; here an empty total moves focus to the customer code
        ' box.
        If BBelgeNo.Text = "" Then
            MsgBox("Dikkat.BelgeNo boş olamaz.")
            BBelgeNo.Select()
            Exit Sub
        End If

        If BCariKodu.Text = "" Then
            MsgBox("Dikkat.CariKodu boş olamaz.")
            BCariKodu.Select()
            Exit Sub
        End If

        If BYekün.Text = "" Then
            MsgBox("Dikkat.Yekün sıfır boş olamaz.")
            BCariKodu.Select()
            Exit Sub
        End If


        '########################################################
        Dim Time874 As String
        ' The date string is built the same way as in the save path, in day.month.year order from
        ' the three boxes.
        Time874 = (BGün.Text & "." & BAy.Text & "." & BYıl.Text) ' String variable
        '########################################################


        '#########################################################
        '# DEVREYE GİRİYOR OPEN , CONNECTION "BELGELER" TABLOSU #
        ' ########################################################
        'BARKODLU BELGE KAYDET TABLOSUNA KAYDETMEMİZ GEREKİYOR.
        Dim CAriBaglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' This is the same header insert as in the save path, with the same positional parameter
        ' order, so previewing stores the document just as saving does.
        Dim CariEkleKomutu As New OleDbCommand
        CAriBaglan.Open()
        CariEkleKomutu.Connection = CAriBaglan
        CariEkleKomutu.CommandText = "insert into SFATURAB ( [BBelgeNo], [BTipi], [BAçıklama], [BCariKodu], [BÜnvan], [BAy], [BGün], [BToplam], [BKDV], [BYekün], [BAçıklama1], [BAçıklama2], [BTarih], [Bİskonto], [BNetToplam], [TVar], [BTevkifat], [P], [PT], [S], [ST]) VALUES (?,'Barkodlu',?,?,?,?,?,?,?,?,?,?,?,'0','0','','0','0','0','0','0')"
        CariEkleKomutu.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BAciklama", BAçıklama.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BCariKodu", BCariKodu.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BUnvan", BÜnvan1.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BAy", BAy.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BGun", BGün.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BToplam", BToplam.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BKDV", BKDV.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BYekun", BYekün.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BAciklama1", BAçıklama1.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BAciklama2", BAçıklama2.Text)
        CariEkleKomutu.Parameters.AddWithValue("@BTarih", Time874)
        CariEkleKomutu.ExecuteNonQuery()
        CAriBaglan.Close()


        '############################################################
        '###  DEVREYE GİRİYOR OPEN  ve ConnectionSTOK-FİŞ BAŞLASIN  ###
        '############################################################
        Dim FisİcerikEkle As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Stock movements are copied from the stored lines exactly as in the save path, with
        ' parameters in the order date, description, customer code, document number.
        Dim fisekleKomutu As New OleDbCommand
        FisİcerikEkle.Open()
        fisekleKomutu.Connection = FisİcerikEkle
        fisekleKomutu.CommandText = "INSERT INTO FIS_STOK ( FişNo,Tarih, StokKodu, StokAdı, Açıklama,BelgeTürü, Çıkan, BelgeNo, Alacak, Tutar, Kdvli, CariKodu )SELECT SFATURAH.HBelgeNo, ?, SFATURAH.HStokKodu, SFATURAH.HStokAdı, ?,'SFATURA', SFATURAH.HMiktar, SFATURAH.HBelgeNo, SFATURAH.HFiyat, SFATURAH.HTutar, SFATURAH.HKDVliTutar, ? FROM SFATURAH WHERE SFATURAH.HBelgeNo= ?;"
        fisekleKomutu.Parameters.AddWithValue("@Tarih", Time874)
        fisekleKomutu.Parameters.AddWithValue("@Aciklama", BAçıklama.Text)
        fisekleKomutu.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)
        fisekleKomutu.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
        fisekleKomutu.ExecuteNonQuery()
        FisİcerikEkle.Close()


        '###########################################################
        '#####  DEVREYE GİRİYOR OPEN , CONNECTION,FİŞ CARİ 14 SÜTUN  ####
        '######################################################

        '######################################################
        'FİŞ CARİ TABLOSUNA KAYIT EKLE
        '####################################################

        Dim Baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        ' Ledger numbering follows the same rule as in the save path: "00001" for an empty
        ' FIS_CARI, otherwise maximum plus one padded to five digits.
        Dim da87 As New OleDbDataAdapter("select max (FişNo) from FIS_CARI ", Baglanti)
        Dim da88 As New OleDbDataAdapter("select * from FIS_CARI ", Baglanti)
        Baglanti.Open()

        Dim dt87 As New DataTable
        Dim dt88 As New DataTable
        da87.Fill(dt87)
        da88.Fill(dt88)
        Baglanti.Close()

        Dim satirsayisi88 As Double
        satirsayisi88 = dt88.Rows.Count
        Dim deger88 As String
        Dim sayi88 As Integer
        Dim sayi884 As String


        If satirsayisi88 = 0 Then
            deger88 = "00001"
        Else
            deger88 = dt87.Rows(0).ItemArray(0) + 1
        End If

        Dim CariEkleKomutu88 As New OleDbCommand
        ' CAriBaglan is reopened after its earlier close and reused for this insert.
        CAriBaglan.Open()
        CariEkleKomutu88.Connection = CAriBaglan

        sayi88 = deger88

        sayi884 = Format(sayi88, "00000")

        ' The ledger row has the same layout as in the save path, with the grand total as debit.
        CariEkleKomutu88.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak]) VALUES (?,?,?,?,'SFATURA',?,'nakit',?,?,'0' )"
        CariEkleKomutu88.Parameters.AddWithValue("@FisNo", sayi884)
        CariEkleKomutu88.Parameters.AddWithValue("@Tarih", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
        CariEkleKomutu88.Parameters.AddWithValue("@Carikodu", BCariKodu.Text)
        CariEkleKomutu88.Parameters.AddWithValue("@Isim1", BÜnvan1.Text)
        CariEkleKomutu88.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
        CariEkleKomutu88.Parameters.AddWithValue("@Aciklama", BAçıklama.Text)
        CariEkleKomutu88.Parameters.AddWithValue("@Borc", BYekün.Text)
        CariEkleKomutu88.ExecuteNonQuery()
        CAriBaglan.Close()

        ' Print is called on PrintDocument1 straight away; then Giris is shown and this form
        ' closes without resetting its fields or moving to a next document number.
        PrintDialog1.Document = PrintDocument1
        PrintDocument1.Print()
        Giris.Show()
        Close()
    End Sub


End Class
