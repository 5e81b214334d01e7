Partial Class SfaturaDegistir
    Inherits System.Windows.Forms.Form

End Class
