Partial Class SİrsaliyeDegistir
    Inherits System.Windows.Forms.Form

End Class
