' Backs an invoice-editing form: it looks up a customer by code, spells out the grand total,
' prints an envelope, and keeps quantity, unit price and line amount in step for the line being
' edited. Each database access opens its own OleDb connection to the Jet file DATA.mdb, reads into
' a DataTable and closes it. The envelope page draws the customer fields filled in by the lookup,
' plus the first row of PARAMETRELER. HMiktar, HFiyat and HTutar recompute one another when focus
' leaves them. Their TextChanged handlers put "0" back into an emptied box, which keeps the
' arithmetic conversions from receiving empty text.
Imports System.Data.OleDb
Partial Public Class SfaturaDegistir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change to the customer code, so each keystroke queries CARI. The "?"
    ''' placeholder is bound by position, because OleDb ignores parameter names. When no customer
    ''' matches, all customer fields are cleared and focus goes back to the code box.
    ''' </summary>
    Private Sub BCariKodu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCariKodu.TextChanged

        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim adapter As New OleDbDataAdapter("select * from CARI where CariKOdu=? ", baglanti)
        adapter.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)
        baglanti.Open()
        Dim dt As New DataTable
        adapter.Fill(dt)
        baglanti.Close()

        ' Only the first matching row is used, whatever the count.
        Dim xx As Double = dt.Rows.Count
        If xx = 0 Or xx = -1 Then
            MsgBox(BCariKodu.Text & " Kodlu cari kart bulunamadı.")
            BCariKodu.Text = "" : BÜnvan1.Text = "" : Bünvan2.Text = "" : BAdres1.Text = "" : BAdres2.Text = "" : Bİlçe.Text = "" : Bİl.Text = "" : BVergiDairesi.Text = "" : BVergiNumarası.Text = ""
            BUygulanacakFiyat.Text = "" : BVadeGün.Text = "" : BCariKodu.Select()
        Else
            ' Fields are read by column position in CARI, not by name. Columns 5, 8, 9 and 13–15
            ' are skipped, so reordering the table's columns would fill the boxes with the wrong
            ' data.
            BCariKodu.Text = dt.Rows(0).ItemArray(0).ToString
            BÜnvan1.Text = dt.Rows(0).ItemArray(1).ToString
            Bünvan2.Text = dt.Rows(0).ItemArray(2).ToString
            BAdres1.Text = dt.Rows(0).ItemArray(3).ToString
            BAdres2.Text = dt.Rows(0).ItemArray(4).ToString

            Bİlçe.Text = dt.Rows(0).ItemArray(6).ToString
            Bİl.Text = dt.Rows(0).ItemArray(7).ToString
            BVergiDairesi.Text = dt.Rows(0).ItemArray(10).ToString
            BVergiNumarası.Text = dt.Rows(0).ItemArray(11).ToString
            BUygulanacakFiyat.Text = dt.Rows(0).ItemArray(12).ToString
            BVadeGün.Text = dt.Rows(0).ItemArray(16).ToString
            HStokKodu.Select()
        End If

    End Sub

    Private Sub BYekün_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BYekün.TextChanged

        ' The text is converted by culture-aware implicit conversion and re-shown with "n"
        ' formatting. Per the comments below, that gives "." as the thousands separator and "," as
        ' the decimal separator.
        Dim yekunn As Double = BYekün.Text
        BYekün.Text = Format(yekunn, "n")
        ' YEKUN1 stays a String, so every comparison below converts it back to a number. Negative
        ' totals match no branch and leave both parts at "0".
        Dim YEKUN1 As String = BYekün.Text
        Dim yekun3 As String
        Dim yekun4 As String
        yekun3 = "0"
        If YEKUN1 = 0 Then yekun3 = "0"
        ' The whole-lira part is cut out by character position for each magnitude, skipping the
        ' thousands separator. For example, "1.234,56" takes Mid(1,1) "1" and Mid(3,3) "234",
        ' giving "1234"; "5,25" gives "5".
        If YEKUN1 < 10 And YEKUN1 > 0 Then yekun3 = Mid(YEKUN1, 1, 1)
        If YEKUN1 < 100 And YEKUN1 > 9.99 Then yekun3 = Mid(YEKUN1, 1, 2)
        If YEKUN1 < 1000 And YEKUN1 > 99.99 Then yekun3 = Mid(YEKUN1, 1, 3)
        If YEKUN1 < 10000 And YEKUN1 > 999.99 Then yekun3 = Mid(YEKUN1, 1, 1) & Mid(YEKUN1, 3, 3)
        If YEKUN1 < 100000 And YEKUN1 > 9999.99 Then yekun3 = Mid(YEKUN1, 1, 2) & Mid(YEKUN1, 4, 3)
        If YEKUN1 < 1000000 And YEKUN1 > 99999.99 Then yekun3 = Mid(YEKUN1, 1, 3) & Mid(YEKUN1, 5, 3)
        If YEKUN1 > 999999.99 Then yekun3 = Fix(CDbl(YEKUN1)).ToString("0")
        ' Decimals sit two characters after the separator, e.g. "12.345,67" gives Mid(8,2) = "67".
        ' Totals of 1.000.000 or more are split by their whole value.
        yekun4 = "0"
        If YEKUN1 = 0 Then yekun4 = "0"
        ' The kuruş part is the two digits after the comma for each magnitude. For example, "5,25"
        ' yields Mid(3,2) = "25".
        If YEKUN1 < 10 And YEKUN1 > 0 Then yekun4 = Mid(YEKUN1, 3, 2)
        If YEKUN1 < 100 And YEKUN1 > 9.99 Then yekun4 = Mid(YEKUN1, 4, 2)
        If YEKUN1 < 1000 And YEKUN1 > 99.99 Then yekun4 = Mid(YEKUN1, 5, 2)
        If YEKUN1 < 10000 And YEKUN1 > 999.99 Then yekun4 = Mid(YEKUN1, 7, 2)
        If YEKUN1 < 100000 And YEKUN1 > 9999.99 Then yekun4 = Mid(YEKUN1, 8, 2)
        If YEKUN1 < 1000000 And YEKUN1 > 99999.99 Then yekun4 = Mid(YEKUN1, 9, 2)
        If YEKUN1 > 999999.99 Then yekun4 = Mid(YEKUN1, Len(YEKUN1) - 1, 2)
        ' Both parts pass through AFisDegistir.çevir and are labelled "TL" and "Kr" in the
        ' total-in-words box.
        yyekün.Text = AFisDegistir.çevir(yekun3) & "TL" & " " & AFisDegistir.çevir(yekun4) & "Kr"
    End Sub

    Private Sub ZARF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZARF.Click
        ' Clearing ZRF means the next envelope omits the sender block unless "GA" is typed again.
        Panel6.Visible = True : ZRF.Text = ""
    End Sub

    ''' <summary>
    ''' Only the first PARAMETRELER row is read, and its columns are taken by position from 1
    ''' upward.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim adapter As New OleDbDataAdapter("select * from  PARAMETRELER ", baglanti)
        baglanti.Open()
        Dim dt As New DataTable
        adapter.Fill(dt)
        baglanti.Close()
        Dim x As Double = dt.Rows.Count
        If x = 0 Or x = -1 Then
            MsgBox(" kayıt bulunamadı.")
        Else
            Dim kefil As String
            Dim kefil2 As String
            Dim tek As String
            Dim cek As String
            Dim tescils As String
            Dim blok As String
            Dim parselno As String
            Dim karayolkesimnokmye As String
            Dim soyadi As String
            Dim adi As String
            soyadi = dt.Rows(0).ItemArray(1).ToString
            adi = dt.Rows(0).ItemArray(2).ToString
            kefil = dt.Rows(0).ItemArray(3).ToString
            kefil2 = dt.Rows(0).ItemArray(4).ToString
            tek = dt.Rows(0).ItemArray(5).ToString
            cek = dt.Rows(0).ItemArray(6).ToString
            tescils = dt.Rows(0).ItemArray(7).ToString
            blok = dt.Rows(0).ItemArray(8).ToString
            parselno = dt.Rows(0).ItemArray(9).ToString
            karayolkesimnokmye = dt.Rows(0).ItemArray(10).ToString
            Dim font3 As String = "Tahoma"
            ' The sender block is drawn at fixed page coordinates, and only when ZRF holds exactly
            ' "GA".
            If ZRF.Text = "GA" Then
                e.Graphics.DrawString("GÖNDERİCİ:", New Font(font3, 14, FontStyle.Regular), New SolidBrush(Color.Black), 350, 230)
                e.Graphics.DrawString(soyadi, New Font(font3, 14, FontStyle.Regular), New SolidBrush(Color.Black), 350, 250)
                e.Graphics.DrawString(adi, New Font(font3, 14, FontStyle.Regular), New SolidBrush(Color.Black), 350, 270)
                e.Graphics.DrawString(kefil, New Font(font3, 12, FontStyle.Regular), New SolidBrush(Color.Black), 350, 290)
                e.Graphics.DrawString(kefil2, New Font(font3, 12, FontStyle.Regular), New SolidBrush(Color.Black), 350, 310)
                e.Graphics.DrawString(tek & "/" & cek, New Font(font3, 12, FontStyle.Regular), New SolidBrush(Color.Black), 400, 330)
            End If
            ' The recipient block is placed by the numbers typed in USTKOLON and USTSATIR. The +
            ' adds numerically, so a USTSATIR of "100" puts the six lines at 100, 120 and so on up
            ' to 200.
            e.Graphics.DrawString("ALICI:", New Font(font3, 14, FontStyle.Regular), New SolidBrush(Color.Black), USTKOLON.Text, USTSATIR.Text)
            e.Graphics.DrawString(BÜnvan1.Text, New Font(font3, 14, FontStyle.Regular), New SolidBrush(Color.Black), USTKOLON.Text, USTSATIR.Text + 20)
            e.Graphics.DrawString(Bünvan2.Text, New Font(font3, 14, FontStyle.Regular), New SolidBrush(Color.Black), USTKOLON.Text, USTSATIR.Text + 40)
            e.Graphics.DrawString(BAdres1.Text, New Font(font3, 12, FontStyle.Regular), New SolidBrush(Color.Black), USTKOLON.Text, USTSATIR.Text + 60)
            e.Graphics.DrawString(BAdres2.Text, New Font(font3, 12, FontStyle.Regular), New SolidBrush(Color.Black), USTKOLON.Text, USTSATIR.Text + 80)
            e.Graphics.DrawString(Bİlçe.Text & "/" & Bİl.Text, New Font(font3, 12, FontStyle.Regular), New SolidBrush(Color.Black), USTKOLON.Text, USTSATIR.Text + 100)
        End If
    End Sub

    Private Sub IT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub HMiktar_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HMiktar.KeyDown
        ' Enter moves focus in order: quantity, then price, then amount, then the EKLE button.
        If e.KeyValue = Keys.Enter Then HFiyat.Select()
    End Sub

    Private Sub HMiktar_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HMiktar.KeyPress
        ' Only digits, backspace and the decimal comma are accepted, so a minus sign cannot be
        ' typed.
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> vbBack And e.KeyChar <> "," Then e.Handled = True
    End Sub

    Private Sub HMiktar_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HMiktar.Leave
        ' When quantity is non-zero, amount = price × quantity. Price is then shown to four
        ' decimals and amount to two; for example, 3 × 12,5 gives "12,5000" and "37,50".
        If Not HMiktar.Text = 0 Then
            HTutar.Text = HFiyat.Text * HMiktar.Text
        End If
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")

    End Sub

    Private Sub HMiktar_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HMiktar.MouseClick
        HMiktar.SelectAll()
    End Sub

    Private Sub HMiktar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HMiktar.TextChanged
        If HMiktar.Text = "" Then
            ' Putting back "0" and selecting it lets the next keystroke replace it.
            HMiktar.Text = "0" : HMiktar.SelectAll()
        End If
    End Sub

    Private Sub HFiyat_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HFiyat.KeyDown
        If e.KeyValue = Keys.Enter Then HTutar.Select()
        ' Pressing D turns a VAT-inclusive price into a net one by dividing by 1 + rate/100. For
        ' example, 118 at rate 18 becomes 118 / 1,18 = "100,0000". The KeyPress handler then
        ' discards the "d" character because it is not a digit.
        If e.KeyValue = Keys.D Then
            Dim F2 As Double, F3 As Double
            F2 = HFiyat.Text
            F3 = HKdvOranı.Text
            F3 = F3 / 100 + 1
            HFiyat.Text = F2 / F3
            HFiyat.Text = CDbl(HFiyat.Text).ToString("N4") : HFiyat.SelectAll()
        End If

    End Sub

    Private Sub HFiyat_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HFiyat.KeyPress
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> vbBack And e.KeyChar <> "," Then e.Handled = True
    End Sub

    Private Sub HFiyat_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HFiyat.Leave
        ' A price of exactly "0" leaves the amount untouched.
        If HFiyat.Text = "0" Then Exit Sub
        HTutar.Text = HFiyat.Text * HMiktar.Text
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub

    Private Sub HFiyat_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HFiyat.MouseClick
        HFiyat.SelectAll()
    End Sub

    Private Sub HFiyat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HFiyat.TextChanged
        ' A lone comma is treated like an empty box, because it cannot be converted to a number.
        If HFiyat.Text = "" Or HFiyat.Text = "," Then
            HFiyat.Text = "0" : HFiyat.SelectAll()
        End If
    End Sub

    Private Sub HTutar_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HTutar.KeyDown
        If e.KeyValue = Keys.Enter Then EKLE.Select()
        ' Same VAT removal as for the price, applied to the line amount and rounded to two
        ' decimals.
        If e.KeyValue = Keys.D Then
            Dim F2 As Double, F3 As Double
            F2 = HTutar.Text
            F3 = HKdvOranı.Text
            F3 = F3 / 100 + 1
            HTutar.Text = F2 / F3
            HTutar.Text = CDbl(HTutar.Text).ToString("N2") : HTutar.SelectAll() : Exit Sub
        End If
    End Sub

    Private Sub HTutar_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HTutar.KeyPress
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> vbBack And e.KeyChar <> "," Then e.Handled = True
    End Sub

    Private Sub HTutar_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTutar.Leave
        Dim ht As String
        ' If the amount still equals quantity × price at two decimals, the user has not changed it
        ' and the price is kept.
        ht = HMiktar.Text * HFiyat.Text : ht = CDbl(ht).ToString("N2")
        If ht = HTutar.Text Then Exit Sub
        ' Otherwise the price is derived back from the amount: 100 over quantity 8 gives
        ' "12,5000". A zero quantity leaves the price as it was.
        If Not HMiktar.Text = "0" Then
            HFiyat.Text = HTutar.Text / HMiktar.Text
        End If
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub

    Private Sub HTutar_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HTutar.MouseClick
        HTutar.SelectAll()
    End Sub

    Private Sub HTutar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTutar.TextChanged
        If HTutar.Text = "" Then
            HTutar.Text = "0" : HTutar.SelectAll()
        End If
    End Sub

    Private Sub dg1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick

        ' Grid cells are read by column index: 1–7, then 9 for the line number; column 8 is not
        ' loaded.
        HStokKodu.Text = dg1.Item(1, e.RowIndex).Value
        HStokAdı.Text = dg1.Item(2, e.RowIndex).Value
        HKdvOranı.Text = dg1.Item(3, e.RowIndex).Value
        HBirim.Text = dg1.Item(4, e.RowIndex).Value
        HMiktar.Text = dg1.Item(5, e.RowIndex).Value
        HFiyat.Text = dg1.Item(6, e.RowIndex).Value
        HTutar.Text = dg1.Item(7, e.RowIndex).Value
        HHSatırno.Text = dg1.Item(9, e.RowIndex).Value

        ' The add button's caption changes to "= DEĞİŞTİR" and the delete button is shown for the
        ' row just loaded.
        EKLE.Text = "= DEĞİŞTİR" : SİL.Visible = True
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub

End Class
