' Clicking barkodetiket shows the Giris form, then closes this form.
Imports GenCode128

Public Class BarkodPrint
    Private Sub barkodetiket_Click(sender As Object, e As EventArgs) Handles barkodetiket.Click
        Giris.Show()
        Me.Close()
    End Sub
End Class
