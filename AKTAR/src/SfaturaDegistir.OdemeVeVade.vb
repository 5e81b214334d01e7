' Event handlers for a form that edits an existing SFATURA document in the Access database
' DATA.mdb through Jet OLE DB. Saving the payment type runs in a fixed order: update BTipi in
' SFATURAB, delete the document's FIS_CARI rows, compute the next FişNo, then insert a debit row
' and, for NAKİT or KREDİ KARTI, a matching credit row plus a counter-account row, all under that
' one FişNo. The other handlers show or hide panels, write Vade to FIS_CARI, set ZRF before print
' preview, and set FIS_STOK's işlemTipi before returning to SFaturaListe.
Imports System.Data.OleDb
Partial Public Class SfaturaDegistir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only after a Yes answer. The delete must come before the maximum FişNo is read, so the
    ''' new rows get their number from what remains in FIS_CARI.
    ''' </summary>
    Private Sub ODEME_KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ODEME_KAYDET.Click
        Dim cevap1 As Integer
        cevap1 = MsgBox("Ödeme Şekli KAYDETME işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If cevap1 = vbNo Then
            Exit Sub
        End If
        ' The Using block disposes baglanti5 at End Using; in between, it is opened and closed
        ' around each group of commands.
        Using baglanti5 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut1 As New OleDbCommand
        baglanti5.Open()
        komut1.Connection = baglanti5
        komut1.CommandText = "UPDATE SFATURAB SET [BTipi]=? where BBelgeNo= ?"
        komut1.Parameters.AddWithValue("@BTipi", BÖdeme.Text)
        komut1.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)
        komut1.ExecuteNonQuery()
        baglanti5.Close()

        Dim komut2 As New OleDbCommand()

        baglanti5.Open()
        komut2.Connection = baglanti5
        ' The BelgeTürü='SFATURA' filter limits the delete to rows of this document type, so rows
        ' of other types with the same BelgeNo stay.
        komut2.CommandText = "delete * from FIS_CARI where BelgeNo=?" & " AND BelgeTürü='SFATURA'"
        komut2.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
        komut2.ExecuteNonQuery()
        baglanti5.Close()

        Dim baglanti8 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' adapt1 yields one row holding the maximum FişNo; adapt loads the whole table only so its
        ' row count can show whether FIS_CARI is empty.
        Dim adapt1 As New OleDbDataAdapter("select max (FişNo) from FIS_CARI ", baglanti8)
        Dim adapt As New OleDbDataAdapter("select * from FIS_CARI ", baglanti8)
        baglanti8.Open()
        Dim dt As New DataTable
        Dim dt1 As New DataTable
        adapt1.Fill(dt)
        adapt.Fill(dt1)
        baglanti8.Close()
        Dim dt2 As Double
        dt2 = dt1.Rows.Count
        Dim sonkayitno As String
        ' An empty table starts numbering at 00001. Otherwise the maximum plus one is used; for
        ' example, a maximum of 41 gives 42, which Format turns into "00042".
        If dt2 = 0 Then
            sonkayitno = "00001"
        Else
            sonkayitno = dt.Rows(0).ItemArray(0) + 1
        End If

        Dim komut4 As New OleDbCommand
        baglanti5.Open()
        komut4.Connection = baglanti5
        Dim kayitno1 As Integer
        kayitno1 = sonkayitno
        Dim kayitno2 As String
        kayitno2 = Format(kayitno1, "00000")
        ' FişNo is concatenated into the SQL as text, and every other value is a positional ?
        ' parameter. OleDb binds these by order, not by name, so the AddWithValue calls must
        ' follow the order of the ? marks. This row puts BYekün in Borç and '0' in Alacak.
        komut4.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak]) VALUES ('" + kayitno2 + "',?,?,?,'SFATURA',?,'nakit',?,?,'0' )"
        ' Tarih is stored as text built from the day, month and year boxes, joined with dots.
        komut4.Parameters.AddWithValue("@Tarih", BGün.Text + "." + BAy.Text + "." + BYıl.Text)
        komut4.Parameters.AddWithValue("@Carikodu", BCariKodu.Text)
        komut4.Parameters.AddWithValue("@Isim1", BÜnvan1.Text)
        komut4.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
        komut4.Parameters.AddWithValue("@Aciklama", BAçıklama.Text)
        komut4.Parameters.AddWithValue("@Borc", BYekün.Text)
        komut4.ExecuteNonQuery()
        baglanti5.Close()

        ' Exact text match. Any other payment text gets only the debit row above.
        If BÖdeme.Text = "NAKİT" Then
            Dim komutE3 As New OleDbCommand
            Dim komutE4 As New OleDbCommand
            baglanti5.Open()
            komutE3.Connection = baglanti5
            Dim kayitnoE1 As Integer
            kayitnoE1 = sonkayitno
            Dim kayitnoE2 As String
            kayitnoE2 = Format(kayitno1, "00000")
            ' The customer credit row puts BYekün in Alacak and '0' in Borç, so it equals the
            ' debit row inserted above under the same FişNo.
            komutE3.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak]) VALUES ('" + kayitno2 + "',?,?,?,'SFATURA',?,'nakit',?,'0',? )"
            komutE3.Parameters.AddWithValue("@Tarih", BGün.Text + "." + BAy.Text + "." + BYıl.Text)
            komutE3.Parameters.AddWithValue("@Carikodu", BCariKodu.Text)
            komutE3.Parameters.AddWithValue("@Isim1", BÜnvan1.Text)
            komutE3.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
            komutE3.Parameters.AddWithValue("@Aciklama", BAçıklama.Text + "-Nakit Tahsilat")
            komutE3.Parameters.AddWithValue("@Alacak", BYekün.Text)
            komutE3.ExecuteNonQuery()

            'kasaların
            komutE4.Connection = baglanti5

            ' The column list here runs Alacak then Borç, so '0' lands in Alacak and BYekün in
            ' Borç. Account '00000' named KASA is therefore debited by the total.
            komutE4.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Alacak], [Borç]) VALUES ('" + kayitno2 + "',?,'00000','KASA','SFATURA',?,'nakit',?,'0',? )"
            komutE4.Parameters.AddWithValue("@Tarih", BGün.Text + "." + BAy.Text + "." + BYıl.Text)
            komutE4.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
            komutE4.Parameters.AddWithValue("@Aciklama", BAçıklama.Text + "-Nakit Tahsilat")
            komutE4.Parameters.AddWithValue("@Borc", BYekün.Text)
            komutE4.ExecuteNonQuery()

            baglanti5.Close()
        End If
        ' Same three-row pattern as NAKİT, with 'Kredi Kartı' as İşlemTipi and a different
        ' description suffix.
        If BÖdeme.Text = "KREDİ KARTI" Then
            Dim komutE5 As New OleDbCommand
            Dim komutE6 As New OleDbCommand
            baglanti5.Open()
            komutE5.Connection = baglanti5
            Dim kayitnoE3 As Integer
            kayitnoE3 = sonkayitno
            Dim kayitnoE4 As String
            kayitnoE4 = Format(kayitno1, "00000")
            komutE5.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak]) VALUES ('" + kayitno2 + "',?,?,?,'SFATURA',?,'Kredi Kartı',?,'0',? )"
            komutE5.Parameters.AddWithValue("@Tarih", BGün.Text + "." + BAy.Text + "." + BYıl.Text)
            komutE5.Parameters.AddWithValue("@Carikodu", BCariKodu.Text)
            komutE5.Parameters.AddWithValue("@Isim1", BÜnvan1.Text)
            komutE5.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
            komutE5.Parameters.AddWithValue("@Aciklama", BAçıklama.Text + "-Kredi Kartı Tahsilat")
            komutE5.Parameters.AddWithValue("@Alacak", BYekün.Text)
            komutE5.ExecuteNonQuery()

            'kasaların
            komutE6.Connection = baglanti5

            ' The counter row goes to account '00001' named KREDİ KARTI, debited with BYekün;
            ' Alacak is '0' because the column order is again Alacak, Borç.
            komutE6.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Alacak], [Borç]) VALUES ('" + kayitno2 + "',?,'00001','KREDİ KARTI','SFATURA',?,'Kredi Kartı',?,'0',? )"
            komutE6.Parameters.AddWithValue("@Tarih", BGün.Text + "." + BAy.Text + "." + BYıl.Text)
            komutE6.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
            komutE6.Parameters.AddWithValue("@Aciklama", BAçıklama.Text + "-Kredi Kartı Tahsilat")
            komutE6.Parameters.AddWithValue("@Borc", BYekün.Text)
            komutE6.ExecuteNonQuery()

            baglanti5.Close()
        End If
        End Using
        MsgBox("Kayıt Edildi.")
    End Sub
    ''' <summary>
    ''' Only shows Panel4; TarihKaydet hides it again.
    ''' </summary>
    Private Sub TarihDeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TarihDeg.Click
        Panel4.Visible = True
    End Sub
    Private Sub TextBox9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Vade_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Checks run in this order: confirmation, then a silent exit on an empty box, then an IsDate
    ''' check. IsDate parses with the current culture, and on failure it returns focus to Vade.
    ''' </summary>
    Private Sub VadeKaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VadeKaydet.Click
        Dim cevap As Integer
        cevap = MsgBox("Vade Tarihi değiştirilsin mi?", MsgBoxStyle.YesNo)
        If cevap = vbNo Then
            Exit Sub
        End If
        If Vade.Text = "" Then Exit Sub
        If IsDate(Vade.Text) = False Then
            MsgBox("Geçersiz Vade Tarihi.")
            Vade.Select()
            Exit Sub
        End If
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDbCommand
        baglanti.Open()
        komut.Connection = baglanti
        ' Every FIS_CARI row of this SFATURA BelgeNo receives the same Vade. That covers the
        ' debit, credit and counter-account rows written by ODEME_KAYDET_Click.
        komut.CommandText = "UPDATE FIS_CARI SET [Vade]=? where BelgeNo= ? and BelgeTürü= 'SFATURA'"
        komut.Parameters.AddWithValue("@Vade", Vade.Text)
        komut.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
        komut.ExecuteNonQuery()
        baglanti.Close()
        Panel5.Visible = False
    End Sub
    Private Sub VadeDeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VadeDeg.Click
        Panel5.Visible = True
    End Sub
    ''' <summary>
    ''' Hides Panel4 without writing anything to the database.
    ''' </summary>
    Private Sub TarihKaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TarihKaydet.Click
        Panel4.Visible = False
    End Sub
    ''' <summary>
    ''' ZRF.Text is set before the preview opens, so code that reads it while PrintDocument2 renders
    ''' sees "GA". Button2 differs only by setting "A".
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ZRF.Text = "GA"
        PrintPreviewDialog2.Document = PrintDocument2
        PrintDocument2.DefaultPageSettings.Landscape = True

        ' The dialog is given the document's own PrinterSettings object, so the printer choices
        ' made there apply to PrintDocument2. The preview opens only when the user confirms with
        ' OK.
        PrintDialog2.PrinterSettings = PrintDocument2.PrinterSettings
        If PrintDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintPreviewDialog2.ShowDialog()
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ZRF.Text = "A"
        PrintPreviewDialog2.Document = PrintDocument2
        PrintDocument2.DefaultPageSettings.Landscape = True

        PrintDialog2.PrinterSettings = PrintDocument2.PrinterSettings
        If PrintDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintPreviewDialog2.ShowDialog()
        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Only hides Panel6.
        Panel6.Visible = False
    End Sub
    Private Sub DEĞİŞTİR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DEĞİŞTİR.Click
        Dim cevap As Integer
        cevap = MsgBox("Belge DEĞİŞTİRME yapılsınmı mı?", MsgBoxStyle.YesNo)
        If cevap = vbNo Then
            Exit Sub
        End If
        Dim baglanti3 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' TİP stays an empty string unless İADE is checked, so saving with İADE unchecked clears
        ' any earlier İADE mark.
        Dim TİP As String = ""
        If İADE.Checked Then TİP = "İADE"
        Dim komut1 As New OleDbCommand
        baglanti3.Open()
        komut1.Connection = baglanti3
        ' Updates işlemTipi on every FIS_STOK row of this SFATURA BelgeNo.
        komut1.CommandText = "UPDATE FIS_STOK SET [işlemTipi]=? where BelgeNo= ? and BelgeTürü='SFATURA' "
        komut1.Parameters.AddWithValue("@islemTipi", TİP)
        komut1.Parameters.AddWithValue("@BelgeNo", BBelgeNo.Text)
        komut1.ExecuteNonQuery()
        baglanti3.Close()
        ' The form closes first and then SFaturaListe is shown.
        Me.Close()
        SFaturaListe.Show()
    End Sub
End Class
