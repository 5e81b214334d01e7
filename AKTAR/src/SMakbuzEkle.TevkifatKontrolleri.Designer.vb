Partial Class SMakbuzEkle
    Inherits System.Windows.Forms.Form

    Friend WithEvents BNetToplam As System.Windows.Forms.TextBox
    Friend WithEvents TVar As System.Windows.Forms.CheckBox
    Friend WithEvents BTevkifat As System.Windows.Forms.TextBox
    Friend WithEvents BT As System.Windows.Forms.ComboBox
    Friend WithEvents BFarkKdv As System.Windows.Forms.TextBox
End Class
