''' <summary>
''' Lists the records of the FIS_PER table in DATA.mdb in a grid, ordered by Tarih and fişno, and
''' narrows the list as the user types in one of three search boxes, each running its own prefix
''' LIKE query and updating the record count. On load, the date range is set to the whole working
''' year taken from Giris.e5. The Excel button builds a worksheet query over a fixed database path,
''' using the Bölüm filter and the shown date range. It then saves the workbook to a fixed report
''' path and opens it in Excel.
''' </summary>
Public Class PTumHareket

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click

        ' Brings the PListe form back before this one closes.
        PListe.Show()
        Me.Close()

    End Sub

    Private Sub PTumHareket_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Without a working year, loading stops here, so the date boxes, grid and record count
        ' stay empty.
        If Giris.e5.Text = "" Then
            MsgBox("Parametreler>Firma Paramreler>Çalışma Yılı alanını doldurunuz.")
            Exit Sub
        End If

        ' For example, a year of 2024 gives a range of 01.01.2024 to 31.12.2024.
        Tarih11.Text = "01.01." & Giris.e5.Text
        Tarih22.Text = "31.12." & Giris.e5.Text

        Dim conn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim daFisPer As New System.Data.OleDb.OleDbDataAdapter("select * from FIS_PER ORDER BY Tarih,fişno", conn)
        Dim dtFisPer As New DataTable
        conn.Open()
        daFisPer.Fill(dtFisPer)
        Me.dgcarilist.DataSource = dtFisPer
        conn.Close()
        ' ARAMA YAPARKEN KAYIT SAYISI
        KayıtSayısı.Text = dgcarilist.Rows.Count
        Mesaj1.Text = Giris.e5.Text & " - " & Giris.e1.Text & " / " & "Program Yolu: " & My.Application.Info.DirectoryPath

    End Sub


    Private Sub Bölüm_TextChanged(sender As Object, e As EventArgs) Handles Bölüm.TextChanged


        Dim conn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim daFisPer As New System.Data.OleDb.OleDbDataAdapter("select * from FIS_PER where ÇlşBölüm like ? ORDER BY Tarih,fişno", conn)
        ' The trailing % makes this a prefix match. Each search box filters on its own column
        ' only, so the box typed in last decides the list and the other two are ignored.
        daFisPer.SelectCommand.Parameters.AddWithValue("?", Bölüm.Text & "%")

        Dim dtFisPer As New DataTable
        conn.Open()
        daFisPer.Fill(dtFisPer)
        Me.dgcarilist.DataSource = dtFisPer
        conn.Close()
        KayıtSayısı.Text = dgcarilist.Rows.Count

    End Sub

    Private Sub CariKodu_TextChanged(sender As Object, e As EventArgs) Handles CariKodu.TextChanged

        Dim conn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim daFisPer As New System.Data.OleDb.OleDbDataAdapter("select * from FIS_PER where PersonelKodu like ? ORDER BY Tarih,fişno", conn)
        daFisPer.SelectCommand.Parameters.AddWithValue("?", CariKodu.Text & "%")

        Dim dtFisPer As New DataTable
        conn.Open()
        daFisPer.Fill(dtFisPer)
        Me.dgcarilist.DataSource = dtFisPer
        conn.Close()
        KayıtSayısı.Text = dgcarilist.Rows.Count

    End Sub

    Private Sub Cariİsmi_TextChanged(sender As Object, e As EventArgs) Handles Cariİsmi.TextChanged

        Dim conn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim daFisPer As New System.Data.OleDb.OleDbDataAdapter("select * from FIS_PER where Adı like ? ORDER BY Tarih,fişno", conn)
        daFisPer.SelectCommand.Parameters.AddWithValue("?", Cariİsmi.Text & "%")

        Dim dtFisPer As New DataTable
        conn.Open()
        daFisPer.Fill(dtFisPer)
        Me.dgcarilist.DataSource = dtFisPer
        conn.Close()
        KayıtSayısı.Text = dgcarilist.Rows.Count

    End Sub


    Private Sub EXCEL_Click(sender As Object, e As EventArgs) Handles EXCEL.Click

        ' These COM references are declared before the Try so that the Finally block can release
        ' whichever of them were set.
        Dim xlApp, xlBook, raport, raport2 As Object

        Dim AyBas, YılBas, GünBas, GünSon, YılSon, AySon As String

        Dim tarihMetni As String
        Dim SabitVt As String
        SabitVt = "c:\MIBELIO\data.mdb"


        xlApp = CreateObject("Excel.Application")
        Try
        xlApp.DisplayAlerts = False
        xlBook = xlApp.Workbooks.Add
        raport = xlBook.Worksheets(1)


        tarihMetni = Tarih11.Value()
        ' The date text is split by character position as day.month.year: "05.03.2024" gives
        ' GünBas 05, AyBas 03 and YılBas 2024.
        GünBas = Mid(tarihMetni, 1, 2)
        AyBas = Mid(tarihMetni, 4, 2)
        YılBas = Mid(tarihMetni, 7, 4)

        tarihMetni = Tarih22.Value()
        GünSon = Mid(tarihMetni, 1, 2)
        AySon = Mid(tarihMetni, 4, 2)
        YılSon = Mid(tarihMetni, 7, 4)

        ' Apostrophes in Bölüm are doubled so the text stays inside the SQL string. Jet date
        ' literals put the month first, so the example above becomes #03/05/2024#.
        raport2 = raport.QueryTables.Add("OLEDB;Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & SabitVt & ";", raport.Range("A1"), "select * from FIS_PER where ÇlşBölüm like '" & Replace(Bölüm.Text, "'", "''") & "%' and (((FIS_PER.Tarih)>=#" & AyBas & "/" & GünBas & "/" & YılBas & "#)) and  (((FIS_PER.Tarih)<=#" & AySon & "/" & GünSon & "/" & YılSon & "#)) ORDER BY Tarih,fişno")


        ' With Office2013 checked, a second query table using the ACE provider is added at A1 and
        ' replaces raport2. Only that one is refreshed below, and the Jet one stays on the sheet
        ' unfilled.
        If Giris.Office2013.Checked = True Then
            raport2 = raport.QueryTables.Add("OLEDB;Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & SabitVt & ";", raport.Range("A1"), "select * from FIS_PER where ÇlşBölüm like '" & Replace(Bölüm.Text, "'", "''") & "%' and (((FIS_PER.Tarih)>=#" & AyBas & "/" & GünBas & "/" & YılBas & "#)) and  (((FIS_PER.Tarih)<=#" & AySon & "/" & GünSon & "/" & YılSon & "#)) ORDER BY Tarih,fişno")

        End If


        ' Refresh(False) waits for the query to finish, so the rows are in the sheet before SaveAs
        ' runs.
        raport2.Refresh(False) 'Sorga içeri verileri atıyor.


        xlBook.SaveAs("C:\MIBELIO\RAPOR\PERTUMHAREKET.XLS")

        Finally
            ' Quit and the releases run even when an earlier step fails. The objects are released
            ' in reverse order of creation, ending with the application.
            xlApp.Quit()
            ComBırak(raport2)
            ComBırak(raport)
            ComBırak(xlBook)
            ComBırak(xlApp)
        End Try

        ' This opens the saved file in a separate Excel process, after the automation instance has
        ' quit.
        Process.Start("excel.exe", "C:\MIBELIO\RAPOR\PERTUMHAREKET.XLS")

    End Sub

    Private Sub ComBırak(ByVal nesne As Object)
        ' Skips Nothing, as raport2 would be if an error occurred before it was assigned, and
        ' skips any object that is not a COM object.
        If nesne IsNot Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(nesne) Then
            System.Runtime.InteropServices.Marshal.ReleaseComObject(nesne)
        End If
    End Sub
End Class
