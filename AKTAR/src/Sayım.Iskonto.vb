Partial Public Class Sayım
    Inherits System.Windows.Forms.Form

    Private Sub I_TextChanged(sender As Object, e As EventArgs) Handles I.TextChanged
        If BToplam.Text = "" Or I.Text = "" Then
            I.Text = 0
            I.SelectAll()
        Else
            If I.Text = "" OrElse Not IsNumeric(I.Text) OrElse I.Text > 100 Then
                I.Text = 0
                I.SelectAll()
            End If

            ' For example, BToplam 250 and I 10 give 25, which the next line formats as 25.00.
            IT.Text = BToplam.Text / 100 * I.Text
            IT.Text = CDbl(IT.Text).ToString("N2")
        End If
    End Sub
End Class
