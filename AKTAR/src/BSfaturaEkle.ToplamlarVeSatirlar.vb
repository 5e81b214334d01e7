' Handles the line entry and totals part of an invoice form, keeping everything in its controls
' and the Jet database DATA.mdb. Clicking a grid row loads that SFATURAH line into the H-prefixed
' fields and switches to edit mode, while quantity entry recomputes the line amount. SİL deletes
' the selected line, reloads the grid and rebuilds every total with SUM queries keyed on BBelgeNo.
' Writing BYekün fires its TextChanged handler, which splits the amount into lira and kuruş and
' spells both in Turkish words through çevir.
Imports System.Data.OleDb
Partial Public Class BSfaturaEkle
    Inherits System.Windows.Forms.Form

    Private Sub BTipi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyValue = Keys.Enter Then
            BBelgeNo.Select()

        End If
    End Sub

  
    Private Sub BToplam_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BToplam.TextChanged
        ' Reformats to two decimals in the current culture; an empty or non-numeric text makes
        ' CDbl throw.
        BToplam.Text = CDbl(BToplam.Text).ToString("N2")
    End Sub

    Private Sub BYekün_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BYekün.TextChanged
        BYekün.Text = CDbl(BYekün.Text).ToString("N2")
        ' The comparisons below turn sayi back into a number, while Mid slices the N2 text; the
        ' positions assume one-character group and decimal separators, so 1234.56 shown as
        ' "1.234,56" gives "1" + "234" = "1234" and fraction Mid(7,2) = "56".
        Dim sayi As String = BYekün.Text
        Dim tamkisim As String
        Dim ondalikkisim As String
        tamkisim = "0"
        ' Negative amounts match no range and keep "0" in both parts. Amounts of 100000 or more
        ' take the whole part.
        If sayi = 0 Then tamkisim = "0"
        If sayi < 10 And sayi > 0 Then tamkisim = Mid(sayi, 1, 1)
        If sayi < 100 And sayi >= 10 Then tamkisim = Mid(sayi, 1, 2)
        If sayi < 1000 And sayi >= 100 Then tamkisim = Mid(sayi, 1, 3)
        If sayi < 10000 And sayi >= 1000 Then tamkisim = Mid(sayi, 1, 1) + Mid(sayi, 3, 3)
        If sayi < 100000 And sayi >= 10000 Then tamkisim = Mid(sayi, 1, 2) + Mid(sayi, 4, 3)
        If sayi >= 100000 Then tamkisim = Math.Truncate(CDbl(sayi)).ToString("0")

        ondalikkisim = "0"

        If sayi = 0 Then ondalikkisim = "0"
        If sayi < 10 And sayi > 0 Then ondalikkisim = Mid(sayi, 3, 2)
        If sayi < 100 And sayi >= 10 Then ondalikkisim = Mid(sayi, 4, 2)
        If sayi < 1000 And sayi >= 100 Then ondalikkisim = Mid(sayi, 5, 2)
        If sayi < 10000 And sayi >= 1000 Then ondalikkisim = Mid(sayi, 7, 2)
        If sayi < 100000 And sayi >= 10000 Then ondalikkisim = Mid(sayi, 8, 2)
        If sayi >= 100000 Then ondalikkisim = Mid(sayi, Len(sayi) - 1, 2)
        ' Continuing the example, yyekün gets "BinİkiYüzOtuzDört" + "TL" + "ElliAltı" + "Kr";
        ' words are joined without spaces.
        yyekün.Text = çevir(tamkisim) + "TL" + çevir(ondalikkisim) + "Kr"
    End Sub
    ''' <summary>
    ''' Spells a digit string in Turkish words by reading it as six three-digit groups (quadrillion
    ''' down to units), e.g. "1234" becomes "BinİkiYüzOtuzDört"; non-digit characters make CInt
    ''' throw.
    ''' </summary>
    Public Function çevir(ByVal sayi As String) As String
        Dim basamak As Object = 18
        Dim Rakamlar() As Object = {"", "Bir", "İki", "Üç", "Dört", "Beş", "Altı", "Yedi", "Sekiz", "Dokuz"}
        Dim Onlar() As Object = {"", "On", "Yirmi", "Otuz", "Kırk", "Elli", "Altmış", "Yetmiş", "Seksen", "Doksan"}
        Dim Sekizli() As Object = {"Katrilyon", "Trilyon", "Milyar", "Milyon", "Bin", ""}
        Dim x As Integer
        Dim s As String
        Dim Üç(3) As Integer
        Dim lenSayi As Integer = Len(sayi)
        ' Padding to 18 digits lines the groups up with the six Sekizli names; longer input is not
        ' cut, so only its first 18 characters are read.
        sayi = sayi.PadLeft(basamak, "0")
        ' 18 / 3 - 1 = 5, so x runs over six groups, index 0 to 5.
        Dim SekizliSayi As Integer = basamak / 3 - 1
        Dim yazi As String = ""
        For x = 0 To SekizliSayi
            Üç(1) = CInt(Mid(sayi, x * 3 + 1, 1))
            Üç(2) = CInt(Mid(sayi, x * 3 + 2, 1))
            Üç(3) = CInt(Mid(sayi, x * 3 + 3, 1))
            ' A hundreds digit of 1 is spelled "Yüz" alone, not "BirYüz", so 100 gives "Yüz" and
            ' 300 gives "ÜçYüz".
            If Üç(1) = 0 Then
                s = ""
            ElseIf Üç(1) = 1 Then
                s = "Yüz"
            Else
                s = Rakamlar(Üç(1)) + "Yüz"
            End If
            s = s + Onlar(Üç(2)) + Rakamlar(Üç(3))
            ' Scale words are added only to non-empty groups, so zero groups such as the thousands
            ' in 1000005 add nothing.
            If s <> "" Then s += Sekizli(x)
            ' Only x = 4 carries "Bin", so a thousands group of exactly 1 is spelled "Bin", e.g.
            ' 1000 gives "Bin", not "BirBin".
            If x > 1 And s = "BirBin" Then
                s = "Bin"
            End If
            If s <> "" Then yazi += s + ""

        Next
        ' An all-zero input produces no group words and is spelled "sıfır".
        If Trim(yazi) = "" Then yazi = "sıfır"
        Return Trim(yazi)
    End Function


    Private Sub BKDV_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        BKDV.Text = CDbl(BKDV.Text).ToString("N2")
    End Sub

    Private Sub BCariKodu_Bul_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BCariKodu_Bul.KeyDown
        If e.KeyValue = Keys.F3 Then
            FStokFisWin.Show()
        End If

    End Sub

    Private Sub dg1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick
        ' Grid column indices follow the SFATURAH column order from the select * query; column 9
        ' holds the line number that SİL later uses as its key.
        HStokKodu.Text = dg1.Item(1, e.RowIndex).Value
        HStokAdı.Text = dg1.Item(2, e.RowIndex).Value
        HKdvOranı.Text = dg1.Item(3, e.RowIndex).Value
        HBirim.Text = dg1.Item(4, e.RowIndex).Value
        HMiktar.Text = dg1.Item(5, e.RowIndex).Value
        HFiyat.Text = dg1.Item(6, e.RowIndex).Value
        HTutar.Text = dg1.Item(7, e.RowIndex).Value
        HHSatırno.Text = dg1.Item(9, e.RowIndex).Value
        ' The caption change and the visible delete button mark that the fields now hold an
        ' existing line rather than a new one.
        EKLE.Text = "= DEĞİŞTİR"
        SİL.Visible = True
    End Sub

    Private Sub HKdvOranı_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HKdvOranı.KeyPress
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ControlChars.Back Then e.Handled = True
    End Sub

    Private Sub HKdvOranı_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HKdvOranı.Leave
        ' Only the exact two-character texts are accepted, matching the text literals the SİL
        ' totals queries compare HKDVOranı with; "8" or "1" is rejected, reset to "00" and
        ' refocused.
        If HKdvOranı.Text = "00" Or HKdvOranı.Text = "01" Or HKdvOranı.Text = "08" Or HKdvOranı.Text = "18" Then
        Else
            MsgBox("Yanlış Kdv Oranı yazdınız. (Örn. 00 veya 01 veya 08 veya 18 olmalıdır.)")
            HKdvOranı.Text = "00"
            HKdvOranı.Select()

        End If
    End Sub

    Private Sub BAçıklama1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BAçıklama1.KeyDown
        If e.KeyValue = Keys.Enter Then
            BAçıklama2.Select()

        End If
    End Sub

    Private Sub SİL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SİL.Click
        Dim mesaj As Microsoft.VisualBasic.MsgBoxResult
        mesaj = MsgBox("Satır SİLME işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If mesaj = Microsoft.VisualBasic.MsgBoxResult.No Then
            Exit Sub
        Else
            Dim bag_silFatura As OleDbConnection
            bag_silFatura = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim komut_silFatura As New OleDbCommand
            bag_silFatura.Open()
            komut_silFatura.Connection = bag_silFatura
            ' OleDb binds ? markers by position, so the parameters must be added in the order
            ' HBelgeNo, then HSatırNo.
            komut_silFatura.CommandText = "DELETE FROM SFATURAH WHERE HBelgeNo= ? and HSatırNo= ?"
            komut_silFatura.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
            komut_silFatura.Parameters.AddWithValue("@HSatırNo", HHSatırno.Text)
            komut_silFatura.ExecuteNonQuery()
            bag_silFatura.Close()

            Dim bag As OleDb.OleDbConnection
            Dim da As OleDb.OleDbDataAdapter
            bag = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            da = New OleDb.OleDbDataAdapter("select * from SFATURAH where HBelgeNo=?", bag)
            da.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)

            bag.Open()
            Dim dt As New DataTable
            da.Fill(dt)
            ' Rebinding the grid to the reloaded table is what removes the deleted line from view.
            dg1.DataSource = dt
            bag.Close()
            ' Fields go back to empty or zero, and the caption returns to add mode, so the next
            ' EKLE press starts a new line.
            HStokKodu.Text = ""
            HStokAdı.Text = ""
            HKdvOranı.Text = "00"
            HBirim.Text = ""
            HMiktar.Text = "0"
            HFiyat.Text = "0"
            HTutar.Text = "0"
            EKLE.Text = "+ EKLE"
            SİL.Visible = False
            Dim a As Double
            a = dg1.Rows.Count

            ' Totals are rebuilt only when the grid still has rows; otherwise the sum fields keep
            ' their old values.
            If a = 0 Or a = -1 Then
                MsgBox("satır boş")
            Else
                Dim da8 As OleDbDataAdapter
                da8 = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFATURAH where HBelgeNo=?  ", bag)
                da8.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
                bag.Open()
                Dim dt2 As New DataTable
                da8.Fill(dt2)
                bag.Close()
                Dim TOPLAM As Double
                TOPLAM = 0
                ' SUM returns one row with one column; the text is converted back to Double by the
                ' assignment.
                TOPLAM = dt2.Rows(0).ItemArray(0).ToString
                BToplam.Text = TOPLAM
                'SON AŞAMA
                Dim da7 As OleDbDataAdapter
                da7 = New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SFATURAH where HBelgeNo=?  ", bag)
                da7.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
                bag.Open()
                Dim dt9 As New DataTable
                da7.Fill(dt9)
                bag.Close()
                Dim YEKÜN As Double
                YEKÜN = 0
                YEKÜN = dt9.Rows(0).ItemArray(0).ToString
                ' Setting BYekün fires BYekün_TextChanged, which reformats it and rewrites the
                ' amount in words.
                BYekün.Text = YEKÜN


                Dim da3 As OleDbDataAdapter
                ' Each rate's VAT is the sum of net line amounts at that rate times the rate, e.g.
                ' 250 at '01' gives 2.5, shown as "2,50"; a rate with no lines returns NULL, whose
                ' text is empty, so its VAT stays 0.
                da3 = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='01' ", bag)
                da3.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
                bag.Open()
                Dim dt5 As New DataTable
                da3.Fill(dt5)
                bag.Close()
                Dim XXX1 As Double
                XXX1 = 0
                If dt5.Rows(0).ItemArray(0).ToString = "" Then
                Else
                    XXX1 = dt5.Rows(0).ItemArray(0).ToString * 0.01

                End If
                BKdv1.Text = XXX1
                BKdv1.Text = CDbl(BKdv1.Text).ToString("N2")

                Dim da4 As OleDbDataAdapter
                da4 = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='08' ", bag)
                da4.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
                bag.Open()
                Dim dt6 As New DataTable
                da4.Fill(dt6)
                bag.Close()
                Dim XXX2 As String
                XXX2 = 0
                If dt6.Rows(0).ItemArray(0).ToString = "" Then
                Else
                    ' XXX2 and XXX3 are strings, so the product is stored as text in the current
                    ' culture and parsed again by CDbl before formatting.
                    XXX2 = (CDbl(dt6.Rows(0).ItemArray(0).ToString) * 0.08)


                End If
                BKdv8.Text = XXX2
                BKdv8.Text = CDbl(BKdv8.Text).ToString("N2")
                Dim da5 As OleDbDataAdapter
                da5 = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='18' ", bag)
                da5.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
                bag.Open()
                Dim dt7 As New DataTable
                da5.Fill(dt7)
                bag.Close()

                Dim XXX3 As String
                XXX3 = 0
                If dt7.Rows(0).ItemArray(0).ToString = "" Then
                Else
                    XXX3 = CDbl(dt7.Rows(0).ItemArray(0).ToString) * 0.18

                End If
                BKdv18.Text = XXX3
                BKdv18.Text = CDbl(BKdv18.Text).ToString("N2")

                ' Total VAT is the gross sum minus the net sum, so both BYekün and BToplam must
                ' already be set above; CDbl reads their N2 text including group separators.
                BKDV.Text = CDbl(BYekün.Text) - CDbl(BToplam.Text)
                HStokKodu.Select()
            End If
        End If
    End Sub

    Private Sub HMiktar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HMiktar.KeyDown
        If e.KeyValue = Keys.Enter Then
            ' A zero quantity leaves HTutar unchanged, so a manually typed amount is kept;
            ' otherwise amount = price × quantity, e.g. 2,5 × 12 = 30, shown as "30,00", with the
            ' price shown to four decimals.
            If HMiktar.Text = 0 Then
            Else
                HTutar.Text = CDbl(HFiyat.Text) * CDbl(HMiktar.Text)
            End If
            HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
            HTutar.Text = CDbl(HTutar.Text).ToString("N2")
            EKLE.Select()
        End If
    End Sub

    Private Sub HMiktar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HMiktar.KeyPress
        ' Only digits, Backspace and comma pass; the comma is the decimal separator CDbl expects
        ' in a comma-decimal culture.
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ControlChars.Back And e.KeyChar <> "," Then e.Handled = True
    End Sub

    Private Sub HMiktar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HMiktar.MouseClick
        ' Selecting all text lets the next keystroke replace the old quantity instead of appending
        ' to it.
        HMiktar.SelectAll()

    End Sub

    Private Sub HMiktar_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HMiktar.MouseLeave
        ' Repeats the Enter-key calculation when the mouse leaves the box, without moving focus.
        If HMiktar.Text = 0 Then
        Else
            HTutar.Text = CDbl(HFiyat.Text) * CDbl(HMiktar.Text)
        End If
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub

    Private Sub HMiktar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HMiktar.TextChanged
        ' Putting "0" back into an emptied box keeps the numeric comparisons and CDbl calls in the
        ' other HMiktar handlers from meeting an empty string.
        If HMiktar.Text = "" Then
            HMiktar.Text = "0"
            HMiktar.Select()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' This handler and the two below are wired with Handles but have empty bodies, so those events
    ''' do nothing here.
    ''' </summary>
    Private Sub HStokKodu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HStokKodu.KeyPress
    End Sub

    Private Sub HStokKodu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HStokKodu.TextChanged

    End Sub

    Private Sub BCariKodu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCariKodu.TextChanged

    End Sub
End Class
