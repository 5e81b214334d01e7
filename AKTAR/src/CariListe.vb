' Shows the CARI records from DATA.mdb in the dgcarilist grid and lets the user filter them, open
' one in the CariEkle dialog to edit or add, move on to CariHareket for the selected code, or
' export the whole table to Excel. Each handler opens its own OleDb connection, fills a new
' DataTable and rebinds the grid. So the most recent filter replaces the earlier one, and
' KayıtSayısı is recounted from the grid each time. A single click on a cell stores that row's
' code and name in Seçilen1 and Seçilen2, and HAREKETLER reads them, so a row has to be clicked
' before it is used.
Imports System.Data.OleDb
Public Class CariListe
    Private Sub cari_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The data source is a relative file name, so Jet looks for it in the process's current
        ' directory, while the Excel export builds a full path from the program folder.
        Dim oledbBaglantim As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & "DATA.mdb")
        Dim tablo As DataTable
        ' Newest, highest codes come first, and the column list is the same as in the filter
        ' queries, so the grid keeps the same layout after filtering.
        Dim tabloAdaptoru As New OleDbDataAdapter("select CariKodu,İsim1,İsim2,Telefon,İlçe,İl,İlgili1 from CARI ORDER BY Carikodu DESC", oledbBaglantim)
        oledbBaglantim.Open()
        tablo = New DataTable
        tabloAdaptoru.Fill(tablo)
        dgcarilist.DataSource = (tablo)
        oledbBaglantim.Close()
        KayıtSayısı.Text = dgcarilist.Rows.Count
        ' Putting focus in the name box lets the user start a name filter by typing right away.
        Cariİsmi.Select()

        Mesaj1.Text = Giris.e5.Text & " - " & Giris.e1.Text & " / Program Yolu: " & My.Application.Info.DirectoryPath

    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        ' Giris is shown again before this form closes, so the user goes back to it.
        Giris.Show()
        Me.Close()
    End Sub

    Private Sub Anamenü_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Giris.Show()
        Me.Close()
    End Sub

    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        Dim oledbBaglantim As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & "DATA.mdb")
        Dim tablo2, tablo As DataTable
        ' The first query only gives the highest code, used to prefill the field. The second reads
        ' the whole table just to count its rows.
        Dim tabloAdaptoru As New OleDbDataAdapter("select max (carikodu) from CARI", oledbBaglantim)
        Dim tabloAdaptoru2 As New OleDbDataAdapter("select * from CARI ", oledbBaglantim)
        oledbBaglantim.Open()
        tablo = New DataTable
        tablo2 = New DataTable

        tabloAdaptoru.Fill(tablo)
        tabloAdaptoru2.Fill(tablo2)
        oledbBaglantim.Close()
        Dim sonuc As Double = tablo2.Rows.Count
        ' With an empty table the code starts at "C0001". Otherwise the field gets the MAX value
        ' exactly as the query returns it.
        If sonuc = 0 Then
            ' CariEkle is the same default form instance each time, so every field is reset here,
            ' or text left from the last card would show.
            CariEkle.CariKodu.Text = "C0001"
            CariEkle.İsim1.Text = ""
            CariEkle.İsim2.Text = ""
            CariEkle.Adres1.Text = ""
            CariEkle.Adres2.Text = ""

            CariEkle.İlçe.Text = ""
            CariEkle.İl.Text = ""

            CariEkle.PostaKodu.Text = ""
            CariEkle.VergiDairesi.Text = ""
            CariEkle.VergiNumarası.Text = ""

            CariEkle.Telefon.Text = ""
            CariEkle.Fax.Text = ""
            CariEkle.Email.Text = ""

            CariEkle.web.Text = ""
            CariEkle.Gsm.Text = ""
            ' New cards start with the type ALICI-SATICI, one of the values the Tipi filter
            ' matches on.
            CariEkle.İlgili1.Text = "ALICI-SATICI"
            CariEkle.İlgili2.Text = ""

            CariEkle.İlgili3.Text = ""
            CariEkle.İlgili4.Text = ""
            ' The tax-number box goes back to white, clearing any background colour it kept from
            ' an earlier use of the dialog.
            CariEkle.VergiNumarası.BackColor = System.Drawing.Color.White
            CariEkle.ShowDialog()

        Else
            CariEkle.CariKodu.Text = tablo.Rows(0).ItemArray(0).ToString

            CariEkle.İsim1.Text = ""
            CariEkle.İsim2.Text = ""
            CariEkle.Adres1.Text = ""
            CariEkle.Adres2.Text = ""

            CariEkle.İlçe.Text = ""
            CariEkle.İl.Text = ""

            CariEkle.PostaKodu.Text = ""
            CariEkle.VergiDairesi.Text = ""
            CariEkle.VergiNumarası.Text = ""

            CariEkle.Telefon.Text = ""
            CariEkle.Fax.Text = ""
            CariEkle.Email.Text = ""

            CariEkle.web.Text = ""
            CariEkle.Gsm.Text = ""
            CariEkle.İlgili1.Text = "ALICI-SATICI"
            CariEkle.İlgili2.Text = ""

            CariEkle.İlgili3.Text = ""
            CariEkle.İlgili4.Text = ""
            CariEkle.VergiNumarası.BackColor = System.Drawing.Color.White
            CariEkle.ShowDialog()

        End If
    End Sub

    Private Sub dgcarilist_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If e.Button = MouseButtons.Left Then
            ' A click on a row or column header gives an index of -1, which has no cell to select.
            If e.ColumnIndex = "-1" Or e.RowIndex = "-1" Then
                Exit Sub
            Else
                ' seçilen stırı - hucreyi secili hale getirmek icin
                dgcarilist.Rows(e.RowIndex).Selected = True
                dgcarilist.Item(e.ColumnIndex, e.RowIndex).Selected = True
            End If
        End If
    End Sub

    Private Sub CariKodu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CariKodu.TextChanged
        Dim oledbBaglantim4 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & "DATA.mdb")
        Dim tablo4 As DataTable
        ' OleDb binds ? placeholders by position, not by name, so the order of the AddWithValue
        ' calls is what counts and the "@CariKodu" name is ignored.
        Dim tabloAdaptoru4 As New OleDbDataAdapter("select CariKodu,İsim1,İsim2,Telefon,İlçe,İl,İlgili1 from CARI WHERE CariKodu like ?", oledbBaglantim4)
        ' Prefix match: typing "C00" sends "C00%". An empty box sends just "%", which matches
        ' every non-null code and brings back the full list.
        tabloAdaptoru4.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text & "%")
        oledbBaglantim4.Open()
        tablo4 = New DataTable
        tabloAdaptoru4.Fill(tablo4)
        dgcarilist.DataSource = (tablo4)
        oledbBaglantim4.Close()
        KayıtSayısı.Text = dgcarilist.Rows.Count

    End Sub

    Private Sub Carİİsmi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cariİsmi.TextChanged
        Dim oledbBaglantim6 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & "DATA.mdb")
        Dim tablo6 As DataTable
        Dim tabloAdaptoru6 As New OleDbDataAdapter("select CariKodu,İsim1,İsim2,Telefon,İlçe,İl,İlgili1 from CARI WHERE İsim1 like ?", oledbBaglantim6)
        ' Same prefix search as the code box, but on İsim1; the two boxes each replace the grid
        ' and do not combine.
        tabloAdaptoru6.SelectCommand.Parameters.AddWithValue("@Isim1", Cariİsmi.Text & "%")
        oledbBaglantim6.Open()
        tablo6 = New DataTable
        tabloAdaptoru6.Fill(tablo6)
        dgcarilist.DataSource = (tablo6)
        oledbBaglantim6.Close()
        KayıtSayısı.Text = dgcarilist.Rows.Count

    End Sub

    Private Sub dgcarilist_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgcarilist.CellDoubleClick
        ' Double-clicking a header gives a row index of -1, so nothing is loaded.
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim oledbBaglantim As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & "DATA.mdb")
        Dim tablo As DataTable
        ' The code is read from grid column 0, which is CariKodu because of the column order in
        ' the grid's select lists.
        Dim tabloAdaptoru As New OleDbDataAdapter("select * from CARI where CariKOdu=? ", oledbBaglantim)
        tabloAdaptoru.SelectCommand.Parameters.AddWithValue("@CariKodu", Convert.ToString(dgcarilist.Item(0, e.RowIndex).Value))
        oledbBaglantim.Open()
        tablo = New DataTable
        tabloAdaptoru.Fill(tablo)
        oledbBaglantim.Close()
        Dim sayi As Double = tablo.Rows.Count
        If sayi = 0 Or sayi = -1 Then
            MsgBox(" Kodlu cari kart bulunamadı.")
        Else
            ' Every field is cleared first so values from a card shown earlier do not remain in
            ' fields this record leaves empty.
            CariEkle.CariKodu.Text = "" : CariEkle.İsim1.Text = "" : CariEkle.İsim2.Text = "" : CariEkle.Adres1.Text = "" : CariEkle.Adres2.Text = "" : CariEkle.İlçe.Text = ""
            CariEkle.İl.Text = "" : CariEkle.PostaKodu.Text = "" : CariEkle.VergiDairesi.Text = "" : CariEkle.VergiNumarası.Text = "" : CariEkle.Telefon.Text = ""
            CariEkle.Fax.Text = "" : CariEkle.Email.Text = "" : CariEkle.web.Text = "" : CariEkle.Gsm.Text = "" : CariEkle.İlgili1.Text = "" : CariEkle.İlgili2.Text = ""
            ' The two invoice fields are set to "KAĞIT FATURA" here and are not filled from the
            ' row below, so the dialog always opens with that value.
            CariEkle.İlgili3.Text = "" : CariEkle.İlgili4.Text = "" : CariEkle.FaturaTipi.Text = "KAĞIT FATURA" : CariEkle.FaturaSenaryosu.Text = "KAĞIT FATURA"

            ' Fields are filled by the ordinal position of select *, so the CARI column order must
            ' match these indexes. Adding or moving a table column shifts every value after it.
            ' Positions 20 to 22 are not read.
            CariEkle.CariKodu.Text = tablo.Rows(0).ItemArray(0).ToString : CariEkle.İsim1.Text = tablo.Rows(0).ItemArray(1).ToString : CariEkle.İsim2.Text = tablo.Rows(0).ItemArray(2).ToString : CariEkle.Adres1.Text = tablo.Rows(0).ItemArray(3).ToString
            CariEkle.Adres2.Text = tablo.Rows(0).ItemArray(4).ToString : CariEkle.PostaKodu.Text = tablo.Rows(0).ItemArray(5).ToString : CariEkle.İlçe.Text = tablo.Rows(0).ItemArray(6).ToString : CariEkle.İl.Text = tablo.Rows(0).ItemArray(7).ToString : CariEkle.Telefon.Text = tablo.Rows(0).ItemArray(8).ToString : CariEkle.Fax.Text = tablo.Rows(0).ItemArray(9).ToString
            CariEkle.VergiDairesi.Text = tablo.Rows(0).ItemArray(10).ToString : CariEkle.VergiNumarası.Text = tablo.Rows(0).ItemArray(11).ToString : CariEkle.c.Text = tablo.Rows(0).ItemArray(12).ToString : CariEkle.İlgili1.Text = tablo.Rows(0).ItemArray(13).ToString : CariEkle.İlgili2.Text = tablo.Rows(0).ItemArray(14).ToString : CariEkle.İlgili3.Text = tablo.Rows(0).ItemArray(15).ToString : CariEkle.İlgili4.Text = tablo.Rows(0).ItemArray(16).ToString : CariEkle.Gsm.Text = tablo.Rows(0).ItemArray(17).ToString : CariEkle.Kullanici.Text = tablo.Rows(0).ItemArray(18).ToString : CariEkle.Sifre.Text = tablo.Rows(0).ItemArray(19).ToString : CariEkle.Email.Text = tablo.Rows(0).ItemArray(23).ToString : CariEkle.web.Text = tablo.Rows(0).ItemArray(24).ToString
            CariEkle.ShowDialog()
        End If


    End Sub

    Private Sub dgcarilist_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgcarilist.CellContentClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        ' Columns 0 and 1 hold the code and İsim1, which HAREKETLER later passes on as the code
        ' and name.
        Seçilen1.Text = Convert.ToString(dgcarilist.Item(0, e.RowIndex).Value)
        Seçilen2.Text = Convert.ToString(dgcarilist.Item(1, e.RowIndex).Value)
    End Sub

    Private Sub HAREKETLER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HAREKETLER.Click
        Dim oledbBaglantim2 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & "DATA.mdb")
        Dim tablo2 As DataTable
        ' This query is only used to count the movements for the selected code.
        Dim tabloAdaptoru2 As New OleDbDataAdapter("select * from FIS_CARI where CariKodu=? ", oledbBaglantim2)
        tabloAdaptoru2.SelectCommand.Parameters.AddWithValue("@CariKodu", Seçilen1.Text)
        oledbBaglantim2.Open()
        tablo2 = New DataTable
        tabloAdaptoru2.Fill(tablo2)
        oledbBaglantim2.Close()
        Dim sonuc As Double = tablo2.Rows.Count
        ' An empty Seçilen1, or "0", means no row has been clicked. The check runs after the query
        ' above has already run.
        If Seçilen1.Text = "0" Or Seçilen1.Text = "" Then
            MsgBox("Cari kart seçiniz.")
        Else
            ' The "no movements" message is only a notice: the movement form still opens
            ' afterwards.
            If sonuc = 0 Or sonuc = -1 Then
                MsgBox("Hareketi yok.")
            End If
            CariHareket.CariKodu.Text = Seçilen1.Text
            CariHareket.Cariİsmi.Text = Seçilen2.Text
            CariHareket.Show()
            Me.Close()
        End If

    End Sub

    Private Sub EXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXCEL.Click
        Dim oExcel As Object 'ExcelUygulamamız gibi düşünebiliriz
        Dim oBook As Object 'ExcelUygulamamızdaki Workbooks bunu kullanarak uygulamamıza yeni çalışma kitabı ekliyoruz
        ' Excel is started through late-bound COM automation, so every call below is resolved at
        ' run time and needs Excel installed.
        oExcel = (CreateObject("Excel.Application"))
        oBook = (oExcel.Workbooks.Add)
        Dim currentWorkSheet = oBook.Worksheets(1) 'Eklenen Excel Çalışma Kitabımızda bulunan ilk sayfayı seçiyoruz..

        '=== SQL Sorgu Kısmı===
        Dim SQlstring As String = My.Application.Info.DirectoryPath & "\data.mdb"
        ' The query table is placed at A1 and reads through the Jet provider, pulling every CARI
        ' column.
        Dim source = currentWorkSheet.QueryTables.Add("OLEDB;" _
         & "Provider=Microsoft.Jet.OLEDB.4.0;" _
             & "Data Source=" & SQlstring & ";", currentWorkSheet.Range("A1"), "Select * from CARI") ' Sorgumuz bu Kısımda...

        '=== OFFİCE 2013 VS. ÜZERİ YENİ EXCEL SAYFA YAPISI BURDA ÇEVRİLİYOR ====
        If Giris.Office2013.Checked = True Then
            ' When the Office2013 box is checked, a second query table using the ACE 12.0 provider
            ' is added at the same cell and assigned to source, so that is the one refreshed.
            source = currentWorkSheet.QueryTables.Add("OLEDB;" _
            & "Provider=Microsoft.ACE.OLEDB.12.0;" _
               & "Data Source=" & SQlstring & ";", currentWorkSheet.Range("A1"), "Select * from CARI") ' Sorgumuz bu Kısımda...
        End If
        '=== OFFİCE 2013 VS. ÜZERİ YENİ EXCEL SAYFA YAPISI BURDA BİTİYOR ====
        source.Refresh(False)
        ' The RAPOR folder must already exist under the program folder for SaveAs to succeed.
        Try
            oBook.SaveAs(My.Application.Info.DirectoryPath & "\RAPOR\CARI.XLS")
        Finally
            ' The Finally block closes the book without a save prompt and quits Excel even when
            ' SaveAs throws. The exception then passes on and the file is not opened.
            oBook.Close(False)
            oExcel.Quit()
        End Try
        ' The saved file is reopened in a new, visible Excel process for the user.
        System.Diagnostics.Process.Start("excel.exe", My.Application.Info.DirectoryPath & "\RAPOR\CARI.XLS")


    End Sub

    Private Sub Seçilen1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Seçilen1.TextChanged

    End Sub

    Private Sub Tipi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tipi.SelectedIndexChanged
        Dim oledbBaglantim5 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & "DATA.mdb")
        Dim tablo5 As DataTable
        Dim tabloAdaptoru5 As New OleDbDataAdapter("select CariKodu,İsim1,İsim2,Telefon,İlçe,İl,İlgili1 from CARI WHERE İlgili1 like ?", oledbBaglantim5)
        ' No wildcard is added, so LIKE matches the chosen type text exactly.
        tabloAdaptoru5.SelectCommand.Parameters.AddWithValue("@Ilgili1", Tipi.Text)
        ' For "TÜMÜ" the adapter is replaced by one with no filter, and the parameter set above is
        ' dropped along with the old adapter.
        If Tipi.Text = "TÜMÜ" Then
            tabloAdaptoru5 = New OleDbDataAdapter("select CariKodu,İsim1,İsim2,Telefon,İlçe,İl,İlgili1 from CARI", oledbBaglantim5)
        Else
        End If

        oledbBaglantim5.Open()
        tablo5 = New DataTable
        tabloAdaptoru5.Fill(tablo5)
        dgcarilist.DataSource = (tablo5)
        oledbBaglantim5.Close()
        KayıtSayısı.Text = dgcarilist.Rows.Count
    End Sub


    Private Sub CariKoduu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CariKoduu.Click
        ' İşlemTipi tells the shared code-change dialog that it is working on CARI records.
        CariKoduDeg.İşlemTipi.Text = "CARI"
        CariKoduDeg.ShowDialog()
    End Sub

    Private Sub KKKASA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KKKASA.Click
        ' The credit-card till uses the fixed code "00001", and the cash till below uses "00000".
        ' Both open the movement form with no grid row needed.
        CariHareket.CariKodu.Text = "00001"
        CariHareket.Cariİsmi.Text = "KREDİKARTI KASA"
        CariHareket.Show()
        Me.Close()
    End Sub

    Private Sub NKASA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NKASA.Click
        CariHareket.CariKodu.Text = "00000"
        CariHareket.Cariİsmi.Text = "NAKİT KASA"
        CariHareket.Show()
        Me.Close()
    End Sub
End Class
