' Loads one saved sales invoice into the form by its document number, previews it for printing,
' and can cancel it. On load, the header row is copied into the text boxes by column position and
' the line rows are bound to the grid. Three SUM queries then give the VAT for the 1, 8 and 18
' rates. The cancel path removes the invoice rows and their account and stock movements using the
' same document number. Closing or cancelling hands control back to SFaturaListe.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports GenCode128

Partial Public Class SfaturaDegistir
    Inherits System.Windows.Forms.Form

    Private Sub Panel3_Paint_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint

    End Sub
    Private Sub PrintPreviewDialog3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub Form_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Needs BBelgeNo.Text set before the form loads (SFaturaListe sets it). Reads the header from
    ''' SFATURAB and the lines from SFATURAH, as SFisDegistir's SFis_Load does for SFISB.
    ''' </summary>
    Private Sub SfaturaDegistir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This one connection serves every query in the method and is opened and closed around
        ' each Fill.
        Dim bgnect As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim bgndat As New OleDbDataAdapter("select * from SFATURAB where BBelgeNo=? ", bgnect)
        bgndat.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        bgnect.Open()
        Dim bgndtb As New DataTable
        bgndat.Fill(bgndtb)
        bgnect.Close()
        Dim bgnsay As Double = bgndtb.Rows.Count
        ' When no header row matches, the method shows the message and returns before any field is
        ' read, so the Rows(0) reads below always have a row.
        If bgnsay = 0 Or bgnsay = -1 Then
            MsgBox(BBelgeNo.Text & " Nolu fatura bulunamadı.")
            Exit Sub
        End If

        ' SFATURAB columns by position, in the order SfaturaEkle's KAYDET writes them; PT holds
        ' the ÖTV amount, ST the line discounts and BForm the layout type.
        BÖdeme.Text = bgndtb.Rows(0).ItemArray(1).ToString
        BAçıklama.Text = bgndtb.Rows(0).ItemArray(2).ToString
        BCariKodu.Text = bgndtb.Rows(0).ItemArray(3).ToString
        BÜnvan1.Text = bgndtb.Rows(0).ItemArray(4).ToString
        BAy.Text = bgndtb.Rows(0).ItemArray(5).ToString
        BGün.Text = bgndtb.Rows(0).ItemArray(6).ToString
        BToplam.Text = bgndtb.Rows(0).ItemArray(7).ToString
        BKDV.Text = bgndtb.Rows(0).ItemArray(8).ToString
        BYekün.Text = bgndtb.Rows(0).ItemArray(9).ToString
        BAçıklama1.Text = bgndtb.Rows(0).ItemArray(10).ToString
        BAçıklama2.Text = bgndtb.Rows(0).ItemArray(11).ToString
        Bİskonto.Text = bgndtb.Rows(0).ItemArray(13).ToString
        BNetToplam.Text = bgndtb.Rows(0).ItemArray(14).ToString
        TVar.Text = bgndtb.Rows(0).ItemArray(15).ToString
        BTevkifat.Text = bgndtb.Rows(0).ItemArray(16).ToString
        OTVTUTAR.Text = bgndtb.Rows(0).ItemArray(18).ToString
        KISKTUTAR.Text = bgndtb.Rows(0).ItemArray(20).ToString
        Form.Text = bgndtb.Rows(0).ItemArray(21).ToString

        ' The grid is bound directly to this table, so it shows whatever columns SFATURAH returns.
        Dim iadat As New OleDbDataAdapter("select * from SFATURAH where HBelgeNo=?", bgnect)
        iadat.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        bgnect.Open()
        Dim iadtb As New DataTable
        iadat.Fill(iadtb)
        dg1.DataSource = iadtb
        bgnect.Close()
        ' The year comes from column 12 through CDate, so a null or non-date value in that column
        ' raises an exception at this point.
        BYıl.Text = CDate(bgndtb.Rows(0).ItemArray(12)).Year
        ' The line-entry fields start at zero rather than at any stored line.
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"

        ' The current clock time is shown, not a time stored with the invoice; Format pads both
        ' parts, so 9 hours and 5 minutes give "09:05".
        Dim Hours As Integer = Now.Hour.ToString
        Dim Minutes As Integer = Now.Minute.ToString
        BSaat.Text = Format(Hours, "00") & ":" & Format(Minutes, "00")

        ' VAT per rate from the net line amounts, as EKLE and SİL compute it.
        Dim kdv1 As Double
        Dim kdv18, kdv8 As String
        ' SUM always returns one row, even when the invoice has no line at that rate; its value is
        ' then null and ToString gives "", so kdv1 stays 0.
        Dim dtr2 As New OleDbDataAdapter("SELECT SUM (HTutar - HİskTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='01' ", bgnect)
        dtr2.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        bgnect.Open()
        Dim dtb2 As New DataTable
        dtr2.Fill(dtb2)
        bgnect.Close()
        kdv1 = 0
        If dtb2.Rows(0).ItemArray(0).ToString = "" Then
        Else
            ' The text sum is converted implicitly before the multiplication; for example, a net
            ' total of 500 at this rate gives 5.
            kdv1 = dtb2.Rows(0).ItemArray(0).ToString * 0.01
        End If
        BKdv1.Text = kdv1
        ' The value is reformatted to two decimals with the current culture's separators.
        BKdv1.Text = CDbl(BKdv1.Text).ToString("N2")

        Dim dtr8 As New OleDbDataAdapter("SELECT SUM (HTutar - HİskTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='08' ", bgnect)
        dtr8.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        bgnect.Open()
        Dim dtb8 As New DataTable
        dtr8.Fill(dtb8)
        bgnect.Close()
        ' kdv8 and kdv18 are Strings, so each product is stored as text and CDbl turns it back
        ' into a number for formatting.
        kdv8 = 0
        If dtb8.Rows(0).ItemArray(0).ToString = "" Then
        Else
            kdv8 = dtb8.Rows(0).ItemArray(0).ToString * 0.08
        End If
        BKdv8.Text = kdv8
        BKdv8.Text = CDbl(BKdv8.Text).ToString("N2")

        Dim dtr18 As New OleDbDataAdapter("SELECT SUM (HTutar - HİskTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='18' ", bgnect)
        dtr18.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        bgnect.Open()
        Dim dtb18 As New DataTable
        dtr18.Fill(dtb18)
        bgnect.Close()
        kdv18 = 0
        If dtb18.Rows(0).ItemArray(0).ToString = "" Then
        Else
            ' For example, a net total of 500 at 18 percent gives 90, which is shown as 90.00 in
            ' the current culture's format.
            kdv18 = dtb18.Rows(0).ItemArray(0).ToString * 0.18
        End If
        BKdv18.Text = kdv18
        BKdv18.Text = CDbl(BKdv18.Text).ToString("N2")
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        ' The list form is shown after this form closes.
        Me.Close()
        SFaturaListe.Show()
    End Sub

    ''' <summary>
    ''' Prints the saved invoice through the same preview as SfaturaEkle's YAZDIR: the landscape A4
    ''' layout (PrintDocument3) when Giris.Fatura says "A4Yatay", else PrintDocument1.
    ''' </summary>
    Private Sub ÖNİZLEME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖNİZLEME.Click
        If Giris.Fatura.Text = "A4Yatay" Then
            PrintPreviewDialog3.Document = PrintDocument3
            ' The print dialog is given the document's own PrinterSettings, so a printer chosen
            ' there is the one used by the preview, which only opens on OK.
            PrintDocument3.DefaultPageSettings.Landscape = True
            PrintDialog3.PrinterSettings = PrintDocument3.PrinterSettings
            PrintPreviewDialog3.PrintPreviewControl.Zoom = 1
            If PrintDialog3.ShowDialog() = DialogResult.OK Then
                PrintPreviewDialog3.WindowState = FormWindowState.Maximized
                PrintPreviewDialog3.ShowDialog()
            End If
        Else
            PrintPreviewDialog1.Document = PrintDocument1
            PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings
            PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
            If PrintDialog1.ShowDialog() = DialogResult.OK Then
                PrintPreviewDialog1.WindowState = FormWindowState.Maximized
                PrintPreviewDialog1.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the invoice with its lines and its account and stock movements, as SFisDegistir's
    ''' İPTALET does for a receipt.
    ''' </summary>
    Private Sub İPTALET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İPTALET.Click
        ' Two confirmations are required, and a No to either one leaves everything unchanged.
        If MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        If MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Dim bgl As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim f As New OleDbCommand
        f.Connection = bgl
        bgl.Open()
        ' The one parameter, the document number, serves each of the four deletes.
        f.Parameters.AddWithValue("?", BBelgeNo.Text)
        ' Deletes run header first, then lines, then the account and stock movements. Only
        ' movement rows tagged SFATURA with this number are removed. There is no transaction, so
        ' an exception partway leaves the earlier deletes done.
        f.CommandText = "delete * from SFATURAB where BBelgeNo=?"
        f.ExecuteNonQuery()
        f.CommandText = "delete * from SFATURAH where HBelgeNo=?"
        f.ExecuteNonQuery()
        f.CommandText = "delete * from FIS_CARI where BelgeNo=? and BelgeTürü='SFATURA'"
        f.ExecuteNonQuery()
        f.CommandText = "delete * from FIS_STOK where BelgeNo=? and BelgeTürü='SFATURA'"
        f.ExecuteNonQuery()
        bgl.Close()

        ' The list form is closed and shown again before this form closes.
        SFaturaListe.Close()
        SFaturaListe.Show()
        Me.Close()
    End Sub
End Class

