Imports System.IO

Public Class yedek

    Private Sub KLASORSEC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KLASORSEC.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Klasör.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Copies DATA.mdb into the chosen folder, then writes today into yedek.txt the way Login
    ''' writes and reads it (the date's text, read back with CDate), so Login asks again only after
    ''' today.
    ''' </summary>
    Private Sub YEDEKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YEDEKLE.Click
        If Klasör.Text = "" Then
            MsgBox("Yedekleme yapılacak klasörü seçiniz.")
            KLASORSEC.Select()
            Exit Sub
        End If

        ' DATA.mdb is opened relative to the working directory everywhere, so it is copied from
        ' there. A copy already in the folder is overwritten.
        File.Copy("DATA.mdb", Path.Combine(Klasör.Text, "DATA.mdb"), True)

        File.WriteAllText(My.Application.Info.DirectoryPath + "\yedek.txt", Date.Today)

        MsgBox("Yedekleme tamamlandı.")
        Me.Close()
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
    End Sub
End Class
