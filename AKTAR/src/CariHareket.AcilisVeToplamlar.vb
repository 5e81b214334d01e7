' Loads and shows the account statement for the account code in CariKodu, fills the debit, credit
' and balance boxes, and opens the voucher entry form or print preview. The Load handler runs four
' queries in turn on one OleDb connection, opening and closing it around each fill. The totals it
' writes pass through the TextChanged handlers, which reformat every value to two decimals.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices.Marshal
Imports System.FieldAccessException
Imports System.DBNull
Imports System.Data.DataException
Imports System.Data.OleDb

Partial Public Class CariHareket
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs the working year in Giris.e5. Without it the handler stops before any query runs,
    ''' leaving the date boxes and grid empty.
    ''' </summary>
    Private Sub cari_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Giris.e5.Text = "" Then
            MsgBox("Parametreler>Firma Paramreler>Çalışma Yılı alanını doldurunuz.")
            Exit Sub

        End If
        ' The date range covers the whole working year, so 2024 gives 01.01.2024 to 31.12.2024.
        Tarih11.Text = "01.01." & Giris.e5.Text
        Tarih22.Text = "31.12." & Giris.e5.Text

        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Rows are ordered by date and then by voucher number, so vouchers on the same day appear
        ' in number order.
        Dim Adaptercari As New OleDbDataAdapter("select (FişNo),(Tarih),(Açıklama),(Borç),(Alacak),(Vade) from FIS_CARI where CariKodu = ? ORDER BY Tarih,fişno", baglanti)
        Adaptercari.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)

        baglanti.Open()
        Dim dtCariB As New DataTable
        Adaptercari.Fill(dtCariB)
        dgcarilist.DataSource = dtCariB
        baglanti.Close()

        ' Looks up the account itself. If there is no CARI row, the handler stops after filling
        ' the grid, and the totals are never computed.
        Dim AdaptercariB As New OleDbDataAdapter("SELECT CariKodu,İsim1,İlgili2 from CARI where CariKodu = ?;", baglanti)
        AdaptercariB.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        baglanti.Open()
        Dim dtcariB2 As New DataTable
        AdaptercariB.Fill(dtcariB2)
        baglanti.Close()
        Dim carikayitsayisi As Double
        carikayitsayisi = dtcariB2.Rows.Count
        If carikayitsayisi = 0 Or carikayitsayisi = -1 Then Exit Sub
        ÖzelKodu.Text = dtcariB2.Rows(0).ItemArray(2).ToString
        ' This grouped query is used only as a check. When the account has no vouchers, the
        ' handler exits here and the total boxes keep their earlier text.
        Dim Adaptercari0 As New OleDbDataAdapter("SELECT FIS_CARI.CariKodu, FIS_CARI.İsim1, Sum(FIS_CARI.Borç) AS ToplaBorç, Sum(FIS_CARI.Alacak) AS ToplaAlacak FROM(FIS_CARI)GROUP BY FIS_CARI.CariKodu, FIS_CARI.İsim1 HAVING (((FIS_CARI.CariKodu)=?));", baglanti)
        Adaptercari0.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        baglanti.Open()
        Dim dtcari0 As New DataTable
        Adaptercari0.Fill(dtcari0)
        baglanti.Close()
        Dim fiskayitsayisi As Double
        fiskayitsayisi = dtcari0.Rows.Count
        If fiskayitsayisi = 0 Or fiskayitsayisi = -1 Then Exit Sub
        'TOPLAMLAR
        Dim Adaptersonborc As New OleDbDataAdapter("SELECT SUM (BORÇ) FROM FIS_CARI where CariKodu = ?  ", baglanti)
        Adaptersonborc.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        Dim Adaptersonalacak As New OleDbDataAdapter("SELECT SUM (ALACAK) FROM FIS_CARI where CariKodu = ? ", baglanti)
        Adaptersonalacak.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        baglanti.Open()
        Dim dtsonborc As New DataTable
        Dim dtsonalacak As New DataTable
        Adaptersonborc.Fill(dtsonborc)
        Adaptersonalacak.Fill(dtsonalacak)
        baglanti.Close()
        ToplamBorç.Text = dtsonborc.Rows(0).ItemArray(0).ToString
        ToplamAlacak.Text = dtsonalacak.Rows(0).ItemArray(0).ToString
        If ToplamBorç.Text = "" Then ToplamBorç.Text = 0
        If ToplamAlacak.Text = "" Then ToplamAlacak.Text = 0

        Dim toplambor, toplamala, genelfark, genelfark0 As Double
        ' The total boxes have already been reformatted by their TextChanged handlers, so CDbl
        ' parses the formatted text using the current culture.
        toplambor = CDbl(ToplamBorç.Text)
        toplamala = CDbl(ToplamAlacak.Text)
        ' Only one side of the balance can be positive. For debit 1500 and credit 400, genelfark
        ' is 1100 and goes to GenelBorç, while genelfark0 is -1100, so GenelAlacak shows 0,00.
        genelfark = toplambor - toplamala
        genelfark0 = toplamala - toplambor

        If toplambor >= 0 Then
            ToplamBorç.Text = toplambor.ToString("N2")
        Else
            ToplamBorç.Text = "0,00"
        End If
        If toplamala >= 0 Then
            ToplamAlacak.Text = toplamala.ToString("N2")
        Else
            ToplamAlacak.Text = "0,00"
        End If
        If genelfark >= 0 Then
            GenelBorç.Text = genelfark.ToString("N2")
        Else
            GenelBorç.Text = "0,00"
        End If
        If genelfark0 >= 0 Then
            GenelAlacak.Text = genelfark0.ToString("N2")
        Else
            GenelAlacak.Text = "0,00"
        End If
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        ' Shows the account list again before this form closes.
        CariListe.Show()
        Me.Close()


    End Sub

    ''' <summary>
    ''' Works out the next voucher number from the largest FişNo in FIS_CARI and prefills the entry
    ''' dialog.
    ''' </summary>
    Private Sub CARİFİŞEKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CARİFİŞEKLE.Click
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim Adaptercari7 As New OleDbDataAdapter("select max (FişNo) from FIS_CARI ", baglanti)

        Dim dtCari7 As New DataTable

        Dim AdaptercariB7 As New OleDbDataAdapter("select * from FIS_CARI ", baglanti)
        Dim dtcariB7 As New DataTable
        baglanti.Open()
        Adaptercari7.Fill(dtCari7)
        AdaptercariB7.Fill(dtcariB7)
        baglanti.Close()
        Dim dtnumaral As Double
        dtnumaral = dtcariB7.Rows.Count
        ' An empty FIS_CARI table starts numbering at 00001.
        If dtnumaral = 0 Or dtnumaral <= 0 Then

            Rapor2FisEkle.FişNo.Text = "00001"

            Rapor2FisEkle.CariKodu.Text = CariKodu.Text
            Rapor2FisEkle.İsim1.Text = Cariİsmi.Text
            ' The log field holds the user text from Giris.e6, a hyphen and the current date and
            ' time.
            Rapor2FisEkle.LogKayıt.Text = Giris.e6.Text & "-" & Now
            ' The dialog is modal, so this handler resumes only after the entry form closes.
            Rapor2FisEkle.ShowDialog()

            Exit Sub
        End If

        Dim sayi2 As Integer
        ' The maximum plus one is padded to five digits, so a maximum of 42 gives 00043.
        sayi2 = CInt(dtCari7.Rows(0).ItemArray(0).ToString) + 1
        Dim Numara1 As String
        Numara1 = Format(sayi2, "00000")
        Rapor2FisEkle.FişNo.Text = Numara1

        Rapor2FisEkle.CariKodu.Text = CariKodu.Text
        Rapor2FisEkle.İsim1.Text = Cariİsmi.Text
        Rapor2FisEkle.LogKayıt.Text = Giris.e6.Text & "-" & Now
        Rapor2FisEkle.ShowDialog()

    End Sub

    Private Sub ToplamBorç_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToplamBorç.TextChanged
        ' Writing Text raises TextChanged again. The repeat stops once formatting yields the same
        ' string, because an unchanged value raises no further event.
        ToplamBorç.Text = CType(ToplamBorç.Text, System.Double).ToString("N2")
    End Sub

    Private Sub ToplamAlacak_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToplamAlacak.TextChanged
        ToplamAlacak.Text = CType(ToplamAlacak.Text, System.Double).ToString("N2")


    End Sub

    Private Sub GenelBorç_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenelBorç.TextChanged

        GenelBorç.Text = CType(GenelBorç.Text, System.Double).ToString("N2")

    End Sub

    Private Sub GenelAlacak_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GenelAlacak.TextChanged

        GenelAlacak.Text = CType(GenelAlacak.Text, System.Double).ToString("N2")
    End Sub

    Private Sub YAZDIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YAZDIR.Click
        ' The preview and the print dialog share PrintDocument1's printer settings, so a printer
        ' chosen in the dialog applies to the preview.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1.0
        ' The maximized preview opens only when the user confirms the print dialog.
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintPreviewDialog1.WindowState = FormWindowState.Maximized
            PrintPreviewDialog1.ShowDialog()
        End If
    End Sub

End Class
