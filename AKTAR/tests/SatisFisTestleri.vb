Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection
Imports AKTAR

''' Sales receipts (SFisListe, SFisEkle, SFisDegistir), the receipt layout editor (FisDizaynı) and
''' freelance receipts (SMakbuzListe, SMakbuzEkle).
Public Class SatisFisTestleri

    ' Raises a control's event the way the user's action does (Leave, KeyDown, Click, cell clicks),
    ' so the handlers the forms join with Handles run.
    Private Shared Sub Olay(c As Object, ad As String, arg As EventArgs)
        ' Walks from the runtime type up through its base types until one of them declares the
        ' named non-public instance method. DeclaredOnly limits each GetMethod call to that one
        ' type, so the first hit is the nearest declaration. If no type in the chain declares the
        ' method, t becomes Nothing and the next GetMethod call throws NullReferenceException.
        Dim t = c.GetType()
        Dim m As MethodInfo = Nothing
        While m Is Nothing
            m = t.GetMethod(ad, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            t = t.BaseType
        End While
        ' Invoke dispatches virtually, so a control's own override of the protected On... method
        ' still runs and raises the event that the forms' Handles clauses listen to. The
        ' one-element argument array must match that method's parameter, for example KeyEventArgs
        ' for OnKeyDown.
        m.Invoke(c, {arg})
    End Sub
    ''' <summary>
    ''' Setting Text alone raises no Leave, so the value goes in first and Leave is raised after it.
    ''' The form's Leave handlers then see the new text, as they would after the user types and tabs
    ''' away.
    ''' </summary>
    Private Shared Sub Yaz(c As Control, metin As String)
        c.Text = metin
        Olay(c, "OnLeave", EventArgs.Empty)
    End Sub
    ''' <summary>
    ''' The key becomes the event's KeyData with no modifier keys; the lookups driven here react to
    ''' Enter.
    ''' </summary>
    Private Shared Sub Tus(c As Control, k As Keys)
        Olay(c, "OnKeyDown", New KeyEventArgs(k))
    End Sub
    Private Shared Sub Tikla(c As Object)
        Olay(c, "OnClick", EventArgs.Empty)
    End Sub
    ''' <summary>
    ''' Reads the first cell of the first row as a Double. An empty result throws on Rows(0), and a
    ''' DBNull.Value cell makes CDbl throw InvalidCastException instead of giving 0.
    ''' </summary>
    Private Shared Function Sayi(sql As String, ParamArray d() As Object) As Double
        Return CDbl(Ortam.Sorgu(sql, d).Rows(0)(0))
    End Function

    ' The first page a print document draws (1 pixel = 1/100 inch, the layout's unit).
    Private Shared Function Sayfa(pd As PrintDocument) As Bitmap
        ' PreviewPrintController keeps each printed page as an image rather than sending it to a
        ' printer, so Print runs the document's page handlers and the pages can be read back.
        Dim pc As New PreviewPrintController()
        pd.PrintController = pc
        pd.Print()
        ' Only the first page is returned, and the DirectCast expects that page image to be a
        ' Bitmap.
        Return DirectCast(pc.GetPreviewPageInfo()(0).Image, Bitmap)
    End Function
    ' Whether anything is drawn in the 60×14 box starting at (x, y).
    Private Shared Function Murekkep(b As Bitmap, x As Integer, y As Integer) As Boolean
        ' Both loop bounds are inclusive, so columns x to x+60 and rows y to y+14 are scanned.
        ' GetPixel throws if the box runs past the edge of the page.
        For i = x To x + 60
            For j = y To y + 14
                ' A pixel darker than half brightness counts as ink, so the white page and light
                ' edge pixels do not. The first dark pixel ends the scan.
                If b.GetPixel(i, j).GetBrightness() < 0.5 Then Return True
            Next
        Next
        Return False
    End Function

    Private Shared Sub Hazirla()
        ' Inserts one account, C001, at price level Fiyat1. The totals the tests expect only add
        ' up if a line's price is the first of each stock's four prices: 12,50 for S01 and 40 for
        ' S02.
        Ortam.Sorgu("insert into CARI (CariKodu, İsim1, İsim2, Adres1, İlçe, İl, VergiDairesi, VergiNumarası, UygulanacakFiyat, İlgili4) values ('C001','ANKA TİCARET','LTD.','ATATÜRK CAD. 5','ÇANKAYA','ANKARA','KIZILBEY','1234567890','Fiyat1','30')")
        ' S01 KALEM carries VAT rate text '18' and S02 DEFTER carries '08'. Every VAT figure
        ' asserted below uses these two rates.
        Ortam.Sorgu("insert into STOK values ('S01','G','GRUP','KALEM','ADET','18','HARİÇ',12.5,13,14,15,'8690001')")
        Ortam.Sorgu("insert into STOK values ('S02','G','GRUP','DEFTER','ADET','08','HARİÇ',40,41,42,43,'8690002')")
    End Sub

    ' A new receipt from the list's EKLE, its account typed and looked up with Enter.
    Private Shared Function YeniFis() As SFisEkle
        Hazirla()
        ' The list must be open before its EKLE is clicked. The new-receipt screen is then read
        ' from its default instance, which is the one EKLE opened.
        AKTAR.My.MyProject.Forms.SFisListe.Show()
        Tikla(AKTAR.My.MyProject.Forms.SFisListe.EKLE)
        Dim f = AKTAR.My.MyProject.Forms.SFisEkle
        ' The code is set directly and Enter pressed, so the account lookup runs without the
        ' account picker dialog.
        f.BCariKodu.Text = "C001"
        Tus(f.BCariKodu, Keys.Enter)
        Return f
    End Function

    ' One line as typed: stock code + Enter (the price comes from the account's price level),
    ' quantity, then + EKLE.
    Private Shared Sub Satir(f As SFisEkle, kod As String, miktar As String)
        ' Enter on the stock code loads the line from STOK. HFiyat's Leave is raised even though
        ' nothing was typed there, so whatever the form does on leaving the price runs before
        ' EKLE, as it does when a user tabs through.
        f.HStokKodu.Text = kod
        Tus(f.HStokKodu, Keys.Enter)
        Yaz(f.HMiktar, miktar)
        Olay(f.HFiyat, "OnLeave", EventArgs.Empty)
        Tikla(f.EKLE)
    End Sub

    ' Receipt 100001: 4 × KALEM 12,50 at 18 % and 2 × DEFTER 40 at 8 %, saved on account, opened
    ' again from the list.
    Private Shared Function KayitliFis() As SFisDegistir
        ' 4 × 12,50 = 50 plus 18 % VAT of 9, and 2 × 40 = 80 plus 8 % VAT of 6,40. That gives 130
        ' net, 15,40 VAT and 145,40 in all, the figure later tests check.
        Dim f = YeniFis()
        Satir(f, "S01", "4")
        Satir(f, "S02", "2")
        f.BÖdeme.Text = "CARİ HESABA"
        Tikla(f.KAYDET)
        ' Row 0 is the only row in the list, so this double-click opens receipt 100001. The change
        ' screen is read from its default instance.
        Olay(AKTAR.My.MyProject.Forms.SFisListe.dgsfislist, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
        Return AKTAR.My.MyProject.Forms.SFisDegistir
    End Function

    <Fact>
    Public Sub Satis_fisi_secicilerle_girilir_kaydedilir_ve_listelenir()
        Ortam.Calis(Sub()
                        Hazirla()
                        Dim liste = AKTAR.My.MyProject.Forms.SFisListe
                        liste.Show()
                        Tikla(liste.EKLE)
                        Dim f = AKTAR.My.MyProject.Forms.SFisEkle
                        ' On an empty SFISB the first number offered is 100001, the number every
                        ' later query filters on.
                        Assert.Equal("100001", f.BBelgeNo.Text)
                        ' The account picker is answered by double-clicking its first row. With
                        ' the data from Hazirla, that row can only be C001.
                        Ortam.Diyalog = Sub(d) Olay(DirectCast(d, FCariWin).dgcari, "OnCellMouseDoubleClick",
                                                    New DataGridViewCellMouseEventArgs(0, 0, 1, 1, New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0)))
                        Tikla(f.BCariKodu_Bul)
                        Assert.Equal("ANKA TİCARET", f.BÜnvan1.Text)
                        Satir(f, "S01", "4")
                        ' The stock picker's row 1 is the second stock, DEFTER. Its quantity is
                        ' typed with a decimal comma, 2,5.
                        Tikla(f.HStokKodu_Bul)
                        Olay(AKTAR.My.MyProject.Forms.FStokWİn.dgstok, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 1))
                        Assert.Equal("DEFTER", f.HStokAdı.Text)
                        Yaz(f.HMiktar, "2,5")
                        Tikla(f.EKLE)
                        ' 4 × 12,50 = 50 (VAT 9 at 18 %) plus 2,5 × 40 = 100 (VAT 8 at 8 %). That
                        ' makes 150 net, 17 VAT and 167 in all, with the VAT also split into its 8
                        ' % and 18 % boxes.
                        Assert.Equal({"150,00", "17,00", "167,00", "8,00", "9,00"}, {f.BToplam.Text, f.BKDV.Text, f.BYekün.Text, f.BKdv8.Text, f.BKdv18.Text})
                        Assert.Equal("YüzAltmışYediTLsıfırKr", f.yyekün.Text)
                        f.BÖdeme.Text = "NAKİT"
                        Tikla(f.KAYDET)

                        ' Stored amounts come back unformatted (150, not 150,00), so ToString on
                        ' each cell gives plain numbers.
                        Dim b = Ortam.Sorgu("select BCariKodu, BToplam, BKDV, BYekün, BTipi from SFISB where BBelgeNo=100001").Rows(0)
                        Assert.Equal({"C001", "150", "17", "167", "NAKİT"}, b.ItemArray.Select(Function(x) x.ToString()).ToArray())
                        Assert.Equal(2.0, Sayi("select count(*) from SFISH where HBelgeNo=100001"))
                        ' Stock out is the sum of both quantities, 4 + 2,5 = 6,5.
                        Assert.Equal(6.5, Sayi("select sum(Çıkan) from FIS_STOK where BelgeNo='100001' and BelgeTürü='SFiS'"))
                        ' Cash: the account is debited and credited, the cash account debited.
                        Assert.Equal(0.0, Sayi("select sum(Borç)-sum(Alacak) from FIS_CARI where CariKodu='C001'"))
                        ' Account 00000 takes the cash debit of the whole 167.
                        Assert.Equal(167.0, Sayi("select Borç from FIS_CARI where CariKodu='00000'"))
                        liste = AKTAR.My.MyProject.Forms.SFisListe
                        ' The list counts the one saved receipt. Setting the filter field's Text,
                        ' with no Leave or key, is enough to refilter it, and a code with no
                        ' receipts brings the count to 0.
                        Assert.Equal("1", liste.KayıtSayısı.Text)
                        Assert.Equal("ANKA TİCARET", liste.dgsfislist(3, 0).Value)
                        liste.CariKodu.Text = "C9"
                        Assert.Equal("0", liste.KayıtSayısı.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_milyonluk_tutari_kurusuyla_kaydeder_ve_yaziyla_yazar()
        Ortam.Calis(Sub()
                        Dim f = YeniFis()
                        ' The looked-up price is overwritten, and Yaz raises HFiyat's Leave with
                        ' 1234567,89 already in the field.
                        f.HStokKodu.Text = "S01"
                        Tus(f.HStokKodu, Keys.Enter)
                        Yaz(f.HMiktar, "1")
                        Yaz(f.HFiyat, "1234567,89")
                        Tikla(f.EKLE)
                        ' The stored line amount keeps its kuruş exactly, while the screen total
                        ' shows dot thousands separators and two decimals.
                        Assert.Equal(1234567.89, Sayi("select HTutar from SFISH"))
                        Assert.Equal("1.234.567,89", f.BToplam.Text)
                        ' Setting BYekün's Text alone rewrites yyekün, so the words follow the
                        ' total field itself rather than the lines. One case has a fractional part
                        ' only in the kuruş, the other has six digits of lira.
                        f.BYekün.Text = "9,50"
                        Assert.Equal("DokuzTLElliKr", f.yyekün.Text)
                        f.BYekün.Text = "123456,78"
                        Assert.Equal("YüzYirmiÜçBinDörtYüzElliAltıTLYetmişSekizKr", f.yyekün.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_satiri_degistirilince_toplamlar_cari_ve_stok_guncellenir()
        Ortam.Calis(Sub()
                        Dim d = KayitliFis()
                        Assert.Equal("C001", d.BCariKodu.Text)
                        Assert.Equal(2, d.dg1.Rows.Count)
                        ' Clicking column 2 of grid row 0 loads that line for editing. EKLE's
                        ' caption then reads "= DEĞİŞTİR", and the next EKLE replaces the line
                        ' instead of adding one.
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(2, 0))
                        Assert.Equal("= DEĞİŞTİR", d.EKLE.Text)
                        Yaz(d.HMiktar, "10")
                        Tikla(d.EKLE)
                        Assert.Equal(233.9, Sayi("select BYekün from SFISB where BBelgeNo=100001"))
                        ' Compared to six decimal places because 22,5 + 6,4 in Double need not
                        ' equal 28,9 exactly.
                        Assert.Equal(28.9, Sayi("select BKDV from SFISB where BBelgeNo=100001"), 6)
                        Assert.Equal(233.9, Sayi("select Borç from FIS_CARI where BelgeNo='100001'"))
                        Assert.Equal(10.0, Sayi("select Çıkan from FIS_STOK where StokKodu='S01'"))
                        ' A line added here is numbered after the ones the receipt has.
                        d.HStokKodu.Text = "S02"
                        Tus(d.HStokKodu, Keys.Enter)
                        Yaz(d.HMiktar, "1")
                        Olay(d.HFiyat, "OnLeave", EventArgs.Empty)
                        Tikla(d.EKLE)
                        Assert.Equal(3.0, Sayi("select count(distinct HSatırNo) from SFISH where HBelgeNo=100001"))
                        ' and its stock goes out with it
                        Assert.Equal(3.0, Sayi("select sum(Çıkan) from FIS_STOK where StokKodu='S02'"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_FIS_DIZAYNI_yerlesimiyle_onizlenir()
        Ortam.Calis(Sub()
                        Dim d = KayitliFis()
                        ' The hook keeps the preview dialog and closes it, and answers any other
                        ' dialog with OK, so ÖNİZLEME runs to its end without a user.
                        Dim onizleme As PrintPreviewDialog = Nothing
                        Ortam.Diyalog = Sub(w)
                                            If TypeOf w Is PrintPreviewDialog Then
                                                onizleme = w
                                                w.Close()
                                            Else
                                                w.DialogResult = DialogResult.OK
                                            End If
                                        End Sub
                        Tikla(d.ÖNİZLEME)
                        ' The document shown in the preview is printed a second time into a
                        ' bitmap, to check where the text lands.
                        Assert.Same(d.PrintDocument1, onizleme.Document)
                        ' Document number at (BBelgeNo_k, BBelgeNo_s), first line's name at (HStokAdı_k,
                        ' HStokAdı_s); moving the number in the layout moves it on the page.
                        Dim s = Sayfa(d.PrintDocument1)
                        ' With the stored layout, ink appears at (620, 60) and (160, 260) and the
                        ' area at (400, 500) is blank.
                        Assert.True(Murekkep(s, 620, 60))
                        Assert.True(Murekkep(s, 160, 260))
                        Assert.False(Murekkep(s, 400, 500))
                        ' The _k column is the x coordinate and _s the y. The document is printed
                        ' again without reopening the form, so the moved number shows the layout
                        ' is read when the document prints, not once when the form opens.
                        Ortam.Sorgu("update FIS_DIZAYNI set BBelgeNo_s=500, BBelgeNo_k=400")
                        s = Sayfa(d.PrintDocument1)
                        Assert.False(Murekkep(s, 620, 60))
                        Assert.True(Murekkep(s, 400, 500))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_yazdir_kaydet_ile_kaydedilir_ve_FIS_DIZAYNI_yerlesimiyle_onizlenir()
        Ortam.Calis(Sub()
                        Dim f = YeniFis()
                        Satir(f, "S01", "4")
                        Satir(f, "S02", "2")
                        f.BÖdeme.Text = "CARİ HESABA"
                        ' On a new receipt, ÖNİZLEME saves before previewing. The page is captured
                        ' inside the hook while the preview is still open, because the form is
                        ' disposed afterwards.
                        Dim onizleme As PrintPreviewDialog = Nothing
                        Dim basilan As Bitmap = Nothing
                        Ortam.Diyalog = Sub(w)
                                            If TypeOf w Is PrintPreviewDialog Then
                                                onizleme = w
                                                basilan = Sayfa(f.PrintDocument1)
                                                w.Close()
                                            Else
                                                w.DialogResult = DialogResult.OK
                                            End If
                                        End Sub
                        Tikla(f.ÖNİZLEME)
                        ' Saved before the preview, as KAYDET saves it: header, lines, stock, account debit.
                        Assert.Same(f.PrintDocument1, onizleme.Document)
                        ' 145,40 is 130 net plus 15,40 VAT from the two lines, and the stock out
                        ' is 4 + 2 = 6.
                        Assert.Equal(145.4, Sayi("select BYekün from SFISB where BBelgeNo=100001"), 6)
                        Assert.Equal(6.0, Sayi("select sum(Çıkan) from FIS_STOK where BelgeNo='100001'"))
                        Assert.Equal(145.4, Sayi("select Borç from FIS_CARI where CariKodu='C001'"), 6)
                        ' Document number and the first line's name where FIS_DIZAYNI puts them.
                        Assert.True(Murekkep(basilan, 620, 60))
                        Assert.True(Murekkep(basilan, 160, 260))
                        ' Once the preview has closed, the entry screen is disposed and the list
                        ' shows the one saved receipt.
                        Assert.True(f.IsDisposed)
                        Assert.Equal("1", AKTAR.My.MyProject.Forms.SFisListe.KayıtSayısı.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Kirk_satirdan_uzun_satis_fisi_ucuncu_sayfada_biter()
        Ortam.Calis(Sub()
                        Dim f = YeniFis()
                        Satir(f, "S01", "1")
                        For n = 2 To 45
                            Ortam.Sorgu("insert into SFISH (HBelgeNo, HStokKodu, HStokAdı, HKdvOranı, HBirim, HMiktar, HFiyat, HTutar, HKdvliTutar, HSatırNo) values (100001,'S02','DEFTER','08','ADET',1,40,40,43.2,?)", n)
                        Next
                        f.BÖdeme.Text = "CARİ HESABA"
                        Dim sayfalar As New List(Of Integer)
                        ' Prints a document into a PreviewPrintController and records how many
                        ' pages it produced.
                        Dim say = Sub(doc As PrintDocument)
                                      Dim pc As New PreviewPrintController()
                                      doc.PrintController = pc
                                      doc.Print()
                                      sayfalar.Add(pc.GetPreviewPageInfo().Length)
                                  End Sub
                        Ortam.Diyalog = Sub(w)
                                            If TypeOf w Is PrintPreviewDialog Then
                                                ' The document is taken from the dialog, so the
                                                ' pages counted are those of whatever document the
                                                ' screen previewed.
                                                say(CType(w, PrintPreviewDialog).Document)
                                                w.Close()
                                            Else
                                                w.DialogResult = DialogResult.OK
                                            End If
                                        End Sub
                        ' New receipt's YAZDIR - KAYDET, the change screen's preview, its custom design.
                        Tikla(f.ÖNİZLEME)
                        Olay(AKTAR.My.MyProject.Forms.SFisListe.dgsfislist, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                        Dim d = AKTAR.My.MyProject.Forms.SFisDegistir
                        Tikla(d.ÖNİZLEME)
                        say(d.PrintDocument3)
                        ' 20 lines a page: 45 lines take 3 pages.
                        Assert.Equal({3, 3, 3}, sayfalar)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_yazdir_kaydet_odemesiz_reddedilir_ve_onizlemez()
        Ortam.Calis(Sub()
                        Dim f = YeniFis()
                        Satir(f, "S01", "1")
                        ' With no payment method, ÖNİZLEME stops at the check. Nothing is written
                        ' to SFISB and the screen stays open.
                        Tikla(f.ÖNİZLEME)
                        Assert.Contains("Dikkat.Ödeme Şekli boş olamaz.", Ortam.Mesajlar)
                        Assert.Equal(0.0, Sayi("select count(*) from SFISB"))
                        Assert.False(f.IsDisposed)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_odemesi_ve_aciklamasi_kaydedilince_cari_satirlari_yeniden_yazilir()
        Ortam.Calis(Sub()
                        Dim d = KayitliFis()
                        d.BÖdeme.Text = "NAKİT"
                        d.BAçıklama1.Text = "TESLİM EDİLDİ"
                        Tikla(d.KAYDET)
                        ' Payment and description typed on the change screen overwrite the
                        ' existing header row.
                        Dim b = Ortam.Sorgu("select BTipi, BAçıklama1 from SFISB where BBelgeNo=100001").Rows(0)
                        Assert.Equal({"NAKİT", "TESLİM EDİLDİ"}, b.ItemArray.Select(Function(x) x.ToString()).ToArray())
                        ' Cash: the account's debit and credit and the cash account's debit, once each.
                        Assert.Equal(3.0, Sayi("select count(*) from FIS_CARI where BelgeTürü='SFiS' and BelgeNo='100001'"))
                        Assert.Equal(0.0, Sayi("select sum(Borç)-sum(Alacak) from FIS_CARI where CariKodu='C001'"), 6)
                        Assert.Equal(145.4, Sayi("select Borç from FIS_CARI where CariKodu='00000'"), 6)
                        ' KAYDET on the change screen closes it, and the list still counts one
                        ' receipt.
                        Assert.True(d.IsDisposed)
                        Assert.Equal("1", AKTAR.My.MyProject.Forms.SFisListe.KayıtSayısı.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_iptal_edilince_her_kaydi_silinir()
        Ortam.Calis(Sub()
                        Dim d = KayitliFis()
                        ' One İPTALET removes the header, its lines, its account rows and its
                        ' stock movements, and the list recounts to zero.
                        Tikla(d.İPTALET)
                        For Each q In {"select count(*) from SFISB", "select count(*) from SFISH",
                                         "select count(*) from FIS_CARI where BelgeTürü='SFiS'", "select count(*) from FIS_STOK"}
                            Assert.Equal(0.0, Sayi(q))
                        Next
                        Assert.Equal("0", AKTAR.My.MyProject.Forms.SFisListe.KayıtSayısı.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_sifir_tutar_ve_carisiz_satir_reddedilir()
        Ortam.Calis(Sub()
                        Dim f = YeniFis()
                        ' Quantity 0 gives a zero line amount, so the line is refused. With the
                        ' account code then emptied, a non-zero line is refused too, and neither
                        ' line reaches SFISH.
                        Satir(f, "S01", "0")
                        Assert.Contains("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.", Ortam.Mesajlar)
                        f.BCariKodu.Text = ""
                        Satir(f, "S01", "3")
                        Assert.Contains("Cari Kodu Seçiniz.", Ortam.Mesajlar)
                        Assert.Equal(0.0, Sayi("select count(*) from SFISH"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_kayitli_numara_ve_odemesiz_kayit_reddedilir()
        Ortam.Calis(Sub()
                        KayitliFis()
                        Dim f = AKTAR.My.MyProject.Forms.SFisEkle
                        f.Show()
                        ' Enter on a number already in SFISB is refused, and the field is set back
                        ' to 0.
                        f.BBelgeNo.Text = "100001"
                        Tus(f.BBelgeNo, Keys.Enter)
                        Assert.Contains("Belge numarasını değiştiriniz.", Ortam.Mesajlar)
                        Assert.Equal("0", f.BBelgeNo.Text)
                        ' With a new number the lines can be entered, but KAYDET without a payment
                        ' method is refused, so SFISB still holds only receipt 100001.
                        f.BBelgeNo.Text = "100002"
                        f.BCariKodu.Text = "C001"
                        Tus(f.BCariKodu, Keys.Enter)
                        Satir(f, "S01", "1")
                        Tikla(f.KAYDET)
                        Assert.Contains("Dikkat.Ödeme Şekli boş olamaz.", Ortam.Mesajlar)
                        Assert.Equal(1.0, Sayi("select count(*) from SFISB"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_iskontosu_net_kdv_ve_yekunu_dusurur()
        Ortam.Calis(Sub()
                        Dim f = YeniFis()
                        ' 40 × 12,50 = 500 and 20 × 40 = 800, so 1.300 before the discount. The
                        ' expected 130 is 10 % of that.
                        Satir(f, "S01", "40")
                        Satir(f, "S02", "20")
                        f.I.Text = "10"
                        Assert.Equal("130,00", f.IT.Text)
                        Olay(f.IT, "OnLeave", EventArgs.Empty)
                        ' VAT is taken on each rate's base after the discount. 18 % of 450 is 81
                        ' and 8 % of 720 is 57,60, together 138,60. The net is 1.300 − 130 = 1.170
                        ' and the total 1.308,60.
                        Assert.Equal({"130,00", "1.170,00", "138,60", "1.308,60"}, {f.Bİskonto.Text, f.BNetToplam.Text, f.BKDV.Text, f.BYekün.Text})
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_satir_iskontosu_varken_eklenen_iskonto_kdv_yi_dusurur()
        Ortam.Calis(Sub()
                        Dim f = YeniFis()
                        f.HStokKodu.Text = "S01"
                        Tus(f.HStokKodu, Keys.Enter)
                        Yaz(f.HMiktar, "40")
                        ' The line discount is typed straight into HİskTutar before EKLE, with no
                        ' Leave raised.
                        f.HİskTutar.Text = "50"
                        Tikla(f.EKLE)
                        f.IT.Text = "50"
                        Olay(f.IT, "OnLeave", EventArgs.Empty)
                        ' 500 less 50 on the line and 50 more: net 400, 18 % VAT 72.
                        Assert.Equal({"100,00", "400,00", "72,00", "472,00"}, {f.Bİskonto.Text, f.BNetToplam.Text, f.BKDV.Text, f.BYekün.Text})
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_kaydedilmeden_kapatilinca_satirlari_silinir()
        Ortam.Calis(Sub()
                        Dim f = YeniFis()
                        Satir(f, "S01", "2")
                        ' EKLE had already written the lines to SFISH, so KAPAT on the unsaved
                        ' receipt deletes them and closes the screen.
                        Tikla(f.KAPAT)
                        Assert.Equal(0.0, Sayi("select count(*) from SFISH"))
                        Assert.True(f.IsDisposed)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_girisi_iptal_edilince_satirlari_silinir()
        Ortam.Calis(Sub()
                        Dim f = YeniFis()
                        Satir(f, "S01", "2")
                        Satir(f, "S02", "1")
                        ' Ortam.Cevap answers İPTALET's question. No keeps both lines already in
                        ' SFISH. Yes deletes them, closes the screen and leaves the list visible.
                        Ortam.Cevap = DialogResult.No
                        Tikla(f.İPTALET)
                        Assert.Equal(2.0, Sayi("select count(*) from SFISH"))
                        Ortam.Cevap = DialogResult.Yes
                        Tikla(f.İPTALET)
                        Assert.Equal(0.0, Sayi("select count(*) from SFISH"))
                        Assert.True(f.IsDisposed)
                        Assert.True(AKTAR.My.MyProject.Forms.SFisListe.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_satiri_silinince_net_toplam_yeniden_hesaplanir()
        Ortam.Calis(Sub()
                        Dim f = YeniFis()
                        Satir(f, "S01", "4")
                        Satir(f, "S02", "2")
                        ' Three lines worth 50, 80 and 100 net, with the DEFTER line at grid row
                        ' 1.
                        Satir(f, "S01", "8")
                        f.BÖdeme.Text = "CARİ HESABA"
                        Tikla(f.KAYDET)
                        Olay(AKTAR.My.MyProject.Forms.SFisListe.dgsfislist, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                        Dim d = AKTAR.My.MyProject.Forms.SFisDegistir
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(2, 1))
                        Tikla(d.SİL)
                        ' 50 + 100 left: the net saved and the net the preview prints (BNetToplam).
                        Assert.Equal(150.0, Sayi("select BNetToplam from SFISB where BBelgeNo=100001"))
                        Assert.Equal("150,00", d.BNetToplam.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_degistirde_iskontolu_satir_kaydinda_kdv_iskontoyu_katmaz()
        Ortam.Calis(Sub()
                        Dim f = YeniFis()
                        f.HStokKodu.Text = "S01"
                        Tus(f.HStokKodu, Keys.Enter)
                        Yaz(f.HMiktar, "40")
                        f.HİskTutar.Text = "50"
                        Tikla(f.EKLE)
                        Satir(f, "S02", "2")
                        f.BÖdeme.Text = "CARİ HESABA"
                        Tikla(f.KAYDET)
                        Olay(AKTAR.My.MyProject.Forms.SFisListe.dgsfislist, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                        Dim d = AKTAR.My.MyProject.Forms.SFisDegistir
                        d.IT.Text = "10"
                        ' Row 1 is the DEFTER line, changed from 2 to 5 units, so 5 × 40 = 200.
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(2, 1))
                        Yaz(d.HMiktar, "5")
                        Tikla(d.EKLE)
                        ' 500 less its line discount of 50 at 18 % and 5 × 40 at 8 %: VAT 81 + 16, the
                        ' discounts (50 on the line, 10 in IT) not counted in it.
                        Assert.Equal({"60,00", "640,00", "97,00"}, {d.Bİskonto.Text, d.BNetToplam.Text, d.BKDV.Text})
                        Assert.Equal(97.0, Sayi("select BKDV from SFISB where BBelgeNo=100001"), 6)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Nakit_satis_fisinin_satiri_degistirilince_tahsilati_ve_kasasi_yerinde_kalir()
        Ortam.Calis(Sub()
                        Dim f = YeniFis()
                        Satir(f, "S01", "4")
                        Satir(f, "S02", "2")
                        f.BÖdeme.Text = "NAKİT"
                        Tikla(f.KAYDET)
                        Olay(AKTAR.My.MyProject.Forms.SFisListe.dgsfislist, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                        Dim d = AKTAR.My.MyProject.Forms.SFisDegistir
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(2, 0))
                        Yaz(d.HMiktar, "10")
                        Tikla(d.EKLE)
                        ' 233,90 now: debited to the account and taken back as cash, into KASA.
                        Dim cari = "select sum(Borç), sum(Alacak) from FIS_CARI where BelgeNo='100001' and CariKodu="
                        ' Sums per account code: C001 is debited and credited the new total, while
                        ' 00000 is only debited.
                        Assert.Equal({233.9, 233.9}, Ortam.Sorgu(cari & "'C001'").Rows(0).ItemArray.Select(Function(x) CDbl(x)).ToArray())
                        Assert.Equal({233.9, 0.0}, Ortam.Sorgu(cari & "'00000'").Rows(0).ItemArray.Select(Function(x) CDbl(x)).ToArray())
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(2, 1))
                        Tikla(d.SİL)
                        ' Deleting the DEFTER line (86,40) brings both sums down to 147,50, which
                        ' is 10 × 12,50 plus 18 % VAT.
                        Assert.Equal({147.5, 147.5}, Ortam.Sorgu(cari & "'C001'").Rows(0).ItemArray.Select(Function(x) CDbl(x)).ToArray())
                        Assert.Equal({147.5, 0.0}, Ortam.Sorgu(cari & "'00000'").Rows(0).ItemArray.Select(Function(x) CDbl(x)).ToArray())
                    End Sub)
    End Sub

    ''' A receipt dated in an earlier year: a line added to it and its payment rows carry that year.
    <Fact>
    Public Sub Onceki_yilin_satis_fisine_eklenen_satir_ve_odemesi_kendi_tarihiyle_yazilir()
        Ortam.Calis(Sub()
                        Dim f = YeniFis()
                        Satir(f, "S01", "4")
                        f.BÖdeme.Text = "CARİ HESABA"
                        Tikla(f.KAYDET)
                        ' The date is moved in the database only, after saving, so the change
                        ' screen opened next reads the earlier date.
                        Ortam.Sorgu("update SFISB set BTarih='2023-03-15 00:00:00', BAy='03', BGün='15'")
                        Olay(AKTAR.My.MyProject.Forms.SFisListe.dgsfislist, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                        Dim d = AKTAR.My.MyProject.Forms.SFisDegistir
                        ' The line's fields are filled in directly instead of through the Enter
                        ' lookup.
                        d.HStokKodu.Text = "S02" : d.HStokAdı.Text = "DEFTER" : d.HKdvOranı.Text = "08" : d.HFiyat.Text = "40"
                        Yaz(d.HMiktar, "1")
                        Tikla(d.EKLE)
                        d.BÖdeme.Text = "NAKİT"
                        Tikla(d.KAYDET)
                        ' The new line's stock movement carries the receipt's date. So does every
                        ' account row, including those rewritten for the new NAKİT payment.
                        Assert.Equal(New Date(2023, 3, 15), CDate(Ortam.Sorgu("select Tarih from FIS_STOK where StokKodu='S02'").Rows(0)(0)))
                        Assert.Equal({New Date(2023, 3, 15)}, Ortam.Sorgu("select distinct Tarih from FIS_CARI").Rows.Cast(Of DataRow).Select(Function(r) CDate(r(0))).ToArray())
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_degistirde_ayni_stoklu_satir_silinince_digerinin_stok_hareketi_kalir()
        Ortam.Calis(Sub()
                        Dim f = YeniFis()
                        Satir(f, "S01", "4")
                        Satir(f, "S02", "2")
                        Satir(f, "S01", "8")
                        f.BÖdeme.Text = "CARİ HESABA"
                        Tikla(f.KAYDET)
                        Olay(AKTAR.My.MyProject.Forms.SFisListe.dgsfislist, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                        Dim d = AKTAR.My.MyProject.Forms.SFisDegistir
                        ' Row 0 is the first KALEM line (4 units). Row 2, the other KALEM line (8
                        ' units), shares its stock code.
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(2, 0))
                        Tikla(d.SİL)
                        ' The other KALEM line (8 × 12,50, 118 with VAT) keeps its movement.
                        Dim s = Ortam.Sorgu("select Çıkan, Alacak, Tutar, Kdvli, CariKodu, Açıklama from FIS_STOK where StokKodu='S01' and BelgeNo='100001' and BelgeTürü='SFiS'")
                        Assert.Equal(1, s.Rows.Count)
                        ' InvariantCulture keeps the decimal point, so 12,5 reads "12.5". The
                        ' movement's description must equal the header's BAçıklama as shown.
                        Assert.Equal({"8", "12.5", "100", "118", "C001", d.BAçıklama.Text}, s.Rows(0).ItemArray.Select(Function(x) Convert.ToString(x, Globalization.CultureInfo.InvariantCulture)).ToArray())
                        Assert.Equal(2.0, Sayi("select sum(Çıkan) from FIS_STOK where StokKodu='S02'"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_degistirde_ayni_stoklu_satir_degisince_yalniz_kendi_stok_hareketi_degisir()
        Ortam.Calis(Sub()
                        Dim f = YeniFis()
                        Satir(f, "S01", "4")
                        Satir(f, "S02", "2")
                        Satir(f, "S01", "8")
                        f.BÖdeme.Text = "CARİ HESABA"
                        Tikla(f.KAYDET)
                        Olay(AKTAR.My.MyProject.Forms.SFisListe.dgsfislist, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                        Dim d = AKTAR.My.MyProject.Forms.SFisDegistir
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(2, 0))
                        Yaz(d.HMiktar, "10")
                        Tikla(d.EKLE)
                        ' 10 × 12,50 (147,50 with VAT) and the other KALEM line's 8 (118).
                        Assert.Equal({"10|147,5", "8|118"}, Ortam.Sorgu("select Çıkan, Kdvli from FIS_STOK where StokKodu='S01' order by Çıkan desc").Rows.Cast(Of DataRow).Select(Function(r) CDbl(r(0)) & "|" & CDbl(r(1))).ToArray())
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_degistirde_silinen_satirdan_sonra_eklenen_satir_yeni_numara_alir()
        Ortam.Calis(Sub()
                        Dim f = YeniFis()
                        Satir(f, "S01", "4")
                        Satir(f, "S02", "2")
                        Satir(f, "S01", "8")
                        f.BÖdeme.Text = "CARİ HESABA"
                        Tikla(f.KAYDET)
                        Olay(AKTAR.My.MyProject.Forms.SFisListe.dgsfislist, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                        Dim d = AKTAR.My.MyProject.Forms.SFisDegistir
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(2, 0))
                        Tikla(d.SİL)
                        d.HStokKodu.Text = "S02" : d.HStokAdı.Text = "DEFTER" : d.HKdvOranı.Text = "08" : d.HFiyat.Text = "40"
                        Yaz(d.HMiktar, "1")
                        Tikla(d.EKLE)
                        ' Lines 2 and 3 are left, so the new one is 4; deleting it leaves line 3.
                        Assert.Equal({2L, 3L, 4L}, Ortam.Sorgu("select HSatırNo from SFISH order by HSatırNo").Rows.Cast(Of DataRow).Select(Function(r) CLng(r(0))).ToArray())
                        Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(2, 2))
                        Tikla(d.SİL)
                        ' The quantity goes through CDbl so that 2 prints as "2" in the joined
                        ' string.
                        Assert.Equal({"S02|2", "S01|8"}, Ortam.Sorgu("select HStokKodu, HMiktar from SFISH order by HSatırNo").Rows.Cast(Of DataRow).Select(Function(r) r(0) & "|" & CDbl(r(1))).ToArray())
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_degistirde_son_satir_silinince_toplamlar_ve_cari_sifirlanir()
        Ortam.Calis(Sub()
                        Dim d = KayitliFis()
                        For i = 1 To 2
                            ' Row 0 is deleted twice, because after the first delete the DEFTER
                            ' line moves up to row 0.
                            Olay(d.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(2, 0))
                            Tikla(d.SİL)
                        Next
                        Assert.Equal(0, d.dg1.Rows.Count)
                        ' With no lines left, the totals are zero on screen and in SFISB, the
                        ' debit sums to 0 and no stock movement remains. The header row itself is
                        ' still there to be read.
                        Assert.Equal({"0,00", "0,00", "0,00"}, {d.BKDV.Text, d.BYekün.Text, d.BNetToplam.Text})
                        Dim b = Ortam.Sorgu("select BToplam, BKDV, BYekün from SFISB where BBelgeNo=100001").Rows(0)
                        Assert.Equal({0.0, 0.0, 0.0}, b.ItemArray.Select(Function(x) CDbl(x)).ToArray())
                        Assert.Equal(0.0, Sayi("select sum(Borç) from FIS_CARI where BelgeNo='100001'"))
                        Assert.Equal(0.0, Sayi("select count(*) from FIS_STOK where BelgeNo='100001'"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Satis_fisi_degistirde_cari_kodu_harf_harf_yazilir()
        Ortam.Calis(Sub()
                        Dim d = KayitliFis()
                        Ortam.Sorgu("insert into CARI (CariKodu, İsim1) values ('C002','BORA LTD.')")
                        ' Focus comes first, then each character is appended to Text, so every
                        ' partial code (C, C0, C00) passes through the form's change handling.
                        ' None of them may raise a "not found" message, and the full code fills in
                        ' the name.
                        d.BCariKodu.Focus()
                        d.BCariKodu.Text = ""
                        For Each harf In "C002"
                            d.BCariKodu.Text &= harf
                        Next
                        Assert.DoesNotContain(Ortam.Mesajlar, Function(m) m.Contains("Kodlu cari kart bulunamadı."))
                        Assert.Equal({"C002", "BORA LTD."}, {d.BCariKodu.Text, d.BÜnvan1.Text})
                    End Sub)
    End Sub

    <Fact>
    Public Sub Fis_dizayni_yuklenir_ama_lisanssiz_kaydetmez()
        Ortam.Calis(Sub()
                        Dim fd = AKTAR.My.MyProject.Forms.FisDizaynı
                        fd.Show()
                        Assert.Equal({"60", "620", "KDV %1"}, {fd.s2.Text, fd.k3.Text, fd.n77.Text})
                        ' The screen is edited and KAYDET clicked without a licence file. KAYDET
                        ' reports the licence error before any confirmation and closes the screen,
                        ' and FIS_DIZAYNI keeps 60.
                        fd.s2.Text = "75"
                        Tikla(fd.KAYDET)
                        Assert.Contains("Lisans hatası : Lisans dosyası bulunamadı.", Ortam.Mesajlar)
                        Assert.DoesNotContain("Kaydetme işlemi yapılsın mı?", Ortam.Mesajlar)
                        Assert.True(fd.IsDisposed)
                        Assert.Equal(60.0, Sayi("select BBelgeNo_s from FIS_DIZAYNI"))
                    End Sub)
    End Sub

    ' SMakbuzEkle's Load closes it without the licence file, so it is driven here without being
    ' shown (no Load), as the list would open it behind that check.
    Private Shared Function YeniMakbuz() As SMakbuzEkle
        Hazirla()
        AKTAR.My.MyProject.Forms.SMakbuzListe.Show()
        Dim m = AKTAR.My.MyProject.Forms.SMakbuzEkle
        ' The number and the date 05.03.2026 are set directly. Button1 opens the account picker,
        ' which is answered with its first row (C001). The hook is then cleared so later dialogs
        ' are not answered with that grid click.
        m.BBelgeNo.Text = "501"
        m.BGün.Text = "05" : m.BAy.Text = "03" : m.BYıl.Text = "2026"
        Ortam.Diyalog = Sub(d) Olay(DirectCast(d, MCariWin).dgcari, "OnCellMouseDoubleClick",
                                    New DataGridViewCellMouseEventArgs(0, 0, 1, 1, New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0)))
        Tikla(m.Button1)
        Ortam.Diyalog = Nothing
        For Each s In {"Muhasebe Ücreti|1000", "Danışmanlık|500"}
            m.HStokAdı.Text = s.Split("|"c)(0)
            ' Each entry is a service name and an amount; Yaz raises HTutar's Leave before EKLE,
            ' giving lines of 1000 and 500.
            Yaz(m.HTutar, s.Split("|"c)(1))
            Tikla(m.EKLE)
        Next
        Return m
    End Function

    ' Receipt 501 saved, then opened again from the list; the close after its Load's licence
    ' message is refused (as AlisTestleri gets behind afaturaEkle's).
    Private Shared Function KayitliMakbuz() As SMakbuzEkle
        Tikla(YeniMakbuz().KAYDET)
        Dim m = AKTAR.My.MyProject.Forms.SMakbuzEkle
        ' The handler cancels a close only while the newest message is the licence error. Last
        ' throws InvalidOperationException on an empty message list.
        AddHandler m.FormClosing, Sub(s, e) If Ortam.Mesajlar.Last().StartsWith("Lisans hatası") Then e.Cancel = True
        ' The list's row 0 opens receipt 501 in the default instance captured just above, so the
        ' handler applies to it.
        Olay(AKTAR.My.MyProject.Forms.SMakbuzListe.dgsmakbuzlist, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
        Return m
    End Function

    <Fact>
    Public Sub Makbuz_brut_stopaj_kdv_net_ile_kaydedilir_ve_listelenir()
        Ortam.Calis(Sub()
                        Dim m = YeniMakbuz()
                        Assert.Equal("C001", m.BCariKodu.Text)
                        ' 1.000 + 500 = 1.500 gross. A 20 % withholding of 300 leaves 1.200. VAT
                        ' is 18 % of the gross, 270. The total is 1.200 + 270 = 1.470.
                        Assert.Equal({"1.500,00", "300,00", "1.200,00", "270,00", "1.470,00"}, {m.BToplam.Text, m.BStopaj.Text, m.BNetToplam.Text, m.BKDV.Text, m.BYekün.Text})
                        ' The freelance receipt's words have a space before the kuruş part, unlike
                        ' the sales receipt's.
                        Assert.Equal("BinDörtYüzYetmişTL SıfırKr", m.yyekün.Text)
                        Tikla(m.KAYDET)
                        Dim b = Ortam.Sorgu("select BToplam, BStopaj, BNet, BKDV, BYekün, BYYekün from SMAKBUZB where BBelgeNo=501").Rows(0)
                        Assert.Equal({"1500", "300", "1200", "270", "1470", "BinDörtYüzYetmişTL SıfırKr"}, b.ItemArray.Select(Function(x) x.ToString()).ToArray())
                        Assert.Equal(2.0, Sayi("select count(*) from SMAKBUZH where HBelgeNo=501"))
                        ' The account is debited the total after withholding, 1.470.
                        Assert.Equal(1470.0, Sayi("select Borç from FIS_CARI where BelgeTürü='SMakbuz' and CariKodu='C001'"))
                        Assert.Equal("1", AKTAR.My.MyProject.Forms.SMakbuzListe.KayıtSayısı.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Makbuz_yuz_binlik_yekunu_yaziyla_yazar()
        Ortam.Calis(Sub()
                        Dim m = YeniMakbuz()
                        m.BYekün.Text = "123456,78"
                        ' Setting BYekün reformats it with dot thousands separators and refreshes
                        ' the words.
                        Assert.Equal("123.456,78", m.BYekün.Text)
                        Assert.Equal("YüzYirmiÜçBinDörtYüzElliAltıTL YetmişSekizKr", m.yyekün.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Makbuz_on_satirdan_fazlasinda_toplamlar_tum_satirlardan_hesaplanir()
        Ortam.Calis(Sub()
                        Dim m = YeniMakbuz()
                        For i = 1 To 9
                            m.HStokAdı.Text = "Ek hizmet"
                            Yaz(m.HTutar, "100")
                            Tikla(m.EKLE)
                        Next
                        ' Eleven lines: 1.500 + 9 × 100 = 2.400. Withholding is 480, net 1.920,
                        ' VAT 432 and total 2.352, all counted over every line.
                        Assert.Equal({"2.400,00", "480,00", "1.920,00", "432,00", "2.352,00"}, {m.BToplam.Text, m.BStopaj.Text, m.BNetToplam.Text, m.BKDV.Text, m.BYekün.Text})
                        m.Svar.Checked = True
                        ' Checking Svar removes the withholding: the net equals the gross of
                        ' 2.400, and the total is 2.400 + 432.
                        Assert.Equal({"0,00", "2.400,00", "2.832,00"}, {m.BStopaj.Text, m.BNetToplam.Text, m.BYekün.Text})
                    End Sub)
    End Sub

    <Fact>
    Public Sub Makbuz_yazdir_kaydet_FIS_DIZAYNI_yerlesimiyle_basar()
        Ortam.Calis(Sub()
                        Dim m = YeniMakbuz()
                        Dim onizleme As PrintPreviewDialog = Nothing
                        Ortam.Diyalog = Sub(w)
                                            If TypeOf w Is PrintPreviewDialog Then
                                                onizleme = w
                                                w.Close()
                                            Else
                                                w.DialogResult = DialogResult.OK
                                            End If
                                        End Sub
                        Tikla(m.ÖNİZLEME)
                        Assert.Same(m.PrintDocument1, onizleme.Document)
                        ' ÖNİZLEME has saved the receipt before previewing it.
                        Assert.Equal(1.0, Sayi("select count(*) from SMAKBUZB"))
                        ' Number, service names and the gross total (right-aligned at BToplam_k) on the page.
                        Dim s = Sayfa(m.PrintDocument1)
                        ' The number is at (620, 60), the two service names at y 260 and 275, and
                        ' the gross total near (700, 880). The area at y 305, below both lines, is
                        ' blank.
                        Assert.True(Murekkep(s, 620, 60))
                        Assert.True(Murekkep(s, 160, 260))
                        Assert.True(Murekkep(s, 160, 275))
                        Assert.True(Murekkep(s, 700, 880))
                        Assert.False(Murekkep(s, 160, 305))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Makbuz_iptal_edilince_silinir_ve_acilisi_lisanssiz_reddedilir()
        Ortam.Calis(Sub()
                        Dim m = YeniMakbuz()
                        Tikla(m.KAYDET)
                        ' The default instance is read again after KAYDET. Typing 501 is enough
                        ' for İPTALET to delete the header, the lines and the account row.
                        m = AKTAR.My.MyProject.Forms.SMakbuzEkle
                        m.BBelgeNo.Text = "501"
                        Tikla(m.İPTALET)
                        For Each q In {"select count(*) from SMAKBUZB", "select count(*) from SMAKBUZH", "select count(*) from FIS_CARI"}
                            Assert.Equal(0.0, Sayi(q))
                        Next
                        ' Opening the screen (list EKLE) meets the licence check in its Load.
                        Record.Exception(Sub() Tikla(AKTAR.My.MyProject.Forms.SMakbuzListe.EKLE))
                        Assert.Contains("Lisans hatası : Lisans dosyası bulunamadı.", Ortam.Mesajlar)
                        Assert.False(Application.OpenForms.OfType(Of SMakbuzEkle)().Any(Function(f) f.Visible))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Makbuz_stopajsiz_secilince_net_brute_esit_ve_kayitli_numaraya_satir_eklenmez()
        Ortam.Calis(Sub()
                        Dim m = YeniMakbuz()
                        m.Svar.Checked = True
                        ' Without withholding the net is 1.500, and the total is 1.500 + 270 =
                        ' 1.770.
                        Assert.Equal({"0,00", "1.500,00", "1.770,00"}, {m.BStopaj.Text, m.BNetToplam.Text, m.BYekün.Text})
                        Tikla(m.KAYDET)
                        m = AKTAR.My.MyProject.Forms.SMakbuzEkle
                        ' Reusing the saved number 501: EKLE is refused, and SMAKBUZH keeps its
                        ' two lines.
                        m.BBelgeNo.Text = "501"
                        m.HStokAdı.Text = "Ssk"
                        Yaz(m.HTutar, "100")
                        Tikla(m.EKLE)
                        Assert.Contains("Belge numarasını değiştiriniz.", Ortam.Mesajlar)
                        Assert.Equal(2.0, Sayi("select count(*) from SMAKBUZH"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Makbuz_listeden_acilinca_yili_gosterilir()
        Ortam.Calis(Sub()
                        ' The year shown is the 2026 entered when the receipt was built.
                        Assert.Equal("2026", KayitliMakbuz().BYıl.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Makbuz_listeden_acilip_kapatilinca_satirlari_kalir()
        Ortam.Calis(Sub()
                        ' KAPAT on a saved receipt opened from the list leaves both of its lines
                        ' in SMAKBUZH.
                        Tikla(KayitliMakbuz().KAPAT)
                        Assert.Equal(2.0, Sayi("select count(*) from SMAKBUZH where HBelgeNo=501"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Makbuz_listeden_acilip_degistirilince_yerine_kaydedilir()
        Ortam.Calis(Sub()
                        Dim m = KayitliMakbuz()
                        m.Svar.Checked = True
                        ' Saved in place: there is still one header and one account row, both now
                        ' at 1.770.
                        Tikla(m.KAYDET)
                        Assert.Equal(1.0, Sayi("select count(*) from SMAKBUZB"))
                        Assert.Equal(1770.0, Sayi("select BYekün from SMAKBUZB where BBelgeNo=501"))
                        Assert.Equal(1.0, Sayi("select count(*) from FIS_CARI where BelgeTürü='SMakbuz'"))
                        Assert.Equal(1770.0, Sayi("select Borç from FIS_CARI where BelgeTürü='SMakbuz'"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Makbuz_listeden_acilip_onizlenince_yerine_kaydedilir()
        Ortam.Calis(Sub()
                        Dim m = KayitliMakbuz()
                        CariTestleri.YaziciOnayla()
                        ' Previewing a reopened receipt saves it in place, leaving one header, one
                        ' account row and one list row.
                        Tikla(m.ÖNİZLEME)
                        Assert.Equal(1.0, Sayi("select count(*) from SMAKBUZB"))
                        Assert.Equal(1.0, Sayi("select count(*) from FIS_CARI where BelgeTürü='SMakbuz'"))
                        Assert.Equal("1", AKTAR.My.MyProject.Forms.SMakbuzListe.KayıtSayısı.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Makbuz_listeden_acilip_iptal_edilince_listeden_kalkar()
        Ortam.Calis(Sub()
                        ' İPTALET on the reopened receipt takes it off the list.
                        Tikla(KayitliMakbuz().İPTALET)
                        Assert.Equal("0", AKTAR.My.MyProject.Forms.SMakbuzListe.KayıtSayısı.Text)
                    End Sub)
    End Sub
End Class
