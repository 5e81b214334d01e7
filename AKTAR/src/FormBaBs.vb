' Shows a monthly per-account summary of invoice rows from the Access file DATA.mdb, using table
' SFATURAB when ComboBox1 reads "Form BS" and AFATURAB when it reads "Form BA". TARIHSUZ_Click
' fills dgsfaturalist with one row per month, account code and title for the month typed in AYLIK,
' with a document count and a summed total, largest total first. Clicking a cell in that grid
' takes the account code from column 1 and loads that account's rows for the same month into
' hareketliste. EXCEL_Click runs the same grouped query through an Excel query table, saves the
' workbook under RAPOR and opens it in Excel.
Imports System.Data.OleDb

Public Class FormBaBs

    Private Sub dgsfaturalist_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgsfaturalist.CellContentClick
        'Alınlar ve Satışlar Tablosunun Grid e Olan Sorguları
        Dim cn As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim dt As DataTable
        ' A header-row click gives RowIndex -1, and reading Item(1, -1) would fail, so it is
        ' skipped.
        If e.RowIndex < 0 Then Exit Sub
        ' The two branches differ only in table name, and the combo text must match exactly; any
        ' other text loads nothing.
        If ComboBox1.Text = "Form BS" Then
            cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            da = New OleDbDataAdapter("SELECT BCariKodu, BAçıklama, BAy, BToplam, BKDV, BYekün, BTarih FROM SFATURAB where BCariKodu=? and BAy=? ", cn)
            ' OleDb parameters are positional, so the AddWithValue order must follow the "?"
            ' order. Column 1 holds BCariKodu because the grid was bound to the grouped query
            ' (BAy, BCariKodu, BÜnvan, ...).
            da.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(dgsfaturalist.Item(1, e.RowIndex).Value))
            ' The month comes from AYLIK, not from the clicked row, so editing AYLIK after loading
            ' the grid can return no rows.
            da.SelectCommand.Parameters.AddWithValue("?", AYLIK.Text)
            cn.Open()
            ' The Finally closes the connection even when Fill throws.
            Try
                dt = New DataTable
                da.Fill(dt)
                hareketliste.DataSource = dt
            Finally
                cn.Close()
            End Try
        End If
        ' Same lookup as above, against AFATURAB.
        If ComboBox1.Text = "Form BA" Then
            cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            da = New OleDbDataAdapter("SELECT BCariKodu, BAçıklama, BAy, BToplam, BKDV, BYekün, BTarih FROM AFATURAB where BCariKodu=? and BAy=? ", cn)
            da.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(dgsfaturalist.Item(1, e.RowIndex).Value))
            da.SelectCommand.Parameters.AddWithValue("?", AYLIK.Text)
            cn.Open()
            Try
                dt = New DataTable
                da.Fill(dt)
                hareketliste.DataSource = dt
            Finally
                cn.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Nothing loads here, so both grids stay empty until TARIHSUZ is clicked.
    ''' </summary>
    Private Sub FormBaBs_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TARIHSUZ_Click(sender As Object, e As EventArgs) Handles TARIHSUZ.Click
        If ComboBox1.Text = "Form BS" Then
            Dim cnCAGRI As OleDbConnection
            Dim daCAGRI As OleDbDataAdapter
            Dim dtCAGRI As DataTable
            Dim daCAGRI2 As OleDbDataAdapter
            Dim dtCAGRI2 As DataTable
            cnCAGRI = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' HAVING tests only the grouping column BAy, so it filters like a WHERE. Grouping also
            ' by BÜnvan means one account code stored with two titles gives two rows.
            daCAGRI = New OleDbDataAdapter("SELECT BAy, BCariKodu, BÜnvan, Count(BBelgeNo) AS SayBBelgeNo, Sum(BToplam) AS ToplaBToplam FROM(SFATURAB) GROUP BY SFATURAB.BAy, SFATURAB.BCariKodu, SFATURAB.BÜnvan HAVING(((SFATURAB.BAy) = ?)) ORDER BY Sum(SFATURAB.BToplam) DESC;", cnCAGRI)
            daCAGRI.SelectCommand.Parameters.AddWithValue("?", AYLIK.Text)
            cnCAGRI.Open()
            dtCAGRI = New DataTable
            daCAGRI.Fill(dtCAGRI)
            dgsfaturalist.DataSource = dtCAGRI
            cnCAGRI.Close()
            ' This sum has no month filter, so it covers every row in the table.
            daCAGRI2 = New OleDbDataAdapter("SELECT Sum(BYekün) AS ToplamYekün FROM SFATURAB ", cnCAGRI)
            cnCAGRI.Open()
            dtCAGRI2 = New DataTable
            daCAGRI2.Fill(dtCAGRI2)
            cnCAGRI.Close()
            Dim bulundu1 As Double
            bulundu1 = dtCAGRI.Rows.Count
            ' With no groups for the month, the grid is already bound to an empty table, and
            ' KayıtSayısı and Mesaj1 keep their earlier text.
            If bulundu1 = 0 Or bulundu1 = -1 Then
                MsgBox("Veri Yok.")
                Exit Sub
            Else
                'CARİ Kayıt sayısı
                KayıtSayısı.Text = dgsfaturalist.Rows.Count
                ' The status line joins two fields from the Giris form with the program directory.
                Mesaj1.Text = Giris.e5.Text + " - " + Giris.e1.Text + " / " + "Program Yolu: " + My.Application.Info.DirectoryPath
            End If
        End If

        If ComboBox1.Text = "Form BA" Then
            Dim cnCAGRI As OleDbConnection
            Dim daCAGRI As OleDbDataAdapter
            Dim dtCAGRI As DataTable
            Dim daCAGRI2 As OleDbDataAdapter
            Dim dtCAGRI2 As DataTable
            cnCAGRI = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' Same grouped query as the Form BS branch, against AFATURAB.
            daCAGRI = New OleDbDataAdapter("SELECT BAy, BCariKodu, BÜnvan, Count(BBelgeNo) AS SayBBelgeNo, Sum(BToplam) AS ToplaBToplam FROM(AFATURAB) GROUP BY AFATURAB.BAy, AFATURAB.BCariKodu, AFATURAB.BÜnvan HAVING(((AFATURAB.BAy) = ?)) ORDER BY Sum(AFATURAB.BToplam) DESC;", cnCAGRI)
            daCAGRI.SelectCommand.Parameters.AddWithValue("?", AYLIK.Text)
            cnCAGRI.Open()
            dtCAGRI = New DataTable
            daCAGRI.Fill(dtCAGRI)
            dgsfaturalist.DataSource = dtCAGRI
            cnCAGRI.Close()
            daCAGRI2 = New OleDbDataAdapter("SELECT Sum(BYekün) AS ToplamYekün FROM AFATURAB ", cnCAGRI)
            cnCAGRI.Open()
            dtCAGRI2 = New DataTable
            daCAGRI2.Fill(dtCAGRI2)
            cnCAGRI.Close()
            Dim bulundu1 As Double
            bulundu1 = dtCAGRI.Rows.Count
            If bulundu1 = 0 Or bulundu1 = -1 Then
                MsgBox("Veri Yok.")
                Exit Sub
            Else
                'CARİ Kayıt sayısı
                KayıtSayısı.Text = dgsfaturalist.Rows.Count
                Mesaj1.Text = Giris.e5.Text + " - " + Giris.e1.Text + " / " + "Program Yolu: " + My.Application.Info.DirectoryPath
            End If
        End If
    End Sub

    Private Sub KAPAT_Click(sender As Object, e As EventArgs) Handles KAPAT.Click
        'Forumu kapatır
        Me.Close()
    End Sub

    Private Sub dgsfaturalist_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgsfaturalist.CellMouseClick
        ' Only left clicks change the selection.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            '-1 e tıklarsa işlem yapma
            If e.ColumnIndex = "-1" Or e.RowIndex = "-1" Then Exit Sub
            ' The whole row is selected first, then the clicked cell, so both show as selected.
            dgsfaturalist.Rows.Item(e.RowIndex).Selected = True
            dgsfaturalist.Item(e.ColumnIndex, e.RowIndex).Selected = True
        End If
    End Sub

    Private Sub EXCEL_Click(sender As Object, e As EventArgs) Handles EXCEL.Click
        If ComboBox1.Text = "Form BS" Then
            Dim xlbelge As Object
            Dim xlsayfa As Object
            Dim xlsorgu As Object
            Dim xlapp As Object
            ' Excel is started late-bound through COM, so Excel must be installed on the machine.
            xlapp = CreateObject("Excel.Application") 'exceli çalıştırdık
            ' With alerts off, SaveAs overwrites an existing FORMBS.XLS without prompting.
            xlapp.DisplayAlerts = False
            Try
            xlbelge = xlapp.Workbooks.Add
            xlsayfa = xlbelge.Worksheets(1)
            Dim yol As String
            ' The full path is built from the program directory, while the grid queries open the
            ' relative "DATA.mdb" from the current working directory.
            yol = My.Application.Info.DirectoryPath + "\" + "data.mdb"
            ' The query text takes no parameters here, so the month is embedded as a literal with
            ' single quotes doubled. For example, AYLIK text O'X becomes 'O''X'.
            xlsorgu = xlsayfa.QueryTables.Add _
                    ("OLEDB;Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + yol + ";", xlsayfa.Range("A1"), _
                    "SELECT BAy, BCariKodu, BÜnvan, Count(BBelgeNo) AS SayBBelgeNo, Sum(BToplam) AS ToplaBToplam FROM(SFATURAB) GROUP BY SFATURAB.BAy, SFATURAB.BCariKodu, SFATURAB.BÜnvan HAVING(((SFATURAB.BAy) = '" & Replace(AYLIK.Text, "'", "''") & "')) ORDER BY Sum(SFATURAB.BToplam) DESC;")
            ' When Office2013 is checked, a second query table using the ACE provider is added at
            ' A1, and xlsorgu now points to it, so the Refresh below runs that one.
            If Giris.Office2013.Checked Then
                xlsorgu = xlsayfa.QueryTables.Add _
                        ("OLEDB;Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + yol + ";", xlsayfa.Range("A1"), _
                        "SELECT BAy, BCariKodu, BÜnvan, Count(BBelgeNo) AS SayBBelgeNo, Sum(BToplam) AS ToplaBToplam FROM(SFATURAB) GROUP BY SFATURAB.BAy, SFATURAB.BCariKodu, SFATURAB.BÜnvan HAVING(((SFATURAB.BAy) = '" & Replace(AYLIK.Text, "'", "''") & "')) ORDER BY Sum(SFATURAB.BToplam) DESC;")
            End If
            ' Refresh(False) runs synchronously, so the rows are on the sheet before SaveAs.
            xlsorgu.Refresh(False)
            'daha sonra kaydet deyince kaydetsin
            xlbelge.SaveAs(My.Application.Info.DirectoryPath + "\" + "RAPOR\FORMBS.XLS")
            Finally
            ' Quit runs in Finally, so the hidden Excel instance closes even when the query or the
            ' save fails.
            xlapp.Quit() 'exceli kapattık
            End Try
            ' The path is wrapped in quotes so a directory with spaces reaches Excel as one
            ' argument. If an exception escapes the Try, this line is never reached.
            System.Diagnostics.Process.Start("excel.exe", """" + My.Application.Info.DirectoryPath + "\" + "RAPOR\FORMBS.XLS" + """")
        End If
        ' Mirrors the Form BS export for AFATURAB and saves to FORMBA.XLS.
        If ComboBox1.Text = "Form BA" Then
            Dim xlbelge As Object
            Dim xlsayfa As Object
            Dim xlsorgu As Object
            Dim xlapp As Object
            xlapp = CreateObject("Excel.Application") 'exceli çalıştırdık
            xlapp.DisplayAlerts = False
            Try
            xlbelge = xlapp.Workbooks.Add
            xlsayfa = xlbelge.Worksheets(1)
            Dim yol As String
            yol = My.Application.Info.DirectoryPath + "\" + "data.mdb"
            ' The first query table always uses the Jet provider, and it stays on the sheet even
            ' when the ACE one replaces it below.
            xlsorgu = xlsayfa.QueryTables.Add _
                    ("OLEDB;Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + yol + ";", xlsayfa.Range("A1"), _
                    "SELECT BAy, BCariKodu, BÜnvan, Count(BBelgeNo) AS SayBBelgeNo, Sum(BToplam) AS ToplaBToplam FROM(AFATURAB) GROUP BY AFATURAB.BAy, AFATURAB.BCariKodu, AFATURAB.BÜnvan HAVING(((AFATURAB.BAy) = '" & Replace(AYLIK.Text, "'", "''") & "')) ORDER BY Sum(AFATURAB.BToplam) DESC;")
            If Giris.Office2013.Checked Then
                xlsorgu = xlsayfa.QueryTables.Add _
                        ("OLEDB;Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + yol + ";", xlsayfa.Range("A1"), _
                        "SELECT BAy, BCariKodu, BÜnvan, Count(BBelgeNo) AS SayBBelgeNo, Sum(BToplam) AS ToplaBToplam FROM(AFATURAB) GROUP BY AFATURAB.BAy, AFATURAB.BCariKodu, AFATURAB.BÜnvan HAVING(((AFATURAB.BAy) = '" & Replace(AYLIK.Text, "'", "''") & "')) ORDER BY Sum(AFATURAB.BToplam) DESC;")
            End If
            xlsorgu.Refresh(False)
            'daha sonra kaydet deyince kaydetsin
            xlbelge.SaveAs(My.Application.Info.DirectoryPath + "\" + "RAPOR\FORMBA.XLS")
            Finally
            ' As above, Excel quits before the saved file is reopened with Process.Start.
            xlapp.Quit() 'exceli kapattık
            End Try
            System.Diagnostics.Process.Start("excel.exe", """" + My.Application.Info.DirectoryPath + "\" + "RAPOR\FORMBA.XLS" + """")
        End If


    End Sub
    
End Class
