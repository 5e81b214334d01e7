' Stands in for the Windows regional settings (Control Panel) that the program asks its user to
' set (Giris_Load: dates as dd.MM.yyyy, "," decimals, "." groups). Mono's tr-TR culture writes
' short dates as d.MM.yyyy and takes no user settings, so the start sets the date pattern the
' user would have set; the program's code cuts dates by position on that pattern.
Namespace My
    Partial Friend Class MyApplication
        Private Sub BolgeselAyarlar_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim kultur = CType(Threading.Thread.CurrentThread.CurrentCulture.Clone(), Globalization.CultureInfo)
            kultur.DateTimeFormat.ShortDatePattern = "dd.MM.yyyy"
            Threading.Thread.CurrentThread.CurrentCulture = kultur
        End Sub
    End Class
End Namespace
