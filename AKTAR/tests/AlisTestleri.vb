Imports System.IO
Imports System.Reflection
Imports AKTAR.My

''' Purchase invoices (afaturaEkle, AfaturaDegistir, AFaturaListe) and purchase receipts (AFisEkle,
''' AFisDegistir, AFisListe), driven through the forms the "Alış Faturası" / "Alış Fişi" menus open.
Public Class AlisTestleri

    ' ---- helpers: the key, leave and grid events a user's action raises, through the controls' own
    ' On... methods, so the program's Handles clauses receive them.
    Private Shared Sub Olay(c As Object, ad As String, arg As EventArgs)
        ' Searches from the runtime type upward, one level at a time. DeclaredOnly finds the
        ' nearest declaration, so an override in a derived control wins over the base one.
        Dim t = c.GetType()
        Dim m As MethodInfo = Nothing
        While m Is Nothing
            ' If no type declares the method, t ends as Nothing and this call throws
            ' NullReferenceException instead of looping forever.
            m = t.GetMethod(ad, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            t = t.BaseType
        End While
        ' Calling the protected On... method raises the public event, so the form's Handles
        ' clauses run as if the user had acted.
        m.Invoke(c, {arg})
    End Sub
    Private Shared Sub Yaz(c As Control, metin As String, Optional enter As Boolean = False)
        ' Setting Text raises TextChanged first. Enter then triggers the lookup that code boxes do
        ' on KeyDown, and Leave triggers the formatting and line arithmetic the quantity and price
        ' boxes do on leaving.
        c.Text = metin
        If enter Then Olay(c, "OnKeyDown", New KeyEventArgs(Keys.Enter)) Else Olay(c, "OnLeave", EventArgs.Empty)
    End Sub
    Private Shared Sub CiftTikla(g As DataGridView, kod As String)
        ' First throws InvalidOperationException when no row's first cell matches, so a missing
        ' code fails the test right here.
        Dim satir = g.Rows.Cast(Of DataGridViewRow)().First(Function(r) Convert.ToString(r.Cells(0).Value) = kod).Index
        Olay(g, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, satir))
    End Sub
    Private Shared Function Deger(sql As String, ParamArray p() As Object) As Object
        ' Returns the first cell of the first row as Jet types it: count(*) comes back as a Long
        ' and sums of amounts as Double, which is why the tests compare with 2L and 15.0.
        Return Ortam.Sorgu(sql, p).Rows(0)(0)
    End Function

    Private Shared Sub Veri()
        ' The tests expect a due date 30 days out and the Fiyat4 column used for purchases once
        ' T001 is picked, which matches the last two values here.
        Ortam.Sorgu("insert into CARI (CariKodu, İsim1, İsim2, Adres1, İlçe, İl, VergiDairesi, VergiNumarası, UygulanacakFiyat, İlgili4) values ('T001','TEDARİKÇİ A.Ş.','','Cad. 1','Merkez','Ankara','Çankaya','1234567890','Fiyat4','30')")
        ' Fiyat1 to Fiyat3 of S001 are 10, 12 and 15, as the price-lock test reads them back; the
        ' VAT rates are 18 and 08.
        Ortam.Sorgu("insert into STOK values ('S001','G1','GRUP','KALEM','ADET','18','HARİÇ',10,12,15,5,'8690000000011')")
        Ortam.Sorgu("insert into STOK values ('S002','G1','GRUP','DEFTER','ADET','08','HARİÇ',20,22,25,8,'8690000000028')")
        ' ÖzelKod1 index 1 selects the second code, so a saved invoice carries PROJE-B.
        Ortam.Sorgu("insert into OZELKOD_FATURA values ('01','PROJE-A')")
        Ortam.Sorgu("insert into OZELKOD_FATURA values ('02','PROJE-B')")
    End Sub

    ''' A new purchase invoice as the list's EKLE opens it. Its Load keeps its licence check: on this
    ''' machine it shows "Lisans hatası" and closes the form; the test refuses that one close (and only
    ''' the close that follows the licence message) to get behind the check, as the tests get behind
    ''' Login's.
    Private Shared Function YeniFatura() As AKTAR.afaturaEkle
        ' The default instance is fetched and hooked before EKLE is pressed, because showing it
        ' runs Load, and with it the licence close, before this function returns.
        Dim f = MyProject.Forms.afaturaEkle
        ' Mesajlar is read at the moment of closing, so any later close, after other messages,
        ' goes through.
        AddHandler f.FormClosing, Sub(s, e) If Ortam.Mesajlar.Count > 0 AndAlso Ortam.Mesajlar.Last().StartsWith("Lisans hatası") Then e.Cancel = True
        Dim liste = MyProject.Forms.AFaturaListe
        liste.Show()
        liste.EKLE.PerformClick()
        Return f
    End Function

    ''' Typed entry: the account and the stocks by code and Enter, quantity and price by leaving the
    ''' boxes, two lines (10 × 5 at 18 % and 5 × 7,5 at 8 %).
    Private Shared Sub Satirlar(cari As TextBox, stok As TextBox, miktar As TextBox, fiyat As TextBox, ekle As Button)
        Yaz(cari, "T001", True)
        ' The two lines are 10 × 5 = 50,00 at 18 % (VAT 9,00) and 5 × 7,5 = 37,50 at 8 % (VAT
        ' 3,00). That gives a total of 87,50, VAT of 12,00 and a grand total of 99,50.
        For Each s In {({"S001", "10", "5"}), ({"S002", "5", "7,5"})}
            Yaz(stok, s(0), True)
            Yaz(miktar, s(1))
            Yaz(fiyat, s(2))
            ekle.PerformClick()
        Next
    End Sub
    ''' <summary>
    ''' Two overloads are needed because the invoice and receipt forms are separate types that
    ''' happen to share control names.
    ''' </summary>
    Private Shared Sub Satirlar(f As AKTAR.afaturaEkle)
        Satirlar(f.BCariKodu, f.HStokKodu, f.HMiktar, f.HFiyat, f.EKLE)
    End Sub
    Private Shared Sub Satirlar(f As AKTAR.AFisEkle)
        Satirlar(f.BCariKodu, f.HStokKodu, f.HMiktar, f.HFiyat, f.EKLE)
    End Sub

    ''' <summary>
    ''' Unlike the invoice, the receipt form has no licence close to get past, so no FormClosing
    ''' hook is added.
    ''' </summary>
    Private Shared Function YeniFis() As AKTAR.AFisEkle
        MyProject.Forms.AFisListe.Show()
        MyProject.Forms.AFisListe.EKLE.PerformClick()
        Return MyProject.Forms.AFisEkle
    End Function

    ''' <summary>
    ''' Saves a two-line invoice on account with no payment term, then opens it again from the list.
    ''' The test expects the first invoice to be numbered 00001.
    ''' </summary>
    Private Shared Function KayitliFatura() As AKTAR.AfaturaDegistir
        Dim f = YeniFatura()
        Satirlar(f)
        f.BVadeGün.Text = "0"
        ' A payment method must be set, or KAYDET refuses with "Ödeme Şekli boş olamaz".
        f.BÖdeme.Text = "CARİ HESABA"
        f.KAYDET.PerformClick()
        CiftTikla(MyProject.Forms.AFaturaListe.dgafaturalist, "00001")
        Return MyProject.Forms.AfaturaDegistir
    End Function

    Private Shared Function KayitliFis(odeme As String) As AKTAR.AFisEkle
        Dim f = YeniFis()
        ' Receipts get their number typed and confirmed with Enter. A number already used is
        ' refused, as the rejection test shows.
        Yaz(f.BBelgeNo, "00007", True)
        Satirlar(f)
        f.BÖdeme.Text = odeme
        f.KAYDET.PerformClick()
        ' The entry form is returned so callers can still read its totals after saving.
        Return f
    End Function

    ' ---- jobs

    <Fact>
    Public Sub Alis_faturasi_secicilerle_iki_satir_kaydedilir_ve_listede_gorunur()
        Ortam.Calis(Sub()
                        Veri()
                        Dim f = YeniFatura()
                        ' The licence message is still recorded even though the close it asked for
                        ' was refused.
                        Assert.Contains("Lisans hatası : Lisans dosyası bulunamadı.", Ortam.Mesajlar)
                        Assert.Equal("00001", f.BBelgeNo.Text)
                        Ortam.Diyalog = Sub(d)
                                            ' The account picker opens as a dialog, and
                                            ' Ortam.Diyalog acts on it while it is up. It reacts
                                            ' to a mouse double-click, so OnCellMouseDoubleClick
                                            ' is raised rather than the plain cell double-click
                                            ' the stock picker takes.
                                            Dim g = CType(d, AKTAR.FCariWin).dgcari
                                            Dim satir = g.Rows.Cast(Of DataGridViewRow)().First(Function(r) Convert.ToString(r.Cells(0).Value) = "T001").Index
                                            Olay(g, "OnCellMouseDoubleClick", New DataGridViewCellMouseEventArgs(0, satir, 1, 1, New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0)))
                                        End Sub
                        f.BCariKodu_Bul.PerformClick()
                        Assert.Equal("TEDARİKÇİ A.Ş.", f.BÜnvan1.Text)
                        Assert.Equal(Today.AddDays(30), CDate(f.BVadeTarihi.Text))
                        For Each s In {({"S001", "10", "5"}), ({"S002", "5", "7,5"})}
                            f.HStokKodu_Bul.PerformClick()
                            ' The stock picker is driven through CiftTikla's OnCellDoubleClick
                            ' once its Bul button has shown it.
                            CiftTikla(MyProject.Forms.FStokWİn.dgstok, s(0))
                            Yaz(f.HMiktar, s(1))
                            Yaz(f.HFiyat, s(2))
                            f.EKLE.PerformClick()
                        Next
                        Assert.Equal(2, f.dg1.Rows.Count)
                        ' The entry form writes the total in words without a space before the
                        ' kuruş part; the change forms add one.
                        Assert.Equal({"87,50", "12,00", "99,50", "9,00", "3,00", "DoksanDokuzTLElliKr"},
                                     {f.BToplam.Text, f.BKDV.Text, f.BYekün.Text, f.BKdv18.Text, f.BKdv8.Text, f.yyekün.Text})
                        f.ÖzelKod1.SelectedIndex = 1
                        f.BÖdeme.Text = "NAKİT"
                        f.KAYDET.PerformClick()

                        Dim b = Ortam.Sorgu("select BTipi, BCariKodu, BToplam, BKDV, BYekün, BAçıklama2 from AFATURAB where BBelgeNo='00001'").Rows(0)
                        ' InvariantCulture makes the stored Double values read "87.5" whatever the
                        ' machine's decimal comma.
                        Assert.Equal({"NAKİT", "T001", "87.5", "12", "99.5", "PROJE-B"}, b.ItemArray.Select(Function(x) Convert.ToString(x, Globalization.CultureInfo.InvariantCulture)).ToArray())
                        Assert.Equal(2L, Deger("select count(*) from AFATURAH where HBelgeNo='00001'"))
                        ' The stock entries add up to 10 + 5 = 15 units for this invoice.
                        Assert.Equal(15.0, Deger("select sum(Giren) from FIS_STOK where BelgeTürü='AFATURA' and BelgeNo='00001'"))
                        ' the supplier is credited with the total and, paid in cash, debited with it
                        Assert.Equal(99.5, Deger("select sum(Alacak) from FIS_CARI where CariKodu='T001' and BelgeNo='00001'"))
                        ' Cash payment adds a debit of the same 99,50, so the supplier's balance
                        ' for this invoice is zero.
                        Assert.Equal(99.5, Deger("select sum(Borç) from FIS_CARI where CariKodu='T001' and BelgeNo='00001'"))
                        ' Only the credit row carries the due date. Adding 30 days comes from the
                        ' supplier's term.
                        Assert.Equal(Today.AddDays(30), CDate(Deger("select Vade from FIS_CARI where Alacak>0")))
                        ' the purchase price (Fiyat4) of each stock becomes the line's price
                        Assert.Equal(7.5, Deger("select Fiyat4 from STOK where StokKodu='S002'"))
                        Dim liste = MyProject.Forms.AFaturaListe
                        Assert.True(liste.Visible)
                        ' After KAYDET the list is shown, refreshed, and holds the one saved
                        ' invoice.
                        Assert.Equal("1", liste.KayıtSayısı.Text)
                        Assert.Equal("00001", liste.dgafaturalist(0, 0).Value)
                        ' the filter boxes narrow the list together: date by any part of it, account by prefix
                        liste.Tarih.Text = Format(Today, ".MM.yyyy")
                        Assert.Equal("1", liste.KayıtSayısı.Text)
                        liste.CariKodu.Text = "X"
                        Assert.Equal("0", liste.KayıtSayısı.Text)
                        Assert.True(f.IsDisposed)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Alis_faturasi_listeden_acilir_satiri_degisir_silinir_odemesi_degisir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim d = KayitliFatura()
                        ' The change form loads the saved header, and its spelled-out total
                        ' includes a space before the kuruş part.
                        Assert.Equal({"00001", "TEDARİKÇİ A.Ş.", "99,50", "DoksanDokuzTL ElliKr", "9,00"}, {d.BBelgeNo.Text, d.BÜnvan1.Text, d.BYekün.Text, d.yyekün.Text, d.BKdv18.Text})
                        Assert.Equal(2, d.dg1.Rows.Count)
                        ' change the second line's quantity from 5 to 6
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(1, 1))
                        Assert.Equal("= DEĞİŞTİR", d.EKLE.Text)
                        Yaz(d.HMiktar, "6")
                        d.EKLE.PerformClick()
                        Assert.Equal("107,60", d.BYekün.Text)
                        Assert.Equal(107.6, Deger("select BYekün from AFATURAB"))
                        Assert.Equal(107.6, Deger("select Alacak from FIS_CARI where BelgeNo='00001'"))
                        ' The line's stock movement is updated in place instead of being added
                        ' again.
                        Assert.Equal(6.0, Deger("select Giren from FIS_STOK where StokKodu='S002'"))
                        ' delete the first line
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(1, 0))
                        d.SİL.PerformClick()
                        Assert.Equal(1, d.dg1.Rows.Count)
                        Assert.Equal(0L, Deger("select count(*) from FIS_STOK where StokKodu='S001'"))
                        Assert.Equal(48.6, Deger("select BYekün from AFATURAB"))
                        ' cash payment replaces the ledger rows: supplier settled, KASA credited
                        d.BÖdeme.Text = "NAKİT"
                        d.ODEME_KAYDET.PerformClick()
                        ' Three ledger rows remain: the supplier's credit, the supplier's debit
                        ' that settles it, and the credit to KASA, coded 00000.
                        Assert.Equal(3L, Deger("select count(*) from FIS_CARI where BelgeNo='00001'"))
                        Assert.Equal(0.0, Deger("select sum(Alacak)-sum(Borç) from FIS_CARI where CariKodu='T001'"))
                        Assert.Equal(48.6, Deger("select Alacak from FIS_CARI where CariKodu='00000'"))
                        Assert.Equal("NAKİT", Deger("select BTipi from AFATURAB"))
                        ' DEĞİŞTİR closes the change form and brings the list back.
                        d.DEĞİŞTİR.PerformClick()
                        Assert.True(MyProject.Forms.AFaturaListe.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Alis_faturasi_nakit_odendikten_sonra_satiri_degisir_ve_silinir_cari_kapali_kalir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim d = KayitliFatura()
                        d.BÖdeme.Text = "NAKİT"
                        d.ODEME_KAYDET.PerformClick()
                        ' With the invoice already paid in cash, changing a line must move the
                        ' supplier's debit along with the credit.
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(1, 1))
                        Yaz(d.HMiktar, "6")
                        d.EKLE.PerformClick()
                        Assert.Equal(0.0, Deger("select sum(Alacak)-sum(Borç) from FIS_CARI where CariKodu='T001'"))
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(1, 0))
                        d.SİL.PerformClick()
                        Assert.Equal(48.6, Deger("select sum(Borç) from FIS_CARI where CariKodu='T001'"))
                        Assert.Equal(0.0, Deger("select sum(Alacak)-sum(Borç) from FIS_CARI where CariKodu='T001'"))
                        Assert.Equal(48.6, Deger("select Alacak from FIS_CARI where CariKodu='00000'"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Alis_faturasi_milyonluk_satir_tutari_kurusuyla_kaydedilir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim d = KayitliFatura()
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(1, 1))
                        ' A price above a million must survive formatting and storage with its
                        ' cents.
                        Yaz(d.HMiktar, "1")
                        Yaz(d.HFiyat, "1234567,89")
                        d.EKLE.PerformClick()
                        Assert.Equal(1234567.89, Deger("select HTutar from AFATURAH where HStokKodu='S002'"))
                        Assert.Equal(1234617.89, Deger("select BToplam from AFATURAB"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Alis_faturasi_degistirde_eklenen_satir_sona_numaralanir_ve_stok_hareketi_yazar()
        Ortam.Calis(Sub()
                        Veri()
                        Dim d = KayitliFatura()
                        ' The boxes are filled directly, with no Leave events, so HTutar is given
                        ' by hand. With no line selected, EKLE appends a new line.
                        d.HStokKodu.Text = "S001" : d.HStokAdı.Text = "KALEM" : d.HKdvOranı.Text = "18"
                        d.HMiktar.Text = "3" : d.HFiyat.Text = "5" : d.HTutar.Text = "15"
                        d.EKLE.PerformClick()
                        ' The new line is numbered 3, after the existing lines, not in place of
                        ' one.
                        Assert.Equal("1 S001 10|2 S002 5|3 S001 3", String.Join("|", Ortam.Sorgu("select HSatırNo, HStokKodu, HMiktar from AFATURAH order by HSatırNo").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray))))
                        ' Each S001 line keeps its own stock movement, tagged with the invoice's
                        ' account.
                        Assert.Equal("10 50 T001|3 15 T001", String.Join("|", Ortam.Sorgu("select Giren, Tutar, CariKodu from FIS_STOK where BelgeTürü='AFATURA' and StokKodu='S001' order by Tutar desc").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray))))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Alis_faturasi_degistirden_kapatilir_ve_iptal_edilir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim d = KayitliFatura()
                        ' KAPAT disposes the change form without touching the data and shows the
                        ' list again.
                        d.KAPAT.PerformClick()
                        Assert.True(d.IsDisposed)
                        Dim liste = MyProject.Forms.AFaturaListe
                        Assert.True(liste.Visible)
                        CiftTikla(liste.dgafaturalist, "00001")
                        d = MyProject.Forms.AfaturaDegistir
                        ' The lambda queries again each time it is called, so it gives the counts
                        ' at the moment of the check.
                        Dim sayilar = Function() {"AFATURAB", "AFATURAH", "FIS_STOK", "FIS_CARI"}.Select(Function(t) Deger("select count(*) from " & t)).ToArray()
                        Ortam.Cevap = DialogResult.No
                        ' Answering No leaves everything in place. The 1 in FIS_CARI is the single
                        ' credit row of an invoice put on account.
                        d.İPTALET.PerformClick()
                        Assert.Equal(New Object() {1L, 2L, 2L, 1L}, sayilar())
                        Assert.False(d.IsDisposed)
                        Ortam.Cevap = DialogResult.Yes
                        ' İPTALET asks twice, and Ortam.Cevap answers every question the same way,
                        ' so Yes confirms both and removes the header, lines, stock movements and
                        ' ledger rows.
                        d.İPTALET.PerformClick()
                        Assert.Equal(New Object() {0L, 0L, 0L, 0L}, sayilar())
                        Assert.Equal({"Belge İPTAL edilsin mi?", "Tekrar: Belge İPTAL edilsin mi?"}, Ortam.Mesajlar.Skip(Ortam.Mesajlar.Count - 2))
                        Assert.True(d.IsDisposed)
                        Assert.True(MyProject.Forms.AFaturaListe.Visible)
                        Assert.Equal("0", MyProject.Forms.AFaturaListe.KayıtSayısı.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Alis_faturasi_girisi_iptal_edilince_satirlari_silinir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim f = YeniFatura()
                        Satirlar(f)
                        ' Lines are written to AFATURAH as they are added, before the invoice
                        ' itself is saved, so cancelling has to remove them.
                        Assert.Equal(2L, Deger("select count(*) from AFATURAH"))
                        Ortam.Cevap = DialogResult.No
                        f.İPTALET.PerformClick()
                        Assert.Equal(2L, Deger("select count(*) from AFATURAH"))
                        Ortam.Cevap = DialogResult.Yes
                        f.İPTALET.PerformClick()
                        Assert.Equal(0L, Deger("select count(*) from AFATURAH"))
                        Assert.True(f.IsDisposed)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Alis_fisi_iki_satirla_kaydedilir_kredi_kartiyla_odenir()
        Ortam.Calis(Sub()
                        Veri()
                        ' The credit card payment settles the supplier and credits the account
                        ' coded 00001, as cash credits KASA under 00000.
                        Dim f = KayitliFis("KREDİ KARTI")
                        Assert.Equal("DoksanDokuzTL ElliKr", f.yyekün.Text)
                        ' The receipt's description is built from "A.Fiş", its number and the
                        ' supplier's first title line.
                        Assert.Equal("A.Fiş 00007 - TEDARİKÇİ A.Ş.", Deger("select BAçıklama from AFISB where BBelgeNo='00007'"))
                        Assert.Equal(99.5, Deger("select BYekün from AFISB"))
                        Assert.Equal(2L, Deger("select count(*) from AFISH where HBelgeNo='00007'"))
                        ' Receipts write stock movements under the document type 'AFis'; invoices
                        ' use 'AFATURA'.
                        Assert.Equal(15.0, Deger("select sum(Giren) from FIS_STOK where BelgeTürü='AFis' and BelgeNo='00007'"))
                        Assert.Equal(0.0, Deger("select sum(Alacak)-sum(Borç) from FIS_CARI where CariKodu='T001'"))
                        Assert.Equal(99.5, Deger("select Alacak from FIS_CARI where CariKodu='00001'"))
                        Dim liste = MyProject.Forms.AFisListe
                        Assert.True(liste.Visible)
                        Assert.Equal("1", liste.KayıtSayısı.Text)
                        Assert.Equal("00007", liste.dgafislist(0, 0).Value)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Alis_fisi_listeden_acilir_odemesi_degisir_ve_iptal_edilir()
        Ortam.Calis(Sub()
                        Veri()
                        KayitliFis("CARİ HESABA")
                        CiftTikla(MyProject.Forms.AFisListe.dgafislist, "00007")
                        Dim d = MyProject.Forms.AFisDegistir
                        ' The change form loads the receipt with the spelled-out total using a
                        ' space before the kuruş part, like the invoice change form.
                        Assert.Equal({"T001", "99,50", "DoksanDokuzTL ElliKr", "9,00"}, {d.BCariKodu.Text, d.BYekün.Text, d.yyekün.Text, d.BKdv18.Text})
                        Assert.Equal(2, d.dg1.Rows.Count)
                        d.BÖdeme.Text = "NAKİT"
                        ' Switching from on-account to cash rewrites the payment rows: the
                        ' supplier ends balanced and KASA is credited.
                        d.ODEME_KAYDET.PerformClick()
                        Assert.Equal("NAKİT", Deger("select BTipi from AFISB"))
                        Assert.Equal(99.5, Deger("select Alacak from FIS_CARI where CariKodu='00000'"))
                        Assert.Equal(0.0, Deger("select sum(Alacak)-sum(Borç) from FIS_CARI where CariKodu='T001'"))
                        d.İPTALET.PerformClick()
                        For Each t In {"AFISB", "AFISH", "FIS_STOK", "FIS_CARI"}
                            Assert.Equal(0L, Deger("select count(*) from " & t))
                        Next
                        Assert.True(MyProject.Forms.AFisListe.Visible)
                    End Sub)
    End Sub

    ''' The export has no button on AFisDegistir, so its handler is called directly. It writes the
    ''' other program's import record into its data folder (D:\nortenix60\DATATS10, which Mono maps
    ''' beside the program here), then starts that program's import command, which is not here.
    <Fact>
    Public Sub Alis_fisi_aktarim_dosyasi_yazilir()
        Ortam.Calis(Sub()
                        Veri()
                        KayitliFis("CARİ HESABA")
                        CiftTikla(MyProject.Forms.AFisListe.dgafislist, "00007")
                        Dim d = MyProject.Forms.AFisDegistir
                        Directory.CreateDirectory("D:/nortenix60/DATATS10")
                        Dim dosya = "D:/nortenix60/DATATS10/A1234567.TXT"
                        Try
                            Dim hata = Assert.Throws(Of TargetInvocationException)(
                                Sub() GetType(AKTAR.AFisDegistir).GetMethod("TXTVER_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d, {d, EventArgs.Empty}))
                            ' The file is written and "txt hazır" is shown before the import
                            ' command is started. Starting a program that is not there raises the
                            ' FileNotFoundException seen inside.
                            Assert.IsType(Of FileNotFoundException)(hata.InnerException)
                            Assert.Contains("txt hazır", Ortam.Mesajlar)
                            ' The record is one fixed-width line: "BS", the number padded to 8,
                            ' "A", the description padded to 50, the account padded to 15, the
                            ' title padded to 25, "A", the month and day as two digits each, then
                            ' a fixed tail.
                            Dim beklenen = "BS" & "00007   " & "A" & "A.Fiş 00007 - TEDARİKÇİ A.Ş.".PadRight(50) & "T001".PadRight(15) &
                                           "TEDARİKÇİ A.Ş.".PadRight(25) & "A" & Format(Today.Month, "00") & Format(Today.Day, "00") & "99999999"
                            Assert.Equal({beklenen}, File.ReadAllLines(dosya))
                        Finally
                            ' Deletes the whole "D:" tree the test created, whether or not the
                            ' checks passed.
                            Directory.Delete("D:", True)
                        End Try
                    End Sub)
    End Sub

    ' ---- rules and refusals

    <Fact>
    Public Sub Sifir_ya_da_bos_tutarli_satir_reddedilir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim f = YeniFatura()
                        Yaz(f.BCariKodu, "T001", True)
                        Yaz(f.HStokKodu, "S001", True)
                        f.HTutar.Text = ""
                        ' Emptying HTutar puts "0" back at once, so the amount box is never left
                        ' blank.
                        Assert.Equal("0", f.HTutar.Text)
                        f.EKLE.PerformClick()
                        Assert.Equal("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.", Ortam.Mesajlar.Last())
                        ' a quantity of 0 leaves the amount formatted as "0,00"
                        Yaz(f.HMiktar, "0")
                        ' Leaving the quantity box recomputes the amount, and 0 × 5 is written as
                        ' "0,00".
                        Assert.Equal("0,00", f.HTutar.Text)
                        Ortam.Mesajlar.Clear()
                        f.EKLE.PerformClick()
                        Assert.Equal("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.", Ortam.Mesajlar.Last())
                        Dim fis = YeniFis()
                        Yaz(fis.BBelgeNo, "00003", True)
                        Yaz(fis.BCariKodu, "T001", True)
                        Yaz(fis.HStokKodu, "S001", True)
                        Yaz(fis.HMiktar, "0")
                        Ortam.Mesajlar.Clear()
                        fis.EKLE.PerformClick()
                        Assert.Equal("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.", Ortam.Mesajlar.Last())
                        ' Neither the invoice nor the receipt saved a line after the refusals.
                        Assert.Equal(0L, Deger("select count(*) from AFATURAH"))
                        Assert.Equal(0L, Deger("select count(*) from AFISH"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Kullanilmis_belge_numarasi_ve_eksik_baslik_reddedilir()
        Ortam.Calis(Sub()
                        Veri()
                        KayitliFis("CARİ HESABA")
                        Dim fis = YeniFis()
                        Yaz(fis.BBelgeNo, "00007", True)
                        ' A receipt number already saved is refused, and the box is reset to "0".
                        Assert.Equal("Belge numarasını değiştiriniz.", Ortam.Mesajlar.Last())
                        Assert.Equal("0", fis.BBelgeNo.Text)
                        Dim f = YeniFatura()
                        f.HStokKodu.Text = "S001"
                        f.HTutar.Text = "10"
                        f.EKLE.PerformClick()
                        ' A line is refused before an account has been chosen.
                        Assert.Equal("Cari Kodu Seçiniz.", Ortam.Mesajlar.Last())
                        Yaz(f.BCariKodu, "T001", True)
                        f.KAYDET.PerformClick()
                        ' An empty invoice cannot be saved, and the total check comes before the
                        ' payment method check.
                        Assert.Equal("Dikkat.Yekün sıfır boş olamaz.", Ortam.Mesajlar.Last())
                        Satirlar(f)
                        f.KAYDET.PerformClick()
                        Assert.Equal("Dikkat.Ödeme Şekli boş olamaz.", Ortam.Mesajlar.Last())
                        Assert.Equal(0L, Deger("select count(*) from AFATURAB"))
                        Yaz(f.HKdvOranı, "05")
                        Assert.Equal("Yanlış Kdv Oranı yazdınız. (Örn. 00 veya 01 veya 08 veya 18 olmalıdır.)", Ortam.Mesajlar.Last())
                        ' A VAT rate outside 00, 01, 08 and 18 is refused and reset to "00".
                        Assert.Equal("00", f.HKdvOranı.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Iskonto_ve_stopaj_alis_faturasi_toplamini_dusurur()
        Ortam.Calis(Sub()
                        Veri()
                        Dim f = YeniFatura()
                        Satirlar(f)
                        ' 10 % of 87,50; the VAT keeps its share of the net: 12 × 78,75 / 87,5 = 10,80
                        f.I.Text = "10"
                        ' Typing the percentage fills the discount amount at once: 10 % of 87,50 =
                        ' 8,75.
                        Assert.Equal("8,75", f.IT.Text)
                        ' The discount is applied only when IT is left, so the test rewrites IT
                        ' with its own text to raise Leave.
                        Yaz(f.IT, f.IT.Text)
                        Assert.Equal({"8,75", "78,75", "10,80", "89,55"}, {f.Bİskonto.Text, f.BNetToplam.Text, f.BKDV.Text, f.BYekün.Text})
                        Yaz(f.BStopaj, "5")
                        ' The stopaj comes straight off the grand total: 89,55 − 5 = 84,55.
                        Assert.Equal({"5,00", "84,55"}, {f.BStopaj.Text, f.BYekün.Text})
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fiyatlari_kilit_acilinca_stok_kartina_yazilir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim f = YeniFatura()
                        Yaz(f.BCariKodu, "T001", True)
                        f.HStokKodu_Bul.PerformClick()
                        CiftTikla(MyProject.Forms.FStokWİn.dgstok, "S001")
                        ' Picking a stock shows its selling prices with four decimals, read-only.
                        Assert.Equal({"10,0000", "12,0000", "15,0000"}, {f.Fiyat1.Text, f.Fiyat2.Text, f.Fiyat3.Text})
                        Assert.True(f.Fiyat1.ReadOnly)
                        f.KilitAc.PerformClick()
                        Assert.False(f.Fiyat1.ReadOnly)
                        Yaz(f.Fiyat1, "11,5")
                        Yaz(f.Fiyat3, "16")
                        Assert.Equal("11,5000", f.Fiyat1.Text)
                        ' FiyatDeg writes all three prices to the stock card and locks the boxes
                        ' again; Fiyat2 stays at 12.
                        f.FiyatDeg.PerformClick()
                        Assert.True(f.Fiyat1.ReadOnly)
                        Dim r = Ortam.Sorgu("select Fiyat1, Fiyat2, Fiyat3 from STOK where StokKodu='S001'").Rows(0)
                        Assert.Equal({11.5, 12.0, 16.0}, r.ItemArray.Cast(Of Double)().ToArray())
                    End Sub)
    End Sub

    <Fact>
    Public Sub Otomatik_no_bir_sonraki_fatura_numarasini_verir()
        Ortam.Calis(Sub()
                        Veri()
                        ' Closing the change form leaves invoice 00001 saved, so the next
                        ' automatic number is 00002.
                        KayitliFatura().Close()
                        Dim f = YeniFatura()
                        f.BBelgeNo.Text = ""
                        f.Button1.PerformClick()
                        Assert.Equal("00002", f.BBelgeNo.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Yekun_yaziyla_yazilir()
        Ortam.Calis(Sub()
                        ' The forms are only constructed, never shown, so the spelled-out total
                        ' follows BYekün without Load having run.
                        Dim fatura As New AKTAR.afaturaEkle()
                        Dim degistir As New AKTAR.AfaturaDegistir()
                        Dim fis As New AKTAR.AFisEkle()
                        Dim fisDegistir As New AKTAR.AFisDegistir()
                        For Each ornek In {({"5,07", "BeşTLYediKr", "BeşTL YediKr"}),
                                           ({"99,5", "DoksanDokuzTLElliKr", "DoksanDokuzTL ElliKr"}),
                                           ({"1234,56", "BinİkiYüzOtuzDörtTLElliAltıKr", "BinİkiYüzOtuzDörtTL ElliAltıKr"}),
                                           ({"123456,78", "YüzYirmiÜçBinDörtYüzElliAltıTLYetmişSekizKr", "YüzYirmiÜçBinDörtYüzElliAltıTL YetmişSekizKr"})}
                            ' Each sample sets BYekün and checks the words at once, so the words
                            ' are rebuilt on every change of the total.
                            fatura.BYekün.Text = ornek(0)
                            degistir.BYekün.Text = ornek(0)
                            Assert.Equal(ornek(1), fatura.yyekün.Text)
                            Assert.Equal(ornek(2), degistir.yyekün.Text)
                            fis.BYekün.Text = ornek(0)
                            fisDegistir.BYekün.Text = ornek(0)
                            Assert.Equal({ornek(2), ornek(2)}, {fis.yyekün.Text, fisDegistir.yyekün.Text})
                        Next
                        fatura.Dispose()
                        degistir.Dispose()
                        fis.Dispose()
                        fisDegistir.Dispose()
                    End Sub)
    End Sub

    ' ---- AFisEkle KAPAT / İPTAL ET, AFisDegistir EKLE / KAYDET

    <Fact>
    Public Sub Alis_fisi_girisi_iptal_edilince_ya_da_kapatilinca_satirlari_silinir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim f = YeniFis()
                        Yaz(f.BBelgeNo, "00003", True)
                        Satirlar(f)
                        Ortam.Cevap = DialogResult.No
                        ' Answering No keeps the unsaved lines; Yes deletes them and disposes the
                        ' form.
                        f.İPTALET.PerformClick()
                        Assert.Equal(2L, Deger("select count(*) from AFISH"))
                        Ortam.Cevap = DialogResult.Yes
                        f.İPTALET.PerformClick()
                        Assert.Equal(0L, Deger("select count(*) from AFISH"))
                        Assert.True(f.IsDisposed)
                        f = YeniFis()
                        Yaz(f.BBelgeNo, "00004", True)
                        Satirlar(f)
                        ' KAPAT on a receipt still being entered deletes its lines the same way
                        ' and returns to the list.
                        f.KAPAT.PerformClick()
                        Assert.Equal(0L, Deger("select count(*) from AFISH"))
                        Assert.True(f.IsDisposed)
                        Assert.True(MyProject.Forms.AFisListe.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Alis_fisi_degistirilirken_satir_eklenir_degisir_ve_aciklamasi_kaydedilir()
        Ortam.Calis(Sub()
                        Veri()
                        KayitliFis("NAKİT")
                        CiftTikla(MyProject.Forms.AFisListe.dgafislist, "00007")
                        Dim d = MyProject.Forms.AFisDegistir
                        ' a third line, typed: 2 × DEFTER 7,5 at 8 % = 16,20 with VAT
                        d.HStokKodu.Text = "S002" : d.HStokAdı.Text = "DEFTER" : d.HKdvOranı.Text = "08"
                        d.HMiktar.Text = "2" : d.HFiyat.Text = "7,5" : d.HTutar.Text = "15"
                        d.EKLE.PerformClick()
                        Assert.Equal(3, d.dg1.Rows.Count)
                        ' The new line is 15,00 with VAT 1,20. Totals become 87,50 + 15 = 102,50
                        ' and VAT 12 + 1,20 = 13,20, giving 115,70; the 8 % VAT becomes 3 + 1,20 =
                        ' 4,20.
                        Assert.Equal({"102,50", "13,20", "115,70", "4,20", "YüzOnBeşTL YetmişKr"}, {d.BToplam.Text, d.BKDV.Text, d.BYekün.Text, d.BKdv8.Text, d.yyekün.Text})
                        Assert.Equal(3L, Deger("select HSatırNo from AFISH where HStokKodu='S002' and HMiktar=2"))
                        Assert.Equal(115.7, Deger("select BYekün from AFISB"))
                        ' The stock entries are now 10 + 5 + 2 = 17 units.
                        Assert.Equal(17.0, Deger("select sum(Giren) from FIS_STOK where BelgeTürü='AFis'"))
                        ' paid in cash: the supplier stays settled, KASA is credited with the new total
                        Assert.Equal(0.0, Deger("select sum(Alacak)-sum(Borç) from FIS_CARI where CariKodu='T001'"))
                        Assert.Equal(115.7, Deger("select Alacak from FIS_CARI where CariKodu='00000'"))
                        ' the first line (10 × KALEM 5 at 18 %) becomes 20 × 5
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(1, 0))
                        Assert.Equal("= DEĞİŞTİR", d.EKLE.Text)
                        d.HMiktar.Text = "20" : d.HTutar.Text = "100"
                        d.EKLE.PerformClick()
                        Assert.Equal(174.7, Deger("select BYekün from AFISB"), 6)
                        Assert.Equal(20.0, Deger("select Giren from FIS_STOK where StokKodu='S001'"))
                        Assert.Equal(3L, Deger("select count(*) from AFISH"))
                        d.BAçıklama1.Text = "İRSALİYE 12"
                        ' KAYDET on the change form saves the header fields, disposes the form and
                        ' shows the list.
                        d.KAYDET.PerformClick()
                        Assert.Equal("İRSALİYE 12", Deger("select BAçıklama1 from AFISB"))
                        Assert.True(d.IsDisposed)
                        Assert.True(MyProject.Forms.AFisListe.Visible)
                    End Sub)
    End Sub

    ' ---- totals after a discount is taken off or the last line goes, earlier years, long prints

    ''' The withholding shares on an invoice whose discount was taken off again (net shown as 0):
    ''' the VAT of 12,00 (9,00 at 18 %, 3,00 at 8 %) is shared, the rest goes into the total.
    <Fact>
    Public Sub Tevkifat_iskonto_kaldirilinca_da_kdvden_hesaplanir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim f = YeniFatura()
                        Satirlar(f)
                        f.I.Text = "10"
                        Yaz(f.IT, f.IT.Text)
                        f.I.Text = "0"
                        Yaz(f.IT, "0")
                        ' A discount of 0 clears it again, and the net shows "0" while VAT and
                        ' total go back to the undiscounted 12,00 and 99,50.
                        Assert.Equal({"0", "12,00", "99,50"}, {f.BNetToplam.Text, f.BKDV.Text, f.BYekün.Text})
                        For Each pay In {({"3/10", "3,60", "95,90"}), ({"7/10", "8,40", "91,10"}), ({"5/10", "6,00", "93,50"}), ({"2/10", "2,40", "97,10"})}
                            ' TVar is unchecked before BT changes and checked again afterwards, so
                            ' the withholding is worked out anew for each share.
                            f.TVar.Checked = False
                            f.BT.Text = pay(0)
                            f.TVar.Checked = True
                            ' Each share is taken from the VAT of 12,00, e.g. 3/10 gives 3,60, and
                            ' 99,50 − 3,60 = 95,90.
                            Assert.Equal({pay(1), pay(2)}, {f.BTevkifat.Text, f.BYekün.Text})
                        Next
                    End Sub)
    End Sub

    <Fact>
    Public Sub Alis_faturasinin_son_satiri_silinince_toplamlari_ve_carisi_sifirlanir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim d = KayitliFatura()
                        For i = 1 To 2
                            Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(1, 0))
                            d.SİL.PerformClick()
                        Next
                        ' With no lines left, the totals and the supplier's credit drop to zero
                        ' instead of keeping the last line's values.
                        Assert.Equal(0, d.dg1.Rows.Count)
                        Assert.Equal({"0,00", "0,00"}, {d.BKDV.Text, d.BYekün.Text})
                        Assert.Equal(0.0, Deger("select BYekün from AFATURAB"))
                        Assert.Equal(0.0, Deger("select sum(Alacak) from FIS_CARI where CariKodu='T001'"))
                    End Sub)
    End Sub

    ''' A receipt and an invoice dated in an earlier year: their payment rows carry that year.
    <Fact>
    Public Sub Onceki_yilin_belgesinin_odemesi_kendi_tarihiyle_yazilir()
        Ortam.Calis(Sub()
                        Veri()
                        KayitliFis("CARİ HESABA")
                        KayitliFatura().KAPAT.PerformClick()
                        For Each t In {"AFISB", "AFATURAB"}
                            ' The saved documents are moved to an earlier year by rewriting their
                            ' date columns directly.
                            Ortam.Sorgu("update " & t & " set BTarih='2023-03-15 00:00:00', BAy='03', BGün='15'")
                        Next
                        CiftTikla(MyProject.Forms.AFisListe.dgafislist, "00007")
                        MyProject.Forms.AFisDegistir.BÖdeme.Text = "NAKİT"
                        MyProject.Forms.AFisDegistir.ODEME_KAYDET.PerformClick()
                        CiftTikla(MyProject.Forms.AFaturaListe.dgafaturalist, "00001")
                        MyProject.Forms.AfaturaDegistir.BÖdeme.Text = "NAKİT"
                        MyProject.Forms.AfaturaDegistir.ODEME_KAYDET.PerformClick()
                        ' Every payment row, for the receipt and the invoice alike, takes the
                        ' document's own date rather than today's.
                        Assert.Equal({New Date(2023, 3, 15)}, Ortam.Sorgu("select distinct Tarih from FIS_CARI").Rows.Cast(Of DataRow).Select(Function(r) CDate(r(0))).ToArray())
                    End Sub)
    End Sub

    ''' 45 lines print on three pages: rows 41 to 45 on the third, where the first rows go.
    <Fact>
    Public Sub Alis_faturasinin_kirkinci_satirdan_sonrasi_ucuncu_sayfaya_basilir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim d = KayitliFatura()
                        For n = 3 To 45
                            Ortam.Sorgu("insert into AFATURAH (HBelgeNo, HStokKodu, HStokAdı, HKdvOranı, HBirim, HMiktar, HFiyat, HTutar, HKdvliTutar, HSatırNo) values ('00001','S001','KALEM','18','ADET',1,5,5,5.9,?)", n)
                        Next
                        Dim yazdir = GetType(AKTAR.AfaturaDegistir).GetMethod("PrintDocument1_PrintPage", BindingFlags.NonPublic Or BindingFlags.Instance)
                        Dim sayfalar As New List(Of System.Drawing.Bitmap)
                        ' Each call draws one page on a fresh bitmap. The loop goes on while
                        ' HasMorePages is set, and stops at five pages so a page count that never
                        ' ends cannot hang the test.
                        Do
                            Dim sayfa As New System.Drawing.Bitmap(850, 1100)
                            Dim g = System.Drawing.Graphics.FromImage(sayfa)
                            g.Clear(System.Drawing.Color.White)
                            Dim a As New System.Drawing.Printing.PrintPageEventArgs(g, New System.Drawing.Rectangle(0, 0, 850, 1100), New System.Drawing.Rectangle(0, 0, 850, 1100), Nothing)
                            yazdir.Invoke(d, {d, a})
                            g.Dispose()
                            sayfalar.Add(sayfa)
                            If Not a.HasMorePages OrElse sayfalar.Count = 5 Then Exit Do
                        Loop
                        Assert.Equal(3, sayfalar.Count)
                        ' ink where the rows' stock names go (x 160, from y 260)
                        Dim murekkep = Function(b As System.Drawing.Bitmap) Enumerable.Range(150, 250).Any(Function(x) Enumerable.Range(255, 100).Any(Function(y) b.GetPixel(x, y).R < 128))
                        Assert.True(murekkep(sayfalar(2)))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Alis_fisi_milyonluk_satir_tutari_kurusuyla_kaydedilir()
        Ortam.Calis(Sub()
                        Veri()
                        KayitliFis("CARİ HESABA")
                        CiftTikla(MyProject.Forms.AFisListe.dgafislist, "00007")
                        Dim d = MyProject.Forms.AFisDegistir
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(1, 1))
                        d.HMiktar.Text = "1" : d.HFiyat.Text = "1234567,89" : d.HTutar.Text = "1234567,89"
                        d.EKLE.PerformClick()
                        Assert.Equal({"1.234.617,89", "1.333.392,32"}, {d.BToplam.Text, d.BYekün.Text})
                        Assert.Equal(1234617.89, Deger("select BToplam from AFISB"))
                        Assert.Equal(1333392.32, Deger("select BYekün from AFISB"))
                        Assert.Equal(1333392.32, Deger("select Alacak from FIS_CARI where CariKodu='T001'"))
                    End Sub)
    End Sub

    ''' A new receipt's line of 1 × 123.456,78 at 18 %: its price, amount and totals keep their cents
    ''' on screen and in the saved rows.
    <Fact>
    Public Sub Alis_fisi_girisinde_yuz_binlik_tutar_kurusuyla_kaydedilir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim f = YeniFis()
                        Yaz(f.BBelgeNo, "00007", True)
                        Yaz(f.BCariKodu, "T001", True)
                        Yaz(f.HStokKodu, "S001", True)
                        Yaz(f.HMiktar, "1")
                        Yaz(f.HFiyat, "123456,78")
                        ' Leaving the boxes shows the price with four decimals and the amount with
                        ' two, with thousands separators.
                        Assert.Equal({"123.456,7800", "123.456,78"}, {f.HFiyat.Text, f.HTutar.Text})
                        f.EKLE.PerformClick()
                        ' The VAT is 123.456,78 × 18 % = 22.222,2204, shown as 22.222,22, so the
                        ' total is 145.679,00.
                        Assert.Equal({"123.456,78", "22.222,22", "145.679,00"}, {f.BToplam.Text, f.BKdv18.Text, f.BYekün.Text})
                        f.BÖdeme.Text = "CARİ HESABA"
                        f.KAYDET.PerformClick()
                        Assert.Equal({123456.78, 123456.78}, Ortam.Sorgu("select HFiyat, HTutar from AFISH").Rows(0).ItemArray.Cast(Of Double)().ToArray())
                        Assert.Equal(123456.78, Deger("select BToplam from AFISB"))
                    End Sub)
    End Sub

    ' ---- stock movements of lines that share a stock, discounted invoices, the number once lines exist

    ''' Two lines of one stock on an invoice: changing or deleting one of them leaves the other's
    ''' stock movement as its line says.
    <Fact>
    Public Sub Ayni_stoklu_satirlardan_biri_degisince_ya_da_silinince_digerinin_stok_hareketi_kalir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim d = KayitliFatura()
                        d.HStokKodu.Text = "S001" : d.HStokAdı.Text = "KALEM" : d.HKdvOranı.Text = "18"
                        d.HMiktar.Text = "3" : d.HFiyat.Text = "5" : d.HTutar.Text = "15"
                        d.EKLE.PerformClick()
                        Dim hareketler = Function() String.Join("|", Ortam.Sorgu("select Giren, Tutar, CariKodu from FIS_STOK where BelgeTürü='AFATURA' and StokKodu='S001' order by Giren desc").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
                        ' the first line, 10 × 5, becomes 12 × 5
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(1, 0))
                        Yaz(d.HMiktar, "12")
                        ' Only the changed line's movement becomes 12 × 5 = 60; the other S001
                        ' line keeps its 3 and 15.
                        d.EKLE.PerformClick()
                        Assert.Equal("12 60 T001|3 15 T001", hareketler())
                        ' the third line, 3 × 5, is deleted
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(1, 2))
                        d.SİL.PerformClick()
                        Assert.Equal("12 60 T001", hareketler())
                        ' The rewritten movement keeps the invoice's date, the same as the
                        ' untouched S002 movement.
                        Assert.Equal(Deger("select Tarih from FIS_STOK where StokKodu='S002'"), Deger("select Tarih from FIS_STOK where StokKodu='S001'"))
                    End Sub)
    End Sub

    ''' An invoice saved with 10 % off (87,50 less 8,75): a changed or deleted line keeps the
    ''' discount, and the VAT shrinks with the net, as afaturaEkle works it out.
    <Fact>
    Public Sub Iskontolu_alis_faturasinin_satiri_degisince_ve_silinince_kdv_ve_yekun_iskontoyla_hesaplanir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim f = YeniFatura()
                        Satirlar(f)
                        f.I.Text = "10"
                        Yaz(f.IT, f.IT.Text)
                        f.BVadeGün.Text = "0"
                        f.BÖdeme.Text = "CARİ HESABA"
                        f.KAYDET.PerformClick()
                        Assert.Equal(89.55, Deger("select BYekün from AFATURAB"))
                        CiftTikla(MyProject.Forms.AFaturaListe.dgafaturalist, "00001")
                        Dim d = MyProject.Forms.AfaturaDegistir
                        ' 5 × 7,5 becomes 6 × 7,5: 95,00 less 8,75, VAT 12,60 × 86,25 / 95
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(1, 1))
                        Yaz(d.HMiktar, "6")
                        d.EKLE.PerformClick()
                        ' 86,25 is 95 − 8,75. The VAT is 12,60 × 86,25 / 95 = 11,4395, shown as
                        ' 11,44, so the total is 97,69.
                        Assert.Equal({"8,75", "86,25", "11,44", "97,69"}, {d.Bİskonto.Text, d.BNetToplam.Text, d.BKDV.Text, d.BYekün.Text})
                        Assert.Equal(97.69, Deger("select BYekün from AFATURAB"))
                        Assert.Equal(97.69, Deger("select Alacak from FIS_CARI where CariKodu='T001'"))
                        ' the first line goes: 45,00 less 8,75, VAT 3,60 × 36,25 / 45
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(1, 0))
                        d.SİL.PerformClick()
                        ' 36,25 is 45 − 8,75, the VAT 3,60 × 36,25 / 45 = 2,90, and the total
                        ' 39,15.
                        Assert.Equal({"36,25", "2,90", "39,15"}, {d.BNetToplam.Text, d.BKDV.Text, d.BYekün.Text})
                        Assert.Equal({36.25, 2.9, 39.15}, Ortam.Sorgu("select BNetToplam, BKDV, BYekün from AFATURAB").Rows(0).ItemArray.Cast(Of Double)().ToArray())
                        Assert.Equal(39.15, Deger("select Alacak from FIS_CARI where CariKodu='T001'"))
                    End Sub)
    End Sub

    ''' A number typed by hand, then Otomatik No pressed after the first line: the lines stay under
    ''' the invoice that is saved, and their stock movements are written.
    <Fact>
    Public Sub Satir_girildikten_sonra_belge_numarasi_degismez()
        Ortam.Calis(Sub()
                        Veri()
                        Dim f = YeniFatura()
                        Yaz(f.BBelgeNo, "00005", True)
                        Satirlar(f)
                        ' Once a line exists, Otomatik No leaves the typed number alone, so the
                        ' lines stay under 00005.
                        f.Button1.PerformClick()
                        Assert.Equal("00005", f.BBelgeNo.Text)
                        f.BVadeGün.Text = "0"
                        f.BÖdeme.Text = "CARİ HESABA"
                        f.KAYDET.PerformClick()
                        Assert.Equal("00005", Deger("select BBelgeNo from AFATURAB"))
                        Assert.Equal(15.0, Deger("select sum(Giren) from FIS_STOK where BelgeTürü='AFATURA' and BelgeNo='00005'"))
                    End Sub)
    End Sub

    ''' A line added after the first line was deleted takes a number of its own, so changing the
    ''' other line leaves it as it is.
    <Fact>
    Public Sub Silinen_satirdan_sonra_eklenen_satir_kendi_numarasini_alir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim d = KayitliFatura()
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(1, 0))
                        d.SİL.PerformClick()
                        d.HStokKodu.Text = "S001" : d.HStokAdı.Text = "KALEM" : d.HKdvOranı.Text = "18"
                        d.HMiktar.Text = "3" : d.HFiyat.Text = "5" : d.HTutar.Text = "15"
                        ' The new line is numbered 3, not 2, though only one line is left after
                        ' the deletion.
                        d.EKLE.PerformClick()
                        ' the DEFTER line, 5 × 7,5, becomes 6 × 7,5
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(1, 0))
                        Yaz(d.HMiktar, "6")
                        d.EKLE.PerformClick()
                        Assert.Equal("2 S002 6|3 S001 3", String.Join("|", Ortam.Sorgu("select HSatırNo, HStokKodu, HMiktar from AFATURAH order by HSatırNo").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray))))
                    End Sub)
    End Sub

    ''' A discount taken off again leaves the net shown as 0 (no discount): a stopaj then comes off
    ''' the total of 87,50 with its VAT of 12,00, as the withholding shares do.
    <Fact>
    Public Sub Iskonto_kaldirilinca_stopaj_toplamdan_dusulur()
        Ortam.Calis(Sub()
                        Veri()
                        Dim f = YeniFatura()
                        Satirlar(f)
                        f.I.Text = "10"
                        Yaz(f.IT, f.IT.Text)
                        f.I.Text = "0"
                        Yaz(f.IT, "0")
                        Yaz(f.BStopaj, "5")
                        ' With no discount the stopaj comes off 87,50 + 12,00 = 99,50, leaving
                        ' 94,50.
                        Assert.Equal({"0", "5,00", "94,50"}, {f.BNetToplam.Text, f.BStopaj.Text, f.BYekün.Text})
                    End Sub)
    End Sub
End Class
