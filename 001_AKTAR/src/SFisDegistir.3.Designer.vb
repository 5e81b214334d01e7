Partial Class SFisDegistir
    Inherits System.Windows.Forms.Form

End Class
