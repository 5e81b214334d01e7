' Handles the totals and entry fields of an invoice form. All state lives in control text, which
' is read and written back through implicit number conversions. Leaving the Form selector splits
' the total in BYekün into whole and fractional parts. It passes each part through çevir to build
' yyekün, and the unit words come from the selector's text. The OTV box adds or removes a 6.7%
' amount and recomputes VAT at 18% and BYekün; removal relies on OTVTUTAR still holding the amount
' that was added. Enter keys chain focus between fields, and BVadeGün drives BVadeTarihi.
Partial Public Class SfaturaEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When the selector loses focus, the total is split by string slicing, and each part goes
    ''' through çevir to build yyekün. An empty total instead resets the selector to its normal
    ''' entry, so a currency choice cannot stand without a total.
    ''' </summary>
    Private Sub Form_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Form.Leave
        If BYekün.Text = "" Then
            MsgBox("Yekün Boş İken Form Seçemezsiniz.")
            Form.Text = "0 - NORMAL"
        Else
            ' Reformatting to N2 first gives the slices below a fixed layout: two decimals and a
            ' group separator every three digits. Text that CDec cannot read throws here.
            BYekün.Text = CDec(BYekün.Text).ToString("N2")
            Dim yekünMetni As String = BYekün.Text
            '------------------------------------------------------------------
            Dim lira As String = "0"
            Dim kuruş As String = "0"
            '------------------------------------------------------------------
            If yekünMetni = 0 Then
                lira = "0"
            End If
            ' Each comparison converts the formatted string back to a number. The ranges do not
            ' overlap, so a non-negative total takes exactly one lira branch. For 7.25, Mid(1,1)
            ' gives "7".
            If yekünMetni < 10 And yekünMetni > 0 Then
                lira = Mid(yekünMetni, 1, 1)
            End If
            If yekünMetni < 100 And yekünMetni >= 10 Then
                lira = Mid(yekünMetni, 1, 2)
            End If
            If yekünMetni < 1000 And yekünMetni >= 100 Then
                lira = Mid(yekünMetni, 1, 3)
            End If
            If yekünMetni < 10000 And yekünMetni >= 1000 Then
                ' N2 inserts a group separator, so the slices skip it. For example, "12,345.67"
                ' gives Mid(1,2) + Mid(4,3) = "12345", and "1,234.56" gives "1234". A total of
                ' 100000 or more is split by its whole value.
                lira = Mid(yekünMetni, 1, 1) + Mid(yekünMetni, 3, 3)
            End If
            If yekünMetni < 100000 And yekünMetni >= 10000 Then
                lira = Mid(yekünMetni, 1, 2) + Mid(yekünMetni, 4, 3)
            End If
            If yekünMetni >= 100000 Then
                ' From 100000 up, the number of separators varies, so the whole part is taken
                ' numerically: 1,234,567.89 gives "1234567".
                lira = Fix(CDbl(yekünMetni)).ToString("0")
            End If
            '------------------------------------------------------------------
            If yekünMetni = 0 Then
                kuruş = "0"
            End If
            ' Each kuruş slice starts just after the decimal point. "5.67" reads from 3, "123.45"
            ' from 5 and "12,345.67" from 8, each giving the two decimal digits.
            If yekünMetni < 10 And yekünMetni > 0 Then
                kuruş = Mid(yekünMetni, 3, 2)
            End If
            If yekünMetni < 100 And yekünMetni >= 10 Then
                kuruş = Mid(yekünMetni, 4, 2)
            End If
            If yekünMetni < 1000 And yekünMetni >= 100 Then
                kuruş = Mid(yekünMetni, 5, 2)
            End If
            If yekünMetni < 10000 And yekünMetni >= 1000 Then
                kuruş = Mid(yekünMetni, 7, 2)
            End If
            If yekünMetni < 100000 And yekünMetni >= 10000 Then
                kuruş = Mid(yekünMetni, 8, 2)
            End If
            If yekünMetni >= 100000 Then
                ' In this range the two decimals are always the last two characters, so they are
                ' read from the end.
                kuruş = Mid(yekünMetni, Len(yekünMetni) - 1, 2)
            End If
            '------------------------------------------------------------------
            yyekün.Text = çevir(lira) + "TL" + çevir(kuruş) + "Kr"
            ' TL and Kr are the default. The two currency entries overwrite yyekün with their own
            ' unit words, and any other selector text keeps TL.
            If Form.Text = "1 - DOVİZLİ(USD)" Then
                yyekün.Text = çevir(lira) + "USD" + çevir(kuruş) + "Cent"
            End If
            If Form.Text = "2 - DOVİZLİ(EURO)" Then
                yyekün.Text = çevir(lira) + "EURO" + çevir(kuruş) + "Cent"
            End If
        End If
        '------------------------------------------------------------------------------

    End Sub
    ''' <summary>
    ''' Repeats the empty-total guard on click, so the selector is reset before a choice is made as
    ''' well as when focus leaves.
    ''' </summary>
    Private Sub Form_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Form.MouseClick

        If BYekün.Text = "" Then
            MsgBox("Yekün Boş İken Form Seçemezsiniz.")
            Form.Text = "0 - NORMAL"
        Else

        End If


    End Sub
    Private Sub Form_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Form.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' BToplam must be at least 1; below that, only a message appears. The OTV amount applies to
    ''' BNetToplam when it is positive and to BToplam when the net is zero. Unchecking subtracts
    ''' whatever OTVTUTAR holds, so it reverses only the last addition.
    ''' </summary>
    Private Sub OTV_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OTV.CheckedChanged

        If BToplam.Text = "" Then
            MsgBox("Aratoplam 1.00 TL veya üzeri olmalıdır.")
        Else
            If BToplam.Text < 1 Then
                MsgBox("Aratoplam 1.00 TL veya üzeri olmalıdır.")
            Else

                If OTV.Checked = True Then

                    If BNetToplam.Text = "" Then
                        ' An empty net counts as zero, so the numeric comparisons below can
                        ' convert it.
                        BNetToplam.Text = 0
                    End If
                    If BNetToplam.Text > 0 Then
                        Dim BHNetToplam As Double = BNetToplam.Text
                        ' Example: a net of 100 gives OTV 6.7, a new net of 106.7, VAT 19.206 and
                        ' BYekün 125.906. VAT is taken on the net including OTV.
                        Dim OTV_Tutarı As Double = BHNetToplam * 0.067

                        BHNetToplam += OTV_Tutarı
                        BNetToplam.Text = BHNetToplam
                        OTVTUTAR.Text = OTV_Tutarı
                        '-----------------------------
                        Dim BHKDV As Double = BHNetToplam * 0.18
                        BKDV.Text = BHKDV
                        '-----------------------------
                        BYekün.Text = BHNetToplam + BHKDV
                        '------------------------------------
                        BNetToplam.Text = CDbl(BNetToplam.Text).ToString("N2")
                        ' Only the net and OTV are rounded for display; BKDV and BYekün keep full
                        ' precision.
                        OTVTUTAR.Text = CDbl(OTVTUTAR.Text).ToString("N2")
                    End If
                    ' This is checked after the positive branch, which leaves the net above zero,
                    ' so at most one branch runs.
                    If BNetToplam.Text = 0 Then
                        Dim BHToplam As Double = BToplam.Text
                        Dim OTV_Tutarı As Double = BHToplam * 0.067

                        BHToplam += OTV_Tutarı
                        ' With no net, BToplam itself is overwritten with the increased amount.
                        BToplam.Text = BHToplam
                        OTVTUTAR.Text = OTV_Tutarı
                        '-----------------------------
                        Dim BHKDV As Double = BHToplam * 0.18
                        BKDV.Text = BHKDV
                        '-----------------------------

                        BYekün.Text = BHToplam + BHKDV
                        '--------------------------------------
                        BNetToplam.Text = CDbl(BNetToplam.Text).ToString("N2")
                        OTVTUTAR.Text = CDbl(OTVTUTAR.Text).ToString("N2")
                    End If
                End If
                '--------------------------------------------------
                If OTV.Checked = False Then
                    If BNetToplam.Text = "" Then
                        BNetToplam.Text = 0
                    End If
                    '-----------------------------------------
                    If BNetToplam.Text > 0 Then
                        Dim BH2NetToplam As Double = BNetToplam.Text
                        ' Takes back the amount stored when the box was checked.
                        Dim OTV_Tutarı As Double = OTVTUTAR.Text
                        BH2NetToplam -= OTV_Tutarı
                        BNetToplam.Text = BH2NetToplam
                        OTVTUTAR.Text = "0"
                        ' VAT is restored from BKdv18 rather than recomputed. BYekün then adds it
                        ' to the reduced net, and the + converts BKdv18's text to a number.
                        BKDV.Text = BKdv18.Text
                        BYekün.Text = BKdv18.Text + BH2NetToplam
                        '------------------------------------
                        BNetToplam.Text = CDbl(BNetToplam.Text).ToString("N2")
                        OTVTUTAR.Text = CDbl(OTVTUTAR.Text).ToString("N2")
                    End If
                    '-----------------------------------------------
                    If BNetToplam.Text = 0 Then

                        Dim BH2Toplam As Double = BToplam.Text
                        Dim OTV_Tutarı As Double = OTVTUTAR.Text

                        BH2Toplam -= OTV_Tutarı
                        ' BToplam loses the OTV amount it was given in the checked branch.
                        BToplam.Text = BH2Toplam
                        OTVTUTAR.Text = OTV_Tutarı

                        OTVTUTAR.Text = "0"
                        BKDV.Text = BKdv18.Text
                        BYekün.Text = BKdv18.Text + BH2Toplam
                        '--------------------------------------
                        BNetToplam.Text = CDbl(BNetToplam.Text).ToString("N2")
                        OTVTUTAR.Text = CDbl(OTVTUTAR.Text).ToString("N2")
                    End If
                    '----------------------------------------------------------------------
                End If
            End If
        End If

    End Sub

    Private Sub HStokAdı_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HStokAdı.KeyDown
        ' Enter moves focus to the VAT rate field.
        If e.KeyValue = Keys.Enter Then
            HKdvOranı.Select()
        End If
    End Sub

    Private Sub HStokAdı_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HStokAdı.TextChanged

    End Sub

    Private Sub HKdvOranı_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HKdvOranı.TextChanged

    End Sub

    Private Sub HBirim_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HBirim.KeyDown
        ' Enter hands focus to HMiktar, the same chaining HStokAdı uses.
        If e.KeyValue = Keys.Enter Then
            HMiktar.Select()
        End If
    End Sub

    Private Sub HBirim_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HBirim.TextChanged

    End Sub

    Private Sub BVadeGün_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BVadeGün.TextChanged
        Dim vade As Integer = 0
        ' An empty or "0" day count sets the due date to today.
        If BVadeGün.Text = "" Or BVadeGün.Text = "0" Then
            BVadeTarihi.Text = Today
        Else
            ' Text that is not a whole number leaves the due date as it is.
            If Not Integer.TryParse(BVadeGün.Text, vade) Then
                Exit Sub
            End If
            '------------------------------------------
            Dim sonuc As Date = DateAdd(DateInterval.Day, vade, Date.Now.Date)
            BVadeTarihi.Text = sonuc
        End If
    End Sub

    Private Sub BT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BT_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT.SelectedIndexChanged
    End Sub

    Private Sub ÖNİZLEME2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub


End Class
