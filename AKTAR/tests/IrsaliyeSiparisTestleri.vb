' Dispatch notes (SİrsaliyeListe/Ekle/Degistir, İrsaliyeDizaynı), sales orders (SSiparisListe/Ekle/
' Degistir) and order delivery (SSiparisTeslim, SSiparisTeslimListe), driven through their forms.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection
Imports AKTAR.My

Public Class IrsaliyeSiparisTestleri

    ''' <summary>
    ''' Raises the control's KeyDown handlers by calling the protected Control.OnKeyDown through
    ''' reflection, so a key press is simulated without focus, a window message or a running message
    ''' loop. The method is looked up on Control but invoked on the instance, so any override in the
    ''' concrete control class still runs. The tests use it mostly with Keys.Enter, which fires the
    ''' customer, stock and number lookups the forms perform on Enter.
    ''' </summary>
    Private Shared Sub Tus(c As Control, k As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(k)})
    End Sub

    ''' <summary>
    ''' Calls the protected OnLeave in the same way, so the Leave handlers run as if focus had moved
    ''' away, though focus never changes. The forms recalculate a line amount there: leaving an
    ''' empty quantity box gives a "0,00" amount, and leaving the price box after typing "12,5" with
    ''' quantity 2 gives "25,00".
    ''' </summary>
    Private Shared Sub Ayril(c As Control)
        GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Invokes the protected DataGridView handler whose name is in olay (OnCellDoubleClick,
    ''' OnCellContentClick or OnCellContentDoubleClick here), with column index 1 and the given row
    ''' index. The name must match a non-public instance method exactly; otherwise GetMethod returns
    ''' Nothing and the Invoke call throws NullReferenceException.
    ''' </summary>
    Private Shared Sub Tikla(g As DataGridView, olay As String, satir As Integer)
        GetType(DataGridView).GetMethod(olay, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(1, satir)})
    End Sub

    ''' <summary>
    ''' Returns only the row count of the query result and never looks at the values, so callers
    ''' pass "select *" just to count rows. degerler goes straight through to Ortam.Sorgu as its
    ''' parameter values.
    ''' </summary>
    Private Shared Function Sayi(sql As String, ParamArray degerler() As Object) As Integer
        Return Ortam.Sorgu(sql, degerler).Rows.Count
    End Function

    ''' The first page a PrintDocument draws, rendered as the print preview renders it.
    Private Shared Function Sayfa(d As PrintDocument) As Bitmap
        ' A PreviewPrintController records each page instead of sending it to a printer, so
        ' d.Print runs the document's PrintPage handlers and their drawing can be inspected.
        ' Assigning it replaces whatever controller the document had before, including one set by
        ' an earlier call.
        Dim pc As New PreviewPrintController()
        d.PrintController = pc
        d.Print()
        ' Index 0 is the first recorded page. A document that produces no page would make this
        ' index throw.
        Return CType(pc.GetPreviewPageInfo()(0).Image, Bitmap)
    End Function

    ''' Whether anything dark is drawn in the box (page units: 1/100 inch = 1 pixel).
    Private Shared Function Murekkep(b As Bitmap, x As Integer, y As Integer, w As Integer, h As Integer) As Boolean
        ' Scans column by column and returns at the first pixel whose red channel is below 128.
        ' Only red is tested, so a saturated red mark counts as blank while a dark blue or green
        ' one counts as ink. A zero width or height returns False without reading any pixel. The
        ' box must lie inside the bitmap, because GetPixel throws for coordinates outside it.
        For i = x To x + w - 1
            For j = y To y + h - 1
                If b.GetPixel(i, j).R < 128 Then Return True
            Next
        Next
        Return False
    End Function

    Private Shared Sub Veri()
        ' Two customers, both priced from Fiyat1. C001 has full title, address and tax data, which
        ' the tests read back through the forms (İsim1, İsim2, İl). C002 has an empty second name,
        ' address and tax fields.
        Ortam.Sorgu("insert into CARI (CariKodu, İsim1, İsim2, Adres1, İl, VergiDairesi, VergiNumarası, UygulanacakFiyat) values " &
                    "('C001','ALİ VELİ TİC.','LTD. ŞTİ.','ATATÜRK CAD. 5','İZMİR','KONAK','1234567890','Fiyat1'), " &
                    "('C002','DENİZ GIDA','','','ANKARA','','','Fiyat1')")
        ' Two stock items whose prices and VAT rates drive every worked total in this class: S1 at
        ' 12,50 per ADET with 18 % VAT, and S2 at 40 per KUTU with 8 % VAT. The VAT rate is stored
        ' as text, and S2's is "08".
        Ortam.Sorgu("insert into STOK (StokKodu, Stokİsmi, Birim, KDVOranı, Fiyat1) values ('S1','VİDA','ADET','18',12.5), ('S2','SOMUN','KUTU','08',40)")
    End Sub

    ''' SİrsaliyeListe's EKLE as the user clicks it. SİrsaliyeEkle's Load refuses for want of the
    ''' licence file and closes the form (that refusal stays in force and is recorded); the test keeps
    ''' the window open to work behind it.
    Private Shared Function YeniIrsaliye() As AKTAR.SİrsaliyeEkle
        ' The list must be shown first because the entry form is opened from its EKLE button, as
        ' the user would open it.
        Dim liste = MyProject.Forms.SİrsaliyeListe
        liste.Show()
        Dim f = MyProject.Forms.SİrsaliyeEkle
        ' Reading Handle creates the default instance's window handle before EKLE shows the form.
        ' The value itself is not used.
        Dim h = f.Handle
        ' Cancels every close request while EKLE runs, so the close issued by the refused Load
        ' cannot dispose the form.
        Dim tut As FormClosingEventHandler = Sub(s, e) e.Cancel = True
        AddHandler f.FormClosing, tut
        liste.EKLE.PerformClick()
        ' Removed straight after the click, so a later KAYDET or KAPAT can close the form
        ' normally. Tests that assert IsDisposed after KAYDET rely on this removal.
        RemoveHandler f.FormClosing, tut
        Return f
    End Function

    Private Shared Sub Satir(f As AKTAR.SİrsaliyeEkle, kod As String, miktar As String)
        ' Enter on the stock code runs the lookup that fills the line from the customer's price
        ' list. Leaving the quantity box then computes the amount before EKLE adds the line. A
        ' customer must already be looked up, or EKLE answers "Cari Kodu Seçiniz.".
        f.HStokKodu.Text = kod : Tus(f.HStokKodu, Keys.Enter)
        f.HMiktar.Text = miktar : Ayril(f.HMiktar)
        f.EKLE.PerformClick()
    End Sub

    ''' A note with two lines (4 × 12,50 at 18 %, 3 × 40 at 8 %), saved; returns its number.
    Private Shared Function IrsaliyeKaydet(Optional cari As String = "C001") As String
        Dim f = YeniIrsaliye()
        ' The proposed number is read before KAYDET because a successful save disposes the form.
        Dim no = f.BBelgeNo.Text
        f.BCariKodu.Text = cari : Tus(f.BCariKodu, Keys.Enter)
        ' With the seed prices, these lines come to 4 × 12,50 = 50,00 at 18 % and 3 × 40 = 120,00
        ' at 8 %. That gives a net of 170,00, plus 9,00 + 9,60 VAT, for a total of 188,60.
        Satir(f, "S1", "4")
        Satir(f, "S2", "3")
        f.KAYDET.PerformClick()
        Return no
    End Function

    Private Shared Function IrsaliyeAc(no As String) As AKTAR.SİrsaliyeDegistir
        Dim liste = MyProject.Forms.SİrsaliyeListe
        liste.Show()
        ' Typing the number into the BelgeNo filter narrows the grid so that row 0 is that note.
        ' Without the filter, row 0 would be whichever note the list shows first.
        liste.BelgeNo.Text = no
        ' The double-click opens the change form for that row and disposes the list. The returned
        ' form is the default instance MyProject.Forms holds after the click.
        Tikla(liste.dgsirsaliyelist, "OnCellDoubleClick", 0)
        Return MyProject.Forms.SİrsaliyeDegistir
    End Function

    ' ---------------------------------------------------------------- dispatch notes

    <Fact>
    Public Sub Irsaliye_menuden_iki_satirla_girilir_kaydedilir_ve_listede_sayilir()
        Ortam.Calis(Sub()
                        Veri()
                        ' The main-menu entry must leave the list visible, and YeniIrsaliye then
                        ' reuses that same list instance.
                        MyProject.Forms.Giris.ŞatışİrsaliyesiToolStripMenuItem.PerformClick()
                        Assert.True(MyProject.Forms.SİrsaliyeListe.Visible)
                        Dim f = YeniIrsaliye()
                        ' With an empty SIRSALIYEB the first proposed number is 100001. After one
                        ' save the next entry form proposes 100002, which is checked at the end of
                        ' the test.
                        Assert.Equal("100001", f.BBelgeNo.Text)
                        f.BCariKodu.Text = "C001" : Tus(f.BCariKodu, Keys.Enter)
                        ' Enter on the customer code fills the title from CARI's İsim1.
                        Assert.Equal("ALİ VELİ TİC.", f.BÜnvan1.Text)
                        Satir(f, "S1", "4")
                        Satir(f, "S2", "3")
                        Assert.Equal(2, f.dg1.Rows.Count)
                        ' 4 × 12,50 = 50,00 at 18 % gives 9,00 VAT, and 3 × 40 = 120,00 at 8 %
                        ' gives 9,60. The net is 170,00, the VAT total 18,60 and the grand total
                        ' 188,60.
                        Assert.Equal("170,00", f.BToplam.Text)
                        Assert.Equal("9,60", f.BKdv8.Text)
                        Assert.Equal("9,00", f.BKdv18.Text)
                        Assert.Equal("18,60", f.BKDV.Text)
                        Assert.Equal("188,60", f.BYekün.Text)
                        ' The grand total is spelled out in Turkish words with no spaces, the lira
                        ' and kuruş parts run together.
                        Assert.Equal("YüzSeksenSekizTLAltmışKr", f.yyekün.Text)
                        f.KAYDET.PerformClick()
                        ' Saving closes and disposes the entry form.
                        Assert.True(f.IsDisposed)
                        Dim b = Ortam.Sorgu("select BTipi, BCariKodu, BYekün from SIRSALIYEB where BBelgeNo=100001")
                        ' A freshly saved note has status BEKLEYEN. BYekün is compared to six
                        ' decimals because it is read back as a floating value.
                        Assert.Equal("BEKLEYEN", b.Rows(0)(0))
                        Assert.Equal(188.6, CDbl(b.Rows(0)(2)), 6)
                        ' Each added line becomes one SIRSALIYEH row and one outgoing FIS_STOK
                        ' movement, with the line's quantity in Çıkan.
                        Assert.Equal(2, Sayi("select * from SIRSALIYEH where HBelgeNo=100001"))
                        Dim s = Ortam.Sorgu("select StokKodu, Çıkan, CariKodu from FIS_STOK where BelgeTürü='SIRSALIYE' and BelgeNo='100001' order by StokKodu")
                        Assert.Equal({"S1", "S2"}, s.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
                        Assert.Equal({4.0, 3.0}, s.Rows.Cast(Of DataRow).Select(Function(r) CDbl(r(1))).ToArray())
                        ' The list's record counter shows the saved note once the entry form has
                        ' closed.
                        Assert.Equal("1", MyProject.Forms.SİrsaliyeListe.KayıtSayısı.Text)
                        Assert.Equal("100002", YeniIrsaliye().BBelgeNo.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Irsaliye_yekunu_dokuz_ile_on_arasinda_ve_yuz_binden_buyukte_yaziyla_okunur()
        Ortam.Calis(Sub()
                        Veri()
                        Dim f = YeniIrsaliye()
                        f.BCariKodu.Text = "C001" : Tus(f.BCariKodu, Keys.Enter)
                        ' 0,65 × 12,50 = 8,125, and 18 % VAT adds 1,4625, giving 9,5875. That is
                        ' shown rounded as 9,59 and spelled "Dokuz TL Elli Dokuz Kr" without
                        ' spaces.
                        Satir(f, "S1", "0,65")
                        Assert.Equal("9,59", f.BYekün.Text)
                        Assert.Equal("DokuzTLElliDokuzKr", f.yyekün.Text)
                        ' 2500 × 40 = 100.000, and at 8 % that becomes 108.000. The total is
                        ' therefore 108.009,5875, shown as 108.009,59, and the words now include
                        ' the thousands part "YüzSekizBin".
                        Satir(f, "S2", "2500")
                        Assert.Equal("108.009,59", f.BYekün.Text)
                        Assert.Equal("YüzSekizBinDokuzTLElliDokuzKr", f.yyekün.Text)
                        f.KAYDET.PerformClick()
                        ' Reopened through the change form, the same amount is expected with a
                        ' space between the lira and kuruş words, unlike the entry form's text.
                        Assert.Equal("YüzSekizBinDokuzTL ElliDokuzKr", IrsaliyeAc("100001").yyekün.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Irsaliye_girisi_lisans_dosyasi_olmadan_kapanir()
        Ortam.Calis(Sub()
                        Dim liste = MyProject.Forms.SİrsaliyeListe
                        liste.Show()
                        ' The default instance is taken before the click so the same object can be
                        ' checked afterwards. Without the FormClosing handler that YeniIrsaliye
                        ' adds, the Load refusal leaves this instance disposed.
                        Dim f = MyProject.Forms.SİrsaliyeEkle
                        Try
                            liste.EKLE.PerformClick()
                        Catch ex As ObjectDisposedException
                            ' Mono's Show meets the form its Load already closed.
                        End Try
                        Assert.True(f.IsDisposed)
                        ' The refusal is recorded in Ortam.Mesajlar with this exact text.
                        Assert.Contains("Lisans hatası : Lisans dosyası bulunamadı.", Ortam.Mesajlar)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Irsaliye_satiri_secilip_degistirilir_toplamlar_izler()
        Ortam.Calis(Sub()
                        Veri()
                        Dim f = YeniIrsaliye()
                        f.BCariKodu.Text = "C001" : Tus(f.BCariKodu, Keys.Enter)
                        Satir(f, "S1", "4")
                        Satir(f, "S2", "3")
                        ' Clicking a cell's content in row 0 loads the first line (S1) back into
                        ' the line boxes and switches the EKLE button to change mode.
                        Tikla(f.dg1, "OnCellContentClick", 0)
                        Assert.Equal("= DEĞİŞTİR", f.EKLE.Text)
                        Assert.Equal("S1", f.HStokKodu.Text)
                        f.HMiktar.Text = "2" : Ayril(f.HMiktar)
                        f.EKLE.PerformClick()
                        ' The line table is queried before any KAYDET, because lines reach
                        ' SIRSALIYEH as soon as they are added or changed.
                        Dim h = Ortam.Sorgu("select HMiktar, HTutar from SIRSALIYEH where HBelgeNo=100001 and HSatırNo=1")
                        Assert.Equal(2.0, CDbl(h.Rows(0)(0)))
                        Assert.Equal(25.0, CDbl(h.Rows(0)(1)))
                        Assert.Equal(2, Sayi("select * from SIRSALIYEH"))
                        Assert.Equal("145,00", f.BToplam.Text)
                        Assert.Equal("4,50", f.BKdv18.Text)
                        ' After the change the button returns to add mode, so the next EKLE adds a
                        ' new line.
                        Assert.Equal("+ EKLE", f.EKLE.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Irsaliye_bos_birakilan_iskonto_yuzdeleri_sifir_sayilir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim f = YeniIrsaliye()
                        f.BCariKodu.Text = "C001" : Tus(f.BCariKodu, Keys.Enter)
                        ' P and S are emptied and left, and the Leave handling writes "0" back, so
                        ' an empty box counts as zero.
                        f.P.Text = "" : Ayril(f.P)
                        Assert.Equal("0", f.P.Text)
                        Satir(f, "S1", "4")
                        f.S.Text = "" : Ayril(f.S)
                        Assert.Equal("0", f.S.Text)
                        ' With both at zero, the single S1 line gives 4 × 12,50 = 50,00 plus 18 %
                        ' = 59,00, with nothing taken off.
                        Assert.Equal("59,00", f.BYekün.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Irsaliye_satiri_ve_kaydi_eksik_bilgide_reddedilir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim f = YeniIrsaliye()
                        ' Each incomplete state gets its own message: saving with no customer,
                        ' adding a line with no customer, saving with a zero total, and adding a
                        ' line whose amount is zero.
                        f.KAYDET.PerformClick()
                        Assert.Contains("Dikkat.CariKodu boş olamaz.", Ortam.Mesajlar)
                        Satir(f, "S1", "4")
                        Assert.Contains("Cari Kodu Seçiniz.", Ortam.Mesajlar)
                        f.BCariKodu.Text = "C001" : Tus(f.BCariKodu, Keys.Enter)
                        f.KAYDET.PerformClick()
                        Assert.Contains("Dikkat.Yekün sıfır boş olamaz.", Ortam.Mesajlar)
                        f.HStokKodu.Text = "S1" : Tus(f.HStokKodu, Keys.Enter)
                        ' Price and amount are forced to zero after the lookup, so EKLE sees a
                        ' zero line amount.
                        f.HFiyat.Text = "0" : f.HTutar.Text = "0"
                        f.EKLE.PerformClick()
                        Assert.Contains("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.", Ortam.Mesajlar)
                        ' With Ortam.Cevap set to No, even a complete line is not written:
                        ' SIRSALIYEH and SIRSALIYEB both stay empty.
                        Ortam.Cevap = DialogResult.No
                        Satir(f, "S1", "4")
                        Assert.Equal(0, Sayi("select * from SIRSALIYEH"))
                        Assert.Equal(0, Sayi("select * from SIRSALIYEB"))
                        Ortam.Cevap = DialogResult.Yes
                        ' The answer is restored to Yes before a complete note, 100001, is saved
                        ' through the helper.
                        IrsaliyeKaydet()
                        Dim g = YeniIrsaliye()
                        ' A second entry form given the already used number 100001 refuses its
                        ' first line with the change-number message. The table keeps only the
                        ' saved note's two lines.
                        g.BBelgeNo.Text = "100001"
                        g.BCariKodu.Text = "C001" : Tus(g.BCariKodu, Keys.Enter)
                        Satir(g, "S2", "1")
                        Assert.Contains("Belge numarasını değiştiriniz.", Ortam.Mesajlar)
                        Assert.Equal(2, Sayi("select * from SIRSALIYEH"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Miktar_kutusundan_cikilan_bos_satir_irsaliyeye_girmez()
        Ortam.Calis(Sub()
                        Veri()
                        IrsaliyeKaydet()
                        Dim d = IrsaliyeAc("100001")
                        ' Leaving the empty quantity box computes a zero amount. EKLE then refuses
                        ' the line, on the change form here and on the entry form below.
                        Ayril(d.HMiktar)
                        Assert.Equal("0,00", d.HTutar.Text)
                        d.EKLE.PerformClick()
                        Assert.Equal("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.", Ortam.Mesajlar.Last())
                        Dim f = YeniIrsaliye()
                        f.BCariKodu.Text = "C001" : Tus(f.BCariKodu, Keys.Enter)
                        ' Messages are cleared so that Last() below reflects only the entry form's
                        ' reaction.
                        Ortam.Mesajlar.Clear()
                        Ayril(f.HMiktar)
                        Assert.Equal("0,00", f.HTutar.Text)
                        f.EKLE.PerformClick()
                        Assert.Equal("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.", Ortam.Mesajlar.Last())
                        ' The counts stay at the saved note's two lines and two stock movements.
                        Assert.Equal(2, Sayi("select * from SIRSALIYEH"))
                        Assert.Equal(2, Sayi("select * from FIS_STOK"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Kaydedilmeyen_irsaliye_kapatilinca_satirlari_silinir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim f = YeniIrsaliye()
                        f.BCariKodu.Text = "C001" : Tus(f.BCariKodu, Keys.Enter)
                        Satir(f, "S1", "4")
                        Satir(f, "S2", "3")
                        ' Answering No to KAPAT keeps the form and the lines already written.
                        ' Answering Yes closes it and deletes those unsaved lines from SIRSALIYEH.
                        Ortam.Cevap = DialogResult.No
                        f.KAPAT.PerformClick()
                        Assert.Equal(2, Sayi("select * from SIRSALIYEH"))
                        Ortam.Cevap = DialogResult.Yes
                        f.KAPAT.PerformClick()
                        Assert.True(f.IsDisposed)
                        Assert.Equal(0, Sayi("select * from SIRSALIYEH"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Irsaliye_listesi_suzulur_ve_satir_degistirme_ekranini_acar()
        Ortam.Calis(Sub()
                        Veri()
                        IrsaliyeKaydet("C001")
                        IrsaliyeKaydet("C002")
                        Dim liste = MyProject.Forms.SİrsaliyeListe
                        ' Two saved notes, one for each customer. Setting a filter's text alone
                        ' refreshes the grid and the counter; no button is pressed.
                        Assert.Equal("2", liste.KayıtSayısı.Text)
                        liste.CariKodu.Text = "C002"
                        Assert.Equal("1", liste.KayıtSayısı.Text)
                        Assert.Equal("100002", CStr(liste.dgsirsaliyelist(0, 0).Value))
                        liste.CariKodu.Text = ""
                        ' The date filter takes month.year. The current month matches both notes,
                        ' "13.1999" matches none, and an empty text clears the filter.
                        liste.Tarih.Text = Today.ToString("MM.yyyy")
                        Assert.Equal("2", liste.KayıtSayısı.Text)
                        liste.Tarih.Text = "13.1999"
                        Assert.Equal("0", liste.KayıtSayısı.Text)
                        liste.Tarih.Text = ""
                        Dim d = IrsaliyeAc("100001")
                        Assert.True(d.Visible)
                        ' Opening the change form disposes the list. KAPAT on the change form
                        ' later shows a list again through MyProject.Forms, which hands out a new
                        ' default instance once the old one is disposed.
                        Assert.True(liste.IsDisposed)
                        Assert.Equal("C001", d.BCariKodu.Text)
                        ' The change form reloads header data, including the customer's second
                        ' name line.
                        Assert.Equal("LTD. ŞTİ.", d.Bünvan2.Text)
                        Assert.Equal("BEKLEYEN", d.BTipi.Text)
                        Assert.Equal(2, d.dg1.Rows.Count)
                        Assert.Equal("9,60", d.BKdv8.Text)
                        Assert.Equal("9,00", d.BKdv18.Text)
                        Assert.Equal("188,60", d.BYekün.Text)
                        d.KAPAT.PerformClick()
                        Assert.True(MyProject.Forms.SİrsaliyeListe.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Kayitli_irsaliyenin_satiri_degistirilir_eklenir_toplamlar_ve_stok_hareketleri_izler()
        Ortam.Calis(Sub()
                        Veri()
                        IrsaliyeKaydet()
                        ' The date of the original save's stock movement is kept, so the test can
                        ' show that rewritten movements still carry it.
                        Dim tarih = CStr(Ortam.Sorgu("select Tarih from FIS_STOK").Rows(0)(0))
                        Dim d = IrsaliyeAc("100001")
                        Tikla(d.dg1, "OnCellContentClick", 0)
                        Assert.Equal("= DEĞİŞTİR", d.EKLE.Text)
                        Assert.Equal("S1", d.HStokKodu.Text)
                        d.HMiktar.Text = "2" : Ayril(d.HMiktar)
                        d.EKLE.PerformClick()
                        Assert.Equal("+ EKLE", d.EKLE.Text)
                        d.HStokKodu.Text = "S2" : Tus(d.HStokKodu, Keys.Enter)
                        d.HMiktar.Text = "5" : Ayril(d.HMiktar)
                        d.EKLE.PerformClick()
                        Assert.Equal(3, d.dg1.Rows.Count)
                        ' The line amounts are 25 + 120 + 200, for a net of 345,00. VAT is 8 % of
                        ' 320,00 = 25,60 plus 18 % of 25,00 = 4,50, so 30,10, and the total is
                        ' 375,10.
                        Assert.Equal({"345,00", "25,60", "4,50", "30,10", "375,10"}, {d.BToplam.Text, d.BKdv8.Text, d.BKdv18.Text, d.BKDV.Text, d.BYekün.Text})
                        Dim h = Ortam.Sorgu("select HSatırNo, HStokKodu, HMiktar, HTutar from SIRSALIYEH order by HSatırNo")
                        ' Line numbers stay 1, 2, 3, and the new line takes the next free number.
                        Assert.Equal({1.0, 2.0, 3.0}, h.Rows.Cast(Of DataRow).Select(Function(r) CDbl(r(0))).ToArray())
                        Assert.Equal({25.0, 120.0, 200.0}, h.Rows.Cast(Of DataRow).Select(Function(r) CDbl(r(3))).ToArray())
                        d.BAçıklama1.Text = "EK SATIR"
                        ' KAYDET disposes the change form, shows the list again, and stores the
                        ' new totals and the description.
                        d.KAYDET.PerformClick()
                        Assert.True(d.IsDisposed)
                        Assert.True(MyProject.Forms.SİrsaliyeListe.Visible)
                        Dim b = Ortam.Sorgu("select BToplam, BYekün, BAçıklama1 from SIRSALIYEB").Rows(0)
                        Assert.Equal(345.0, CDbl(b(0)))
                        Assert.Equal(375.1, CDbl(b(1)), 6)
                        Assert.Equal("EK SATIR", b(2))
                        ' Ordered by Çıkan, the movements are S1 2 (changed from 4), S2 3 and S2
                        ' 5. Each one keeps the first save's date and customer C001.
                        Dim s = Ortam.Sorgu("select StokKodu, Çıkan, Tarih, CariKodu from FIS_STOK where BelgeTürü='SIRSALIYE' and BelgeNo='100001' order by Çıkan")
                        Assert.Equal({"S1", "S2", "S2"}, s.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
                        Assert.Equal({2.0, 3.0, 5.0}, s.Rows.Cast(Of DataRow).Select(Function(r) CDbl(r(1))).ToArray())
                        Assert.All(s.Rows.Cast(Of DataRow), Sub(r) Assert.Equal({tarih, "C001"}, {CStr(r(2)), CStr(r(3))}))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Irsaliye_degistirilirken_cari_kodu_harf_harf_yazilir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim d = IrsaliyeAc(IrsaliyeKaydet())
                        ' Focus is set and confirmed before typing, because the expected behaviour
                        ' concerns edits made while the customer box has focus.
                        d.BCariKodu.Focus()
                        Ortam.Bekle()
                        Assert.True(d.BCariKodu.Focused)
                        Ortam.Mesajlar.Clear()
                        d.BCariKodu.Text = ""
                        ' Each append changes Text, so the partial codes "C", "C0" and "C00" pass
                        ' through before "C002". None of them may raise a message, and the full
                        ' code fills the title and city from CARI.
                        For Each harf In "C002"
                            d.BCariKodu.Text &= harf
                        Next
                        Assert.Empty(Ortam.Mesajlar)
                        Assert.Equal({"C002", "DENİZ GIDA", "ANKARA"}, {d.BCariKodu.Text, d.BÜnvan1.Text, d.Bİl.Text})
                    End Sub)
    End Sub

    <Fact>
    Public Sub Irsaliye_faturalanir_ikinci_kez_faturalanmaz()
        Ortam.Calis(Sub()
                        Veri()
                        IrsaliyeKaydet()
                        ' FATURALA on the reopened note creates one invoice header numbered 100001
                        ' with the note's total and copies both lines to SFATURAH. It also books
                        ' 188,60 as Borç on C001's account with document type SFATURA.
                        IrsaliyeAc("100001").FATURALA.PerformClick()
                        Dim fb = Ortam.Sorgu("select BBelgeNo, BCariKodu, BYekün from SFATURAB")
                        Assert.Equal(1, fb.Rows.Count)
                        Assert.Equal(100001L, CLng(fb.Rows(0)(0)))
                        Assert.Equal(188.6, CDbl(fb.Rows(0)(2)), 6)
                        Assert.Equal(2, Sayi("select * from SFATURAH where HBelgeNo=100001"))
                        Dim c = Ortam.Sorgu("select Borç, BelgeTürü from FIS_CARI where CariKodu='C001'")
                        Assert.Equal(188.6, CDbl(c.Rows(0)(0)), 6)
                        Assert.Equal("SFATURA", c.Rows(0)(1))
                        Dim b = Ortam.Sorgu("select BTipi, BAçıklama2 from SIRSALIYEB")
                        ' The note is then marked FATURALANDI, and its second description records
                        ' the invoice number.
                        Assert.Equal("FATURALANDI", b.Rows(0)(0))
                        Assert.Equal("Fatura No: 100001", b.Rows(0)(1))
                        ' Reopening and invoicing the same note again is refused, and only one
                        ' invoice header remains.
                        IrsaliyeAc("100001").FATURALA.PerformClick()
                        Assert.Contains("Bu belge için önce fatura oluşturulmuş.İşlem yapılamadı.", Ortam.Mesajlar)
                        Assert.Equal(1, Sayi("select * from SFATURAB"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Irsaliyeden_kesilen_faturanin_cari_hareketi_fatura_numarasini_tasir()
        Ortam.Calis(Sub()
                        Veri()
                        IrsaliyeKaydet("C001")
                        IrsaliyeKaydet("C002")
                        ' Only the second note, 100002 for C002, is invoiced. As the first invoice
                        ' it gets number 100001, and the account movement carries that invoice
                        ' number rather than the note's.
                        IrsaliyeAc("100002").FATURALA.PerformClick()
                        Dim c = Ortam.Sorgu("select BelgeNo, CariKodu from FIS_CARI where BelgeTürü='SFATURA'")
                        Assert.Equal(1, c.Rows.Count)
                        Assert.Equal("100001 C002", String.Join(" ", c.Rows(0).ItemArray))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Irsaliye_iptal_edilince_satirlari_ve_stok_hareketleri_silinir()
        Ortam.Calis(Sub()
                        Veri()
                        IrsaliyeKaydet()
                        Dim d = IrsaliyeAc("100001")
                        ' Answering No keeps the note. Yes deletes its header, lines and stock
                        ' movements, and the list counter drops to 0.
                        Ortam.Cevap = DialogResult.No
                        d.İPTALET.PerformClick()
                        Assert.Equal(1, Sayi("select * from SIRSALIYEB"))
                        Ortam.Cevap = DialogResult.Yes
                        d.İPTALET.PerformClick()
                        Assert.Equal(0, Sayi("select * from SIRSALIYEB"))
                        Assert.Equal(0, Sayi("select * from SIRSALIYEH"))
                        Assert.Equal(0, Sayi("select * from FIS_STOK"))
                        Assert.Equal("0", MyProject.Forms.SİrsaliyeListe.KayıtSayısı.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Irsaliye_yazdir_kaydet_kaydeder_ve_dizayna_gore_onizler()
        Ortam.Calis(Sub()
                        Veri()
                        Dim f = YeniIrsaliye()
                        f.BCariKodu.Text = "C001" : Tus(f.BCariKodu, Keys.Enter)
                        Satir(f, "S1", "4")
                        Satir(f, "S2", "3")
                        Dim onizleme As PrintPreviewDialog = Nothing
                        ' The sub handed to Ortam.Diyalog keeps the preview dialog it is given and
                        ' closes every dialog with OK, so the click can return.
                        Ortam.Diyalog = Sub(dlg)
                                            If TypeOf dlg Is PrintPreviewDialog Then onizleme = dlg
                                            dlg.DialogResult = DialogResult.OK
                                            dlg.Close()
                                        End Sub
                        ' Previewing an unsaved note also saves it: afterwards one header and two
                        ' stock movements exist.
                        f.ÖNİZLEME.PerformClick()
                        Assert.NotNull(onizleme)
                        ' The preview shows the form's own PrintDocument1, so Sayfa below renders
                        ' the same drawing.
                        Assert.Same(f.PrintDocument1, onizleme.Document)
                        Assert.Equal(1, Sayi("select * from SIRSALIYEB"))
                        Assert.Equal(2, Sayi("select * from FIS_STOK"))
                        ' Layout row: belge no at (x 620, y 60), lines from y 260, yekün at (760, 920).
                        Dim p = Sayfa(f.PrintDocument1)
                        Assert.True(Murekkep(p, 620, 60, 60, 15))
                        Assert.True(Murekkep(p, 60, 260, 40, 15))
                        Assert.True(Murekkep(p, 60, 280, 40, 15))
                        Assert.False(Murekkep(p, 60, 300, 700, 15))
                        Assert.True(Murekkep(p, 700, 920, 60, 15))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Irsaliye_kirk_satirdan_uzunu_her_satiriyla_basilir()
        Ortam.Calis(Sub()
                        Veri()
                        ' Builds one multi-row insert of identical S1 lines (1 × 12,50, 14,75 with
                        ' VAT) numbered ilk to 45. Enumerable.Range(ilk, 46 − ilk) yields 46 − ilk
                        ' values from ilk, so ilk 3 gives 43 rows (3 to 45) and ilk 1 gives 45.
                        Dim satirlar = Function(no As Integer, ilk As Integer) "insert into SIRSALIYEH (HBelgeNo, HStokKodu, HStokAdı, HKdvOranı, HBirim, HMiktar, HFiyat, HTutar, HKdvliTutar, HSatırNo) values " &
                                           String.Join(",", Enumerable.Range(ilk, 46 - ilk).Select(Function(i) $"({no},'S1','VİDA','18','ADET',1,12.5,12.5,14.75,{i})"))
                        ' Counts the pages the document produces under a recording preview
                        ' controller, the same recording Sayfa uses.
                        Dim sayfalar = Function(d As PrintDocument)
                                           Dim pc As New PreviewPrintController()
                                           d.PrintController = pc
                                           d.Print()
                                           Return pc.GetPreviewPageInfo().Length
                                       End Function
                        ' 45 lines: 20 on page one, 20 on page two, 5 with the totals on page three.
                        IrsaliyeKaydet()
                        Ortam.Sorgu(satirlar(100001, 3))
                        Assert.Equal(3, sayfalar(IrsaliyeAc("100001").PrintDocument1))
                        Dim f = YeniIrsaliye()
                        ' The new entry form proposes 100002 because one note is saved. Lines
                        ' inserted directly under that number are printed by the unsaved form's
                        ' document, again on three pages.
                        Ortam.Sorgu(satirlar(100002, 1))
                        Assert.Equal(3, sayfalar(f.PrintDocument1))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Irsaliye_onizlemesi_yili_belgenin_yil_alanindan_basar()
        Ortam.Calis(Sub()
                        Veri()
                        IrsaliyeKaydet()
                        ' The layout's two year boxes, at (680, 90) and (680, 120): drawn from the
                        ' year field, they stay blank while it is empty.
                        Dim yillar = Function(d As PrintDocument)
                                         Dim p = Sayfa(d)
                                         Return {Murekkep(p, 680, 90, 60, 15), Murekkep(p, 680, 120, 60, 15)}
                                     End Function
                        ' The saved note prints both year boxes. Clearing BYıl blanks both, on the
                        ' change form and on the entry form alike.
                        Dim g = IrsaliyeAc("100001")
                        Assert.Equal({True, True}, yillar(g.PrintDocument1))
                        g.BYıl.Text = ""
                        Assert.Equal({False, False}, yillar(g.PrintDocument1))
                        Dim f = YeniIrsaliye()
                        f.BCariKodu.Text = "C001" : Tus(f.BCariKodu, Keys.Enter)
                        Satir(f, "S1", "4")
                        Assert.Equal({True, True}, yillar(f.PrintDocument1))
                        f.BYıl.Text = ""
                        Assert.Equal({False, False}, yillar(f.PrintDocument1))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Irsaliye_dizayni_yuklenir_kaydedilir_ve_baski_onu_izler()
        Ortam.Calis(Sub()
                        Veri()
                        IrsaliyeKaydet()
                        ' The design form loads the stored layout: k3 holds the number's x
                        ' position stored as BBelgeNo_k (620), s2 shows 60, and n78 holds the
                        ' label "KDV %8".
                        MyProject.Forms.Giris.İrsaliyeDizaynıToolStripMenuItem.PerformClick()
                        Dim dz = MyProject.Forms.İrsaliyeDizaynı
                        Assert.True(dz.Visible)
                        Assert.Equal("60", dz.s2.Text)
                        Assert.Equal("620", dz.k3.Text)
                        Assert.Equal("KDV %8", dz.n78.Text)
                        dz.k3.Text = "300"
                        ' Answering No leaves the stored x at 620. Yes saves 300 and reports the
                        ' change, and the other columns read back as BBelgeNo_s 60 and BKdv8_s
                        ' 840.
                        Ortam.Cevap = DialogResult.No
                        dz.KAYDET.PerformClick()
                        Assert.Equal(620L, CLng(Ortam.Sorgu("select BBelgeNo_k from IRSALIYE_DIZAYNI").Rows(0)(0)))
                        Ortam.Cevap = DialogResult.Yes
                        dz.KAYDET.PerformClick()
                        Assert.Contains("Değiştirme işlemi yapıldı.", Ortam.Mesajlar)
                        Dim r = Ortam.Sorgu("select BBelgeNo_k, BBelgeNo_s, BKdv8_s from IRSALIYE_DIZAYNI").Rows(0)
                        Assert.Equal(300L, CLng(r(0)))
                        Assert.Equal(60L, CLng(r(1)))
                        Assert.Equal(840L, CLng(r(2)))
                        dz.KAPAT.PerformClick()
                        Dim d = IrsaliyeAc("100001")
                        Dim onizleme As PrintPreviewDialog = Nothing
                        Ortam.Diyalog = Sub(dlg)
                                            If TypeOf dlg Is PrintPreviewDialog Then onizleme = dlg
                                            dlg.DialogResult = DialogResult.OK
                                            dlg.Close()
                                        End Sub
                        ' The reopened note's print then draws the number at x 300 and nothing at
                        ' 620, while the first line stays at y 260.
                        d.ÖNİZLEME.PerformClick()
                        Assert.NotNull(onizleme)
                        Dim p = Sayfa(d.PrintDocument1)
                        Assert.True(Murekkep(p, 300, 60, 60, 15))
                        Assert.False(Murekkep(p, 620, 60, 60, 15))
                        Assert.True(Murekkep(p, 60, 260, 40, 15))
                    End Sub)
    End Sub

    ' ---------------------------------------------------------------- sales orders

    ''' Order 5001 of C001 entered in SSiparisEkle as SSiparisListe's EKLE opens it: two lines
    ''' (4 × 12,50 at 18 %, 3 × 40 at 8 %), KAYDET.
    Private Shared Sub Siparis()
        ' Unlike dispatch notes, the order number is typed in and checked with Enter before the
        ' customer and lines are entered.
        Dim liste = MyProject.Forms.SSiparisListe
        liste.Show()
        liste.EKLE.PerformClick()
        Dim f = MyProject.Forms.SSiparisEkle
        f.BBelgeNo.Text = "5001" : Tus(f.BBelgeNo, Keys.Enter)
        f.BCariKodu.Text = "C001" : Tus(f.BCariKodu, Keys.Enter)
        ' Each pair is a stock code and a quantity: 4 × 12,50 and 3 × 40. These give the same
        ' 170,00 net and 188,60 total as the dispatch-note helper.
        For Each s In {({"S1", "4"}), ({"S2", "3"})}
            f.HStokKodu.Text = s(0) : Tus(f.HStokKodu, Keys.Enter)
            f.HMiktar.Text = s(1) : Ayril(f.HMiktar)
            f.EKLE.PerformClick()
        Next
        ' Saving closes the entry form and shows the list again, with order 5001 stored as "Onay
        ' Bekliyor".
        f.KAYDET.PerformClick()
    End Sub

    Private Shared Function SiparisAc() As AKTAR.SSiparisDegistir
        Dim liste = MyProject.Forms.SSiparisListe
        liste.Show()
        ' No filter is applied, unlike IrsaliyeAc, so row 0 is whichever order the list shows
        ' first. In the tests using it, only 5001 exists.
        Tikla(liste.dgssiparislist, "OnCellDoubleClick", 0)
        Return MyProject.Forms.SSiparisDegistir
    End Function

    <Fact>
    Public Sub Siparis_listeden_iki_satirla_girilir_kaydedilir_acilir_degistirilir_ve_onaylanir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim liste = MyProject.Forms.SSiparisListe
                        liste.Show()
                        liste.EKLE.PerformClick()
                        Dim f = MyProject.Forms.SSiparisEkle
                        Assert.True(f.Visible)
                        ' The entry form pre-fills today's date as dd.MM.yyyy, which the
                        ' description and the reopened order both reuse.
                        Assert.Equal(Today.ToString("dd.MM.yyyy"), f.BTarih.Text)
                        f.BBelgeNo.Text = "5001" : Tus(f.BBelgeNo, Keys.Enter)
                        ' The pickers, as their buttons open them: C001, then S2's row.
                        Ortam.Diyalog = Sub(w)
                                            If TypeOf w Is AKTAR.FCariWin Then
                                                Dim g = CType(w, AKTAR.FCariWin).dgcari
                                                ' The customer picker's grid gets a mouse
                                                ' double-click on C001's row, column 0, with a
                                                ' left-button event.
                                                Dim i = g.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = "C001").Index
                                                GetType(DataGridView).GetMethod("OnCellMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewCellMouseEventArgs(0, i, 1, 1, New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0))})
                                            Else
                                                ' Any dialog other than the customer picker is cast
                                                ' to the stock picker, so the hook is reset to
                                                ' Nothing once both pickers have been used.
                                                Dim g = CType(w, AKTAR.FStokWİn).dgstok
                                                Tikla(g, "OnCellDoubleClick", g.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = "S2").Index)
                                            End If
                                        End Sub
                        f.BCariKodu_Bul.PerformClick()
                        Assert.Equal("ALİ VELİ TİC.", f.BÜnvan1.Text)
                        ' Picking a customer also fills the name of its price list.
                        Assert.Equal("Fiyat1", f.BUygulanacakFiyat.Text)
                        f.HStokKodu_Bul.PerformClick()
                        Assert.Equal("SOMUN", f.HStokAdı.Text)
                        Ortam.Diyalog = Nothing
                        f.HMiktar.Text = "3" : Ayril(f.HMiktar)
                        f.EKLE.PerformClick()
                        f.HStokKodu.Text = "S1" : Tus(f.HStokKodu, Keys.Enter)
                        f.HMiktar.Text = "4" : Ayril(f.HMiktar)
                        f.EKLE.PerformClick()
                        Assert.Equal(2, f.dg1.Rows.Count)
                        Assert.Equal({"170,00", "18,60", "188,60"}, {f.BToplam.Text, f.BKDV.Text, f.BYekün.Text})
                        ' The description is composed from the order number, the customer title
                        ' and the date.
                        Assert.Equal("S.Sip. 5001 - ALİ VELİ TİC. / " & f.BTarih.Text, f.BAçıklama.Text)
                        f.KAYDET.PerformClick()
                        Assert.True(f.IsDisposed)
                        Assert.Contains("Sipariş kaydedildi.", Ortam.Mesajlar)
                        ' A saved order starts as "Onay Bekliyor" with an empty BOnay. Saving it
                        ' as "Hazır" keeps BOnay empty; only "Onaylandı" writes a value that
                        ' starts with today's date.
                        Dim b = Ortam.Sorgu("select BTipi, BCariKodu, BToplam, BYekün, BTarih, BOnay from SSIPARISB where BBelgeNo=5001").Rows(0)
                        Assert.Equal({"Onay Bekliyor", "C001"}, {CStr(b(0)), CStr(b(1))})
                        Assert.Equal({170.0, 188.6}, {CDbl(b(2)), Math.Round(CDbl(b(3)), 6)})
                        Assert.Equal("", b(5))
                        liste = MyProject.Forms.SSiparisListe
                        Assert.True(liste.Visible)
                        Assert.Equal("1", liste.KayıtSayısı.Text)
                        Assert.Equal("5001", CStr(liste.dgssiparislist(0, 0).Value))
                        Dim d = SiparisAc()
                        Assert.Equal("Onay Bekliyor", d.BTipi.Text)
                        Assert.Equal("C001", d.BCariKodu.Text)
                        Assert.Equal(Today.ToString("dd.MM.yyyy"), d.BTarih.Text)
                        Assert.Equal(2, d.dg1.Rows.Count)
                        ' Column 2 of the reopened grid holds the stock name. S2's line is first
                        ' because it was entered first.
                        Assert.Equal("SOMUN", CStr(d.dg1(2, 0).Value))
                        Assert.Equal("188,60", d.BYekün.Text)
                        d.BTipi.Text = "Hazır"
                        d.BAçıklama1.Text = "ACELE"
                        d.KAYDET.PerformClick()
                        b = Ortam.Sorgu("select BTipi, BAçıklama1, BOnay from SSIPARISB").Rows(0)
                        Assert.Equal({"Hazır", "ACELE", ""}, {CStr(b(0)), CStr(b(1)), CStr(b(2))})
                        d.BTipi.Text = "Onaylandı"
                        d.KAYDET.PerformClick()
                        Assert.StartsWith(Today.ToString("dd.MM.yyyy"), CStr(Ortam.Sorgu("select BOnay from SSIPARISB").Rows(0)(0)))
                        d.KAPAT.PerformClick()
                        Assert.True(MyProject.Forms.SSiparisListe.Visible)
                        ' Closing the change form brings back the list, whose column 2 shows the
                        ' new status.
                        Assert.Equal("Onaylandı", CStr(MyProject.Forms.SSiparisListe.dgssiparislist(2, 0).Value))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Siparis_girisi_eksik_bilgide_ve_kullanilan_numarada_reddedilir_kaydedilmeyen_satirlari_kapatinca_silinir()
        Ortam.Calis(Sub()
                        Veri()
                        Siparis()
                        ' A second order is started while 5001 already exists.
                        MyProject.Forms.SSiparisListe.EKLE.PerformClick()
                        Dim f = MyProject.Forms.SSiparisEkle
                        f.KAYDET.PerformClick()
                        Assert.Contains("Dikkat.BelgeNo boş olamaz.", Ortam.Mesajlar)
                        ' Enter on 5001 reports the number as taken, and the S1 line added
                        ' afterwards is not written: SSIPARISH still holds only 5001's two lines.
                        f.BBelgeNo.Text = "5001" : Tus(f.BBelgeNo, Keys.Enter)
                        Assert.Contains("Belge numarasını değiştiriniz.", Ortam.Mesajlar)
                        f.HStokKodu.Text = "S1" : Tus(f.HStokKodu, Keys.Enter)
                        f.HMiktar.Text = "1" : Ayril(f.HMiktar)
                        f.EKLE.PerformClick()
                        Assert.Equal(2, Sayi("select * from SSIPARISH"))
                        ' 5002 is set without Enter. Saving then fails first on the missing
                        ' customer, then, once C002 is chosen, on the zero total.
                        f.BBelgeNo.Text = "5002"
                        f.KAYDET.PerformClick()
                        Assert.Contains("Dikkat.CariKodu boş olamaz.", Ortam.Mesajlar)
                        f.BCariKodu.Text = "C002" : Tus(f.BCariKodu, Keys.Enter)
                        f.KAYDET.PerformClick()
                        Assert.Contains("Dikkat.Yekün sıfır boş olamaz.", Ortam.Mesajlar)
                        f.HTutar.Text = "0"
                        f.EKLE.PerformClick()
                        Assert.Contains("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.", Ortam.Mesajlar)
                        ' The stock looked up again under C002's price list: 1 × 12,50.
                        Tus(f.HStokKodu, Keys.Enter)
                        f.HMiktar.Text = "1" : Ayril(f.HMiktar)
                        f.EKLE.PerformClick()
                        ' One line under 5002 exists before any save, and the number box is now
                        ' read-only.
                        Assert.Equal(1, Sayi("select * from SSIPARISH where HBelgeNo=5002"))
                        Assert.True(f.BBelgeNo.ReadOnly)
                        ' Closing without saving deletes 5002's line and leaves only 5001's header
                        ' and two lines.
                        f.KAPAT.PerformClick()
                        Assert.True(f.IsDisposed)
                        Assert.Equal(0, Sayi("select * from SSIPARISH where HBelgeNo=5002"))
                        Assert.Equal(2, Sayi("select * from SSIPARISH"))
                        Assert.Equal(1, Sayi("select * from SSIPARISB"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Siparis_onizlenir_ve_iptal_edilir()
        Ortam.Calis(Sub()
                        Veri()
                        Siparis()
                        Dim d = SiparisAc()
                        Dim onizleme As PrintPreviewDialog = Nothing
                        ' This sub closes dialogs without setting a result. The click still
                        ' returns, and the captured dialog's Document is checked.
                        Ortam.Diyalog = Sub(dlg)
                                            If TypeOf dlg Is PrintPreviewDialog Then onizleme = dlg
                                            dlg.Close()
                                        End Sub
                        d.ÖNİZLEME.PerformClick()
                        Assert.Same(d.PrintDocument1, onizleme.Document)
                        Dim p = Sayfa(d.PrintDocument1)
                        Assert.True(Murekkep(p, 50, 120, 40, 15))
                        Assert.True(Murekkep(p, 550, 120, 40, 15))
                        ' Answering No keeps the order. Yes deletes header and lines, and the list
                        ' counter shows 0.
                        Ortam.Cevap = DialogResult.No
                        d.İPTALET.PerformClick()
                        Assert.Equal(1, Sayi("select * from SSIPARISB"))
                        Ortam.Cevap = DialogResult.Yes
                        d.İPTALET.PerformClick()
                        Assert.Equal(0, Sayi("select * from SSIPARISB"))
                        Assert.Equal(0, Sayi("select * from SSIPARISH"))
                        Assert.Equal("0", MyProject.Forms.SSiparisListe.KayıtSayısı.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Siparis_satiri_acilan_siparise_eklenir_numarasi_olmayana_eklenmez_toplamlar_tutarlardan()
        Ortam.Calis(Sub()
                        Veri()
                        Siparis()
                        Dim d = SiparisAc()
                        ' Enter on the opened order's own number raises no change-number message,
                        ' and the customer lookup lets the stock lookup fill a price.
                        Tus(d.BBelgeNo, Keys.Enter)
                        d.BCariKodu.Text = "C001" : Tus(d.BCariKodu, Keys.Enter)
                        d.HStokKodu.Text = "S1" : Tus(d.HStokKodu, Keys.Enter)
                        d.HMiktar.Text = "2" : Ayril(d.HMiktar)
                        d.EKLE.PerformClick()
                        Assert.DoesNotContain("Belge numarasını değiştiriniz.", Ortam.Mesajlar)
                        Assert.Equal(3, Sayi("select * from SSIPARISH where HBelgeNo=5001"))
                        Assert.Equal(3, d.dg1.Rows.Count)
                        ' S1 × 2 = 25,00 with 4,50 VAT, so the net is 170 + 25 = 195,00, VAT 18,60
                        ' + 4,50 = 23,10, and the total 218,10.
                        Assert.Equal({"195,00", "23,10", "218,10"}, {d.BToplam.Text, d.BKDV.Text, d.BYekün.Text})
                        ' A number with no saved order takes no lines.
                        d.BBelgeNo.Text = "5002"
                        d.HStokKodu.Text = "S2" : Tus(d.HStokKodu, Keys.Enter)
                        d.HMiktar.Text = "5" : Ayril(d.HMiktar)
                        d.EKLE.PerformClick()
                        Assert.Contains("Belge numarasını değiştiriniz.", Ortam.Mesajlar)
                        Assert.Equal(0, Sayi("select * from SSIPARISH where HBelgeNo=5002"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Siparise_eklenen_buyuk_tutar_kurusuyla_yazilir()
        Ortam.Calis(Sub()
                        Veri()
                        Siparis()
                        Dim d = SiparisAc()
                        d.HStokKodu.Text = "S1" : Tus(d.HStokKodu, Keys.Enter)
                        ' The quantity is set without Leave. Leaving the price box computes 1 ×
                        ' 150.000,01, and both values are formatted with a thousands dot.
                        d.HMiktar.Text = "1"
                        d.HFiyat.Text = "150000,01" : Ayril(d.HFiyat)
                        Assert.Equal({"150.000,01", "150.000,01"}, {d.HFiyat.Text, d.HTutar.Text})
                        d.EKLE.PerformClick()
                        ' HTutar>1000 picks out the new line among the order's three.
                        Assert.Equal(150000.01, CDbl(Ortam.Sorgu("select HTutar from SSIPARISH where HBelgeNo=5001 and HTutar>1000").Rows(0)(0)))
                        ' The net is 170,00 + 150.000,01 = 150.170,01, so the kuruş survive the
                        ' sum.
                        Assert.Equal("150.170,01", d.BToplam.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Acilan_siparise_altinci_satir_eklenince_toplamlar_her_satirdan()
        Ortam.Calis(Sub()
                        Veri()
                        Siparis()
                        Dim d = SiparisAc()
                        d.BCariKodu.Text = "C001" : Tus(d.BCariKodu, Keys.Enter)
                        ' Four more S1 lines of 1 × 12,50, each carrying 2,25 VAT, bring the grid
                        ' to 6 rows. The VAT becomes 18,60 + 4 × 2,25 = 27,60.
                        For n = 1 To 4
                            d.HStokKodu.Text = "S1" : Tus(d.HStokKodu, Keys.Enter)
                            d.HMiktar.Text = "1" : Ayril(d.HMiktar)
                            d.EKLE.PerformClick()
                        Next
                        Assert.Equal(6, d.dg1.Rows.Count)
                        ' 170 + 4 × 12,50, and 188,60 + 4 × 14,75.
                        Assert.Equal({"220,00", "27,60", "247,60"}, {d.BToplam.Text, d.BKDV.Text, d.BYekün.Text})
                    End Sub)
    End Sub

    <Fact>
    Public Sub Acilan_siparise_fiyati_elle_girilen_satir_eklenir()
        Ortam.Calis(Sub()
                        Veri()
                        Siparis()
                        Dim d = SiparisAc()
                        ' No customer lookup on the opened order: the stock lookup fills no price.
                        d.HStokKodu.Text = "S1" : Tus(d.HStokKodu, Keys.Enter)
                        d.HMiktar.Text = "2" : Ayril(d.HMiktar)
                        ' The price is typed by hand, and Leave computes 2 × 12,50 = 25,00, so the
                        ' net becomes 170 + 25 = 195,00.
                        d.HFiyat.Text = "12,5" : Ayril(d.HFiyat)
                        Assert.Equal("25,00", d.HTutar.Text)
                        d.EKLE.PerformClick()
                        Assert.Equal(3, Sayi("select * from SSIPARISH where HBelgeNo=5001"))
                        Assert.Equal("195,00", d.BToplam.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Acilan_siparise_sifir_tutarli_satir_eklenmez()
        Ortam.Calis(Sub()
                        Veri()
                        Siparis()
                        Dim d = SiparisAc()
                        d.HStokKodu.Text = "S1" : Tus(d.HStokKodu, Keys.Enter)
                        ' Leaving the empty amount box right after the stock lookup yields 0,00,
                        ' because no price was filled. EKLE refuses the line, and the order keeps
                        ' two lines.
                        Ayril(d.HTutar)
                        Assert.Equal("0,00", d.HTutar.Text)
                        d.EKLE.PerformClick()
                        Assert.Contains("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.", Ortam.Mesajlar)
                        Assert.Equal(2, Sayi("select * from SSIPARISH where HBelgeNo=5001"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Yeni_siparise_sifir_tutarli_satir_eklenmez()
        Ortam.Calis(Sub()
                        Veri()
                        MyProject.Forms.SSiparisListe.Show()
                        MyProject.Forms.SSiparisListe.EKLE.PerformClick()
                        Dim f = MyProject.Forms.SSiparisEkle
                        f.BBelgeNo.Text = "5001" : Tus(f.BBelgeNo, Keys.Enter)
                        f.HStokKodu.Text = "S1" : Tus(f.HStokKodu, Keys.Enter)
                        ' The same happens on a new order with no customer chosen: the zero amount
                        ' is refused and no line is written.
                        Ayril(f.HTutar)
                        Assert.Equal("0,00", f.HTutar.Text)
                        f.EKLE.PerformClick()
                        Assert.Contains("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.", Ortam.Mesajlar)
                        Assert.Equal(0, Sayi("select * from SSIPARISH"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Yeni_siparise_eklenen_buyuk_tutar_kurusuyla_yazilir()
        Ortam.Calis(Sub()
                        Veri()
                        MyProject.Forms.SSiparisListe.Show()
                        MyProject.Forms.SSiparisListe.EKLE.PerformClick()
                        Dim f = MyProject.Forms.SSiparisEkle
                        f.BBelgeNo.Text = "5001" : Tus(f.BBelgeNo, Keys.Enter)
                        f.BCariKodu.Text = "C001" : Tus(f.BCariKodu, Keys.Enter)
                        f.HStokKodu.Text = "S1" : Tus(f.HStokKodu, Keys.Enter)
                        f.HMiktar.Text = "1" : Ayril(f.HMiktar)
                        f.HFiyat.Text = "150000,01" : Ayril(f.HFiyat)
                        Assert.Equal({"150.000,01", "150.000,01"}, {f.HFiyat.Text, f.HTutar.Text})
                        f.EKLE.PerformClick()
                        ' The stored line amount keeps its kuruş.
                        Assert.Equal(150000.01, CDbl(Ortam.Sorgu("select HTutar from SSIPARISH where HBelgeNo=5001").Rows(0)(0)))
                        ' 150.000,01 at 18 %: 177.000,0118.
                        Assert.Equal({"150.000,01", "177.000,01"}, {f.BToplam.Text, f.BYekün.Text})
                        ' Saving writes the same net to the header's BToplam.
                        f.KAYDET.PerformClick()
                        Assert.Equal(150000.01, CDbl(Ortam.Sorgu("select BToplam from SSIPARISB where BBelgeNo=5001").Rows(0)(0)))
                    End Sub)
    End Sub

    ' ---------------------------------------------------------------- order delivery

    <Fact>
    Public Sub Siparis_teslim_edilir_loga_yazilir_ve_teslim_listesinde_gorunur()
        Ortam.Calis(Sub()
                        Veri()
                        Siparis()
                        Dim liste = MyProject.Forms.SSiparisListe
                        liste.Show()
                        ' The current cell selects which order TESLİM opens. With nothing
                        ' selected, the list answers "Sipariş seçiniz." instead.
                        liste.dgssiparislist.CurrentCell = liste.dgssiparislist(0, 0)
                        liste.TESLİM.PerformClick()
                        Dim t = MyProject.Forms.SSiparisTeslim
                        Assert.True(t.Visible)
                        Assert.Equal("Onay Bekliyor", t.BTipi.Text)
                        Assert.Equal(2, t.dg1.Rows.Count)
                        ' Double-clicking row 1's content loads the S2 line with its ordered
                        ' quantity of 3.
                        Tikla(t.dg1, "OnCellContentDoubleClick", 1)
                        Assert.Equal("S2", t.HStokKodu.Text)
                        Assert.Equal("SOMUN", t.HStokAdı.Text)
                        Assert.Equal("KUTU", t.HBirim.Text)
                        Assert.Equal("3", t.HMiktar.Text)
                        ' Setting the delivered amount alone updates the remaining quantity: 3 − 3
                        ' = 0.
                        t.HTeslimEdilen.Text = "3"
                        Assert.Equal("0", t.HKalan.Text)
                        t.BTipi.Text = "Teslim Edildi"
                        ' Saving as "Teslim Edildi" disposes the form, stores the status, sets
                        ' BToplam to 0 and adds one log row for 5001.
                        t.KAYDET.PerformClick()
                        Assert.True(t.IsDisposed)
                        Dim b = Ortam.Sorgu("select BTipi, BToplam from SSIPARISB").Rows(0)
                        Assert.Equal("Teslim Edildi", b(0))
                        Assert.Equal(0.0, CDbl(b(1)))
                        Assert.Equal(1, Sayi("select * from SSIPARISB_LOG where BBelgeNo=5001"))
                        Dim tl = MyProject.Forms.SSiparisTeslimListe
                        tl.Show()
                        Assert.Equal("1", tl.KayıtSayısı.Text)
                        ' Reopening from the delivery list and saving again stamps BTeslimTarihi
                        ' with today's date while the log still has one row.
                        Tikla(tl.dgsteslimlist, "OnCellDoubleClick", 0)
                        Dim t2 = MyProject.Forms.SSiparisTeslim
                        Assert.Equal("Teslim Edildi", t2.BTipi.Text)
                        t2.KAYDET.PerformClick()
                        Assert.StartsWith(Today.ToString("dd.MM.yyyy"), CStr(Ortam.Sorgu("select BTeslimTarihi from SSIPARISB_LOG").Rows(0)(0)))
                        Assert.Equal(1, Sayi("select * from SSIPARISB_LOG"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Siparis_teslimi_durumunun_tarihini_loga_yazar_ve_yeni_numaraya_baslik_ekler()
        Ortam.Calis(Sub()
                        Veri()
                        Siparis()
                        Dim liste = MyProject.Forms.SSiparisListe
                        liste.Show()
                        liste.dgssiparislist.CurrentCell = liste.dgssiparislist(0, 0)
                        liste.TESLİM.PerformClick()
                        Dim t = MyProject.Forms.SSiparisTeslim
                        ' Saving as "Hazır" stamps BHazırlanmaTarihi in the log with today's date.
                        t.BTipi.Text = "Hazır"
                        t.KAYDET.PerformClick()
                        Assert.StartsWith(Today.ToString("dd.MM.yyyy"), CStr(Ortam.Sorgu("select BHazırlanmaTarihi from SSIPARISB_LOG").Rows(0)(0)))
                        ' A fresh default instance is shown. Entering 5002 and pressing EKLE
                        ' inserts a header for that number.
                        t = MyProject.Forms.SSiparisTeslim
                        t.Show()
                        t.BBelgeNo.Text = "5002"
                        t.EKLE.PerformClick()
                        Assert.Equal(1, Sayi("select * from SSIPARISB where BBelgeNo=5002"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Siparis_kismen_teslim_edilir_fazlasi_reddedilir()
        Ortam.Calis(Sub()
                        Veri()
                        Dim liste = MyProject.Forms.SSiparisListe
                        liste.Show()
                        ' TESLİM with no order selected is refused with a message.
                        liste.TESLİM.PerformClick()
                        Assert.Contains("Sipariş seçiniz.", Ortam.Mesajlar)
                        Siparis()
                        ' The list is closed and a new default instance is shown before row 0 is
                        ' selected.
                        liste.Close()
                        liste = MyProject.Forms.SSiparisListe
                        liste.Show()
                        liste.dgssiparislist.CurrentCell = liste.dgssiparislist(0, 0)
                        liste.TESLİM.PerformClick()
                        Dim t = MyProject.Forms.SSiparisTeslim
                        Tikla(t.dg1, "OnCellContentDoubleClick", 0)
                        ' 6 exceeds the ordered 4, so the box is reset to 0 and the remaining
                        ' quantity stays 4. Entering 3 then leaves 1.
                        t.HTeslimEdilen.Text = "6"
                        Assert.Contains("Sipariş miktarını geçtiniz.", Ortam.Mesajlar)
                        Assert.Equal("0", t.HTeslimEdilen.Text)
                        Assert.Equal("4", t.HKalan.Text)
                        t.HTeslimEdilen.Text = "3"
                        Assert.Equal("1", t.HKalan.Text)
                        t.BTipi.Text = "Eksik Var"
                        ' Saving as "Eksik Var" stores that status and writes one log row for
                        ' 5001.
                        t.KAYDET.PerformClick()
                        Assert.Equal("Eksik Var", CStr(Ortam.Sorgu("select BTipi from SSIPARISB").Rows(0)(0)))
                        Assert.Equal(1, Sayi("select * from SSIPARISB_LOG where BBelgeNo=5001"))
                    End Sub)
    End Sub
End Class
