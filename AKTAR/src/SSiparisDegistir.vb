' Edits a saved sales order in the Jet file DATA.mdb: one header row in SSIPARISB keyed by
' BBelgeNo, and line rows in SSIPARISH keyed by HBelgeNo. On load the header fills the B* boxes
' and the saved lines fill grid dg1. The H* boxes form an entry row whose quantity, price and
' amount recompute each other on Leave. EKLE inserts that row as a new line and recomputes the
' header totals from the grid, KAYDET writes the header back with an UPDATE, and İPTALET deletes
' both header and lines. Each database step opens and closes its own connection, and all state
' lives in the form's controls.
Imports System.Drawing.Printing
Imports GenCode128
Public Class SSiparisDegistir
    ''' <summary>
    ''' Gets past the confirmation only when a header exists and the amount is non-zero. It then
    ''' inserts one line, rebinds dg1 to all SSIPARISH columns for this number, clears the entry row
    ''' and recomputes BToplam, BYekün and BKDV from the grid.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        Dim msg, a
        msg = "Satır EKLE işlemi yapılsınmı?"
        a = MsgBox(msg, vbYesNo)
        If a <> vbYes Then Exit Sub
        ' A line is only added when SSIPARISB already has a header with this number, so lines
        ' can't be stored under a number that KAYDET could never update.
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim k As New OleDb.OleDbDataAdapter("select * from SSIPARISB where bbelgeno=?", baglanti)
        k.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        Dim tablo = New DataTable
        k.Fill(tablo)
        baglanti.Close()
        Dim bulunansatirsayisi As Double = tablo.Rows.Count
        If bulunansatirsayisi = 0 Then
            MsgBox("Belge numarasını değiştiriniz.")
            BBelgeNo.Select()
            Exit Sub
        End If
        ' HTutar_TextChanged turns empty text into "0", so the amount is normally numeric here; a
        ' zero amount sends focus back to the stock code.
        If CDbl(HTutar.Text) = 0 Then
            MsgBox("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.")
            HStokKodu.Select()
            Exit Sub
        End If
        Dim KDVliTOPLAM As String
        ' Adds the tax to the net amount. For example, HTutar "100,00" and HKdvOranı "18" give 100
        ' * 0.18 + 100 = 118. Late binding converts the text operands to Double, so Double +
        ' String here is numeric addition, not concatenation.
        KDVliTOPLAM = (HTutar.Text * (HKdvOranı.Text / 100)) + HTutar.Text
        Dim baglanti1 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim ekle As New OleDb.OleDbCommand
        baglanti1.Open()
        ekle.Connection = baglanti1
        ' OleDb parameters are positional. The "?" names are ignored, so the AddWithValue calls
        ' below must follow this column list exactly. All values are passed as text and converted
        ' by Jet to the column types.
        ekle.CommandText = "insert into SSIPARISH ( [HBelgeNo], [HStokKodu], [HStokAdı], [HKdvOranı], [HBirim], [HMiktar], [HFiyat], [HTutar],[HkdvliTutar]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
        ekle.Parameters.AddWithValue("?", BBelgeNo.Text)
        ekle.Parameters.AddWithValue("?", HStokKodu.Text)
        ekle.Parameters.AddWithValue("?", HStokAdı.Text)
        ekle.Parameters.AddWithValue("?", HKdvOranı.Text)
        ekle.Parameters.AddWithValue("?", HBirim.Text)
        ekle.Parameters.AddWithValue("?", HMiktar.Text)
        ekle.Parameters.AddWithValue("?", HFiyat.Text)
        ekle.Parameters.AddWithValue("?", HTutar.Text)
        ekle.Parameters.AddWithValue("?", KDVliTOPLAM)
        ekle.ExecuteNonQuery()
        baglanti1.Close()
        Dim baglanti2 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' This rebinding replaces the eight-column view bound at load with every SSIPARISH column,
        ' including the new line.
        Dim l As New OleDb.OleDbDataAdapter("select * from SSIPARISH where HBelgeNo=?", baglanti2)
        l.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti2.Open()
        Dim tablo1 As New DataTable
        l.Fill(tablo1)
        dg1.DataSource = tablo1
        baglanti2.Close()
        ' Clears the entry row for the next line. The "0" values keep the numeric handlers and the
        ' CDbl calls on Leave working.
        HStokKodu.Text = ""
        HStokAdı.Text = ""
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        Dim miktar As Double
        miktar = dg1.Rows.Count
        ' If the reload returns no rows, nothing is left to total and the header boxes keep their
        ' previous values.
        If miktar = 0 Or miktar = -1 Then
            MsgBox("satır boş")
            Exit Sub
        End If
        Dim TOPLAMTUTAR As Double
        TOPLAMTUTAR = 0
        If miktar = 1 Then
            ' Indices 9 and 10 (HTutar, HKdvliTutar) follow the column order of "select *" on
            ' SSIPARISH, because the grid was just rebound to that query. Reordering the table's
            ' columns changes what gets summed.
            TOPLAMTUTAR = dg1.Item(9, 0).Value
        End If
        If miktar = 2 Then
            TOPLAMTUTAR = dg1.Item(9, 0).Value + Convert.ToDouble(dg1.Item(9, 1).Value)
        End If
        If miktar = 3 Then
            TOPLAMTUTAR = dg1.Item(9, 0).Value + Convert.ToDouble(dg1.Item(9, 1).Value) + Convert.ToDouble(dg1.Item(9, 2).Value)
        End If
        If miktar = 4 Then
            TOPLAMTUTAR = dg1.Item(9, 0).Value + Convert.ToDouble(dg1.Item(9, 1).Value) + Convert.ToDouble(dg1.Item(9, 2).Value) + Convert.ToDouble(dg1.Item(9, 3).Value)
        End If
        If miktar = 5 Then
            TOPLAMTUTAR = dg1.Item(9, 0).Value + Convert.ToDouble(dg1.Item(9, 1).Value) + Convert.ToDouble(dg1.Item(9, 2).Value) + Convert.ToDouble(dg1.Item(9, 3).Value) + Convert.ToDouble(dg1.Item(9, 4).Value)
        End If
        If miktar > 5 Then
            For i As Integer = 0 To miktar - 1
                TOPLAMTUTAR = TOPLAMTUTAR + Convert.ToDouble(dg1.Item(9, i).Value)
            Next
        End If
        ' The Double is converted to text, and BToplam_TextChanged then reformats it as N2.
        BToplam.Text = TOPLAMTUTAR
        ' Same summation over column 10, the tax-inclusive amount each line stored from
        ' KDVliTOPLAM.
        Dim TOPLAMtutar1 As Double
        TOPLAMtutar1 = 0
        If miktar = 1 Then
            TOPLAMtutar1 = dg1.Item(10, 0).Value
        End If
        If miktar = 2 Then
            TOPLAMtutar1 = dg1.Item(10, 0).Value + Convert.ToDouble(dg1.Item(10, 1).Value)
        End If
        If miktar = 3 Then
            TOPLAMtutar1 = dg1.Item(10, 0).Value + Convert.ToDouble(dg1.Item(10, 1).Value) + Convert.ToDouble(dg1.Item(10, 2).Value)
        End If
        If miktar = 4 Then
            TOPLAMtutar1 = dg1.Item(10, 0).Value + Convert.ToDouble(dg1.Item(10, 1).Value) + Convert.ToDouble(dg1.Item(10, 2).Value) + Convert.ToDouble(dg1.Item(10, 3).Value)
        End If
        If miktar = 5 Then
            TOPLAMtutar1 = dg1.Item(10, 0).Value + Convert.ToDouble(dg1.Item(10, 1).Value) + Convert.ToDouble(dg1.Item(10, 2).Value) + Convert.ToDouble(dg1.Item(10, 3).Value) + Convert.ToDouble(dg1.Item(10, 4).Value)
        End If
        If miktar > 5 Then
            For i As Integer = 0 To miktar - 1
                TOPLAMtutar1 = TOPLAMtutar1 + Convert.ToDouble(dg1.Item(10, i).Value)
            Next
        End If
        BYekün.Text = TOPLAMtutar1
        ' Must run after both totals are set, because it subtracts their already N2-formatted
        ' text. For example, "118,00" - "100,00" = 18, which BKDV_TextChanged shows as "18,00".
        ' These totals are only on screen; SSIPARISB keeps its stored totals until KAYDET runs.
        BKDV.Text = BYekün.Text - BToplam.Text
        HStokKodu.Select()
    End Sub
    ''' <summary>
    ''' Runs the same header lookup as EKLE, but only when Enter is pressed.
    ''' </summary>
    Private Sub BBelgeNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BBelgeNo.KeyDown
        If e.KeyValue = Keys.Enter Then
            Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim k As New OleDb.OleDbDataAdapter("select * from SSIPARISB where bbelgeno=?", baglanti)
            k.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti.Open()
            Dim tablo = New DataTable
            k.Fill(tablo)
            baglanti.Close()
            Dim bulunansatirsayisi As Double = tablo.Rows.Count
            ' Enter moves on to the date only when an SSIPARISB header, the saved order, uses this
            ' number. Otherwise focus stays on the number.
            If bulunansatirsayisi = 0 Then
                MsgBox("Belge numarasını değiştiriniz.")
                Exit Sub
            End If
            BTarih.Select()
        End If
    End Sub
    Private Sub BBelgeNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BBelgeNo.TextChanged
        ' The description is always rebuilt from number, name and date in the same format as the
        ' Load and BÜnvan1 handlers, so a typed description is overwritten whenever one of those
        ' parts changes.
        BAçıklama.Text = "S.Sip. " + BBelgeNo.Text + " - " + BÜnvan1.Text + " / " + BTarih.Text
    End Sub
    Private Sub BCariKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FCariWin.Show()
    End Sub
    ''' <summary>
    ''' Loads the order whose number is already in BBelgeNo when the form opens. That number must be
    ''' set before loading, otherwise the lookup finds no header and the form stays empty.
    ''' </summary>
    Private Sub SSIPARIS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The entry row starts at zero, as in SSiparisEkle, so the Leave handlers always multiply
        ' and format numbers.
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The ItemArray positions read below follow the column order of SSIPARISB for "select *";
        ' position 6 is not read.
        Dim l As New OleDb.OleDbDataAdapter("select * from SSIPARISB where BBelgeNo=? ", baglanti)
        l.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        Dim tablo = New DataTable
        l.Fill(tablo)
        baglanti.Close()
        Dim miktar As Double
        miktar = tablo.Rows.Count
        ' When no header matches, the method returns before binding the grid, so dg1 shows no
        ' lines.
        If miktar = 0 Or miktar = -1 Then
            MsgBox(BBelgeNo.Text & " Kodlu cari kart bulunamadı.")
            Exit Sub
        End If

        BTipi.Text = tablo.Rows(0).ItemArray(1).ToString
        BAçıklama.Text = tablo.Rows(0).ItemArray(2).ToString
        BCariKodu.Text = tablo.Rows(0).ItemArray(3).ToString
        BÜnvan1.Text = tablo.Rows(0).ItemArray(4).ToString
        BTarih.Text = tablo.Rows(0).ItemArray(5).ToString
        BToplam.Text = tablo.Rows(0).ItemArray(7).ToString
        BKDV.Text = tablo.Rows(0).ItemArray(8).ToString
        BYekün.Text = tablo.Rows(0).ItemArray(9).ToString
        BAçıklama1.Text = tablo.Rows(0).ItemArray(10).ToString
        BAçıklama2.Text = tablo.Rows(0).ItemArray(11).ToString
        ' Replaces the stored description read from column 2. Setting BÜnvan1 already rebuilt it
        ' once through its TextChanged handler, so the box always shows the generated form, and
        ' that is what KAYDET saves.
        BAçıklama.Text = "S.Sip. " + BBelgeNo.Text + " - " + BÜnvan1.Text + " / " + BTarih.Text
        ' Reuses the closed connection from the header query. Only eight named columns are bound,
        ' so the grid looks different until EKLE rebinds it with "select *".
        Dim baglanti1 As New OleDb.OleDbDataAdapter("select Kimlik,HStokKodu,HStokAdi,HKdvOrani,HBirim,HMiktar,HFiyat,HTutar from SSIPARISH where HBelgeNo=?", baglanti)
        baglanti1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        Dim tablo1 As New DataTable
        baglanti1.Fill(tablo1)
        dg1.DataSource = tablo1
        baglanti.Close()
    End Sub
    Private Sub BÜnvan_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BÜnvan1.TextChanged
        BAçıklama.Text = "S.Sip. " + BBelgeNo.Text + " - " + BÜnvan1.Text + " / " + BTarih.Text
    End Sub
    ''' <summary>
    ''' Enter moves through the entry row: stock code, then quantity, price, amount, and finally the
    ''' EKLE button.
    ''' </summary>
    Private Sub HFiyat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HFiyat.KeyDown
        If e.KeyValue = Keys.Enter Then
            HTutar.Select()
        End If
    End Sub
    Private Sub HFiyat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HFiyat.KeyPress
        ' Accepts only digits, Backspace and a comma. A fractional price therefore parses with
        ' CDbl only where the current culture uses a comma as its decimal separator.
        If (Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ChrW(Keys.Back) And Not e.KeyChar = (",")) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Recomputes the amount from price × quantity and formats both as N2. For example, price
    ''' "12,5" and quantity "4" give amount "50,00" and price "12,50". The skip compares text only,
    ''' so "0,00" is not skipped and simply yields zero.
    ''' </summary>
    Private Sub HFiyat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HFiyat.Leave
        If HFiyat.Text = "0" Then
            Exit Sub
        End If
        HTutar.Text = HFiyat.Text * HMiktar.Text
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N2")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub
    Private Sub HFiyat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HFiyat.TextChanged
        ' Empty text or a lone comma becomes "0", selected so the next keystroke replaces it.
        ' Setting Text here re-enters this handler once with "0", which passes through.
        If HFiyat.Text = "" Or HFiyat.Text = "," Then
            HFiyat.Text = "0"
            HFiyat.SelectAll()
            Exit Sub
        Else
        End If
    End Sub
    Private Sub HMiktar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HMiktar.KeyDown
        If e.KeyValue = Keys.Enter Then
            HFiyat.Select()
        End If
    End Sub
    Private Sub HMiktar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HMiktar.KeyPress
        ' Quantity accepts digits only, so quantities are whole numbers.
        If (Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ChrW(Keys.Back)) Then
            e.Handled = True
        End If
    End Sub
    Private Sub HMiktar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HMiktar.Leave
        ' The late-bound comparison with 0 is numeric, so a zero quantity keeps the current amount
        ' instead of recomputing it. The quantity itself is never reformatted.
        If HMiktar.Text = 0 Then
        Else
            HTutar.Text = HFiyat.Text * HMiktar.Text
        End If
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N2")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub
    Private Sub HMiktar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HMiktar.TextChanged
        If HMiktar.Text = "" Then
            HMiktar.Text = "0"
            HMiktar.SelectAll()
            Exit Sub
        Else
        End If
    End Sub
    Private Sub HTutar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HTutar.KeyDown
        If e.KeyValue = Keys.Enter Then
            EKLE.Select()

        End If
    End Sub
    Private Sub HTutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HTutar.KeyPress
        If (Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ChrW(Keys.Back) And Not e.KeyChar = (",")) Then
            e.Handled = True
        End If
    End Sub
    Private Sub HTutar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTutar.Leave
        ' Works in the opposite direction: price = amount ÷ quantity. For example, amount "100"
        ' and quantity "3" give a price of 33,333…, shown as "33,33", while the amount stays
        ' "100,00". The rounded price times the quantity then no longer equals the amount.
        If HMiktar.Text = "0" Then
        Else
            HFiyat.Text = HTutar.Text / HMiktar.Text
        End If
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N2")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub
    Private Sub HTutar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTutar.TextChanged
        If HTutar.Text = "" Then
            HTutar.Text = "0"
            HTutar.SelectAll()
            Exit Sub
        Else
        End If
    End Sub
    ''' <summary>
    ''' Enter moves from the date to the customer code, where Enter runs the CARI lookup.
    ''' </summary>
    Private Sub BTarih_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyValue = Keys.Enter Then
            BCariKodu.Select()
            Exit Sub
        End If
    End Sub
    Private Sub BTarih_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BAçıklama.Text = "S.Sip. " + BBelgeNo.Text + " - " + BÜnvan1.Text + " / " + BTarih.Text
    End Sub
    Private Sub HStokKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HStokKodu.KeyDown
        ' F1 shows FStokWİn. F2 jumps to KAYDET.
        If e.KeyValue = Keys.F1 Then
            FStokWİn.Show()
        End If
        ' Enter looks up the STOK row. Positions 0, 3, 5 and 4 fill the code, name, tax rate and
        ' unit. The price comes from position 7–10, chosen by an exact match of BUygulanacakFiyat
        ' against "Fiyat1"–"Fiyat4"; for example, "Fiyat3" reads ItemArray(9). Any other value
        ' leaves HFiyat unchanged.
        If e.KeyValue = Keys.Enter Then
            Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim k As New OleDb.OleDbDataAdapter("select * from STOK where StokKodu=? ", baglanti)
            k.SelectCommand.Parameters.AddWithValue("?", HStokKodu.Text)
            baglanti.Open()
            Dim tablo = New DataTable
            k.Fill(tablo)
            baglanti.Close()
            Dim bulunansatirsayisi As Double = tablo.Rows.Count
            If bulunansatirsayisi = 0 Or bulunansatirsayisi = -1 Then
                MsgBox(HStokKodu.Text & " Kodlu stok kartı bulunamadı.")
                ' Clears the item fields. Quantity and amount keep their previous values.
                HStokKodu.Text = ""
                HStokAdı.Text = ""
                HKdvOranı.Text = ""
                HBirim.Text = ""
                HFiyat.Text = "0"
                HStokKodu.Select()
                Exit Sub
            Else
                HStokKodu.Text = tablo.Rows(0).ItemArray(0).ToString
                HStokAdı.Text = tablo.Rows(0).ItemArray(3).ToString
                HKdvOranı.Text = tablo.Rows(0).ItemArray(5).ToString
                HBirim.Text = tablo.Rows(0).ItemArray(4).ToString
                ' Setting HFiyat raises HFiyat_TextChanged, so an empty price column ends up as
                ' "0".
                If BUygulanacakFiyat.Text = "Fiyat1" Then HFiyat.Text = tablo.Rows(0).ItemArray(7).ToString
                If BUygulanacakFiyat.Text = "Fiyat2" Then HFiyat.Text = tablo.Rows(0).ItemArray(8).ToString
                If BUygulanacakFiyat.Text = "Fiyat3" Then HFiyat.Text = tablo.Rows(0).ItemArray(9).ToString
                If BUygulanacakFiyat.Text = "Fiyat4" Then HFiyat.Text = tablo.Rows(0).ItemArray(10).ToString
                HMiktar.Select()
            End If
        End If
        If e.KeyValue = Keys.Tab Then
            HStokAdı.Select()
        End If
        If e.KeyValue = Keys.F2 Then
            KAYDET.Select()
        End If
    End Sub
    ''' <summary>
    ''' Needs two Yes answers, then deletes the header and afterwards all its lines, as two separate
    ''' commands on one reopened connection. It then shows the order list and closes this form.
    ''' </summary>
    Private Sub İPTALET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İPTALET.Click
        Dim msg, a
        msg = "Belge İPTAL edilsin mi?"
        a = MsgBox(msg, vbYesNo)
        If a <> vbYes Then Exit Sub
        Dim msg1, a1
        msg1 = "Tekrar: Belge İPTAL edilsin mi?"
        a1 = MsgBox(msg1, vbYesNo)
        If a1 <> vbYes Then Exit Sub
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDb.OleDbCommand
        baglanti.Open()
        komut.Connection = baglanti
        ' "delete * from" is Jet SQL syntax.
        komut.CommandText = "delete * from SSIPARISB where BBelgeNo=?"
        komut.Parameters.AddWithValue("?", BBelgeNo.Text)
        komut.ExecuteNonQuery()
        baglanti.Close()
        Dim komut1 As New OleDb.OleDbCommand
        baglanti.Open()
        komut1.Connection = baglanti
        komut1.CommandText = "delete * from SSIPARISH where HBelgeNo=?"
        komut1.Parameters.AddWithValue("?", BBelgeNo.Text)
        komut1.ExecuteNonQuery()
        baglanti.Close()
        SSiparisListe.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Saves only the header; lines were already written one by one by EKLE. This is an UPDATE, so
    ''' a number without a header row changes nothing. The form stays open afterwards.
    ''' </summary>
    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click
        Dim msg, a
        msg = "Belge KAYIT edilsin mi?"
        a = MsgBox(msg, vbYesNo)
        If a <> vbYes Then Exit Sub
        If BBelgeNo.Text = "" Then
            MsgBox("Dikkat.BelgeNo boş olamaz.")
            BBelgeNo.Select()
            Exit Sub
        End If
        If BCariKodu.Text = "" Then
            MsgBox("Dikkat.CariKodu boş olamaz.")
            BCariKodu.Select()
            Exit Sub
        End If
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim ekle As New OleDb.OleDbCommand
        baglanti.Open()
        ekle.Connection = baglanti
        ' Only the exact value "Onaylandı" also writes BAçıklama2 and sets BOnay to the current
        ' time. In the other branch both columns keep their stored values.
        If BTipi.Text = "Onaylandı" Then
            ekle.CommandText = "update SSIPARISB set [BTipi]=?, [BAçıklama]=?, [BCariKodu]=?, [BÜnvan]=?, [BTarih]=?, [BToplam]=?, [BKDV]=?, [BYekün]=?, [BAçıklama1]=?, [BAçıklama2]=?, [BOnay]=? where  [BBelgeNo]=?"
            ekle.Parameters.AddWithValue("?", BTipi.Text)
            ekle.Parameters.AddWithValue("?", BAçıklama.Text)
            ekle.Parameters.AddWithValue("?", BCariKodu.Text)
            ekle.Parameters.AddWithValue("?", BÜnvan1.Text)
            ekle.Parameters.AddWithValue("?", BTarih.Text)
            ekle.Parameters.AddWithValue("?", BToplam.Text)
            ekle.Parameters.AddWithValue("?", BKDV.Text)
            ekle.Parameters.AddWithValue("?", BYekün.Text)
            ekle.Parameters.AddWithValue("?", BAçıklama1.Text)
            ekle.Parameters.AddWithValue("?", BAçıklama2.Text)
            ' CStr(Now) formats the date and time using the current culture.
            ekle.Parameters.AddWithValue("?", CStr(Now))
            ekle.Parameters.AddWithValue("?", BBelgeNo.Text)
            ekle.ExecuteNonQuery()
            baglanti.Close()
        Else
            ekle.CommandText = "update SSIPARISB set [BTipi]=?, [BAçıklama]=?, [BCariKodu]=?, [BÜnvan]=?, [BTarih]=?, [BToplam]=?, [BKDV]=?, [BYekün]=?, [BAçıklama1]=? where  [BBelgeNo]=?"
            ekle.Parameters.AddWithValue("?", BTipi.Text)
            ekle.Parameters.AddWithValue("?", BAçıklama.Text)
            ekle.Parameters.AddWithValue("?", BCariKodu.Text)
            ekle.Parameters.AddWithValue("?", BÜnvan1.Text)
            ekle.Parameters.AddWithValue("?", BTarih.Text)
            ekle.Parameters.AddWithValue("?", BToplam.Text)
            ekle.Parameters.AddWithValue("?", BKDV.Text)
            ekle.Parameters.AddWithValue("?", BYekün.Text)
            ekle.Parameters.AddWithValue("?", BAçıklama1.Text)
            ekle.Parameters.AddWithValue("?", BBelgeNo.Text)
            ekle.ExecuteNonQuery()
            baglanti.Close()
        End If
    End Sub
    ''' <summary>
    ''' F1 opens FCariWin, and Enter looks up CARI by code. Positions 0–4, 6, 7 and 10–12 fill the
    ''' customer boxes. Position 12 sets BUygulanacakFiyat, which decides which STOK price column
    ''' the item lookup copies into HFiyat.
    ''' </summary>
    Private Sub BCariKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BCariKodu.KeyDown
        If e.KeyValue = Keys.F1 Then
            FCariWin.Show()
        End If
        If e.KeyValue = Keys.Enter Then
            Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim k As New OleDb.OleDbDataAdapter("select * from CARI where CariKOdu=? ", baglanti)
            k.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)
            baglanti.Open()
            Dim tablo = New DataTable
            k.Fill(tablo)
            baglanti.Close()
            Dim bulunansatirsayisi As Double = tablo.Rows.Count
            ' Clears every customer box, including BUygulanacakFiyat, so later item lookups leave
            ' the price unchanged until a customer is found.
            If bulunansatirsayisi = 0 Or bulunansatirsayisi = -1 Then
                MsgBox(BCariKodu.Text & " Kodlu cari kart bulunamadı.")
                BCariKodu.Text = ""
                BÜnvan1.Text = ""
                Bünvan2.Text = ""
                BAdres1.Text = ""
                BAdres2.Text = ""
                Bİlçe.Text = ""
                Bİl.Text = ""
                BVergiDairesi.Text = ""
                BVergiNumarası.Text = ""
                BUygulanacakFiyat.Text = ""
                BCariKodu.Select()
                Exit Sub
            Else
                BCariKodu.Text = tablo.Rows(0).ItemArray(0).ToString
                BÜnvan1.Text = tablo.Rows(0).ItemArray(1).ToString
                Bünvan2.Text = tablo.Rows(0).ItemArray(2).ToString
                BAdres1.Text = tablo.Rows(0).ItemArray(3).ToString
                BAdres2.Text = tablo.Rows(0).ItemArray(4).ToString
                Bİlçe.Text = tablo.Rows(0).ItemArray(6).ToString
                Bİl.Text = tablo.Rows(0).ItemArray(7).ToString
                BVergiDairesi.Text = tablo.Rows(0).ItemArray(10).ToString
                BVergiNumarası.Text = tablo.Rows(0).ItemArray(11).ToString
                BUygulanacakFiyat.Text = tablo.Rows(0).ItemArray(12).ToString
                HStokKodu.Select()
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same two-step confirmation and deletion of header and lines as İPTALET_Click.
    ''' </summary>
    Private Sub Anamenü_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim msg, a
        msg = "Belge İPTAL edilsin mi?"
        a = MsgBox(msg, vbYesNo)
        If a <> vbYes Then Exit Sub
        Dim msg1, a1
        msg1 = "Tekrar: Belge İPTAL edilsin mi?"
        a1 = MsgBox(msg1, vbYesNo)
        If a1 <> vbYes Then Exit Sub
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDb.OleDbCommand
        baglanti.Open()
        komut.Connection = baglanti
        komut.CommandText = "delete * from SSIPARISB where BBelgeNo=?"
        komut.Parameters.AddWithValue("?", BBelgeNo.Text)
        komut.ExecuteNonQuery()
        baglanti.Close()
        Dim komut1 As New OleDb.OleDbCommand
        baglanti.Open()
        komut1.Connection = baglanti
        komut1.CommandText = "delete * from SSIPARISH where HBelgeNo=?"
        komut1.Parameters.AddWithValue("?", BBelgeNo.Text)
        komut1.ExecuteNonQuery()
        baglanti.Close()
        SSiparisListe.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Closes without saving the header. Lines added with EKLE are already stored, but header
    ''' totals shown on screen are lost unless KAYDET ran first.
    ''' </summary>
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
        SSiparisListe.Show()
    End Sub
    Private Sub ÖNİZLEME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖNİZLEME.Click
        ' The preview dialog raises PrintDocument1.PrintPage to draw its page.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub
    ''' <summary>
    ''' Draws a single page at fixed coordinates from the current text of the controls. Only the
    ''' entry row's H* boxes are printed, not the lines in dg1. "TC KİMLİK NO" is printed as a fixed
    ''' label with no value.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        e.Graphics.DrawString("******** SIPARIS BASKI ÖNİZLEME ********", New Font("Tahoma", 12, FontStyle.Regular), New SolidBrush(Color.Red), 225, 20)
        e.Graphics.DrawString("Cari Bilgileri :", New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Red), 50, 100)
        e.Graphics.DrawString(BCariKodu.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 120)
        e.Graphics.DrawString(BÜnvan1.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 140)
        e.Graphics.DrawString(Bünvan2.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 160)
        e.Graphics.DrawString(BAdres1.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 180)
        e.Graphics.DrawString(BAdres2.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 200)
        e.Graphics.DrawString(Bİlçe.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 220)
        e.Graphics.DrawString(Bİl.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 240)
        e.Graphics.DrawString("Vergi Bilgileri :", New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Red), 50, 300)
        e.Graphics.DrawString(BVergiDairesi.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 320)
        e.Graphics.DrawString(BVergiNumarası.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 340)
        e.Graphics.DrawString("TC KİMLİK NO", New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 360)
        e.Graphics.DrawString("Belge Bilgileri :", New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Red), 550, 100)
        e.Graphics.DrawString(BBelgeNo.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 550, 120)
        e.Graphics.DrawString(BTarih.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 550, 140)
        e.Graphics.DrawString("Hareket Bilgileri :", New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Red), 50, 400)
        e.Graphics.DrawString(HStokKodu.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 50, 420)
        e.Graphics.DrawString(HStokAdı.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 180, 420)
        e.Graphics.DrawString(HMiktar.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 430, 420)
        e.Graphics.DrawString(HFiyat.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 550, 420)
        e.Graphics.DrawString(HTutar.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 700, 420)
        e.Graphics.DrawString("Toplam Bilgileri :", New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Red), 550, 900)
        e.Graphics.DrawString(BToplam.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 550, 920)
        e.Graphics.DrawString(BKDV.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 550, 940)
        e.Graphics.DrawString(BYekün.Text, New Font("Tahoma", 10, FontStyle.Regular), New SolidBrush(Color.Black), 550, 960)
    End Sub
    ''' <summary>
    ''' Enter moves the header focus from the type to the order number. Enter on the number moves to
    ''' the date only if the header exists.
    ''' </summary>
    Private Sub BTipi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BTipi.KeyDown
        If e.KeyValue = Keys.Enter Then
            BBelgeNo.Select()
        End If
    End Sub
    Private Sub BToplam_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BToplam.TextChanged
        ' CDbl throws on empty or non-numeric text, so every value written to BToplam, BKDV or
        ' BYekün must parse as a number. That includes the header values read on load.
        BToplam.Text = CDbl(BToplam.Text).ToString("N2")
    End Sub
    Private Sub BYekün_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BYekün.TextChanged
        ' Setting Text inside its own TextChanged handler reformats text that is already N2. CDbl
        ' reads it back to the same number, so the repetition stops.
        BYekün.Text = CDbl(BYekün.Text).ToString("N2")
    End Sub
    Private Sub BKDV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BKDV.TextChanged
        BKDV.Text = CDbl(BKDV.Text).ToString("N2")
    End Sub
End Class
