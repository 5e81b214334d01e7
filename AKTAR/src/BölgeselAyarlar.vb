Public Class BölgeselAyarlar

    ''' <summary>
    ''' Shows, beside what Giris_Load requires, the current short date pattern and the decimal and
    ''' group separators, each judged by the same test as Giris_Load.
    ''' </summary>
    Private Sub BölgeselAyarlar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MevcutTarih.Text = System.Globalization.DateTimeFormatInfo.CurrentInfo.ShortDatePattern
        MevcutOndalık.Text = System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
        MevcutSayı.Text = System.Globalization.NumberFormatInfo.CurrentInfo.NumberGroupSeparator

        If (MevcutTarih.Text = "dd.mm.yyyy") Or (MevcutTarih.Text = "dd.MM.yyyy") Or (MevcutTarih.Text = "gg.aa.yyyy") Then
            DurumTarih.Text = "Uygun"
        Else
            DurumTarih.Text = "Uygun değil"
        End If

        If MevcutOndalık.Text = "," Then
            DurumOndalık.Text = "Uygun"
        Else
            DurumOndalık.Text = "Uygun değil"
        End If

        If MevcutSayı.Text = "." Then
            DurumSayı.Text = "Uygun"
        Else
            DurumSayı.Text = "Uygun değil"
        End If
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
    End Sub
End Class
