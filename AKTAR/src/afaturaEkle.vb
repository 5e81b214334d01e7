' Takes invoice line items (stock code, name, unit, quantity, price, amount, VAT rate) under a
' header of document number, date and account code, and stores each line in the AFATURAH table of
' the local Access database through the Jet OLE DB provider. The line fields' KeyDown, KeyPress
' and Leave handlers keep price, quantity and amount consistent and move focus along the row until
' Enter on the amount reaches EKLE. EKLE_Click validates the line, then inserts or updates it and
' reloads dg1. It then recomputes every header total with SUM queries and freezes the header
' fields. The document number is checked against AFATURAB on Enter, on Leave and again before
' saving, while Load checks the license file and fills the default date and time.
Partial Public Class afaturaEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The button's text doubles as the mode flag. "+ EKLE" inserts a new line and "= DEĞİŞTİR"
    ''' updates the line numbered in HHSatırno; the text is set back to "+ EKLE" after every
    ''' successful save.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click


        Dim sonuc As MsgBoxResult
        If EKLE.Text = "+ EKLE" Then sonuc = MsgBox("Satır EKLE işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If EKLE.Text = "= DEĞİŞTİR" Then sonuc = MsgBox("Satır DEĞİŞTİR işlemi yapılsınmı?", MsgBoxStyle.YesNo)

        ' Answering No returns before anything is validated or written.
        If sonuc = MsgBoxResult.No Then Exit Sub

        If BCariKodu.Text = "" Then
            MsgBox("Cari Kodu Seçiniz.")
            BCariKodu.Select()
            Exit Sub
        End If

        ' If any AFATURAB row already carries this document number, the number is reset to "0" and
        ' nothing is saved; the "0" then also fails the number check below.
        Dim baglanti4 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut2 As New OleDb.OleDbDataAdapter("select * from AFATURAB where bbelgeno=?", baglanti4)
        komut2.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti4.Open()
        Dim tablo2 As New DataTable
        komut2.Fill(tablo2)
        baglanti4.Close()
        Dim sayi As Double = tablo2.Rows.Count
        If sayi > 0 Then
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

        If BBelgeNo.Text = "0" Or BBelgeNo.Text = "" Then
            MsgBox("Dikkat.Belge numarasını kontrol ediniz.")
            HStokKodu.Select()
            Exit Sub
        End If
        ' VAT-inclusive amount stored as HkdvliTutar, computed through implicit string-to-number
        ' conversion. For example, amount 100 at rate "18" gives 100 * 0,18 + 100 = 118.
        Dim toplam As String = (HTutar.Text * (HKdvOranı.Text / 100)) + HTutar.Text

        If EKLE.Text = "+ EKLE" Then
            ' The running line count is incremented only in insert mode and becomes the new row's
            ' HSatırNo, so the first line of a document gets 1, the next 2, and so on.
            SatırSayısı.Text = SatırSayısı.Text + 1
        End If


        Dim baglanti2 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komutx As New OleDb.OleDbCommand
        baglanti2.Open()
        komutx.Connection = baglanti2

        If EKLE.Text = "+ EKLE" Then
            ' OleDb parameters are positional, so the AddWithValue calls must follow the order of
            ' the ? placeholders exactly; reordering either side writes values into the wrong
            ' columns.
            komutx.CommandText = "insert into AFATURAH ( [HBelgeNo], [HStokKodu], [HStokAdı], [HKdvOranı], [HBirim], [HMiktar], [HFiyat], [HTutar],[HkdvliTutar],[HSatırNo]) VALUES (?,?,?,?,?,?,?,?,?,?)"
            komutx.Parameters.AddWithValue("?", BBelgeNo.Text)
            komutx.Parameters.AddWithValue("?", HStokKodu.Text)
            komutx.Parameters.AddWithValue("?", HStokAdı.Text)
            komutx.Parameters.AddWithValue("?", HKdvOranı.Text)
            komutx.Parameters.AddWithValue("?", HBirim.Text)
            komutx.Parameters.AddWithValue("?", HMiktar.Text)
            komutx.Parameters.AddWithValue("?", HFiyat.Text)
            komutx.Parameters.AddWithValue("?", HTutar.Text)
            komutx.Parameters.AddWithValue("?", toplam)
            komutx.Parameters.AddWithValue("?", SatırSayısı.Text)
        End If
        If EKLE.Text = "= DEĞİŞTİR" Then
            ' The last two parameters pick the row to change, by line number (HHSatırno) and
            ' document number, matching the WHERE clause order.
            komutx.CommandText = "UPDATE AFATURAH SET [HStokKodu]=?, [HStokAdı]=?, [HKdvOranı]=?, [HBirim]=?, [HMiktar]=?, [HFiyat]=?, [HTutar]=?,[HkdvliTutar]=? where HSatırno= ? and HBelgeNo= ?"
            komutx.Parameters.AddWithValue("?", HStokKodu.Text)
            komutx.Parameters.AddWithValue("?", HStokAdı.Text)
            komutx.Parameters.AddWithValue("?", HKdvOranı.Text)
            komutx.Parameters.AddWithValue("?", HBirim.Text)
            komutx.Parameters.AddWithValue("?", HMiktar.Text)
            komutx.Parameters.AddWithValue("?", HFiyat.Text)
            komutx.Parameters.AddWithValue("?", HTutar.Text)
            komutx.Parameters.AddWithValue("?", toplam)
            komutx.Parameters.AddWithValue("?", HHSatırno.Text)
            komutx.Parameters.AddWithValue("?", BBelgeNo.Text)
        End If

        komutx.ExecuteNonQuery()
        baglanti2.Close()

        ' Unless İADE is checked, the saved line price is copied into the stock record's Fiyat4;
        ' baglanti2 is reopened for this second command.
        If İADE.Checked = False Then
            Dim komut2x As New OleDb.OleDbCommand
            baglanti2.Open()
            komut2x.Connection = baglanti2
            komut2x.CommandText = "UPDATE STOK SET [Fiyat4]=? where stokkodu= ?"
            komut2x.Parameters.AddWithValue("?", HFiyat.Text)
            komut2x.Parameters.AddWithValue("?", HStokKodu.Text)
            komut2x.ExecuteNonQuery()
            baglanti2.Close()
        End If


        ' The grid is reloaded from the database rather than appended to, so it shows exactly what
        ' was stored for this document.
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut1 As New OleDb.OleDbDataAdapter("select * from AFATURAH where HBelgeNo=?", baglanti)
        komut1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        Dim tablo1 As New DataTable
        komut1.Fill(tablo1)
        dg1.DataSource = tablo1
        baglanti.Close()

        ' Line fields return to the same defaults Load sets, ready for the next line.
        HStokKodu.Text = ""
        HStokAdı.Text = ""
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"

        EKLE.Text = "+ EKLE"


        Fiyat1.Text = "0"
        Fiyat2.Text = "0"
        Fiyat3.Text = "0"
        Fiyat4.Text = "0"
        Dim gtsatir As Double
        gtsatir = dg1.Rows.Count

        ' With no rows, the method stops before the totals and before the header is frozen.
        If gtsatir = 0 Or gtsatir = -1 Then
            MsgBox("satır boş")
            Exit Sub
        End If

        ' Net total of all lines of this document, shown in BToplam.
        Dim baglanti23456 As New OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=?  ", baglanti)
        baglanti23456.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        Dim tablo234561 As New DataTable
        baglanti23456.Fill(tablo234561)
        baglanti.Close()
        Dim toplamx As Double = 0
        toplamx = tablo234561.Rows(0).ItemArray(0).ToString
        BToplam.Text = toplamx

        ' Line discounts summed from HİskTutar, then added to the value in IT to give Bİskonto;
        ' BNetToplam is BToplam minus Bİskonto. For example, 500 total, 20 line discounts and 5 in
        ' IT give Bİskonto 25,00 and net 475,00.
        Dim baglanti23456x As New OleDb.OleDbDataAdapter("SELECT SUM (HİskTutar) FROM AFATURAH where HBelgeNo=?  ", baglanti)
        baglanti23456x.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        Dim tablo234561x As New DataTable
        baglanti23456x.Fill(tablo234561x)
        baglanti.Close()
        Dim iskontox As Double = 0
        iskontox = tablo234561x.Rows(0).ItemArray(0).ToString
        KISKTUTAR.Text = iskontox
        KISKTUTAR.Text = CDbl(KISKTUTAR.Text).ToString("N2")

        Dim topla As Double
        topla = CDbl(KISKTUTAR.Text) + CDbl(IT.Text)
        Bİskonto.Text = topla
        Bİskonto.Text = CDbl(Bİskonto.Text).ToString("N2")

        BNetToplam.Text = BToplam.Text - Bİskonto.Text
        BNetToplam.Text = CDbl(BNetToplam.Text).ToString("N2")

        ' Sum of VAT-inclusive amounts; BKDV is later taken as BYekün minus BToplam. For example,
        ' lines of 100 at 18 and 50 at 8 give BToplam 150, BYekün 172 and BKDV 22.
        Dim baglanti234567 As New OleDb.OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM AFATURAH where HBelgeNo=?  ", baglanti)
        baglanti234567.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        Dim tablo2345671 As New DataTable
        baglanti234567.Fill(tablo2345671)
        baglanti.Close()
        Dim Yekün As Double = 0
        Yekün = tablo2345671.Rows(0).ItemArray(0).ToString
        BYekün.Text = Yekün


        ' Per-rate breakdown. Rates are stored as text, so only rows whose HKDVOranı is exactly
        ' '01' match, not '1'. A SUM over no matching rows comes back as an empty string, which
        ' leaves kdv1 at zero.
        Dim baglanti234562 As New OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=? and HKDVOranı='01' ", baglanti)
        baglanti234562.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        Dim tablo2345612 As New DataTable
        baglanti234562.Fill(tablo2345612)
        baglanti.Close()
        Dim kdv1 As Double = 0
        If tablo2345612.Rows(0).ItemArray(0).ToString = "" Then
        Else
            kdv1 = tablo2345612.Rows(0).ItemArray(0).ToString * 0.01
        End If
        BKdv1.Text = kdv1
        BKdv1.Text = CDbl(BKdv1.Text).ToString("N2")

        ' The same breakdown for rate '08'; for example, 200 of net amount at this rate shows
        ' 16,00.
        Dim baglanti2345622 As New OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=? and HKDVOranı='08' ", baglanti)
        baglanti2345622.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        Dim tablo23456122 As New DataTable
        baglanti2345622.Fill(tablo23456122)
        baglanti.Close()
        Dim kdv8 As String = 0
        If tablo23456122.Rows(0).ItemArray(0).ToString = "" Then
        Else
            kdv8 = tablo23456122.Rows(0).ItemArray(0).ToString * 0.08
        End If
        BKdv8.Text = kdv8
        BKdv8.Text = CDbl(BKdv8.Text).ToString("N2")

        ' The same breakdown for rate '18'. Lines at any rate other than these three count only in
        ' the total VAT, not in a breakdown field.
        Dim baglanti2345622x As New OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=? and HKDVOranı='18' ", baglanti)
        baglanti2345622x.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        Dim tablo23456122x As New DataTable
        baglanti2345622x.Fill(tablo23456122x)
        baglanti.Close()
        Dim kdv18x As String = 0
        If tablo23456122x.Rows(0).ItemArray(0).ToString = "" Then
        Else
            kdv18x = tablo23456122x.Rows(0).ItemArray(0).ToString * 0.18
        End If
        BKdv18.Text = kdv18x
        BKdv18.Text = CDbl(BKdv18.Text).ToString("N2")

        BKDV.Text = BYekün.Text - BToplam.Text

        ' Once a line exists, the header fields are frozen so later lines stay tied to the same
        ' document number, date and account; Otomatik No (Button1) goes too, as it would give
        ' the number anew.
        BBelgeNo.ReadOnly = True
        BGün.ReadOnly = True
        BAy.ReadOnly = True
        BCariKodu.ReadOnly = True
        BCariKodu_Bul.Visible = False
        Button1.Visible = False
        ' Focus returns to the stock code so the next line can be typed at once.
        HStokKodu.Select()


    End Sub

    Private Sub BBelgeNo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BBelgeNo.Enter
    End Sub
    ''' <summary>
    ''' Enter rejects an empty number or one of up to three spaces; a number already in AFATURAB is
    ''' reset to "0". Otherwise focus moves to BGün.
    ''' </summary>
    Private Sub BBelgeNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BBelgeNo.KeyDown
        If e.KeyValue = Keys.Enter Then
            If BBelgeNo.Text = "" Or BBelgeNo.Text = " " Or BBelgeNo.Text = "  " Or BBelgeNo.Text = "   " Then
                MsgBox("Belge numarası boş olamaz.")
                BBelgeNo.Select()
                Exit Sub
            End If
            Dim baglanti5 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim komut3 As New OleDb.OleDbDataAdapter("select * from AFATURAB where bbelgeno=?", baglanti5)
            komut3.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti5.Open()
            Dim tablo3 As New DataTable
            komut3.Fill(tablo3)
            baglanti5.Close()
            Dim sayi3 As Double = tablo3.Rows.Count
            If sayi3 > 0 Then
                MsgBox("Belge numarasını değiştiriniz.")
                BBelgeNo.Text = "0"
                BBelgeNo.Select()
                Exit Sub
            End If

            BGün.Select()
        End If

    End Sub

    Private Sub BBelgeNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BBelgeNo.KeyPress
    End Sub
    ''' <summary>
    ''' Repeats the KeyDown checks for leaving by mouse or Tab. Because the Enter path moves focus,
    ''' this check also runs right after that one.
    ''' </summary>
    Private Sub BBelgeNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BBelgeNo.Leave
        If BBelgeNo.Text = "" Or BBelgeNo.Text = " " Or BBelgeNo.Text = "  " Or BBelgeNo.Text = "   " Then
            MsgBox("Belge numarası boş olamaz.")
            BBelgeNo.Select()
            Exit Sub
        End If
        Dim baglanti5 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut3 As New OleDb.OleDbDataAdapter("select * from AFATURAB where bbelgeno=?", baglanti5)
        komut3.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti5.Open()
        Dim tablo3 As New DataTable
        komut3.Fill(tablo3)
        baglanti5.Close()
        Dim sayi3 As Double = tablo3.Rows.Count
        If sayi3 > 0 Then
            BBelgeNo.Text = "0"
            MsgBox("Belge numarasını değiştiriniz.")
            BBelgeNo.Select()
            Exit Sub
        End If

        BGün.Select()
    End Sub
    ''' <summary>
    ''' The description is rebuilt from document number and BÜnvan1 on every change of either field;
    ''' BÜnvan_TextChanged does the same for the other field.
    ''' </summary>
    Private Sub BBelgeNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BBelgeNo.TextChanged
        BAçıklama.Text = "A.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub BCariKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCariKodu_Bul.Click
        ' Sets "AFATURA" in the picker's İşlem field before opening it modally.
        FCariWin.İşlem.Text = "AFATURA"
        FCariWin.ShowDialog()
    End Sub

    Private Sub HStokKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HStokKodu_Bul.Click

        ' A stock can only be picked once an account code is set.
        If BCariKodu.Text = "" Then
            MsgBox("Cari kodu seçiniz.")
            BCariKodu.SelectAll()
            Exit Sub
        End If

        FStokWİn.İşlem.Text = "AFATURA"
        ' Shown non-modally, unlike the account picker, so this form stays usable while it is
        ' open.
        FStokWİn.Show()


    End Sub

    ''' <summary>
    ''' Load fills the OZELKOD_FATURA table, then checks the license. A missing file closes the
    ''' form. Content other than the expected value means demo mode, where reaching 20 in
    ''' AFaturaListe.KayıtSayısı closes this form and reopens the list.
    ''' </summary>
    Private Sub AFATURA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.OZELKOD_FATURATableAdapter.Fill(Me.DATADataSet.OZELKOD_FATURA)
        If System.IO.File.Exists("c:\windows\lisanssys.txt") Then
            Dim oku2 As String
            oku2 = System.IO.File.ReadAllText("C:\windows\lisanssys.Txt")
            If oku2 = "157100" Then

            Else
                If AFaturaListe.KayıtSayısı.Text = 20 Then
                    MsgBox("Demoda en fazla 20 adet fatura girebilirsiniz.")
                    Me.Close()
                    AFaturaListe.Close()
                    AFaturaListe.Show()
                End If

            End If
        Else
            MsgBox("Lisans hatası : Lisans dosyası bulunamadı.")
            Me.Close()
        End If

        HStokKodu.Text = ""
        HStokAdı.Text = ""
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"

        SatırSayısı.Text = "0"
        HHSatırno.Text = "0"

        BKDV.Text = ""
        Bİskonto.Text = ""
        BTevkifat.Text = ""

        BGün.Text = Today.Day
        BAy.Text = Today.Month
        BYıl.Text = Today.Year
        BYıl.Text = Today.Year

        ' Day and month are padded to two digits, so day 5 becomes "05".
        Dim b, a As Integer
        a = BGün.Text
        BGün.Text = Format(a, "00")
        b = BAy.Text
        BAy.Text = Format(b, "00")

        Dim SAT, DAK, saat As String
        Dim saat2, dakika2 As Integer

        ' Time is shown as zero-padded hours and minutes, so 9:07 becomes "09:07".
        saat2 = Now.Hour.ToString
        dakika2 = Now.Minute.ToString
        SAT = Format(saat2, "00")
        DAK = Format(dakika2, "00")
        saat = SAT & ":" & DAK

        BSaat.Text = saat
        BBelgeNo.Select()

    End Sub

    Private Sub BÜnvan_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BÜnvan1.TextChanged
        BAçıklama.Text = "A.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub
    Private Sub HFiyat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HFiyat.KeyDown
        ' Enter moves to the amount field, the next stop in the row.
        If e.KeyValue = Keys.Enter Then HTutar.Select()
        ' The D key strips VAT from the price at the line's rate. For example, 118 at rate
        ' 18 gives 118 / 1,18 = 100,00.
        If e.KeyValue = Keys.D Then
            Dim a As Double
            a = HFiyat.Text
            Dim b As Double
            b = HKdvOranı.Text
            b = (b / 100) + 1
            HFiyat.Text = a / b
            HFiyat.Text = CDbl(HFiyat.Text).ToString("N2")
            HFiyat.SelectAll()
        End If

    End Sub
    Private Sub HFiyat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HFiyat.KeyPress
        ' Only digits, comma and backspace are let through, so numbers are typed with a comma as
        ' the decimal separator. The D shortcut in KeyDown still fires, because KeyDown runs
        ' before this handler suppresses the character.
        If (Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back And e.KeyChar <> ",") Then

            e.Handled = True
        End If

    End Sub
    Private Sub HFiyat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HFiyat.Leave

        ' With a price of "0" the amount is left as typed, so an amount entered directly is not
        ' wiped out.
        If HFiyat.Text = "0" Then Exit Sub
        ' Amount is price times quantity, shown with 2 decimals while the price keeps 4; for
        ' example, 2,5 × 4 gives price 2,5000 and amount 10,00.
        HTutar.Text = HFiyat.Text * HMiktar.Text

        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub
    Private Sub HFiyat_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HFiyat.MouseClick
        HFiyat.SelectAll()

    End Sub
    Private Sub HFiyat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HFiyat.TextChanged
        ' An empty field or a lone comma becomes "0", so the numeric conversions in the other
        ' handlers always get a number; SelectAll lets the next keystroke replace it.
        If HFiyat.Text = "" Or HFiyat.Text = "," Then
            HFiyat.Text = "0"
            HFiyat.SelectAll()
            Exit Sub
        End If
        Exit Sub

    End Sub

    Private Sub HMiktar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HMiktar.KeyDown
        If e.KeyValue = Keys.Enter Then HFiyat.Select()
    End Sub

    Private Sub HMiktar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HMiktar.KeyPress
        If (Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back And e.KeyChar <> ",") Then
            ' Rakam, "," ve "Backspace" tuşu değilse işlemi iptal et
            e.Handled = True
        End If
    End Sub
    Private Sub HMiktar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HMiktar.Leave
        ' A quantity of 0 keeps the current amount instead of zeroing it; either way both fields
        ' are reformatted.
        If HMiktar.Text <> 0 Then HTutar.Text = HFiyat.Text * HMiktar.Text

        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub
    Private Sub HMiktar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HMiktar.MouseClick
        HMiktar.SelectAll()
    End Sub
    Private Sub HMiktar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HMiktar.TextChanged
        ' An emptied quantity becomes "0" for the same reason as the price field.
        If HMiktar.Text = "" Then
            HMiktar.Text = "0"
            HMiktar.SelectAll()
            Exit Sub
        End If
        Exit Sub


    End Sub
    Private Sub HTutar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HTutar.KeyDown
        ' Enter from the amount jumps to EKLE, ending keyboard entry of the row.
        If e.KeyValue = Keys.Enter Then

            EKLE.Select()
        End If
        ' D strips VAT from the amount at the line's rate, as in the price field: 118 at rate 18
        ' gives 100,00.
        If e.KeyValue = Keys.D Then
            Dim a As Double
            a = HTutar.Text
            Dim b As Double
            b = HKdvOranı.Text
            b = (b / 100) + 1
            HTutar.Text = a / b
            HTutar.Text = CDbl(HTutar.Text).ToString("N2")
            HTutar.SelectAll()
        End If

    End Sub
    Private Sub HTutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HTutar.KeyPress
        ' Same input filter as the price and quantity fields.
        If (Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back And e.KeyChar <> ",") Then

            e.Handled = True
        End If
    End Sub
    Private Sub HTutar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTutar.Leave
        ' If the amount still equals price × quantity at 2 decimals, it was not edited and nothing
        ' changes.
        Dim a As String = HMiktar.Text * HFiyat.Text
        a = CDbl(a).ToString("N2")
        If a = HTutar.Text Then Exit Sub
        ' Otherwise the price is derived back from the edited amount. For example, quantity 3 and
        ' amount 100 give price 33,3333; with quantity "0" the price is kept.
        If HMiktar.Text <> "0" Then HFiyat.Text = HTutar.Text / HMiktar.Text
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub
    Private Sub HTutar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HTutar.MouseClick
        HTutar.SelectAll()
    End Sub

End Class
