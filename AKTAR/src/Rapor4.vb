''' <summary>
''' Builds Excel report workbooks from the application's Access database and returns to the Giris
''' form when closed. Each export handler first turns the month name chosen in AYLIK into a filter
''' value, or leaves it empty so that all months are included. It then starts a hidden Excel
''' instance through late-bound COM and adds an OLE DB query table at A1. The table is refreshed
''' synchronously, the workbook is saved under the RAPOR folder and Excel quits. If any step fails,
''' ExcelKapat discards the workbook and releases Excel before the error is rethrown, so a failed
''' export stops the handler before any later files are written.
''' </summary>
Public Class Rapor4
    Private Sub KAPAT_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KAPAT.Click
        ' Giris is shown before this form closes, so the user is taken back to it.
        Giris.Show() : Me.Close()
    End Sub

    ''' <summary>
    ''' Does the same as KAPAT: returns to Giris and closes this report form.
    ''' </summary>
    Private Sub Anamenü_Click(sender As Object, e As EventArgs)
        Giris.Show() : Me.Close()
    End Sub

    Private Sub dgcarilist_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' KeyValue holds only the key code without modifiers, so K with or without Shift or Ctrl
        ' returns to Giris.
        If e.KeyValue = Keys.K Then
            Giris.Show() : Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' Builds a balance sheet per customer from FIS_CARI, summing Borç and Alacak for each code and
    ''' name pair. Unlike the other exports, it uses fixed paths under c:\MIBELIO and the Jet
    ''' provider. It has no cleanup on failure, so an error here can leave Excel running.
    ''' </summary>
    Private Sub EXCEL_Click(sender As Object, e As EventArgs)

        Dim EXCELAc As Object
        Dim EXCELCALISMAKITABI As Object, EXCELCALISMASAYFASI As Object, SORGU As Object
        EXCELAc = CreateObject("Excel.Application")
        EXCELCALISMAKITABI = EXCELAc.Workbooks.Add
        With EXCELCALISMAKITABI
            EXCELCALISMASAYFASI = .Worksheets(1)
            SORGU = EXCELCALISMASAYFASI.QueryTables.Add("OLEDB;" & _
            "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=c:\MIBELIO\data.mdb;",
            EXCELCALISMASAYFASI.Range("A1"),
            "SELECT FIS_CARI.Carikodu,FIS_CARI.İsim1,Sum(FIS_CARI.Borç) AS ToplaBorç, Sum(FIS_CARI.Alacak) AS ToplaAlacak FROM(FIS_CARI)GROUP BY FIS_CARI.CariKodu,FIS_CARI.İsim1;")
            ' Passing False makes the refresh run in the foreground, so the rows are on the sheet
            ' before SaveAs writes the file.
            SORGU.Refresh(False)
            .SaveAs("C:\MIBELIO\RAPOR\BAKIYELER.XLS")
            EXCELAc.Quit()
        End With
    End Sub

    ''' <summary>
    ''' Sets İşlem on FCariWin before ShowDialog, so the value is already in place when the modal
    ''' dialog runs.
    ''' </summary>
    Private Sub CariKodu_Seç_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CariKodu_Seç.Click
        FCariWin.İşlem.Text = "Rapor3"
        FCariWin.ShowDialog()
    End Sub


    ''' <summary>
    ''' Makes two workbooks in order and opens each in Excel: MUHASEBECI.XLS with every invoice
    ''' header joined to its customer's tax data, then MUHASEBECI_TEVK.XLS with only the rows whose
    ''' BTevkifat contains a comma. Both are filtered by month when one is chosen.
    ''' </summary>
    Private Sub EXCEL_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles EXCEL.Click
        ' Ay1 stays empty unless AYLIK.Text exactly matches one of the twelve uppercase Turkish
        ' month names. The match is case-sensitive and uses the dotted İ. "NİSAN" gives "04" and
        ' the filter BAy='04', while "Nisan" or a blank selection gives "" and exports all months.
        Dim Ay1 As String = ""

        If AYLIK.Text = "OCAK" Then
            Ay1 = "01"
        End If
        If AYLIK.Text = "ŞUBAT" Then
            Ay1 = "02"
        End If
        If AYLIK.Text = "MART" Then
            Ay1 = "03"
        End If
        If AYLIK.Text = "NİSAN" Then
            Ay1 = "04"
        End If
        If AYLIK.Text = "MAYIS" Then
            Ay1 = "05"
        End If
        If AYLIK.Text = "HAZİRAN" Then
            Ay1 = "06"
        End If

        If AYLIK.Text = "TEMMUZ" Then
            Ay1 = "07"
        End If
        If AYLIK.Text = "AĞUSTOS" Then
            Ay1 = "08"
        End If
        If AYLIK.Text = "EYLÜL" Then
            Ay1 = "09"
        End If
        If AYLIK.Text = "EKİM" Then
            Ay1 = "10"
        End If
        If AYLIK.Text = "KASIM" Then
            Ay1 = "11"
        End If
        If AYLIK.Text = "ARALIK" Then
            Ay1 = "12"
        End If

        Dim EXCELAc As Object
        Dim EXCELCALISMAKITABI As Object, EXCELCALISMASAYFASI As Object, SORGU As Object

        ' Excel is created outside the Try, so if CreateObject fails there is nothing to clean up
        ' and the exception propagates directly.
        EXCELAc = CreateObject("Excel.Application")
        Try
        ' If Workbooks.Add fails, EXCELCALISMAKITABI is still Nothing in the Catch, which
        ' ExcelKapat allows for.
        EXCELCALISMAKITABI = EXCELAc.Workbooks.Add
        With EXCELCALISMAKITABI
            EXCELCALISMASAYFASI = .Worksheets(1)

            ' The Office2013 option on Giris chooses the provider: ACE 12.0 when checked and Jet
            ' 4.0 otherwise. The queries are the same in both branches.
            If Giris.Office2013.Checked = True Then
                ' An empty Ay1 drops the WHERE clause entirely instead of comparing BAy with an
                ' empty string.
                If Ay1 = "" Then
                    SORGU = EXCELCALISMASAYFASI.QueryTables.Add("OLEDB;" &
 "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source=" + My.Application.Info.DirectoryPath + "\data.mdb;",
 EXCELCALISMASAYFASI.Range("A1"),
 "SELECT SFATURAB.BBelgeNo, SFATURAB.BTarih, SFATURAB.BCariKodu, SFATURAB.BÜnvan, CARI.VergiDairesi, CARI.VergiNumarası, SFATURAB.BToplam, SFATURAB.BKDV, SFATURAB.BYekün, SFATURAB.BTevkifat FROM SFATURAB INNER JOIN CARI ON SFATURAB.BCariKodu = CARI.CariKodu")
                Else
                    SORGU = EXCELCALISMASAYFASI.QueryTables.Add("OLEDB;" &
 "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source=" + My.Application.Info.DirectoryPath + "\data.mdb;",
 EXCELCALISMASAYFASI.Range("A1"),
 "SELECT SFATURAB.BBelgeNo, SFATURAB.BTarih, SFATURAB.BCariKodu, SFATURAB.BÜnvan, CARI.VergiDairesi, CARI.VergiNumarası, SFATURAB.BToplam, SFATURAB.BKDV, SFATURAB.BYekün, SFATURAB.BTevkifat FROM SFATURAB INNER JOIN CARI ON SFATURAB.BCariKodu = CARI.CariKodu WHERE SFATURAB.BAy='" + Ay1 + "'")
                End If
            Else
                If Ay1 = "" Then
                    SORGU = EXCELCALISMASAYFASI.QueryTables.Add("OLEDB;" &
 "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" + My.Application.Info.DirectoryPath + "\data.mdb;",
 EXCELCALISMASAYFASI.Range("A1"),
 "SELECT SFATURAB.BBelgeNo, SFATURAB.BTarih, SFATURAB.BCariKodu, SFATURAB.BÜnvan, CARI.VergiDairesi, CARI.VergiNumarası, SFATURAB.BToplam, SFATURAB.BKDV, SFATURAB.BYekün, SFATURAB.BTevkifat FROM SFATURAB INNER JOIN CARI ON SFATURAB.BCariKodu = CARI.CariKodu")
                Else
                    SORGU = EXCELCALISMASAYFASI.QueryTables.Add("OLEDB;" &
 "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" + My.Application.Info.DirectoryPath + "\data.mdb;",
 EXCELCALISMASAYFASI.Range("A1"),
 "SELECT SFATURAB.BBelgeNo, SFATURAB.BTarih, SFATURAB.BCariKodu, SFATURAB.BÜnvan, CARI.VergiDairesi, CARI.VergiNumarası, SFATURAB.BToplam, SFATURAB.BKDV, SFATURAB.BYekün, SFATURAB.BTevkifat FROM SFATURAB INNER JOIN CARI ON SFATURAB.BCariKodu = CARI.CariKodu WHERE SFATURAB.BAy='" + Ay1 + "'")
                End If
            End If
            ' The foreground refresh has to finish before SaveAs, or the saved file could lack the
            ' query's rows.
            SORGU.Refresh(False)

            ' The relative RAPOR folder under the executable's directory is where all of this
            ' form's newer exports go.
            .SaveAs(My.Application.Info.DirectoryPath + "\RAPOR\MUHASEBECI.XLS")
            EXCELAc.Quit()
        End With
        Catch
            ' Discards the unsaved workbook and releases Excel. The bare Throw then rethrows the
            ' original exception with its stack, so the caller still sees the failure and the
            ' second workbook is not attempted.
            ExcelKapat(EXCELAc, EXCELCALISMAKITABI)
            Throw
        End Try
        'AÇMA AŞAMASI
        Process.Start("excel.exe", """" + My.Application.Info.DirectoryPath + "\RAPOR\MUHASEBECI.XLS" + """")

        ' The second workbook uses its own Excel instance, because the first instance has already
        ' quit.
        Dim EXCELAc1 As Object
        Dim EXCELCALISMAKITABI1 As Object, EXCELCALISMASAYFASI1 As Object, SORGU1 As Object

        EXCELAc1 = CreateObject("Excel.Application")
        Try
        EXCELCALISMAKITABI1 = EXCELAc1.Workbooks.Add
        With EXCELCALISMAKITABI1
            EXCELCALISMASAYFASI1 = .Worksheets(1)

            ' The LIKE pattern '%,%' keeps only rows whose BTevkifat text contains a comma. When a
            ' month is chosen, this is combined with the BAy filter by AND.
            If Ay1 = "" Then
                SORGU1 = EXCELCALISMASAYFASI1.QueryTables.Add("OLEDB;" &
"Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" + My.Application.Info.DirectoryPath + "\data.mdb;",
EXCELCALISMASAYFASI1.Range("A1"),
"SELECT SFATURAB.BBelgeNo, SFATURAB.BTarih, SFATURAB.BCariKodu, SFATURAB.BÜnvan, CARI.VergiDairesi, CARI.VergiNumarası, SFATURAB.BToplam, SFATURAB.BKDV, SFATURAB.BYekün, SFATURAB.BTevkifat FROM SFATURAB INNER JOIN CARI ON SFATURAB.BCariKodu = CARI.CariKodu WHERE SFATURAB.BTevkifat like '%,%'")
            Else
                SORGU1 = EXCELCALISMASAYFASI1.QueryTables.Add("OLEDB;" &
"Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" + My.Application.Info.DirectoryPath + "\data.mdb;",
EXCELCALISMASAYFASI1.Range("A1"),
"SELECT SFATURAB.BBelgeNo, SFATURAB.BTarih, SFATURAB.BCariKodu, SFATURAB.BÜnvan, CARI.VergiDairesi, CARI.VergiNumarası, SFATURAB.BToplam, SFATURAB.BKDV, SFATURAB.BYekün, SFATURAB.BTevkifat FROM SFATURAB INNER JOIN CARI ON SFATURAB.BCariKodu = CARI.CariKodu WHERE SFATURAB.BAy='" + Ay1 + "'" + " AND  SFATURAB.BTevkifat like '%,%'")
            End If

            ' This block is reached in both cases. SORGU1 already holds the Jet query table, and
            ' when Office2013 is checked it is reassigned to a second query table built with ACE
            ' at the same cell. Only the table SORGU1 refers to last is refreshed.
            If Giris.Office2013.Checked = True Then
                If Ay1 = "" Then
                    SORGU1 = EXCELCALISMASAYFASI1.QueryTables.Add("OLEDB;" &
    "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source=" + My.Application.Info.DirectoryPath + "\data.mdb;",
    EXCELCALISMASAYFASI1.Range("A1"),
    "SELECT SFATURAB.BBelgeNo, SFATURAB.BTarih, SFATURAB.BCariKodu, SFATURAB.BÜnvan, CARI.VergiDairesi, CARI.VergiNumarası, SFATURAB.BToplam, SFATURAB.BKDV, SFATURAB.BYekün, SFATURAB.BTevkifat FROM SFATURAB INNER JOIN CARI ON SFATURAB.BCariKodu = CARI.CariKodu WHERE SFATURAB.BTevkifat like '%,%'")
                Else
                    SORGU1 = EXCELCALISMASAYFASI1.QueryTables.Add("OLEDB;" &
    "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source=" + My.Application.Info.DirectoryPath + "\data.mdb;",
    EXCELCALISMASAYFASI1.Range("A1"),
    "SELECT SFATURAB.BBelgeNo, SFATURAB.BTarih, SFATURAB.BCariKodu, SFATURAB.BÜnvan, CARI.VergiDairesi, CARI.VergiNumarası, SFATURAB.BToplam, SFATURAB.BKDV, SFATURAB.BYekün, SFATURAB.BTevkifat FROM SFATURAB INNER JOIN CARI ON SFATURAB.BCariKodu = CARI.CariKodu WHERE SFATURAB.BAy='" + Ay1 + "'" + " AND  SFATURAB.BTevkifat like '%,%'")
                End If
            End If
            ' Refreshes whichever query table SORGU1 holds at this point.
            SORGU1.Refresh(False)
            ' Saved beside MUHASEBECI.XLS under a separate name, so the two reports from one click
            ' do not overwrite each other.
            .SaveAs(My.Application.Info.DirectoryPath + "\RAPOR\MUHASEBECI_TEVK.XLS")
            EXCELAc1.Quit()
        End With
        Catch
            ' A failure here happens after the first workbook has already been saved and opened,
            ' so that workbook remains.
            ExcelKapat(EXCELAc1, EXCELCALISMAKITABI1)
            Throw
        End Try

        'AÇMA AŞAMASI

        Process.Start("excel.exe", """" + My.Application.Info.DirectoryPath + "\RAPOR\MUHASEBECI_TEVK.XLS" + """")

    End Sub
    ''' <summary>
    ''' Writes three workbooks split by payment type, cash, credit card and on account, into the
    ''' RAPOR folder. It shows a single message at the end instead of opening them. A failure in any
    ''' one block rethrows, so later files are not written and the message is not shown.
    ''' </summary>
    Private Sub EXCEL1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EXCEL1.Click
        ' Unlike the other handlers, Ay1 here is a LIKE pattern against the BTarih text rather
        ' than a BAy code. For example, "MART" gives "%.03.%". In a dd.mm.yyyy value, only the
        ' month segment has a dot on both sides, so the pattern matches the month and not the day.
        Dim Ay1 As String = ""

        If AYLIK.Text = "OCAK" Then
            Ay1 = "%.01.%"
        End If
        If AYLIK.Text = "ŞUBAT" Then
            Ay1 = "%.02.%"
        End If
        If AYLIK.Text = "MART" Then
            Ay1 = "%.03.%"
        End If
        If AYLIK.Text = "NİSAN" Then
            Ay1 = "%.04.%"
        End If
        If AYLIK.Text = "MAYIS" Then
            Ay1 = "%.05.%"
        End If
        If AYLIK.Text = "HAZİRAN" Then
            Ay1 = "%.06.%"
        End If

        If AYLIK.Text = "TEMMUZ" Then
            Ay1 = "%.07.%"
        End If
        If AYLIK.Text = "AĞUSTOS" Then
            Ay1 = "%.08.%"
        End If
        If AYLIK.Text = "EYLÜL" Then
            Ay1 = "%.09.%"
        End If
        If AYLIK.Text = "EKİM" Then
            Ay1 = "%.10.%"
        End If
        If AYLIK.Text = "KASIM" Then
            Ay1 = "%.11.%"
        End If
        If AYLIK.Text = "ARALIK" Then
            Ay1 = "%.12.%"
        End If

        Dim EXCELAc3 As Object
        Dim EXCELCALISMAKITABI3 As Object, EXCELCALISMASAYFASI3 As Object, SORGU3 As Object

        EXCELAc3 = CreateObject("Excel.Application")
        Try
        EXCELCALISMAKITABI3 = EXCELAc3.Workbooks.Add
        With EXCELCALISMAKITABI3
            EXCELCALISMASAYFASI3 = .Worksheets(1)

            ' With no month chosen, the query ignores BTipi, so all three files receive the same
            ' unfiltered invoice list sorted by document number.
            If Ay1 = "" Then
                SORGU3 = EXCELCALISMASAYFASI3.QueryTables.Add("OLEDB;" &
"Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" + My.Application.Info.DirectoryPath + "\data.mdb;",
EXCELCALISMASAYFASI3.Range("A1"),
"SELECT SFATURAB.BBelgeNo, SFATURAB.BTarih, SFATURAB.BCariKodu, SFATURAB.BÜnvan, CARI.VergiDairesi, CARI.VergiNumarası, SFATURAB.BToplam, SFATURAB.BKDV, SFATURAB.BYekün FROM SFATURAB INNER JOIN CARI ON SFATURAB.BCariKodu = CARI.CariKodu ORDER BY SFATURAB.BBelgeNo")
            Else
                ' There is one row per document. The RIGHT JOINs keep every SFATURAB row even when
                ' MMM08 or MMM18 has no row with that NO, leaving their columns empty. The LEFT
                ' JOIN also keeps invoices with no matching CARI row. The HAVING clause applies
                ' the month pattern and BTipi='NAKİT' after grouping, and the sums are taken over
                ' each group.
                SORGU3 = EXCELCALISMASAYFASI3.QueryTables.Add("OLEDB;" &
"Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" + My.Application.Info.DirectoryPath + "\data.mdb;",
EXCELCALISMASAYFASI3.Range("A1"),
"SELECT SFATURAB.BBelgeNo, SFATURAB.BTarih, SFATURAB.BCariKodu, SFATURAB.BÜnvan, CARI.VergiDairesi, CARI.VergiNumarası, MMM08.MATRAH08, MMM08.KDV08, MMM18.MATRAH18, MMM18.KDV18, Sum(SFATURAB.BToplam) AS ToplaBToplam, Sum(SFATURAB.BKDV) AS ToplaBKDV, Sum(SFATURAB.BYekün) AS ToplaBYekün, SFATURAB.BTipi FROM (MMM18 RIGHT JOIN (MMM08 RIGHT JOIN SFATURAB ON MMM08.[NO] = SFATURAB.BBelgeNo) ON MMM18.[NO] = SFATURAB.BBelgeNo) LEFT JOIN CARI ON SFATURAB.BCariKodu = CARI.CariKodu GROUP BY SFATURAB.BBelgeNo, SFATURAB.BTarih, SFATURAB.BCariKodu, SFATURAB.BÜnvan, CARI.VergiDairesi, CARI.VergiNumarası, MMM08.MATRAH08, MMM08.KDV08, MMM18.MATRAH18, MMM18.KDV18, SFATURAB.BTipi HAVING (((SFATURAB.BTarih) Like '" + Ay1 + "') AND ((SFATURAB.BTipi)='NAKİT')) ORDER BY SFATURAB.BBelgeNo;")
            End If
            ' The synchronous refresh has to complete before SaveAs.
            SORGU3.Refresh(False)

            .SaveAs(My.Application.Info.DirectoryPath + "\RAPOR\MUHASEBECI_NAKIT.XLS")
            EXCELAc3.Quit()

        End With
        Catch
            ExcelKapat(EXCELAc3, EXCELCALISMAKITABI3)
            Throw
        End Try

        ' Second block: same shape as the cash block, with its own Excel instance and variables,
        ' filtered to BTipi='KREDİ KARTI'.
        Dim EXCELAc4 As Object
        Dim EXCELCALISMAKITABI4 As Object, EXCELCALISMASAYFASI4 As Object, SORGU4 As Object

        EXCELAc4 = CreateObject("Excel.Application")
        Try
        EXCELCALISMAKITABI4 = EXCELAc4.Workbooks.Add
        With EXCELCALISMAKITABI4
            EXCELCALISMASAYFASI4 = .Worksheets(1)

            If Ay1 = "" Then
                SORGU4 = EXCELCALISMASAYFASI4.QueryTables.Add("OLEDB;" &
"Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" + My.Application.Info.DirectoryPath + "\data.mdb;",
EXCELCALISMASAYFASI4.Range("A1"),
"SELECT SFATURAB.BBelgeNo, SFATURAB.BTarih, SFATURAB.BCariKodu, SFATURAB.BÜnvan, CARI.VergiDairesi, CARI.VergiNumarası, SFATURAB.BToplam, SFATURAB.BKDV, SFATURAB.BYekün FROM SFATURAB INNER JOIN CARI ON SFATURAB.BCariKodu = CARI.CariKodu ORDER BY SFATURAB.BBelgeNo")
            Else
                ' Identical to the cash query except for the BTipi value in HAVING. A change to
                ' the column list must be repeated in all three blocks.
                SORGU4 = EXCELCALISMASAYFASI4.QueryTables.Add("OLEDB;" &
"Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" + My.Application.Info.DirectoryPath + "\data.mdb;",
EXCELCALISMASAYFASI4.Range("A1"),
"SELECT SFATURAB.BBelgeNo, SFATURAB.BTarih, SFATURAB.BCariKodu, SFATURAB.BÜnvan, CARI.VergiDairesi, CARI.VergiNumarası, MMM08.MATRAH08, MMM08.KDV08, MMM18.MATRAH18, MMM18.KDV18, Sum(SFATURAB.BToplam) AS ToplaBToplam, Sum(SFATURAB.BKDV) AS ToplaBKDV, Sum(SFATURAB.BYekün) AS ToplaBYekün, SFATURAB.BTipi FROM (MMM18 RIGHT JOIN (MMM08 RIGHT JOIN SFATURAB ON MMM08.[NO] = SFATURAB.BBelgeNo) ON MMM18.[NO] = SFATURAB.BBelgeNo) LEFT JOIN CARI ON SFATURAB.BCariKodu = CARI.CariKodu GROUP BY SFATURAB.BBelgeNo, SFATURAB.BTarih, SFATURAB.BCariKodu, SFATURAB.BÜnvan, CARI.VergiDairesi, CARI.VergiNumarası, MMM08.MATRAH08, MMM08.KDV08, MMM18.MATRAH18, MMM18.KDV18, SFATURAB.BTipi HAVING (((SFATURAB.BTarih) Like '" + Ay1 + "') AND ((SFATURAB.BTipi)='KREDİ KARTI')) ORDER BY SFATURAB.BBelgeNo;")
            End If
            SORGU4.Refresh(False)
            .SaveAs(My.Application.Info.DirectoryPath + "\RAPOR\MUHASEBECI_KKARTI.XLS")
            EXCELAc4.Quit()
        End With
        Catch
            ' On failure, the cash workbook is already on disk, but neither this file nor the
            ' on-account one is written.
            ExcelKapat(EXCELAc4, EXCELCALISMAKITABI4)
            Throw
        End Try

        ' Third block, filtered to BTipi='CARİ HESABA'.
        Dim EXCELAc5 As Object
        Dim EXCELCALISMAKITABI5 As Object, EXCELCALISMASAYFASI5 As Object, SORGU5 As Object

        EXCELAc5 = CreateObject("Excel.Application")
        Try
        EXCELCALISMAKITABI5 = EXCELAc5.Workbooks.Add
        With EXCELCALISMAKITABI5
            EXCELCALISMASAYFASI5 = .Worksheets(1)

            If Ay1 = "" Then
                SORGU5 = EXCELCALISMASAYFASI5.QueryTables.Add("OLEDB;" &
"Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" + My.Application.Info.DirectoryPath + "\data.mdb;",
EXCELCALISMASAYFASI5.Range("A1"),
"SELECT SFATURAB.BBelgeNo, SFATURAB.BTarih, SFATURAB.BCariKodu, SFATURAB.BÜnvan, CARI.VergiDairesi, CARI.VergiNumarası, SFATURAB.BToplam, SFATURAB.BKDV, SFATURAB.BYekün FROM SFATURAB INNER JOIN CARI ON SFATURAB.BCariKodu = CARI.CariKodu ORDER BY SFATURAB.BBelgeNo")
            Else
                SORGU5 = EXCELCALISMASAYFASI5.QueryTables.Add("OLEDB;" &
"Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" + My.Application.Info.DirectoryPath + "\data.mdb;",
EXCELCALISMASAYFASI5.Range("A1"),
"SELECT SFATURAB.BBelgeNo, SFATURAB.BTarih, SFATURAB.BCariKodu, SFATURAB.BÜnvan, CARI.VergiDairesi, CARI.VergiNumarası, MMM08.MATRAH08, MMM08.KDV08, MMM18.MATRAH18, MMM18.KDV18, Sum(SFATURAB.BToplam) AS ToplaBToplam, Sum(SFATURAB.BKDV) AS ToplaBKDV, Sum(SFATURAB.BYekün) AS ToplaBYekün, SFATURAB.BTipi FROM (MMM18 RIGHT JOIN (MMM08 RIGHT JOIN SFATURAB ON MMM08.[NO] = SFATURAB.BBelgeNo) ON MMM18.[NO] = SFATURAB.BBelgeNo) LEFT JOIN CARI ON SFATURAB.BCariKodu = CARI.CariKodu GROUP BY SFATURAB.BBelgeNo, SFATURAB.BTarih, SFATURAB.BCariKodu, SFATURAB.BÜnvan, CARI.VergiDairesi, CARI.VergiNumarası, MMM08.MATRAH08, MMM08.KDV08, MMM18.MATRAH18, MMM18.KDV18, SFATURAB.BTipi HAVING (((SFATURAB.BTarih) Like '" + Ay1 + "') AND ((SFATURAB.BTipi)='CARİ HESABA')) ORDER BY SFATURAB.BBelgeNo;")
            End If
            ' Refreshing in the foreground keeps the rows and the save in order.
            SORGU5.Refresh(False)
            .SaveAs(My.Application.Info.DirectoryPath + "\RAPOR\MUHASEBECI_CARI.XLS")
            EXCELAc5.Quit()
        End With
        Catch
            ' A failure here skips the completion message, although the first two files already
            ' exist.
            ExcelKapat(EXCELAc5, EXCELCALISMAKITABI5)
            Throw
        End Try
        ' This is reached only when all three blocks have saved without throwing.
        MsgBox("Dosyalar " + My.Application.Info.DirectoryPath + "\RAPOR\ klasörüne oluşturuldu.")
    End Sub

    Private Sub Rapor4_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Builds the status line from two text fields on Giris and the executable's directory, so
        ' the user can see which data.mdb the exports read from.
        Mesaj1.Text = Giris.e5.Text + " - " + Giris.e1.Text + " / Program Yolu: " + My.Application.Info.DirectoryPath
    End Sub

    ''' <summary>
    ''' Exports invoice lines rather than headers. Each SFATURAH row is joined to its SFATURAB
    ''' header by document number, and the computed HKdv is HTutar/100*HKdvOranı. For example, an
    ''' amount of 200 at rate 18 gives 36. The file is saved under the same MUHASEBECI.XLS name as
    ''' the first report from EXCEL.Click, so whichever ran last replaces the other.
    ''' </summary>
    Private Sub EXCEL2_Click(sender As Object, e As EventArgs) Handles EXCEL2.Click
        ' Maps the month to a two-digit BAy code the same way as the EXCEL.Click handler. An
        ' unmatched or blank AYLIK gives "", which exports all lines.
        Dim Ay1 As String = ""

        If AYLIK.Text = "OCAK" Then
            Ay1 = "01"
        End If
        If AYLIK.Text = "ŞUBAT" Then
            Ay1 = "02"
        End If
        If AYLIK.Text = "MART" Then
            Ay1 = "03"
        End If
        If AYLIK.Text = "NİSAN" Then
            Ay1 = "04"
        End If
        If AYLIK.Text = "MAYIS" Then
            Ay1 = "05"
        End If
        If AYLIK.Text = "HAZİRAN" Then
            Ay1 = "06"
        End If

        If AYLIK.Text = "TEMMUZ" Then
            Ay1 = "07"
        End If
        If AYLIK.Text = "AĞUSTOS" Then
            Ay1 = "08"
        End If
        If AYLIK.Text = "EYLÜL" Then
            Ay1 = "09"
        End If
        If AYLIK.Text = "EKİM" Then
            Ay1 = "10"
        End If
        If AYLIK.Text = "KASIM" Then
            Ay1 = "11"
        End If
        If AYLIK.Text = "ARALIK" Then
            Ay1 = "12"
        End If

        Dim EXCELAc As Object
        Dim EXCELCALISMAKITABI As Object, EXCELCALISMASAYFASI As Object, SORGU As Object
        EXCELAc = CreateObject("Excel.Application")
        Try
        EXCELCALISMAKITABI = EXCELAc.Workbooks.Add
        With EXCELCALISMAKITABI
            EXCELCALISMASAYFASI = .Worksheets(1)

            ' The Office2013 option chooses ACE or Jet exactly as in the header report, and the
            ' SQL is the same for both.
            If Giris.Office2013.Checked = True Then
                If Ay1 = "" Then
                    SORGU = EXCELCALISMASAYFASI.QueryTables.Add("OLEDB;" & "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source=" + My.Application.Info.DirectoryPath + "\data.mdb;",
                  EXCELCALISMASAYFASI.Range("A1"), "SELECT SFATURAH.HBelgeNo, SFATURAB.BTarih, SFATURAB.BÜnvan, SFATURAH.HStokKodu, SFATURAH.HStokAdı, SFATURAH.HKdvOranı, SFATURAH.HTutar, ([Htutar]/100)*[hkdvoranı] AS HKdv, SFATURAB.BAy, SFATURAB.BTipi  FROM SFATURAH INNER JOIN SFATURAB ON SFATURAH.HBelgeNo = SFATURAB.BBelgeNo")
                Else
                    SORGU = EXCELCALISMASAYFASI.QueryTables.Add("OLEDB;" & "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source=" + My.Application.Info.DirectoryPath + "\data.mdb;",
                    EXCELCALISMASAYFASI.Range("A1"), "SELECT SFATURAH.HBelgeNo, SFATURAB.BTarih, SFATURAB.BÜnvan, SFATURAH.HStokKodu, SFATURAH.HStokAdı, SFATURAH.HKdvOranı, SFATURAH.HTutar, ([Htutar]/100)*[hkdvoranı] AS HKdv, SFATURAB.BAy, SFATURAB.BTipi FROM SFATURAH INNER JOIN SFATURAB ON SFATURAH.HBelgeNo = SFATURAB.BBelgeNo WHERE SFATURAB.BAy='" + Ay1 + "'")
                End If
            Else
                If Ay1 = "" Then
                    SORGU = EXCELCALISMASAYFASI.QueryTables.Add("OLEDB;" & "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" + My.Application.Info.DirectoryPath + "\data.mdb;",
                    EXCELCALISMASAYFASI.Range("A1"), "SELECT SFATURAH.HBelgeNo, SFATURAB.BTarih, SFATURAB.BÜnvan, SFATURAH.HStokKodu, SFATURAH.HStokAdı, SFATURAH.HKdvOranı, SFATURAH.HTutar, ([Htutar]/100)*[hkdvoranı] AS HKdv, SFATURAB.BAy, SFATURAB.BTipi FROM SFATURAH INNER JOIN SFATURAB ON SFATURAH.HBelgeNo = SFATURAB.BBelgeNo")
                Else
                    SORGU = EXCELCALISMASAYFASI.QueryTables.Add("OLEDB;" & "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" + My.Application.Info.DirectoryPath + "\data.mdb;",
                    EXCELCALISMASAYFASI.Range("A1"), "SELECT SFATURAH.HBelgeNo, SFATURAB.BTarih, SFATURAB.BÜnvan, SFATURAH.HStokKodu, SFATURAH.HStokAdı, SFATURAH.HKdvOranı, SFATURAH.HTutar, ([Htutar]/100)*[hkdvoranı] AS HKdv, SFATURAB.BAy, SFATURAB.BTipi FROM SFATURAH INNER JOIN SFATURAB ON SFATURAH.HBelgeNo = SFATURAB.BBelgeNo WHERE SFATURAB.BAy='" + Ay1 + "'")
                End If
            End If
            ' A foreground refresh ensures the saved workbook contains the rows.
            SORGU.Refresh(False)

            .SaveAs(My.Application.Info.DirectoryPath + "\RAPOR\MUHASEBECI.XLS")
            EXCELAc.Quit()
        End With
        Catch
            ' Cleans up the hidden Excel instance and rethrows, so the Process.Start below is
            ' skipped on failure.
            ExcelKapat(EXCELAc, EXCELCALISMAKITABI)
            Throw
        End Try
        'AÇMA AŞAMASI
        Process.Start("excel.exe", """" + My.Application.Info.DirectoryPath + "\RAPOR\MUHASEBECI.XLS" + """")
    End Sub

    ' Discards the unsaved workbook, quits the hidden Excel instance and releases it.
    Private Sub ExcelKapat(ByVal uygulama As Object, ByVal kitap As Object)
        ' Close(False) closes without saving, so Excel does not stop on a save prompt for the
        ' half-built workbook.
        If kitap IsNot Nothing Then kitap.Close(False)
        ' Quits the Excel instance that was created for this one export.
        uygulama.Quit()
        ' FinalReleaseComObject brings the runtime wrapper's reference count to zero so the Excel
        ' process is not held open by .NET. The IsComObject check skips the release when the
        ' argument is not a COM wrapper.
        If System.Runtime.InteropServices.Marshal.IsComObject(uygulama) Then System.Runtime.InteropServices.Marshal.FinalReleaseComObject(uygulama)
    End Sub
End Class
