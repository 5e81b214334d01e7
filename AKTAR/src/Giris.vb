''' <summary>
''' Serves as the program's main menu form. Its Load handler checks a license text file, warns about
''' regional date and number settings and a missing RAPOR folder, and shows the login dialog. It
''' then reads the first PARAMETRELER row from DATA.mdb to hide menu groups, fill header labels and
''' pick a tip message. Most click handlers show another form's default instance and hide this one,
''' so the menu form stays alive to be shown again. Handlers using ShowDialog keep the menu visible
''' and block until the dialog closes. Button1 works out the next barcode sales invoice number from
''' SFATURAB and pre-fills the retail invoice form before switching to it.
''' </summary>
Public Class Giris


    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Hiding instead of closing keeps this default instance and the values Load put on it, so
        ' a later Show brings it back without running Load again.
        CariListe.Show()
        Me.Hide()
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        CariListe.Show()
        Me.Hide()
    End Sub

    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        StokListe.Show()
        Me.Hide()
    End Sub

    Private Sub ProgramıKapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgramıKapat.Click

        ' Closing, unlike the Hide used elsewhere, disposes this menu form; whether the whole
        ' application then exits depends on the project's shutdown mode.
        Me.Close()
    End Sub

    Private Sub SatışFaturası_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SatışFaturası.Click
        SFaturaListe.Show()
        Me.Hide()
    End Sub

    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Rapor1.Show()
        Me.Hide()

    End Sub

    Private Sub Giris_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The label is only touched when the file exists; with no file, LisansNotu keeps its
        ' designer text. Windows paths are case-insensitive, so the different casing in the next
        ' line reads the same file.
        If System.IO.File.Exists("c:\windows\lisanssys.txt") Then

            Dim dosya1 As String = System.IO.File.ReadAllText("C:\windows\lisanssys.Txt")
            ' The whole file content must match exactly, with no trailing newline or spaces, to
            ' clear the notice; any other content shows the demo warning.
            If dosya1 = "157100" Then
                LisansNotu.Text = ""
            Else
                LisansNotu.Text = "Dikkat!!! Demo Programı Kullanıyorsunuz."
            End If

        Else

        End If

        ' Only these three exact short date patterns of the current culture pass; a pattern such
        ' as "M/d/yyyy" or "dd/MM/yyyy" brings up the warning. Like the checks below, this only
        ' warns and Load carries on.
        If (System.Globalization.DateTimeFormatInfo.CurrentInfo.ShortDatePattern = "dd.mm.yyyy") Or (System.Globalization.DateTimeFormatInfo.CurrentInfo.ShortDatePattern = "dd.MM.yyyy") Or (System.Globalization.DateTimeFormatInfo.CurrentInfo.ShortDatePattern = "gg.aa.yyyy") Then

        Else
            MsgBox("Bölgesel Ayarlarınızdaki Tarih Formatının gg.aa.yyyy veya dd.mm.yyyy şeklinde olması gerekmektedir.")
        End If

        ' The decimal comma and the group dot are checked separately, so a culture can raise one
        ' warning, both or neither.
        If (System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = ",") Then

        Else
            MsgBox("Bölgesel Ayarlarınızdaki Ondalık Ayracının , virgül şeklinde olması gerekmektedir.")
        End If

        If (System.Globalization.NumberFormatInfo.CurrentInfo.NumberGroupSeparator = ".") Then

        Else
            MsgBox("Bölgesel Ayarlarınızdaki Sayı Ayracının . nokta şeklinde olması gerekmektedir.")
        End If

        ' The folder is looked for next to the executable, not in the working directory; this only
        ' warns and nothing creates the folder.
        If Not My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath + "\RAPOR") Then
            MsgBox("Excel e rapor alabilmeniz için PROGRAM KLASÖR yoluna RAPOR isimli bir klasör açmanız gerekmektedir.")
        End If

        ' Modal, so Load pauses here until the login dialog closes; the parameter query and menu
        ' setup below run only after that.
        Login.ShowDialog()


        ' The Data Source is relative, so DATA.mdb is resolved against the process's current
        ' directory rather than the executable folder used for RAPOR. The Jet 4.0 OLE DB provider
        ' is 32-bit only.
        Dim cnsrc1 As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        Dim dasorgu1 As New System.Data.OleDb.OleDbDataAdapter("select * from  PARAMETRELER ", cnsrc1)

        cnsrc1.Open()
        Dim dt1 As New DataTable
        ' Only the first row is used below, and its columns are read by position, so a change to
        ' the table's column order changes which values land where.
        dasorgu1.Fill(dt1)
        cnsrc1.Close()

        Dim say1 As Double = dt1.Rows.Count

        ' An empty table shows the message and skips everything below. All menu groups stay
        ' visible, and the header labels and tip keep their designer text.
        If say1 = 0 Or say1 = -1 Then

            MsgBox(" Parametreler bulunamadı.")

        Else

            ' Columns 11 to 14 control the four menu groups. Only the exact text "Hayır" hides a
            ' group; any other value, including a null field (whose ToString gives an empty
            ' string), leaves it visible.
            Dim cariparametre As String = dt1.Rows(0).ItemArray(11).ToString
            Dim stokparametre As String = dt1.Rows(0).ItemArray(12).ToString
            Dim fişparametre As String = dt1.Rows(0).ItemArray(13).ToString
            Dim raporparametre As String = dt1.Rows(0).ItemArray(14).ToString

            If cariparametre = "Hayır" Then
                kart.Visible = False
            End If

            If stokparametre = "Hayır" Then
                satış.Visible = False
            End If

            If fişparametre = "Hayır" Then
                fiş.Visible = False
            End If

            If raporparametre = "Hayır" Then
                Rapor.Visible = False
            End If

            ' The header labels come from columns 1, 2, 5, 6, 16 and 9. Column 16 is treated as
            ' the working year, and an empty value only brings up a warning.
            e1.Text = dt1.Rows(0).ItemArray(1).ToString
            e2.Text = dt1.Rows(0).ItemArray(2).ToString
            e3.Text = dt1.Rows(0).ItemArray(5).ToString
            e4.Text = dt1.Rows(0).ItemArray(6).ToString
            e5.Text = dt1.Rows(0).ItemArray(16).ToString
            e7.Text = dt1.Rows(0).ItemArray(9).ToString

            If e5.Text = "" Then
                MsgBox("Parametreler>Firma Paramreler>Çalışma Yılı alanını doldurunuz.")
            End If


            ' For example, with e5 showing "A" and e1 showing "B", the text is "A - B / Program
            ' Yolu: " followed by the executable's folder.
            Mesaj1.Text = e5.Text + " - " + e1.Text + " / Program Yolu: " + My.Application.Info.DirectoryPath

            ' These checks are not exclusive, and each later match overwrites the earlier text.
            ' The tip shown is the one with the highest threshold not above the current second. At
            ' second 37 the checks for 5 through 35 all pass, so the 35 message stays. Below
            ' second 5 the label keeps its designer text. The tip is picked once per Load and
            ' never changes afterwards.
            If Now.Second >= 5 Then
                Tanıtım1.Text = "ÖrnekYazılım'ı Bulut Sistemlerinde Çalıştırabilirisiniz."

            End If

            If Now.Second >= 10 Then
                Tanıtım1.Text = "ÖrnekYazılım'ı Barkod ve Elterminalinde Programınızı Çalıştırabilirsiniz."
            End If

            If Now.Second >= 15 Then
                Tanıtım1.Text = "ÖrnekYazılım'ı Windows Tablette Çalıştırabilirsiniz."
            End If

            If Now.Second >= 20 Then
                Tanıtım1.Text = "Bizi Tavsiye Ettiğiniz İçin Teşekkür Ederiz."
            End If

            If Now.Second >= 25 Then
                Tanıtım1.Text = "ÖrnekYazılım'da Hesap Ektrenizi Mail Olarak Gönderebilirsiniz."
            End If

            If Now.Second >= 30 Then
                Tanıtım1.Text = "ÖrnekYazılım'da Stok Miktarlarınızı Takip Edebilirsiniz."
            End If

            If Now.Second >= 35 Then
                Tanıtım1.Text = "ÖrnekYazılım'da Stok Kartlarına Webcam ile Resim Ekleyebilirisiniz."
            End If

            If Now.Second >= 40 Then
                Tanıtım1.Text = "ÖrnekYazılım'da Stok Kartlarından Barkod Etiketi Basabilirisiniz."
            End If

            If Now.Second >= 45 Then
                Tanıtım1.Text = "ÖrnekYazılım'da Cari Kartlara Müşteri Temsilcisini Tanımlayabilirsiniz."
            End If

            If Now.Second >= 50 Then
                Tanıtım1.Text = "ÖrnekYazılım'da Perekende Barkodlu Satış Yapabilirsiniz."
            End If

        End If

    End Sub

    Private Sub SatisSiparisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SSiparisListe.Show()
        Me.Hide()
    End Sub

    Private Sub SatışSiparişTeslimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Unlike the neighbouring handlers, this one does not hide the menu, so both forms stay
        ' visible.
        SSiparisTeslimListe.Show()

    End Sub

    Private Sub GiderÖzetRaporuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        giderozet.Show()
        Me.Hide()

    End Sub


    Private Sub FaturaDizaynıToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaturaDizaynıToolStripMenuItem.Click
        FaturaDizaynı.Show()
        Me.Hide()
    End Sub

    Private Sub LİsansBilgileriToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripMenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LisansİşlemiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisansİşlemiToolStripMenuItem.Click
        ' ShowDialog keeps the menu visible but blocks it until the license dialog closes.
        Lisans.ShowDialog()
    End Sub

    Private Sub CariBakiyeRaporuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CariBakiyeRaporuToolStripMenuItem.Click

        Rapor1.Show()
        Me.Hide()

    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub FirmaParametreleriToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirmaParametreleriToolStripMenuItem.Click

        Firma_Parametreleri.Show()
        Me.Hide()

    End Sub

    Private Sub CariFişlerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CariFişlerToolStripMenuItem.Click
        FisCariListe.Show()
        Me.Hide()
    End Sub

    Private Sub SMeslekMakbuzuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SMeslekMakbuzuToolStripMenuItem.Click

        SMakbuzListe.Show()
        Me.Hide()

    End Sub

    Private Sub ŞatışİrsaliyesiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ŞatışİrsaliyesiToolStripMenuItem.Click
        SİrsaliyeListe.Show()
        Me.Hide()

    End Sub

    Private Sub AlışFaturasıToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlışFaturasıToolStripMenuItem.Click
        AFaturaListe.Show()
        Me.Hide()
    End Sub

    Private Sub StokFişleriToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StokFişleriToolStripMenuItem.Click
        FisStokListe.Show()
        Me.Hide()

    End Sub

    Private Sub StokMiktarRaporuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StokMiktarRaporuToolStripMenuItem.Click
        rapor3.Show()
        Me.Hide()
    End Sub

    Private Sub ÇekKartıToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÇekKartıToolStripMenuItem.Click
        CekListe.Show()
        Me.Hide()
    End Sub

    Private Sub MuhasebeciRaporuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MuhasebeciRaporuToolStripMenuItem.Click
        Rapor4.Show()
        Me.Hide()
    End Sub

    Private Sub İrsaliyeDizaynıToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İrsaliyeDizaynıToolStripMenuItem.Click
        İrsaliyeDizaynı.Show()
        Me.Hide()
    End Sub

    Private Sub BankaKartıToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BankaKartıToolStripMenuItem.Click
        BankaListe.Show()
        Me.Hide()
    End Sub

    Private Sub MasrafKartıToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub SayımİşlemiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GiderRaporuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GiderRaporuToolStripMenuItem.Click
        Rapor6.Show()
        Me.Hide()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        ' Passing a URL to Process.Start lets the shell open it in the default browser.
        System.Diagnostics.Process.Start("http://www.ornekyazilim.example")

    End Sub

    Private Sub CariHesapAyrıntToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CariHesapAyrıntToolStripMenuItem.Click
        Rapor5.Show()
        Me.Hide()
    End Sub

    Private Sub SMeslemMakbuzuDizaynıToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SMeslemMakbuzuDizaynıToolStripMenuItem.Click

    End Sub

    Private Sub SatışFişiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SatışFişiToolStripMenuItem.Click
        SFisListe.Show()
        Me.Hide()
    End Sub

    Private Sub FişDizaynıToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FişDizaynıToolStripMenuItem.Click
        FisDizaynı.Show()
        Me.Hide()

    End Sub

    Private Sub satış_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles satış.Click

    End Sub

    Private Sub PersonelKartıToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PersonelKartıToolStripMenuItem.Click
        PListe.Show()
        Me.Hide()

    End Sub

    Private Sub AylıkKDVRaporuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AylıkKDVRaporuToolStripMenuItem.Click
        AylıkKdvRaporu.Show()
        Me.Hide()
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CRMToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        KayıtIs.Show()
        Me.Hide()

    End Sub

    Private Sub AlışFişiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlışFişiToolStripMenuItem.Click

        AFisListe.Show()
        Me.Hide()

    End Sub

    Private Sub BölgeselAyarlarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BölgeselAyarlarToolStripMenuItem.Click
        ' This is a modal dialog; the regional-setting warnings in Load are not re-run after it
        ' closes.
        BölgeselAyarlar.ShowDialog()
    End Sub

    Private Sub Aktar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Aktar.Click

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start("http://www.ammyy.com")
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Önemli.Show()
    End Sub

    Private Sub YüklenenKDVListesiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YüklenenKDVListesiToolStripMenuItem.Click
        Yuklenen_liste.ShowDialog()
    End Sub

    Private Sub FIYATGOR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FIYATGORBUTON.Click
        Fiyatgor.ShowDialog()
    End Sub

    Private Sub PictureBox4_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        System.Diagnostics.Process.Start("http://www.alpemix.com/site/default.asp")
    End Sub

    Private Sub ProgramGüncelleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgramGüncelleToolStripMenuItem.Click

        ' The integer 1 reaches the updater as the argument string "1". The menu closes only after
        ' the external process has been started.
        System.Diagnostics.Process.Start("C:\ORNEKYAZILIM\guncelle.exe", 1)
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim cnr As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' MAX always returns exactly one row, and that row holds DBNull when no 'Barkodlu'
        ' invoices exist yet.
        Dim dasorgu10 As New System.Data.OleDb.OleDbDataAdapter("select max (BBelgeNo) from SFATURAB where BTipi='Barkodlu' ", cnr)
        ' The whole table is loaded only so its rows can be counted.
        Dim dasorgu11 As New System.Data.OleDb.OleDbDataAdapter("select * from SFATURAB ", cnr)
        cnr.Open()
        Dim dttim As New DataTable
        Dim dtTım2 As New DataTable
        dasorgu10.Fill(dttim)
        dasorgu11.Fill(dtTım2)
        cnr.Close()

        Dim yenibno As Integer
        Dim sayi11 As Double = dtTım2.Rows.Count

        ' An empty SFATURAB and a table with no barcode invoices both start numbering at 2000001.
        ' OrElse stops before the DBNull test once the row-count part is already true. Both
        ' branches pre-fill the same retail customer and the Fiyat3 price level.
        If sayi11 = 0 Or sayi11 <= 0 OrElse IsDBNull(dttim.Rows(0).ItemArray(0)) Then
            BSfaturaEkle.BBelgeNo.Text = "2000001"
            BSfaturaEkle.BCariKodu.Text = "0PEREKENDE"
            BSfaturaEkle.BÜnvan1.Text = "PEREKENDE MÜŞTERİ"
            BSfaturaEkle.Bünvan2.Text = "NAKİT"
            BSfaturaEkle.BUygulanacakFiyat.Text = "Fiyat3"
            BSfaturaEkle.Show()
            Me.Hide()
        Else
            ' The next number is the highest stored one plus one; a stored maximum of 2000005
            ' gives 2000006. The value must convert to Integer, so a non-numeric document number
            ' throws here.
            yenibno = CInt(dttim.Rows(0).ItemArray(0).ToString)
            yenibno = yenibno + 1

            ' The Integer is converted to its string form when it is assigned to Text.
            BSfaturaEkle.BBelgeNo.Text = yenibno
            BSfaturaEkle.BCariKodu.Text = "0PEREKENDE"
            BSfaturaEkle.BÜnvan1.Text = "PEREKENDE MÜŞTERİ"

            BSfaturaEkle.Bünvan2.Text = "NAKİT "
            BSfaturaEkle.BUygulanacakFiyat.Text = "Fiyat3"
            BSfaturaEkle.Show()
            Me.Hide()

        End If
    End Sub

    Private Sub HATIRLATMA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HATIRLATMA.Click
        Önemli.ShowDialog()
    End Sub

    Private Sub EGITIM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EGITIM.Click
        System.Diagnostics.Process.Start("http://www.ornekyazilim.example/egitim.html")
    End Sub

    Private Sub UZAK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UZAK.Click
        System.Diagnostics.Process.Start("http://www.alpemix.com")
    End Sub

    Private Sub LisansSözleşmesiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisansSözleşmesiToolStripMenuItem.Click
        LisansSözleşme.ShowDialog()
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click

    End Sub

    Private Sub FORMBA_BS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FORMBA_BS.Click
        FormBaBs.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

    End Sub

    Private Sub EFATURA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EFATURA.Click
        ' The message is only a notice: the menu dialog opens right after it is dismissed, and
        ' nothing checks a license here.
        MsgBox("BU BÖLÜM İLAVE :EFATURA TESPİT MODÜLÜ: LİSANSI GEREKTİRİR.YAZILIMCINIZLA İRTİBAT KURUNUZ.")
        EfaturaMenu.ShowDialog()
    End Sub

    Private Sub ENTEGRE_CICEKSEPETI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ENTEGRE_CICEK.Click
        ' The warning is modal. The integration form then opens non-modally and the menu stays
        ' visible behind it.
        MsgBox("DİKKAT! ÖNCEKİ FATURALARI KESMEYİ BİTİRMEDEN SİSTEME YENİDEN YÜKLEME YAPMAYINIZ.")
        Entegre_CicekSepeti.Show()
    End Sub

    Private Sub Fatura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fatura.Click

    End Sub
End Class
