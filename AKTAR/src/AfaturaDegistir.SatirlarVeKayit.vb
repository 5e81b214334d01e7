' Handles the line editor and saving of an invoice being changed. The quantity, price and amount
' boxes keep one another in step, a grid click loads a line into them, and SİL removes that line.
' After a removal, SİL rebuilds the stock movements for that stock code, reloads the grid, sums
' the remaining lines into the totals, and writes those totals to the account rows in FIS_CARI and
' to the header in AFATURAB. ODEME_KAYDET replaces the invoice's account rows with a credit entry
' and, for cash or card, a matching payment pair. DEĞİŞTİR and İPTALET change or delete the whole
' document and return to AFaturaListe. Each handler opens its own connection to DATA.mdb and uses
' BBelgeNo.Text as the document key.
Imports System.Data.OleDb

Partial Public Class AfaturaDegistir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works only after a grid row was clicked: dg1_CellContentClick makes SİL visible and fills
    ''' HHSatırno and HStokKodu, which pick the row to delete here. Two confirmations are needed
    ''' before anything is written.
    ''' </summary>
    Private Sub SİL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SİL.Click
        Dim Sonuc As Microsoft.VisualBasic.MsgBoxResult
        Sonuc = MsgBox("Satır SİLME işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If Sonuc = MsgBoxResult.No Then
            Exit Sub
        End If

        Sonuc = MsgBox("Tekrar : Satır SİLME işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If Sonuc = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim Baglanti As OleDbConnection
        Dim SQLELEMANI As OleDbCommand
        Baglanti = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        SQLELEMANI = New OleDbCommand
        Baglanti.Open()
        SQLELEMANI.Connection = Baglanti
        ' OleDb binds ? placeholders by position, so the parameter names are ignored and only the
        ' AddWithValue order counts. The line is matched on document number and line number
        ' together.
        SQLELEMANI.CommandText = "DELETE FROM AFATURAH WHERE HBelgeNo= ? and HSatırNo= ?"
        SQLELEMANI.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
        SQLELEMANI.Parameters.AddWithValue("@HSatirNo", HHSatırno.Text)
        SQLELEMANI.ExecuteNonQuery()
        ' Clearing is needed because the command is reused; leftover values would otherwise bind
        ' to the next statement's placeholders first.
        SQLELEMANI.Parameters.Clear()
        ' Stock movements carry no line number, so every FIS_STOK row of this stock code on the
        ' invoice is removed, and the lines still on the invoice with that code get theirs again,
        ' as EKLE writes them.
        SQLELEMANI.CommandText = "DELETE FROM FIS_STOK WHERE BelgeNo= ? and StokKodu= ? and BelgeTürü= 'AFATURA'"
        SQLELEMANI.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
        SQLELEMANI.Parameters.AddWithValue("@StokKodu", HStokKodu.Text)
        SQLELEMANI.ExecuteNonQuery()
        SQLELEMANI.Parameters.Clear()
        ' Copies each remaining line with this stock code back as a movement: quantity to Giren,
        ' unit price to Alacak, amount to Tutar, VAT-inclusive amount to Kdvli, and the document
        ' number also as FişNo. The five values below follow the placeholder order: date,
        ' description, account code, then the two WHERE keys. If no line with the code remains,
        ' nothing is inserted.
        SQLELEMANI.CommandText = "INSERT INTO FIS_STOK ( Giren, Alacak, Tutar, BelgeNo, StokKodu, StokAdı, FişNo, Tarih, Açıklama, BelgeTürü, Kdvli, CariKodu ) SELECT HMiktar, HFiyat, HTutar, HBelgeNo, HStokKodu, HStokAdı, HBelgeNo, ?, ?, 'AFATURA', HKdvliTutar, ? FROM AFATURAH WHERE HBelgeNo=? AND HStokKodu=?"
        ' The date is stored as text, joined with dots from the day, month and year boxes.
        SQLELEMANI.Parameters.AddWithValue("@Tarih", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
        SQLELEMANI.Parameters.AddWithValue("@Aciklama", BAçıklama.Text)
        SQLELEMANI.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)
        SQLELEMANI.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
        SQLELEMANI.Parameters.AddWithValue("@HStokKodu", HStokKodu.Text)
        SQLELEMANI.ExecuteNonQuery()
        Baglanti.Close()

        ' A new connection object replaces the closed one for the reload and for all the total
        ' queries that follow.
        Baglanti = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim PartidataAdapter As New OleDbDataAdapter("select * from AFATURAH where HBelgeNo=?", Baglanti)
        PartidataAdapter.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
        Baglanti.Open()
        Dim Partitable As New DataTable()
        PartidataAdapter.Fill(Partitable)
        ' The grid is rebound to a fresh table, so its column positions are those of AFATURAH,
        ' which dg1_CellContentClick reads by index.
        Me.dg1.DataSource = Partitable
        Baglanti.Close()
        ' Clears the line editor and sets EKLE's caption and SİL's visibility back to how they
        ' were before a grid row was clicked.
        HStokKodu.Text = ""
        HStokAdı.Text = ""
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        EKLE.Text = "+ EKLE"
        SİL.Visible = False
        Dim tabloDeger As Double
        tabloDeger = dg1.Rows.Count
        ' Once the last line is deleted, the totals below come out 0 and the header and the
        ' ledger entry are written with them.
        If tabloDeger = 0 Or tabloDeger = -1 Then
            MsgBox("satır boş")
        End If

        ' The sum of the net line amounts gives the invoice total before discount and VAT.
        Dim Stoktoplam As New OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=?  ", Baglanti)
        Stoktoplam.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
        Baglanti.Open()
        Dim Stoktop As New DataTable
        Stoktoplam.Fill(Stoktop)
        Baglanti.Close()

        Dim snc As Double = 0
        ' With no line left SUM yields Null, read as "", and the total stays 0. Otherwise the text
        ' is converted to Double implicitly.
        If Stoktop.Rows(0).ItemArray(0).ToString <> "" Then snc = Stoktop.Rows(0).ItemArray(0).ToString
        BToplam.Text = snc
        ' The net is the total less the invoice's discount, as EKLE works it out.
        BNetToplam.Text = (snc - Bİskonto.Text).ToString("N2")

        ' The sum of the VAT-inclusive line amounts; its gap from the net sum is the VAT before
        ' discount.
        Dim StokKdvtoplam As New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM AFATURAH where HBelgeNo=?  ", Baglanti)
        StokKdvtoplam.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
        Baglanti.Open()
        Dim StokKdvtop As New DataTable
        StokKdvtoplam.Fill(StokKdvtop)
        Baglanti.Close()

        Dim snc4 As Double = 0
        If StokKdvtop.Rows(0).ItemArray(0).ToString <> "" Then snc4 = StokKdvtop.Rows(0).ItemArray(0).ToString
        BYekün.Text = snc4
        '-----%1-------
        Dim Kdvtoplam As New OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=? and HKDVOranı='01' ", Baglanti)
        Kdvtoplam.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
        Baglanti.Open()
        Dim Kdvtop1 As New DataTable
        Kdvtoplam.Fill(Kdvtop1)
        Baglanti.Close()
        Dim snc1 As Double
        snc1 = 0
        If Kdvtop1.Rows(0).ItemArray(0).ToString = "" Then
        Else
            snc1 = Kdvtop1.Rows(0).ItemArray(0).ToString * 0.01
        End If
        BKdv1.Text = snc1
        ' The band values are only shown; the header update below stores the combined BKDV, not
        ' BKdv1, BKdv8 or BKdv18.
        BKdv1.Text = CDbl(BKdv1.Text).ToString("N2")

        '-------% 8--------

        Dim Kdvtoplam8 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=? and HKDVOranı='08' ", Baglanti)
        Kdvtoplam8.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
        Baglanti.Open()
        Dim Kdvtop8 As New DataTable
        Kdvtoplam8.Fill(Kdvtop8)
        Baglanti.Close()

        ' The product is held as text and read back by CDbl below. Example: 50 at 08 gives 4,
        ' shown as 4,00.
        Dim snc8 As String
        snc8 = 0
        If Kdvtop8.Rows(0).ItemArray(0).ToString = "" Then
        Else
            snc8 = Kdvtop8.Rows(0).ItemArray(0).ToString * 0.08
        End If
        BKdv8.Text = snc8
        BKdv8.Text = CDbl(BKdv8.Text).ToString("N2")

        '-------% 18--------

        Dim Kdvtoplam18 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=? and HKDVOranı='18' ", Baglanti)
        Kdvtoplam18.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
        Baglanti.Open()
        Dim Kdvtop18 As New DataTable
        Kdvtoplam18.Fill(Kdvtop18)
        Baglanti.Close()

        Dim snc18 As String
        snc18 = 0
        If Kdvtop18.Rows(0).ItemArray(0).ToString = "" Then
        Else
            snc18 = Kdvtop18.Rows(0).ItemArray(0).ToString * 0.18
        End If
        BKdv18.Text = snc18
        BKdv18.Text = CDbl(BKdv18.Text).ToString("N2")
        ' VAT before discount is the VAT-inclusive sum less the net sum; for example, sums of 118
        ' and 100 give 18,00.
        BKDV.Text = CDbl(BYekün.Text) - BToplam.Text
        BKDV.Text = CDbl(BKDV.Text).ToString("N2")
        ' With a discount the VAT shrinks with the net, and the total is the net plus that VAT, as
        ' EKLE and afaturaEkle work them out. Example: 87,50 less 8,75 turns VAT 12 into 10,80.
        If snc <> 0 Then BKDV.Text = (BKDV.Text * BNetToplam.Text / snc).ToString("N2") : BYekün.Text = CDbl(BNetToplam.Text) + BKDV.Text
        Dim CARİSİL As OleDbCommand
        CARİSİL = New OleDbCommand

        Baglanti.Open()
        CARİSİL.Connection = Baglanti


        ' Credit rows of this invoice get the VAT-inclusive total as credit, and debit rows get it
        ' as debit.
        CARİSİL.CommandText = "UPDATE FIS_CARI SET [Alacak]=?, [Borç]='0' WHERE [BelgeTürü]='AFATURA' and [BelgeNo]=? and [Borç]=0"
        CARİSİL.Parameters.AddWithValue("@Alacak", BYekün.Text)
        CARİSİL.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)

        CARİSİL.ExecuteNonQuery()
        CARİSİL.Parameters.Clear()
        CARİSİL.CommandText = "UPDATE FIS_CARI SET [Borç]=? WHERE [BelgeTürü]='AFATURA' and [BelgeNo]=? and [Borç]<>0"
        CARİSİL.Parameters.AddWithValue("@Borc", BYekün.Text)
        CARİSİL.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
        CARİSİL.ExecuteNonQuery()

        Baglanti.Close()


        Dim Baglantı3 As OleDbConnection
        Dim CMND3 As OleDbCommand

        Baglantı3 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        CMND3 = New OleDbCommand
        Baglantı3.Open()
        CMND3.Connection = Baglantı3
        ' Writes the recalculated totals back to the header, together with the descriptions and
        ' discount as they stand in the form. BForm is emptied on every save.
        CMND3.CommandText = "UPDATE AFATURAB SET [BToplam]=?, [BKDV]=?, [BYekün]=?, [BAçıklama1]=?, [BAçıklama2]=?, [Bİskonto]=?, [BNetToplam]=?, [BForm]='' where BBelgeNo= ?"
        CMND3.Parameters.AddWithValue("@BToplam", BToplam.Text)
        CMND3.Parameters.AddWithValue("@BKDV", BKDV.Text)
        CMND3.Parameters.AddWithValue("@BYekun", BYekün.Text)
        CMND3.Parameters.AddWithValue("@BAciklama1", BAçıklama1.Text)
        CMND3.Parameters.AddWithValue("@BAciklama2", BAçıklama2.Text)
        CMND3.Parameters.AddWithValue("@BIskonto", Bİskonto.Text)
        CMND3.Parameters.AddWithValue("@BNetToplam", BNetToplam.Text)
        CMND3.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)

        CMND3.ExecuteNonQuery()
        Baglantı3.Close()
        MsgBox("Fatura kaydedildi.")
        ' Focus returns to the stock code so the next line can be entered.
        HStokKodu.Select()
    End Sub

    Private Sub HMiktar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HMiktar.KeyDown
        ' Enter moves through the line fields in order: quantity, price, amount, then EKLE.
        If e.KeyValue = Keys.Enter Then
            HFiyat.Select()
        End If
    End Sub

    Private Sub HMiktar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HMiktar.KeyPress
        ' Only digits, backspace and the comma used as the decimal separator get through; every
        ' other character, a dot included, is swallowed. KeyDown fires before KeyPress, so the D
        ' shortcut in the price and amount boxes still acts while its letter is kept out.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back And e.KeyChar <> "," Then e.Handled = True
    End Sub

    Private Sub HMiktar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HMiktar.Leave

        ' A quantity of 0 leaves the amount untouched, so a typed amount is not wiped out.
        ' Otherwise amount = price × quantity; for example, 2,5 × 4 = 10,00. The texts are
        ' converted to numbers implicitly, using the current culture.
        If HMiktar.Text = 0 Then
        Else
            HTutar.Text = HFiyat.Text * HMiktar.Text
        End If
        ' Price keeps four decimals and amount two, the formats every handler here uses.
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")

    End Sub

    Private Sub HMiktar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HMiktar.MouseClick
        HMiktar.SelectAll()
    End Sub

    Private Sub HMiktar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HMiktar.TextChanged
        ' An emptied box turns into 0 at once, so the implicit numeric conversions in the Leave
        ' handlers never meet an empty string. Selecting all lets the next keystroke replace the
        ' 0.
        If HMiktar.Text = "" Then
            HMiktar.Text = "0"
            HMiktar.SelectAll()
        End If
    End Sub
    Private Sub HFiyat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HFiyat.KeyDown
        If e.KeyValue = Keys.Enter Then
            HTutar.Select()
        End If
        ' D strips VAT from a gross price by dividing by 1 + rate/100: with rate 18, 118 becomes
        ' 100,0000. The rate is read from HKdvOranı as text, so 08 converts to 8.
        If e.KeyValue = Keys.D Then
            Dim Fiyat As Double = HFiyat.Text
            Dim KdvOran As Double = HKdvOranı.Text
            KdvOran = KdvOran / 100 + 1
            HFiyat.Text = Fiyat / KdvOran
            HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
            HFiyat.SelectAll()
        End If
    End Sub

    Private Sub HFiyat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HFiyat.KeyPress
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back And e.KeyChar <> "," Then e.Handled = True
    End Sub

    Private Sub HFiyat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HFiyat.Leave

        ' A price of 0 leaves the amount alone, so an amount entered first can later derive the
        ' price in HTutar_Leave.
        If HFiyat.Text = "0" Then
            Exit Sub
        End If
        HTutar.Text = HFiyat.Text * HMiktar.Text

        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub

    Private Sub HFiyat_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HFiyat.MouseClick
        HFiyat.SelectAll()
    End Sub

    Private Sub HFiyat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HFiyat.TextChanged
        ' A lone comma is also reset, since it cannot be read as a number.
        If HFiyat.Text = "" Or HFiyat.Text = "," Then
            HFiyat.Text = "0"
            HFiyat.SelectAll()
        End If
    End Sub

    Private Sub HTutar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HTutar.KeyDown
        If e.KeyValue = Keys.Enter Then
            EKLE.Select()
        End If

        ' The same VAT removal as in HFiyat_KeyDown, applied to the line amount with two decimals;
        ' the price is not changed here.
        If e.KeyValue = Keys.D Then
            Dim Fiyat As Double = HTutar.Text
            Dim KdvOran As Double = HKdvOranı.Text
            KdvOran = KdvOran / 100 + 1
            HTutar.Text = Fiyat / KdvOran
            HTutar.Text = CDbl(HTutar.Text).ToString("N2")
            HTutar.SelectAll()
        End If
    End Sub

    Private Sub HTutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HTutar.KeyPress
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back And e.KeyChar <> "," Then e.Handled = True
    End Sub

    Private Sub HTutar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTutar.Leave
        ' Rebuilds quantity × price in the amount's format to tell whether the user changed the
        ' amount. If it still matches, nothing is recalculated, so leaving the field without
        ' editing never alters the price.
        Dim snc As String = HMiktar.Text * HFiyat.Text

        snc = CDbl(snc).ToString("N2")
        If snc = HTutar.Text Then
            Exit Sub
        End If
        ' A changed amount drives the price instead: price = amount / quantity, so an amount of 10
        ' over quantity 3 gives 3,3333. With quantity 0 the price stays as it is.
        If HMiktar.Text = "0" Then
        Else
            HFiyat.Text = HTutar.Text / HMiktar.Text
        End If
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub

    Private Sub HTutar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HTutar.MouseClick
        HTutar.SelectAll()
    End Sub

    Private Sub HTutar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTutar.TextChanged
        If HTutar.Text = "" Then
            HTutar.Text = "0"
            HTutar.SelectAll()
        End If
    End Sub

    Private Sub dg1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick
        ' Clicks on the header row have index -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub

        ' Cells are read by column position in the AFATURAH table bound to the grid. Columns 1 to
        ' 7 fill the editor, column 9 is the line number SİL keys on, and column 8 is not loaded.
        HStokKodu.Text = dg1.Item(1, e.RowIndex).Value
        HStokAdı.Text = dg1.Item(2, e.RowIndex).Value
        HKdvOranı.Text = dg1.Item(3, e.RowIndex).Value
        HBirim.Text = dg1.Item(4, e.RowIndex).Value
        HMiktar.Text = dg1.Item(5, e.RowIndex).Value
        HFiyat.Text = dg1.Item(6, e.RowIndex).Value
        HTutar.Text = dg1.Item(7, e.RowIndex).Value
        HHSatırno.Text = dg1.Item(9, e.RowIndex).Value
        ' Switches the editor to change mode and shows SİL; this is the only place SİL becomes
        ' visible, and SİL switches both back.
        EKLE.Text = "= DEĞİŞTİR"
        SİL.Visible = True
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")

    End Sub

    Private Sub DEĞİŞTİR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DEĞİŞTİR.Click
        Dim Sonuc As Microsoft.VisualBasic.MsgBoxResult
        Sonuc = MsgBox("Belge DEĞİŞTİRME yapılsınmı mı?", MsgBoxStyle.YesNo)
        If Sonuc = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim Baglantı As OleDbConnection
        Dim CMND As OleDbCommand
        Baglantı = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        ' The values of P, PT and S go into HAgırlık, HPaket and HHacmim3 only when BPartNo has
        ' text, and only on the line whose HSatırNo is '1'.
        If BPartNo.Text = "" Then
        Else
            CMND = New OleDbCommand
            Baglantı.Open()
            CMND.Connection = Baglantı
            CMND.CommandText = "UPDATE AFATURAH SET [HAgırlık]=? , [HPaket]=?,[HHacmim3]=? where Hbelgeno= ? and HSatırNo='1' "
            CMND.Parameters.AddWithValue("@HAgirlik", P.Text)
            CMND.Parameters.AddWithValue("@HPaket", PT.Text)
            CMND.Parameters.AddWithValue("@HHacmim3", S.Text)
            CMND.Parameters.AddWithValue("@Hbelgeno", BBelgeNo.Text)

            CMND.ExecuteNonQuery()
            Baglantı.Close()
        End If
        ' işlemTipi is İADE when the box is checked and empty otherwise. It is written to every
        ' stock movement of the invoice, so unchecking the box clears an earlier İADE mark.
        Dim işlemtipi As String = ""
        If İADE.Checked = True Then işlemtipi = "İADE"
        Dim CMND2 As OleDbCommand
        CMND2 = New OleDbCommand

        ' The connection closed above can be opened again; when BPartNo is empty, this is its
        ' first opening.
        Baglantı.Open()

        CMND2.Connection = Baglantı


        CMND2.CommandText = "UPDATE FIS_STOK SET [işlemTipi]=? where BelgeNo= ? and BelgeTürü='AFATURA' "
        CMND2.Parameters.AddWithValue("@islemTipi", işlemtipi)
        CMND2.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)

        CMND2.ExecuteNonQuery()


        Baglantı.Close()
        ' Saving ends the edit: the form closes and the invoice list is shown.
        Me.Close()
        AFaturaListe.Show()
    End Sub

    Private Sub ODEME_KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ODEME_KAYDET.Click
        Dim Sonuc As Microsoft.VisualBasic.MsgBoxResult
        Sonuc = MsgBox("Ödeme Şekli KAYDETME işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If Sonuc = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim Baglantı As OleDbConnection
        Dim CMND As OleDbCommand
        Baglantı = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        CMND = New OleDbCommand
        Baglantı.Open()
        CMND.Connection = Baglantı
        ' The payment type text is stored as BTipi; the branches below compare it exactly with
        ' NAKİT and KREDİ KARTI.
        CMND.CommandText = "UPDATE AFATURAB SET [BTipi]=? where BBelgeNo= ?"
        CMND.Parameters.AddWithValue("@BTipi", BÖdeme.Text)
        CMND.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)
        CMND.ExecuteNonQuery()
        Baglantı.Close()

        Dim CMND2 As OleDbCommand
        CMND2 = New OleDbCommand

        Baglantı.Open()
        CMND2.Connection = Baglantı
        ' All account rows of this invoice are removed before new ones are written, so saving
        ' again does not duplicate them. This also removes the rows that SİL keeps in step with
        ' the totals.
        CMND2.CommandText = "delete * from FIS_CARI where BelgeNo=? AND BelgeTürü='AFATURA'"
        CMND2.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
        CMND2.ExecuteNonQuery()
        Baglantı.Close()

        Dim maxfis As OleDbConnection
        maxfis = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The next entry number is the highest FişNo left after the delete, plus one, padded to
        ' five digits: a maximum of 41 gives 00042. The full table is read only to count its rows,
        ' and an empty table starts at 00001. Because the delete runs first, a number this invoice
        ' held can be handed out again.
        Dim LastpartinoadataAdapter As New OleDbDataAdapter("select max (FişNo) from FIS_CARI ", maxfis)
        Dim LastpartinoID As OleDbDataAdapter = New OleDbDataAdapter("select * from FIS_CARI ", maxfis)

        maxfis.Open()
        Dim LastpartinoTable As New DataTable
        Dim LastpartinoTable2 As New DataTable


        LastpartinoadataAdapter.Fill(LastpartinoTable)
        LastpartinoID.Fill(LastpartinoTable2)
        maxfis.Close()
        Dim snc As Double
        snc = LastpartinoTable2.Rows.Count
        Dim sonfisno As String
        If snc = 0 Then
            sonfisno = "00001"
        Else
            sonfisno = LastpartinoTable.Rows(0).ItemArray(0) + 1
        End If
        '----------------------------tahsilat/ödeme kayıt------------------------------

        Dim yenikomut As OleDbCommand
        yenikomut = New OleDbCommand

        Baglantı.Open()

        yenikomut.Connection = Baglantı
        Dim sayi As Integer = CInt(sonfisno)

        Dim yeniID As String = Format(sayi, "00000")

        ' The invoice always posts a credit for the VAT-inclusive total on the account in
        ' BCariKodu, whatever the payment type, with işlemTipi 'nakit'.
        yenikomut.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama],  [Alacak],[Borç]) VALUES (?,?,?,?,'AFATURA',?,'nakit',?,?,'0' )"
        yenikomut.Parameters.AddWithValue("@FisNo", yeniID)
        yenikomut.Parameters.AddWithValue("@Tarih", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
        yenikomut.Parameters.AddWithValue("@Carikodu", BCariKodu.Text)
        yenikomut.Parameters.AddWithValue("@Isim1", BÜnvan1.Text)
        yenikomut.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
        yenikomut.Parameters.AddWithValue("@Aciklama", BAçıklama.Text)
        yenikomut.Parameters.AddWithValue("@Alacak", BYekün.Text)

        yenikomut.ExecuteNonQuery()
        Baglantı.Close()

        ' For cash, a debit of the same total on the invoice's account closes it, and account
        ' '00000' named KASA gets the total as credit; all three rows share one FişNo. Example: a
        ' BYekün of 118 leaves the account at 118 credit and 118 debit, net 0. A payment type
        ' other than NAKİT or KREDİ KARTI writes only the credit row, leaving the balance open.
        If BÖdeme.Text = "NAKİT" Then
            '----------------------------Nakit VADE kayıt---------------------------------

            Dim yenikomut10 As OleDbCommand
            Dim yenikomut11 As OleDbCommand
            yenikomut10 = New OleDbCommand
            yenikomut11 = New OleDbCommand

            Baglantı.Open()

            yenikomut10.Connection = Baglantı
            Dim sayi9 As Integer = CInt(sonfisno)

            Dim yeniID9 As String = Format(sayi, "00000")

            yenikomut10.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Alacak],[Borç]) VALUES (?,?,?,?,'AFATURA',?,'nakit',?,'0',? )"
            yenikomut10.Parameters.AddWithValue("@FisNo", yeniID)
            yenikomut10.Parameters.AddWithValue("@Tarih", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
            yenikomut10.Parameters.AddWithValue("@Carikodu", BCariKodu.Text)
            yenikomut10.Parameters.AddWithValue("@Isim1", BÜnvan1.Text)
            yenikomut10.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
            yenikomut10.Parameters.AddWithValue("@Aciklama", BAçıklama.Text & "-Nakit Tahsilat")
            yenikomut10.Parameters.AddWithValue("@Borc", BYekün.Text)
            'AÇIKLAMA


            yenikomut10.ExecuteNonQuery()

            yenikomut11.Connection = Baglantı
            ' Columns are listed as Borç then Alacak here, so the literal '0' is the debit and the
            ' parameter is the credit.
            yenikomut11.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama],[Borç],[Alacak]) VALUES (?,?,'00000','KASA','AFATURA',?,'nakit',?,'0',? )"
            yenikomut11.Parameters.AddWithValue("@FisNo", yeniID)
            yenikomut11.Parameters.AddWithValue("@Tarih", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
            yenikomut11.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
            yenikomut11.Parameters.AddWithValue("@Aciklama", BAçıklama.Text & "-Nakit Tahsilat")
            yenikomut11.Parameters.AddWithValue("@Alacak", BYekün.Text)

            yenikomut11.ExecuteNonQuery()
            Baglantı.Close()
        End If
        '-------------------------------------------------------------------------------------------------------------

        If BÖdeme.Text = "KREDİ KARTI" Then
            '----------------------------Kredi Kartı VADE kayıt---------------------------------

            Dim yenikomut1 As OleDbCommand
            Dim yenikomut2 As OleDbCommand
            yenikomut1 = New OleDbCommand
            yenikomut2 = New OleDbCommand

            Baglantı.Open()

            yenikomut1.Connection = Baglantı
            Dim sayi0 As Integer = CInt(sonfisno)

            Dim yeniID0 As String = Format(sayi, "00000")

            yenikomut1.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Alacak],[Borç]) VALUES (?,?,?,?,'AFATURA',?,'Kredi Kartı',?,'0',? )"
            yenikomut1.Parameters.AddWithValue("@FisNo", yeniID)
            yenikomut1.Parameters.AddWithValue("@Tarih", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
            yenikomut1.Parameters.AddWithValue("@Carikodu", BCariKodu.Text)
            yenikomut1.Parameters.AddWithValue("@Isim1", BÜnvan1.Text)
            yenikomut1.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
            yenikomut1.Parameters.AddWithValue("@Aciklama", BAçıklama.Text & "-Kredi Kartı Tahsilat")
            yenikomut1.Parameters.AddWithValue("@Borc", BYekün.Text)
            'AÇIKLAMA


            yenikomut1.ExecuteNonQuery()

            yenikomut2.Connection = Baglantı
            yenikomut2.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç],[Alacak]) VALUES (?,?,'00001','KREDİ KARTI','AFATURA',?,'Kredi Kartı',?,'0',? )"
            yenikomut2.Parameters.AddWithValue("@FisNo", yeniID)
            yenikomut2.Parameters.AddWithValue("@Tarih", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
            yenikomut2.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
            yenikomut2.Parameters.AddWithValue("@Aciklama", BAçıklama.Text & "-Kredi Kartı Tahsilat")
            yenikomut2.Parameters.AddWithValue("@Alacak", BYekün.Text)

            yenikomut2.ExecuteNonQuery()
            Baglantı.Close()
        End If
        MsgBox("Kayıt Edildi.")
    End Sub
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        ' Returns to the invoice list without saving anything.
        Me.Close()
        AFaturaListe.Show()
    End Sub

    ''' <summary>
    ''' Deletes the invoice with its lines and its account and stock movements, as AFisDegistir's
    ''' İPTALET does for a receipt.
    ''' </summary>
    Private Sub İPTALET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İPTALET.Click
        ' Two confirmations guard the delete, as in SİL.
        If MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        If MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Dim bgl As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim f As New OleDbCommand
        f.Connection = bgl
        bgl.Open()
        ' The one parameter, the document number, serves each of the four deletes.
        f.Parameters.AddWithValue("?", BBelgeNo.Text)
        f.CommandText = "delete * from AFATURAB where BBelgeNo=?"
        f.ExecuteNonQuery()
        f.CommandText = "delete * from AFATURAH where HBelgeNo=?"
        f.ExecuteNonQuery()
        f.CommandText = "delete * from FIS_CARI where BelgeNo=? and BelgeTürü='AFATURA'"
        f.ExecuteNonQuery()
        f.CommandText = "delete * from FIS_STOK where BelgeNo=? and BelgeTürü='AFATURA'"
        f.ExecuteNonQuery()
        bgl.Close()

        ' Closing the list's default instance before Show makes a new instance, so the list is
        ' built again after the delete.
        AFaturaListe.Close()
        AFaturaListe.Show()
        Me.Close()
    End Sub
End Class
