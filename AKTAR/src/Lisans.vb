Imports System.IO

Public Class Lisans

    ''' <summary>
    ''' Shows the licence state as Login reads it: the date in asdsys.txt, or "Lisans yok" when the
    ''' file is missing. It only reads; the check in Login.OK_Click is untouched.
    ''' </summary>
    Private Sub Lisans_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If (System.IO.File.Exists("c:\windows\as\asdsys.txt") = True) Then
            Dim str As String
            Dim date1 As Date
            str = File.ReadAllText("C:\windows\as\asdsys.txt")

            date1 = CDate(str)

            LisansTarihi.Text = date1.ToString
            ' The same day count as Login: a date before today is an expired licence.
            If DateDiff("d", date1, Now(), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) > 0 Then
                LisansDurumu.Text = "Lisans süreniz dolmuş. Lütfen Programcınız ile irtibat kurunuz."
            Else
                LisansDurumu.Text = "Lisans süreniz devam ediyor."
            End If
        Else
            LisansTarihi.Text = "Lisans yok"
            LisansDurumu.Text = "Lisansınız bulunamıyor. Lütfen Programcınız ile irtibat kurunuz."
        End If
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
    End Sub
End Class
