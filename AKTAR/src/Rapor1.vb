' Sets this report form's date and due-date ranges from the working year entered on Giris, and
' returns to Giris when closed. Printing passes through a print dialog and then a maximized
' preview of PrintDocument1.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports GenCode128
Imports System.Drawing.Bitmap
Imports System.IO.Ports

Partial Public Class Rapor1
    Inherits System.Windows.Forms.Form

    Private Sub cari_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no working year, the message is shown and none of the date or status fields are
        ' filled.
        If Giris.e5.Text = "" Then
            MsgBox("Parametreler>Firma Paramreler>Çalışma Yılı alanını doldurunuz.")
        Else
            Tarih1.Text = "01.01." & Giris.e5.Text
            Tarih2.Text = "31.12." & Giris.e5.Text

            vade1.Text = "01.01." & Giris.e5.Text
            ' Addition binds tighter than &, so the year text is added to 1 as a number. For
            ' example, 2023 gives "31.12.2024", so the due range runs into the next year; e5 must
            ' hold a number.
            vade2.Text = "31.12." & Giris.e5.Text + 1

            Mesaj1.Text = Giris.e5.Text & " - " & Giris.e1.Text & " / Program Yolu: " & My.Application.Info.DirectoryPath

        End If


    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        ' Giris is shown before this form closes.
        Giris.Show()
        Me.Close()
    End Sub

    Private Sub Anamenü_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Giris.Show()
        Me.Close()
    End Sub

    Private Sub dgcarilist_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If (e.KeyValue = Keys.K) Then
            Giris.Show()
            Me.Close()
        End If
    End Sub

    Private Sub dgcarilist_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)

    End Sub

    Private Sub CariKodu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CariKodu1.TextChanged

    End Sub

    Private Sub Carİİsmi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub dgcarilist_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub


    Private Sub YAZDIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YAZDIR.Click


        PrintPreviewDialog1.Document = PrintDocument1
        ' Both dialogs share one PrinterSettings object, so printer choices made here carry over
        ' to the previewed document.
        PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1

        ' The preview opens only when the print dialog returns OK.
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintPreviewDialog1.WindowState = FormWindowState.Maximized
            PrintPreviewDialog1.ShowDialog()

        End If

    End Sub

  
End Class
