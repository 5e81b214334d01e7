' Looks up customer cards, turns the grand total into words, prints an envelope and keeps a line
' item's quantity, price and total consistent. A code typed into BCariKodu is matched against the
' CARI table in DATA.mdb and fills the customer boxes. The ZARF button previews a landscape
' envelope: the sender block comes from PARAMETRELER and the recipient block is read back from
' those same customer boxes. Clicking a grid row loads the H boxes. When focus leaves quantity or
' price, the total is set to their product; when focus leaves an edited total, the price is set to
' total divided by quantity.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Console
Imports GenCode128
Imports GenCode128.Code128Content

Partial Public Class SFisDegistir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This runs on every change of the code box. Each typed character queries the database; a
    ''' partial code typed into the box finds no card and is left as it is, as AFisDegistir does.
    ''' </summary>
    Private Sub BCariKodu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCariKodu.TextChanged
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim da As New OleDbDataAdapter("select * from CARI where CariKOdu=? ", baglanti)
        ' OleDb binds parameters by position, so the "?" name is ignored and the value fills the
        ' single placeholder in the query.
        da.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)
        baglanti.Open()
        Dim Tablo As New DataTable
        da.Fill(Tablo)
        baglanti.Close()
        Dim kayıtSayısı As Double = Tablo.Rows.Count
        If kayıtSayısı = 0 Or kayıtSayısı = -1 Then
            ' A lookup that fails while the box has focus returns silently. Only a change made
            ' while focus is elsewhere, such as one set from code, shows the message and clears
            ' every customer box.
            If BCariKodu.Focused Then Exit Sub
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
            BVadeGün.Text = ""
            BCariKodu.Select()
        Else
            ' If the stored code differs from the typed text, for example only in letter case,
            ' this assignment raises TextChanged again and the lookup repeats once with the stored
            ' code.
            BCariKodu.Text = Tablo.Rows(0).ItemArray(0).ToString
            ' Columns are read by position from select *, so a change in the CARI column order
            ' shifts what lands in every box.
            BÜnvan1.Text = Tablo.Rows(0).ItemArray(1).ToString
            Bünvan2.Text = Tablo.Rows(0).ItemArray(2).ToString
            BAdres1.Text = Tablo.Rows(0).ItemArray(3).ToString
            BAdres2.Text = Tablo.Rows(0).ItemArray(4).ToString
            Bİlçe.Text = Tablo.Rows(0).ItemArray(6).ToString
            Bİl.Text = Tablo.Rows(0).ItemArray(7).ToString
            BVergiDairesi.Text = Tablo.Rows(0).ItemArray(10).ToString
            BVergiNumarası.Text = Tablo.Rows(0).ItemArray(11).ToString
            BUygulanacakFiyat.Text = Tablo.Rows(0).ItemArray(12).ToString
            BVadeGün.Text = Tablo.Rows(0).ItemArray(16).ToString
            ' Focus jumps as soon as the typed text matches a card, so a code that is a prefix of
            ' a longer code is picked before the longer one can be finished.
            HStokKodu.Select()
        End If
    End Sub
    Private Sub BYekün_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BYekün.TextChanged

        ' Reformatting raises TextChanged once more, but the second pass produces the same text
        ' and stops there. The Mid positions below assume this N2 form: a one-character group
        ' separator and exactly two decimals.
        BYekün.Text = CType(BYekün.Text, Decimal).ToString("N2")
        Dim s As String = BYekün.Text
        Dim s1 As String
        Dim s2 As String
        s1 = "0"
        ' Comparing s with numbers converts the text using the current culture. Negative amounts
        ' match no branch and leave both parts at "0". Amounts of 100000 or more take the whole part.
        If s = 0 Then s1 = "0"
        ' For example, "7,25" gives 7 and 25, and "45,10" gives 45 and 10 with the next line.
        If s < 10 And s > 0 Then s1 = Mid(s, 1, 1)
        If s < 100 And s >= 10 Then s1 = Mid(s, 1, 2)
        If s < 1000 And s >= 100 Then s1 = Mid(s, 1, 3)
        ' Skipping the group separator: "1.234,50" gives "1" + "234" = "1234", and the matching s2
        ' line takes "50".
        If s < 10000 And s >= 1000 Then s1 = Mid(s, 1, 1) + Mid(s, 3, 3)
        ' "12.345,67" gives "12" + "345" = "12345" and, below, "67".
        If s < 100000 And s >= 10000 Then s1 = Mid(s, 1, 2) + Mid(s, 4, 3)
        ' "123.456,78" truncates to "123456", and the s2 line below takes the last two characters,
        ' "78".
        If s >= 100000 Then s1 = Math.Truncate(CDbl(s)).ToString("0")
        s2 = "0"
        If s = 0 Then s2 = "0"
        If s < 10 And s > 0 Then s2 = Mid(s, 3, 2)
        If s < 100 And s >= 10 Then s2 = Mid(s, 4, 2)
        If s < 1000 And s >= 100 Then s2 = Mid(s, 5, 2)
        If s < 10000 And s >= 1000 Then s2 = Mid(s, 7, 2)
        If s < 100000 And s >= 10000 Then s2 = Mid(s, 8, 2)
        If s >= 100000 Then s2 = Mid(s, Len(s) - 1, 2)
        ' Both parts go to çevir as text; the fraction keeps its leading zero, e.g. "05".
        yyekün.Text = çevir(s1) + "TL " + çevir(s2) + "Kr"
    End Sub

    Private Sub ZARF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZARF.Click
        PrintPreviewDialog2.Document = PrintDocument2
        ' Landscape is set before the dialog copies the printer settings, so the chosen printer
        ' and the preview both use it.
        PrintDocument2.DefaultPageSettings.Landscape = True
        PrintDialog2.PrinterSettings = PrintDocument2.PrinterSettings
        If PrintDialog2.ShowDialog = DialogResult.OK Then
            ' The preview renders through PrintDocument2_PrintPage, so the sender data is queried
            ' again each time the page is drawn.
            PrintPreviewDialog2.ShowDialog()
        End If
    End Sub
    Private Sub PrintDocument2_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage

        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim das As New OleDbDataAdapter("select * from  PARAMETRELER ", baglanti)
        Dim CariAdı As String
        Dim Cariadresı As String
        baglanti.Open()

        Dim Tablo As New DataTable
        das.Fill(Tablo)
        baglanti.Close()
        Dim kayıtSayısı As Double = Tablo.Rows.Count
        ' With no PARAMETRELER row, a message is shown and a blank page is produced, since
        ' HasMorePages is never set.
        If kayıtSayısı = 0 Or kayıtSayısı = -1 Then
            MsgBox(" kayıt bulunamadı.")

        Else
            ' Only the first PARAMETRELER row is used, read by column position.
            Dim ünvan As String = Tablo.Rows(0).ItemArray(1).ToString
            Dim ünvan1 As String = Tablo.Rows(0).ItemArray(2).ToString
            CariAdı = Tablo.Rows(0).ItemArray(3).ToString
            Cariadresı = Tablo.Rows(0).ItemArray(4).ToString
            Dim ilçe As String = Tablo.Rows(0).ItemArray(5).ToString
            Dim il As String = Tablo.Rows(0).ItemArray(6).ToString
            Dim ülkesı As String = Tablo.Rows(0).ItemArray(7).ToString
            Dim vergimüd As String = Tablo.Rows(0).ItemArray(8).ToString
            Dim vergino As String = Tablo.Rows(0).ItemArray(9).ToString
            Dim telefon As String = Tablo.Rows(0).ItemArray(10).ToString
            Dim yazı As String = "Tahoma"

            ' Coordinates are in the printer's default unit of hundredths of an inch, so the
            ' sender block starts about 3.5 in across and the recipient block about 8.2 in across
            ' on the landscape page.
            Using f14 As New Font(yazı, 14, FontStyle.Regular), f12 As New Font(yazı, 12, FontStyle.Regular), siyah As New SolidBrush(Color.Black)
                e.Graphics.DrawString("GÖNDERİCİ:", f14, siyah, 350, 230)
                e.Graphics.DrawString(ünvan, f14, siyah, 350, 250)
                e.Graphics.DrawString(ünvan1, f14, siyah, 350, 270)
                e.Graphics.DrawString(CariAdı, f12, siyah, 350, 290)
                e.Graphics.DrawString(Cariadresı, f12, siyah, 350, 310)

                e.Graphics.DrawString(ilçe + "/" + il, f12, siyah, 400, 330)

                e.Graphics.DrawString("ALICI:", f14, siyah, 820, 410)
                ' The recipient comes from the form's boxes, so it prints empty after a failed
                ' customer lookup.
                e.Graphics.DrawString(BÜnvan1.Text, f14, siyah, 820, 430)
                e.Graphics.DrawString(Bünvan2.Text, f14, siyah, 820, 450)
                e.Graphics.DrawString(BAdres1.Text, f12, siyah, 820, 470)
                e.Graphics.DrawString(BAdres2.Text, f12, siyah, 820, 490)
                e.Graphics.DrawString(Bİlçe.Text + "/" + Bİl.Text, f12, siyah, 820, 510)
            End Using
        End If


    End Sub


    Private Sub IT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IT.TextChanged


    End Sub

    Private Sub dg1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick

        ' Clicks on the header row arrive with RowIndex -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub
        ' Grid columns 0 and 8 are not copied; the rest map by fixed index.
        HStokKodu.Text = dg1.Item(1, e.RowIndex).Value
        HStokAdı.Text = dg1.Item(2, e.RowIndex).Value
        HKdvOranı.Text = dg1.Item(3, e.RowIndex).Value
        HBirim.Text = dg1.Item(4, e.RowIndex).Value
        HMiktar.Text = dg1.Item(5, e.RowIndex).Value
        HFiyat.Text = dg1.Item(6, e.RowIndex).Value
        HTutar.Text = dg1.Item(7, e.RowIndex).Value
        HHSatırno.Text = dg1.Item(9, e.RowIndex).Value
        ' The new EKLE caption and the visible SİL mark the form as editing the selected row.
        EKLE.Text = "= DEĞİŞTİR"
        SİL.Visible = True
    End Sub

    Private Sub HMiktar_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HMiktar.KeyDown
        ' Enter walks quantity to price, price to total (198) and total to EKLE (243).
        If e.KeyValue = Keys.Enter Then
            HFiyat.Select()
        End If
    End Sub

    Private Sub HMiktar_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HMiktar.KeyPress

        ' Only digits, backspace and one comma get through. Quantities are therefore entered with
        ' a decimal comma and cannot be negative.
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ChrW(Keys.Back) And Not e.KeyChar = "," Then
            e.Handled = True
        End If
        ' A second comma is rejected unless the selection being typed over contains the existing
        ' one.
        If e.KeyChar = "," And HMiktar.Text.Contains(",") And Not HMiktar.SelectedText.Contains(",") Then e.Handled = True
    End Sub

    Private Sub HMiktar_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HMiktar.Leave
        ' Comparing with a number makes "0" and "0,00" both count as zero, which leaves the total
        ' untouched but still reformatted.
        If HMiktar.Text = 0 Then
        Else
            ' Both texts are converted with the current culture: 3 × 12,5 = 37,5, shown as
            ' "37,50".
            HTutar.Text = HFiyat.Text * HMiktar.Text
        End If
        ' For example, "12,5" becomes "12,5000".
        HFiyat.Text = CType(HFiyat.Text, Decimal).ToString("N4")
        HTutar.Text = CType(HTutar.Text, Decimal).ToString("N2")

    End Sub

    Private Sub HMiktar_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HMiktar.MouseClick
        HMiktar.SelectAll()
    End Sub

    Private Sub HMiktar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HMiktar.TextChanged
        If HMiktar.Text = "" Then
            ' Selecting the "0" lets the next digit replace it instead of being appended.
            HMiktar.Text = "0"
            HMiktar.SelectAll()
        Else
        End If
    End Sub
    Private Sub HFiyat_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HFiyat.KeyDown
        If e.KeyValue = Keys.Enter Then HTutar.Select()
        ' The D key divides the price by 1 + VAT rate, so a price of 118 at rate 18
        ' becomes 118 / 1,18 = 100,00. The letter never reaches the box because KeyPress rejects
        ' it. The result is rounded to two places, although the other handlers keep four.
        If e.KeyValue = Keys.D Then
            Dim fiyat As Double = HFiyat.Text
            Dim kdv As Double = HKdvOranı.Text
            kdv = kdv / 100 + 1
            fiyat = fiyat / kdv
            HFiyat.Text = fiyat
            HFiyat.Text = CType(HFiyat.Text, Decimal).ToString("N2")
            HFiyat.SelectAll()
        End If

    End Sub
    Private Sub HFiyat_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HFiyat.KeyPress

        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ChrW(Keys.Back) And Not e.KeyChar = "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And HFiyat.Text.Contains(",") And Not HFiyat.SelectedText.Contains(",") Then e.Handled = True

    End Sub

    Private Sub HFiyat_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HFiyat.Leave

        ' Only the exact text "0" stops here; a formatted "0,0000" goes on and sets the total to
        ' 0.
        If HFiyat.Text = "0" Then Exit Sub
        ' For example, 12,5 × 4 = 50, shown as "50,00".
        HTutar.Text = HFiyat.Text * HMiktar.Text
        HFiyat.Text = CType(HFiyat.Text, Decimal).ToString("N4")
        HTutar.Text = CType(HTutar.Text, Decimal).ToString("N2")
    End Sub

    Private Sub HFiyat_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HFiyat.MouseClick
        HFiyat.SelectAll()
    End Sub

    Private Sub HFiyat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HFiyat.TextChanged
        ' A lone comma is reset too, since it cannot be converted on leave.
        If HFiyat.Text = "" Or HFiyat.Text = "," Then
            HFiyat.Text = "0"
            HFiyat.SelectAll()
        Else
        End If
    End Sub

    Private Sub HTutar_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HTutar.KeyDown
        If e.KeyValue = Keys.Enter Then EKLE.Select()
        ' Same division as the price's D key: a total of 236 at rate 18 becomes 200,00. The price
        ' is not touched here; HTutar_Leave recomputes it when focus leaves.
        If e.KeyValue = Keys.D Then
            Dim fiyat As Double = HTutar.Text
            Dim kdv As Double = HKdvOranı.Text
            kdv = kdv / 100 + 1
            fiyat = fiyat / kdv
            HTutar.Text = fiyat
            HTutar.Text = CType(HTutar.Text, Decimal).ToString("N2")
            HTutar.SelectAll()
        End If

    End Sub

    Private Sub HTutar_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HTutar.KeyPress

        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ChrW(Keys.Back) And Not e.KeyChar = "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And HTutar.Text.Contains(",") And Not HTutar.SelectedText.Contains(",") Then e.Handled = True

    End Sub

    Private Sub HTutar_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTutar.Leave

        ' This rebuilds the total that price and quantity would give. If it matches the box, the
        ' total was not edited, and leaving keeps the four-place price instead of replacing it
        ' with a rounded division. For example, 3 × 3,3333 = 9,9999, shown as "10,00".
        Dim yon As String = HMiktar.Text * HFiyat.Text
        yon = CType(yon, Decimal).ToString("N2")
        If yon = HTutar.Text Then Exit Sub
        ' The exact text "0" skips the division and leaves the price as it was.
        If HMiktar.Text = "0" Then
        Else
            ' For example, 100 / 3 gives 33,3333 after formatting.
            HFiyat.Text = HTutar.Text / HMiktar.Text
        End If
        HFiyat.Text = CType(HFiyat.Text, Decimal).ToString("N4")
        HTutar.Text = CType(HTutar.Text, Decimal).ToString("N2")
    End Sub

    Private Sub HTutar_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HTutar.MouseClick
        HTutar.SelectAll()
    End Sub

    Private Sub HTutar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTutar.TextChanged
        If HTutar.Text = "" Then
            ' As with the other boxes, the selected "0" is replaced by the next keystroke.
            HTutar.Text = "0"
            HTutar.SelectAll()
        Else
        End If
    End Sub
End Class
