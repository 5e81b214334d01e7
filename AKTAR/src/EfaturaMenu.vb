Public Class EfaturaMenu

    ''' <summary>
    ''' Opens the sales e-invoice list (EFaturaYönetimi); this menu is its only way in.
    ''' </summary>
    Private Sub EFATURAYONETIMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EFATURAYONETIMI.Click
        EFaturaYönetimi.ShowDialog()
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
    End Sub
End Class
