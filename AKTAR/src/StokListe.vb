' Lists stock items with their remaining quantity (entries minus exits summed from FIS_STOK) in a
' grid, and refilters that grid as the user types a code, name or barcode prefix. Double-clicking
' a row reloads the full STOK record by its code and fills the StokEkle form. The add button fills
' the same form with blank defaults and a starting code. Each database handler opens its own Jet
' connection to DATA.mdb, fills a fresh DataTable and closes the connection, so handlers share no
' data state. Other buttons print price labels, export the list through Excel, pass the clicked
' row to FStokFisWin, or switch to other forms.
Imports GenCode128
Imports System.Drawing.Printing
Public Class StokListe
    ''' <summary>
    ''' Runs when the form opens and fills the grid with the unfiltered list, newest codes first. It
    ''' then focuses the name filter and shows the values from the Giris form and the program folder
    ''' in the status text.
    ''' </summary>
    Private Sub stok_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The data source is a relative path, so DATA.mdb is resolved against the current working
        ' directory, not the program folder.
        Dim baglanti_data As New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim TABLO As DataTable
        ' The RIGHT JOIN keeps stock cards that have no FIS_STOK movements. Those rows get a null
        ' Kalan instead of being dropped. Every descriptive column must appear in GROUP BY so that
        ' Sum can collapse the movements to one row per item.
        Dim adaptar As New Data.OleDb.OleDbDataAdapter("SELECT STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1, STOK.Fiyat2, STOK.Fiyat3, STOK.Fiyat4,STOK.Barkodu,STOK.GrupKodu, Sum([Giren]-[Çıkan]) AS Kalan FROM FIS_STOK RIGHT JOIN STOK ON FIS_STOK.StokKodu = STOK.StokKodu GROUP BY STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1, STOK.Fiyat2, STOK.Fiyat3, STOK.Fiyat4,STOK.Barkodu,STOK.GrupKodu ORDER BY Stok.Stokkodu DESC;", baglanti_data)
        baglanti_data.Open()
        TABLO = New DataTable
        adaptar.Fill(TABLO)
        dgstoklist.DataSource = TABLO
        baglanti_data.Close()
        ' The count shown is taken from the grid after binding, so it matches what the user sees.
        KayıtSayısı.Text = dgstoklist.Rows.Count
        Stokİsmi.Select()
        Mesaj1.Text = Giris.e5.Text & " - " & Giris.e1.Text & " / Program Yolu: " & My.Application.Info.DirectoryPath
    End Sub
    Private Sub KAPAT_Click(sender As Object, e As EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Prepares StokEkle for a new card and opens it modally. The code field depends on whether
    ''' STOK already has rows.
    ''' </summary>
    Private Sub EKLE_Click(sender As Object, e As EventArgs) Handles EKLE.Click
        Dim baglanti As New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim TABLO, TABLO2 As DataTable
        ' Returns a single row whose only column is the largest StokKodu. On codes stored as text
        ' this is a text comparison, so "S0010" ranks above "S0009".
        Dim adaptarx As New Data.OleDb.OleDbDataAdapter("select max (stokkodu) from STOK ", baglanti)
        ' Used only for its row count, to tell an empty table from a populated one.
        Dim adaptar As New Data.OleDb.OleDbDataAdapter("select * from STOK ", baglanti)
        baglanti.Open()
        TABLO = New DataTable
        TABLO2 = New DataTable
        adaptarx.Fill(TABLO)
        adaptar.Fill(TABLO2)
        baglanti.Close()
        Dim SAY As Double = TABLO2.Rows.Count
        ' With no stock cards at all, the form starts at the code "S0001".
        If SAY = 0 Then
            StokEkle.StokKodu.Text = "S0001"
            StokEkle.Stokİsmi.Text = ""
            ' Group fields default to "-" and the four prices to "0", so that StokEkle never opens
            ' with empty group or price boxes.
            StokEkle.GrupKodu.Text = "-"
            StokEkle.GrupAdı.Text = "-"
            StokEkle.Birim.Text = ""
            StokEkle.KDVOranı.Text = ""
            StokEkle.KDVTipi.Text = ""
            StokEkle.Fiyat1.Text = "0"
            StokEkle.Fiyat2.Text = "0"
            StokEkle.Fiyat3.Text = "0"
            StokEkle.Fiyat4.Text = "0"
            StokEkle.Barkodu.Text = ""
            ' The placeholder image is relative to the working directory, unlike the per-item
            ' pictures, which use the program folder.
            StokEkle.Resim.ImageLocation = ".\resim_yok.jpg"
            StokEkle.ShowDialog()
            StokEkle.StokKodu.Select()
        Else
            ' With existing cards, the code box is filled with the current maximum code taken from
            ' the first column of the max query.
            StokEkle.StokKodu.Text = TABLO.Rows(0).ItemArray(0).ToString
            StokEkle.Stokİsmi.Text = ""
            StokEkle.GrupKodu.Text = "-"
            StokEkle.GrupAdı.Text = "-"
            StokEkle.Birim.Text = ""
            StokEkle.KDVOranı.Text = ""
            StokEkle.KDVTipi.Text = ""
            StokEkle.Fiyat1.Text = "0"
            StokEkle.Fiyat2.Text = "0"
            StokEkle.Fiyat3.Text = "0"
            StokEkle.Fiyat4.Text = "0"
            StokEkle.Barkodu.Text = ""
            StokEkle.Resim.ImageLocation = ".\resim_yok.jpg"
            StokEkle.ShowDialog()
            StokEkle.StokKodu.Select()
        End If
    End Sub
    ''' <summary>
    ''' Opens the full stock card for the double-clicked row. Header clicks arrive with RowIndex -1
    ''' and are ignored.
    ''' </summary>
    Private Sub dgstoklist_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgstoklist.CellDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim baglanti As New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim adaptar As New Data.OleDb.OleDbDataAdapter("select * from STOK where Stokkodu=? ", baglanti)
        ' Column 0 is StokKodu in every query that binds this grid, so the lookup works whichever
        ' filter last filled it. An empty cell becomes "" and then matches no card.
        adaptar.SelectCommand.Parameters.AddWithValue("?", If(dgstoklist.Item(0, e.RowIndex).Value, ""))
        baglanti.Open()
        Dim TABLO As New DataTable
        adaptar.Fill(TABLO)
        baglanti.Close()
        Dim SAY As Double = TABLO.Rows.Count
        ' Zero rows means the code was not found; the message is shown and the form stays closed.
        If SAY = 0 Or SAY = -1 Then
            MsgBox(" Kodlu stok kartı bulunamadı.")
        Else
            StokEkle.GrupKodu.Text = "-"
            ' The ItemArray indexes follow the column order of STOK as returned by select *: 0
            ' code, 1 group code, 2 group name, 3 name, 4 unit, 5 VAT rate, 6 VAT type, 7–10
            ' prices, 11 barcode. Reordering the table's columns would shift every field here.
            StokEkle.StokKodu.Text = TABLO.Rows(0).ItemArray(0).ToString
            StokEkle.GrupKodu.Text = TABLO.Rows(0).ItemArray(1).ToString
            ' An empty group code is shown as "SEÇİNİZ" instead of a blank box.
            If TABLO.Rows(0).ItemArray(1).ToString = "" Then
                StokEkle.GrupKodu.Text = "SEÇİNİZ"
            End If
            StokEkle.GrupAdı.Text = "SEÇİNİZ"
            StokEkle.GrupAdı.Text = TABLO.Rows(0).ItemArray(2).ToString
            StokEkle.Stokİsmi.Text = TABLO.Rows(0).ItemArray(3).ToString
            StokEkle.Birim.Text = TABLO.Rows(0).ItemArray(4).ToString
            StokEkle.KDVOranı.Text = TABLO.Rows(0).ItemArray(5).ToString
            StokEkle.KDVTipi.Text = TABLO.Rows(0).ItemArray(6).ToString
            StokEkle.Fiyat1.Text = TABLO.Rows(0).ItemArray(7).ToString
            StokEkle.Fiyat2.Text = TABLO.Rows(0).ItemArray(8).ToString
            StokEkle.Fiyat3.Text = TABLO.Rows(0).ItemArray(9).ToString
            StokEkle.Fiyat4.Text = TABLO.Rows(0).ItemArray(10).ToString
            StokEkle.Barkodu.Text = TABLO.Rows(0).ItemArray(11).ToString
            ' The picture is looked up as RESIM\<code>.JPG in the program's folder, where the scan is saved.
            StokEkle.Resim.ImageLocation = My.Application.Info.DirectoryPath & "\RESIM\" & TABLO.Rows(0).ItemArray(0).ToString & ".JPG"
            StokEkle.ShowDialog()
        End If
    End Sub
    Private Sub Anamenü_Click(sender As Object, e As EventArgs)
        Giris.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Refilters the grid as the code box changes. This query leaves out GrupKodu, so after
    ''' filtering the grid has one column fewer than after loading, and its rows are sorted
    ''' ascending by code.
    ''' </summary>
    Private Sub StokKodu_TextChanged(sender As Object, e As EventArgs) Handles StokKodu.TextChanged
        Dim baglanti_data As New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim TABLO As DataTable
        Dim adaptar As New Data.OleDb.OleDbDataAdapter("SELECT STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1, STOK.Fiyat2, STOK.Fiyat3, STOK.Fiyat4,STOK.Barkodu, Sum([Giren]-[Çıkan]) AS Kalan FROM FIS_STOK RIGHT JOIN STOK ON FIS_STOK.StokKodu = STOK.StokKodu WHERE stok.StokKodu like ? GROUP BY STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1, STOK.Fiyat2, STOK.Fiyat3, STOK.Fiyat4,STOK.Barkodu ORDER BY Stok.Stokkodu;", baglanti_data)
        ' The typed text plus "%" makes a prefix match. For example, "S00" matches "S0001" and
        ' "S0042". An empty box gives "%", which brings back every card.
        adaptar.SelectCommand.Parameters.AddWithValue("?", StokKodu.Text & "%")
        baglanti_data.Open()
        TABLO = New DataTable
        adaptar.Fill(TABLO)
        dgstoklist.DataSource = TABLO
        baglanti_data.Close()
    End Sub
    ''' <summary>
    ''' Same refilter as the code search, but on a name prefix, with results sorted by name.
    ''' </summary>
    Private Sub Stokİsmi_TextChanged(sender As Object, e As EventArgs) Handles Stokİsmi.TextChanged
        Dim baglanti_data As New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim TABLO As DataTable
        Dim adaptar As New Data.OleDb.OleDbDataAdapter("SELECT STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1, STOK.Fiyat2, STOK.Fiyat3, STOK.Fiyat4,STOK.Barkodu, Sum([Giren]-[Çıkan]) AS Kalan FROM FIS_STOK RIGHT JOIN STOK ON FIS_STOK.StokKodu = STOK.StokKodu WHERE stok.Stokİsmi like ? GROUP BY STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1, STOK.Fiyat2, STOK.Fiyat3, STOK.Fiyat4,STOK.Barkodu ORDER BY Stok.Stokİsmi;", baglanti_data)
        adaptar.SelectCommand.Parameters.AddWithValue("?", Stokİsmi.Text & "%")
        baglanti_data.Open()
        TABLO = New DataTable
        adaptar.Fill(TABLO)
        dgstoklist.DataSource = TABLO
        baglanti_data.Close()
    End Sub
    ''' <summary>
    ''' Showing the preview raises PrintDocument1's PrintPage handler, which does all the drawing.
    ''' </summary>
    Private Sub ETİKET_Click(sender As Object, e As EventArgs) Handles ETİKET.Click
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized
        PrintPreviewDialog1.ShowDialog()
    End Sub
    ''' <summary>
    ''' Draws price labels for the stock cards whose group code is the fixed value 'x' onto a single
    ''' page. HasMorePages is never set, so only the first 21 rows are printed. The rows are laid
    ''' out in three columns of at most seven labels, each label 150 units tall.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim FONT_ADI As String = "Tahoma"
        Dim FONT_BOYU As Integer = "16"
        Dim i As Integer
        Dim MAL_ROW, BASLIK_ROW As Integer
        BASLIK_ROW = 0
        Dim YAZI_BAŞLIK As String
        Dim x As New StringFormat()
        x.Alignment = StringAlignment.Far
        Dim baglanti_evraklar As New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The database is queried again on each page render, so the preview always reflects the
        ' current prices.
        Dim adaptar_evraklar As New Data.OleDb.OleDbDataAdapter("SELECT Stokİsmi,Fiyat1 FROM stok where grupkodu='x'", baglanti_evraklar)
        baglanti_evraklar.Open()
        Dim TABLO_evraklar As New DataTable
        adaptar_evraklar.Fill(TABLO_evraklar)
        baglanti_evraklar.Close()
        Dim SAY As Integer = TABLO_evraklar.Rows.Count
        ' With no matching cards, a message is shown and nothing is drawn, which leaves a blank
        ' preview page.
        If SAY = 0 Or SAY = -1 Then
            MsgBox("Hareket bulunamadı.")
            Exit Sub
        Else

            MAL_ROW = 0

            YAZI_BAŞLIK = 0
            ' The first column takes min(SAY, 7) rows. For SAY = 10, rows 1–7 go here and rows
            ' 8–10 go to the second column.
            If SAY <= 7 Then
                YAZI_BAŞLIK = SAY
            End If
            If SAY > 7 Then
                YAZI_BAŞLIK = 7
            End If
            For i = 1 To YAZI_BAŞLIK
                Dim DEGER1, DEGER11 As String
                Dim DEGER2 As String
                Dim DEGER1son As String
                DEGER11 = TABLO_evraklar.Rows(i - 1).ItemArray(0).ToString
                ' A name is split into two lines of 22 characters each. A 30-character name
                ' becomes characters 1–22 and 23–30. Anything past character 44 is not drawn.
                DEGER1 = Mid(DEGER11, 1, 22)
                DEGER2 = Mid(DEGER11, 23, 22)
                Dim FİYAT As Double
                FİYAT = TABLO_evraklar.Rows(i - 1).ItemArray(1).ToString
                Dim FİYAT_soncas As Double = CType(FİYAT, Double)
                ' "N2" gives two decimals with group separators in the current culture, so a price
                ' of 1234.5 shows as "1,234.50" under an English culture.
                DEGER1son = FİYAT_soncas.ToString("N2")
                ' Each label stacks two name lines at offsets 70 and 90, the price in a larger
                ' font at 110, and a small italic caption at 50, all shifted down by MAL_ROW.
                e.Graphics.DrawString(DEGER1, New Font(FONT_ADI, 14, FontStyle.Regular), New SolidBrush(Color.Black), 5, 70 + MAL_ROW)
                e.Graphics.DrawString(DEGER2, New Font(FONT_ADI, 14, FontStyle.Regular), New SolidBrush(Color.Black), 5, 90 + MAL_ROW)
                e.Graphics.DrawString(DEGER1son & " TL.", New Font(FONT_ADI, 20, FontStyle.Regular), New SolidBrush(Color.Black), 65, 110 + MAL_ROW)
                e.Graphics.DrawString("Renrenia Tar.Koop.", New Font(FONT_ADI, 8, FontStyle.Italic), New SolidBrush(Color.Black), 125, 50 + MAL_ROW)
                ' Moving down 150 per label gives seven labels at y offsets 0 to 900 in each
                ' column.
                MAL_ROW += 150
                BASLIK_ROW += i
            Next i
            ' The second column (rows 8–14) starts again at the top with MAL_ROW reset, and is
            ' shifted right to x = 270.
            If SAY > 7 Then
                MAL_ROW = 0
                Dim DEGERx As String
                DEGERx = 0


                If SAY <= 14 Then
                    DEGERx = SAY

                End If
                If SAY > 14 Then
                    DEGERx = 14
                End If
                ' For SAY = 10, DEGERx is 10, so i runs 8, 9, 10 and reads rows 7–9 of the table.
                For i = 8 To DEGERx
                    Dim DEGER1, DEGER11 As String
                    Dim DEGER2 As String
                    Dim DEGER1son As String
                    DEGER11 = TABLO_evraklar.Rows(i - 1).ItemArray(0).ToString
                    DEGER1 = Mid(DEGER11, 1, 22)
                    DEGER2 = Mid(DEGER11, 23, 22)
                    Dim FİYAT As Double
                    FİYAT = TABLO_evraklar.Rows(i - 1).ItemArray(1).ToString
                    Dim FİYAT_soncas As Double = CType(FİYAT, Double)
                    DEGER1son = FİYAT_soncas.ToString("N2")
                    e.Graphics.DrawString(DEGER1, New Font(FONT_ADI, 14, FontStyle.Regular), New SolidBrush(Color.Black), 270, 70 + MAL_ROW)
                    e.Graphics.DrawString(DEGER2, New Font(FONT_ADI, 14, FontStyle.Regular), New SolidBrush(Color.Black), 270, 90 + MAL_ROW)
                    e.Graphics.DrawString(DEGER1son & " TL.", New Font(FONT_ADI, 20, FontStyle.Regular), New SolidBrush(Color.Black), 330, 110 + MAL_ROW)
                    e.Graphics.DrawString("Renrenia Tar.Koop.", New Font(FONT_ADI, 8, FontStyle.Italic), New SolidBrush(Color.Black), 390, 50 + MAL_ROW)
                    MAL_ROW += 150
                    BASLIK_ROW += i
                Next i
            End If
            ' The third column (rows 15–21) sits at x = 540 with the same reset and spacing.
            If SAY > 14 Then
                MAL_ROW = 0
                Dim DEGERx As String
                DEGERx = 0
                If SAY <= 21 Then
                    DEGERx = SAY
                End If
                If SAY > 21 Then
                    DEGERx = 21
                End If
                For i = 15 To DEGERx
                    Dim DEGER1, DEGER11 As String
                    Dim DEGER2 As String
                    Dim DEGER1son As String
                    DEGER11 = TABLO_evraklar.Rows(i - 1).ItemArray(0).ToString
                    DEGER1 = Mid(DEGER11, 1, 22)
                    DEGER2 = Mid(DEGER11, 23, 22)
                    Dim FİYAT As Double
                    FİYAT = TABLO_evraklar.Rows(i - 1).ItemArray(1).ToString
                    Dim FİYAT_soncas As Double = CType(FİYAT, Double)
                    DEGER1son = FİYAT_soncas.ToString("N2")
                    e.Graphics.DrawString(DEGER1, New Font(FONT_ADI, 14, FontStyle.Regular), New SolidBrush(Color.Black), 540, 70 + MAL_ROW)
                    e.Graphics.DrawString(DEGER2, New Font(FONT_ADI, 14, FontStyle.Regular), New SolidBrush(Color.Black), 540, 90 + MAL_ROW)
                    e.Graphics.DrawString(DEGER1son & " TL.", New Font(FONT_ADI, 20, FontStyle.Regular), New SolidBrush(Color.Black), 600, 110 + MAL_ROW)
                    e.Graphics.DrawString("Renrenia Tar.Koop.", New Font(FONT_ADI, 8, FontStyle.Italic), New SolidBrush(Color.Black), 660, 50 + MAL_ROW)
                    MAL_ROW += 150
                    BASLIK_ROW += i
                Next i
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exports the stock list to RAPOR\STOK.XLS in the program folder through Excel automation,
    ''' then opens the saved file in Excel.
    ''' </summary>
    Private Sub EXCEL_Click(sender As Object, e As EventArgs) Handles EXCEL.Click
        Dim ExcelApp, ExcelBook As Object
        Dim SORGU, wsname As Object
        Dim NEREDE As String
        ExcelApp = CreateObject("Excel.Application")
        ' Suppresses Excel's prompts, so SaveAs replaces an existing STOK.XLS without asking.
        ExcelApp.DisplayAlerts = False
        Try
        ExcelBook = ExcelApp.Workbooks.Add
        wsname = ExcelBook.Worksheets(1)
        ' The query runs inside the Excel process, so the database is given by full path from the
        ' program folder rather than the relative DATA.mdb used elsewhere.
        NEREDE = My.Application.Info.DirectoryPath & "\" & "data.mdb"
        SORGU = wsname.QueryTables.Add("OLEDB;Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & NEREDE & ";", wsname.Range("A1"), "SELECT STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1, STOK.Fiyat2, STOK.Fiyat3, STOK.Fiyat4, Sum([Giren]-[Çıkan]) AS Kalan FROM FIS_STOK RIGHT JOIN STOK ON FIS_STOK.StokKodu = STOK.StokKodu GROUP BY STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1, STOK.Fiyat2, STOK.Fiyat3, STOK.Fiyat4 ORDER BY Stok.Stokkodu DESC;")
        ' When the Office2013 box on Giris is checked, the query table is built with the ACE
        ' provider instead of Jet.
        If Giris.Office2013.Checked = True Then
            SORGU = wsname.QueryTables.Add("OLEDB;Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & NEREDE & ";", wsname.Range("A1"), "SELECT STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1, STOK.Fiyat2, STOK.Fiyat3, STOK.Fiyat4, Sum([Giren]-[Çıkan]) AS Kalan FROM FIS_STOK RIGHT JOIN STOK ON FIS_STOK.StokKodu = STOK.StokKodu GROUP BY STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1, STOK.Fiyat2, STOK.Fiyat3, STOK.Fiyat4 ORDER BY Stok.Stokkodu DESC;")
        End If
        ' Passing False makes the refresh run in the foreground, so the rows are in the sheet
        ' before SaveAs writes the file.
        SORGU.Refresh(False)
        ExcelBook.SaveAs(My.Application.Info.DirectoryPath & "\" & "RAPOR\STOK.XLS")
        Finally
        ' Quits Excel even if building or saving the workbook throws, so no hidden Excel process
        ' is left running. Any exception still propagates, and then the saved file is not opened.
        ExcelApp.Quit()
        End Try
        System.Diagnostics.Process.Start("excel.exe", My.Application.Info.DirectoryPath & "\" & "RAPOR\STOK.XLS")
    End Sub
    ''' <summary>
    ''' Same prefix refilter, on the barcode, sorted by code.
    ''' </summary>
    Private Sub Barkodu_TextChanged(sender As Object, e As EventArgs) Handles Barkodu.TextChanged
        Dim baglanti_data As New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim TABLO As DataTable
        Dim adaptar As New Data.OleDb.OleDbDataAdapter("SELECT STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1, STOK.Fiyat2, STOK.Fiyat3, STOK.Fiyat4,STOK.Barkodu, Sum([Giren]-[Çıkan]) AS Kalan FROM FIS_STOK RIGHT JOIN STOK ON FIS_STOK.StokKodu = STOK.StokKodu WHERE stok.Barkodu like ? GROUP BY STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1, STOK.Fiyat2, STOK.Fiyat3, STOK.Fiyat4,STOK.Barkodu ORDER BY Stok.Stokkodu;", baglanti_data)
        adaptar.SelectCommand.Parameters.AddWithValue("?", Barkodu.Text & "%")
        baglanti_data.Open()
        TABLO = New DataTable
        adaptar.Fill(TABLO)
        dgstoklist.DataSource = TABLO
        baglanti_data.Close()
    End Sub
    Private Sub SANALIZ_Click(sender As Object, e As EventArgs) Handles SANALIZ.Click
        StokAnaliz.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Remembers the clicked row for the HAREKETLER button. Column 0 holds the code; column 3 is
    ''' whichever field sits fourth in the grid's current query.
    ''' </summary>
    Private Sub dgstoklist_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgstoklist.CellContentClick
        ' CELLE TIKLAYINCA SEÇİLEN 1 DEĞERİNİ ALIYOR
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Seçilen1.Text = dgstoklist.Item(0, e.RowIndex).Value
        Seçilen2.Text = dgstoklist.Item(3, e.RowIndex).Value
    End Sub

    ''' <summary>
    ''' Hands the remembered code and the Seçilen2 value to FStokFisWin before opening it modally.
    ''' If no cell has been clicked yet, these are whatever the two text boxes already hold.
    ''' </summary>
    Private Sub HAREKETLER_Click(sender As Object, e As EventArgs) Handles HAREKETLER.Click
        FStokFisWin.StokKodu.Text = Seçilen1.Text
        FStokFisWin.StokAdı.Text = Seçilen2.Text
        FStokFisWin.ShowDialog()
    End Sub

    Private Sub ROZET_Click(sender As Object, e As EventArgs) Handles ROZET.Click
        ' Only toggles Panel4; ROZET opens it and Button3 hides it again.
        Panel4.Visible = True
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Panel4.Visible = False
    End Sub

    ''' <summary>
    ''' GTABLO, SANALIZ, BARKOD_ETIKET and KAPAT all show the other form first and then close this
    ''' one.
    ''' </summary>
    Private Sub GTABLO_Click(sender As Object, e As EventArgs) Handles GTABLO.Click
        GelirTablosu.Show()
        Me.Close()
    End Sub

    Private Sub BARKOD_ETIKET_Click(sender As Object, e As EventArgs) Handles BARKOD_ETIKET.Click
        BarkodPrint.Show()
        Me.Close()
    End Sub
End Class
