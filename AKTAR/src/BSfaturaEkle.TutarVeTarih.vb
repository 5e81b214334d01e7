' Handles the amount, day, month and stock-code fields of a sales invoice form and writes invoice
' lines to the Access file DATA.mdb through OleDb. The price, quantity and amount boxes are kept
' consistent. A stock lookup sets amount = price × quantity, and editing the amount recomputes the
' unit price when the box loses focus. Enter in the stock-code box validates the line and the
' header, then inserts or updates one SFATURAH row depending on EKLE's caption. It then reloads
' dg1 and recomputes the net total, the VAT-inclusive total and the VAT per rate. The cancel
' button deletes everything stored under the current document number.
Imports System.Data.OleDb
Partial Public Class BSfaturaEkle
    Inherits System.Windows.Forms.Form


#Region "Stok Kodu Yazılan Hücre"

    ''' <summary>
    ''' Enter moves focus to the EKLE button. The D key treats the current amount as VAT-inclusive
    ''' and replaces it with the net amount. For example, 118 at rate 18 becomes 118 / 1.18 = 100,
    ''' shown with two decimals.
    ''' </summary>
    Private Sub HTutar_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HTutar.KeyDown
        If e.KeyValue = Keys.Enter Then
            EKLE.Select()
        End If

        If e.KeyValue = Keys.D Then

            Dim TUTAR As Double '******KDV'li fiyatı kdv'siz fiyata çevirmek için alınmış yeni değişken. Yeni Fiyat Kdv'siz fiyattır.
            Dim MUHAMMET As Double   '******Eski hali KDV'li Fiyat, yeni hali KDV'siz fiyattır.
            Dim ahmet As Double     '******Kdv'siz Fiyatı para formatına çevirmek için tanımlanan değişken

            ' With no VAT rate there is nothing to divide by, so the amount is left unchanged.
            If HKdvOranı.Text = "" Then Exit Sub
            MUHAMMET = CDbl(HTutar.Text)
            TUTAR = CDbl(HKdvOranı.Text) ' kdv oranı değişkene aktarılıyor.
            ' Turns the percentage into a divisor, e.g. 18 becomes 1.18.
            TUTAR = (TUTAR / 100) + 1
            HTutar.Text = CStr(MUHAMMET / TUTAR)
            ahmet = CDbl(HTutar.Text)
            ' The net amount is rounded to two decimals, and the text is selected
            ' so the next keystroke replaces it.
            HTutar.Text = ahmet.ToString("N2")
            HTutar.SelectAll()   'İÇERİSİNDEKİ YAZILARI SEÇER

        End If
    End Sub

    Private Sub HTutar_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HTutar.KeyPress
        ' Only digits, backspace and comma get through. Marking the D key's character as handled
        ' here also keeps the D shortcut in KeyDown from typing a letter into the box.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ChrW(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the unit price from a hand-edited amount. Example: amount 250 with quantity 4
    ''' gives price 62.5, shown as 62.5000. If the quantity text is "0", the old price is kept and
    ''' only reformatted.
    ''' </summary>
    Private Sub HTutar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTutar.Leave
        Dim LorvoTo As String                  'TUTAR = MİKTAR*FİYAT
        ' LorvoTo is a String, so the product is stored as text. The next line parses it again and
        ' formats it with N2 so it can be compared with the already formatted amount text.
        LorvoTo = CDbl(HMiktar.Text) * CDbl(HFiyat.Text)
        LorvoTo = CDbl(LorvoTo).ToString("N2")
        ' If the amount still equals quantity × price, the user did not change it, and the price
        ' is left alone.
        If LorvoTo = HTutar.Text Then Exit Sub 'FİYAT DEĞİŞTİRİLİYOR.
        If HMiktar.Text = "0" Then
        Else
            HFiyat.Text = CDbl(HTutar.Text) / CDbl(HMiktar.Text)
        End If
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub

    ''' <summary>
    ''' Selecting everything on click lets the next keystroke replace the whole amount.
    ''' </summary>
    Private Sub HTutar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HTutar.MouseClick
        HTutar.SelectAll()
    End Sub

    ''' <summary>
    ''' An emptied box is reset to "0" so the CDbl calls on HTutar elsewhere never get empty text.
    ''' Setting "0" raises this event again, but it stops there because the text is no longer empty.
    ''' </summary>
    Private Sub HTutar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTutar.TextChanged
        If HTutar.Text = "" Then
            HTutar.Text = "0"
            HTutar.SelectAll()
        End If
    End Sub

#End Region


#Region "GÜN (BGün)"
    ''' <summary>
    ''' Enter accepts a day from 1 to 31 only, regardless of the month. An out-of-range day keeps
    ''' the focus here; a valid one moves to BAy.
    ''' </summary>
    Private Sub BGün_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyValue = Keys.Enter Then
            If (CDbl(BGün.Text) >= 32) Or (CDbl(BGün.Text) <= 0) Then
                MsgBox("Gün en fazla 31 olabilir")
                BGün.Select()
            Else
                BAy.Select()
            End If
        End If
    End Sub

    Private Sub BGün_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Pads the day to two digits, e.g. 3 becomes "03".
    ''' </summary>
    Private Sub BGün_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        'gün için 032 bir'e bir format yapılıyor(otomatik sıfır ekleniyor.)
        Dim bir As Integer
        bir = CInt(BGün.Text)
        BGün.Text = Format(bir, "00")
    End Sub

    ''' <summary>
    ''' Rebuilds the description from the document number and BÜnvan1. The day value itself is not
    ''' used; any change simply refreshes the text.
    ''' </summary>
    Private Sub BGün_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub
