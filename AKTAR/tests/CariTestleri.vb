' Customer accounts: account cards, account movements and statement, account slips,
' balance and detail reports, the slip screens reached from them, and the CRM jobs.
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports AKTAR

''' <summary>
''' Drives the customer-account screens of AKTAR as xUnit facts. Each fact seeds tables through
''' Ortam.Sorgu and works the program's default form instances by clicking buttons, setting fields
''' or invoking handlers by reflection. It then checks field texts, values read back with Deger,
''' texts collected in Ortam.Mesajlar, exported files and print-preview pages. Every fact runs
''' inside Calis, which fixes the date culture, shows the login form and rethrows any failure caught
''' inside a modal form. Modal forms are answered through the single Ortam.Diyalog hook, which Modal
''' and YaziciOnayla replace, so the last one installed before the click that opens a form is the
''' one that answers it.
''' </summary>
Public Class CariTestleri

    ''' The program's default form instances live per thread: read them on the UI thread.
    Private Shared ReadOnly Property Fm As AKTAR.My.MyProject.MyForms
        Get
            ' Each form read through this collection comes from the My.Forms getter, which hands
            ' out a new default instance once the previous one is disposed. This is why the facts
            ' read Fm.CariListe, Fm.FisCariListe or Fm.KayıtIsIslem again after a form has closed,
            ' instead of keeping the old reference.
            Return AKTAR.My.MyProject.Forms
        End Get
    End Property

    ''' Runs a test body behind the login, as the main window leaves it: the firm row read by Giris,
    ''' the logged-in user in e6, and the regional short date dd.MM.yyyy that Giris_Load asks for
    ''' (Mono's tr-TR has d.MM.yyyy; the statement and report code cuts dates by position).
    Private Shared Sub Calis(govde As Action)
        ' The culture change is made inside the delegate, so it applies to the thread that runs
        ' the forms. The Finally below undoes it whatever the body throws.
        Ortam.Calis(Sub()
                        ' The current culture is cloned rather than edited: Clone returns a
                        ' writable copy even when the current culture is read-only, and the
                        ' untouched original is what gets restored at the end.
                        Dim eski = Thread.CurrentThread.CurrentCulture
                        Dim kultur = CType(eski.Clone(), CultureInfo)
                        ' With this pattern 5 January 2025 reads 05.01.2025, always ten characters
                        ' with day, month and year at fixed offsets. Expected texts such as
                        ' 20.02.2025 and the exported lines depend on that.
                        kultur.DateTimeFormat.ShortDatePattern = "dd.MM.yyyy"
                        Thread.CurrentThread.CurrentCulture = kultur
                        Try
                            ' Giris is shown only after the culture is set, so its load code
                            ' already sees the two-digit day.
                            Fm.Giris.Show()
                            Ortam.Bekle(200)
                            ' This user name is what later starts the Kayıt and Değiştirme stamps
                            ' that the slip facts check with StartsWith("admin-").
                            Fm.Giris.e6.Text = "admin"
                            ' Messages raised during login are dropped and the previous fact's
                            ' modal failure is cleared, so each fact sees only its own messages
                            ' and failures.
                            Ortam.Mesajlar.Clear()
                            modalHata = Nothing
                            govde()
                            ' A failure stored by a Modal action is raised here, after the body
                            ' has finished, with the original kept as the inner exception; without
                            ' this line such a failure would go unnoticed.
                            If modalHata IsNot Nothing Then Throw New Exception("modal form: " & modalHata.Message, modalHata)
                        Finally
                            ' Restored even when the body or the rethrow above throws, so the next
                            ' fact starts with the culture it had before.
                            Thread.CurrentThread.CurrentCulture = eski
                        End Try
                    End Sub)
    End Sub

    ''' Hands each modal form of type T to the action (run after the form is up, so that the
    ''' message boxes it opens are closed too); other modal forms are closed.
    Private Shared Sub Modal(Of T As Form)(islem As Action(Of T))
        ' Only one hook is kept: assigning here replaces any earlier Modal or YaziciOnayla
        ' handler. A fact must therefore call Modal before the click or ShowDialog that opens the
        ' form, and needs a new call for each other form type.
        Ortam.Diyalog = Sub(f As Form)
                            If TypeOf f Is T Then
                                ' BeginInvoke posts the action to the form's own thread and the
                                ' hook returns at once, so the action runs from the form's message
                                ' loop rather than inside the hook.
                                f.BeginInvoke(New Action(Sub()
                                                             Try
                                                                 islem(DirectCast(f, T))
                                                             Catch ex As Exception
                                                                 ' The exception is only stored, since throwing here
                                                                 ' would surface in the form's message loop instead
                                                                 ' of in the fact; Calis raises it after the body,
                                                                 ' and a later failure overwrites an earlier one.
                                                                 modalHata = ex
                                                             Finally
                                                                 ' The action may already have closed the form
                                                                 ' itself, for example through KAPAT, hence the
                                                                 ' IsDisposed and Visible checks. Otherwise the form
                                                                 ' is closed here, so the call that opened it returns
                                                                 ' and the fact goes on.
                                                                 If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                                                             End Try
                                                         End Sub))
                            Else
                                ' A modal form of any other type is closed at once with no result
                                ' set.
                                f.Close()
                            End If
                        End Sub
    End Sub

    ''' A failure inside a modal form's action, raised again once the test body is done.
    Private Shared modalHata As Exception

    ''' Print dialog answered OK, preview closed once up.
    Friend Shared Sub YaziciOnayla()
        ' From here on every modal form goes to this handler, until the next Modal or YaziciOnayla
        ' call, so a fact that prints after registering a Modal loses that Modal.
        Ortam.Diyalog = Sub(f As Form)
                            If TypeOf f Is PrintPreviewDialog Then
                                ' Closed once the preview has drawn its pages.
                                f.BeginInvoke(New Action(Sub()
                                                             Ortam.Bekle(500)
                                                             f.Close()
                                                         End Sub))
                            Else
                                ' Any other modal form, the print dialog among them, is given OK
                                ' before it closes, so the code that showed it goes on to print
                                ' instead of treating the dialog as cancelled.
                                f.DialogResult = DialogResult.OK
                                f.Close()
                            End If
                        End Sub
    End Sub

    ''' Calls a handler of a control that the test cannot click (grid cells, hidden buttons, keys).
    Private Shared Sub Cagir(nesne As Object, ad As String, ParamArray args() As Object)
        ' GetMethod finds the handler by name among public and non-public instance methods. A name
        ' with overloads raises AmbiguousMatchException, and a wrong name yields Nothing, so
        ' Invoke then throws NullReferenceException. An exception thrown inside the handler
        ' arrives wrapped in TargetInvocationException. The arguments must match the handler's
        ' parameters, usually sender and event args.
        nesne.GetType().GetMethod(ad, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(nesne, args)
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row, or Nothing when the query returns no rows. The
    ''' value stays boxed as the query returns it, which is why counts are compared with Long
    ''' literals such as 5L and amounts with Double literals such as 400.5.
    ''' </summary>
    Private Shared Function Deger(sql As String, ParamArray degerler() As Object) As Object
        Dim t = Ortam.Sorgu(sql, degerler)
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0)(0))
    End Function

    ''' <summary>
    ''' Scans from the top and returns the index of the first row whose cell in column sutun, as
    ''' text, equals deger exactly, or -1 when none does; a null cell reads as an empty string. The
    ''' index feeds a built cell event, so the row must be in the grid as it is currently filtered.
    ''' </summary>
    Private Shared Function Satir(grid As DataGridView, sutun As Integer, deger As String) As Integer
        For r = 0 To grid.Rows.Count - 1
            If Convert.ToString(grid.Item(sutun, r).Value) = deger Then Return r
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Reads a file the program wrote in the RAPOR folder under Ortam.Klasor, such as CARI.XLS from
    ''' an EXCEL button; a file that was not written raises FileNotFoundException.
    ''' </summary>
    Private Shared Function Dosya(ad As String) As String
        Return File.ReadAllText(Path.Combine(Ortam.Klasor, "RAPOR", ad))
    End Function

    ''' Pages the PrintPage handler draws when the preview renders the document.
    Private Shared Function Sayfalar(belge As System.Drawing.Printing.PrintDocument) As Integer
        ' PreviewPrintController keeps each page as an image instead of sending it to a printer.
        ' Print calls the PrintPage handlers once per page until HasMorePages is false, so the
        ' count of kept images is the page count. The controller stays on the document for later
        ' prints as well.
        Dim onizleme As New System.Drawing.Printing.PreviewPrintController
        belge.PrintController = onizleme
        belge.Print()
        Return onizleme.GetPreviewPageInfo().Length
    End Function

    ''' Three accounts and their slips: C0001 debit 1500 (5 Jan), credit 400,50 (20 Feb), debit 200
    ''' (10 Mar, due 2026); C0002 credit 999; C0003 settled (50/50).
    Private Shared Sub Hesaplar()
        ' C0001 and C0003 are buyers (ALICI) in BOLGE1 and C0002 is the seller in BOLGE2; the
        ' ÖzelKodu and ÖZELKOD1 checks further down rely on these İlgili values.
        Ortam.Sorgu("insert into CARI (CariKodu,İsim1,İl,Telefon,İlgili1,İlgili2) values ('C0001','AYDIN YAPI','İzmir','111','ALICI','BOLGE1'),('C0002','BEYAZ GIDA','Bursa','222','SATICI','BOLGE2'),('C0003','CEVIZ LTD','Ankara','333','ALICI','BOLGE1')")
        ' The balances that later facts derive: C0001 has debit 1500 + 200 = 1700 against credit
        ' 400,50, leaving 1.299,50 in debit. C0002 is 999 in credit, and C0003 comes to zero. Only
        ' slip 3 is an SFATURA. The highest FişNo is 5, so a newly offered slip number is 00006.
        Ortam.Sorgu("insert into FIS_CARI (FişNo,Tarih,CariKodu,İsim1,BelgeTürü,İşlemTipi,Açıklama,Borç,Alacak,Vade) values " &
                    "(1,'2025-01-05 00:00:00','C0001','AYDIN YAPI','Cari Fiş','Devir','devir',1500,0,'2025-02-05 00:00:00')," &
                    "(2,'2025-02-20 00:00:00','C0001','AYDIN YAPI','Cari Fiş','Havale','tahsilat',0,400.5,null)," &
                    "(3,'2025-03-10 00:00:00','C0001','AYDIN YAPI','SFATURA','','satis',200,0,'2026-06-01 00:00:00')," &
                    "(4,'2025-03-11 00:00:00','C0002','BEYAZ GIDA','Cari Fiş','Havale','alis',0,999,null)," &
                    "(5,'2025-04-01 00:00:00','C0003','CEVIZ LTD','Cari Fiş','Devir','devir',50,50,null)")
    End Sub

    ' ---- Account cards ----

    <Fact>
    Public Sub Cari_kartlar_eklenir_aranir_ve_excele_aktarilir()
        Calis(Sub()
                  Fm.Giris.ToolStripMenuItem9.PerformClick()
                  ' Two cards exist before the fact adds any, so the count goes from 2 to 4 after
                  ' the two saves below.
                  Assert.Equal("2", Fm.CariListe.KayıtSayısı.Text)
                  Modal(Of CariEkle)(Sub(ce)
                                         ' The suggested code is the highest one (00001, the card
                                         ' account); "+" gives the next.
                                         Assert.Equal("00001", ce.CariKodu.Text)
                                         ' The first save keeps the code that "+" gave, 00002. The
                                         ' second changes the code field to C0002 on the same open
                                         ' form, so one CariEkle session stores two cards.
                                         ce.kodup.PerformClick()
                                         ce.İsim1.Text = "AYDIN YAPI" : ce.İl.Text = "İzmir" : ce.Email.Text = "a@b.c"
                                         ce.KAYDET.PerformClick()
                                         ce.CariKodu.Text = "C0002" : ce.İsim1.Text = "BEYAZ GIDA" : ce.İlgili1.Text = "SATICI"
                                         ce.KAYDET.PerformClick()
                                         ce.KAPAT.PerformClick()
                                     End Sub)
                  ' EKLE opens CariEkle as a modal form, which the Modal action above fills and
                  ' closes; the checks after this line run once that form is gone.
                  Fm.CariListe.EKLE.PerformClick()
                  Ortam.Bekle(200)
                  Assert.Equal("İzmir", Deger("select İl from CARI where CariKodu='00002'"))
                  Assert.Equal("a@b.c", Deger("select Email from CARI where CariKodu='00002'"))
                  Assert.Equal("SATICI", Deger("select İlgili1 from CARI where CariKodu='C0002'"))

                  Dim l = Fm.CariListe
                  Assert.True(l.Visible)
                  Assert.Equal("4", l.KayıtSayısı.Text)
                  ' Typing in a filter box refreshes the grid and KayıtSayısı without any apply
                  ' button: "ay" leaves only AYDIN YAPI, stored under code 00002.
                  l.Cariİsmi.Text = "ay"
                  Assert.Equal("1", l.KayıtSayısı.Text)
                  Assert.Equal("00002", l.dgcarilist.Item(0, 0).Value)
                  l.CariKodu.Text = "C"
                  Assert.Equal("C0002", l.dgcarilist.Item(0, 0).Value)
                  ' SATICI matches only C0002, whose İlgili1 was set in the second save; TÜMÜ
                  ' lifts the type filter and the count returns to 4.
                  l.Tipi.SelectedItem = "SATICI"
                  Assert.Equal("1", l.KayıtSayısı.Text)
                  l.Tipi.SelectedItem = "TÜMÜ"
                  Assert.Equal("4", l.KayıtSayısı.Text)

                  ' The export writes CARI.XLS into RAPOR, and the opened file's name also appears
                  ' in acilanlar.log in the folder above.
                  l.EXCEL.PerformClick()
                  Dim xls = Dosya("CARI.XLS")
                  Assert.Contains("AYDIN YAPI", xls)
                  Assert.Contains("BEYAZ GIDA", xls)
                  Assert.Contains("CARI.XLS", File.ReadAllText(Path.Combine(Ortam.Klasor, "acilanlar.log")))
              End Sub)
    End Sub

    <Fact>
    Public Sub Cari_kart_cift_tiklaninca_yuklenir_ve_degisir()
        Calis(Sub()
                  Hesaplar()
                  Fm.Giris.ToolStripMenuItem9.PerformClick()
                  Dim l = Fm.CariListe
                  Modal(Of CariEkle)(Sub(ce)
                                         Assert.Equal("BEYAZ GIDA", ce.İsim1.Text)
                                         Assert.Equal("Bursa", ce.İl.Text)
                                         Assert.Equal("BOLGE2", ce.İlgili2.Text)
                                         ce.İl.Text = "Manisa"
                                         ce.DEĞİŞTİR.PerformClick()
                                         ce.KAPAT.PerformClick()
                                     End Sub)
                  ' The row is found by code rather than by a fixed index, so the grid's order
                  ' does not matter. The double-click opens CariEkle filled from that card, and
                  ' the Modal action saves the city change with DEĞİŞTİR.
                  Cagir(l, "dgcarilist_CellDoubleClick", l.dgcarilist, New DataGridViewCellEventArgs(0, Satir(l.dgcarilist, 0, "C0002")))
                  Ortam.Bekle(200)
                  ' Only İl changes while İsim1 keeps its value, so DEĞİŞTİR writes the loaded
                  ' fields back as they stand.
                  Assert.Equal("Manisa", Deger("select İl from CARI where CariKodu='C0002'"))
                  Assert.Equal("BEYAZ GIDA", Deger("select İsim1 from CARI where CariKodu='C0002'"))
              End Sub)
    End Sub

    <Fact>
    Public Sub Cari_kart_kaydi_bos_isim_ve_var_olan_kodu_reddeder()
        Calis(Sub()
                  Hesaplar()
                  ' CariEkle is used without being shown; the KAYDET checks still run and report
                  ' through messages.
                  Dim ce = Fm.CariEkle
                  ' An empty name is refused. The second save reuses C0001, which Hesaplar
                  ' created, and is refused as an existing code.
                  ce.CariKodu.Text = "C0009" : ce.İsim1.Text = ""
                  ce.KAYDET.PerformClick()
                  ce.CariKodu.Text = "C0001" : ce.İsim1.Text = "BASKA"
                  ce.KAYDET.PerformClick()
                  Assert.Contains("İsim1 Alanı Boş Olamaz.", Ortam.Mesajlar)
                  Assert.Contains("Cari kodunu değiştiriniz.", Ortam.Mesajlar)
                  ' Five cards are the two present before seeding plus the three from Hesaplar, so
                  ' neither refused save added a row, and C0001 keeps its name.
                  Assert.Equal(5L, Deger("select count(*) from CARI"))
                  Assert.Equal("AYDIN YAPI", Deger("select İsim1 from CARI where CariKodu='C0001'"))
              End Sub)
    End Sub

    <Fact>
    Public Sub Cari_kodu_arti_ve_F3_bos_ya_da_tek_harfli_kodda_ilk_numarayi_verir()
        Calis(Sub()
                  ' The next code comes from the prefix typed. "+" on an empty field gives 0001,
                  ' and "+" after a single letter gives C0001 with four digits. F3 after the same
                  ' letter gives C00001 with five.
                  Dim ce = Fm.CariEkle
                  ce.Show()
                  ce.CariKodu.Text = ""
                  ce.kodup.PerformClick()
                  Assert.Equal("0001", ce.CariKodu.Text)
                  ce.CariKodu.Text = "C"
                  ce.kodup.PerformClick()
                  Assert.Equal("C0001", ce.CariKodu.Text)
                  ce.CariKodu.Text = "C"
                  Cagir(ce, "cariKodu_KeyDown", ce.CariKodu, New KeyEventArgs(Keys.F3))
                  Assert.Equal("C00001", ce.CariKodu.Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub Hareketi_olan_cari_silinmez_hareketsiz_olan_silinir()
        Calis(Sub()
                  Hesaplar()
                  ' C0004 has no slips, unlike C0002, which has slip 4 from Hesaplar.
                  Ortam.Sorgu("insert into CARI (CariKodu,İsim1) values ('C0004','DENIZ')")
                  Dim ce = Fm.CariEkle
                  ce.CariKodu.Text = "C0002" : ce.İsim1.Text = "BEYAZ GIDA"
                  ' Deleting a card with movements is refused with a message, and the card row
                  ' stays.
                  ce.SİL.PerformClick()
                  Assert.Contains("Cari hareketi var silinemez.", Ortam.Mesajlar)
                  Assert.Equal(1L, Deger("select count(*) from CARI where CariKodu='C0002'"))
                  ce = Fm.CariEkle
                  ce.CariKodu.Text = "C0004" : ce.İsim1.Text = "DENIZ"
                  ' A card with no movements is deleted, and the card list is left showing
                  ' afterwards.
                  ce.SİL.PerformClick()
                  Assert.Equal(0L, Deger("select count(*) from CARI where CariKodu='C0004'"))
                  Assert.True(Fm.CariListe.Visible)
              End Sub)
    End Sub

    <Fact>
    Public Sub Cari_kodu_degisince_hareketleri_ve_isleri_yeni_koda_gecer()
        Calis(Sub()
                  Hesaplar()
                  ' A CRM job for C0001 shows that a code change moves KAYITIS rows as well as
                  ' FIS_CARI rows.
                  Ortam.Sorgu("insert into KAYITIS (KayıtNo,CariKodu,Ünvan1,KaydıKapat) values (1,'C0001','AYDIN YAPI','')")
                  Fm.Giris.ToolStripMenuItem9.PerformClick()
                  ' The change form opens with İşlem tipi CARI, and Enter in the old-code field
                  ' loads the card's name. The first attempt targets C0002, which exists, and is
                  ' refused; the second moves everything to A0001.
                  Modal(Of CariKoduDeg)(Sub(kd)
                                            Assert.Equal("CARI", kd.İşlemTipi.Text)
                                            kd.EskiKod.Text = "C0001"
                                            Cagir(kd, "EskiKod_KeyDown", kd.EskiKod, New KeyEventArgs(Keys.Enter))
                                            Assert.Equal("AYDIN YAPI", kd.İsim1.Text)
                                            kd.YeniKod.Text = "C0002"
                                            kd.DEĞİŞTİR.PerformClick()
                                            kd.YeniKod.Text = "A0001"
                                            kd.DEĞİŞTİR.PerformClick()
                                        End Sub)
                  Fm.CariListe.CariKoduu.PerformClick()
                  Ortam.Bekle(200)
                  Assert.Contains("C0002 Kodlu cari kart zaten var.", Ortam.Mesajlar)
                  ' After the move, no CARI row keeps C0001. A0001 holds C0001's three slips (1, 2
                  ' and 3) and its job, while C0002 still has only its own slip 4.
                  Assert.Equal(0L, Deger("select count(*) from CARI where CariKodu='C0001'"))
                  Assert.Equal("AYDIN YAPI", Deger("select İsim1 from CARI where CariKodu='A0001'"))
                  Assert.Equal(3L, Deger("select count(*) from FIS_CARI where CariKodu='A0001'"))
                  Assert.Equal("A0001", Deger("select CariKodu from KAYITIS where KayıtNo=1"))
                  Assert.Equal(1L, Deger("select count(*) from FIS_CARI where CariKodu='C0002'"))
              End Sub)
    End Sub

    ' ---- Account movements and statement ----

    <Fact>
    Public Sub Cari_hareket_tarih_araligi_toplamlar_onizleme_ve_excel()
        Calis(Sub()
                  Hesaplar()
                  Fm.Giris.ToolStripMenuItem9.PerformClick()
                  Dim l = Fm.CariListe
                  ' Without a selected card, HAREKETLER only raises a message. Selection goes
                  ' through the content-click handler, which the fact invokes for C0001's row.
                  l.HAREKETLER.PerformClick()
                  Assert.Contains("Cari kart seçiniz.", Ortam.Mesajlar)
                  Cagir(l, "dgcarilist_CellContentClick", l.dgcarilist, New DataGridViewCellEventArgs(0, Satir(l.dgcarilist, 0, "C0001")))
                  l.HAREKETLER.PerformClick()
                  Dim h = Fm.CariHareket
                  Assert.True(h.Visible)
                  Assert.Equal("AYDIN YAPI", h.Cariİsmi.Text)
                  ' All three of C0001's slips are listed before any range is applied, and
                  ' ÖzelKodu shows the card's İlgili2.
                  Assert.Equal(3, h.dgcarilist.Rows.Count)
                  Assert.Equal("BOLGE1", h.ÖzelKodu.Text)

                  ' The range 1 Feb to 31 Dec lists only slips 2 and 3, yet the debit total still
                  ' carries slip 1 from 5 Jan. That gives 1500 + 200 = 1.700,00 in debit against
                  ' 400,50 in credit, leaving 1.700,00 − 400,50 = 1.299,50 in debit and 0,00 in
                  ' credit.
                  h.Tarih11.Value = New Date(2025, 2, 1)
                  h.Tarih22.Value = New Date(2025, 12, 31)
                  h.UYGULA.PerformClick()
                  Assert.Equal(2, h.dgcarilist.Rows.Count)
                  ' Column 2 of the first listed row holds the description, so the 20 Feb
                  ' collection comes before the 10 Mar sale.
                  Assert.Equal("tahsilat", h.dgcarilist.Item(2, 0).Value)
                  Assert.Equal("1.700,00", h.ToplamBorç.Text)
                  Assert.Equal("400,50", h.ToplamAlacak.Text)
                  Assert.Equal("1.299,50", h.GenelBorç.Text)
                  Assert.Equal("0,00", h.GenelAlacak.Text)

                  ' The statement (carried balance, then the range) previews on one page.
                  Dim sayfa = 0
                  ' Counting PrintPage calls gives the pages printed; this handler runs alongside
                  ' the form's own handler, which still draws the pages.
                  AddHandler h.PrintDocument1.PrintPage, Sub(s, e) sayfa += 1
                  ' The print path opens a print dialog and then a preview; YaziciOnayla answers
                  ' the first with OK and closes the second.
                  YaziciOnayla()
                  h.YAZDIR.PerformClick()
                  Ortam.Bekle(300)
                  Assert.Equal(1, sayfa)
                  ' Apart from the earlier selection message, printing reports nothing.
                  Assert.Empty(Ortam.Mesajlar.Where(Function(m) m <> "Cari kart seçiniz."))

                  ' The export has one header line and one line per listed slip. Split on LF with
                  ' empty entries dropped, that gives 3 lines for the two slips. Each slip line
                  ' starts with the date as dd.MM.yyyy, a tab, then the description.
                  h.EXCEL.PerformClick()
                  Dim xls = Dosya("CARIHAREKET.XLS").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                  Assert.Equal(3, xls.Length)
                  Assert.StartsWith("20.02.2025" & vbTab & "tahsilat", xls(1))
                  Assert.StartsWith("10.03.2025" & vbTab & "satis", xls(2))
              End Sub)
    End Sub

    <Fact>
    Public Sub Hareketsiz_aralikta_ekstre_yazdirilmaz()
        Calis(Sub()
                  Hesaplar()
                  ' The form is filled and shown directly instead of being opened from the list;
                  ' the range is set after Show, and that range is the one the print code reads.
                  Dim h = Fm.CariHareket
                  h.CariKodu.Text = "C0001" : h.Cariİsmi.Text = "AYDIN YAPI"
                  h.Show()
                  h.Tarih11.Value = New Date(2024, 1, 1) : h.Tarih22.Value = New Date(2024, 12, 31)
                  ' Rendering the statement for 2024, a year without slips, draws nothing and
                  ' leaves exactly one message.
                  Sayfalar(h.PrintDocument1)
                  Assert.Equal({"Hereketi yok."}, Ortam.Mesajlar.ToArray())
              End Sub)
    End Sub

    <Fact>
    Public Sub Ekstre_maili_html_olarak_gider_bos_adres_reddedilir()
        Calis(Sub()
                  Hesaplar()
                  ' Sent mail lands as files in posta\new under Ortam.Klasor; counting them before
                  ' and after shows whether the refused send wrote anything.
                  Dim posta = Path.Combine(Ortam.Klasor, "posta", "new")
                  Dim onceki = Directory.GetFiles(posta).Length
                  Dim h = Fm.CariHareket
                  h.CariKodu.Text = "C0001" : h.Cariİsmi.Text = "AYDIN YAPI"
                  h.Show()
                  h.Tarih11.Value = New Date(2025, 1, 1) : h.Tarih22.Value = New Date(2025, 12, 31)
                  h.UYGULA.PerformClick()
                  ' MAILGONDER only shows the address panel, and Button2 sends. With the address
                  ' empty, Button2 raises one message and writes no file.
                  h.MAILGONDER.PerformClick()
                  Assert.True(h.Panel3.Visible)
                  h.Button2.PerformClick()
                  Assert.Equal({"Mail adresi yazınız."}, Ortam.Mesajlar.ToArray())
                  Assert.Equal(onceki, Directory.GetFiles(posta).Length)

                  h.gidecekmail.Text = "musteri@example.com"
                  h.Button2.PerformClick()
                  Assert.Contains(">E-Mail Gönderildi", Ortam.Mesajlar)
                  Assert.False(h.Panel3.Visible)
                  ' The newest file by write time is taken as the message just sent, since the
                  ' folder can hold earlier ones.
                  Dim yeni = Directory.GetFiles(posta).OrderBy(Function(f) File.GetLastWriteTime(f)).Last()
                  ' Carriage returns are removed, so the header block ends at the first LF LF
                  ' pair.
                  Dim ham = File.ReadAllText(yeni).Replace(vbCr, "")
                  Assert.Contains("To: musteri@example.com", ham)
                  Assert.Contains("text/html", ham)
                  ' The body after the blank line is base64 text broken over lines; the breaks are
                  ' removed before it is decoded as UTF-8 HTML.
                  Dim govde = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(ham.Substring(ham.IndexOf(vbLf & vbLf) + 2).Replace(vbLf, "")))
                  ' For the whole of 2025 the HTML table lists each slip with its date, and the
                  ' closing line states the 1700 − 400,50 = 1.299,50 debit balance.
                  Assert.Contains("C0001 - AYDIN YAPI hesap ekstreniz", govde)
                  Assert.Contains("<td width='100'> 05.01.2025 </td> <td width='350'> devir </td>", govde)
                  Assert.Contains("400,50", govde)
                  Assert.Contains("Borç Bakiye = 1.299,50", govde)
              End Sub)
    End Sub

    ''' n more slips of C0001 (debit 10 each, June 2025), after those of Hesaplar.
    Private Shared Sub CokHareket(n As Integer)
        ' FişNo runs from 10 to 9 + n, above Hesaplar's 1 to 5, so the numbers never clash; with n
        ' = 400 they are 10 to 409. Each row adds a 10 debit to C0001 in June 2025 and leaves
        ' BelgeTürü, İşlemTipi and Vade unset.
        Ortam.Sorgu("insert into FIS_CARI (FişNo,Tarih,CariKodu,İsim1,Açıklama,Borç,Alacak) values " &
                    String.Join(",", Enumerable.Range(10, n).Select(Function(no) "(" & no & ",'2025-06-01 00:00:00','C0001','AYDIN YAPI','satis',10,0)")))
    End Sub

    ''' The preview image of a page (from 0) below y, as PNG text: what the handler drew there,
    ''' without the print time above it.
    Friend Shared Function Resim(belge As System.Drawing.Printing.PrintDocument, sayfa As Integer, y As Integer) As String
        Dim onizleme As New System.Drawing.Printing.PreviewPrintController
        belge.PrintController = onizleme
        belge.Print()
        ' Only the requested page image is kept; sayfa counts from 0 and must be below the page
        ' count.
        Dim tam = DirectCast(onizleme.GetPreviewPageInfo()(sayfa).Image, Drawing.Bitmap)
        Dim akis As New MemoryStream()
        ' Cropping from row y to the bottom drops the top band, so y must be below the page
        ' height. PNG is lossless, so two equal strings mean equal pixels, and any changed digit
        ' gives a different string.
        tam.Clone(New Drawing.Rectangle(0, y, tam.Width, tam.Height - y), tam.PixelFormat).Save(akis, Drawing.Imaging.ImageFormat.Png)
        Return Convert.ToBase64String(akis.ToArray())
    End Function

    <Fact>
    Public Sub Ekstre_340_satirdan_sonrakileri_de_yazdirir()
        Calis(Sub()
                  Hesaplar()
                  ' Pages 1 to 5 take 60 + 4 × 70 = 340 rows, so the remaining 63 of the 403 rows
                  ' need a sixth page; a count of five would mean they were not printed.
                  CokHareket(400)
                  Dim h = Fm.CariHareket
                  h.CariKodu.Text = "C0001" : h.Cariİsmi.Text = "AYDIN YAPI"
                  h.Show()
                  h.Tarih11.Value = New Date(2025, 1, 1) : h.Tarih22.Value = New Date(2025, 12, 31)
                  ' 403 rows: 60 on page 1, 70 on each later one, rows 341 to 403 on page 6.
                  Assert.Equal(6, Sayfalar(h.PrintDocument1))
              End Sub)
    End Sub

    <Fact>
    Public Sub Ekstrenin_ikinci_sayfasi_borcu_hesabin_dovizinde_yazar()
        Calis(Sub()
                  Hesaplar()
                  ' 3 + 100 = 103 rows. The balance is 1700 + 100 × 10 = 2700 in debit, less
                  ' 400,50, so 2.299,50 remains in debit on the last page.
                  CokHareket(100)
                  Dim h = Fm.CariHareket
                  h.CariKodu.Text = "C0001" : h.Cariİsmi.Text = "AYDIN YAPI"
                  h.Show()
                  h.Tarih11.Value = New Date(2025, 1, 1) : h.Tarih22.Value = New Date(2025, 12, 31)
                  ' The statement ends on page 2 in debt; only the currency in its last sentence differs.
                  Dim sayfa2 = Function(kod As String)
                                   ' ÖzelKodu is changed between renders. Page 2, which holds the
                                   ' last rows and the closing sentence, is compared whole as PNG
                                   ' text.
                                   h.ÖzelKodu.Text = kod
                                   Dim onizleme As New System.Drawing.Printing.PreviewPrintController
                                   h.PrintDocument1.PrintController = onizleme
                                   h.PrintDocument1.Print()
                                   Assert.Equal(2, onizleme.GetPreviewPageInfo().Length)
                                   Dim akis As New MemoryStream()
                                   onizleme.GetPreviewPageInfo()(1).Image.Save(akis, Drawing.Imaging.ImageFormat.Png)
                                   Return Convert.ToBase64String(akis.ToArray())
                               End Function
                  ' An empty code, EURO and USD must each render a different page 2.
                  Dim tl = sayfa2("")
                  Dim euro = sayfa2("EURO")
                  Assert.NotEqual(tl, euro)
                  Assert.NotEqual(euro, sayfa2("USD"))
              End Sub)
    End Sub

    <Fact>
    Public Sub Tum_hareket_dokumu_sayfaya_sigmayanlari_sonraki_sayfaya_yazar()
        Calis(Sub()
                  Hesaplar()
                  CokHareket(50)
                  Dim h = Fm.CariHareket
                  h.CariKodu.Text = "C0001" : h.Cariİsmi.Text = "AYDIN YAPI"
                  h.Show()
                  ' PrintDocument2 prints every movement of the card with no date range, so the 53
                  ' rows go beyond one page.
                  Assert.Equal(2, Sayfalar(h.PrintDocument2))
              End Sub)
    End Sub

    <Fact>
    Public Sub Ekstre_yuz_binlik_tutari_kurusuyla_yazar()
        Calis(Sub()
                  Hesaplar()
                  Dim h = Fm.CariHareket
                  h.CariKodu.Text = "C0001" : h.Cariİsmi.Text = "AYDIN YAPI"
                  h.Show()
                  h.Tarih11.Value = New Date(2025, 1, 1) : h.Tarih22.Value = New Date(2025, 12, 31)
                  ' Single precision printed both amounts, and the totals after them, alike.
                  Ortam.Sorgu("update FIS_CARI set Borç=123456.78 where FişNo=3")
                  ' The crop at 150 leaves out the print time at the top, so the two renders can
                  ' differ only where the amounts are drawn.
                  Dim once = Resim(h.PrintDocument1, 0, 150)
                  Ortam.Sorgu("update FIS_CARI set Borç=123456.8 where FişNo=3")
                  Assert.NotEqual(once, Resim(h.PrintDocument1, 0, 150))
              End Sub)
    End Sub

    <Fact>
    Public Sub Ekstre_ve_hareket_raporu_alacagi_bos_hareketi_sifir_sayar()
        Calis(Sub()
                  Hesaplar()
                  Dim h = Fm.CariHareket
                  h.CariKodu.Text = "C0001" : h.Cariİsmi.Text = "AYDIN YAPI"
                  h.Show()
                  ' The debits' credits left empty: the carried credit sum (5 Jan) is null too.
                  h.Tarih11.Value = New Date(2025, 2, 1) : h.Tarih22.Value = New Date(2025, 12, 31)
                  ' Slips 1 and 3 are the two debits. Their credits are rendered as null and then
                  ' as 0, and both documents must draw the same either way, in the row amounts and
                  ' in the carried sum before 1 Feb.
                  Ortam.Sorgu("update FIS_CARI set Alacak=null where FişNo in (1,3)")
                  Dim ekstre = Resim(h.PrintDocument1, 0, 150)
                  Dim rapor = Resim(h.PrintDocument2, 0, 200)
                  Ortam.Sorgu("update FIS_CARI set Alacak=0 where FişNo in (1,3)")
                  Assert.Equal(Resim(h.PrintDocument1, 0, 150), ekstre)
                  Assert.Equal(Resim(h.PrintDocument2, 0, 200), rapor)
              End Sub)
    End Sub

    ' ---- Account slips ----

    <Fact>
    Public Sub Cari_fisler_eklenir_suzulur_degisir_silinir_ve_excele_aktarilir()
        Calis(Sub()
                  ' Only the cards are seeded and FIS_CARI starts empty, so the first slip number
                  ' offered is 00001.
                  Ortam.Sorgu("insert into CARI (CariKodu,İsim1) values ('C0001','AYDIN YAPI'),('C0002','BEYAZ GIDA')")
                  Fm.Giris.CariFişlerToolStripMenuItem.PerformClick()
                  Dim l = Fm.FisCariListe
                  Assert.Equal("0", l.KayıtSayısı.Text)
                  Modal(Of FisCariEkle)(Sub(fe)
                                            Assert.Equal("00001", fe.FişNo.Text)
                                            fe.CariKodu.Text = "C0001"
                                            ' Enter in the code field fills the name from CARI.
                                            Cagir(fe, "CariKodu_KeyDown", fe.CariKodu, New KeyEventArgs(Keys.Enter))
                                            Assert.Equal("AYDIN YAPI", fe.İsim1.Text)
                                            ' After each EKLE the number advances and the totals
                                            ' refresh. The first slip shows a 1.500,00 debit;
                                            ' after the second, the balance is 1500 − 400,50 =
                                            ' 1.099,50 in debit.
                                            fe.Tarih.Text = "05.01.2025" : fe.İşlemTipi.Text = "Devir"
                                            fe.Açıklama.Text = "açılış" : fe.Borç.Text = "1500"
                                            fe.EKLE.PerformClick()
                                            Assert.Equal("00002", fe.FişNo.Text)
                                            Assert.Equal("1.500,00", fe.ToplamBorç.Text)
                                            fe.Tarih.Text = "20.02.2025" : fe.İşlemTipi.Text = "Havale"
                                            fe.Açıklama.Text = "tahsilat" : fe.Borç.Text = "0" : fe.Alacak.Text = "400,50"
                                            fe.EKLE.PerformClick()
                                            Assert.Equal("1.099,50", fe.GenelBorç.Text)
                                            fe.KAPAT.PerformClick()
                                        End Sub)
                  ' The list's EKLE button is hidden in its design; its handler is what it runs.
                  Cagir(l, "EKLE_Click", l.EKLE, EventArgs.Empty)
                  Ortam.Bekle(200)
                  ' Saving puts the transaction type's mark, (D) for Devir, before the
                  ' description, and the typed date text is stored as a date value.
                  Assert.Equal("(D) açılış", Deger("select Açıklama from FIS_CARI where FişNo=1"))
                  Assert.Equal(400.5, Deger("select Alacak from FIS_CARI where FişNo=2"))
                  Assert.Equal(New Date(2025, 2, 20), Deger("select Tarih from FIS_CARI where FişNo=2"))

                  l = Fm.FisCariListe
                  Assert.Equal("2", l.KayıtSayısı.Text)
                  ' The month filter ŞUBAT keeps slip 2 only, and the document type SFATURA
                  ' matches neither Cari Fiş slip. With Cari Fiş and the date text 05.01, only
                  ' slip 1 remains, and the export writes only the rows shown.
                  l.AYLIK.SelectedItem = "ŞUBAT"
                  Assert.Equal("1", l.KayıtSayısı.Text)
                  l.Tipi.SelectedItem = "SFATURA"
                  Assert.Equal("0", l.KayıtSayısı.Text)
                  l.Tipi.SelectedItem = "Cari Fiş"
                  l.Tarih.Text = "05.01"
                  Assert.Equal(1, l.dgcarifislist.Rows.Count)
                  l.EXCEL.PerformClick()
                  Assert.Contains("(D) açılış", Dosya("FISCARI.XLS"))
                  Assert.DoesNotContain("tahsilat", Dosya("FISCARI.XLS"))

                  l.Tarih.Text = ""
                  ' Grid column 0 shows the slip number without leading zeros, so slip 2 is found
                  ' by the text 2. The change form shows the slip's date and the card's balance of
                  ' 1.099,50.
                  Cagir(l, "dgcarifislist_CellDoubleClick", l.dgcarifislist, New DataGridViewCellEventArgs(0, Satir(l.dgcarifislist, 0, "2")))
                  Dim d = Fm.FisCariDegistir
                  Assert.True(d.Visible)
                  Assert.Equal("20.02.2025", d.Tarih.Text)
                  Assert.Equal("1.099,50", d.GenelBorç.Text)
                  d.Alacak.Text = "500"
                  d.EKLE.PerformClick()
                  Assert.Equal(500.0, Deger("select Alacak from FIS_CARI where FişNo=2"))
                  ' Saving a change stamps Değiştirme with text that starts with the logged-in
                  ' user's name.
                  Assert.StartsWith("admin-", CStr(Deger("select Değiştirme from FIS_CARI where FişNo=2")))

                  l = Fm.FisCariListe
                  ' İPTAL on the change form deletes slip 1, leaving one row in the list.
                  Cagir(l, "dgcarifislist_CellDoubleClick", l.dgcarifislist, New DataGridViewCellEventArgs(0, Satir(l.dgcarifislist, 0, "1")))
                  Fm.FisCariDegistir.İPTAL.PerformClick()
                  Assert.Equal(0L, Deger("select count(*) from FIS_CARI where FişNo=1"))
                  Assert.Equal("1", Fm.FisCariListe.KayıtSayısı.Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub Cari_fisinde_milyonluk_tutar_yuvarlanmadan_kaydedilir()
        Calis(Sub()
                  Ortam.Sorgu("insert into CARI (CariKodu,İsim1) values ('C0001','AYDIN YAPI')")
                  Dim fe = Fm.FisCariEkle
                  fe.Show()
                  fe.FişNo.Text = "00005" : fe.CariKodu.Text = "C0001" : fe.İsim1.Text = "AYDIN YAPI"
                  ' Leaving the amount field reformats it with group marks. The stored value must
                  ' still be exactly 1234567.89, and the total must show the same kuruş.
                  fe.Tarih.Text = "05.01.2025" : fe.İşlemTipi.Text = "Devir" : fe.Borç.Text = "1234567,89"
                  Cagir(fe, "Borç_Leave", fe.Borç, EventArgs.Empty)
                  Assert.Equal("1.234.567,89", fe.Borç.Text)
                  fe.EKLE.PerformClick()
                  Assert.Equal(1234567.89, Deger("select Borç from FIS_CARI where FişNo=5"))
                  Assert.Equal("1.234.567,89", fe.ToplamBorç.Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub Nakit_fis_kasaya_ters_kayit_atar_degisiklik_kasaya_da_gecer()
        Calis(Sub()
                  Ortam.Sorgu("insert into CARI (CariKodu,İsim1) values ('C0001','AYDIN YAPI')")
                  Dim fe = Fm.FisCariEkle
                  fe.Show()
                  ' A Nakit slip also writes a counter row under code 00000 with the same slip
                  ' number and the name Kasa. Its description is the card's name followed by the
                  ' marked text, and the amount sits on the opposite side: a 250 credit to the
                  ' card is a 250 debit to the cash row.
                  fe.FişNo.Text = "00007" : fe.CariKodu.Text = "C0001" : fe.İsim1.Text = "AYDIN YAPI"
                  fe.Tarih.Text = "03.03.2025" : fe.İşlemTipi.Text = "Nakit" : fe.Açıklama.Text = "peşin"
                  fe.Borç.Text = "0" : fe.Alacak.Text = "250"
                  ' YAZDIR also stores the slip, as the query after it shows; YaziciOnayla answers
                  ' the print dialogs.
                  YaziciOnayla()
                  fe.YAZDIR.PerformClick()
                  Ortam.Bekle(200)
                  Dim kasa = Ortam.Sorgu("select İsim1,Açıklama,Borç,Alacak from FIS_CARI where FişNo=7 and CariKodu='00000'").Rows(0)
                  Assert.Equal("Kasa", kasa(0))
                  Assert.Equal("AYDIN YAPI (N) peşin", kasa(1))
                  Assert.Equal(250.0, kasa(2))
                  Assert.Equal(0.0, kasa(3))

                  ' Setting slip number 7 before Show loads that slip. Raising the credit to 300
                  ' also brings the cash row's debit to 300.
                  Dim d = Fm.FisCariDegistir
                  d.FişNo.Text = "7"
                  d.Show()
                  d.Alacak.Text = "300"
                  d.EKLE.PerformClick()
                  Assert.Equal(300.0, Deger("select Alacak from FIS_CARI where FişNo=7 and CariKodu='C0001'"))
                  Assert.Equal(300.0, Deger("select Borç from FIS_CARI where FişNo=7 and CariKodu='00000'"))
              End Sub)
    End Sub

    <Fact>
    Public Sub Faturadan_gelen_fis_buradan_degismez_bos_cari_kaydedilmez()
        Calis(Sub()
                  Hesaplar()
                  Dim d = Fm.FisCariDegistir
                  ' Slip 3 carries document type SFATURA, so change (EKLE) and delete (İPTAL) are
                  ' both refused with the same message, and its debit stays 200.
                  d.FişNo.Text = "3"
                  d.Show()
                  Assert.Equal("SFATURA", d.BelgeTürü.Text)
                  d.Borç.Text = "1"
                  d.EKLE.PerformClick()
                  d.İPTAL.PerformClick()
                  Assert.Equal(2, Ortam.Mesajlar.Where(Function(m) m = "Belgeleri olan kayıtları bu bölümden değiştirmeniz uygun değildir.").Count())
                  Assert.Equal(200.0, Deger("select Borç from FIS_CARI where FişNo=3"))

                  Dim fe = Fm.FisCariEkle
                  fe.Show()
                  ' An empty account code is refused, and no slip 9 is written.
                  fe.FişNo.Text = "00009" : fe.CariKodu.Text = ""
                  fe.EKLE.PerformClick()
                  Assert.Contains("Cari Kodu Alanı Boş Olamaz.", Ortam.Mesajlar)
                  Assert.Equal(0L, Deger("select count(*) from FIS_CARI where FişNo=9"))
              End Sub)
    End Sub

    <Fact>
    Public Sub Fis_secicisi_bulunan_cariyi_fise_yazar()
        Calis(Sub()
                  Hesaplar()
                  Dim fe = Fm.FisCariEkle
                  fe.Show()
                  ' Searching "be" filters the picker to BEYAZ GIDA alone. The double-click on row
                  ' 0 passes its code and name to the slip form, which then shows the card's
                  ' credit balance of 999,00 from slip 4.
                  Modal(Of FisCariWin)(Sub(w)
                                           w.BulText.Text = "be"
                                           Assert.Equal(1, w.dgcari.Rows.Count)
                                           Cagir(w, "dgcari_CellMouseDoubleClick", w.dgcari, New DataGridViewCellMouseEventArgs(0, 0, 1, 1, New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0)))
                                       End Sub)
                  fe.BCariKodu_Bul.PerformClick()
                  Assert.Equal("C0002", fe.CariKodu.Text)
                  Assert.Equal("BEYAZ GIDA", fe.İsim1.Text)
                  Assert.Equal("999,00", fe.GenelAlacak.Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub Fis_secicisi_adi_bos_cariyi_de_fise_yazar()
        Calis(Sub()
                  ' This card has only a code, with İsim1 null in CARI, and its name must reach
                  ' the slip form as an empty text.
                  Ortam.Sorgu("insert into CARI (CariKodu) values ('C0009')")
                  Dim fe = Fm.FisCariEkle
                  fe.Show()
                  Modal(Of FisCariWin)(Sub(w) Cagir(w, "dgcari_CellMouseDoubleClick", w.dgcari, New DataGridViewCellMouseEventArgs(0, Satir(w.dgcari, 0, "C0009"), 1, 1, New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0))))
                  fe.BCariKodu_Bul.PerformClick()
                  Assert.Equal({"C0009", ""}, {fe.CariKodu.Text, fe.İsim1.Text})
              End Sub)
    End Sub

    ' ---- Balance report ----

    <Fact>
    Public Sub Cari_bakiye_raporu_onizlenir_ve_excele_aktarilir()
        Calis(Sub()
                  Hesaplar()
                  ' Opening from the menu presets the start date to 1 January of the year held in
                  ' Giris's e5.
                  Fm.Giris.CariBakiyeRaporuToolStripMenuItem.PerformClick()
                  Dim r = Fm.Rapor1
                  Assert.True(r.Visible)
                  Assert.Equal("01.01." & Fm.Giris.e5.Text, r.Tarih1.Text)
                  ' The filters combine: codes C0001 to C0003, debtors only, special code BOLGE1,
                  ' and a due-date window on 2025. The fact checks only that at least one page
                  ' prints.
                  r.Tarih1.Value = New Date(2025, 1, 1) : r.Tarih2.Value = New Date(2025, 12, 31)
                  r.CariKodu1.Text = "C0001" : r.CariKodu2.Text = "C0003"
                  r.BakiyeTipi.Text = "Borçlular" : r.ÖZELKOD1.Text = "BOLGE1"
                  r.vadefiltre.Checked = True
                  r.vade1.Value = New Date(2025, 1, 1) : r.vade2.Value = New Date(2025, 12, 31)
                  Dim sayfa = 0
                  AddHandler r.PrintDocument2.PrintPage, Sub(s, e) sayfa += 1
                  YaziciOnayla()
                  r.FYAZDIR.PerformClick()
                  Ortam.Bekle(300)
                  Assert.True(sayfa >= 1)
                  ' With Tümü, the other document prints the three cards on one page and raises no
                  ' message.
                  r.BakiyeTipi.Text = "Tümü"
                  Assert.Equal(1, Sayfalar(r.PrintDocument1))
                  Assert.Empty(Ortam.Mesajlar)

                  ' The export writes raw amounts without group marks: 1700 and 400,5 for C0001, 0
                  ' and 999 for C0002, each tab-separated after the code and name.
                  r.EXCEL.PerformClick()
                  Dim xls = Dosya("CARI_BAKIYE_RAPORU.XLS")
                  Assert.Contains("C0001" & vbTab & "AYDIN YAPI" & vbTab & "1700" & vbTab & "400,5", xls)
                  Assert.Contains("C0002" & vbTab & "BEYAZ GIDA" & vbTab & "0" & vbTab & "999", xls)
              End Sub)
    End Sub

    <Fact>
    Public Sub Cari_bakiye_raporu_tek_sayfada_biter_borclular_excele_yalniz_borcluyu_yazar()
        Calis(Sub()
                  Hesaplar()
                  Dim r = Fm.Rapor1
                  r.Show()
                  r.Tarih1.Value = New Date(2025, 1, 1) : r.Tarih2.Value = New Date(2025, 12, 31)
                  r.CariKodu1.Text = "C0001" : r.CariKodu2.Text = "C0003"
                  ' C0001 is the only debtor: C0002 stands at 999 in credit and C0003 at 50 − 50 =
                  ' 0, so neither appears in the export.
                  r.BakiyeTipi.Text = "Borçlular"
                  Assert.Equal(1, Sayfalar(r.PrintDocument2))
                  r.EXCEL.PerformClick()
                  Dim xls = Dosya("CARI_BAKIYE_RAPORU.XLS")
                  Assert.Contains("C0001" & vbTab, xls)
                  Assert.DoesNotContain("C0002", xls)
                  Assert.DoesNotContain("C0003", xls)
              End Sub)
    End Sub

    <Fact>
    Public Sub Bakiye_raporu_hareketsiz_aralikta_bulunamadi_der()
        Calis(Sub()
                  Hesaplar()
                  Dim r = Fm.Rapor1
                  r.Show()
                  ' No slip falls in 2024, so the balance report draws nothing and leaves a single
                  ' message.
                  r.Tarih1.Value = New Date(2024, 1, 1) : r.Tarih2.Value = New Date(2024, 12, 31)
                  r.CariKodu1.Text = "C0001" : r.CariKodu2.Text = "C0003"
                  Sayfalar(r.PrintDocument2)
                  Assert.Equal({"Hareket bulunamadı."}, Ortam.Mesajlar.ToArray())
              End Sub)
    End Sub

    ' ---- Account detail report, Rapor2 and its slip screens ----

    <Fact>
    Public Sub Hesap_detay_raporu_secilen_cari_icin_onizlenir()
        Calis(Sub()
                  Hesaplar()
                  Fm.Giris.CariHesapAyrıntToolStripMenuItem.PerformClick()
                  Dim r = Fm.Rapor5
                  ' Printing before a card is chosen is refused with a message. The picker opened
                  ' by Seç1 carries the calling screen's name in İşlem.
                  r.YAZDIR.PerformClick()
                  Assert.Equal({"Cari Seçiniz."}, Ortam.Mesajlar.ToArray())
                  Modal(Of FCariWin)(Sub(w)
                                         Assert.Equal("Rapor5", w.İşlem.Text)
                                         Cagir(w, "dgcari_CellMouseDoubleClick", w.dgcari, New DataGridViewCellMouseEventArgs(0, Satir(w.dgcari, 0, "C0001"), 1, 1, New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0)))
                                     End Sub)
                  r.Seç1.PerformClick()
                  Assert.Equal("C0001", r.CariKodu.Text)
                  Assert.Equal("AYDIN YAPI", r.Cariİsmi.Text)
                  r.Tarih11.Value = New Date(2025, 1, 1) : r.Tarih22.Value = New Date(2025, 12, 31)
                  Dim sayfa = 0
                  AddHandler r.PrintDocument1.PrintPage, Sub(s, e) sayfa += 1
                  YaziciOnayla()
                  ' With a card and the year set, the detail report prints one page and adds no
                  ' message to the one already there.
                  r.YAZDIR.PerformClick()
                  Ortam.Bekle(300)
                  Assert.Equal(1, sayfa)
                  Assert.Equal(1, Ortam.Mesajlar.Count)
              End Sub)
    End Sub

    <Fact>
    Public Sub Hareketten_fis_eklenir_degisir_ve_silinir()
        Calis(Sub()
                  Hesaplar()
                  Dim h = Fm.CariHareket
                  h.CariKodu.Text = "C0001" : h.Cariİsmi.Text = "AYDIN YAPI"
                  h.Show()
                  Modal(Of Rapor2FisEkle)(Sub(fe)
                                              ' Opened from the movement screen, the add form
                                              ' offers the next number, 00006 after Hesaplar's 5,
                                              ' together with the card on screen and a stamp that
                                              ' starts with the user name.
                                              Assert.Equal("00006", fe.FişNo.Text)
                                              Assert.Equal("C0001", fe.CariKodu.Text)
                                              Assert.StartsWith("admin-", fe.LogKayıt.Text)
                                              ' A Nakit credit of 100 is saved with the (N) mark
                                              ' and a 00000 cash row with a 100 debit, after which
                                              ' the movement grid lists four slips.
                                              fe.Tarih.Text = "01.04.2025" : fe.İşlemTipi.Text = "Nakit"
                                              fe.Açıklama.Text = "peşin" : fe.Alacak.Text = "100"
                                              fe.EKLE.PerformClick()
                                          End Sub)
                  h.CARİFİŞEKLE.PerformClick()
                  Ortam.Bekle(200)
                  Assert.Equal("(N) peşin", Deger("select Açıklama from FIS_CARI where FişNo=6 and CariKodu='C0001'"))
                  Assert.StartsWith("admin-", CStr(Deger("select Kayıt from FIS_CARI where FişNo=6 and CariKodu='C0001'")))
                  Assert.Equal(100.0, Deger("select Borç from FIS_CARI where FişNo=6 and CariKodu='00000'"))
                  h = Fm.CariHareket
                  Assert.Equal(4, h.dgcarilist.Rows.Count)

                  ' Double-clicking the new line opens it for change; the cash line follows.
                  Modal(Of Rapor2FisDeg)(Sub(d)
                                             Assert.Equal("6", d.FişNo.Text)
                                             Assert.Equal("01.04.2025", d.Tarih.Text)
                                             Assert.Equal("(N) peşin", d.Açıklama.Text)
                                             d.Alacak.Text = "120"
                                             d.EKLE.PerformClick()
                                         End Sub)
                  ' Column 1 holds the slip number, and the content double-click there opens slip
                  ' 6 for change; the new credit of 120 is copied to the cash row's debit.
                  Cagir(h, "dgcarilist_CellContentDoubleClick", h.dgcarilist, New DataGridViewCellEventArgs(1, Satir(h.dgcarilist, 1, "6")))
                  Ortam.Bekle(200)
                  Assert.Equal(120.0, Deger("select Alacak from FIS_CARI where FişNo=6 and CariKodu='C0001'"))
                  Assert.Equal(120.0, Deger("select Borç from FIS_CARI where FişNo=6 and CariKodu='00000'"))

                  ' Disposing the change form makes Fm hand out a fresh instance next time, so the
                  ' delete starts from a newly loaded form.
                  Fm.Rapor2FisDeg.Dispose()
                  ' SİL removes both rows of slip 6, the card's and the cash row, and the grid
                  ' returns to three slips.
                  Modal(Of Rapor2FisDeg)(Sub(d) d.SİL.PerformClick())
                  h = Fm.CariHareket
                  Cagir(h, "dgcarilist_CellContentDoubleClick", h.dgcarilist, New DataGridViewCellEventArgs(1, Satir(h.dgcarilist, 1, "6")))
                  Ortam.Bekle(200)
                  Assert.Equal(0L, Deger("select count(*) from FIS_CARI where FişNo=6"))
                  Assert.Equal(3, Fm.CariHareket.dgcarilist.Rows.Count)
              End Sub)
    End Sub

    <Fact>
    Public Sub Fis_degisikliginde_milyonluk_tutar_kurusuyla_kaydedilir()
        Calis(Sub()
                  Hesaplar()
                  Dim h = Fm.CariHareket
                  h.CariKodu.Text = "C0001" : h.Cariİsmi.Text = "AYDIN YAPI"
                  h.Show()
                  Modal(Of Rapor2FisDeg)(Sub(d)
                                             ' Enter in the amount field accepts the text before
                                             ' EKLE; slip 1 must then hold 1234567.89 exactly,
                                             ' kuruş included.
                                             d.Borç.Text = "1234567,89"
                                             Cagir(d, "Borç_KeyDown", d.Borç, New KeyEventArgs(Keys.Enter))
                                             d.EKLE.PerformClick()
                                         End Sub)
                  Cagir(h, "dgcarilist_CellContentDoubleClick", h.dgcarilist, New DataGridViewCellEventArgs(1, Satir(h.dgcarilist, 1, "1")))
                  Ortam.Bekle(200)
                  Assert.Equal(1234567.89, Deger("select Borç from FIS_CARI where FişNo=1"))
              End Sub)
    End Sub

    <Fact>
    Public Sub Rapor2_hesap_toplamlarini_gosterir_ve_yeni_fis_numarasi_verir()
        Calis(Sub()
                  Hesaplar()
                  Dim r = Fm.Rapor2
                  ' Rapor2 loads from the code and name set before Show. With no range it lists
                  ' all of C0001's slips with totals of 1.700,00 and 400,50 and a debit balance of
                  ' 1.299,50.
                  r.CariKodu.Text = "C0001" : r.Cariİsmi.Text = "AYDIN YAPI"
                  r.Show()
                  Assert.Equal(3, r.dgcarilist.Rows.Count)
                  Assert.Equal("1.700,00", r.ToplamBorç.Text)
                  Assert.Equal("400,50", r.ToplamAlacak.Text)
                  Assert.Equal("1.299,50", r.GenelBorç.Text)
                  Assert.Equal("0,00", r.GenelAlacak.Text)
                  Dim no = ""
                  ' The add form opened from Rapor2 is read and then closed without saving; it
                  ' offers the next number, 00006, for the card on screen.
                  Modal(Of Rapor2FisEkle)(Sub(fe)
                                              no = fe.FişNo.Text & " " & fe.CariKodu.Text
                                              fe.KAPAT.PerformClick()
                                          End Sub)
                  r.CARİFİŞEKLE.PerformClick()
                  Assert.Equal("00006 C0001", no)
              End Sub)
    End Sub

    <Fact>
    Public Sub Rapor2_milyonluk_toplami_kurusuyla_gosterir()
        Calis(Sub()
                  Hesaplar()
                  ' Raising slip 1 to 1234567,89 gives a debit total of 1234567,89 + 200 =
                  ' 1.234.767,89 and a balance of 1.234.767,89 − 400,50 = 1.234.367,39, both kept
                  ' to the kuruş.
                  Ortam.Sorgu("update FIS_CARI set Borç=1234567.89 where FişNo=1")
                  Dim r = Fm.Rapor2
                  r.CariKodu.Text = "C0001" : r.Cariİsmi.Text = "AYDIN YAPI"
                  r.Show()
                  Assert.Equal("1.234.767,89", r.ToplamBorç.Text)
                  Assert.Equal("1.234.367,39", r.GenelBorç.Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub Rapor2_bos_defterde_ilk_fisi_gosterilen_cariye_acar()
        Calis(Sub()
                  ' Nothing is seeded, not even the card: the add form takes its code and name
                  ' from the fields set on Rapor2 and starts numbering at 00001.
                  Dim r = Fm.Rapor2
                  r.CariKodu.Text = "C0001" : r.Cariİsmi.Text = "AYDIN YAPI"
                  r.Show()
                  Dim fis = ""
                  Modal(Of Rapor2FisEkle)(Sub(fe)
                                              fis = fe.FişNo.Text & " " & fe.CariKodu.Text & " " & fe.İsim1.Text
                                              fe.KAPAT.PerformClick()
                                          End Sub)
                  r.CARİFİŞEKLE.PerformClick()
                  Assert.Equal("00001 C0001 AYDIN YAPI", fis)
              End Sub)
    End Sub

    ' ---- CRM jobs ----

    <Fact>
    Public Sub Crm_isleri_eklenir_degisir_biter_ve_silinir()
        Calis(Sub()
                  Hesaplar()
                  ' EKLE on the job list opens the job form, whose first job number is 00001.
                  Fm.KayıtIs.Show()
                  Fm.KayıtIs.EKLE.PerformClick()
                  Dim ki = Fm.KayıtIsIslem
                  Assert.Equal("00001", ki.KayıtNo.Text)
                  ' The picker opened from the job form carries KAYITIS in İşlem, and choosing
                  ' C0002 fills Ünvan1.
                  Modal(Of FCariWin)(Sub(w)
                                         Assert.Equal("KAYITIS", w.İşlem.Text)
                                         Cagir(w, "dgcari_CellMouseDoubleClick", w.dgcari, New DataGridViewCellMouseEventArgs(0, Satir(w.dgcari, 0, "C0002"), 1, 1, New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0)))
                                     End Sub)
                  ki.BCariKodu_Bul.PerformClick()
                  Assert.Equal("BEYAZ GIDA", ki.Ünvan1.Text)
                  ki.TalepEdilen.Text = "klima bakımı"
                  ' Choosing a status sets the job type: SERVİSE GİDECEK gives SERVİS here, and
                  ' TEKLİF VERİLECEK on the second job gives PAZARLAMA.
                  ki.SonDurum.SelectedItem = "SERVİSE GİDECEK"
                  Assert.Equal("SERVİS", ki.İşTipi.Text)
                  ki.KAYDET.PerformClick()
                  Fm.KayıtIs.EKLE.PerformClick()
                  ki = Fm.KayıtIsIslem
                  Assert.Equal("00002", ki.KayıtNo.Text)
                  ' The second job takes its card from fields typed directly, without the picker.
                  ki.CariKodu.Text = "C0001" : ki.Ünvan1.Text = "AYDIN YAPI"
                  ki.SonDurum.SelectedItem = "TEKLİF VERİLECEK"
                  ki.KAYDET.PerformClick()
                  Assert.Equal("PAZARLAMA", Deger("select İşTipi from KAYITIS where KayıtNo=2"))
                  Dim k = Fm.KayıtIs
                  Assert.Equal("2", k.KayıtSayısı.Text)

                  ' Double-clicking job 1 opens it for change; the appointment date is stored as
                  ' the text typed.
                  Cagir(k, "dgkayitis_CellDoubleClick", k.dgkayitis, New DataGridViewCellEventArgs(0, Satir(k.dgkayitis, 0, "1")))
                  ki = Fm.KayıtIsIslem
                  Assert.Equal("klima bakımı", ki.TalepEdilen.Text)
                  ki.RandevuTarihi.Text = "20.12.2026"
                  ki.DEĞİŞTİR.PerformClick()
                  Assert.Equal("20.12.2026", Deger("select RandevuTarihi from KAYITIS where KayıtNo=1"))

                  k = Fm.KayıtIs
                  Cagir(k, "dgkayitis_CellDoubleClick", k.dgkayitis, New DataGridViewCellEventArgs(0, Satir(k.dgkayitis, 0, "1")))
                  ki = Fm.KayıtIsIslem
                  ' Choosing KAYIDI KAPAT fills the end date with today as dd.MM.yyyy. After
                  ' saving, the list counts only job 2, and the finished-jobs screen lists job 1.
                  ki.KaydıKapat.SelectedItem = "KAYIDI KAPAT"
                  Assert.Equal(Today.ToString("dd.MM.yyyy"), ki.İşBitişTarihi.Text)
                  ki.DEĞİŞTİR.PerformClick()
                  k = Fm.KayıtIs
                  Assert.Equal("1", k.KayıtSayısı.Text)
                  k.BİTENİŞLER.PerformClick()
                  Assert.Equal(1, Fm.BitenIsler.dgbitenis.Rows.Count)
                  Fm.BitenIsler.KAPAT.PerformClick()

                  k = Fm.KayıtIs
                  Assert.True(k.Visible)
                  ' Deleting job 2 from its form leaves only the closed job 1 in KAYITIS, still
                  ' marked KAYIDI KAPAT.
                  Cagir(k, "dgkayitis_CellDoubleClick", k.dgkayitis, New DataGridViewCellEventArgs(0, Satir(k.dgkayitis, 0, "2")))
                  Fm.KayıtIsIslem.SİL.PerformClick()
                  Assert.Equal(1L, Deger("select count(*) from KAYITIS"))
                  Assert.Equal("KAYIDI KAPAT", Deger("select KaydıKapat from KAYITIS where KayıtNo=1"))
              End Sub)
    End Sub

    <Fact>
    Public Sub Crm_isi_son_durumu_secilmeden_kaydedilmez()
        Calis(Sub()
                  Fm.KayıtIs.Show()
                  ' A job with a card but no status is refused, and no row is written.
                  Fm.KayıtIs.EKLE.PerformClick()
                  Fm.KayıtIsIslem.CariKodu.Text = "C0001"
                  Fm.KayıtIsIslem.KAYDET.PerformClick()
                  Assert.Contains("Sondurum seçeneğini seçiniz.", Ortam.Mesajlar)
                  Assert.Equal(0L, Deger("select count(*) from KAYITIS"))
              End Sub)
    End Sub

    ' ---- Account picker of the freelance receipt ----

    <Fact>
    Public Sub Makbuz_cari_secicisi_makbuzun_cari_alanlarini_doldurur()
        Calis(Sub()
                  Hesaplar()
                  ' Tax office and number are set only on C0003, so the receipt fields can only
                  ' get them from the chosen card.
                  Ortam.Sorgu("update CARI set VergiDairesi='KONAK', VergiNumarası='123' where CariKodu='C0003'")
                  Modal(Of MCariWin)(Sub(w)
                                         w.BulText.Text = "ce"
                                         Assert.Equal(1, w.dgcari.Rows.Count)
                                         Cagir(w, "dgcari_CellMouseDoubleClick", w.dgcari, New DataGridViewCellMouseEventArgs(0, 0, 1, 1, New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0)))
                                     End Sub)
                  ' ShowDialog opens the picker, where the Modal action searches "ce", finds only
                  ' CEVIZ LTD and double-clicks it. The receipt form then holds that card's code,
                  ' name, city and tax fields.
                  Fm.MCariWin.ShowDialog()
                  Dim m = Fm.SMakbuzEkle
                  Assert.Equal("C0003", m.BCariKodu.Text)
                  Assert.Equal("CEVIZ LTD", m.BÜnvan1.Text)
                  Assert.Equal("Ankara", m.Bİl.Text)
                  Assert.Equal("KONAK", m.BVergiDairesi.Text)
                  Assert.Equal("123", m.BVergiNumarası.Text)
              End Sub)
    End Sub
End Class
