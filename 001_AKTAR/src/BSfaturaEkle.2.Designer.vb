Partial Class BSfaturaEkle
    Inherits System.Windows.Forms.Form

End Class
