''' <summary>
''' Code half of the partial form. Its controls are WithEvents fields in the designer file, so
''' renaming a control there stops the Handles clauses here from compiling.
''' </summary>
Public Class SSiparisEkle

    ''' <summary>
    ''' Runs when the form loads and puts the entry row into its empty state. EKLE_Click repeats the
    ''' same seven resets after each line, so a change to these defaults has to be made in both
    ''' places.
    ''' </summary>
    Private Sub SSiparisEkle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order number is typed by the user (checked on Enter); the date starts as today.
        HStokKodu.Text = ""
        HStokAdı.Text = ""
        ' "00" rather than an empty string, so the VAT arithmetic in EKLE_Click still converts the
        ' rate to 0 when no stock card has filled it.
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        ' Today is a Date at midnight, so assigning it to Text gives the current culture's short
        ' date. KAYDET_Click later writes this text as BTarih.
        BTarih.Text = Today
        ' Focus starts on the order number because the lines, the totals and the header are all
        ' stored under it.
        BBelgeNo.Select()
    End Sub

    ''' <summary>
    ''' Inserts the entry row as a new SSIPARISH line under the order number, while no SSIPARISB
    ''' header uses that number yet. It then reloads the lines and sums the totals from them.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        ' Confirmation first: any answer other than Yes leaves the form and the database
        ' untouched.
        Dim msg, a
        msg = "Satır EKLE işlemi yapılsınmı?"
        a = MsgBox(msg, vbYesNo)
        If a <> vbYes Then Exit Sub
        ' Both "0" and an empty number are refused, because every line is stored with this value
        ' in HBelgeNo.
        If BBelgeNo.Text = "0" Or BBelgeNo.Text = "" Then
            MsgBox("Dikkat.Belge numarasını kontrol ediniz.")
            BBelgeNo.Select()
            Exit Sub
        End If
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Same lookup as BBelgeNo_KeyDown. A header with this number in SSIPARISB means the order
        ' is already saved, so the new line is refused. The number can be typed and left without
        ' pressing Enter, so the check has to run here as well.
        Dim k As New OleDb.OleDbDataAdapter("select * from SSIPARISB where bbelgeno=?", baglanti)
        k.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        Dim tablo = New DataTable
        k.Fill(tablo)
        baglanti.Close()
        Dim bulunansatirsayisi As Double = tablo.Rows.Count
        If bulunansatirsayisi > 0 Then
            MsgBox("Belge numarasını değiştiriniz.")
            BBelgeNo.Select()
            Exit Sub
        End If
        ' CDbl parses with the current culture, so "12,50" reads as 12.5. A zero total stops the
        ' insert before any connection is opened for writing.
        If CDbl(HTutar.Text) = 0 Then
            MsgBox("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.")
            HStokKodu.Select()
            Exit Sub
        End If
        ' The Double result of the arithmetic below is converted back to text, and that text is
        ' bound as the ninth parameter.
        Dim KDVliTOPLAM As String
        ' KDV-inclusive line total: 100 at 18 percent gives 118.
        KDVliTOPLAM = (HTutar.Text * (HKdvOranı.Text / 100)) + HTutar.Text
        ' A fresh connection for the insert. The nine values bind by position in the column order
        ' of the INSERT list, so reordering one list without the other shifts data into the wrong
        ' columns.
        Dim baglanti1 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim ekle As New OleDb.OleDbCommand
        baglanti1.Open()
        ekle.Connection = baglanti1
        ekle.CommandText = "insert into SSIPARISH ( [HBelgeNo], [HStokKodu], [HStokAdı], [HKdvOranı], [HBirim], [HMiktar], [HFiyat], [HTutar],[HkdvliTutar]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
        ekle.Parameters.AddWithValue("?", BBelgeNo.Text)
        ekle.Parameters.AddWithValue("?", HStokKodu.Text)
        ekle.Parameters.AddWithValue("?", HStokAdı.Text)
        ekle.Parameters.AddWithValue("?", HKdvOranı.Text)
        ekle.Parameters.AddWithValue("?", HBirim.Text)
        ekle.Parameters.AddWithValue("?", HMiktar.Text)
        ekle.Parameters.AddWithValue("?", HFiyat.Text)
        ekle.Parameters.AddWithValue("?", HTutar.Text)
        ekle.Parameters.AddWithValue("?", KDVliTOPLAM)
        ekle.ExecuteNonQuery()
        baglanti1.Close()
        ' After the insert, dg1 is rebound to every line stored under this number, so the grid
        ' shows earlier lines as well as the one just added.
        Dim baglanti2 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim l As New OleDb.OleDbDataAdapter("select Kimlik,HStokKodu,HStokAdi,HKdvOrani,HBirim,HMiktar,HFiyat,HTutar,HKdvliTutar from SSIPARISH where HBelgeNo=?", baglanti2)
        l.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti2.Open()
        Dim tablo1 As New DataTable
        l.Fill(tablo1)
        dg1.DataSource = tablo1
        baglanti2.Close()
        ' The entry row is cleared only after the insert and the reload. The print preview shows
        ' these emptied fields until the next line is typed.
        HStokKodu.Text = ""
        HStokAdı.Text = ""
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        ' Totals are summed from the stored lines, as the dispatch note entry does.
        Dim toplam As New OleDb.OleDbDataAdapter("SELECT SUM (HTutar), SUM (HKdvliTutar) FROM SSIPARISH where HBelgeNo=?", baglanti2)
        ' The line inserted above matches this number, so the aggregate row holds real sums and
        ' not nulls when it is read below.
        toplam.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti2.Open()
        Dim tablo2 As New DataTable
        toplam.Fill(tablo2)
        baglanti2.Close()
        ' Setting these texts raises the TextChanged handlers further down, which reformat each
        ' value to two decimals. For example, sums 100 and 118 become "100,00" and "118,00" under
        ' a comma-decimal culture.
        BToplam.Text = tablo2.Rows(0).ItemArray(0).ToString
        BYekün.Text = tablo2.Rows(0).ItemArray(1).ToString
        ' The VAT total is the difference of the two formatted texts, each converted back to
        ' Double: 118,00 minus 100,00 gives 18, which its handler shows as "18,00".
        BKDV.Text = BYekün.Text - BToplam.Text
        ' Lines belong to the number now, so it is frozen until the order is saved.
        BBelgeNo.ReadOnly = True
        ' Focus returns to the stock code, ready for the next line of the same order.
        HStokKodu.Select()
    End Sub
    ''' <summary>
    ''' Enter only checks that the number is still free in SSIPARISB. Other keys pass through
    ''' untouched.
    ''' </summary>
    Private Sub BBelgeNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BBelgeNo.KeyDown
        If e.KeyValue = Keys.Enter Then
            Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim k As New OleDb.OleDbDataAdapter("select * from SSIPARISB where bbelgeno=?", baglanti)
            k.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti.Open()
            Dim tablo = New DataTable
            k.Fill(tablo)
            baglanti.Close()
            Dim bulunansatirsayisi As Double = tablo.Rows.Count
            If bulunansatirsayisi > 0 Then
                MsgBox("Belge numarasını değiştiriniz.")
                Exit Sub
            End If
            ' When the number is free, focus moves on to the date. When it is taken, focus stays
            ' here so the user can change it.
            BTarih.Select()
        End If
    End Sub
    ''' <summary>
    ''' One handler serves three TextChanged events, so the description follows the number, the
    ''' customer title and the date. Number 15, title X and date D give "S.Sip. 15 - X / D".
    ''' KAYDET_Click saves this text, and any later change in the three fields overwrites a hand
    ''' edit.
    ''' </summary>
    Private Sub BAçıklama_Yenile(ByVal sender As Object, ByVal e As System.EventArgs) Handles BBelgeNo.TextChanged, BÜnvan1.TextChanged, BTarih.TextChanged
        BAçıklama.Text = "S.Sip. " + BBelgeNo.Text + " - " + BÜnvan1.Text + " / " + BTarih.Text
    End Sub
    ''' <summary>
    ''' Part of the Enter chain: from the date, focus moves to the customer code.
    ''' </summary>
    Private Sub BTarih_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BTarih.KeyDown
        If e.KeyValue = Keys.Enter Then
            BCariKodu.Select()
        End If
    End Sub
    ''' <summary>
    ''' Enter on BTipi sends focus back to the order number, the start of the chain.
    ''' </summary>
    Private Sub BTipi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BTipi.KeyDown
        If e.KeyValue = Keys.Enter Then
            BBelgeNo.Select()
        End If
    End Sub

    ''' <summary>
    ''' The account picker fills only the code; the Enter lookup below fills the rest.
    ''' </summary>
    Private Sub BCariKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCariKodu_Bul.Click
        ' İşlem is set on the picker's default instance before it opens, so the picker knows which
        ' form called it. ShowDialog blocks until the picker closes.
        FCariWin.İşlem.Text = "SSIPARIS"
        FCariWin.ShowDialog()
        ' A synthetic Enter reuses the lookup in BCariKodu_KeyDown, so the picker path and typing
        ' a code by hand fill the same fields.
        If BCariKodu.Text <> "" Then BCariKodu_KeyDown(BCariKodu, New KeyEventArgs(Keys.Enter))
    End Sub
    Private Sub BCariKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BCariKodu.KeyDown
        ' F1 opens the account picker. Enter looks the customer up in CARI and fills the read-only
        ' customer fields by column position.
        If e.KeyValue = Keys.F1 Then
            ' F1 calls the button's handler directly, so the key and the button behave the same,
            ' including the lookup that follows.
            BCariKodu_Bul_Click(BCariKodu_Bul, EventArgs.Empty)
        End If
        If e.KeyValue = Keys.Enter Then
            Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' All columns of CARI are loaded, and the Else branch reads them by index. Changing
            ' the column order of CARI changes which field each value lands in.
            Dim k As New OleDb.OleDbDataAdapter("select * from CARI where CariKOdu=? ", baglanti)
            k.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)
            baglanti.Open()
            Dim tablo = New DataTable
            k.Fill(tablo)
            baglanti.Close()
            Dim bulunansatirsayisi As Double = tablo.Rows.Count
            ' When no card matches, every customer field is cleared, BUygulanacakFiyat included.
            ' Until a valid customer is chosen, the stock lookup then has no price list to match.
            If bulunansatirsayisi = 0 Or bulunansatirsayisi = -1 Then
                MsgBox(BCariKodu.Text & " Kodlu cari kart bulunamadı.")
                BCariKodu.Text = ""
                BÜnvan1.Text = ""
                Bünvan2.Text = ""
                BAdres1.Text = ""
                BAdres2.Text = ""
                Bİlçe.Text = ""
                Bİl.Text = ""
                BVergiDairesi.Text = ""
                BVergiNumarası.Text = ""
                BUygulanacakFiyat.Text = ""
                BCariKodu.Select()
                Exit Sub
            Else
                ' The code is replaced with the stored value from column 0. Columns 5, 8 and 9 are
                ' not read here.
                BCariKodu.Text = tablo.Rows(0).ItemArray(0).ToString
                BÜnvan1.Text = tablo.Rows(0).ItemArray(1).ToString
                Bünvan2.Text = tablo.Rows(0).ItemArray(2).ToString
                BAdres1.Text = tablo.Rows(0).ItemArray(3).ToString
                BAdres2.Text = tablo.Rows(0).ItemArray(4).ToString
                Bİlçe.Text = tablo.Rows(0).ItemArray(6).ToString
                Bİl.Text = tablo.Rows(0).ItemArray(7).ToString
                BVergiDairesi.Text = tablo.Rows(0).ItemArray(10).ToString
                BVergiNumarası.Text = tablo.Rows(0).ItemArray(11).ToString
                ' This fills BUygulanacakFiyat, which HStokKodu_KeyDown compares with "Fiyat1" to
                ' "Fiyat4" to pick the unit price.
                BUygulanacakFiyat.Text = tablo.Rows(0).ItemArray(12).ToString
                HStokKodu.Select()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' The stock picker fills only the code; the Enter lookup below fills name, VAT, unit and price.
    ''' </summary>
    Private Sub HStokKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HStokKodu_Bul.Click
        ' A customer is required first, because the stock lookup chooses the unit price from the
        ' customer's price list.
        If BCariKodu.Text = "" Then
            MsgBox("Cari kodu seçiniz.")
            BCariKodu.SelectAll()
        Else
            FStokWİn.İşlem.Text = "SSIPARIS"
            FStokWİn.ShowDialog()
            ' Same synthetic-Enter pattern as the customer picker: the lookup below fills the rest
            ' of the row.
            If HStokKodu.Text <> "" Then HStokKodu_KeyDown(HStokKodu, New KeyEventArgs(Keys.Enter))
        End If
    End Sub
    Private Sub HStokKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HStokKodu.KeyDown
        ' F1 opens the stock picker. F2 jumps to KAYDET.
        If e.KeyValue = Keys.F1 Then
            HStokKodu_Bul_Click(HStokKodu_Bul, EventArgs.Empty)
        End If
        If e.KeyValue = Keys.Enter Then
            Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' Like CARI, STOK is read by column position: 0 code, 3 name, 4 unit, 5 VAT rate, and
            ' 7 to 10 the four prices.
            Dim k As New OleDb.OleDbDataAdapter("select * from STOK where StokKodu=? ", baglanti)
            k.SelectCommand.Parameters.AddWithValue("?", HStokKodu.Text)
            baglanti.Open()
            Dim tablo = New DataTable
            k.Fill(tablo)
            baglanti.Close()
            Dim bulunansatirsayisi As Double = tablo.Rows.Count
            ' When no card matches, the row is cleared, but HKdvOranı becomes "" here rather than
            ' the "00" used on load. HMiktar and HTutar keep their values.
            If bulunansatirsayisi = 0 Or bulunansatirsayisi = -1 Then
                MsgBox(HStokKodu.Text & " Kodlu stok kartı bulunamadı.")
                HStokKodu.Text = ""
                HStokAdı.Text = ""
                HKdvOranı.Text = ""
                HBirim.Text = ""
                HFiyat.Text = "0"
                HStokKodu.Select()
                Exit Sub
            Else
                HStokKodu.Text = tablo.Rows(0).ItemArray(0).ToString
                HStokAdı.Text = tablo.Rows(0).ItemArray(3).ToString
                HKdvOranı.Text = tablo.Rows(0).ItemArray(5).ToString
                HBirim.Text = tablo.Rows(0).ItemArray(4).ToString
                ' The customer's price list (Fiyat1 to Fiyat4) picks STOK columns 7 to 10.
                If BUygulanacakFiyat.Text = "Fiyat1" Then HFiyat.Text = tablo.Rows(0).ItemArray(7).ToString
                If BUygulanacakFiyat.Text = "Fiyat2" Then HFiyat.Text = tablo.Rows(0).ItemArray(8).ToString
                If BUygulanacakFiyat.Text = "Fiyat3" Then HFiyat.Text = tablo.Rows(0).ItemArray(9).ToString
                If BUygulanacakFiyat.Text = "Fiyat4" Then HFiyat.Text = tablo.Rows(0).ItemArray(10).ToString
                ' If BUygulanacakFiyat matched none of the four names above, no branch ran and
                ' HFiyat kept its previous value. Focus then moves on to the quantity.
                HMiktar.Select()
            End If
        End If
        ' Tab moves to the name field, and F2 jumps straight to the save button, skipping the rest
        ' of the row.
        If e.KeyValue = Keys.Tab Then
            HStokAdı.Select()
        End If
        If e.KeyValue = Keys.F2 Then
            KAYDET.Select()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves from the price to the total, continuing the chain quantity, price, total, EKLE.
    ''' </summary>
    Private Sub HFiyat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HFiyat.KeyDown
        If e.KeyValue = Keys.Enter Then
            HTutar.Select()
        End If
    End Sub
    ''' <summary>
    ''' Shared by HFiyat and HTutar. Minus signs and periods are refused, so negative amounts and
    ''' period decimals cannot be typed.
    ''' </summary>
    Private Sub HFiyat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HFiyat.KeyPress, HTutar.KeyPress
        ' Digits, backspace and the comma (the decimal separator) only.
        If (Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ChrW(Keys.Back) And Not e.KeyChar = (",")) Then
            e.Handled = True
        End If
    End Sub
    Private Sub HFiyat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HFiyat.Leave
        ' A price of "0" keeps a total typed by hand.
        If HFiyat.Text = "0" Then
            Exit Sub
        End If
        ' Multiplying the two texts converts each to Double with the current culture. Price 12,5
        ' and quantity 8 give 100, which the next lines format as "12,50" and "100,00".
        HTutar.Text = HFiyat.Text * HMiktar.Text
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N2")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub
    Private Sub HFiyat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HFiyat.TextChanged
        ' An emptied field, or one holding only the comma, is reset to "0" and selected, so the
        ' next digit replaces it. Setting "0" raises TextChanged again, but the condition no
        ' longer holds, so the recursion stops.
        If HFiyat.Text = "" Or HFiyat.Text = "," Then
            HFiyat.Text = "0"
            HFiyat.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves from the quantity to the price.
    ''' </summary>
    Private Sub HMiktar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HMiktar.KeyDown
        If e.KeyValue = Keys.Enter Then
            HFiyat.Select()
        End If
    End Sub
    Private Sub HMiktar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HMiktar.KeyPress
        ' Quantity accepts no comma, so only whole numbers can be typed.
        If (Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ChrW(Keys.Back)) Then
            e.Handled = True
        End If
    End Sub
    Private Sub HMiktar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HMiktar.Leave
        ' A zero quantity leaves the total as typed. Otherwise the total becomes price times
        ' quantity.
        If HMiktar.Text = 0 Then
        Else
            HTutar.Text = HFiyat.Text * HMiktar.Text
        End If
        ' Both fields are formatted even on a zero quantity. This keeps them in N2 form for the
        ' CDbl and arithmetic conversions in EKLE_Click and the other Leave handlers.
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N2")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub
    Private Sub HMiktar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HMiktar.TextChanged
        ' Same reset as HFiyat_TextChanged, so the arithmetic in the Leave handlers always finds a
        ' number to convert.
        If HMiktar.Text = "" Then
            HMiktar.Text = "0"
            HMiktar.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Enter on the total only moves focus to EKLE. The line is stored when EKLE is clicked and
    ''' confirmed.
    ''' </summary>
    Private Sub HTutar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HTutar.KeyDown
        If e.KeyValue = Keys.Enter Then
            EKLE.Select()
        End If
    End Sub
    Private Sub HTutar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTutar.Leave
        ' The unit price is derived back from a typed total: 100 / 8 gives 12,50.
        If HMiktar.Text = "0" Then
        Else
            HFiyat.Text = HTutar.Text / HMiktar.Text
        End If
        ' With a zero quantity the division is skipped and the price keeps its previous value.
        ' Either way, both fields end up formatted to two decimals.
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N2")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub
    Private Sub HTutar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTutar.TextChanged
        ' An emptied total is reset to "0" and selected, like the other numeric fields.
        If HTutar.Text = "" Then
            HTutar.Text = "0"
            HTutar.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' These three handlers keep the totals in N2 form whenever EKLE_Click sets them. CDbl needs
    ''' text that parses as a number in the current culture.
    ''' </summary>
    Private Sub BToplam_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BToplam.TextChanged
        BToplam.Text = CDbl(BToplam.Text).ToString("N2")
    End Sub
    Private Sub BYekün_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BYekün.TextChanged
        BYekün.Text = CDbl(BYekün.Text).ToString("N2")
    End Sub
    Private Sub BKDV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BKDV.TextChanged
        BKDV.Text = CDbl(BKDV.Text).ToString("N2")
    End Sub

    '#################################################################################################################
    '#################################################################################################################
    '#################################################################################################################
    '#################################################################################################################
    ''' <summary>
    ''' Writes the SSIPARISB header of the lines entered under this number, then goes back to a
    ''' reloaded order list. BOnay is stamped only when the order is saved as "Onaylandı".
    ''' </summary>
    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click
        Dim msg, a
        msg = "Belge KAYIT edilsin mi?"
        a = MsgBox(msg, vbYesNo)
        If a <> vbYes Then Exit Sub
        ' Three checks run before the insert. In this form only EKLE_Click fills BYekün, so an
        ' order with no line added fails the third check.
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
            HStokKodu.Select()
            Exit Sub
        End If
        Dim onay As String = ""
        ' CStr(Now) stores the current date and time as culture-formatted text. Any other BTipi
        ' leaves BOnay as an empty string.
        If BTipi.Text = "Onaylandı" Then onay = CStr(Now)
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim ekle As New OleDb.OleDbCommand
        baglanti.Open()
        ekle.Connection = baglanti
        ' Values bind by position, in the column order of this list.
        ekle.CommandText = "insert into SSIPARISB ( [BBelgeNo], [BTipi], [BAçıklama], [BCariKodu], [BÜnvan], [BTarih], [BOnay], [BToplam], [BKDV], [BYekün], [BAçıklama1], [BAçıklama2]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        ekle.Parameters.AddWithValue("?", BBelgeNo.Text)
        ekle.Parameters.AddWithValue("?", BTipi.Text)
        ekle.Parameters.AddWithValue("?", BAçıklama.Text)
        ekle.Parameters.AddWithValue("?", BCariKodu.Text)
        ekle.Parameters.AddWithValue("?", BÜnvan1.Text)
        ekle.Parameters.AddWithValue("?", BTarih.Text)
        ekle.Parameters.AddWithValue("?", onay)
        ekle.Parameters.AddWithValue("?", BToplam.Text)
        ekle.Parameters.AddWithValue("?", BKDV.Text)
        ekle.Parameters.AddWithValue("?", BYekün.Text)
        ekle.Parameters.AddWithValue("?", BAçıklama1.Text)
        ekle.Parameters.AddWithValue("?", BAçıklama2.Text)
        ekle.ExecuteNonQuery()
        baglanti.Close()
        MsgBox("Sipariş kaydedildi.")
        ' Closing and reshowing the list's default instance makes the list load again, so the new
        ' order appears. This form closes last.
        SSiparisListe.Close()
        SSiparisListe.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without saving after one confirmation. Lines entered under a number that has no
    ''' saved header are deleted, so no orphan lines stay behind.
    ''' </summary>
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Dim msg, a
        msg = "Kapatmak istiyormusunuz."
        a = MsgBox(msg, vbYesNo)
        If a <> vbYes Then Exit Sub
        ' Looks for a saved header under the number. The lines are deleted only when there is
        ' none, so closing a saved order leaves its lines in place.
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim k As New OleDb.OleDbDataAdapter("select * from SSIPARISB where bbelgeno=?", baglanti)
        k.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        Dim tablo = New DataTable
        k.Fill(tablo)
        baglanti.Close()
        If tablo.Rows.Count = 0 Then
            Dim komut As New OleDb.OleDbCommand
            ' The same connection object is opened again after its Close, this time for the
            ' delete.
            baglanti.Open()
            komut.Connection = baglanti
            komut.CommandText = "delete * from SSIPARISH where HBelgeNo=?"
            komut.Parameters.AddWithValue("?", BBelgeNo.Text)
            komut.ExecuteNonQuery()
            baglanti.Close()
        End If
        ' This form closes before the list is reshown, the reverse of the order in KAYDET_Click.
        Me.Close()
        SSiparisListe.Close()
        SSiparisListe.Show()
    End Sub
    Private Sub İPTALET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İPTALET.Click
        ' Cancelling needs two confirmations because it deletes the header and every line of the
        ' document.
        Dim msg, a
        msg = "Belge İPTAL edilsin mi?"
        a = MsgBox(msg, vbYesNo)
        If a <> vbYes Then Exit Sub
        Dim msg1, a1
        msg1 = "Tekrar: Belge İPTAL edilsin mi?"
        a1 = MsgBox(msg1, vbYesNo)
        If a1 <> vbYes Then Exit Sub
        ' The header is deleted first, then the lines, each on the same connection reopened. Both
        ' deletes use the number in BBelgeNo, whether or not a header was ever saved.
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDb.OleDbCommand
        baglanti.Open()
        komut.Connection = baglanti
        komut.CommandText = "delete * from SSIPARISB where BBelgeNo=?"
        komut.Parameters.AddWithValue("?", BBelgeNo.Text)
        komut.ExecuteNonQuery()
        baglanti.Close()
        Dim komut1 As New OleDb.OleDbCommand
        baglanti.Open()
        komut1.Connection = baglanti
        komut1.CommandText = "delete * from SSIPARISH where HBelgeNo=?"
        komut1.Parameters.AddWithValue("?", BBelgeNo.Text)
        komut1.ExecuteNonQuery()
        baglanti.Close()
        ' As after saving, the list is closed and shown again so it reloads without the deleted
        ' order.
        SSiparisListe.Close()
        SSiparisListe.Show()
        Me.Close()
    End Sub
    Private Sub ÖNİZLEME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖNİZLEME.Click
        ' The preview dialog renders PrintDocument1, which raises the PrintPage handler below.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub
    ''' <summary>
    ''' One page, as SSiparisDegistir draws it: customer, tax and document fields, the entry row
    ''' and the totals. Coordinates are in hundredths of an inch.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' e.HasMorePages is never set, so the preview always has exactly one page. Each string
        ' gets its own new Font and SolidBrush.
        e.Graphics.DrawString("******** SIPARIS BASKI ÖNİZLEME ********", New Font("Tahoma", 12, FontStyle.Regular), New SolidBrush(Color.Red), 225, 20)
        e.Graphics.DrawString("Cari Bilgileri :", New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Red), 50, 100)
        e.Graphics.DrawString(BCariKodu.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 120)
        e.Graphics.DrawString(BÜnvan1.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 140)
        e.Graphics.DrawString(Bünvan2.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 160)
        e.Graphics.DrawString(BAdres1.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 180)
        e.Graphics.DrawString(BAdres2.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 200)
        e.Graphics.DrawString(Bİlçe.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 220)
        e.Graphics.DrawString(Bİl.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 240)
        e.Graphics.DrawString("Vergi Bilgileri :", New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Red), 50, 300)
        e.Graphics.DrawString(BVergiDairesi.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 320)
        e.Graphics.DrawString(BVergiNumarası.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 340)
        ' "TC KİMLİK NO" is a fixed label, and no value is drawn beside it.
        e.Graphics.DrawString("TC KİMLİK NO", New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 360)
        e.Graphics.DrawString("Belge Bilgileri :", New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Red), 550, 100)
        e.Graphics.DrawString(BBelgeNo.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 550, 120)
        e.Graphics.DrawString(BTarih.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 550, 140)
        e.Graphics.DrawString("Hareket Bilgileri :", New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Red), 50, 400)
        ' Only the current entry row is drawn, not the lines in dg1. After EKLE_Click clears the
        ' row, these fields print as empty text and zeros.
        e.Graphics.DrawString(HStokKodu.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 420)
        e.Graphics.DrawString(HStokAdı.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 180, 420)
        e.Graphics.DrawString(HMiktar.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 430, 420)
        e.Graphics.DrawString(HFiyat.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 550, 420)
        e.Graphics.DrawString(HTutar.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 700, 420)
        ' The totals sit near the foot of the page at x 550, from y 900 down, in the order
        ' BToplam, BKDV, BYekün.
        e.Graphics.DrawString("Toplam Bilgileri :", New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Red), 550, 900)
        e.Graphics.DrawString(BToplam.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 550, 920)
        e.Graphics.DrawString(BKDV.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 550, 940)
        e.Graphics.DrawString(BYekün.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 550, 960)
    End Sub


    '#################################################################################################################
    '#################################################################################################################

End Class
