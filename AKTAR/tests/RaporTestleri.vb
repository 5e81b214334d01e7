' Each test drives the report forms end to end. It runs inside Ortam.Calis on a fresh database and
' seeds rows through OrnekBelgeler or its own Ortam.Sorgu inserts. It then works the forms through
' their default instances and button clicks. Results are checked in one of four ways: grid
' DataSources, label texts, the tab-separated sheets that Sayfa reads back from the RAPOR folder,
' or page images compared through CariTestleri.Resim. Tests that open forms from Giris's menus, or
' that need the parameters its Load reads, call GirisYuklu first. Modal forms are answered through
' Ortam.Diyalog and message boxes through Ortam.Cevap.
Imports System.IO
Imports AKTAR.My

Public Class RaporTestleri
    ' Invoices and slips as the entry forms store them: one account, sales invoices of March (cash
    ' with 8 % and 18 % lines, card with withholding) and April, a purchase invoice and slip.
    Private Shared Sub OrnekBelgeler()
        ' Account C1's tax office KADIKÖY and number 1234567890 are the values the sheet
        ' assertions later look for.
        Ortam.Sorgu("INSERT INTO CARI (CariKodu, İsim1, Adres1, VergiDairesi, VergiNumarası) VALUES ('C1', 'ALFA LTD', 'ADRES', 'KADIKÖY', '1234567890')")
        ' Invoice 1's totals come from its lines: 50 + 100 = 150, and KDV is 4 (8 % of 50) + 18
        ' (18 % of 100) = 22. Invoice 2 is the only one with a non-empty BTevkifat. Invoice 3 is
        ' in April, so a March filter keeps 1 and 2 only, giving 350 and 58.
        Ortam.Sorgu("INSERT INTO SFATURAB (BBelgeNo, BTipi, BCariKodu, BÜnvan, BAy, BGün, BTarih, BToplam, BKDV, BYekün, BTevkifat, BAçıklama1) VALUES " &
                    "(1, 'NAKİT', 'C1', 'ALFA LTD', '03', '07', '2026-03-07 00:00:00', 150, 22, 172, '', 'NOT1'), " &
                    "(2, 'KREDİ KARTI', 'C1', 'ALFA LTD', '03', '09', '2026-03-09 00:00:00', 200, 36, 236, '5/10,0', ''), " &
                    "(3, 'NAKİT', 'C1', 'ALFA LTD', '04', '02', '2026-04-02 00:00:00', 300, 54, 354, '', '')")
        ' These are four lines in all (two for invoice 1, one each for 2 and 3); the e-invoice
        ' tests count exactly these.
        Ortam.Sorgu("INSERT INTO SFATURAH (HBelgeNo, HStokKodu, HStokAdı, HKdvOranı, HBirim, HMiktar, HFiyat, HTutar, HSatırNo) VALUES " &
                    "(1, 'S1', 'KALEM', '08', 'ADET', 5, 10, 50, 1), (1, 'S2', 'DEFTER', '18', 'ADET', 10, 10, 100, 2), " &
                    "(2, 'S2', 'DEFTER', '18', 'ADET', 20, 10, 200, 1), (3, 'S2', 'DEFTER', '18', 'ADET', 30, 10, 300, 1)")
        ' Invoice 7 is dated 10 March, and its BAçıklama2 'P1' is the value Yuklenen_liste's
        ' PartNo filter is given later.
        Ortam.Sorgu("INSERT INTO AFATURAB (BBelgeNo, BTipi, BCariKodu, BÜnvan, BAy, BTarih, BToplam, BKDV, BYekün, BAçıklama2) VALUES " &
                    "(7, 'CARİ HESABA', 'C1', 'ALFA LTD', '03', '2026-03-10 00:00:00', 150, 27, 177, 'P1')")
        Ortam.Sorgu("INSERT INTO AFATURAH (HBelgeNo, HStokKodu, HStokAdı, HKdvOranı, HBirim, HMiktar, HFiyat, HTutar, HSatırNo) VALUES " &
                    "(7, 'S2', 'DEFTER', '18', 'ADET', 15, 10, 150, 1)")
        ' Slip 8 is dated 20 March, and its 43.2 plus invoice 7's 177 gives the 220.2 the expense
        ' report must show.
        Ortam.Sorgu("INSERT INTO AFISB (BBelgeNo, BCariKodu, BÜnvan, BAy, BTarih, BToplam, BKDV, BYekün) VALUES " &
                    "(8, 'C1', 'ALFA LTD', '03', '2026-03-20 00:00:00', 40, 3.2, 43.2)")
    End Sub

    ' The sheet the Excel stand-in saved, one string array per row.
    Private Shared Function Sayfa(dosya As String) As List(Of String())
        ' The first string array is the header row, which is why callers Skip(1) and why row
        ' counts include it.
        Return File.ReadAllLines(Path.Combine(Ortam.Klasor, "RAPOR", dosya)).Select(Function(s) s.Split(ControlChars.Tab)).ToList()
    End Function

    ' Giris as the start leaves it: its Load has read PARAMETRELER (working year, firm name).
    Private Shared Sub GirisYuklu()
        ' Any modal form shown while Giris loads is closed, so Show returns. The handler is
        ' cleared afterwards so the test's later dialogs fall back to Ortam's default.
        Ortam.Diyalog = Sub(f) f.Close()
        MyProject.Forms.Giris.Show()
        Ortam.Diyalog = Nothing
    End Sub

    <Fact>
    Public Sub Muhasebeci_raporu_ayin_satislarini_ve_tevkifatlilarini_yazar()
        Ortam.Calis(Sub()
                        OrnekBelgeler()
                        Dim rapor = MyProject.Forms.Rapor4
                        rapor.Show()
                        ' Rapor4 takes the month by its name, unlike FormBaBs, which takes "03".
                        rapor.AYLIK.Text = "MART"
                        rapor.EXCEL.PerformClick()
                        Dim satislar = Sayfa("MUHASEBECI.XLS")
                        ' Only March's invoices 1 and 2 are listed; April's invoice 3 is filtered
                        ' out.
                        Assert.Equal({"1", "2"}, satislar.Skip(1).Select(Function(r) r(0)).ToArray())
                        ' Column 4 of the first data row is the tax office, which comes from the
                        ' CARI row rather than from the invoice.
                        Assert.Equal("KADIKÖY", satislar(1)(4))
                        Dim tevkifatli = Sayfa("MUHASEBECI_TEVK.XLS")
                        ' Only invoice 2 carries a withholding value, so it alone reaches this
                        ' sheet.
                        Assert.Equal({"2"}, tevkifatli.Skip(1).Select(Function(r) r(0)).ToArray())
                    End Sub)
    End Sub

    <Fact>
    Public Sub Muhasebeci_ayrintili_rapor_odeme_tipine_gore_kdv_8_ve_18_matrahlarini_yazar()
        Ortam.Calis(Sub()
                        OrnekBelgeler()
                        Dim rapor = MyProject.Forms.Rapor4
                        rapor.Show()
                        rapor.AYLIK.Text = "MART"
                        rapor.EXCEL1.PerformClick()
                        Dim nakit = Sayfa("MUHASEBECI_NAKIT.XLS")
                        ' The sheet holds the header plus invoice 1; invoice 3 is also cash but
                        ' falls in April.
                        Assert.Equal(2, nakit.Count)
                        ' Columns 6 to 9 are the 8 % base 50 with its KDV 4, then the 18 % base
                        ' 100 with its KDV 18, all taken from invoice 1's two lines.
                        Assert.Equal({"1", "50", "4", "100", "18"}, {nakit(1)(0), nakit(1)(6), nakit(1)(7), nakit(1)(8), nakit(1)(9)})
                        Dim kart = Sayfa("MUHASEBECI_KKARTI.XLS")
                        Assert.Equal({"2"}, kart.Skip(1).Select(Function(r) r(0)).ToArray())
                        ' Only the header remains, because no March sales invoice has type 'CARİ
                        ' HESABA'. Invoice 7 has that type but is a purchase invoice.
                        Assert.Single(Sayfa("MUHASEBECI_CARI.XLS"))
                        Assert.Contains(Ortam.Mesajlar, Function(m) m.Contains("klasörüne oluşturuldu"))
                        ' EXCEL2 writes MUHASEBECI.XLS per invoice line: the header plus invoice
                        ' 1's two lines and invoice 2's one line.
                        rapor.EXCEL2.PerformClick()
                        Dim satirlar = Sayfa("MUHASEBECI.XLS")
                        Assert.Equal(4, satirlar.Count)
                        ' Invoice 1's 18 % line: 100 × 18 % = 18 in column 7.
                        Assert.Equal("18", satirlar.First(Function(r) r(0) = "1" AndAlso r(5) = "18")(7))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Aylik_kdv_raporu_belgeleri_aylara_gore_toplar()
        Ortam.Calis(Sub()
                        OrnekBelgeler()
                        Dim rapor = MyProject.Forms.AylıkKdvRaporu
                        rapor.Show()
                        Dim satis = CType(rapor.dg.DataSource, DataTable)
                        ' March sums invoices 1 and 2: 150 + 200 = 350, and KDV 22 + 36 = 58.
                        Assert.Equal(350.0, CDbl(satis.Select("BAy='03'")(0)("ToplaBToplam")))
                        Assert.Equal(58.0, CDbl(satis.Select("BAy='03'")(0)("ToplaBKDV")))
                        ' One grouped row per month: March and April.
                        Assert.Equal(2, satis.Rows.Count)
                        Assert.Equal(177.0, CDbl(CType(rapor.dg1.DataSource, DataTable).Rows(0)("ToplaBYekün")))
                        ' The slip's sum is compared to three decimals because 43.2 comes back as
                        ' a floating value.
                        Assert.Equal(43.2, CDbl(CType(rapor.dg11.DataSource, DataTable).Rows(0)("ToplaBYekün")), 3)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Yuklenen_kdv_listesi_ve_fatura_listeleri_excel_e_yazilir()
        Ortam.Calis(Sub()
                        OrnekBelgeler()
                        Dim liste = MyProject.Forms.Yuklenen_liste
                        liste.Show()
                        liste.PartNo.Text = "P1"
                        ' Each of the four buttons writes its own sheet, and all four are checked
                        ' below.
                        liste.EXCELRAPOR.PerformClick()
                        liste.FATURARAPOR.PerformClick()
                        liste.FATURARAPOROZET.PerformClick()
                        liste.Button1.PerformClick()
                        Dim kdv = Sayfa("YUKLENEN_KDV_LISTESI.XLS")
                        ' Dates are written with the dd.MM.yyyy pattern that Ortam sets on the UI
                        ' thread's culture, so the row is found by its date prefix.
                        Dim satir = kdv.First(Function(r) r(0).StartsWith("10.03.2026"))
                        Assert.Equal({"7", "ALFA LTD", "KADIKÖY", "DEFTER", "150", "27"}, {satir(1), satir(2), satir(3), satir(5), satir(8), satir(9)})
                        Assert.Contains(Sayfa("FATURA_LISTESI.XLS"), Function(r) r(0) = "DEFTER" AndAlso r(5) = "27")
                        ' 15 is invoice 7's quantity of DEFTER.
                        Assert.Contains(Sayfa("FATURAOZET_LISTESI.XLS"), Function(r) r(0) = "DEFTER" AndAlso r(1) = "15")
                        Assert.Contains(Sayfa("FATURAOZET_LISTESI_ENG.XLS"), Function(r) r(0) = "DEFTER" AndAlso r(8) = "P1")
                    End Sub)
    End Sub

    <Fact>
    Public Sub Form_ba_bs_ayin_cari_toplamlarini_listeler_ve_excel_e_yazar()
        Ortam.Calis(Sub()
                        OrnekBelgeler()
                        Dim form = MyProject.Forms.FormBaBs
                        form.Show()
                        form.ComboBox1.Text = "Form BS"
                        ' FormBaBs takes the month as its two-digit number.
                        form.AYLIK.Text = "03"
                        form.TARIHSUZ.PerformClick()
                        Dim bs = CType(form.dgsfaturalist.DataSource, DataTable)
                        Assert.Equal(1, bs.Rows.Count)
                        ' Invoices 1 and 2 of account C1 give a count of 2 and a total of 150 +
                        ' 200 = 350.
                        Assert.Equal({"C1", "2", "350"}, {bs.Rows(0)("BCariKodu").ToString, bs.Rows(0)("SayBBelgeNo").ToString, bs.Rows(0)("ToplaBToplam").ToString})
                        form.EXCEL.PerformClick()
                        Assert.Contains(Sayfa("FORMBS.XLS"), Function(r) r(1) = "C1" AndAlso r(4) = "350")
                        form.ComboBox1.Text = "Form BA"
                        form.TARIHSUZ.PerformClick()
                        ' The Form BA total is invoice 7's 150 alone; slip 8's 40 in the same
                        ' month is not part of it.
                        Assert.Equal("150", CType(form.dgsfaturalist.DataSource, DataTable).Rows(0)("ToplaBToplam").ToString)
                        form.EXCEL.PerformClick()
                        Assert.Contains(Sayfa("FORMBA.XLS"), Function(r) r(1) = "C1" AndAlso r(4) = "150")
                    End Sub)
    End Sub

    <Fact>
    Public Sub Gider_ozeti_ve_gider_raporu_toplari_gosterir()
        Ortam.Calis(Sub()
                        OrnekBelgeler()
                        ' The two KİRA payments must be summed: 500 + 250 = 750.
                        Ortam.Sorgu("INSERT INTO FIS_ODEME (İşlemTipi, TutarBorç, TutarAlacak) VALUES ('KİRA', 500, 0), ('KİRA', 250, 0), ('ELEKTRİK', 80, 0)")
                        Dim ozet = MyProject.Forms.giderozet
                        ozet.Show()
                        Dim dt = CType(ozet.dgcarilist.DataSource, DataTable)
                        Assert.Equal(750.0, CDbl(dt.Select("İşlemTipi='KİRA'")(0)("ToplaTutarBorç")))
                        ' KayıtSayısı counts grouped rows here (KİRA and ELEKTRİK), not payments.
                        Assert.Equal("2", ozet.KayıtSayısı.Text)

                        GirisYuklu()
                        Dim rapor = MyProject.Forms.Rapor6
                        rapor.Show()
                        Assert.Equal("2", rapor.KayıtSayısı.Text)
                        ' 177 + 43.2 = 220.2, so the expense report adds purchase invoice 7 and
                        ' slip 8 together.
                        Assert.Equal(220.2, CDbl(rapor.BYekün.Text), 3)
                        ' From 15 March only slip 8 (20 March) remains, because invoice 7 (10
                        ' March) drops out.
                        rapor.Tarih1.Value = New Date(2026, 3, 15)
                        rapor.LISTELE.PerformClick()
                        Assert.Equal("1", rapor.KayıtSayısı.Text)
                        rapor.EXCEL.PerformClick()
                        ' The slip's number 8 is expected somewhere in the remaining row.
                        Assert.Contains(Sayfa("GIDER_RAPORU.XLS"), Function(r) r.Contains("8"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Efatura_menusu_efatura_listesini_acar_ve_excel_e_yazar()
        Ortam.Calis(Sub()
                        OrnekBelgeler()
                        ' The list takes the working year's invoices: the year of the sample invoices.
                        Ortam.Sorgu("UPDATE PARAMETRELER SET ÇalışmaYılı='2026'")
                        GirisYuklu()
                        ' The count is captured inside the handler, because the form is closed
                        ' before ShowDialog returns.
                        Dim kayitSayisi As String = Nothing
                        ' The handler runs twice. First the menu clicks EFATURAYONETIMI, which
                        ' opens EFaturaYönetimi modally. The timer then hands that form to this
                        ' same handler while the menu's click is still running. Each branch ends
                        ' in Close so both modal loops return.
                        Ortam.Diyalog = Sub(f)
                                            If TypeOf f Is AKTAR.EFaturaYönetimi Then
                                                Dim yonetim = CType(f, AKTAR.EFaturaYönetimi)
                                                kayitSayisi = yonetim.KayıtSayısı.Text
                                                yonetim.EXCEL.PerformClick()
                                                yonetim.Button1.PerformClick()
                                            ElseIf TypeOf f Is AKTAR.EfaturaMenu Then
                                                CType(f, AKTAR.EfaturaMenu).EFATURAYONETIMI.PerformClick()
                                            End If
                                            f.Close()
                                        End Sub
                        ' Giris's EFATURA button is hidden (the module needs its own licence): the menu
                        ' is opened as its handler opens it.
                        MyProject.Forms.EfaturaMenu.ShowDialog()
                        ' 4 is the number of invoice lines of invoices 1 to 3 (2 + 1 + 1), so the
                        ' list has one row per line.
                        Assert.Equal("4", kayitSayisi)
                        Dim efatura = Sayfa("EFATURA.XLS")
                        ' The sheet holds the header plus those four lines.
                        Assert.Equal(5, efatura.Count)
                        ' r(2) is the tax number taken from CARI, and r(17) is the stock name of
                        ' invoice 1's first line.
                        Assert.Contains(efatura, Function(r) r(0) = "1" AndAlso r(2) = "1234567890" AndAlso r(17) = "KALEM")
                        ' The portal link starts explorer, which notes the address when it runs.
                        Dim acilanlar = Path.Combine(Ortam.Klasor, "acilanlar.log")
                        ' The loop polls up to 60 times at 50 ms each, about three seconds,
                        ' because the log is written by a separate process after it starts.
                        For i = 1 To 60
                            If File.ReadAllText(acilanlar).Contains("portaltest") Then Exit For
                            Ortam.Bekle(50)
                        Next
                        Assert.Contains("portaltest", File.ReadAllText(acilanlar))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Entegre_ekrani_siparis_listesini_yukler_ve_yeniden_yuklemeyi_sorar()
        Ortam.Calis(Sub()
                        Dim dosya = Path.Combine(Ortam.Klasor, "siparis.csv")
                        ' The file is semicolon-separated with vbLf line ends: a header plus two
                        ' orders.
                        File.WriteAllText(dosya, "SiparişNo;Ürün;Adet" & vbLf & "101;GÜL BUKETİ;1" & vbLf & "102;ORKİDE;2" & vbLf)
                        GirisYuklu()
                        ' The screen must be open after the click; it stays Visible, which a form
                        ' closed as a modal would not be.
                        MyProject.Forms.Giris.ENTEGRE_CICEK.PerformClick()
                        Dim ekran = MyProject.Forms.Entegre_CicekSepeti
                        Assert.True(ekran.Visible)
                        ekran.Dosya.Text = dosya
                        ekran.YUKLE.PerformClick()
                        Assert.Equal("2", ekran.KayıtSayısı.Text)
                        ' Loading again over a filled list asks a question. The answer No keeps
                        ' the old two rows even though the file now holds one.
                        Ortam.Cevap = DialogResult.No
                        File.WriteAllText(dosya, "SiparişNo;Ürün;Adet" & vbLf & "103;LALE;3" & vbLf)
                        ekran.YUKLE.PerformClick()
                        Assert.Equal("2", ekran.KayıtSayısı.Text)
                        Ortam.Cevap = DialogResult.Yes
                        ' With Yes the list is replaced by the single new order.
                        ekran.YUKLE.PerformClick()
                        Assert.Equal("1", ekran.KayıtSayısı.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Aylik_kdv_raporu_satirlari_hucre_yazisina_yeter()
        Ortam.Calis(Sub()
                        OrnekBelgeler()
                        ' A March sales slip is added so the four grids below, dg22 included, each
                        ' have a first row to measure. Rows(0) would throw on an empty grid.
                        Ortam.Sorgu("INSERT INTO SFISB (BBelgeNo, BAy, BToplam, BKDV, BYekün) VALUES (9, '03', 10, 1.8, 11.8)")
                        GirisYuklu()
                        MyProject.Forms.Giris.AylıkKDVRaporuToolStripMenuItem.PerformClick()
                        Dim rapor = MyProject.Forms.AylıkKdvRaporu
                        ' Mono draws a cell's text only where the row holds the text's height and
                        ' 4 px (the border and the text's padding).
                        For Each g In {rapor.dg, rapor.dg1, rapor.dg11, rapor.dg22}
                            Assert.All(g.Rows(0).Cells.Cast(Of DataGridViewCell), Sub(c) Assert.True(c.OwningRow.Height >= c.PreferredSize.Height + 4, g.Name))
                        Next
                    End Sub)
    End Sub

    <Fact>
    Public Sub Cari_bakiye_raporu_normal_cizgili_boyutta_filtreli_onizlenir()
        Ortam.Calis(Sub()
                        OrnekBelgeler()
                        Ortam.Sorgu("INSERT INTO FIS_CARI (FişNo, Tarih, CariKodu, Borç, Alacak) VALUES (1, '2026-03-07 00:00:00', 'C1', 172, 0)")
                        GirisYuklu()
                        MyProject.Forms.Giris.CariBakiyeRaporuToolStripMenuItem.PerformClick()
                        Dim r = MyProject.Forms.Rapor1
                        ' The range covers all of 2026, so the 7 March entry is included.
                        r.Tarih1.Value = New Date(2026, 1, 1) : r.Tarih2.Value = New Date(2026, 12, 31)
                        r.CariKodu1.Text = "C1" : r.CariKodu2.Text = "C1"
                        r.BOYUT.Text = "NORMAL-ÇİZGİLİ"
                        Dim sayfa = 0
                        ' Pages are counted as PrintDocument2 prints them.
                        AddHandler r.PrintDocument2.PrintPage, Sub(s, e) sayfa += 1
                        CariTestleri.YaziciOnayla()
                        r.FYAZDIR.PerformClick()
                        ' No message box may appear during printing.
                        Assert.Empty(Ortam.Mesajlar)
                        Assert.True(sayfa >= 1)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Cari_bakiye_raporu_sayfaya_sigmayan_carileri_sonraki_sayfaya_yazar()
        Ortam.Calis(Sub()
                        ' This creates accounts K1 to K50, each with one debit of 100. The ?
                        ' parameters are bound in the order given.
                        For n = 1 To 50
                            Ortam.Sorgu("INSERT INTO CARI (CariKodu, İsim1) VALUES (?, 'CARI')", "K" & n)
                            Ortam.Sorgu("INSERT INTO FIS_CARI (FişNo, Tarih, CariKodu, Borç, Alacak) VALUES (?, '2026-03-07 00:00:00', ?, 100, 0)", n, "K" & n)
                        Next
                        GirisYuklu()
                        MyProject.Forms.Giris.CariBakiyeRaporuToolStripMenuItem.PerformClick()
                        Dim r = MyProject.Forms.Rapor1
                        r.BOYUT.Text = "NORMAL-ÇİZGİLİ"
                        ' PreviewPrintController keeps rendered pages in memory, and
                        ' GetPreviewPageInfo returns one entry per page.
                        Dim onizleme As New Drawing.Printing.PreviewPrintController
                        r.PrintDocument1.PrintController = onizleme
                        r.PrintDocument1.Print()
                        ' Fifty accounts at NORMAL-ÇİZGİLİ size overflow the first page, and the
                        ' rest must fit on exactly one more.
                        Assert.Equal(2, onizleme.GetPreviewPageInfo().Length)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Cari_bakiye_raporlari_yuz_binlik_tutari_kurusuyla_yazar()
        Ortam.Calis(Sub()
                        OrnekBelgeler()
                        Ortam.Sorgu("INSERT INTO FIS_CARI (FişNo, Tarih, CariKodu, Borç, Alacak) VALUES (1, '2026-03-07 00:00:00', 'C1', 123456.78, 0)")
                        GirisYuklu()
                        MyProject.Forms.Giris.CariBakiyeRaporuToolStripMenuItem.PerformClick()
                        Dim r = MyProject.Forms.Rapor1
                        r.Tarih1.Value = New Date(2026, 1, 1) : r.Tarih2.Value = New Date(2026, 12, 31)
                        r.CariKodu1.Text = "C1" : r.CariKodu2.Text = "C1"
                        ' Single precision printed both amounts, and the totals, alike.
                        Dim once1 = CariTestleri.Resim(r.PrintDocument1, 0, 40)
                        Dim once2 = CariTestleri.Resim(r.PrintDocument2, 0, 50)
                        ' Only 0.02 changes, so the images can differ only if amounts and totals
                        ' are printed to the cent.
                        Ortam.Sorgu("UPDATE FIS_CARI SET Borç = 123456.8")
                        Assert.NotEqual(once1, CariTestleri.Resim(r.PrintDocument1, 0, 40))
                        Assert.NotEqual(once2, CariTestleri.Resim(r.PrintDocument2, 0, 50))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Cari_hesap_detay_raporu_yuz_binlik_tutari_kurusuyla_yazar()
        Ortam.Calis(Sub()
                        OrnekBelgeler()
                        Ortam.Sorgu("INSERT INTO FIS_CARI (FişNo, Tarih, CariKodu, BelgeNo, Açıklama, Borç, Alacak) VALUES (1, '2026-03-07 00:00:00', 'C1', '1', 'SATIŞ', 150000.01, 0)")
                        Ortam.Sorgu("INSERT INTO FIS_STOK (FişNo, Tarih, StokKodu, StokAdı, BelgeNo, CariKodu, Giren, Çıkan, Tutar) VALUES (1, '2026-03-07 00:00:00', 'S2', 'DEFTER', '1', 'C1', 0, 1, 150000.01)")
                        GirisYuklu()
                        MyProject.Forms.Giris.CariHesapAyrıntToolStripMenuItem.PerformClick()
                        Dim r = MyProject.Forms.Rapor5
                        r.CariKodu.Text = "C1" : r.Cariİsmi.Text = "ALFA LTD"
                        r.Tarih11.Value = New Date(2026, 1, 1) : r.Tarih22.Value = New Date(2026, 12, 31)
                        ' Below the printing time: the entry's debit and balance, the stock line's
                        ' price and amount, and the totals.
                        Dim once = CariTestleri.Resim(r.PrintDocument1, 0, 40)
                        ' This is a one-cent change on an amount that needs eight significant
                        ' digits.
                        Ortam.Sorgu("UPDATE FIS_CARI SET Borç = 150000.02")
                        Ortam.Sorgu("UPDATE FIS_STOK SET Tutar = 150000.02")
                        ' Both the ledger entry and the stock line changed, so their printed
                        ' values must move with them.
                        Assert.NotEqual(once, CariTestleri.Resim(r.PrintDocument1, 0, 40))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Cari_hesap_detay_raporu_alacagi_bos_hareketi_sifir_sayar()
        Ortam.Calis(Sub()
                        OrnekBelgeler()
                        ' An entry whose credit was left empty, as in the balance reports' case.
                        Ortam.Sorgu("INSERT INTO FIS_CARI (FişNo, Tarih, CariKodu, BelgeNo, Açıklama, Borç, Alacak) VALUES (1, '2026-03-07 00:00:00', 'C1', '1', 'SATIŞ', 172, NULL)")
                        GirisYuklu()
                        MyProject.Forms.Giris.CariHesapAyrıntToolStripMenuItem.PerformClick()
                        Dim r = MyProject.Forms.Rapor5
                        r.CariKodu.Text = "C1" : r.Cariİsmi.Text = "ALFA LTD"
                        r.Tarih11.Value = New Date(2026, 1, 1) : r.Tarih22.Value = New Date(2026, 12, 31)
                        ' The image is taken while the entry's credit is NULL.
                        Dim bos = CariTestleri.Resim(r.PrintDocument1, 0, 40)
                        Ortam.Sorgu("UPDATE FIS_CARI SET Alacak = 0")
                        ' The image must match the one with credit 0, so a NULL credit counts as
                        ' zero.
                        Assert.Equal(CariTestleri.Resim(r.PrintDocument1, 0, 40), bos)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Cari_bakiye_raporlari_alacagi_bos_hareketleri_sifir_sayar()
        Ortam.Calis(Sub()
                        OrnekBelgeler()
                        ' An entry whose credit was left empty: the account's credit sum is null.
                        Ortam.Sorgu("INSERT INTO FIS_CARI (FişNo, Tarih, CariKodu, Borç, Alacak) VALUES (1, '2026-03-07 00:00:00', 'C1', 172, NULL)")
                        GirisYuklu()
                        MyProject.Forms.Giris.CariBakiyeRaporuToolStripMenuItem.PerformClick()
                        Dim r = MyProject.Forms.Rapor1
                        r.Tarih1.Value = New Date(2026, 1, 1) : r.Tarih2.Value = New Date(2026, 12, 31)
                        r.CariKodu1.Text = "C1" : r.CariKodu2.Text = "C1"
                        ' Both balance documents are drawn while the account's credit sum is null.
                        Dim bos1 = CariTestleri.Resim(r.PrintDocument1, 0, 40)
                        Dim bos2 = CariTestleri.Resim(r.PrintDocument2, 0, 50)
                        Ortam.Sorgu("UPDATE FIS_CARI SET Alacak = 0")
                        Assert.Equal(CariTestleri.Resim(r.PrintDocument1, 0, 40), bos1)
                        ' Each document must draw the same as with a zero credit.
                        Assert.Equal(CariTestleri.Resim(r.PrintDocument2, 0, 50), bos2)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Efatura_listesi_ve_excel_i_calisma_yilinin_faturalarini_alir()
        Ortam.Calis(Sub()
                        OrnekBelgeler()
                        Ortam.Sorgu("UPDATE PARAMETRELER SET ÇalışmaYılı='2026'")
                        ' An invoice of the year before, with its line.
                        Ortam.Sorgu("INSERT INTO SFATURAB (BBelgeNo, BTipi, BCariKodu, BÜnvan, BAy, BGün, BTarih, BToplam, BKDV, BYekün) VALUES " &
                                    "(4, 'NAKİT', 'C1', 'ALFA LTD', '12', '31', '2025-12-31 00:00:00', 100, 18, 118)")
                        Ortam.Sorgu("INSERT INTO SFATURAH (HBelgeNo, HStokKodu, HStokAdı, HKdvOranı, HBirim, HMiktar, HFiyat, HTutar, HSatırNo) VALUES " &
                                    "(4, 'S2', 'DEFTER', '18', 'ADET', 10, 10, 100, 1)")
                        GirisYuklu()
                        Dim kayitSayisi As String = Nothing
                        Ortam.Diyalog = Sub(f)
                                            If TypeOf f Is AKTAR.EFaturaYönetimi Then
                                                Dim yonetim = CType(f, AKTAR.EFaturaYönetimi)
                                                kayitSayisi = yonetim.KayıtSayısı.Text
                                                yonetim.EXCEL.PerformClick()
                                            ElseIf TypeOf f Is AKTAR.EfaturaMenu Then
                                                CType(f, AKTAR.EfaturaMenu).EFATURAYONETIMI.PerformClick()
                                            End If
                                            f.Close()
                                        End Sub
                        MyProject.Forms.EfaturaMenu.ShowDialog()
                        ' The count stays 4, because invoice 4 of 2025 and its line fall outside
                        ' working year 2026.
                        Assert.Equal("4", kayitSayisi)
                        Dim efatura = Sayfa("EFATURA.XLS")
                        Assert.Equal(5, efatura.Count)
                        ' No row carries invoice number 4.
                        Assert.DoesNotContain(efatura, Function(r) r(0) = "4")
                    End Sub)
    End Sub
End Class
