' Partial Windows Forms form that holds one combo box field.
Partial Public Class SfaturaEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods of this class handle the combo box's events through Handles clauses.
    ''' </summary>
    Private WithEvents Form As System.Windows.Forms.ComboBox

End Class
