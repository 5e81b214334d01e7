' Edits a stored purchase invoice in DATA.mdb, where AFATURAB holds the header, AFATURAH the
' lines, CARI the accounts, and FIS_CARI and FIS_STOK the ledger and stock movements tied to the
' document. Loading reads the header named in BBelgeNo into the form, binds the lines to dg1 and
' works out VAT per rate. Setting the account code and the grand total during that load runs their
' TextChanged handlers, which fill the account fields and the total in words. The form's text
' boxes carry the shared state: BBelgeNo keys each invoice query, and EKLE's caption chooses
' between adding and changing a line. Each EKLE click writes one line, then recomputes the totals
' from the stored lines and pushes them into the header, the ledger rows and the stock movements,
' in that order.
Imports System.Data.OleDb

Partial Public Class AfaturaDegistir
    Inherits System.Windows.Forms.Form

    Private d As Integer

    ''' <summary>
    ''' Loads the purchase invoice named in BBelgeNo (set by the list before Show): the header from
    ''' AFATURAB by column position, the lines from AFATURAH, and the VAT per rate from the lines.
    ''' </summary>
    Private Sub AFatura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The ? placeholders are positional in OleDb, so each query here binds its values in the
        ' order AddWithValue is called, and the parameter names given elsewhere play no part in
        ' the match.
        Dim adaptor As New OleDbDataAdapter("select * from AFATURAB where BBelgeNo=? ", baglanti)
        adaptor.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        Dim table As New DataTable
        adaptor.Fill(table)
        baglanti.Close()
        ' With no header row the method stops before reading the lines, so the grid, the line
        ' count and the per-rate VAT boxes are not filled.
        If table.Rows.Count = 0 Then
            MsgBox(BBelgeNo.Text & " Nolu fatura bulunamadı.")
            Exit Sub
        End If
        ' Header columns are read by position: 1 to 11 and 13 to 20 go to the boxes below, and
        ' column 12 is the date whose year fills BYıl further down.
        BÖdeme.Text = table.Rows(0).ItemArray(1).ToString
        BAçıklama.Text = table.Rows(0).ItemArray(2).ToString
        ' Assigning BCariKodu runs its TextChanged lookup, which fills title, address and tax fields.
        BCariKodu.Text = table.Rows(0).ItemArray(3).ToString
        ' Because the account lookup has already run on the line above, the title saved on the
        ' invoice then overwrites the one the lookup took from CARI.
        BÜnvan1.Text = table.Rows(0).ItemArray(4).ToString
        BAy.Text = table.Rows(0).ItemArray(5).ToString
        BGün.Text = table.Rows(0).ItemArray(6).ToString
        BToplam.Text = table.Rows(0).ItemArray(7).ToString
        BKDV.Text = table.Rows(0).ItemArray(8).ToString
        ' BYekün's TextChanged formats it and writes the amount in words into yyekün.
        BYekün.Text = table.Rows(0).ItemArray(9).ToString
        BAçıklama1.Text = table.Rows(0).ItemArray(10).ToString
        BAçıklama2.Text = table.Rows(0).ItemArray(11).ToString
        Bİskonto.Text = table.Rows(0).ItemArray(13).ToString
        BNetToplam.Text = table.Rows(0).ItemArray(14).ToString
        TVar.Text = table.Rows(0).ItemArray(15).ToString
        BTevkifat.Text = table.Rows(0).ItemArray(16).ToString
        P.Text = table.Rows(0).ItemArray(17).ToString
        PT.Text = table.Rows(0).ItemArray(18).ToString
        S.Text = table.Rows(0).ItemArray(19).ToString
        ST.Text = table.Rows(0).ItemArray(20).ToString

        ' The lines are bound to dg1 as a whole table, and EKLE_Click later counts the grid's rows
        ' to number new lines.
        Dim adaptordg1 As New OleDbDataAdapter("select * from AFATURAH where HBelgeNo=?", baglanti)
        adaptordg1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglanti.Open()
        Dim tabledg1 As New DataTable
        adaptordg1.Fill(tabledg1)
        dg1.DataSource = tabledg1
        baglanti.Close()
        ' SatırSayısı holds the line count.
        SatırSayısı.Text = tabledg1.Rows.Count
        ' Only the year is taken from the stored date; day and month come from the separate
        ' columns already copied into BGün and BAy.
        BYıl.Text = CDate(table.Rows(0).ItemArray(12)).Year
        ' BSaat shows the time the form was opened, not a time stored with the invoice.
        BSaat.Text = Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00")

        ' VAT per rate code: the line amounts at '01', '08' and '18' times the rate.
        Dim oranlar() As String = {"01", "08", "18"}
        Dim kutular() As TextBox = {BKdv1, BKdv8, BKdv18}
        ' Each rate code serves twice: as the filter value and, through CInt, as the percentage,
        ' so '08' gives 8.
        For k As Integer = 0 To 2
            Dim adaptork As New OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=? and HKDVOranı=? ", baglanti)
            adaptork.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            adaptork.SelectCommand.Parameters.AddWithValue("?", oranlar(k))
            baglanti.Open()
            Dim tablek As New DataTable
            adaptork.Fill(tablek)
            baglanti.Close()
            Dim kdv As Double = 0
            ' SUM over no matching lines yields one row holding DBNull, whose text is empty, so a
            ' rate without lines shows 0. For example, lines totalling 250 at '18' give 250 * 18 /
            ' 100 = 45.
            If tablek.Rows(0).ItemArray(0).ToString <> "" Then
                kdv = CDbl(tablek.Rows(0).ItemArray(0).ToString) * CInt(oranlar(k)) / 100
            End If
            kutular(k).Text = kdv.ToString("N2")
        Next
    End Sub

    ''' <summary>
    ''' Looks up the account by its code in CARI and copies its columns by position into the header
    ''' boxes; on a match focus moves on to the line's stock code box.
    ''' </summary>
    Private Sub BCariKodu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCariKodu.TextChanged
        Dim bak1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim veritable1 As DataTable
        Dim ver As OleDbDataAdapter
        Dim Satır As Double
        ver = New OleDbDataAdapter("select * from CARI where CariKOdu=? ", bak1)
        ver.SelectCommand.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)
        bak1.Open()
        veritable1 = New DataTable
        ver.Fill(veritable1)
        bak1.Close()
        Satır = veritable1.Rows.Count
        ' When no account matches while the code box has focus, nothing happens, so a code can be
        ' typed. Otherwise the header fields are cleared and focus returns to the code box.
        If Satır = 0 Or Satır = -1 Then
            If BCariKodu.Focused Then Exit Sub
            MsgBox(BCariKodu.Text & " Kodlu cari kart bulunamadı.")
            BCariKodu.Text = "" : BÜnvan1.Text = "" : Bünvan2.Text = "" : BAdres1.Text = "" : BAdres2.Text = ""
            Bİlçe.Text = "" : Bİl.Text = "" : BVergiDairesi.Text = "" : BVergiNumarası.Text = "" : BUygulanacakFiyat.Text = ""
            BCariKodu.Select()
        Else
            ' CARI columns are taken by position: 0 to 4, 6, 7, 10 to 12, and 16 for the due-day
            ' count.
            BCariKodu.Text = veritable1.Rows(0).ItemArray(0).ToString
            BÜnvan1.Text = veritable1.Rows(0).ItemArray(1).ToString
            Bünvan2.Text = veritable1.Rows(0).ItemArray(2).ToString
            BAdres1.Text = veritable1.Rows(0).ItemArray(3).ToString
            BAdres2.Text = veritable1.Rows(0).ItemArray(4).ToString
            Bİlçe.Text = veritable1.Rows(0).ItemArray(6).ToString
            Bİl.Text = veritable1.Rows(0).ItemArray(7).ToString
            BVergiDairesi.Text = veritable1.Rows(0).ItemArray(10).ToString
            BVergiNumarası.Text = veritable1.Rows(0).ItemArray(11).ToString
            BUygulanacakFiyat.Text = veritable1.Rows(0).ItemArray(12).ToString
            BVadeGün.Text = veritable1.Rows(0).ItemArray(16).ToString
            HStokKodu.Select()
        End If
    End Sub

    ''' <summary>
    ''' Reformats the grand total to two decimals, then splits the formatted text into a whole part
    ''' and a two-digit kuruş part, and passes each to AFisDegistir.çevir to build the text for
    ''' yyekün.
    ''' </summary>
    Private Sub BYekün_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BYekün.TextChanged
        ' CType parses and ToString("N2") formats with the current culture, so the digit positions
        ' used below assume one-character group and decimal separators, as in "1.234,50".
        BYekün.Text = CType(BYekün.Text, Double).ToString("N2")
        'yyekün'ü yazıya çevir
        Dim dd As String = BYekün.Text
        Dim dTLxxxx As String
        Dim dKRxxxx As String
        dTLxxxx = "0" : dKRxxxx = "0"
        ' Each comparison of dd with a number converts the formatted text back to a Double, so the
        ' branches choose the length of the whole part by magnitude.
        If dd = 0 Then
            dTLxxxx = "0"
        End If

        If dd < 10 And dd > 0 Then
            dTLxxxx = Mid(dd, 1, 1)
        End If
        ' For "45,60" this branch takes "45"; for "456,78" the next branch takes "456".
        If dd < 100 And dd >= 10 Then
            dTLxxxx = Mid(dd, 1, 2)
        End If
        If dd < 1000 And dd >= 100 Then
            dTLxxxx = Mid(dd, 1, 3)
        End If
        ' Here a group separator sits at position 2: "1.234,50" gives "1" & "234" = "1234".
        If dd < 10000 And dd >= 1000 Then
            dTLxxxx = Mid(dd, 1, 1) & Mid(dd, 3, 3)
        End If
        If dd < 100000 And dd >= 10000 Then
            ' "12.345,67" gives "12" & "345" = "12345". Amounts below zero match no branch, so
            ' both parts stay "0". Amounts of 100000 and above take the whole part.
            dTLxxxx = Mid(dd, 1, 2) & Mid(dd, 4, 3)
        End If
        If dd >= 100000 Then
            ' From 100000 up the separators move with each digit group, so the whole part comes
            ' from the number itself rather than from positions: 123456,78 gives "123456".
            dTLxxxx = Math.Truncate(CDbl(dd)).ToString("0")
        End If

        ' KRKRKRKRKRKRKRKRKRKRKRKRKRKKRKRKRKRKRKRKRKRKRKRKRKRKR

        If dd = 0 Then
            dKRxxxx = "0"
        End If

        ' The kuruş digits start right after the decimal separator, whose position grows with the
        ' whole part: "7,25" gives "25" from position 3, and "1.234,50" gives "50" from position
        ' 7.
        If dd < 10 And dd > 0 Then
            dKRxxxx = Mid(dd, 3, 2)
        End If
        If dd < 100 And dd >= 10 Then
            dKRxxxx = Mid(dd, 4, 2)
        End If
        If dd < 1000 And dd >= 100 Then
            dKRxxxx = Mid(dd, 5, 2)
        End If
        If dd < 10000 And dd >= 1000 Then
            dKRxxxx = Mid(dd, 7, 2)
        End If
        If dd < 100000 And dd >= 10000 Then
            dKRxxxx = Mid(dd, 8, 2)
        End If
        ' N2 output always ends in two decimal digits, so the last two characters are the kuruş
        ' part, as "123.456,78" gives "78".
        If dd >= 100000 Then
            dKRxxxx = Mid(dd, Len(dd) - 1, 2)
        End If
        ' An amount of exactly zero, or below zero, sends "0" for both parts.
        yyekün.Text = AFisDegistir.çevir(dTLxxxx) & "TL " & AFisDegistir.çevir(dKRxxxx) & "Kr"
    End Sub

    ''' <summary>
    ''' Saves the line entry boxes as a new line or over the selected line, depending on the button
    ''' caption, then recomputes the totals from the stored lines and writes them to AFATURAB,
    ''' FIS_CARI and FIS_STOK.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        ' The next line number follows the lines the grid shows.
        SatırSayısı.Text = dg1.Rows.Count
        ' SatırSayısı.Text is compared as a number, so in either mode nothing is written once the
        ' grid shows 20 rows.
        If SatırSayısı.Text >= 20 Then
            MsgBox("Belge En fazla 20 Satırdan Oluşabilir") : HStokKodu.Select()
        Else

            Dim msjBxRslt As Microsoft.VisualBasic.MsgBoxResult
            ' The caption is the mode switch: "+ EKLE" adds a line and "= DEĞİŞTİR" overwrites the
            ' line numbered in HHSatırno; after a save this handler sets it back to "+ EKLE". Each
            ' mode asks twice, and No at either prompt ends the click without writing.
            If EKLE.Text = "+ EKLE" Then : msjBxRslt = MsgBox("Satır EKLE işlemi yapılsınmı?", MsgBoxStyle.YesNo)
            End If
            If EKLE.Text = "= DEĞİŞTİR" Then : msjBxRslt = MsgBox("Satır DEĞİŞTİR işlemi yapılsınmı?", MsgBoxStyle.YesNo)
            End If
            If msjBxRslt = MsgBoxResult.No Then
            Else
                If EKLE.Text = "+ EKLE" Then : msjBxRslt = MsgBox("Tekrar : Satır EKLE işlemi yapılsınmı?", MsgBoxStyle.YesNo)
                End If
                If EKLE.Text = "= DEĞİŞTİR" Then : msjBxRslt = MsgBox("Tekrar : Satır DEĞİŞTİR işlemi yapılsınmı?", MsgBoxStyle.YesNo)
                End If
                If msjBxRslt = MsgBoxResult.No Then
                Else
                    ' The checks run in order and stop at the first that fails, putting focus on
                    ' the box to correct.
                    If BCariKodu.Text = "" Then
                        MsgBox("Cari Kodu Seçiniz.") : BCariKodu.Select()
                    ElseIf CDbl(HTutar.Text) = 0 Then
                        MsgBox("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.") : HStokKodu.Select()
                    ElseIf BBelgeNo.Text = "0" Or BBelgeNo.Text = "" Then
                        MsgBox("Dikkat.Belge numarasını kontrol ediniz.") : HStokKodu.Select()
                    Else
                        ' The VAT-inclusive line amount comes from arithmetic on the box texts,
                        ' which converts them to numbers: an amount of 200 at rate 18 gives 200 *
                        ' 0.18 + 200 = 236.
                        Dim HkdvliTutar As String = HTutar.Text * (HKdvOranı.Text / 100) + HTutar.Text
                        If EKLE.Text = "+ EKLE" Then : SatırSayısı.Text = SatırSayısı.Text + 1
                            ' After a deleted line the count lags behind the numbers still on the
                            ' invoice: the new line then follows the highest of them, so that no
                            ' two lines share the number that DEĞİŞTİR and SİL go by.
                            Dim bakno As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
                            Dim verno As New OleDbDataAdapter("SELECT MAX (HSatırNo) FROM AFATURAH where HBelgeNo=?", bakno)
                            verno.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
                            bakno.Open()
                            Dim tableno As New DataTable
                            verno.Fill(tableno)
                            bakno.Close()
                            If tableno.Rows(0).ItemArray(0).ToString <> "" Then SatırSayısı.Text = tableno.Rows(0).ItemArray(0) + 1
                        End If
                        Dim bak As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
                        Dim komut As New OleDbCommand
                        bak.Open()
                        komut.Connection = bak

                        If EKLE.Text = "+ EKLE" Then
                            ' The four discount columns are written as '0' on each new line.
                            komut.CommandText = "insert into AFATURAH ( [HBelgeNo], [HStokKodu], [HStokAdı], [HKdvOranı], [HBirim], [HMiktar], [HFiyat], [HTutar],[HkdvliTutar],[HSatırNo],[Hİsk1],[Hİsk2],[Hİsk3],[HİskTutar]) VALUES (?,?,?,?,?,?,?,?,?,?,'0','0','0','0')"
                            komut.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
                            komut.Parameters.AddWithValue("@HStokKodu", HStokKodu.Text)
                            komut.Parameters.AddWithValue("@HStokAdi", HStokAdı.Text)
                            komut.Parameters.AddWithValue("@HKdvOrani", HKdvOranı.Text)
                            komut.Parameters.AddWithValue("@HBirim", HBirim.Text)
                            komut.Parameters.AddWithValue("@HMiktar", HMiktar.Text)
                            komut.Parameters.AddWithValue("@HFiyat", HFiyat.Text)
                            komut.Parameters.AddWithValue("@HTutar", HTutar.Text)
                            komut.Parameters.AddWithValue("@HkdvliTutar", HkdvliTutar)
                            komut.Parameters.AddWithValue("@HSatirNo", SatırSayısı.Text)
                        End If

                        If EKLE.Text = "= DEĞİŞTİR" Then
                            ' The WHERE placeholders come last, so HHSatırno and BBelgeNo are
                            ' added after the eight SET values.
                            komut.CommandText = "UPDATE AFATURAH SET [HStokKodu]=?, [HStokAdı]=?, [HKdvOranı]=?, [HBirim]=?, [HMiktar]=?, [HFiyat]=?, [HTutar]=?,[HkdvliTutar]=? where HSatırno= ? and HBelgeNo= ?"
                            komut.Parameters.AddWithValue("@HStokKodu", HStokKodu.Text)
                            komut.Parameters.AddWithValue("@HStokAdi", HStokAdı.Text)
                            komut.Parameters.AddWithValue("@HKdvOrani", HKdvOranı.Text)
                            komut.Parameters.AddWithValue("@HBirim", HBirim.Text)
                            komut.Parameters.AddWithValue("@HMiktar", HMiktar.Text)
                            komut.Parameters.AddWithValue("@HFiyat", HFiyat.Text)
                            komut.Parameters.AddWithValue("@HTutar", HTutar.Text)
                            komut.Parameters.AddWithValue("@HkdvliTutar", HkdvliTutar)
                            komut.Parameters.AddWithValue("@HSatirno", HHSatırno.Text)
                            komut.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
                        End If
                        komut.ExecuteNonQuery()
                        bak.Close()

                        Dim bak1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
                        Dim veritable As DataTable
                        Dim ver As OleDbDataAdapter
                        ver = New OleDbDataAdapter("select * from AFATURAH where HBelgeNo=?", bak1)
                        ver.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
                        bak1.Open()
                        veritable = New DataTable
                        ver.Fill(veritable)
                        ' The grid is reloaded from the table so it shows the write just made, and
                        ' its row count decides whether the totals are recomputed.
                        dg1.DataSource = veritable
                        bak1.Close()
                        Dim Satır As Double = dg1.Rows.Count
                        If Satır = 0 Or Satır = -1 Then
                            MsgBox("satır boş")
                        Else
                            ' Toplamı bulalım..
                            Dim ver1 As OleDbDataAdapter : Dim veritable1 As DataTable
                            ' Totals are recomputed from the stored lines of the invoice rather
                            ' than adjusted by the line just written, so a changed line replaces
                            ' its old figures in them.
                            ver1 = New OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=?  ", bak1)
                            ver1.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
                            bak1.Open()
                            veritable1 = New DataTable
                            ver1.Fill(veritable1)
                            bak1.Close()
                            Dim d As Double = 0
                            d = veritable1.Rows(0).ItemArray(0).ToString
                            BToplam.Text = d
                            BToplam.Text = CType(BToplam.Text, Double).ToString("N2")
                            ' İsk Toplamını bulalım..
                            Dim ver5 As OleDbDataAdapter : Dim veritable5 As DataTable
                            ver5 = New OleDbDataAdapter("SELECT SUM (HİskTutar) FROM AFATURAH where HBelgeNo=?  ", bak1)
                            ver5.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
                            bak1.Open()
                            veritable5 = New DataTable
                            ver5.Fill(veritable5)
                            bak1.Close()
                            Dim d1 As Double = 0
                            d1 = veritable5.Rows(0).ItemArray(0).ToString
                            ' Purchase lines carry no discount (d1 is 0): Bİskonto keeps the
                            ' invoice's discount from the header, as afaturaEkle saved it.
                            Bİskonto.Text = CType(Bİskonto.Text, Double).ToString("N2")
                            ' Net Toplamını bulalım..
                            BNetToplam.Text = BToplam.Text - Bİskonto.Text
                            BNetToplam.Text = CType(BNetToplam.Text, Double).ToString("N2")
                            'kdvli toplamı bulalım : BYEKÜN .
                            Dim ver7 As OleDbDataAdapter : Dim veritable7 As DataTable
                            ver7 = New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM AFATURAH where HBelgeNo=?  ", bak1)
                            ver7.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
                            bak1.Open()
                            veritable7 = New DataTable
                            ver7.Fill(veritable7)
                            bak1.Close()
                            ' With a line total of 1000, a discount of 100 and VAT-inclusive lines
                            ' summing to 1180, BYekün becomes 1180 * 900 / 1000 = 1062.
                            Dim d4 As Double = 0
                            d4 = veritable7.Rows(0).ItemArray(0).ToString
                            ' This is set before BKDV is computed below. When the TextChanged
                            ' handler is attached, it reformats the value and fills yyekün in
                            ' words. With a discount the VAT shrinks with the net, as afaturaEkle
                            ' works it out: the total is the net plus that VAT.
                            BYekün.Text = d4 * BNetToplam.Text / BToplam.Text
                            ' KDV 1 .
                            Dim ver2 As OleDbDataAdapter : Dim veritable2 As DataTable
                            ' These per-rate figures apply the rate to the undiscounted line sums,
                            ' so unlike BYekün they are not scaled by the discount; an empty SUM
                            ' leaves the box at 0.
                            ver2 = New OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=? and HKDVOranı='01' ", bak1)
                            ver2.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
                            bak1.Open()
                            veritable2 = New DataTable
                            ver2.Fill(veritable2)
                            bak1.Close()

                            Dim d1x As Double = 0
                            If veritable2.Rows(0).ItemArray(0).ToString = "" Then
                            Else : d1x = veritable2.Rows(0).ItemArray(0).ToString * 0.01
                            End If
                            BKdv1.Text = d1x
                            BKdv1.Text = CType(BKdv1.Text, Double).ToString("N2")
                            ' KDV 8 .
                            Dim ver42 As OleDbDataAdapter : Dim veritable42 As DataTable
                            ver42 = New OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=? and HKDVOranı='08' ", bak1)
                            ver42.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
                            bak1.Open()
                            veritable42 = New DataTable
                            ver42.Fill(veritable42)
                            bak1.Close()
                            Dim d42 As String = 0
                            If veritable42.Rows(0).ItemArray(0).ToString = "" Then
                            Else : d42 = veritable42.Rows(0).ItemArray(0).ToString * 0.08
                            End If
                            BKdv8.Text = d42
                            BKdv8.Text = CType(BKdv8.Text, Double).ToString("N2")
                            ' KDV 18 .
                            Dim ver43 As OleDbDataAdapter : Dim veritable43 As DataTable
                            ver43 = New OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=? and HKDVOranı='18' ", bak1)
                            ver43.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
                            bak1.Open()
                            veritable43 = New DataTable
                            ver43.Fill(veritable43)
                            bak1.Close()
                            Dim d43 As String = 0
                            If veritable43.Rows(0).ItemArray(0).ToString = "" Then
                            Else : d43 = veritable43.Rows(0).ItemArray(0).ToString * 0.18
                            End If
                            BKdv18.Text = d43
                            BKdv18.Text = CType(BKdv18.Text, Double).ToString("N2")
                            'kdv
                            If Bİskonto.Text = "" Or Bİskonto.Text = "0" Then
                                BKDV.Text = BYekün.Text - BToplam.Text
                            Else
                                BKDV.Text = BYekün.Text - BNetToplam.Text
                            End If
                            BKDV.Text = CType(BKDV.Text, Double).ToString("N2")
                            'B Tablosunu güncelle.
                            Dim bak4 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
                            Dim komutb As New OleDbCommand
                            bak4.Open()
                            komutb.Connection = bak4
                            ' The header gets the recalculated figures, and BForm is emptied on
                            ' each save.
                            komutb.CommandText = "UPDATE AFATURAB SET [BToplam]=?, [BKDV]=?, [BYekün]=?, [BAçıklama1]=?, [BAçıklama2]=?, [Bİskonto]=?, [BNetToplam]=?, [BForm]='' where BBelgeNo= ?"
                            komutb.Parameters.AddWithValue("@BToplam", BToplam.Text)
                            komutb.Parameters.AddWithValue("@BKDV", BKDV.Text)
                            komutb.Parameters.AddWithValue("@BYekun", BYekün.Text)
                            komutb.Parameters.AddWithValue("@BAciklama1", BAçıklama1.Text)
                            komutb.Parameters.AddWithValue("@BAciklama2", BAçıklama2.Text)
                            komutb.Parameters.AddWithValue("@BIskonto", Bİskonto.Text)
                            komutb.Parameters.AddWithValue("@BNetToplam", BNetToplam.Text)
                            komutb.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)
                            komutb.ExecuteNonQuery()
                            bak4.Close()
                            '------ Fis_Cari tablosunu güncelle.
                            Dim komut9 As New OleDbCommand
                            bak4.Open()
                            komut9.Connection = bak4
                            ' Credit rows of this invoice get the VAT-inclusive total as credit,
                            ' and debit rows get it as debit.
                            komut9.CommandText = "UPDATE FIS_CARI SET [Alacak]=?, [Borç]='0' WHERE [BelgeTürü]='AFATURA' and [BelgeNo]=? and [Borç]=0"
                            komut9.Parameters.AddWithValue("@Alacak", BYekün.Text)
                            komut9.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
                            komut9.ExecuteNonQuery()
                            komut9.Parameters.Clear()
                            ' The first update leaves Borç at 0, so the rows it touched stay
                            ' outside this second update's Borç<>0 filter.
                            komut9.CommandText = "UPDATE FIS_CARI SET [Borç]=? WHERE [BelgeTürü]='AFATURA' and [BelgeNo]=? and [Borç]<>0"
                            komut9.Parameters.AddWithValue("@Borc", BYekün.Text)
                            komut9.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
                            komut9.ExecuteNonQuery()
                            bak4.Close()
                            '-----Fis_Stok tablosunu güncelle.
                            Dim bak7 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
                            Dim komut7 As New OleDbCommand
                            bak7.Open()
                            komut7.Connection = bak7
                            ' Every FIS_STOK row of this document with this stock code gets the
                            ' quantity, price and amount of the line just entered. Other lines'
                            ' stock rows are left as they are. As the rows carry no line number,
                            ' a changed line's code then gets its rows again below, one for each
                            ' line with that code.
                            komut7.CommandText = "UPDATE FIS_STOK SET [Giren]=?, [Alacak]=?, [Tutar]=? WHERE [BelgeTürü]='AFATURA' and [BelgeNo]=? and [StokKodu]=?"
                            komut7.Parameters.AddWithValue("@Giren", HMiktar.Text)
                            komut7.Parameters.AddWithValue("@Alacak", HFiyat.Text)
                            komut7.Parameters.AddWithValue("@Tutar", HTutar.Text)
                            komut7.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
                            komut7.Parameters.AddWithValue("@StokKodu", HStokKodu.Text)
                            ' A new line has no movement yet: it gets one, as afaturaEkle's save
                            ' writes them.
                            If EKLE.Text = "+ EKLE" Then
                                ' The INSERT lists Giren, Alacak, Tutar, BelgeNo and StokKodu
                                ' first because the five parameters added for the UPDATE are still
                                ' bound in that order, and the new parameters fill the remaining
                                ' placeholders. In add mode the UPDATE text is thus replaced
                                ' before it runs.
                                komut7.CommandText = "INSERT INTO FIS_STOK ( Giren, Alacak, Tutar, BelgeNo, StokKodu, StokAdı, FişNo, Tarih, Açıklama, BelgeTürü, Kdvli, CariKodu ) VALUES (?,?,?,?,?,?,?,?,?,'AFATURA',?,?)"
                                komut7.Parameters.AddWithValue("@StokAdi", HStokAdı.Text)
                                komut7.Parameters.AddWithValue("@FisNo", BBelgeNo.Text)
                                ' The date is stored as day.month.year text built from the header
                                ' boxes.
                                komut7.Parameters.AddWithValue("@Tarih", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
                                komut7.Parameters.AddWithValue("@Aciklama", BAçıklama.Text)
                                komut7.Parameters.AddWithValue("@Kdvli", HkdvliTutar)
                                komut7.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)
                            End If
                            komut7.ExecuteNonQuery()
                            If EKLE.Text = "= DEĞİŞTİR" Then
                                komut7.Parameters.Clear()
                                ' The delete and the INSERT ... SELECT that follows rebuild this
                                ' stock code's movements from the lines: one row per line carrying
                                ' the code, with quantity, price, amounts and name taken from
                                ' AFATURAH.
                                komut7.CommandText = "DELETE FROM FIS_STOK WHERE BelgeNo= ? and StokKodu= ? and BelgeTürü= 'AFATURA'"
                                komut7.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
                                komut7.Parameters.AddWithValue("@StokKodu", HStokKodu.Text)
                                komut7.ExecuteNonQuery()
                                komut7.Parameters.Clear()
                                ' Parameters follow placeholder order: date, description and
                                ' account code in the SELECT list, then the document number and
                                ' stock code of the WHERE.
                                komut7.CommandText = "INSERT INTO FIS_STOK ( Giren, Alacak, Tutar, BelgeNo, StokKodu, StokAdı, FişNo, Tarih, Açıklama, BelgeTürü, Kdvli, CariKodu ) SELECT HMiktar, HFiyat, HTutar, HBelgeNo, HStokKodu, HStokAdı, HBelgeNo, ?, ?, 'AFATURA', HKdvliTutar, ? FROM AFATURAH WHERE HBelgeNo=? AND HStokKodu=?"
                                komut7.Parameters.AddWithValue("@Tarih", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
                                komut7.Parameters.AddWithValue("@Aciklama", BAçıklama.Text)
                                komut7.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)
                                komut7.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
                                komut7.Parameters.AddWithValue("@HStokKodu", HStokKodu.Text)
                                komut7.ExecuteNonQuery()
                            End If
                            bak7.Close()
                            ' The line entry boxes are reset for the next line, and the button
                            ' goes back to add mode.
                            HStokKodu.Text = "" : HStokAdı.Text = "" : HKdvOranı.Text = "00" : HBirim.Text = "" : HMiktar.Text = "0" : HFiyat.Text = "0" : HTutar.Text = "0" : EKLE.Text = "+ EKLE"
                            MsgBox("Fatura kaydedildi.")
                            ' Once a line is saved, the document number, day, month and account
                            ' are locked, and the account search button is hidden.
                            BBelgeNo.ReadOnly = True : BGün.ReadOnly = True : BAy.ReadOnly = True : BCariKodu.ReadOnly = True : BCariKodu_Bul.Visible = False
                            HStokKodu.Select()

                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub P_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P.TextChanged
    End Sub

End Class
