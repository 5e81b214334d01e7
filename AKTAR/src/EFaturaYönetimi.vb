' Lists the sales invoice lines of the working year from DATA.mdb in a grid and writes the same
' rows through Excel to RAPOR\EFATURA.XLS under the application folder. Loading the form sets the
' two date pickers from the year in Giris.e5 and fills the grid with them. The export reads those
' pickers again, so it covers whatever range they hold when the button is clicked. A third button
' opens a portal address.
Imports System.Data.OleDb
Imports System.IO.Path
Imports System.io.directory
Imports System.Runtime.InteropServices
Public Class EFaturaYönetimi
    Private Sub EFaturaYönetimi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With no working year the pickers keep their defaults and the grid is never filled, but
        ' the export button still works on the pickers' current range.
        If Giris.e5.Text = "" Then
            MsgBox("Parametreler>Firma Paramreler>Çalışma Yılı alanını doldurunuz.")
            Exit Sub
        End If


        ' Example: a working year of 2023 gives the range 01.01.2023 to 31.12.2023.
        Tarih11.Text = "01.01." + Giris.e5.Text
        Tarih22.Text = "31.12." + Giris.e5.Text
        ' Like the export, this path is built from the application folder.
        Dim baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Application.Info.DirectoryPath & "\DATA.mdb")
        ' The LEFT JOINs give one row per invoice line. An invoice with no lines still shows, with
        ' empty line columns, and an unknown customer code leaves the customer columns empty. Only
        ' invoices dated within the pickers' range (the working year) are listed. The query must
        ' stay identical to the export query so the grid matches the file.
        Dim DataAdapter As New OleDbDataAdapter("SELECT SFATURAB.BBelgeNo AS [FATURA NO], SFATURAB.BCariKodu AS [CARI KODU], CARI.VergiNumarası AS [VKN/TCKNO], SFATURAB.BÜnvan AS ÜNVAN, CARI.VergiDairesi AS [VERGİ DAİRESİ], CARI.Adres1 AS ADRES, 'EARSIVFATURA' AS [FATURA SENARYOSU], 'SATIS' AS [FATURA TİPİ], SFATURAB.BTarih AS [FATURA TARİHİ], '00:00:00' AS [FATURA SAATİ], 'TRY' AS [PARA BİRİMİ], '' AS KUR, '' AS [İRSALİYE NUMARASI], '' AS [İRSALİYE TARIHI], '' AS [SİPARIS NUMARASI], '' AS [SİPARIS TARIHI], SFATURAH.HStokKodu AS [STOK KODU], SFATURAH.HStokAdı AS [MAL/HIZMET], SFATURAH.HMiktar AS MİKTAR, 'C62' AS [BİRİM KODU], SFATURAH.HFiyat AS [BİRİM FIYAT], SFATURAH.Hİsk1 AS [İSKONTO ORANI], SFATURAH.HKdvOranı AS [KDV ORANI], '' AS [OIV ORANI], SFATURAB.BAçıklama1 AS [NOT], '' AS [VERGİ MUAFİYET SEBEBİ], 'KAGIT' AS [GONDERIM SEKLI], 'NORMAL' AS [E-ARSIV TIPI], 'test@izibiz.com.tr' AS EMAIL, '' AS [ODEME SEKLİ] FROM (SFATURAB LEFT JOIN SFATURAH ON SFATURAB.BBelgeNo = SFATURAH.HBelgeNo) LEFT JOIN CARI ON SFATURAB.BCariKodu = CARI.CARIKODU WHERE SFATURAB.BTarih>=? AND SFATURAB.BTarih<=?;", baglan)
        ' OleDb parameters bind by position, not by name, so the lower bound must be added before
        ' the upper bound.
        DataAdapter.SelectCommand.Parameters.AddWithValue("?", Tarih11.Value.Date)
        DataAdapter.SelectCommand.Parameters.AddWithValue("?", Tarih22.Value.Date)
        ' The connection is opened here so that the Finally block closes it even when Fill throws.
        baglan.Open()
        Try
        Dim dt = New DataTable
        DataAdapter.Fill(dt)
        dgsfaturalist.DataSource = dt
        Finally
            baglan.Close()
        End Try
        ' The count is of joined rows, that is invoice lines: an invoice with three lines adds 3.
        KayıtSayısı.Text = dgsfaturalist.Rows.Count
    End Sub

    Private Sub EXCEL_Click(sender As Object, e As EventArgs) Handles EXCEL.Click
        ' Excel is used late-bound through CreateObject, so Excel must be installed but no interop
        ' reference is needed.
        Dim app As Object
        Dim wbook As Object
        Dim wsheet As Object
        Dim ConnStr As String
        Dim xlQryTbl As Object

        app = CreateObject("Excel.Application")
        ' With alerts off, SaveAs overwrites an existing EFATURA.XLS without asking.
        app.DisplayAlerts = False
        Try
        wbook = app.Workbooks.Add
        wsheet = wbook.Worksheets(1)
        ConnStr = My.Application.Info.DirectoryPath & "\data.mdb"
        ' A query table takes no parameters: the pickers' dates go in as Jet's month-first date
        ' literals.
        xlQryTbl = wsheet.QueryTables.Add("OLEDB;" & _
        "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
        ConnStr & ";", wsheet.Range("A1"), "SELECT SFATURAB.BBelgeNo AS [FATURA NO], SFATURAB.BCariKodu AS [CARI KODU], CARI.VergiNumarası AS [VKN/TCKNO], SFATURAB.BÜnvan AS ÜNVAN, CARI.VergiDairesi AS [VERGİ DAİRESİ], CARI.Adres1 AS ADRES, 'EARSIVFATURA' AS [FATURA SENARYOSU], 'SATIS' AS [FATURA TİPİ], SFATURAB.BTarih AS [FATURA TARİHİ], '00:00:00' AS [FATURA SAATİ], 'TRY' AS [PARA BİRİMİ], '' AS KUR, '' AS [İRSALİYE NUMARASI], '' AS [İRSALİYE TARIHI], '' AS [SİPARIS NUMARASI], '' AS [SİPARIS TARIHI], SFATURAH.HStokKodu AS [STOK KODU], SFATURAH.HStokAdı AS [MAL/HIZMET], SFATURAH.HMiktar AS MİKTAR, 'C62' AS [BİRİM KODU], SFATURAH.HFiyat AS [BİRİM FIYAT], SFATURAH.Hİsk1 AS [İSKONTO ORANI], SFATURAH.HKdvOranı AS [KDV ORANI], '' AS [OIV ORANI], SFATURAB.BAçıklama1 AS [NOT], '' AS [VERGİ MUAFİYET SEBEBİ], 'KAGIT' AS [GONDERIM SEKLI], 'NORMAL' AS [E-ARSIV TIPI], 'test@izibiz.com.tr' AS EMAIL, '' AS [ODEME SEKLİ] FROM (SFATURAB LEFT JOIN SFATURAH ON SFATURAB.BBelgeNo = SFATURAH.HBelgeNo) LEFT JOIN CARI ON SFATURAB.BCariKodu = CARI.CARIKODU WHERE SFATURAB.BTarih>=#" & Tarih11.Value.ToString("MM\/dd\/yyyy") & "# AND SFATURAB.BTarih<=#" & Tarih22.Value.ToString("MM\/dd\/yyyy") & "#;")
        ' Passing False runs the query synchronously, so the rows are in the sheet before the
        ' workbook is saved.
        xlQryTbl.Refresh(False)
        ' The RAPOR folder must already exist under the application folder.
        wbook.SaveAs(My.Application.Info.DirectoryPath & "\RAPOR\EFATURA.XLS")
        Finally
            ' Quit runs even if a step above fails, so the hidden Excel instance does not stay
            ' open; the releases then drop the COM references.
            app.Quit()
            If xlQryTbl IsNot Nothing AndAlso Marshal.IsComObject(xlQryTbl) Then Marshal.ReleaseComObject(xlQryTbl)
            If wsheet IsNot Nothing AndAlso Marshal.IsComObject(wsheet) Then Marshal.ReleaseComObject(wsheet)
            If wbook IsNot Nothing AndAlso Marshal.IsComObject(wbook) Then Marshal.ReleaseComObject(wbook)
            If Marshal.IsComObject(app) Then Marshal.ReleaseComObject(app)
        End Try
        ' This message is reached only when the export finished without an exception.
        MsgBox("Rapor Klasörüne Efatura.xls Dosyası Oluşturuldu.", MsgBoxStyle.OkOnly)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Shell starts explorer with the address and returns without waiting for it.
        Shell("explorer http://portaltest.izibiz.com.tr/")
    End Sub
End Class
