''' <summary>
''' Lists the stock slip records of the FIS_STOK table in DATA.mdb, filters them as the user types,
''' opens an entry dialog preset with the next slip number, opens an edit form on double-click and
''' exports to Excel. Each handler opens its own Jet OLE DB connection, fills a fresh DataTable,
''' closes the connection and rebinds dgstokfislist, so whichever filter ran last fully replaces the
''' grid's contents. After every rebind, KayıtSayısı shows the grid's row count.
''' </summary>
Public Class FisStokListe

    ''' <summary>
    ''' Giris is shown before this form closes.
    ''' </summary>
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()


    End Sub

    
    Private Sub FisStokListe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The data source is a relative file name, so it resolves against the process's current
        ' directory, while the Excel export builds an absolute path from the application folder.
        Dim baglanbur As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
       
        Dim kayittablosu As DataTable
        ' Newest dates come first in the initial list.
        Dim dataadaptörüm As New System.Data.OleDb.OleDbDataAdapter("select BelgeTürü,Fişno,Tarih,StokKodu,StokAdı,Açıklama,Giren,Çıkan,Tutar from FIS_STOK ORDER BY Tarih DESC  ", baglanbur)




        baglanbur.Open()

        kayittablosu = New DataTable
        dataadaptörüm.Fill(kayittablosu)

        dgstokfislist.DataSource = kayittablosu

        baglanbur.Close()
        KayıtSayısı.Text = dgstokfislist.Rows.Count
    End Sub

    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click

        Dim baglanbur As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The first query gives the highest existing StokFişi number and the second fetches every
        ' StokFişi row so they can be counted.
        Dim dataadaptörüm As New System.Data.OleDb.OleDbDataAdapter("select max (Fişno) from FIS_STOK where BelgeTürü='StokFişi'", baglanbur)
        Dim dataadaptörüm2 As New System.Data.OleDb.OleDbDataAdapter("select * from FIS_STOK where BelgeTürü='StokFişi' ", baglanbur)
        Dim Fiş As Double
        Dim kayittablosu2 As DataTable

        Dim kayittablosu As DataTable



        baglanbur.Open()

        kayittablosu2 = New DataTable
        kayittablosu = New DataTable
        dataadaptörüm.Fill(kayittablosu2)
        dataadaptörüm2.Fill(kayittablosu)

        baglanbur.Close()
        ' An aggregate without GROUP BY still yields one row when no slips exist, so the branch is
        ' chosen by the row count of the second query, not by the MAX result.
        Fiş = kayittablosu.Rows.Count
        If Fiş = 0 Or Fiş <= 0 Then
            ' With no StokFişi rows yet, numbering starts at 90001.
            FisStokEkle.FişNo.Text = "90001"
            FisStokEkle.StokKodu.Text = ""
            FisStokEkle.StokAdı.Text = ""
            FisStokEkle.Tarih.Text = ""
            FisStokEkle.İşlemTipi.Text = "Stok Fişi"
            FisStokEkle.Açıklama.Text = ""
            FisStokEkle.Giren.Text = ""
            FisStokEkle.Çıkan.Text = ""
            FisStokEkle.Tutar.Text = ""
            FisStokEkle.BelgeTürü.Text = "StokFişi"
            ' Açıklama ends up as "Stok Fişi", since this later assignment overrides the blank one
            ' above it.
            FisStokEkle.Açıklama.Text = "Stok Fişi"
            ' ShowDialog blocks until FisStokEkle closes.
            FisStokEkle.ShowDialog()

        Else
            ' The MAX value is converted through its string form to Integer.
            Dim kond3 As Integer = kayittablosu2.Rows(0).ItemArray(0).ToString
            Dim kond4 As Integer = kond3 + 1
            ' Format pads to at least five digits: a maximum of 90001 gives 90002 and "90002", and
            ' a maximum of 42 gives 43 and "00043".
            Dim kod3 = Format(kond4, "00000")
            FisStokEkle.FişNo.Text = kod3
            FisStokEkle.StokKodu.Text = ""
            FisStokEkle.StokAdı.Text = ""
            FisStokEkle.Tarih.Text = ""
            FisStokEkle.İşlemTipi.Text = "Stok Fişi"
            FisStokEkle.Açıklama.Text = ""
            FisStokEkle.Giren.Text = ""
            FisStokEkle.Çıkan.Text = ""
            FisStokEkle.Tutar.Text = ""
            FisStokEkle.BelgeTürü.Text = "StokFişi"
            FisStokEkle.Açıklama.Text = "Stok Fişi"
            FisStokEkle.ShowDialog()
        End If

    End Sub

    Private Sub dgcarifislist_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgstokfislist.CellDoubleClick

        ' RowIndex is -1 for the column header, which has no slip to open.
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim baglanbur As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' OLE DB binds ? markers by position, so the parameter name passed below is only a label.
        Dim dataadaptörüm As New System.Data.OleDb.OleDbDataAdapter("select * from FIS_STOK where Fişno=? ", baglanbur)
        ' Column 1 is Fişno as long as the grid's columns follow the order of the SELECT lists
        ' used for binding.
        dataadaptörüm.SelectCommand.Parameters.AddWithValue("@Fisno", dgstokfislist.Item(1, e.RowIndex).Value)
        Dim kayittablosu As DataTable
        Dim bulunanSayisi As Double

        baglanbur.Open()

        kayittablosu = New DataTable
        dataadaptörüm.Fill(kayittablosu)

        baglanbur.Close()

        bulunanSayisi = kayittablosu.Rows.Count
        If bulunanSayisi = 0 Or bulunanSayisi = -1 Then
            MsgBox(dgstokfislist.Item(1, e.RowIndex).Value & " Kodlu Stok kart bulunamadı.")

        Else

            ' Only the first column of the first matching row is passed, and FisStokDegistir opens
            ' non-modally.
            FisStokDegistir.FişNo.Text = kayittablosu.Rows(0).ItemArray(0).ToString
            FisStokDegistir.Show()
        End If
    End Sub

    Private Sub dgcarifislist_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgstokfislist.CellMouseClick

        If e.Button = MouseButtons.Left Then
            ' Index -1 means a header cell, and VB converts the string "-1" for the comparison.
            If e.ColumnIndex = "-1" Or e.RowIndex = "-1" Then
                Exit Sub
            Else
                ' Selecting the row and then the clicked cell highlights the whole row while the
                ' click targets that cell.
                dgstokfislist.Rows(e.RowIndex).Selected = True
                dgstokfislist.Item(e.ColumnIndex, e.RowIndex).Selected = True

            End If
        End If

    End Sub

    
    Private Sub Tarih_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tarih.TextChanged

        Dim baglanbur As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim dataadaptörüm As New System.Data.OleDb.OleDbDataAdapter("select BelgeTürü,Fişno,Tarih,StokKodu,StokAdı,Açıklama,Giren,Çıkan,Tutar from FIS_STOK where Tarih like ? ", baglanbur)
        ' The appended % makes this a prefix match on Tarih, so an empty box matches every
        ' non-null date, and other filter boxes are ignored.
        dataadaptörüm.SelectCommand.Parameters.AddWithValue("@Tarih", Tarih.Text + "%")
        Dim kayittablosu As DataTable

        baglanbur.Open()

        kayittablosu = New DataTable
        dataadaptörüm.Fill(kayittablosu)

        dgstokfislist.DataSource = kayittablosu

        baglanbur.Close()
        KayıtSayısı.Text = dgstokfislist.Rows.Count
    End Sub

    Private Sub FişNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FişNo.TextChanged

        Dim baglanbur As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim dataadaptörüm As New System.Data.OleDb.OleDbDataAdapter("select BelgeTürü,Fişno,Tarih,StokKodu,StokAdı,Açıklama,Giren,Çıkan,Tutar from FIS_STOK where FişNo like ? ", baglanbur)
        ' FişNo is matched by prefix, so typing "900" lists every slip whose number starts with
        ' 900.
        dataadaptörüm.SelectCommand.Parameters.AddWithValue("@FisNo", FişNo.Text + "%")
        Dim kayittablosu As DataTable

        baglanbur.Open()

        kayittablosu = New DataTable
        dataadaptörüm.Fill(kayittablosu)

        dgstokfislist.DataSource = kayittablosu

        baglanbur.Close()
        KayıtSayısı.Text = dgstokfislist.Rows.Count
    End Sub

    Private Sub StokKodu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StokKodu.TextChanged

        Dim baglanbur As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim dataadaptörüm As New System.Data.OleDb.OleDbDataAdapter("select BelgeTürü,Fişno,Tarih,StokKodu,StokAdı,Açıklama,Giren,Çıkan,Tutar from FIS_STOK where StokKodu like ? ", baglanbur)
        ' Only the StokKodu box is applied, and the other filters are dropped from the grid.
        dataadaptörüm.SelectCommand.Parameters.AddWithValue("@StokKodu", StokKodu.Text + "%")
        Dim kayittablosu As DataTable

        baglanbur.Open()

        kayittablosu = New DataTable
        dataadaptörüm.Fill(kayittablosu)

        dgstokfislist.DataSource = kayittablosu

        baglanbur.Close()
        KayıtSayısı.Text = dgstokfislist.Rows.Count
    End Sub

    Private Sub Stokİsmi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stokİsmi.TextChanged
        Dim baglanbur As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Name and type are filtered together, and the two ? markers bind in the order the
        ' parameters are added, name first and then type.
        Dim dataadaptörüm As New System.Data.OleDb.OleDbDataAdapter("select BelgeTürü,Fişno,Tarih,StokKodu,StokAdı,Açıklama,Giren,Çıkan,Tutar from FIS_STOK where StokAdı like ? and belgetürü like ? ", baglanbur)
        dataadaptörüm.SelectCommand.Parameters.AddWithValue("@StokAdi", Stokİsmi.Text + "%")
        dataadaptörüm.SelectCommand.Parameters.AddWithValue("@BelgeTuru", TURU.Text + "%")
        Dim kayittablosu As DataTable

        baglanbur.Open()

        kayittablosu = New DataTable
        dataadaptörüm.Fill(kayittablosu)

        dgstokfislist.DataSource = kayittablosu

        baglanbur.Close()
        KayıtSayısı.Text = dgstokfislist.Rows.Count
    End Sub

    Private Sub EXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXCEL.Click
        ' The Excel objects are late bound through COM, so member names are resolved only at run
        ' time.
        Dim XlObj, XlBook, XlSheet
        Dim veritabani As String

        XlObj = CreateObject("Excel.Application")
        ' Turning alerts off keeps SaveAs from prompting when FIS_STOK.XLS already exists.
        XlObj.DisplayAlerts = False
        Try
        XlBook = XlObj.Workbooks.Add
        XlSheet = XlBook.Worksheets(1)
        veritabani = My.Application.Info.DirectoryPath + "\data.mdb"
        ' This query is built as literal SQL with single quotes doubled, and it uses the same name
        ' and type filters as the grid but returns every column.
        With XlSheet.QueryTables.Add("OLEDB;Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + veritabani + ";", XlSheet.Range("A1"), "Select * from FIS_STOK where StokAdı like '" + Replace(Stokİsmi.Text, "'", "''") + "%' and belgetürü like '" + Replace(TURU.Text, "'", "''") + "%' ")
            ' Refresh(False) runs the query synchronously, so the sheet is filled before SaveAs
            ' writes it into the RAPOR folder under the application directory.
            .Refresh(False) : XlBook.SaveAs(My.Application.Info.DirectoryPath + "\RAPOR\FIS_STOK.XLS")
        End With
        Finally
            ' Quit runs even when a step above throws, and the exception then propagates before
            ' the workbook would be opened.
            XlObj.Quit()
        End Try
        ' The saved file is reopened in a new Excel process for the user.
        System.Diagnostics.Process.Start("excel.exe", My.Application.Info.DirectoryPath + "\RAPOR\FIS_STOK.XLS")
    End Sub

    
    ''' <summary>
    ''' Changing the type reruns the same combined query as the name box, so both selections stay
    ''' applied together.
    ''' </summary>
    Private Sub TURU_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TURU.SelectedIndexChanged
        Dim baglanbur As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim dataadaptörüm As New System.Data.OleDb.OleDbDataAdapter("select BelgeTürü,Fişno,Tarih,StokKodu,StokAdı,Açıklama,Giren,Çıkan,Tutar from FIS_STOK where StokAdı like ? and belgetürü like ? ", baglanbur)
        dataadaptörüm.SelectCommand.Parameters.AddWithValue("@StokAdi", Stokİsmi.Text + "%")
        dataadaptörüm.SelectCommand.Parameters.AddWithValue("@BelgeTuru", TURU.Text + "%")
        Dim kayittablosu As DataTable

        baglanbur.Open()

        kayittablosu = New DataTable
        dataadaptörüm.Fill(kayittablosu)

        dgstokfislist.DataSource = kayittablosu

        baglanbur.Close()
        KayıtSayısı.Text = dgstokfislist.Rows.Count
    End Sub

    Private Sub dgstokfislist_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgstokfislist.CellContentClick

    End Sub
End Class
