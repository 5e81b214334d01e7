' Keeps the totals area of an invoice entry form consistent. It reformats the subtotal, VAT,
' withholding and grand total boxes to two decimals, and spells the grand total out in Turkish
' words with a currency unit. It also works out the withholding and grand total when TVar is
' toggled, copies a clicked grid row into the line edit boxes, and filters keystrokes. All state
' is shared through control Text values, and assignments trigger other handlers: writing
' BTevkifat.Text reformats it, and writing BYekün.Text rebuilds the words in yyekün.
Partial Public Class SfaturaEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter moves focus to BBelgeNo; it is declared without a Handles clause, so it runs only when
    ''' attached to a control at run time.
    ''' </summary>
    Private Sub BTipi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyValue = Keys.Enter Then
            BBelgeNo.Select()
        End If
    End Sub

    ''' <summary>
    ''' Writing Text here re-enters this handler with the already formatted string. Empty text is
    ''' left as it is and CDec throws on non-numeric text. Decimal keeps every digit, so large
    ''' totals are not rounded before formatting.
    ''' </summary>
    Private Sub BToplam_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BToplam.TextChanged
        If BToplam.Text = "" Then Exit Sub
        BToplam.Text = CDec(BToplam.Text).ToString("N2")
    End Sub

    ''' <summary>
    ''' Parses the grand total, writes it back with the "n" format (two decimals, group separators),
    ''' then splits that formatted text into whole and fractional digit strings. Each part is
    ''' spelled by çevir and shown in yyekün. Writing Text re-enters this handler with the formatted
    ''' string, and CDbl throws on empty or non-numeric text.
    ''' </summary>
    Private Sub BYekün_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BYekün.TextChanged
        Dim x As String
        Dim y As String
        Dim int As Double

        int = CDbl(BYekün.Text)
        BYekün.Text = Format(int, "n")

        ' The Mid positions below assume one group separator per thousand and a one-character
        ' decimal separator, as "n" produces. For example, 1234.5 becomes "1.234,50" or
        ' "1,234.50": whole part Mid(x,1,1)&Mid(x,3,3) = "1234" and cents Mid(x,7,2) = "50".
        x = BYekün.Text
        Dim strsayi As String
        strsayi = "0"
        If CDbl(x) = 0 Then strsayi = "0"
        ' Amounts below 1,000,000 are split by position, larger ones by their whole value.
        ' Negative amounts leave both parts at "0".
        If CDbl(x) < 10 And CDbl(x) > 0 Then strsayi = Mid$(x, 1, 1)
        ' Each range's lower bound sits just under the power of ten, so a formatted value such as
        ' 9,99 still falls in the one-digit case, and 10,00 falls in the two-digit case.
        If CDbl(x) < 100 And CDbl(x) > 9.99 Then strsayi = Mid$(x, 1, 2)
        If CDbl(x) < 1000 And CDbl(x) > 99.99 Then strsayi = Mid$(x, 1, 3)
        If CDbl(x) < 10000 And CDbl(x) > 999.99 Then strsayi = Mid$(x, 1, 1) & Mid$(x, 3, 3)
        If CDbl(x) < 100000 And CDbl(x) > 9999.99 Then strsayi = Mid$(x, 1, 2) & Mid$(x, 4, 3)
        If CDbl(x) < 1000000 And CDbl(x) > 99999.99 Then strsayi = Mid$(x, 1, 3) & Mid$(x, 5, 3)
        ' Fix truncates toward zero, so 2500000,75 gives "2500000". That text has no separators,
        ' so çevir can read it directly.
        If CDbl(x) > 999999.99 Then strsayi = Fix(CDbl(x)).ToString("0")


        y = "0"
        If CDbl(x) = 0 Then y = "0"
        ' For values under ten the cents start at the third character: "7,25" gives y = "25" and
        ' strsayi = "7".
        If CDbl(x) < 10 And CDbl(x) > 0 Then y = Mid$(x, 3, 2)
        If CDbl(x) < 100 And CDbl(x) > 9.99 Then y = Mid$(x, 4, 2)
        If CDbl(x) < 1000 And CDbl(x) > 99.99 Then y = Mid$(x, 5, 2)
        If CDbl(x) < 10000 And CDbl(x) > 999.99 Then y = Mid$(x, 7, 2)
        If CDbl(x) < 100000 And CDbl(x) > 9999.99 Then y = Mid$(x, 8, 2)
        If CDbl(x) < 1000000 And CDbl(x) > 99999.99 Then y = Mid$(x, 9, 2)
        ' For totals of a million or more, the last two characters are always the two decimals,
        ' whatever the number of group separators.
        If CDbl(x) > 999999.99 Then y = Mid$(x, Len(x) - 1, 2)

        ' Turkish lira and kuruş are the default. The two checks below replace the whole line only
        ' when Form.Text matches one of the captions exactly.
        yyekün.Text = çevir(strsayi) & "TL" & çevir(y) & "Kr"

        If Form.Text = "1 - DOVİZLİ(USD)" Then yyekün.Text = çevir(strsayi) & "$" & çevir(y) & "Cent"
        If Form.Text = "2 - DOVİZLİ(EURO)" Then yyekün.Text = çevir(strsayi) & "€" & çevir(y) & "Cent"
    End Sub

    ''' <summary>
    ''' Spells a digit string of up to 18 digits as run-together Turkish words. It pads the string
    ''' to 18 with leading zeros and reads six three-digit groups. Each group is built from the
    ''' hundreds, tens and units tables, and the scale word from binler is added by group index.
    ''' Example: "1234" becomes groups "001" and "234", giving "BirBin" (reduced to "Bin") and
    ''' "İkiYüzOtuzDört", so the result is "BinİkiYüzOtuzDört". Non-digit characters throw when
    ''' converted to Integer. An all-zero input gives "sıfır".
    ''' </summary>
    Function çevir(ByVal sayi As String) As String
        Dim basamak As Object = 18
        Dim birler() As Object = {"", "Bir", "İki", "Üç", "Dört", "Beş", "Altı", "Yedi", "Sekiz", "Dokuz"}
        Dim onlar() As Object = {"", "On", "Yirmi", "Otuz", "Kırk", "Elli", "Altmış", "Yetmiş", "Seksen", "Doksan"}
        Dim binler() As Object = {"Katrilyon", "Trilyon", "Milyar", "Milyon", "Bin", ""}
        Dim x As Integer
        Dim xx, tümü As String
        Dim nbasamak As Integer
        Dim xbas(3) As Integer
        tümü = ""
        nbasamak = Len(sayi)
        ' PadLeft never shortens the string, so for input longer than 18 characters only the first
        ' 18 are read.
        sayi = sayi.PadLeft(basamak, "0"c)
        ' basamak / 3 - 1 evaluates to 5, so x runs over six groups, one for each entry of binler
        ' from Katrilyon down to the empty units scale.
        For x = 0 To basamak / 3 - 1
            ' Each Mid returns a one-character string that is converted to Integer, so xbas(1..3)
            ' hold the hundreds, tens and units digits of the group.
            xbas(1) = Mid(sayi, x * 3 + 1, 1)
            xbas(2) = Mid(sayi, x * 3 + 2, 1)
            xbas(3) = Mid(sayi, x * 3 + 3, 1)
            If xbas(1) = 0 Then
                xx = ""
            ElseIf xbas(1) = 1 Then
                xx = "Yüz"
            Else
                xx = birler(xbas(1)) + "Yüz"
            End If
            xx = xx + onlar(xbas(2)) + birler(xbas(3))
            ' The scale word is added only to non-empty groups, so zero groups such as the
            ' thousands in "5000000" give no stray "Bin".
            If xx <> "" Then xx = xx + binler(x)
            ' A thousands group equal to one is said as "Bin" alone, e.g. 1500 becomes
            ' "BinBeşYüz".
            If x > 1 And xx = "BirBin" Then xx = "Bin"
            If xx <> "" Then tümü = tümü + xx + ""
        Next x
        If Trim(tümü) = "" Then tümü = "sıfır"
        çevir = Trim(tümü)
    End Function

    ''' <summary>
    ''' Same two-decimal reformatting as the subtotal: empty text is skipped and the handler
    ''' re-enters with the formatted string.
    ''' </summary>
    Private Sub BKDV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BKDV.TextChanged
        If BKDV.Text = "" Then Exit Sub
        BKDV.Text = CDec(BKDV.Text).ToString("N2")
    End Sub

    ''' <summary>
    ''' F3 shows the My.Forms default instance of FStokFisWin modelessly, so pressing F3 again
    ''' reuses the same window.
    ''' </summary>
    Private Sub BCariKodu_Bul_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BCariKodu_Bul.KeyDown
        If e.KeyValue = Keys.F3 Then
            My.Forms.FStokFisWin.Show()
        End If
    End Sub

    ''' <summary>
    ''' Clicking a data cell loads that row into the line editor: columns 1 to 7 and 9 to 13 map to
    ''' the H boxes, and columns 0 and 8 are not read. It then switches EKLE to change mode and
    ''' shows SİL. A header click has RowIndex -1 and is ignored.
    ''' </summary>
    Private Sub dg1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick

        If e.RowIndex < 0 Then
            Exit Sub
        Else
            HStokKodu.Text = dg1.Item(1, e.RowIndex).Value
            HStokAdı.Text = dg1.Item(2, e.RowIndex).Value
            HKdvOranı.Text = dg1.Item(3, e.RowIndex).Value
            HBirim.Text = dg1.Item(4, e.RowIndex).Value
            HMiktar.Text = dg1.Item(5, e.RowIndex).Value
            HFiyat.Text = dg1.Item(6, e.RowIndex).Value
            HTutar.Text = dg1.Item(7, e.RowIndex).Value
            HHSatırno.Text = dg1.Item(9, e.RowIndex).Value
            Hİsk1.Text = dg1.Item(10, e.RowIndex).Value
            Hİsk2.Text = dg1.Item(11, e.RowIndex).Value
            Hİsk3.Text = dg1.Item(12, e.RowIndex).Value
            HİskTutar.Text = dg1.Item(13, e.RowIndex).Value

            EKLE.Text = "= DEĞİŞTİR"
            SİL.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Computes withholding and grand total from the BT ratio. The base is BNetToplam when it is
    ''' positive, or BToplam when BNetToplam is zero. When checked, withholding is the ratio times
    ''' the sum of the three VAT boxes. When unchecked, withholding is 0 and the total is base plus
    ''' BKDV. A negative BNetToplam matches neither base check, so nothing is updated.
    ''' </summary>
    Private Sub TVar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TVar.CheckedChanged

        If BToplam.Text = "" Then
            MsgBox("Aratoplam 1.000 TL veya üzeri olmalıdır.")
            Exit Sub

        ElseIf BToplam.Text < 1000 Then
            MsgBox("Aratoplam 1.000 TL veya üzeri olmalıdır.")
        End If

        ' Without a VAT amount there is nothing to withhold or add, so the totals are left
        ' unchanged.
        If BKDV.Text = "" Then
            Exit Sub
        End If

        If BT.Text = "3/10" Then

            If TVar.Checked = True Then


                ' A blank net total is set to 0 first so that the CDbl checks below can run; this
                ' takes the BToplam path.
                If BNetToplam.Text = "" Then
                    BNetToplam.Text = 0
                End If

                If CDbl(BNetToplam.Text) > 0 Then
                    Dim kdv8 As Double
                    Dim kdv1 As Double
                    Dim kdv18 As Double
                    Dim tevkifat As Double

                    kdv18 = CDbl(BKdv18.Text)
                    kdv8 = CDbl(BKdv8.Text)
                    kdv1 = CDbl(BKdv1.Text)

                    ' Example: 180 of VAT at 3/10 gives a withholding of 54; with a net of 1000,
                    ' the grand total is 1000 + 180 - 54 = 1126.
                    tevkifat = (kdv18 + kdv8 + kdv1) * 0.3
                    ' Assigning the Double triggers BTevkifat_TextChanged, which rewrites it with
                    ' two decimals.
                    BTevkifat.Text = tevkifat

                    Dim yekun As Double
                    yekun = CDbl(BNetToplam.Text)
                    ' Assigning BYekün runs its handler, which formats the total and refreshes the
                    ' words in yyekün.
                    BYekün.Text = yekun + (kdv18 + kdv8 + kdv1 - tevkifat)
                End If

                If CDbl(BNetToplam.Text) = 0 Then
                    Dim net As Double
                    Dim kdv8 As Double
                    Dim kdv1 As Double
                    Dim kdv18 As Double
                    Dim tevkifat As Double

                    net = CDbl(BToplam.Text)
                    kdv18 = CDbl(BKdv18.Text)
                    kdv8 = CDbl(BKdv8.Text)
                    kdv1 = CDbl(BKdv1.Text)

                    tevkifat = (kdv18 + kdv8 + kdv1) * 0.3
                    BTevkifat.Text = tevkifat

                    net = CDbl(BToplam.Text)
                    BYekün.Text = net + (kdv18 + kdv8 + kdv1 - tevkifat)
                End If

            End If

            If TVar.Checked = False Then
                Dim kdv As Double

                kdv = CDbl(BKDV.Text)
                BTevkifat.Text = "0"

                If CDbl(BNetToplam.Text) > 0 Then
                    Dim net As Double

                    net = CDbl(BNetToplam.Text)
                    BYekün.Text = net + kdv
                End If

                If CDbl(BNetToplam.Text) = 0 Then
                    Dim net As Double

                    net = CDbl(BToplam.Text)
                    BYekün.Text = net + kdv
                End If

            End If

        End If

        If BT.Text = "7/10" Then

            If TVar.Checked = True Then


                If BNetToplam.Text = "" Then
                    BNetToplam.Text = 0
                End If

                If CDbl(BNetToplam.Text) > 0 Then
                    Dim kdv8 As Double
                    Dim kdv1 As Double
                    Dim kdv18 As Double
                    Dim tevkifat As Double

                    kdv18 = CDbl(BKdv18.Text)
                    kdv8 = CDbl(BKdv8.Text)
                    kdv1 = CDbl(BKdv1.Text)

                    ' At 7/10, the same 180 of VAT gives 126 withheld and a total of 1000 + 54 =
                    ' 1054.
                    tevkifat = (kdv18 + kdv8 + kdv1) * 0.7
                    BTevkifat.Text = tevkifat

                    Dim yekun As Double
                    yekun = CDbl(BNetToplam.Text)
                    BYekün.Text = yekun + (kdv18 + kdv8 + kdv1 - tevkifat)
                End If

                If CDbl(BNetToplam.Text) = 0 Then
                    Dim net As Double
                    Dim kdv8 As Double
                    Dim kdv1 As Double
                    Dim kdv18 As Double
                    Dim tevkifat As Double

                    net = CDbl(BToplam.Text)
                    kdv18 = CDbl(BKdv18.Text)
                    kdv8 = CDbl(BKdv8.Text)
                    kdv1 = CDbl(BKdv1.Text)

                    tevkifat = (kdv18 + kdv8 + kdv1) * 0.7
                    BTevkifat.Text = tevkifat

                    net = CDbl(BToplam.Text)
                    BYekün.Text = net + (kdv18 + kdv8 + kdv1 - tevkifat)
                End If

            End If

            If TVar.Checked = False Then
                Dim kdv As Double

                kdv = CDbl(BKDV.Text)
                BTevkifat.Text = "0"

                If CDbl(BNetToplam.Text) > 0 Then
                    Dim net As Double

                    net = CDbl(BNetToplam.Text)
                    BYekün.Text = net + kdv
                End If

                If CDbl(BNetToplam.Text) = 0 Then
                    Dim net As Double

                    net = CDbl(BToplam.Text)
                    BYekün.Text = net + kdv
                End If

            End If

        End If

        If BT.Text = "5/10" Then

            If TVar.Checked = True Then

                If BNetToplam.Text = "" Then
                    BNetToplam.Text = 0
                End If

                If CDbl(BNetToplam.Text) > 0 Then
                    Dim kdv8 As Double
                    Dim kdv1 As Double
                    Dim kdv18 As Double
                    Dim tevkifat As Double

                    kdv18 = CDbl(BKdv18.Text)
                    kdv8 = CDbl(BKdv8.Text)
                    kdv1 = CDbl(BKdv1.Text)

                    ' Here the total adds the withholding itself: 180 of VAT gives 90 withheld and
                    ' a total of 1000 + 90 = 1090.
                    tevkifat = (kdv18 + kdv8 + kdv1) / 2
                    BTevkifat.Text = tevkifat

                    Dim yekun As Double
                    yekun = CDbl(BNetToplam.Text)
                    ' BTevkifat.Text is read back after its handler has rounded it to two
                    ' decimals, so the rounded amount is added.
                    BYekün.Text = yekun + CDbl(BTevkifat.Text)
                End If

                If CDbl(BNetToplam.Text) = 0 Then
                    Dim net As Double
                    Dim kdv8 As Double
                    Dim kdv1 As Double
                    Dim kdv18 As Double
                    Dim tevkifat As Double

                    net = CDbl(BToplam.Text)
                    kdv18 = CDbl(BKdv18.Text)
                    kdv8 = CDbl(BKdv8.Text)
                    kdv1 = CDbl(BKdv1.Text)

                    tevkifat = (kdv18 + kdv8 + kdv1) / 2
                    BTevkifat.Text = tevkifat

                    net = CDbl(BToplam.Text)
                    BYekün.Text = net + CDbl(BTevkifat.Text)
                End If

            End If


            If TVar.Checked = False Then
                Dim kdv As Double

                kdv = CDbl(BKDV.Text)
                BTevkifat.Text = "0"

                If CDbl(BNetToplam.Text) > 0 Then
                    Dim net As Double

                    net = CDbl(BNetToplam.Text)
                    BYekün.Text = net + kdv
                End If

                If CDbl(BNetToplam.Text) = 0 Then
                    Dim net As Double

                    net = CDbl(BToplam.Text)
                    BYekün.Text = net + kdv
                End If

            End If

        End If

        If BT.Text = "2/10" Then

            If TVar.Checked = True Then

                If BNetToplam.Text = "" Then
                    BNetToplam.Text = 0
                End If

                If CDbl(BNetToplam.Text) > 0 Then
                    Dim kdv8 As Double
                    Dim kdv1 As Double
                    Dim kdv18 As Double
                    Dim tevkifat As Double

                    kdv18 = CDbl(BKdv18.Text)
                    kdv8 = CDbl(BKdv8.Text)
                    kdv1 = CDbl(BKdv1.Text)

                    ' At 2/10, 180 of VAT gives 36 withheld and a total of 1000 + 180 - 36 = 1144.
                    tevkifat = (kdv18 + kdv8 + kdv1) / 5
                    BTevkifat.Text = tevkifat

                    Dim yekun As Double
                    yekun = CDbl(BNetToplam.Text)
                    ' Subtracting the Text string makes VB convert it to Double under the current
                    ' culture; the rounded, group-separated value is what gets subtracted.
                    BYekün.Text = yekun + kdv18 + kdv8 + kdv1 - BTevkifat.Text
                End If

                If CDbl(BNetToplam.Text) = 0 Then
                    Dim net As Double
                    Dim kdv8 As Double
                    Dim kdv1 As Double
                    Dim kdv18 As Double
                    Dim tevkifat As Double

                    net = CDbl(BToplam.Text)
                    kdv18 = CDbl(BKdv18.Text)
                    kdv8 = CDbl(BKdv8.Text)
                    kdv1 = CDbl(BKdv1.Text)

                    tevkifat = (kdv18 + kdv8 + kdv1) / 5
                    BTevkifat.Text = tevkifat

                    net = CDbl(BToplam.Text)
                    BYekün.Text = net + kdv18 + kdv8 + kdv1 - BTevkifat.Text
                End If

            End If


            If TVar.Checked = False Then
                Dim kdv As Double

                kdv = CDbl(BKDV.Text)
                BTevkifat.Text = "0"

                If CDbl(BNetToplam.Text) > 0 Then
                    Dim net As Double

                    net = CDbl(BNetToplam.Text)
                    BYekün.Text = net + kdv
                End If

                If CDbl(BNetToplam.Text) = 0 Then
                    Dim net As Double

                    net = CDbl(BToplam.Text)
                    BYekün.Text = net + kdv
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Accepts only digits and backspace by marking other keys handled; it has no Handles clause,
    ''' so it applies only where attached at run time.
    ''' </summary>
    Private Sub P_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub Bİskonto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bİskonto.TextChanged

    End Sub

    Private Sub BNetToplam_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNetToplam.TextChanged

    End Sub

    ''' <summary>
    ''' Like the subtotal handler, this reformats to two decimals by re-entering with the formatted
    ''' string. CDec throws on empty text.
    ''' </summary>
    Private Sub BTevkifat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTevkifat.TextChanged
        BTevkifat.Text = CDec(BTevkifat.Text).ToString("N2")
    End Sub

    Private Sub BCariKodu_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BCariKodu.KeyPress

    End Sub

    Private Sub BCariKodu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCariKodu.TextChanged

    End Sub

    ''' <summary>
    ''' Enter moves from the VAT rate box to the unit box.
    ''' </summary>
    Private Sub HKdvOranı_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HKdvOranı.KeyDown

        If e.KeyValue = Keys.Enter Then
            HBirim.Select()
        End If
    End Sub

    ''' <summary>
    ''' Only digits and backspace reach the VAT rate box.
    ''' </summary>
    Private Sub HKdvOranı_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HKdvOranı.KeyPress
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub HKdvOranı_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HKdvOranı.Leave
        ' Only the exact two-character codes are accepted, so "8" or "1" is rejected. Any other
        ' entry, including empty, is reset to "00" and focus returns to the box.
        If HKdvOranı.Text = "00" Or HKdvOranı.Text = "01" Or HKdvOranı.Text = "08" Or HKdvOranı.Text = "18" Then
            Exit Sub
        End If
        MsgBox("Yanlış Kdv Oranı yazdınız. (Örn. 00 veya 01 veya 08 veya 18 olmalıdır.)")
        HKdvOranı.Text = "00"
        HKdvOranı.Select()
    End Sub

    Private Sub IT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles IT.KeyDown
        ' Enter moves focus on to the first description box.
        If e.KeyValue = Keys.Enter Then
            BAçıklama1.Select()
        End If
    End Sub

    Private Sub IT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IT.KeyPress
        ' Digits, backspace and the comma (character 44) are allowed, so a decimal comma can be
        ' typed.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back And e.KeyChar <> ChrW(44) Then
            e.Handled = True
        End If
    End Sub

End Class
