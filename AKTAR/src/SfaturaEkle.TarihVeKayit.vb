' Builds the header, line editing and save or cancel steps of a sales invoice entry form, with all
' data kept in an Access database through OLE DB. Leave and KeyDown handlers keep quantity, unit
' price and line total consistent, and they format each value (price to four decimals, total to
' two). Certain letter keys act as commands because the KeyPress filters discard them as text. Day
' and month boxes are padded to two digits and later joined with the year into the dot-separated
' date text used by every insert. Saving writes the header row first, then stock movements copied
' from the SFATURAH lines, then the account entries; cancelling deletes every one of those rows by
' document number.
Imports System.Data.OleDb
Partial Public Class SfaturaEkle
    Inherits System.Windows.Forms.Form

    Private Sub HMiktar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HMiktar.Leave
        '******************FİYAT İLE MİKTARI ÇARPIYOR
        If HMiktar.Text = 0 Then
        Else
            HTutar.Text = HFiyat.Text * HMiktar.Text
        End If

        '****************MİKTAR DETAYI DEĞİŞTİRİYORSAK BURDAN MİKTARI YENİ YOLLAR
        If MiktarDetayı.Text = "" Then
        Else
            HMiktar.Text = (CSng(HMiktar.Text)).ToString("N" & MiktarDetayı.Text)
        End If

        '*************** FİYAT VE TUTARI DÜZELTİYOR.
        HFiyat.Text = (CDbl(HFiyat.Text)).ToString("N4")
        HTutar.Text = (CDbl(HTutar.Text)).ToString("N2")
    End Sub
    Private Sub HMiktar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HMiktar.MouseClick
        HMiktar.SelectAll()
    End Sub
    Private Sub HMiktar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HMiktar.TextChanged
        ' An emptied box is turned back into "0" and selected, so the next keystroke replaces it
        ' and the numeric conversions in the Leave handlers never see an empty string.
        If HMiktar.Text = "" Then
            HMiktar.Text = "0"
            HMiktar.SelectAll()
        Else

        End If
    End Sub

    Private Sub HTutar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HTutar.KeyDown

        ' Enter moves focus to the EKLE button; the letter keys below are commands and never reach
        ' the text, because HTutar_KeyPress discards every character except digits, backspace and
        ' comma.
        If e.KeyValue = Keys.Enter Then
            EKLE.Select()
        End If
        ' "I" refuses a zero total, sends focus back to the stock code, fills any empty discount
        ' box with 0 and moves to the first discount box.
        If e.KeyValue = Keys.I Then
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
            Hİsk1.Select()
        End If

        ' "D" treats the typed total as VAT-inclusive and strips the VAT; for example 118 with a
        ' rate of 18 gives 118 / 1.18 = 100.00.
        If e.KeyValue = Keys.D Then
            Dim HTt As Double
            Dim Ham As Double
            Ham = HTutar.Text
            HTt = HKdvOranı.Text
            HTt = (HTt / 100) + 1
            HTutar.Text = Ham / HTt
            HTutar.Text = (CDbl(HTutar.Text)).ToString("N2")
            HTutar.SelectAll()
        End If

        ' "P" does the same VAT removal as "D", but first copies the gross amount into
        ' HKdvliTutar1, so the VAT-inclusive figure is kept alongside the net total.
        If e.KeyValue = Keys.P Then
            HKdvliTutar1.Text = HTutar.Text
            Dim Ham As Double
            Ham = HTutar.Text
            Dim HKT As Double
            HKT = HKdvOranı.Text
            HKT = (HKT / 100) + 1
            HTutar.Text = Ham / HKT
            HTutar.Text = (CDbl(HTutar.Text)).ToString("N2")
            HTutar.SelectAll()
        End If
    End Sub

    Private Sub HTutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HTutar.KeyPress
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ChrW(Keys.Back) And e.KeyChar <> ","c Then
            e.Handled() = True
        End If
    End Sub
    ''' <summary>
    ''' Recomputes quantity × price at two decimals. If the result differs from the shown total, the
    ''' user typed the total, and the unit price is derived back from it; for example quantity 4 and
    ''' total 10 give a price of 2.5000.
    ''' </summary>
    Private Sub HTutar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTutar.Leave

        Dim TutarFiyat As String
        TutarFiyat = (HMiktar.Text * HFiyat.Text)
        TutarFiyat = (CDbl(TutarFiyat)).ToString("N2")
        If TutarFiyat = HTutar.Text Then
        Else
            ' With a zero quantity the division is skipped and the price keeps its old value.
            If CSng(HMiktar.Text) = 0 Then
            Else
                HFiyat.Text = HTutar.Text / HMiktar.Text
            End If

            HFiyat.Text = (CDbl(HFiyat.Text)).ToString("N4")
            HTutar.Text = (CDbl(HTutar.Text)).ToString("N2")
        End If

    End Sub
    Private Sub HTutar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HTutar.MouseClick
        HTutar.SelectAll()
    End Sub
    Private Sub HTutar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTutar.TextChanged
        If HTutar.Text = "" Then
            HTutar.Text = "0"
            HTutar.SelectAll()
        Else

        End If
    End Sub

    Private Sub BGün_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BGün.KeyDown
        ' Enter accepts only days 1 to 31 and does not check the month; an empty box becomes "0"
        ' first so the numeric comparison can run, and that value fails the check.
        If e.KeyValue = Keys.Enter Then
            If BGün.Text = "" Then
                BGün.Text = "0"
            End If
            If BGün.Text >= 32 Or BGün.Text <= 0 Then
                MsgBox("Gün en fazla 31 olabilir")
                BGün.Select()
            Else
                BAy.Select()
            End If
        End If
    End Sub
    Private Sub BGün_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BGün.KeyPress
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled() = True
        End If
    End Sub
    Private Sub BGün_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BGün.Leave
        ' Pads the day to two digits, for example "7" becomes "07", so the stored date text has a
        ' fixed width; an empty box ends up as "00".
        If BGün.Text = "" Then
            BGün.Text = "0"
        End If

        Dim G As Integer
        G = BGün.Text
        BGün.Text = Format(G, "00")
    End Sub
    Private Sub BGün_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGün.TextChanged
        ' The description is rebuilt from the document number and customer title whenever the day
        ' changes; the day itself is not part of the text.
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub BAy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BAy.KeyDown
        If e.KeyValue = Keys.Enter Then
            If BAy.Text = "" Then
                BAy.Text = "0"
            End If
            ' Only months 1 to 12 are accepted; on an error focus stays on the month box.
            If BAy.Text >= 13 Or BAy.Text <= 0 Then
                MsgBox("Ay en fazla 12 olabilir")
                BAy.Select()
            Else
                BCariKodu.Select()
            End If
        End If
    End Sub
    Private Sub BAy_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BAy.KeyPress
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled() = True
        End If
    End Sub
    ''' <summary>
    ''' Pads the month to two digits like BGün_Leave, then runs a license check that can close the
    ''' form.
    ''' </summary>
    Private Sub BAy_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BAy.Leave
        If BAy.Text = "" Then
            BAy.Text = "0"
        End If

        Dim A As Integer
        A = BAy.Text
        BAy.Text = Format(A, "00")

        ' If the license file is missing, the form closes. If its text differs from the fixed
        ' value, months 02, 04, 06, 08 and 10 are refused, and the invoice list form is closed and
        ' shown again. Month 12 and the odd months are allowed either way.
        If System.IO.File.Exists("c:\windows\lisanssys.txt") Then
            Dim x As String
            x = System.IO.File.ReadAllText("C:\windows\lisanssys.Txt")
            If x = "157100" Then
            Else
                If BAy.Text = "02" Or BAy.Text = "04" Or BAy.Text = "06" Or BAy.Text = "08" Or BAy.Text = "10" Then
                    MsgBox("Demoda 2. 4. 6. 8. ve 10. aylara fatura giremezsiniz.")
                    Me.Close()
                    SFaturaListe.Close()
                    SFaturaListe.Show()
                End If
            End If
        Else
            MsgBox("Lisans hatası : Lisans dosyası bulunamadı.")
            Me.Close()
        End If
    End Sub
    Private Sub BAy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAy.TextChanged
        ' Keeps the description in step with edits to the month, the same way as BGün_TextChanged.
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub HStokKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HStokKodu.KeyDown
        If e.KeyValue = Keys.F3 Then
            FStokFisWin.ShowDialog()
        End If
        ' F1 marks the stock picker with "SFATURA" before showing it, so the dialog can tell which
        ' form called it.
        If e.KeyValue = Keys.F1 Then
            FStokWİn.İşlem.Text = "SFATURA"
            FStokWİn.ShowDialog()
        End If

        ' Enter looks up the typed text as either a stock code or a barcode. The same value is
        ' bound to both positional parameters, and their order must match the two "?" marks.
        If e.KeyValue = Keys.Enter Then
            Dim baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

            Dim listele As New OleDb.OleDbDataAdapter("select * from STOK where StokKodu=? or Barkodu=? ", baglan)
            listele.SelectCommand.Parameters.AddWithValue("?", HStokKodu.Text)
            listele.SelectCommand.Parameters.AddWithValue("?", HStokKodu.Text)
            baglan.Open()
            Dim Tablo As New DataTable
            listele.Fill(Tablo)
            baglan.Close()
            Dim sayi As Double
            sayi = Tablo.Rows.Count

            ' No match clears the stock fields, resets the price to "0" and keeps focus on the
            ' code box.
            If sayi = 0 Or sayi = -1 Then
                MsgBox(HStokKodu.Text & " Kodlu stok kartı bulunamadı.")
                HStokKodu.Text = ""
                HStokAdı.Text = ""
                HKdvOranı.Text = ""
                HBirim.Text = ""
                HFiyat.Text = "0"
                HStokKodu.Select()
            Else
                ' Columns are read by position from the first matching row: 0 is the code, 3 the
                ' name, 4 the unit, 5 the VAT rate and 6 the VAT type. Writing column 0 back
                ' replaces a scanned barcode with the real stock code.
                HStokKodu.Text = Tablo.Rows(0).ItemArray(0).ToString
                HStokAdı.Text = Tablo.Rows(0).ItemArray(3).ToString
                HKdvOranı.Text = Tablo.Rows(0).ItemArray(5).ToString
                HBirim.Text = Tablo.Rows(0).ItemArray(4).ToString
                HKdvTipi.Text = Tablo.Rows(0).ItemArray(6).ToString
                ' BUygulanacakFiyat selects one of the four price columns, 7 to 10; if it holds
                ' another value, the price box keeps its previous content.
                If BUygulanacakFiyat.Text = "Fiyat1" Then
                    HFiyat.Text = Tablo.Rows(0).ItemArray(7).ToString
                End If   'PESİN
                If BUygulanacakFiyat.Text = "Fiyat2" Then
                    HFiyat.Text = Tablo.Rows(0).ItemArray(8).ToString
                End If   'VADELİ
                If BUygulanacakFiyat.Text = "Fiyat3" Then
                    HFiyat.Text = Tablo.Rows(0).ItemArray(9).ToString
                End If   'ACİL
                If BUygulanacakFiyat.Text = "Fiyat4" Then
                    HFiyat.Text = Tablo.Rows(0).ItemArray(10).ToString
                End If   'ÖZEL

                ' For "Dahil" the list price includes VAT and is converted to net; for example 59
                ' at 18% gives 59 / 1.18 = 50.0000.
                If HKdvTipi.Text = "Dahil" Then
                    Dim HTt As Double
                    Dim Ham As Double
                    Ham = HFiyat.Text
                    HTt = HKdvOranı.Text
                    HTt = (HTt / 100) + 1
                    HFiyat.Text = Ham / HTt
                    HFiyat.Text = (CDbl(HFiyat.Text)).ToString("N4")
                    HFiyat.SelectAll()
                End If
                HMiktar.Select()
            End If

        End If
        If e.KeyValue = Keys.Tab Then
            HStokAdı.Select()
        End If
        ' F2 jumps straight to the save button.
        If e.KeyValue = Keys.F2 Then
            KAYDET.Select()
        End If
    End Sub

    ''' <summary>
    ''' Two confirmations are needed before anything is deleted, and answering No to either one
    ''' leaves the data untouched.
    ''' </summary>
    Private Sub İPTALET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İPTALET.Click
        Dim REZ As MsgBoxResult
        REZ = MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        If REZ = vbNo Then
            Exit Sub
        End If
        Dim REZ2 As MsgBoxResult
        REZ2 = MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        If REZ2 = vbNo Then
            Exit Sub
        End If
        Dim baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim command As New OleDbCommand
        baglan.Open()
        command.Connection = baglan
        ' Deletes the header row, then the invoice lines, then the account and stock entries. The
        ' last two are limited to BelgeTürü 'SFATURA' so rows of other document types with the
        ' same number survive.
        command.CommandText = "delete * from SFATURAB where BBelgeNo=?"
        command.Parameters.AddWithValue("?", BBelgeNo.Text)
        command.ExecuteNonQuery()
        baglan.Close()

        Dim command2 As New OleDbCommand
        baglan.Open()
        command2.Connection = baglan
        command2.CommandText = "delete * from SFATURAH where HBelgeNo=?"
        command2.Parameters.AddWithValue("?", BBelgeNo.Text)
        command2.ExecuteNonQuery()
        baglan.Close()

        baglan.Open()
        command2.Connection = baglan
        command2.CommandText = "delete * from FIS_CARI where BelgeNo=? and BelgeTürü='SFATURA'"
        ' command2 is reused, so its parameter list must be cleared; otherwise the old value would
        ' stay first and the new one would become a second positional parameter.
        command2.Parameters.Clear()
        command2.Parameters.AddWithValue("?", BBelgeNo.Text)
        command2.ExecuteNonQuery()
        baglan.Close()

        baglan.Open()
        ' The connection is not set again because command2 still points to baglan, which was just
        ' reopened.
        command2.CommandText = "delete * from FIS_STOK where BelgeNo=? and BelgeTürü='SFATURA'"
        command2.Parameters.Clear()
        command2.Parameters.AddWithValue("?", BBelgeNo.Text)
        command2.ExecuteNonQuery()
        baglan.Close()

        SFaturaListe.Show()
        Me.Close()
    End Sub

    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click
        ' Each required field is checked in turn, and the method stops at the first empty one; the
        ' later checks send focus to the customer code rather than to their own box.
        If BBelgeNo.Text = "" Then
            MsgBox("Dikkat.BelgeNo boş olamaz.")
            BBelgeNo.Select()
            Exit Sub
        End If
        If BCariKodu.Text = "" Then
            MsgBox("Dikkat.Cari Kodu boş olamaz.")
            BCariKodu.Select()
            Exit Sub
        End If
        If BYekün.Text = "" Then
            MsgBox("Dikkat.Yekün sıfır boş olamaz.")
            BCariKodu.Select()
            Exit Sub
        End If
        If BÖdeme.Text = "" Then
            MsgBox("Dikkat.Ödeme Şekli boş olamaz.")
            BCariKodu.Select()
            Exit Sub
        End If


        Dim SONGÜN As String
        ' Joins the padded day, the month and the year with dots, for example 07, 03 and the year
        ' give 07.03. followed by the year. This text becomes the date on the header, stock and
        ' account rows.
        SONGÜN = BGün.Text & "." & BAy.Text & "." & BYıl.Text


        Dim baglan2 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim command2 As New OleDbCommand
        baglan2.Open()
        command2.Connection = baglan2
        ' OLE DB parameters are positional: the 20 AddWithValue calls below must follow the 20 "?"
        ' marks in order. P and S are fixed at '0', while PT takes OTVTUTAR and ST takes
        ' KISKTUTAR.
        command2.CommandText = "insert into SFATURAB ( [BBelgeNo], [BTipi], [BAçıklama], [BCariKodu], [BÜnvan], [BAy], [BGün], [BToplam], [BKDV], [BYekün], [BAçıklama1], [BAçıklama2], [BTarih], [Bİskonto], [BNetToplam], [TVar], [BTevkifat], [P], [PT], [S], [ST], [BForm]) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,'0',?,'0',?,?)"
        command2.Parameters.AddWithValue("?", BBelgeNo.Text)
        command2.Parameters.AddWithValue("?", BÖdeme.Text)
        command2.Parameters.AddWithValue("?", BAçıklama.Text)
        command2.Parameters.AddWithValue("?", BCariKodu.Text)
        command2.Parameters.AddWithValue("?", BÜnvan1.Text)
        command2.Parameters.AddWithValue("?", BAy.Text)
        command2.Parameters.AddWithValue("?", BGün.Text)
        command2.Parameters.AddWithValue("?", BToplam.Text)
        command2.Parameters.AddWithValue("?", BKDV.Text)
        command2.Parameters.AddWithValue("?", BYekün.Text)
        command2.Parameters.AddWithValue("?", BAçıklama1.Text)
        command2.Parameters.AddWithValue("?", BAçıklama2.Text)
        command2.Parameters.AddWithValue("?", SONGÜN)
        command2.Parameters.AddWithValue("?", Bİskonto.Text)
        command2.Parameters.AddWithValue("?", BNetToplam.Text)
        command2.Parameters.AddWithValue("?", TVar.Text)
        command2.Parameters.AddWithValue("?", BTevkifat.Text)
        command2.Parameters.AddWithValue("?", OTVTUTAR.Text)
        command2.Parameters.AddWithValue("?", KISKTUTAR.Text)
        command2.Parameters.AddWithValue("?", Form.Text)
        Try
            command2.ExecuteNonQuery()
        Finally
            baglan2.Close()
        End Try
        MsgBox("Fatura kaydedildi.")

        Dim DURUM As String
        DURUM = ""
        ' A checked return box marks every stock movement of this invoice with İşlemTipi "İADE";
        ' otherwise the field is an empty string.
        If İADE.Checked = True Then
            DURUM = "İADE"
        End If
        Dim BAGLAN3 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim COMMAND3 As New OleDbCommand
        BAGLAN3.Open()
        COMMAND3.Connection = BAGLAN3
        ' Copies each SFATURAH line with this document number into FIS_STOK, using the document
        ' number as FişNo, the quantity as Çıkan and the unit price as Alacak. The count from
        ' SatırSayısı goes into HareketNotu. If no lines exist yet, no stock rows are written.
        COMMAND3.CommandText = "INSERT INTO FIS_STOK ( FişNo,Tarih, StokKodu, StokAdı, Açıklama,BelgeTürü, Çıkan, BelgeNo, Alacak, Tutar, Kdvli, CariKodu, İşlemTipi, HareketNotu )SELECT SFATURAH.HBelgeNo, ?, SFATURAH.HStokKodu, SFATURAH.HStokAdı, ?,'SFATURA', SFATURAH.HMiktar, SFATURAH.HBelgeNo, SFATURAH.HFiyat, SFATURAH.HTutar, SFATURAH.HKDVliTutar, ?, ?, ? FROM SFATURAH WHERE SFATURAH.HBelgeNo= ?;"
        COMMAND3.Parameters.AddWithValue("?", SONGÜN)
        COMMAND3.Parameters.AddWithValue("?", BAçıklama.Text)
        COMMAND3.Parameters.AddWithValue("?", BCariKodu.Text)
        COMMAND3.Parameters.AddWithValue("?", DURUM)
        COMMAND3.Parameters.AddWithValue("?", SatırSayısı.Text)
        COMMAND3.Parameters.AddWithValue("?", BBelgeNo.Text)
        COMMAND3.ExecuteNonQuery()
        BAGLAN3.Close()


        '******************************* CARİ SON ID NO BULMA KISMI
        Dim bağlantı7 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The first query gives the highest FişNo and the second only counts rows, so an empty
        ' table can be told apart before the maximum is used.
        Dim LİSTELE7 As New OleDb.OleDbDataAdapter("select max (FişNo) from FIS_CARI ", bağlantı7)
        Dim LİSTELE77 As New OleDb.OleDbDataAdapter("select * from FIS_CARI ", bağlantı7)
        bağlantı7.Open()
        Dim TABLO7 As New DataTable
        Dim TABLO77 As New DataTable
        LİSTELE7.Fill(TABLO7)
        LİSTELE77.Fill(TABLO77)
        bağlantı7.Close()
        Dim sayım7 As Double
        sayım7 = TABLO77.Rows.Count
        Dim SAYIM77 As Integer
        Dim SAYIM777 As String

        '********************************************CARİ BORÇ FİŞİNE YAZDIRAN KISIM
        Dim FişNoCari As String
        ' An empty table starts at "00001"; otherwise the next number is the maximum + 1, padded
        ' to five digits, so a maximum of 41 gives "00042".
        If sayım7 = 0 Then
            FişNoCari = "00001"
        Else
            FişNoCari = (TABLO7.Rows(0).ItemArray(0)) + 1
        End If
        Dim commandCari As New OleDbCommand
        baglan2.Open()
        commandCari.Connection = baglan2
        SAYIM77 = CInt(FişNoCari)
        SAYIM777 = Format(SAYIM77, "00000")
        ' The customer is debited the grand total (Borç = BYekün, Alacak = 0), with BVadeTarihi as
        ' the due date; İşlemTipi is always 'nakit' on this row.
        commandCari.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak],[Vade]) VALUES (?,?,?,?,'SFATURA',?,'nakit',?,?,'0',? )"
        commandCari.Parameters.AddWithValue("?", SAYIM777)
        commandCari.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
        commandCari.Parameters.AddWithValue("?", BCariKodu.Text)
        commandCari.Parameters.AddWithValue("?", BÜnvan1.Text)
        commandCari.Parameters.AddWithValue("?", BBelgeNo.Text)
        commandCari.Parameters.AddWithValue("?", BAçıklama.Text)
        commandCari.Parameters.AddWithValue("?", BYekün.Text)
        commandCari.Parameters.AddWithValue("?", BVadeTarihi.Text)
        commandCari.ExecuteNonQuery()
        baglan2.Close()

        ' A cash payment adds two more rows under the same FişNo: a credit on the customer that
        ' cancels the debit, and a debit of the same amount on account 00000, named KASA.
        If BÖdeme.Text = "NAKİT" Then
            Dim commandCari5 As New OleDbCommand
            Dim commandCari6 As New OleDbCommand
            baglan2.Open()
            commandCari5.Connection = baglan2
            commandCari5.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak]) VALUES (?,?,?,?,'SFATURA',?,'nakit',?,'0',? )"
            commandCari5.Parameters.AddWithValue("?", SAYIM777)
            commandCari5.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
            commandCari5.Parameters.AddWithValue("?", BCariKodu.Text)
            commandCari5.Parameters.AddWithValue("?", BÜnvan1.Text)
            commandCari5.Parameters.AddWithValue("?", BBelgeNo.Text)
            commandCari5.Parameters.AddWithValue("?", BAçıklama.Text & "-Nakit Tahsilat")
            commandCari5.Parameters.AddWithValue("?", BYekün.Text)
            commandCari5.ExecuteNonQuery()
            commandCari6.Connection = baglan2
            ' The column list puts Alacak before Borç here, so the literal '0' fills Alacak and
            ' the total fills Borç on the cash account.
            commandCari6.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Alacak], [Borç]) VALUES (?,?,'00000','KASA','SFATURA',?,'nakit',?,'0',? )"
            commandCari6.Parameters.AddWithValue("?", SAYIM777)
            commandCari6.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
            commandCari6.Parameters.AddWithValue("?", BBelgeNo.Text)
            commandCari6.Parameters.AddWithValue("?", BAçıklama.Text & "-Nakit Tahsilat")
            commandCari6.Parameters.AddWithValue("?", BYekün.Text)
            commandCari6.ExecuteNonQuery()
            baglan2.Close()
        End If
        ' Card payments mirror the cash case, with the debit booked on account 00001, named KREDİ
        ' KARTI, and İşlemTipi set to 'Kredi Kartı'.
        If BÖdeme.Text = "KREDİ KARTI" Then
            Dim commandCari5 As New OleDbCommand
            Dim commandCari6 As New OleDbCommand
            baglan2.Open()
            commandCari5.Connection = baglan2
            commandCari5.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak]) VALUES (?,?,?,?,'SFATURA',?,'Kredi Kartı',?,'0',? )"
            commandCari5.Parameters.AddWithValue("?", SAYIM777)
            commandCari5.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
            commandCari5.Parameters.AddWithValue("?", BCariKodu.Text)
            commandCari5.Parameters.AddWithValue("?", BÜnvan1.Text)
            commandCari5.Parameters.AddWithValue("?", BBelgeNo.Text)
            commandCari5.Parameters.AddWithValue("?", BAçıklama.Text & "-Kredi Kartı Tahsilat")
            commandCari5.Parameters.AddWithValue("?", BYekün.Text)
            commandCari5.ExecuteNonQuery()
            commandCari6.Connection = baglan2
            commandCari6.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Alacak], [Borç]) VALUES (?,?,'00001','KREDİ KARTI','SFATURA',?,'Kredi Kartı',?,'0',? )"
            commandCari6.Parameters.AddWithValue("?", SAYIM777)
            commandCari6.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
            commandCari6.Parameters.AddWithValue("?", BBelgeNo.Text)
            commandCari6.Parameters.AddWithValue("?", BAçıklama.Text & "-Kredi Kartı Tahsilat")
            commandCari6.Parameters.AddWithValue("?", BYekün.Text)
            commandCari6.ExecuteNonQuery()
            baglan2.Close()
        End If
        ' The list form is closed and shown again before this form closes; a payment type other
        ' than the two above leaves only the customer debit.
        SFaturaListe.Close()
        SFaturaListe.Show()
        Me.Close()

    End Sub
End Class
