Partial Class SfaturaEkle
    Inherits System.Windows.Forms.Form

End Class
