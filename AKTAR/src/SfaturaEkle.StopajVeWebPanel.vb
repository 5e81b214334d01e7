' Manages the BStopaj box, the CARIKARTSIZ checkbox and the web panel on the sales invoice form.
' Leaving BStopaj recomputes BYekün from the net, KDV and tevkifat boxes. The panel's OK button
' first checks the document number against SFATURAB. It then splits an entered gross amount into
' two SFATURAH rows, a product line at rate 00 and a labour line at rate 18, reloads dg1 and
' rebuilds the total boxes from SUM queries. Each database step opens its own Jet connection to
' DATA.mdb and closes it straight after.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Public Class SfaturaEkle
    Inherits System.Windows.Forms.Form

    Private Sub BStopaj_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BStopaj.KeyDown
        ' Enter moves focus to BYekün, so the grand total follows BStopaj during keyboard entry.
        If e.KeyValue = Keys.Enter Then
            BYekün.Select()
        End If
    End Sub
    Private Sub BStopaj_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BStopaj.KeyPress
        ' Only digits, backspace and comma get through. Minus, period and control keys such as
        ' Ctrl+V are swallowed, so a typed value can't be negative.
        If (Not Char.IsDigit(e.KeyChar)) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = ","c Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Recomputes BYekün as BNetToplam + BKDV - BTevkifat - BStopaj. For example, net 1000, KDV
    ''' 180, tevkifat 36 and BStopaj 50 give 1094. Each box is converted to Double implicitly, so
    ''' each must hold a number in the current culture's format.
    ''' </summary>
    Private Sub BStopaj_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BStopaj.Leave
        Dim ilk As Double
        Dim net As Double
        Dim kdv As Double
        Dim yekunn As Double
        Dim tevkifatt As Double

        ' With BToplam empty, BStopaj is reset to 0 and left unformatted, because the N2 step sits
        ' in the other branch.
        If BToplam.Text = "" Then
            BStopaj.Text = 0
        Else

            If BStopaj.Text = "" Then
                BStopaj.Text = 0
            Else

                ilk = BStopaj.Text
                yekunn = BYekün.Text

                ' An empty BTevkifat is set to 0 first so the conversion on the next line has a
                ' number to read.
                If BTevkifat.Text = "" Then
                    BTevkifat.Text = 0

                End If
                tevkifatt = BTevkifat.Text

                net = BNetToplam.Text
                kdv = BKDV.Text
                BYekün.Text = net + kdv - tevkifatt - ilk
            End If

            ' Runs both when BStopaj was empty and set to 0 and when it held a value, giving two
            ' decimals with group separators.
            BStopaj.Text = CDbl(BStopaj.Text).ToString("N2")

        End If

    End Sub
    Private Sub BStopaj_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BStopaj.MouseClick
        BStopaj.SelectAll()
    End Sub
    Private Sub BStopaj_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BStopaj.TextChanged

    End Sub

    ''' <summary>
    ''' Checked means an invoice with no customer card: code C0000, the name, address and tax boxes
    ''' opened for typing, and price list Fiyat1. Unchecking clears the code and price list and
    ''' locks those boxes again.
    ''' </summary>
    Private Sub CARIKARTSIZ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CARIKARTSIZ.CheckedChanged
        If CARIKARTSIZ.Checked = True Then
            BCariKodu.Text = "C0000"
            BÜnvan1.ReadOnly = False
            Bünvan2.ReadOnly = False
            BAdres1.ReadOnly = False
            BAdres2.ReadOnly = False
            Bİlçe.ReadOnly = False
            Bİl.ReadOnly = False
            BVergiDairesi.ReadOnly = False
            BVergiNumarası.ReadOnly = False
            BUygulanacakFiyat.Text = "Fiyat1"
        Else
            BCariKodu.Text = ""
            BÜnvan1.ReadOnly = True
            Bünvan2.ReadOnly = True
            BAdres1.ReadOnly = True
            BAdres2.ReadOnly = True
            Bİlçe.ReadOnly = True
            Bİl.ReadOnly = True
            BVergiDairesi.ReadOnly = True
            BVergiNumarası.ReadOnly = True
            BUygulanacakFiyat.Text = ""
        End If
    End Sub

    Private Sub HKdvliTutar1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HKdvliTutar1.TextChanged

    End Sub

    ''' <summary>
    ''' The panel shows only while WebPanelAc is checked; a successful WebPanelTamam click also
    ''' hides it.
    ''' </summary>
    Private Sub WebPanelAc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebPanelAc.CheckedChanged
        If WebPanelAc.Checked = True Then
            WebPanel.Visible = True
        Else
            WebPanel.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order before anything is written: customer code present, document
    ''' number unused in SFATURAB, then number neither "0" nor empty.
    ''' </summary>
    Private Sub WebPanelTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebPanelTamam.Click
        If BCariKodu.Text = "" Then
            MsgBox("Cari Kodu Seçiniz.")
            BCariKodu.Select()
        Else

            Dim conbbelgeno As OleDb.OleDbConnection
            conbbelgeno = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

            ' A number already found in SFATURAB is refused and reset to "0", which the next check
            ' also rejects.
            Dim dabbelgeno As New OleDb.OleDbDataAdapter("select * from SFATURAB where bbelgeno=?", conbbelgeno)
            dabbelgeno.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            conbbelgeno.Open()
            Dim dtbbelgeno As New DataTable
            dabbelgeno.Fill(dtbbelgeno)
            conbbelgeno.Close()
            Dim sayıbelgeno As Double
            sayıbelgeno = dtbbelgeno.Rows.Count

            If sayıbelgeno > 0 Then
                MsgBox("Belge numarasını değiştiriniz.")
                BBelgeNo.Text = "0"
                BBelgeNo.Select()

            Else
                If BBelgeNo.Text = "0" Or BBelgeNo.Text = "" Then
                    MsgBox("Dikkat.Belge numarasını kontrol ediniz.")
                    HStokKodu.Select()

                Else

                    Dim webpanelmiktar As String = 0
                    Dim webpanelişçilik As String = 0
                    Dim webtutar As String = 0
                    Dim webtutarkdvli As String = 0
                    Dim webtutarkdvsiz As String = 0

                    ' Worked example: WebMiktar 2 and Webİşçilik 100 give webtutar 200, or 236
                    ' with 18% KDV. A WebTutar of 1000 then leaves 764. All of these are held in
                    ' String variables and converted implicitly at each arithmetic step.
                    webpanelmiktar = WebMiktar.Text
                    webpanelişçilik = Webİşçilik.Text
                    webtutar = webpanelmiktar * webpanelişçilik
                    webtutarkdvli = webtutar * 1.18
                    ' WebTutar is treated as the full gross amount. What remains after the labour
                    ' line's KDV-inclusive amount becomes the product line's total.
                    webtutarkdvsiz = Me.WebTutar.Text - webtutarkdvli

                    Dim webpanelmiktartekrar As String = 0
                    Dim webpanelişçilikbrm As String = 0
                    Dim webtutartekrar As String = 0

                    webpanelmiktartekrar = WebMiktar.Text
                    webtutartekrar = webtutarkdvsiz
                    ' The multiplications above are harmless with zero, so only the division below
                    ' needs this guard.
                    If CDbl(webpanelmiktartekrar) = 0 Then
                        MsgBox("Miktar sıfır olamaz.")
                        WebMiktar.Select()
                        Exit Sub
                    End If

                    ' Unit price of the product line is that remainder spread over the same
                    ' quantity, so 764 / 2 = 382. A WebMiktar of 0 is stopped above this division.
                    webpanelişçilikbrm = webtutartekrar / webpanelmiktartekrar

                    ' Two rows are about to be written, so the row counter grows by 2. When EKLE
                    ' shows anything else, nothing is inserted and the counter stays as it is.
                    If EKLE.Text = "+ EKLE" Then SatırSayısı.Text = SatırSayısı.Text + CDbl(2)

                    Dim conH As OleDb.OleDbConnection
                    conH = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

                    Dim komH As OleDb.OleDbCommand
                    komH = New OleDb.OleDbCommand

                    Try
                    conH.Open()
                    komH.Connection = conH
                    ' OleDb binds "?" by position. This value fills HBelgeNo of the first INSERT,
                    ' and the four added next fill HMiktar, HFiyat, HTutar and HkdvliTutar in that
                    ' order.
                    komH.Parameters.AddWithValue("?", BBelgeNo.Text)

                    If EKLE.Text = "+ EKLE" Then
                        komH.CommandText = "insert into SFATURAH ( [HBelgeNo], [HStokKodu], [HStokAdı], [HKdvOranı], [HBirim], [HMiktar], [HFiyat], [HTutar],[HkdvliTutar],[HSatırNo],[Hİsk1],[Hİsk2],[Hİsk3],[HİskTutar]) VALUES (?,'S0001','ÖRNEK ÜRÜN ADI','00','AD',?,?,?,?,'1','0','0','0','0')"
                        komH.Parameters.AddWithValue("?", webpanelmiktartekrar)
                        komH.Parameters.AddWithValue("?", webpanelişçilikbrm)
                        ' The product line carries rate 00, so HTutar and HkdvliTutar both get 764
                        ' in the example.
                        komH.Parameters.AddWithValue("?", webtutartekrar)
                        komH.Parameters.AddWithValue("?", webtutartekrar)
                        komH.ExecuteNonQuery()
                    End If

                    If EKLE.Text = "+ EKLE" Then
                        komH.CommandText = "insert into SFATURAH ( [HBelgeNo], [HStokKodu], [HStokAdı], [HKdvOranı], [HBirim], [HMiktar], [HFiyat], [HTutar],[HkdvliTutar],[HSatırNo],[Hİsk1],[Hİsk2],[Hİsk3],[HİskTutar]) VALUES (?,'S0002','İŞÇİLİK','18','AD',?,?,?,?,'2','0','0','0','0')"
                        ' Clearing is required. Without it, the five earlier values would stay
                        ' ahead of the new ones and be bound to this statement's placeholders.
                        komH.Parameters.Clear()
                        komH.Parameters.AddWithValue("?", BBelgeNo.Text)
                        komH.Parameters.AddWithValue("?", webpanelmiktartekrar)
                        komH.Parameters.AddWithValue("?", Webİşçilik.Text)
                        ' In the example, HTutar gets 200 and HkdvliTutar gets 236.
                        komH.Parameters.AddWithValue("?", webtutar)
                        komH.Parameters.AddWithValue("?", webtutarkdvli)
                        komH.ExecuteNonQuery()
                    End If
                    Finally
                        ' The connection is closed even when an INSERT throws. The exception still
                        ' propagates, so the grid and totals below are not refreshed.
                        conH.Close()
                    End Try

                    ' Reloads every saved row of this document, including earlier ones, so the
                    ' totals below cover the whole invoice and not just the two new rows.
                    Dim conH2 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
                    Dim daH As New OleDb.OleDbDataAdapter("select * from SFATURAH where HBelgeNo=?", conH2)
                    daH.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
                    conH2.Open()
                    Dim dtH As New DataTable
                    daH.Fill(dtH)
                    dg1.DataSource = dtH
                    conH2.Close()

                    ' Clears the manual line-entry boxes and returns EKLE to add mode, which drops
                    ' any pending line edit.
                    HStokKodu.Text = ""
                    HStokAdı.Text = ""
                    HKdvOranı.Text = "00"
                    HBirim.Text = ""
                    HMiktar.Text = "0"
                    HFiyat.Text = "0"
                    HTutar.Text = "0"
                    HKdvliTutar1.Text = ""

                    Hİsk1.Text = "0"
                    Hİsk2.Text = "0"
                    Hİsk3.Text = "0"
                    HİskTutar.Text = "0"

                    EKLE.Text = "+ EKLE"

                    Dim say As Double
                    say = dg1.Rows.Count
                    ' A row count of 0 or -1 is treated as an empty grid.
                    If say = 0 Or say = -1 Then
                        MsgBox("satır boş")
                    Else
                        ' toplam
                        Dim datoplam As New OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM SFATURAH where HBelgeNo=?  ", conH2)
                        datoplam.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
                        conH2.Open()
                        Dim dttoplam As New DataTable

                        datoplam.Fill(dttoplam)
                        conH2.Close()
                        Dim BToplamm As Double
                        BToplamm = 0
                        BToplamm = dttoplam.Rows(0).ItemArray(0).ToString
                        BToplam.Text = BToplamm

                        'iskontotutar
                        Dim daiskontoo As New OleDb.OleDbDataAdapter("SELECT SUM (HİskTutar) FROM SFATURAH where HBelgeNo=?  ", conH2)
                        daiskontoo.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
                        conH2.Open()
                        Dim dtiskontoo As New DataTable

                        daiskontoo.Fill(dtiskontoo)
                        conH2.Close()

                        Dim BIskontooo As Double
                        Dim BIskontooott As Double
                        Dim BIskonno As Double

                        BIskontooo = 0
                        BIskontooo = dtiskontoo.Rows(0).ItemArray(0).ToString
                        KISKTUTAR.Text = BIskontooo
                        KISKTUTAR.Text = CDbl(KISKTUTAR.Text).ToString("N2")
                        ' The discount box is the sum of the line discounts plus the value in IT,
                        ' formatted with two decimals.
                        BIskontooott = KISKTUTAR.Text
                        BIskonno = IT.Text
                        Bİskonto.Text = BIskontooott + BIskonno
                        Bİskonto.Text = CDbl(Bİskonto.Text).ToString("N2")

                        'Net Toplam
                        BNetToplam.Text = BToplam.Text - Bİskonto.Text
                        BNetToplam.Text = CDbl(BNetToplam.Text).ToString("N2")

                        ' Kdv li Toplam
                        Dim dakdvlitoplam As New OleDb.OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SFATURAH where HBelgeNo=?  ", conH2)
                        dakdvlitoplam.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
                        conH2.Open()
                        Dim dtkdvlitoplam As New DataTable

                        dakdvlitoplam.Fill(dtkdvlitoplam)
                        conH2.Close()
                        Dim BKdvliToplamm As Double

                        BKdvliToplamm = 0
                        BKdvliToplamm = dtkdvlitoplam.Rows(0).ItemArray(0).ToString
                        BYekün.Text = BKdvliToplamm

                        ' KDV per rate is the discounted line amount at rate '01' times 0.01.
                        ' Rates '08' and '18' below follow the same pattern, and rate '00' rows
                        ' fall in none of the three queries.
                        Dim dad1 As New OleDb.OleDbDataAdapter("SELECT SUM (HTutar - HİskTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='01' ", conH2)
                        dad1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
                        conH2.Open()
                        Dim dt1 As New DataTable
                        dad1.Fill(dt1)
                        conH2.Close()
                        Dim toplamkdv1 As Double

                        toplamkdv1 = 0

                        ' SUM over no matching rows returns DBNull, whose text is empty. The
                        ' rate's KDV then stays 0 instead of failing the conversion.
                        If dt1.Rows(0).ItemArray(0).ToString = "" Then

                        Else
                            toplamkdv1 = dt1.Rows(0).ItemArray(0).ToString * 0.01

                        End If
                        BKdv1.Text = toplamkdv1

                        BKdv1.Text = CDbl(BKdv1.Text).ToString("N2")

                        Dim dad8 As New OleDb.OleDbDataAdapter("SELECT SUM (HTutar - HİskTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='08' ", conH2)
                        dad8.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
                        conH2.Open()
                        Dim dt8 As New DataTable
                        dad8.Fill(dt8)
                        conH2.Close()

                        Dim toplamkdv8 As String = 0

                        If dt8.Rows(0).ItemArray(0).ToString = "" Then

                        Else
                            toplamkdv8 = dt8.Rows(0).ItemArray(0).ToString * 0.08

                        End If
                        BKdv8.Text = toplamkdv8
                        BKdv8.Text = CDbl(BKdv8.Text).ToString("N2")

                        Dim dad18 As New OleDb.OleDbDataAdapter("SELECT SUM (HTutar - HİskTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='18' ", conH2)
                        dad18.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
                        conH2.Open()
                        Dim dt18 As New DataTable
                        dad18.Fill(dt18)
                        conH2.Close()

                        Dim toplamkdv18 As String = 0

                        If dt18.Rows(0).ItemArray(0).ToString = "" Then

                        Else
                            ' In the example, the labour line's 200 at rate '18' gives 36, and the
                            ' product line at '00' adds nothing.
                            toplamkdv18 = dt18.Rows(0).ItemArray(0).ToString * 0.18

                        End If
                        BKdv18.Text = toplamkdv18
                        BKdv18.Text = CDbl(BKdv18.Text).ToString("N2")
                        ' BKDV is BYekün minus the pre-KDV base: 1000 - 964 = 36, the same as
                        ' BKdv18. With zero discount BNetToplam equals BToplam, so both branches
                        ' give the same figure.
                        If Bİskonto.Text = "" Or Bİskonto.Text = "0" Then
                            BKDV.Text = BYekün.Text - BToplam.Text

                        Else

                            BKDV.Text = BYekün.Text - BNetToplam.Text
                        End If

                        ' Once rows are saved, the document number, day, month and customer are
                        ' locked and the customer lookup is hidden. This keeps later lines under
                        ' the same HBelgeNo.
                        BBelgeNo.ReadOnly = True
                        BGün.ReadOnly = True
                        BAy.ReadOnly = True
                        BCariKodu.ReadOnly = True
                        BCariKodu_Bul.Visible = False
                        WebPanel.Visible = False

                        HStokKodu.Select()
                    End If

                End If
            End If
        End If
    End Sub

End Class
