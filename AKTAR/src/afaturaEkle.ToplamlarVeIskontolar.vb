' Keeps the money fields of the purchase-invoice form consistent as the user edits them, and
' writes the grand total out in Turkish words. Every path that changes BYekün (discount, tevkifat,
' stopaj) goes through BYekün_TextChanged, which reformats the amount and passes its lira and
' kuruş parts to çevir for yyekün. IT_Leave sets Bİskonto, and Bİskonto_TextChanged then re-reads
' the line sums of the document from AFATURAH and scales the VAT to the discounted net.
' TVar_CheckedChanged and BStopaj_Leave then take their deductions from those fields. Much of the
' rest is key filtering, Enter-key focus moves, loading a grid row for editing, and unlocking and
' saving stock prices.
Imports System.Data.OleDb
Partial Public Class afaturaEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewriting BYekün.Text as N2 raises this handler again; the inner call converts the same
    ''' amount, and it stops once the text is already in N2 form. The amount is then split into its
    ''' whole part and its two decimal digits, and each part is converted to words separately.
    ''' </summary>
    Private Sub BYekün_TextChanged(sender As Object, e As EventArgs) Handles BYekün.TextChanged
        Dim YTL As String
        Dim kurus As String

        'Ondalık kısmı ayırma
        BYekün.Text = CDbl(BYekün.Text).ToString("N2")
        Dim Dstr, LeftD, RightD As String
        Dstr = BYekün.Text

        ' Amounts of 100000 or more take the whole part and the last two digits.
        LeftD = "0"
        ' For amounts under 100000, the whole part is cut out of the N2 text by position, which
        ' assumes one-character separators. For example, 56,7 becomes "56,70", giving "56", and
        ' 1234,5 becomes "1.234,50", giving "1" & "234" = "1234".
        If CDbl(Dstr) = 0 Then LeftD = "0"
        If CDbl(Dstr) < 10 And CDbl(Dstr) > 0 Then LeftD = Mid(Dstr, 1, 1)
        If CDbl(Dstr) < 100 And CDbl(Dstr) > 9.99 Then LeftD = Mid(Dstr, 1, 2)
        If CDbl(Dstr) < 1000 And CDbl(Dstr) > 99.99 Then LeftD = Mid(Dstr, 1, 3)
        If CDbl(Dstr) < 10000 And CDbl(Dstr) > 999.99 Then LeftD = (Mid(Dstr, 1, 1) & Mid(Dstr, 3, 3))
        If CDbl(Dstr) < 100000 And CDbl(Dstr) > 9999.99 Then LeftD = (Mid(Dstr, 1, 2) & Mid(Dstr, 4, 3))
        If CDbl(Dstr) >= 100000 Then LeftD = Math.Truncate(CDbl(Dstr)).ToString("0")

        ' The two kuruş digits are taken from just after the decimal separator, e.g. "1.234,50"
        ' gives "50". From 100000 up they are taken as the last two characters of the text.
        RightD = "0"
        If CDbl(Dstr) = 0 Then RightD = "0"
        If CDbl(Dstr) < 10 And CDbl(Dstr) > 0 Then RightD = Mid(Dstr, 3, 2)
        If CDbl(Dstr) < 100 And CDbl(Dstr) > 9.99 Then RightD = Mid(Dstr, 4, 2)
        If CDbl(Dstr) < 1000 And CDbl(Dstr) > 99.99 Then RightD = Mid(Dstr, 5, 2)
        If CDbl(Dstr) < 10000 And CDbl(Dstr) > 999.99 Then RightD = Mid(Dstr, 7, 2)
        If CDbl(Dstr) < 100000 And CDbl(Dstr) > 9999.99 Then RightD = Mid(Dstr, 8, 2)
        If CDbl(Dstr) >= 100000 Then RightD = Mid(Dstr, Len(Dstr) - 1, 2)
        'Ondalık kısmı ayırma biter


        YTL = çevir(LeftD)
        kurus = çevir(RightD)
        ' Words and units are joined without spaces. For example, 1234,50 gives
        ' "BinİkiYüzOtuzDörtTLElliKr", and 0 gives "sıfırTLsıfırKr".
        yyekün.Text = YTL & "TL" & kurus & "Kr"
    End Sub

    ''' <summary>
    ''' Spells a string of digits as Turkish words with no spaces between them. The string is
    ''' left-padded to 18 digits and read three digits at a time, and each non-zero group gets its
    ''' scale word.
    ''' </summary>
    Function çevir(ByVal sayi As String) As String
        Dim iKisim(3), i, basamaksayisi As Integer
        Dim sonuc As String
        Dim YaziBir(), yaziyuzler(), yaziKatlar() As Object
        ' 18 digits make six groups of three, one for each entry of yaziKatlar from Katrilyon down
        ' to the empty units word. That is why the loop index also picks the scale word.
        Dim basamak As Object = 18 '(Long ayracı 18,12 Integer ayracı 15,9)

        YaziBir = New Object() {"", "Bir", "İki", "Üç", "Dört", "Beş", "Altı", "Yedi", "Sekiz", "Dokuz"}
        yaziyuzler = New Object() {"", "On", "Yirmi", "Otuz", "Kırk", "Elli", "Altmış", "Yetmiş", "Seksen", "Doksan"}
        yaziKatlar = New Object() {"Katrilyon", "Trilyon", "Milyar", "Milyon", "Bin", ""}
        çevir = ""
        basamaksayisi = Len(sayi)
        sayi = sayi.PadLeft(basamak, "0"c)
        ' Each group's hundreds, tens and units digits are read into iKisim(1..3), whose Integer
        ' type turns each one-character Mid result into a digit index.
        For i = 0 To (basamak / 3) - 1
            iKisim(1) = Mid(sayi, i * 3 + 1, 1)
            iKisim(2) = Mid(sayi, i * 3 + 2, 1)
            iKisim(3) = Mid(sayi, i * 3 + 3, 1)
            ' A hundreds digit of 1 is said "Yüz" alone, not "BirYüz"; for example, 150 gives
            ' "YüzElli".
            If iKisim(1) = 0 Then
                sonuc = ""
            ElseIf iKisim(1) = 1 Then
                sonuc = "Yüz"
            Else
                sonuc = YaziBir(iKisim(1)) + ("Yüz")
            End If
            sonuc = sonuc + yaziyuzler(iKisim(2)) + YaziBir(iKisim(3))

            If sonuc <> "" Then
                sonuc = sonuc + yaziKatlar(i)
                ' Only the thousands group (i = 4) can produce "BirBin", because Turkish says
                ' "Bin" for one thousand; "BirMilyon" and the like are left as they are.
                If i > 1 And sonuc = "BirBin" Then sonuc = "Bin"
            End If

            If sonuc <> "" Then
                çevir = çevir & sonuc & ""
            End If
        Next
        ' With every group zero, nothing is appended, so "0" or "000" comes back as "sıfır".
        If Trim(çevir) = "" Then çevir = "sıfır"
        çevir = Trim(çevir)
    End Function

    ''' <summary>
    ''' Reformats the VAT to two decimals; the assignment re-raises this handler once with text that
    ''' no longer changes.
    ''' </summary>
    Private Sub BKDV_TextChanged(sender As Object, e As EventArgs) Handles BKDV.TextChanged
        BKDV.Text = CDbl(BKDV.Text).ToString("N2")
    End Sub

    ''' <summary>
    ''' F3 in the account-code search box opens FStokFisWin.
    ''' </summary>
    Private Sub BCariKodu_Bul_KeyDown(sender As Object, e As KeyEventArgs) Handles BCariKodu_Bul.KeyDown
        If e.KeyValue = Keys.F3 Then
            FStokFisWin.Show()
        End If
    End Sub

    ''' <summary>
    ''' Loads the clicked line into the H* edit fields and turns the add button into a change button
    ''' with delete visible. Clicks on the header (row index -1) are ignored.
    ''' </summary>
    Private Sub dg1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dg1.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        HStokKodu.Text = dg1.Item(1, e.RowIndex).Value

        HStokAdı.Text = dg1.Item(2, e.RowIndex).Value
        HKdvOranı.Text = dg1.Item(3, e.RowIndex).Value

        HBirim.Text = dg1.Item(4, e.RowIndex).Value
        HMiktar.Text = dg1.Item(5, e.RowIndex).Value

        HFiyat.Text = dg1.Item(6, e.RowIndex).Value
        HTutar.Text = dg1.Item(7, e.RowIndex).Value
        ' Column 9 holds the line number that identifies the line being changed; column 8 is not
        ' loaded.
        HHSatırno.Text = dg1.Item(9, e.RowIndex).Value

        EKLE.Text = "= DEĞİŞTİR"
        SİL.Visible = True
    End Sub

    ''' <summary>
    ''' Applies or removes tevkifat, the withheld share of VAT, using the fraction shown in BT. The
    ''' base is BNetToplam when it is above 0, otherwise BToplam. The grand total becomes base + VAT
    ''' - tevkifat.
    ''' </summary>
    Private Sub TVar_CheckedChanged(sender As Object, e As EventArgs) Handles TVar.CheckedChanged
        If BToplam.Text = "" Then
            MsgBox("Aratoplam 1.000 TL veya üzeri olmalıdır.")
        Else
            ' The warning for a subtotal under 1000 does not stop the calculation; only an empty
            ' BKDV does.
            If CDbl(BToplam.Text) < 1000 Then MsgBox("Aratoplam 1.000 TL veya üzeri olmalıdır.")
            If BKDV.Text = "" Then Exit Sub

            ' Only the four texts "3/10", "7/10", "5/10" and "2/10" are handled; any other BT text
            ' leaves the totals as they were.
            If BT.Text = "3/10" Then
                If TVar.Checked = True Then
                    ' An empty net is set to 0 before CDbl reads it, and 0 then selects the
                    ' subtotal as the base below.
                    If BNetToplam.Text = "" Then BNetToplam.Text = 0
                    If CDbl(BNetToplam.Text) > 0 Then
                        Dim KDV18 = CDbl(BKdv18.Text)
                        Dim KDV8 = CDbl(BKdv8.Text)
                        Dim KDV1 = CDbl(BKdv1.Text)
                        ' For example, a subtotal of 1000 with BKdv18 180 and no discount gives
                        ' tevkifat 54 and a grand total of 1000 + 180 - 54 = 1126.
                        Dim Efsane3 = (KDV18 + KDV8 + KDV1) * (3 / 10)
                        BTevkifat.Text = Efsane3
                        Dim Pil As Double
                        Pil = CDbl(BNetToplam.Text)
                        BYekün.Text = Pil + (KDV18 + KDV8 + KDV1 - Efsane3)
                    End If

                    If CDbl(BNetToplam.Text) = 0 Then
                        Dim KDVHesapla = CDbl(BToplam.Text)
                        Dim KDV18 = CDbl(BKdv18.Text), KDV8 = CDbl(BKdv8.Text), KDV1 = CDbl(BKdv1.Text)
                        Dim Efsane3 = (KDV18 + KDV8 + KDV1) * (3 / 10)
                        BTevkifat.Text = Efsane3
                        Dim ViRa As Double
                        ViRa = CDbl(BToplam.Text)
                        BYekün.Text = ViRa + (KDV18 + KDV8 + KDV1 - Efsane3)
                    End If
                End If

                ' Unchecking clears the tevkifat and adds back the whole BKDV to the base.
                If TVar.Checked = False Then
                    Dim KDVHesapla = CDbl(BKDV.Text)
                    BTevkifat.Text = "0"
                    If CDbl(BNetToplam.Text) > 0 Then
                        Dim ZAMBAK As Double
                        ZAMBAK = CDbl(BNetToplam.Text)
                        BYekün.Text = ZAMBAK + KDVHesapla
                    End If
                    If CDbl(BNetToplam.Text) = 0 Then
                        Dim ZAMBAK As Double
                        ZAMBAK = CDbl(BToplam.Text)
                        BYekün.Text = ZAMBAK + KDVHesapla
                    End If
                End If
            End If

            If BT.Text = "7/10" Then
                If TVar.Checked = True Then
                    If BNetToplam.Text = "" Then BNetToplam.Text = 0

                    If CDbl(BNetToplam.Text) > 0 Then
                        Dim KDV18 = CDbl(BKdv18.Text)
                        Dim KDV8 = CDbl(BKdv8.Text)
                        Dim KDV1 = CDbl(BKdv1.Text)
                        Dim Efsane7 = (KDV18 + KDV8 + KDV1) * (7 / 10)
                        BTevkifat.Text = Efsane7
                        Dim Pil As Double
                        Pil = CDbl(BNetToplam.Text)
                        BYekün.Text = Pil + (KDV18 + KDV8 + KDV1 - Efsane7)
                    End If

                    If CDbl(BNetToplam.Text) = 0 Then
                        Dim KDVHesapla = CDbl(BToplam.Text)
                        Dim KDV18 = CDbl(BKdv18.Text), KDV8 = CDbl(BKdv8.Text), KDV1 = CDbl(BKdv1.Text)
                        Dim Efsane7 = (KDV18 + KDV8 + KDV1) * (7 / 10)
                        BTevkifat.Text = Efsane7
                        Dim ViRa As Double
                        ViRa = CDbl(BToplam.Text)
                        BYekün.Text = ViRa + (KDV18 + KDV8 + KDV1 - Efsane7)
                    End If
                End If

                If TVar.Checked = False Then
                    Dim KDVHesapla = CDbl(BKDV.Text)
                    BTevkifat.Text = "0"
                    If CDbl(BNetToplam.Text) > 0 Then
                        Dim ZAMBAK As Double
                        ZAMBAK = CDbl(BNetToplam.Text)
                        BYekün.Text = ZAMBAK + KDVHesapla
                    End If

                    If CDbl(BNetToplam.Text) = 0 Then
                        Dim ZAMBAK As Double
                        ZAMBAK = CDbl(BToplam.Text)
                        BYekün.Text = ZAMBAK + KDVHesapla
                    End If
                End If
            End If

            If BT.Text = "5/10" Then
                If TVar.Checked = True Then
                    If BNetToplam.Text = "" Then BNetToplam.Text = 0

                    If CDbl(BNetToplam.Text) > 0 Then
                        Dim KDV18 = CDbl(BKdv18.Text)
                        Dim KDV8 = CDbl(BKdv8.Text)
                        Dim KDV1 = CDbl(BKdv1.Text)
                        ' Half the VAT is withheld. Since VAT - VAT/2 = VAT/2, adding the tevkifat
                        ' itself below gives the same base + VAT - tevkifat as the other
                        ' fractions.
                        Dim Efsane5 = (KDV18 + KDV8 + KDV1) / 2
                        BTevkifat.Text = Efsane5
                        Dim Pil As Double
                        Pil = CDbl(BNetToplam.Text)
                        ' BTevkifat_TextChanged has already rounded the tevkifat to N2, so here
                        ' the total uses the rounded value. The 3/10 and 7/10 branches use the
                        ' unrounded product.
                        BYekün.Text = Pil + (CDbl(BTevkifat.Text))
                    End If

                    If CDbl(BNetToplam.Text) = 0 Then
                        Dim KDVHesapla = CDbl(BToplam.Text)
                        Dim KDV18 = CDbl(BKdv18.Text), KDV8 = CDbl(BKdv8.Text), KDV1 = CDbl(BKdv1.Text)
                        Dim Efsane5 = (KDV18 + KDV8 + KDV1) / 2
                        BTevkifat.Text = Efsane5
                        Dim ViRa As Double
                        ViRa = CDbl(BToplam.Text)
                        BYekün.Text = ViRa + (CDbl(BTevkifat.Text))
                    End If
                End If

                If TVar.Checked = False Then
                    Dim KDVHesapla = CDbl(BKDV.Text)
                    BTevkifat.Text = "0"
                    If CDbl(BNetToplam.Text) > 0 Then
                        Dim ZAMBAK As Double
                        ZAMBAK = CDbl(BNetToplam.Text)
                        BYekün.Text = ZAMBAK + KDVHesapla
                    End If
                    If CDbl(BNetToplam.Text) = 0 Then
                        Dim ZAMBAK As Double
                        ZAMBAK = CDbl(BToplam.Text)
                        BYekün.Text = ZAMBAK + KDVHesapla
                    End If
                End If
            End If

            If BT.Text = "2/10" Then
                If TVar.Checked = True Then
                    If BNetToplam.Text = "" Then BNetToplam.Text = 0

                    If CDbl(BNetToplam.Text) > 0 Then
                        Dim KDV18 = CDbl(BKdv18.Text)
                        Dim KDV8 = CDbl(BKdv8.Text)
                        Dim KDV1 = CDbl(BKdv1.Text)
                        ' Dividing by 5 is the 2/10 share; for example, VAT 180 gives tevkifat 36
                        ' and a total of base + 144.
                        Dim Efsane2 = (KDV18 + KDV8 + KDV1) / 5
                        BTevkifat.Text = Efsane2
                        Dim Pil As Double
                        Pil = CDbl(BNetToplam.Text)
                        BYekün.Text = Pil + KDV18 + KDV8 + KDV1 - CDbl(BTevkifat.Text)
                    End If
                    If CDbl(BNetToplam.Text) = 0 Then
                        Dim KDVHesapla = CDbl(BToplam.Text)
                        Dim KDV18 = CDbl(BKdv18.Text), KDV8 = CDbl(BKdv8.Text), KDV1 = CDbl(BKdv1.Text)
                        Dim Efsane2 = (KDV18 + KDV8 + KDV1) / 5
                        BTevkifat.Text = Efsane2
                        Dim ViRa As Double
                        ViRa = CDbl(BToplam.Text)
                        BYekün.Text = ViRa + KDV18 + KDV8 + KDV1 - CDbl(BTevkifat.Text)
                    End If
                End If

                If TVar.Checked = False Then
                    Dim KDVHesapla = CDbl(BKDV.Text)
                    BTevkifat.Text = "0"
                    If CDbl(BNetToplam.Text) > 0 Then
                        Dim ZAMBAK As Double
                        ZAMBAK = CDbl(BNetToplam.Text)
                        BYekün.Text = ZAMBAK + KDVHesapla
                    End If
                    If CDbl(BNetToplam.Text) = 0 Then
                        Dim ZAMBAK As Double
                        ZAMBAK = CDbl(BToplam.Text)
                        BYekün.Text = ZAMBAK + KDVHesapla
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Enter moves focus from P to S.
    ''' </summary>
    Private Sub P_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyValue = Keys.Enter Then
            S.Select()
        End If
    End Sub

    Private Sub P_KeyPress(sender As Object, e As KeyPressEventArgs) Handles P.KeyPress
        ' Only digits and backspace reach P; every other typed character is swallowed.
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then
            ' Geçersiz bir tuşa basılmışsa
            e.Handled = True
        End If

    End Sub

    Private Sub p_Leave(sender As Object, e As EventArgs)

    End Sub

    Private Sub P_MouseClick(sender As Object, e As MouseEventArgs)
        P.SelectAll()

    End Sub

    Private Sub S_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyValue = Keys.Enter Then
            BAçıklama1.Select()
        End If

    End Sub

    Private Sub S_KeyPress(sender As Object, e As KeyPressEventArgs) Handles S.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then
            ' Geçersiz bir tuşa basılmışsa
            e.Handled = True
        End If
    End Sub

    Private Sub S_Leave(sender As Object, e As EventArgs)

    End Sub

    Private Sub S_MouseClick(sender As Object, e As MouseEventArgs)
        S.SelectAll()

    End Sub

    ''' <summary>
    ''' Rebuilds the subtotal, VAT and grand total from the saved lines of the current BBelgeNo,
    ''' then applies the invoice discount. It runs whenever IT_Leave writes a new Bİskonto.
    ''' </summary>
    Private Sub Bİskonto_TextChanged(sender As Object, e As EventArgs) Handles Bİskonto.TextChanged
        If CDbl(Bİskonto.Text) = 0 Then
            BNetToplam.Text = 0

            Dim ACON1 As OleDbConnection
            ACON1 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' The document number is passed as a positional OleDb parameter. SUM(HTutar) is the
            ' subtotal and SUM(HKdvliTutar) the VAT-inclusive total.
            Dim ADA1 As New OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=?", ACON1)
            ADA1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            ACON1.Open()
            Dim ACTABLE1 As New DataTable
            ADA1.Fill(ACTABLE1)
            ACON1.Close()
            Dim Toplam As Double = Nothing
            Toplam = 0
            ' With no lines for the document, SUM returns one null row, read as "": the total
            ' stays 0.
            If ACTABLE1.Rows.Item(0).ItemArray(0).ToString <> "" Then Toplam = ACTABLE1.Rows.Item(0).ItemArray(0).ToString
            BToplam.Text = Toplam

            Dim ADA As New OleDb.OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM AFATURAH where HBelgeNo=?", ACON1)
            ADA.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            ACON1.Open()
            Dim ACTABLE As New DataTable
            ADA.Fill(ACTABLE)
            ACON1.Close()
            Dim YekünToplam As Double = Nothing
            YekünToplam = 0
            If ACTABLE.Rows.Item(0).ItemArray(0).ToString <> "" Then YekünToplam = ACTABLE.Rows.Item(0).ItemArray(0).ToString
            BYekün.Text = YekünToplam

            ' VAT is derived as the VAT-inclusive total minus the subtotal.
            BKDV.Text = CDbl(BYekün.Text) - CDbl(BToplam.Text)
        End If

        ' With a positive discount, the same sums are read again, and then the net and the VAT are
        ' reduced together.
        If CDbl(Bİskonto.Text) > 0 Then
            BNetToplam.Text = 0

            Dim ACON1 As OleDbConnection
            ACON1 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim ADA1 As New OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=?", ACON1)
            ADA1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            ACON1.Open()
            Dim ACTABLE1 As New DataTable
            ADA1.Fill(ACTABLE1)
            ACON1.Close()
            Dim Toplam As Double = Nothing
            Toplam = 0
            If ACTABLE1.Rows.Item(0).ItemArray(0).ToString <> "" Then Toplam = ACTABLE1.Rows.Item(0).ItemArray(0).ToString
            BToplam.Text = Toplam

            Dim ADA As New OleDb.OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM AFATURAH where HBelgeNo=?", ACON1)
            ADA.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            ACON1.Open()
            Dim ACTABLE As New DataTable
            ADA.Fill(ACTABLE)
            ACON1.Close()
            Dim YekünToplam As Double = Nothing
            YekünToplam = 0
            If ACTABLE.Rows.Item(0).ItemArray(0).ToString <> "" Then YekünToplam = ACTABLE.Rows.Item(0).ItemArray(0).ToString
            BYekün.Text = YekünToplam

            BKDV.Text = CDbl(BYekün.Text) - CDbl(BToplam.Text)


            Dim KDV1 = CDbl(BKDV.Text)
            Dim Aratoplam = CDbl(BToplam.Text)
            Dim İskonto = CDbl(Bİskonto.Text)
            Dim Net = Aratoplam - İskonto


            BNetToplam.Text = Net

            ' VAT keeps its share of the subtotal. For example, subtotal 1000, VAT 180 and
            ' discount 100 give net 900, ratio 0.18, new VAT 162 and grand total 1062.
            Dim Orantı = KDV1 / Aratoplam
            Dim YENİKDV = Net * Orantı

            Dim YeniYekün = Net + YENİKDV

            BKDV.Text = YENİKDV
            BYekün.Text = YeniYekün

            ' Reformatting Bİskonto re-raises this handler once; the repeat computes the same
            ' values, and its final assignment no longer changes the text.
            BNetToplam.Text = CDbl(BNetToplam.Text).ToString("N2")
            Bİskonto.Text = CDbl(Bİskonto.Text).ToString("N2")
        Else
            ' A zero or negative discount is written back as 0, which re-enters this handler and,
            ' if the text changed, takes the zero branch.
            Bİskonto.Text = 0

        End If

    End Sub

    Private Sub BNetToplam_TextChanged(sender As Object, e As EventArgs) Handles BNetToplam.TextChanged


    End Sub

    Private Sub BTevkifat_TextChanged(sender As Object, e As EventArgs) Handles BTevkifat.TextChanged
        ' Shows the tevkifat to two decimals; the nested call finds the text unchanged and stops.
        BTevkifat.Text = CDbl(BTevkifat.Text).ToString("N2")
    End Sub

    Private Sub P_TextChanged(sender As Object, e As EventArgs) Handles P.TextChanged

    End Sub

    Private Sub PT_TextChanged(sender As Object, e As EventArgs) Handles PT.TextChanged

        ' Empty text becomes 0 first, because CDbl cannot read an empty string. Each assignment
        ' re-enters this handler until the text is already in N2 form.
        If PT.Text = "" Then PT.Text = 0

        PT.Text = CDbl(PT.Text).ToString("N2")

    End Sub

    Private Sub BCariKodu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles BCariKodu.KeyPress

    End Sub

    Private Sub BCariKodu_TextChanged(sender As Object, e As EventArgs) Handles BCariKodu.TextChanged

    End Sub

    Private Sub S_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub ST_TextChanged(sender As Object, e As EventArgs)

        ' Same normalising as PT: empty becomes 0 so that CDbl can read it, then the value is
        ' reformatted as N2.
        If ST.Text = "" Then
            ST.Text = 0
        End If

        ST.Text = CDbl(ST.Text).ToString("N2")

    End Sub

    ''' <summary>
    ''' The VAT rate box takes digits only, and HKdvOranı_Leave then limits it to the allowed rates.
    ''' </summary>
    Private Sub HKdvOranı_KeyPress(sender As Object, e As KeyPressEventArgs) Handles HKdvOranı.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then
            ' Geçersiz bir tuşa basılmışsa
            e.Handled = True
        End If
    End Sub

    Private Sub PT_KeyPress(sender As Object, e As KeyPressEventArgs) Handles PT.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub ST_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ST.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Only the two-character rates 00, 01, 08 and 18 are accepted; anything else goes back to "00".
    ''' </summary>
    Private Sub HKdvOranı_Leave(sender As Object, e As EventArgs) Handles HKdvOranı.Leave
        If HKdvOranı.Text = "00" Or HKdvOranı.Text = "01" Or HKdvOranı.Text = "08" Or HKdvOranı.Text = "18" Then
            Exit Sub
        End If
        MsgBox("Yanlış Kdv Oranı yazdınız. (Örn. 00 veya 01 veya 08 veya 18 olmalıdır.)")
        HKdvOranı.Text = "00"
        ' Focus returns to the rate box so the reset value is seen and can be corrected at once.
        HKdvOranı.Select()
    End Sub

    Private Sub BAçıklama1_KeyDown(sender As Object, e As KeyEventArgs) Handles BAçıklama1.KeyDown
        If e.KeyValue = Keys.Enter Then
            BAçıklama2.Select()
        End If
    End Sub

    ''' <summary>
    ''' I is the invoice discount in percent of the subtotal; IT gets the amount, e.g. 10 of 1.000,00
    ''' gives 100,00.
    ''' </summary>
    Private Sub I_TextChanged(sender As Object, e As EventArgs) Handles I.TextChanged
        If BToplam.Text = "" Or I.Text = "" Then
            I.Text = 0
            I.SelectAll()
            Exit Sub
        End If
        ' The text is compared as a number, so a rate above 100 is reset to 0, and the lines below
        ' then compute IT from 0.
        If I.Text > 100 Then
            I.Text = 0
            I.SelectAll()
        End If
        IT.Text = BToplam.Text / 100 * I.Text
        IT.Text = CDbl(IT.Text).ToString("N2")
    End Sub

    Private Sub I_KeyDown(sender As Object, e As KeyEventArgs) Handles I.KeyDown
        If e.KeyValue = Keys.Enter Then
            IT.Select()
        End If
    End Sub

    Private Sub I_Leave(sender As Object, e As EventArgs) Handles I.Leave
    End Sub

    Private Sub I_MouseClick(sender As Object, e As MouseEventArgs) Handles I.MouseClick
        I.SelectAll()
    End Sub

    Private Sub IT_KeyDown(sender As Object, e As KeyEventArgs) Handles IT.KeyDown
        If e.KeyValue = Keys.Enter Then
            BAçıklama1.Select()
        End If
    End Sub

    Private Sub IT_KeyPress(sender As Object, e As KeyPressEventArgs) Handles IT.KeyPress
        ' The comma, character 44, is let through as the decimal separator for amounts such as
        ' "12,50".
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back And e.KeyChar <> ChrW(44) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The invoice discount is the line discounts (KISKTUTAR) plus IT; Bİskonto_TextChanged then
    ''' rebuilds net, VAT and grand total from the saved lines.
    ''' </summary>
    Private Sub IT_Leave(sender As Object, e As EventArgs) Handles IT.Leave
        If BToplam.Text = "" Or BToplam.Text = "0" Then
            MsgBox("Toplam Sıfır Olamaz")
            IT.Text = "0"
            Exit Sub
        End If
        If IT.Text = "" Then
            IT.Text = 0
        End If
        IT.Text = CDbl(IT.Text).ToString("N2")
        ' KISKTUTAR and IT convert from text to Double. Their sum written to Bİskonto fires
        ' Bİskonto_TextChanged, which recomputes the totals.
        Dim d As Double = KISKTUTAR.Text
        Dim t As Double = IT.Text
        Bİskonto.Text = d + t
    End Sub

    Private Sub IT_MouseClick(sender As Object, e As MouseEventArgs) Handles IT.MouseClick
        IT.SelectAll()
    End Sub

    Private Sub IT_TextChanged(sender As Object, e As EventArgs) Handles IT.TextChanged
    End Sub

    Private Sub BStopaj_KeyDown(sender As Object, e As KeyEventArgs) Handles BStopaj.KeyDown
        If e.KeyValue = Keys.Enter Then
            BYekün.Select()
        End If
    End Sub

    Private Sub BStopaj_KeyPress(sender As Object, e As KeyPressEventArgs) Handles BStopaj.KeyPress
        If (Not Char.IsDigit(e.KeyChar)) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = ","c Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The withholding (stopaj) comes off the grand total: net + VAT - tevkifat - stopaj, e.g. net
    ''' 1000, VAT 180, tevkifat 0 and stopaj 50 give 1130.
    ''' </summary>
    Private Sub BStopaj_Leave(sender As Object, e As EventArgs) Handles BStopaj.Leave
        If BToplam.Text = "" Then
            BStopaj.Text = 0
        Else
            If BStopaj.Text = "" Then
                BStopaj.Text = 0
            Else
                Dim ilk As Double = BStopaj.Text
                If BTevkifat.Text = "" Then BTevkifat.Text = 0
                Dim tevkifatt As Double = BTevkifat.Text
                Dim net As Double = BNetToplam.Text
                ' A net of 0 means no discount (see TVar_CheckedChanged): the subtotal is the base.
                If net = 0 Then net = BToplam.Text
                Dim kdv As Double = BKDV.Text
                BYekün.Text = net + kdv - tevkifatt - ilk
            End If
            ' The stopaj is reformatted only after the total has been computed from its raw value.
            BStopaj.Text = CDbl(BStopaj.Text).ToString("N2")
        End If
    End Sub

    Private Sub BStopaj_MouseClick(sender As Object, e As MouseEventArgs) Handles BStopaj.MouseClick
        BStopaj.SelectAll()
    End Sub

    Private Sub BStopaj_TextChanged(sender As Object, e As EventArgs) Handles BStopaj.TextChanged
    End Sub

    ''' <summary>
    ''' The due date is today plus the payment days of the account; empty or 0 means today.
    ''' </summary>
    Private Sub BVadeGün_TextChanged(sender As Object, e As EventArgs) Handles BVadeGün.TextChanged
        If BVadeGün.Text = "" Or BVadeGün.Text = "0" Then
            BVadeTarihi.Text = Today
        Else
            Dim vade As Integer = BVadeGün.Text
            ' Days are added to today's date, e.g. 30 gives the date thirty days from today, shown
            ' as text in the current culture.
            BVadeTarihi.Text = DateAdd(DateInterval.Day, vade, Date.Now.Date)
        End If
    End Sub

    ''' <summary>
    ''' Otomatik No: the next purchase invoice number, the highest BBelgeNo plus one in five digits.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KOMUT As New OleDbDataAdapter("select max (BBelgeNo) from AFATURAB ", baglanti)
        Dim Tablo As New DataTable
        baglanti.Open()
        KOMUT.Fill(Tablo)
        baglanti.Close()
        ' MAX over an empty AFATURAB returns one DBNull row, so the first number is "00001".
        If IsDBNull(Tablo.Rows(0).ItemArray(0)) Then
            BBelgeNo.Text = "00001"
        Else
            ' The highest number is read as an Integer and padded to five digits, e.g. "00041"
            ' gives "00042".
            Dim sonno As Integer = Tablo.Rows(0).ItemArray(0).ToString
            BBelgeNo.Text = Format(sonno + 1, "00000")
        End If
    End Sub

    ''' <summary>
    ''' The sale prices of the stock (Fiyat1 to Fiyat3) are shown locked; Kilit Aç opens them for
    ''' editing and Fiyat Değiştir writes them to the STOK card and locks them again.
    ''' </summary>
    Private Sub KilitAc_Click(sender As Object, e As EventArgs) Handles KilitAc.Click
        Fiyat1.ReadOnly = False
        Fiyat2.ReadOnly = False
        Fiyat3.ReadOnly = False
        Fiyat1.Select()
    End Sub

    Private Sub FiyatDeg_Click(sender As Object, e As EventArgs) Handles FiyatDeg.Click
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDbCommand
        baglanti.Open()
        komut.Connection = baglanti
        ' OleDb binds "?" placeholders by position, not by name, so the four AddWithValue calls
        ' must stay in the order of the SQL. The stock code comes from HStokKodu, filled by
        ' dg1_CellContentClick.
        komut.CommandText = "UPDATE STOK SET [Fiyat1]=?, [Fiyat2]=?, [Fiyat3]=? where StokKodu=?"
        komut.Parameters.AddWithValue("?", Fiyat1.Text)
        komut.Parameters.AddWithValue("?", Fiyat2.Text)
        komut.Parameters.AddWithValue("?", Fiyat3.Text)
        komut.Parameters.AddWithValue("?", HStokKodu.Text)
        komut.ExecuteNonQuery()
        baglanti.Close()
        ' After saving, the prices are locked again until KilitAc_Click reopens them.
        Fiyat1.ReadOnly = True
        Fiyat2.ReadOnly = True
        Fiyat3.ReadOnly = True
        MsgBox("Fiyatlar değiştirildi.")
    End Sub

    Private Sub Fiyat1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Fiyat1.KeyPress, Fiyat2.KeyPress, Fiyat3.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = "," Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' An emptied price becomes "0"; any other is shown to four decimals, e.g. "12,5" as "12,5000".
    ''' </summary>
    Private Sub Fiyat1_Leave(sender As Object, e As EventArgs) Handles Fiyat1.Leave, Fiyat2.Leave, Fiyat3.Leave
        ' One handler serves all three price boxes, so the box is taken from sender.
        Dim kutu As TextBox = sender
        If kutu.Text = "" Then
            kutu.Text = "0"
        End If
        If kutu.Text = "0" Then Exit Sub
        kutu.Text = CDbl(kutu.Text).ToString("N4")
    End Sub

    Private Sub Fiyat1_MouseClick(sender As Object, e As MouseEventArgs) Handles Fiyat1.MouseClick, Fiyat2.MouseClick, Fiyat3.MouseClick
        ' Clicking any price box selects its whole text so that typing replaces it.
        CType(sender, TextBox).SelectAll()
    End Sub

    Private Sub Fiyat1_TextChanged(sender As Object, e As EventArgs) Handles Fiyat1.TextChanged, Fiyat2.TextChanged, Fiyat3.TextChanged
    End Sub

    Private Sub BAçıklama_TextChanged(sender As Object, e As EventArgs) Handles BAçıklama.TextChanged
    End Sub

    Private Sub HBirim_TextChanged(sender As Object, e As EventArgs) Handles HBirim.TextChanged
    End Sub

    Private Sub HStokAdı_TextChanged(sender As Object, e As EventArgs) Handles HStokAdı.TextChanged
    End Sub

    Private Sub HStokKodu_TextChanged(sender As Object, e As EventArgs) Handles HStokKodu.TextChanged
    End Sub

    Private Sub BPartNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BPartNo.SelectedIndexChanged
    End Sub

    Private Sub ÖzelKod1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ÖzelKod1.SelectedIndexChanged
    End Sub

    Private Sub Label51_Click(sender As Object, e As EventArgs) Handles Label51.Click
    End Sub

End Class
