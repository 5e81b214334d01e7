Partial Class SFisEkle
    Inherits System.Windows.Forms.Form

End Class
