' Maintains records of the CARI table in the Access database DATA.mdb: the buttons insert, update
' or delete the row keyed by CariKodu, and the key handlers move focus and generate the next code.
' Each database handler opens its own Jet OLE DB connection, runs positional-parameter queries
' against CARI or FIS_CARI, and closes it again, so no connection or data is kept between calls.
' Saving checks first that the code is unused. Deleting checks first that FIS_CARI holds no rows
' for the code. When a check fails, a message is shown and nothing is written. Closing or deleting
' returns control to FCariWin or CariListe, depending on the text of İşlem.
Imports System.Data.OleDb


Public Class CariEkle

    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click
        ' Every action asks for a Yes/No confirmation first; answering No returns without touching
        ' the fields or the database.
        Dim sonuc As MsgBoxResult = MsgBox("Kayıt işlemi yapılsın mı?", MsgBoxStyle.YesNo)
        If sonuc = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Only an exactly empty string is rejected, so a code or name made only of spaces passes
        ' these checks.
        If CariKodu.Text = "" Then MsgBox("Cari Kodu Alanı Boş Olamaz.") : Exit Sub
        If İsim1.Text = "" Then MsgBox("İsim1 Alanı Boş Olamaz.") : Exit Sub
        ' The relative Data Source is resolved against the process's current directory. Every
        ' handler in this form repeats this same connection string.
        Dim baglanti As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim da As OleDbDataAdapter = New OleDbDataAdapter("select * from CARI where CariKodu=?", baglanti)
        da.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        Dim myCommand As OleDbCommand = New OleDbCommand
        ' The connection is opened before Fill. Fill leaves a connection open if it was already
        ' open, so myCommand can reuse it for the insert.
        baglanti.Open()
        Dim dt As DataTable = New DataTable
        da.Fill(dt)
        myCommand.Connection = baglanti
        Dim plaka As Double
        plaka = dt.Rows.Count
        ' A row with the same CariKodu means the code is already taken: focus goes back to the
        ' code box and nothing is inserted. The connection is closed here because the Close at the
        ' end of the method is skipped.
        If plaka > 0 Then MsgBox("Cari kodunu değiştiriniz.") : CariKodu.Select() : baglanti.Close() : Exit Sub

        ' OLE DB binds ? placeholders by position and ignores parameter names, so the Add calls
        ' below must follow this column list exactly: 22 columns, 22 placeholders, 22 parameters.
        myCommand.CommandText = "insert into CARI ([carikodu], [İsim1], [İsim2],[Adres1], [Adres2], [PostaKodu], [İlçe], [İl], [Telefon], [Fax], [VergiDairesi], [VergiNumarası], [UygulanacakFiyat], [Kullanici], [Sifre],[Email],[Web],[Gsm],[İlgili1],[İlgili2],[İlgili3],[İlgili4]) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
        myCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        myCommand.Parameters.AddWithValue("@İsim1", İsim1.Text)
        myCommand.Parameters.AddWithValue("@İsim2", İsim2.Text)
        myCommand.Parameters.AddWithValue("@Adres1", Adres1.Text)
        myCommand.Parameters.AddWithValue("@Adres2", Adres2.Text)
        myCommand.Parameters.AddWithValue("@PostaKodu", PostaKodu.Text)
        myCommand.Parameters.AddWithValue("@İlçe", İlçe.Text)
        myCommand.Parameters.AddWithValue("@İl", İl.Text)
        myCommand.Parameters.AddWithValue("@Telefon", Telefon.Text)
        myCommand.Parameters.AddWithValue("@Fax", Fax.Text)
        myCommand.Parameters.AddWithValue("@VergiDairesi", VergiDairesi.Text)
        myCommand.Parameters.AddWithValue("@VergiNumarası", VergiNumarası.Text)
        myCommand.Parameters.AddWithValue("@UygulanacakFiyat", c.Text)
        myCommand.Parameters.AddWithValue("@Kullanici", Kullanici.Text)
        myCommand.Parameters.AddWithValue("@Sifre", Sifre.Text)
        myCommand.Parameters.AddWithValue("@Email", Email.Text)
        myCommand.Parameters.AddWithValue("@Web", web.Text)
        myCommand.Parameters.AddWithValue("@Gsm", Gsm.Text)
        myCommand.Parameters.AddWithValue("@İlgili1", İlgili1.Text)
        myCommand.Parameters.AddWithValue("@İlgili2", İlgili2.Text)
        myCommand.Parameters.AddWithValue("@İlgili3", İlgili3.Text)
        myCommand.Parameters.AddWithValue("@İlgili4", İlgili4.Text)
        ' After a successful insert the form stays open with no message, and the fields keep their
        ' values.
        myCommand.ExecuteNonQuery()
        baglanti.Close()

    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        If İşlem.Text = "SFatura" Then
            ' Close does not end this handler; the following lines still run and reload FCariWin's
            ' grid.
            Me.Close()
            Dim baglanti1 As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' Only these seven columns, sorted by İsim1, are loaded into the grid, so a record
            ' saved here shows up there.
            Dim da1 As OleDbDataAdapter = New OleDbDataAdapter("select CariKodu,İsim1,İsim2,VergiDairesi,VergiNumarası,İlçe,İl from CARI ORDER BY İsim1", baglanti1)
            baglanti1.Open()
            Dim dt1 As DataTable = New DataTable()
            da1.Fill(dt1)
            FCariWin.dgcari.DataSource = dt1
            baglanti1.Close()
            ' Clearing and focusing the search box leaves FCariWin ready for a new search.
            FCariWin.BulText.Text = ""
            FCariWin.BulText.Select()
        Else
            Me.Close()
            ' Closing the default instance of CariListe and then showing it again opens the list
            ' as a fresh form instance.
            CariListe.Close()
            CariListe.Show()
        End If

    End Sub

    Private Sub SİL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SİL.Click
        Dim sonuc As MsgBoxResult = MsgBox("Silme işlemi yapılsın mı?", MsgBoxStyle.YesNo)
        If sonuc = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Deletion needs two separate Yes answers; a No at either prompt returns immediately.
        Dim sonuc1 As MsgBoxResult = MsgBox("Tekrar: Silme işlemi yapılsın mı?", MsgBoxStyle.YesNo)
        If sonuc1 = MsgBoxResult.No Then
            Exit Sub
        End If

        If CariKodu.Text = "" Then MsgBox("Stok Kodu Alanı Boş Olamaz.") : Exit Sub
        If İsim1.Text = "" Then MsgBox("Stok İsmi Alanı Boş Olamaz.") : Exit Sub
        Dim baglanti As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        ' Any row in FIS_CARI with this code counts as a movement and blocks deletion of the
        ' record.
        Dim da As OleDbDataAdapter = New OleDbDataAdapter("select * from FIS_CARI where CariKodu=? ", baglanti)
        da.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        baglanti.Open()
        Dim dt As DataTable = New DataTable
        da.Fill(dt)
        baglanti.Close()
        Dim plaka As Double
        plaka = dt.Rows.Count
        ' A count of zero falls through to the delete. Any other count shows the message and exits
        ' without deleting.
        If plaka = 0 Or plaka = -1 Then
        Else
            MsgBox("Cari hareketi var silinemez.") : Exit Sub
        End If


        Dim myCommand As OleDbCommand = New OleDbCommand
        ' The same connection object is reopened for the delete, after being closed once the check
        ' had finished.
        baglanti.Open()
        myCommand.Connection = baglanti
        myCommand.CommandText = "DELETE FROM CARI WHERE carikodu= ?"
        myCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        myCommand.ExecuteNonQuery()
        baglanti.Close()
        ' After deleting, the form closes and the list form is reopened, as in the non-SFatura
        ' branch of KAPAT_Click.
        Me.Close()
        CariListe.Close()
        CariListe.Show()

    End Sub

    Private Sub DEĞİŞTİR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DEĞİŞTİR.Click
        Dim sonuc As MsgBoxResult = MsgBox("Değiştirme işlemi yapılsın mı?", MsgBoxStyle.YesNo)
        If sonuc = MsgBoxResult.No Then
            Exit Sub
        End If

        If CariKodu.Text = "" Then MsgBox("Cari Kodu Alanı Boş Olamaz.") : Exit Sub
        If İsim1.Text = "" Then MsgBox("Cari İsmi Alanı Boş Olamaz.") : Exit Sub

        Dim baglanti As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        Dim myCommand As OleDbCommand = New OleDbCommand
        baglanti.Open()
        myCommand.Connection = baglanti
        ' Every column except CariKodu is overwritten; CariKodu only selects the row, so a code
        ' cannot be renamed here. Its parameter is added last because positional binding matches
        ' it to the final ? in the WHERE clause.
        myCommand.CommandText = "UPDATE CARI SET [İsim1]=?, [İsim2]=?, [Adres1]=?, [Adres2]=?, [PostaKodu]=?, [İlçe]=?, [İl]=?, [Telefon]=?, [Fax]=?, [VergiDairesi]=?, [VergiNumarası]=?, [UygulanacakFiyat]=?, [Kullanici]=?, [Sifre]=?, [Email]=?, [Web]=?, [Gsm]=?, [ilgili1]=?, [ilgili2]=?, [ilgili3]=?, [ilgili4]=? where CariKodu= ?"
        myCommand.Parameters.AddWithValue("@İsim1", İsim1.Text)
        myCommand.Parameters.AddWithValue("@İsim2", İsim2.Text)
        myCommand.Parameters.AddWithValue("@Adres1", Adres1.Text)
        myCommand.Parameters.AddWithValue("@Adres2", Adres2.Text)
        myCommand.Parameters.AddWithValue("@PostaKodu", PostaKodu.Text)
        myCommand.Parameters.AddWithValue("@İlçe", İlçe.Text)
        myCommand.Parameters.AddWithValue("@İl", İl.Text)
        myCommand.Parameters.AddWithValue("@Telefon", Telefon.Text)
        myCommand.Parameters.AddWithValue("@Fax", Fax.Text)
        myCommand.Parameters.AddWithValue("@VergiDairesi", VergiDairesi.Text)
        myCommand.Parameters.AddWithValue("@VergiNumarası", VergiNumarası.Text)
        myCommand.Parameters.AddWithValue("@UygulanacakFiyat", c.Text)
        myCommand.Parameters.AddWithValue("@Kullanici", Kullanici.Text)
        myCommand.Parameters.AddWithValue("@Sifre", Sifre.Text)
        myCommand.Parameters.AddWithValue("@Email", Email.Text)
        myCommand.Parameters.AddWithValue("@Web", web.Text)
        myCommand.Parameters.AddWithValue("@Gsm", Gsm.Text)
        myCommand.Parameters.AddWithValue("@ilgili1", İlgili1.Text)
        myCommand.Parameters.AddWithValue("@ilgili2", İlgili2.Text)
        myCommand.Parameters.AddWithValue("@ilgili3", İlgili3.Text)
        myCommand.Parameters.AddWithValue("@ilgili4", İlgili4.Text)
        myCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        ' If no row has this CariKodu, zero rows are affected and the method still shows nothing.
        myCommand.ExecuteNonQuery()
        baglanti.Close()

    End Sub

    ''' <summary>
    ''' Enter moves focus along the field chain: code, İsim1, İsim2, Adres1, Adres2, PostaKodu,
    ''' İlçe, İl, VergiDairesi, VergiNumarası, Telefon, Fax, c. F3 suggests the next
    ''' code.
    ''' </summary>
    Private Sub cariKodu_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CariKodu.KeyDown
        If e.KeyValue = Keys.Enter Then İsim1.Select()
        If e.KeyValue = Keys.F3 Then
            Dim x As String = ""
            ' s keeps the first character of the code as its prefix; only the part after it is
            ' incremented.
            Dim s As String = Mid(CariKodu.Text, 1, 1)
            ' The code is read as one prefix character followed by digits. Val reads an empty or
            ' non-numeric tail as 0, so an empty or one-character code gets the first number.
            Dim y As Integer = Val(Mid(CariKodu.Text, 2, 10))
            y = y + 1
            ' Example: C00012 gives prefix C, tail 12 and next number 13, formatted as 00013, so
            ' the result is C00013. From 10000 the number is padded to six digits. Above 99999
            ' neither branch runs, x stays empty, and only the prefix remains.
            If y <= 9999 Then x = Format(y, "00000")
            If y > 9999 And y <= 99999 Then x = Format(y, "000000")

            CariKodu.Text = s + x

        End If
    End Sub

    Private Sub isim1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles İsim1.KeyDown
        If e.KeyValue = Keys.Enter Then İsim2.Select()
    End Sub

    Private Sub isim2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles İsim2.KeyDown
        If e.KeyValue = Keys.Enter Then Adres1.Select()
    End Sub

    Private Sub adres1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Adres1.KeyDown
        If e.KeyValue = Keys.Enter Then Adres2.Select()
    End Sub

    Private Sub adres2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Adres2.KeyDown
        If e.KeyValue = Keys.Enter Then PostaKodu.Select()
    End Sub

    Private Sub postakodu_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PostaKodu.KeyDown
        If e.KeyValue = Keys.Enter Then İlçe.Select()
    End Sub

    Private Sub ilçe_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles İlçe.KeyDown
        If e.KeyValue = Keys.Enter Then İl.Select()
    End Sub

    Private Sub il_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles İl.KeyDown
        If e.KeyValue = Keys.Enter Then VergiDairesi.Select()
    End Sub

    Private Sub telefon_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Telefon.KeyDown
        If e.KeyValue = Keys.Enter Then Fax.Select()
    End Sub

    Private Sub fax_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Fax.KeyDown
        If e.KeyValue = Keys.Enter Then c.Select()
    End Sub

    Private Sub vergidairesi_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VergiDairesi.KeyDown
        If e.KeyValue = Keys.Enter Then VergiNumarası.Select()
    End Sub

    Private Sub verginumarası_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VergiNumarası.KeyDown
        If e.KeyValue = Keys.Enter Then Telefon.Select()
    End Sub

    Private Sub CariEkle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CariKodu.Select()
    End Sub

    ''' <summary>
    ''' Same increment as the F3 key in the code box, but padded to four digits (five from 10000):
    ''' C0012 becomes C0013. Above 99999 only the prefix character remains.
    ''' </summary>
    Private Sub kodup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kodup.Click
        Dim x As String = ""
        Dim s As String = Mid(CariKodu.Text, 1, 1)
        Dim y As Integer = Val(Mid(CariKodu.Text, 2, 10))
        y = y + 1
        If y <= 9999 Then x = Format(y, "0000")
        If y > 9999 And y <= 99999 Then x = Format(y, "00000")

        CariKodu.Text = s + x
    End Sub

    Private Sub Label30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub İlgili4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles İlgili4.KeyPress
        ' Only digits, backspace and comma are accepted. Every other typed character is marked
        ' Handled, so it never reaches the text box.
        If (Not Char.IsDigit(e.KeyChar)) And (Not e.KeyChar = Chr(Keys.Back)) And (Not e.KeyChar = ","c) Then
            e.Handled = True
        End If
    End Sub

    Private Sub İlgili4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İlgili4.TextChanged

    End Sub

    Private Sub VergiNumarası_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VergiNumarası.Leave
        ' The colour is reset to white first, so the box stays red only while the current value
        ' fails one of the checks below.
        VergiNumarası.BackColor = Color.White
        ' Empty text or one to three spaces mark the box red; four or more spaces pass this check.
        ' The colour is only a signal and does not stop saving.
        If VergiNumarası.Text = "" Or VergiNumarası.Text = " " Or VergiNumarası.Text = "  " Or VergiNumarası.Text = "   " Then VergiNumarası.BackColor = Color.Red : Exit Sub

        Dim baglanti As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Any CARI row with the same tax number turns the box red. The query does not exclude the
        ' current CariKodu, so a stored record's own number also counts as a match.
        Dim da As OleDbDataAdapter = New OleDbDataAdapter("select * from CARI where VergiNumarası=?", baglanti)
        da.SelectCommand.Parameters.AddWithValue("@VergiNumarası", VergiNumarası.Text)
        baglanti.Open()
        Dim dt As DataTable = New DataTable()
        da.Fill(dt)
        baglanti.Close()
        Dim plaka As Double
        plaka = dt.Rows.Count
        If plaka > 0 Then VergiNumarası.BackColor = Color.Red : Exit Sub

    End Sub

    Private Sub VergiNumarası_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VergiNumarası.TextChanged

    End Sub

    Private Sub CariKodu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CariKodu.TextChanged

    End Sub

    Private Sub c_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Same key filter as İlgili4: only digits, backspace and comma get through.
    ''' </summary>
    Private Sub İlgili3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles İlgili3.KeyPress
        If (Not Char.IsDigit(e.KeyChar)) And (Not e.KeyChar = Chr(Keys.Back)) And (Not e.KeyChar = ","c) Then
            e.Handled = True
        End If
    End Sub

    Private Sub İlgili3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İlgili3.TextChanged

    End Sub

End Class
