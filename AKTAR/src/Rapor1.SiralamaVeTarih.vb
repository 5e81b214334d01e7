' Exports per-account debit and credit totals from the Access database beside the executable into
' an Excel workbook, saves it under the RAPOR folder and opens it for the user. Excel is driven
' through late-bound COM, and the balance-type box chooses which query is run.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System
Partial Public Class Rapor1
    Inherits System.Windows.Forms.Form

    Private Sub EXCEL_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXCEL.Click

        Dim oXL, oWB, oSheet, oQryTable As Object
        oXL = CreateObject("Excel.Application")
        Try
        ' Suppresses Excel prompts, so SaveAs overwrites an existing report without asking.
        oXL.DisplayAlerts = False
        oWB = oXL.Workbooks.Add
        oSheet = oWB.Worksheets(1)
        Dim myPath As String = My.Application.Info.DirectoryPath & "\data.mdb"
        ' Added whatever the balance type is; each later Add places another table at A1, and only
        ' the one last assigned to oQryTable is refreshed.
        oQryTable = oSheet.QueryTables.Add( _
                  "OLEDB;Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" _
                  & myPath & ";", oSheet.Range("A1"), _
                  "SELECT FIS_CARI.Carikodu,CARI.İsim1,Sum(FIS_CARI.Borç) AS ToplaBorç, Sum(FIS_CARI.Alacak) AS ToplaAlacak FROM FIS_CARI INNER JOIN CARI ON FIS_CARI.CariKodu = CARI.CariKodu GROUP BY FIS_CARI.CariKodu,CARI.İsim1;")
        If BakiyeTipi.Text = "Tümü" Then
            oQryTable = oSheet.QueryTables.Add( _
                  "OLEDB;Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" _
                  & myPath & ";", oSheet.Range("A1"), _
                  "SELECT FIS_CARI.Carikodu,CARI.İsim1,Sum(FIS_CARI.Borç) AS ToplaBorç, Sum(FIS_CARI.Alacak) AS ToplaAlacak FROM FIS_CARI INNER JOIN CARI ON FIS_CARI.CariKodu = CARI.CariKodu GROUP BY FIS_CARI.CariKodu,CARI.İsim1;")
        End If
        ' Keeps only accounts whose summed debit exceeds summed credit: debit 500 against credit
        ' 300 stays, while 300 against 300 drops out.
        If BakiyeTipi.Text = "Borçlular" Then
            oQryTable = oSheet.QueryTables.Add( _
                  "OLEDB;Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" _
                  & myPath & ";", oSheet.Range("A1"), _
                  "SELECT FIS_CARI.Carikodu,CARI.İsim1,Sum(FIS_CARI.Borç) AS ToplaBorç, Sum(FIS_CARI.Alacak) AS ToplaAlacak FROM FIS_CARI INNER JOIN CARI ON FIS_CARI.CariKodu = CARI.CariKodu GROUP BY FIS_CARI.CariKodu,CARI.İsim1 HAVING Sum(FIS_CARI.Borç) > Sum(FIS_CARI.Alacak);")
        End If
        ' Passing False makes the refresh run synchronously, so the rows exist before SaveAs.
        oQryTable.Refresh(False)
        oWB.SaveAs(My.Application.Info.DirectoryPath & "\RAPOR\CARI_BAKIYE_RAPORU.XLS")
        Finally
            ' Runs even when the query or save throws, closing the hidden Excel instance;
            ' Process.Start is then not reached.
            oXL.Quit()
        End Try
        ' Quotes the path so spaces in the install folder reach Excel as one argument.
        Process.Start("excel.exe", """" & My.Application.Info.DirectoryPath & "\RAPOR\CARI_BAKIYE_RAPORU.XLS" & """")
    End Sub

    ''' <summary>
    ''' Empty; the sort choice is not read by the export.
    ''' </summary>
    Private Sub SIRALAMA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SIRALAMA.SelectedIndexChanged

    End Sub

    Private Sub PrintPreviewDialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewDialog1.Load

    End Sub

    ''' <summary>
    ''' Empty; the export queries apply no date filter.
    ''' </summary>
    Private Sub Tarih1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tarih1.ValueChanged

    End Sub
End Class
