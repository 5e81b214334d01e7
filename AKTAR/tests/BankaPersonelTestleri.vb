Imports System.IO
Imports System.Reflection
Imports AKTAR.My.MyProject

''' Banks (BankaListe, BankaHareket, BankaFisEkle, FBankaWin), cheques (FisCariEkle, CekListe) and
''' personnel (PListe, PHareket, PFisEkle, PTumHareket).
Public Class BankaPersonelTestleri

    ' Runs a form's handler where its control can't be clicked (a grid cell, a hidden button).
    Private Shared Sub Cagir(form As Object, ad As String, ParamArray args() As Object)
        ' Looks up a Friend or Private instance handler by name and calls it with the given sender
        ' and event arguments. If the name matches no method, GetMethod returns Nothing and the
        ' call fails with NullReferenceException. If the handler itself throws, the exception
        ' arrives wrapped in a TargetInvocationException.
        form.GetType().GetMethod(ad, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, args)
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row of the query. A query with no rows throws here,
    ''' not a null. The count queries below are compared with Long literals (1L, 0L), so the boxed
    ''' count must be an Int64 for Assert.Equal to pass.
    ''' </summary>
    Private Shared Function Deger(sql As String, ParamArray degerler() As Object) As Object
        Return Ortam.Sorgu(sql, degerler).Rows(0)(0)
    End Function

    ''' <summary>
    ''' The fields are filled before EKLE is clicked because the form's add handler reads them at
    ''' that moment. IBAN is built from the account number, so "111" gives "TR111".
    ''' </summary>
    Private Shared Sub BankaEkle(liste As AKTAR.BankaListe, kod As String, ad As String, sube As String, hesap As String)
        liste.BankaKodu.Text = kod : liste.BankaAdı.Text = ad : liste.Şube.Text = sube : liste.HesapNo.Text = hesap : liste.IBAN.Text = "TR" & hesap
        liste.EKLE.PerformClick()
    End Sub

    ' Picks the row of FBankaWin that holds the bank code, when BankaFisEkle opens it.
    Private Shared Sub BankaSec(kod As String)
        ' Setting a My.Forms default instance to Nothing disposes it, so the next FBankaWin the
        ' program opens is a new one and gets this handler. Without this, a picker left over from
        ' an earlier pick could be reused.
        Forms.FBankaWin = Nothing
        Ortam.Diyalog = Sub(f)
                            Dim w = CType(f, AKTAR.FBankaWin)
                            ' First throws InvalidOperationException when no row's first cell
                            ' equals the code. A bank missing from FBankaWin's grid therefore
                            ' fails the test here, not later in an assertion.
                            Dim satir = w.dgbanka.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = kod).Index
                            ' Column 0 of the found row, left button, click count 2: the arguments
                            ' a real double click on that cell would carry.
                            Cagir(w, "dgbanka_CellMouseDoubleClick", w.dgbanka, New DataGridViewCellMouseEventArgs(0, satir, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)))
                        End Sub
    End Sub

    ' Two banks, and BankaHareket of the first one opened from the list by a double click.
    Private Shared Function IkiBankaVeHareket() As AKTAR.BankaHareket
        ' Both banks are added through the form, not by SQL, so the list grid is filled the way a
        ' user would see it. Row 0 is B01, which test 103 asserts on the opened form.
        Dim liste = Forms.BankaListe
        liste.Show()
        BankaEkle(liste, "B01", "ZİRAAT", "MERKEZ", "111")
        BankaEkle(liste, "B02", "HALK", "ÇARŞI", "222")
        Cagir(liste, "dgbankalist_CellDoubleClick", liste.dgbankalist, New DataGridViewCellEventArgs(0, 0))
        Return Forms.BankaHareket
    End Function

    ''' <summary>
    ''' The steps run in a fixed order. The voucher form is opened first. The handler for the bank
    ''' picker is set before the pick button is clicked. The amounts are typed last. The caller
    ''' clicks EKLE, so it can also leave the voucher unsaved.
    ''' </summary>
    Private Shared Function BankaFisi(hareket As AKTAR.BankaHareket, tarih As String, aciklama As String, borc As String, alacak As String, Optional karsi As String = Nothing) As AKTAR.BankaFisEkle
        hareket.BANKAFİŞEKLE.PerformClick()
        Dim fis = Forms.BankaFisEkle
        ' The bank of the voucher is the one whose movements are open, taken from CariKodu.
        ' BankaSec must come before Banka_Seç, because that click opens the picker that the
        ' handler answers.
        BankaSec(hareket.CariKodu.Text)
        fis.Banka_Seç.PerformClick()
        If karsi IsNot Nothing Then
            ' BankaVirman is checked before the counter bank is picked. Test 140 shows that
            ' BankaKarşı_seç becomes visible only after the box is checked.
            fis.BankaVirman.Checked = True
            BankaSec(karsi)
            fis.BankaKarşı_seç.PerformClick()
        End If
        fis.Tarih.Text = tarih : fis.Açıklama.Text = aciklama : fis.Borç.Text = borc : fis.Alacak.Text = alacak
        Return fis
    End Function

    <Fact>
    Public Sub Banka_kartlari_eklenir_degistirilir_silinir_ve_listelenir()
        ' Three adds, one change and one delete, checked in both the BANKA table and the form's
        ' count and grid.
        Ortam.Calis(Sub()
                        Dim liste = Forms.BankaListe
                        liste.Show()
                        BankaEkle(liste, "B01", "ZİRAAT", "MERKEZ", "111")
                        BankaEkle(liste, "B02", "HALK", "ÇARŞI", "222")
                        BankaEkle(liste, "B03", "VAKIF", "İSKELE", "333")
                        Assert.Equal("3", liste.KayıtSayısı.Text)

                        ' A click copies the row into the fields; change and delete work on its code.
                        Cagir(liste, "dgbankalist_CellClick", liste.dgbankalist, New DataGridViewCellEventArgs(0, 1))
                        Assert.Equal("B02", liste.BankaKodu.Text)
                        liste.BankaAdı.Text = "HALK BANKASI" : liste.HesapNo.Text = "999"
                        liste.DEĞİŞTİR.PerformClick()
                        ' Row 2 is B03 after the sort by code. The delete acts on the code this
                        ' click copies into the fields, so B03 is removed and the changed B02
                        ' stays.
                        Cagir(liste, "dgbankalist_CellClick", liste.dgbankalist, New DataGridViewCellEventArgs(0, 2))
                        liste.SİL.PerformClick()

                        ' The change reached both the name and the account number, and the deleted
                        ' B03 is gone, leaving exactly two rows.
                        Dim bankalar = Ortam.Sorgu("select BankaKodu, BankaAdı, Şube, HesapNo from BANKA order by BankaKodu")
                        Assert.Equal({"B01;ZİRAAT;MERKEZ;111", "B02;HALK BANKASI;ÇARŞI;999"},
                                     bankalar.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(";", r.ItemArray)))
                        Assert.Equal("2", liste.KayıtSayısı.Text)
                        ' Column 1, row 1 of the grid holds B02's new name, so the list is
                        ' reloaded after DEĞİŞTİR.
                        Assert.Equal("HALK BANKASI", liste.dgbankalist(1, 1).Value)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Banka_karti_bos_ya_da_var_olan_kodla_eklenmez()
        Ortam.Calis(Sub()
                        Dim liste = Forms.BankaListe
                        liste.Show()
                        ' An empty code is refused with a message before anything is written.
                        BankaEkle(liste, "", "ADSIZ", "", "1")
                        BankaEkle(liste, "B01", "ZİRAAT", "MERKEZ", "111")
                        ' A second B01 is refused with its own message, so the table ends with one
                        ' row. The name İKİNCİ is not saved over the first card either.
                        BankaEkle(liste, "B01", "İKİNCİ", "", "2")
                        Assert.Contains("Banka Kodu Alanı Boş Olamaz.", Ortam.Mesajlar)
                        Assert.Contains("Banka kodunu değiştiriniz.", Ortam.Mesajlar)
                        Assert.Equal(1L, Deger("select count(*) from BANKA"))

                        ' Answering No to the question saves nothing.
                        Ortam.Cevap = DialogResult.No
                        ' A new code, B02, is refused only because of the No answer set just
                        ' above. The count stays 1.
                        BankaEkle(liste, "B02", "HALK", "", "2")
                        Assert.Equal(1L, Deger("select count(*) from BANKA"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Banka_fisi_ve_virman_FIS_CARIye_yazilir_ve_hareketlerde_bakiyeyle_gorunur()
        Ortam.Calis(Sub()
                        Dim hareket = IkiBankaVeHareket()
                        Assert.Equal("B01", hareket.CariKodu.Text)
                        Assert.Equal("ZİRAAT", hareket.Cariİsmi.Text)

                        ' A deposit (typed under Borç) and a transfer of 400 to HALK (typed under Alacak).
                        BankaFisi(hareket, "15.03.2021", "YATIRMA", "1500", "0").EKLE.PerformClick()
                        BankaFisi(Forms.BankaHareket, "16.03.2021", "AKTARMA", "0", "400", "B02").EKLE.PerformClick()

                        ' Amounts land on the opposite side from where they were typed. The 1500
                        ' typed under Borç is stored as Alacak 1500. The transfer of 400 typed
                        ' under Alacak becomes Borç 400 on B01. B02 gets the Alacak 400 row, with
                        ' "Virman" in HesapNo and Şubesi instead of its own details.
                        Dim satirlar = Ortam.Sorgu("select FişNo, strftime('%d.%m.%Y', Tarih), BelgeTürü, Borç, Alacak, HesapNo, Banka, Şubesi from FIS_CARI order by FişNo, Banka")
                        Assert.Equal({"1;15.03.2021;Banka Fiş;0;1500;111;B01;MERKEZ",
                                      "2;16.03.2021;Banka Fiş;400;0;111;B01;MERKEZ",
                                      "2;16.03.2021;Banka Fiş;0;400;Virman;B02;Virman"},
                                     satirlar.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(";", r.ItemArray)))
                        ' Only the end of B02's description is checked, because the saved text
                        ' carries something in front of the typed AKTARMA.
                        Assert.EndsWith("AKTARMA", CStr(Deger("select Açıklama from FIS_CARI where Banka = 'B02'")))

                        ' The form is read again through Forms, so the assertions look at the
                        ' movements form that is current after the two saves.
                        hareket = Forms.BankaHareket
                        Assert.Equal("B01", hareket.CariKodu.Text)
                        Assert.Equal(2, hareket.dgbankalist.Rows.Count)
                        ' B01 trace: ToplamBorç is 400 and ToplamAlacak is 1500. The difference,
                        ' 1.100,00, is shown on the Alacak side, and GenelBorç is 0,00. The
                        ' "1.500,00" style is the dot-for-thousands, comma-for-decimals format
                        ' used here.
                        Assert.Equal("400,00", hareket.ToplamBorç.Text)
                        Assert.Equal("1.500,00", hareket.ToplamAlacak.Text)
                        Assert.Equal("0,00", hareket.GenelBorç.Text)
                        Assert.Equal("1.100,00", hareket.GenelAlacak.Text)

                        ' The counter bank shows its side of the transfer.
                        hareket.KAPAT.PerformClick()
                        Dim liste = Forms.BankaListe
                        ' Row 1 of the bank list is B02. Its movements hold only its side of the
                        ' transfer: one row, balance 400 on Alacak.
                        Cagir(liste, "dgbankalist_CellDoubleClick", liste.dgbankalist, New DataGridViewCellEventArgs(0, 1))
                        hareket = Forms.BankaHareket
                        Assert.Equal("B02", hareket.CariKodu.Text)
                        Assert.Equal(1, hareket.dgbankalist.Rows.Count)
                        Assert.Equal("400,00", hareket.GenelAlacak.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Banka_fisi_bankasiz_ya_da_karsi_bankasiz_virmanla_kaydedilmez()
        Ortam.Calis(Sub()
                        Dim hareket = IkiBankaVeHareket()
                        ' Nothing is picked, so EKLE must stop at the bank check.
                        hareket.BANKAFİŞEKLE.PerformClick()
                        Dim fis = Forms.BankaFisEkle
                        fis.Tarih.Text = "15.03.2021" : fis.Borç.Text = "100"
                        fis.EKLE.PerformClick()
                        Assert.Contains("Banka Alanı Boş Olamaz.", Ortam.Mesajlar)

                        BankaSec("B01")
                        fis.Banka_Seç.PerformClick()
                        ' With a bank chosen and transfer on but no counter bank, the second check
                        ' fires. FIS_CARI is still empty after both refusals.
                        fis.BankaVirman.Checked = True
                        Assert.True(fis.BankaKarşı_seç.Visible)
                        fis.EKLE.PerformClick()
                        Assert.Contains("Virman İşleminde Karşı Banka Alanı Boş Olamaz.", Ortam.Mesajlar)
                        Assert.Equal(0L, Deger("select count(*) from FIS_CARI"))

                        BankaSec("B02")
                        fis.BankaKarşı_seç.PerformClick()
                        fis.EKLE.PerformClick()
                        ' Both refusals left FIS_CARI empty, so the first saved voucher gets
                        ' number 1. The transfer wrote two rows under it, one for each bank.
                        Assert.Equal(2L, Deger("select count(*) from FIS_CARI where FişNo = 1"))
                        ' The movements form shown afterwards lists one row for B01, its own side
                        ' of the transfer.
                        Assert.Equal(1, Forms.BankaHareket.dgbankalist.Rows.Count)

                    End Sub)
    End Sub

    <Fact>
    Public Sub Banka_secici_adin_basiyla_suzer()
        Ortam.Calis(Sub()
                        IkiBankaVeHareket()
                        Dim w = Forms.FBankaWin
                        w.Show()
                        Assert.Equal(2, w.dgbanka.Rows.Count)
                        ' "zir" is typed in lower case and still keeps ZİRAAT, while HALK drops
                        ' out. The filter therefore matches the start of the name regardless of
                        ' case for these letters.
                        w.BulText.Text = "zir"
                        Assert.Equal(1, w.dgbanka.Rows.Count)
                        Assert.Equal("B01", w.dgbanka(0, 0).Value)
                    End Sub)
    End Sub

    ' A slip on FisCariEkle, opened as FisCariListe opens it, saved with YAZDIR-KAYDET.
    Private Shared Sub CariFisi(kod As String, isim As String, islem As String, tutar As String)
        ' A disposed FisCariEkle means each call gets a new slip form, so values typed for the
        ' previous firm cannot carry over.
        Forms.FisCariEkle = Nothing
        Ortam.Diyalog = Sub(f)
                            ' Only the slip form is filled and saved through YAZDIR. Any other
                            ' form reaching the handler during the save is closed so the test does
                            ' not wait on it.
                            If TypeOf f Is AKTAR.FisCariEkle Then
                                Dim fis = CType(f, AKTAR.FisCariEkle)
                                fis.CariKodu.Text = kod : fis.İsim1.Text = isim
                                fis.Tarih.Text = "05.03.2021" : fis.İşlemTipi.Text = islem
                                fis.Açıklama.Text = "TAHSİLAT" : fis.Borç.Text = "0" : fis.Alacak.Text = tutar
                                fis.YAZDIR.PerformClick()
                            Else
                                f.Close()
                            End If
                        End Sub
        Dim liste = Forms.FisCariListe
        liste.Show()
        ' EKLE_Click is invoked directly on FisCariListe, which opens FisCariEkle as the list's
        ' own button does. The handler above then fills that form.
        Cagir(liste, "EKLE_Click", liste.EKLE, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub Hesap_fisinde_alinan_cek_ve_senet_cek_listesinde_gorunur()
        Ortam.Calis(Sub()
                        ' The two firms exist in CARI before the slips are written.
                        Ortam.Sorgu("insert into CARI (CariKodu, İsim1) values ('C0001', 'DEMİR LTD'), ('C0002', 'ÇELİK AŞ')")
                        CariFisi("C0001", "DEMİR LTD", "Çek Aldık", "2500")
                        CariFisi("C0002", "ÇELİK AŞ", "Senet Aldık", "1750")
                        CariFisi("C0002", "ÇELİK AŞ", "Nakit", "300")
                        ' Three slips leave four FIS_CARI rows, so at least one slip writes more
                        ' than one row.
                        Assert.Equal(4L, Deger("select count(*) from FIS_CARI"))

                        Dim liste = Forms.CekListe
                        liste.Show()
                        ' Only the cheque slip and the note slip reach the cheque list. The cash
                        ' slip does not, giving a count of 2.
                        Assert.Equal("2", liste.KayıtSayısı.Text)
                        Dim firmalar = liste.dgceklist.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(2).Value)).ToList()
                        Assert.Contains("DEMİR LTD", firmalar)
                        Assert.Contains("ÇELİK AŞ", firmalar)
                        ' Cell 10 holds the state. Each new cheque or note starts as "Kasada".
                        Assert.All(liste.dgceklist.Rows.Cast(Of DataGridViewRow)(), Sub(r) Assert.Equal("Kasada", r.Cells(10).Value))
                        ' Column 1 of the first row is the slip's date, 05.03.2021, typed in
                        ' CariFisi.
                        Assert.Equal(#3/5/2021#, liste.dgceklist(1, 0).Value)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Cek_listesi_durumuna_gore_suzulur()
        Ortam.Calis(Sub()
                        ' Two cheques are written directly, one still "Kasada" and one "Çıkış
                        ' Yapıldı". The list's state filter has one of each to choose from.
                        Ortam.Sorgu("insert into CEK (ÇekNo, GirişTarihi, AlınanFirma, Vade, Tutar, Durumu) values " &
                                    "('1', '2021-03-01 00:00:00', 'DEMİR LTD', '2021-04-30 00:00:00', 2500, 'Kasada'), " &
                                    "('2', '2021-03-02 00:00:00', 'ÇELİK AŞ', '2021-05-15 00:00:00', 1750, 'Çıkış Yapıldı')")
                        Dim liste = Forms.CekListe
                        liste.Show()
                        Assert.Equal("2", liste.KayıtSayısı.Text)
                        ' Index 1 of the state box keeps only the cheque that has gone out, ÇELİK
                        ' AŞ.
                        liste.Durumu.SelectedIndex = 1
                        Assert.Equal("1", liste.KayıtSayısı.Text)
                        Assert.Equal("ÇELİK AŞ", liste.dgceklist(2, 0).Value)
                        ' With index 2 and ".04." in Vade, only DEMİR LTD remains, due 30 April
                        ' 2021. ÇELİK AŞ falls due in May.
                        liste.Durumu.SelectedIndex = 2
                        liste.Vade.Text = ".04."
                        Assert.Equal("1", liste.KayıtSayısı.Text)
                        Assert.Equal("DEMİR LTD", liste.dgceklist(2, 0).Value)
                    End Sub)
    End Sub

    ' Two employees in two departments, a bank, a bank voucher (so FIS_CARI has a row), and the
    ' personnel list opened from Giris's menu.
    Private Shared Function PersonelListesi() As AKTAR.PListe
        ' Day wages are 1000 and 800 with 8 working hours. Twenty-two days later give 22000 for
        ' P001 and 17600 for P002.
        Ortam.Sorgu("insert into PERSONEL (PersonelKodu, Adı, Soyadı, Telefon1, ÜcretAylık, ÜcretGün, GünlükÇlşSaati, ÇalıştığıBölüm, TCNo) values " &
                    "('P001', 'AHMET', 'YILMAZ', '555', 30000, 1000, 8, 'ÜRETİM', '1'), ('P002', 'AYŞE', 'KAYA', '556', 24000, 800, 8, 'SATIŞ', '2')")
        ' These rows supply the department choices that the personnel list's department box
        ' offers.
        Ortam.Sorgu("insert into OZELKOD_FATURA (KODU, ADI) values ('1', 'ÜRETİM'), ('2', 'SATIŞ')")
        Ortam.Sorgu("insert into BANKA (BankaKodu, BankaAdı) values ('B01', 'ZİRAAT')")
        ' A bank voucher numbered 7 already exists, so a bank advance written later gets FişNo 8.
        ' Its 5000 sits on the Alacak side of B01.
        Ortam.Sorgu("insert into FIS_CARI (FişNo, Tarih, CariKodu, İsim1, BelgeTürü, BelgeNo, Açıklama, Borç, Alacak, Banka) values (7, '2021-03-01 00:00:00', '', '', 'Banka Fiş', '000', 'AÇILIŞ', 0, 5000, 'B01')")
        Dim giris = Forms.Giris
        giris.Show()
        ' The list is opened through Giris's menu item, as a user reaches it, and the form it
        ' shows is returned.
        giris.PersonelKartıToolStripMenuItem.PerformClick()
        Return Forms.PListe
    End Function

    ' The employee's movements (PListe: card click, KİŞİSEL HAREKETLER).
    Private Shared Function Hareketler(liste As AKTAR.PListe, satir As Integer) As AKTAR.PHareket
        ' A content click on the row selects that card. HAREKETLER then opens the selected
        ' employee's movements. Test 297 shows that HAREKETLER without a selected card only gives
        ' a message.
        Cagir(liste, "dgcarilist_CellContentClick", liste.dgcarilist, New DataGridViewCellEventArgs(0, satir))
        liste.HAREKETLER.PerformClick()
        Return Forms.PHareket
    End Function

    ' A payroll slip from PHareket's FİŞ EKLE: 22 days at the day wage, cash and bank advances.
    Private Shared Sub PersonelFisi(hareket As AKTAR.PHareket, donem As String, nakit As String, banka As String, Optional bankaSec As Boolean = True)
        ' A disposed PFisEkle makes the program build a new slip form, which the handler below
        ' then receives.
        Forms.PFisEkle = Nothing
        Ortam.Diyalog = Sub(f)
                            ' Any other form that appears, such as a message or print window, is
                            ' closed. The handler then returns without touching the slip.
                            If Not TypeOf f Is AKTAR.PFisEkle Then f.Close() : Return
                            Dim fis = CType(f, AKTAR.PFisEkle)
                            fis.Dönem.Text = donem
                            fis.ygün.Text = "22"
                            fis.nakitavans.Text = nakit
                            ' The click on the bank box picks B01's ZİRAAT, the only bank in the
                            ' data. With bankaSec False the bank stays empty, which test 364 uses
                            ' to trigger "Banka Seçiniz.".
                            If bankaSec Then Cagir(fis, "Banka_MouseClick", fis.Banka, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                            fis.bankaavans.Text = banka
                            fis.EKLE.PerformClick()
                            ' A refused slip stays open after EKLE. Closing it lets CARİFİŞEKLE
                            ' return and the test continue.
                            If fis.Visible Then fis.Close()
                        End Sub
        hareket.CARİFİŞEKLE.PerformClick()
    End Sub

    <Fact>
    Public Sub Personel_listesi_kod_isim_ve_bolume_gore_suzulur()
        Ortam.Calis(Sub()
                        Dim liste = PersonelListesi()
                        Assert.True(liste.Visible)
                        Assert.Equal("2", liste.KayıtSayısı.Text)
                        ' Typing a code keeps only that employee. The grid's column 1 then holds
                        ' AYŞE.
                        liste.CariKodu.Text = "P002"
                        Assert.Equal("1", liste.KayıtSayısı.Text)
                        Assert.Equal("AYŞE", liste.dgcarilist(1, 0).Value)
                        liste.CariKodu.Text = ""
                        ' Index 1 is SATIŞ, so P002 remains. Index 0 is ÜRETİM, set before the
                        ' name filter below.
                        liste.ÇalıştığıBölüm.SelectedIndex = 1
                        Assert.Equal("1", liste.KayıtSayısı.Text)
                        Assert.Equal("P002", liste.dgcarilist(0, 0).Value)
                        liste.ÇalıştığıBölüm.SelectedIndex = 0
                        ' "ahm" matches AHMET despite lower case. "AYŞ" then finds nothing because
                        ' the department box still holds ÜRETİM and AYŞE works in SATIŞ, so the
                        ' two filters combine.
                        liste.Cariİsmi.Text = "ahm"
                        Assert.Equal("1", liste.KayıtSayısı.Text)
                        liste.Cariİsmi.Text = "AYŞ"
                        Assert.Equal("0", liste.KayıtSayısı.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Personel_fisi_kaydedilir_banka_avansi_bankaya_yazilir_hareketler_toplamlariyla_gorunur()
        Ortam.Calis(Sub()
                        Dim liste = PersonelListesi()
                        ' No card has been selected yet, so only a message appears.
                        liste.HAREKETLER.PerformClick()
                        Assert.Contains("Personel kart seçiniz.", Ortam.Mesajlar)

                        Dim hareket = Hareketler(liste, 0)
                        Assert.Equal("P001", hareket.PersonelKodu.Text)
                        Assert.Equal("YILMAZ", hareket.Soyadı.Text)
                        Assert.Equal("8", hareket.saat.Text)
                        PersonelFisi(hareket, "03-2021", "500", "1000")
                        Assert.Contains("ZİRAAT Bankasına 1000 Alacak Kayıt Edildi.", Ortam.Mesajlar)

                        ' Trace: 22 days × 1000 = 22000 is the total and Alacak. Advances 500 cash
                        ' + 1000 bank = 1500 give Borç. The remainder is 22000 − 1500 = 20500.
                        ' FişNo is zero-padded "00001". Banka holds the bank's name here.
                        Dim fis = Ortam.Sorgu("select FişNo, PersonelKodu, Adı, Soyadı, ÇlşBölüm, YevmiyeGünÜcreti, YevmiyeGün, ToplamÜcret, NakitAvans, BankaAvans, Kalan, Borç, Alacak, Banka, Dönem from FIS_PER")
                        Assert.Equal("00001;P001;AHMET;YILMAZ;ÜRETİM;1000;22;22000;500;1000;20500;1500;22000;ZİRAAT;03-2021", String.Join(";", fis.Rows(0).ItemArray))
                        ' The bank advance is a bank voucher of ZİRAAT under the next FIS_CARI number.
                        Dim banka = Ortam.Sorgu("select FişNo, BelgeTürü, BelgeNo, Açıklama, Borç, Alacak, Banka from FIS_CARI where FişNo = 8")
                        ' BelgeNo is "P" followed by the slip number, the description names the
                        ' employee, and Banka holds the code B01. The bank advance is Borç on the
                        ' bank side.
                        Assert.Equal("8;Banka Fiş;P00001;PERSONEL-AHMET YILMAZ-;1000;0;B01", String.Join(";", banka.Rows(0).ItemArray))

                        hareket = Forms.PHareket
                        Assert.True(hareket.Visible)
                        Assert.Equal(1, hareket.dgcarilist.Rows.Count)
                        ' The movements form shows this single slip: Borç 1500, Alacak 22000, net
                        ' 20500 on the Alacak side.
                        Assert.Equal("1.500,00", hareket.ToplamBorç.Text)
                        Assert.Equal("22.000,00", hareket.ToplamAlacak.Text)
                        Assert.Equal("0,00", hareket.GenelBorç.Text)
                        Assert.Equal("20.500,00", hareket.GenelAlacak.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Bos_defterde_ilk_personel_fisinin_banka_avansi_bankaya_yazilir()
        Ortam.Calis(Sub()
                        Dim liste = PersonelListesi()
                        ' Without any FIS_CARI rows the bank advance still gets written, starting
                        ' the numbering at 1.
                        Ortam.Sorgu("delete from FIS_CARI")
                        PersonelFisi(Hareketler(liste, 0), "03-2021", "0", "3000")
                        Assert.Equal(1L, Deger("select count(*) from FIS_PER"))
                        Assert.Equal("1;P00001;3000;B01", String.Join(";", Ortam.Sorgu("select FişNo, BelgeNo, Borç, Banka from FIS_CARI").Rows(0).ItemArray))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Personel_fisinin_banka_avansi_degistirilir_ve_silinir()
        Ortam.Calis(Sub()
                        PersonelFisi(Hareketler(PersonelListesi(), 0), "03-2021", "0", "3000")
                        ' The slip opened from PHareket's grid, then changed to 4000 and saved, then deleted.
                        For Each islem In {"4000", "SİL"}
                            Forms.PFisEkle = Nothing
                            Ortam.Diyalog = Sub(f)
                                                Dim fis = CType(f, AKTAR.PFisEkle)
                                                ' On the second pass the slip is deleted, with no
                                                ' bank pick and no save.
                                                If islem = "SİL" Then fis.SIL.PerformClick() : Return
                                                Cagir(fis, "Banka_MouseClick", fis.Banka, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                                fis.bankaavans.Text = islem
                                                fis.EKLE.PerformClick()
                                            End Sub
                            ' Column 1, row 0 of PHareket's grid is P001's slip. The double click
                            ' makes the program show it again, and the handler set above answers
                            ' it.
                            Cagir(Forms.PHareket, "dgcarilist_CellContentDoubleClick", Forms.PHareket.dgcarilist, New DataGridViewCellEventArgs(1, 0))
                            ' The bank's movements, from the bank list (the slip's screen brings PHareket back).
                            Forms.BankaListe.Show()
                            ' Row 0 is B01. Its opening 5000 is on Alacak, so ToplamBorç shows
                            ' only the advance: 4.000,00 after the change and 0,00 once the slip
                            ' is gone. Closing the form each pass makes the next pass open it
                            ' fresh.
                            Cagir(Forms.BankaListe, "dgbankalist_CellDoubleClick", Forms.BankaListe.dgbankalist, New DataGridViewCellEventArgs(0, 0))
                            Assert.Equal(If(islem = "SİL", "0,00", "4.000,00"), Forms.BankaHareket.ToplamBorç.Text)
                            Forms.BankaHareket.KAPAT.PerformClick()
                        Next
                        Assert.Contains("ZİRAAT Bankasına 4000 Alacak Değiştirildi.", Ortam.Mesajlar)
                        ' Deleting the slip removed its bank voucher too. No FIS_CARI row with a
                        ' P-number is left.
                        Assert.Equal(0L, Deger("select count(*) from FIS_CARI where BelgeNo like 'P%'"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Personel_fisi_donemsiz_ya_da_bankasiz_banka_avansiyla_kaydedilmez()
        Ortam.Calis(Sub()
                        Dim hareket = Hareketler(PersonelListesi(), 0)
                        ' "DİĞER" is not a month period, so the slip is refused.
                        PersonelFisi(hareket, "DİĞER", "500", "0")
                        Assert.Contains("Dönem Seçiniz.", Ortam.Mesajlar)
                        ' A bank advance without a bank is refused. Neither attempt writes a
                        ' FIS_PER row.
                        PersonelFisi(Forms.PHareket, "03-2021", "0", "1000", bankaSec:=False)
                        Assert.Contains("Banka Seçiniz.", Ortam.Mesajlar)
                        Assert.Equal(0L, Deger("select count(*) from FIS_PER"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Bakiye_ozeti_onizlenir_ve_Excele_yazilir()
        Ortam.Calis(Sub()
                        ' Three slips for period 03-2021. P001 has two: Borç 500 and Alacak 44000
                        ' in total. P002 has one where a cash advance of 17600 equals its 22 × 800
                        ' wage.
                        Dim liste = PersonelListesi()
                        PersonelFisi(Hareketler(liste, 0), "03-2021", "500", "0")
                        PersonelFisi(Forms.PHareket, "03-2021", "0", "0")
                        Forms.PHareket.KAPAT.PerformClick()
                        PersonelFisi(Hareketler(Forms.PListe, 1), "03-2021", "17600", "0")
                        Forms.PHareket.KAPAT.PerformClick()

                        liste = Forms.PListe
                        ' ROZET shows the summary panel. An empty department means every
                        ' department in the period.
                        liste.ROZET.PerformClick()
                        Assert.True(liste.Panel4.Visible)
                        liste.DönemSeç.Text = "03-2021"
                        liste.BölümSec.Text = ""
                        Dim onizleme = False
                        ' Print previews are noted and closed. Any other dialog, the print dialog
                        ' here, is given OK so the flow goes on without a user.
                        Ortam.Diyalog = Sub(f)
                                            If TypeOf f Is PrintPreviewDialog Then
                                                onizleme = True
                                                f.Close()
                                            Else
                                                f.DialogResult = DialogResult.OK ' the print dialog
                                            End If
                                        End Sub
                        liste.Button2.PerformClick()
                        Assert.True(onizleme)
                        ' PreviewPrintController draws the pages in memory without a printer. The
                        ' pages run the report's drawing code, which shows "Hareket bulunamadı."
                        ' only when the period has no movements.
                        liste.PrintDocument1.PrintController = New System.Drawing.Printing.PreviewPrintController()
                        liste.PrintDocument1.Print()
                        Assert.DoesNotContain("Hareket bulunamadı.", Ortam.Mesajlar)

                        Dim dosya = Path.Combine(Ortam.Klasor, "RAPOR", "PERSONEL_BAKIYE_OZET_RAPOR.XLS")
                        ' The old file and the log are removed first, so the checks below can only
                        ' pass on output from this click.
                        If File.Exists(dosya) Then File.Delete(dosya)
                        File.Delete(Path.Combine(Ortam.Klasor, "acilanlar.log"))
                        liste.Button1.PerformClick()
                        Dim satirlar = File.ReadAllLines(dosya)
                        ' The file is tab-separated text. A leading byte order mark, U+FEFF, is
                        ' stripped before comparing the header.
                        Assert.Equal("PersonelKodu" & vbTab & "Adı" & vbTab & "Soyadı" & vbTab & "ToplaBorç" & vbTab & "ToplaAlacak" & vbTab & "ÇalıştığıBölüm", satirlar(0).TrimStart(ChrW(&HFEFF)))
                        ' P001's totals add its two slips: Borç 500, Alacak 22000 + 22000 = 44000.
                        Assert.Equal("P001" & vbTab & "AHMET" & vbTab & "YILMAZ" & vbTab & "500" & vbTab & "44000" & vbTab & "ÜRETİM", satirlar(1))
                        Assert.Equal("P002" & vbTab & "AYŞE" & vbTab & "KAYA" & vbTab & "17600" & vbTab & "17600" & vbTab & "SATIŞ", satirlar(2))
                        ' excel.exe (its stand-in) is started to show the file; it notes the call when it runs.
                        Dim acilanlar = Path.Combine(Ortam.Klasor, "acilanlar.log")
                        ' The program that opens the file runs as a separate process. The log is
                        ' polled every 50 ms for up to 3 seconds before its lines are read.
                        Dim sure = Stopwatch.StartNew()
                        While Not File.Exists(acilanlar) AndAlso sure.ElapsedMilliseconds < 3000
                            Ortam.Bekle(50)
                        End While
                        Assert.Contains(File.ReadAllLines(acilanlar), Function(l) l.StartsWith("excel.exe") AndAlso l.Contains("PERSONEL_BAKIYE_OZET_RAPOR.XLS"))

                        ' The department of the report narrows the export too.
                        liste.BölümSec.Text = "SAT"
                        ' With "SAT" only P002 matches, so the file holds the header and one row.
                        liste.Button1.PerformClick()
                        Assert.Equal(2, File.ReadAllLines(dosya).Length)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Bakiye_raporu_donemde_hareket_yoksa_bildirir()
        Ortam.Calis(Sub()
                        Dim liste = PersonelListesi()
                        liste.ROZET.PerformClick()
                        liste.DönemSeç.Text = "01-2020"
                        ' The report's pages, drawn as the preview draws them.
                        liste.PrintDocument1.PrintController = New System.Drawing.Printing.PreviewPrintController()
                        ' Period 01-2020 has no slips at all, so drawing the pages reports that no
                        ' movement was found.
                        liste.PrintDocument1.Print()
                        Assert.Contains("Hareket bulunamadı.", Ortam.Mesajlar)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Bakiye_raporu_yuz_binlik_tutari_kurusuyla_yazar()
        Ortam.Calis(Sub()
                        Dim liste = PersonelListesi()
                        ' One slip with a six-digit amount and one kuruş, 150000.01, written
                        ' directly.
                        Ortam.Sorgu("insert into FIS_PER (FişNo, PersonelKodu, Adı, Soyadı, Borç, Alacak, ÇlşBölüm, Dönem) values ('00001', 'P001', 'AHMET', 'YILMAZ', 150000.01, 0, 'ÜRETİM', '03-2021')")
                        liste.ROZET.PerformClick()
                        liste.DönemSeç.Text = "03-2021"
                        liste.BölümSec.Text = ""
                        ' Below the printing time: the paid amount, the balance and their totals.
                        Dim once = CariTestleri.Resim(liste.PrintDocument1, 0, 100)
                        Ortam.Sorgu("update FIS_PER set Borç = 150000.02")
                        Assert.NotEqual(once, CariTestleri.Resim(liste.PrintDocument1, 0, 100))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Hareketler_ve_tum_hareketler_suzulur_ve_Excele_yazilir()
        Ortam.Calis(Sub()
                        Dim liste = PersonelListesi()
                        ' P001 gets a 500 cash advance, P002 a slip without advances. Afterwards
                        ' PHareket shows P002.
                        PersonelFisi(Hareketler(liste, 0), "03-2021", "500", "0")
                        Forms.PHareket.KAPAT.PerformClick()
                        PersonelFisi(Hareketler(Forms.PListe, 1), "03-2021", "0", "0")

                        Dim rapor = Path.Combine(Ortam.Klasor, "RAPOR")
                        Forms.PHareket.EXCEL.PerformClick()
                        ' Header plus P002's single slip: Borç 0 and Alacak 17600 (22 × 800) are
                        ' the last two columns.
                        Dim satirlar = File.ReadAllLines(Path.Combine(rapor, "PERHAREKET.XLS"))
                        Assert.Equal(2, satirlar.Length)
                        Assert.EndsWith(vbTab & "0" & vbTab & "17600", satirlar(1))

                        Forms.PHareket.KAPAT.PerformClick()
                        Forms.PListe.HAREKETLERTUMU.PerformClick()
                        Dim tum = Forms.PTumHareket
                        Assert.True(tum.Visible)
                        Assert.Equal("2", tum.KayıtSayısı.Text)
                        ' The code filter keeps P002. The code box still holds P002 when "AHM" and
                        ' then ÜRETİM are typed, yet one row remains and it is P001's. So the
                        ' later filters do not combine with the code here.
                        tum.CariKodu.Text = "P002"
                        Assert.Equal("1", tum.KayıtSayısı.Text)
                        tum.Cariİsmi.Text = "AHM"
                        Assert.Equal("1", tum.KayıtSayısı.Text)
                        tum.Bölüm.Text = "ÜRETİM"
                        Assert.Equal("1", tum.KayıtSayısı.Text)
                        Assert.Equal("P001", tum.dgcarilist(2, 0).Value)
                        tum.EXCEL.PerformClick()
                        satirlar = File.ReadAllLines(Path.Combine(rapor, "PERTUMHAREKET.XLS"))
                        Assert.Equal(2, satirlar.Length)
                        ' The exported row carries P001 between tabs, matching the one row the
                        ' grid was narrowed to.
                        Assert.Contains(vbTab & "P001" & vbTab, satirlar(1))
                    End Sub)
    End Sub

    ' Two slips of P001 (ÜRETİM) and one of P002 (SATIŞ) in the working year.
    Private Shared Sub UcPersonelFisi()
        ' The date is built in the current year, in the same text format as the other inserts. The
        ' three "?" placeholders take tarih in order.
        Dim tarih = Today.Year & "-03-01 00:00:00"
        Ortam.Sorgu("insert into FIS_PER (FişNo, Tarih, PersonelKodu, Adı, Soyadı, Açıklama, Borç, Alacak, ÇlşBölüm) values " &
                    "('00001', ?, 'P001', 'AHMET', 'YILMAZ', 'AVANS', 123456.78, 0, 'ÜRETİM'), ('00002', ?, 'P001', 'AHMET', 'YILMAZ', 'MAAŞ', 0, 1000.5, 'ÜRETİM'), " &
                    "('00003', ?, 'P002', 'AYŞE', 'KAYA', 'MAAŞ', 0, 800, 'SATIŞ')", tarih, tarih, tarih)
    End Sub

    <Fact>
    Public Sub Hareket_toplamlari_kurusu_yuvarlamadan_gosterilir()
        Ortam.Calis(Sub()
                        Dim liste = PersonelListesi()
                        UcPersonelFisi()
                        Dim hareket = Hareketler(liste, 0)
                        ' Only UcPersonelFisi's slips exist for P001. Borç 123.456,78 − Alacak
                        ' 1.000,50 gives 122.456,28, with the kuruş kept.
                        Assert.Equal("123.456,78", hareket.ToplamBorç.Text)
                        Assert.Equal("1.000,50", hareket.ToplamAlacak.Text)
                        Assert.Equal("122.456,28", hareket.GenelBorç.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Tum_hareketler_Excele_bolumun_basiyla_gridde_suzuldugu_gibi_yazilir()
        Ortam.Calis(Sub()
                        PersonelListesi()
                        UcPersonelFisi()
                        Forms.PListe.HAREKETLERTUMU.PerformClick()
                        Dim tum = Forms.PTumHareket
                        Dim dosya = Path.Combine(Ortam.Klasor, "RAPOR", "PERTUMHAREKET.XLS")
                        ' "ÜRE" matches the start of ÜRETİM, so P001's two slips remain and the
                        ' file gets a header plus two rows. With the box empty, all three slips
                        ' are listed and written, giving four lines.
                        tum.Bölüm.Text = "ÜRE"
                        Assert.Equal("2", tum.KayıtSayısı.Text)
                        tum.EXCEL.PerformClick()
                        Assert.Equal(3, File.ReadAllLines(dosya).Length)
                        tum.Bölüm.Text = ""
                        Assert.Equal("3", tum.KayıtSayısı.Text)
                        tum.EXCEL.PerformClick()
                        Assert.Equal(4, File.ReadAllLines(dosya).Length)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Banka_avansi_sonradan_eklenen_personel_fisi_bankaya_yazilir()
        Ortam.Calis(Sub()
                        PersonelFisi(Hareketler(PersonelListesi(), 0), "03-2021", "500", "0")
                        ' A slip with only a cash advance writes no bank voucher.
                        Assert.Equal(0L, Deger("select count(*) from FIS_CARI where BelgeNo = 'P00001'"))
                        ' The slip opened from PHareket's grid and given a bank advance, the repeat box left
                        ' empty; then changed once more.
                        For Each tutar In {"2500", "3000"}
                            Forms.PFisEkle = Nothing
                            Ortam.Diyalog = Sub(f)
                                                Dim fis = CType(f, AKTAR.PFisEkle)
                                                Cagir(fis, "Banka_MouseClick", fis.Banka, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                                fis.bankaavans.Text = tutar
                                                fis.EKLE.PerformClick()
                                            End Sub
                            Cagir(Forms.PHareket, "dgcarilist_CellContentDoubleClick", Forms.PHareket.dgcarilist, New DataGridViewCellEventArgs(1, 0))
                            ' Saving the changed advance updates the one bank voucher instead of
                            ' adding one. Its number stays 8, the next after the seeded 7, and its
                            ' Borç follows the typed amount.
                            Assert.Equal(1L, Deger("select count(*) from FIS_CARI where BelgeNo = 'P00001'"))
                            Assert.Equal("8;Banka Fiş;" & tutar & ";0;B01", String.Join(";", Ortam.Sorgu("select FişNo, BelgeTürü, Borç, Alacak, Banka from FIS_CARI where BelgeNo = 'P00001'").Rows(0).ItemArray))
                        Next
                        ' The slip keeps the last bank advance, 3000. Its Borç is the 500 cash
                        ' advance plus 3000.
                        Assert.Equal("3000;3500", String.Join(";", Ortam.Sorgu("select BankaAvans, Borç from FIS_PER").Rows(0).ItemArray))
                    End Sub)
    End Sub

    ' A new slip of P001 (day wage 1.000, 8 hours, so 125 an overtime hour): the fields are typed in
    ' the given order, and after each the remainder, Borç and the total wage are noted.
    Private Shared Function PersonelFisiSirayla(alanlar As String()(), notlar As List(Of String)) As DataRow
        ' The handler fills the slip only once, inside the single show of the slip form. Each
        ' value is typed, then the three totals are read back into notlar.
        Forms.PFisEkle = Nothing
        Ortam.Diyalog = Sub(f)
                            If Not TypeOf f Is AKTAR.PFisEkle Then f.Close() : Return
                            Dim fis = CType(f, AKTAR.PFisEkle)
                            fis.Dönem.Text = "03-2021"
                            For Each alan In alanlar
                                ' WithEvents controls are Friend properties in Visual Basic, so a
                                ' non-public property lookup by the control's name reaches the
                                ' text box. An unknown name gives Nothing from GetProperty and
                                ' fails on GetValue.
                                CType(fis.GetType().GetProperty(alan(0), BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(fis), TextBox).Text = alan(1)
                                notlar.Add(fis.kalan.Text & "/" & fis.Borç.Text & "/" & fis.toplamücret.Text)
                            Next
                            fis.EKLE.PerformClick()
                        End Sub
        ' P001 is row 0 of a new personnel list, so the day wage is 1000 and the hours are 8.
        Hareketler(PersonelListesi(), 0).CARİFİŞEKLE.PerformClick()
        ' The saved slip is the only FIS_PER row. The caller compares its remainder, Borç, total
        ' wage and Alacak.
        Return Ortam.Sorgu("select Kalan, Borç, ToplamÜcret, Alacak from FIS_PER").Rows(0)
    End Function

    <Fact>
    Public Sub Personel_fisinde_gun_ve_mesai_degisince_toplam_ucret_kesinti_ve_eklentiyi_tutar()
        Ortam.Calis(Sub()
                        Dim notlar As New List(Of String)
                        ' Skip(3) drops the notes taken before the days were typed. Trace: after
                        ' ygün 22000 + 200 − 300 = 21900 and remainder 21900 − 500 = 21400. After
                        ' msaat the total adds 4 × 125 = 500 for 22400, with remainder 21900.
                        Dim fis = PersonelFisiSirayla({({"kesinti1", "300"}), ({"eklenti1", "200"}), ({"nakitavans", "500"}), ({"ygün", "22"}), ({"msaat", "4"})}, notlar)
                        ' 22 days of 1.000 + 4 hours of 125 + 200 added - 300 deducted.
                        Assert.Equal({"21.400,00/500,00/21.900,00", "21.900,00/500,00/22.400,00"}, notlar.Skip(3))
                        ' The saved row keeps the last typed values, and Alacak equals the total
                        ' wage.
                        Assert.Equal("21900;500;22400;22400", String.Join(";", fis.ItemArray))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Personel_fisinde_kalan_ikinci_nakit_ve_BES_avansini_da_duser()
        Ortam.Calis(Sub()
                        Dim notlar As New List(Of String)
                        ' Trace after ygün: total 22000, remainder 22000 − 850 = 21150. msaat adds
                        ' 500: 22500 and 21650. kesinti1 takes 300: 22200 and 21350. eklenti1 adds
                        ' 200: 22400 and 21550.
                        Dim fis = PersonelFisiSirayla({({"nakitavans", "500"}), ({"nakitavans2", "250"}), ({"besavans", "100"}), ({"ygün", "22"}), ({"msaat", "4"}), ({"kesinti1", "300"}), ({"eklenti1", "200"})}, notlar)
                        ' The advances are 500 + 250 + 100 = 850 after each change.
                        Assert.Equal({"21.150,00/850,00/22.000,00", "21.650,00/850,00/22.500,00", "21.350,00/850,00/22.200,00", "21.550,00/850,00/22.400,00"}, notlar.Skip(3))
                        Assert.Equal("21550;850;22400;22400", String.Join(";", fis.ItemArray))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Gunluk_calisma_saati_bos_personele_fis_eklenir()
        Ortam.Calis(Sub()
                        Dim liste = PersonelListesi()
                        ' The employee's daily hours are made null. The slip must still save, with
                        ' no overtime hour rate.
                        Ortam.Sorgu("update PERSONEL set GünlükÇlşSaati = null where PersonelKodu = 'P002'")
                        liste.CariKodu.Text = "P002"
                        Dim hareket = Hareketler(liste, 0)
                        ' With the list filtered to P002, row 0 is P002, and the empty hours reach
                        ' the form as an empty text.
                        Assert.Equal("", hareket.saat.Text)
                        ' The overtime rate is stored as 0, and the total is 22 × 800 = 17600.
                        PersonelFisi(hareket, "03-2021", "0", "0")
                        Assert.Equal("P002;0;17600", String.Join(";", Ortam.Sorgu("select PersonelKodu, MesaiSaatÜcreti, ToplamÜcret from FIS_PER").Rows(0).ItemArray))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Personel_fisi_alti_haneli_ucreti_kurusuyla_kaydeder()
        Ortam.Calis(Sub()
                        Dim liste = PersonelListesi()
                        Ortam.Sorgu("update PERSONEL set ÜcretGün = 6818.19 where PersonelKodu = 'P002'")
                        liste.CariKodu.Text = "P002"
                        ' 22 × 6818.19 = 150000.18 is kept to the kuruş in the total, the
                        ' remainder and Alacak. With no advances all three are equal. The comma in
                        ' the expected text comes from the decimals' culture formatting.
                        PersonelFisi(Hareketler(liste, 0), "03-2021", "0", "0")
                        ' 22 days of 6.818,19.
                        Assert.Equal("6818,19;150000,18;150000,18;150000,18", String.Join(";", Ortam.Sorgu("select YevmiyeGünÜcreti, ToplamÜcret, Kalan, Alacak from FIS_PER").Rows(0).ItemArray))
                    End Sub)
    End Sub

    ' Opens P001's first slip from PHareket's grid, as a double click does; degistir changes it.
    Private Shared Sub FisiAc(degistir As Action(Of AKTAR.PFisEkle))
        ' The cast throws if any other form reaches the handler, so only the slip itself is
        ' expected to appear.
        Forms.PFisEkle = Nothing
        Ortam.Diyalog = Sub(f) degistir(CType(f, AKTAR.PFisEkle))
        Cagir(Forms.PHareket, "dgcarilist_CellContentDoubleClick", Forms.PHareket.dgcarilist, New DataGridViewCellEventArgs(1, 0))
    End Sub

    <Fact>
    Public Sub Personel_fisinin_ikinci_nakit_avansi_kaydedilir_ve_fis_degisince_kalir()
        Ortam.Calis(Sub()
                        PersonelFisiSirayla({({"nakitavans", "500"}), ({"nakitavans2", "250"}), ({"ygün", "22"})}, New List(Of String))
                        ' Borç is 500 + 250 = 750, and the remainder is 22000 − 750 = 21250.
                        Assert.Equal("250;750;21250", String.Join(";", Ortam.Sorgu("select NakitAvans2, Borç, Kalan from FIS_PER").Rows(0).ItemArray))
                        Dim acilan = ""
                        FisiAc(Sub(fis)
                                   ' The second cash advance is read as the reopened slip loads
                                   ' it, before the description is changed and the slip saved.
                                   acilan = fis.nakitavans2.Text
                                   fis.Açıklama.Text = "MART"
                                   fis.EKLE.PerformClick()
                               End Sub)
                        Assert.Equal("250", acilan)
                        ' Saving with only a new description leaves the second advance and the
                        ' sums unchanged.
                        Assert.Equal("250;750;21250;MART", String.Join(";", Ortam.Sorgu("select NakitAvans2, Borç, Kalan, Açıklama from FIS_PER").Rows(0).ItemArray))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Arka_arkaya_eklenen_personel_fisi_oncekinin_ikinci_nakit_avansini_almaz()
        Ortam.Calis(Sub()
                        PersonelFisiSirayla({({"nakitavans", "500"}), ({"nakitavans2", "250"}), ({"ygün", "22"})}, New List(Of String))
                        ' The next slip from the same screen: the program shows the same form again, which
                        ' Ortam hands on only once, so a timer of the test fills it in.
                        Dim zamanlayici As New Timer() With {.Interval = 50}
                        ' The tick waits until the slip is visible. It stops the timer before
                        ' filling in, so a later tick cannot fill the form again while EKLE runs.
                        AddHandler zamanlayici.Tick, Sub()
                                                         If Not Forms.PFisEkle.Visible Then Return
                                                         zamanlayici.Stop()
                                                         Forms.PFisEkle.ygün.Text = "20"
                                                         Forms.PFisEkle.EKLE.PerformClick()
                                                     End Sub
                        ' The timer is started before the click, so it is already running when the
                        ' slip appears.
                        zamanlayici.Start()
                        Forms.PHareket.CARİFİŞEKLE.PerformClick()
                        ' The second slip, 00002, has no second cash advance and no Borç. Its
                        ' remainder is 20 × 1000 = 20000.
                        Assert.Equal("0;0;20000", String.Join(";", Ortam.Sorgu("select NakitAvans2, Borç, Kalan from FIS_PER where FişNo = '00002'").Rows(0).ItemArray))
                    End Sub)
    End Sub
End Class