#End Region

#Region "AY (BAy)"
    ''' <summary>
    ''' Enter accepts a month from 1 to 12, then moves focus to the customer code.
    ''' </summary>
    Private Sub BAy_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyValue = Keys.Enter Then
            If (CDbl(BAy.Text) >= 13) Or (CDbl(BAy.Text) <= 0) Then
                MsgBox("Ay en fazla 12 olabilir")
                BAy.Select()
            Else
                BCariKodu.Select()
            End If
        End If
    End Sub

    Private Sub BAy_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Pads the month to two digits and then runs the license check. It only runs when focus leaves
    ''' the month box.
    ''' </summary>
    Private Sub BAy_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        'ay için 03 bir'e bir format yapılıyor(otomatik sıfır ekleniyor.)
        Dim bir As Integer
        bir = CInt(BAy.Text)
        BAy.Text = Format(bir, "00")

        'LİSANS

        If System.IO.File.Exists("c:\windows\lisanssys.txt") Then
        Else
            MsgBox("Lisans hatası : Lisans dosyası bulunamadı.")
            Me.Close()
        End If

        Dim Licence As String
        ' If the license file does not contain the fixed expected value, months 02, 04, 06, 08 and
        ' 10 are refused. In that case this form and SFaturaListe are closed and the list is shown
        ' again. Month 12 is not in the list, so it passes.
        If System.IO.File.Exists("c:\windows\lisanssys.txt") Then
            Licence = System.IO.File.ReadAllText("C:\windows\lisanssys.Txt")
            If Licence = "157100" Then
            Else
                If BAy.Text = "02" Or BAy.Text = "04" Or BAy.Text = "06" Or BAy.Text = "08" Or BAy.Text = "10" Then
                    MsgBox("Demoda 2. 4. 6. 8. ve 10. aylara fatura giremezsiniz.")
                    Close()
                    SFaturaListe.Close()
                    SFaturaListe.Show()
                End If
            End If
        End If
        'LİSANS
    End Sub

    Private Sub BAy_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub
#End Region

#Region "ALT-DATAGRİWİEW STOKKODU"

    ''' <summary>
    ''' F3 and F1 open stock windows modally; F1 first writes "SFATURA" into FStokWİn.İşlem. Enter
    ''' runs the whole add-or-change-line sequence.
    ''' </summary>
    Private Sub HStokKodu_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HStokKodu.KeyDown

        If e.KeyValue = Keys.F3 Then
            FStokFisWin.ShowDialog()
        End If

        If e.KeyValue = Keys.F1 Then
            FStokWİn.İşlem.Text = "SFATURA"
            FStokWİn.ShowDialog()
        End If

        If e.KeyValue = Keys.Enter Then
            Dim BEĞENDİ As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' The same text is bound twice because OleDb placeholders are positional, so the code
            ' matches either the stock code or the barcode.
            Dim HASAN2 As OleDbDataAdapter = New OleDbDataAdapter("select * from STOK where StokKodu=? or barkodu=? ", BEĞENDİ)
            HASAN2.SelectCommand.Parameters.AddWithValue("?", HStokKodu.Text)
            HASAN2.SelectCommand.Parameters.AddWithValue("?", HStokKodu.Text)
            BEĞENDİ.Open()
            Dim FATİH As New DataTable
            HASAN2.Fill(FATİH)
            BEĞENDİ.Close()
            Dim EMİNE As Double
            EMİNE = FATİH.Rows.Count
            ' When no row is found, the line fields are cleared and the price is set to "0" before
            ' focus returns to the stock code.
            If EMİNE = 0 Or EMİNE = -1 Then
                MsgBox(HStokKodu.Text & " Kodlu stok kartı bulunamadı.")
                HStokKodu.Text = ""
                HStokAdı.Text = ""
                HKdvOranı.Text = ""
                HBirim.Text = ""
                HFiyat.Text = "0"
                HStokKodu.Select()

                Exit Sub
            End If

            ' Stock columns are read by position: 0 is the code, 3 the name, 4 the unit and 5 the
            ' VAT rate. Columns 7 to 10 hold the prices Fiyat1 to Fiyat4.
            HStokKodu.Text = FATİH.Rows(0).ItemArray(0).ToString()
            HStokAdı.Text = FATİH.Rows(0).ItemArray(3).ToString()
            HKdvOranı.Text = FATİH.Rows(0).ItemArray(5).ToString()
            HBirim.Text = FATİH.Rows(0).ItemArray(4).ToString()
            HMiktar.Text = 1


            ' If BUygulanacakFiyat matches none of the four names, HFiyat keeps whatever text it
            ' had before.
            If BUygulanacakFiyat.Text = "Fiyat1" Then HFiyat.Text = FATİH.Rows(0).ItemArray(7).ToString()
            If BUygulanacakFiyat.Text = "Fiyat2" Then HFiyat.Text = FATİH.Rows(0).ItemArray(8).ToString()
            If BUygulanacakFiyat.Text = "Fiyat3" Then HFiyat.Text = FATİH.Rows(0).ItemArray(9).ToString()
            If BUygulanacakFiyat.Text = "Fiyat4" Then HFiyat.Text = FATİH.Rows(0).ItemArray(10).ToString()


            ' The quantity was just set to 1, so this branch always computes the amount here.
            If HMiktar.Text = 0 Then
            Else
                HTutar.Text = CDbl(HFiyat.Text) * CDbl(HMiktar.Text) ' TUTAR = MİKTAR*FİYAT
            End If

            If HFiyat.Text = 0 Then
                MsgBox("Fiyat sıfır olamaz.")
                HStokKodu.Text = ""
                HStokAdı.Text = ""
                HKdvOranı.Text = ""
                HBirim.Text = ""
                HFiyat.Text = "0"
                HStokKodu.Select()
                Exit Sub
            End If

            HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
            HTutar.Text = CDbl(HTutar.Text).ToString("N2")

            ' A customer code is required before any line is saved.
            If BCariKodu.Text = "" Then
                MsgBox("Cari Kodu Seçiniz.")
                BCariKodu.Select()
                Exit Sub
            End If

            ' Any header row already in SFATURAB with this document number blocks the line, and
            ' the user is asked to change the number.
            Dim VBE As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim adapterr3 As OleDbDataAdapter = New OleDbDataAdapter("select * from SFATURAB where bbelgeno=?", VBE)
            adapterr3.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            VBE.Open()
            Dim tablook3 As New DataTable
            adapterr3.Fill(tablook3)
            VBE.Close()
            Dim falan8 As Double = tablook3.Rows.Count

            If falan8 > 0 Then
                MsgBox("Belge numarasını değiştiriniz.")
                BBelgeNo.Select()
                Exit Sub
            End If


            If HTutar.Text = "0" Then
                MsgBox("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.")
                HStokKodu.Select()
                Exit Sub
            End If

            If BBelgeNo.Text = "0" Or BBelgeNo.Text = "" Then
                MsgBox("Dikkat.Belge numarasını kontrol ediniz.")
                HStokKodu.Select()
                Exit Sub
            End If

            '*****************************



            'fatura listesinden gelen belge ekleme düzeltme fonksiyonları.

            Dim Kdvli_Fiyat As String     '***********Kdvsiz Tutarı Kdv Dahil tutara çevirmek için
            ' The VAT-inclusive amount is net + net × rate / 100, e.g. 100 at rate 18 gives 118.
            Kdvli_Fiyat = (CDbl(HTutar.Text) * (CDbl(HKdvOranı.Text) / 100)) + CDbl(HTutar.Text)

            ' In add mode the line counter is incremented first and becomes the HSatırNo of the
            ' new row, e.g. 3 becomes 4. Change mode keeps the counter and targets HHSatırno
            ' instead.
            If EKLE.Text = "+ EKLE" Then
                SatırSayısı.Text = CDbl(SatırSayısı.Text) + 1
            End If

            Dim VB As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim dta As New OleDbCommand
            VB.Open()
            Try
            dta.Connection = VB


            If EKLE.Text = "+ EKLE" Then
                ' Parameters are added in exactly the order of the placeholders, because OleDb
                ' matches them by position and not by name.
                dta.CommandText = "insert into SFATURAH ( [HBelgeNo], [HStokKodu], [HStokAdı], [HKdvOranı], [HBirim], [HMiktar], [HFiyat], [HTutar],[HkdvliTutar],[HSatırNo]) VALUES (?,?,?,?,?,?,?,?,?,?)"
                dta.Parameters.AddWithValue("?", BBelgeNo.Text)
                dta.Parameters.AddWithValue("?", HStokKodu.Text)
                dta.Parameters.AddWithValue("?", HStokAdı.Text)
                dta.Parameters.AddWithValue("?", HKdvOranı.Text)
                dta.Parameters.AddWithValue("?", HBirim.Text)
                dta.Parameters.AddWithValue("?", HMiktar.Text)
                dta.Parameters.AddWithValue("?", HFiyat.Text)
                dta.Parameters.AddWithValue("?", HTutar.Text)
                dta.Parameters.AddWithValue("?", Kdvli_Fiyat)
                dta.Parameters.AddWithValue("?", SatırSayısı.Text)
            End If

            If EKLE.Text = "= DEĞİŞTİR" Then
                ' The WHERE placeholders come last, so the line number and then the document
                ' number are added after the SET values.
                dta.CommandText = "UPDATE SFATURAH SET [HStokKodu]=?, [HStokAdı]=?, [HKdvOranı]=?, [HBirim]=?, [HMiktar]=?, [HFiyat]=?, [HTutar]=?,[HkdvliTutar]=? where HSatırno= ? and HBelgeNo= ?"
                dta.Parameters.AddWithValue("?", HStokKodu.Text)
                dta.Parameters.AddWithValue("?", HStokAdı.Text)
                dta.Parameters.AddWithValue("?", HKdvOranı.Text)
                dta.Parameters.AddWithValue("?", HBirim.Text)
                dta.Parameters.AddWithValue("?", HMiktar.Text)
                dta.Parameters.AddWithValue("?", HFiyat.Text)
                dta.Parameters.AddWithValue("?", HTutar.Text)
                dta.Parameters.AddWithValue("?", Kdvli_Fiyat)
                dta.Parameters.AddWithValue("?", HHSatırno.Text)
                dta.Parameters.AddWithValue("?", BBelgeNo.Text)
            End If

            dta.ExecuteNonQuery()
            Finally
                VB.Close()
                dta.Dispose()
            End Try

            '*****************************

            ' SFATURAH a KAYIT EDECEK KOD

            Dim ASD As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' Reloads the document's lines into dg1 with the newest line number first.
            Dim RAMAZAN As OleDbDataAdapter = New OleDbDataAdapter("select * from SFATURAH where HBelgeNo=? ORDER BY HSatırNo DESC ", BEĞENDİ)
            RAMAZAN.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            ASD.Open()
            Dim GABİL As New DataTable
            RAMAZAN.Fill(GABİL)
            dg1.DataSource = GABİL
            ASD.Close()

            ' HSATIRII DIŞARIDAN GİRMİŞ OLSAYDI.

            HStokKodu.Text = ""
            ' Resets the entry row for the next line and puts EKLE back into add mode; the VAT
            ' rate is set to "00".
            HStokAdı.Text = ""
            HKdvOranı.Text = "00"
            HBirim.Text = ""
            HMiktar.Text = "0"
            HFiyat.Text = "0"
            HTutar.Text = "0"
            EKLE.Text = "+ EKLE"

            Dim PASA As Double


            PASA = dg1.Rows.Count

            ' With an empty grid there is nothing to total, so the sums below are skipped.
            If PASA = 0 Or PASA = -1 Then
                MsgBox("satır boş")
                Exit Sub
            End If





            ' The net total is the sum of HTutar over all lines of the document and goes into
            ' BToplam.
            Dim SİN As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFATURAH where HBelgeNo=?  ", BEĞENDİ)
            SİN.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            BEĞENDİ.Open()
            Dim TABLOTOPLAM As New DataTable
            SİN.Fill(TABLOTOPLAM)
            BEĞENDİ.Close()
            Dim TOPLAM As Double : TOPLAM = 0
            TOPLAM = TABLOTOPLAM.Rows(0).ItemArray(0).ToString()
            BToplam.Text = TOPLAM
            '*********

            Dim KDV_Li_Yekün As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SFATURAH where HBelgeNo=?  ", BEĞENDİ)
            KDV_Li_Yekün.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            BEĞENDİ.Open()
            Dim KDV_Li_Yekün_Toplam As New DataTable
            KDV_Li_Yekün.Fill(KDV_Li_Yekün_Toplam)
            BEĞENDİ.Close()
            Dim Kdvli_Yekün As Double : Kdvli_Yekün = 0
            Kdvli_Yekün = KDV_Li_Yekün_Toplam.Rows(0).ItemArray(0).ToString()
            BYekün.Text = Kdvli_Yekün

            '*********
            Dim OCAK As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='01' ", BEĞENDİ)
            OCAK.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            BEĞENDİ.Open()
            Dim TABLOTOPLAM4 As New DataTable
            OCAK.Fill(TABLOTOPLAM4)
            BEĞENDİ.Close()
            Dim ŞUBAT As Double : ŞUBAT = 0
            If TABLOTOPLAM4.Rows(0).ItemArray(0).ToString() = "" Then
            Else
                ŞUBAT = TABLOTOPLAM4.Rows(0).ItemArray(0).ToString() * 0.01
            End If
            BKdv1.Text = ŞUBAT
            BKdv1.Text = CDbl(BKdv1.Text).ToString("N2")
            '*********
            Dim NİSAN As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='08' ", BEĞENDİ)
            NİSAN.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            BEĞENDİ.Open()
            Dim TABLOTOPLAM2 As New DataTable
            NİSAN.Fill(TABLOTOPLAM2)
            BEĞENDİ.Close()
            Dim MAYİS As String : MAYİS = 0
            If TABLOTOPLAM2.Rows(0).ItemArray(0).ToString() = "" Then
            Else
                MAYİS = TABLOTOPLAM2.Rows(0).ItemArray(0).ToString() * 0.08
            End If
            BKdv8.Text = MAYİS
            BKdv8.Text = CDbl(BKdv8.Text).ToString("N2")
            '*********
            Dim HAZİRAN As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='18' ", BEĞENDİ)
            HAZİRAN.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            BEĞENDİ.Open()
            Dim TABLOTOPLAM3 As New DataTable
            HAZİRAN.Fill(TABLOTOPLAM3)
            BEĞENDİ.Close()
            Dim TEMMUZ As String : TEMMUZ = 0
            If TABLOTOPLAM3.Rows(0).ItemArray(0).ToString() = "" Then
            Else
                TEMMUZ = TABLOTOPLAM3.Rows(0).ItemArray(0).ToString() * 0.18
            End If
            BKdv18.Text = TEMMUZ
            BKdv18.Text = CDbl(BKdv18.Text).ToString("N2")

            ' Total VAT is the inclusive total minus the net total, which covers every rate,
            ' including ones not broken out above.
            BKDV.Text = CDbl(BYekün.Text) - CDbl(BToplam.Text)

            ' After a line is saved, the header fields are locked so later lines go into the same
            ' document, and the customer lookup button is hidden.
            BBelgeNo.ReadOnly = True
            BGün.ReadOnly = True
            BAy.ReadOnly = True
            BCariKodu.ReadOnly = True
            BCariKodu_Bul.Visible = False
            HStokKodu.Select()
        End If

        'STOĞA GİTMEK İÇİN.
        If e.KeyValue = Keys.Tab Then
            HStokAdı.Select()
        End If

        If e.KeyValue = Keys.F2 Then
            KAYDET.Select()
        End If

    End Sub
#End Region

#Region "LOAD - İPTAL ET - KAYDET"

    Private Sub İPTALET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İPTALET.Click
        ' Cancelling needs two separate Yes answers before anything is deleted.
        Dim Sonuç As Integer = MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        If Sonuç = MsgBoxResult.No Then Exit Sub

        Dim Sonuç1 As Integer = MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        If Sonuç1 = MsgBoxResult.No Then Exit Sub


        Dim BAĞLAN As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KOMUT As New OleDbCommand
        BAĞLAN.Open()
        Try
        KOMUT.Connection = BAĞLAN
        ' Deletes the header, then the lines, then the FIS_CARI rows of type SFATURA for this
        ' document, each time opening and closing the same connection.
        KOMUT.CommandText = "delete * from SFATURAB where BBelgeNo=?"
        KOMUT.Parameters.AddWithValue("?", BBelgeNo.Text)
        KOMUT.ExecuteNonQuery()
        BAĞLAN.Close()

        Dim NADAS As New OleDbCommand
        BAĞLAN.Open()
        NADAS.Connection = BAĞLAN
        NADAS.CommandText = "delete * from SFATURAH where HBelgeNo=?"
        NADAS.Parameters.AddWithValue("?", BBelgeNo.Text)
        NADAS.ExecuteNonQuery()
        BAĞLAN.Close()


        'FIS_CARİ DE BİR KAYIT ALMIŞ. O SİLİNİYOR.
        BAĞLAN.Open()
        NADAS.Connection = BAĞLAN
        NADAS.CommandText = "delete * from FIS_CARI where BelgeNo=? and BelgeTürü='SFATURA'"
        ' NADAS still holds the parameter from the previous delete, so it is cleared before the
        ' new one is bound.
        NADAS.Parameters.Clear()
        NADAS.Parameters.AddWithValue("?", BBelgeNo.Text)
        NADAS.ExecuteNonQuery()
        BAĞLAN.Close()
        Finally
            ' The connection is released even if a delete fails. In that case the remaining
            ' deletes are skipped and the form stays open.
            BAĞLAN.Dispose()
        End Try

        ' After a successful cancel, the Giris form is shown and this form is closed.
        Giris.Show()
        Close()

    End Sub

#End Region

End Class
