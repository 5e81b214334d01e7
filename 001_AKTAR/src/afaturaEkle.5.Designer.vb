Partial Class afaturaEkle
    Inherits System.Windows.Forms.Form

End Class
