' Adds to the SFisDegistir form a handler for the OzelTasarım control's CheckedChanged event, and
' the handler performs no action.
Imports System.ComponentModel.Container
Imports System.Data.SqlClient
Imports System.Reflection.AssemblyKeyFileAttribute
Imports System.Drawing.Printing
Imports GenCode128

Partial Public Class SFisDegistir
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on each check or uncheck of OzelTasarım.
    ''' </summary>
    Private Sub OzelTasarım_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OzelTasarım.CheckedChanged

    End Sub

End Class
