' Handles the discount fields and line deletion for a document whose lines are stored in the
' SFATURAH table of the Jet database DATA.mdb, keyed by BBelgeNo. Each line gets up to three
' cascading percentage discounts, which fill HİskTutar. A document-level discount can be typed as
' a percentage in I, which fills the amount field IT. When IT loses focus, that amount is combined
' with the line-discount total KISKTUTAR into Bİskonto, and the net total, VAT and grand total are
' recomputed from fresh sums. Deleting a line reloads grid dg1 and rebuilds the subtotal, the
' total with VAT and the 1/8/18 VAT buckets. All state is kept as text in form controls and
' converted implicitly, so the result depends on which fields were filled, and in what order,
' before each handler runs.
Imports System.Data.OleDb

Partial Public Class SfaturaEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the document discount in IT when focus leaves it. It builds Bİskonto from IT and
    ''' KISKTUTAR, reloads BToplam and BYekün from the database, and rescales VAT so that BKDV and
    ''' BYekün reflect the discounted net.
    ''' </summary>
    Private Sub IT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles IT.Leave

        ' Without a subtotal there is nothing to discount, so IT is reset and no totals are
        ' touched.
        If BToplam.Text = "" Or BToplam.Text = "0" Then
            MsgBox("Toplam Sıfır Olamaz")
            IT.Text = "0"
            Exit Sub
        End If

        If IT.Text = "" Then
            IT.Text = 0
        End If
        ' N2 follows the current culture; the "0,00" checks below match this output only under a
        ' comma-decimal culture.
        IT.Text = CDbl(IT.Text).ToString("N2")

        ' An empty or zero Bİskonto takes IT as it stands, without adding KISKTUTAR.
        If Bİskonto.Text = "" OrElse Bİskonto.Text = 0 Then
            Bİskonto.Text = IT.Text

        Else

            ' Otherwise Bİskonto becomes the line-discount total plus IT, e.g. KISKTUTAR 100 and
            ' IT 50 give 150.
            If IT.Text > 0 Then
                Dim d As Double = KISKTUTAR.Text
                Dim t As Double = IT.Text
                Bİskonto.Text = d + t
            End If


            ' A zero IT still rewrites Bİskonto as KISKTUTAR + 0, which drops any document
            ' discount applied earlier.
            If IT.Text = 0 Or IT.Text = "0,00" Then
                Dim dd As Double = KISKTUTAR.Text
                Dim tt As Double = IT.Text
                Bİskonto.Text = dd + tt

            End If

        End If

        ' With no discount at all, the net total equals the subtotal and the totals are only
        ' refreshed.
        If Bİskonto.Text = 0 Or Bİskonto.Text = "0,00" Then

            ' This subtraction uses BToplam as it was before the refresh below, not the freshly
            ' summed value.
            BNetToplam.Text = BToplam.Text - Bİskonto.Text
            BNetToplam.Text = CDbl(BNetToplam.Text).ToString("N2")

            ' Each query below opens the connection just before Fill and closes it right after.
            Dim baglanti1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

            Dim daComboBrand1 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFATURAH where HBelgeNo=?  ",
               baglanti1)
            daComboBrand1.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)


            baglanti1.Open()
            Dim dtComboBrand1 As New DataTable
            daComboBrand1.Fill(dtComboBrand1)
            baglanti1.Close()

            Dim top As Double = 0.0
            ' The summed value passes through a string, so it is parsed under the current culture
            ' when assigned to the Double.
            top = dtComboBrand1.Rows(0).ItemArray(0).ToString()


            BToplam.Text = top

            Dim daComboBrand2 As New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SFATURAH where HBelgeNo=?  ",
           baglanti1)
            daComboBrand2.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)


            baglanti1.Open()
            Dim dtComboBrand2 As New DataTable
            daComboBrand2.Fill(dtComboBrand2)
            baglanti1.Close()

            Dim top2 As Double = 0.0
            top2 = dtComboBrand2.Rows(0).ItemArray(0).ToString()

            BYekün.Text = top2
            ' BKDV is the gap between the total with VAT and the subtotal, so it is the VAT before
            ' any document discount.
            BKDV.Text = BYekün.Text - BToplam.Text

        End If

        ' With a discount, the totals are reloaded first so that the VAT ratio below is taken from
        ' current database sums.
        If Bİskonto.Text > 0 Then
            Dim baglanti1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

            Dim daComboBrand1 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFATURAH where HBelgeNo=?  ",
               baglanti1)
            daComboBrand1.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)


            baglanti1.Open()
            Dim dtComboBrand1 As New DataTable
            daComboBrand1.Fill(dtComboBrand1)
            baglanti1.Close()

            Dim top3 As Double = 0.0
            top3 = dtComboBrand1.Rows(0).ItemArray(0).ToString()


            BToplam.Text = top3

            Dim daComboBrand2 As New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SFATURAH where HBelgeNo=?  ",
           baglanti1)
            daComboBrand2.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)


            baglanti1.Open()
            Dim dtComboBrand2 As New DataTable
            daComboBrand2.Fill(dtComboBrand2)
            baglanti1.Close()

            Dim top4 As Double = 0.0
            top4 = dtComboBrand2.Rows(0).ItemArray(0).ToString()

            BYekün.Text = top4
            BKDV.Text = BYekün.Text - BToplam.Text
            ' Unlike the zero-discount branch, this uses the refreshed BToplam.
            BNetToplam.Text = BToplam.Text - Bİskonto.Text
            BNetToplam.Text = CDbl(BNetToplam.Text).ToString("N2")

            ' With no line discounts, the VAT ratio is BKDV / BToplam. For example, BToplam 1000,
            ' BYekün 1180 and Bİskonto 100 give oran 0.18, Net 900, KDV 162 and BYekün 1062.
            If KISKTUTAR.Text = 0 Then
                Dim x As Double = BToplam.Text
                Dim d As Double = Bİskonto.Text
                Dim KDV As Double = BKDV.Text
                Dim Net As Double = BNetToplam.Text
                Dim oran As Double = KDV / x
                KDV = Net * oran
                Dim son As Double = Net + KDV
                BKDV.Text = KDV
                BYekün.Text = son
                Bİskonto.Text = CDbl(Bİskonto.Text).ToString("N2")
            End If

            ' BKDV here is BYekün - BToplam, and BYekün already holds the line discounts, so the
            ' ratio is the VAT over the subtotal net of the line discounts, as in SFisEkle.
            If KISKTUTAR.Text > 0 Then
                Dim d As Double = Bİskonto.Text
                Dim KDV As Double = BKDV.Text
                Dim Net As Double = BNetToplam.Text
                ' Worked through: BToplam 1000, KISKTUTAR 100 and BYekün 1062 give BKDV 62, so
                ' oran is (62+100)/900 = 0.18. With Bİskonto 150, Net is 850, KDV is 153 and
                ' BYekün is 1003.
                Dim oran As Double = (KDV + CDbl(KISKTUTAR.Text)) / (CDbl(BToplam.Text) - CDbl(KISKTUTAR.Text))
                KDV = Net * oran
                Dim son As Double = Net + KDV
                BKDV.Text = KDV
                BYekün.Text = son
                Bİskonto.Text = CDbl(Bİskonto.Text).ToString("N2")
            End If

        End If

    End Sub
    ''' <summary>
    ''' Selecting all text on click lets the next keystroke replace the amount.
    ''' </summary>
    Private Sub IT_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles IT.MouseClick
        IT.SelectAll()
    End Sub
    Private Sub I_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles I.KeyDown
        ' Enter moves focus to the discount amount field.
        If e.KeyValue = Keys.Enter Then
            IT.Select()
        End If
    End Sub
    Private Sub I_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles I.KeyPress
        ' Allows only digits, backspace and the comma used as the decimal separator; any other
        ' typed character, the period included, is dropped.
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = ","c Then
            e.Handled = True
        End If
    End Sub
    Private Sub I_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles I.Leave
    End Sub
    Private Sub I_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles I.MouseClick
        I.SelectAll()
    End Sub
    Private Sub BAçıklama1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BAçıklama1.KeyDown
        If e.KeyValue = Keys.Enter Then
            BAçıklama2.Select()
        End If
    End Sub
    Private Sub IT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IT.TextChanged


    End Sub
    Private Sub HStokKodu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HStokKodu.TextChanged

    End Sub
    ''' <summary>
    ''' Deletes the selected line after a Yes/No prompt, then reloads the grid and recomputes the
    ''' document totals and VAT buckets from the remaining rows.
    ''' </summary>
    Private Sub SİL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SİL.Click
        Dim Response As MsgBoxResult = MsgBox("Satır SİLME işlemi yapılsınmı?", vbYesNo)
        ' Only a No answer skips the delete; the prompt offers no other choice.
        If Response = vbNo Then    ' Kullanıcıyı yanıtla.
        Else    ' Kullanıcıyı yanıtla.
            Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

            Dim komut As New OleDbCommand
            baglanti.Open()
            komut.Connection = baglanti
            ' Rows are matched on both document number and line number, so every row that shares
            ' this pair is removed.
            komut.CommandText = "DELETE FROM SFATURAH WHERE HBelgeNo= ? and HSatırNo= ?"
            komut.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
            komut.Parameters.AddWithValue("@HSatirNo", HHSatırno.Text)
            Try
                komut.ExecuteNonQuery()
            Finally
                baglanti.Close()
            End Try

            ' The grid is rebound to a new table holding this document's remaining lines.
            Dim baglan0 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim daBrand0 As OleDbDataAdapter = New OleDbDataAdapter("select * from SFATURAH where HBelgeNo=?", baglan0)
            daBrand0.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
            baglan0.Open()
            Dim dtComboBrand0 As DataTable = New DataTable

            daBrand0.Fill(dtComboBrand0)

            dg1.DataSource = dtComboBrand0
            baglan0.Close()

            ' The line-entry fields return to their empty state and EKLE is labelled for adding,
            ' so the next entry starts a new line.
            HStokKodu.Text = ""
            HStokAdı.Text = ""
            HKdvOranı.Text = "00"
            HBirim.Text = ""
            HMiktar.Text = "0"
            HFiyat.Text = "0"
            HTutar.Text = "0"
            EKLE.Text = "+ EKLE"
            SİL.Visible = False

            Dim t As Double = dg1.Rows.Count

            ' When no lines remain, BToplam, BYekün, BKDV and the VAT buckets are set to zero and
            ' this exits before the totals below run.
            If t = 0 Or t = -1 Then
                MsgBox("satır boş")
                BToplam.Text = 0
                BYekün.Text = 0
                BKDV.Text = 0
                BKdv1.Text = CSng(0).ToString("N2")
                BKdv8.Text = CSng(0).ToString("N2")
                BKdv18.Text = CSng(0).ToString("N2")
                Exit Sub
            End If


            ' These sums reuse baglan0, which was closed after the grid load and is reopened for
            ' each query.
            Dim daComboBrand1 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFATURAH where HBelgeNo=?  ",
               baglan0)
            daComboBrand1.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)


            baglan0.Open()
            Dim dtComboBrand1 As New DataTable
            daComboBrand1.Fill(dtComboBrand1)
            baglan0.Close()

            Dim top As Double = 0.0
            top = dtComboBrand1.Rows(0).ItemArray(0).ToString()


            BToplam.Text = top

            Dim daComboBrand2 As New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SFATURAH where HBelgeNo=?  ",
           baglan0)
            daComboBrand2.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)


            baglan0.Open()
            Dim dtComboBrand2 As New DataTable
            daComboBrand2.Fill(dtComboBrand2)
            baglan0.Close()

            Dim top2 As Double = 0.0
            top2 = dtComboBrand2.Rows(0).ItemArray(0).ToString()

            BYekün.Text = top2

            ' Each VAT bucket sums line amounts net of their line discount for one rate code and
            ' multiplies by that rate. For example, a '01' line of 500 with a discount of 50 gives
            ' 450 × 0.01 = 4.50.
            Dim daComboBrand3 As New OleDbDataAdapter("SELECT SUM (HTutar - HİskTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='01' ",
                baglan0)
            daComboBrand3.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)


            baglan0.Open()
            Dim dtComboBrand3 As New DataTable
            daComboBrand3.Fill(dtComboBrand3)
            baglan0.Close()

            Dim toparası As Double = 0.0
            ' When no line has this rate, SUM yields null, the text is empty and the bucket stays
            ' 0.
            If dtComboBrand3.Rows(0).ItemArray(0).ToString() = "" Then

            Else
                toparası = dtComboBrand3.Rows(0).ItemArray(0).ToString() * 0.01

            End If


            BKdv1.Text = toparası
            BKdv1.Text = CDbl(BKdv1.Text).ToString("N2")

            Dim daComboBrand4 As New OleDbDataAdapter("SELECT SUM (HTutar - HİskTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='08' ",
            baglan0)
            daComboBrand4.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)


            baglan0.Open()
            Dim dtComboBrand4 As New DataTable
            daComboBrand4.Fill(dtComboBrand4)
            baglan0.Close()

            ' Held as text, so the product is stored as a string and parsed again by CDbl before
            ' N2 formatting.
            Dim toparası8 As String = 0
            If dtComboBrand4.Rows(0).ItemArray(0).ToString() = "" Then

            Else
                ' For example, 1000 net on '08' lines gives 80.00 once formatted.
                toparası8 = dtComboBrand4.Rows(0).ItemArray(0).ToString() * 0.08

            End If


            BKdv8.Text = toparası8
            BKdv8.Text = CDbl(BKdv8.Text).ToString("N2")

            Dim daComboBrand5 As New OleDbDataAdapter("SELECT SUM (HTutar - HİskTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='18' ",
           baglan0)
            daComboBrand5.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)


            baglan0.Open()
            Dim dtComboBrand5 As New DataTable
            daComboBrand5.Fill(dtComboBrand5)
            baglan0.Close()

            Dim toparası18 As String = 0
            If dtComboBrand5.Rows(0).ItemArray(0).ToString() = "" Then

            Else
                ' For example, 1000 net on '18' lines gives 180.00.
                toparası18 = dtComboBrand5.Rows(0).ItemArray(0).ToString() * 0.18

            End If


            BKdv18.Text = toparası18
            BKdv18.Text = CDbl(BKdv18.Text).ToString("N2")

            ' BKDV is recomputed here from the fresh totals and is not rescaled for any document
            ' discount; that happens only when IT loses focus.
            BKDV.Text = BYekün.Text - BToplam.Text

            ' Focus returns to the stock-code field, ready for the next line.
            HStokKodu.Select()
        End If

    End Sub
    Private Sub I_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles I.TextChanged

        If BToplam.Text = "" Or I.Text = "" Then
            I.Text = 0
            I.SelectAll()
            Exit Sub
        End If

        ' Comparing the text with 100 converts it to a number, so a percentage above 100 is reset
        ' to 0 and the amount is then computed from 0.
        If I.Text = "" Or I.Text > 100 Then
            I.Text = 0
            I.SelectAll()
        End If
        ' For example, BToplam 1000 and I 12,5 give IT 125,00.
        IT.Text = BToplam.Text / 100 * I.Text
        IT.Text = CDbl(IT.Text).ToString("N2")

    End Sub
    ''' <summary>
    ''' Enter moves focus along Hİsk1, Hİsk2, Hİsk3 and HİskTutar, then to EKLE.
    ''' </summary>
    Private Sub Hİsk1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Hİsk1.KeyDown
        If e.KeyValue = Keys.Enter Then
            Hİsk2.Select()
        End If
    End Sub
    Private Sub Hİsk1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Hİsk1.KeyPress
        ' Besides digits and backspace, the first discount field accepts X, which the Leave
        ' handlers treat as "no discount for this line".
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = "X"c Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Computes the line discount amount from the three percentages, each applied to the amount
    ''' left after the previous one. An empty field counts as 0, and a zero line amount stops with a
    ''' message.
    ''' </summary>
    Private Sub Hİsk1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Hİsk1.Leave

        If HTutar.Text = 0 Then
            MsgBox("Tutar Sıfır olamaz.")

            Exit Sub
        End If

        ' With X set, HİskTutar is left unchanged and no message is shown.
        If Hİsk1.Text = "X" Then
            Exit Sub
        End If

        If Hİsk1.Text = "" Then
            Hİsk1.Text = 0
        End If


        If Hİsk2.Text = "" Then
            Hİsk2.Text = 0
        End If
        If Hİsk3.Text = "" Then
            Hİsk3.Text = 0
        End If

        ' The KeyPress filters admit only digits, so these percentages are whole numbers.
        Dim İskonto1 As Integer = Hİsk1.Text

        Dim İskonto2 As Integer = Hİsk2.Text
        Dim İskonto3 As Integer = Hİsk3.Text
        Dim HTutarım As Double = HTutar.Text

        Dim iskontotutarı, iskontotutarı2, iskontotutarı3, toplam As Double

        ' Cascading example: HTutar 1000 with 10, 5 and 2 gives 100, then 45 on 900, then 17.10 on
        ' 855, so HİskTutar is 162.10.
        If İskonto1 > 0 Then
            iskontotutarı = HTutarım / 100 * İskonto1
        End If
        HTutarım = HTutarım - iskontotutarı

        If İskonto2 > 0 Then
            iskontotutarı2 = HTutarım / 100 * İskonto2
        End If
        HTutarım = HTutarım - iskontotutarı2

        If İskonto3 > 0 Then
            iskontotutarı3 = HTutarım / 100 * İskonto3
        End If
        HTutarım = HTutarım - iskontotutarı3

        ' The stored discount is the sum of the three step amounts, not the sum of the percentages
        ' applied to HTutar.
        toplam = iskontotutarı + iskontotutarı2 + iskontotutarı3
        HİskTutar.Text = toplam.ToString("N2")


    End Sub
    ''' <summary>
    ''' Clicking any discount field with a zero line amount sends focus back to the stock code.
    ''' Otherwise, blank discount fields are filled with 0 before the text is selected.
    ''' </summary>
    Private Sub Hİsk1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Hİsk1.MouseClick
        If HTutar.Text = 0 Then
            MsgBox("Tutar Sıfır olamaz.")
            HStokKodu.Select()
            Exit Sub
        End If

        If Hİsk1.Text = "" Then
            Hİsk1.Text = 0
        End If
        If Hİsk2.Text = "" Then
            Hİsk2.Text = 0
        End If
        If Hİsk3.Text = "" Then
            Hİsk3.Text = 0
        End If

        Hİsk1.SelectAll()
    End Sub
    Private Sub Hİsk1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hİsk1.TextChanged

    End Sub
    Private Sub Hİsk2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Hİsk2.KeyDown
        If e.KeyValue = Keys.Enter Then
            Hİsk3.Select()
        End If
    End Sub
    Private Sub Hİsk2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Hİsk2.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Uses the same cascade as Hİsk1_Leave, but shows a message when X is set. Only Hİsk1 is
    ''' defaulted here, so it relies on Hİsk2 and Hİsk3 already holding numbers, as the MouseClick
    ''' handlers and Hİsk1_Leave leave them.
    ''' </summary>
    Private Sub Hİsk2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Hİsk2.Leave

        If HTutar.Text = 0 Then
            MsgBox("Tutar Sıfır olamaz.")

            Exit Sub
        End If

        If Hİsk1.Text = "X" Then
            MsgBox("Bu İşlem İçin İskonto Uygulanmayacak.")
            Exit Sub
        End If

        If Hİsk1.Text = "" Then
            Hİsk1.Text = 0
        End If


        Dim İskonto1 As Integer = Hİsk1.Text

        Dim İskonto2 As Integer = Hİsk2.Text
        Dim İskonto3 As Integer = Hİsk3.Text
        Dim HTutarım As Double = HTutar.Text

        Dim iskontotutarı, iskontotutarı2, iskontotutarı3, toplam As Double

        If İskonto1 > 0 Then
            iskontotutarı = HTutarım / 100 * İskonto1
        End If
        HTutarım = HTutarım - iskontotutarı

        If İskonto2 > 0 Then
            iskontotutarı2 = HTutarım / 100 * İskonto2
        End If
        HTutarım = HTutarım - iskontotutarı2

        If İskonto3 > 0 Then
            iskontotutarı3 = HTutarım / 100 * İskonto3
        End If
        HTutarım = HTutarım - iskontotutarı3

        toplam = iskontotutarı + iskontotutarı2 + iskontotutarı3
        HİskTutar.Text = toplam.ToString("N2")

    End Sub
    Private Sub Hİsk2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Hİsk2.MouseClick
        If HTutar.Text = 0 Then
            MsgBox("Tutar Sıfır olamaz.")
            HStokKodu.Select()
            Exit Sub
        End If

        If Hİsk1.Text = "" Then
            Hİsk1.Text = 0
        End If
        If Hİsk2.Text = "" Then
            Hİsk2.Text = 0
        End If
        If Hİsk3.Text = "" Then
            Hİsk3.Text = 0
        End If

        Hİsk2.SelectAll()
    End Sub
    Private Sub Hİsk2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hİsk2.TextChanged

    End Sub
    Private Sub Hİsk3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Hİsk3.KeyDown
        If e.KeyValue = Keys.Enter Then
            HİskTutar.Select()
        End If
    End Sub
    Private Sub Hİsk3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Hİsk3.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Uses the same cascade and X message as Hİsk2_Leave, so the discount amount is rebuilt from
    ''' all three fields whichever one was edited last.
    ''' </summary>
    Private Sub Hİsk3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Hİsk3.Leave

        If HTutar.Text = 0 Then
            MsgBox("Tutar Sıfır olamaz.")

            Exit Sub
        End If

        If Hİsk1.Text = "X" Then
            MsgBox("Bu İşlem İçin İskonto Uygulanmayacak.")
            Exit Sub
        End If

        If Hİsk1.Text = "" Then
            Hİsk1.Text = 0
        End If


        Dim İskonto1 As Integer = Hİsk1.Text

        Dim İskonto2 As Integer = Hİsk2.Text
        Dim İskonto3 As Integer = Hİsk3.Text
        Dim HTutarım As Double = HTutar.Text

        Dim iskontotutarı, iskontotutarı2, iskontotutarı3, toplam As Double

        If İskonto1 > 0 Then
            iskontotutarı = HTutarım / 100 * İskonto1
        End If
        HTutarım = HTutarım - iskontotutarı

        If İskonto2 > 0 Then
            iskontotutarı2 = HTutarım / 100 * İskonto2
        End If
        HTutarım = HTutarım - iskontotutarı2

        If İskonto3 > 0 Then
            iskontotutarı3 = HTutarım / 100 * İskonto3
        End If
        HTutarım = HTutarım - iskontotutarı3

        toplam = iskontotutarı + iskontotutarı2 + iskontotutarı3
        HİskTutar.Text = toplam.ToString("N2")

    End Sub
    Private Sub Hİsk3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Hİsk3.MouseClick
        If HTutar.Text = 0 Then
            MsgBox("Tutar Sıfır olamaz.")
            HStokKodu.Select()
            Exit Sub
        End If

        If Hİsk1.Text = "" Then
            Hİsk1.Text = 0
        End If
        If Hİsk2.Text = "" Then
            Hİsk2.Text = 0
        End If
        If Hİsk3.Text = "" Then
            Hİsk3.Text = 0
        End If

        Hİsk3.SelectAll()
    End Sub
    Private Sub Hİsk3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hİsk3.TextChanged

    End Sub
    ''' <summary>
    ''' From the discount amount, Enter moves focus to EKLE so the line can be added.
    ''' </summary>
    Private Sub HİskTutar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HİskTutar.KeyDown
        If e.KeyValue = Keys.Enter Then
            EKLE.Select()
        End If
    End Sub
    Private Sub HİskTutar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HİskTutar.TextChanged

    End Sub
    Private Sub KISKTUTAR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KISKTUTAR.TextChanged

    End Sub

End Class
