Imports System.Data
Imports System.Data.OleDb
Imports System.Math
Imports System.Text.RegularExpressions
Partial Public Class PListe
    Inherits System.Windows.Forms.Form

    Friend WithEvents KayıtSayısı As System.Windows.Forms.TextBox
    Friend WithEvents dgcarilist As System.Windows.Forms.DataGridView
    Friend WithEvents CariKodu As System.Windows.Forms.TextBox
    Friend WithEvents Cariİsmi As System.Windows.Forms.TextBox
    Friend WithEvents ÜcretGün As System.Windows.Forms.TextBox
    Friend WithEvents ÜcretAylık As System.Windows.Forms.TextBox
    Friend WithEvents BölümSec As System.Windows.Forms.ComboBox
    Friend WithEvents ÇalıştığıBölüm As System.Windows.Forms.ComboBox
    Friend WithEvents DönemSeç As System.Windows.Forms.ComboBox

    Private Sub HAREKETLERTUMU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PTumHareket.Show()
        Me.Close()
    End Sub
    Private Sub CariKodu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The relative path resolves against the current working directory, while the export uses
        ' the application directory.
        Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' This filter uses only the code prefix and ignores the department and name boxes. An
        ' empty box becomes "%", which matches every row with a code.
        Dim da As New OleDbDataAdapter("select PersonelKodu,Adı,Soyadı,Telefon1,ÜcretAylık,ÜcretGün,GünlükÇlşSaati,ÇalıştığıBölüm,TCNo from PERSONEL WHERE PersonelKodu like ? ORDER  BY Personelkodu", con)
        da.SelectCommand.Parameters.AddWithValue("?", CariKodu.Text & "%")
        con.Open()
        Dim dt As New DataTable()
        da.Fill(dt)
        Me.dgcarilist.DataSource = dt
        con.Close()
        KayıtSayısı.Text = dgcarilist.Rows.Count
    End Sub
    Private Sub Cariİsmi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim da As New OleDbDataAdapter("select PersonelKodu,Adı,Soyadı,Telefon1,ÜcretAylık,ÜcretGün,GünlükÇlşSaati,ÇalıştığıBölüm,TCNo from PERSONEL WHERE ÇalıştığıBölüm like ? AND Adı like ? ORDER BY Personelkodu", con)
        ' OleDb binds "?" parameters by position, so these must be added in the same order as the
        ' placeholders: department first, then name.
        da.SelectCommand.Parameters.AddWithValue("?", ÇalıştığıBölüm.Text & "%")
        da.SelectCommand.Parameters.AddWithValue("?", Cariİsmi.Text & "%")
        con.Open()
        Dim dt As New DataTable()
        da.Fill(dt)
        Me.dgcarilist.DataSource = dt
        con.Close()
        KayıtSayısı.Text = dgcarilist.Rows.Count
    End Sub
    Private Sub ÇalıştığıBölüm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim da As New OleDbDataAdapter("select PersonelKodu,Adı,Soyadı,Telefon1,ÜcretAylık,ÜcretGün,GünlükÇlşSaati,ÇalıştığıBölüm,TCNo from PERSONEL WHERE ÇalıştığıBölüm like ? AND Adı like ? ORDER BY Personelkodu", con)
        ' Both filter handlers run the same query, so the department and name-prefix filters
        ' always combine.
        da.SelectCommand.Parameters.AddWithValue("?", ÇalıştığıBölüm.Text & "%")
        da.SelectCommand.Parameters.AddWithValue("?", Cariİsmi.Text & "%")
        con.Open()
        Dim dt As New DataTable()
        da.Fill(dt)
        Me.dgcarilist.DataSource = dt
        con.Close()
        KayıtSayısı.Text = dgcarilist.Rows.Count
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim AppExcel As Object = CreateObject("Excel.Application")
        Dim DosyaAdı As Object = AppExcel.Workbooks.Add
        Dim xlSheet As Object = DosyaAdı.Worksheets(1)
        Dim veritabaniYolu As String = My.Application.Info.DirectoryPath.ToString + "\data.mdb"
        ' Doubling apostrophes keeps the typed text inside the SQL literal. The period is matched
        ' with Like but no added wildcard, while the department gets a trailing "%", so an empty
        ' department selects every department.
        Dim sorgu As Object = xlSheet.QueryTables.Add("OLEDB;Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & veritabaniYolu & ";", xlSheet.Range("A1"), "SELECT FIS_PER.PersonelKodu, PERSONEL.Adı, PERSONEL.Soyadı, Sum(FIS_PER.Borç) AS ToplaBorç, Sum(FIS_PER.Alacak) AS ToplaAlacak, PERSONEL.ÇalıştığıBölüm FROM FIS_PER INNER JOIN PERSONEL ON FIS_PER.PersonelKodu = PERSONEL.PersonelKodu WHERE (((FIS_PER.Dönem) Like '" & DönemSeç.Text.Replace("'", "''") & "')) GROUP BY FIS_PER.PersonelKodu, PERSONEL.Adı, PERSONEL.Soyadı, PERSONEL.ÇalıştığıBölüm HAVING (((PERSONEL.ÇalıştığıBölüm) Like '" & BölümSec.Text.Replace("'", "''") & "%'))")
        ' When this option is checked, the ACE 12.0 provider is used instead of Jet 4.0.
        If Giris.Office2013.Checked = True Then
            sorgu = xlSheet.QueryTables.Add("OLEDB;Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & veritabaniYolu & ";", xlSheet.Range("A1"), "SELECT FIS_PER.PersonelKodu, PERSONEL.Adı, PERSONEL.Soyadı, Sum(FIS_PER.Borç) AS ToplaBorç, Sum(FIS_PER.Alacak) AS ToplaAlacak, PERSONEL.ÇalıştığıBölüm FROM FIS_PER INNER JOIN PERSONEL ON FIS_PER.PersonelKodu = PERSONEL.PersonelKodu WHERE (((FIS_PER.Dönem) Like '" & DönemSeç.Text.Replace("'", "''") & "')) GROUP BY FIS_PER.PersonelKodu, PERSONEL.Adı, PERSONEL.Soyadı, PERSONEL.ÇalıştığıBölüm HAVING (((PERSONEL.ÇalıştığıBölüm) Like '" & BölümSec.Text.Replace("'", "''") & "%'))")
        End If
        ' Passing False refreshes synchronously, so the rows are on the sheet before SaveAs.
        sorgu.Refresh(False)
        DosyaAdı.SaveAs(My.Application.Info.DirectoryPath.ToString + "\RAPOR\PERSONEL_BAKIYE_OZET_RAPOR.XLS")
        AppExcel.Quit()
        ' The saved file is opened in a new Excel process after the automation instance has quit.
        System.Diagnostics.Process.Start("excel.exe", My.Application.Info.DirectoryPath.ToString + "\RAPOR\PERSONEL_BAKIYE_OZET_RAPOR.XLS")
    End Sub
End Class
