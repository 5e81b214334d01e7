' Lists stock items in the grid and hands the chosen item to whichever entry screen opened this
' window. The screen that opens it writes a mode word into İşlem.Text, and the pick handlers use
' that word to decide which form's fields to fill. The grid is filled when the form loads and is
' filled again from the database as text is typed into the name/code or barcode search boxes.
' RowEnter keeps the code of the row last entered in SeçilenEnter, and the Enter-key handlers read
' that code, while a double-click reads the code straight from the clicked row. Each handler opens
' its own Jet connection to DATA.mdb and closes it again.
Imports System.Data.OleDb
Public Class FStokWİn

    ''' <summary>
    ''' Fills the grid with every stock item and its running balance, then puts the cursor in the
    ''' search box so typing starts filtering at once.
    ''' </summary>
    Private Sub FStokWin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim baglan As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim dt As DataTable
        ' The relative "DATA.mdb" is resolved against the process's current directory, unlike the
        ' picture path below, which is built from the program folder.
        baglan = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The RIGHT JOIN keeps stock items that have no movement rows. Kalan sums Giren minus
        ' Çıkan over an item's FIS_STOK rows, so 10 in and 3 out gives 7. An item with no
        ' movements gets a null Kalan, not zero.
        da = New OleDbDataAdapter("SELECT STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1,STOK.Fiyat2,STOK.Fiyat3,STOK.Fiyat4,STOK.KDVTipi, Sum([Giren]-[Çıkan]) AS Kalan,Stok.Barkodu FROM FIS_STOK RIGHT JOIN STOK ON FIS_STOK.StokKodu = STOK.StokKodu GROUP BY STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1, STOK.Fiyat2, STOK.Fiyat3, STOK.Fiyat4,STOK.KDVTipi,Stok.Barkodu;", baglan)
        baglan.Open()
        dt = New DataTable
        da.Fill(dt)
        dgstok.DataSource = dt
        baglan.Close()

        ' If the box held text, clearing it raises BulText_TextChanged, which fills the grid again
        ' using the current search options.
        BulText.Text = ""
        BulText.Select()

    End Sub
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Looks up the full Stok record for the double-clicked row and copies its fields into the form
    ''' named by İşlem.Text. It then closes this window and moves focus to that form's next input.
    ''' </summary>
    Private Sub dgstok_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgstok.CellDoubleClick


        Dim da As OleDbDataAdapter
        Dim dt As DataTable
        Dim StokKodu As String
        Dim yeniFiyat As Double
        ' A row index of -1 is the column header row, which has no stock code.
        If e.RowIndex < 0 Then Exit Sub
        StokKodu = dgstok(0, e.RowIndex).Value


        Dim baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Takes every column of the Stok table, so the ItemArray positions used below follow that
        ' table's column order and not the grid's. The code treats 0 as the code, 3 as the name, 4
        ' as the unit, 5 as the VAT rate, 6 as the VAT type and 7 to 10 as the four prices.
        da = New OleDbDataAdapter("select * from Stok where StokKodu=?", baglan)
        ' OLE DB binds "?" placeholders by position, so the parameter name does not matter, only
        ' the order in which parameters are added.
        da.SelectCommand.Parameters.AddWithValue("@StokKodu", If(StokKodu, ""))
        baglan.Open()
        dt = New DataTable
        da.Fill(dt)
        baglan.Close()
        ' If the code is no longer in Stok, nothing is copied and this window stays open.
        If dt.Rows.Count = 0 Then Exit Sub


        ' Every mode is checked in turn, and only the branch whose word matches İşlem.Text exactly
        ' (case included) acts. An unknown word leaves the window open with nothing copied.
        If İşlem.Text = "SFATURA" Then
            SfaturaEkle.HStokKodu.Text = dt.Rows(0).ItemArray(0).ToString
            SfaturaEkle.HStokAdı.Text = dt.Rows(0).ItemArray(3).ToString
            SfaturaEkle.HBirim.Text = dt.Rows(0).ItemArray(4).ToString
            SfaturaEkle.HKdvOranı.Text = dt.Rows(0).ItemArray(5).ToString
            SfaturaEkle.HKdvTipi.Text = dt.Rows(0).ItemArray(6).ToString
            ' The picture is looked up in the RESIM folder in the program's folder, where the scan is
            ' saved, named after the stock code with a .JPG extension.
            SfaturaEkle.HResim.ImageLocation = My.Application.Info.DirectoryPath & "\RESIM\" + dt.Rows(0).ItemArray(0).ToString + ".JPG"

            ' BUygulanacakFiyat on the target form chooses which of the four price columns becomes
            ' the line price. Any other text leaves HFiyat as it was.
            If SfaturaEkle.BUygulanacakFiyat.Text = "Fiyat1" Then SfaturaEkle.HFiyat.Text = dt.Rows(0).ItemArray(7).ToString

            If SfaturaEkle.BUygulanacakFiyat.Text = "Fiyat2" Then SfaturaEkle.HFiyat.Text = dt.Rows(0).ItemArray(8).ToString

            If SfaturaEkle.BUygulanacakFiyat.Text = "Fiyat3" Then SfaturaEkle.HFiyat.Text = dt.Rows(0).ItemArray(9).ToString

            If SfaturaEkle.BUygulanacakFiyat.Text = "Fiyat4" Then SfaturaEkle.HFiyat.Text = dt.Rows(0).ItemArray(10).ToString

            ' A VAT-inclusive price is turned into a net price by dividing by 1 plus the rate. For
            ' example, price 120 with rate 20 gives b = 1.2 and a net price of 100, shown as
            ' 100.0000 in the current culture's number format.
            If SfaturaEkle.HKdvTipi.Text = "Dahil" Then
                Dim a As Double
                Dim b As Double
                a = SfaturaEkle.HFiyat.Text
                b = SfaturaEkle.HKdvOranı.Text
                b = b / 100 + 1
                ' The quotient goes through the text box and back into a Double so that the next
                ' line can format it to four decimals.
                SfaturaEkle.HFiyat.Text = a / b
                yeniFiyat = SfaturaEkle.HFiyat.Text
                SfaturaEkle.HFiyat.Text = yeniFiyat.ToString("N4")
                ' Selecting the whole price lets the user type over the computed value.
                SfaturaEkle.HFiyat.SelectAll()
            End If
            ' This window closes first, and then the target form's quantity box gets focus so
            ' entry continues on the line being built.
            Me.Close()
            SfaturaEkle.HMiktar.Select()

        End If


        ' These receipt and invoice modes copy code, name, unit, VAT rate and the chosen price,
        ' without the VAT-inclusive conversion or the picture.
        If İşlem.Text = "SFIS" Then
            SFisEkle.HStokKodu.Text = dt.Rows(0).ItemArray(0).ToString
            SFisEkle.HStokAdı.Text = dt.Rows(0).ItemArray(3).ToString
            SFisEkle.HBirim.Text = dt.Rows(0).ItemArray(4).ToString
            SFisEkle.HKdvOranı.Text = dt.Rows(0).ItemArray(5).ToString
            If SFisEkle.BUygulanacakFiyat.Text = "Fiyat1" Then SFisEkle.HFiyat.Text = dt.Rows(0).ItemArray(7).ToString
            If SFisEkle.BUygulanacakFiyat.Text = "Fiyat2" Then SFisEkle.HFiyat.Text = dt.Rows(0).ItemArray(8).ToString
            If SFisEkle.BUygulanacakFiyat.Text = "Fiyat3" Then SFisEkle.HFiyat.Text = dt.Rows(0).ItemArray(9).ToString
            If SFisEkle.BUygulanacakFiyat.Text = "Fiyat4" Then SFisEkle.HFiyat.Text = dt.Rows(0).ItemArray(10).ToString
            Me.Close()
            SFisEkle.HMiktar.Select()

        End If


        If İşlem.Text = "AFIS" Then
            AFisEkle.HStokKodu.Text = dt.Rows(0).ItemArray(0).ToString
            AFisEkle.HStokAdı.Text = dt.Rows(0).ItemArray(3).ToString
            AFisEkle.HBirim.Text = dt.Rows(0).ItemArray(4).ToString
            AFisEkle.HKdvOranı.Text = dt.Rows(0).ItemArray(5).ToString
            If AFisEkle.BUygulanacakFiyat.Text = "Fiyat1" Then AFisEkle.HFiyat.Text = dt.Rows(0).ItemArray(7).ToString
            If AFisEkle.BUygulanacakFiyat.Text = "Fiyat2" Then AFisEkle.HFiyat.Text = dt.Rows(0).ItemArray(8).ToString
            If AFisEkle.BUygulanacakFiyat.Text = "Fiyat3" Then AFisEkle.HFiyat.Text = dt.Rows(0).ItemArray(9).ToString
            If AFisEkle.BUygulanacakFiyat.Text = "Fiyat4" Then AFisEkle.HFiyat.Text = dt.Rows(0).ItemArray(10).ToString
            Me.Close()
            AFisEkle.HMiktar.Select()
        End If

        If İşlem.Text = "BSFATURA" Then
            BSfaturaEkle.HStokKodu.Text = dt.Rows(0).ItemArray(0).ToString
            BSfaturaEkle.HStokAdı.Text = dt.Rows(0).ItemArray(3).ToString
            BSfaturaEkle.HBirim.Text = dt.Rows(0).ItemArray(4).ToString
            BSfaturaEkle.HKdvOranı.Text = dt.Rows(0).ItemArray(5).ToString
            If BSfaturaEkle.BUygulanacakFiyat.Text = "Fiyat1" Then BSfaturaEkle.HFiyat.Text = dt.Rows(0).ItemArray(7).ToString
            If BSfaturaEkle.BUygulanacakFiyat.Text = "Fiyat2" Then BSfaturaEkle.HFiyat.Text = dt.Rows(0).ItemArray(8).ToString
            If BSfaturaEkle.BUygulanacakFiyat.Text = "Fiyat3" Then BSfaturaEkle.HFiyat.Text = dt.Rows(0).ItemArray(9).ToString
            If BSfaturaEkle.BUygulanacakFiyat.Text = "Fiyat4" Then BSfaturaEkle.HFiyat.Text = dt.Rows(0).ItemArray(10).ToString

            Me.Close()
            BSfaturaEkle.HMiktar.Select()

        End If


        If İşlem.Text = "SIRSALIYE" Then
            SİrsaliyeEkle.HStokKodu.Text = dt.Rows(0).ItemArray(0).ToString
            SİrsaliyeEkle.HStokAdı.Text = dt.Rows(0).ItemArray(3).ToString
            SİrsaliyeEkle.HBirim.Text = dt.Rows(0).ItemArray(4).ToString
            SİrsaliyeEkle.HKdvOranı.Text = dt.Rows(0).ItemArray(5).ToString
            If SİrsaliyeEkle.BUygulanacakFiyat.Text = "Fiyat1" Then SİrsaliyeEkle.HFiyat.Text = dt.Rows(0).ItemArray(7).ToString
            If SİrsaliyeEkle.BUygulanacakFiyat.Text = "Fiyat2" Then SİrsaliyeEkle.HFiyat.Text = dt.Rows(0).ItemArray(8).ToString
            If SİrsaliyeEkle.BUygulanacakFiyat.Text = "Fiyat3" Then SİrsaliyeEkle.HFiyat.Text = dt.Rows(0).ItemArray(9).ToString
            If SİrsaliyeEkle.BUygulanacakFiyat.Text = "Fiyat4" Then SİrsaliyeEkle.HFiyat.Text = dt.Rows(0).ItemArray(10).ToString

            Me.Close()
            SİrsaliyeEkle.HMiktar.Select()

        End If

        ' The colon keeps Me.Close inside the single-line If, so this window closes only in this
        ' mode. Only the stock code is passed.
        If İşlem.Text = "SSIPARIS" Then SSiparisEkle.HStokKodu.Text = dt.Rows(0).ItemArray(0).ToString : Me.Close()
        If İşlem.Text = "AFATURA" Then
            afaturaEkle.HStokKodu.Text = dt.Rows(0).ItemArray(0).ToString
            afaturaEkle.HStokAdı.Text = dt.Rows(0).ItemArray(3).ToString
            afaturaEkle.HBirim.Text = dt.Rows(0).ItemArray(4).ToString
            afaturaEkle.HKdvOranı.Text = dt.Rows(0).ItemArray(5).ToString
            ' This screen receives all four prices rather than one chosen price. Each is
            ' reformatted to N4, so every price text must convert to a number.
            afaturaEkle.Fiyat1.Text = dt.Rows(0).ItemArray(7).ToString
            afaturaEkle.Fiyat2.Text = dt.Rows(0).ItemArray(8).ToString
            afaturaEkle.Fiyat3.Text = dt.Rows(0).ItemArray(9).ToString
            afaturaEkle.Fiyat4.Text = dt.Rows(0).ItemArray(10).ToString
            yeniFiyat = afaturaEkle.Fiyat1.Text
            afaturaEkle.Fiyat1.Text = yeniFiyat.ToString("N4")
            yeniFiyat = afaturaEkle.Fiyat2.Text
            afaturaEkle.Fiyat2.Text = yeniFiyat.ToString("N4")
            yeniFiyat = afaturaEkle.Fiyat3.Text
            afaturaEkle.Fiyat3.Text = yeniFiyat.ToString("N4")
            yeniFiyat = afaturaEkle.Fiyat4.Text
            afaturaEkle.Fiyat4.Text = yeniFiyat.ToString("N4")



            Me.Close()
            afaturaEkle.HMiktar.Select()

        End If

        ' Fills just code and name on the stock movement form and puts the cursor on the incoming
        ' quantity.
        If İşlem.Text = "STOKFIS" Then

            FisStokEkle.StokKodu.Text = dt.Rows(0).ItemArray(0).ToString
            FisStokEkle.StokAdı.Text = dt.Rows(0).ItemArray(3).ToString


            Me.Close()
            FisStokEkle.Giren.Select()

        End If

        ' This mode passes only the code and does not move focus.
        If İşlem.Text = "Rapor3" Then
            rapor3.StokKodu.Text = dt.Rows(0).ItemArray(0).ToString
            Me.Close()
        End If


        ' This mode passes only the code and puts focus back on that same field.
        If İşlem.Text = "FIYATGOR" Then
            Fiyatgor.HStokKodu.Text = dt.Rows(0).ItemArray(0).ToString
            Me.Close()
            Fiyatgor.HStokKodu.Select()
        End If

        ' Fills code, name, unit and VAT rate for a count entry, with no price, and focuses the
        ' quantity.
        If İşlem.Text = "SAYIM" Then

            Sayım.HStokKodu.Text = dt.Rows(0).ItemArray(0).ToString
            Sayım.HStokAdı.Text = dt.Rows(0).ItemArray(3).ToString
            Sayım.HBirim.Text = dt.Rows(0).ItemArray(4).ToString
            Sayım.HKdvOranı.Text = dt.Rows(0).ItemArray(5).ToString
            Me.Close()
            Sayım.HMiktar.Select()


        End If

    End Sub


    ''' <summary>
    ''' Keys pressed in the grid: Enter picks the item whose code RowEnter last stored, Escape
    ''' closes the window, and B jumps to the search box.
    ''' </summary>
    Private Sub dgstok_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgstok.KeyDown

        Dim da As OleDbDataAdapter
        Dim dt As DataTable
        Dim StokKodu As String
        Dim yeniFiyat As Double


        If e.KeyValue = Keys.Enter Then

            If dgstok.CurrentRow Is Nothing Then Exit Sub
            ' The code comes from SeçilenEnter, kept by dgstok_RowEnter, and not from a cell of
            ' the current row.
            StokKodu = SeçilenEnter.Text

            Dim baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            da = New OleDbDataAdapter("select * from Stok where StokKodu=?", baglan)
            da.SelectCommand.Parameters.AddWithValue("@StokKodu", StokKodu)
            baglan.Open()
            dt = New DataTable
            da.Fill(dt)
            baglan.Close()
            ' On Enter only the SFATURA mode copies data, following the same steps as the
            ' double-click branch, including the VAT-inclusive conversion.
            If İşlem.Text = "SFATURA" Then
                SfaturaEkle.HStokKodu.Text = dt.Rows(0).ItemArray(0).ToString
                SfaturaEkle.HStokAdı.Text = dt.Rows(0).ItemArray(3).ToString
                SfaturaEkle.HBirim.Text = dt.Rows(0).ItemArray(4).ToString
                SfaturaEkle.HKdvOranı.Text = dt.Rows(0).ItemArray(5).ToString
                SfaturaEkle.HKdvTipi.Text = dt.Rows(0).ItemArray(6).ToString
                SfaturaEkle.HResim.ImageLocation = My.Application.Info.DirectoryPath & "\RESIM\" + dt.Rows(0).ItemArray(0).ToString + ".JPG"
                If SfaturaEkle.BUygulanacakFiyat.Text = "Fiyat1" Then SfaturaEkle.HFiyat.Text = dt.Rows(0).ItemArray(7).ToString
                If SfaturaEkle.BUygulanacakFiyat.Text = "Fiyat2" Then SfaturaEkle.HFiyat.Text = dt.Rows(0).ItemArray(8).ToString
                If SfaturaEkle.BUygulanacakFiyat.Text = "Fiyat3" Then SfaturaEkle.HFiyat.Text = dt.Rows(0).ItemArray(9).ToString
                If SfaturaEkle.BUygulanacakFiyat.Text = "Fiyat4" Then SfaturaEkle.HFiyat.Text = dt.Rows(0).ItemArray(10).ToString
                If SfaturaEkle.HKdvTipi.Text = "Dahil" Then
                    Dim a As Double
                    Dim b As Double
                    a = SfaturaEkle.HFiyat.Text
                    b = SfaturaEkle.HKdvOranı.Text
                    b = b / 100 + 1
                    SfaturaEkle.HFiyat.Text = a / b
                    yeniFiyat = SfaturaEkle.HFiyat.Text
                    SfaturaEkle.HFiyat.Text = yeniFiyat.ToString("N4")
                    SfaturaEkle.HFiyat.SelectAll()
                End If
                Me.Close()
                SfaturaEkle.HMiktar.Select()
            End If
        End If
        ' Escape and B are checked after the Enter block, so they work whatever the mode is.
        If e.KeyValue = Keys.Escape Then Me.Close()
        If e.KeyValue = Keys.B Then BulText.Select()
    End Sub

    ''' <summary>
    ''' This is the handler wired to the KAPAT button.
    ''' </summary>
    Private Sub KAPAT_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Pressing Enter in the search box picks the highlighted grid row without moving focus into
    ''' the grid. It uses the code stored by RowEnter, as the grid's Enter key does.
    ''' </summary>
    Private Sub BulText_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BulText.KeyDown
        Dim da As OleDbDataAdapter
        Dim dt As DataTable
        Dim StokKodu As String
        Dim yeniFiyat As Double
        If e.KeyValue = Keys.Enter Then
            ' An empty result leaves no current row, so there is nothing to pick.
            If dgstok.CurrentRow Is Nothing Then Exit Sub
            StokKodu = SeçilenEnter.Text

            Dim baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            da = New OleDbDataAdapter("select * from Stok where StokKodu=?", baglan)
            da.SelectCommand.Parameters.AddWithValue("@StokKodu", StokKodu)
            baglan.Open()
            dt = New DataTable
            da.Fill(dt)
            baglan.Close()


            If İşlem.Text = "SFATURA" Then
                SfaturaEkle.HStokKodu.Text = dt.Rows(0).ItemArray(0).ToString
                SfaturaEkle.HStokAdı.Text = dt.Rows(0).ItemArray(3).ToString
                SfaturaEkle.HBirim.Text = dt.Rows(0).ItemArray(4).ToString
                SfaturaEkle.HKdvOranı.Text = dt.Rows(0).ItemArray(5).ToString
                SfaturaEkle.HKdvTipi.Text = dt.Rows(0).ItemArray(6).ToString
                SfaturaEkle.HResim.ImageLocation = My.Application.Info.DirectoryPath & "\RESIM\" + dt.Rows(0).ItemArray(0).ToString + ".JPG"
                If SfaturaEkle.BUygulanacakFiyat.Text = "Fiyat1" Then SfaturaEkle.HFiyat.Text = dt.Rows(0).ItemArray(7).ToString
                If SfaturaEkle.BUygulanacakFiyat.Text = "Fiyat2" Then SfaturaEkle.HFiyat.Text = dt.Rows(0).ItemArray(8).ToString
                If SfaturaEkle.BUygulanacakFiyat.Text = "Fiyat3" Then SfaturaEkle.HFiyat.Text = dt.Rows(0).ItemArray(9).ToString
                If SfaturaEkle.BUygulanacakFiyat.Text = "Fiyat4" Then SfaturaEkle.HFiyat.Text = dt.Rows(0).ItemArray(10).ToString
                If SfaturaEkle.HKdvTipi.Text = "Dahil" Then
                    Dim a As Double
                    Dim b As Double
                    a = SfaturaEkle.HFiyat.Text
                    b = SfaturaEkle.HKdvOranı.Text
                    b = b / 100 + 1
                    SfaturaEkle.HFiyat.Text = a / b
                    yeniFiyat = SfaturaEkle.HFiyat.Text
                    SfaturaEkle.HFiyat.Text = yeniFiyat.ToString("N4")
                    SfaturaEkle.HFiyat.SelectAll()
                End If

                Me.Close()
                SfaturaEkle.HMiktar.Select()

            End If
            ' This close runs for every mode, so Enter in the search box closes the window even
            ' when nothing was copied.
            Me.Close()


        End If
    End Sub

    ''' <summary>
    ''' Runs a new query on every keystroke and binds the result to the grid. The two check boxes
    ''' choose the column and the match style, and all three queries share one connection.
    ''' </summary>
    Private Sub BulText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BulText.TextChanged

        Dim baglan As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim dt As DataTable

        baglan = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Name-contains search: "kal" becomes %kal%, which matches the word anywhere in the item
        ' name. Results are sorted by name.
        If Bulİçinde.Checked = True Then
            da = New OleDbDataAdapter("SELECT STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1,STOK.Fiyat2,STOK.Fiyat3,STOK.Fiyat4, STOK.KDVTipi, Sum([Giren]-[Çıkan]) AS Kalan,Stok.Barkodu FROM FIS_STOK RIGHT JOIN STOK ON FIS_STOK.StokKodu = STOK.StokKodu  WHERE stokismi like ? GROUP BY STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1,STOK.Fiyat2,STOK.Fiyat3,STOK.Fiyat4,STOK.KDVTipi,Stok.Barkodu ORDER BY stokismi", baglan)
            da.SelectCommand.Parameters.AddWithValue("@Bul", "%" + BulText.Text + "%")
            baglan.Open()
            dt = New DataTable
            da.Fill(dt)
            dgstok.DataSource = dt

        End If


        ' Stock-code search matches codes that start with the typed text, sorted by code.
        If BulStokkodu.Checked = True Then
            Dim da2 As OleDbDataAdapter
            Dim dt2 As DataTable
            da2 = New OleDbDataAdapter("SELECT STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1,STOK.Fiyat2,STOK.Fiyat3,STOK.Fiyat4, STOK.KDVTipi, Sum([Giren]-[Çıkan]) AS Kalan,Stok.Barkodu FROM FIS_STOK RIGHT JOIN STOK ON FIS_STOK.StokKodu = STOK.StokKodu  WHERE STOK.stokkodu like ? GROUP BY STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1,STOK.Fiyat2,STOK.Fiyat3,STOK.Fiyat4,STOK.KDVTipi,Stok.Barkodu ORDER BY STOK.stokkodu", baglan)
            da2.SelectCommand.Parameters.AddWithValue("@Bul", BulText.Text + "%")
            ' When both boxes are ticked, the first branch has already opened the connection, and
            ' opening it again would throw, so it is opened only if it is closed. The second query
            ' then replaces the first in the grid.
            If baglan.State = ConnectionState.Closed Then baglan.Open()
            dt2 = New DataTable
            da2.Fill(dt2)
            dgstok.DataSource = dt2

        End If

        ' With neither box ticked, the search falls back to names that start with the typed text.
        If BulStokkodu.Checked = False And Bulİçinde.Checked = False Then
            Dim da3 As OleDbDataAdapter
            Dim dt3 As DataTable
            da3 = New OleDbDataAdapter("SELECT STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1,STOK.Fiyat2,STOK.Fiyat3,STOK.Fiyat4, STOK.KDVTipi, Sum([Giren]-[Çıkan]) AS Kalan,Stok.Barkodu FROM FIS_STOK RIGHT JOIN STOK ON FIS_STOK.StokKodu = STOK.StokKodu  WHERE stokismi like ? GROUP BY STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1,STOK.Fiyat2,STOK.Fiyat3,STOK.Fiyat4,STOK.KDVTipi,Stok.Barkodu ORDER BY stokismi", baglan)
            da3.SelectCommand.Parameters.AddWithValue("@Bul", BulText.Text + "%")
            baglan.Open()
            dt3 = New DataTable
            da3.Fill(dt3)
            dgstok.DataSource = dt3

        End If

        ' A single Close here covers whichever branches opened the connection.
        baglan.Close()
    End Sub

    ''' <summary>
    ''' Marks the row and the cell being left as selected, so the highlight stays on the item after
    ''' focus moves away.
    ''' </summary>
    Private Sub dgstok_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgstok.CellLeave
        dgstok.Rows(e.RowIndex).Selected = True
        dgstok(e.ColumnIndex, e.RowIndex).Selected = True
    End Sub

    ''' <summary>
    ''' A single click on cell content copies the code and name into FStokFisWin, which GHareketler
    ''' opens. Convert.ToString turns a null or DBNull cell into an empty string, so empty cells do
    ''' not throw.
    ''' </summary>
    Private Sub dgstok_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgstok.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        FStokFisWin.StokKodu.Text = Convert.ToString(dgstok(0, e.RowIndex).Value)
        FStokFisWin.StokAdı.Text = Convert.ToString(dgstok(1, e.RowIndex).Value)
    End Sub

    ''' <summary>
    ''' Opens the new stock item form with a code already filled in and every other field reset. The
    ''' reset matters because the default StokEkle instance can still hold values from an earlier
    ''' showing.
    ''' </summary>
    Private Sub Ekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ekle.Click
        Dim baglan As OleDbConnection
        Dim daStok As OleDbDataAdapter
        Dim daids As OleDbDataAdapter
        Dim dt As DataTable
        Dim dt1 As DataTable
        Dim stokSayisi As Double
        baglan = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' MAX on a text code compares it as a string, so codes of equal width such as S0009 and
        ' S0010 give S0010, but codes of different widths do not order by number.
        daids = New OleDbDataAdapter("select max (stokkodu) from STOK ", baglan)
        daStok = New OleDbDataAdapter("select * from STOK ", baglan)
        baglan.Open()
        dt = New DataTable
        dt1 = New DataTable
        daids.Fill(dt)
        daStok.Fill(dt1)

        baglan.Close()

        ' The full table is read only to count its rows, and a count of zero means the table is
        ' empty.
        stokSayisi = dt1.Rows.Count

        ' With no items in the table yet, the first code offered is S0001.
        If stokSayisi = 0 Then
            StokEkle.İşlem.Text = "SFatura"
            StokEkle.StokKodu.Text = "S0001"
            StokEkle.Stokİsmi.Text = ""
            StokEkle.GrupKodu.Text = ""
            StokEkle.GrupAdı.Text = ""
            StokEkle.Birim.Text = ""
            StokEkle.KDVOranı.Text = ""
            StokEkle.KDVTipi.Text = ""
            StokEkle.Fiyat1.Text = "0"
            StokEkle.Fiyat2.Text = "0"
            StokEkle.Fiyat3.Text = "0"
            StokEkle.Fiyat4.Text = "0"
            StokEkle.Barkodu.Text = ""
            ' ShowDialog blocks until StokEkle closes, so the Select call after it runs only once
            ' the dialog is gone.
            StokEkle.ShowDialog()
            StokEkle.StokKodu.Select()



        Else
            StokEkle.İşlem.Text = "SFatura"
            ' The highest existing code is put into the field exactly as MAX returned it.
            StokEkle.StokKodu.Text = dt.Rows(0).ItemArray(0).ToString
            StokEkle.Stokİsmi.Text = ""
            StokEkle.GrupKodu.Text = ""
            StokEkle.GrupAdı.Text = ""
            StokEkle.Birim.Text = ""
            StokEkle.KDVOranı.Text = ""
            StokEkle.KDVTipi.Text = ""
            StokEkle.Fiyat1.Text = "0"
            StokEkle.Fiyat2.Text = "0"
            StokEkle.Fiyat3.Text = "0"
            StokEkle.Fiyat4.Text = "0"
            StokEkle.Barkodu.Text = ""
            StokEkle.ShowDialog()
            StokEkle.StokKodu.Select()

        End If
    End Sub

    Private Sub İşlem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İşlem.TextChanged

    End Sub

    ''' <summary>
    ''' Shows the movements window modally, with the code and name a cell click may already have
    ''' placed there.
    ''' </summary>
    Private Sub GHareketler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GHareketler.Click
        FStokFisWin.ShowDialog()
    End Sub

    ''' <summary>
    ''' Barcode search works on its own, apart from the name/code check boxes. It matches barcodes
    ''' that start with the scanned or typed text and sorts by barcode.
    ''' </summary>
    Private Sub BulBarkodText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BulBarkodText.TextChanged

        Dim baglan As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim dt As DataTable

        baglan = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        da = New OleDbDataAdapter("SELECT STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1,STOK.Fiyat2,STOK.Fiyat3,STOK.Fiyat4, STOK.KDVTipi, Sum([Giren]-[Çıkan]) AS Kalan,Stok.Barkodu FROM FIS_STOK RIGHT JOIN STOK ON FIS_STOK.StokKodu = STOK.StokKodu  WHERE barkodu like ? GROUP BY STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1,STOK.Fiyat2,STOK.Fiyat3,STOK.Fiyat4,STOK.KDVTipi,Stok.Barkodu ORDER BY BARKODU", baglan)
        da.SelectCommand.Parameters.AddWithValue("@Barkod", BulBarkodText.Text + "%")
        baglan.Open()
        dt = New DataTable
        da.Fill(dt)
        dgstok.DataSource = dt
        baglan.Close()
    End Sub

    ''' <summary>
    ''' Each time a row becomes current, its code is saved in SeçilenEnter, and both Enter-key
    ''' handlers look up the item by that saved code.
    ''' </summary>
    Private Sub dgstok_RowEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgstok.RowEnter
        If e.RowIndex < 0 Then Exit Sub
        SeçilenEnter.Text = dgstok(0, e.RowIndex).Value
    End Sub
End Class
