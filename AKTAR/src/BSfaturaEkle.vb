' Builds a sales invoice line by line in the Access file DATA.mdb through Jet OLE DB. Header
' fields (document number, date, customer) and line fields (stock, rate, quantity, price, amount)
' are filled on the form. The EKLE button inserts a new SFATURAH row or updates an existing one,
' depending on its caption. After each write the document's lines are reloaded into the grid,
' totals and per-rate tax are recomputed with SQL sums, and the header fields are locked. Every
' database step opens and closes its own connection.
Imports System.Data.OleDb
Partial Public Class BSfaturaEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The button caption selects the mode: "+ EKLE" inserts a line and "= DEĞİŞTİR" updates the
    ''' line whose number is in HHSatırno. Only the change mode asks for confirmation. In add mode
    ''' MsgSil keeps its default value, which never equals No, so execution continues.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        Dim MsgSil As MsgBoxResult
        If EKLE.Text = "= DEĞİŞTİR" Then MsgSil = MsgBox("Satır DEĞİŞTİR işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If MsgSil = MsgBoxResult.No Then Exit Sub

        If BCariKodu.Text = "" Then MsgBox("Cari Kodu Seçiniz.") : BCariKodu.Select() : Exit Sub
        Dim sql As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' A document number that already exists in the SFATURAB header table is refused, the same
        ' test the Enter key on BBelgeNo applies.
        Dim da As OleDbDataAdapter = New OleDbDataAdapter("select * from SFATURAB where bbelgeno=?", sql)
        da.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        sql.Open()
        Dim dt As DataTable = New DataTable
        da.Fill(dt)
        sql.Close()
        Dim SayıSonc As Double = dt.Rows.Count
        If SayıSonc > 0 Then MsgBox("Belge numarasını değiştiriniz.") : BBelgeNo.Select() : Exit Sub
        If HTutar.Text = "0" Or HTutar.Text = "0,00" Then MsgBox("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.") : HStokKodu.Select() : Exit Sub
        If BBelgeNo.Text = "0" Or BBelgeNo.Text = "" Then MsgBox("Dikkat.Belge numarasını kontrol ediniz.") : HStokKodu.Select() : Exit Sub

        Dim BBhKdvTutar As String
        ' Late-bound conversion turns the text into numbers before the string is stored. For
        ' example, amount 100 at rate 18 gives 100 × 0,18 + 100 = 118.
        BBhKdvTutar = HTutar.Text * (HKdvOranı.Text / 100) + HTutar.Text '16/10/ 2009
        ' The line counter only grows in add mode and becomes the new row's HSatırNo, so the first
        ' added line of a form gets 1 after Load sets the counter to "0".
        If EKLE.Text = "+ EKLE" Then SatırSayısı.Text = SatırSayısı.Text + 1
        Dim sql1 As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim kmt1 As OleDbCommand = New OleDbCommand
        sql1.Open()
        Try
        kmt1.Connection = sql1
        If EKLE.Text = "+ EKLE" Then
            kmt1.CommandText = "insert into SFATURAH ( [HBelgeNo], [HStokKodu], [HStokAdı], [HKdvOranı], [HBirim], [HMiktar], [HFiyat], [HTutar],[HkdvliTutar],[HSatırNo]) VALUES (?,?,?,?,?,?,?,?,?,?)"
            ' OleDb parameters are bound by position, not by name, so the order of this array must
            ' match the column list exactly.
            kmt1.Parameters.AddRange({New OleDbParameter("?", BBelgeNo.Text), New OleDbParameter("?", HStokKodu.Text), New OleDbParameter("?", HStokAdı.Text), New OleDbParameter("?", HKdvOranı.Text), New OleDbParameter("?", HBirim.Text), New OleDbParameter("?", HMiktar.Text), New OleDbParameter("?", HFiyat.Text), New OleDbParameter("?", HTutar.Text), New OleDbParameter("?", BBhKdvTutar), New OleDbParameter("?", SatırSayısı.Text)})
        End If
        If EKLE.Text = "= DEĞİŞTİR" Then
            kmt1.CommandText = "UPDATE SFATURAH SET [HStokKodu]=?, [HStokAdı]=?, [HKdvOranı]=?, [HBirim]=?, [HMiktar]=?, [HFiyat]=?, [HTutar]=?,[HkdvliTutar]=? where HSatırno= ? and HBelgeNo= ?"
            ' The last two parameters feed the WHERE clause in the order line number, then
            ' document number.
            kmt1.Parameters.AddRange({New OleDbParameter("?", HStokKodu.Text), New OleDbParameter("?", HStokAdı.Text), New OleDbParameter("?", HKdvOranı.Text), New OleDbParameter("?", HBirim.Text), New OleDbParameter("?", HMiktar.Text), New OleDbParameter("?", HFiyat.Text), New OleDbParameter("?", HTutar.Text), New OleDbParameter("?", BBhKdvTutar), New OleDbParameter("?", HHSatırno.Text), New OleDbParameter("?", BBelgeNo.Text)})
        End If
        kmt1.ExecuteNonQuery()
        Finally
        ' The Finally block closes the connection even when the insert or update throws.
        sql1.Close()
        End Try

        'Satırları Listele
        Dim sql2 As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim da1 As OleDbDataAdapter = New OleDbDataAdapter("select * from SFATURAH where HBelgeNo=?", sql2)
        da1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        sql2.Open()
        Dim dt1 As DataTable = New DataTable
        da1.Fill(dt1)
        dg1.DataSource = dt1
        sql2.Close()

        ' The line fields are reset to the same defaults that Load sets, ready for the next line.
        HStokKodu.Text = ""
        HStokAdı.Text = ""
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"

        'Toplam Yazı değiştir
        EKLE.Text = "+ EKLE"
        Dim SayıSon As Double = dg1.Rows.Count
        If SayıSon = 0 Or SayıSon = -1 Then MsgBox("satır boş") : Exit Sub
        'TuFarı
        Dim da2 As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFATURAH where HBelgeNo=?  ", sql2)
        da2.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        sql2.Open()
        Dim dt2 As DataTable = New DataTable
        da2.Fill(dt2)
        sql2.Close()
        Dim Toplam As Double = Nothing
        Toplam = CDbl(dt2.Rows(0).ItemArray(0).ToString)
        ' BToplam holds the net total and BYekün, below, the tax-inclusive total. Both are later
        ' read back with CDbl to derive BKDV.
        BToplam.Text = Toplam
        'KdvliTutar
        Dim Dad As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SFATURAH where HBelgeNo=?  ", sql2)
        Dad.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        sql2.Open()
        Dim Ded As DataTable = New DataTable
        Dad.Fill(Ded)
        sql2.Close()
        Dim ToplamK As Double = Nothing
        ToplamK = CDbl(Ded.Rows(0).ItemArray(0).ToString)
        BYekün.Text = ToplamK
        'TuFarı1
        Dim da3 As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='01' ", sql2)
        da3.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        sql2.Open()
        Dim dt3 As DataTable = New DataTable
        da3.Fill(dt3)
        sql2.Close()
        Dim Kdv1 As Double
        Kdv1 = 0
        ' SUM returns NULL when no line has this rate; its text is then empty and the tax stays 0
        ' instead of failing in CDbl.
        If dt3.Rows(0).ItemArray(0).ToString = "" Then
        Else
            Kdv1 = CDbl(dt3.Rows(0).ItemArray(0).ToString) * 0.01
        End If
        BKdv1.Text = Kdv1
        ' The second assignment reformats to two decimals, e.g. a rate-1 sum of 250 gives 2,5,
        ' shown as "2,50".
        BKdv1.Text = CDbl((BKdv1.Text)).ToString("N2")
        'TuFarı8
        Dim da4 As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='08' ", sql2)
        da4.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        sql2.Open()
        Dim dt4 As DataTable = New DataTable
        da4.Fill(dt4)
        sql2.Close()
        Dim Kdv8 As String = 0
        If dt4.Rows(0).ItemArray(0).ToString = "" Then
        Else
            ' For example, lines at rate 08 summing 200 give 16, shown as "16,00".
            Kdv8 = CDbl(dt4.Rows(0).ItemArray(0).ToString) * 0.08
        End If
        BKdv8.Text = Kdv8
        BKdv8.Text = CDbl((BKdv8.Text)).ToString("N2")
        'TuFarı18
        Dim da5 As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='18' ", sql2)
        da5.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        sql2.Open()
        Dim dt5 As DataTable = New DataTable
        da5.Fill(dt5)
        sql2.Close()
        Dim Kdv18 As String = 0
        If dt5.Rows(0).ItemArray(0).ToString = "" Then
        Else
            Kdv18 = CDbl(dt5.Rows(0).ItemArray(0).ToString) * 0.18
        End If
        BKdv18.Text = Kdv18
        BKdv18.Text = CDbl((BKdv18.Text)).ToString("N2")
        ' The total tax is the difference of the two totals, e.g. 118 − 100 = 18, so it also
        ' covers lines at rates with no bucket of their own.
        BKDV.Text = CDbl(BYekün.Text) - CDbl(BToplam.Text)

        'Ayarları ve Tutarları Belgeyle Eşitle
        BBelgeNo.ReadOnly = True
        ' Once a line is saved, the document number, date and customer are locked and the customer
        ' lookup is hidden, so later lines stay under the same header.
        BGün.ReadOnly = True
        BAy.ReadOnly = True
        BCariKodu.ReadOnly = True
        BCariKodu_Bul.Visible = False
        'İmlecin Konumu
        HStokKodu.Select()
    End Sub


    Private Sub BBelgeNo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BBelgeNo.Enter

    End Sub
    Private Sub BBelgeNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BBelgeNo.KeyDown
        ' Pressing Enter validates the number before focus moves on. Blank text and up to three
        ' spaces are refused, and an existing header with this number is refused as well.
        If e.KeyValue = Keys.Enter Then
            If BBelgeNo.Text = "" Or BBelgeNo.Text = " " Or BBelgeNo.Text = "  " Or BBelgeNo.Text = "   " Then MsgBox("Belge numarası boş olamaz.") : BBelgeNo.Select() : Exit Sub
            Dim sql As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim da As OleDbDataAdapter = New OleDbDataAdapter("select * from SFATURAB where bbelgeno=?", sql)
            da.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            sql.Open()
            Dim dt As DataTable = New DataTable
            da.Fill(dt)
            sql.Close()
            Dim SayıSonc As Double = dt.Rows.Count
            If SayıSonc > 0 Then MsgBox("Belge numarasını değiştiriniz.") : BBelgeNo.Select() : Exit Sub
            BGün.Select()
        End If
    End Sub
    Private Sub BBelgeNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BBelgeNo.KeyPress
        ' Only digits and backspace are accepted, so the document number stays numeric.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back Then e.Handled = True
    End Sub
    Private Sub BBelgeNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BBelgeNo.TextChanged
        ' The description is rebuilt from the number and the customer title. BÜnvan_TextChanged
        ' does the same, so a change to either field keeps it current.
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub
    Private Sub BCariKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCariKodu_Bul.Click
        ' İşlem is set before the dialog opens, so the value is in place while FCariWin runs
        ' modally.
        FCariWin.İşlem.Text = "BSFATURA"
        FCariWin.ShowDialog()
    End Sub

    Private Sub HStokKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HStokKodu_Bul.Click
        ' A stock line cannot be picked before a customer is chosen. The stock window opens
        ' non-modally, so this form stays usable.
        If BCariKodu.Text = "" Then MsgBox("Cari kodu seçiniz.") : BCariKodu.SelectAll() : Exit Sub
        FStokWİn.İşlem.Text = "BSFATURA"
        FStokWİn.Show()
    End Sub


    Private Sub SFATURA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '18/05/2012 Lisans DOsyası okuma
        If System.IO.File.Exists("c:\windows\lisanssys.txt") Then
            ' The file content is compared with a fixed value. Without a match, the form closes
            ' once SFaturaListe.KayıtSayısı reads 20. Without the file, the form closes at once.
            Dim OKUNAN As String = IO.File.ReadAllText("C:\windows\lisanssys.Txt")
            If OKUNAN = "157100" Then
            Else
                If SFaturaListe.KayıtSayısı.Text = 20 Then

                    MsgBox("Demoda en fazla 20 adet fatura girebilirsiniz.")
                    Me.Close()
                    SFaturaListe.Close()
                    SFaturaListe.Show()
                End If

            End If
        Else
            MsgBox("Lisans hatası : Lisans dosyası bulunamadı.")
            Me.Close()
        End If

        HStokKodu.Text = ""
        HStokAdı.Text = ""
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        ' Both line counters start at "0": the first add raises SatırSayısı to 1, and HHSatırno is
        ' filled elsewhere before a change.
        SatırSayısı.Text = "0"
        HHSatırno.Text = "0"

        BKDV.Text = ""
        BGün.Text = Today.Day
        BAy.Text = Today.Month
        BYıl.Text = Today.Year : BYıl.Text = Today.Year

        '05/09/2012
        Dim Gün As Integer = BGün.Text : BGün.Text = Format(Gün, "00")
        Dim Ay As Integer = BAy.Text : BAy.Text = Format(Ay, "00")
        Dim Saat1 As Integer = Now.Hour.ToString
        Dim Dakka As Integer = Now.Minute.ToString
        Dim TAMSAAT1 As String = Format(Saat1, "00")
        Dim TAMDAKKA As String = Format(Dakka, "00")
        ' The time is written as hours and minutes, e.g. 9:07 becomes "09:07".
        Dim TamSAAT As String = TAMSAAT1 & ":" & TAMDAKKA
        BSaat.Text = TamSAAT

        HStokKodu.Select()

    End Sub


    Private Sub BÜnvan_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BÜnvan1.TextChanged
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub


    Private Sub HFiyat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HFiyat.KeyDown
        If e.KeyValue = Keys.Enter Then HTutar.Select()
        ' The D key turns a tax-inclusive price into a net price by dividing by
        ' (1 + rate/100). For example, 118 at rate 18 gives 100,00.
        If e.KeyValue = Keys.D Then 'KDV düşürme 24/08/2012
            Dim Fiyat1, Kdv As Double
            ' Without a rate, no conversion is made. Because KeyPress rejects letters, pressing D
            ' converts the price without typing a character.
            If HKdvOranı.Text = "" Then Exit Sub
            Fiyat1 = CDbl(HFiyat.Text)
            Kdv = CDbl(HKdvOranı.Text)
            Kdv = Kdv / 100 + 1
            HFiyat.Text = Fiyat1 / Kdv
            HFiyat.Text = CDbl((HFiyat.Text)).ToString("N2")
            HFiyat.SelectAll()
        End If
    End Sub

    Private Sub HFiyat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HFiyat.KeyPress
        ' Chr(44) is the comma, accepted as the decimal separator alongside digits and backspace.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back And e.KeyChar <> Chr(44) Then e.Handled = True
    End Sub

    Private Sub HFiyat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HFiyat.Leave
        If HFiyat.Text = "0" Then Exit Sub
        ' The amount is price times quantity. For example, 12,5 × 3 gives 37,5, shown as "37,50",
        ' while the price is shown with four decimals as "12,5000". A price of "0" leaves the
        ' amount untouched.
        HTutar.Text = CDbl(HFiyat.Text) * CDbl(HMiktar.Text)
        HFiyat.Text = CDbl((HFiyat.Text)).ToString("N4")
        HTutar.Text = CDbl((HTutar.Text)).ToString("N2")
    End Sub

    Private Sub HFiyat_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HFiyat.MouseClick
        ' Selecting the whole text lets a click overwrite the price in one go.
        HFiyat.SelectAll()
    End Sub

    Private Sub HFiyat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HFiyat.TextChanged
        ' Empty text or a lone comma becomes "0", so the CDbl calls in Leave and in the D-key
        ' conversion always receive a number.
        If HFiyat.Text = "" Or HFiyat.Text = "," Then HFiyat.Text = "0" : HFiyat.SelectAll() : Exit Sub
    End Sub


End Class
