Imports System.Data.OleDb

Partial Public Class SFisEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Part of the Enter-key chain through the header fields. From the document number, Enter moves
    ''' on to the day, then the month, then the account code, and then the stock code.
    ''' </summary>
    Private Sub BTipi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Enter moves focus to the next field.
        If e.KeyValue = Keys.Enter Then
            BBelgeNo.Select()

        End If
    End Sub

    ''' <summary>
    ''' Every write to BToplam comes through here, including the totals set in EKLE_Click and
    ''' IT_Leave. The box therefore ends up in two-decimal form, so 1234,5 is shown as 1.234,50 in a
    ''' comma-decimal culture.
    ''' </summary>
    Private Sub BToplam_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BToplam.TextChanged
        ' Setting Text here raises this handler again, now with the formatted value. Empty or
        ' non-numeric text makes CDec throw.
        BToplam.Text = CDec(BToplam.Text).ToString("N2")
    End Sub

    ''' <summary>
    ''' The grand total is also written out in words into yyekün. For example, 1.234,56 gives
    ''' "BinİkiYüzOtuzDörtTLElliAltıKr", with the lira part and the kuruş part each passed through
    ''' çevir.
    ''' </summary>
    Private Sub BYekün_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BYekün.TextChanged
        ' This is formatted first, because the digit slicing below expects N2 text.
        BYekün.Text = CDec(BYekün.Text).ToString("N2")

        ' TUTAR keeps the formatted text, separators included. Each comparison below with a number
        ' converts it to Double under the current culture, so the ranges are tested by value.
        Dim TUTAR As String
        Dim LİRA, KURUŞ As String
        TUTAR = BYekün.Text

        LİRA = "0"
        ' Zero keeps "0" for both parts, which çevir turns into "sıfır". So 0,00 reads
        ' "sıfırTLsıfırKr".
        If TUTAR = 0 Then
            LİRA = "0"
        End If
        ' Lira digits are cut out of the N2 text by position, so this relies on two decimals and
        ' one separator character. Values of 100000 or more take the whole part of the number.
        If TUTAR < 10 And TUTAR > 0 Then
            ' Single-digit lira: "5,25" gives "5".
            LİRA = Mid(TUTAR, 1, 1)
        End If
        If TUTAR < 100 And TUTAR >= 10 Then
            ' Two-digit lira: "45,10" gives "45".
            LİRA = Mid(TUTAR, 1, 2)
        End If
        If TUTAR < 1000 And TUTAR >= 100 Then
            ' Three-digit lira: "123,40" gives "123".
            LİRA = Mid(TUTAR, 1, 3)
        End If
        If TUTAR < 10000 And TUTAR >= 1000 Then
            ' In the N2 text a thousands separator sits at position 2 or 3, so it is skipped. For
            ' example, "1.234,56" gives "1" and "234", which makes "1234".
            LİRA = Mid(TUTAR, 1, 1) & Mid(TUTAR, 3, 3)
        End If
        If TUTAR < 100000 And TUTAR >= 10000 Then
            ' Five-digit lira skip the separator at position 3. For example, "12.345,67" gives
            ' "12" and "345", which makes "12345".
            LİRA = Mid(TUTAR, 1, 2) & Mid(TUTAR, 4, 3)
        End If
        If TUTAR >= 100000 Then
            ' Truncating the parsed value and formatting with "0" drops every separator. So
            ' 123.456,78 gives "123456", whatever the number of digits.
            LİRA = Math.Truncate(CDbl(TUTAR)).ToString("0")
        End If

        ' The kuruş digits are read from a fixed offset, chosen by the same ranges as the lira
        ' digits above.
        KURUŞ = "0"
        If TUTAR = 0 Then
            KURUŞ = "0"
        End If
        If TUTAR < 10 And TUTAR > 0 Then
            ' Kuruş are always the two characters after the decimal separator. For example, "5,25"
            ' gives "25" and "12.345,67" gives "67".
            KURUŞ = Mid(TUTAR, 3, 2)
        End If
        If TUTAR < 100 And TUTAR >= 10 Then
            ' "45,10" gives "10".
            KURUŞ = Mid(TUTAR, 4, 2)
        End If
        If TUTAR < 1000 And TUTAR >= 100 Then
            ' "123,40" gives "123" for lira and "40" here.
            KURUŞ = Mid(TUTAR, 5, 2)
        End If
        If TUTAR < 10000 And TUTAR >= 1000 Then
            ' "1.234,56" gives "56", reading past the thousands separator.
            KURUŞ = Mid(TUTAR, 7, 2)
        End If
        If TUTAR < 100000 And TUTAR >= 10000 Then
            KURUŞ = Mid(TUTAR, 8, 2)
        End If
        If TUTAR >= 100000 Then
            ' Above 99999 the offset is counted from the end, so the last two characters of the N2
            ' text are taken.
            KURUŞ = Mid(TUTAR, Len(TUTAR) - 1, 2)
        End If
        ' A kuruş part such as "05" passes through çevir as a number, giving "Beş". So 7,05
        ' becomes "YediTLBeşKr".
        yyekün.Text = çevir(LİRA) & "TL" & çevir(KURUŞ) & "Kr"
    End Sub
    ''' <summary>
    ''' Writes a whole-number digit string as Turkish words with no spaces. For example, "1250"
    ''' gives "BinİkiYüzElli". Only up to 18 digits are read, and all zeros gives "sıfır".
    ''' </summary>
    Public Function çevir(ByVal sayi As String) As String
        ' Index 0 is empty, so a zero digit in the units or hundreds slot adds no word.
        Dim birler() As String
        birler = New String() {"", "Bir", "İki", "Üç", "Dört", "Beş", "Altı", "Yedi", "Sekiz", "Dokuz"}

        Dim onlar() As String
        ' Tens words, indexed by the tens digit. Index 0 is again empty, so 205 reads "İkiYüzBeş".
        onlar = New String() {"", "On", "Yirmi", "Otuz", "Kırk", "Elli", "Altmış", "Yetmiş", "Seksen", "Doksan"}

        Dim gruplar() As String
        ' The scale words run from highest to lowest, matching the left-to-right order of the
        ' three-digit groups. The last entry is empty because the units group has no scale word.
        gruplar = New String() {"Katrilyon", "Trilyon", "Milyar", "Milyon", "Bin", ""}

        Dim yüzler(3) As Integer
        Dim tümü As String
        Dim i As Integer
        Dim sayiUzunluk, grupSayisi As Integer
        Dim text As String
        Dim ParcaUzunluk As Integer = 18
        tümü = ""
        sayiUzunluk = Len(sayi)
        ' Padding to 18 digits gives six groups of three. Group i takes the scale word gruplar(i),
        ' from Katrilyon down to none.
        sayi = sayi.PadLeft(ParcaUzunluk, "0")
        ' 18 / 3 - 1 is 5, so the loop runs i = 0 to 5, once per group.
        grupSayisi = (ParcaUzunluk / 3) - 1
        For i = 0 To grupSayisi
            ' Only slots 1 to 3 are used: the hundreds, tens and units digits of this group.
            yüzler(1) = Mid(sayi, (i * 3) + 1, 1)
            yüzler(2) = Mid(sayi, (i * 3) + 2, 1)
            yüzler(3) = Mid(sayi, (i * 3) + 3, 1)

            'yüzler birler,onlar,yüzler şeklinde çevirilir.
            If yüzler(1) = 0 Then
                ' A hundreds digit of 0 adds nothing. A hundreds digit of 1 is read as plain
                ' "Yüz", not "BirYüz".
                text = ""
            ElseIf yüzler(1) = 1 Then
                text = "Yüz"
            Else
                ' Hundreds digits 2 to 9 are prefixed with their unit word, so 3 gives "ÜçYüz".
                text = birler(yüzler(1)) & "Yüz"
            End If
            ' Hundreds, tens and units words are joined, so group "250" gives "İkiYüzElli".
            text = text & onlar(yüzler(2)) & birler(yüzler(3))
            ' A group of "000" builds no text and so gets no scale word. 1000000 therefore reads
            ' "BirMilyon" with no "Bin".
            If Not text = "" Then text = text & gruplar(i)

            ' A thousands group of exactly one is read as "Bin", not "BirBin". With i > 1 this
            ' also checks the higher groups, where "BirBin" can never be built.
            If i > 1 And text = "BirBin" Then
                text = "Bin"
            End If

            If Not text = "" Then
                ' Groups are joined with no separator, so 1250 becomes "Bin" plus "İkiYüzElli".
                tümü = tümü & text & ""
            End If
        Next i
        ' Only an input whose digits are all zero leaves tümü empty, and that case is reported as
        ' "sıfır".
        If Trim(tümü) = "" Then tümü = "sıfır"
        çevir = Trim(tümü)
    End Function

    ''' <summary>
    ''' Same N2 reformatting as BToplam. It runs whenever EKLE_Click or IT_Leave writes a new VAT
    ''' figure, and an empty or non-numeric value throws.
    ''' </summary>
    Private Sub BKDV_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BKDV.TextChanged
        BKDV.Text = CDec(BKDV.Text).ToString("N2")
    End Sub


    ''' <summary>
    ''' F3 on the account-search control opens FStokFisWin without blocking. The F3 in
    ''' HStokKodu_KeyDown opens the same window as a dialog.
    ''' </summary>
    Private Sub BCariKodu_Bul_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BCariKodu_Bul.KeyDown
        ' F3 opens the picker form.
        If e.KeyValue = Keys.F3 Then
            FStokFisWin.Show()
        End If

    End Sub


    Private Sub dg1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick
        ' Columns 1 to 7 and 9 to 13 fill the line fields, and columns 0 and 8 are not copied. The
        ' add button then switches to change mode, and delete is shown.
        If e.RowIndex < 0 Then Exit Sub
        ' Clicks on the header row give a RowIndex of -1 and are skipped above. The indexes follow
        ' the SFISH columns as bound by "select * from SFISH" in EKLE_Click.
        HStokKodu.Text = dg1.Item(1, e.RowIndex).Value
        HStokAdı.Text = dg1.Item(2, e.RowIndex).Value
        HKdvOranı.Text = dg1.Item(3, e.RowIndex).Value
        HBirim.Text = dg1.Item(4, e.RowIndex).Value
        HMiktar.Text = dg1.Item(5, e.RowIndex).Value
        HFiyat.Text = dg1.Item(6, e.RowIndex).Value
        HTutar.Text = dg1.Item(7, e.RowIndex).Value
        ' The stored line number goes to HHSatırno. The change-mode UPDATE in EKLE_Click uses it,
        ' together with BBelgeNo, to find the row to overwrite.
        HHSatırno.Text = dg1.Item(9, e.RowIndex).Value
        Hİsk1.Text = dg1.Item(10, e.RowIndex).Value
        Hİsk2.Text = dg1.Item(11, e.RowIndex).Value
        Hİsk3.Text = dg1.Item(12, e.RowIndex).Value
        HİskTutar.Text = dg1.Item(13, e.RowIndex).Value
        ' EKLE_Click picks between insert and update by comparing this exact caption, so the text
        ' must match "= DEĞİŞTİR" character for character.
        EKLE.Text = "= DEĞİŞTİR"
        SİL.Visible = True
    End Sub

    Private Sub TVar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TVar.CheckedChanged
        ' Without a subtotal, the threshold check below cannot run, so the same message is shown
        ' and nothing is recalculated.
        If BToplam.Text = "" Then
            MsgBox("Aratoplam 1.000 TL veya üzeri olmalıdır.")
            Exit Sub
        End If
        ' The text is compared as a number, so it must parse. Withholding is only worked out for
        ' subtotals of 1000 or more.
        If BToplam.Text < 1000 Then
            MsgBox("Aratoplam 1.000 TL veya üzeri olmalıdır.")
            Exit Sub
        End If
        ' An empty VAT box stops here, before CDbl(BKDV.Text) is used in the unchecked branch.
        If BKDV.Text = "" Then
            Exit Sub
        End If
        If TVar.Checked = True Then
            If BNetToplam.Text = "" Then
                ' An empty net is set to 0, so the numeric comparisons below can parse it.
                BNetToplam.Text = 0
            End If
            ' A positive net means a discount has already been applied, so the withholding is
            ' based on the discounted net rather than the gross subtotal.
            If BNetToplam.Text > 0 Then
                ' Withholding is half of 18% of the net. For example, 1000 gives 180 VAT and 90
                ' withheld. The grand total is then the net plus that 90.
                Dim NNS As Double = CDbl(BNetToplam.Text)
                Dim NNK As Double = NNS * 0.18
                Dim M As Double = NNK / 2
                ' Assigning BTevkifat runs BTevkifat_TextChanged, which rounds it to N2. The next
                ' lines read it back, so the grand total uses the rounded withholding.
                BTevkifat.Text = M
                Dim N As Double = CDbl(BNetToplam.Text)
                ' Writing BYekün also runs BYekün_TextChanged, which reformats the total and
                ' rewrites the amount in words.
                BYekün.Text = N + CDbl(BTevkifat.Text)
            End If
            ' A net of zero means no discount, so the gross subtotal is used instead. A negative
            ' net matches neither branch.
            If BNetToplam.Text = 0 Then
                Dim NS As Double = CDbl(BToplam.Text)
                Dim NK As Double = NS * 0.18
                Dim M As Double = NK / 2
                BTevkifat.Text = M
                Dim N As Double = CDbl(BToplam.Text)
                BYekün.Text = N + CDbl(BTevkifat.Text)
            End If

        End If

        ' Without withholding the grand total is the net, or the gross if the net is zero, plus
        ' the VAT shown.
        If TVar.Checked = False Then
            ' BKDV is known to be non-empty here because of the earlier check. The VAT already
            ' shown is reused rather than recomputed.
            Dim KDV As Double = CDbl(BKDV.Text)
            ' Clearing the withholding to "0" is shown as "0,00" once BTevkifat_TextChanged
            ' formats it.
            BTevkifat.Text = "0"
            ' Net 1000 with VAT 180 gives a grand total of 1180 when withholding is off.
            If BNetToplam.Text > 0 Then
                Dim N As Double = CDbl(BNetToplam.Text)
                BYekün.Text = N + KDV
            End If
            If BNetToplam.Text = 0 Then
                Dim N As Double = CDbl(BToplam.Text)
                BYekün.Text = N + KDV
            End If
        End If
    End Sub

    Private Sub Bİskonto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bİskonto.TextChanged

    End Sub

    Private Sub BNetToplam_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BNetToplam.TextChanged

    End Sub
    ''' <summary>
    ''' Lets only digits and Backspace into the box. Every other character, comma included, is
    ''' discarded.
    ''' </summary>
    Private Sub P_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The withholding box is always reformatted to two decimals, so "90" becomes "90,00". Empty
    ''' text throws.
    ''' </summary>
    Private Sub BTevkifat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTevkifat.TextChanged
        BTevkifat.Text = CDec(BTevkifat.Text).ToString("N2")
    End Sub

    Private Sub BCariKodu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BCariKodu.KeyPress

    End Sub

    Private Sub BCariKodu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCariKodu.TextChanged

    End Sub
    ''' <summary>
    ''' Only digits and Backspace get through. Other control keys, such as Delete, are blocked too.
    ''' </summary>
    Private Sub HKdvOranı_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HKdvOranı.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Runs when focus leaves the rate box. Validation happens here rather than per key, because
    ''' KeyPress only filters characters.
    ''' </summary>
    Private Sub HKdvOranı_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HKdvOranı.Leave
        ' Only the rates 00, 01, 08 and 18 are accepted, written as two digits. Any other value is
        ' reset to 00 and focus is kept here.
        If HKdvOranı.Text = "00" Or HKdvOranı.Text = "01" Or HKdvOranı.Text = "08" Or HKdvOranı.Text = "18" Then Exit Sub

        MsgBox("Yanlış Kdv Oranı yazdınız. (Örn. 00 veya 01 veya 08 veya 18 olmalıdır.)")
        ' The reset value "00" is one of the accepted codes, so leaving the box again passes the
        ' check.
        HKdvOranı.Text = "00"
        ' Selecting the box again keeps the user on the rate until a valid one is entered.
        HKdvOranı.Select()
    End Sub


    Private Sub IT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles IT.KeyDown
        If e.KeyValue = Keys.Enter Then
            BAçıklama1.Select()
        End If

    End Sub

    Private Sub IT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IT.KeyPress
        ' A comma is also allowed, as the decimal separator for the amount.
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) And Not e.KeyChar = "," Then
            e.Handled = True
        End If
    End Sub

    Private Sub IT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles IT.Leave
        ' BToplam is compared to 0 as a number, so "0,00" counts as zero. No discount is taken
        ' from an empty subtotal.
        If BToplam.Text = "" OrElse BToplam.Text = 0 Then
            MsgBox("Toplam Sıfır Olamaz")
            Exit Sub
        End If
        If IT.Text = "" Then
            ' An empty amount is treated as zero, so the CDec below can parse it.
            IT.Text = 0
        End If
        ' The discount amount is normalised to two decimals before it is compared or summed below.
        IT.Text = CDec(IT.Text).ToString("N2")
        ' With no discount yet, the typed amount becomes the discount. Otherwise it is added to
        ' KISKTUTAR, so KISKTUTAR must hold a number.
        If Bİskonto.Text = "" OrElse Bİskonto.Text = 0 Then
            ' An empty or zero discount box takes the typed amount as it is, without adding
            ' KISKTUTAR.
            Bİskonto.Text = IT.Text
        Else
            If CDbl(IT.Text) > 0 Then
                ' KISKTUTAR holds the sum of the line discounts, set by EKLE_Click. The receipt
                ' discount becomes those line discounts plus the amount typed here, as in
                ' EKLE_Click.
                Dim T As Double = CDbl(KISKTUTAR.Text)
                Dim Hİ As Double = CDbl(IT.Text)
                Bİskonto.Text = T + Hİ
            End If
            ' A zero amount still rebuilds the discount from KISKTUTAR, so clearing IT leaves only
            ' the line discounts.
            If CDbl(IT.Text) = 0 Or IT.Text = "0,00" Then
                Dim T As Double = CDbl(KISKTUTAR.Text)
                Dim Hİ As Double = CDbl(IT.Text)
                Bİskonto.Text = T + Hİ
            End If
        End If

        ' With no discount at all, the totals are taken straight from the stored lines: the net
        ' equals the subtotal, and VAT is the difference of the two sums.
        If Bİskonto.Text = 0 Or Bİskonto.Text = "0,00" Then

            ' The net is taken from the on-screen total before the total is read again from the
            ' database.
            BNetToplam.Text = CDbl(BToplam.Text) - CDbl(Bİskonto.Text)
            BNetToplam.Text = CDec(BNetToplam.Text).ToString("N2")

            Dim bagGun As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' Totals are summed from the saved lines of this document number. If no line matches,
            ' SUM gives DBNull, its text is empty and CDbl throws.
            Dim VeriOku As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFISH where HBelgeNo=?", bagGun)
            VeriOku.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            bagGun.Open()
            Dim OkunanVeri2 As DataTable = New DataTable
            VeriOku.Fill(OkunanVeri2)
            bagGun.Close()

            Dim Tutar As Double = 0.0
            Tutar = CDbl(OkunanVeri2.Rows(0).ItemArray(0).ToString)
            BToplam.Text = Tutar


            ' HKdvliTutar holds each line's amount after its line discount, with VAT added, as
            ' computed in EKLE_Click. Its sum is therefore the VAT-inclusive grand total.
            Dim VeriOku7 As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SFISH where HBelgeNo=?", bagGun)
            VeriOku7.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            bagGun.Open()
            Dim OkunanVeri3 As DataTable = New DataTable
            VeriOku7.Fill(OkunanVeri3)
            bagGun.Close()

            Dim HKDV As Double = 0.0
            HKDV = CDbl(OkunanVeri3.Rows(0).ItemArray(0).ToString)
            ' Writing BYekün refreshes the amount in words through BYekün_TextChanged.
            BYekün.Text = HKDV
            ' VAT is the VAT-inclusive sum minus the net sum.
            BKDV.Text = CDbl(BYekün.Text) - CDbl(BToplam.Text)

        End If

        ' A positive discount reloads the stored sums before scaling the VAT, so the recalculation
        ' starts from the database figures rather than from earlier edits on screen.
        If Bİskonto.Text > 0 Then

            Dim bagGun As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim VeriOku As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFISH where HBelgeNo=?", bagGun)
            VeriOku.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            bagGun.Open()
            Dim OkunanVeri2 As DataTable = New DataTable
            VeriOku.Fill(OkunanVeri2)
            bagGun.Close()

            Dim Tutar As Double = 0.0
            Tutar = CDbl(OkunanVeri2.Rows(0).ItemArray(0).ToString)
            ' BToplam_TextChanged reformats this value to N2 as soon as it is assigned.
            BToplam.Text = Tutar

            Dim VeriOku7 As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SFISH where HBelgeNo=?", bagGun)
            VeriOku7.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            bagGun.Open()
            Dim OkunanVeri3 As DataTable = New DataTable
            VeriOku7.Fill(OkunanVeri3)
            bagGun.Close()

            Dim HKDV As Double = 0.0
            HKDV = CDbl(OkunanVeri3.Rows(0).ItemArray(0).ToString)
            BYekün.Text = HKDV

            ' At this point BKDV is the stored VAT-inclusive sum minus the gross subtotal, before
            ' any receipt-level discount is applied.
            BKDV.Text = CDbl(BYekün.Text) - CDbl(BToplam.Text)
            ' Here the total is read again before the discount is taken off, so the net uses the
            ' stored sum.
            BNetToplam.Text = CDbl(BToplam.Text) - CDbl(Bİskonto.Text)
            BNetToplam.Text = CDec(BNetToplam.Text).ToString("N2")
            ' A zero KISKTUTAR means no line carries its own discount, so the stored VAT-to-total
            ' ratio can be used as it is.
            If CDbl(KISKTUTAR.Text) = 0 Then
                Dim S_TUTAR, S_ISK, S_KDV, S_NETTOPLAM, ORAN, SMT As Double

                S_TUTAR = CDbl(BToplam.Text)
                S_ISK = CDbl(Bİskonto.Text)
                S_KDV = CDbl(BKDV.Text)
                S_NETTOPLAM = CDbl(BNetToplam.Text)

                ' VAT is scaled to the discounted net by the old VAT-to-total ratio. For example,
                ' a total of 1000, VAT of 180 and a discount of 100 give a net of 900. The ratio
                ' is 0.18, so VAT is 162 and the grand total is 1062.
                ORAN = (S_KDV / S_TUTAR)
                S_KDV = S_NETTOPLAM * ORAN
                SMT = S_NETTOPLAM + S_KDV
                BKDV.Text = S_KDV
                BYekün.Text = SMT
                ' The discount is reformatted last, after it has been used in the arithmetic
                ' above.
                Bİskonto.Text = CDec(Bİskonto.Text).ToString("N2")

            End If
            ' When lines carry their own discounts, the ratio must add the line discounts back,
            ' because the VAT-inclusive sum was built on discounted line amounts.
            If CDbl(KISKTUTAR.Text) > 0 Then
                Dim S_ISK, S_KDV, S_NETTOPLAM, ORAN, SMT As Double

                S_ISK = CDbl(Bİskonto.Text)
                S_KDV = CDbl(BKDV.Text)
                S_NETTOPLAM = CDbl(BNetToplam.Text)

                ' BKDV here is BYekün - BToplam, and BYekün already holds the line discounts, so
                ' the rate is the VAT over the total net of the line discounts.
                ORAN = ((S_KDV + CDbl(KISKTUTAR.Text)) / (CDbl(BToplam.Text) - CDbl(KISKTUTAR.Text)))
                ' With a stored total of 1000, line discounts of 100 and every line at 18%,
                ' HKdvliTutar sums to 1062. BKDV is then 62 and ORAN is (62 + 100) / 900 = 0.18.
                ' An IT of 50 makes the discount 150 and the net 850, which gives VAT of 153 and a
                ' grand total of 1003.
                S_KDV = S_NETTOPLAM * ORAN
                SMT = S_NETTOPLAM + S_KDV
                BKDV.Text = S_KDV
                BYekün.Text = SMT
                Bİskonto.Text = CDec(Bİskonto.Text).ToString("N2")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Selecting all on click lets the next keystroke replace the whole amount.
    ''' </summary>
    Private Sub IT_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles IT.MouseClick
        IT.SelectAll()
    End Sub

    ''' <summary>
    ''' Enter on the discount rate moves to the discount amount, which I_TextChanged has already
    ''' filled in.
    ''' </summary>
    Private Sub I_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles I.KeyDown
        If e.KeyValue = Keys.Enter Then
            IT.Select()
        End If

    End Sub

    ''' <summary>
    ''' Digits, Backspace and a comma are allowed, as for IT.
    ''' </summary>
    Private Sub I_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles I.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) And Not e.KeyChar = "," Then
            e.Handled = True
        End If
    End Sub

    Private Sub I_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles I.Leave
    End Sub

    ''' <summary>
    ''' Selecting all on click lets the next keystroke replace the whole rate.
    ''' </summary>
    Private Sub I_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles I.MouseClick
        I.SelectAll()
    End Sub

    ''' <summary>
    ''' Enter moves from the first note line to the second.
    ''' </summary>
    Private Sub BAçıklama1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BAçıklama1.KeyDown
        If e.KeyValue = Keys.Enter Then
            BAçıklama2.Select()
        End If
    End Sub

    Private Sub IT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IT.TextChanged

    End Sub

    Private Sub HStokKodu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HStokKodu.TextChanged

    End Sub

    ''' <summary>
    ''' Sets the line fields, today's date and the time. BBelgeNo is left as SFisListe set it.
    ''' </summary>
    Private Sub SFis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The line-entry fields start blank or at zero. HKdvOranı starts at "00", which
        ' HKdvOranı_Leave accepts.
        HStokKodu.Text = ""
        HStokAdı.Text = ""
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        Hİsk1.Text = "0"
        Hİsk2.Text = "0"
        Hİsk3.Text = "0"
        HİskTutar.Text = "0"
        ' SatırSayısı counts the lines added so far. EKLE_Click raises it before each insert and
        ' uses it as the new line's number, with a limit of 20.
        SatırSayısı.Text = "0"
        HHSatırno.Text = "0"

        ' Day and month are written as two digits, the same form BGün_Leave and BAy_Leave produce.
        ' FisKaydet joins them into the stored date.
        BGün.Text = Format(Today().Day, "00")
        BAy.Text = Format(Today().Month, "00")
        ' The year has no box-level check. It goes as typed into SONGÜN in FisKaydet.
        BYıl.Text = Today().Year
        ' The time is stamped once, at load, in HH:mm form.
        BSaat.Text = Format(Now().Hour, "00") & ":" & Format(Now().Minute, "00")
        BBelgeNo.Select()
    End Sub

    Private Sub BBelgeNo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BBelgeNo.Enter

    End Sub

    Private Sub BBelgeNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BBelgeNo.KeyDown
        If e.KeyValue = Keys.Enter Then
            ' Empty text and text of one to three spaces count as blank.
            If BBelgeNo.Text = "" Or BBelgeNo.Text = " " Or BBelgeNo.Text = "  " Or BBelgeNo.Text = "   " Then
                MsgBox("Belge numarası boş olamaz.")
                BBelgeNo.Select()
                Exit Sub
            End If

            Dim bgnect As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' A number already stored in SFISB belongs to a saved receipt, so it cannot be reused
            ' for a new one.
            Dim bgndat As New OleDbDataAdapter("select * from SFISB where BBelgeNo=?", bgnect)
            bgndat.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            bgnect.Open()
            Dim bgndtb As New DataTable
            bgndat.Fill(bgndtb)
            bgnect.Close()
            ' A saved receipt already has this number.
            If bgndtb.Rows.Count > 0 Then
                MsgBox("Belge numarasını değiştiriniz.")
                ' Resetting to "0" also blocks EKLE_Click, which refuses a document number of "0".
                BBelgeNo.Text = "0"
                BBelgeNo.Select()
                Exit Sub
            End If
            ' On success, focus moves on to the day, continuing the Enter chain.
            BGün.Select()
        End If
    End Sub

    Private Sub BBelgeNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BBelgeNo.KeyPress

    End Sub

    ''' <summary>
    ''' The description is rebuilt whenever the number or the name changes. Number 125 with name X
    ''' gives "S.Ft. 125 - X", and FisKaydet stores it in SFISB and the ledger rows.
    ''' </summary>
    Private Sub BBelgeNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBelgeNo.TextChanged
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub BÜnvan_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BÜnvan1.TextChanged
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub BGün_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BGün.KeyDown
        If e.KeyValue = Keys.Enter Then
            If BGün.Text = "" Then BGün.Text = "0"
            ' The text is compared as a number, so only 1 to 31 pass. Month length is not checked.
            If BGün.Text >= 32 Or BGün.Text <= 0 Then
                MsgBox("Gün en fazla 31 olabilir")
                BGün.Select()
            Else
                BAy.Select()
            End If
        End If
    End Sub

    Private Sub BGün_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BGün.KeyPress
        ' Only digits and Backspace reach the day box, so the numeric comparisons above can parse
        ' it.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Leaving pads the day to two digits, so "7" becomes "07". Empty text becomes "00".
    ''' </summary>
    Private Sub BGün_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BGün.Leave
        If BGün.Text = "" Then BGün.Text = "0"
        Dim G As Integer = BGün.Text
        BGün.Text = Format(G, "00")
    End Sub

    Private Sub BGün_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGün.TextChanged
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub BAy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BAy.KeyDown
        If e.KeyValue = Keys.Enter Then
            If BAy.Text = "" Then BAy.Text = "0"
            ' As with the day, only 1 to 12 pass, and a valid month sends focus on to the account
            ' code.
            If BAy.Text >= 13 Or BAy.Text <= 0 Then
                MsgBox("Ay en fazla 12 olabilir")
                BAy.Select()
            Else
                BCariKodu.Select()
            End If
        End If
    End Sub

    Private Sub BAy_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BAy.KeyPress
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Pads the month to two digits, so "3" becomes "03". Empty text becomes "00".
    ''' </summary>
    Private Sub BAy_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BAy.Leave
        If BAy.Text = "" Then BAy.Text = "0"
        Dim A As Integer = BAy.Text
        BAy.Text = Format(A, "00")
    End Sub

    Private Sub BAy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAy.TextChanged
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    ''' <summary>
    ''' F1 opens the account picker, Enter looks the typed code up in CARI.
    ''' </summary>
    Private Sub BCariKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BCariKodu.KeyDown
        If e.KeyValue = Keys.F1 Then
            FCariWin.İşlem.Text = "SFIS"
            ' ShowDialog blocks this form until the picker is closed.
            FCariWin.ShowDialog()
        End If
        If e.KeyValue = Keys.Enter Then
            Dim bgnect As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' The typed account code is matched exactly against CariKOdu.
            Dim bgndat As New OleDbDataAdapter("select * from CARI where CariKOdu=? ", bgnect)
            bgndat.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)
            bgnect.Open()
            Dim bgndtb As New DataTable
            bgndat.Fill(bgndtb)
            bgnect.Close()
            ' An unknown code clears every account field, so no details from an earlier account
            ' are left beside an empty code.
            If bgndtb.Rows.Count = 0 Then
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
                BVadeGün.Text = ""
                BCariKodu.Select()
                Exit Sub
            End If
            ' CARI columns by position, as FCariWin copies them.
            BCariKodu.Text = bgndtb.Rows(0).ItemArray(0).ToString
            BÜnvan1.Text = bgndtb.Rows(0).ItemArray(1).ToString
            Bünvan2.Text = bgndtb.Rows(0).ItemArray(2).ToString
            BAdres1.Text = bgndtb.Rows(0).ItemArray(3).ToString
            BAdres2.Text = bgndtb.Rows(0).ItemArray(4).ToString
            Bİlçe.Text = bgndtb.Rows(0).ItemArray(6).ToString
            Bİl.Text = bgndtb.Rows(0).ItemArray(7).ToString
            BVergiDairesi.Text = bgndtb.Rows(0).ItemArray(10).ToString
            BVergiNumarası.Text = bgndtb.Rows(0).ItemArray(11).ToString
            BUygulanacakFiyat.Text = bgndtb.Rows(0).ItemArray(12).ToString
            BVadeGün.Text = bgndtb.Rows(0).ItemArray(16).ToString
            ' An account with no due days gets 0, which BVadeGün_TextChanged turns into today's
            ' date.
            If BVadeGün.Text = "" Then BVadeGün.Text = 0
            HStokKodu.Select()
        End If
    End Sub

    Private Sub BCariKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCariKodu_Bul.Click
        ' The button does the same as F1 in the code box.
        FCariWin.İşlem.Text = "SFIS"
        FCariWin.ShowDialog()
    End Sub

    Private Sub BVadeGün_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BVadeGün.TextChanged
        ' Empty or "0" means payment is due today.
        If BVadeGün.Text = "" Or BVadeGün.Text = "0" Then
            ' Assigning Today gives its current-culture date text.
            BVadeTarihi.Text = Today
        Else
            ' Non-numeric text throws on this Integer conversion.
            Dim vade As Integer = BVadeGün.Text
            ' 30 due days gives the date 30 days after today. FisKaydet stores this text as Vade
            ' in the account row.
            BVadeTarihi.Text = DateAdd(DateInterval.Day, vade, Date.Now.Date)
        End If
    End Sub

    Private Sub HStokKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HStokKodu_Bul.Click
        ' An account must be chosen first, because the Enter lookup in HStokKodu_KeyDown takes its
        ' price level from BUygulanacakFiyat.
        If BCariKodu.Text = "" Then
            MsgBox("Cari kodu seçiniz.")
            BCariKodu.SelectAll()
        Else
            FStokWİn.İşlem.Text = "SFIS"
            FStokWİn.Show()
        End If
    End Sub

    ''' <summary>
    ''' F3 shows earlier sales of the item, F1 the stock picker; Enter looks the code or barcode up
    ''' in STOK and takes the price the account's price level names.
    ''' </summary>
    Private Sub HStokKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HStokKodu.KeyDown
        If e.KeyValue = Keys.F3 Then
            FStokWİn.İşlem.Text = "SFIS"
            FStokFisWin.ShowDialog()
        End If
        If e.KeyValue = Keys.F1 Then
            FStokWİn.İşlem.Text = "SFIS"
            FStokWİn.ShowDialog()
        End If
        If e.KeyValue = Keys.Enter Then
            Dim baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' The same text is bound twice, once for the code and once for the barcode, because
            ' each "?" takes its own parameter in order.
            Dim listele As New OleDbDataAdapter("select * from STOK where StokKodu=? or Barkodu=? ", baglan)
            listele.SelectCommand.Parameters.AddWithValue("?", HStokKodu.Text)
            listele.SelectCommand.Parameters.AddWithValue("?", HStokKodu.Text)
            baglan.Open()
            Dim Tablo As New DataTable
            listele.Fill(Tablo)
            baglan.Close()
            If Tablo.Rows.Count = 0 Then
                MsgBox(HStokKodu.Text & " Kodlu stok kartı bulunamadı.")
                HStokKodu.Text = ""
                HStokAdı.Text = ""
                ' On a miss the rate is cleared to "" rather than "00".
                HKdvOranı.Text = ""
                HBirim.Text = ""
                HFiyat.Text = "0"
                HStokKodu.Select()
            Else
                ' STOK columns by position: 0 code, 3 name, 4 unit, 5 VAT rate, 7 to 10 prices.
                HStokKodu.Text = Tablo.Rows(0).ItemArray(0).ToString
                ' A barcode match is replaced by the item's stock code, so the line is stored
                ' under the code.
                HStokAdı.Text = Tablo.Rows(0).ItemArray(3).ToString
                HKdvOranı.Text = Tablo.Rows(0).ItemArray(5).ToString
                HBirim.Text = Tablo.Rows(0).ItemArray(4).ToString
                ' Only the four names Fiyat1 to Fiyat4 pick a price. Any other value leaves HFiyat
                ' unchanged.
                If BUygulanacakFiyat.Text = "Fiyat1" Then HFiyat.Text = Tablo.Rows(0).ItemArray(7).ToString
                If BUygulanacakFiyat.Text = "Fiyat2" Then HFiyat.Text = Tablo.Rows(0).ItemArray(8).ToString
                If BUygulanacakFiyat.Text = "Fiyat3" Then HFiyat.Text = Tablo.Rows(0).ItemArray(9).ToString
                If BUygulanacakFiyat.Text = "Fiyat4" Then HFiyat.Text = Tablo.Rows(0).ItemArray(10).ToString
                HMiktar.Select()
            End If
        End If
        ' F2 jumps straight to the save button.
        If e.KeyValue = Keys.F2 Then
            KAYDET.Select()
        End If
    End Sub

    Private Sub HMiktar_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HMiktar.KeyDown
        ' Quantity Enter moves to price, price to amount, and amount to the add button.
        If e.KeyValue = Keys.Enter Then HFiyat.Select()
    End Sub

    Private Sub HMiktar_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HMiktar.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ChrW(Keys.Back) And Not e.KeyChar = "," Then
            e.Handled = True
        End If
        ' A second comma is refused unless the selection about to be replaced contains the
        ' existing one, so the number keeps at most one decimal separator.
        If e.KeyChar = "," And HMiktar.Text.Contains(",") And Not HMiktar.SelectedText.Contains(",") Then e.Handled = True
    End Sub

    Private Sub HMiktar_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HMiktar.Leave
        ' A zero quantity keeps the amount and only reformats it.
        If HMiktar.Text = 0 Then
        Else
            ' Multiplying two strings converts both to numbers. A quantity of 3 at a price of 2,5
            ' gives 7,5, shown as "7,50" after the formatting below.
            HTutar.Text = HFiyat.Text * HMiktar.Text
        End If
        ' Prices are kept to four decimals and amounts to two.
        HFiyat.Text = CType(HFiyat.Text, Decimal).ToString("N4")
        HTutar.Text = CType(HTutar.Text, Decimal).ToString("N2")
    End Sub

    Private Sub HMiktar_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HMiktar.MouseClick
        HMiktar.SelectAll()
    End Sub

    Private Sub HMiktar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HMiktar.TextChanged
        ' An emptied quantity becomes "0", and selecting it lets the next digit replace it. The
        ' later arithmetic never sees empty text.
        If HMiktar.Text = "" Then
            HMiktar.Text = "0"
            HMiktar.SelectAll()
        End If
    End Sub

    Private Sub HFiyat_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HFiyat.KeyDown
        If e.KeyValue = Keys.Enter Then HTutar.Select()
        ' D takes the VAT out of the price: 118 at rate 18 gives 100,0000.
        If e.KeyValue = Keys.D Then
            ' HFiyat_KeyPress drops the typed letter, so only the recalculated price is left in
            ' the box.
            Dim fiyat As Double = HFiyat.Text
            Dim kdv As Double = HKdvOranı.Text
            kdv = kdv / 100 + 1
            HFiyat.Text = fiyat / kdv
            HFiyat.Text = CType(HFiyat.Text, Decimal).ToString("N4")
            HFiyat.SelectAll()
        End If
    End Sub

    Private Sub HFiyat_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HFiyat.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ChrW(Keys.Back) And Not e.KeyChar = "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And HFiyat.Text.Contains(",") And Not HFiyat.SelectedText.Contains(",") Then e.Handled = True
    End Sub

    Private Sub HFiyat_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HFiyat.Leave
        ' A zero price skips the recalculation, so the amount and quantity are left as they are.
        If HFiyat.Text = "0" Then Exit Sub
        ' A price of 2,5 for 4 units gives an amount of 10,00.
        HTutar.Text = HFiyat.Text * HMiktar.Text
        HFiyat.Text = CType(HFiyat.Text, Decimal).ToString("N4")
        HTutar.Text = CType(HTutar.Text, Decimal).ToString("N2")
    End Sub

    Private Sub HFiyat_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HFiyat.MouseClick
        HFiyat.SelectAll()
    End Sub

    Private Sub HFiyat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HFiyat.TextChanged
        ' A lone comma is treated as empty and reset to "0".
        If HFiyat.Text = "" Or HFiyat.Text = "," Then
            HFiyat.Text = "0"
            HFiyat.SelectAll()
        End If
    End Sub

    Private Sub HTutar_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HTutar.KeyDown
        If e.KeyValue = Keys.Enter Then EKLE.Select()
        ' D takes the VAT out of the amount: 118 at rate 18 gives 100,00.
        If e.KeyValue = Keys.D Then
            Dim tutar As Double = HTutar.Text
            Dim kdv As Double = HKdvOranı.Text
            kdv = kdv / 100 + 1
            HTutar.Text = tutar / kdv
            HTutar.Text = CType(HTutar.Text, Decimal).ToString("N2")
            HTutar.SelectAll()
        End If
    End Sub

    Private Sub HTutar_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HTutar.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ChrW(Keys.Back) And Not e.KeyChar = "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And HTutar.Text.Contains(",") And Not HTutar.SelectedText.Contains(",") Then e.Handled = True
    End Sub

    Private Sub HTutar_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTutar.Leave
        ' A typed amount that differs from quantity × price gives the price back: 10 for 3 is
        ' 3,3333.
        Dim yon As String = HMiktar.Text * HFiyat.Text
        ' The product is formatted like the amount before the two are compared. A quantity of 3 at
        ' 3,3333 gives 9,9999, shown as "10,00", which matches an amount of 10,00, so the price is
        ' not recalculated.
        yon = CType(yon, Decimal).ToString("N2")
        If yon = HTutar.Text Then Exit Sub
        ' With a zero quantity no price can be worked out, so only the formatting below runs.
        If HMiktar.Text = "0" Then
        Else
            HFiyat.Text = HTutar.Text / HMiktar.Text
        End If
        HFiyat.Text = CType(HFiyat.Text, Decimal).ToString("N4")
        HTutar.Text = CType(HTutar.Text, Decimal).ToString("N2")
    End Sub

    Private Sub HTutar_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HTutar.MouseClick
        HTutar.SelectAll()
    End Sub

    Private Sub HTutar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTutar.TextChanged
        ' An emptied amount becomes "0", so the numeric checks in EKLE_Click and HTutar_Leave can
        ' parse it.
        If HTutar.Text = "" Then
            HTutar.Text = "0"
            HTutar.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' The discount rate in I gives the discount amount IT: 10 on a total of 200 gives 20,00.
    ''' </summary>
    Private Sub I_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles I.TextChanged
        ' Setting I.Text here runs this handler again with "0", which gives a discount amount of
        ' 0,00.
        If BToplam.Text = "" Or I.Text = "" Then
            I.Text = 0
            I.SelectAll()
            Exit Sub
        End If
        ' A rate over 100 is reset to 0. The calculation below then runs with that zero.
        If I.Text > 100 Then
            I.Text = 0
            I.SelectAll()
        End If
        IT.Text = BToplam.Text / 100 * I.Text
        IT.Text = CDec(IT.Text).ToString("N2")
    End Sub

    Private Sub KISKTUTAR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KISKTUTAR.TextChanged

    End Sub

    ''' <summary>
    ''' Adds the line (or changes the one picked in the grid) in SFISH, then works the receipt's
    ''' totals out again from all its stored lines.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        ' The 20-line limit applies only to adding. Changing an existing line is always allowed.
        If SatırSayısı.Text >= 20 And EKLE.Text = "+ EKLE" Then
            MsgBox("Belge En fazla 20 Satırdan Oluşabilir")
            HStokKodu.Select()
            Exit Sub
        End If

        Dim Mesaj20 As MsgBoxResult
        If EKLE.Text = "+ EKLE" Then Mesaj20 = MsgBox("Satır EKLE işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If EKLE.Text = "= DEĞİŞTİR" Then Mesaj20 = MsgBox("Satır DEĞİŞTİR işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        ' The No answer from either confirmation stops before anything is checked or written.
        If Mesaj20 = MsgBoxResult.No Then Exit Sub

        If BCariKodu.Text = "" Then
            MsgBox("Cari Kodu Seçiniz.")
            BCariKodu.Select()
            Exit Sub
        End If

        ' Lines go only to a receipt not saved yet.
        Dim bgnect As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim bgndat As New OleDbDataAdapter("select * from SFISB where BBelgeNo=?", bgnect)
        bgndat.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        bgnect.Open()
        Dim bgndtb As New DataTable
        bgndat.Fill(bgndtb)
        bgnect.Close()
        ' A matching SFISB row means the number is already saved, so the line is refused.
        If bgndtb.Rows.Count > 0 Then
            MsgBox("Belge numarasını değiştiriniz.")
            BBelgeNo.Text = "0"
            BBelgeNo.Select()
            Exit Sub
        End If

        ' The amount is compared as a number, so both "0" and "0,00" are refused.
        If HTutar.Text = 0 Then
            MsgBox("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.")
            HStokKodu.Select()
            Exit Sub
        End If
        If BBelgeNo.Text = "0" Or BBelgeNo.Text = "" Then
            MsgBox("Dikkat.Belge numarasını kontrol ediniz.")
            HStokKodu.Select()
            Exit Sub
        End If

        ' VAT goes on the amount after the line discount: 1000 less 145 at rate 18 gives 1008,90.
        Dim kt As String
        If HİskTutar.Text = "" Or HİskTutar.Text = "0" Then
            ' Without a line discount, 1000 at rate 18 gives 1180.
            kt = HTutar.Text * (HKdvOranı.Text / 100) + HTutar.Text
        Else
            kt = (HTutar.Text - HİskTutar.Text) * (HKdvOranı.Text / 100) + (HTutar.Text - HİskTutar.Text)
        End If

        ' The count is raised before the insert, so the first line is stored as number 1. A change
        ' keeps its existing number.
        If EKLE.Text = "+ EKLE" Then SatırSayısı.Text = SatırSayısı.Text + 1

        Dim baglan4 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut4 As New OleDbCommand
        baglan4.Open()
        komut4.Connection = baglan4
        If EKLE.Text = "+ EKLE" Then
            ' The fourteen values are bound in the column order of this list. All are passed as
            ' text.
            komut4.CommandText = "insert into SFISH ( [HBelgeNo], [HStokKodu], [HStokAdı], [HKdvOranı], [HBirim], [HMiktar], [HFiyat], [HTutar],[HkdvliTutar],[HSatırNo],[Hİsk1],[Hİsk2],[Hİsk3],[HİskTutar]) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            komut4.Parameters.AddWithValue("?", BBelgeNo.Text)
            komut4.Parameters.AddWithValue("?", HStokKodu.Text)
            komut4.Parameters.AddWithValue("?", HStokAdı.Text)
            komut4.Parameters.AddWithValue("?", HKdvOranı.Text)
            komut4.Parameters.AddWithValue("?", HBirim.Text)
            komut4.Parameters.AddWithValue("?", HMiktar.Text)
            komut4.Parameters.AddWithValue("?", HFiyat.Text)
            komut4.Parameters.AddWithValue("?", HTutar.Text)
            komut4.Parameters.AddWithValue("?", kt)
            ' The new line's number is the line count just raised.
            komut4.Parameters.AddWithValue("?", SatırSayısı.Text)
            komut4.Parameters.AddWithValue("?", Hİsk1.Text)
            komut4.Parameters.AddWithValue("?", Hİsk2.Text)
            komut4.Parameters.AddWithValue("?", Hİsk3.Text)
            komut4.Parameters.AddWithValue("?", HİskTutar.Text)
        End If
        If EKLE.Text = "= DEĞİŞTİR" Then
            ' The row is found by its line number and the document number together, so lines of
            ' other receipts with the same line number are not touched.
            komut4.CommandText = "UPDATE SFISH SET [HStokKodu]=?, [HStokAdı]=?, [HKdvOranı]=?, [HBirim]=?, [HMiktar]=?, [HFiyat]=?, [HTutar]=?,[HkdvliTutar]=?,[Hİsk1]=?,[Hİsk2]=?,[Hİsk3]=?,[HİskTutar]=? where HSatırno= ? and HBelgeNo= ?"
            komut4.Parameters.AddWithValue("?", HStokKodu.Text)
            komut4.Parameters.AddWithValue("?", HStokAdı.Text)
            komut4.Parameters.AddWithValue("?", HKdvOranı.Text)
            komut4.Parameters.AddWithValue("?", HBirim.Text)
            komut4.Parameters.AddWithValue("?", HMiktar.Text)
            komut4.Parameters.AddWithValue("?", HFiyat.Text)
            komut4.Parameters.AddWithValue("?", HTutar.Text)
            komut4.Parameters.AddWithValue("?", kt)
            komut4.Parameters.AddWithValue("?", Hİsk1.Text)
            komut4.Parameters.AddWithValue("?", Hİsk2.Text)
            komut4.Parameters.AddWithValue("?", Hİsk3.Text)
            komut4.Parameters.AddWithValue("?", HİskTutar.Text)
            ' The two WHERE values come last because they follow the twelve SET placeholders in
            ' the SQL.
            komut4.Parameters.AddWithValue("?", HHSatırno.Text)
            komut4.Parameters.AddWithValue("?", BBelgeNo.Text)
        End If
        komut4.ExecuteNonQuery()
        baglan4.Close()

        Dim connection32 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The grid is reloaded from the database, so it shows the line exactly as stored.
        Dim command32 As New OleDbDataAdapter("select * from SFISH where HBelgeNo=?", connection32)
        command32.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection32.Open()
        Dim ds32 As New DataTable
        command32.Fill(ds32)
        dg1.DataSource = ds32
        connection32.Close()

        ' After saving, the entry fields are cleared and the button goes back to add mode,
        ' whichever mode ran.
        HStokKodu.Text = ""
        HStokAdı.Text = ""
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        Hİsk1.Text = "0"
        Hİsk2.Text = "0"
        Hİsk3.Text = "0"
        HİskTutar.Text = "0"
        EKLE.Text = "+ EKLE"
        SİL.Visible = False

        ' With no stored lines, the sums below would be DBNull, so the method stops before
        ' computing totals.
        If ds32.Rows.Count = 0 Then
            MsgBox("satır boş")
            Exit Sub
        End If

        ' The totals are summed from the stored lines of the receipt.
        Dim command12 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFISH where HBelgeNo=?  ", connection32)
        command12.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection32.Open()
        Dim ds12 As New DataTable
        command12.Fill(ds12)
        connection32.Close()
        ' The sum arrives as text and is converted to Double on assignment.
        Dim stoktoplam12 As Double = ds12.Rows(0).ItemArray(0).ToString
        BToplam.Text = stoktoplam12

        Dim command22 As New OleDbDataAdapter("SELECT SUM (HİskTutar) FROM SFISH where HBelgeNo=?  ", connection32)
        command22.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection32.Open()
        Dim ds22 As New DataTable
        command22.Fill(ds22)
        connection32.Close()
        Dim stoktoplam22 As Double = ds22.Rows(0).ItemArray(0).ToString
        ' KISKTUTAR keeps the sum of the line discounts. IT_Leave adds the typed receipt discount
        ' to it.
        KISKTUTAR.Text = CType(stoktoplam22, Decimal).ToString("N2")
        ' The receipt discount is the line discounts plus the amount in IT.
        Dim bisbir As Double = IT.Text
        ' Line discounts of 145 and an IT of 50 give a receipt discount of 195,00.
        Bİskonto.Text = stoktoplam22 + bisbir
        Bİskonto.Text = CType(Bİskonto.Text, Decimal).ToString("N2")

        ' A total of 2000 less a discount of 195 gives a net of 1805,00.
        BNetToplam.Text = BToplam.Text - Bİskonto.Text
        BNetToplam.Text = CType(BNetToplam.Text, Decimal).ToString("N2")

        Dim command22kdvliTutar As New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SFISH where HBelgeNo=?  ", connection32)
        command22kdvliTutar.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection32.Open()
        Dim ds22kdvliTutar As New DataTable
        command22kdvliTutar.Fill(ds22kdvliTutar)
        connection32.Close()
        Dim stoktoplam22kdvliTutar As Double = ds22kdvliTutar.Rows(0).ItemArray(0).ToString
        ' Writing BYekün also refreshes the amount in words.
        BYekün.Text = stoktoplam22kdvliTutar

        ' VAT per rate: the lines' amount at that rate times the rate.
        Dim command22kdv1 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFISH where HBelgeNo=? and HKDVOranı='01' ", connection32)
        command22kdv1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection32.Open()
        Dim ds22kdv1 As New DataTable
        command22kdv1.Fill(ds22kdv1)
        connection32.Close()
        Dim stoktoplamkdv1 As Double = 0
        ' Lines at rate '18' with a sum of 500 give 90,00 in BKdv18. A rate with no lines stays
        ' 0,00.
        If ds22kdv1.Rows(0).ItemArray(0).ToString <> "" Then stoktoplamkdv1 = ds22kdv1.Rows(0).ItemArray(0).ToString * 0.01
        BKdv1.Text = CType(stoktoplamkdv1, Decimal).ToString("N2")

        Dim command22kdv8 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFISH where HBelgeNo=? and HKDVOranı='08' ", connection32)
        command22kdv8.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection32.Open()
        Dim ds22kdv8 As New DataTable
        command22kdv8.Fill(ds22kdv8)
        connection32.Close()
        Dim stoktoplamkdv8 As Double = 0
        If ds22kdv8.Rows(0).ItemArray(0).ToString <> "" Then stoktoplamkdv8 = ds22kdv8.Rows(0).ItemArray(0).ToString * 0.08
        BKdv8.Text = CType(stoktoplamkdv8, Decimal).ToString("N2")

        Dim command22kdv18 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFISH where HBelgeNo=? and HKDVOranı='18' ", connection32)
        command22kdv18.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection32.Open()
        Dim ds22kdv18 As New DataTable
        command22kdv18.Fill(ds22kdv18)
        connection32.Close()
        Dim stoktoplamkdv18 As Double = 0
        If ds22kdv18.Rows(0).ItemArray(0).ToString <> "" Then stoktoplamkdv18 = ds22kdv18.Rows(0).ItemArray(0).ToString * 0.18
        BKdv18.Text = CType(stoktoplamkdv18, Decimal).ToString("N2")

        ' VAT is the sum with VAT less the net: 118 - 100 gives 18.
        If Bİskonto.Text = 0 Then
            BKDV.Text = BYekün.Text - BToplam.Text
        Else
            ' With a discount, VAT is measured against the net instead of the gross subtotal.
            BKDV.Text = BYekün.Text - BNetToplam.Text
        End If

        ' The number, date and account stay fixed once the receipt has a line.
        BBelgeNo.ReadOnly = True
        BGün.ReadOnly = True
        BAy.ReadOnly = True
        BCariKodu.ReadOnly = True
        ' Hiding the search button along with the read-only code box stops the account being
        ' changed by either route.
        BCariKodu_Bul.Visible = False
        HStokKodu.Select()
    End Sub

    ''' <summary>
    ''' Saves the receipt, then goes back to the list.
    ''' </summary>
    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click
        ' Every check and write happens in FisKaydet. A False result keeps the form open with the
        ' entries intact.
        If Not FisKaydet() Then Exit Sub
        ' Closing and showing the default SFisListe instance again brings up a fresh list form
        ' before this one closes.
        SFisListe.Close()
        SFisListe.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' YAZDIR - KAYDET: saves the receipt as KAYDET does, then shows the print dialog and the preview
    ''' of PrintDocument1 (the FIS_DIZAYNI layout), as SfaturaEkle's ÖNİZLEME does, and goes back to
    ''' the list.
    ''' </summary>
    Private Sub ÖNİZLEME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖNİZLEME.Click
        If Not FisKaydet() Then Exit Sub
        PrintPreviewDialog1.Document = PrintDocument1
        ' The print dialog edits the document's own printer settings, so the preview uses the
        ' printer the user picked.
        PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
        ' The preview opens only after the print dialog is confirmed. The receipt is already saved
        ' either way.
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintPreviewDialog1.WindowState = FormWindowState.Maximized
            PrintPreviewDialog1.ShowDialog()
        End If
        SFisListe.Close()
        SFisListe.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel, after two confirmations, removes this number's header, lines and SFiS ledger rows, as
    ''' SfaturaEkle's İPTAL ET does; the receipt being entered loses its lines.
    ''' </summary>
    Private Sub İPTALET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İPTALET.Click
        ' Two separate confirmations are needed because the deletes cannot be undone.
        If MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        If MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Dim baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        baglan.Open()
        ' Finally closes the connection even if one of the deletes throws.
        Try
            ' Header, lines and ledger rows of this number are deleted in turn. Only ledger rows
            ' of type 'SFiS' are removed.
            For Each sql As String In {"delete * from SFISB where BBelgeNo=?", "delete * from SFISH where HBelgeNo=?", "delete * from FIS_CARI where BelgeNo=? and BelgeTürü='SFiS'"}
                Dim command As New OleDbCommand(sql, baglan)
                command.Parameters.AddWithValue("?", BBelgeNo.Text)
                command.ExecuteNonQuery()
            Next
        Finally
            baglan.Close()
        End Try

        ' Unlike KAYDET, the list is shown without being closed first.
        SFisListe.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the header in SFISB, the stock movements from its lines in FIS_STOK and the account
    ''' debit in FIS_CARI (with the payment rows for cash and card); False when a check refuses.
    ''' </summary>
    Private Function FisKaydet() As Boolean
        If BBelgeNo.Text = "" Then
            MsgBox("Dikkat.BelgeNo boş olamaz.")
            BBelgeNo.Select()
            Return False
        End If
        If BCariKodu.Text = "" Then
            MsgBox("Dikkat.Cari Kodu boş olamaz.")
            BCariKodu.Select()
            Return False
        End If
        ' An empty grand total would leave the debit row with no amount, so saving stops.
        If BYekün.Text = "" Then
            MsgBox("Dikkat.Yekün sıfır boş olamaz.")
            BCariKodu.Select()
            Return False
        End If
        If BÖdeme.Text = "" Then
            MsgBox("Dikkat.Ödeme Şekli boş olamaz.")
            BCariKodu.Select()
            Return False
        End If

        ' The stored date is day.month.year text built from the three boxes. It goes to SFISB,
        ' FIS_STOK and FIS_CARI.
        Dim SONGÜN As String = BGün.Text & "." & BAy.Text & "." & BYıl.Text

        Dim baglan2 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim command2 As New OleDbCommand
        baglan2.Open()
        command2.Connection = baglan2
        ' Twenty-one columns are filled: P, PT and S are fixed at '0', and ST takes KISKTUTAR as
        ' the last parameter. That makes eighteen placeholders, bound in order below.
        command2.CommandText = "insert into SFISB ( [BBelgeNo], [BTipi], [BAçıklama], [BCariKodu], [BÜnvan], [BAy], [BGün], [BToplam], [BKDV], [BYekün], [BAçıklama1], [BAçıklama2], [BTarih], [Bİskonto], [BNetToplam], [TVar], [BTevkifat], [P], [PT], [S], [ST]) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,'0','0','0',?)"
        command2.Parameters.AddWithValue("?", BBelgeNo.Text)
        command2.Parameters.AddWithValue("?", BÖdeme.Text)
        command2.Parameters.AddWithValue("?", BAçıklama.Text)
        command2.Parameters.AddWithValue("?", BCariKodu.Text)
        command2.Parameters.AddWithValue("?", BÜnvan1.Text)
        command2.Parameters.AddWithValue("?", BAy.Text)
        command2.Parameters.AddWithValue("?", BGün.Text)
        command2.Parameters.AddWithValue("?", BToplam.Text)
        command2.Parameters.AddWithValue("?", BKDV.Text)
        command2.Parameters.AddWithValue("?", BYekün.Text)
        command2.Parameters.AddWithValue("?", BAçıklama1.Text)
        command2.Parameters.AddWithValue("?", BAçıklama2.Text)
        command2.Parameters.AddWithValue("?", SONGÜN)
        command2.Parameters.AddWithValue("?", Bİskonto.Text)
        command2.Parameters.AddWithValue("?", BNetToplam.Text)
        command2.Parameters.AddWithValue("?", TVar.Text)
        command2.Parameters.AddWithValue("?", BTevkifat.Text)
        command2.Parameters.AddWithValue("?", KISKTUTAR.Text)
        command2.ExecuteNonQuery()
        baglan2.Close()
        ' The message appears after the header insert, before the stock and ledger rows are
        ' written.
        MsgBox("Fiş kaydedildi.")

        ' Stock movements are copied from the receipt's stored lines.
        Dim BAGLAN3 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim COMMAND3 As New OleDbCommand
        BAGLAN3.Open()
        COMMAND3.Connection = BAGLAN3
        ' INSERT...SELECT writes one FIS_STOK row per stored line of this receipt. The quantity
        ' goes to Çıkan and the price to Alacak, and the five placeholders are bound in the order
        ' they appear.
        COMMAND3.CommandText = "INSERT INTO FIS_STOK ( FişNo,Tarih, StokKodu, StokAdı, Açıklama,BelgeTürü, Çıkan, BelgeNo, Alacak, Tutar, Kdvli, CariKodu, HareketNotu )SELECT SFISH.HBelgeNo, ?, SFISH.HStokKodu, SFISH.HStokAdı, ?,'SFiS', SFISH.HMiktar, SFISH.HBelgeNo, SFISH.HFiyat, SFISH.HTutar, SFISH.HKDVliTutar, ?, ? FROM SFISH WHERE SFISH.HBelgeNo= ?;"
        COMMAND3.Parameters.AddWithValue("?", SONGÜN)
        COMMAND3.Parameters.AddWithValue("?", BAçıklama.Text)
        COMMAND3.Parameters.AddWithValue("?", BCariKodu.Text)
        ' The line count is stored as the movement note of every stock row.
        COMMAND3.Parameters.AddWithValue("?", SatırSayısı.Text)
        COMMAND3.Parameters.AddWithValue("?", BBelgeNo.Text)
        COMMAND3.ExecuteNonQuery()
        BAGLAN3.Close()

        ' The next account slip number is the highest FişNo plus one, "00001" for the first.
        Dim bağlantı7 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' MAX over FIS_CARI gives one row, holding DBNull while the table is empty.
        Dim enbuyuk As New OleDbDataAdapter("select max (FişNo) from FIS_CARI ", bağlantı7)
        bağlantı7.Open()
        Dim TABLO7 As New DataTable
        enbuyuk.Fill(TABLO7)
        bağlantı7.Close()
        Dim FişNoCari As Integer = 1
        ' The stored number is converted and increased, so "00041" gives 42, formatted as "00042".
        If Not IsDBNull(TABLO7.Rows(0).ItemArray(0)) Then FişNoCari = TABLO7.Rows(0).ItemArray(0) + 1
        Dim fno As String = Format(FişNoCari, "00000")

        ' The header connection is reopened for the ledger inserts and closed only after the
        ' payment rows.
        baglan2.Open()
        Dim commandCari As New OleDbCommand
        commandCari.Connection = baglan2
        ' The account is debited with the grand total and given the due date. Every ledger row of
        ' this receipt shares fno.
        commandCari.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak],[Vade]) VALUES (?,?,?,?,'SFiS',?,'nakit',?,?,'0',? )"
        commandCari.Parameters.AddWithValue("?", fno)
        commandCari.Parameters.AddWithValue("?", SONGÜN)
        commandCari.Parameters.AddWithValue("?", BCariKodu.Text)
        commandCari.Parameters.AddWithValue("?", BÜnvan1.Text)
        commandCari.Parameters.AddWithValue("?", BBelgeNo.Text)
        commandCari.Parameters.AddWithValue("?", BAçıklama.Text)
        commandCari.Parameters.AddWithValue("?", BYekün.Text)
        commandCari.Parameters.AddWithValue("?", BVadeTarihi.Text)
        commandCari.ExecuteNonQuery()

        ' Cash and card receipts are paid at once: the account is credited again and the cash
        ' (00000) or card (00001) account debited.
        If BÖdeme.Text = "NAKİT" Or BÖdeme.Text = "KREDİ KARTI" Then
            Dim tip As String = "nakit"
            Dim hesap As String = "00000"
            Dim hesapadı As String = "KASA"
            Dim not1 As String = "-Nakit Tahsilat"
            If BÖdeme.Text = "KREDİ KARTI" Then
                tip = "Kredi Kartı"
                hesap = "00001"
                hesapadı = "KREDİ KARTI"
                not1 = "-Kredi Kartı Tahsilat"
            End If
            Dim commandCari5 As New OleDbCommand
            commandCari5.Connection = baglan2
            ' The credit row offsets the debit above with the same amount, so the account balance
            ' for a paid receipt comes back to zero.
            commandCari5.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak]) VALUES (?,?,?,?,'SFiS',?,?,?,'0',? )"
            commandCari5.Parameters.AddWithValue("?", fno)
            commandCari5.Parameters.AddWithValue("?", SONGÜN)
            commandCari5.Parameters.AddWithValue("?", BCariKodu.Text)
            commandCari5.Parameters.AddWithValue("?", BÜnvan1.Text)
            commandCari5.Parameters.AddWithValue("?", BBelgeNo.Text)
            commandCari5.Parameters.AddWithValue("?", tip)
            commandCari5.Parameters.AddWithValue("?", BAçıklama.Text & not1)
            commandCari5.Parameters.AddWithValue("?", BYekün.Text)
            commandCari5.ExecuteNonQuery()
            Dim commandCari6 As New OleDbCommand
            commandCari6.Connection = baglan2
            ' The cash or card account is debited with the same total, under the same slip number.
            commandCari6.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak]) VALUES (?,?,?,?,'SFiS',?,?,?,?,'0' )"
            commandCari6.Parameters.AddWithValue("?", fno)
            commandCari6.Parameters.AddWithValue("?", SONGÜN)
            commandCari6.Parameters.AddWithValue("?", hesap)
            commandCari6.Parameters.AddWithValue("?", hesapadı)
            commandCari6.Parameters.AddWithValue("?", BBelgeNo.Text)
            commandCari6.Parameters.AddWithValue("?", tip)
            commandCari6.Parameters.AddWithValue("?", BAçıklama.Text & not1)
            commandCari6.Parameters.AddWithValue("?", BYekün.Text)
            commandCari6.ExecuteNonQuery()
        End If
        ' Any other payment type leaves only the debit row, so the amount stays open on the
        ' account until its due date.
        baglan2.Close()
        Return True
    End Function

    ''' <summary>
    ''' Closes after asking; the lines of a receipt that was never saved are deleted.
    ''' </summary>
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        ' The No answer leaves the form open and the data untouched.
        If MsgBox("Kapatmak istiyormusunuz.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Dim veri As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim da As New OleDbDataAdapter("select * from SFISB where BBelgeNo=?", veri)
        da.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        veri.Open()
        Dim t As New DataTable
        da.Fill(t)
        veri.Close()
        ' EKLE_Click writes each line at once, so an unsaved receipt would leave lines in SFISH
        ' with no header. They are deleted here.
        If t.Rows.Count = 0 Then
            Dim MyCommand2 As New OleDbCommand("delete * from SFISH where HBelgeNo=?", veri)
            MyCommand2.Parameters.AddWithValue("?", BBelgeNo.Text)
            veri.Open()
            MyCommand2.ExecuteNonQuery()
            veri.Close()
        End If
        ' This form closes first, then the list is closed and shown again as a fresh form.
        Me.Close()
        SFisListe.Close()
        SFisListe.Show()
    End Sub
End Class
