' Lists personnel cards from the Access database DATA.mdb in a grid, narrows the list as the user
' types a code or name or picks a department, and passes the clicked card's details on to the
' movements form. Each filter handler opens its own connection, fills a fresh DataTable, rebinds
' the grid and refreshes the record count. The click handler stores the chosen row in boxes that
' HAREKETLER reads, so a row must be clicked first. A separate panel builds a per-person balance
' summary in Excel from FIS_PER and PERSONEL and opens the saved workbook.
Imports System.Data
Imports System.Data.OleDb
Imports System.Math
Imports System.Text.RegularExpressions
Partial Public Class PListe
    Inherits System.Windows.Forms.Form

    Friend WithEvents KayıtSayısı As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Grid columns follow the SELECT order used below (0 code, 1 first name, 2 surname, 3 phone, 4
    ''' monthly wage, 5 daily wage, 6 daily hours, 7 department, 8 TCNo), and the click handler
    ''' reads them by these indexes.
    ''' </summary>
    Friend WithEvents dgcarilist As System.Windows.Forms.DataGridView
    Friend WithEvents CariKodu As System.Windows.Forms.TextBox
    Friend WithEvents Cariİsmi As System.Windows.Forms.TextBox
    Friend WithEvents ÜcretGün As System.Windows.Forms.TextBox
    Friend WithEvents ÜcretAylık As System.Windows.Forms.TextBox
    ''' <summary>
    ''' BölümSec and DönemSeç feed the Excel report's query, while ÇalıştığıBölüm filters the grid
    ''' together with the name box.
    ''' </summary>
    Friend WithEvents BölümSec As System.Windows.Forms.ComboBox
    Friend WithEvents ÇalıştığıBölüm As System.Windows.Forms.ComboBox
    Friend WithEvents DönemSeç As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' The personnel cards (PERSONEL), as CariListe lists the accounts; the departments fill the
    ''' department filter and the report's department box.
    ''' </summary>
    Private Sub PListe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.OZELKOD_FATURATableAdapter.Fill(Me.DATADataSet.OZELKOD_FATURA)
        ' The relative Data Source resolves against the process's current directory, whereas the
        ' Excel report builds its database path from the application folder.
        Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim da As New OleDbDataAdapter("select PersonelKodu,Adı,Soyadı,Telefon1,ÜcretAylık,ÜcretGün,GünlükÇlşSaati,ÇalıştığıBölüm,TCNo from PERSONEL ORDER BY Personelkodu", con)
        con.Open()
        Dim dt As New DataTable()
        da.Fill(dt)
        Me.dgcarilist.DataSource = dt
        con.Close()
        KayıtSayısı.Text = dgcarilist.Rows.Count
        ' Focus goes to the name box, so typing filters the list at once.
        Cariİsmi.Select()
        Mesaj1.Text = Giris.e5.Text & " - " & Giris.e1.Text & " / Program Yolu: " & My.Application.Info.DirectoryPath
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' A click on a card keeps it in the boxes below the list (code, name, surname, wages, daily
    ''' hours, department), from which KİŞİSEL HAREKETLER opens its movements.
    ''' </summary>
    Private Sub dgcarilist_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgcarilist.CellContentClick
        ' A click on the column header row arrives with RowIndex -1 and carries no card.
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        ' Convert.ToString turns DBNull cells into empty strings; the phone (3) and TCNo (8)
        ' columns are not copied.
        Seçilen1.Text = Convert.ToString(dgcarilist.Item(0, e.RowIndex).Value)
        Seçilen2.Text = Convert.ToString(dgcarilist.Item(1, e.RowIndex).Value)
        Seçilen3.Text = Convert.ToString(dgcarilist.Item(2, e.RowIndex).Value)
        ÜcretAylık.Text = Convert.ToString(dgcarilist.Item(4, e.RowIndex).Value)
        ÜcretGün.Text = Convert.ToString(dgcarilist.Item(5, e.RowIndex).Value)
        saat.Text = Convert.ToString(dgcarilist.Item(6, e.RowIndex).Value)
        Bölüm.Text = Convert.ToString(dgcarilist.Item(7, e.RowIndex).Value)
    End Sub

    Private Sub HAREKETLER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HAREKETLER.Click
        ' An empty code means no row has been clicked since the form opened.
        If Seçilen1.Text = "" Then
            MsgBox("Personel kart seçiniz.")
            Exit Sub
        End If
        ' The boxes on PHareket are filled before Show, so the values are already there when that
        ' form appears.
        PHareket.PersonelKodu.Text = Seçilen1.Text
        PHareket.Adı.Text = Seçilen2.Text
        PHareket.Soyadı.Text = Seçilen3.Text
        PHareket.ÜcretAylık.Text = ÜcretAylık.Text
        PHareket.ÜcretGün.Text = ÜcretGün.Text
        PHareket.saat.Text = saat.Text
        PHareket.Bölüm.Text = Bölüm.Text
        PHareket.Show()
        Me.Close()
    End Sub

    Private Sub ROZET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ROZET.Click
        ' Panel4 holds the balance report's filters and its Rapor and Excel buttons; İptal hides it.
        Panel4.Visible = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Panel4.Visible = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        PrintPreviewDialog1.Document = PrintDocument1
        ' Both dialogs share PrintDocument1's PrinterSettings, so a printer chosen in the print
        ' dialog also applies to the preview.
        PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings
        ' A zoom of 1 shows the preview at 100 percent.
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintPreviewDialog1.WindowState = FormWindowState.Maximized
            PrintPreviewDialog1.ShowDialog()
        End If
    End Sub

    Private Sub HAREKETLERTUMU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HAREKETLERTUMU.Click
        PTumHareket.Show()
        Me.Close()
    End Sub
    Private Sub CariKodu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CariKodu.TextChanged
        Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim da As New OleDbDataAdapter("select PersonelKodu,Adı,Soyadı,Telefon1,ÜcretAylık,ÜcretGün,GünlükÇlşSaati,ÇalıştığıBölüm,TCNo from PERSONEL WHERE PersonelKodu like ? ORDER  BY Personelkodu", con)
        ' OleDb parameters are positional, so the "?" name is ignored. The code is matched as a
        ' prefix: "P1" becomes LIKE 'P1%', and an empty box becomes '%', which matches every
        ' non-null code. This filter ignores the department and name boxes.
        da.SelectCommand.Parameters.AddWithValue("?", CariKodu.Text & "%")
        con.Open()
        Dim dt As New DataTable()
        da.Fill(dt)
        Me.dgcarilist.DataSource = dt
        con.Close()
        KayıtSayısı.Text = dgcarilist.Rows.Count
    End Sub
    Private Sub Cariİsmi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cariİsmi.TextChanged
        Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim da As New OleDbDataAdapter("select PersonelKodu,Adı,Soyadı,Telefon1,ÜcretAylık,ÜcretGün,GünlükÇlşSaati,ÇalıştığıBölüm,TCNo from PERSONEL WHERE ÇalıştığıBölüm like ? AND Adı like ? ORDER BY Personelkodu", con)
        ' The values must be added in the same order as the placeholders: department first, then
        ' name. For example, department "Dep" and name "Al" give LIKE 'Dep%' AND LIKE 'Al%'. Cards
        ' with a null department or name never match, even when both boxes are empty.
        da.SelectCommand.Parameters.AddWithValue("?", ÇalıştığıBölüm.Text & "%")
        da.SelectCommand.Parameters.AddWithValue("?", Cariİsmi.Text & "%")
        con.Open()
        Dim dt As New DataTable()
        da.Fill(dt)
        Me.dgcarilist.DataSource = dt
        con.Close()
        KayıtSayısı.Text = dgcarilist.Rows.Count
    End Sub
    ''' <summary>
    ''' This runs the same query as the name handler, so both filters apply whichever one changes.
    ''' </summary>
    Private Sub ÇalıştığıBölüm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÇalıştığıBölüm.SelectedIndexChanged
        Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim da As New OleDbDataAdapter("select PersonelKodu,Adı,Soyadı,Telefon1,ÜcretAylık,ÜcretGün,GünlükÇlşSaati,ÇalıştığıBölüm,TCNo from PERSONEL WHERE ÇalıştığıBölüm like ? AND Adı like ? ORDER BY Personelkodu", con)
        da.SelectCommand.Parameters.AddWithValue("?", ÇalıştığıBölüm.Text & "%")
        da.SelectCommand.Parameters.AddWithValue("?", Cariİsmi.Text & "%")
        con.Open()
        Dim dt As New DataTable()
        da.Fill(dt)
        Me.dgcarilist.DataSource = dt
        con.Close()
        KayıtSayısı.Text = dgcarilist.Rows.Count
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim AppExcel As Object = CreateObject("Excel.Application")
        Try
        ' With alerts off, SaveAs overwrites an existing report file without asking.
        AppExcel.DisplayAlerts = False
        Dim DosyaAdı As Object = AppExcel.Workbooks.Add
        Dim xlSheet As Object = DosyaAdı.Worksheets(1)
        Dim veritabaniYolu As String = My.Application.Info.DirectoryPath + "\data.mdb"
        ' The period must match DönemSeç exactly unless the user types a wildcard, while the
        ' department is matched as a prefix in HAVING. Single quotes are doubled so they stay
        ' inside the SQL literals. Borç and Alacak are summed per person.
        Dim sorgu As Object = xlSheet.QueryTables.Add("OLEDB;Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & veritabaniYolu & ";", xlSheet.Range("A1"), "SELECT FIS_PER.PersonelKodu, PERSONEL.Adı, PERSONEL.Soyadı, Sum(FIS_PER.Borç) AS ToplaBorç, Sum(FIS_PER.Alacak) AS ToplaAlacak, PERSONEL.ÇalıştığıBölüm FROM FIS_PER INNER JOIN PERSONEL ON FIS_PER.PersonelKodu = PERSONEL.PersonelKodu WHERE (((FIS_PER.Dönem) Like '" & DönemSeç.Text.Replace("'", "''") & "')) GROUP BY FIS_PER.PersonelKodu, PERSONEL.Adı, PERSONEL.Soyadı, PERSONEL.ÇalıştığıBölüm HAVING (((PERSONEL.ÇalıştığıBölüm) Like '" & BölümSec.Text.Replace("'", "''") & "%'))")
        ' When this box is checked, the query table that gets refreshed and saved is the one using
        ' the ACE provider instead of Jet.
        If Giris.Office2013.Checked = True Then
            sorgu = xlSheet.QueryTables.Add("OLEDB;Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & veritabaniYolu & ";", xlSheet.Range("A1"), "SELECT FIS_PER.PersonelKodu, PERSONEL.Adı, PERSONEL.Soyadı, Sum(FIS_PER.Borç) AS ToplaBorç, Sum(FIS_PER.Alacak) AS ToplaAlacak, PERSONEL.ÇalıştığıBölüm FROM FIS_PER INNER JOIN PERSONEL ON FIS_PER.PersonelKodu = PERSONEL.PersonelKodu WHERE (((FIS_PER.Dönem) Like '" & DönemSeç.Text.Replace("'", "''") & "')) GROUP BY FIS_PER.PersonelKodu, PERSONEL.Adı, PERSONEL.Soyadı, PERSONEL.ÇalıştığıBölüm HAVING (((PERSONEL.ÇalıştığıBölüm) Like '" & BölümSec.Text.Replace("'", "''") & "%'))")
        End If
        ' Refresh(False) waits until the rows have arrived, so SaveAs writes the filled sheet.
        sorgu.Refresh(False)
        ' The RAPOR folder must already exist under the program folder; otherwise SaveAs throws.
        DosyaAdı.SaveAs(My.Application.Info.DirectoryPath + "\RAPOR\PERSONEL_BAKIYE_OZET_RAPOR.XLS")
        Finally
            ' Quit runs even when building or saving the report fails, so the hidden Excel
            ' instance is shut down.
            AppExcel.Quit()
        End Try
        ' This line is reached only when the save succeeded. The path is wrapped in quotes so
        ' folders with spaces open correctly in a new Excel window.
        System.Diagnostics.Process.Start("excel.exe", """" + My.Application.Info.DirectoryPath + "\RAPOR\PERSONEL_BAKIYE_OZET_RAPOR.XLS" + """")
    End Sub
End Class
