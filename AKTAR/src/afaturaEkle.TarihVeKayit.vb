' Drives the entry form for one purchase invoice ("A.Ft."), checking typed values, filling fields
' from stock and customer cards, and writing or removing the invoice in the Access file DATA.mdb
' through Jet OLE DB. Day and month boxes accept digits only, are range-checked on Enter and
' padded to two digits on leave; the month handler also gates entry on a local license file. Enter
' in the customer code loads the card and its price list name, which the stock code lookup later
' uses to pick one of four price columns. Saving writes the header to AFATURAB, copies the already
' stored AFATURAH lines into FIS_STOK, and adds one or two FIS_CARI rows. Cancel and close delete
' by the same document number, so BBelgeNo must keep its value until those handlers finish.
Imports System.Data.OleDb
Partial Public Class afaturaEkle
    Inherits System.Windows.Forms.Form

    Private Sub HTutar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTutar.TextChanged
        ' Puts a zero back when the amount is cleared, and selects it so the next keystroke
        ' overwrites it instead of appending to it.
        If HTutar.Text = "" Then
            HTutar.Text = "0"
            HTutar.SelectAll()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Enter validates the day before focus moves on to the month. An empty box becomes "0" first,
    ''' so the comparison below gets a number and the empty case is rejected like zero.
    ''' </summary>
    Private Sub BGün_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BGün.KeyDown
        If e.KeyValue = Keys.Enter Then
            If BGün.Text = "" Then BGün.Text = "0"

            ' The text is converted to a number for both comparisons, so only 1 to 31 passes: "31"
            ' moves on to BAy, "32" or "0" shows the message and keeps focus here. The check does
            ' not depend on the month.
            If BGün.Text >= 32 Or BGün.Text <= 0 Then
                MsgBox("Gün en fazla 31 olabilir")
                BGün.Select()
            Else
                BAy.Select()
            End If
        End If
    End Sub
    Private Sub BGün_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BGün.KeyPress
        ' Any key that is not a digit or Backspace is marked handled, so the box never receives
        ' it. This is why the numeric conversions in the KeyDown and Leave handlers can assume
        ' digit-only text.
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub
    Private Sub BGün_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BGün.Leave
        ' An empty box is set to "0" so the Integer conversion below has digits to work on.
        If BGün.Text = "" Then BGün.Text = "0"
        Dim Placeholder1 As Integer
        Placeholder1 = BGün.Text
        ' Pads to two digits, e.g. "5" becomes "05". The invoice date string and the stored BGün
        ' value are built from this padded text.
        BGün.Text = Format(Placeholder1, "00")
    End Sub
    Private Sub BGün_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BGün.TextChanged
        ' Rebuilds the invoice description from the document number and the first title line. The
        ' day's own value is not part of the text, so any edit here simply refreshes it.
        BAçıklama.Text = "A.Ft. " + BBelgeNo.Text + " - " + BÜnvan1.Text
    End Sub
    Private Sub BAy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BAy.KeyDown
        If e.KeyValue = Keys.Enter Then

            If BAy.Text = "" Then BAy.Text = "0"
            ' Same range rule as the day: after conversion only 1 to 12 passes and moves focus to
            ' the customer code, while 0, 13 or an empty box keeps focus here.
            If BAy.Text >= 13 Or BAy.Text <= 0 Then
                MsgBox("Ay en fazla 12 olabilir")
                BAy.Select()
            Else
                BCariKodu.Select()
            End If
        End If
    End Sub
    Private Sub BAy_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BAy.KeyPress
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub
    Private Sub BAy_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BAy.Leave
        If BAy.Text = "" Then BAy.Text = "0"
        Dim Placeholder1 As Integer
        Placeholder1 = BAy.Text
        ' The month is padded before the license check because that check compares against
        ' two-digit strings: typing "4" becomes "04" and then matches.
        BAy.Text = Format(Placeholder1, "00")
        ' Without the license file the form closes at once. With the file, only the exact expected
        ' content lifts the month limit.
        If System.IO.File.Exists("c:\windows\lisanssys.txt") = True Then

            Dim yaz As String = System.IO.File.ReadAllText("C:\windows\lisanssys.Txt")
            If yaz = "157100" Then
            Else
                ' Without the expected content, even months 02 through 10 are refused. The form
                ' closes, and AFaturaListe is closed and shown again, which brings it back as a
                ' new default instance.
                If BAy.Text = "02" Or BAy.Text = "04" Or BAy.Text = "06" Or BAy.Text = "08" Or BAy.Text = "10" Then
                    MsgBox("Demoda 2. 4. 6. 8. ve 10. aylara fatura giremezsiniz.")
                    Me.Close()
                    AFaturaListe.Close()
                    AFaturaListe.Show()
                End If
            End If
        Else
            MsgBox("Lisans hatası : Lisans dosyası bulunamadı.")
            Me.Close()
        End If
    End Sub
    Private Sub BAy_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BAy.TextChanged
        ' Kept identical to the day handler, so the description is refreshed whichever date box
        ' changes.
        BAçıklama.Text = "A.Ft. " + BBelgeNo.Text + " - " + BÜnvan1.Text

    End Sub
    Private Sub HStokKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HStokKodu.KeyDown
        If e.KeyValue = Keys.F3 Then
            ' F3 opens FStokFisWin modally. F1 first sets FStokWİn's İşlem field to "AFATURA" and
            ' then opens that window modally.
            FStokFisWin.ShowDialog()
        End If
        If e.KeyValue = Keys.F1 Then
            FStokWİn.İşlem.Text = "AFATURA"
            FStokWİn.ShowDialog()

        End If
        If e.KeyValue = Keys.Enter Then
            ' Each lookup opens its own connection to the relative file name DATA.mdb, so the
            ' database is looked up relative to the process's current directory.
            Dim FVTBaglantı As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' OleDb binds "?" markers by position, not by name. The "@StokKodu" name is only a
            ' label, and the single value fills the single marker.
            Dim FVTKomutYardımcısı As New OleDbDataAdapter("select * from STOK where StokKodu=? ", FVTBaglantı)
            FVTKomutYardımcısı.SelectCommand.Parameters.AddWithValue("@StokKodu", HStokKodu.Text)
            FVTBaglantı.Open()
            Dim VeriSeti As New DataTable
            FVTKomutYardımcısı.Fill(VeriSeti)
            FVTBaglantı.Close()
            Dim kayıtsayısı As Double
            kayıtsayısı = VeriSeti.Rows.Count
            ' When no stock card matches, the line fields are cleared, the price is set back to
            ' "0" and focus returns to the code box so it can be typed again.
            If kayıtsayısı = 0 Or kayıtsayısı = -1 Then
                MsgBox(HStokKodu.Text + " Kodlu stok kartı bulunamadı.")
                HStokKodu.Text = ""

                HStokAdı.Text = ""
                HKdvOranı.Text = ""
                HBirim.Text = ""
                HFiyat.Text = "0"
                HStokKodu.Select()
            Else
                ' Fields are read by column position in STOK: 0 code, 3 name, 5 VAT rate, 4 unit.
                ' Reordering that table's columns would silently fill the wrong boxes.
                HStokKodu.Text = VeriSeti.Rows(0).ItemArray(0).ToString
                HStokAdı.Text = VeriSeti.Rows(0).ItemArray(3).ToString
                HKdvOranı.Text = VeriSeti.Rows(0).ItemArray(5).ToString
                HBirim.Text = VeriSeti.Rows(0).ItemArray(4).ToString
                ' BUygulanacakFiyat is filled from the customer card in BCariKodu_KeyDown.
                ' "Fiyat1" to "Fiyat4" select columns 7 to 10. Any other value, including empty,
                ' leaves HFiyat as it was.
                If BUygulanacakFiyat.Text = "Fiyat1" Then
                    HFiyat.Text = VeriSeti.Rows(0).ItemArray(7).ToString
                End If
                If BUygulanacakFiyat.Text = "Fiyat2" Then
                    HFiyat.Text = VeriSeti.Rows(0).ItemArray(8).ToString
                End If
                If BUygulanacakFiyat.Text = "Fiyat3" Then
                    HFiyat.Text = VeriSeti.Rows(0).ItemArray(9).ToString
                End If
                If BUygulanacakFiyat.Text = "Fiyat4" Then
                    HFiyat.Text = VeriSeti.Rows(0).ItemArray(10).ToString
                End If
                HMiktar.Select()
            End If
        End If
        ' Tab moves to the name box and F2 jumps to the save button, giving keyboard-only paths
        ' out of the code field.
        If e.KeyValue = Keys.Tab Then HStokAdı.Select()
        If e.KeyValue = Keys.F2 Then
            KAYDET.Select()

        End If

    End Sub
    Private Sub İPTALET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İPTALET.Click

        Dim soru1 As MsgBoxResult
        ' Two separate Yes/No confirmations are needed. A No at either one leaves every table
        ' untouched.
        soru1 = MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        If soru1 = MsgBoxResult.No Then
            Exit Sub

        End If

        Dim soru2 As MsgBoxResult
        soru2 = MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        If soru2 = MsgBoxResult.No Then
            Exit Sub

        End If


        'carideki aktarmayı sileceğim
        Dim silmebaglantisi As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim yenikayitkomutu As New OleDbCommand
        silmebaglantisi.Open()
        yenikayitkomutu.Connection = silmebaglantisi
        ' Removes the header first, then the lines, then the customer ledger rows for this number.
        ' Each command runs on its own, so a failure part-way leaves the earlier deletions in
        ' place.
        yenikayitkomutu.CommandText = "delete * from AFATURAB where BBelgeNo=?"
        yenikayitkomutu.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)
        yenikayitkomutu.ExecuteNonQuery()
        silmebaglantisi.Close()

        Dim ikincisil As New OleDbCommand
        ' The same connection object is closed and reopened between commands, so each delete runs
        ' on a freshly opened connection.
        silmebaglantisi.Open()
        ikincisil.Connection = silmebaglantisi
        ikincisil.CommandText = "delete * from AFATURAH where HBelgeNo=?"
        ikincisil.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
        ikincisil.ExecuteNonQuery()
        silmebaglantisi.Close()

        silmebaglantisi.Open()
        ikincisil.Connection = silmebaglantisi
        ' Only FIS_CARI rows tagged BelgeTürü 'AFATURA' are removed, so rows from other document
        ' types with the same number survive.
        ikincisil.CommandText = "delete * from FIS_CARI where BelgeNo=? and BelgeTürü='AFATURA'"
        ' ikincisil is reused and still holds the AFATURAH parameter. Without clearing, two values
        ' would be bound to the single marker.
        ikincisil.Parameters.Clear()
        ikincisil.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
        ikincisil.ExecuteNonQuery()
        silmebaglantisi.Close()



        ' Shows the invoice list and then closes this form.
        AFaturaListe.Show()
        Me.Close()
    End Sub
    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click
        'KONTROLLER
        If BBelgeNo.Text = "" Then
            MsgBox("Dikkat.BelgeNo boş olamaz.")
            BBelgeNo.Select()
            Exit Sub
        End If
        If BCariKodu.Text = "" Then
            MsgBox("Dikkat.CariKodu boş olamaz.")
            BCariKodu.Select()
            Exit Sub
        End If
        If BYekün.Text = "" Then
            MsgBox("Dikkat.Yekün sıfır boş olamaz.")
            BCariKodu.Select()
            Exit Sub
        End If
        If BÖdeme.Text = "" Then
            MsgBox("Dikkat.Ödeme Şekli boş olamaz.")
            BCariKodu.Select()
            Exit Sub
        End If
        ' A part number makes the four extra fields P, PT, S and ST mandatory. They are written to
        ' the header and, three of them, to the first line below.
        If BPartNo.Text = "" Then

        Else
            If P.Text = "" Or PT.Text = "" Or S.Text = "" Or ST.Text = "" Then
                MsgBox("Dikkat.Ağırlık-Paket-Diğer1-Diğer2 alanlarını kontrol ediniz.")
                Exit Sub
            End If

        End If
        ' Joins the padded day, the month and the year with dots, e.g. day "05" and month "03"
        ' give "05.03." followed by the year text. It is stored as text, not as a date value.
        Dim Tarih As String = BGün.Text & "." & BAy.Text & "." & BYıl.Text
        'HEAD ekleme
        Dim BaglantiNesnesi As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim YeniKayitKomutu As New OleDbCommand
        BaglantiNesnesi.Open()
        YeniKayitKomutu.Connection = BaglantiNesnesi
        ' The 21 values below must stay in the same order as the 21 bracketed columns, because
        ' OleDb fills the "?" markers by position. The parameter names play no part in the
        ' binding.
        YeniKayitKomutu.CommandText = "insert into AFATURAB ( [BBelgeNo], [BTipi], [BAçıklama], [BCariKodu]," & _
                                      " [BÜnvan], [BAy], [BGün], [BToplam], [BKDV], [BYekün], [BAçıklama1], [BAçıklama2], [BTarih], [Bİskonto], [BNetToplam], [TVar], [BTevkifat], [P], [PT], [S], [ST])" & _
                                      " VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        YeniKayitKomutu.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)
        YeniKayitKomutu.Parameters.AddWithValue("@BTipi", BÖdeme.Text)
        YeniKayitKomutu.Parameters.AddWithValue("@BAciklama", BAçıklama.Text)
        YeniKayitKomutu.Parameters.AddWithValue("@BCariKodu", BCariKodu.Text)
        YeniKayitKomutu.Parameters.AddWithValue("@BUnvan", BÜnvan1.Text)
        YeniKayitKomutu.Parameters.AddWithValue("@BAy", BAy.Text)
        YeniKayitKomutu.Parameters.AddWithValue("@BGun", BGün.Text)
        YeniKayitKomutu.Parameters.AddWithValue("@BToplam", BToplam.Text)
        YeniKayitKomutu.Parameters.AddWithValue("@BKDV", BKDV.Text)
        YeniKayitKomutu.Parameters.AddWithValue("@BYekun", BYekün.Text)
        YeniKayitKomutu.Parameters.AddWithValue("@BAciklama1", BAçıklama1.Text)
        ' The part number and the ÖzelKod1 text are appended to the second description with no
        ' separator.
        YeniKayitKomutu.Parameters.AddWithValue("@BAciklama2", BAçıklama2.Text & BPartNo.Text & ÖzelKod1.Text)
        YeniKayitKomutu.Parameters.AddWithValue("@BTarih", Tarih)
        YeniKayitKomutu.Parameters.AddWithValue("@BIskonto", Bİskonto.Text)
        YeniKayitKomutu.Parameters.AddWithValue("@BNetToplam", BNetToplam.Text)
        YeniKayitKomutu.Parameters.AddWithValue("@TVar", TVar.Text)
        YeniKayitKomutu.Parameters.AddWithValue("@BTevkifat", BTevkifat.Text)
        YeniKayitKomutu.Parameters.AddWithValue("@P", P.Text)
        YeniKayitKomutu.Parameters.AddWithValue("@PT", PT.Text)
        YeniKayitKomutu.Parameters.AddWithValue("@S", S.Text)
        YeniKayitKomutu.Parameters.AddWithValue("@ST", ST.Text)
        YeniKayitKomutu.ExecuteNonQuery()
        ' The confirmation appears as soon as the header row is written. The stock and ledger
        ' steps that follow still run afterwards, each on its own connection.
        MsgBox("Fatura kaydedildi.")
        BaglantiNesnesi.Close()
        'HAGİRLIK GÜNCELLEME
        If BPartNo.Text = "" Then

        Else
            Dim YeniKayitKomutu_h_agırlık = New OleDbCommand
            BaglantiNesnesi.Open()
            YeniKayitKomutu_h_agırlık.Connection = BaglantiNesnesi
            ' Writes weight, package and volume from P, PT and S to the first line (HSatırNo '1')
            ' of this document only. ST goes to the header alone.
            YeniKayitKomutu_h_agırlık.CommandText = "UPDATE AFATURAH SET [HAgırlık]=? , [HPaket]=?,[HHacmim3]=? where Hbelgeno= ? and HSatırNo='1' "
            YeniKayitKomutu_h_agırlık.Parameters.AddWithValue("@HAgirlik", P.Text)
            YeniKayitKomutu_h_agırlık.Parameters.AddWithValue("@HPaket", PT.Text)
            YeniKayitKomutu_h_agırlık.Parameters.AddWithValue("@HHacmim3", S.Text)
            YeniKayitKomutu_h_agırlık.Parameters.AddWithValue("@Hbelgeno", BBelgeNo.Text)
            YeniKayitKomutu_h_agırlık.ExecuteNonQuery()
            BaglantiNesnesi.Close()
        End If

        'FISSTOK İŞLENEN ÜRÜNLERE YAZILACAK
        Dim BelgeTürüİade As String = ""
        ' A checked return box tags the stock movements with İşlemTipi "İADE"; otherwise they get
        ' an empty string.
        If İADE.Checked = True Then
            BelgeTürüİade = "İADE"
        End If
        Dim stoknesnesi As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim yenikayitkomutu_stok As New OleDbCommand
        stoknesnesi.Open()
        yenikayitkomutu_stok.Connection = stoknesnesi
        ' INSERT ... SELECT copies every AFATURAH line already stored under this number into
        ' FIS_STOK, adding the header's date, description and customer code. The five values must
        ' follow the "?" order: date, description, customer, type, document number.
        yenikayitkomutu_stok.CommandText = "INSERT INTO FIS_STOK ( FişNo,Tarih, StokKodu, StokAdı, Açıklama,BelgeTürü, Giren, BelgeNo, Alacak, Tutar, Kdvli, CariKodu,İşlemTipi )" & _
                                           "SELECT AFATURAH.HBelgeNo, ?, AFATURAH.HStokKodu, AFATURAH.HStokAdı, ?" & _
                                           ",'AFATURA', AFATURAH.HMiktar, AFATURAH.HBelgeNo, AFATURAH.HFiyat, AFATURAH.HTutar, AFATURAH.HKDVliTutar, ?, ?" & _
                                           "  FROM AFATURAH WHERE AFATURAH.HBelgeNo= ?;"
        yenikayitkomutu_stok.Parameters.AddWithValue("@Tarih", Tarih)
        yenikayitkomutu_stok.Parameters.AddWithValue("@Aciklama", BAçıklama.Text)
        yenikayitkomutu_stok.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)
        yenikayitkomutu_stok.Parameters.AddWithValue("@IslemTipi", BelgeTürüİade)
        yenikayitkomutu_stok.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)

        yenikayitkomutu_stok.ExecuteNonQuery()
        stoknesnesi.Close()
        'CariKartı oluştur
        Dim sontrans As String
        Dim VTBaglantı As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The first query gets the highest FişNo. The second reads the whole FIS_CARI table only
        ' to count it, so an empty ledger can be told apart.
        Dim VTKomutYardımcısı As New OleDbDataAdapter("select max (FişNo) from FIS_CARI ", VTBaglantı)
        Dim VTKomutYardımcısı2 As New OleDbDataAdapter("select * from FIS_CARI ", VTBaglantı)
        VTBaglantı.Open()
        Dim VeriSeti As New DataTable
        Dim VeriSeti2 As New DataTable
        VTKomutYardımcısı.Fill(VeriSeti)
        VTKomutYardımcısı2.Fill(VeriSeti2)
        VTBaglantı.Close()
        Dim kayıtsayısı As Double
        kayıtsayısı = VeriSeti2.Rows.Count
        ' An empty ledger starts numbering at "00001". Otherwise the maximum plus one is used,
        ' e.g. a maximum of 41 gives 42, stored as "00042" once formatted below.
        If kayıtsayısı = 0 Then
            sontrans = "00001"
        Else
            sontrans = VeriSeti.Rows(0).ItemArray(0) + 1

        End If

        Dim ykbaglantısı As New OleDbCommand
        ' VB names are case-insensitive, so baglantinesnesi is the header connection
        ' BaglantiNesnesi, opened again here.
        baglantinesnesi.Open()
        ykbaglantısı.Connection = baglantinesnesi
        Dim placeholder_yk As Integer
        placeholder_yk = sontrans
        ' Converts to Integer and pads to five digits, so the ledger number always has the "00000"
        ' shape.
        Dim placeholder_yk2 As String = Format(placeholder_yk, "00000")
        ' The invoice amount BYekün is posted as Alacak with Borç '0' and the due date in Vade.
        ' İşlemTipi is the fixed literal 'nakit' whatever the payment type.
        ykbaglantısı.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Alacak], [Borç],[Vade])" & _
                                       " VALUES (?, ?, ?, ?, 'AFATURA', ?, 'nakit', ?, ?, '0', ? )"
        ykbaglantısı.Parameters.AddWithValue("@FisNo", placeholder_yk2)
        ykbaglantısı.Parameters.AddWithValue("@Tarih", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
        ykbaglantısı.Parameters.AddWithValue("@Carikodu", BCariKodu.Text)
        ykbaglantısı.Parameters.AddWithValue("@Isim1", BÜnvan1.Text)
        ykbaglantısı.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
        ykbaglantısı.Parameters.AddWithValue("@Aciklama", BAçıklama.Text)
        ykbaglantısı.Parameters.AddWithValue("@Alacak", BYekün.Text)
        ykbaglantısı.Parameters.AddWithValue("@Vade", BVadeTarihi.Text)
        ykbaglantısı.ExecuteNonQuery()
        baglantinesnesi.Close()

        ' A cash invoice gets a second FIS_CARI row with the same FişNo and the same amount in
        ' Borç, so the ledger shows the invoice and its payment side by side.
        If BÖdeme.Text = "NAKİT" Then

            Dim ykbaglantısı_n As New OleDbCommand
            baglantinesnesi.Open()
            ykbaglantısı_n.connection = baglantinesnesi
            Dim placeholder_yk_n As Integer
            placeholder_yk_n = sontrans
            Dim placeholder_yk2_n As String = Format(placeholder_yk, "00000")
            ykbaglantısı_n.commandtext = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Alacak], [Borç])" & _
                                           " VALUES (?, ?, ?, ?, 'AFATURA', ?, 'nakit', ?, '0', ? )"
            ' Both rows of a cash invoice share the number from placeholder_yk2. The second row
            ' has no Vade column.
            ykbaglantısı_n.Parameters.AddWithValue("@FisNo", placeholder_yk2)
            ykbaglantısı_n.Parameters.AddWithValue("@Tarih", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
            ykbaglantısı_n.Parameters.AddWithValue("@Carikodu", BCariKodu.Text)
            ykbaglantısı_n.Parameters.AddWithValue("@Isim1", BÜnvan1.Text)
            ykbaglantısı_n.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
            ykbaglantısı_n.Parameters.AddWithValue("@Aciklama", BAçıklama.Text & "-Nakit Ödeme")
            ykbaglantısı_n.Parameters.AddWithValue("@Borc", BYekün.Text)
            ykbaglantısı_n.ExecuteNonQuery()
            baglantinesnesi.Close()
        End If

        ' Credit card payment follows the same two-row pattern as cash; only the description
        ' suffix differs. Any other BÖdeme value gets just the single Alacak row.
        If BÖdeme.Text = "KREDİ KARTI" Then
            Dim ykbaglantısı_h As New OleDbCommand
            baglantinesnesi.Open()
            ykbaglantısı_h.connection = baglantinesnesi
            Dim placeholder_yk_h As Integer
            placeholder_yk_h = sontrans
            Dim placeholder_yk2_h As String = Format(placeholder_yk, "00000")
            ykbaglantısı_h.commandtext = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Alacak], [Borç])" & _
                                           " VALUES (?, ?, ?, ?, 'AFATURA', ?, 'nakit', ?, '0', ? )"
            ykbaglantısı_h.Parameters.AddWithValue("@FisNo", placeholder_yk2)
            ykbaglantısı_h.Parameters.AddWithValue("@Tarih", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
            ykbaglantısı_h.Parameters.AddWithValue("@Carikodu", BCariKodu.Text)
            ykbaglantısı_h.Parameters.AddWithValue("@Isim1", BÜnvan1.Text)
            ykbaglantısı_h.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
            ykbaglantısı_h.Parameters.AddWithValue("@Aciklama", BAçıklama.Text & "-Kredi Kartı Ödeme")
            ykbaglantısı_h.Parameters.AddWithValue("@Borc", BYekün.Text)
            ykbaglantısı_h.ExecuteNonQuery()
            baglantinesnesi.Close()
        End If



        ' Closing and then showing the default AFaturaListe instance creates it again, then this
        ' form closes.
        AFaturaListe.Close()
        AFaturaListe.Show()
        Me.Close()

    End Sub
    Private Sub BCariKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BCariKodu.KeyDown
        If e.KeyValue = Keys.F3 Then
            ' F3 here uses Show, not ShowDialog, so the window opens without blocking this form.
            ' F1 sets FCariWin's İşlem field and opens that window modally.
            FStokFisWin.Show()
        End If
        If e.KeyValue = Keys.F1 Then
            FCariWin.İşlem.Text = "AFATURA"
            FCariWin.ShowDialog()
        End If
        If e.KeyValue = Keys.Enter Then
            Dim FVTBaglantı As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' One positional parameter, bound like the stock lookup.
            Dim FVTKomutYardımcısı As New OleDbDataAdapter("select * from CARI where CariKOdu=? ", FVTBaglantı)
            FVTKomutYardımcısı.SelectCommand.Parameters.AddWithValue("@CariKodu", BCariKodu.Text)
            FVTBaglantı.Open()
            Dim VeriSeti As New DataTable
            FVTKomutYardımcısı.Fill(VeriSeti)
            FVTBaglantı.Close()
            Dim kayıtsayısı As Double
            kayıtsayısı = VeriSeti.Rows.Count
            ' A missing customer clears every card field, including the price list name, so a
            ' later stock lookup sets no price until a valid customer is entered.
            If kayıtsayısı = 0 Or kayıtsayısı = -1 Then
                MsgBox(BCariKodu.Text + " Kodlu cari kart bulunamadı.")
                BCariKodu.Text = ""

                BÜnvan1.Text = ""
                Bünvan2.Text = ""
                BAdres1.Text = ""
                BAdres2.Text = ""
                Bİlçe.Text = ""
                Bİl.Text = ""
                BVergiDairesi.Text = ""
                BVergiNumarası.Text = ""
                BUygulanacakFiyat.Text = ""
                BCariKodu.Select()
            Else
                ' CARI columns are read by position: 0 to 4, then 6, 7, 10, 11 and 12. Column 12
                ' supplies the "FiyatN" name that HStokKodu_KeyDown uses. Focus then moves to the
                ' first stock code.
                BCariKodu.Text = VeriSeti.Rows(0).ItemArray(0).ToString
                BÜnvan1.Text = VeriSeti.Rows(0).ItemArray(1).ToString
                Bünvan2.Text = VeriSeti.Rows(0).ItemArray(2).ToString
                BAdres1.Text = VeriSeti.Rows(0).ItemArray(3).ToString
                BAdres2.Text = VeriSeti.Rows(0).ItemArray(4).ToString
                Bİlçe.Text = VeriSeti.Rows(0).ItemArray(6).ToString
                Bİl.Text = VeriSeti.Rows(0).ItemArray(7).ToString
                BVergiDairesi.Text = VeriSeti.Rows(0).ItemArray(10).ToString
                BVergiNumarası.Text = VeriSeti.Rows(0).ItemArray(11).ToString
                BUygulanacakFiyat.Text = VeriSeti.Rows(0).ItemArray(12).ToString
                HStokKodu.Select()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Has no Handles clause. When run, it asks twice and deletes the header and lines like
    ''' İPTALET_Click but leaves the FIS_CARI rows, then shows SSiparisListe instead of the invoice
    ''' list.
    ''' </summary>
    Private Sub Anamenü_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim soru1 As MsgBoxResult
        soru1 = MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        If soru1 = MsgBoxResult.No Then Exit Sub
        Dim soru2 As MsgBoxResult
        soru2 = MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo)
        If soru2 = MsgBoxResult.No Then Exit Sub

        Dim silmebaglantisi As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim yenikayitkomutu As New OleDbCommand
        silmebaglantisi.Open()
        yenikayitkomutu.Connection = silmebaglantisi
        yenikayitkomutu.CommandText = "delete * from AFATURAB where BBelgeNo=?"
        yenikayitkomutu.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)
        yenikayitkomutu.ExecuteNonQuery()
        silmebaglantisi.Close()

        Dim ikincisil As New OleDbCommand
        silmebaglantisi.Open()
        ikincisil.Connection = silmebaglantisi
        ikincisil.CommandText = "delete * from AFATURAH where HBelgeNo=?"
        ikincisil.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
        ikincisil.ExecuteNonQuery()
        silmebaglantisi.Close()


        SSiparisListe.Show()
        Me.Close()

    End Sub
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Dim Soru As MsgBoxResult
        ' Declining leaves the form open with nothing deleted.
        Soru = MsgBox("Kapatmak istiyormusunuz.", MsgBoxStyle.YesNo)
        If Soru = MsgBoxResult.No Then
            Exit Sub

        End If

        Dim BCBaglanti As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        'stoğu sileceğim 
        Dim yenikayitkomutu As New OleDbCommand
        Dim stoksilmekomutu As New OleDbCommand
        BCBaglanti.Open()
        stoksilmekomutu.Connection = BCBaglanti
        ' Catches an empty number and numbers made only of one to three spaces. The connection
        ' opened above is closed before leaving.
        If BBelgeNo.Text = "" Or BBelgeNo.Text = " " Or BBelgeNo.Text = "  " Or BBelgeNo.Text = "   " Then
            MsgBox("Belge numarası boş olamaz.")
            BBelgeNo.Select()
            BCBaglanti.Close()
            Exit Sub

        End If
        Dim FVTBaglantı As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim FVTKomutYardımcısı As New OleDbDataAdapter("select * from AFATURAB where bbelgeno=?", FVTBaglantı)
        FVTKomutYardımcısı.SelectCommand.Parameters.AddWithValue("@bbelgeno", BBelgeNo.Text)
        FVTBaglantı.Open()
        Dim VeriSeti As New DataTable
        FVTKomutYardımcısı.Fill(VeriSeti)
        FVTBaglantı.Close()
        Dim kayıtsayısı As Double
        kayıtsayısı = VeriSeti.Rows.Count
        ' If a header with this number exists, the invoice was saved, so the form just closes and
        ' the list is shown again.
        If kayıtsayısı > 0 Then

            BCBaglanti.Close()
            Me.Close()
            AFaturaListe.Close()
            AFaturaListe.Show()
        Else

            ' With no saved header, any AFATURAH lines already stored under this number are
            ' deleted before the form closes, so unsaved lines do not stay in the table.
            stoksilmekomutu.CommandText = "delete * from AFATURAH where HBelgeNo=?"
            stoksilmekomutu.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
            stoksilmekomutu.ExecuteNonQuery()

            BCBaglanti.Close()
            Me.Close()
            AFaturaListe.Close()
            AFaturaListe.Show()
        End If

    End Sub
    ''' <summary>
    ''' Has no Handles clause. When wired, Enter moves focus to the document number.
    ''' </summary>
    Private Sub BTipi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyValue = Keys.Enter Then
            BBelgeNo.Select()
        End If
    End Sub
    Private Sub BToplam_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BToplam.TextChanged
        ' Reformats the total to two decimals in the current culture, e.g. under en-US "1234.5"
        ' becomes "1,234.50". CDbl uses the same culture, so the formatted text converts back when
        ' this handler runs again.
        BToplam.Text = CDbl(BToplam.Text).ToString("N2")
    End Sub
End Class
