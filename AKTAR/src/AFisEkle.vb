Imports System.Data.OleDb

''' <summary>
''' New purchase receipt (alış fişi): header and lines go to AFISB/AFISH, the save posts the lines to
''' FIS_STOK and the supplier (and cash or card) entries to FIS_CARI, as AFisDegistir does for a
''' changed payment.
''' </summary>
Partial Public Class AFisEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Readies the form for a new receipt. It loads OZELKOD_FATURA into DATADataSet, puts every
    ''' line entry box back to its starting value and fills the date and time from the clock.
    ''' </summary>
    Private Sub AFis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.OZELKOD_FATURATableAdapter.Fill(Me.DATADataSet.OZELKOD_FATURA)

        HStokKodu.Text = ""
        HStokAdı.Text = ""
        ' "00" is one of the four rates HKdvOranı_Leave accepts, so leaving the box untouched
        ' raises no message.
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        ' Quantity, price and amount start as "0" rather than empty because HMiktar_TextChanged
        ' turns an empty text into "0" anyway. The Leave handlers also multiply these texts as
        ' numbers.
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        ' SatırSayısı counts the lines added while this form is open. EKLE_Click adds one before
        ' each insert and stores the result as HSatırNo, so starting at 0 makes the first line
        ' number 1.
        SatırSayısı.Text = "0"
        ' HHSatırno holds the line number of the row clicked in dg1, which the UPDATE in
        ' EKLE_Click uses; 0 means no row was picked.
        HHSatırno.Text = "0"
        BKDV.Text = ""
        Bİskonto.Text = ""
        BTevkifat.Text = ""

        ' Day, month, hour and minute in two digits, e.g. 5 becomes "05".
        BGün.Text = Format(Today.Day, "00")
        BAy.Text = Format(Today.Month, "00")
        ' The year is the full four digits, with no Enter or Leave handler. It goes as it is into
        ' the date text that KAYDET_Click and Cari build.
        BYıl.Text = Today.Year
        ' Hour and minute are only shown, e.g. "09:05"; none of the statements in KAYDET_Click
        ' writes BSaat.
        BSaat.Text = Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00")
        ' Focus starts on the number. Enter then moves from the number to the day, month, account
        ' code, stock code, quantity, price, amount and finally the EKLE button.
        BBelgeNo.Select()
    End Sub

    Private Sub BBelgeNo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BBelgeNo.Enter
    End Sub

    ''' <summary>
    ''' Enter refuses an empty number and one that AFISB already holds (the number becomes "0").
    ''' </summary>
    Private Sub BBelgeNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BBelgeNo.KeyDown
        ' Only Enter runs the empty and duplicate checks, so leaving the box by Tab or mouse skips
        ' them. EKLE_Click repeats the AFISB check before it stores any line.
        If e.KeyValue = Keys.Enter Then
            ' Trim makes a number of only spaces count as empty.
            If Trim(BBelgeNo.Text) = "" Then
                MsgBox("Belge numarası boş olamaz.")
                BBelgeNo.Select()
                Exit Sub
            End If
            Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' Only the header table AFISB is searched, so a number counts as taken once
            ' KAYDET_Click has written its header.
            Dim komut As New OleDbDataAdapter("select * from AFISB where bbelgeno=?", baglanti)
            komut.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti.Open()
            Dim tablo As New DataTable
            komut.Fill(tablo)
            baglanti.Close()
            If tablo.Rows.Count > 0 Then
                MsgBox("Belge numarasını değiştiriniz.")
                ' Setting the number to "0" marks the clash, and EKLE_Click then refuses to store
                ' lines under "0".
                BBelgeNo.Text = "0"
                BBelgeNo.Select()
                Exit Sub
            End If
            ' Focus moves on to the day only when the number is free.
            BGün.Select()
        End If
    End Sub

    Private Sub BBelgeNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BBelgeNo.KeyPress
    End Sub

    ''' <summary>
    ''' The description is rebuilt from the number and the title, e.g. "A.Fiş 00012 - ABC LTD".
    ''' </summary>
    Private Sub BBelgeNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BBelgeNo.TextChanged, BÜnvan1.TextChanged, BGün.TextChanged, BAy.TextChanged
        ' BAçıklama is the description that KAYDET_Click writes into AFISB, FIS_STOK and FIS_CARI.
        ' The day and month events rebuild it too, although the text uses neither.
        BAçıklama.Text = "A.Fiş " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub BGün_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BGün.KeyDown
        If e.KeyValue = Keys.Enter Then
            ' An empty day becomes "0", which fails the range test below, so Enter never passes an
            ' empty day.
            If BGün.Text = "" Then BGün.Text = "0"
            ' The text is compared with numbers through implicit conversion. "31" passes, while
            ' "32" or "0" shows the message and keeps the focus on the day.
            If BGün.Text >= 32 Or BGün.Text <= 0 Then
                MsgBox("Gün en fazla 31 olabilir")
                BGün.Select()
            Else
                BAy.Select()
            End If
        End If
    End Sub

    Private Sub BGün_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BGün.KeyPress, BAy.KeyPress
        ' Shared by the day and month boxes: only digits and Backspace get through, so the integer
        ' conversions in the Enter and Leave handlers see numeric text.
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The range is checked only on Enter. Leave just pads to two digits, e.g. "7" becomes "07", so
    ''' the saved date text reads as day.month.year.
    ''' </summary>
    Private Sub BGün_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BGün.Leave
        If BGün.Text = "" Then BGün.Text = "0"
        ' The integer conversion drops leading zeros before padding, e.g. "007" gives 7 and then
        ' "07".
        Dim gun As Integer = BGün.Text
        BGün.Text = Format(gun, "00")
    End Sub

    Private Sub BAy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BAy.KeyDown
        If e.KeyValue = Keys.Enter Then
            If BAy.Text = "" Then BAy.Text = "0"
            ' Month works like the day: an empty month becomes "0" and fails, and only 1 to 12
            ' moves the focus on to the account code.
            If BAy.Text >= 13 Or BAy.Text <= 0 Then
                MsgBox("Ay en fazla 12 olabilir")
                BAy.Select()
            Else
                BCariKodu.Select()
            End If
        End If
    End Sub

    Private Sub BAy_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BAy.Leave
        If BAy.Text = "" Then BAy.Text = "0"
        ' Same padding as the day, e.g. "3" becomes "03".
        Dim ay As Integer = BAy.Text
        BAy.Text = Format(ay, "00")
    End Sub

    Private Sub BAçıklama1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BAçıklama1.KeyDown
        If e.KeyValue = Keys.Enter Then
            ' Enter on the first note moves to the second; the second note has no key handler
            ' here.
            BAçıklama2.Select()
        End If
    End Sub

    ''' <summary>
    ''' F1 opens the account picker; Enter reads the typed code from CARI by column position (0 code,
    ''' 1-2 title, 3-4 address, 6 district, 7 province, 10-11 tax office and number, 12 price list,
    ''' 16 payment days).
    ''' </summary>
    Private Sub BCariKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BCariKodu.KeyDown
        ' The picker is told the caller through İşlem "AFIS" and is shown modally, so this handler
        ' waits until it closes.
        If e.KeyValue = Keys.F1 Then
            FCariWin.İşlem.Text = "AFIS"
            FCariWin.ShowDialog()
        End If
        ' Enter looks up the typed code by exact match on CariKodu.
        If e.KeyValue = Keys.Enter Then
            Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim adaptor As New OleDbDataAdapter("select * from CARI where CariKOdu=? ", baglanti)
            adaptor.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)
            baglanti.Open()
            Dim table As New DataTable
            adaptor.Fill(table)
            baglanti.Close()
            ' An unknown code clears the account fields, so no title, tax data or price list from
            ' an earlier account stays on the form.
            If table.Rows.Count = 0 Then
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
            Else
                ' The indexes follow CARI's column order under "select *", so a change in that
                ' table's column order moves these fields. The code box is rewritten with the code
                ' as it is stored.
                BCariKodu.Text = table.Rows(0).ItemArray(0).ToString
                BÜnvan1.Text = table.Rows(0).ItemArray(1).ToString
                Bünvan2.Text = table.Rows(0).ItemArray(2).ToString
                BAdres1.Text = table.Rows(0).ItemArray(3).ToString
                BAdres2.Text = table.Rows(0).ItemArray(4).ToString
                Bİlçe.Text = table.Rows(0).ItemArray(6).ToString
                Bİl.Text = table.Rows(0).ItemArray(7).ToString
                BVergiDairesi.Text = table.Rows(0).ItemArray(10).ToString
                BVergiNumarası.Text = table.Rows(0).ItemArray(11).ToString
                ' BUygulanacakFiyat receives a price list name such as "Fiyat2", which
                ' HStokKodu_KeyDown matches to pick the stock price.
                BUygulanacakFiyat.Text = table.Rows(0).ItemArray(12).ToString
                BVadeGün.Text = table.Rows(0).ItemArray(16).ToString
                ' With an account set, focus goes to the first line's stock code.
                HStokKodu.Select()
            End If
        End If
    End Sub

    Private Sub BCariKodu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BCariKodu.KeyPress
    End Sub

    Private Sub BCariKodu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCariKodu.TextChanged
    End Sub

    Private Sub BCariKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCariKodu_Bul.Click
        FCariWin.İşlem.Text = "AFIS"
        FCariWin.ShowDialog()
    End Sub

    Private Sub BCariKodu_Bul_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BCariKodu_Bul.KeyDown
        ' F3 on the button shows FStokFisWin non-modally, while F3 in the stock code box uses
        ' ShowDialog.
        If e.KeyValue = Keys.F3 Then
            FStokFisWin.Show()
        End If
    End Sub

    Private Sub BToplam_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BToplam.TextChanged
        ' Setting Text inside its own TextChanged raises the event once more. That second pass
        ' formats the already formatted text to the same string, so it stops there, e.g. 1234,5
        ' becomes "1.234,50" under Turkish settings.
        BToplam.Text = CDbl(BToplam.Text).ToString("N2")
    End Sub

    Private Sub BKDV_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BKDV.TextChanged
        ' BKDV receives the grand total minus the subtotal from EKLE_Click and is shown here with
        ' two decimals.
        BKDV.Text = CDbl(BKDV.Text).ToString("N2")
    End Sub

    ''' <summary>
    ''' Formats the grand total to N2 and writes it in words into yyekün, lira and kuruş cut out of
    ''' the N2 text by position, e.g. "1.234,56" gives "1234" and "56"; from 100.000 on, the lira are
    ''' the whole part and the kuruş the last two digits.
    ''' </summary>
    Private Sub BYekün_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BYekün.TextChanged
        ' The formatted text is what the position cuts below work on. Reassigning it re-enters
        ' this handler once with text that no longer changes.
        BYekün.Text = CDbl(BYekün.Text).ToString("N2")
        Dim toplam = BYekün.Text
        Dim lira, kurus As String
        ' A total of 0 matches none of the ranges, so lira and kuruş both stay "0".
        lira = "0"
        If CDbl(toplam) < 10 And CDbl(toplam) > 0 Then lira = Mid(toplam, 1, 1)
        If CDbl(toplam) < 100 And CDbl(toplam) >= 10 Then lira = Mid(toplam, 1, 2)
        If CDbl(toplam) < 1000 And CDbl(toplam) >= 100 Then lira = Mid(toplam, 1, 3)
        ' For four-digit lira, the thousands dot is skipped: "5.678,90" gives "5" and "678", so
        ' "5678".
        If CDbl(toplam) < 10000 And CDbl(toplam) >= 1000 Then lira = Mid(toplam, 1, 1) & Mid(toplam, 3, 3)
        ' For five-digit lira: "12.345,67" gives "12" and "345", so "12345".
        If CDbl(toplam) < 100000 And CDbl(toplam) >= 10000 Then lira = Mid(toplam, 1, 2) & Mid(toplam, 4, 3)
        If CDbl(toplam) >= 100000 Then lira = Math.Truncate(CDbl(toplam)).ToString("0")
        kurus = "0"
        ' The kuruş start after the comma, e.g. "5,25" gives "25" from position 3 and "45,10"
        ' gives "10" from position 4.
        If CDbl(toplam) < 10 And CDbl(toplam) > 0 Then kurus = Mid(toplam, 3, 2)
        If CDbl(toplam) < 100 And CDbl(toplam) >= 10 Then kurus = Mid(toplam, 4, 2)
        If CDbl(toplam) < 1000 And CDbl(toplam) >= 100 Then kurus = Mid(toplam, 5, 2)
        ' "5.678,90" gives "90" from position 7.
        If CDbl(toplam) < 10000 And CDbl(toplam) >= 1000 Then kurus = Mid(toplam, 7, 2)
        If CDbl(toplam) < 100000 And CDbl(toplam) >= 10000 Then kurus = Mid(toplam, 8, 2)
        ' From 100.000 on, the last two characters of the N2 text are the kuruş, whatever the
        ' length.
        If CDbl(toplam) >= 100000 Then kurus = Mid(toplam, Len(toplam) - 1, 2)
        ' The lira and kuruş texts go separately through AFisDegistir.çevir, and each result is
        ' followed by its unit, "TL " or "Kr".
        yyekün.Text = AFisDegistir.çevir(lira) & "TL " & AFisDegistir.çevir(kurus) & "Kr"
    End Sub

    Private Sub HStokKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HStokKodu_Bul.Click
        ' A stock line needs an account first, because the stock's price is chosen by the
        ' account's price list.
        If BCariKodu.Text = "" Then
            MsgBox("Cari kodu seçiniz.")
            BCariKodu.SelectAll()
            Exit Sub
        End If
        FStokWİn.İşlem.Text = "AFIS"
        FStokWİn.Show()
    End Sub

    ''' <summary>
    ''' F1 opens the stock picker; Enter reads the typed code from STOK (0 code, 3 name, 4 unit, 5 VAT
    ''' rate, 7-10 the prices Fiyat1-Fiyat4, the one the account's price list names).
    ''' </summary>
    Private Sub HStokKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HStokKodu.KeyDown
        ' F3 here opens FStokFisWin modally, and F1 opens the stock picker with the same "AFIS"
        ' marker used for accounts.
        If e.KeyValue = Keys.F3 Then
            FStokFisWin.ShowDialog()
        End If
        If e.KeyValue = Keys.F1 Then
            FStokWİn.İşlem.Text = "AFIS"
            FStokWİn.ShowDialog()
        End If
        ' Enter looks up the typed code by exact match on StokKodu.
        If e.KeyValue = Keys.Enter Then
            Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim adaptor As New OleDbDataAdapter("select * from STOK where StokKodu=? ", baglanti)
            adaptor.SelectCommand.Parameters.AddWithValue("?", HStokKodu.Text)
            baglanti.Open()
            Dim table As New DataTable
            adaptor.Fill(table)
            baglanti.Close()
            If table.Rows.Count = 0 Then
                MsgBox(HStokKodu.Text + " Kodlu stok kartı bulunamadı.")
                HStokKodu.Text = ""
                HStokAdı.Text = ""
                HKdvOranı.Text = ""
                HBirim.Text = ""
                HFiyat.Text = "0"
                HStokKodu.Select()
            Else
                ' The indexes follow STOK's column order under "select *", as the account lookup
                ' does for CARI.
                HStokKodu.Text = table.Rows(0).ItemArray(0).ToString
                HStokAdı.Text = table.Rows(0).ItemArray(3).ToString
                HKdvOranı.Text = table.Rows(0).ItemArray(5).ToString
                HBirim.Text = table.Rows(0).ItemArray(4).ToString
                ' If the price list name matches none of the four, e.g. when it is empty, HFiyat
                ' keeps the value it already had.
                If BUygulanacakFiyat.Text = "Fiyat1" Then HFiyat.Text = table.Rows(0).ItemArray(7).ToString
                If BUygulanacakFiyat.Text = "Fiyat2" Then HFiyat.Text = table.Rows(0).ItemArray(8).ToString
                If BUygulanacakFiyat.Text = "Fiyat3" Then HFiyat.Text = table.Rows(0).ItemArray(9).ToString
                If BUygulanacakFiyat.Text = "Fiyat4" Then HFiyat.Text = table.Rows(0).ItemArray(10).ToString
                HMiktar.Select()
            End If
        End If
        ' F2 jumps to KAYDET, so the receipt can be saved straight from the stock code box.
        If e.KeyValue = Keys.F2 Then KAYDET.Select()
    End Sub

    Private Sub HStokKodu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HStokKodu.TextChanged
    End Sub

    Private Sub HKdvOranı_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HKdvOranı.KeyPress
        ' The rate box takes only digits and Backspace, so it can only hold codes such as "18".
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub HKdvOranı_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HKdvOranı.Leave
        ' Only these four two-digit codes pass; "8" is reset to "00". They are also the codes the
        ' per-rate VAT sums in EKLE_Click query, and "00" adds no VAT.
        If HKdvOranı.Text = "00" Or HKdvOranı.Text = "01" Or HKdvOranı.Text = "08" Or HKdvOranı.Text = "18" Then Exit Sub
        MsgBox("Yanlış Kdv Oranı yazdınız. (Örn. 00 veya 01 veya 08 veya 18 olmalıdır.)")
        HKdvOranı.Text = "00"
        HKdvOranı.Select()
    End Sub

    Private Sub HMiktar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HMiktar.KeyDown
        ' Enter moves from quantity to price.
        If e.KeyValue = Keys.Enter Then HFiyat.Select()
    End Sub

    ''' <summary>
    ''' Quantity, price and amount take digits, backspace and the decimal comma only.
    ''' </summary>
    Private Sub HMiktar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HMiktar.KeyPress, HFiyat.KeyPress, HTutar.KeyPress
        ' The comma is the only separator allowed; the implicit conversions read it as the decimal
        ' point under Turkish number settings.
        If (Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back And e.KeyChar <> ",") Then
            e.Handled = True
        End If
    End Sub

    Private Sub HMiktar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HMiktar.Leave
        ' Amount = price × quantity, e.g. 2,5 × 40 = 100,00; a zero quantity keeps the amount.
        If HMiktar.Text <> 0 Then HTutar.Text = HFiyat.Text * HMiktar.Text
        ' The price keeps four decimals and the amount two, e.g. 33,33333 shows as "33,3333".
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub

    Private Sub HMiktar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HMiktar.MouseClick
        ' Selecting everything on click lets the new value replace the old one.
        HMiktar.SelectAll()
    End Sub

    ''' <summary>
    ''' An emptied quantity, price or amount (or a lone comma) becomes "0", selected for typing over.
    ''' </summary>
    Private Sub HMiktar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HMiktar.TextChanged, HFiyat.TextChanged, HTutar.TextChanged
        ' The handler is shared by three boxes, so the box comes from sender. Writing "0" raises
        ' the event once more and stops, because "0" matches neither test.
        Dim kutu As TextBox = sender
        If kutu.Text = "" Or kutu.Text = "," Then
            kutu.Text = "0"
            kutu.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves on; D takes the VAT out of the price at the line's rate, e.g. 118 at 18 gives 100.
    ''' </summary>
    Private Sub HFiyat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HFiyat.KeyDown
        If e.KeyValue = Keys.Enter Then HTutar.Select()
        ' The D key is also rejected by HMiktar_KeyPress, so no letter is typed. The net price is
        ' price / (rate/100 + 1), e.g. 118 / 1,18 = 100,0000.
        If e.KeyValue = Keys.D Then
            Dim a As Double = HFiyat.Text
            Dim b As Double = HKdvOranı.Text
            HFiyat.Text = a / ((b / 100) + 1)
            HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
            HFiyat.SelectAll()
        End If
    End Sub

    Private Sub HFiyat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HFiyat.Leave
        ' A price of exactly "0" leaves the amount untouched. Any other price recomputes the
        ' amount, e.g. 12,5 × 4 = 50,00.
        If HFiyat.Text = "0" Then Exit Sub
        HTutar.Text = HFiyat.Text * HMiktar.Text
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub

    Private Sub HFiyat_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HFiyat.MouseClick
        HFiyat.SelectAll()
    End Sub

    Private Sub HTutar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HTutar.KeyDown
        ' Enter on the amount moves to the EKLE button, so the line can be stored next.
        If e.KeyValue = Keys.Enter Then EKLE.Select()
        ' D on the amount takes the VAT out the same way, e.g. 236 at "18" gives 200,00.
        If e.KeyValue = Keys.D Then
            Dim a As Double = HTutar.Text
            Dim b As Double = HKdvOranı.Text
            HTutar.Text = a / ((b / 100) + 1)
            HTutar.Text = CDbl(HTutar.Text).ToString("N2")
            HTutar.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' A typed amount that is not price × quantity sets the price from it, e.g. 100 / 3 = 33,3333.
    ''' </summary>
    Private Sub HTutar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTutar.Leave
        ' The product is formatted to N2 so it compares with the amount text in the same format.
        ' If they are equal, the amount was not retyped and nothing changes.
        Dim a As String = HMiktar.Text * HFiyat.Text
        a = CDbl(a).ToString("N2")
        If a = HTutar.Text Then Exit Sub
        ' A quantity of exactly "0" skips the division, and the price stays as it was.
        If HMiktar.Text <> "0" Then HFiyat.Text = HTutar.Text / HMiktar.Text
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub

    Private Sub HTutar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HTutar.MouseClick
        HTutar.SelectAll()
    End Sub

    ''' <summary>
    ''' A clicked line (columns of "select * from AFISH") is loaded for change; EKLE changes it.
    ''' </summary>
    Private Sub dg1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick
        ' A negative row index is the header row, which holds no line.
        If e.RowIndex < 0 Then Exit Sub
        ' Column indexes follow AFISH's own column order. Index 9 is taken as the line number that
        ' the UPDATE in EKLE_Click matches on.
        HStokKodu.Text = dg1.Item(1, e.RowIndex).Value
        HStokAdı.Text = dg1.Item(2, e.RowIndex).Value
        HKdvOranı.Text = dg1.Item(3, e.RowIndex).Value
        HBirim.Text = dg1.Item(4, e.RowIndex).Value
        HMiktar.Text = dg1.Item(5, e.RowIndex).Value
        HFiyat.Text = dg1.Item(6, e.RowIndex).Value
        HTutar.Text = dg1.Item(7, e.RowIndex).Value
        HHSatırno.Text = dg1.Item(9, e.RowIndex).Value
        ' The caption is the mode switch: EKLE_Click tests the exact texts "+ EKLE" and "=
        ' DEĞİŞTİR", so these strings must match there.
        EKLE.Text = "= DEĞİŞTİR"
        SİL.Visible = True
    End Sub

    ''' <summary>
    ''' Adds the line (or changes the clicked one) in AFISH, then rebuilds the totals and the VAT per
    ''' rate from the saved lines and locks the header.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        Dim sonuc As MsgBoxResult
        If EKLE.Text = "+ EKLE" Then sonuc = MsgBox("Satır EKLE işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If EKLE.Text = "= DEĞİŞTİR" Then sonuc = MsgBox("Satır DEĞİŞTİR işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        ' Answering No to the add or change question stops here, before any check or write.
        If sonuc = MsgBoxResult.No Then Exit Sub

        ' Lines need an account, because their prices came from its price list.
        If BCariKodu.Text = "" Then
            MsgBox("Cari Kodu Seçiniz.")
            BCariKodu.Select()
            Exit Sub
        End If
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Repeats the duplicate check, because the number may have been left without Enter. A
        ' number that already has a saved header takes no more lines.
        Dim adaptor As New OleDbDataAdapter("select * from AFISB where bbelgeno=?", baglanti)
        adaptor.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        Dim tablo As New DataTable
        adaptor.Fill(tablo)
        baglanti.Close()
        If tablo.Rows.Count > 0 Then
            MsgBox("Belge numarasını değiştiriniz.")
            BBelgeNo.Text = "0"
            BBelgeNo.Select()
            Exit Sub
        End If
        If CDbl(HTutar.Text) = 0 Then
            MsgBox("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.")
            HStokKodu.Select()
            Exit Sub
        End If
        ' "0" is the value BBelgeNo_KeyDown writes after a clash, so lines are never stored under
        ' it.
        If BBelgeNo.Text = "0" Or BBelgeNo.Text = "" Then
            MsgBox("Dikkat.Belge numarasını kontrol ediniz.")
            HStokKodu.Select()
            Exit Sub
        End If
        ' Line amount with VAT, e.g. 100 at "18" gives 118.
        Dim kdvli As String = (HTutar.Text * (HKdvOranı.Text / 100)) + HTutar.Text
        ' Only adding raises the counter. A change keeps the clicked line's number from HHSatırno.
        If EKLE.Text = "+ EKLE" Then SatırSayısı.Text = SatırSayısı.Text + 1

        Dim komut As New OleDbCommand
        baglanti.Open()
        komut.Connection = baglanti
        If EKLE.Text = "+ EKLE" Then
            ' The first nine values are bound in order below: the number, the eight shared fields
            ' and then HSatırNo. The four discount columns are written as '0'.
            komut.CommandText = "insert into AFISH ( [HBelgeNo], [HStokKodu], [HStokAdı], [HKdvOranı], [HBirim], [HMiktar], [HFiyat], [HTutar],[HkdvliTutar],[HSatırNo],[Hİsk1],[Hİsk2],[Hİsk3],[HİskTutar]) VALUES (?,?,?,?,?,?,?,?,?,?,'0','0','0','0')"
            komut.Parameters.AddWithValue("?", BBelgeNo.Text)
        Else
            ' The eight SET values come first, then HSatırno and HBelgeNo. Because OleDb binds by
            ' position, the shared parameter lines below serve both statements.
            komut.CommandText = "UPDATE AFISH SET [HStokKodu]=?, [HStokAdı]=?, [HKdvOranı]=?, [HBirim]=?, [HMiktar]=?, [HFiyat]=?, [HTutar]=?,[HkdvliTutar]=? where HSatırno= ? and HBelgeNo= ?"
        End If
        komut.Parameters.AddWithValue("?", HStokKodu.Text)
        komut.Parameters.AddWithValue("?", HStokAdı.Text)
        komut.Parameters.AddWithValue("?", HKdvOranı.Text)
        komut.Parameters.AddWithValue("?", HBirim.Text)
        komut.Parameters.AddWithValue("?", HMiktar.Text)
        komut.Parameters.AddWithValue("?", HFiyat.Text)
        komut.Parameters.AddWithValue("?", HTutar.Text)
        komut.Parameters.AddWithValue("?", kdvli)
        If EKLE.Text = "+ EKLE" Then
            komut.Parameters.AddWithValue("?", SatırSayısı.Text)
        Else
            komut.Parameters.AddWithValue("?", HHSatırno.Text)
            komut.Parameters.AddWithValue("?", BBelgeNo.Text)
        End If
        komut.ExecuteNonQuery()
        baglanti.Close()

        ' Reloading from AFISH puts the stored lines in dg1 with the column order that
        ' dg1_CellContentClick reads.
        Dim satirlar As New OleDbDataAdapter("select * from AFISH where HBelgeNo=?", baglanti)
        satirlar.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        Dim tablo1 As New DataTable
        satirlar.Fill(tablo1)
        dg1.DataSource = tablo1
        baglanti.Close()

        ' The entry boxes are cleared for the next line, and the caption goes back to add mode.
        HStokKodu.Text = ""
        HStokAdı.Text = ""
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        EKLE.Text = "+ EKLE"

        ' Totals from the saved lines: subtotal, line discounts, net, grand total with VAT.
        BToplam.Text = Toplam("SELECT SUM (HTutar) FROM AFISH where HBelgeNo=?", "")
        ' Bİskonto is the line discounts, which this form inserts as '0', plus IT's value.
        KISKTUTAR.Text = CDbl(Toplam("SELECT SUM (HİskTutar) FROM AFISH where HBelgeNo=?", "")).ToString("N2")
        Bİskonto.Text = CDbl(CDbl(KISKTUTAR.Text) + CDbl(IT.Text)).ToString("N2")
        ' Net is subtotal minus discount, e.g. 1.000,00 − 50,00 = 950,00.
        BNetToplam.Text = CDbl(BToplam.Text - Bİskonto.Text).ToString("N2")
        ' Setting BYekün runs its TextChanged, which formats the total and writes it in words.
        BYekün.Text = Toplam("SELECT SUM (HKdvliTutar) FROM AFISH where HBelgeNo=?", "")
        ' VAT per rate code on the amounts before VAT, e.g. 1.000 at '18' gives 180,00.
        BKdv1.Text = CDbl(Toplam("SELECT SUM (HTutar) FROM AFISH where HBelgeNo=? and HKDVOranı=?", "01") * 0.01).ToString("N2")
        BKdv8.Text = CDbl(Toplam("SELECT SUM (HTutar) FROM AFISH where HBelgeNo=? and HKDVOranı=?", "08") * 0.08).ToString("N2")
        BKdv18.Text = CDbl(Toplam("SELECT SUM (HTutar) FROM AFISH where HBelgeNo=? and HKDVOranı=?", "18") * 0.18).ToString("N2")
        ' VAT is grand total minus subtotal, e.g. 1.180,00 − 1.000,00 = 180,00; BKDV_TextChanged
        ' then formats it.
        BKDV.Text = BYekün.Text - BToplam.Text

        ' With a line saved, the number, date and account stay fixed for this receipt.
        BBelgeNo.ReadOnly = True
        BGün.ReadOnly = True
        BAy.ReadOnly = True
        BCariKodu.ReadOnly = True
        ' The picker button is hidden too, so once lines exist no account can be picked through
        ' it.
        BCariKodu_Bul.Visible = False
        HStokKodu.Select()
    End Sub

    ''' <summary>
    ''' One SUM over this receipt's lines (and a rate code where the SQL has a second ?); no line
    ''' gives 0.
    ''' </summary>
    Private Function Toplam(ByVal sql As String, ByVal oran As String) As Double
        ' Each call uses its own connection. The first ? is always this receipt's number, and a
        ' second is bound only when oran is not empty, so one-? queries pass "".
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim adaptor As New OleDbDataAdapter(sql, baglanti)
        adaptor.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        If oran <> "" Then adaptor.SelectCommand.Parameters.AddWithValue("?", oran)
        baglanti.Open()
        Dim tablo As New DataTable
        adaptor.Fill(tablo)
        baglanti.Close()
        ' SUM over no rows returns one row whose value is DBNull; its ToString is "", so the
        ' result is 0.
        If tablo.Rows(0).ItemArray(0).ToString = "" Then Return 0
        Return CDbl(tablo.Rows(0).ItemArray(0).ToString)
    End Function

    ''' <summary>
    ''' Saves the header in AFISB, copies the lines into FIS_STOK as incoming stock and posts the
    ''' supplier's credit in FIS_CARI; cash and card add the settling debit and the KASA (00000) or
    ''' KREDİ KARTI (00001) entry under the same FişNo, as AFisDegistir's payment save does.
    ''' </summary>
    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click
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
        ' BYekün stays empty until the first line sets it, so a receipt with no lines stops here.
        If BYekün.Text = "" Then
            MsgBox("Dikkat.Yekün sıfır boş olamaz.")
            BCariKodu.Select()
            Exit Sub
        End If
        ' The payment text is stored as BTipi. Only "NAKİT" and "KREDİ KARTI" add the settling
        ' ledger entries below.
        If BÖdeme.Text = "" Then
            MsgBox("Dikkat.Ödeme Şekli boş olamaz.")
            BCariKodu.Select()
            Exit Sub
        End If
        ' The dot-separated day.month.year text built from the padded boxes; Cari writes the same
        ' text into FIS_CARI.
        Dim Tarih As String = BGün.Text & "." & BAy.Text & "." & BYıl.Text
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDbCommand
        baglanti.Open()
        komut.Connection = baglanti
        ' There are 21 placeholders, filled in the order of the column list by the parameter lines
        ' that follow.
        komut.CommandText = "insert into AFISB ( [BBelgeNo], [BTipi], [BAçıklama], [BCariKodu]," & _
                            " [BÜnvan], [BAy], [BGün], [BToplam], [BKDV], [BYekün], [BAçıklama1], [BAçıklama2], [BTarih], [Bİskonto], [BNetToplam], [TVar], [BTevkifat], [P], [PT], [S], [ST])" & _
                            " VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        komut.Parameters.AddWithValue("?", BBelgeNo.Text)
        komut.Parameters.AddWithValue("?", BÖdeme.Text)
        komut.Parameters.AddWithValue("?", BAçıklama.Text)
        komut.Parameters.AddWithValue("?", BCariKodu.Text)
        komut.Parameters.AddWithValue("?", BÜnvan1.Text)
        komut.Parameters.AddWithValue("?", BAy.Text)
        komut.Parameters.AddWithValue("?", BGün.Text)
        komut.Parameters.AddWithValue("?", BToplam.Text)
        komut.Parameters.AddWithValue("?", BKDV.Text)
        komut.Parameters.AddWithValue("?", BYekün.Text)
        komut.Parameters.AddWithValue("?", BAçıklama1.Text)
        ' ÖzelKod1's text is joined directly to the second note, with no separator.
        komut.Parameters.AddWithValue("?", BAçıklama2.Text & ÖzelKod1.Text)
        komut.Parameters.AddWithValue("?", Tarih)
        komut.Parameters.AddWithValue("?", Bİskonto.Text)
        komut.Parameters.AddWithValue("?", BNetToplam.Text)
        komut.Parameters.AddWithValue("?", TVar.Text)
        komut.Parameters.AddWithValue("?", BTevkifat.Text)
        ' P, PT, S and ST are written as empty texts.
        komut.Parameters.AddWithValue("?", "")
        komut.Parameters.AddWithValue("?", "")
        komut.Parameters.AddWithValue("?", "")
        komut.Parameters.AddWithValue("?", "")
        komut.ExecuteNonQuery()

        ' Every line of the receipt becomes an incoming stock movement (quantity into Giren).
        Dim stok As New OleDbCommand
        stok.Connection = baglanti
        ' One INSERT…SELECT copies every AFISH line of this number. The first three ? are in the
        ' SELECT list and the last is in WHERE, which is the order of the parameters below; Alacak
        ' receives the unit price and Tutar the amount.
        stok.CommandText = "INSERT INTO FIS_STOK ( FişNo,Tarih, StokKodu, StokAdı, Açıklama,BelgeTürü, Giren, BelgeNo, Alacak, Tutar, Kdvli, CariKodu,İşlemTipi )" & _
                           "SELECT AFISH.HBelgeNo, ?, AFISH.HStokKodu, AFISH.HStokAdı, ?" & _
                           ",'AFis', AFISH.HMiktar, AFISH.HBelgeNo, AFISH.HFiyat, AFISH.HTutar, AFISH.HKDVliTutar, ?, ''" & _
                           "  FROM AFISH WHERE AFISH.HBelgeNo= ?;"
        stok.Parameters.AddWithValue("?", Tarih)
        stok.Parameters.AddWithValue("?", BAçıklama.Text)
        stok.Parameters.AddWithValue("?", BCariKodu.Text)
        stok.Parameters.AddWithValue("?", BBelgeNo.Text)
        stok.ExecuteNonQuery()
        baglanti.Close()

        ' The next FişNo is the highest plus one in five digits, "00001" for an empty FIS_CARI.
        Dim enbuyuk As New OleDbDataAdapter("select max (FişNo) from FIS_CARI ", baglanti)
        baglanti.Open()
        Dim tablo As New DataTable
        enbuyuk.Fill(tablo)
        baglanti.Close()
        Dim fisno As String = "00001"
        ' The highest FişNo plus one, e.g. "00041" gives "00042". All Cari calls below share this
        ' number, so one receipt's ledger rows group under one FişNo.
        If Not IsDBNull(tablo.Rows(0).ItemArray(0)) Then fisno = Format(CInt(tablo.Rows(0).ItemArray(0)) + 1, "00000")

        ' The supplier is credited with the grand total and "nakit" as the type, whatever the
        ' payment. With any other payment text, this credit is the only entry.
        Cari(fisno, BCariKodu.Text, BÜnvan1.Text, "nakit", BAçıklama.Text, BYekün.Text, "0")
        If BÖdeme.Text = "NAKİT" Then
            ' A cash total of 1.180,00 gives the supplier a matching debit, leaving a balance of
            ' 0, and credits KASA with 1.180,00.
            Cari(fisno, BCariKodu.Text, BÜnvan1.Text, "nakit", BAçıklama.Text & "-Nakit Ödeme", "0", BYekün.Text)
            Cari(fisno, "00000", "KASA", "nakit", BAçıklama.Text & "-Nakit Ödeme", BYekün.Text, "0")
        End If
        If BÖdeme.Text = "KREDİ KARTI" Then
            ' Card payment uses the same pattern, with the 00001 account instead of KASA.
            Cari(fisno, BCariKodu.Text, BÜnvan1.Text, "Kredi Kartı", BAçıklama.Text & "-Kredi Kartı Ödeme", "0", BYekün.Text)
            Cari(fisno, "00001", "KREDİ KARTI", "Kredi Kartı", BAçıklama.Text & "-Kredi Kartı Ödeme", BYekün.Text, "0")
        End If
        MsgBox("Fiş kaydedildi.")

        ' The list is made again, so it shows the new receipt.
        AFisListe.Close()
        AFisListe.Show()
        ' The form closes only after the list has been opened again.
        Me.Close()
    End Sub

    ''' <summary>
    ''' One FIS_CARI row of this receipt (BelgeTürü 'AFis').
    ''' </summary>
    Private Sub Cari(ByVal fisno As String, ByVal kod As String, ByVal isim As String, ByVal tip As String, ByVal aciklama As String, ByVal alacak As String, ByVal borc As String)
        ' Each entry opens its own connection. BelgeNo is this receipt's number, which
        ' İPTALET_Click deletes by, together with BelgeTürü 'AFis'.
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDbCommand
        baglanti.Open()
        komut.Connection = baglanti
        komut.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Alacak], [Borç]) VALUES (?,?,?,?,'AFis',?,?,?,?,?)"
        komut.Parameters.AddWithValue("?", fisno)
        komut.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
        komut.Parameters.AddWithValue("?", kod)
        komut.Parameters.AddWithValue("?", isim)
        komut.Parameters.AddWithValue("?", BBelgeNo.Text)
        komut.Parameters.AddWithValue("?", tip)
        komut.Parameters.AddWithValue("?", aciklama)
        ' Alacak is bound before Borç, matching the order of the column list.
        komut.Parameters.AddWithValue("?", alacak)
        komut.Parameters.AddWithValue("?", borc)
        komut.ExecuteNonQuery()
        baglanti.Close()
    End Sub

    ''' <summary>
    ''' Closes after asking; the lines of a receipt that was never saved are deleted (as afaturaEkle's
    ''' KAPAT), then the list is made again.
    ''' </summary>
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        ' Nothing is deleted or closed unless the user confirms.
        If MsgBox("Kapatmak istiyormusunuz.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' A header in AFISB means the receipt was saved and its lines stay. Without one, the lines
        ' were only entered here and are deleted, so no lines remain under an unsaved number.
        Dim adaptor As New OleDbDataAdapter("select * from AFISB where BBelgeNo=?", baglanti)
        adaptor.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        Dim tablo As New DataTable
        adaptor.Fill(tablo)
        baglanti.Close()
        If tablo.Rows.Count = 0 Then
            ' Jet accepts "delete *" with a WHERE clause.
            Dim komut As New OleDbCommand("delete * from AFISH where HBelgeNo=?", baglanti)
            komut.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti.Open()
            komut.ExecuteNonQuery()
            baglanti.Close()
        End If
        Me.Close()
        AFisListe.Close()
        AFisListe.Show()
    End Sub

    ''' <summary>
    ''' Cancel, after two confirmations, removes this number's header, lines and AFis ledger rows, as
    ''' afaturaEkle's İPTAL ET does; the receipt being entered loses its lines.
    ''' </summary>
    Private Sub İPTALET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İPTALET.Click
        If MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        If MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        baglanti.Open()
        ' The three deletes run on one open connection, each binding the same number. The
        ' BelgeTürü filter keeps other document types' ledger rows that share the number.
        For Each sql As String In {"delete * from AFISB where BBelgeNo=?", "delete * from AFISH where HBelgeNo=?", "delete * from FIS_CARI where BelgeNo=? and BelgeTürü='AFis'"}
            Dim komut As New OleDbCommand(sql, baglanti)
            komut.Parameters.AddWithValue("?", BBelgeNo.Text)
            komut.ExecuteNonQuery()
        Next
        baglanti.Close()

        ' The receipt list is shown before this form closes.
        AFisListe.Show()
        Me.Close()
    End Sub
End Class
