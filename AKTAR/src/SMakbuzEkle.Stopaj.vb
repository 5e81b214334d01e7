' Recomputes the receipt totals from the line grid dg1 whenever the Svar check box changes, in
' either direction. Both branches take the same two column sums over every row. Column 7 gives the
' gross total in BToplam. Column 8's sum minus that gross becomes BKDV. Withholding in BStopaj is
' zero when Svar is checked and 20% of gross when it is cleared, and net and grand total follow
' from it.
Partial Public Class SMakbuzEkle
    Inherits System.Windows.Forms.Form

    Private Sub Svar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Svar.CheckedChanged
        Dim Mtüt, Mara, Msat As Double
        Dim Mta, Mbir, Mtop As Double
        If Svar.Checked = True Then
            ' Mta holds the row count as a Double. An empty grid shows a message and returns
            ' early, leaving every total box as it was.
            Mta = dg1.Rows.Count
            If Mta = 0 Or Mta = -1 Then
                MsgBox("satır boş") : Exit Sub
            End If
            ' Mbir must start at zero because the loop for more than ten rows adds onto it. For
            ' one to ten rows the explicit sums give the same result the loop would.
            Mbir = 0
            ' Column 7 holds each line's gross amount. Row counts 1 to 10 have a case each, and
            ' more than ten rows are summed in a loop.
            If Mta = 1 Then Mbir = dg1.Item(7, 0).Value
            If Mta = 2 Then Mbir = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value
            If Mta = 3 Then Mbir = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value
            If Mta = 4 Then Mbir = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value
            If Mta = 5 Then Mbir = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value + dg1.Item(7, 4).Value
            If Mta = 6 Then Mbir = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value + dg1.Item(7, 4).Value + dg1.Item(7, 5).Value
            If Mta = 7 Then Mbir = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value + dg1.Item(7, 4).Value + dg1.Item(7, 5).Value + dg1.Item(7, 6).Value
            If Mta = 8 Then Mbir = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value + dg1.Item(7, 4).Value + dg1.Item(7, 5).Value + dg1.Item(7, 6).Value + dg1.Item(7, 7).Value
            If Mta = 9 Then Mbir = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value + dg1.Item(7, 4).Value + dg1.Item(7, 5).Value + dg1.Item(7, 6).Value + dg1.Item(7, 7).Value + dg1.Item(7, 8).Value
            If Mta = 10 Then Mbir = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value + dg1.Item(7, 4).Value + dg1.Item(7, 5).Value + dg1.Item(7, 6).Value + dg1.Item(7, 7).Value + dg1.Item(7, 8).Value + dg1.Item(7, 9).Value
            If Mta > 10 Then
                For i As Integer = 0 To CInt(Mta) - 1
                    Mbir += dg1.Item(7, i).Value
                Next
            End If
            BToplam.Text = Mbir
            ' Checked means no withholding, so BStopaj shows 0 and the net total equals the gross
            ' total.
            Mtüt = 0
            BStopaj.Text = Mtüt
            Mara = Mbir - Mtüt
            BNetToplam.Text = Mara

            ' Mbir is reused here, so it is reset before summing column 8 over the same rows. Only
            ' the sum of column 8 is needed, never its rows one by one.
            Mbir = 0
            If Mta = 1 Then Mbir = dg1.Item(8, 0).Value
            If Mta = 2 Then Mbir = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value
            If Mta = 3 Then Mbir = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value
            If Mta = 4 Then Mbir = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value
            If Mta = 5 Then Mbir = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value + dg1.Item(8, 4).Value
            If Mta = 6 Then Mbir = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value + dg1.Item(8, 4).Value + dg1.Item(8, 5).Value
            If Mta = 7 Then Mbir = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value + dg1.Item(8, 4).Value + dg1.Item(8, 5).Value + dg1.Item(8, 6).Value
            If Mta = 8 Then Mbir = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value + dg1.Item(8, 4).Value + dg1.Item(8, 5).Value + dg1.Item(8, 6).Value + dg1.Item(8, 7).Value
            If Mta = 9 Then Mbir = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value + dg1.Item(8, 4).Value + dg1.Item(8, 5).Value + dg1.Item(8, 6).Value + dg1.Item(8, 7).Value + dg1.Item(8, 8).Value
            If Mta = 10 Then Mbir = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value + dg1.Item(8, 4).Value + dg1.Item(8, 5).Value + dg1.Item(8, 6).Value + dg1.Item(8, 7).Value + dg1.Item(8, 8).Value + dg1.Item(8, 9).Value
            If Mta > 10 Then
                For i As Integer = 0 To CInt(Mta) - 1
                    Mbir += dg1.Item(8, i).Value
                Next
            End If
            ' BToplam.Text was just set from the column 7 sum and is converted back to a number
            ' for this subtraction. BKDV is therefore whatever column 8 adds over column 7 in
            ' total. For example, column sums of 1000 and 1180 give 180.
            BKDV.Text = Mbir - BToplam.Text
            ' Tax is added to the net, not the gross. With no withholding the grand total equals
            ' the column 8 sum: 1000 + 180 = 1180.
            BYekün.Text = Mara + BKDV.Text
        Else
            ' This branch runs when Svar is cleared. The row count and empty-grid check repeat,
            ' because each branch stands alone.
            Mta = dg1.Rows.Count
            If Mta = 0 Or Mta = -1 Then
                MsgBox("satır boş") : Exit Sub
            End If
            ' Mtop plays the role Mbir has in the checked branch: the gross sum of column 7,
            ' starting from zero.
            Mtop = 0
            If Mta = 1 Then Mtop = dg1.Item(7, 0).Value
            If Mta = 2 Then Mtop = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value
            If Mta = 3 Then Mtop = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value
            If Mta = 4 Then Mtop = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value
            If Mta = 5 Then Mtop = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value + dg1.Item(7, 4).Value
            If Mta = 6 Then Mtop = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value + dg1.Item(7, 4).Value + dg1.Item(7, 5).Value
            If Mta = 7 Then Mtop = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value + dg1.Item(7, 4).Value + dg1.Item(7, 5).Value + dg1.Item(7, 6).Value
            If Mta = 8 Then Mtop = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value + dg1.Item(7, 4).Value + dg1.Item(7, 5).Value + dg1.Item(7, 6).Value + dg1.Item(7, 7).Value
            If Mta = 9 Then Mtop = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value + dg1.Item(7, 4).Value + dg1.Item(7, 5).Value + dg1.Item(7, 6).Value + dg1.Item(7, 7).Value + dg1.Item(7, 8).Value
            If Mta = 10 Then Mtop = dg1.Item(7, 0).Value + dg1.Item(7, 1).Value + dg1.Item(7, 2).Value + dg1.Item(7, 3).Value + dg1.Item(7, 4).Value + dg1.Item(7, 5).Value + dg1.Item(7, 6).Value + dg1.Item(7, 7).Value + dg1.Item(7, 8).Value + dg1.Item(7, 9).Value
            If Mta > 10 Then
                For i As Integer = 0 To CInt(Mta) - 1
                    Mtop += dg1.Item(7, i).Value
                Next
            End If
            BToplam.Text = Mtop
            ' Withholding is 20% of the gross, computed as a Double with no rounding. A gross of
            ' 1000 gives 200, and the net below becomes 800.
            Msat = Mtop / 100 * 20
            BStopaj.Text = Msat
            Mara = Mtop - Msat
            BNetToplam.Text = Mara

            ' The column 8 sum is computed exactly as in the checked branch. The withholding does
            ' not change it, so BKDV is the same in both states.
            Mbir = 0
            If Mta = 1 Then Mbir = dg1.Item(8, 0).Value
            If Mta = 2 Then Mbir = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value
            If Mta = 3 Then Mbir = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value
            If Mta = 4 Then Mbir = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value
            If Mta = 5 Then Mbir = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value + dg1.Item(8, 4).Value
            If Mta = 6 Then Mbir = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value + dg1.Item(8, 4).Value + dg1.Item(8, 5).Value
            If Mta = 7 Then Mbir = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value + dg1.Item(8, 4).Value + dg1.Item(8, 5).Value + dg1.Item(8, 6).Value
            If Mta = 8 Then Mbir = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value + dg1.Item(8, 4).Value + dg1.Item(8, 5).Value + dg1.Item(8, 6).Value + dg1.Item(8, 7).Value
            If Mta = 9 Then Mbir = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value + dg1.Item(8, 4).Value + dg1.Item(8, 5).Value + dg1.Item(8, 6).Value + dg1.Item(8, 7).Value + dg1.Item(8, 8).Value
            If Mta = 10 Then Mbir = dg1.Item(8, 0).Value + dg1.Item(8, 1).Value + dg1.Item(8, 2).Value + dg1.Item(8, 3).Value + dg1.Item(8, 4).Value + dg1.Item(8, 5).Value + dg1.Item(8, 6).Value + dg1.Item(8, 7).Value + dg1.Item(8, 8).Value + dg1.Item(8, 9).Value
            If Mta > 10 Then
                For i As Integer = 0 To CInt(Mta) - 1
                    Mbir += dg1.Item(8, i).Value
                Next
            End If
            ' BKDV again comes from the column 8 sum minus the gross just shown in BToplam, not
            ' minus the net. With sums of 1000 and 1180, the tax stays 180 after the 200
            ' withholding.
            BKDV.Text = Mbir - BToplam.Text
            ' Yekün is the withheld net plus tax: 800 + 180 = 980. Switching the box off therefore
            ' lowers the grand total by exactly the withholding amount.
            BYekün.Text = Mara + BKDV.Text

        End If
    End Sub
End Class
