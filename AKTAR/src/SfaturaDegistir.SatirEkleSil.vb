Imports System.Data.OleDb

Partial Public Class SfaturaDegistir
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Adds or changes one invoice line, depending on the EKLE caption, after two
    ''' confirmations. It then recomputes the totals from the stored lines and pushes them to
    ''' the header, the customer ledger and the stock movement.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click

        ' SatırSayısı holds the count of the lines the grid shows, for the 20-line limit; a new
        ' line's number (HSatırNo) is set from it below.
        SatırSayısı.Text = dg1.Rows.Count

        Dim hatasoruksicaksilsin As MsgBoxResult


        If SatırSayısı.Text >= 20 And EKLE.Text = "+ EKLE" Then
            MsgBox("Belge En fazla 20 Satırdan Oluşabilir")
            HStokKodu.Select()
            Exit Sub
        End If


        ' The button caption is the mode switch; these exact strings must match the captions
        ' set elsewhere, including the reset to "+ EKLE" after saving.
        If EKLE.Text = "+ EKLE" Then
            hatasoruksicaksilsin = MsgBox("Satır EKLE işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        End If

        If EKLE.Text = "= DEĞİŞTİR" Then
            hatasoruksicaksilsin = MsgBox("Satır DEĞİŞTİR işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        End If

        ' Both confirmations must be answered Yes; a No at either one exits before anything is
        ' written.
        If hatasoruksicaksilsin = vbNo Then

            Exit Sub

        Else

            If EKLE.Text = "+ EKLE" Then

                hatasoruksicaksilsin = MsgBox("Tekrar : Satır EKLE işlemi yapılsınmı?", MsgBoxStyle.YesNo)

            End If

            If EKLE.Text = "= DEĞİŞTİR" Then
                hatasoruksicaksilsin = MsgBox("Tekrar : Satır DEĞİŞTİR işlemi yapılsınmı?", MsgBoxStyle.YesNo)
            End If

            If hatasoruksicaksilsin = vbNo Then
                Exit Sub
            End If
        End If

        ' When ÇiçekSepeti on Giris is checked, an empty customer code is accepted.
        If Giris.ÇiçekSepeti.Checked = True Then
        Else

            If BCariKodu.Text = "" Then
                MsgBox("Cari Kodu Seçiniz.", MsgBoxStyle.OkOnly)
                BCariKodu.Select()
                Exit Sub
            End If
        End If


        ' Compares text, so only the exact string "0" is rejected; "0,00" or an empty box
        ' passes.
        If HTutar.Text = "0" Then
            MsgBox("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.", MsgBoxStyle.OkOnly)
            HStokKodu.Select()
            Exit Sub


        End If


        ' Every later query filters on the document number, so it must be set and not "0".
        If BBelgeNo.Text = "0" Or BBelgeNo.Text = "" Then
            MsgBox("Dikkat.Belge numarasını kontrol ediniz.", MsgBoxStyle.OkOnly)
            HStokKodu.Select()
            Exit Sub


        End If

        ' Line total including VAT as text, e.g. HTutar 100 at HKdvOranı "18" gives 100 * 0.18
        ' + 100 = 118; with the reset rate "00" it equals HTutar.
        Dim kdvliysa As String = HTutar.Text * (HKdvOranı.Text / 100) + HTutar.Text

        ' Only a new line gets a new number; a changed line keeps the number in HHSatırno.
        If EKLE.Text = "+ EKLE" Then
            SatırSayısı.Text = SatırSayısı.Text + 1
            ' After a deleted line the count lags behind the numbers still on the invoice: the
            ' new line then follows the highest of them, so that no two lines share the number
            ' that DEĞİŞTİR and SİL go by.
            Dim bakno As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim verno As New OleDbDataAdapter("SELECT MAX (HSatırNo) FROM SFATURAH where HBelgeNo=?", bakno)
            verno.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            bakno.Open()
            Dim tableno As New DataTable
            verno.Fill(tableno)
            bakno.Close()
            If tableno.Rows(0).ItemArray(0).ToString <> "" Then SatırSayısı.Text = tableno.Rows(0).ItemArray(0) + 1
        End If
        '############SATIRI İNDİRME KISMI BAŞLA#############
        Dim dosyayolu2 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb"
        Dim baglanti2 As OleDbConnection
        Dim komut2 As OleDbCommand
        baglanti2 = New OleDbConnection(dosyayolu2)
        komut2 = New OleDbCommand
        ' Each write runs on its own with no transaction; an exception after this point leaves
        ' the line saved while the totals, header, ledger and stock rows keep their old
        ' values.
        baglanti2.Open()

        komut2.Connection = baglanti2

        If EKLE.Text = "+ EKLE" Then

            komut2.CommandText = "insert into SFATURAH ( [HBelgeNo], [HStokKodu], [HStokAdı], [HKdvOranı], [HBirim], [HMiktar], [HFiyat], [HTutar],[HkdvliTutar],[HSatırNo],[Hİsk1],[Hİsk2],[Hİsk3],[HİskTutar]) VALUES (?,?,?,?,?,?,?,?,?,?,'0','0','0','0')"
            ' OleDb binds "?" by position, so the order of these values must follow the column
            ' list.
            komut2.Parameters.AddWithValue("?", BBelgeNo.Text)
            komut2.Parameters.AddWithValue("?", HStokKodu.Text)
            komut2.Parameters.AddWithValue("?", HStokAdı.Text)
            komut2.Parameters.AddWithValue("?", HKdvOranı.Text)
            komut2.Parameters.AddWithValue("?", HBirim.Text)
            komut2.Parameters.AddWithValue("?", HMiktar.Text)
            komut2.Parameters.AddWithValue("?", HFiyat.Text)
            komut2.Parameters.AddWithValue("?", HTutar.Text)
            komut2.Parameters.AddWithValue("?", kdvliysa)
            komut2.Parameters.AddWithValue("?", SatırSayısı.Text)
        End If

        If EKLE.Text = "= DEĞİŞTİR" Then

            ' The last two values fill the WHERE clause: line number first, then document
            ' number.
            komut2.CommandText = "UPDATE SFATURAH SET [HStokKodu]=?, [HStokAdı]=?, [HKdvOranı]=?, [HBirim]=?, [HMiktar]=?, [HFiyat]=?, [HTutar]=?,[HkdvliTutar]=? where HSatırno= ? and HBelgeNo= ?"
            komut2.Parameters.AddWithValue("?", HStokKodu.Text)
            komut2.Parameters.AddWithValue("?", HStokAdı.Text)
            komut2.Parameters.AddWithValue("?", HKdvOranı.Text)
            komut2.Parameters.AddWithValue("?", HBirim.Text)
            komut2.Parameters.AddWithValue("?", HMiktar.Text)
            komut2.Parameters.AddWithValue("?", HFiyat.Text)
            komut2.Parameters.AddWithValue("?", HTutar.Text)
            komut2.Parameters.AddWithValue("?", kdvliysa)
            komut2.Parameters.AddWithValue("?", HHSatırno.Text)
            komut2.Parameters.AddWithValue("?", BBelgeNo.Text)
        End If

        komut2.ExecuteNonQuery()
        baglanti2.Close()

        '############ SATIR İNDİRME KISMI SON ##############

        '############YENİ BELGE SEÇMEK ###################
        Dim dosyayolu As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb"

        Dim baglanti As OleDbConnection
        Dim adaptor As OleDbDataAdapter
        Dim tablo As DataTable
        baglanti = New OleDbConnection(dosyayolu)
        ' Reloads the document's lines so the grid shows what is now stored, not what was
        ' typed.
        adaptor = New OleDbDataAdapter("select * from SFATURAH where HBelgeNo=?", baglanti)
        adaptor.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)

        baglanti.Open()
        tablo = New DataTable
        adaptor.Fill(tablo)
        dg1.DataSource = tablo
        baglanti.Close()

        ' When the document has no lines, totals, header and ledger are left untouched and the
        ' line inputs are not cleared.
        Dim toplamsatirsayisi As Double = dg1.Rows.Count
        If toplamsatirsayisi = 0 Or toplamsatirsayisi = -1 Then
            MsgBox("satır boş")
        Else

            '############SEÇİLİ BELGE NO TOPLAMI ALMAK ############

            Dim fat_kalem_toplami As OleDbDataAdapter
            fat_kalem_toplami = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFATURAH where HBelgeNo=?  ", baglanti)
            fat_kalem_toplami.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti.Open()
            Dim sum_fat_kalem_toplam As DataTable
            sum_fat_kalem_toplam = New DataTable

            fat_kalem_toplami.Fill(sum_fat_kalem_toplam)
            baglanti.Close()
            Dim sonuc2 As Double = 0
            ' Relies on the grid check above: with at least one line, SUM is expected to
            ' return a value instead of DBNull, whose empty text would not convert to Double.
            sonuc2 = sum_fat_kalem_toplam.Rows(0).ItemArray(0).ToString


            BToplam.Text = sonuc2

            ' Round-trips through Double only to format with N2, so a total like 12345678.9
            ' displays as 12,345,678.90.
            BToplam.Text = CType(BToplam.Text, Double).ToString("N2")

            '############SEÇİLİ BELGE NO TOPLAMI ALMAK SON############

            '############SEÇİLİ BELGE NO TOPLAM İNDİRİM ALMAK ############

            Dim kdvtoplam7 As OleDbDataAdapter
            kdvtoplam7 = New OleDbDataAdapter("SELECT SUM (HİskTutar) FROM SFATURAH where HBelgeNo=?  ", baglanti)
            kdvtoplam7.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti.Open()
            Dim kdvsum7 As DataTable
            kdvsum7 = New DataTable
            kdvtoplam7.Fill(kdvsum7)
            baglanti.Close()
            Dim Toplam11 As Double = 0
            Toplam11 = kdvsum7.Rows(0).ItemArray(0).ToString


            KISKTUTAR.Text = Toplam11
            KISKTUTAR.Text = CType(KISKTUTAR.Text, Double).ToString("N2")
            Dim toplamkalemiskonto As Double
            Dim toplamfaturaiskonto As Double
            toplamkalemiskonto = KISKTUTAR.Text
            toplamfaturaiskonto = IT.Text

            ' Total discount is the sum of per-line discounts plus the invoice-level discount
            ' IT, e.g. 12.50 + 5 = 17.50.
            Bİskonto.Text = toplamkalemiskonto + toplamfaturaiskonto
            Bİskonto.Text = CType(Bİskonto.Text, Double).ToString("N2")
            ' Net is gross minus total discount, e.g. 200 - 17.50 = 182.50.
            BNetToplam.Text = BToplam.Text - Bİskonto.Text
            BNetToplam.Text = CType(BNetToplam.Text, Double).ToString("N2")


            '#############SEÇİLİ BELGE NO TOPLAM İNDİRİM ALMAK SON#############

            '############SEÇİLİ BELGE NO kdvliTOPLAMI ALMAK ############

            Dim kdvtoplam11 As OleDbDataAdapter
            kdvtoplam11 = New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SFATURAH where HBelgeNo=?  ", baglanti)
            kdvtoplam11.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti.Open()
            Dim kdvsum11 As DataTable
            kdvsum11 = New DataTable
            kdvtoplam11.Fill(kdvsum11)
            baglanti.Close()
            Dim kdvliToplam As Double = 0
            kdvliToplam = kdvsum11.Rows(0).ItemArray(0).ToString
            BYekün.Text = kdvliToplam

            '#############SEÇİLİ BELGE NO TOPLAMI ALMAK SON#############

            '############SEÇİLİ BELGE NO kdvliTOPLAMı %01 TOPLAM ALMAK ############

            Dim kdvtoplam1 As OleDbDataAdapter
            ' The rate is matched as two-digit text, so a line stored with "1" instead of "01"
            ' falls outside every per-rate sum. The tax is computed on HTutar less the line
            ' discount HİskTutar, not on HKdvliTutar.
            kdvtoplam1 = New OleDbDataAdapter("SELECT SUM (HTutar - HİskTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='01' ", baglanti)
            kdvtoplam1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti.Open()
            Dim kdvsum1 As DataTable
            kdvsum1 = New DataTable
            kdvtoplam1.Fill(kdvsum1)
            baglanti.Close()
            Dim kdvyek1 As Double = 0
            If kdvsum1.Rows(0).ItemArray(0).ToString = "" Then
            Else
                ' An empty result means no lines at this rate and leaves the value 0;
                ' otherwise e.g. 300 at 1% gives 3.00.
                kdvyek1 = kdvsum1.Rows(0).ItemArray(0).ToString * 0.01
            End If


            BKdv1.Text = kdvyek1
            BKdv1.Text = CType(BKdv1.Text, Double).ToString("N2")

            '############SEÇİLİ BELGE NO kdvliTOPLAMı %01 TOPLAM ALMAK SON############

            '############SEÇİLİ BELGE NO kdvliTOPLAMı %08 TOPLAM ALMAK ############

            Dim kdvtoplam2 As OleDbDataAdapter
            kdvtoplam2 = New OleDbDataAdapter("SELECT SUM (HTutar - HİskTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='08' ", baglanti)
            kdvtoplam2.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti.Open()
            Dim kdvsum2 As DataTable
            kdvsum2 = New DataTable
            kdvtoplam2.Fill(kdvsum2)
            baglanti.Close()
            Dim kdvyek2 As String = 0
            If kdvsum2.Rows(0).ItemArray(0).ToString = "" Then
            Else
                ' e.g. 250 at 8% gives 20.00.
                kdvyek2 = kdvsum2.Rows(0).ItemArray(0).ToString * 0.08
            End If


            BKdv8.Text = kdvyek2
            BKdv8.Text = CType(BKdv8.Text, Double).ToString("N2")

            '############SEÇİLİ BELGE NO kdvliTOPLAMı %08 TOPLAM ALMAK SON############

            '############SEÇİLİ BELGE NO kdvliTOPLAMı %18 TOPLAM ALMAK ############

            Dim kdvtoplam3 As OleDbDataAdapter
            kdvtoplam3 = New OleDbDataAdapter("SELECT SUM (HTutar - HİskTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='18' ", baglanti)
            kdvtoplam3.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti.Open()
            Dim kdvsum3 As DataTable
            kdvsum3 = New DataTable
            kdvtoplam3.Fill(kdvsum3)
            baglanti.Close()
            Dim kdvyek3 As String = 0
            If kdvsum3.Rows(0).ItemArray(0).ToString = "" Then
            Else
                ' e.g. 200 at 18% gives 36.00.
                kdvyek3 = kdvsum3.Rows(0).ItemArray(0).ToString * 0.18
            End If


            BKdv18.Text = kdvyek3
            BKdv18.Text = CType(BKdv18.Text, Double).ToString("N2")

            '############SEÇİLİ BELGE NO kdvliTOPLAMı %18 TOPLAM ALMAK SON############

            '############## KDV HESAPLAMASI ####################
            If Bİskonto.Text = "" Or Bİskonto.Text = "0" Then
                ' Bİskonto has been N2-formatted by now, so it is never "0" and this branch
                ' rarely runs; when the discount is zero, BNetToplam equals BToplam and both
                ' branches give the same VAT, e.g. BYekün 236 minus 200 = 36.
                BKDV.Text = BYekün.Text - BToplam.Text
            Else
                BKDV.Text = BYekün.Text - BNetToplam.Text

            End If
            '############## KDV HESAPLAMASI SON ####################
            BKDV.Text = CType(BKDV.Text, Double).ToString("N2")


            '^^^^^^^^^^^^^^^^^^^SEÇİLİ FATURA İNFO GÜNCELLEM  ^^^^^^^^^^^^^^^^^^^^^^^

            Dim dosyayolu3 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb"
            Dim baglanti3 As OleDbConnection
            Dim komut3 As OleDbCommand
            baglanti3 = New OleDbConnection(dosyayolu3)
            komut3 = New OleDbCommand
            baglanti3.Open()
            komut3.Connection = baglanti3

            ' Header row is found by BBelgeNo; values bind in the order of the SET list.
            komut3.CommandText = "UPDATE SFATURAB SET [BToplam]=?, [BKDV]=?, [BYekün]=?, [BAçıklama1]=?, [BAçıklama2]=?, [Bİskonto]=?, [BNetToplam]=?, [BForm]=? where BBelgeNo= ?"
            komut3.Parameters.AddWithValue("?", BToplam.Text)
            komut3.Parameters.AddWithValue("?", BKDV.Text)
            komut3.Parameters.AddWithValue("?", BYekün.Text)
            komut3.Parameters.AddWithValue("?", BAçıklama1.Text)
            komut3.Parameters.AddWithValue("?", BAçıklama2.Text)
            komut3.Parameters.AddWithValue("?", Bİskonto.Text)
            komut3.Parameters.AddWithValue("?", BNetToplam.Text)
            komut3.Parameters.AddWithValue("?", Form.Text)
            komut3.Parameters.AddWithValue("?", BBelgeNo.Text)
            komut3.ExecuteNonQuery()
            baglanti3.Close()

            '^^^^^^^^^^^^^^^^^^^^^SEÇİLİ FATURA İNFO GÜNCELLEM  ^^^^^^^^^^^^^^^^^^^^^

            '######### FIS_CARI ve FIS_STOK #########

            Dim komut6 As OleDbCommand
            komut6 = New OleDbCommand

            ' A closed OleDbConnection can be opened again, so the header's connection is
            ' reused here.
            baglanti3.Open()
            komut6.Connection = baglanti3
            ' The debit rows (the customer's, and for cash or card the settlement account's) get
            ' the VAT-inclusive total as debit, and the payment's credit row gets it as credit;
            ' if no SFATURA entry exists for this number, nothing is updated and no error is
            ' raised.
            komut6.CommandText = "UPDATE FIS_CARI SET [Borç]=?, [Alacak]='0' WHERE [BelgeTürü]='SFATURA' and [BelgeNo]=? and [Alacak]=0"
            komut6.Parameters.AddWithValue("?", BYekün.Text)
            komut6.Parameters.AddWithValue("?", BBelgeNo.Text)
            komut6.ExecuteNonQuery()
            komut6.CommandText = "UPDATE FIS_CARI SET [Alacak]=? WHERE [BelgeTürü]='SFATURA' and [BelgeNo]=? and [Alacak]<>0"
            komut6.ExecuteNonQuery()
            baglanti3.Close()

            '######## FIS_STOK

            Dim dosyayolu7 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb"
            Dim baglanti7 As OleDbConnection
            Dim komut7 As OleDbCommand
            baglanti7 = New OleDbConnection(dosyayolu7)
            komut7 = New OleDbCommand

            ' The stock movement is found by document number, stock code and stock name; if a
            ' changed line has a new name, no row matches and the update affects nothing. A
            ' changed line's movements are written again from the lines below.
            baglanti7.Open()
            komut7.Connection = baglanti7
            If HStokKodu.Text = "" Then
                komut7.CommandText = "UPDATE FIS_STOK SET [Çıkan]=?, [Alacak]=?, [Tutar]=? WHERE [BelgeTürü]='SFATURA' and [BelgeNo]=? and [StokKodu]=? and [StokAdı]=?"
                komut7.Parameters.AddWithValue("?", HMiktar.Text)
                komut7.Parameters.AddWithValue("?", HFiyat.Text)
                komut7.Parameters.AddWithValue("?", HTutar.Text)
                komut7.Parameters.AddWithValue("?", BBelgeNo.Text)
                komut7.Parameters.AddWithValue("?", HStokKodu.Text)
                komut7.Parameters.AddWithValue("?", HStokAdı.Text)
            Else
                komut7.CommandText = "UPDATE FIS_STOK SET [Çıkan]=?, [Alacak]=?, [Tutar]=? WHERE [BelgeTürü]='SFATURA' and [BelgeNo]=? and [StokKodu]=? and [StokAdı]=?"
                komut7.Parameters.AddWithValue("?", HMiktar.Text)
                komut7.Parameters.AddWithValue("?", HFiyat.Text)
                komut7.Parameters.AddWithValue("?", HTutar.Text)
                komut7.Parameters.AddWithValue("?", BBelgeNo.Text)
                komut7.Parameters.AddWithValue("?", HStokKodu.Text)
                komut7.Parameters.AddWithValue("?", HStokAdı.Text)
            End If
            ' A new line has no movement yet: it gets one, as SfaturaEkle's save writes them.
            If EKLE.Text = "+ EKLE" Then
                komut7.CommandText = "INSERT INTO FIS_STOK ( Çıkan, Alacak, Tutar, BelgeNo, StokKodu, StokAdı, FişNo, Tarih, Açıklama, BelgeTürü, Kdvli, CariKodu ) VALUES (?,?,?,?,?,?,?,?,?,'SFATURA',?,?)"
                komut7.Parameters.AddWithValue("?", BBelgeNo.Text)
                komut7.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
                komut7.Parameters.AddWithValue("?", BAçıklama.Text)
                komut7.Parameters.AddWithValue("?", kdvliysa)
                komut7.Parameters.AddWithValue("?", BCariKodu.Text)
            End If

            komut7.ExecuteNonQuery()
            ' FIS_STOK has no line number, so the update above sets every movement of this stock
            ' code to the changed line: they are all written again, one for each line with the code.
            If EKLE.Text = "= DEĞİŞTİR" Then
                komut7.CommandText = "DELETE FROM FIS_STOK WHERE BelgeNo= ? and StokKodu= ? and BelgeTürü= 'SFATURA'"
                komut7.Parameters.Clear()
                komut7.Parameters.AddWithValue("?", BBelgeNo.Text)
                komut7.Parameters.AddWithValue("?", HStokKodu.Text)
                komut7.ExecuteNonQuery()
                komut7.CommandText = "INSERT INTO FIS_STOK ( Çıkan, Alacak, Tutar, BelgeNo, StokKodu, StokAdı, FişNo, Tarih, Açıklama, BelgeTürü, Kdvli, CariKodu ) SELECT HMiktar, HFiyat, HTutar, HBelgeNo, HStokKodu, HStokAdı, HBelgeNo, ?, ?, 'SFATURA', HKdvliTutar, ? FROM SFATURAH WHERE HBelgeNo= ? and HStokKodu= ?"
                komut7.Parameters.Clear()
                komut7.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
                komut7.Parameters.AddWithValue("?", BAçıklama.Text)
                komut7.Parameters.AddWithValue("?", BCariKodu.Text)
                komut7.Parameters.AddWithValue("?", BBelgeNo.Text)
                komut7.Parameters.AddWithValue("?", HStokKodu.Text)
                komut7.ExecuteNonQuery()
            End If
            baglanti7.Close()

            '######### FIS_CARI ve FIS_STOK #########
            'satırı temizle


            HStokKodu.Text = ""
            HStokAdı.Text = ""
            ' "00" matches none of the per-rate sums, so a blank line contributes no VAT.
            HKdvOranı.Text = "00"
            HBirim.Text = ""
            HMiktar.Text = "0"
            HFiyat.Text = "0"
            HTutar.Text = "0"


            ' Back to add mode, so the next click inserts unless a line is picked for change.
            EKLE.Text = "+ EKLE"
            MsgBox("Fatura kaydedildi.", MsgBoxStyle.OkOnly)
            ' Once a line is saved, document number, date and customer are locked so later
            ' lines stay on the same invoice.
            BBelgeNo.ReadOnly = True
            BGün.ReadOnly = True
            BAy.ReadOnly = True
            BCariKodu.ReadOnly = True
            BCariKodu_Bul.Visible = False


            HStokKodu.Select()


        End If


    End Sub


    ''' <summary>
    ''' Deletes the selected line (HHSatırno) of the current document, then recomputes totals
    ''' and rewrites the ledger and header.
    ''' </summary>
    Private Sub SİL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SİL.Click

        Dim hatasoruksicaksilsin As MsgBoxResult

        hatasoruksicaksilsin = MsgBox("Satır SİLME işlemi yapılsınmı?", MsgBoxStyle.YesNo)

        If hatasoruksicaksilsin = vbNo Then

            Exit Sub

        Else

            '#############SATIRI SİLME KISMI BAŞLA#############
            hatasoruksicaksilsin = MsgBox("Tekrar : Satır SİLME işlemi yapılsınmı?", MsgBoxStyle.YesNo)

            ' Both confirmations must be answered Yes before anything is deleted.
            If hatasoruksicaksilsin = vbNo Then
                Exit Sub
            End If

            Dim dosyayolu2 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb"


            Dim baglanti2 As OleDbConnection
            Dim komut2 As OleDbCommand
            baglanti2 = New OleDbConnection(dosyayolu2)
            komut2 = New OleDbCommand
            baglanti2.Open()
            komut2.Connection = baglanti2
            komut2.CommandText = "DELETE FROM SFATURAH WHERE HBelgeNo= ? and HSatırNo= ?"
            komut2.Parameters.AddWithValue("?", BBelgeNo.Text)
            komut2.Parameters.AddWithValue("?", HHSatırno.Text)
            komut2.ExecuteNonQuery()
            ' Removes every SFATURA stock movement for this document and stock code (FIS_STOK
            ' has no line number), then writes again one for each line still holding the code.
            komut2.CommandText = "DELETE FROM FIS_STOK WHERE BelgeNo= ? and StokKodu= ? and BelgeTürü= 'SFATURA'"
            ' The command is reused, so the two earlier values must go; "?" binds by position
            ' and old values would fill the new placeholders first.
            komut2.Parameters.Clear()
            komut2.Parameters.AddWithValue("?", BBelgeNo.Text)
            komut2.Parameters.AddWithValue("?", HStokKodu.Text)
            komut2.ExecuteNonQuery()
            ' The same values as EKLE writes for a new line's movement.
            komut2.CommandText = "INSERT INTO FIS_STOK ( Çıkan, Alacak, Tutar, BelgeNo, StokKodu, StokAdı, FişNo, Tarih, Açıklama, BelgeTürü, Kdvli, CariKodu ) SELECT HMiktar, HFiyat, HTutar, HBelgeNo, HStokKodu, HStokAdı, HBelgeNo, ?, ?, 'SFATURA', HKdvliTutar, ? FROM SFATURAH WHERE HBelgeNo= ? and HStokKodu= ?"
            komut2.Parameters.Clear()
            komut2.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
            komut2.Parameters.AddWithValue("?", BAçıklama.Text)
            komut2.Parameters.AddWithValue("?", BCariKodu.Text)
            komut2.Parameters.AddWithValue("?", BBelgeNo.Text)
            komut2.Parameters.AddWithValue("?", HStokKodu.Text)
            komut2.ExecuteNonQuery()
            baglanti2.Close()

            '*****************tekrar form yenileniyor

            Dim dosyayolu222 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb"

            Dim baglanti222 As OleDbConnection
            Dim adaptor222 As OleDbDataAdapter
            Dim tablo222 As DataTable
            baglanti222 = New OleDbConnection(dosyayolu222)
            ' Reloads the grid after the delete so the count below reflects the remaining
            ' lines.
            adaptor222 = New OleDbDataAdapter("select * from SFATURAH where HBelgeNo=?", baglanti222)
            adaptor222.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)

            baglanti222.Open()
            tablo222 = New DataTable
            adaptor222.Fill(tablo222)
            dg1.DataSource = tablo222
            baglanti222.Close()

            '*****************tekrar form yenileniyor SON
            '#############SATIRI SİLME KISMI DOSYASI SON#############


            'satırı temizle


            HStokKodu.Text = ""
            HStokAdı.Text = ""
            HKdvOranı.Text = "00"
            HBirim.Text = ""
            HMiktar.Text = "0"
            HFiyat.Text = "0"
            HTutar.Text = "0"
            EKLE.Text = "+ EKLE"
            SİL.Visible = False

            ' If the last line was deleted, the totals below come out 0 and the header and
            ' ledger are written with them.
            Dim toplamsatirsayisi As Double = dg1.Rows.Count
            If toplamsatirsayisi = 0 Or toplamsatirsayisi = -1 Then
                MsgBox("satır boş")
            End If
            '############SEÇİLİ BELGE NO TOPLAMI ALMAK ############

            Dim fat_kalem_toplami As OleDbDataAdapter
            fat_kalem_toplami = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFATURAH where HBelgeNo=?  ", baglanti222)
            fat_kalem_toplami.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti222.Open()
            Dim sum_fat_kalem_toplam As DataTable
            sum_fat_kalem_toplam = New DataTable

            fat_kalem_toplami.Fill(sum_fat_kalem_toplam)
            baglanti222.Close()
            Dim sonuc2 As Double = 0
            ' With no line left SUM yields Null, read as "", and the total stays 0.
            If sum_fat_kalem_toplam.Rows(0).ItemArray(0).ToString <> "" Then sonuc2 = sum_fat_kalem_toplam.Rows(0).ItemArray(0).ToString

            BToplam.Text = sonuc2

            '############SEÇİLİ BELGE NO TOPLAMI ALMAK SON############

            '############SEÇİLİ BELGE NO TOPLAM İNDİRİM ALMAK ############

            ' As EKLE does: the remaining lines' discounts plus IT, and the net after them.
            Dim kdvtoplam7 As OleDbDataAdapter
            kdvtoplam7 = New OleDbDataAdapter("SELECT SUM (HİskTutar) FROM SFATURAH where HBelgeNo=?  ", baglanti222)
            kdvtoplam7.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti222.Open()
            Dim kdvsum7 As DataTable
            kdvsum7 = New DataTable
            kdvtoplam7.Fill(kdvsum7)
            baglanti222.Close()
            Dim Toplam11 As Double = 0
            If kdvsum7.Rows(0).ItemArray(0).ToString <> "" Then Toplam11 = kdvsum7.Rows(0).ItemArray(0).ToString

            KISKTUTAR.Text = Toplam11
            KISKTUTAR.Text = CType(KISKTUTAR.Text, Double).ToString("N2")
            Dim toplamkalemiskonto As Double
            Dim toplamfaturaiskonto As Double
            toplamkalemiskonto = KISKTUTAR.Text
            toplamfaturaiskonto = IT.Text

            Bİskonto.Text = toplamkalemiskonto + toplamfaturaiskonto
            Bİskonto.Text = CType(Bİskonto.Text, Double).ToString("N2")
            BNetToplam.Text = BToplam.Text - Bİskonto.Text
            BNetToplam.Text = CType(BNetToplam.Text, Double).ToString("N2")

            '#############SEÇİLİ BELGE NO TOPLAM İNDİRİM ALMAK SON#############

            '############SEÇİLİ BELGE NO kdvliTOPLAMI ALMAK ############

            Dim kdvtoplam11 As OleDbDataAdapter
            kdvtoplam11 = New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SFATURAH where HBelgeNo=?  ", baglanti222)
            kdvtoplam11.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti222.Open()
            Dim kdvsum11 As DataTable
            kdvsum11 = New DataTable
            kdvtoplam11.Fill(kdvsum11)
            baglanti222.Close()
            Dim kdvliToplam As Double = 0
            If kdvsum11.Rows(0).ItemArray(0).ToString <> "" Then kdvliToplam = kdvsum11.Rows(0).ItemArray(0).ToString
            BYekün.Text = kdvliToplam

            '#############SEÇİLİ BELGE NO TOPLAMI ALMAK SON#############

            '############SEÇİLİ BELGE NO kdvliTOPLAMı %01 TOPLAM ALMAK ############

            Dim kdvtoplam1 As OleDbDataAdapter
            kdvtoplam1 = New OleDbDataAdapter("SELECT SUM (HTutar - HİskTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='01' ", baglanti222)
            kdvtoplam1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti222.Open()
            Dim kdvsum1 As DataTable
            kdvsum1 = New DataTable
            kdvtoplam1.Fill(kdvsum1)
            baglanti222.Close()
            Dim kdvyek1 As Double = 0
            If kdvsum1.Rows(0).ItemArray(0).ToString = "" Then
            Else
                kdvyek1 = kdvsum1.Rows(0).ItemArray(0).ToString * 0.01
            End If


            BKdv1.Text = kdvyek1
            BKdv1.Text = CType(BKdv1.Text, Double).ToString("N2")

            '############SEÇİLİ BELGE NO kdvliTOPLAMı %01 TOPLAM ALMAK SON############

            '############SEÇİLİ BELGE NO kdvliTOPLAMı %08 TOPLAM ALMAK ############

            Dim kdvtoplam2 As OleDbDataAdapter
            kdvtoplam2 = New OleDbDataAdapter("SELECT SUM (HTutar - HİskTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='08' ", baglanti222)
            kdvtoplam2.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti222.Open()
            Dim kdvsum2 As DataTable
            kdvsum2 = New DataTable
            kdvtoplam2.Fill(kdvsum2)
            baglanti222.Close()
            Dim kdvyek2 As String = 0
            If kdvsum2.Rows(0).ItemArray(0).ToString = "" Then
            Else
                kdvyek2 = kdvsum2.Rows(0).ItemArray(0).ToString * 0.08
            End If


            BKdv8.Text = kdvyek2
            BKdv8.Text = CType(BKdv8.Text, Double).ToString("N2")

            '############SEÇİLİ BELGE NO kdvliTOPLAMı %08 TOPLAM ALMAK SON############

            '############SEÇİLİ BELGE NO kdvliTOPLAMı %18 TOPLAM ALMAK ############

            Dim kdvtoplam3 As OleDbDataAdapter
            kdvtoplam3 = New OleDbDataAdapter("SELECT SUM (HTutar - HİskTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='18' ", baglanti222)
            kdvtoplam3.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            baglanti222.Open()
            Dim kdvsum3 As DataTable
            kdvsum3 = New DataTable
            kdvtoplam3.Fill(kdvsum3)
            baglanti222.Close()
            Dim kdvyek3 As String = 0
            If kdvsum3.Rows(0).ItemArray(0).ToString = "" Then
            Else
                kdvyek3 = kdvsum3.Rows(0).ItemArray(0).ToString * 0.18
            End If


            BKdv18.Text = kdvyek3
            BKdv18.Text = CType(BKdv18.Text, Double).ToString("N2")

            '############SEÇİLİ BELGE NO kdvliTOPLAMı %18 TOPLAM ALMAK SON############

            '############## KDV HESAPLAMASI ####################
            ' BYekün is the sum of the lines after their discounts, so the VAT is taken off the
            ' net; with no discount the net equals BToplam.
            BKDV.Text = BYekün.Text - BNetToplam.Text
            BKDV.Text = CType(BKDV.Text, Double).ToString("N2")
            '############## KDV HESAPLAMASI SON ####################



            '######### FIS_CARI ve FIS_STOK #########


            '#######KAYITLI DOSYAYI GÜNCELLEME ##################

            Dim komut6 As OleDbCommand
            komut6 = New OleDbCommand

            baglanti222.Open()
            komut6.Connection = baglanti222
            ' Here the ledger is written before the header, the reverse of the add path; the
            ' two updates do not depend on each other. Debit rows take the total as debit, the
            ' payment's credit row as credit.
            komut6.CommandText = "UPDATE FIS_CARI SET [Borç]=?, [Alacak]='0' WHERE [BelgeTürü]='SFATURA' and [BelgeNo]=? and [Alacak]=0"
            komut6.Parameters.AddWithValue("?", BYekün.Text)
            komut6.Parameters.AddWithValue("?", BBelgeNo.Text)
            komut6.ExecuteNonQuery()
            komut6.CommandText = "UPDATE FIS_CARI SET [Alacak]=? WHERE [BelgeTürü]='SFATURA' and [BelgeNo]=? and [Alacak]<>0"
            komut6.ExecuteNonQuery()
            baglanti222.Close()

            '######### FIS_CARI ve FIS_STOK #########

            '^^^^^^^^^^^^^^^^^^^SEÇİLİ FATURA İNFO GÜNCELLEM  ^^^^^^^^^^^^^^^^^^^^^^^

            Dim dosyayolu3 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb"

            Dim baglanti3 As OleDbConnection
            Dim komut3 As OleDbCommand
            baglanti3 = New OleDbConnection(dosyayolu3)
            komut3 = New OleDbCommand
            baglanti3.Open()
            komut3.Connection = baglanti3

            komut3.CommandText = "UPDATE SFATURAB SET [BToplam]=?, [BKDV]=?, [BYekün]=?, [BAçıklama1]=?, [BAçıklama2]=?, [Bİskonto]=?, [BNetToplam]=?, [BForm]=? where BBelgeNo= ?"
            komut3.Parameters.AddWithValue("?", BToplam.Text)
            komut3.Parameters.AddWithValue("?", BKDV.Text)
            komut3.Parameters.AddWithValue("?", BYekün.Text)
            komut3.Parameters.AddWithValue("?", BAçıklama1.Text)
            komut3.Parameters.AddWithValue("?", BAçıklama2.Text)
            komut3.Parameters.AddWithValue("?", Bİskonto.Text)
            komut3.Parameters.AddWithValue("?", BNetToplam.Text)
            komut3.Parameters.AddWithValue("?", Form.Text)
            komut3.Parameters.AddWithValue("?", BBelgeNo.Text)
            komut3.ExecuteNonQuery()
            baglanti3.Close()


            MsgBox("Fatura kaydedildi.", MsgBoxStyle.OkOnly)

            HStokKodu.Select()

        End If


    End Sub

End Class
