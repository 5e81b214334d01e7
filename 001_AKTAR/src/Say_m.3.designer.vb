Partial Class Sayım
    Inherits System.Windows.Forms.Form

End Class
