''' <summary>
''' Records and deletes bank vouchers in the FIS_CARI table of the Access file DATA.mdb. EKLE checks
''' the required fields, then inserts one row and, when BankaVirman is checked, a second transfer
''' row for the counter bank. Both inserts run in one transaction, so they are saved or discarded
''' together. SİL removes every row that shares the form's FişNo. EKLE, SİL and KAPAT all close this
''' form and reopen BankaHareket on an account code and name, while key handlers limit what can be
''' typed into the date and amount boxes.
''' </summary>
Public Class BankaFisEkle
  

    Private Sub BankaFisEkle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Banka_Seç_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Banka_Seç.Click
        ' Sets the mode string on FBankaWin before the modal ShowDialog; the counter-bank button
        ' uses "BankaFişKarşı", which is the only difference between the two calls.
        FBankaWin.İşlem.Text = "BankaFiş"
        FBankaWin.ShowDialog()
    End Sub

    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        Dim soru3 As MsgBoxResult
        ' Answering No returns focus to FişNo and saves nothing; the field checks below run only
        ' after Yes.
        soru3 = MsgBox("Kayıt işlemi yapılsın mı?", MsgBoxStyle.YesNo)
        If soru3 = MsgBoxResult.No Then
            FişNo.Select()
            Exit Sub
        End If
        'Cari kodu sıfır olamaz kontrol.
        If CariKodu.Text = "" Then
            MsgBox("Cari Kodu Alanı Boş Olamaz.")
            Exit Sub
        End If
        'Cariismi sıfır olamaz kontrol.
        If İsim1.Text = "" Then
            MsgBox("İsim1 Alanı Boş Olamaz.")
            Exit Sub
        End If
        'Tarih sıfır olamaz kontrol.
        If Tarih.Text = "" Then
            MsgBox("Tarih Alanı Boş Olamaz.")
            Exit Sub
        End If
        'banka sıfır olamaz kontrol.
        If Banka.Text = "" Then
            MsgBox("Banka Alanı Boş Olamaz.")
            Exit Sub
        End If
        'Virman yapılıyor ancak karşı banka boşsa
        If BankaVirman.Checked = True And BankaKarşı.Text = "" Then
            MsgBox("Virman İşleminde Karşı Banka Alanı Boş Olamaz.")
            Exit Sub
        End If
        'Access veritaban bağlantısınım oluşturulması.
        Dim Baglanti1 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        'veritabanı üzerinde ekleme yapmak için command nesnesinin oluşturulması gerekmektedir.
        Dim Ekleme As New OleDb.OleDbCommand
        'Veritabanı bağlantısını açıyoruz.
        Baglanti1.Open()
        ' The transaction spans both inserts, so a transfer never leaves just one of its two rows
        ' in the table.
        Dim Tx As OleDb.OleDbTransaction = Baglanti1.BeginTransaction()
        Try
        'command nesnesinin bağlantısını yaptırıyoruz.
        Ekleme.Connection = Baglanti1
        ' OleDb requires a command on a connection with a pending transaction to carry that
        ' transaction, otherwise ExecuteNonQuery throws.
        Ekleme.Transaction = Tx
        '**********************HESAP HAREKETLERİ İÇİN KAYIT EKLEMEK*****************************
        Ekleme.CommandText = "insert into FIS_CARI ([FişNo], [Tarih], [CariKodu],[İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak],[ÇekNo],[HesapNo],[Banka],[Şubesi],[Vade],[Tutar]) VALUES (?,?,'','','Banka Fiş','000','Nakit',?,?,?,'',?,?,?,'','')"
        ' OleDb binds ? markers by position, not by name, so these eight values must stay in the
        ' order of the eight markers. The form's Alacak goes into the Borç column and Borç into
        ' Alacak: with Borç 100 and Alacak empty, the row gets Borç '' and Alacak '100'.
        Ekleme.Parameters.AddWithValue("?", FişNo.Text)
        Ekleme.Parameters.AddWithValue("?", Tarih.Text)
        Ekleme.Parameters.AddWithValue("?", "Virman-" & Açıklama.Text)
        Ekleme.Parameters.AddWithValue("?", Alacak.Text)
        Ekleme.Parameters.AddWithValue("?", Borç.Text)
        Ekleme.Parameters.AddWithValue("?", HesapNo.Text)
        Ekleme.Parameters.AddWithValue("?", Banka.Text)
        Ekleme.Parameters.AddWithValue("?", Şubesi.Text)
        'command nesnesi araılığıyla komutumuz çalıştırılıyor.
        Ekleme.ExecuteNonQuery()

        ' The transfer row mirrors the first one. Amounts go to their own columns, so the example
        ' above gives Borç '100' and Alacak ''. The counter bank takes the Banka column, and
        ' HesapNo and Şubesi are fixed to 'Virman'.
        If BankaVirman.Checked = True Then
            'Virman fişileri ayrı kaydedilecek virman karşı bankaya göre.
            Ekleme.CommandText = "insert into FIS_CARI ([FişNo], [Tarih], [CariKodu],[İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak],[ÇekNo],[HesapNo],[Banka],[Şubesi],[Vade],[Tutar]) VALUES (?,?,'','','Banka Fiş','000','Nakit',?,?,?,'','Virman',?,'Virman','','')"
            ' Clearing is needed because the eight earlier parameters would otherwise stay bound
            ' ahead of the six new ones and fill the wrong markers.
            Ekleme.Parameters.Clear()
            Ekleme.Parameters.AddWithValue("?", FişNo.Text)
            Ekleme.Parameters.AddWithValue("?", Tarih.Text)
            Ekleme.Parameters.AddWithValue("?", "Virman-" & Açıklama.Text)
            Ekleme.Parameters.AddWithValue("?", Borç.Text)
            Ekleme.Parameters.AddWithValue("?", Alacak.Text)
            Ekleme.Parameters.AddWithValue("?", BankaKarşı.Text)
            'command nesnesi araılığıyla komutumuz çalıştırılıyor.
            Ekleme.ExecuteNonQuery()
        End If
            Tx.Commit()
        Catch
            ' Rollback undoes the first insert if the second fails; Throw then passes the original
            ' error on, so the closing steps below are skipped.
            Tx.Rollback()
            Throw
        Finally
            ' Runs on success and on failure alike, so the connection is released either way.
            Baglanti1.Close()
        End Try

        'Kaydettikten sonra form kapatılacak ve banka hareketleri formu açılacak.
        Close()
        ' The statements after Close() still run in this handler; BankaHareket is closed and shown
        ' again with the bank code and name just used.
        BankaHareket.Close()
        BankaHareket.CariKodu.Text = Banka.Text
        BankaHareket.Cariİsmi.Text = BankaAdı.Text
        BankaHareket.Show()
    End Sub

    ''' <summary>
    ''' Enter moves straight to the bank field, the next required entry.
    ''' </summary>
    Private Sub Tarih_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tarih.KeyDown
        'ENTER TUŞU ALTTA

        If e.KeyValue = Keys.Enter Then Banka.Select()
    End Sub

    ''' <summary>
    ''' Setting Handled drops the keystroke, so only digits, backspace and the dot separator reach
    ''' the box; Tarih_Leave then checks the whole text with IsDate.
    ''' </summary>
    Private Sub Tarih_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tarih.KeyPress
        'SADECE SAYI GİRİLSİN FOR "." IĞNORE EDİLİR
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = Chr(Keys.Back) And Not e.KeyChar = "." Then e.Handled = True
    End Sub

    Private Sub Tarih_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tarih.Leave
        ' Selecting Tarih again keeps the user on the field while IsDate rejects its text.
        If Not IsDate(Tarih.Text) Then
            MsgBox("Geçersiz tarih.")
            Tarih.Select()
            Exit Sub
        End If
    End Sub

    Private Sub Tarih_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tarih.TextChanged

    End Sub
    ''' <summary>
    ''' Same filter as Tarih, but with the comma as the decimal separator; Alacak uses the identical
    ''' rule.
    ''' </summary>
    Private Sub Borç_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Borç.KeyPress
        'SADECE SAYI GİRİLSİN FOR "," IĞNORE EDİLİR
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = Chr(Keys.Back) And Not e.KeyChar = "," Then e.Handled = True
    End Sub
    Private Sub Borç_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Borç.TextChanged
    End Sub

    Private Sub Alacak_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Alacak.KeyPress
        'SADECE SAYI GİRİLSİN FOR "," IĞNORE EDİLİR
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = Chr(Keys.Back) And Not e.KeyChar = "," Then e.Handled = True
    End Sub

    Private Sub Alacak_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alacak.TextChanged

    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Close()
        BankaHareket.Close()
        ' Unlike EKLE and SİL, this passes the account code and name fields rather than the bank
        ' fields.
        BankaHareket.CariKodu.Text = CariKodu.Text
        BankaHareket.Cariİsmi.Text = İsim1.Text
        BankaHareket.Show()
    End Sub

    Private Sub SİL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SİL.Click
        Dim soru3 As MsgBoxResult
        soru3 = MsgBox("Silme işlemi yapılsın mı?", MsgBoxStyle.YesNo)
        If soru3 = MsgBoxResult.No Then
            FişNo.Select()
            Exit Sub
        End If
        'banka sıfır olamaz kontrol.
        If Banka.Text = "" Then
            MsgBox("Banka Kodu Alanı Boş Olamaz.")
            Exit Sub
        End If
        'banka sıfır olamaz kontrol.
        If BankaAdı.Text = "" Then
            MsgBox("Banka Adı Alanı Boş Olamaz.")
            Exit Sub
        End If
        'Access veritaban bağlantısınım oluşturulması.
        Dim Baglanti1 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        'veritabanı üzerinde silme yapmak için command nesnesinin oluşturulması gerekmektedir.
        Dim Ekleme As New OleDb.OleDbCommand
        'Veritabanı bağlantısını açıyoruz.
        Baglanti1.Open()
        'command nesnesinin bağlantısını yaptırıyoruz.
        Ekleme.Connection = Baglanti1

        'komutumuz hazırlanıyor
        Ekleme.CommandText = "delete from FIS_CARI WHERE [Fişno]=?"
        ' The filter matches FişNo only, so every row saved under this number is removed,
        ' including both rows of a transfer.
        Ekleme.Parameters.AddWithValue("?", FişNo.Text)
        'command nesnesi araılığıyla komutumuz çalıştırılıyor.
        Ekleme.ExecuteNonQuery()


        Baglanti1.Close()

        'Sildikten sonra form kapatılacak ve banka hareketleri formu açılacak.
        Close()
        BankaHareket.Close()
        BankaHareket.CariKodu.Text = Banka.Text
        BankaHareket.Cariİsmi.Text = BankaAdı.Text
        BankaHareket.Show()

    End Sub

    ''' <summary>
    ''' Exit Sub after showing the controls keeps the hide statements below from running; EKLE
    ''' requires BankaKarşı only while these controls are shown.
    ''' </summary>
    Private Sub BankaVirman_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BankaVirman.CheckedChanged
        'checkbox seçiliyse ise görünür
        If BankaVirman.Checked = True Then
            BankaKarşı.Visible = True
            BankaAdıKarşı.Visible = True
            BankaKarşı_seç.Visible = True
            Exit Sub
        End If
        'checkbox seçili değil ise görünmez.
        BankaKarşı.Visible = False
        BankaAdıKarşı.Visible = False
        BankaKarşı_seç.Visible = False
    End Sub

    ''' <summary>
    ''' Same dialog as Banka_Seç, tagged "BankaFişKarşı" for the counter-bank selection.
    ''' </summary>
    Private Sub BankaKarşı_seç_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BankaKarşı_seç.Click
        FBankaWin.İşlem.Text = "BankaFişKarşı"
        FBankaWin.ShowDialog()
    End Sub

    Private Sub EtiketBankaKarşı_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
