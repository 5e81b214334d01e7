' Edits or deletes one cari voucher (fiş) stored in the Access file DATA.mdb, and prints it as a
' receipt. Key handlers move the user from field to field. They check that the cari code exists in
' CARI and that a newly typed fiş number is not already used in FIS_CARI. Saving rewrites the
' voucher's FIS_CARI row and copies the amounts, swapped, onto the rows for cari codes '00000' and
' '00001'. Deleting removes every FIS_CARI row with that fiş number and undoes the linked CEK
' entry according to the transaction type. Each completed path closes this form and reopens
' CariHareket on the same cari.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Public Class Rapor2FisDeg

    ''' <summary>
    ''' Closes without saving. Me.Close does not end the method, so the remaining lines still run.
    ''' CariHareket is closed and reopened so it shows the cari that was being edited.
    ''' </summary>
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
        ' Closing the default instance disposes it, so the next access to CariHareket creates a
        ' fresh form. The code and name are set before Show, so they are already in place when
        ' that instance loads.
        CariHareket.Close()
        CariHareket.CariKodu.Text = CariKodu.Text
        CariHareket.Cariİsmi.Text = İsim1.Text
        CariHareket.Show()
    End Sub

    Private Sub Rapor2FisDeg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Tarih.Select()
    End Sub

    Private Sub BCariKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FisCariWin.ShowDialog()
    End Sub

    ''' <summary>
    ''' F1 opens FisCariWin as a modal dialog. Enter checks the typed code against CARI and fills in
    ''' the name, or clears both fields and keeps focus here.
    ''' </summary>
    Private Sub CariKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CariKodu.KeyDown
        If e.KeyValue = Keys.F1 Then FisCariWin.ShowDialog()

        If (e.KeyValue = Keys.Enter) Then

            Dim OleCon_Sus As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' OleDb binds "?" placeholders by position, so the parameter name added below does not
            ' matter, only its order.
            Dim OleAdaptor_Sus As New OleDbDataAdapter("select * from CARI where CariKOdu=? ", OleCon_Sus)
            OleAdaptor_Sus.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
            Dim SusAdt As DataTable
            Dim KayitSay As Double
            OleCon_Sus.Open()
            SusAdt = New DataTable()
            OleAdaptor_Sus.Fill(SusAdt)
            OleCon_Sus.Close()
            KayitSay = SusAdt.Rows.Count
            If KayitSay = 0 Or KayitSay = -1 Then
                MsgBox(CariKodu.Text & " Kodlu cari kart bulunamadı.")
                CariKodu.Text = ""
                İsim1.Text = ""
                CariKodu.Select()
            Else
                ' Takes the first matching row and reads columns 0 and 1 as code and name, so it
                ' depends on the column order of CARI.
                CariKodu.Text = SusAdt.Rows(0).ItemArray(0).ToString
                İsim1.Text = SusAdt.Rows(0).ItemArray(1).ToString
                Tarih.Select()
            End If
        End If

    End Sub


    ''' <summary>
    ''' Despite its name, this handler only updates existing FIS_CARI rows of the current fiş
    ''' number; it never inserts. Checks run in order: confirmation first, then the document type,
    ''' then the required fields. Any refusal leaves the database untouched.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click


        Dim cevap As MsgBoxResult
        cevap = MsgBox("Kayıt işlemi yapılsın mı?", MsgBoxStyle.YesNo)
        If cevap = MsgBoxResult.No Then
            FişNo.Select()
            Exit Sub
        End If


        ' Vouchers whose BELGE is SFATURA or AFATURA are not allowed to be changed from this form.
        If BELGE.Text = "SFATURA" Or BELGE.Text = "AFATURA" Then
            MsgBox("Belgeleri olan kayıtları bu bölümden değiştirmeniz uygun değildir.")
            Exit Sub
        End If

        If CariKodu.Text = "" Then
            MsgBox("Cari Kodu Alanı Boş Olamaz.")
            Exit Sub
        End If

        If İsim1.Text = "" Then
            MsgBox("İsim1 Alanı Boş Olamaz.")
            Exit Sub
        End If

        Dim OleCon_Sus As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim OleKom_Sus As New OleDbCommand
        OleCon_Sus.Open()
        OleKom_Sus.Connection = OleCon_Sus

        ' The ten parameters below must be added in the same order as the ten "?" marks. CariKodu
        ' appears twice: once as the new value and once in the WHERE filter. So the row that is
        ' updated is the one whose stored CariKodu equals the text currently in the form.
        OleKom_Sus.CommandText = "UPDATE FIS_CARI SET [Tarih]=?, [CariKodu]=?," & _
        "[İsim1]=?, [İşlemTipi]=?, [Açıklama]=?, " & _
        "[Borç]=?, [Alacak]=?, " & _
        "[Değiştirme]=? WHERE [Fişno]=? and [CariKodu]=?"
        OleKom_Sus.Parameters.AddWithValue("@Tarih", Tarih.Text)
        OleKom_Sus.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        OleKom_Sus.Parameters.AddWithValue("@Isim1", İsim1.Text)
        OleKom_Sus.Parameters.AddWithValue("@IslemTipi", İşlemTipi.Text)
        OleKom_Sus.Parameters.AddWithValue("@Aciklama", Açıklama.Text)
        OleKom_Sus.Parameters.AddWithValue("@Borc", Borç.Text)
        OleKom_Sus.Parameters.AddWithValue("@Alacak", Alacak.Text)
        ' The change stamp is the text of Giris.e6 joined by "-" to the current date and time,
        ' formatted with the current culture.
        OleKom_Sus.Parameters.AddWithValue("@Degistirme", Giris.e6.Text & "-" & Now)
        OleKom_Sus.Parameters.AddWithValue("@FisNo", FişNo.Text)
        OleKom_Sus.Parameters.AddWithValue("@CariKodu2", CariKodu.Text)
        OleKom_Sus.ExecuteNonQuery()


        ' Clearing the parameters is required before reusing the command. Otherwise the earlier
        ' ten values would stay bound ahead of the new five.
        OleKom_Sus.Parameters.Clear()
        OleKom_Sus.CommandText = "UPDATE FIS_CARI SET [Tarih]=?,[Borç]=?, [Alacak]=?, " & _
        "[Değiştirme]=? WHERE [Fişno]=? and [CariKodu]='00000'"
        OleKom_Sus.Parameters.AddWithValue("@Tarih", Tarih.Text)
        ' Debit and credit are deliberately crossed for the counterpart row. Example: a voucher
        ' with Borç 100 and Alacak 0 sets the '00000' row to Borç 0 and Alacak 100.
        OleKom_Sus.Parameters.AddWithValue("@Borc", Alacak.Text)
        OleKom_Sus.Parameters.AddWithValue("@Alacak", Borç.Text)
        OleKom_Sus.Parameters.AddWithValue("@Degistirme", Giris.e6.Text & "-" & Now)
        OleKom_Sus.Parameters.AddWithValue("@FisNo", FişNo.Text)
        OleKom_Sus.ExecuteNonQuery()

        ' Same swapped update as above, applied to the row under cari code '00001' with the same
        ' fiş number. If no such row exists, nothing changes.
        OleKom_Sus.Parameters.Clear()
        OleKom_Sus.CommandText = "UPDATE FIS_CARI SET [Tarih]=?,[Borç]=?, [Alacak]=?, " & _
        "[Değiştirme]=? WHERE [Fişno]=? and [CariKodu]='00001'"
        OleKom_Sus.Parameters.AddWithValue("@Tarih", Tarih.Text)
        OleKom_Sus.Parameters.AddWithValue("@Borc", Alacak.Text)
        OleKom_Sus.Parameters.AddWithValue("@Alacak", Borç.Text)
        OleKom_Sus.Parameters.AddWithValue("@Degistirme", Giris.e6.Text & "-" & Now)
        OleKom_Sus.Parameters.AddWithValue("@FisNo", FişNo.Text)
        OleKom_Sus.ExecuteNonQuery()

        OleCon_Sus.Close()
        Me.Close()
        CariHareket.Close()
        CariHareket.CariKodu.Text = CariKodu.Text
        CariHareket.Cariİsmi.Text = İsim1.Text
        CariHareket.Show()
    End Sub

    Private Sub Borç_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Borç.KeyDown
        If e.KeyValue = Keys.Enter Then
            ' OrElse stops an empty string from reaching the numeric comparison with 0, which
            ' would throw a conversion error. A zero amount moves focus to Alacak; any other
            ' amount is formatted and focus jumps straight to EKLE, skipping Alacak.
            If Borç.Text = "" OrElse Borç.Text = 0 Then
                Borç.Text = 0
                Alacak.Select()
            Else
                ' CDec keeps the cents of any amount. With a comma decimal separator,
                ' "1234,5" is shown as "1.234,50".
                Borç.Text = CDec(Borç.Text).ToString("N2")
                EKLE.Select()
            End If
        End If

    End Sub

    Private Sub Borç_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Borç.KeyPress
        ' Lets through only digits, backspace and the comma used as the decimal separator. Every
        ' other typed character is swallowed.
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ChrW(Keys.Back) And Not e.KeyChar = ","c Then

            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Empty input becomes "0". A plain "0" is left unformatted, and PrintPage relies on that exact
    ''' text to choose the receipt title. Any other value is shown with group separators and two
    ''' decimals, for example 1500 becomes "1.500,00" with a comma decimal separator.
    ''' </summary>
    Private Sub Borç_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Borç.Leave
        If Borç.Text = "" Then
            Borç.Text = "0"
        End If
        If Borç.Text = "0" Then Exit Sub
        Dim Tutar As Double = CDbl(Borç.Text)
        Borç.Text = Format(Tutar, "n")
    End Sub

    ''' <summary>
    ''' Enter in the credit field always moves focus to EKLE.
    ''' </summary>
    Private Sub Alacak_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Alacak.KeyDown
        If e.KeyValue = Keys.Enter Then
            EKLE.Select()
        End If
    End Sub

    Private Sub Alacak_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Alacak.KeyPress
        ' Same filter as the debit field: digits, backspace and comma only.
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ChrW(Keys.Back) And Not e.KeyChar = ","c Then

            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Mirrors Borç_Leave: an empty value becomes "0", a plain "0" is kept as is so PrintPage can
    ''' test for it, and anything else is formatted with two decimals.
    ''' </summary>
    Private Sub Alacak_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Alacak.Leave
        If Alacak.Text = "" Then
            Alacak.Text = "0"
        End If

        If Alacak.Text = "0" Then Exit Sub

        Dim Tutar As Double = CDbl(Alacak.Text)
        Alacak.Text = Format(Tutar, "n")
    End Sub

    Private Sub Alacak_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Alacak.MouseClick
        Alacak.SelectAll()
    End Sub

    Private Sub Alacak_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alacak.TextChanged

    End Sub

    ''' <summary>
    ''' A fiş number is accepted only if it is not blank (empty or up to three spaces) and does not
    ''' already exist in FIS_CARI. Otherwise the text is selected for retyping and focus stays here.
    ''' </summary>
    Private Sub FişNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FişNo.KeyDown
        If e.KeyValue = Keys.Enter Then
            If FişNo.Text = "" Or FişNo.Text = " " Or FişNo.Text = "  " Or FişNo.Text = "   " Then
                MsgBox("Belge numarası boş olamaz.")
                FişNo.SelectAll()
                Exit Sub
            End If

            Dim OleCon_Sus As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim OleAdaptor_Sus As New OleDbDataAdapter("select * from FIS_CARI where FişNo=?", OleCon_Sus)
            OleAdaptor_Sus.SelectCommand.Parameters.AddWithValue("@FisNo", FişNo.Text)
            Dim SusAdt As DataTable
            Dim KayitSay As Double
            OleCon_Sus.Open()
            SusAdt = New DataTable()
            OleAdaptor_Sus.Fill(SusAdt)
            OleCon_Sus.Close()
            KayitSay = SusAdt.Rows.Count

            ' Any existing row with this fiş number, under any cari code, counts as a clash.
            If KayitSay > 0 Then
                MsgBox("Belge numarasını değiştiriniz.")
                FişNo.SelectAll()
                Exit Sub
            End If


            CariKodu.Select()
        End If

    End Sub

    Private Sub FişNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FişNo.KeyPress
        ' Fiş numbers accept only digits and backspace.
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ChrW(Keys.Back) Then

            e.Handled = True

        End If
    End Sub

    Private Sub FişNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FişNo.TextChanged

    End Sub

    Private Sub Tarih_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tarih.KeyDown
        If e.KeyValue = Keys.Enter Then
            İşlemTipi.Select()
        End If
    End Sub

    Private Sub Tarih_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tarih.KeyPress
        ' Dates may contain only digits, backspace and dots.
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ChrW(Keys.Back) And Not e.KeyChar = "."c Then

            e.Handled = True

        End If
    End Sub

    Private Sub Tarih_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tarih.TextChanged

    End Sub

    Private Sub İşlemTipi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles İşlemTipi.KeyDown
        If e.KeyValue = Keys.Enter Then
            Açıklama.Select()
        End If
    End Sub

    ''' <summary>
    ''' Sets which detail fields can be edited for the chosen transaction type. Devir and Nakit
    ''' unlock only the two amounts. The cheque, promissory note and transfer types lock every
    ''' field, amounts included. Any type not listed here leaves the ReadOnly states as they were.
    ''' </summary>
    Private Sub İşlemTipi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İşlemTipi.SelectedIndexChanged

        If İşlemTipi.Text = "Devir" Then
            ÇekNo.ReadOnly = True
            HesapNo.ReadOnly = True
            Banka.ReadOnly = True
            Şubesi.ReadOnly = True
            Vade.ReadOnly = True
            Tutar.ReadOnly = True
            Borç.ReadOnly = False
            Alacak.ReadOnly = False
        End If

        If İşlemTipi.Text = "Nakit" Then
            ÇekNo.ReadOnly = True
            HesapNo.ReadOnly = True
            Banka.ReadOnly = True
            Şubesi.ReadOnly = True
            Vade.ReadOnly = True
            Tutar.ReadOnly = True
            Borç.ReadOnly = False
            Alacak.ReadOnly = False
        End If

        If İşlemTipi.Text = "Çek Aldık" Then
            ÇekNo.ReadOnly = True
            HesapNo.ReadOnly = True
            Banka.ReadOnly = True
            Şubesi.ReadOnly = True
            Vade.ReadOnly = True
            Tutar.ReadOnly = True
            Borç.ReadOnly = True
            Alacak.ReadOnly = True
        End If

        If İşlemTipi.Text = "Çek Verdik" Then
            ÇekNo.ReadOnly = True
            HesapNo.ReadOnly = True
            Banka.ReadOnly = True
            Şubesi.ReadOnly = True
            Vade.ReadOnly = True
            Tutar.ReadOnly = True
            Borç.ReadOnly = True
            Alacak.ReadOnly = True
        End If

        If İşlemTipi.Text = "Senet Aldık" Then
            ÇekNo.ReadOnly = True
            HesapNo.ReadOnly = True
            Banka.ReadOnly = True
            Şubesi.ReadOnly = True
            Vade.ReadOnly = True
            Tutar.ReadOnly = True
            Borç.ReadOnly = True
            Alacak.ReadOnly = True
        End If

        If İşlemTipi.Text = "Senet Verdik" Then
            ÇekNo.ReadOnly = True
            HesapNo.ReadOnly = True
            Banka.ReadOnly = True
            Şubesi.ReadOnly = True
            Vade.ReadOnly = True
            Tutar.ReadOnly = True
            Borç.ReadOnly = True
            Alacak.ReadOnly = True
        End If

        If İşlemTipi.Text = "Havale Aldık" Then
            ÇekNo.ReadOnly = True
            HesapNo.ReadOnly = True
            Banka.ReadOnly = True
            Şubesi.ReadOnly = True
            Vade.ReadOnly = True
            Tutar.ReadOnly = True
            Borç.ReadOnly = True
            Alacak.ReadOnly = True
        End If

        If İşlemTipi.Text = "Havale Verdik" Then
            ÇekNo.ReadOnly = True
            HesapNo.ReadOnly = True
            Banka.ReadOnly = True
            Şubesi.ReadOnly = True
            Vade.ReadOnly = True
            Tutar.ReadOnly = True
            Borç.ReadOnly = True
            Alacak.ReadOnly = True
        End If

        ' Bank deposit/withdrawal is allowed only when the form shows cari code "00000" with name
        ' "NAKİT KASA". Otherwise the type is switched back to Nakit and none of the settings
        ' below are applied. If "Nakit" is one of the list items, setting Text selects it and this
        ' handler runs again with the Nakit branch.
        If İşlemTipi.Text = "Banka Yatırma-Çekme" Then
            If İşlemTipi.Text = "Banka Yatırma-Çekme" And CariKodu.Text = "00000" And İsim1.Text = "NAKİT KASA" Then
            Else
                MsgBox("Dikkat:Banka Yatırma-Çekme işlemtipi sadece Kart İşlemleri>Cari Kartı>Nakit Kasa bölünden kullanılabilir.")
                İşlemTipi.Text = "Nakit"
                Exit Sub
            End If

            ÇekNo.ReadOnly = True
            HesapNo.ReadOnly = True
            ' In this mode Banka is the only detail field besides the amounts that can be edited.
            Banka.ReadOnly = False
            Şubesi.ReadOnly = True
            Vade.ReadOnly = True
            Tutar.ReadOnly = True
            Borç.ReadOnly = False
            Alacak.ReadOnly = False
        End If
    End Sub


    Private Sub Açıklama_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Açıklama.KeyDown
        If e.KeyValue = Keys.Enter Then
            Borç.Select()
        End If

    End Sub
    Private Sub Açıklama_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Açıklama.TextChanged

    End Sub

    Private Sub Borç_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Borç.MouseClick
        Borç.SelectAll()
    End Sub

    Private Sub Borç_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Borç.TextChanged

    End Sub


    ''' <summary>
    ''' Deletes the whole voucher after confirmation and the same required-field checks as saving.
    ''' The filter uses only Fişno, so the counterpart rows under the same number are removed as
    ''' well.
    ''' </summary>
    Private Sub SİL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SİL.Click

        Dim cevap As MsgBoxResult
        cevap = MsgBox("Silme işlemi yapılsın mı?", MsgBoxStyle.YesNo)
        If cevap = MsgBoxResult.No Then
            FişNo.Select()
            Exit Sub
        End If

        If CariKodu.Text = "" Then
            MsgBox("Cari Kodu Alanı Boş Olamaz.")
            Exit Sub
        End If

        If İsim1.Text = "" Then
            MsgBox("İsim1 Alanı Boş Olamaz.")
            Exit Sub
        End If

        Dim OleCon_Sus As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        ' A received cheque or note cannot be deleted once the CEK table shows it as 'Çıkış
        ' Yapıldı'. Any matching row stops the delete before anything is removed.
        If İşlemTipi.Text = "Çek Aldık" Or İşlemTipi.Text = "Senet Aldık" Then

            Dim OleAdaptor_Sus As New OleDbDataAdapter("select * from CEK where Durumu='Çıkış Yapıldı' and ÇekNo=? ", OleCon_Sus)
            OleAdaptor_Sus.SelectCommand.Parameters.AddWithValue("@CekNo", ÇekNo.Text)
            Dim SusAdt As DataTable
            Dim KayitSay As Double
            OleCon_Sus.Open()
            SusAdt = New DataTable()
            OleAdaptor_Sus.Fill(SusAdt)
            OleCon_Sus.Close()
            KayitSay = SusAdt.Rows.Count
            If KayitSay = 0 Or KayitSay = -1 Then
            Else
                MsgBox("Çek/Senet hareketi var silinemez.")
                Exit Sub
            End If
        End If


        Dim OleKom_Sus As New OleDbCommand
        ' The same connection is reopened here, since the lookup above closed it after filling the
        ' table.
        OleCon_Sus.Open()
        OleKom_Sus.Connection = OleCon_Sus

        OleKom_Sus.CommandText = "delete from FIS_CARI WHERE [Fişno]=?"
        OleKom_Sus.Parameters.AddWithValue("@FisNo", FişNo.Text)
        OleKom_Sus.ExecuteNonQuery()

        ' Received items and our own cheques or notes are removed from CEK entirely.
        If İşlemTipi.Text = "Çek Aldık" Or İşlemTipi.Text = "Senet Aldık" Then
            OleKom_Sus.Parameters.Clear()
            OleKom_Sus.CommandText = "delete from CEK WHERE [ÇekNo]=?"
            OleKom_Sus.Parameters.AddWithValue("@CekNo", ÇekNo.Text)
            OleKom_Sus.ExecuteNonQuery()
        End If

        If İşlemTipi.Text = "Kendi Çekimiz" Or İşlemTipi.Text = "Kendi Senetimiz" Then
            OleKom_Sus.Parameters.Clear()
            OleKom_Sus.CommandText = "delete from CEK WHERE [ÇekNo]=?"
            OleKom_Sus.Parameters.AddWithValue("@CekNo", ÇekNo.Text)
            OleKom_Sus.ExecuteNonQuery()
        End If

        ' For cheques or notes that were given out, the CEK row is kept. It is reset to 'Kasada'
        ' with 'yok' as exit date and receiving firm, which returns the item to the cash box.
        If İşlemTipi.Text = "Çek Verdik" Or İşlemTipi.Text = "Senet Verdik" Then
            OleKom_Sus.Parameters.Clear()
            OleKom_Sus.CommandText = "UPDATE CEK SET [ÇıkışTarihi]='yok',[VerilenFirma]='yok',[Durumu]='Kasada' where [ÇekNo]=?"
            OleKom_Sus.Parameters.AddWithValue("@CekNo", ÇekNo.Text)
            OleKom_Sus.ExecuteNonQuery()
        End If

        OleCon_Sus.Close()
        Me.Close()
        CariHareket.Close()
        CariHareket.CariKodu.Text = CariKodu.Text
        CariHareket.Cariİsmi.Text = İsim1.Text
        CariHareket.Show()
    End Sub

    ''' <summary>
    ''' The print dialog and the preview share PrintDocument1's PrinterSettings object, so the
    ''' printer chosen in the dialog is the one the preview uses. The preview opens maximized at
    ''' 100% zoom only if the user confirms with OK.
    ''' </summary>
    Private Sub YAZDIR_Click(ByVal sender As Object, ByVal e As EventArgs) Handles YAZDIR.Click

        PrintPreviewDialog1.Document = PrintDocument1
        PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1.0
        Dim dialog = PrintDialog1.ShowDialog()
        If dialog = DialogResult.OK Then
            CType(PrintPreviewDialog1, Form).WindowState = FormWindowState.Maximized
            PrintPreviewDialog1.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Draws a single-page receipt at fixed positions, in hundredths of an inch by the printer's
    ''' default unit. The title depends on the exact text "0": a zero debit prints TAHSİLAT, a zero
    ''' credit prints TEDİYE. If both are "0", both titles are drawn on top of each other; if
    ''' neither is, no title is printed.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If Borç.Text = "0" Then
            e.Graphics.DrawString("TAHSİLAT MAKBUZU ", New Font("Tahoma", 18, FontStyle.Bold), New SolidBrush(Color.Black), 250, 50)
        End If
        If Alacak.Text = "0" Then
            e.Graphics.DrawString("TEDİYE MAKBUZU ", New Font("Tahoma", 18, FontStyle.Bold), New SolidBrush(Color.Black), 250, 50)
        End If

        Dim Yazıtipi As String = "Tahoma"
        ' The string "10" is converted implicitly to the integer font size 10.
        Dim puntosayısı As Integer = "10"
        Dim Yazısekli As New StringFormat
        Yazısekli.Alignment = StringAlignment.Far


        ' Labels are drawn on the left (x 50) and right (x 580), with their values offset to x 150
        ' and x 680. Column headers sit at y 200, values at y 240, and dashed rules at y 220 and y
        ' 260.
        e.Graphics.DrawString("Fiş No :", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 580, 100)
        e.Graphics.DrawString("Tarih  :", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 580, 140)

        e.Graphics.DrawString("Cari Kodu :", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 50, 100)
        e.Graphics.DrawString("Cari Ünvanı :", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 50, 140)

        e.Graphics.DrawString("İşlem Tipi", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 50, 200)
        e.Graphics.DrawString("-----------", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 50, 220)
        e.Graphics.DrawString("-----------", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 50, 260)

        e.Graphics.DrawString("Vade Tarihi", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 150, 200)
        e.Graphics.DrawString("-----------", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 150, 220)
        e.Graphics.DrawString("-----------", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 150, 260)

        e.Graphics.DrawString("A ç ı k l a m a", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 250, 200)
        e.Graphics.DrawString("------------------------------------------------", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 250, 220)
        e.Graphics.DrawString("------------------------------------------------", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 250, 260)

        e.Graphics.DrawString("Borç", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 600, 200)
        e.Graphics.DrawString("-----------", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 600, 220)
        e.Graphics.DrawString("-----------", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 600, 260)

        e.Graphics.DrawString("Alacak", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 700, 200)
        e.Graphics.DrawString("-----------", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 700, 220)
        e.Graphics.DrawString("-----------", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 700, 260)


        e.Graphics.DrawString(FişNo.Text, New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 680, 100)
        e.Graphics.DrawString(Tarih.Text, New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 680, 140)
        e.Graphics.DrawString(CariKodu.Text, New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 150, 100)
        e.Graphics.DrawString(İsim1.Text, New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 150, 140)
        e.Graphics.DrawString(İşlemTipi.Text, New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 50, 240)

        ' Mid keeps only the first 10 characters of the due date and writes them back into the
        ' Vade field, so the form itself changes when printing.
        Vade.Text = Mid(Vade.Text, 1, 10)
        e.Graphics.DrawString(Vade.Text, New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 150, 240)
        e.Graphics.DrawString(Açıklama.Text, New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 250, 240)

        ' Non-zero amounts are reformatted to two decimals and written back into the textboxes
        ' before drawing. "0" is left untouched so the title test above still matches on the next
        ' page render.
        If Alacak.Text = "0" Then
        Else
            Alacak.Text = CDec(Alacak.Text).ToString("N2")
        End If

        If Borç.Text = "0" Then
        Else
            Borç.Text = CDec(Borç.Text).ToString("N2")
        End If

        e.Graphics.DrawString(Borç.Text, New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 600, 240)
        e.Graphics.DrawString(Alacak.Text, New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 700, 240)

        ' Bank and account number are always printed, even for transaction types that leave those
        ' fields empty.
        e.Graphics.DrawString("Banka : " & Banka.Text, New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 50, 280)
        e.Graphics.DrawString("Hesap No : " & HesapNo.Text, New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 50, 300)

        e.Graphics.DrawString("Yukarıdaki işlem cari hesabınıza kaydedilmiştir.", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 450, 300)
        e.Graphics.DrawString("Saygılarımızla", New Font(Yazıtipi, puntosayısı, FontStyle.Regular), New SolidBrush(Color.Black), 550, 320)

    End Sub

End Class
