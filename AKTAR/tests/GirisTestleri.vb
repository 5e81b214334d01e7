Imports System.IO
Imports System.Reflection

' Main window, login, parameters and the program's start. The licence check in
' Login.OK_Click finds no licence file here: it shows its message, closes Login and Giris, and the
' code goes on behind it, so the login branches are tested as they run after that message.
Public Class GirisTestleri
    ''' <summary>
    ''' Compared for exact equality with entries of Ortam.Mesajlar, so its text must match Login's
    ''' licence message character for character. Successful logins leave it as the only message;
    ''' failed ones have it as the first message.
    ''' </summary>
    Private Const LisansYok As String = "Lisansınız bulunamıyor. Lütfen Programcınız ile irtibat kurunuz.(www.mibelio.net)"

    ' Ortam.Calis, then disposes the dialogs that closed hidden (ShowDialog), so that no form is left
    ' for the finalizer.
    Private Shared Sub Calis(govde As Action)
        ' The Finally block resets the forms even when an assertion inside govde throws, so a
        ' failed test does not leave forms behind for the next one.
        Ortam.Calis(Sub()
                        Try
                            govde()
                        Finally
                            ' In VB, assigning Nothing to a My.Forms property disposes the default
                            ' instance. The next read then creates a fresh form, so each test
                            ' starts with new windows and empty fields.
                            With AKTAR.My.MyProject.Forms
                                .Login = Nothing : .Lisans = Nothing : .LisansSözleşme = Nothing : .BölgeselAyarlar = Nothing
                                .Önemli = Nothing : .Fiyatgor = Nothing : .FStokWİn = Nothing : .yedek = Nothing
                                .Firma_Parametreleri = Nothing : .BSfaturaEkle = Nothing : .Giris = Nothing
                            End With
                        End Try
                    End Sub)
    End Sub

    ' Raises a control's KeyDown as a key press would (the handlers are private).
    Private Shared Sub Tus(c As Control, tus As Keys)
        ' OnKeyDown is protected and virtual. Invoking it by reflection runs the control's own
        ' override and raises KeyDown, so the form's handlers see the key without a real keyboard
        ' event.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(tus)})
    End Sub

    ' Raises a button's Click even when its form is already hidden (PerformClick then does nothing).
    Private Shared Sub Tikla(b As Button)
        ' Button overrides OnClick, so this GetMethod finds it. Invoking it raises Click whatever
        ' the button's visibility or enabled state, which PerformClick checks first.
        GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Drops the placeholder row a grid shows while it allows adding rows, so counts hold only data
    ''' rows; an empty grid gives an empty list.
    ''' </summary>
    Private Shared Function Satirlar(dg As DataGridView) As List(Of DataGridViewRow)
        Return dg.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToList()
    End Function

    ' Opens Giris as the program does; the login dialog it shows from Giris_Load is closed unanswered.
    Private Shared Function GirisAc() As AKTAR.Giris
        ' Reading My.Forms.Giris after Calis has reset it gives a new instance, so Giris_Load runs
        ' again on Show.
        Dim giris = AKTAR.My.MyProject.Forms.Giris
        giris.Show()
        ' The pause lets Giris_Load, and the login dialog it opens, finish before the caller reads
        ' the form.
        Ortam.Bekle(200)
        Return giris
    End Function

    ' Shows Login as Giris_Load does, types the name and password and clicks TAMAM kez times.
    ' Returns the other dialogs it opened (closed unanswered).
    Private Shared Function GirisYap(ad As String, sifre As String, Optional kez As Integer = 1, Optional hatirlat As Boolean = False) As List(Of String)
        Dim acilan As New List(Of String)
        ' Resets Login so ShowDialog gets a fresh instance: empty fields and a progress bar at its
        ' start. Otherwise the bar would carry over from an earlier call in the same test.
        AKTAR.My.MyProject.Forms.Login = Nothing
        ' The hook receives each dialog being shown. For Login, the input is queued with
        ' BeginInvoke so it runs once the dialog's message loop is running, after its Load. Any
        ' other dialog, such as Önemli when hatirlat is set, is recorded by Name and closed so the
        ' call can return.
        Ortam.Diyalog = Sub(f)
                            If TypeOf f Is AKTAR.Login Then
                                Dim l = DirectCast(f, AKTAR.Login)
                                l.BeginInvoke(New Action(Sub()
                                                             l.KullanıcıAdı.Text = ad
                                                             l.Şifre.Text = sifre
                                                             l.Hatırlatma.Checked = hatirlat
                                                             ' All kez clicks run in one queued callback. The
                                                             ' first click's licence message already hides Login,
                                                             ' so Tikla is used instead of PerformClick. For
                                                             ' example, kez 4 with a wrong admin password yields
                                                             ' four error messages and a full bar.
                                                             For i = 1 To kez
                                                                 Tikla(l.OK)
                                                             Next
                                                         End Sub))
                            Else
                                acilan.Add(f.Name)
                                f.Close()
                            End If
                        End Sub
        ' Blocks until Login closes. A dialog closed this way is hidden, not disposed, so callers
        ' can still read Login.ProgressBar1 afterwards.
        AKTAR.My.MyProject.Forms.Login.ShowDialog()
        ' Holds the Name of each other dialog in the order opened; it is empty when Login opened
        ' none.
        Return acilan
    End Function

    ''' <summary>
    ''' Checks Giris's start against the seeded PARAMETRELER row under the dd.MM.yyyy date pattern.
    ''' </summary>
    <Fact>
    Public Sub Acilis_firma_bilgilerini_ve_giris_penceresini_gosterir()
        Calis(Sub()
                        Dim loginGoruldu = False
                        ' loginGoruldu is overwritten on each dialog, so it ends true only if the
                        ' last dialog shown was Login.
                        Ortam.Diyalog = Sub(f)
                                            loginGoruldu = TypeOf f Is AKTAR.Login
                                            f.Close()
                                        End Sub
                        Dim giris = AKTAR.My.MyProject.Forms.Giris
                        giris.Show()
                        Ortam.Bekle(300)
                        Assert.True(loginGoruldu)
                        Assert.Contains("ÖRNEK", giris.e1.Text)
                        Assert.Equal("MERKEZ ŞUBE", giris.e2.Text)
                        ' Compared with Today.Year at run time, so this expectation follows the
                        ' clock.
                        Assert.Equal(CStr(Today.Year), giris.e5.Text)
                        Assert.Equal("0312 000 00 00", giris.e7.Text)
                        ' Available reports each item's own setting, independent of whether its
                        ' parent is shown. Because And is used, a failure does not say which item
                        ' was hidden.
                        Assert.True(giris.kart.Available And giris.satış.Available And giris.fiş.Available And giris.Rapor.Available)
                        ' No regional notice is expected here, because the culture's short date
                        ' pattern is dd.MM.yyyy; compare the next test, which changes it.
                        Assert.DoesNotContain(Ortam.Mesajlar, Function(m) m.StartsWith("Bölgesel Ayarlarınızdaki"))
                        Assert.True(giris.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Acilis_hayir_olan_menuleri_gizler_bos_yili_ister()
        Calis(Sub()
                        ' 'Hayır' in CariParametre and RaporParametre hides the kart and Rapor
                        ' menus (asserted below). The empty ÇalışmaYılı brings the request to fill
                        ' in the working year.
                        Ortam.Sorgu("update PARAMETRELER set CariParametre='Hayır', RaporParametre='Hayır', ÇalışmaYılı=''")
                        ' Regional settings other than dd.MM.yyyy only bring the notice.
                        Dim tarih = Threading.Thread.CurrentThread.CurrentCulture.DateTimeFormat
                        ' The current culture's DateTimeFormat is changed in place. The Finally
                        ' restores dd.MM.yyyy because later assertions, such as the regional
                        ' settings window's "dd.MM.yyyy|Uygun", depend on it.
                        tarih.ShortDatePattern = "d.MM.yyyy"
                        Dim giris As AKTAR.Giris
                        Try
                            giris = GirisAc()
                        Finally
                            tarih.ShortDatePattern = "dd.MM.yyyy"
                        End Try
                        ' The notice appears, yet the form still loads and its menus are set, so a
                        ' different pattern does not stop the start.
                        Assert.Contains(Ortam.Mesajlar, Function(m) m.StartsWith("Bölgesel Ayarlarınızdaki Tarih Formatının"))
                        Assert.False(giris.kart.Available)
                        Assert.False(giris.Rapor.Available)
                        Assert.True(giris.satış.Available And giris.fiş.Available)
                        ' Matched exactly, including the spelling "Paramreler".
                        Assert.Contains("Parametreler>Firma Paramreler>Çalışma Yılı alanını doldurunuz.", Ortam.Mesajlar)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Login_admin_ve_kullanici_sifreleriyle_girer()
        Calis(Sub()
                        ' The admin password is the Login column of PARAMETRELER;
                        ' Firma_Parametreleri shows it as Şifre ("1234") and saves it back there.
                        GirisYap("admin", "1234")
                        Assert.Equal({LisansYok}, Ortam.Mesajlar)
                        ' e6 shows the name of the user who logged in.
                        Assert.Equal("admin", AKTAR.My.MyProject.Forms.Giris.e6.Text)

                        Ortam.Mesajlar.Clear()
                        ' Ordinary users are checked against KULLANICI rows, whose two columns are
                        ' filled here as name and password.
                        Ortam.Sorgu("insert into KULLANICI values ('ayse', '77'), ('mehmet', '88')")
                        GirisYap("mehmet", "88")
                        Assert.Equal({LisansYok}, Ortam.Mesajlar)
                        Assert.Equal("mehmet", AKTAR.My.MyProject.Forms.Giris.e6.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Login_hatirlatma_isaretliyse_genel_durumu_acar()
        Calis(Sub()
                        ' Without hatirlat the login opens no further dialog. With it, one dialog
                        ' named Önemli is opened.
                        Assert.Empty(GirisYap("admin", "1234"))
                        Assert.Equal({"Önemli"}, GirisYap("admin", "1234", hatirlat:=True))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Login_yanlis_sifreyi_ve_bilinmeyen_kullaniciyi_reddeder()
        Calis(Sub()
                        Ortam.Sorgu("insert into KULLANICI values ('ayse', '77')")
                        GirisYap("ayse", "78")
                        ' The licence message comes first because the check runs before the
                        ' password branch.
                        Assert.Equal({LisansYok, "Kullanıcı Adı veya Şifre Hatalı"}, Ortam.Mesajlar)
                        ' One wrong password moves the bar to 25; the test below shows four tries
                        ' reaching 100.
                        Assert.Equal(25, AKTAR.My.MyProject.Forms.Login.ProgressBar1.Value)
                        ' A failed login writes no name, so e6 keeps its starting ".".
                        Assert.Equal(".", AKTAR.My.MyProject.Forms.Giris.e6.Text)

                        Ortam.Mesajlar.Clear()
                        GirisYap("veli", "1")
                        ' An unknown name gets its own message, not the wrong-password one.
                        Assert.Equal({LisansYok, "Kullanıcı bulunamadı."}, Ortam.Mesajlar)

                        ' The fourth wrong admin password fills the bar and gives up.
                        Ortam.Mesajlar.Clear()
                        ' Four wrong tries at 25 each fill the bar (4 × 25 = 100). After the
                        ' fourth error comes the give-up message.
                        GirisYap("admin", "123", kez:=4)
                        Assert.Equal(100, AKTAR.My.MyProject.Forms.Login.ProgressBar1.Value)
                        Assert.Equal(4, Ortam.Mesajlar.Where(Function(m) m = "Kullanıcı Adı veya Şifre Hatalı").Count())
                        Assert.Equal("Daha sonra tekrar deyiniz.", Ortam.Mesajlar.Last())
                    End Sub)
    End Sub

    <Fact>
    Public Sub Login_kapat_programi_kapatir()
        Calis(Sub()
                        ' Cancel's path has no licence check, so Login is still shown and
                        ' PerformClick works here.
                        Ortam.Diyalog = Sub(f) f.BeginInvoke(New Action(Sub() DirectCast(f, AKTAR.Login).Cancel.PerformClick()))
                        Dim giris = AKTAR.My.MyProject.Forms.Giris
                        Try
                            giris.Show()
                        Catch ex As ObjectDisposedException
                            ' Mono: Giris.Close() inside its own Load disposes it before Show ends.
                        End Try
                        ' Cancel closes the program's main window as well as Login, so Giris ends
                        ' disposed.
                        Assert.True(giris.IsDisposed)
                        Assert.False(AKTAR.My.MyProject.Forms.Login.Visible)
                        ' No licence message shows that Cancel never reaches OK_Click's check.
                        Assert.Empty(Ortam.Mesajlar.Where(Function(m) m = LisansYok))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Firma_parametreleri_kaydedilir_giris_yeni_degerleri_gosterir()
        Calis(Sub()
                        Dim giris = GirisAc()
                        ' Opening the parameters hides Giris until the window is closed, as
                        ' asserted next.
                        giris.FirmaParametreleriToolStripMenuItem.PerformClick()
                        Dim fp = AKTAR.My.MyProject.Forms.Firma_Parametreleri
                        Assert.False(giris.Visible)
                        Assert.Equal("ÖRNEK TİCARET LTD. ŞTİ.", fp.Firma1.Text)
                        Assert.Equal("1234", fp.Şifre.Text)
                        fp.Firma1.Text = "YILDIZ GIDA A.Ş."
                        fp.Telefon.Text = "0212 111 22 33"
                        fp.ÇalışmaYılı.Text = "2025"
                        ' The SatışMenü box is saved into the StokParametre column (the fifth
                        ' value below) and hides Giris's satış menu.
                        fp.SatışMenü.Text = "Hayır"
                        fp.Şifre.Text = "4321"
                        fp.KAYDET.PerformClick()
                        Ortam.Bekle()

                        ' Seven columns are read in a fixed order so they can be compared as one
                        ' array.
                        Dim satir = Ortam.Sorgu("select Login, Ünvan1, Ünvan2, TelefonFax, StokParametre, FişParametre, ÇalışmaYılı from PARAMETRELER").Rows
                        ' Saving updates the single parameters row instead of adding one.
                        Assert.Equal(1, satir.Count)
                        ' Ünvan2 and FişParametre were not edited and keep their seeded values.
                        Assert.Equal({"4321", "YILDIZ GIDA A.Ş.", "MERKEZ ŞUBE", "0212 111 22 33", "Hayır", "Evet", "2025"}, satir(0).ItemArray.Select(Function(x) CStr(x)))
                        Assert.Contains("Parametreler kaydedildi.", Ortam.Mesajlar)
                        Assert.True(giris.Visible)
                        Assert.Equal("YILDIZ GIDA A.Ş.", giris.e1.Text)
                        Assert.Equal("2025", giris.e5.Text)
                        Assert.False(giris.satış.Available)
                        ' Mesaj1 begins with the working year, " - ", then the firm name.
                        Assert.StartsWith("2025 - YILDIZ GIDA A.Ş.", giris.Mesaj1.Text)

                        ' KAPAT returns to Giris and saves nothing.
                        giris.FirmaParametreleriToolStripMenuItem.PerformClick()
                        fp = AKTAR.My.MyProject.Forms.Firma_Parametreleri
                        Assert.Equal("YILDIZ GIDA A.Ş.", fp.Firma1.Text)
                        fp.Firma1.Text = "BAŞKA"
                        ' KAPAT discards the edited name; the database keeps the value saved
                        ' above.
                        fp.KAPAT.PerformClick()
                        Assert.True(giris.Visible)
                        Assert.Equal("YILDIZ GIDA A.Ş.", Ortam.Sorgu("select Ünvan1 from PARAMETRELER").Rows(0)(0))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Lisans_sozlesme_ve_bolgesel_ayarlar_pencereleri_icerigini_gosterir()
        Calis(Sub()
                        Dim goruldu As New Dictionary(Of String, String)
                        Dim giris = GirisAc()
                        ' Select Case True takes the first type that matches. Any other form is
                        ' only closed.
                        Ortam.Diyalog = Sub(f)
                                            Select Case True
                                                Case TypeOf f Is AKTAR.Lisans
                                                    Dim l = DirectCast(f, AKTAR.Lisans)
                                                    goruldu("Lisans") = l.LisansTarihi.Text & "|" & l.LisansDurumu.Text
                                                Case TypeOf f Is AKTAR.LisansSözleşme
                                                    goruldu("Sözleşme") = DirectCast(f, AKTAR.LisansSözleşme).Sözleşme.Text
                                                Case TypeOf f Is AKTAR.BölgeselAyarlar
                                                    Dim b = DirectCast(f, AKTAR.BölgeselAyarlar)
                                                    goruldu("Bölgesel") = String.Join("|", b.MevcutTarih.Text, b.DurumTarih.Text, b.MevcutOndalık.Text, b.DurumOndalık.Text, b.MevcutSayı.Text, b.DurumSayı.Text)
                                            End Select
                                            f.Close()
                                        End Sub
                        giris.LisansİşlemiToolStripMenuItem.PerformClick()
                        giris.LisansSözleşmesiToolStripMenuItem.PerformClick()
                        giris.BölgeselAyarlarToolStripMenuItem.PerformClick()
                        ' LisansDurumu holds LisansYok's text without its final bracketed part.
                        Assert.Equal("Lisans yok|Lisansınız bulunamıyor. Lütfen Programcınız ile irtibat kurunuz.", goruldu("Lisans"))
                        Assert.Contains("Lisans sözleşmesi", goruldu("Sözleşme"), StringComparison.OrdinalIgnoreCase)
                        ' The pairs are current value and status for the date pattern, decimal
                        ' separator and group separator, under the dd.MM.yyyy, comma-decimal,
                        ' dot-group culture.
                        Assert.Equal("dd.MM.yyyy|Uygun|,|Uygun|.|Uygun", goruldu("Bölgesel"))
                        ' Opening these three windows must not create this file.
                        Assert.False(File.Exists("c:\windows\as\asdsys.txt"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Yedek_veritabanini_kopyalar_ve_tarihi_yazar()
        Calis(Sub()
                        ' The "N" format gives 32 hex digits without dashes, so each run backs up
                        ' into its own new folder.
                        Dim hedef = Path.Combine(Path.GetTempPath(), "aktar-yedek-" & Guid.NewGuid().ToString("N"))
                        Directory.CreateDirectory(hedef)
                        ' The backup date is written to yedek.txt in Ortam.Klasor. Deleting it
                        ' first means its presence later proves this run wrote it.
                        Dim kayit = Path.Combine(Ortam.Klasor, "yedek.txt")
                        If File.Exists(kayit) Then File.Delete(kayit)
                        Try
                            Dim y = AKTAR.My.MyProject.Forms.yedek
                            y.Show()
                            y.YEDEKLE.PerformClick()
                            ' With no folder chosen, only this message appears and nothing is
                            ' written.
                            Assert.Equal({"Yedekleme yapılacak klasörü seçiniz."}, Ortam.Mesajlar)
                            Assert.False(File.Exists(kayit))

                            y.Klasör.Text = hedef
                            y.YEDEKLE.PerformClick()
                            ' DATA.mdb is compared byte for byte, with its source path relative to
                            ' the current directory.
                            Assert.Equal(File.ReadAllBytes("DATA.mdb"), File.ReadAllBytes(Path.Combine(hedef, "DATA.mdb")))
                            ' CDate parses with the current culture, so the written date must read
                            ' back under dd.MM.yyyy.
                            Assert.Equal(Today, CDate(File.ReadAllText(kayit)))
                            Assert.Equal("Yedekleme tamamlandı.", Ortam.Mesajlar.Last())
                        Finally
                            ' Cleanup runs even when an assertion fails.
                            Directory.Delete(hedef, True)
                            If File.Exists(kayit) Then File.Delete(kayit)
                        End Try
                    End Sub)
    End Sub

    <Fact>
    Public Sub Genel_durum_analizi_rakamlari_veriden_gosterir()
        Calis(Sub()
                        Dim yil = Today.Year
                        ' Both dates are passed as text parameters. buAy is the first of the
                        ' current month. baskaAy always falls in the previous year, so it is
                        ' outside both this month and the current year.
                        Dim buAy = New Date(yil, Today.Month, 1).ToString("yyyy-MM-dd 00:00:00")
                        Dim baskaAy = New Date(yil - 1, If(Today.Month = 1, 2, 1), 9).ToString("yyyy-MM-dd 00:00:00")
                        Ortam.Sorgu("insert into SFATURAB (BBelgeNo, BYekün) values (1, 1000), (2, 180.5)")
                        Ortam.Sorgu("insert into AFATURAB (BBelgeNo, BYekün) values (7, 250.25)")
                        ' Cash is the '00000' rows: 1500 borç − 400 alacak = 1100. Card is the
                        ' '00001' rows: 100 − 300 = −200, for which the expected text is 0,00. The
                        ' two invoice rows fall due on buAy and baskaAy.
                        Ortam.Sorgu("insert into FIS_CARI (FişNo, CariKodu, BelgeTürü, Açıklama, Borç, Alacak, Vade) values " &
                                    "(1, '00000', 'KASA', 'tahsilat', 1500, 0, NULL), (2, '00000', 'KASA', 'ödeme', 0, 400, NULL), " &
                                    "(3, '00001', 'KASA', 'kart', 100, 0, NULL), (4, '00001', 'KASA', 'kart iade', 0, 300, NULL), " &
                                    "(5, 'C1', 'SFATURA', 'S.Ft. 1', 1000, 0, ?), (6, 'C2', 'SFATURA', 'S.Ft. 2', 180.5, 0, ?)", buAy, baskaAy)
                        ' Ç1 is due this month and Ç2 last year, so only Ç1 is in the default
                        ' cheque list.
                        Ortam.Sorgu("insert into CEK (ÇekNo, AlınanFirma, Vade, Tutar) values ('Ç1', 'C1', ?, 500), ('Ç2', 'C2', ?, 700)", buAy, baskaAy)

                        Dim giris = GirisAc()
                        Dim sonuc As New List(Of String)
                        Ortam.Diyalog = Sub(f)
                                            Dim o = DirectCast(f, AKTAR.Önemli)
                                            sonuc.Add(String.Join("|", o.sciro.Text, o.aciro.Text, o.kasamevcut.Text, o.kkmevcut.Text))
                                            sonuc.Add(Satirlar(o.dgceklist).Count & "|" & Satirlar(o.dgfaturalist).Count)
                                            ' A cheque range over last year shows the other cheque.
                                            o.Tarih11.Value = New Date(yil - 1, 1, 1)
                                            o.Tarih22.Value = New Date(yil - 1, 12, 31)
                                            o.UYGULA.PerformClick()
                                            sonuc.Add(String.Join(",", Satirlar(o.dgceklist).Select(Function(r) r.Cells(0).Value)))
                                            f.Close()
                                        End Sub
                        giris.HATIRLATMA.PerformClick()
                        ' Sales total 1000 + 180.5 and the purchase 250.25 appear with dot
                        ' grouping, a comma decimal and two decimals.
                        Assert.Equal("1.180,50|250,25|1.100,00|0,00", sonuc(0))
                        ' This month's cheque; the sales invoice falling due in the working year.
                        Assert.Equal("1|1", sonuc(1))
                        Assert.Equal("Ç2", sonuc(2))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Genel_durum_analizi_milyonluk_tutarlari_kurusuyla_gosterir()
        Calis(Sub()
                        ' Seven-digit amounts check that grouping and kuruş survive: 1234567.89
                        ' must read "1.234.567,89".
                        Ortam.Sorgu("insert into SFATURAB (BBelgeNo, BYekün) values (1, 1234567.89)")
                        Ortam.Sorgu("insert into AFATURAB (BBelgeNo, BYekün) values (7, 2345678.91)")
                        Ortam.Sorgu("insert into FIS_CARI (FişNo, CariKodu, BelgeTürü, Açıklama, Borç, Alacak) values " &
                                    "(1, '00000', 'KASA', 'tahsilat', 1234567.89, 0), (2, '00001', 'KASA', 'kart', 3456789.12, 0)")
                        Dim giris = GirisAc()
                        Dim sonuc = ""
                        Ortam.Diyalog = Sub(f)
                                            Dim o = DirectCast(f, AKTAR.Önemli)
                                            sonuc = String.Join("|", o.sciro.Text, o.aciro.Text, o.kasamevcut.Text, o.kkmevcut.Text)
                                            f.Close()
                                        End Sub
                        giris.HATIRLATMA.PerformClick()
                        ' Cash and card here each have a single borç row, so they equal the
                        ' inserted amounts.
                        Assert.Equal("1.234.567,89|2.345.678,91|1.234.567,89|3.456.789,12", sonuc)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Fiyat_gor_stok_fiyatini_kod_ve_barkodla_gosterir()
        Calis(Sub()
                        ' The shown price is Fiyat3: 125.5 for S001 and 175 for S002.
                        Ortam.Sorgu("insert into STOK (StokKodu, Stokİsmi, Birim, KDVOranı, Fiyat1, Fiyat2, Fiyat3, Barkodu) values " &
                                    "('S001', 'ÇAY 1 KG', 'ADET', '18', 100, 110, 125.5, '8690001000017'), ('S002', 'ŞEKER 5 KG', 'PAKET', '8', 150, 160, 175, '8690002000014')")
                        Dim giris = GirisAc()
                        Dim sonuc As New List(Of String)
                        Ortam.Diyalog = Sub(f)
                                            Dim fg = DirectCast(f, AKTAR.Fiyatgor)
                                            ' Looks up by barcode, then by stock code, then by a
                                            ' code that matches nothing.
                                            For Each kod In {"8690001000017", "S002", "YOK1"}
                                                fg.HStokKodu.Text = kod
                                                ' Enter through KeyDown runs the lookup, as the
                                                ' price window has no lookup button.
                                                Tus(fg.HStokKodu, Keys.Enter)
                                                sonuc.Add(String.Join("|", fg.HStokAdı.Text, fg.HFiyat1.Text, fg.HBirim.Text, fg.HKdvOranı.Text, fg.HBarkod.Text, fg.HStokKodu.Text))
                                            Next
                                            fg.KAPAT.PerformClick()
                                        End Sub
                        giris.FIYATGORBUTON.PerformClick()
                        ' The price appears with four decimals. After a hit HStokKodu is emptied,
                        ' and HBarkod holds the typed text: the barcode here, "S002" in the next
                        ' row.
                        Assert.Equal("ÇAY 1 KG|125,5000|ADET|18|8690001000017|", sonuc(0))
                        Assert.Equal("ŞEKER 5 KG|175,0000|PAKET|8|S002|", sonuc(1))
                        ' An unknown code leaves the last item shown and says so.
                        Assert.Equal("ŞEKER 5 KG|175,0000|PAKET|8|S002|YOK1", sonuc(2))
                        ' The not-found message appears exactly once, for the missing code only.
                        Assert.Equal({"YOK1 Kodlu stok kartı bulunamadı."}, Ortam.Mesajlar.Where(Function(m) m.Contains("stok kartı")))
                    End Sub)
    End Sub

    ' Giris hands BSfaturaEkle its number; that form's own licence check then closes it on Load
    ' (Mono: Show throws ObjectDisposedException), which is BSfaturaEkle's, not Giris's.
    Private Shared Function PerakendeAc(giris As AKTAR.Giris) As AKTAR.BSfaturaEkle
        ' Read before the click because My.Forms hands out a new instance once the current one is
        ' disposed. Keeping this reference returns the form Giris filled.
        Dim bs = AKTAR.My.MyProject.Forms.BSfaturaEkle
        Try
            giris.Button1.PerformClick()
        Catch ex As ObjectDisposedException
        End Try
        Return bs
    End Function

    <Fact>
    Public Sub Perakende_satis_sonraki_barkodlu_numarayla_acilir()
        Calis(Sub()
                        Dim giris = GirisAc()
                        Dim bs = PerakendeAc(giris)
                        ' With no Barkodlu invoice, the first number is 2000001 and the customer
                        ' and price field are preset.
                        Assert.Equal("2000001", bs.BBelgeNo.Text)
                        Assert.Equal("0PEREKENDE", bs.BCariKodu.Text)
                        Assert.Equal("Fiyat3", bs.BUygulanacakFiyat.Text)

                        ' Other invoices do not count; the largest Barkodlu number does.
                        Ortam.Sorgu("insert into SFATURAB (BBelgeNo, BTipi) values (5, 'Açık'), (9000000, 'Kapalı')")
                        Assert.Equal("2000001", PerakendeAc(giris).BBelgeNo.Text)
                        ' The largest Barkodlu number 2000041 plus one gives 2000042; the smaller
                        ' 2000007 does not matter.
                        Ortam.Sorgu("insert into SFATURAB (BBelgeNo, BTipi) values (2000041, 'Barkodlu'), (2000007, 'Barkodlu')")
                        Assert.Equal("2000042", PerakendeAc(giris).BBelgeNo.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Web_baglantilari_ve_guncelleme_baska_program_baslatir()
        Calis(Sub()
                        Dim giris = GirisAc()
                        ' Mono cannot hand an address or a C:\ program to the system: Process.Start throws.
                        Assert.Throws(Of System.ComponentModel.Win32Exception)(Sub() giris.EGITIM.PerformClick())
                        Assert.Throws(Of System.ComponentModel.Win32Exception)(Sub() giris.UZAK.PerformClick())
                        Assert.Throws(Of System.ComponentModel.Win32Exception)(Sub() giris.ProgramGüncelleToolStripMenuItem.PerformClick())
                        Assert.True(giris.Visible)
                    End Sub)
    End Sub
End Class
