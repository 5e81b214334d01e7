''' <summary>
''' Exports invoice data for one part number from the Access database beside the executable into
''' Excel workbooks. Each report handler starts Excel through late-bound COM, adds a workbook and
''' attaches a query table at A7 whose Jet SQL keeps only invoices whose BAçıklama2 equals the
''' PartNo text. It then refreshes the table synchronously, saves the workbook under the RAPOR
''' folder, quits that Excel instance and reopens the saved file in a new Excel process. The four
''' report handlers differ only in their header cells, their SQL and their output file name, and
''' they share no state apart from the PartNo box.
''' </summary>
Public Class Yuklenen_liste
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
    End Sub
    Private Sub EXCELRAPOR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXCELRAPOR.Click
        ' The variables are typed Object, so every Excel call resolves at run time, and a missing
        ' Excel install fails at CreateObject.
        Dim Excel_Uyg, Excel_Cal, Excel_Cal2 As Object
        Dim Excel_Rap As Object
        Excel_Uyg = CreateObject("Excel.Application")
        Excel_Cal = Excel_Uyg.Workbooks.Add
        Excel_Rap = Excel_Cal.Worksheets(1)
        Dim kaynak As String
        ' The database path is tied to the application folder, so the report works only when
        ' data.mdb is deployed next to the executable.
        kaynak = My.Application.Info.DirectoryPath & "\data.mdb"
        '-------------------------------------
        Excel_Rap.Range("A2").Value = "Mükellefin Adı Soyadı"
        Excel_Rap.Range("A3").Value = "Hesap Nosu"
        Excel_Rap.Range("A4").Value = "Dönemi"
        Excel_Rap.Range("A6").Value = "Yüklenen KDV Listesi"
        Excel_Rap.Range("E2").Value = "....."
        Excel_Rap.Range("E3").Value = "....."
        Excel_Rap.Range("E4").Value = "....."
        Excel_Rap.Range("A2:A3:A4:E2:E3:E4:A6").Font.Bold = True
        ' Grouping by every selected column, including HSatırNo, merges only rows that are
        ' identical in all fields, so each invoice line still appears once. HAVING filters on
        ' BAçıklama2 after grouping, with single quotes doubled so a part number like O'Neil stays
        ' inside the literal. Kdv Tutar is computed as HTutar/100*HKdvOranı, so a 200 line at rate
        ' 18 gives 36.
        Excel_Cal2 = Excel_Rap.QueryTables.Add("OLEDB;Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & kaynak & ";", Excel_Rap.Range("A7"), "SELECT AFATURAB.BTarih AS Tarih, AFATURAB.BBelgeNo AS Nosu, AFATURAB.BÜnvan AS [Kimden Alındığı], CARI.VergiDairesi AS [Vergi Dairesi], CARI.VergiNumarası AS [Vergi Hesap No], AFATURAH.HStokAdı AS Cinsi, AFATURAH.HMiktar AS Miktarı, AFATURAH.HBirim AS Birimi, AFATURAH.HTutar AS [Mal ve Hizmet Bedeli], [HTutar]/100*[HkdvOranı] AS [Kdv Tutar], AFATURAH.HKdvOranı AS Kdv, AFATURAB.BAçıklama2, AFATURAH.HFiyat AS [Birim Fiyat], AFATURAH.HAgırlık, AFATURAH.HPaket, AFATURAH.HHacmiM3, AFATURAH.HSatırNo FROM (AFATURAB LEFT JOIN AFATURAH ON AFATURAB.BBelgeNo = AFATURAH.HBelgeNo) LEFT JOIN CARI ON AFATURAB.BCariKodu = CARI.CariKodu GROUP BY AFATURAB.BTarih, AFATURAB.BBelgeNo, AFATURAB.BÜnvan, CARI.VergiDairesi, CARI.VergiNumarası, AFATURAH.HStokAdı, AFATURAH.HMiktar, AFATURAH.HBirim, AFATURAH.HTutar, [HTutar]/100*[HkdvOranı], AFATURAH.HKdvOranı, AFATURAB.BAçıklama2, AFATURAH.HFiyat, AFATURAH.HAgırlık, AFATURAH.HPaket, AFATURAH.HHacmiM3, AFATURAB.BAçıklama2, AFATURAH.HSatırNo HAVING(((AFATURAB.BAçıklama2) = '" & PartNo.Text.Replace("'", "''") & "')) ORDER BY AFATURAB.BTarih, AFATURAB.BBelgeNo, AFATURAH.HSatırNo;")
        ' False makes the refresh synchronous, so the rows are written before SaveAs runs; a
        ' background refresh could save an empty sheet.
        Excel_Cal2.Refresh(False)
        '-----------------------------------
        Excel_Cal.SaveAs(My.Application.Info.DirectoryPath & "\RAPOR" & "\YUKLENEN_KDV_LISTESI.XLS")
        ' The workbook is saved first, so quitting this hidden instance discards nothing, and the
        ' file is then shown in a separate Excel process.
        Excel_Uyg.Quit()
        System.Diagnostics.Process.Start("excel.exe", My.Application.Info.DirectoryPath & "\RAPOR\YUKLENEN_KDV_LISTESI.XLS")


    End Sub

    Private Sub FATURARAPOR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FATURARAPOR.Click
        Dim Excel_Uyg, Excel_Cal, Excel_Cal2 As Object
        Dim Excel_Rap As Object
        Excel_Uyg = CreateObject("Excel.Application")
        Excel_Cal = Excel_Uyg.Workbooks.Add
        Excel_Rap = Excel_Cal.Worksheets(1)
        Dim kaynak As String
        kaynak = My.Application.Info.DirectoryPath & "\data.mdb"
        '-------------------------------------
        Excel_Rap.Range("A6").Value = "FATURA LİSTESİ"
        Excel_Rap.Range("A2:A3:A4:E2:E3:E4:A6").Font.Bold = True
        ' Detail report with no grouping, giving one row per invoice line of the part number,
        ' sorted by item name instead of by date and document.
        Excel_Cal2 = Excel_Rap.QueryTables.Add("OLEDB;Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & kaynak & ";", Excel_Rap.Range("A7"), "SELECT AFATURAH.HStokAdı AS Cinsi, AFATURAH.HMiktar AS Miktarı, AFATURAH.HBirim AS Birimi, AFATURAH.HFiyat AS [Birim Fiyat], AFATURAH.HTutar AS Tutar, [HTutar]/100*[HkdvOranı] AS [Kdv Tutar], AFATURAH.HKdvOranı AS Kdv, AFATURAB.BAçıklama2 FROM (AFATURAB LEFT JOIN AFATURAH ON AFATURAB.BBelgeNo = AFATURAH.HBelgeNo) LEFT JOIN CARI ON AFATURAB.BCariKodu = CARI.CariKodu WHERE(((AFATURAB.BAçıklama2) = '" & PartNo.Text.Replace("'", "''") & "')) ORDER BY AFATURAH.HStokAdı;")
        Excel_Cal2.Refresh(False)
        '-----------------------------------
        Excel_Cal.SaveAs(My.Application.Info.DirectoryPath & "\RAPOR" & "\FATURA_LISTESI.XLS")
        Excel_Uyg.Quit()
        System.Diagnostics.Process.Start("excel.exe", My.Application.Info.DirectoryPath & "\RAPOR\FATURA_LISTESI.XLS")
    End Sub

    ''' <summary>
    ''' Summary by item: lines that share name, unit, unit price and KDV rate collapse into one row
    ''' with summed quantity, amount and KDV. For example, two lines of the same item at price 10
    ''' with quantities 3 and 2 give one row of 5; a line at price 12 stays a separate row.
    ''' </summary>
    Private Sub FATURARAPOROZET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FATURARAPOROZET.Click
        Dim Excel_Uyg, Excel_Cal, Excel_Cal2 As Object
        Dim Excel_Rap As Object
        Excel_Uyg = CreateObject("Excel.Application")
        Excel_Cal = Excel_Uyg.Workbooks.Add
        Excel_Rap = Excel_Cal.Worksheets(1)
        Dim kaynak As String
        kaynak = My.Application.Info.DirectoryPath & "\data.mdb"
        '-------------------------------------
        Excel_Rap.Range("A6").Value = "FATURA LİSTESİ"
        Excel_Rap.Range("A2:A3:A4:E2:E3:E4:A6").Font.Bold = True
        ' HFiyat is in both GROUP BY and ORDER BY, so one item sold at several prices appears as
        ' consecutive rows, one per price.
        Excel_Cal2 = Excel_Rap.QueryTables.Add("OLEDB;Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & kaynak & ";", Excel_Rap.Range("A7"), "SELECT AFATURAH.HStokAdı AS Cinsi, Sum(AFATURAH.HMiktar) AS Miktarı, AFATURAH.HBirim AS Birimi, AFATURAH.HFiyat AS [Birim Fiyat], Sum(AFATURAH.HTutar) AS Tutar, Sum([HTutar]/100*[HkdvOranı]) AS [Kdv Tutar], AFATURAH.HKdvOranı, AFATURAB.BAçıklama2 FROM (AFATURAB LEFT JOIN AFATURAH ON AFATURAB.BBelgeNo = AFATURAH.HBelgeNo) LEFT JOIN CARI ON AFATURAB.BCariKodu = CARI.CariKodu GROUP BY AFATURAH.HStokAdı, AFATURAH.HBirim, AFATURAH.HFiyat, AFATURAH.HKdvOranı, AFATURAB.BAçıklama2 HAVING(((AFATURAB.BAçıklama2) = '" & PartNo.Text.Replace("'", "''") & "')) ORDER BY AFATURAH.HStokAdı, AFATURAH.HFiyat;")
        Excel_Cal2.Refresh(False)
        '-----------------------------------
        Excel_Cal.SaveAs(My.Application.Info.DirectoryPath & "\RAPOR" & "\FATURAOZET_LISTESI.XLS")
        Excel_Uyg.Quit()
        System.Diagnostics.Process.Start("excel.exe", My.Application.Info.DirectoryPath & "\RAPOR\FATURAOZET_LISTESI.XLS")
    End Sub

    Private Sub PartNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PartNo.TextChanged

    End Sub

    ''' <summary>
    ''' Same summary as FATURARAPOROZET, plus the STOK.GrupAdı column labelled English, and it
    ''' writes a file of its own so the two summaries do not overwrite each other.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Excel_Uyg, Excel_Cal, Excel_Cal2 As Object
        Dim Excel_Rap As Object
        Excel_Uyg = CreateObject("Excel.Application")
        Excel_Cal = Excel_Uyg.Workbooks.Add
        Excel_Rap = Excel_Cal.Worksheets(1)
        Dim kaynak As String
        kaynak = My.Application.Info.DirectoryPath & "\data.mdb"
        '-------------------------------------
        Excel_Rap.Range("A6").Value = "FATURA LİSTESİ"
        Excel_Rap.Range("A2:A3:A4:E2:E3:E4:A6").Font.Bold = True
        ' STOK is left-joined on HStokKodu, so an invoice line whose stock code has no STOK record
        ' still appears, with an empty English column. GrupAdı is also a grouping key, so it keeps
        ' its own row per group name.
        Excel_Cal2 = Excel_Rap.QueryTables.Add("OLEDB;Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & kaynak & ";", Excel_Rap.Range("A7"), "SELECT AFATURAH.HStokAdı AS Cinsi, STOK.GrupAdı AS English, Sum(AFATURAH.HMiktar) AS Miktar, AFATURAH.HBirim AS Birim, AFATURAH.HFiyat AS [Birim Fiyat], Sum(AFATURAH.HTutar) AS Tutar, Sum([HTutar]/100*[HkdvOranı]) AS [Kdv Tutar], AFATURAH.HKdvOranı AS KDV, AFATURAB.BAçıklama2 AS PartNo FROM ((AFATURAB LEFT JOIN AFATURAH ON AFATURAB.BBelgeNo = AFATURAH.HBelgeNo) LEFT JOIN CARI ON AFATURAB.BCariKodu = CARI.CariKodu) LEFT JOIN STOK ON AFATURAH.HStokKodu = STOK.StokKodu GROUP BY AFATURAH.HStokAdı, STOK.GrupAdı, AFATURAH.HBirim, AFATURAH.HFiyat, AFATURAH.HKdvOranı, AFATURAB.BAçıklama2 HAVING(((AFATURAB.BAçıklama2) = '" & PartNo.Text.Replace("'", "''") & "')) ORDER BY AFATURAH.HStokAdı, AFATURAH.HFiyat;")
        Excel_Cal2.Refresh(False)
        '-----------------------------------
        Excel_Cal.SaveAs(My.Application.Info.DirectoryPath & "\RAPOR" & "\FATURAOZET_LISTESI_ENG.XLS")
        Excel_Uyg.Quit()
        System.Diagnostics.Process.Start("excel.exe", My.Application.Info.DirectoryPath & "\RAPOR\FATURAOZET_LISTESI_ENG.XLS")

    End Sub
End Class
