' Recomputes a receipt's withholding and grand total whenever the TVar checkbox is toggled. The
' withheld fraction of the VAT in BKDV comes from the exact text of BT ("2/10", "5/10", "7/10" or
' "9/10"). When checked, BTevkifat shows the withheld amount and BYekün adds only the remaining
' VAT to the net total from BNetToplam. When unchecked, the withholding is zeroed and the full VAT
' is added.
Partial Public Class SMakbuzEkle

    Private Sub TVar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TVar.CheckedChanged

        ' An empty subtotal stops the handler before any parsing; a subtotal below 1 only shows
        ' the warning, and the calculation below still runs.
        If BToplam.Text = "" Then ' Toplam boşsa
            MsgBox("Aratoplam 1 TL veya üzeri olmalıdır.")
            Exit Sub

        ElseIf CDbl(BToplam.Text) < 1 Then ' Toplam sıfır veya 1 TL'den kücükse
            MsgBox("Aratoplam 1 TL veya üzeri olmalıdır.")

        End If

        ' With no VAT there is nothing to withhold, so all result fields keep their previous
        ' values.
        If BKDV.Text = "" Then ' KDVden bir şey yoksa
            Exit Sub
        End If

        ' Each rate is checked in its own If against an exact string, so any other BT text leaves
        ' BTevkifat and BYekün unchanged.
        If BT.Text = "2/10" Then ' 2/10 seçilmisse

            If TVar.Checked = True Then ' Evet seçilmişse

                Dim Toplam As Double = CDbl(BNetToplam.Text)
                Dim KDV As Double = CDbl(BKDV.Text)
                ' Example: net 500 and VAT 100 give a withholding of 20 and a total of 500 + 80 =
                ' 580; BYekün is not reformatted and shows the plain Double text.
                Dim Tevkifat As Double = KDV * 0.2


                BTevkifat.Text = Tevkifat
                BYekün.Text = Toplam + (KDV - Tevkifat)

                ' The raw value is written first, then read back through CDbl and shown with two
                ' decimals in the current culture.
                BTevkifat.Text = CDbl(BTevkifat.Text).ToString("N2")

            End If

            If TVar.Checked = False Then ' Hayır seçilmişse

                Dim Toplam As Double = CDbl(BNetToplam.Text)
                Dim KDV As Double = CDbl(BKDV.Text)
                Dim Tevkifat As Double = KDV * 0.2

                ' Unchecking restores the full VAT to the total, e.g. 500 + 100 = 600.
                BTevkifat.Text = 0
                BYekün.Text = Toplam + KDV

            End If

        End If

        If BT.Text = "5/10" Then ' 5/10 seçilmisse

            If TVar.Checked = True Then ' Evet seçilmişse

                Dim Toplam As Double = CDbl(BNetToplam.Text)
                Dim KDV As Double = CDbl(BKDV.Text)
                Dim Tevkifat As Double = KDV * 0.5


                BTevkifat.Text = Tevkifat
                BYekün.Text = Toplam + (KDV - Tevkifat)

                BTevkifat.Text = CDbl(BTevkifat.Text).ToString("N2")

            End If

            If TVar.Checked = False Then ' Hayır seçilmişse

                Dim Toplam As Double = CDbl(BNetToplam.Text)
                Dim KDV As Double = CDbl(BKDV.Text)
                Dim Tevkifat As Double = KDV * 0.5

                BTevkifat.Text = 0
                BYekün.Text = Toplam + KDV

            End If

        End If

        If BT.Text = "7/10" Then ' 7/10 seçilmisse

            If TVar.Checked = True Then ' Evet seçilmişse

                Dim Toplam As Double = CDbl(BNetToplam.Text)
                Dim KDV As Double = CDbl(BKDV.Text)
                Dim Tevkifat As Double = KDV * 0.7


                BTevkifat.Text = Tevkifat
                BYekün.Text = Toplam + (KDV - Tevkifat)

                BTevkifat.Text = CDbl(BTevkifat.Text).ToString("N2")

            End If

            If TVar.Checked = False Then ' Hayır seçilmişse

                Dim Toplam As Double = CDbl(BNetToplam.Text)
                Dim KDV As Double = CDbl(BKDV.Text)
                Dim Tevkifat As Double = KDV * 0.7

                BTevkifat.Text = 0
                BYekün.Text = Toplam + KDV

            End If

        End If

        If BT.Text = "9/10" Then ' 9/10 seçilmisse

            If TVar.Checked = True Then ' Evet seçilmişse

                Dim Toplam As Double = CDbl(BNetToplam.Text)
                Dim KDV As Double = CDbl(BKDV.Text)
                Dim Tevkifat As Double = KDV * 0.9
                ' Fark is the VAT not withheld; VAT 100 gives 90 withheld and 10 here.
                Dim Fark As Double = KDV - Tevkifat

                BTevkifat.Text = Tevkifat
                BFarkKdv.Text = Fark
                BYekün.Text = Toplam + (KDV - Tevkifat)

                BTevkifat.Text = CDbl(BTevkifat.Text).ToString("N2")
                BFarkKdv.Text = CDbl(BFarkKdv.Text).ToString("N2")

            End If

            If TVar.Checked = False Then ' Hayır seçilmişse

                Dim Toplam As Double = CDbl(BNetToplam.Text)
                Dim KDV As Double = CDbl(BKDV.Text)
                Dim Tevkifat As Double = KDV * 0.9

                BTevkifat.Text = 0
                ' BFarkKdv is zeroed too, so it does not keep a difference from an earlier checked
                ' state.
                BFarkKdv.Text = 0
                BYekün.Text = Toplam + KDV

            End If

        End If


    End Sub

End Class
