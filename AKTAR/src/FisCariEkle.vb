Imports System.Drawing.Printing

Public Class FisCariEkle

    ''' <summary>
    ''' Asks for confirmation, validates code and name, and inserts one FIS_CARI row from the form.
    ''' It then advances FişNo, resets the description and amounts, and reloads the account totals.
    ''' Unlike EKLE_Click, it adds no transaction-type prefix to Açıklama.
    ''' </summary>
    Private Sub KAYDET_Click(sender As Object, e As EventArgs)

        Dim V As Integer
        Dim Mesaj As MsgBoxResult
        Mesaj = MsgBox("Kayıt işlemi yapılsın mı?", MsgBoxStyle.YesNo)
        ' Answering No returns focus to FişNo without saving anything.
        If Mesaj = vbNo Then
            FişNo.Select()
            Exit Sub
        End If

        ' Both checks run after the confirmation, so a Yes with an empty code still ends here with
        ' nothing written.
        If CariKodu.Text = "" Then
            MsgBox("Cari Kodu Alanı Boş Olamaz.")
            Exit Sub
        End If

        If İsim1.Text = "" Then
            MsgBox("İsim1 Alanı Boş Olamaz.")
            Exit Sub
        End If

        Dim s As String
        Dim myConnection1 As New OleDb.OleDbConnection _
       ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim myCommand1 As New OleDb.OleDbCommand
        myConnection1.Open()
        myCommand1.Connection = myConnection1

        ' OleDb binds the ? markers by position, not by name, so the ten AddWithValue calls below
        ' must stay in the column order listed here; the @ names are only labels.
        myCommand1.CommandText = "insert into FIS_CARI ([FişNo], [Tarih], [CariKodu],[İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak]) VALUES " & _
        "(?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        ' Every value is passed as the control's text and Jet converts it to the column type, so
        ' Tarih and the amounts must hold text the database can parse.
        myCommand1.Parameters.AddWithValue("@FişNo", FişNo.Text)
        myCommand1.Parameters.AddWithValue("@Tarih", Tarih.Text)
        myCommand1.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        myCommand1.Parameters.AddWithValue("@İsim1", İsim1.Text)
        myCommand1.Parameters.AddWithValue("@BelgeTürü", BelgeTürü.Text)
        myCommand1.Parameters.AddWithValue("@BelgeNo", BelgeNo.Text)
        myCommand1.Parameters.AddWithValue("@İşlemTipi", İşlemTipi.Text)
        myCommand1.Parameters.AddWithValue("@Açıklama", Açıklama.Text)
        myCommand1.Parameters.AddWithValue("@Borç", Borç.Text)
        myCommand1.Parameters.AddWithValue("@Alacak", Alacak.Text)

        myCommand1.ExecuteNonQuery()
        myConnection1.Close()
        MsgBox("Kayıt işlemi yapıldı.")

        ' Implicit conversion adds 1 to the number in FişNo and Format pads it back to five
        ' digits: "00041" becomes 42, then "00042", ready for the next slip.
        V = FişNo.Text + 1
        s = Format(V, "00000")
        FişNo.Text = s

        Açıklama.Text = ""

        Borç.Text = "0"
        Alacak.Text = "0"

        FişNo.Select()
        '/////////// CARİ BAKİYE KISMI  ///////////////
        Dim cevap As Double
        Dim a As Double
        Dim b As Double
        ' The adapters share myConnection1, which was closed after the insert and is reopened
        ' below for the two fills.
        Dim borcAdaptor As New OleDb.OleDbDataAdapter("SELECT SUM (BORÇ) FROM FIS_CARI where CariKodu = ?", myConnection1)
        borcAdaptor.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        Dim alacakAdaptor As New OleDb.OleDbDataAdapter("SELECT SUM (ALACAK) FROM FIS_CARI where CariKodu = ?", myConnection1)
        alacakAdaptor.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        myConnection1.Open()
        Dim borcTablo As New DataTable
        Dim alacakTablo As New DataTable
        borcAdaptor.Fill(borcTablo)
        alacakAdaptor.Fill(alacakTablo)
        myConnection1.Close()
        ' SUM over no matching rows returns one row holding DBNull, whose ToString is empty;
        ' ToplamBorç_TextChanged turns that into "0" and then N2 text before the conversion below
        ' reads it back.
        ToplamBorç.Text = borcTablo.Rows(0).ItemArray(0).ToString
        ToplamAlacak.Text = alacakTablo.Rows(0).ItemArray(0).ToString
        MsgBox(ToplamBorç.Text)
        ' Assigning the N2 text to a Double parses it with the current culture: under a
        ' comma-decimal culture "1.500,00" gives 1500.
        b = ToplamBorç.Text
        a = ToplamAlacak.Text
        cevap = b - a
        ' The difference goes to GenelBorç without clamping, so a credit balance shows here as a
        ' negative number, and GenelAlacak keeps its previous value.
        GenelBorç.Text = cevap

    End Sub

    ''' <summary>
    ''' Fills defaults only where the designer left a box empty: today's date, converted to text
    ''' with the current culture, and "Cari Fiş" as document type. Amounts start at 0 and the four
    ''' totals at "0,00", then focus goes to CariKodu.
    ''' </summary>
    Private Sub FisCariEkle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Tarih.Text = "" Then
            Tarih.Text = Today
        End If
        If BelgeTürü.Text = "" Then
            BelgeTürü.Text = "Cari Fiş"
        End If


        ' Borç and Alacak have empty TextChanged handlers, so this 0 stays unformatted until their
        ' Leave handlers run.
        Borç.Text = 0
        Alacak.Text = 0
        ToplamBorç.Text = "0,00"
        ToplamAlacak.Text = "0,00"
        GenelBorç.Text = "0,00"
        GenelAlacak.Text = "0,00"


        CariKodu.Select()

    End Sub

    ''' <summary>
    ''' Opens FisCariWin modally; nothing is read back from it here after it closes.
    ''' </summary>
    Private Sub BCariKodu_Bul_Click(sender As Object, e As EventArgs) Handles BCariKodu_Bul.Click
        FisCariWin.ShowDialog()
    End Sub

    ''' <summary>
    ''' F1 opens the same lookup as the button. Enter resolves the typed code against CARI, fills
    ''' İsim1, and loads the account's debit and credit totals, showing negatives as zero.
    ''' </summary>
    Private Sub CariKodu_KeyDown(sender As Object, e As KeyEventArgs) Handles CariKodu.KeyDown
        If e.KeyValue = Keys.F1 Then
            FisCariWin.ShowDialog()
        End If
        If e.KeyValue = Keys.Enter Then
            Dim myConnection1 As New OleDb.OleDbConnection _
            ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim myDataAdapter1 As New OleDb.OleDbDataAdapter("select * from CARI where CariKOdu = ?", myConnection1)
            myDataAdapter1.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)

            myConnection1.Open()
            Dim datatable1 As New DataTable
            myDataAdapter1.Fill(datatable1)
            myConnection1.Close()
            Dim lastrow As Double
            lastrow = datatable1.Rows.Count
            ' An unknown code clears both code and name and keeps focus on CariKodu, so the slip
            ' cannot move on with a stale name.
            If lastrow = 0 Or lastrow = -1 Then
                MsgBox(CariKodu.Text + " Kodlu cari kart bulunamadı.")
                CariKodu.Text = ""
                İsim1.Text = ""
                CariKodu.Select()
                Exit Sub
            End If

            ' The first two columns of the CARI row are taken as code and name, so the column
            ' order of that table matters here.
            CariKodu.Text = datatable1.Rows(0).ItemArray(0).ToString
            İsim1.Text = datatable1.Rows(0).ItemArray(1).ToString
            ' Focus moves to Tarih before the balance queries run, which continues the Enter chain
            ' through the form.
            Tarih.Select()

            '/////////// CARİ BAKİYE KISMI  ///////////////

            Dim borcAdaptor As New OleDb.OleDbDataAdapter("SELECT SUM (BORÇ) FROM FIS_CARI where CariKodu = ?", myConnection1)
            borcAdaptor.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
            Dim alacakAdaptor As New OleDb.OleDbDataAdapter("SELECT SUM (ALACAK) FROM FIS_CARI where CariKodu = ?", myConnection1)
            alacakAdaptor.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)

            myConnection1.Open()
            Dim borcTablo As New DataTable
            Dim alacakTablo As New DataTable
            borcAdaptor.Fill(borcTablo)
            alacakAdaptor.Fill(alacakTablo)
            myConnection1.Close()

            ToplamBorç.Text = borcTablo.Rows(0).ItemArray(0).ToString
            ToplamAlacak.Text = alacakTablo.Rows(0).ItemArray(0).ToString

            If ToplamBorç.Text = "" Then
                ToplamBorç.Text = 0
            End If

            If ToplamAlacak.Text = "" Then
                ToplamAlacak.Text = 0

            End If

            Dim cevap As Double
            Dim cevap2 As Double
            Dim a As Double
            Dim b As Double

            b = ToplamBorç.Text
            a = ToplamAlacak.Text

            ' cevap and cevap2 are the two signs of one difference, and only one of them is
            ' positive unless the totals are equal. For example, debit 1500 and credit 400 give
            ' cevap 1100 and cevap2 -1100, so GenelBorç shows 1.100,00 and GenelAlacak 0,00.
            cevap = b - a
            cevap2 = a - b

            ' A negative sum is shown as 0,00 rather than with a minus sign.
            If b >= 0 Then
                ToplamBorç.Text = b.ToString("N2")
            Else
                ToplamBorç.Text = "0,00"
            End If

            If a >= 0 Then
                ToplamAlacak.Text = a.ToString("N2")
            Else
                ToplamAlacak.Text = "0,00"
            End If

            If cevap >= 0 Then
                GenelBorç.Text = cevap.ToString("N2")
            Else
                GenelBorç.Text = "0,00"
            End If

            If cevap2 >= 0 Then
                GenelAlacak.Text = cevap2.ToString("N2")
            Else
                GenelAlacak.Text = "0,00"
            End If

        End If
    End Sub

    ''' <summary>
    ''' Runs on every change of CariKodu, including each keystroke, the clearing done by the Enter
    ''' handler and the lookup's assignment, so the balance fields follow the current text. A
    ''' partial or unknown code matches no rows and its sums come back as DBNull, which shows as
    ''' zero.
    ''' </summary>
    Private Sub CariKodu_TextChanged(sender As Object, e As EventArgs) Handles CariKodu.TextChanged
        Dim myConnection1 As New OleDb.OleDbConnection _
       ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim borcAdaptor As New OleDb.OleDbDataAdapter("SELECT SUM (BORÇ) FROM FIS_CARI where CariKodu = ?", myConnection1)
        borcAdaptor.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        Dim alacakAdaptor As New OleDb.OleDbDataAdapter("SELECT SUM (ALACAK) FROM FIS_CARI where CariKodu = ?", myConnection1)
        alacakAdaptor.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)

        myConnection1.Open()
        Dim borcTablo As New DataTable
        Dim alacakTablo As New DataTable
        borcAdaptor.Fill(borcTablo)
        alacakAdaptor.Fill(alacakTablo)
        myConnection1.Close()

        ToplamBorç.Text = borcTablo.Rows(0).ItemArray(0).ToString
        ToplamAlacak.Text = alacakTablo.Rows(0).ItemArray(0).ToString

        Dim cevap As Double
        Dim cevap2 As Double
        Dim a As Double
        Dim b As Double

        If ToplamBorç.Text = "" Then
            ToplamBorç.Text = 0
        End If

        If ToplamAlacak.Text = "" Then
            ToplamAlacak.Text = 0

        End If

        b = ToplamBorç.Text
        a = ToplamAlacak.Text

        cevap = b - a
        cevap2 = a - b

        ' A negative side gets the number 0, which GenelBorç_TextChanged then rewrites as N2 text.
        If cevap >= 0 Then
            GenelBorç.Text = cevap.ToString("N2")
        Else
            GenelBorç.Text = 0
        End If

        If cevap2 >= 0 Then
            GenelAlacak.Text = cevap2.ToString("N2")
        Else
            GenelAlacak.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Enter with an empty or zero debit moves to Alacak and treats the slip as a credit entry. A
    ''' non-zero debit is formatted and focus jumps straight to EKLE, skipping Alacak.
    ''' </summary>
    Private Sub Borç_KeyDown(sender As Object, e As KeyEventArgs) Handles Borç.KeyDown
        If e.KeyValue = Keys.Enter Then
            ' OrElse keeps the empty string away from the numeric comparison. Borç.Text = 0
            ' converts the text to a number, so "0", "00" and "0,00" all count as zero.
            If Borç.Text = "" OrElse Borç.Text = 0 Then
                Alacak.Select()
            Else
                Borç.Text = CDbl(Borç.Text).ToString("N2")
                EKLE.Select()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only digits, Backspace and the comma pass, and the comma is the decimal separator the N2
    ''' totals use. Text pasted into the box does not go through this handler.
    ''' </summary>
    Private Sub Borç_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Borç.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = ","c Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' An empty box becomes "0" and is left unformatted. Any other value is rewritten as N2: "1500"
    ''' becomes "1.500,00" under a comma-decimal culture.
    ''' </summary>
    Private Sub Borç_Leave(sender As Object, e As EventArgs) Handles Borç.Leave
        If Borç.Text = "" Then
            Borç.Text = "0"
        End If
        If Borç.Text = "0" Then
            Exit Sub
        End If
        Borç.Text = CDbl(Borç.Text).ToString("N2")
    End Sub

    ''' <summary>
    ''' Enter on Alacak always goes to EKLE without formatting; Alacak_Leave formats the value when
    ''' focus moves away.
    ''' </summary>
    Private Sub Alacak_KeyDown(sender As Object, e As KeyEventArgs) Handles Alacak.KeyDown
        If e.KeyValue = Keys.Enter Then
            EKLE.Select()
        End If
    End Sub
    ''' <summary>
    ''' Same key filter as Borç: digits, Backspace and comma.
    ''' </summary>
    Private Sub Alacak_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Alacak.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = ","c Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same rule as Borç_Leave: empty becomes "0" and is left alone, and any other text is
    ''' rewritten as N2.
    ''' </summary>
    Private Sub Alacak_Leave(sender As Object, e As EventArgs) Handles Alacak.Leave
        If Alacak.Text = "" Then
            Alacak.Text = "0"
        End If
        If Alacak.Text = "0" Then
            Exit Sub
        End If
        Alacak.Text = CDbl(Alacak.Text).ToString("N2")
    End Sub

    ''' <summary>
    ''' Selecting all on click lets a newly typed amount replace the previous one.
    ''' </summary>
    Private Sub Alacak_MouseClick(sender As Object, e As MouseEventArgs) Handles Alacak.MouseClick
        Alacak.SelectAll()
    End Sub

    ''' <summary>
    ''' Enter accepts the slip number only if it is not blank and no FIS_CARI row already uses it;
    ''' after that, focus moves to CariKodu.
    ''' </summary>
    Private Sub FişNo_KeyDown(sender As Object, e As KeyEventArgs) Handles FişNo.KeyDown

        If e.KeyValue = Keys.Enter Then

            ' Only the empty string and one to three spaces count as blank here.
            If FişNo.Text = "" Or FişNo.Text = " " Or FişNo.Text = "  " Or FişNo.Text = "   " Then
                MsgBox("Belge numarası boş olamaz.")
                FişNo.SelectAll()
                Exit Sub
            End If

            Dim myConnection1 As New OleDb.OleDbConnection _
           ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim myDataAdapter1 As New OleDb.OleDbDataAdapter("select * from FIS_CARI where FişNo = ?", myConnection1)
            myDataAdapter1.SelectCommand.Parameters.AddWithValue("@FişNo", FişNo.Text)

            myConnection1.Open()
            Dim datatable1 As New DataTable
            myDataAdapter1.Fill(datatable1)
            myConnection1.Close()
            Dim lastrow As Double
            lastrow = datatable1.Rows.Count

            ' Any existing row with this number blocks reuse, whether it is a customer row or a
            ' Kasa or Kredi Kartı counterpart written by YAZDIR_Click.
            If lastrow > 0 Then
                MsgBox("Belge numarasını değiştiriniz.")
                FişNo.SelectAll()
                Exit Sub
            End If

            CariKodu.Select()
        End If

    End Sub

    ''' <summary>
    ''' Digits and Backspace only, which keeps FişNo numeric for the +1 step after saving.
    ''' </summary>
    Private Sub FişNo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles FişNo.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub FişNo_TextChanged(sender As Object, e As EventArgs) Handles FişNo.TextChanged

    End Sub

    Private Sub Tarih_KeyDown(sender As Object, e As KeyEventArgs) Handles Tarih.KeyDown
        If e.KeyValue = Keys.Enter Then
            İşlemTipi.Select()
        End If
    End Sub

    ''' <summary>
    ''' Digits, Backspace and dot, for a dotted day.month.year date.
    ''' </summary>
    Private Sub Tarih_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Tarih.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = "."c Then
            e.Handled = True
        End If
    End Sub

    Private Sub Tarih_TextChanged(sender As Object, e As EventArgs) Handles Tarih.TextChanged

    End Sub

    ''' <summary>
    ''' Enter on the type list moves on to the description.
    ''' </summary>
    Private Sub İşlemTipi_KeyDown(sender As Object, e As KeyEventArgs) Handles İşlemTipi.KeyDown
        If e.KeyValue = Keys.Enter Then
            Açıklama.Select()
        End If
    End Sub

    Private Sub İşlemTipi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles İşlemTipi.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Enter on the description moves to Borç, the next step in the Enter chain.
    ''' </summary>
    Private Sub Açıklama_KeyDown(sender As Object, e As KeyEventArgs) Handles Açıklama.KeyDown
        If e.KeyValue = Keys.Enter Then
            Borç.Select()
        End If
    End Sub

    ''' <summary>
    ''' Normalizes every value written to the box: empty text from a DBNull sum becomes "0", and any
    ''' text is then rewritten as N2. That write raises this handler again with text that already
    ''' parses.
    ''' </summary>
    Private Sub ToplamBorç_TextChanged(sender As Object, e As EventArgs) Handles ToplamBorç.TextChanged
        If ToplamBorç.Text = "" Then
            ToplamBorç.Text = "0"
        End If

        ToplamBorç.Text = CDbl(ToplamBorç.Text).ToString("N2")
    End Sub

    Private Sub ToplamAlacak_TextChanged(sender As Object, e As EventArgs) Handles ToplamAlacak.TextChanged
        ' An empty total becomes "0" before CDbl, because CDbl("") throws.
        If ToplamAlacak.Text = "" Then
            ToplamAlacak.Text = "0"
        End If

        ' N2 also groups thousands, so 2500 becomes "2.500,00" under a comma-decimal culture, and
        ' CDbl reads that back under the same culture.
        ToplamAlacak.Text = CDbl(ToplamAlacak.Text).ToString("N2")
    End Sub

    ''' <summary>
    ''' There is no empty check here; in this form, writers of GenelBorç assign a Double, 0 or N2
    ''' text.
    ''' </summary>
    Private Sub GenelBorç_TextChanged(sender As Object, e As EventArgs) Handles GenelBorç.TextChanged
        GenelBorç.Text = CDbl(GenelBorç.Text).ToString("N2")
    End Sub

    Private Sub GenelAlacak_TextChanged(sender As Object, e As EventArgs) Handles GenelAlacak.TextChanged
        GenelAlacak.Text = CDbl(GenelAlacak.Text).ToString("N2")
    End Sub

    ''' <summary>
    ''' Asks twice before deleting. The delete removes every FIS_CARI row with this FişNo, so a
    ''' customer row and the Kasa or Kredi Kartı row that YAZDIR_Click wrote under the same number
    ''' go together.
    ''' </summary>
    Private Sub İPTAL_Click(sender As Object, e As EventArgs) Handles İPTAL.Click
        Dim Mesaj As MsgBoxResult
        Mesaj = MsgBox("Silme işlemi yapılsın mı?", MsgBoxStyle.YesNo)

        If Mesaj = vbNo Then
            Exit Sub
        End If

        Mesaj = MsgBox("Tekrar: Silme işlemi yapılsın mı?", MsgBoxStyle.YesNo)

        If Mesaj = vbNo Then
            Exit Sub
        End If

        Dim myConnection2 As New OleDb.OleDbConnection _
        ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim myCommand2 As New OleDb.OleDbCommand

        myConnection2.Open()
        myCommand2.Connection = myConnection2
        myCommand2.CommandText = "DELETE FROM FIS_CARI WHERE FişNo = ?"
        myCommand2.Parameters.AddWithValue("@FişNo", FişNo.Text)
        myCommand2.ExecuteNonQuery()
        myConnection2.Close()
        ' This form closes and FisCariListe is closed and shown again in its place.
        Me.Close()
        FisCariListe.Close()
        FisCariListe.Show()
    End Sub

    ''' <summary>
    ''' Follows the same save flow as KAYDET_Click, with three differences: it tags Açıklama with a
    ''' transaction-type code, it closes the connection in Finally even when the insert fails, and
    ''' it writes GenelBorç and GenelAlacak with negatives clamped to 0.
    ''' </summary>
    Private Sub EKLE_Click(sender As Object, e As EventArgs) Handles EKLE.Click
        Dim Mesaj As MsgBoxResult

        Mesaj = MsgBox("Kayıt işlemi yapılsın mı?", MsgBoxStyle.YesNo)
        If Mesaj = vbNo Then
            FişNo.Select()
            Exit Sub
        End If

        If CariKodu.Text = "" Then
            MsgBox("Cari Kodu Alanı Boş Olamaz.")
            Exit Sub
        End If

        If İsim1.Text = "" Then
            MsgBox("İsim1 Alanı Boş Olamaz.")
            Exit Sub
        End If

        ' The tag is written into the box itself, so type "Çek" with description "ödeme" stores
        ' "(Ç) ödeme". A type not listed here gets no tag.
        If İşlemTipi.Text = "Nakit" Then
            Açıklama.Text = "(N) " & Açıklama.Text
        End If
        If İşlemTipi.Text = "Çek" Then
            Açıklama.Text = "(Ç) " & Açıklama.Text
        End If
        If İşlemTipi.Text = "Havale" Then
            Açıklama.Text = "(H) " & Açıklama.Text
        End If
        If İşlemTipi.Text = "Senet" Then
            Açıklama.Text = "(S) " & Açıklama.Text
        End If
        If İşlemTipi.Text = "Devir" Then
            Açıklama.Text = "(D) " & Açıklama.Text
        End If

        Dim myConnection1 As New OleDb.OleDbConnection _
       ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim myCommand1 As New OleDb.OleDbCommand
        myConnection1.Open()
        ' If ExecuteNonQuery throws, Finally still closes the connection and the exception
        ' propagates, so FişNo is not advanced and the fields are not cleared.
        Try
        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "insert into FIS_CARI ([FişNo], [Tarih], [CariKodu],[İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak]) VALUES " & _
        "(?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        myCommand1.Parameters.AddWithValue("@FişNo", FişNo.Text)
        myCommand1.Parameters.AddWithValue("@Tarih", Tarih.Text)
        myCommand1.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        myCommand1.Parameters.AddWithValue("@İsim1", İsim1.Text)
        myCommand1.Parameters.AddWithValue("@BelgeTürü", BelgeTürü.Text)
        myCommand1.Parameters.AddWithValue("@BelgeNo", BelgeNo.Text)
        myCommand1.Parameters.AddWithValue("@İşlemTipi", İşlemTipi.Text)
        myCommand1.Parameters.AddWithValue("@Açıklama", Açıklama.Text)
        myCommand1.Parameters.AddWithValue("@Borç", Borç.Text)
        myCommand1.Parameters.AddWithValue("@Alacak", Alacak.Text)

        myCommand1.ExecuteNonQuery()
        Finally
        myConnection1.Close()
        End Try


        Dim a, b, cevap, cevap2 As Double

        Dim Artır As Integer
        Dim Biçimlendir As String
        ' The step goes past five digits once the number reaches its limit: "00099" becomes
        ' "00100", but "99999" becomes "100000", because the format only pads.
        Artır = FişNo.Text + 1
        Biçimlendir = Format(Artır, "00000")
        FişNo.Text = Biçimlendir

        Açıklama.Text = ""

        Borç.Text = "0"
        Alacak.Text = "0"

        FişNo.Select()

        '/////////// CARİ BAKİYE KISMI  ///////////////

        Dim borcAdaptor As New OleDb.OleDbDataAdapter("SELECT SUM (BORÇ) FROM FIS_CARI where CariKodu = ?", myConnection1)
        borcAdaptor.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        Dim alacakAdaptor As New OleDb.OleDbDataAdapter("SELECT SUM (ALACAK) FROM FIS_CARI where CariKodu = ?", myConnection1)
        alacakAdaptor.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)

        ' Reopens the connection closed in Finally; both fills run on it before it is closed
        ' again.
        myConnection1.Open()
        Dim borcTablo As New DataTable
        Dim alacakTablo As New DataTable
        borcAdaptor.Fill(borcTablo)
        alacakAdaptor.Fill(alacakTablo)
        myConnection1.Close()

        ToplamBorç.Text = borcTablo.Rows(0).ItemArray(0).ToString
        ToplamAlacak.Text = alacakTablo.Rows(0).ItemArray(0).ToString

        b = ToplamBorç.Text
        a = ToplamAlacak.Text

        cevap = b - a
        cevap2 = a - b

        ' With debit 300 and credit 800, cevap is -500 and GenelBorç gets 0, while cevap2 is 500
        ' and GenelAlacak shows 500,00.
        If cevap >= 0 Then
            GenelBorç.Text = cevap.ToString("N2")
        Else
            GenelBorç.Text = 0
        End If

        If cevap2 >= 0 Then
            GenelAlacak.Text = cevap2.ToString("N2")
        Else
            GenelAlacak.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Closes without saving and shows FisCariListe again in place of this form.
    ''' </summary>
    Private Sub KAPAT_Click(sender As Object, e As EventArgs) Handles KAPAT.Click

        Me.Close()
        FisCariListe.Close()
        FisCariListe.Show()
    End Sub


    ''' <summary>
    ''' Selecting all on click lets a new debit replace the old one.
    ''' </summary>
    Private Sub Borç_MouseClick(sender As Object, e As MouseEventArgs) Handles Borç.MouseClick
        Borç.SelectAll()
    End Sub

    Private Sub Borç_TextChanged(sender As Object, e As EventArgs) Handles Borç.TextChanged

    End Sub

    Private Sub Label31_Click(sender As Object, e As EventArgs) Handles Label31.Click

    End Sub

    Private Sub Alacak_TextChanged(sender As Object, e As EventArgs) Handles Alacak.TextChanged

    End Sub

    ''' <summary>
    ''' Saves and prints in one step. After the same confirmation and checks, all inserts run in one
    ''' transaction; then PrintDocument1 is previewed and the form closes. The controls are not
    ''' cleared, so the receipt shows the values that were saved.
    ''' </summary>
    Private Sub YAZDIR_Click(sender As Object, e As EventArgs) Handles YAZDIR.Click
        Dim Mesaj As MsgBoxResult
        Mesaj = MsgBox("Kayıt işlemi yapılsın mı?", MsgBoxStyle.YesNo)
        If Mesaj = vbNo Then
            FişNo.Select()
            Exit Sub
        End If

        If CariKodu.Text = "" Then
            MsgBox("Cari Kodu Alanı Boş Olamaz.")
            Exit Sub
        End If
        If İsim1.Text = "" Then
            MsgBox("İsim1 Alanı Boş Olamaz.")
            Exit Sub
        End If

        ' These tags differ from EKLE_Click's list: both Havale variants share "(H)", "Kredi
        ' Kartı" gets "(K)", and cheque and note types get no tag.
        If İşlemTipi.Text = "Nakit" Then
            Açıklama.Text = "(N) " & Açıklama.Text
        End If
        If İşlemTipi.Text = "Kredi Kartı" Then
            Açıklama.Text = "(K) " & Açıklama.Text
        End If
        If İşlemTipi.Text = "Havale Aldık" Then
            Açıklama.Text = "(H) " & Açıklama.Text
        End If
        If İşlemTipi.Text = "Havale Verdik" Then
            Açıklama.Text = "(H) " & Açıklama.Text
        End If
        If İşlemTipi.Text = "Devir" Then
            Açıklama.Text = "(D) " & Açıklama.Text
        End If


        Dim myConnection1 As New OleDb.OleDbConnection _
      ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim myCommand1 As New OleDb.OleDbCommand
        myConnection1.Open()
        ' Declared before Try so that Catch can roll back; it stays Nothing if BeginTransaction
        ' itself throws.
        Dim Aktarım As OleDb.OleDbTransaction = Nothing
        Try
        myCommand1.Connection = myConnection1
        ' OleDb refuses to run a command on a connection with a pending local transaction unless
        ' the command carries that transaction, so every insert below reuses myCommand1 with it
        ' set.
        Aktarım = myConnection1.BeginTransaction()
        myCommand1.Transaction = Aktarım

        ' Both branches build the same statement, with BelgeTürü fixed to "Cari Fiş", BelgeNo to
        ' "000" and the cheque columns empty, so the form's BelgeTürü and BelgeNo boxes are not
        ' saved by this path.
        If İşlemTipi.Text = "Çek Verdik" Or İşlemTipi.Text = "Senet Verdik" Then
            myCommand1.CommandText = "insert into FIS_CARI ([FişNo], [Tarih], [CariKodu],[İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak],[ÇekNo],[HesapNo],[Banka],[Şubesi],[Vade],[Tutar]) VALUES " & _
        "(?, ?, ?, ?, 'Cari Fiş', '000', ?, ?, ?, ?, '', '', '', '', '', '')"
            myCommand1.Parameters.AddWithValue("@FişNo", FişNo.Text)
            myCommand1.Parameters.AddWithValue("@Tarih", Tarih.Text)
            myCommand1.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
            myCommand1.Parameters.AddWithValue("@İsim1", İsim1.Text)
            myCommand1.Parameters.AddWithValue("@İşlemTipi", İşlemTipi.Text)
            myCommand1.Parameters.AddWithValue("@Açıklama", Açıklama.Text)
            myCommand1.Parameters.AddWithValue("@Borç", Borç.Text)
            myCommand1.Parameters.AddWithValue("@Alacak", Alacak.Text)
        Else
            myCommand1.CommandText = "insert into FIS_CARI ([FişNo], [Tarih], [CariKodu],[İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak],[ÇekNo],[HesapNo],[Banka],[Şubesi],[Vade],[Tutar]) VALUES " & _
        "(?, ?, ?, ?, 'Cari Fiş', '000', ?, ?, ?, ?, '', '', '', '', '', '')"
            myCommand1.Parameters.AddWithValue("@FişNo", FişNo.Text)
            myCommand1.Parameters.AddWithValue("@Tarih", Tarih.Text)
            myCommand1.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
            myCommand1.Parameters.AddWithValue("@İsim1", İsim1.Text)
            myCommand1.Parameters.AddWithValue("@İşlemTipi", İşlemTipi.Text)
            myCommand1.Parameters.AddWithValue("@Açıklama", Açıklama.Text)
            myCommand1.Parameters.AddWithValue("@Borç", Borç.Text)
            myCommand1.Parameters.AddWithValue("@Alacak", Alacak.Text)
        End If

        myCommand1.ExecuteNonQuery()

        ' Account 00000 is the one the Nakit counterpart is booked to, so a slip entered on that
        ' code gets no mirrored row.
        If CariKodu.Text <> "00000" Then
            '/////////// NAKİT İŞLEM TİPİ ///////////////
            If İşlemTipi.Text = "Nakit" Then
                ' Parameters.Clear is required because the command is reused; otherwise the
                ' earlier values would stay bound ahead of the new ones.
                myCommand1.Parameters.Clear()
                ' The cash row mirrors the customer row with debit and credit swapped. A customer
                ' credit of 250,00 becomes a debit of 250,00 on account 00000 "Kasa" under the
                ' same FişNo, and the description is prefixed with the customer name.
                myCommand1.CommandText = "insert into FIS_CARI ([FişNo], [Tarih], [CariKodu],[İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak],[ÇekNo],[HesapNo],[Banka],[Şubesi],[Vade],[Tutar]) VALUES " & _
                "(?, ?, '00000', 'Kasa', 'Kasa Fişi', '000', ?, ?, ?, ?, '', '', '', '', '', '')"
                myCommand1.Parameters.AddWithValue("@FişNo", FişNo.Text)
                myCommand1.Parameters.AddWithValue("@Tarih", Tarih.Text)
                myCommand1.Parameters.AddWithValue("@İşlemTipi", İşlemTipi.Text)
                myCommand1.Parameters.AddWithValue("@Açıklama", İsim1.Text & " " & Açıklama.Text)
                myCommand1.Parameters.AddWithValue("@Borç", Alacak.Text)
                myCommand1.Parameters.AddWithValue("@Alacak", Borç.Text)
                myCommand1.ExecuteNonQuery()

            End If
            '/////////// KREDİ KARTI İŞLEM TİPİ ///////////////
            If İşlemTipi.Text = "Kredi Kartı" Then
                myCommand1.Parameters.Clear()
                ' Same mirroring for card payments, booked to account 00001 "Kredi Kartı".
                myCommand1.CommandText = "insert into FIS_CARI ([FişNo], [Tarih], [CariKodu],[İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak],[ÇekNo],[HesapNo],[Banka],[Şubesi],[Vade],[Tutar]) VALUES " & _
                "(?, ?, '00001', 'Kredi Kartı', 'Kasa Fişi', '000', ?, ?, ?, ?, '', '', '', '', '', '')"
                myCommand1.Parameters.AddWithValue("@FişNo", FişNo.Text)
                myCommand1.Parameters.AddWithValue("@Tarih", Tarih.Text)
                myCommand1.Parameters.AddWithValue("@İşlemTipi", İşlemTipi.Text)
                myCommand1.Parameters.AddWithValue("@Açıklama", İsim1.Text & " " & Açıklama.Text)
                myCommand1.Parameters.AddWithValue("@Borç", Alacak.Text)
                myCommand1.Parameters.AddWithValue("@Alacak", Borç.Text)
                myCommand1.ExecuteNonQuery()

            End If
        End If

        '/////////// ÇEK -SENET ALDIK İŞLEM TİPİ ///////////////

        If İşlemTipi.Text = "Çek Aldık" Or İşlemTipi.Text = "Senet Aldık" Then

            ' A received cheque or note adds a CEK row with only the entry date and the giving
            ' party filled in and the status "Kasada". This runs whatever the account code is.
            myCommand1.Parameters.Clear()
            myCommand1.CommandText = "insert into CEK ([ÇekNo], [GirişTarihi], [AlınanFirma],[HesapNo], [Banka], [Şubesi], [Vade], [Tutar], [ÇıkışTarihi], [VerilenFirma],[Durumu]) VALUES " & _
        "('', ?, ?, '', '', '', '', '', 'yok', 'yok', 'Kasada')"
            myCommand1.Parameters.AddWithValue("@GirişTarihi", Tarih.Text)
            myCommand1.Parameters.AddWithValue("@AlınanFirma", İsim1.Text)
            myCommand1.ExecuteNonQuery()

        End If

        ' Commit happens only after every insert succeeds. On any failure, Catch rolls back all
        ' rows of this slip and rethrows, so neither the preview nor the close happens.
        Aktarım.Commit()
        Catch
        If Aktarım IsNot Nothing Then Aktarım.Rollback()
        Throw
        Finally
        myConnection1.Close()
        End Try

        ' The preview runs while the form is still open, because PrintPage reads its values from
        ' the controls.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
        Me.Close()

    End Sub


    ''' <summary>
    ''' Draws a one-page receipt from the current control values: a title, the slip and account
    ''' header, and one table row of type, description and amounts between dashed rules, followed by
    ''' a closing note. Labels sit at x 50 and 580, and their values are drawn 100 units to the
    ''' right.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim fırça As New SolidBrush(Color.Black)
        Dim başlık As New Font("Tahoma", 18, FontStyle.Bold)
        e.Graphics.DrawString("TAHSİL/TEDİYE MAKBUZU ", başlık, fırça, 250, 50)
        ' The title font is disposed as soon as the title is drawn; the body font and the brush
        ' are disposed at the end.
        başlık.Dispose()

        Dim Nesne As String = "Tahoma"
        Dim Boyut As Integer = "10"
        Dim yazı As New Font(Nesne, Boyut, FontStyle.Regular)

        Dim sag As New StringFormat()
        sag.Alignment = StringAlignment.Far

        ' Header labels sit on the right for the slip and on the left for the account, 40 units
        ' apart vertically.
        e.Graphics.DrawString("Fiş No :", yazı, fırça, 580, 100)
        e.Graphics.DrawString("Tarih  :", yazı, fırça, 580, 140)

        e.Graphics.DrawString("Cari Kodu :", yazı, fırça, 50, 100)
        e.Graphics.DrawString("Cari Ünvanı :", yazı, fırça, 50, 140)

        ' Each column header has dashed rules at y 220 and 260, and the values are drawn between
        ' them at y 240.
        e.Graphics.DrawString("İşlem Tipi", yazı, fırça, 50, 200)
        e.Graphics.DrawString("-----------", yazı, fırça, 50, 220)
        e.Graphics.DrawString("-----------", yazı, fırça, 50, 260)

        e.Graphics.DrawString("Vade Tarihi", yazı, fırça, 150, 200)
        e.Graphics.DrawString("-----------", yazı, fırça, 150, 220)
        e.Graphics.DrawString("-----------", yazı, fırça, 150, 260)

        e.Graphics.DrawString("A ç ı k l a m a", yazı, fırça, 250, 200)
        e.Graphics.DrawString("------------------------------------------------", yazı, fırça, 250, 220)
        e.Graphics.DrawString("------------------------------------------------", yazı, fırça, 250, 260)

        e.Graphics.DrawString("Borç", yazı, fırça, 600, 200)
        e.Graphics.DrawString("-----------", yazı, fırça, 600, 220)
        e.Graphics.DrawString("-----------", yazı, fırça, 600, 260)

        e.Graphics.DrawString("Alacak", yazı, fırça, 700, 200)
        e.Graphics.DrawString("-----------", yazı, fırça, 700, 220)
        e.Graphics.DrawString("-----------", yazı, fırça, 700, 260)

        e.Graphics.DrawString(FişNo.Text, yazı, fırça, 680, 100)
        e.Graphics.DrawString(Tarih.Text, yazı, fırça, 680, 140)

        e.Graphics.DrawString(CariKodu.Text, yazı, fırça, 150, 100)
        e.Graphics.DrawString(İsim1.Text, yazı, fırça, 150, 140)

        e.Graphics.DrawString(İşlemTipi.Text, yazı, fırça, 50, 240)
        ' Açıklama already holds any type tag added by YAZDIR_Click, so the receipt prints the
        ' same text that was stored.
        e.Graphics.DrawString(Açıklama.Text, yazı, fırça, 250, 240)

        ' Borç and Alacak are printed as typed or as formatted by their Leave handlers, so an
        ' untouched side prints "0".
        e.Graphics.DrawString(Borç.Text, yazı, fırça, 600, 240)
        e.Graphics.DrawString(Alacak.Text, yazı, fırça, 700, 240)

        e.Graphics.DrawString("Yukarıdaki işlem cari hesabınıza kaydedilmiştir.", yazı, fırça, 450, 300)
        e.Graphics.DrawString("Saygılarımızla", yazı, fırça, 550, 320)

        yazı.Dispose()
        fırça.Dispose()

    End Sub
End Class
