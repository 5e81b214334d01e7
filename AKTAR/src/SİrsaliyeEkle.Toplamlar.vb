' Keeps the totals area of the SİrsaliyeEkle form in step with the line rows stored in SIRSALIYEH
' of DATA.mdb. Amount boxes reformat themselves to N2 on every change, and BYekün also writes its
' value in words into yyekün through çevir. Leaving P or S sums the line amounts whose stock codes
' start with that letter and takes the entered percentage of that sum into PT or ST. PT plus ST is
' then written into Bİskonto, or IT writes a direct amount there instead. Each change of Bİskonto
' re-reads the document's sums and rewrites BToplam, BKDV, BNetToplam and BYekün, and TVar adds or
' removes BTevkifat on top of those. The handlers share state only through the controls' Text, so
' assigning one box often raises another box's TextChanged.
Imports System.Data.OleDb
Partial Public Class SİrsaliyeEkle
    Inherits System.Windows.Forms.Form

    Private Sub BTipi_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyValue = Keys.Enter Then BBelgeNo.Select()
    End Sub

    Private Sub BToplam_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BToplam.TextChanged
        ' CDbl reads the text in the current culture, and the N2 string written back parses to the
        ' same number, so the TextChanged raised by this assignment settles without changing the
        ' value.
        BToplam.Text = CDbl(BToplam.Text).ToString("N2")
    End Sub

    Private Sub BYekün_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BYekün.TextChanged
        BYekün.Text = CDbl(BYekün.Text).ToString("N2")
        ' sOkunacak keeps the formatted text, and each comparison below converts it back to a
        ' number, so the range tests pick the slice pattern for that many whole digits.
        Dim sOkunacak As String = BYekün.Text
        Dim TL, Kr As String
        TL = "0"
        If sOkunacak = 0 Then TL = "0"
        If sOkunacak < 10 And sOkunacak > 0 Then TL = Mid(sOkunacak, 1, 1)
        If sOkunacak < 100 And sOkunacak >= 10 Then TL = Mid(sOkunacak, 1, 2)
        If sOkunacak < 1000 And sOkunacak >= 100 Then TL = Mid(sOkunacak, 1, 3)
        ' The slicing assumes an N2 string with one-character group and decimal separators. For
        ' example, 1234.56 shown as "1.234,56" gives TL = "1" & "234" = "1234", and below gives Kr
        ' "56". Amounts of 100000 or more take the whole-number part directly.
        If sOkunacak < 10000 And sOkunacak >= 1000 Then TL = Mid(sOkunacak, 1, 1) & Mid(sOkunacak, 3, 3)
        If sOkunacak < 100000 And sOkunacak >= 10000 Then TL = Mid(sOkunacak, 1, 2) & Mid(sOkunacak, 4, 3)
        ' From 100000 on, the whole part comes from Math.Floor of the number, so separators do not
        ' have to be counted.
        If sOkunacak >= 100000 Then TL = Math.Floor(CDbl(sOkunacak)).ToString("0")
        Kr = "0"
        If sOkunacak = 0 Then Kr = "0"
        ' Cents sit right after the decimal separator: 5.25 shows as "5,25", so Mid from position
        ' 3 gives "25". Each wider band moves the start by one more digit or separator.
        If sOkunacak < 10 And sOkunacak > 0 Then Kr = Mid(sOkunacak, 3, 2)
        If sOkunacak < 100 And sOkunacak >= 10 Then Kr = Mid(sOkunacak, 4, 2)
        If sOkunacak < 1000 And sOkunacak >= 100 Then Kr = Mid(sOkunacak, 5, 2)
        If sOkunacak < 10000 And sOkunacak >= 1000 Then Kr = Mid(sOkunacak, 7, 2)
        If sOkunacak < 100000 And sOkunacak >= 10000 Then Kr = Mid(sOkunacak, 8, 2)
        ' An N2 string always ends with exactly two decimals, so its last two characters are the
        ' cents.
        If sOkunacak >= 100000 Then Kr = sOkunacak.Substring(sOkunacak.Length - 2)
        ' Example: 1234.56 gives TL "1234" and Kr "56", so yyekün reads
        ' "BinİkiYüzOtuzDörtTLElliAltıKr". A zero total gives "sıfırTLsıfırKr".
        yyekün.Text = (çevir(TL) & "TL" & çevir(Kr) & "Kr")
    End Sub

    ''' <summary>
    ''' Spells a string of digits as Turkish number words joined without spaces, or returns "sıfır"
    ''' when every digit is zero. sayi must hold only digits, because each character is converted to
    ''' Integer and used as an array index.
    ''' </summary>
    Function çevir(ByVal sayi As String) As String
        Dim z As String
        Dim sonuc As String
        Dim uclu(3), i, l As Integer
        Dim Birler() = {"", "Bir", "İki", "Üç", "Dört", "Beş", "Altı", "Yedi", "Sekiz", "Dokuz"}
        Dim Onlar() = {"", "On", "Yirmi", "Otuz", "Kırk", "Elli", "Altmış", "Yetmiş", "Seksen", "Doksan"}
        Dim Gruplar() = {"Katrilyon", "Trilyon", "Milyar", "Milyon", "Bin", ""}
        Dim miktar = 18
        sonuc = ""
        l = Len(sayi)
        ' Left-padding to 18 characters yields six three-digit groups that line up with the six
        ' entries of Gruplar, so group i takes the scale word Gruplar(i).
        sayi = sayi.PadLeft(miktar, "0")
        For i = 0 To ((miktar / 3) - 1)
            uclu(1) = Mid(sayi, i * 3 + 1, 1)
            uclu(2) = Mid(sayi, i * 3 + 2, 1)
            uclu(3) = Mid(sayi, i * 3 + 3, 1)
            ' A hundreds digit of 1 reads as plain "Yüz". Other non-zero digits put their Birler
            ' word in front, so 2 gives "İkiYüz".
            If uclu(1) = 0 Then
                z = ""
            ElseIf uclu(1) = 1 Then
                z = "Yüz"
            Else
                z = Birler(uclu(1)) + "Yüz"
            End If
            z = z + Onlar(uclu(2)) + Birler(uclu(3))
            ' The scale word is added only to a non-empty group. For 1000005 the all-zero
            ' thousands group adds nothing, and the result is "BirMilyonBeş".
            If z <> "" Then
                z = z + Gruplar(i)
            End If
            ' A lone one in the thousands group reads as "Bin" rather than "BirBin", so 1234
            ' yields "Bin" followed by "İkiYüzOtuzDört".
            If (i > 1) And (z = "BirBin") Then
                z = "Bin"
            End If
            If z <> "" Then
                sonuc = sonuc + z
            End If
        Next
        If Trim(sonuc) = "" Then
            sonuc = "sıfır"
        End If
        Return Trim(sonuc)

    End Function

    Private Sub BKDV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BKDV.TextChanged
        BKDV.Text = CDbl(BKDV.Text).ToString("N2")
    End Sub

    Private Sub BCariKodu_Bul_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BCariKodu_Bul.KeyDown
        ' Show opens FStokFisWin modelessly, so this handler returns at once.
        If e.KeyValue = Keys.F3 Then FStokFisWin.Show()
    End Sub
    Private Sub dg1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick
        ' A click on the header row reports RowIndex -1, which has no cells to copy.
        If e.RowIndex < 0 Then Exit Sub

        ' Grid columns 1 to 7 and column 9 are copied into the H boxes by position, and column 8
        ' is not read, so the grid's column order must match these indexes.
        Me.HStokKodu.Text = Me.dg1.Item(1, e.RowIndex).Value
        Me.HStokAdı.Text = Me.dg1.Item(2, e.RowIndex).Value
        Me.HKdvOranı.Text = Me.dg1.Item(3, e.RowIndex).Value
        Me.HBirim.Text = Me.dg1.Item(4, e.RowIndex).Value
        Me.HMiktar.Text = Me.dg1.Item(5, e.RowIndex).Value
        Me.HFiyat.Text = Me.dg1.Item(6, e.RowIndex).Value
        Me.HTutar.Text = Me.dg1.Item(7, e.RowIndex).Value
        Me.HHSatırno.Text = Me.dg1.Item(9, e.RowIndex).Value

        Me.EKLE.Text = "= DEĞİŞTİR"
        Me.SİL.Visible() = True
    End Sub

    Private Sub TVar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TVar.CheckedChanged

        Dim tevkifatliSonuc As Double
        Dim TEVsifirsonuc As Double
        Dim TFBBR As Double
        Dim TFBBRL As Double
        Dim OTFTEV As Double
        Dim OTFTEVN As Double
        Dim OTFTEVS As Double


        ' Both guards return before anything is written when BToplam is empty or below 1000, so
        ' BTevkifat and BYekün keep their old values.
        If BToplam.Text = "" Then : MsgBox("Aratoplam 1.000 TL veya üzeri olmalıdır.") : Exit Sub : End If
        If BToplam.Text < 1000 Then : MsgBox("Aratoplam 1.000 TL veya üzeri olmalıdır.") : Exit Sub : End If
        If BKDV.Text = "" Then Exit Sub
        If TVar.Checked = True Then
            ' An empty BNetToplam becomes 0 so the numeric tests below can run. A positive
            ' BNetToplam is then the base, and otherwise BToplam is.
            If BNetToplam.Text = "" Then BNetToplam.Text = 0
            If BNetToplam.Text > 0 Then
                TFBBRL = BNetToplam.Text
                ' Example: a base of 2000 gives 2000 * 0.18 / 2 = 180 in BTevkifat and 2180 in
                ' BYekün. Adding BTevkifat.Text to a Double converts the formatted string back to
                ' a number.
                tevkifatliSonuc = TFBBRL * 0.18 / 2
                BTevkifat.Text = tevkifatliSonuc
                TFBBRL = BNetToplam.Text
                BYekün.Text = (TFBBRL + BTevkifat.Text)
            End If

            If BNetToplam.Text = 0 Then
                TFBBR = BToplam.Text
                TEVsifirsonuc = TFBBR * 0.18 / 2
                BTevkifat.Text = TEVsifirsonuc
                TFBBR = BToplam.Text
                BYekün.Text = (TFBBR + BTevkifat.Text)
            End If

        End If

        ' Unchecking sets BTevkifat to 0 and rebuilds BYekün as the same base plus BKDV, so 2000
        ' plus 360 gives 2360.
        If TVar.Checked = False Then

            OTFTEV = BKDV.Text
            BTevkifat.Text = "0"

            If BNetToplam.Text > 0 Then
                OTFTEVN = BNetToplam.Text
                BYekün.Text = (OTFTEVN + OTFTEV)
            End If
            If BNetToplam.Text = 0 Then
                OTFTEVS = BToplam.Text
                BYekün.Text = (OTFTEVS + OTFTEV)

            End If

        End If

    End Sub

    Private Sub P_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles P.KeyDown
        ' Enter moves focus from P to S, then on to BAçıklama1 and BAçıklama2.
        If e.KeyValue = Keys.Enter Then S.Select()
    End Sub

    Private Sub P_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles P.KeyPress
        ' Only digits and Backspace reach the box, so P holds a whole-number percentage.
        If Not Char.IsDigit(e.KeyChar()) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub

    Private Sub p_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles P.Leave
        ' An emptied box becomes 0. With 0, the P part is cleared and Bİskonto keeps only the S
        ' amount in ST.
        If P.Text = "" Then P.Text = 0
        If P.Text = 0 Then
            Dim sTutar As Double = 0
            Dim ts As Double = ST.Text
            Me.PT.Text = 0
            Me.Bİskonto.Text = sTutar + ts
        End If

        If P.Text >= 0 Then


            Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' Jet binds ? by position, so the parameter name is not used. Only this document's
            ' line rows whose stock code starts with P are summed.
            Dim da As New OleDbDataAdapter("SELECT SUM (HTutar) FROM SIRSALIYEH where HStokKodu like 'P%' and HBelgeNo=?  ", conn)
            da.SelectCommand.Parameters.AddWithValue("@HBelgeNo", Me.BBelgeNo.Text)
            conn.Open()

            Dim ds As New DataTable
            da.Fill(ds)
            conn.Close()
            ' With no matching rows the sum is DBNull, whose text is empty. Assigning it raises
            ' PT_TextChanged, which stores 0 instead.
            Me.PT.Text = ds.Rows(0).ItemArray(0).ToString

            If PT.Text = "" Then

                PT.Text = "0"
                Exit Sub
            End If

            ' Example: P = 10 over a P sum of 5000 puts 500 in PT. With 200 already in ST,
            ' Bİskonto becomes 700 and Bİskonto_TextChanged recomputes the totals.
            Dim pOran As Double
            pOran = P.Text
            pOran = pOran / 100
            Dim x As Double = PT.Text
            ' ST is read as the S discount amount that S_Leave left there, so the P and S parts
            ' add up to one discount.
            Dim sf As Double = ST.Text
            x = x * pOran
            Me.PT.Text = x
            If Bİskonto.Text = "" Then Bİskonto.Text = 0
            Me.Bİskonto.Text = sf + x

        End If

    End Sub


    Private Sub P_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles P.MouseClick
        P.SelectAll()
    End Sub

    Private Sub S_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles S.KeyDown
        If e.KeyValue = Keys.Enter Then BAçıklama1.Select()
    End Sub

    Private Sub S_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles S.KeyPress
        If Not Char.IsDigit(e.KeyChar()) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub

    Private Sub S_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles S.Leave
        ' Mirrors p_Leave for stock codes starting with S. A zero entry clears ST and keeps only
        ' the P amount in Bİskonto.
        If S.Text = "" Then S.Text = 0
        If S.Text = 0 Then
            Dim pTutar As Double = PT.Text
            Dim sTutar As Double = 0
            Me.ST.Text = 0
            Me.Bİskonto.Text = pTutar + sTutar
        End If

        If S.Text >= 0 Then


            Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim da As New OleDbDataAdapter("SELECT SUM (HTutar) FROM SIRSALIYEH where HStokKodu like 'S%' and HBelgeNo=?  ", conn)
            da.SelectCommand.Parameters.AddWithValue("@HBelgeNo", Me.BBelgeNo.Text)
            conn.Open()

            Dim ds As New DataTable
            da.Fill(ds)
            conn.Close()
            Me.ST.Text = ds.Rows(0).ItemArray(0).ToString
            If ST.Text = "" Then
                ST.Text = "0"
                Exit Sub
            End If

            Dim sOran As Double
            sOran = S.Text
            sOran = sOran / 100
            Dim x As Double
            ' ST first holds the S line sum from the query. It is then overwritten with the
            ' discount part, which p_Leave later reads as a finished amount.
            x = ST.Text
            Dim pf As Double = PT.Text
            x = x * sOran
            Me.ST.Text = x
            If Bİskonto.Text = "" Then Bİskonto.Text = 0
            Me.Bİskonto.Text = pf + x

        End If

    End Sub


    Private Sub S_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles S.MouseClick
        S.SelectAll()
    End Sub

    ''' <summary>
    ''' Runs whenever Bİskonto is written, including from p_Leave, S_Leave and IT_Leave. It rebuilds
    ''' every total from the stored rows rather than adjusting the values on screen.
    ''' </summary>
    Private Sub Bİskonto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bİskonto.TextChanged

        If Bİskonto.Text = 0 Then
            BNetToplam.Text = 0

            Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim da As New OleDbDataAdapter("SELECT SUM (HTutar) FROM SIRSALIYEH where HBelgeNo=?  ", conn)
            da.SelectCommand.Parameters.AddWithValue("@HBelgeNo", Me.BBelgeNo.Text)

            conn.Open()
            Dim ds As New DataTable
            da.Fill(ds)
            conn.Close()

            Dim j As Double = 0
            ' SUM over no rows returns DBNull, so j stays 0 for a document without lines.
            If Not IsDBNull(ds.Rows(0).ItemArray(0)) Then j = ds.Rows(0).ItemArray(0).ToString
            BToplam.Text = j


            Dim da2 As New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SIRSALIYEH where HBelgeNo=?  ", conn)
            da2.SelectCommand.Parameters.AddWithValue("@HBelgeNo", Me.BBelgeNo.Text)


            conn.Open()
            Dim ds2 As New DataTable
            da2.Fill(ds2)
            conn.Close()

            Dim h As Double = 0
            If Not IsDBNull(ds2.Rows(0).ItemArray(0)) Then h = ds2.Rows(0).ItemArray(0).ToString
            BYekün.Text = h

            ' Subtracting the two N2 strings converts each back to a number, so BKDV becomes the
            ' tax part of the stored line totals.
            BKDV.Text = BYekün.Text - BToplam.Text

        End If


        ' The positive branch repeats the same queries and then scales the tax by the discounted
        ' base.
        If Bİskonto.Text > 0 Then
            BNetToplam.Text = 0

            Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim da As New OleDbDataAdapter("SELECT SUM (HTutar) FROM SIRSALIYEH where HBelgeNo=?  ", conn)
            da.SelectCommand.Parameters.AddWithValue("@HBelgeNo", Me.BBelgeNo.Text)

            conn.Open()
            Dim ds As New DataTable
            da.Fill(ds)
            conn.Close()

            Dim j As Double = 0
            If Not IsDBNull(ds.Rows(0).ItemArray(0)) Then j = ds.Rows(0).ItemArray(0).ToString
            BToplam.Text = j


            Dim da2 As New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SIRSALIYEH where HBelgeNo=?  ", conn)
            da2.SelectCommand.Parameters.AddWithValue("@HBelgeNo", Me.BBelgeNo.Text)


            conn.Open()
            Dim ds2 As New DataTable
            da2.Fill(ds2)
            conn.Close()

            Dim h As Double = 0
            If Not IsDBNull(ds2.Rows(0).ItemArray(0)) Then h = ds2.Rows(0).ItemArray(0).ToString
            BYekün.Text = h

            BKDV.Text = BYekün.Text - BToplam.Text

            Dim ikdv As Double
            Dim jtutar As Double
            Dim indirim As Double
            Dim indirimli As Double
            Dim yeni_ind_dah As Double
            Dim oran As Double

            ikdv = BKDV.Text
            jtutar = BToplam.Text
            indirim = Bİskonto.Text
            indirimli = jtutar - indirim
            BNetToplam.Text = indirimli
            ' The tax share is kept as a ratio of the undiscounted subtotal. Example: BToplam
            ' 10000, BKDV 1800 and a discount of 1000 give BNetToplam 9000, a ratio of 0.18, BKDV
            ' 1620 and BYekün 10620.
            oran = ikdv / jtutar
            ikdv = indirimli * oran
            yeni_ind_dah = indirimli + ikdv
            BKDV.Text = ikdv
            BYekün.Text = yeni_ind_dah
            Me.BNetToplam.Text = CDbl(BNetToplam.Text).ToString("N2")
            ' Reformatting Bİskonto raises this handler again with the same amount, and the
            ' repeated queries produce the same totals.
            Me.Bİskonto.Text = CDbl(Bİskonto.Text).ToString("N2")
        Else : Me.Bİskonto.Text = 0

        End If

    End Sub

    Private Sub BNetToplam_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNetToplam.TextChanged

    End Sub

    Private Sub BTevkifat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTevkifat.TextChanged
        BTevkifat.Text = CDbl(BTevkifat.Text).ToString("N2")
    End Sub

    Private Sub P_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P.TextChanged

    End Sub

    Private Sub PT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PT.TextChanged
        ' An empty PT, such as a sum over no rows, is replaced by 0 before formatting, so later
        ' CDbl reads of PT get a number.
        If PT.Text = "" Then PT.Text = 0
        PT.Text = CDbl(PT.Text).ToString("N2")
    End Sub

    Private Sub BCariKodu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BCariKodu.KeyPress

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
        If Not Char.IsDigit(e.KeyChar()) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub


    Private Sub HKdvOranı_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HKdvOranı.Leave
        ' Only the exact two-character strings 00, 01, 08 and 18 pass, so a single digit such as 8
        ' is rejected. A rejected entry is reset to 00, and focus returns to the box.
        If HKdvOranı.Text = "00" Or HKdvOranı.Text = "01" Or HKdvOranı.Text = "08" Or HKdvOranı.Text = "18" Then
        Else

            MsgBox("Yanlış Kdv Oranı yazdınız. (Örn. 00 veya 01 veya 08 veya 18 olmalıdır.)")
            Me.HKdvOranı.Text = "00"
            Me.HKdvOranı.Select()
        End If
    End Sub

    Private Sub IT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles IT.KeyDown
        If e.KeyValue = Keys.Enter Then BAçıklama1.Select()
    End Sub

    Private Sub IT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IT.KeyPress
        ' Unlike P and S, IT also accepts a comma, so it can hold a decimal amount.
        If Not Char.IsDigit(e.KeyChar()) And e.KeyChar <> vbBack And e.KeyChar <> "," Then
            e.Handled = True
        End If
    End Sub

    Private Sub IT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles IT.Leave
        ' With no subtotal yet, IT is zeroed and Bİskonto is left alone. Otherwise the formatted
        ' IT becomes the discount amount directly and bypasses the P and S percentages.
        If BToplam.Text = "" Then
            Me.IT.Text = 0
        Else

            If Me.IT.Text = "" Then Me.IT.Text = 0

            Me.IT.Text = CDbl(Me.IT.Text).ToString("N2")
            Me.Bİskonto.Text = Me.IT.Text
        End If
    End Sub

    Private Sub IT_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles IT.MouseClick
        Me.IT.SelectAll()
    End Sub

    Private Sub I_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles I.KeyDown
        If e.KeyValue = Keys.Enter Then IT.Select()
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

End Class
