Partial Public Class AFisEkle
    Inherits System.Windows.Forms.Form

End Class
