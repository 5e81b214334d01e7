Imports System.Data.OleDb

''' <summary>
''' Expense report: the purchase invoices (AFATURAB) and purchase slips (AFISB) dated between the
''' two pickers, with their totals, on screen, in a print preview and in an Excel file under the
''' RAPOR folder, as the sibling reports do.
''' </summary>
Public Class Rapor6

    ' The grid row the next printed page starts from; BeginPrint sets it back to 0.
    Private yazılacakSatır As Integer

    Private Sub Rapor6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Giris.e5.Text = "" Then
            MsgBox("Parametreler>Firma Paramreler>Çalışma Yılı alanını doldurunuz.")
        Else
            ' The picker parses this text with the current culture, as in Rapor1.
            Tarih1.Text = "01.01." & Giris.e5.Text
            Tarih2.Text = "31.12." & Giris.e5.Text
        End If
        GiderleriListele()
    End Sub

    ''' <summary>
    ''' Fills the grid with both kinds of purchase document in the date range, both ends included,
    ''' and sums their Toplam, KDV and Yekün into the total boxes.
    ''' </summary>
    Private Sub GiderleriListele()
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim sorgu As New OleDbDataAdapter("SELECT 'Alış Faturası' AS [Belge Türü], BBelgeNo AS [Belge No], BTarih AS Tarih, BCariKodu AS [Cari Kodu], BÜnvan AS Ünvan, BToplam AS Toplam, BKDV AS KDV, BYekün AS Yekün FROM AFATURAB WHERE BTarih>=? AND BTarih<=? UNION ALL SELECT 'Alış Fişi', BBelgeNo, BTarih, BCariKodu, BÜnvan, BToplam, BKDV, BYekün FROM AFISB WHERE BTarih>=? AND BTarih<=? ORDER BY Tarih", baglanti)
        sorgu.SelectCommand.Parameters.AddWithValue("?", Tarih1.Value.Date)
        sorgu.SelectCommand.Parameters.AddWithValue("?", Tarih2.Value.Date)
        sorgu.SelectCommand.Parameters.AddWithValue("?", Tarih1.Value.Date)
        sorgu.SelectCommand.Parameters.AddWithValue("?", Tarih2.Value.Date)
        baglanti.Open()
        Dim dt As New DataTable()
        sorgu.Fill(dt)
        baglanti.Close()
        dgcarilist.DataSource = dt

        Dim toplam, kdv, yekün As Double
        For Each satır As DataRow In dt.Rows
            If satır("Toplam").ToString <> "" Then toplam = toplam + CDbl(satır("Toplam"))
            If satır("KDV").ToString <> "" Then kdv = kdv + CDbl(satır("KDV"))
            If satır("Yekün").ToString <> "" Then yekün = yekün + CDbl(satır("Yekün"))
        Next
        BToplam.Text = toplam.ToString("N2")
        BKDV.Text = kdv.ToString("N2")
        BYekün.Text = yekün.ToString("N2")
        KayıtSayısı.Text = CStr(dt.Rows.Count)
    End Sub

    Private Sub LISTELE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LISTELE.Click
        GiderleriListele()
    End Sub

    Private Sub YAZDIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YAZDIR.Click
        GiderleriListele()
        PrintPreviewDialog1.Document = PrintDocument1
        PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintPreviewDialog1.WindowState = FormWindowState.Maximized
            PrintPreviewDialog1.ShowDialog()
        End If
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        yazılacakSatır = 0
    End Sub

    ''' <summary>
    ''' Draws the listed rows page by page, then the totals under the last row. Amounts are right
    ''' aligned on the x given.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim dt As DataTable = CType(dgcarilist.DataSource, DataTable)
        Dim yazı As New Font("Tahoma", 8, FontStyle.Regular)
        Dim kalın As New Font("Tahoma", 8, FontStyle.Bold)
        Dim fırça As New SolidBrush(Color.Black)
        Dim sağa As New StringFormat
        sağa.Alignment = StringAlignment.Far
        Dim y As Integer = 40

        e.Graphics.DrawString("GİDER RAPORU   Tarih :   " & Tarih1.Text & " - " & Tarih2.Text, New Font("Tahoma", 10, FontStyle.Bold), fırça, 40, y)
        y = y + 30
        e.Graphics.DrawString("Belge Türü", kalın, fırça, 40, y)
        e.Graphics.DrawString("Belge No", kalın, fırça, 130, y)
        e.Graphics.DrawString("Tarih", kalın, fırça, 200, y)
        e.Graphics.DrawString("Cari Kodu", kalın, fırça, 270, y)
        e.Graphics.DrawString("Ünvan", kalın, fırça, 350, y)
        e.Graphics.DrawString("Toplam", kalın, fırça, 640, y, sağa)
        e.Graphics.DrawString("KDV", kalın, fırça, 710, y, sağa)
        e.Graphics.DrawString("Yekün", kalın, fırça, 790, y, sağa)
        y = y + 20

        Do While yazılacakSatır < dt.Rows.Count
            If y > e.MarginBounds.Bottom Then
                e.HasMorePages = True
                Exit Sub
            End If
            Dim satır As DataRow = dt.Rows(yazılacakSatır)
            Dim tarih As String = satır(2).ToString
            If TypeOf satır(2) Is Date Then tarih = CDate(satır(2)).ToShortDateString
            e.Graphics.DrawString(satır(0).ToString, yazı, fırça, 40, y)
            e.Graphics.DrawString(satır(1).ToString, yazı, fırça, 130, y)
            e.Graphics.DrawString(tarih, yazı, fırça, 200, y)
            e.Graphics.DrawString(satır(3).ToString, yazı, fırça, 270, y)
            e.Graphics.DrawString(satır(4).ToString, yazı, fırça, 350, y)
            e.Graphics.DrawString(satır(5).ToString, yazı, fırça, 640, y, sağa)
            e.Graphics.DrawString(satır(6).ToString, yazı, fırça, 710, y, sağa)
            e.Graphics.DrawString(satır(7).ToString, yazı, fırça, 790, y, sağa)
            y = y + 15
            yazılacakSatır = yazılacakSatır + 1
        Loop

        y = y + 10
        e.Graphics.DrawString("TOPLAM", kalın, fırça, 350, y)
        e.Graphics.DrawString(BToplam.Text, kalın, fırça, 640, y, sağa)
        e.Graphics.DrawString(BKDV.Text, kalın, fırça, 710, y, sağa)
        e.Graphics.DrawString(BYekün.Text, kalın, fırça, 790, y, sağa)
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Writes the listed rows and the totals into a new workbook, saves it as
    ''' RAPOR\GIDER_RAPORU.XLS under the program folder and opens it, as Yuklenen_liste does.
    ''' </summary>
    Private Sub EXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXCEL.Click
        GiderleriListele()
        Dim dt As DataTable = CType(dgcarilist.DataSource, DataTable)
        Dim Excel_Uyg, Excel_Cal As Object
        Dim Excel_Rap As Object
        Excel_Uyg = CreateObject("Excel.Application")
        Try
        Excel_Uyg.DisplayAlerts = False
        Excel_Cal = Excel_Uyg.Workbooks.Add
        Excel_Rap = Excel_Cal.Worksheets(1)
        Dim sütun As String = "ABCDEFGH"
        Excel_Rap.Range("A1").Value = "GİDER RAPORU"
        Excel_Rap.Range("A2").Value = Tarih1.Text & " - " & Tarih2.Text
        Dim i, j As Integer
        For j = 0 To 7
            Excel_Rap.Range(Mid(sütun, j + 1, 1) & "4").Value = dt.Columns(j).ColumnName
        Next
        For i = 0 To dt.Rows.Count - 1
            For j = 0 To 7
                Excel_Rap.Range(Mid(sütun, j + 1, 1) & CStr(i + 5)).Value = dt.Rows(i)(j)
            Next
        Next
        Excel_Rap.Range("E" & CStr(dt.Rows.Count + 5)).Value = "TOPLAM"
        Excel_Rap.Range("F" & CStr(dt.Rows.Count + 5)).Value = BToplam.Text
        Excel_Rap.Range("G" & CStr(dt.Rows.Count + 5)).Value = BKDV.Text
        Excel_Rap.Range("H" & CStr(dt.Rows.Count + 5)).Value = BYekün.Text
        Excel_Cal.SaveAs(My.Application.Info.DirectoryPath & "\RAPOR" & "\GIDER_RAPORU.XLS")
        Finally
            Excel_Uyg.Quit()
        End Try
        System.Diagnostics.Process.Start("excel.exe", """" & My.Application.Info.DirectoryPath & "\RAPOR\GIDER_RAPORU.XLS" & """")
    End Sub

    ''' <summary>
    ''' The designer sets ControlBox to False, so this button is the way back to Giris.
    ''' </summary>
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()
    End Sub
End Class
