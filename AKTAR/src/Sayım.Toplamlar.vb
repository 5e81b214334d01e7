' Keeps the totals area of the Sayım form in step with the AFATURAH rows of the current document,
' chosen by BBelgeNo, in DATA.mdb. The discount typed in IT is copied into Bİskonto, whose handler
' re-reads the line sums and scales VAT to the discounted amount. TVar adds or removes
' withholding, and a grid click followed by SİL deletes one line and rebuilds every total and the
' per-rate VAT boxes. Many handlers assign another box's Text, so one edit sets off a chain of
' TextChanged handlers that reformat amounts to two decimals and end in BYekün's handler. That
' handler spells the grand total in Turkish words through çevir. Key handlers filter input and
' move focus on Enter.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO.StringReader
Imports System.Drawing.Image
Imports System.Drawing.Color
Imports System
Imports System.Math
Imports System.Data.Common
Imports System.Drawing.Graphics
Imports System.Windows.Forms
Imports GenCode128


Partial Public Class Sayım
    Inherits System.Windows.Forms.Form


    Private Sub BTipi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' Enter moves the focus to the next entry field.
        If e.KeyValue = Keys.Enter Then BBelgeNo.Select()
    End Sub
    Private Sub BToplam_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BToplam.TextChanged
        ' Setting Text here raises this handler once more, and it then stops because formatting an
        ' already formatted value gives the same string. The text must parse as a number.
        BToplam.Text = CDbl(BToplam.Text).ToString("N2")
    End Sub

    Private Sub BYekün_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BYekün.TextChanged
        ' The reformatted grand total is also the input for the spelled-out amount below, and the
        ' same re-entry settles after one pass.
        BYekün.Text = CDbl(BYekün.Text).ToString("N2")

        Dim aralık As String
        Dim TL As String
        Dim Kr As String
        aralık = BYekün.Text
        TL = "0"
        ' Zero and negative totals match none of the ranges, so TL and Kr stay "0" and the result
        ' reads "sıfırTLsıfırKr".
        If aralık = 0 Then TL = "0"
        ' These ranges cover 0 to 99999.99; from 100000 up, TL is the whole part and Kr the last
        ' two characters. Each Mid start and length depends on the exact N2 layout, so a change of
        ' format or culture breaks the split.
        If aralık < 10 And aralık > 0 Then TL = Mid(aralık, 1, 1)
        If aralık < 100 And aralık >= 10 Then TL = Mid(aralık, 1, 2)
        If aralık < 1000 And aralık >= 100 Then TL = Mid(aralık, 1, 3)
        If aralık < 10000 And aralık >= 1000 Then TL = Mid(aralık, 1, 1) + (Mid(aralık, 3, 3))
        If aralık < 100000 And aralık >= 10000 Then TL = Mid(aralık, 1, 2) + (Mid(aralık, 4, 3))
        If aralık >= 100000 Then TL = Math.Truncate(CDbl(aralık)).ToString("0")
        Kr = "0"
        If aralık = 0 Then Kr = "0"
        If aralık < 10 And aralık > 0 Then Kr = Mid(aralık, 3, 2)
        If aralık < 100 And aralık >= 10 Then Kr = Mid(aralık, 4, 2)
        If aralık < 1000 And aralık >= 100 Then Kr = Mid(aralık, 5, 2)
        If aralık < 10000 And aralık >= 1000 Then Kr = Mid(aralık, 7, 2)
        If aralık < 100000 And aralık >= 10000 Then Kr = Mid(aralık, 8, 2)
        If aralık >= 100000 Then Kr = Mid(aralık, Len(aralık) - 1, 2)
        ' Tracing the example, çevir("1234") gives "BinİkiYüzOtuzDört" and çevir("56") gives
        ' "ElliAltı", so yyekün shows "BinİkiYüzOtuzDörtTLElliAltıKr".
        yyekün.Text = çevir(TL) + "TL" + çevir(Kr) + "Kr"


    End Sub
    ''' <summary>
    ''' Spells a digit string as Turkish words with no spaces, for example "1234" as
    ''' "BinİkiYüzOtuzDört", and returns "sıfır" when every digit is zero. Only the first 18
    ''' characters are read, so the input must have at most 18 digits.
    ''' </summary>
    Function çevir(ByVal sayi As String) As String

        Dim yaz1 As String
        ' 18 digits divided by 3 gives the six groups that the loop runs over, i = 0 to 5.
        Dim donguDeger As Object = 18
        Dim basamakDegerleri() As Object = {"", "Bir", "İki", "Üç", "Dört", "Beş", "Altı", "Yedi", "Sekiz", "Dokuz"}
        Dim onlukDegerleri() As Object = {"", "On", "Yirmi", "Otuz", "Kırk", "Elli", "Altmış", "Yetmiş", "Seksen", "Doksan"}
        Dim BüyükHane() As Object = {"Katrilyon", "Trilyon", "Milyar", "Milyon", "Bin", ""}

        ' Indexes 1, 2 and 3 hold the hundreds, tens and ones digit of the current group.
        Dim hane(3) As Integer
        Dim i, uzunluk As Integer
        Çevir = ""

        uzunluk = Len(sayi)
        ' The number is padded to 18 digits so it reads as six groups of three. Each group i takes
        ' the scale word BüyükHane(i), from Katrilyon (i=0) down to none (i=5). Any non-digit
        ' character makes CInt throw.
        sayi = sayi.PadLeft(donguDeger, "0"c)
        For i = 0 To donguDeger / 3 - 1  'Binlik Dereceler
            hane(1) = CInt(Mid(sayi, i * 3 + 1, 1))
            hane(2) = CInt(Mid(sayi, i * 3 + 2, 1))
            hane(3) = CInt(Mid(sayi, i * 3 + 3, 1))

            If hane(1) = 0 Then
                yaz1 = ""
            ElseIf hane(1) = 1 Then
                ' A hundreds digit of 1 is spoken as plain "Yüz" and not "BirYüz".
                yaz1 = "Yüz"
            Else
                yaz1 = basamakDegerleri(hane(1)) + "Yüz"
            End If

            ' For the group "234" this builds "İkiYüz", then "Otuz", then "Dört".
            yaz1 = yaz1 + onlukDegerleri(hane(2)) + basamakDegerleri(hane(3))


            If yaz1 <> "" Then yaz1 = yaz1 + BüyükHane(i)
            ' Only the thousands group (i = 4) can give "BirBin", and Turkish says plain "Bin" for
            ' one thousand.
            If i > 1 And yaz1 = "BirBin" Then yaz1 = "Bin"
            If yaz1 <> "" Then Çevir = Çevir + yaz1 + ""
        Next i
        If Trim(Çevir) = "" Then Çevir = "sıfır"
        Return Trim(Çevir)


    End Function

    Private Sub BKDV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BKDV.TextChanged
        BKDV.Text = CDbl(BKDV.Text).ToString("N2")
    End Sub

    Private Sub BCariKodu_Bul_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' F3 opens the FStokFisWin form.
        If e.KeyValue = Keys.F3 Then FStokFisWin.Show()
    End Sub

    Private Sub dg1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick
        ' A negative RowIndex means the header was clicked, and it has no data to load.
        If e.RowIndex < 0 Then Exit Sub
        ' The column indexes follow the select * column order of AFATURAH that SİL_Click binds to
        ' dg1, so changing the table's columns shifts these fields.
        HStokKodu.Text = dg1.Item(1, e.RowIndex).Value
        HStokAdı.Text = dg1.Item(2, e.RowIndex).Value
        HKdvOranı.Text = dg1.Item(3, e.RowIndex).Value
        HBirim.Text = dg1.Item(4, e.RowIndex).Value
        HMiktar.Text = dg1.Item(5, e.RowIndex).Value
        HFiyat.Text = dg1.Item(6, e.RowIndex).Value
        HTutar.Text = dg1.Item(7, e.RowIndex).Value
        ' HHSatırno supplies the line number that SİL_Click uses to delete this exact row.
        HHSatırno.Text = dg1.Item(9, e.RowIndex).Value
        ' Puts the entry area in change mode and shows SİL. SİL_Click later sets the caption back
        ' to "+ EKLE" and hides the button.
        EKLE.Text = "= DEĞİŞTİR"
        SİL.Visible = True
    End Sub

    Private Sub TVar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TVar.CheckedChanged
        Dim Tevkifat As Double
        If BToplam.Text = "" Then
            MsgBox("Aratoplam 1.000 TL veya üzeri olmalıdır.")
            Exit Sub
        End If
        ' Withholding is allowed only when the subtotal is at least 1000. The string is converted
        ' to a number for this comparison.
        If BToplam.Text < 1000 Then
            MsgBox("Aratoplam 1.000 TL veya üzeri olmalıdır.")
            Exit Sub
        End If
        If BKDV.Text = "" Then
            Exit Sub
        End If

        Dim ı As Double
        Dim z As Double

        Dim a As Double
        Dim b As Double

        If TVar.Checked = True Then
            If BNetToplam.Text = "" Then BNetToplam.Text = 0

            ' A positive net total, meaning a discount was applied, is used as the base; otherwise
            ' the subtotal is. For example, a base of 2000 gives 2000 × 0.18 / 2 = 180, and BYekün
            ' becomes 2180.
            If BNetToplam.Text > 0 Then
                ı = BNetToplam.Text
                Tevkifat = ı * 0.18 / 2
                BTevkifat.Text = Tevkifat
                ı = BNetToplam.Text
                BYekün.Text = ı + BTevkifat.Text
            End If

            If BNetToplam.Text = 0 Then
                z = BToplam.Text
                Tevkifat = z * 0.18 / 2
                BTevkifat.Text = Tevkifat
                z = BToplam.Text
                BYekün.Text = z + BTevkifat.Text
            End If


        End If
            ' When unchecked, withholding is cleared and the grand total is rebuilt as base plus
            ' BKDV.
            If TVar.Checked = False Then

            a = BKDV.Text
            BTevkifat.Text = "0"
            If BNetToplam.Text > 0 Then
                b = BNetToplam.Text
                BYekün.Text = b + a
            End If
            If BNetToplam.Text = 0 Then
                Dim x As Double
                x = BToplam.Text
                BYekün.Text = x + a
            End If

                End If
    End Sub


    Private Sub P_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles P.KeyDown

        If e.KeyValue = Keys.Enter Then S.Select()
    End Sub

    Private Sub P_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles P.KeyPress
        ' Only digits and Backspace get through. Every other key is marked handled and is dropped.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back Then e.Handled = True
    End Sub

    Private Sub p_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles P.Leave
    End Sub

    Private Sub P_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles P.MouseClick
        ' Selecting everything on click lets a new value replace the old one instead of being
        ' added to it.
        P.SelectAll()
    End Sub

    Private Sub S_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles S.KeyDown

        ' Enter moves the focus along the chain P, then S, then BAçıklama1.
        If e.KeyValue = Keys.Enter Then BAçıklama1.Select()
    End Sub

    Private Sub S_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles S.KeyPress
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back Then e.Handled = True
    End Sub

    Private Sub S_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles S.Leave
    End Sub

    Private Sub S_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S.MouseClick
        S.SelectAll()
    End Sub

    Private Sub Bİskonto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bİskonto.TextChanged
        ' Zero discount: BToplam is set to the sum of net line amounts and BYekün to the sum of
        ' VAT-inclusive amounts for this document, and BKDV is their difference.
        If Bİskonto.Text = 0 Then
            BNetToplam.Text = 0
            Dim aTop As Double
            Dim KDV As Double
            Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim goster As New OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=?  ", baglanti)
            goster.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti.Open()
            Dim tablo As New DataTable
            goster.Fill(tablo)
            baglanti.Close()
            aTop = 0
            ' The SUM comes back as one row with one column. Its string is converted to Double on
            ' assignment.
            aTop = tablo.Rows(0).ItemArray(0).ToString()


            BToplam.Text = aTop
            Dim goster1 As New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM AFATURAH where HBelgeNo=?  ", baglanti)
            goster1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti.Open()
            Dim tablo1 As New DataTable
            goster1.Fill(tablo1)
            baglanti.Close()
            KDV = 0
            KDV = tablo1.Rows(0).ItemArray(0).ToString()

            BYekün.Text = KDV
            BKDV.Text = BYekün.Text - BToplam.Text
        End If
        ' Positive discount: the same sums are read, then the discount is taken off the subtotal
        ' and VAT is scaled by the original VAT-to-subtotal ratio.
        If Bİskonto.Text > 0 Then
            BNetToplam.Text = 0
            Dim aTop As Double
            Dim KDV As Double
            Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim goster As New OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=?  ", baglanti)
            goster.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti.Open()
            Dim tablo As New DataTable
            goster.Fill(tablo)
            baglanti.Close()
            aTop = 0
            aTop = tablo.Rows(0).ItemArray(0).ToString()


            BToplam.Text = aTop
            Dim goster1 As New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM AFATURAH where HBelgeNo=?  ", baglanti)
            goster1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti.Open()
            Dim tablo1 As New DataTable
            goster1.Fill(tablo1)
            baglanti.Close()
            KDV = 0
            KDV = tablo1.Rows(0).ItemArray(0).ToString()

            BYekün.Text = KDV
            BKDV.Text = BYekün.Text - BToplam.Text

            Dim ebkdv, toplam, iskonto, eb, kdvsiz As Double
            ebkdv = BKDV.Text
            toplam = BToplam.Text


            iskonto = Bİskonto.Text

            eb = toplam - iskonto
            BNetToplam.Text = eb
            Dim ay As Double

            ' For example, a subtotal of 1000 with VAT 180 and a discount of 100 gives eb = 900,
            ' ay = 0.18, VAT = 162 and a grand total of 1062.
            ay = ebkdv / toplam
            ebkdv = eb * ay
            kdvsiz = eb + ebkdv

            BKDV.Text = ebkdv
            BYekün.Text = kdvsiz

            BNetToplam.Text = CDbl(BNetToplam.Text).ToString("N2")
            ' Reformatting Bİskonto raises this handler again. The second pass repeats the
            ' calculation with the same discount and stops because the formatted string does not
            ' change.
            Bİskonto.Text = CDbl(Bİskonto.Text).ToString("N2")
        Else
            ' Any value that is not above zero, zero included, is reset to "0". When that changes
            ' the text, the handler runs again and takes the zero branch.
            Bİskonto.Text = 0
        End If

    End Sub

    Private Sub BNetToplam_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNetToplam.TextChanged
    End Sub

    Private Sub BTevkifat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTevkifat.TextChanged
        ' Reformatting here keeps the value that TVar_CheckedChanged reads back in the same
        ' two-decimal form as the other amounts.
        BTevkifat.Text = CDbl(BTevkifat.Text).ToString("N2")
    End Sub


    Private Sub P_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P.TextChanged
    End Sub

    Private Sub PT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PT.TextChanged
        ' An empty field is set to 0 because CDbl of an empty string throws.
        If PT.Text = "" Then PT.Text = 0
        PT.Text = CDbl(PT.Text).ToString("N2")
    End Sub

    Private Sub BCariKodu_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BCariKodu.KeyPress
    End Sub

    Private Sub BCariKodu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCariKodu.TextChanged
    End Sub

    Private Sub S_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S.TextChanged
    End Sub

    Private Sub ST_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST.TextChanged
        If ST.Text = "" Then ST.Text = 0
        ST.Text = CDbl(ST.Text).ToString("N2")
    End Sub

    Private Sub HKdvOranı_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HKdvOranı.KeyPress
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back Then e.Handled = True
    End Sub

    Private Sub HKdvOranı_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HKdvOranı.Leave
        ' Only the rates that SİL_Click sums separately are accepted. The two-digit form must
        ' match their HKDVOranı filters, for example '08' and not '8'.
        If HKdvOranı.Text = "00" Or HKdvOranı.Text = "01" Or HKdvOranı.Text = "08" Or HKdvOranı.Text = "18" Then
        Else
            MsgBox("Yanlış Kdv Oranı yazdınız. (Örn. 00 veya 01 veya 08 veya 18 olmalıdır.)")
            ' An invalid rate is reset to "00" and the focus goes back to the field, so the user
            ' has to correct it before moving on.
            HKdvOranı.Text = "00"
            HKdvOranı.Select()
        End If
    End Sub

    Private Sub IT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles IT.KeyDown

        If e.KeyValue = Keys.Enter Then BAçıklama1.Select()
    End Sub

    Private Sub IT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IT.KeyPress
        ' Chr(44) is the comma, allowed here as the decimal separator.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back And e.KeyChar <> Chr(44) Then e.Handled = True
    End Sub

    Private Sub IT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles IT.Leave
        ' With no subtotal there is nothing to discount, so the field is reset and Bİskonto is
        ' left alone.
        If BToplam.Text = "" Then
            IT.Text = 0
        Else
            If IT.Text = "" Then
                IT.Text = 0
            End If
            IT.Text = CDbl(IT.Text).ToString("N2")
            ' Copying the value into Bİskonto raises its handler, which recalculates all totals
            ' with the discount.
            Bİskonto.Text = IT.Text

        End If
    End Sub

    Private Sub IT_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles IT.MouseClick
        IT.SelectAll()
    End Sub

    Private Sub I_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles I.KeyDown
        If e.KeyValue = Keys.Enter Then IT.Select()
    End Sub

    Private Sub I_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles I.Leave
    End Sub

    Private Sub I_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles I.MouseClick
        I.SelectAll()
    End Sub


    Private Sub BAçıklama1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BAçıklama1.KeyDown
        If e.KeyValue = Keys.Enter Then BAçıklama2.Select()
    End Sub


    Private Sub IT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IT.TextChanged
    End Sub

    Private Sub HStokKodu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HStokKodu.TextChanged
    End Sub

    Private Sub SİL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SİL.Click
        ' Nothing is deleted unless the user answers Yes.
        Dim satır As MsgBoxResult = MsgBox("Satır SİLME işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If satır = MsgBoxResult.No Then
            Exit Sub
        Else
        End If
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDbCommand

        baglanti.Open()
        komut.Connection = baglanti
        ' HBelgeNo and HSatırNo together select the single line that was loaded by
        ' dg1_CellContentClick. OleDb matches the ? parameters by position, so the order of the
        ' AddWithValue calls matters.
        komut.CommandText = "DELETE FROM AFATURAH WHERE HBelgeNo= ? and HSatırNo= ?"
        komut.Parameters.AddWithValue("?", BBelgeNo.Text)
        komut.Parameters.AddWithValue("?", HHSatırno.Text)
        komut.ExecuteNonQuery()
        baglanti.Close()

        Dim baglanti1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The grid is rebound to the document's remaining lines, and these column positions are
        ' what dg1_CellContentClick reads.
        Dim goster1 As New OleDbDataAdapter("select * from AFATURAH where HBelgeNo=?", baglanti1)
        goster1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti1.Open()
        Dim tablo1 As New DataTable
        goster1.Fill(tablo1)
        dg1.DataSource = tablo1
        baglanti1.Close()

        ' Clears the entry fields and puts them back in add mode.
        HStokKodu.Text = ""
        HStokAdı.Text = ""
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        EKLE.Text = "+ EKLE"
        SİL.Visible = False
        Dim xy As Double

        xy = dg1.Rows.Count
        ' When no lines are left, the totals are not recalculated and keep their previous values.
        If xy = 0 Or xy = -1 Then
            MsgBox("satır boş")
            Exit Sub
        End If


        Dim goster As New OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=?  ", baglanti1)
        goster.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti1.Open()
        Dim tablo As New DataTable
        goster.Fill(tablo)
        baglanti1.Close()
        Dim aTop As Double
        aTop = 0
        aTop = tablo.Rows(0).ItemArray(0).ToString()


        ' BToplam and BYekün get the same two sums that Bİskonto_TextChanged uses. The discount is
        ' not applied again here.
        BToplam.Text = aTop


        Dim goster2 As New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM AFATURAH where HBelgeNo=?  ", baglanti1)
        goster2.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti1.Open()
        Dim tablo2 As New DataTable
        goster2.Fill(tablo2)
        baglanti1.Close()
        Dim KDV As Double
        KDV = 0
        KDV = tablo2.Rows(0).ItemArray(0).ToString()

        BYekün.Text = KDV

        Dim KDV1 As Double

        Dim goster9 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=? and HKDVOranı='01' ", baglanti1)
        goster9.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)


        baglanti1.Open()
        Dim tablo9 As New DataTable
        goster9.Fill(tablo9)
        baglanti1.Close()
        KDV1 = 0
        ' A rate with no lines returns an empty SUM, so its VAT stays 0.
        If tablo9.Rows(0).ItemArray(0).ToString() = "" Then

        Else
            ' The VAT for each rate is the rate applied to the net sum at that rate. For example,
            ' lines at '08' totalling 500 give 40, shown as "40.00".
            KDV1 = tablo9.Rows(0).ItemArray(0).ToString() * 0.01
        End If
        BKdv1.Text = KDV1
        BKdv1.Text = CDbl(BKdv1.Text).ToString("N2")


        Dim KDV8 As String

        Dim goster10 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=? and HKDVOranı='08' ", baglanti1)
        goster10.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)

        baglanti1.Open()
        Dim tablo10 As New DataTable
        goster10.Fill(tablo10)
        baglanti1.Close()
        KDV8 = 0
        If tablo10.Rows(0).ItemArray(0).ToString() = "" Then

        Else
            KDV8 = tablo10.Rows(0).ItemArray(0).ToString() * 0.08
        End If
        BKdv8.Text = KDV8
        BKdv8.Text = CDbl(BKdv8.Text).ToString("N2")

        Dim KDV18 As String

        Dim goster11 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=? and HKDVOranı='18' ", baglanti1)
        goster11.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)

        baglanti1.Open()
        Dim tablo11 As New DataTable
        goster11.Fill(tablo11)
        baglanti1.Close()
        KDV18 = 0
        If tablo11.Rows(0).ItemArray(0).ToString() = "" Then

        Else
            KDV18 = tablo11.Rows(0).ItemArray(0).ToString() * 0.18
        End If
        BKdv18.Text = KDV18
        BKdv18.Text = CDbl(BKdv18.Text).ToString("N2")

        ' Overall VAT is the VAT-inclusive total minus the net subtotal, so it can differ by
        ' rounding from the sum of the per-rate boxes.
        BKDV.Text = BYekün.Text - BToplam.Text

        ' Focus returns to the stock code so the next line can be entered at once.
        HStokKodu.Select()


    End Sub

End Class
