''' <summary>
''' Its only code is a KAPAT click handler that closes this window.
''' </summary>
Public Class LisansSözleşme

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
    End Sub
End Class
