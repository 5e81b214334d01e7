' Runs the entry form for one waybill: header fields for document number, day, month and account
' code, and detail lines with stock code, quantity, price, amount and VAT rate. Key handlers limit
' input to digits, Backspace and comma, move focus with Enter, and keep price, quantity and amount
' in step when a field is left. EKLE_Click checks the header, then inserts or updates one
' SIRSALIYEH row keyed by document number and line number. It then refills the grid and rebuilds
' the totals and per-rate VAT from database sums. After a line is saved, the document number, day,
' month and account code are locked so later lines stay under the same document. Load and leaving
' the month field both read a license file and close the form when demo limits apply.
Partial Public Class SİrsaliyeEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The button caption picks the mode. "+ EKLE" inserts a new line and "= DEĞİŞTİR" updates the
    ''' line whose number is in HHSatırno. After a save the caption goes back to "+ EKLE", so the
    ''' next click adds a line.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        Dim Toplam As Double
        Dim Kdv1 As Double
        Dim Kdv8 As String
        Dim Kdv18 As String
        Dim CevapMesajı As MsgBoxResult
        If EKLE.Text = "+ EKLE" Then
            CevapMesajı = MsgBox("Satır EKLE işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        End If
        If EKLE.Text = "= DEĞİŞTİR" Then
            CevapMesajı = MsgBox("Satır DEĞİŞTİR işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        End If
        ' 7 is the value of MsgBoxResult.No, so answering No jumps straight to Biten and nothing
        ' is saved.
        If CevapMesajı = 7 Then
            GoTo Biten
        End If
        If BCariKodu.Text = "" Then
            MsgBox("Cari Kodu Seçiniz.")
            BCariKodu.Select()
            GoTo Biten
        End If
        ''''''belge numarası kontrolü
        Dim BNo As Double
        ' Only the SIRSALIYEB header table is searched, so lines already saved in SIRSALIYEH under
        ' this number do not block more lines. A saved header with the same number does block
        ' them.
        Dim SNoBaglanBb As OleDb.OleDbConnection
        SNoBaglanBb = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim SNoAdap As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("select * from SIRSALIYEB where bbelgeno=?", SNoBaglanBb)
        SNoAdap.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        SNoBaglanBb.Open()
        Dim SNoTablo As DataTable = New DataTable
        SNoAdap.Fill(SNoTablo)
        SNoBaglanBb.Close()
        BNo = SNoTablo.Rows.Count
        If BNo > 0 Then
            MsgBox("Belge numarasını değiştiriniz.")
            BBelgeNo.Select()
            GoTo Biten
        End If
        ''TUTAR kontrolü
        If CDbl(HTutar.Text) = 0 Then
            ' CDbl throws on text that is not a number. A zero amount is refused and focus goes
            ' back to the stock code.
            MsgBox("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.")
            HStokKodu.Select()
            GoTo Biten
        End If
        ''''Belge numarası kont
        If BBelgeNo.Text = "0" Or BBelgeNo.Text = "" Then
            MsgBox("Dikkat.Belge numarasını kontrol ediniz.")
            HStokKodu.Select()
            GoTo Biten
        End If
        Dim EKVLITUTAR As String
        ' The line total with VAT is amount × rate / 100 + amount. For example, 100 at rate 18
        ' gives 100 × 0,18 + 100 = 118. It is held as text and passed as a parameter.
        EKVLITUTAR = (CDbl(HTutar.Text) * (CDbl(HKdvOranı.Text) / 100)) + CDbl(HTutar.Text)
        'SATIR NUMARASI
        If EKLE.Text = "+ EKLE" Then
            ' New line numbers continue from SatırSayısı, which Load sets to "0", so the first
            ' line gets 1 and the next gets 2. In change mode the counter is left alone.
            SatırSayısı.Text = CDbl(SatırSayısı.Text) + 1
        End If
        ''''''''SATIR EKLE''''''''''''''''
        Dim BaglanH As OleDb.OleDbConnection
        BaglanH = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KomutH As OleDb.OleDbCommand = New OleDb.OleDbCommand
        BaglanH.Open()
        KomutH.Connection = BaglanH
        If EKLE.Text = "+ EKLE" Then
            ' OleDb binds "?" parameters by position, not by name. The AddWithValue calls must
            ' therefore follow the column order in the statement exactly.
            KomutH.CommandText = "insert into SIRSALIYEH ( [HBelgeNo], [HStokKodu], [HStokAdı], [HKdvOranı], [HBirim], [HMiktar], [HFiyat], [HTutar],[HkdvliTutar],[HSatırNo]) VALUES (?,?,?,?,?,?,?,?,?,?)"
            KomutH.Parameters.AddWithValue("?", BBelgeNo.Text)
            KomutH.Parameters.AddWithValue("?", HStokKodu.Text)
            KomutH.Parameters.AddWithValue("?", HStokAdı.Text)
            KomutH.Parameters.AddWithValue("?", HKdvOranı.Text)
            KomutH.Parameters.AddWithValue("?", HBirim.Text)
            KomutH.Parameters.AddWithValue("?", HMiktar.Text)
            KomutH.Parameters.AddWithValue("?", HFiyat.Text)
            KomutH.Parameters.AddWithValue("?", HTutar.Text)
            KomutH.Parameters.AddWithValue("?", EKVLITUTAR)
            KomutH.Parameters.AddWithValue("?", SatırSayısı.Text)
        End If
        If EKLE.Text = "= DEĞİŞTİR" Then
            ' The last two parameters feed the WHERE clause in its order: first the line number
            ' from HHSatırno, then the document number.
            KomutH.CommandText = "UPDATE SIRSALIYEH SET [HStokKodu]=?, [HStokAdı]=?, [HKdvOranı]=?, [HBirim]=?, [HMiktar]=?, [HFiyat]=?, [HTutar]=?,[HkdvliTutar]=? where HSatırno= ? and HBelgeNo= ?"
            KomutH.Parameters.AddWithValue("?", HStokKodu.Text)
            KomutH.Parameters.AddWithValue("?", HStokAdı.Text)
            KomutH.Parameters.AddWithValue("?", HKdvOranı.Text)
            KomutH.Parameters.AddWithValue("?", HBirim.Text)
            KomutH.Parameters.AddWithValue("?", HMiktar.Text)
            KomutH.Parameters.AddWithValue("?", HFiyat.Text)
            KomutH.Parameters.AddWithValue("?", HTutar.Text)
            KomutH.Parameters.AddWithValue("?", EKVLITUTAR)
            KomutH.Parameters.AddWithValue("?", HHSatırno.Text)
            KomutH.Parameters.AddWithValue("?", BBelgeNo.Text)
        End If
        KomutH.ExecuteNonQuery()
        BaglanH.Close()
        'Tabloyu doldur
        Dim BaglanlH As OleDb.OleDbConnection
        BaglanlH = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The grid is rebuilt from every saved line of this document, so it also shows a change
        ' made in update mode.
        Dim DataAdaptrl1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("select * from SIRSALIYEH where HBelgeNo=?", BaglanlH)
        DataAdaptrl1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        BaglanlH.Open()
        Dim DataSetl1 As DataTable = New DataTable
        DataAdaptrl1.Fill(DataSetl1)
        dg1.DataSource = DataSetl1
        BaglanlH.Close()
        ''Rakamları sıfırla
        HStokKodu.Text = ""
        HStokAdı.Text = ""
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        EKLE.Text = "+ EKLE"
        ''Tabloyu doğrula
        Dim Tablo As Double
        ' Totals are only worked out when the grid shows at least one row. Otherwise the method
        ' ends after the message.
        Tablo = dg1.Rows.Count
        If Tablo = 0 Or Tablo = -1 Then
            MsgBox("satır boş")
            GoTo Biten
        End If
        ''toplam getir
        Dim BaglanToplam As OleDb.OleDbDataAdapter
        ' Each sum reuses the closed BaglanlH connection and opens and closes it around its own
        ' Fill. Each query returns a single row holding the SUM.
        BaglanToplam = New OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM SIRSALIYEH where HBelgeNo=?  ", BaglanlH)
        BaglanToplam.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        BaglanlH.Open()
        Dim DataSetToplam As DataTable = New DataTable
        BaglanToplam.Fill(DataSetToplam)
        BaglanlH.Close()
        Toplam = 0
        ' The sum comes back as text and is turned into a Double by implicit conversion before it
        ' is shown as the net total.
        Toplam = DataSetToplam.Rows(0).ItemArray(0).ToString
        BToplam.Text = Toplam
        ''Genel toplam
        Dim BaglanYekün As OleDb.OleDbDataAdapter
        BaglanYekün = New OleDb.OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SIRSALIYEH where HBelgeNo=?  ", BaglanlH)
        BaglanYekün.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        BaglanlH.Open()
        Dim DataSetYekün As DataTable = New DataTable
        BaglanYekün.Fill(DataSetYekün)
        BaglanlH.Close()
        Dim Yekün As Double
        Yekün = 0
        Yekün = DataSetYekün.Rows(0).ItemArray(0).ToString
        ' BYekün is the grand total including VAT. BKDV is later set to BYekün minus BToplam. That
        ' difference covers the VAT of every rate, including rates other than 01, 08 and 18.
        BYekün.Text = Yekün
        ''KDV %1
        Dim BaglanlKdv1 As OleDb.OleDbDataAdapter
        ' The rate is compared as text, so only lines stored with the two-digit value '01' count
        ' here. With no such line the SUM is NULL, its text is empty, and Kdv1 stays 0.
        BaglanlKdv1 = New OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM SIRSALIYEH where HBelgeNo=? and HKDVOranı='01' ", BaglanlH)
        BaglanlKdv1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        BaglanlH.Open()
        Dim CdataSetl1 As DataTable = New DataTable
        BaglanlKdv1.Fill(CdataSetl1)
        BaglanlH.Close()
        Kdv1 = 0
        If CdataSetl1.Rows(0).ItemArray(0).ToString = "" Then

        Else
            ' The net sum at this rate times 0,01 gives the VAT. For example, lines of 200 and 300
            ' give 500 × 0,01 = 5,00.
            Kdv1 = CdataSetl1.Rows(0).ItemArray(0).ToString * 0.01
        End If
        BKdv1.Text = Kdv1
        BKdv1.Text = CDbl(BKdv1.Text).ToString("N2")
        ''KDV %8
        Dim BaglanlKdv8 As OleDb.OleDbDataAdapter
        BaglanlKdv8 = New OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM SIRSALIYEH where HBelgeNo=? and HKDVOranı='08' ", BaglanlH)
        BaglanlKdv8.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        BaglanlH.Open()
        Dim CdataSetl8 As DataTable = New DataTable
        BaglanlKdv8.Fill(CdataSetl8)
        BaglanlH.Close()
        Kdv8 = 0
        If CdataSetl8.Rows(0).ItemArray(0).ToString = "" Then
        Else
            ' For example, 8 % lines totalling 500 give 500 × 0,08 = 40,00 after N2 formatting.
            Kdv8 = CdataSetl8.Rows(0).ItemArray(0).ToString * 0.08
        End If
        BKdv8.Text = Kdv8
        BKdv8.Text = CDbl(BKdv8.Text).ToString("N2")
        ''KDV %18
        Dim BaglanlKdv18 As OleDb.OleDbDataAdapter
        BaglanlKdv18 = New OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM SIRSALIYEH where HBelgeNo=? and HKDVOranı='18' ", BaglanlH)
        BaglanlKdv18.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        BaglanlH.Open()
        Dim CdataSetl18 As DataTable = New DataTable
        BaglanlKdv18.Fill(CdataSetl18)
        BaglanlH.Close()
        Kdv18 = 0
        If CdataSetl18.Rows(0).ItemArray(0).ToString = "" Then
        Else
            ' For example, 18 % lines totalling 250 give 250 × 0,18 = 45,00.
            Kdv18 = CdataSetl18.Rows(0).ItemArray(0).ToString * 0.18
        End If
        BKdv18.Text = Kdv18
        BKdv18.Text = CDbl(BKdv18.Text).ToString("N2")
        ''KDV Toplamı
        BKDV.Text = BYekün.Text - BToplam.Text
        ''Belge no ve Gün değiştirilemesin
        BBelgeNo.ReadOnly = True
        ' Together with the document number, these fields become read-only and the account lookup
        ' button is hidden, so every later line belongs to the same header.
        BGün.ReadOnly = True
        BAy.ReadOnly = True
        BCariKodu.ReadOnly = True
        BCariKodu_Bul.Visible = False
        ''stok kodunu seç
        HStokKodu.Select()
' Every early exit from validation jumps here and leaves the form as it was, apart from any focus
' change.
Biten:
        Exit Sub
    End Sub
    Private Sub BBelgeNo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BBelgeNo.Enter

    End Sub

    Private Sub BBelgeNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BBelgeNo.KeyDown
        ' Enter moves focus on only after the number passes both checks.
        If e.KeyValue = Keys.Enter Then
            ' Blank text or text of one to three spaces is refused. Since KeyPress lets only
            ' digits and Backspace through, spaces can arrive only by other means such as pasting.
            If BBelgeNo.Text = "" Or BBelgeNo.Text = " " Or BBelgeNo.Text = "  " Or BBelgeNo.Text = "   " Then
                MsgBox("Belge numarası boş olamaz.")
                BBelgeNo.Select()
                GoTo say1
            End If
            ''''belge numarası kontrolü
            Dim BNo As Double
            Dim SNoBaglanBb As OleDb.OleDbConnection
            ' This is the same header lookup as in EKLE_Click. Keep the two in step so Enter here
            ' and the save button accept the same numbers.
            SNoBaglanBb = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim SNoAdap As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("select * from SIRSALIYEB where bbelgeno=?", SNoBaglanBb)
            SNoAdap.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            SNoBaglanBb.Open()
            Dim SNoTablo As DataTable = New DataTable
            SNoAdap.Fill(SNoTablo)
            SNoBaglanBb.Close()
            BNo = SNoTablo.Rows.Count
            If BNo > 0 Then
                MsgBox("Belge numarasını değiştiriniz.")
                BBelgeNo.Select()
                GoTo say1
            End If
            BGün.Select()
        End If

say1:
        Exit Sub
    End Sub

    Private Sub BBelgeNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BBelgeNo.KeyPress
        ' Setting Handled drops the keystroke, so the number box takes only digits and Backspace.
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The description is built from the document number and title. The same expression is repeated
    ''' in the handlers for BÜnvan1, BGün and BAy, so a format change has to be made in all four.
    ''' </summary>
    Private Sub BBelgeNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBelgeNo.TextChanged
        'Açıklama
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub BCariKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCariKodu_Bul.Click
        ' The lookup form's İşlem field is set before it opens modally, and ShowDialog blocks here
        ' until that form closes.
        FCariWin.İşlem.Text = "SIRSALIYE"
        FCariWin.ShowDialog()
    End Sub

    Private Sub HStokKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HStokKodu_Bul.Click
        ' Stock lookup requires an account code first. The stock form opens with Show, not
        ' ShowDialog, so this form stays usable while it is open.
        If BCariKodu.Text = "" Then
            MsgBox("Cari kodu seçiniz.")
            BCariKodu.SelectAll()
        Else
            FStokWİn.İşlem.Text = "SIRSALIYE"
            FStokWİn.Show()
        End If
    End Sub

    Private Sub SIRSALIYE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Ay As Integer
        Dim Gun As Integer
        Dim Saat As Integer
        Dim Dakika As Integer
        Dim SaatYazı As String
        Dim DakikaYazı As String
        Dim YilAy As String
        ' If the license file is missing, the form closes after a message. If it exists but its
        ' whole text, compared exactly, differs from the expected value, demo limits apply.
        If System.IO.File.Exists("c:\windows\lisanssys.txt") = True Then
            Dim okunan As String
            okunan = System.IO.File.ReadAllText("C:\windows\lisanssys.Txt")
            If okunan = "157100" Then
            Else
                ' In demo mode the form closes when the list form's count text equals 20, and the
                ' list form is closed and shown again.
                If SİrsaliyeListe.KayıtSayısı.Text = 20 Then
                    MsgBox("Demoda en fazla 20 adet irsaliye girebilirsiniz.")
                    Close()
                    SİrsaliyeListe.Close()
                    SİrsaliyeListe.Show()
                End If
            End If
        Else
            MsgBox("Lisans hatası : Lisans dosyası bulunamadı.")
            Close()
        End If
        HStokKodu.Text = ""
        HStokAdı.Text = ""
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        ' SatırSayısı and HHSatırno start at "0", so the first inserted line is numbered 1.
        SatırSayısı.Text = "0"
        HHSatırno.Text = "0"
        BKDV.Text = ""
        Bİskonto.Text = ""
        BTevkifat.Text = ""
        'Saat için kodlar
        BGün.Text = Today.Day
        BAy.Text = Today.Month
        BYıl.Text = Today.Year
        BYıl.Text = Today.Year
        Gun = BGün.Text
        BGün.Text = Format(Gun, "00")
        Ay = BAy.Text
        BAy.Text = Format(Ay, "00")
        Saat = Now.Hour.ToString
        Dakika = Now.Minute.ToString
        SaatYazı = Format(Saat, "00")
        DakikaYazı = Format(Dakika, "00")
        YilAy = SaatYazı & ":" & DakikaYazı
        BSaat.Text = YilAy
        BBelgeNo.Select()
    End Sub

    Private Sub BÜnvan_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BÜnvan1.TextChanged
        'Açıklama
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub HFiyat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HFiyat.KeyDown
        Dim ksct As Double
        Dim kdvornfyt As Double
        If e.KeyValue = Keys.Enter Then
            ' Enter moves on to the amount. The D key handling below works on the price in place.
            HTutar.Select()
        End If
        ' The D key turns a VAT-inclusive price into a net price: price / (1 +
        ' rate/100). For example, 118 at rate 18 gives 100,00. KeyPress then keeps the letter out
        ' of the box.
        If e.KeyValue = Keys.D Then
            kdvornfyt = CDbl(HFiyat.Text)
            ksct = CDbl(HKdvOranı.Text)
            ksct = (ksct / 100) + 1
            HFiyat.Text = kdvornfyt / ksct
            HFiyat.Text = CDbl(HFiyat.Text).ToString("N2")
            HFiyat.SelectAll()
        End If
    End Sub

    Private Sub HFiyat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HFiyat.KeyPress
        ' Comma is the only separator allowed, so the CDbl calls in these handlers rely on the
        ' current culture reading comma as the decimal mark.
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ChrW(Keys.Back) And e.KeyChar <> ","c Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' On leaving, amount = price × quantity. Price is shown with four decimals and amount with
    ''' two. For example, 12,3456 × 2,5 = 30,864 shows as 30,86. Only the exact text "0" skips the
    ''' recalculation, so a formatted "0,0000" does not skip it.
    ''' </summary>
    Private Sub HFiyat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HFiyat.Leave
        If HFiyat.Text = "0" Then
            GoTo Biten
        End If
        HTutar.Text = CDbl(HFiyat.Text) * CDbl(HMiktar.Text)
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
Biten:
        Exit Sub
    End Sub

    Private Sub HFiyat_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HFiyat.MouseClick
        HFiyat.SelectAll()
    End Sub

    Private Sub HFiyat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HFiyat.TextChanged
        ' Empty text or a lone comma is reset to "0" and selected, so the next digit typed
        ' replaces it.
        If HFiyat.Text = "" Or HFiyat.Text = "," Then
            HFiyat.Text = "0"
            HFiyat.SelectAll()
        Else
        End If
    End Sub

    Private Sub HMiktar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HMiktar.KeyDown
        If e.KeyValue = Keys.Enter Then
            HFiyat.Select()
        End If
    End Sub

    Private Sub HMiktar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HMiktar.KeyPress
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ChrW(Keys.Back) And e.KeyChar <> ","c Then
            e.Handled = True
        End If
    End Sub

    Private Sub HMiktar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HMiktar.Leave
        ' A zero quantity leaves the amount as it is. Any other quantity recalculates amount =
        ' price × quantity, and then both fields are reformatted.
        If HMiktar.Text = 0 Then
        Else
            HTutar.Text = CDbl(HFiyat.Text) * CDbl(HMiktar.Text)
        End If
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub

    Private Sub HMiktar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HMiktar.MouseClick
        HMiktar.SelectAll()
    End Sub

    Private Sub HMiktar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HMiktar.TextChanged
        If HMiktar.Text = "" Then
            HMiktar.Text = "0"
            HMiktar.SelectAll()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus to the save button. The D key removes VAT from the amount just as it does
    ''' for the price: 118 at rate 18 becomes 100,00.
    ''' </summary>
    Private Sub HTutar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HTutar.KeyDown
        Dim ksct As Double
        Dim kdvornfyt As Double
        If e.KeyValue = Keys.Enter Then
            EKLE.Select()
        End If
        If e.KeyValue = Keys.D Then
            kdvornfyt = CDbl(HTutar.Text)
            ksct = CDbl(HKdvOranı.Text)
            ksct = (ksct / 100) + 1
            HTutar.Text = kdvornfyt / ksct
            HTutar.Text = CDbl(HTutar.Text).ToString("N2")
            HTutar.SelectAll()
        End If
    End Sub

    Private Sub HTutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HTutar.KeyPress
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ChrW(Keys.Back) And e.KeyChar <> ","c Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' If the amount differs from quantity × price rounded to N2, the price is worked back as
    ''' amount / quantity. For example, quantity 4 with amount 100 gives price 25,0000. The
    ''' comparison is on formatted text, so 30,86 matches 12,3456 × 2,5.
    ''' </summary>
    Private Sub HTutar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTutar.Leave
        Dim Tutar As String
        Tutar = CDbl(HMiktar.Text) * CDbl(HFiyat.Text)
        Tutar = CDbl(Tutar).ToString("N2")
        If Tutar = HTutar.Text Then
            GoTo Biten
        Else
            ' With a quantity of "0" the division is skipped and only the formatting runs.
            If HMiktar.Text = "0" Then
            Else
                HFiyat.Text = CDbl(HTutar.Text) / CDbl(HMiktar.Text)
            End If
            HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
            HTutar.Text = CDbl(HTutar.Text).ToString("N2")
        End If
Biten:
        Exit Sub
    End Sub

    Private Sub HTutar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HTutar.MouseClick
        HTutar.SelectAll()
    End Sub

    Private Sub HTutar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTutar.TextChanged
        If HTutar.Text = "" Then
            HTutar.Text = "0"
            HTutar.SelectAll()
        Else
        End If
    End Sub

    Private Sub BGün_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BGün.KeyDown
        If e.KeyValue = Keys.Enter Then
            ' On Enter the day must lie between 1 and 31 before focus moves to the month. The
            ' month itself is not used to check the day.
            If CDbl(BGün.Text) >= 32 Or CDbl(BGün.Text) <= 0 Then
                MsgBox("Gün en fazla 31 olabilir")
                BGün.Select()
                GoTo Biten
            End If
            BAy.Select()
        End If
Biten:
        Exit Sub
    End Sub

    Private Sub BGün_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BGün.KeyPress
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    Private Sub BGün_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BGün.Leave
        Dim Gün As Integer
        ' Leaving the field pads the day to two digits, so "7" becomes "07". Text that is not a
        ' number throws here.
        Gün = BGün.Text
        BGün.Text = Format(Gün, "00")
    End Sub

    Private Sub BGün_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGün.TextChanged
        'Açıklama
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub BAy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BAy.KeyDown
        If e.KeyValue = Keys.Enter Then
            ' On Enter the month must lie between 1 and 12 before focus moves to the account code.
            If CDbl(BAy.Text) >= 13 Or CDbl(BAy.Text) <= 0 Then
                MsgBox("Ay en fazla 12 olabilir")
                BAy.Select()
                GoTo Biten
            End If
            BCariKodu.Select()
        End If
Biten:
        Exit Sub
    End Sub

    Private Sub BAy_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BAy.KeyPress
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    Private Sub BAy_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BAy.Leave
        Dim Ay As Integer
        ' The month is padded first, so the demo check below also catches "2" typed without a
        ' leading zero.
        Ay = BAy.Text
        BAy.Text = Format(Ay, "00")
        If System.IO.File.Exists("c:\windows\lisanssys.txt") = True Then
            Dim okunan As String
            okunan = System.IO.File.ReadAllText("C:\windows\lisanssys.Txt")
            If okunan = "157100" Then
                GoTo son112
            Else
                ' In demo mode the even months 02 to 10 close this form and reopen the list form.
                If BAy.Text = "02" Or BAy.Text = "04" Or BAy.Text = "06" Or BAy.Text = "08" Or BAy.Text = "10" Then
                    MsgBox("Demoda 2. 4. 6. 8. ve 10. aylara irsaliye giremezsiniz.")
                    Close()
                    SİrsaliyeListe.Close()
                    SİrsaliyeListe.Show()
                    GoTo Biten
                End If
            End If
        Else
            MsgBox("Lisans hatası : Lisans dosyası bulunamadı.")
            Close()
            GoTo Biten
        End If
Biten:
        Exit Sub
' The licensed path jumps past Biten to this label. Both paths simply end the handler.
son112:
    End Sub

    Private Sub BAy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAy.TextChanged
        'Açıklama
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

End Class
