''' <summary>
''' Lists records of the FIS_CARI table from the DATA.mdb Access database in the dgcarifislist grid,
''' and lets the user filter that list, open a record and export it. Every handler opens its own Jet
''' OLE DB connection, fills a fresh DataTable and rebinds the grid, so whichever filter ran last
''' decides what the grid shows; only Tipi and Tarih are applied together. The add button works out
''' the next voucher number and prepares the FisCariEkle form, while a double click passes the
''' chosen number to FisCariDegistir. The Excel export reruns the Tipi/Tarih query through a
''' worksheet query table and saves the result under the RAPOR folder.
''' </summary>
Public Class FisCariListe

    ''' <summary>
    ''' Returns to the Giris form before closing this one.
    ''' </summary>
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()
    End Sub

    Private Sub FisCariListe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The relative Data Source is resolved against the process's current directory, unlike the
        ' export, which builds the path from the application folder.
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Newest numbers come first. Every query bound to the grid selects these eight columns in
        ' this order, so column 0 is always Fişno, which the double-click handler relies on.
        Dim KOMUT As New OleDb.OleDbDataAdapter("select Fişno,Tarih,CariKodu,İsim1,Açıklama,Borç,Alacak,Vade from FIS_CARI ORDER BY FişNo DESC", baglanti)
        Dim Tablo As DataTable
        baglanti.Open()
        Tablo = New DataTable
        KOMUT.Fill(Tablo)
        dgcarifislist.DataSource = Tablo
        baglanti.Close()
        KayıtSayısı.Text = dgcarifislist.Rows.Count
    End Sub

    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Two reads are made: the maximum Fişno for numbering, and the whole table, whose row
        ' count only decides whether the table is empty.
        Dim KOMUT2 As New OleDb.OleDbDataAdapter("select max (Fişno) from FIS_CARI ", baglanti)
        Dim Tablo2 As DataTable
        Dim KOMUT As New OleDb.OleDbDataAdapter("select * from FIS_CARI ", baglanti)
        Dim Tablo As DataTable
        baglanti.Open()
        Tablo2 = New DataTable
        Tablo = New DataTable
        KOMUT2.Fill(Tablo2)
        KOMUT.Fill(Tablo)
        baglanti.Close()
        Dim sayac As Double
        sayac = Tablo.Rows.Count
        ' An empty table starts numbering at 00001. Both branches otherwise reset the same
        ' FisCariEkle fields, defaulting İşlemTipi to Nakit and BelgeTürü to Cari Fiş, and show
        ' the form modally, so this handler waits until it closes.
        If sayac = 0 Or sayac <= 0 Then
            FisCariEkle.FişNo.Text = "00001"
            FisCariEkle.CariKodu.Text = ""
            FisCariEkle.İsim1.Text = ""
            FisCariEkle.Tarih.Text = ""
            FisCariEkle.İşlemTipi.Text = "Nakit"
            FisCariEkle.Açıklama.Text = ""
            FisCariEkle.Borç.Text = ""
            FisCariEkle.Alacak.Text = ""
            FisCariEkle.BelgeTürü.Text = "Cari Fiş"
            FisCariEkle.ShowDialog()
        Else

            ' The maximum is converted to Integer, so it must be numeric. For example, a maximum
            ' of 00041 becomes 41, then 42, formatted as 00042. The five-digit padding keeps the
            ' text order and numeric order of numbers the same up to 99999.
            Dim bir As Integer = Tablo2.Rows(0).ItemArray(0).ToString
            Dim bir2 As Integer
            bir2 = bir + 1
            Dim iki As String
            iki = (Format(bir2, "00000"))
            FisCariEkle.FişNo.Text = iki
            FisCariEkle.CariKodu.Text = ""
            FisCariEkle.İsim1.Text = ""
            FisCariEkle.Tarih.Text = ""
            FisCariEkle.İşlemTipi.Text = "Nakit"
            FisCariEkle.Açıklama.Text = ""
            FisCariEkle.Borç.Text = ""
            FisCariEkle.Alacak.Text = ""
            FisCariEkle.BelgeTürü.Text = "Cari Fiş"
            FisCariEkle.ShowDialog()
        End If
    End Sub

    Private Sub dgcarifislist_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgcarifislist.CellDoubleClick
        ' Header row clicks carry RowIndex -1 and are ignored.
        If e.RowIndex = -1 Then Exit Sub
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KOMUT As New OleDb.OleDbDataAdapter("select * from FIS_CARI where Fişno=? ", baglanti)
        ' Column 0 holds Fişno in every grid query. The OLE DB provider binds ? placeholders by
        ' position, so the parameter name has no effect.
        KOMUT.SelectCommand.Parameters.AddWithValue("@Fisno", Convert.ToString(dgcarifislist(0, e.RowIndex).Value))
        Dim Tablo As DataTable
        baglanti.Open()
        Tablo = New DataTable
        KOMUT.Fill(Tablo)
        baglanti.Close()
        Dim a As Double
        a = Tablo.Rows.Count
        ' Shows a message if no row matches, for example if it was deleted after the list was
        ' loaded. Otherwise only the number is passed to FisCariDegistir, which is shown
        ' non-modally.
        If a = 0 Or a = -1 Then
            MsgBox(" Kodlu cari kart bulunamadı.")
        Else
            FisCariDegistir.FişNo.Text = Tablo.Rows(0).ItemArray(0).ToString
            FisCariDegistir.Show()
        End If
    End Sub

    Private Sub dgcarifislist_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgcarifislist.CellMouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Clicks on row or column headers report -1 and are skipped. Otherwise the whole row
            ' is selected along with the clicked cell.
            If e.ColumnIndex = "-1" Or e.RowIndex = "-1" Then Exit Sub
            dgcarifislist.Rows(e.RowIndex).Selected = True
            dgcarifislist(e.ColumnIndex, e.RowIndex).Selected = True
        End If
    End Sub


    Private Sub Tarih_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tarih.TextChanged
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Shared with Tipi_SelectedIndexChanged: both boxes filter together using substring
        ' matches, and parameters must be added in the order of the ? marks. An empty box becomes
        ' %%, which matches every non-null value.
        Dim KOMUT As New OleDb.OleDbDataAdapter("select Fişno,Tarih,CariKodu,İsim1,Açıklama,Borç,Alacak,Vade from FIS_CARI WHERE BelgeTürü like ? and tarih like ? ORDER BY FişNo DESC", baglanti)
        KOMUT.SelectCommand.Parameters.AddWithValue("@BelgeTuru", "%" + Tipi.Text + "%")
        KOMUT.SelectCommand.Parameters.AddWithValue("@Tarih", "%" + Tarih.Text + "%")
        Dim Tablo As DataTable
        baglanti.Open()
        Tablo = New DataTable
        KOMUT.Fill(Tablo)
        dgcarifislist.DataSource = Tablo
        baglanti.Close()
    End Sub
    Private Sub FişNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FişNo.TextChanged
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Prefix match on the typed number, with no ORDER BY and no other filters. The previous
        ' result is replaced, not narrowed.
        Dim KOMUT As New OleDb.OleDbDataAdapter("select Fişno,Tarih,CariKodu,İsim1,Açıklama,Borç,Alacak,Vade from FIS_CARI where FişNo like ? ", baglanti)
        KOMUT.SelectCommand.Parameters.AddWithValue("@FisNo", FişNo.Text + "%")
        Dim Tablo As DataTable
        baglanti.Open()
        Tablo = New DataTable
        KOMUT.Fill(Tablo)
        dgcarifislist.DataSource = Tablo
        baglanti.Close()
    End Sub
    Private Sub CariKodu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CariKodu.TextChanged
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Prefix match on the account code, replacing any earlier filter.
        Dim KOMUT As New OleDb.OleDbDataAdapter("select Fişno,Tarih,CariKodu,İsim1,Açıklama,Borç,Alacak,Vade from FIS_CARI where CariKodu like ? ", baglanti)
        KOMUT.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text + "%")
        Dim Tablo As DataTable
        baglanti.Open()
        Tablo = New DataTable
        KOMUT.Fill(Tablo)
        dgcarifislist.DataSource = Tablo
        baglanti.Close()
    End Sub
    Private Sub Cariİsmi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cariİsmi.TextChanged
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Prefix match on İsim1, replacing any earlier filter.
        Dim KOMUT As New OleDb.OleDbDataAdapter("select Fişno,Tarih,CariKodu,İsim1,Açıklama,Borç,Alacak,Vade from FIS_CARI where İsim1 like ? ", baglanti)
        KOMUT.SelectCommand.Parameters.AddWithValue("@Isim1", Cariİsmi.Text + "%")
        Dim Tablo As DataTable
        baglanti.Open()
        Tablo = New DataTable
        KOMUT.Fill(Tablo)
        dgcarifislist.DataSource = Tablo
        baglanti.Close()
    End Sub

    Private Sub AYLIK_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AYLIK.SelectedIndexChanged
        Dim descar As String = ""
        ' Maps a Turkish month name to a dot plus a two-digit month; for example, MART gives .03.
        ' A name outside the list leaves descar empty, and only EKİM is compared after trimming.
        If AYLIK.Text = "OCAK" Then descar = ".01"
        If AYLIK.Text = "ŞUBAT" Then descar = ".02"
        If AYLIK.Text = "MART" Then descar = ".03"
        If AYLIK.Text = "NİSAN" Then descar = ".04"
        If AYLIK.Text = "MAYIS" Then descar = ".05"
        If AYLIK.Text = "HAZİRAN" Then descar = ".06"
        If AYLIK.Text = "TEMMUZ" Then descar = ".07"
        If AYLIK.Text = "AĞUSTOS" Then descar = ".08"
        If AYLIK.Text = "EYLÜL" Then descar = ".09"
        If Trim(AYLIK.Text) = "EKİM" Then descar = ".10"
        If AYLIK.Text = "KASIM" Then descar = ".11"
        If AYLIK.Text = "ARALIK" Then descar = ".12"

        ' cari fiş  listesi
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' descar is placed straight into the SQL text. It can only be one of the fixed strings or
        ' empty; an empty value turns the pattern into %%, so every row with a Tarih is listed.
        ' The match depends on the month appearing after a dot inside the Tarih text.
        Dim KOMUT1 As New OleDb.OleDbDataAdapter("select Fişno,Tarih,CariKodu,İsim1,Açıklama,Borç,Alacak,Vade from FIS_CARI WHERE Tarih like '%" + descar + "%' ORDER BY FişNo DESC", baglanti)
        Dim Tablo1 As DataTable
        baglanti.Open()
        Tablo1 = New DataTable
        KOMUT1.Fill(Tablo1)
        dgcarifislist.DataSource = Tablo1
        baglanti.Close()
        KayıtSayısı.Text = dgcarifislist.Rows.Count
    End Sub

    Private Sub EXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXCEL.Click
        Dim ExcelUyg As Object
        Dim ExcelKitap As Object = Nothing
        Dim ExcelSayfa As Object = Nothing
        Dim DizinYol As String

        ' Excel is driven through late-bound COM, so member names are checked only at run time and
        ' Excel must be installed.
        ExcelUyg = CreateObject("Excel.Application")
        ' Suppresses prompts such as the overwrite question when SaveAs replaces an existing
        ' FISCARI.XLS.
        ExcelUyg.DisplayAlerts = False
        Try
        ExcelKitap = ExcelUyg.Workbooks.Add

        ExcelSayfa = ExcelKitap.Worksheets(1)
        ' Excel opens the database itself, so it needs a full path rather than the relative name
        ' used elsewhere.
        DizinYol = My.Application.Info.DirectoryPath + "\data.mdb"

        ' The query is built by concatenation, so single quotes in Tipi and Tarih are doubled to
        ' keep them inside the literals. The filter matches the on-screen Tipi/Tarih filter.
        With ExcelSayfa.QueryTables.Add("OLEDB;Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & DizinYol & ";", ExcelSayfa.Range("A1"), "select Fişno,Tarih,CariKodu,İsim1,Açıklama,Borç,Alacak,Vade from FIS_CARI WHERE BelgeTürü like '%" + Replace(Tipi.Text, "'", "''") + "%' and tarih like '%" + Replace(Tarih.Text, "'", "''") + "%' ORDER BY FişNo DESC")
            ' False makes the refresh synchronous, so rows are in the sheet before SaveAs runs.
            .Refresh(False)
        End With
        ' The RAPOR folder must already exist under the application directory.
        ExcelKitap.SaveAs(My.Application.Info.DirectoryPath + "\RAPOR\FISCARI.XLS")
        Finally
            ' Quit and release run even if an earlier step throws. The sheet and workbook are
            ' released before the application object, and the Nothing checks cover a failure that
            ' happens before they were assigned.
            ExcelUyg.Quit()
            If ExcelSayfa IsNot Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(ExcelSayfa) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(ExcelSayfa)
            If ExcelKitap IsNot Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(ExcelKitap) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(ExcelKitap)
            If System.Runtime.InteropServices.Marshal.IsComObject(ExcelUyg) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(ExcelUyg)
        End Try
        ' Reached only when the Try block completed without an exception; opens the saved file in
        ' a new Excel process.
        System.Diagnostics.Process.Start("excel.exe", My.Application.Info.DirectoryPath + "\RAPOR\FISCARI.XLS")
    End Sub

    ''' <summary>
    ''' Runs the same query as Tarih_TextChanged and also refreshes the record count label.
    ''' </summary>
    Private Sub Tipi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tipi.SelectedIndexChanged
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KOMUT As New OleDb.OleDbDataAdapter("select Fişno,Tarih,CariKodu,İsim1,Açıklama,Borç,Alacak,Vade from FIS_CARI WHERE BelgeTürü like ? and tarih like ? ORDER BY FişNo DESC", baglanti)
        KOMUT.SelectCommand.Parameters.AddWithValue("@BelgeTuru", "%" + Tipi.Text + "%")
        KOMUT.SelectCommand.Parameters.AddWithValue("@Tarih", "%" + Tarih.Text + "%")
        Dim Tablo As DataTable
        baglanti.Open()
        Tablo = New DataTable
        KOMUT.Fill(Tablo)
        dgcarifislist.DataSource = Tablo
        baglanti.Close()
        KayıtSayısı.Text = dgcarifislist.Rows.Count
    End Sub
End Class
