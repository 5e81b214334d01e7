Imports System.Data.OleDb

Partial Public Class SFisEkle
    Inherits System.Windows.Forms.Form

    Private Sub BTipi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Key value 13 is Enter, which moves focus to the next field.
        If e.KeyValue = 13 Then
            BBelgeNo.Select()

        End If
    End Sub

    Private Sub BToplam_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BToplam.TextChanged
        ' Setting Text here raises this handler again, now with the formatted value. Empty or
        ' non-numeric text makes CSng throw.
        BToplam.Text = CSng(BToplam.Text).ToString("N2")
    End Sub

    Private Sub BYekün_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BYekün.TextChanged
        ' This is formatted first, because the digit slicing below expects N2 text.
        BYekün.Text = CSng(BYekün.Text).ToString("N2")

        Dim TUTAR As String
        Dim LİRA, KURUŞ As String
        TUTAR = BYekün.Text

        LİRA = "0"
        If TUTAR = 0 Then
            LİRA = "0"
        End If
        ' Lira digits are cut out of the N2 text by position, so this relies on two decimals and
        ' one separator character. Values of 100000 or more match no branch, and their lira and
        ' kuruş stay "0".
        If TUTAR < 10 And TUTAR > 0 Then
            LİRA = Mid(TUTAR, 1, 1)
        End If
        If TUTAR < 100 And TUTAR > 9 Then
            LİRA = Mid(TUTAR, 1, 2)
        End If
        If TUTAR < 1000 And TUTAR > 99 Then
            LİRA = Mid(TUTAR, 1, 3)
        End If
        If TUTAR < 10000 And TUTAR > 999 Then
            ' In the N2 text a thousands separator sits at position 2 or 3, so it is skipped. For
            ' example, "1.234,56" gives "1" and "234", which makes "1234".
            LİRA = Mid(TUTAR, 1, 1) & Mid(TUTAR, 3, 3)
        End If
        If TUTAR < 100000 And TUTAR > 9999 Then
            LİRA = Mid(TUTAR, 1, 2) & Mid(TUTAR, 4, 3)
        End If

        KURUŞ = "0"
        If TUTAR = 0 Then
            KURUŞ = "0"
        End If
        If TUTAR < 10 And TUTAR > 0 Then
            ' Kuruş are always the two characters after the decimal separator. For example, "5,25"
            ' gives "25" and "12.345,67" gives "67".
            KURUŞ = Mid(TUTAR, 3, 2)
        End If
        If TUTAR < 100 And TUTAR > 9 Then
            KURUŞ = Mid(TUTAR, 4, 2)
        End If
        If TUTAR < 1000 And TUTAR > 99 Then
            KURUŞ = Mid(TUTAR, 5, 2)
        End If
        If TUTAR < 10000 And TUTAR > 999 Then
            KURUŞ = Mid(TUTAR, 7, 2)
        End If
        If TUTAR < 100000 And TUTAR > 9999 Then
            KURUŞ = Mid(TUTAR, 8, 2)
        End If
        yyekün.Text = çevir(LİRA) & "TL" & çevir(KURUŞ) & "Kr"
    End Sub
    ''' <summary>
    ''' Writes a whole-number digit string as Turkish words with no spaces. For example, "1250"
    ''' gives "BinİkiYüzElli". Only up to 18 digits are read, and all zeros gives "sıfır".
    ''' </summary>
    Public Function çevir(ByVal sayi As String) As String
        Dim birler() As String
        birler = New String() {"", "Bir", "İki", "Üç", "Dört", "Beş", "Altı", "Yedi", "Sekiz", "Dokuz"}

        Dim onlar() As String
        onlar = New String() {"", "On", "Yirmi", "Otuz", "Kırk", "Elli", "Altmış", "Yetmiş", "Seksen", "Doksan"}

        Dim gruplar() As String
        gruplar = New String() {"Katrilyon", "Trilyon", "Milyar", "Milyon", "Bin", ""}

        Dim yüzler(3) As Integer
        Dim tümü As String
        Dim i As Integer
        Dim sayiUzunluk, grupSayisi As Integer
        Dim text As String
        Dim ParcaUzunluk As Integer = 18
        tümü = ""
        sayiUzunluk = Len(sayi)
        ' Padding to 18 digits gives six groups of three. Group i takes the scale word gruplar(i),
        ' from Katrilyon down to none.
        sayi = sayi.PadLeft(ParcaUzunluk, "0")
        grupSayisi = (ParcaUzunluk / 3) - 1
        For i = 0 To grupSayisi
            ' Only slots 1 to 3 are used: the hundreds, tens and units digits of this group.
            yüzler(1) = Mid(sayi, (i * 3) + 1, 1)
            yüzler(2) = Mid(sayi, (i * 3) + 2, 1)
            yüzler(3) = Mid(sayi, (i * 3) + 3, 1)

            'yüzler birler,onlar,yüzler şeklinde çevirilir.
            If yüzler(1) = 0 Then
                text = ""
            ElseIf yüzler(1) = 1 Then
                text = "Yüz"
            Else
                text = birler(yüzler(1)) & "Yüz"
            End If
            text = text & onlar(yüzler(2)) & birler(yüzler(3))
            If Not text = "" Then text = text & gruplar(i)

            ' A thousands group of exactly one is read as "Bin", not "BirBin". With i > 1 this
            ' also checks the higher groups, where "BirBin" can never be built.
            If i > 1 And text = "BirBin" Then
                text = "Bin"
            End If

            If Not text = "" Then
                tümü = tümü & text & ""
            End If
        Next i
        If Trim(tümü) = "" Then tümü = "sıfır"
        çevir = Trim(tümü)
    End Function

    Private Sub BKDV_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BKDV.TextChanged
        BKDV.Text = CSng(BKDV.Text).ToString("N2")
    End Sub


    Private Sub BCariKodu_Bul_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BCariKodu_Bul.KeyDown
        ' Key value 114 is F3, which opens the picker form.
        If e.KeyValue = 114 Then
            FStokFisWin.Show()
        End If

    End Sub


    Private Sub dg1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick
        ' Columns 1 to 7 and 9 to 13 fill the line fields, and columns 0 and 8 are not copied. The
        ' add button then switches to change mode, and delete is shown.
        HStokKodu.Text = dg1.Item(1, e.RowIndex).Value
        HStokAdı.Text = dg1.Item(2, e.RowIndex).Value
        HKdvOranı.Text = dg1.Item(3, e.RowIndex).Value
        HBirim.Text = dg1.Item(4, e.RowIndex).Value
        HMiktar.Text = dg1.Item(5, e.RowIndex).Value
        HFiyat.Text = dg1.Item(6, e.RowIndex).Value
        HTutar.Text = dg1.Item(7, e.RowIndex).Value
        HHSatırno.Text = dg1.Item(9, e.RowIndex).Value
        Hİsk1.Text = dg1.Item(10, e.RowIndex).Value
        Hİsk2.Text = dg1.Item(11, e.RowIndex).Value
        Hİsk3.Text = dg1.Item(12, e.RowIndex).Value
        HİskTutar.Text = dg1.Item(13, e.RowIndex).Value
        EKLE.Text = "= DEĞİŞTİR"
        SİL.Visible = True
    End Sub

    Private Sub TVar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TVar.CheckedChanged
        If BToplam.Text = "" Then
            MsgBox("Aratoplam 1.000 TL veya üzeri olmalıdır.")
            Exit Sub
        End If
        ' The text is compared as a number, so it must parse. Withholding is only worked out for
        ' subtotals of 1000 or more.
        If BToplam.Text < 1000 Then
            MsgBox("Aratoplam 1.000 TL veya üzeri olmalıdır.")
            Exit Sub
        End If
        If BKDV.Text = "" Then
            Exit Sub
        End If
        If TVar.Checked = True Then
            If BNetToplam.Text = "" Then
                BNetToplam.Text = 0
            End If
            If BNetToplam.Text > 0 Then
                ' Withholding is half of 18% of the net. For example, 1000 gives 180 VAT and 90
                ' withheld. The grand total is then the net plus that 90.
                Dim NNS As Double = CDbl(BNetToplam.Text)
                Dim NNK As Double = NNS * 0.18
                Dim M As Double = NNK / 2
                BTevkifat.Text = M
                Dim N As Double = CDbl(BNetToplam.Text)
                BYekün.Text = N + CDbl(BTevkifat.Text)
            End If
            ' A net of zero means no discount, so the gross subtotal is used instead. A negative
            ' net matches neither branch.
            If BNetToplam.Text = 0 Then
                Dim NS As Double = CDbl(BToplam.Text)
                Dim NK As Double = NS * 0.18
                Dim M As Double = NK / 2
                BTevkifat.Text = M
                Dim N As Double = CDbl(BToplam.Text)
                BYekün.Text = N + CDbl(BTevkifat.Text)
            End If

        End If

        ' Without withholding the grand total is the net, or the gross if the net is zero, plus
        ' the VAT shown.
        If TVar.Checked = False Then
            Dim KDV As Double = CDbl(BKDV.Text)
            BTevkifat.Text = "0"
            If BNetToplam.Text > 0 Then
                Dim N As Double = CDbl(BNetToplam.Text)
                BYekün.Text = N + KDV
            End If
            If BNetToplam.Text = 0 Then
                Dim N As Double = CDbl(BToplam.Text)
                BYekün.Text = N + KDV
            End If
        End If
    End Sub

    Private Sub Bİskonto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bİskonto.TextChanged

    End Sub

    Private Sub BNetToplam_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BNetToplam.TextChanged

    End Sub
    Private Sub P_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    Private Sub BTevkifat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTevkifat.TextChanged
        BTevkifat.Text = CSng(BTevkifat.Text).ToString("N2")
    End Sub

    Private Sub BCariKodu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BCariKodu.KeyPress

    End Sub

    Private Sub BCariKodu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCariKodu.TextChanged

    End Sub
    ''' <summary>
    ''' Only digits and Backspace get through. Other control keys, such as Delete, are blocked too.
    ''' </summary>
    Private Sub HKdvOranı_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HKdvOranı.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub


    Private Sub HKdvOranı_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HKdvOranı.Leave
        ' Only the rates 00, 01, 08 and 18 are accepted, written as two digits. Any other value is
        ' reset to 00 and focus is kept here.
        If HKdvOranı.Text = "00" Or HKdvOranı.Text = "01" Or HKdvOranı.Text = "08" Or HKdvOranı.Text = "18" Then Exit Sub

        MsgBox("Yanlış Kdv Oranı yazdınız. (Örn. 00 veya 01 veya 08 veya 18 olmalıdır.)")
        HKdvOranı.Text = "00"
        HKdvOranı.Select()
    End Sub


    Private Sub IT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles IT.KeyDown
        If e.KeyValue = 13 Then
            BAçıklama1.Select()
        End If

    End Sub

    Private Sub IT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IT.KeyPress
        ' A comma is also allowed, as the decimal separator for the amount.
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) And Not e.KeyChar = "," Then
            e.Handled = True
        End If
    End Sub

    Private Sub IT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles IT.Leave
        If BToplam.Text = "" OrElse BToplam.Text = 0 Then
            MsgBox("Toplam Sıfır Olamaz")
            Exit Sub
        End If
        If IT.Text = "" Then
            IT.Text = 0
        End If
        IT.Text = CSng(IT.Text).ToString("N2")
        ' With no discount yet, the typed amount becomes the discount. Otherwise it is added to
        ' KISKTUTAR, so KISKTUTAR must hold a number.
        If Bİskonto.Text = "" OrElse Bİskonto.Text = 0 Then
            Bİskonto.Text = IT.Text
        Else
            If CDbl(IT.Text) > 0 Then
                Dim T As Double = CDbl(KISKTUTAR.Text)
                Dim Hİ As Double = CDbl(IT.Text)
                Bİskonto.Text = T + Hİ
            End If
            If CDbl(IT.Text) = 0 Or IT.Text = "0,00" Then
                Dim T As Double = CDbl(KISKTUTAR.Text)
                Dim Hİ As Double = CDbl(IT.Text)
                Bİskonto.Text = T + Hİ
            End If
        End If

        If Bİskonto.Text = 0 Or Bİskonto.Text = "0,00" Then

            ' The net is taken from the on-screen total before the total is read again from the
            ' database.
            BNetToplam.Text = CDbl(BToplam.Text) - CDbl(Bİskonto.Text)
            BNetToplam.Text = CSng(BNetToplam.Text).ToString("N2")

            Dim bagGun As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' Totals are summed from the saved lines of this document number. If no line matches,
            ' SUM gives DBNull, its text is empty and CDbl throws.
            Dim VeriOku As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFISH where HBelgeNo=?", bagGun)
            VeriOku.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            bagGun.Open()
            Dim OkunanVeri2 As DataTable = New DataTable
            VeriOku.Fill(OkunanVeri2)
            bagGun.Close()

            Dim Tutar As Double = 0.0
            Tutar = CDbl(OkunanVeri2.Rows(0).ItemArray(0).ToString)
            BToplam.Text = Tutar


            Dim VeriOku7 As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SFISH where HBelgeNo=?", bagGun)
            VeriOku7.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            bagGun.Open()
            Dim OkunanVeri3 As DataTable = New DataTable
            VeriOku7.Fill(OkunanVeri3)
            bagGun.Close()

            Dim HKDV As Double = 0.0
            HKDV = CDbl(OkunanVeri3.Rows(0).ItemArray(0).ToString)
            BYekün.Text = HKDV
            ' VAT is the VAT-inclusive sum minus the net sum.
            BKDV.Text = CDbl(BYekün.Text) - CDbl(BToplam.Text)

        End If

        If Bİskonto.Text > 0 Then

            Dim bagGun As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim VeriOku As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFISH where HBelgeNo=?", bagGun)
            VeriOku.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            bagGun.Open()
            Dim OkunanVeri2 As DataTable = New DataTable
            VeriOku.Fill(OkunanVeri2)
            bagGun.Close()

            Dim Tutar As Double = 0.0
            Tutar = CDbl(OkunanVeri2.Rows(0).ItemArray(0).ToString)
            BToplam.Text = Tutar

            Dim VeriOku7 As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SFISH where HBelgeNo=?", bagGun)
            VeriOku7.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            bagGun.Open()
            Dim OkunanVeri3 As DataTable = New DataTable
            VeriOku7.Fill(OkunanVeri3)
            bagGun.Close()

            Dim HKDV As Double = 0.0
            HKDV = CDbl(OkunanVeri3.Rows(0).ItemArray(0).ToString)
            BYekün.Text = HKDV

            BKDV.Text = CDbl(BYekün.Text) - CDbl(BToplam.Text)
            ' Here the total is read again before the discount is taken off, so the net uses the
            ' stored sum.
            BNetToplam.Text = CDbl(BToplam.Text) - CDbl(Bİskonto.Text)
            BNetToplam.Text = CSng(BNetToplam.Text).ToString("N2")
            If CDbl(KISKTUTAR.Text) = 0 Then
                Dim S_TUTAR, S_ISK, S_KDV, S_NETTOPLAM, ORAN, SMT As Double

                S_TUTAR = CDbl(BToplam.Text)
                S_ISK = CDbl(Bİskonto.Text)
                S_KDV = CDbl(BKDV.Text)
                S_NETTOPLAM = CDbl(BNetToplam.Text)

                ' VAT is scaled to the discounted net by the old VAT-to-total ratio. For example,
                ' a total of 1000, VAT of 180 and a discount of 100 give a net of 900. The ratio
                ' is 0.18, so VAT is 162 and the grand total is 1062.
                ORAN = (S_KDV / S_TUTAR)
                S_KDV = S_NETTOPLAM * ORAN
                SMT = S_NETTOPLAM + S_KDV
                BKDV.Text = S_KDV
                BYekün.Text = SMT
                Bİskonto.Text = CSng(Bİskonto.Text).ToString("N2")

            End If
            If CDbl(KISKTUTAR.Text) > 0 Then
                Dim S_ISK, S_KDV, S_NETTOPLAM, ORAN, SMT As Double

                S_ISK = CDbl(Bİskonto.Text)
                S_KDV = CDbl(BKDV.Text)
                S_NETTOPLAM = CDbl(BNetToplam.Text)

                ORAN = (S_KDV / S_NETTOPLAM)
                S_KDV = S_NETTOPLAM * ORAN
                SMT = S_NETTOPLAM + S_KDV
                BKDV.Text = S_KDV
                BYekün.Text = SMT
                Bİskonto.Text = CSng(Bİskonto.Text).ToString("N2")
            End If

        End If
    End Sub

    Private Sub IT_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles IT.MouseClick
        IT.SelectAll()
    End Sub

    Private Sub I_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles I.KeyDown
        If e.KeyValue = 13 Then
            IT.Select()
        End If

    End Sub

    Private Sub I_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles I.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) And Not e.KeyChar = "," Then
            e.Handled = True
        End If
    End Sub

    Private Sub I_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles I.Leave
    End Sub

    Private Sub I_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles I.MouseClick
        I.SelectAll()
    End Sub

    Private Sub BAçıklama1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BAçıklama1.KeyDown
        If e.KeyValue = 13 Then
            BAçıklama2.Select()
        End If
    End Sub

    Private Sub IT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IT.TextChanged

    End Sub

    Private Sub HStokKodu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HStokKodu.TextChanged

    End Sub
End Class
