' Stock cards, barcode, stock picture, stock slips, stock count (Sayım) and the stock
' reports (rapor3, StokAnaliz, GelirTablosu, Fiyatgor), driven through the program's own forms.
Imports System.IO
Imports System.Reflection
Imports System.Drawing.Printing

''' <summary>
''' Tests the stock screens end to end by driving the program's own forms through their My.Forms
''' default instances. Seed rows are written straight into DATA.mdb over SQLite, buttons are pressed
''' with PerformClick, and events that need a real key, mouse click or focus change are raised
''' through the controls' protected On... methods by reflection. Modal forms are answered by a
''' handler placed in Ortam.Diyalog, which usually hands the form to Sonra so the steps run once the
''' form is up and the form is closed afterwards. Because a closed form stays the default instance,
''' tests set a default instance to Nothing before reopening it whenever they need a fresh one.
''' Results are checked through SQL queries, the grids' formatted text, the messages gathered in
''' Ortam.Mesajlar, exported files and the pixels of print previews.
''' </summary>
Public Class StokTestleri

    ' ---- helpers -------------------------------------------------------------------------------

    ''' Raises a control's event as the user's action does (its protected On... method), for events
    ''' a test cannot cause with PerformClick (key presses, leaving a field, grid double-clicks).
    Private Shared Sub Olay(c As Object, yontem As String, e As EventArgs)
        ' Looks up the handler by name and by the exact runtime type of the event args, so
        ' EventArgs.Empty finds OnClick(EventArgs) and a KeyEventArgs finds
        ' OnKeyDown(KeyEventArgs). Protected methods inherited from the control's base classes are
        ' found as well. If nothing matches, GetMethod returns Nothing and the Invoke call fails
        ' with a NullReferenceException, so a misspelt method name shows up as a test error rather
        ' than a silent no-op.
        c.GetType().GetMethod(yontem, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>
    ''' Raises only KeyDown with Keys.Enter, the key the screens use to look up a typed code or
    ''' document number. KeyPress and KeyUp are not raised, so handlers that listen only to those
    ''' events do not run.
    ''' </summary>
    Private Shared Sub Enter(c As Control)
        Olay(c, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>
    ''' The event always reports column 1, whatever column kolon was searched. The row comes from
    ''' Satir, so a value missing from the grid throws before any handler runs.
    ''' </summary>
    Private Shared Sub CiftTikla(g As DataGridView, kolon As Integer, deger As String)
        Olay(g, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, Satir(g, kolon, deger)))
    End Sub

    ''' <summary>
    ''' Returns the index of the first row whose cell in column kolon reads exactly deger after
    ''' CStr, so later duplicates are never reached. When nothing matches it throws, so a test fails
    ''' at the lookup instead of clicking the wrong row.
    ''' </summary>
    Private Shared Function Satir(g As DataGridView, kolon As Integer, deger As String) As Integer
        For i = 0 To g.Rows.Count - 1
            If CStr(g.Item(kolon, i).Value) = deger Then Return i
        Next
        Throw New Exception(deger & " not in the grid")
    End Function

    ''' Runs what a modal form's user does once the form is up (after the helper's timer tick).
    Private Shared Sub Sonra(f As Form, a As Action)
        ' BeginInvoke queues the action on the form's message loop, so it runs only once the
        ' dialog is pumping messages. Run directly, it would act before the form is up. Because
        ' Sonra returns at once, the dialog handler that calls it does not block the code that
        ' opens the dialog.
        f.BeginInvoke(New Action(Sub()
                                     Try
                                         a()
                                     Finally
                                         ' Closing in Finally ends the modal loop even when the
                                         ' action throws or leaves the form open, for example when
                                         ' it fills fields but presses no close button; without it
                                         ' the call that opened the dialog would never return. The
                                         ' Visible check skips forms the action has already
                                         ' closed.
                                         If f.Visible Then f.Close()
                                     End Try
                                 End Sub))
    End Sub

    ''' Writes rows a job needs but does not itself enter straight into DATA.mdb.
    Private Shared Sub Calistir(sql As String)
        ' Opens a SQLite connection on DATA.mdb under Ortam.Klasor and disposes it after each
        ' statement, so every call stands on its own and no connection stays open while the forms
        ' read the same file.
        Using b As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(Ortam.Klasor, "DATA.mdb"))
            b.Open()
            Call New Mono.Data.Sqlite.SqliteCommand(sql, b).ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Sub IkiKart()
        ' Inserts by position, so the values must follow the STOK table's column order. As the
        ' other tests read them back, the eighth to eleventh values are Fiyat1 to Fiyat4 (S0001:
        ' 12,5 / 0 / 15 / 0) and the last is Barkodu. One of the '-' columns is GrupKodu, which
        ' Hareketler changes for S0001.
        Calistir("insert into STOK values ('S0001','-','-','KALEM','Ad','18','Dahil',12.5,0,15,0,'8690000000017'), " &
                 "('S0002','-','-','SİLGİ','Ad','08','Hariç',3,0,4,0,'8690000000024')")
    End Sub

    ''' The two cards' movements as the documents write them: a purchase, two sales, a stock slip.
    Private Shared Sub Hareketler()
        ' Worked stock from these rows: S0001 takes 20 in and 8 out, leaving 12; S0002 sells 5 and
        ' gets 30 from the slip, leaving 25. Kdvli follows each card's VAT rate, so 96 × 1,18 =
        ' 113,28 and 20 × 1,08 = 21,6.
        IkiKart()
        ' Puts S0001 in group 153 while S0002 keeps '-', which gives the income table two groups
        ' to sum.
        Calistir("update STOK set GrupKodu = '153' where StokKodu = 'S0001'")
        ' Two accounts: T0001 on the purchase and M0001 on both sales, so the reports can filter
        ' movements by account.
        Calistir("insert into CARI (CariKodu, İsim1, UygulanacakFiyat) values ('T0001', 'TEDARİKÇİ A.Ş.', 'Fiyat3'), ('M0001', 'MÜŞTERİ LTD.', 'Fiyat1')")
        ' The stock slip's FişNo 90001 is the base for the next slip number, which later tests
        ' expect to be 90002. The invoice rows use their document numbers 1 to 3 as FişNo.
        Calistir("insert into FIS_STOK (FişNo, Tarih, StokKodu, StokAdı, Açıklama, BelgeTürü, BelgeNo, CariKodu, Giren, Çıkan, Tutar, Kdvli) values " &
                 "(1, '2026-03-01 00:00:00', 'S0001', 'KALEM', 'alış', 'AFATURA', '1', 'T0001', 20, 0, 100, 118), " &
                 "(2, '2026-03-05 00:00:00', 'S0001', 'KALEM', 'satış', 'SFATURA', '2', 'M0001', 0, 8, 96, 113.28), " &
                 "(3, '2026-03-06 00:00:00', 'S0002', 'SİLGİ', 'satış', 'SFATURA', '3', 'M0001', 0, 5, 20, 21.6), " &
                 "(90001, '2026-03-07 00:00:00', 'S0002', 'SİLGİ', 'Stok Fişi', 'StokFişi', '', '', 30, 0, 0, 0)")
    End Sub

    ''' Giris up (its Login closed), as every screen finds it: FStokFisWin reads the year from it.
    Private Shared Sub GirisAcik()
        ' Any form shown modally while Giris loads is closed at once with nothing entered.
        Ortam.Diyalog = Sub(f) f.Close()
        AKTAR.My.MyProject.Forms.Giris.Show()
        ' Gives Giris time to finish showing before the test uses its menu or another screen reads
        ' from it.
        Ortam.Bekle(200)
    End Sub

    ''' <summary>
    ''' Each row becomes its cells' FormattedValue joined by ';'. Assertions therefore compare the
    ''' text the grid shows, with its number and date formatting such as '20,00' or '01.03.2026'. An
    ''' empty cell leaves an empty field between two separators.
    ''' </summary>
    Private Shared Function Satirlar(g As DataGridView) As List(Of String)
        Return Enumerable.Range(0, g.Rows.Count).Select(
            Function(i) String.Join(";", Enumerable.Range(0, g.Columns.Count).Select(Function(k) CStr(g.Item(k, i).FormattedValue)))).ToList()
    End Function

    ''' <summary>
    ''' Prepends Ortam.Klasor to the given parts, so paths such as RAPOR and STOK.XLS resolve under
    ''' that folder rather than the current directory.
    ''' </summary>
    Private Shared Function Dosya(ParamArray yol() As String) As String
        Return Path.Combine({Ortam.Klasor}.Concat(yol).ToArray())
    End Function

    ' ---- stock cards ----------------------------------------------------------------------------

    <Fact>
    Public Sub Stok_kartlari_listeden_eklenir_ve_ad_kod_barkodla_aranir()
        Ortam.Calis(Sub()
                        Dim liste = AKTAR.My.MyProject.Forms.StokListe
                        liste.Show()
                        Dim acilan As New List(Of String)
                        ' Each entry holds the name, Fiyat1 typed with a decimal comma, and the
                        ' barcode. Both cards are saved with KDV 18, so here SİLGİ is stored with
                        ' '18', unlike IkiKart's '08'.
                        For Each k In {({"KALEM MAVİ", "12,5", "8690000000017"}), ({"SİLGİ", "3", "8690000000024"})}
                            Ortam.Diyalog = Sub(f) Sonra(f, Sub()
                                                                Dim s = CType(f, AKTAR.StokEkle)
                                                                ' Records the code the form opens with, before
                                                                ' anything is typed.
                                                                acilan.Add(s.StokKodu.Text)
                                                                ' On the second card the form opens with the highest
                                                                ' code already used, S0001, so + is pressed and the
                                                                ' card is saved as S0002 rather than under the code
                                                                ' that is already taken.
                                                                If acilan.Count = 2 Then s.kodup.PerformClick()
                                                                s.Stokİsmi.Text = k(0)
                                                                s.Birim.Text = "Ad"
                                                                s.KDVOranı.Text = "18"
                                                                s.KDVTipi.Text = "Dahil"
                                                                s.Fiyat1.Text = k(1)
                                                                s.Barkodu.Text = k(2)
                                                                ' KAYDET writes the card and KAPAT closes the form,
                                                                ' which ends the modal loop before Sonra's own close
                                                                ' check runs.
                                                                s.KAYDET.PerformClick()
                                                                s.KAPAT.PerformClick()
                                                            End Sub)
                            liste.EKLE.PerformClick()
                            ' A closed dialog stays the default instance, and the helper hands each form
                            ' over once: the next open gets a fresh one.
                            AKTAR.My.MyProject.Forms.StokEkle = Nothing
                            ' Reads the default StokListe instance again, so the next pass and the
                            ' checks below use whatever instance the property now returns.
                            liste = AKTAR.My.MyProject.Forms.StokListe
                        Next
                        ' An empty table starts at S0001; then the highest code comes, and + steps it.
                        Assert.Equal({"S0001", "S0001"}, acilan)
                        Dim t = Ortam.Sorgu("select StokKodu, Stokİsmi, Birim, KDVOranı, KDVTipi, Fiyat1, Barkodu from STOK order by StokKodu")
                        ' The typed '12,5' comes back as the number 12.5, so the field was read
                        ' with a decimal comma.
                        Assert.Equal({"S0001", "KALEM MAVİ", "Ad", "18", "Dahil", 12.5, "8690000000017"}, t.Rows(0).ItemArray)
                        Assert.Equal({"S0002", "SİLGİ", "Ad", "18", "Dahil", 3.0, "8690000000024"}, t.Rows(1).ItemArray)
                        Assert.True(liste.Visible)
                        ' KayıtSayısı counts both saved cards, which shows the list refreshed
                        ' after the dialogs closed.
                        Assert.Equal("2", liste.KayıtSayısı.Text)
                        ' Typing in a filter box refilters the grid at once, and lower-case 'sil'
                        ' still finds SİLGİ.
                        liste.Stokİsmi.Text = "sil"
                        Assert.Equal({"S0002"}, Satirlar(liste.dgstoklist).Select(Function(r) r.Split(";"c)(0)))
                        ' Each filter box is cleared before the next one is tried, so each check
                        ' sees a single filter.
                        liste.Stokİsmi.Text = ""
                        liste.StokKodu.Text = "S0001"
                        Assert.Equal({"S0001"}, Satirlar(liste.dgstoklist).Select(Function(r) r.Split(";"c)(0)))
                        liste.StokKodu.Text = ""
                        ' These twelve digits begin S0002's barcode but not S0001's (…017), so a
                        ' partial barcode is enough to find the card.
                        liste.Barkodu.Text = "869000000002"
                        Assert.Equal({"S0002"}, Satirlar(liste.dgstoklist).Select(Function(r) r.Split(";"c)(0)))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Stok_kodu_arti_tek_harfli_kodda_ilk_numarayi_verir()
        Ortam.Calis(Sub()
                        Dim s = AKTAR.My.MyProject.Forms.StokEkle
                        s.Show()
                        ' With only a letter in the code box, + gives that letter followed by
                        ' 0001.
                        s.StokKodu.Text = "S"
                        s.kodup.PerformClick()
                        Assert.Equal("S0001", s.StokKodu.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Stok_karti_listeden_acilir_degistirilir_ve_silinir()
        Ortam.Calis(Sub()
                        IkiKart()
                        Dim liste = AKTAR.My.MyProject.Forms.StokListe
                        liste.Show()
                        Dim yuklenen = ""
                        Ortam.Diyalog = Sub(f) Sonra(f, Sub()
                                                            Dim s = CType(f, AKTAR.StokEkle)
                                                            ' Captures what double-clicking a row loads into the
                                                            ' card: both prices as text (Fiyat1 12,5 and Fiyat3
                                                            ' 15) and a picture path built from the code under
                                                            ' RESIM.
                                                            yuklenen = String.Join("|", s.StokKodu.Text, s.Stokİsmi.Text, s.Birim.Text, s.KDVOranı.Text, s.KDVTipi.Text, s.Fiyat1.Text, s.Fiyat3.Text, s.Barkodu.Text, s.Resim.ImageLocation)
                                                            s.Stokİsmi.Text = "KALEM KIRMIZI"
                                                            s.KDVOranı.Text = "08"
                                                            s.Fiyat2.Text = "11,25"
                                                            ' DEĞİŞTİR updates the existing row: the name, the
                                                            ' KDV text '08' and Fiyat2 change, while Fiyat1
                                                            ' keeps 12.5, as the check below shows.
                                                            s.DEĞİŞTİR.PerformClick()
                                                            s.KAPAT.PerformClick()
                                                        End Sub)
                        CiftTikla(liste.dgstoklist, 0, "S0001")
                        ' Clears the default instance so that the next double-click opens a fresh
                        ' card form instead of the closed one.
                        AKTAR.My.MyProject.Forms.StokEkle = Nothing
                        Assert.Equal("S0001|KALEM|Ad|18|Dahil|12,5|15|8690000000017|" & Ortam.Klasor & "\RESIM\S0001.JPG", yuklenen)
                        Assert.Equal({"KALEM KIRMIZI", "08", 12.5, 11.25}, Ortam.Sorgu("select Stokİsmi, KDVOranı, Fiyat1, Fiyat2 from STOK where StokKodu='S0001'").Rows(0).ItemArray)

                        liste = AKTAR.My.MyProject.Forms.StokListe
                        ' The second card is opened and SİL pressed. The confirmation text is
                        ' recorded and, as the row count shows, answered yes, so S0002 is removed.
                        Ortam.Diyalog = Sub(f) Sonra(f, Sub() CType(f, AKTAR.StokEkle).SİL.PerformClick())
                        CiftTikla(liste.dgstoklist, 0, "S0002")
                        AKTAR.My.MyProject.Forms.StokEkle = Nothing
                        Assert.Contains("Tekrar: Silme işlemi yapılsın mı?", Ortam.Mesajlar)
                        Assert.Equal({"S0001"}, Ortam.Sorgu("select StokKodu from STOK").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
                        ' Read from the default instance again: after the delete, the list shows
                        ' one record.
                        Assert.Equal("1", AKTAR.My.MyProject.Forms.StokListe.KayıtSayısı.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Stok_listesi_kalan_miktarla_Excele_aktarilir()
        Ortam.Calis(Sub()
                        Hareketler()
                        ' Removes an earlier log so that the wait below succeeds only on a line
                        ' written after this export.
                        If File.Exists(Dosya("acilanlar.log")) Then File.Delete(Dosya("acilanlar.log"))
                        Dim liste = AKTAR.My.MyProject.Forms.StokListe
                        liste.Show()
                        liste.EXCEL.PerformClick()
                        ' The export is tab-separated text: a header, then one row per card, with
                        ' Kalan worked out from FIS_STOK (S0002: 30 − 5 = 25, S0001: 20 − 8 = 12)
                        ' and prices written with a decimal comma.
                        Dim satirlar = File.ReadAllLines(Dosya("RAPOR", "STOK.XLS"))
                        Assert.Equal("StokKodu	Stokİsmi	Birim	KDVOranı	Fiyat1	Fiyat2	Fiyat3	Fiyat4	Kalan", satirlar(0))
                        Assert.Equal("S0002	SİLGİ	Ad	08	3	0	4	0	25", satirlar(1))
                        Assert.Equal("S0001	KALEM	Ad	18	12,5	0	15	0	12", satirlar(2))
                        ' excel.exe (the stand-in) runs on its own: wait for its line.
                        For i = 1 To 40
                            If File.Exists(Dosya("acilanlar.log")) Then Exit For
                            Ortam.Bekle(50)
                        Next
                        ' The last log line names STOK.XLS, so EXCEL opened the file it had just
                        ' written.
                        Assert.EndsWith("STOK.XLS", File.ReadAllLines(Dosya("acilanlar.log")).Last())
                    End Sub)
    End Sub

    ' ---- barcode --------------------------------------------------------------------------------

    <Fact>
    Public Sub Barkod_Code128_olarak_cizilir_ve_etiketi_onizlenir()
        Ortam.Calis(Sub()
                        Dim s = AKTAR.My.MyProject.Forms.StokEkle
                        ' The code and barcode are set before Show; the decode below shows the
                        ' barcode was still there when the label was drawn.
                        s.StokKodu.Text = "S0001"
                        s.Barkodu.Text = "8690000000017"
                        s.Show()
                        Dim onizleme As PrintPreviewDialog = Nothing
                        ' Printing the label opens two modal forms. The print preview is kept for
                        ' the checks below and closed by Sonra after a short wait; the print
                        ' dialog is answered OK.
                        Ortam.Diyalog = Sub(f)
                                            If TypeOf f Is PrintPreviewDialog Then
                                                onizleme = CType(f, PrintPreviewDialog)
                                                Sonra(f, Sub() Ortam.Bekle(100))
                                            Else
                                                Sonra(f, Sub() f.DialogResult = DialogResult.OK) ' the print dialog
                                            End If
                                        End Sub
                        s.barkodetiket.PerformClick()
                        ' Decodes the image the form drew into barkodgoster. Getting the same 13
                        ' digits back as CODE_128 shows the bars encode the whole barcode in that
                        ' symbology.
                        Dim okunan = New ZXing.BarcodeReader().Decode(CType(s.barkodgoster.Image, Drawing.Bitmap))
                        Assert.Equal("8690000000017", okunan.Text)
                        Assert.Equal(ZXing.BarcodeFormat.CODE_128, okunan.BarcodeFormat)
                        Assert.NotNull(onizleme)
                        ' The preview shows the form's own PrintDocument1, the document that
                        ' prints the label.
                        Assert.Same(s.PrintDocument1, onizleme.Document)
                    End Sub)
    End Sub

    ' ---- stock picture --------------------------------------------------------------------------

    <Fact>
    Public Sub Taranan_resim_RESIM_klasorune_yazilir_buyutulur_ve_kartta_gorunur()
        Ortam.Calis(Sub()
                        Dim yol = Dosya("RESIM", "S0007.JPG")
                        ' Deletes the file first, so File.Exists below shows that this run wrote
                        ' it.
                        If File.Exists(yol) Then File.Delete(yol)
                        Dim s = AKTAR.My.MyProject.Forms.StokEkle
                        s.StokKodu.Text = "S0007"
                        s.Show()
                        Dim olculer As New List(Of Drawing.Size)
                        Ortam.Diyalog = Sub(f) Sonra(f, Sub()
                                                            Dim r = CType(f, AKTAR.StokResim)
                                                            ' Tarayıcı and then Yukle bring an image into
                                                            ' StokResim; its first size, 200×150, is the image
                                                            ' at 100 %.
                                                            r.Tarayıcı.PerformClick()
                                                            r.Yukle.PerformClick()
                                                            olculer.Add(r.resim.Size)
                                                            ' Choosing '% 150' scales the picture box by 1,5, so
                                                            ' 200×150 becomes 300×225.
                                                            r.comboZoom.Text = "% 150"
                                                            olculer.Add(r.resim.Size)
                                                            r.KAPAT.PerformClick()
                                                        End Sub)
                        s.ResimEkle.PerformClick()
                        ' No message came up during the scan, the load or the save.
                        Assert.Empty(Ortam.Mesajlar)
                        Assert.Equal({New Drawing.Size(200, 150), New Drawing.Size(300, 225)}, olculer)
                        Assert.True(File.Exists(yol))
                        ' ImageLocation is an absolute path under Ortam.Klasor and RESIM, named
                        ' after the card's code.
                        Assert.Equal(Ortam.Klasor & "\RESIM\S0007.JPG", s.Resim.ImageLocation)
                        ' Waits for up to 40 checks until the card's picture appears at 200 wide,
                        ' then reads its size.
                        For i = 1 To 40
                            If s.Resim.Image IsNot Nothing AndAlso s.Resim.Image.Width = 200 Then Exit For
                            Ortam.Bekle(50)
                        Next
                        ' The card shows the saved file at its stored 200×150; the 150 % zoom
                        ' changed only the view inside StokResim.
                        Assert.Equal(New Drawing.Size(200, 150), s.Resim.Image.Size)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Taranan_resim_calisma_klasoru_degisse_de_kartta_gorunur()
        Ortam.Calis(Sub()
                        Dim s = AKTAR.My.MyProject.Forms.StokEkle
                        s.StokKodu.Text = "S0008"
                        s.Show()
                        ' Another folder made current meanwhile, as a file dialog may leave it.
                        Ortam.Diyalog = Sub(f) Sonra(f, Sub()
                                                            Dim r = CType(f, AKTAR.StokResim)
                                                            r.Yukle.PerformClick()
                                                            ' Changes the current directory after the load, so
                                                            ' any path resolved against it would miss the file.
                                                            Directory.SetCurrentDirectory(Path.GetTempPath())
                                                            r.KAPAT.PerformClick()
                                                        End Sub)
                        Try
                            s.ResimEkle.PerformClick()
                            For i = 1 To 40
                                If s.Resim.Image IsNot Nothing AndAlso s.Resim.Image.Width = 200 Then Exit For
                                Ortam.Bekle(50)
                            Next
                            ' A missing image is compared as Size.Empty, so the failure is an
                            ' assertion rather than a NullReferenceException.
                            Assert.Equal(New Drawing.Size(200, 150), If(s.Resim.Image Is Nothing, Drawing.Size.Empty, s.Resim.Image.Size))
                        Finally
                            ' Restores the current directory even when the test fails, so the
                            ' change does not carry into later tests.
                            Directory.SetCurrentDirectory(Ortam.Klasor)
                        End Try
                    End Sub)
    End Sub

    ' ---- stock slips ----------------------------------------------------------------------------

    <Fact>
    Public Sub Stok_fisleri_secilen_stokla_eklenir_suzulur_ve_Excele_aktarilir()
        Ortam.Calis(Sub()
                        IkiKart()
                        Dim liste = AKTAR.My.MyProject.Forms.FisStokListe
                        liste.Show()
                        ' Each entry holds the picker's search text, the code to pick, Giren,
                        ' Çıkan and Tutar. 'SİL' and lower-case 'kal' both find their cards by
                        ' name.
                        For Each k In {({"SİL", "S0002", "10", "0", "30"}), ({"kal", "S0001", "0", "4", "50"})}
                            Ortam.Diyalog = Sub(f)
                                                ' Two modal forms come up nested: FisStokEkle and,
                                                ' inside its handler, the stock picker that
                                                ' BCariKodu_Bul opens. The handler tells them apart
                                                ' by type.
                                                If TypeOf f Is AKTAR.FisStokEkle Then
                                                    Sonra(f, Sub()
                                                                 Dim e = CType(f, AKTAR.FisStokEkle)
                                                                 ' BCariKodu_Bul opens FStokWİn modally. The picker's
                                                                 ' own handler filters and double-clicks the card,
                                                                 ' and the slip form carries on once the picker
                                                                 ' closes.
                                                                 e.BCariKodu_Bul.PerformClick()
                                                                 e.Giren.Text = k(2)
                                                                 e.Çıkan.Text = k(3)
                                                                 e.Tutar.Text = k(4)
                                                                 ' The İşlem type also becomes the slip's Açıklama,
                                                                 ' as the rows below show.
                                                                 e.İşlemTipi.Text = "Sayım Fişi"
                                                                 e.EKLE.PerformClick()
                                                             End Sub)
                                                Else
                                                    Sonra(f, Sub()
                                                                 Dim w = CType(f, AKTAR.FStokWİn)
                                                                 w.BulText.Text = k(0)
                                                                 CiftTikla(w.dgstok, 0, k(1))
                                                             End Sub)
                                                End If
                                            End Sub
                            liste.EKLE.PerformClick()
                            ' Both default instances are cleared, so the next pass gets fresh
                            ' forms with no picker filter or slip fields carried over.
                            AKTAR.My.MyProject.Forms.FisStokEkle = Nothing
                            AKTAR.My.MyProject.Forms.FStokWİn = Nothing
                            liste = AKTAR.My.MyProject.Forms.FisStokListe
                        Next
                        Dim t = Ortam.Sorgu("select FişNo, Tarih, StokKodu, StokAdı, Açıklama, BelgeTürü, İşlemTipi, Giren, Çıkan, Tutar from FIS_STOK order by FişNo")
                        ' An empty slip table gives the first slip the number 90001 and the next
                        ' 90002. Each slip is dated today with BelgeTürü StokFişi.
                        Assert.Equal({90001L, Today, "S0002", "SİLGİ", "Sayım Fişi", "StokFişi", "Sayım Fişi", 10.0, 0.0, 30.0}, t.Rows(0).ItemArray)
                        Assert.Equal({90002L, Today, "S0001", "KALEM", "Sayım Fişi", "StokFişi", "Sayım Fişi", 0.0, 4.0, 50.0}, t.Rows(1).ItemArray)
                        Assert.Equal("2", liste.KayıtSayısı.Text)
                        ' A day.month prefix of today's date keeps both slips in the list.
                        liste.Tarih.Text = Today.ToString("dd.MM")
                        Assert.Equal("2", liste.KayıtSayısı.Text)
                        liste.Tarih.Text = ""
                        ' FişNo, StokKodu and TURU each filter on their own, and TURU 'AFATURA'
                        ' matches none of these slips.
                        liste.FişNo.Text = "90002"
                        Assert.Equal("1", liste.KayıtSayısı.Text)
                        liste.FişNo.Text = ""
                        liste.StokKodu.Text = "S0002"
                        Assert.Equal("1", liste.KayıtSayısı.Text)
                        liste.StokKodu.Text = ""
                        liste.TURU.Text = "AFATURA"
                        Assert.Equal("0", liste.KayıtSayısı.Text)
                        ' With TURU StokFişi still set, the name filter 'KAL' narrows the list to
                        ' KALEM's slip, so the filters combine.
                        liste.TURU.Text = "StokFişi"
                        liste.Stokİsmi.Text = "KAL"
                        Assert.Equal("1", liste.KayıtSayısı.Text)
                        ' The export holds only the filtered rows: a header and slip 90002, dated
                        ' dd.MM.yyyy.
                        liste.EXCEL.PerformClick()
                        Dim xls = File.ReadAllLines(Dosya("RAPOR", "FIS_STOK.XLS"))
                        Assert.Equal(2, xls.Length)
                        Assert.StartsWith("90002	" & Today.ToString("dd.MM.yyyy") & "	S0001	KALEM", xls(1))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Stok_fisi_listeden_acilir_stok_toplamlarini_gosterir_ve_silinir()
        Ortam.Calis(Sub()
                        Hareketler()
                        Dim liste = AKTAR.My.MyProject.Forms.FisStokListe
                        liste.Show()
                        ' FişNo sits in column 1 of dgstokfislist. Double-clicking slip 90001
                        ' opens FisStokDegistir without any dialog handler, so the form is shown
                        ' non-modally and checked directly.
                        CiftTikla(liste.dgstokfislist, 1, "90001")
                        Dim d = AKTAR.My.MyProject.Forms.FisStokDegistir
                        Assert.True(d.Visible)
                        ' The slip's fields load as text: the codes, BelgeTürü, Giren 30, and
                        ' Çıkan and Tutar 0.
                        Assert.Equal({"S0002", "SİLGİ", "StokFişi", "30", "0", "0"}, {d.StokKodu.Text, d.Stokİsmi.Text, d.BelgeTürü.Text, d.Giren.Text, d.Çıkan.Text, d.Tutar.Text})
                        ' The totals are over every movement of the stock: 30 in, 5 sold.
                        Assert.Equal({"30,00", "5,00", "25,00"}, {d.ToplamGiren.Text, d.ToplamÇıkan.Text, d.Kalan.Text})
                        d.İPTAL.PerformClick()
                        ' İPTAL deletes the stock slip, leaving the other three movements in the
                        ' refreshed list.
                        Assert.Equal(0, Ortam.Sorgu("select * from FIS_STOK where FişNo=90001").Rows.Count)
                        Assert.Equal("3", AKTAR.My.MyProject.Forms.FisStokListe.KayıtSayısı.Text)
                    End Sub)
    End Sub

    ' ---- stock count (Sayım) --------------------------------------------------------------------

    ''' Sayım's Load closes the form without the licence file (the check stays as written), so its
    ''' controls are driven unshown, with the start values its Load gives them.
    Private Shared Function Sayim(belgeNo As String) As AKTAR.Sayım
        AKTAR.My.MyProject.Forms.Sayım = Nothing ' an unshown form outlives the test: start afresh
        Dim s = AKTAR.My.MyProject.Forms.Sayım
        s.SatırSayısı.Text = "0"
        s.HHSatırno.Text = "0"
        s.HMiktar.Text = "0"
        s.HFiyat.Text = "0"
        s.HTutar.Text = "0"
        s.HKdvOranı.Text = "00"
        ' Today's date is split into a two-digit day and month plus the year; the count's printout
        ' reads the year from BYıl.
        s.BGün.Text = Today.Day.ToString("00")
        s.BAy.Text = Today.Month.ToString("00")
        s.BYıl.Text = Today.Year
        s.BBelgeNo.Text = belgeNo
        Return s
    End Function

    <Fact>
    Public Sub Sayim_satirlari_stok_seciciden_alinir_ve_AFATURA_ile_FIS_STOKa_yazilir()
        Ortam.Calis(Sub()
                        Hareketler()
                        Dim s = Sayim("70001")
                        ' The count is booked to its own fixed account, not to one the user picks.
                        Assert.Equal({"SAYIM", "True"}, {s.BCariKodu.Text, s.BCariKodu.ReadOnly.ToString()})
                        ' Line 1 from the stock picker, line 2 by its code.
                        Olay(s.HStokKodu_Bul, "OnClick", EventArgs.Empty)
                        ' The click leaves the picker open without blocking, so the test takes its
                        ' default instance and double-clicks it directly.
                        Dim w = AKTAR.My.MyProject.Forms.FStokWİn
                        ' The count marks the picker with İşlem 'SAYIM', and the picked card then
                        ' goes into the count's line fields, as the next check shows.
                        Assert.Equal("SAYIM", w.İşlem.Text)
                        CiftTikla(w.dgstok, 0, "S0001")
                        Assert.Equal({"S0001", "KALEM", "18", "Ad"}, {s.HStokKodu.Text, s.HStokAdı.Text, s.HKdvOranı.Text, s.HBirim.Text})
                        s.HMiktar.Text = "12"
                        ' Leaving each amount box recalculates the line: 12 × 2,5 = 30,00.
                        Olay(s.HMiktar, "OnLeave", EventArgs.Empty)
                        s.HFiyat.Text = "2,5"
                        Olay(s.HFiyat, "OnLeave", EventArgs.Empty)
                        Assert.Equal("30,00", s.HTutar.Text)
                        ' EKLE moves the line into the document and adds it to the totals.
                        Olay(s.EKLE, "OnClick", EventArgs.Empty)
                        s.HStokKodu.Text = "S0002"
                        ' Enter on a typed code fills the name, VAT and unit just as the picker
                        ' did, without opening the picker.
                        Enter(s.HStokKodu)
                        s.HMiktar.Text = "3"
                        s.HFiyat.Text = "4"
                        ' Only the price box is left this time. The total is still 3 × 4 = 12,00,
                        ' and the price is rewritten with four decimals.
                        Olay(s.HFiyat, "OnLeave", EventArgs.Empty)
                        Assert.Equal({"SİLGİ", "08", "4,0000", "12,00"}, {s.HStokAdı.Text, s.HKdvOranı.Text, s.HFiyat.Text, s.HTutar.Text})
                        Olay(s.EKLE, "OnClick", EventArgs.Empty)
                        ' Totals: 30 + 12 = 42,00. VAT is kept per rate, 30 × 0,18 = 5,40 and 12 ×
                        ' 0,08 = 0,96, summing to 6,36. The grand total is 48,36.
                        Assert.Equal({"42,00", "6,36", "48,36", "0,96", "5,40"}, {s.BToplam.Text, s.BKDV.Text, s.BYekün.Text, s.BKdv8.Text, s.BKdv18.Text})
                        ' The grand total spelled out in words, with the lira and kuruş parts run
                        ' together and no spaces.
                        Assert.Equal("KırkSekizTLOtuzAltıKr", s.yyekün.Text)
                        ' Saving writes the header, the lines and one stock movement per line.
                        Olay(s.KAYDET, "OnClick", EventArgs.Empty)

                        ' The count is stored as a purchase-invoice header on the SAYIM account,
                        ' dated today.
                        Assert.Equal({"Alış Faturası", "SAYIM", 42.0, 48.36, Today},
                                     Ortam.Sorgu("select BTipi, BCariKodu, BToplam, BYekün, BTarih from AFATURAB where BBelgeNo=70001").Rows(0).ItemArray)
                        Assert.Equal(2, Ortam.Sorgu("select * from AFATURAH where HBelgeNo=70001").Rows.Count)
                        ' The movements use the document number as FişNo and BelgeTürü AFATURA.
                        ' Alacak holds the unit price, and Kdvli adds the line's VAT: 30 × 1,18 =
                        ' 35,4 and 12 × 1,08 = 12,96.
                        Dim fs = Ortam.Sorgu("select StokKodu, Giren, Alacak, Tutar, Kdvli, CariKodu from FIS_STOK where BelgeTürü='AFATURA' and FişNo=70001 order by StokKodu")
                        Assert.Equal({"S0001", 12.0, 2.5, 30.0, 35.4, "SAYIM"}, fs.Rows(0).ItemArray)
                        Assert.Equal({"S0002", 3.0, 4.0, 12.0, 12.96, "SAYIM"}, fs.Rows(1).ItemArray)
                        ' The save ends with a confirmation message.
                        Assert.Contains("Fatura kaydedildi.", Ortam.Mesajlar)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Sayimda_buyuk_fiyat_ve_tutar_kurusuyla_yazilir()
        Ortam.Calis(Sub()
                        IkiKart()
                        Dim s = Sayim("70001")
                        s.HStokKodu.Text = "S0001"
                        Enter(s.HStokKodu)
                        s.HMiktar.Text = "10"
                        ' 10 × 123456,78 = 1234567,8. The stored HFiyat and HTutar come back with
                        ' their cents, even after both the price and the total boxes are left.
                        s.HFiyat.Text = "123456,78"
                        Olay(s.HFiyat, "OnLeave", EventArgs.Empty)
                        Olay(s.HTutar, "OnLeave", EventArgs.Empty)
                        Olay(s.EKLE, "OnClick", EventArgs.Empty)
                        Assert.Equal(New Object() {123456.78, 1234567.8}, Ortam.Sorgu("select HFiyat, HTutar from AFATURAH where HBelgeNo=70001").Rows(0).ItemArray)
                        ' The net total is shown with dot thousands separators and two decimals.
                        Assert.Equal("1.234.567,80", s.BToplam.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Sayimda_dokuz_ile_on_arasi_yekun_yaziyla_yazilir()
        Ortam.Calis(Sub()
                        IkiKart()
                        Dim s = Sayim("70001")
                        s.HStokKodu.Text = "S0001"
                        Enter(s.HStokKodu)
                        ' KDV '00' keeps the grand total equal to the price, so the words cover
                        ' exactly 9,50.
                        s.HKdvOranı.Text = "00"
                        s.HMiktar.Text = "1"
                        s.HFiyat.Text = "9,5"
                        Olay(s.HFiyat, "OnLeave", EventArgs.Empty)
                        Olay(s.EKLE, "OnClick", EventArgs.Empty)
                        ' Nine lira and fifty kuruş, spelled out without spaces.
                        Assert.Equal("DokuzTLElliKr", s.yyekün.Text)
                    End Sub)
    End Sub

    ''' A total of six digits is spelled in words, and the net total, discount and VAT keep their
    ''' cents (single precision rounded 123.456,78 to 123.456,80).
    <Fact>
    Public Sub Sayimda_yuz_binlik_yekun_yaziyla_ve_tutarlar_kurusuyla_yazilir()
        Ortam.Calis(Sub()
                        IkiKart()
                        Dim s = Sayim("70001")
                        s.HStokKodu.Text = "S0001"
                        Enter(s.HStokKodu)
                        ' With KDV '00', one unit at 123.456,78 makes the grand total equal to
                        ' that price.
                        s.HKdvOranı.Text = "00"
                        s.HMiktar.Text = "1"
                        s.HFiyat.Text = "123456,78"
                        Olay(s.HFiyat, "OnLeave", EventArgs.Empty)
                        Olay(s.EKLE, "OnClick", EventArgs.Empty)
                        Assert.Equal({"123.456,78", "YüzYirmiÜçBinDörtYüzElliAltıTLYetmişSekizKr"}, {s.BYekün.Text, s.yyekün.Text})
                        ' IT is the discount box: 0,01 off brings the net and grand totals to
                        ' 123.456,77, and the kuruş in the words follow.
                        s.IT.Text = "0,01"
                        Olay(s.IT, "OnLeave", EventArgs.Empty)
                        Assert.Equal({"0,01", "123.456,77", "123.456,77", "YüzYirmiÜçBinDörtYüzElliAltıTLYetmişYediKr"},
                                     {s.Bİskonto.Text, s.BNetToplam.Text, s.BYekün.Text, s.yyekün.Text})
                        ' 18 % of 685.870,99 is 123.456,78: after adding a line and after deleting one.
                        s = Sayim("70002")
                        ' S0001 alone gives 685.870,99 × 0,18 = 123.456,7782, shown as 123.456,78.
                        ' S0002 then adds 10 × 0,18 = 1,80 to the 18 % VAT.
                        For Each kart In {({"S0001", "685870,99"}), ({"S0002", "10"})}
                            s.HStokKodu.Text = kart(0)
                            Enter(s.HStokKodu)
                            s.HKdvOranı.Text = "18"
                            s.HMiktar.Text = "1"
                            s.HFiyat.Text = kart(1)
                            Olay(s.HFiyat, "OnLeave", EventArgs.Empty)
                            Olay(s.EKLE, "OnClick", EventArgs.Empty)
                            If kart(0) = "S0001" Then Assert.Equal("123.456,78", s.BKdv18.Text)
                        Next
                        ' A content click on row 1, the second line, loads that line back into the
                        ' H fields.
                        Olay(s.dg1, "OnCellContentClick", New DataGridViewCellEventArgs(1, 1))
                        Assert.Equal("S0002", s.HStokKodu.Text)
                        ' Deleting the S0002 line takes its 1,80 back out, so the 18 % VAT returns
                        ' to 123.456,78.
                        Olay(s.SİL, "OnClick", EventArgs.Empty)
                        Assert.Equal("123.456,78", s.BKdv18.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Sayim_iptal_edilince_stok_hareketleri_de_silinir()
        Ortam.Calis(Sub()
                        ' A count header and its stock movement are written straight into the
                        ' tables, with no lines in AFATURAH.
                        Calistir("insert into AFATURAB (BBelgeNo, BTipi) values (70001, 'Alış Faturası')")
                        Calistir("insert into FIS_STOK (FişNo, StokKodu, BelgeTürü, BelgeNo, Giren) values (70001, 'S0001', 'AFATURA', '70001', 12)")
                        ' İPTALET on a count opened as 70001 removes the movement with document
                        ' 70001 and BelgeTürü AFATURA, and FIS_STOK ends empty.
                        Olay(Sayim("70001").İPTALET, "OnClick", EventArgs.Empty)
                        Assert.Equal(0, Ortam.Sorgu("select * from FIS_STOK").Rows.Count)
                    End Sub)
    End Sub

    ' ---- stock reports --------------------------------------------------------------------------

    <Fact>
    Public Sub Stok_miktar_raporu_Giris_menusunden_acilir_ve_secilen_stok_ile_cariye_suzulur()
        Ortam.Calis(Sub()
                        Hareketler()
                        GirisAcik()
                        Dim giris = AKTAR.My.MyProject.Forms.Giris
                        ' The Giris menu item opens rapor3 non-modally.
                        giris.StokMiktarRaporuToolStripMenuItem.PerformClick()
                        Dim r = AKTAR.My.MyProject.Forms.rapor3
                        Assert.True(r.Visible)
                        ' Each row gives the code, name, in, out and remaining, counting every
                        ' movement including the stock slip.
                        Assert.Equal({"S0001;KALEM;20;8;12", "S0002;SİLGİ;30;5;25"}, Satirlar(r.dgstoklist))
                        Ortam.Diyalog = Sub(f) Sonra(f, Sub()
                                                            If TypeOf f Is AKTAR.FStokWİn Then
                                                                CiftTikla(CType(f, AKTAR.FStokWİn).dgstok, 0, "S0001")
                                                            Else
                                                                Dim g = CType(f, AKTAR.FCariWin).dgcari
                                                                ' The account picker reacts to a mouse double-click
                                                                ' that carries cell coordinates, so
                                                                ' OnCellMouseDoubleClick gets a left-button,
                                                                ' two-click event on column 1 of M0001's row.
                                                                Olay(g, "OnCellMouseDoubleClick", New DataGridViewCellMouseEventArgs(1, Satir(g, 0, "M0001"), 5, 5, New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)))
                                                            End If
                                                        End Sub)
                        r.StokKodu_Seç.PerformClick()
                        ' Picking S0001 narrows the report to that card.
                        Assert.Equal({"S0001;KALEM;20;8;12"}, Satirlar(r.dgstoklist))
                        r.CariKodu_Seç.PerformClick()
                        Assert.Equal("M0001", r.CariKodu.Text)
                        ' With account M0001 only movements on that account count, so the purchase
                        ' from T0001 drops out: 0 in, 8 out and −8 remaining.
                        Assert.Equal({"S0001;KALEM;0;8;-8"}, Satirlar(r.dgstoklist))
                        ' Any dialog that KAPAT shows is closed without an answer.
                        Ortam.Diyalog = Sub(f) f.Close()
                        r.KAPAT.PerformClick()
                        Assert.True(giris.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Alis_ve_satis_faturasindan_sonra_kalan_listede_secicide_ve_raporda_dogrudur()
        Ortam.Calis(Sub()
                        IkiKart()
                        Calistir("insert into CARI (CariKodu, İsim1, UygulanacakFiyat) values ('M0001', 'MÜŞTERİ LTD.', 'Fiyat1')")
                        ' A purchase invoice of 10 and a sales invoice of 4 of S0001, from their lists. Both
                        ' screens keep their licence check: the close that follows its message is refused.
                        For Each k In {({"10", "AFaturaListe", "afaturaEkle"}), ({"4", "SFaturaListe", "SfaturaEkle"})}
                            ' CallByName reads a default instance by its property name, so one
                            ' loop drives both the purchase and the sales screens.
                            Dim liste As Form = CallByName(AKTAR.My.MyProject.Forms, k(1), CallType.Get)
                            Dim f As Form = CallByName(AKTAR.My.MyProject.Forms, k(2), CallType.Get)
                            ' Finds a control anywhere in the form's control tree; index 0 takes
                            ' the first match and throws if there is none.
                            Dim c = Function(x As Form, ad As String) As Object
                                        Return x.Controls.Find(ad, True)(0)
                                    End Function
                            AddHandler f.FormClosing, Sub(s, e) e.Cancel = Ortam.Mesajlar.Last().StartsWith("Lisans hatası")
                            liste.Show()
                            ' EKLE on the list shows the invoice form. The steps below fill it as
                            ' a user would, with each lookup or recalculation triggered by Enter
                            ' or by leaving a box.
                            c(liste, "EKLE").PerformClick()
                            c(f, "BCariKodu").Text = "M0001" : Enter(c(f, "BCariKodu"))
                            c(f, "HStokKodu").Text = "S0001" : Enter(c(f, "HStokKodu"))
                            c(f, "HMiktar").Text = k(0) : Olay(c(f, "HMiktar"), "OnLeave", EventArgs.Empty)
                            c(f, "HFiyat").Text = "5" : Olay(c(f, "HFiyat"), "OnLeave", EventArgs.Empty)
                            c(f, "EKLE").PerformClick()
                            c(f, "BÖdeme").Text = "CARİ HESABA"
                            c(f, "KAYDET").PerformClick()
                        Next
                        ' Finds the remaining-quantity column by its DataPropertyName, so the same
                        ' lookup works on each grid whatever its column order, then reads S0001's
                        ' row.
                        Dim kalan = Function(g As DataGridView) g.Item(g.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = "Kalan").Index, Satir(g, 0, "S0001")).FormattedValue
                        AKTAR.My.MyProject.Forms.StokListe.Show()
                        ' 10 bought − 4 sold = 6, in the card list, the picker and rapor3 alike.
                        Assert.Equal("6", kalan(AKTAR.My.MyProject.Forms.StokListe.dgstoklist))
                        AKTAR.My.MyProject.Forms.FStokWİn.Show()
                        Assert.Equal("6", kalan(AKTAR.My.MyProject.Forms.FStokWİn.dgstok))
                        Dim r = AKTAR.My.MyProject.Forms.rapor3
                        r.Show()
                        Assert.Equal({"S0001;KALEM;10;4;6"}, Satirlar(r.dgstoklist))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Stok_analizi_stok_listesinden_acilir_ve_giris_cikis_kalan_tutarlari_verir()
        Ortam.Calis(Sub()
                        Hareketler()
                        Dim liste = AKTAR.My.MyProject.Forms.StokListe
                        liste.Show()
                        ' ROZET is pressed before SANALIZ, following the user's path to the
                        ' analysis button.
                        liste.ROZET.PerformClick()
                        liste.SANALIZ.PerformClick()
                        Dim a = AKTAR.My.MyProject.Forms.StokAnaliz
                        Assert.True(a.Visible)
                        a.StokKodu.Text = "S0001"
                        ' Enter on the code loads the card's name and its movements.
                        Enter(a.StokKodu)
                        Assert.Equal("KALEM", a.Stokİsmi.Text)
                        ' Only S0001's two movements are listed: date, document type and number,
                        ' description, account, in, out and amount.
                        Assert.Equal({"01.03.2026;AFATURA;1;alış;T0001;20;0;100", "05.03.2026;SFATURA;2;satış;M0001;0;8;96"}, Satirlar(a.dghareket))
                        ' Two records, 20 in, 8 out and 12 left. 100 is the purchase amount and 96
                        ' the sales amount.
                        Assert.Equal({"2", "20,00", "8,00", "12,00", "100,00", "96,00"}, {a.KayıtSayısı.Text, a.ToplamGiren.Text, a.ToplamÇıkan.Text, a.Kalan.Text, a.GirenTutar.Text, a.ÇıkanTutar.Text})
                        a.KAPAT.PerformClick()
                        ' Closing the analysis leaves the stock list shown.
                        Assert.True(AKTAR.My.MyProject.Forms.StokListe.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Gelir_tablosu_stok_gruplarinin_tutar_toplamlarini_verir()
        Ortam.Calis(Sub()
                        Hareketler()
                        Dim liste = AKTAR.My.MyProject.Forms.StokListe
                        liste.Show()
                        liste.ROZET.PerformClick()
                        liste.GTABLO.PerformClick()
                        Dim g = AKTAR.My.MyProject.Forms.GelirTablosu
                        Assert.True(g.Visible)
                        ' Amounts and VAT-inclusive amounts are summed per stock group over every
                        ' movement type. Group '-' (S0002) gives 20 and 21,6; group 153 (S0001)
                        ' gives 100 + 96 = 196 and 118 + 113,28 = 231,28.
                        Assert.Equal({"-;20,00;21,60", "153;196,00;231,28"}, Satirlar(g.dgstoklist))
                        Assert.Equal("2", g.KayıtSayısı.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Fiyat_gor_barkod_ya_da_kodla_perakende_fiyati_gosterir()
        Ortam.Calis(Sub()
                        IkiKart()
                        Dim f = AKTAR.My.MyProject.Forms.Fiyatgor
                        f.Show()
                        ' A barcode typed into the code box finds the card; the box is emptied
                        ' afterwards and the barcode is shown in HBarkod.
                        f.HStokKodu.Text = "8690000000024"
                        Enter(f.HStokKodu)
                        ' HFiyat1 shows 4,0000, which is the card's Fiyat3 (its Fiyat1 is 3), with
                        ' four decimals.
                        Assert.Equal({"SİLGİ", "08", "Ad", "4,0000", "8690000000024", ""}, {f.HStokAdı.Text, f.HKdvOranı.Text, f.HBirim.Text, f.HFiyat1.Text, f.HBarkod.Text, f.HStokKodu.Text})
                        ' The picker opens non-modally. Double-clicking S0001 writes its code into
                        ' the box but loads nothing until Enter is pressed.
                        f.HStokKodu_Bul.PerformClick()
                        CiftTikla(AKTAR.My.MyProject.Forms.FStokWİn.dgstok, 0, "S0001")
                        Assert.Equal("S0001", f.HStokKodu.Text)
                        Enter(f.HStokKodu)
                        ' KALEM's Fiyat3 of 15, shown with four decimals.
                        Assert.Equal({"KALEM", "15,0000"}, {f.HStokAdı.Text, f.HFiyat1.Text})
                    End Sub)
    End Sub

    <Fact>
    Public Sub Fiyat_gor_milyonluk_fiyati_tam_bos_fiyati_bos_gosterir()
        Ortam.Calis(Sub()
                        ' Positional inserts: Fiyat3 is 12345678,5 for S0003 and NULL for S0004.
                        Calistir("insert into STOK values ('S0003','-','-','VİTRİN','Ad','18','Dahil',0,0,12345678.5,0,''), ('S0004','-','-','RAF','Ad','18','Dahil',0,0,null,0,'')")
                        Dim f = AKTAR.My.MyProject.Forms.Fiyatgor
                        f.Show()
                        f.HStokKodu.Text = "S0003"
                        Enter(f.HStokKodu)
                        ' An eight-digit price keeps its thousands separators and four decimals.
                        Assert.Equal("12.345.678,5000", f.HFiyat1.Text)
                        f.HStokKodu.Text = "S0004"
                        Enter(f.HStokKodu)
                        ' A NULL price shows as an empty box, while the name still loads.
                        Assert.Equal({"RAF", ""}, {f.HStokAdı.Text, f.HFiyat1.Text})
                    End Sub)
    End Sub

    ' ---- rules and error paths ------------------------------------------------------------------

    <Fact>
    Public Sub Stok_kartinda_bos_isim_kullanilmis_kod_ve_hayir_cevabi_kaydetmez()
        Ortam.Calis(Sub()
                        IkiKart()
                        Dim s = AKTAR.My.MyProject.Forms.StokEkle
                        s.Show()
                        s.StokKodu.Text = "S0003"
                        s.Birim.Text = "Ad" : s.KDVOranı.Text = "18" : s.KDVTipi.Text = "Dahil"
                        ' Saving with an empty name is refused with a message.
                        s.KAYDET.PerformClick()
                        Assert.Equal("Stok İsmi Alanı Boş Olamaz.", Ortam.Mesajlar.Last())
                        s.Stokİsmi.Text = "CETVEL"
                        ' The save confirmation is answered No, so nothing is written; the row
                        ' count below still shows only the two seeded cards.
                        Ortam.Cevap = DialogResult.No
                        s.KAYDET.PerformClick()
                        Ortam.Cevap = DialogResult.Yes
                        s.StokKodu.Text = "S0001"
                        ' Enter on a code already in STOK gives a warning and colours the box red.
                        Enter(s.StokKodu)
                        Assert.Equal("Bu Stok kodu daha önce kullanılmıştır.", Ortam.Mesajlar.Last())
                        Assert.Equal(Drawing.Color.Red, s.StokKodu.BackColor)
                        s.KAYDET.PerformClick()
                        ' Saving under a code that is already used is refused.
                        Assert.Equal("Stok kodunu değiştiriniz.", Ortam.Mesajlar.Last())
                        Assert.Equal(2, Ortam.Sorgu("select * from STOK").Rows.Count)
                        s.StokKodu.Text = "S0002"
                        ' The delete confirmation is answered No, so S0002 stays.
                        Ortam.Cevap = DialogResult.No
                        s.SİL.PerformClick()
                        Assert.Equal(2, Ortam.Sorgu("select * from STOK").Rows.Count)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Kolay_miktar_ekle_sonraki_stok_fisi_numarasiyla_girer_sifiri_ve_barkodsuz_etiketi_reddeder()
        Ortam.Calis(Sub()
                        Hareketler()
                        Dim s = AKTAR.My.MyProject.Forms.StokEkle
                        ' The code and name are set before Show, but no barcode.
                        s.StokKodu.Text = "S0002"
                        s.Stokİsmi.Text = "SİLGİ"
                        s.Show()
                        ' With no barcode the label is refused with a message, whose text ends in
                        ' a space.
                        s.barkodetiket.PerformClick()
                        Assert.Equal("Geçersiz Barkod ", Ortam.Mesajlar.Last())
                        s.MiktarEkle.Text = "0"
                        ' A quantity of 0 is refused.
                        s.KolayMiktarEkle.PerformClick()
                        Assert.Equal("Miktar Yanlış", Ortam.Mesajlar.Last())
                        s.MiktarEkle.Text = "7,5"
                        ' 7,5 is accepted as a decimal and booked as stock slip 90002, the next
                        ' number after the seeded slip 90001.
                        s.KolayMiktarEkle.PerformClick()
                        Assert.Equal("Eklenen Miktar : 7,5 Fiş No : 90002", Ortam.Mesajlar.Last())
                        ' The slip row carries today's date, the description 'Kolay Miktar Ekle'
                        ' and 7,5 as Giren.
                        Assert.Equal({"S0002", "Kolay Miktar Ekle", 7.5, 0.0, Today},
                                     Ortam.Sorgu("select StokKodu, Açıklama, Giren, Çıkan, Tarih from FIS_STOK where FişNo=90002 and BelgeTürü='StokFişi'").Rows(0).ItemArray)
                        ' After booking, the stock slip list is shown.
                        Assert.True(AKTAR.My.MyProject.Forms.FisStokListe.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Stok_fisi_ekraninda_yalniz_stok_fisi_silinir()
        Ortam.Calis(Sub()
                        Hareketler()
                        Dim liste = AKTAR.My.MyProject.Forms.FisStokListe
                        liste.Show()
                        ' FişNo 2 is the sales-invoice movement, so FisStokDegistir shows its
                        ' BelgeTürü as SFATURA.
                        CiftTikla(liste.dgstokfislist, 1, "2")
                        Dim d = AKTAR.My.MyProject.Forms.FisStokDegistir
                        Assert.Equal("SFATURA", d.BelgeTürü.Text)
                        ' Only StokFişi rows may be deleted here; the attempt shows a message and
                        ' deletes nothing.
                        d.İPTAL.PerformClick()
                        Assert.Equal("Sadece Stok Fişi işlemlerini silebilirsiniz.", Ortam.Mesajlar.Last())
                        d.KAPAT.PerformClick()
                        CiftTikla(AKTAR.My.MyProject.Forms.FisStokListe.dgstokfislist, 1, "90001")
                        Ortam.Cevap = DialogResult.No
                        ' For the stock slip itself the confirmation is answered No, so all four
                        ' movements remain.
                        AKTAR.My.MyProject.Forms.FisStokDegistir.İPTAL.PerformClick()
                        Assert.Equal(4, Ortam.Sorgu("select * from FIS_STOK").Rows.Count)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Sayim_baskisi_yili_belgenin_yil_alanindan_basar()
        Ortam.Calis(Sub()
                        Dim s = Sayim("70001")
                        ' The layout's two year boxes, at (680, 90) and (680, 120): drawn from the
                        ' year field, they stay blank while it is empty.
                        Dim yillar = Function()
                                         ' PreviewPrintController renders each page to an image
                                         ' instead of sending it to a printer, so the printout can
                                         ' be inspected pixel by pixel.
                                         Dim pc As New PreviewPrintController()
                                         s.PrintDocument1.PrintController = pc
                                         s.PrintDocument1.Print()
                                         Dim b = CType(pc.GetPreviewPageInfo()(0).Image, Drawing.Bitmap)
                                         ' For each year box, any pixel with a red value below 128
                                         ' inside the 60×15 area starting at x 680 counts as
                                         ' printed.
                                         Return {90, 120}.Select(Function(y) Enumerable.Range(680, 60).Any(Function(x) Enumerable.Range(y, 15).Any(Function(j) b.GetPixel(x, j).R < 128))).ToArray()
                                     End Function
                        Assert.Equal({True, True}, yillar())
                        ' Emptying BYıl leaves both boxes without ink, so the printed year comes
                        ' from that field.
                        s.BYıl.Text = ""
                        Assert.Equal({False, False}, yillar())
                    End Sub)
    End Sub

    <Fact>
    Public Sub Sayimda_sifir_tutarli_ya_da_kullanilmis_belge_numarali_satir_eklenmez()
        Ortam.Calis(Sub()
                        IkiKart()
                        Calistir("insert into AFATURAB (BBelgeNo, BTipi) values (70001, 'Alış Faturası')")
                        ' A count numbered 70002, while 70001 is already in AFATURAB.
                        Dim s = Sayim("70002")
                        s.HStokKodu.Text = "S0001"
                        Enter(s.HStokKodu)
                        s.HMiktar.Text = "2"
                        ' Quantity 2 at a price of 0 makes a zero line total, which EKLE refuses.
                        Olay(s.EKLE, "OnClick", EventArgs.Empty)
                        Assert.Equal("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.", Ortam.Mesajlar.Last())
                        s.BBelgeNo.Text = "70001"
                        ' Enter on a number already in AFATURAB gives a warning.
                        Enter(s.BBelgeNo)
                        Assert.Equal("Belge numarasını değiştiriniz.", Ortam.Mesajlar.Last())
                        s.HTutar.Text = "5"
                        ' The line total is now non-zero, but EKLE still refuses the line because
                        ' the document number is taken, so AFATURAH stays empty.
                        Olay(s.EKLE, "OnClick", EventArgs.Empty)
                        Assert.Equal("Belge numarasını değiştiriniz.", Ortam.Mesajlar.Last())
                        Assert.Equal(0, Ortam.Sorgu("select * from AFATURAH").Rows.Count)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Sayimda_F1_stok_secicisi_secilen_stoku_sayim_satirina_yazar()
        Ortam.Calis(Sub()
                        IkiKart()
                        Dim s = Sayim("70001")
                        ' A fresh picker, so no filter or other state carries over from earlier
                        ' use.
                        AKTAR.My.MyProject.Forms.FStokWİn = Nothing
                        Ortam.Diyalog = Sub(f) Sonra(f, Sub() CiftTikla(CType(f, AKTAR.FStokWİn).dgstok, 0, "S0002"))
                        ' F1 in the code box opens the picker modally, and the dialog handler
                        ' answers it by double-clicking S0002.
                        Olay(s.HStokKodu, "OnKeyDown", New KeyEventArgs(Keys.F1))
                        Assert.Equal({"S0002", "SİLGİ", "08", "Ad"}, {s.HStokKodu.Text, s.HStokAdı.Text, s.HKdvOranı.Text, s.HBirim.Text})
                    End Sub)
    End Sub

    <Fact>
    Public Sub Stok_secicinin_yeni_stok_kartina_onceki_kartin_barkodu_gelmez()
        Ortam.Calis(Sub()
                        IkiKart()
                        ' The card screen keeps what the last card left in it (a closed dialog stays).
                        AKTAR.My.MyProject.Forms.StokEkle.Barkodu.Text = "8690000000024"
                        AKTAR.My.MyProject.Forms.FStokWİn = Nothing
                        Dim w = AKTAR.My.MyProject.Forms.FStokWİn
                        w.Show()
                        Ortam.Diyalog = Sub(f) Sonra(f, Sub()
                                                            Dim s = CType(f, AKTAR.StokEkle)
                                                            ' + steps past the highest code, S0002, to S0003,
                                                            ' which is the card checked below.
                                                            s.kodup.PerformClick()
                                                            s.Stokİsmi.Text = "CETVEL" : s.Birim.Text = "Ad" : s.KDVOranı.Text = "18" : s.KDVTipi.Text = "Dahil"
                                                            s.KAYDET.PerformClick()
                                                        End Sub)
                        ' The picker's Ekle opens the card form modally, and Sonra closes it after
                        ' KAYDET.
                        w.Ekle.PerformClick()
                        ' The saved card's barcode is empty, so the new card did not take the
                        ' barcode left in the form.
                        Assert.Equal("", Ortam.Sorgu("select Barkodu from STOK where StokKodu='S0003'").Rows(0)(0))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Stok_secicide_ad_basi_ad_ici_kod_ve_barkodla_aranir()
        Ortam.Calis(Sub()
                        IkiKart()
                        Dim w = AKTAR.My.MyProject.Forms.FStokWİn
                        w.Show()
                        Dim kodlar = Function() Satirlar(w.dgstok).Select(Function(r) r.Split(";"c)(0)).ToArray()
                        ' By default the search matches the start of the name: 'LGİ' is inside
                        ' SİLGİ but not at its start.
                        Assert.Equal(2, kodlar().Length)
                        w.BulText.Text = "LGİ"
                        Assert.Empty(kodlar())
                        ' Bulİçinde switches to matching anywhere in the name, and 'lgi' shows the
                        ' match ignores case.
                        w.Bulİçinde.Checked = True
                        w.BulText.Text = "lgi"
                        Assert.Equal({"S0002"}, kodlar())
                        w.Bulİçinde.Checked = False
                        ' BulStokkodu makes the search text match codes.
                        w.BulStokkodu.Checked = True
                        w.BulText.Text = "S0001"
                        Assert.Equal({"S0001"}, kodlar())
                        ' The barcode box takes over from the code search: BulText still holds
                        ' S0001, yet only S0002 is listed.
                        w.BulBarkodText.Text = "869000000002"
                        Assert.Equal({"S0002"}, kodlar())
                    End Sub)
    End Sub

    <Fact>
    Public Sub Raf_etiketi_yalniz_x_grubundaki_kartlari_basar()
        Ortam.Calis(Sub()
                        IkiKart()
                        Dim liste = AKTAR.My.MyProject.Forms.StokListe
                        liste.Show()
                        Dim sayfa = Function()
                                        ' Each call prints the list's PrintDocument1 to a new
                                        ' PreviewPrintController and takes the image of the first
                                        ' page.
                                        liste.PrintDocument1.PrintController = New PreviewPrintController()
                                        liste.PrintDocument1.Print()
                                        Dim b = CType(CType(liste.PrintDocument1.PrintController, PreviewPrintController).GetPreviewPageInfo()(0).Image, Drawing.Bitmap)
                                        ' Samples every fourth column across the top 300 pixel
                                        ' rows for a dark pixel (red below 128), which tells
                                        ' whether anything was printed.
                                        Return Enumerable.Range(0, b.Width \ 4).Any(Function(x) Enumerable.Range(0, 300).Any(Function(y) b.GetPixel(x * 4, y).R < 128))
                                    End Function
                        ' No card is in group 'x', so the page stays blank and a message reports
                        ' that nothing was found.
                        Assert.False(sayfa())
                        Assert.Equal("Hareket bulunamadı.", Ortam.Mesajlar.Last())
                        Calistir("update STOK set GrupKodu = 'x'")
                        ' Clears the messages, so the empty check below covers only the second
                        ' print.
                        Ortam.Mesajlar.Clear()
                        Assert.True(sayfa())
                        Assert.Empty(Ortam.Mesajlar)
                        Dim onizlendi = False
                        ' Records whether the form that opened is a print preview, then closes it.
                        Ortam.Diyalog = Sub(f)
                                            onizlendi = TypeOf f Is PrintPreviewDialog
                                            f.Close()
                                        End Sub
                        liste.ROZET.PerformClick()
                        ' ROZET and then ETİKET open the label preview.
                        liste.ETİKET.PerformClick()
                        Assert.True(onizlendi)
                    End Sub)
    End Sub

    ''' A shelf label's price of six digits prints with its own cents: 78 and 80 kuruş print apart.
    <Fact>
    Public Sub Raf_etiketi_yuz_binlik_fiyati_kurusuyla_basar()
        Ortam.Calis(Sub()
                        IkiKart()
                        ' One card in group 'x', priced at 123.456,78.
                        Calistir("update STOK set GrupKodu = 'x', Fiyat1 = 123456.78 where StokKodu = 'S0001'")
                        Dim liste = AKTAR.My.MyProject.Forms.StokListe
                        liste.Show()
                        Dim once = CariTestleri.Resim(liste.PrintDocument1, 0, 0)
                        Calistir("update STOK set Fiyat1 = 123456.8 where StokKodu = 'S0001'")
                        ' At 123.456,80 the printout differs, so the two kuruş digits are printed
                        ' and not rounded away.
                        Assert.NotEqual(once, CariTestleri.Resim(liste.PrintDocument1, 0, 0))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Stok_hareketleri_secilen_karta_ve_cariye_gore_ayiklanir()
        Ortam.Calis(Sub()
                        Hareketler()
                        GirisAcik()
                        Dim liste = AKTAR.My.MyProject.Forms.StokListe
                        liste.Show()
                        ' A content click in column 3 of S0001's row selects the card into
                        ' Seçilen1 and Seçilen2.
                        Olay(liste.dgstoklist, "OnCellContentClick", New DataGridViewCellEventArgs(3, Satir(liste.dgstoklist, 0, "S0001")))
                        Assert.Equal({"S0001", "KALEM"}, {liste.Seçilen1.Text, liste.Seçilen2.Text})
                        Dim tum As List(Of String) = Nothing, ayik As List(Of String) = Nothing
                        Ortam.Diyalog = Sub(f) Sonra(f, Sub()
                                                            ' The movement window is modal, so its grid is read
                                                            ' before and after the account filter inside the
                                                            ' handler.
                                                            Dim w = CType(f, AKTAR.FStokFisWin)
                                                            tum = Satirlar(w.dgstokfis)
                                                            w.CariKodu.Text = "M0001"
                                                            w.AYIKLA.PerformClick()
                                                            ayik = Satirlar(w.dgstokfis)
                                                        End Sub)
                        ' HAREKETLER opens the movements of the selected card only: S0001's
                        ' purchase and sale, not S0002's.
                        liste.HAREKETLER.PerformClick()
                        Assert.Equal({"01.03.2026;alış;20;0;0,00;0,00;;", "05.03.2026;satış;0;8;0,00;0,00;;"}, tum)
                        ' AYIKLA with account M0001 keeps only the sale.
                        Assert.Equal({"05.03.2026;satış;0;8;0,00;0,00;;"}, ayik)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Bilinmeyen_stok_kodu_analizde_ve_fiyat_gorde_bildirilir()
        Ortam.Calis(Sub()
                        IkiKart()
                        Dim a = AKTAR.My.MyProject.Forms.StokAnaliz
                        a.Show()
                        a.StokKodu.Text = "S9"
                        ' Enter on an unknown code gives a message naming the code and leaves the
                        ' name empty.
                        Enter(a.StokKodu)
                        Assert.Equal("S9 Kodlu stok kartı bulunamadı.", Ortam.Mesajlar.Last())
                        Assert.Equal("", a.Stokİsmi.Text)
                        Dim f = AKTAR.My.MyProject.Forms.Fiyatgor
                        f.Show()
                        f.HStokKodu.Text = "123"
                        ' Fiyatgor reports an unknown code in the same way.
                        Enter(f.HStokKodu)
                        Assert.Equal("123 Kodlu stok kartı bulunamadı.", Ortam.Mesajlar.Last())
                        Assert.Equal("", f.HStokAdı.Text)
                    End Sub)
    End Sub
End Class
