Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports GenCode128

Partial Public Class SfaturaDegistir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Empty Paint handler; Panel3 keeps its default drawing.
    ''' </summary>
    Private Sub Panel3_Paint_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint

    End Sub
    ''' <summary>
    ''' Without a Handles clause, this runs only if attached through AddHandler.
    ''' </summary>
    Private Sub PrintPreviewDialog3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub Form_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
