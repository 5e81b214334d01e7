' Turns a dispatch note (SIRSALIYEB header and SIRSALIYEH lines, keyed by BBelgeNo) into a sales
' invoice. It copies the note into SFATURAB and SFATURAH under a new number, marks the note
' FATURALANDI and posts a ledger entry to FIS_CARI, in that order. Typing a customer code fills
' the customer boxes from CARI. The total box reformats itself and writes the amount in words
' through çevir. Each database step opens its own Jet connection to DATA.mdb and closes it before
' the next step.
Imports System.Data.OleDb
Imports System.Data.Sql

Partial Public Class SİrsaliyeDegistir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up the typed customer code in CARI and fills the customer fields. When there is no
    ''' match while the code box has focus, nothing happens, so a code can be typed; otherwise the
    ''' fields are cleared and focus returns to the code box.
    ''' </summary>
    Private Sub BCariKodu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCariKodu.TextChanged
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDbDataAdapter("select * from CARI where CariKOdu=? ", baglanti)
        komut.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)
        baglanti.Open()
        Dim tablo As New DataTable
        komut.Fill(tablo)
        baglanti.Close()
        Dim kayit As Double = tablo.Rows.Count
        If kayit = 0 Or kayit = -1 Then
            If BCariKodu.Focused Then Exit Sub
            MsgBox(BCariKodu.Text & " Kodlu cari kart bulunamadı.")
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
            BVadeGün.Text = ""
            BCariKodu.Select()
        Else
            ' Columns are read by position in CARI: 0 to 4 for code, titles and addresses, 6 and 7
            ' for district and city, 10 and 11 for tax office and number, 12 for price and 16 for
            ' due days. Reordering CARI's columns would put the wrong values in these boxes.
            BCariKodu.Text = tablo.Rows(0).ItemArray(0).tostring
            BÜnvan1.Text = tablo.Rows(0).ItemArray(1).tostring
            Bünvan2.Text = tablo.Rows(0).ItemArray(2).tostring
            BAdres1.Text = tablo.Rows(0).ItemArray(3).tostring
            BAdres2.Text = tablo.Rows(0).ItemArray(4).tostring
            Bİlçe.Text = tablo.Rows(0).ItemArray(6).tostring
            Bİl.Text = tablo.Rows(0).ItemArray(7).tostring
            BVergiDairesi.Text = tablo.Rows(0).ItemArray(10).tostring
            BVergiNumarası.Text = tablo.Rows(0).ItemArray(11).tostring
            BUygulanacakFiyat.Text = tablo.Rows(0).ItemArray(12).tostring
            BVadeGün.Text = tablo.Rows(0).ItemArray(16).tostring
            ' After a match, focus moves on to the stock code so line entry can begin.
            HStokKodu.Select()
        End If
 
    End Sub

    Private Sub BYekün_TextChanged(sender As Object, e As EventArgs) Handles BYekün.TextChanged
        ' Assigning Text raises TextChanged again, but the second pass formats the value to the
        ' same string, so the events stop there. CDbl throws on text that is not a number,
        ' including an empty box.
        BYekün.Text = CDbl(BYekün.Text).ToString("N2")
        Dim yanyekun As String = "0"
        Dim yanyekun2 As String
        Dim sondeger As String
        sondeger = BYekün.Text
        ' sondeger is a string, so each comparison converts it to a number under the current
        ' culture. The range then sets how many leading characters form the lira part.
        If sondeger = 0 Then yanyekun = "0"
        If sondeger < 10 And sondeger > 0 Then yanyekun = Mid(sondeger, 1, 1)
        If sondeger < 100 And sondeger >= 10 Then yanyekun = Mid(sondeger, 1, 2)
        If sondeger < 1000 And sondeger >= 100 Then yanyekun = Mid(sondeger, 1, 3)
        ' Positions assume the N2 text has one group separator and a two-digit fraction. Under a
        ' Turkish culture 1234.5 becomes "1.234,50", which gives "1" + "234" = "1234" lira here
        ' and "50" kuruş below. Totals of 100000 or more take the whole-number part directly.
        If sondeger < 10000 And sondeger >= 1000 Then yanyekun = Mid(sondeger, 1, 1) + Mid(sondeger, 3, 3)
        If sondeger < 100000 And sondeger >= 10000 Then yanyekun = Mid(sondeger, 1, 2) + Mid(sondeger, 4, 3)
        If sondeger >= 100000 Then yanyekun = Math.Floor(CDbl(sondeger)).ToString("0")
        yanyekun2 = "0"
        If sondeger = 0 Then yanyekun2 = "0"
        If sondeger < 10 And sondeger > 0 Then yanyekun2 = Mid(sondeger, 3, 2)
        If sondeger < 100 And sondeger >= 10 Then yanyekun2 = Mid(sondeger, 4, 2)
        If sondeger < 1000 And sondeger >= 100 Then yanyekun2 = Mid(sondeger, 5, 2)
        If sondeger < 10000 And sondeger >= 1000 Then yanyekun2 = Mid(sondeger, 7, 2)
        If sondeger < 100000 And sondeger >= 10000 Then yanyekun2 = Mid(sondeger, 8, 2)
        ' With N2 formatting, the last two characters are always the fraction.
        If sondeger >= 100000 Then yanyekun2 = sondeger.Substring(sondeger.Length - 2)
        yyekün.Text = çevir(yanyekun) + "TL " + çevir(yanyekun2) + "Kr"
    End Sub

    Private Sub FATURALA_Click(sender As Object, e As EventArgs) Handles FATURALA.Click

        ' The user must confirm twice before anything is written.
        Dim cevap As MsgBoxResult
        cevap = MsgBox("Fatura Oluşturma işlemi yapılsın mı?", vbYesNo)
        If cevap = vbNo Then Exit Sub
        cevap = MsgBox("Tekrar: Fatura Oluşturma işlemi yapılsın mı?", vbYesNo)
        If cevap = vbNo Then Exit Sub

        ' This compares against the status that the update further down writes to the note, so a
        ' note is not turned into an invoice twice.
        If BTipi.Text = "FATURALANDI" Then
            MsgBox("Bu belge için önce fatura oluşturulmuş.İşlem yapılamadı.")
            Exit Sub
        End If

        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The new invoice number is MAX(BBelgeNo)+1. The second adapter loads every row only so
        ' the rows can be counted.
        Dim komut1 As New OleDbDataAdapter("select max (BBelgeNo) from SFATURAB ", baglanti)
        Dim komut2 As New OleDbDataAdapter("select * from SFATURAB ", baglanti)
        baglanti.Open()
        Dim tablo1 As New DataTable
        Dim tablo2 As New DataTable
        Dim kayit As Double
        komut1.Fill(tablo1)
        komut2.Fill(tablo2)
        baglanti.Close()
        kayit = tablo2.Rows.Count

        Dim yeninumara As String
        ' An empty SFATURAB starts the numbering at 100001. Otherwise the maximum is converted to
        ' Integer and incremented, so a maximum of 100007 gives 100008.
        If kayit = 0 Or kayit <= 0 Then
            yeninumara = "100001"
        Else
            Dim onceki As Integer = tablo1.Rows(0).ItemArray(0).tostring
            onceki += 1
            yeninumara = onceki
        End If

        Dim baglanti0 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDbCommand
        baglanti0.Open()
        komut.Connection = baglanti0
        ' The new number is placed in the SQL text, and the other header fields are copied from
        ' the note selected by the parameter. Discount, net total, withholding, P, PT, S and ST
        ' are set to '0', the type to 'CARİ HESABA' and the form to '0 - NORMAL'.
        komut.CommandText = "INSERT INTO SFATURAB ( BBelgeNo, BTipi, BAçıklama, BCariKodu, BÜnvan, BAy, BGün, BToplam, BKDV, BYekün, BAçıklama1, BAçıklama2, BTarih, Bİskonto, BNetToplam, BTevkifat,P,PT,S,ST, BForm )SELECT '" & yeninumara & "', 'CARİ HESABA', SIRSALIYEB.BAçıklama, SIRSALIYEB.BCariKodu, SIRSALIYEB.BÜnvan, SIRSALIYEB.BAy, SIRSALIYEB.BGün, SIRSALIYEB.BToplam, SIRSALIYEB.BKDV, SIRSALIYEB.BYekün, SIRSALIYEB.BAçıklama1, SIRSALIYEB.BAçıklama2, SIRSALIYEB.BTarih, '0','0','0','0','0','0','0','0 - NORMAL' FROM(SIRSALIYEB)WHERE (((SIRSALIYEB.BBelgeNo)=?));"
        komut.Parameters.AddWithValue("?", BBelgeNo.Text)
        komut.ExecuteNonQuery()
        baglanti0.Close()

        Dim komut6 As New OleDbCommand
        baglanti0.Open()
        komut6.Connection = baglanti0
        ' Every line of the note is copied with its own line number, and all of them are placed
        ' under the new invoice number.
        komut6.CommandText = "INSERT INTO SFATURAH ( HBelgeNo, HStokKodu, HStokAdı, HKdvOranı, HBirim, HMiktar, HFiyat, HTutar, HKdvliTutar, HSatırNo )SELECT '" & yeninumara & "', SIRSALIYEH.HStokKodu, SIRSALIYEH.HStokAdı, SIRSALIYEH.HKdvOranı, SIRSALIYEH.HBirim, SIRSALIYEH.HMiktar, SIRSALIYEH.HFiyat, SIRSALIYEH.HTutar, SIRSALIYEH.HKdvliTutar, SIRSALIYEH.HSatırNo FROM(SIRSALIYEH)WHERE (((SIRSALIYEH.HBelgeNo)=?));"
        komut6.Parameters.AddWithValue("?", BBelgeNo.Text)
        komut6.ExecuteNonQuery()
        baglanti0.Close()

        Dim komutson As New OleDbCommand
        baglanti0.Open()
        komutson.Connection = baglanti0
        ' The invoice number is written into BAçıklama2 so the note shows which invoice it
        ' produced.
        komutson.CommandText = "UPDATE SIRSALIYEB SET [BTipi]='FATURALANDI',[BAçıklama2]='Fatura No: " & yeninumara & "' where BBelgeNo= ?"
        komutson.Parameters.AddWithValue("?", BBelgeNo.Text)
        komutson.ExecuteNonQuery()
        baglanti0.Close()

        MsgBox("( " & yeninumara & " ) Fatura oluşturuldu.Fatura ekranında görebilirsiniz.")


        Dim baglantiozellestirme As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Both adapters use baglanti rather than baglantiozellestirme. Fill opens a closed
        ' connection itself and closes it again afterwards.
        Dim komutozellestirmesifir As New OleDbDataAdapter("select max (FişNo) from FIS_CARI ", baglanti)
        Dim komutozellestirme As New OleDbDataAdapter("select * from FIS_CARI ", baglanti)
        baglantiozellestirme.Open()
        Dim dtozellestirmesifir As New DataTable
        Dim dtozellestirme As New DataTable
        Dim kayitozellestirme As Double
        komutozellestirmesifir.Fill(dtozellestirmesifir)
        komutozellestirme.Fill(dtozellestirme)
        baglantiozellestirme.Close()
        kayitozellestirme = dtozellestirme.Rows.Count
        Dim yeninumaraozellestirme As String
        ' The ledger slip number is the highest FişNo plus one. It starts at 00001 on an empty
        ' table.
        If kayitozellestirme = 0 Then
            yeninumaraozellestirme = "00001"
        Else
            yeninumaraozellestirme = dtozellestirmesifir.Rows(0).ItemArray(0) + 1
        End If


        Dim komutozellestirmeinsert As New OleDbCommand
        baglantiozellestirme.Open()
        komutozellestirmeinsert.Connection = baglantiozellestirme

        Dim sirano As Integer
        Dim newstrozellestirme As String
        sirano = yeninumaraozellestirme
        newstrozellestirme = Format(sirano, "00000")
        ' The ? placeholders are filled in the order the parameters are added: date, customer
        ' code, title, invoice number, description, then debit. The debit is the N2-formatted
        ' total text. The credit is '0', and the due date is today's date placed in the text.
        komutozellestirmeinsert.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak],[Vade]) VALUES ('" & newstrozellestirme & "',?,?,?,'SFATURA',?,'nakit',?,?,'0','" & Now.Date & "' )"
        ' The date is built as day.month.year text from the three header boxes.
        komutozellestirmeinsert.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
        komutozellestirmeinsert.Parameters.AddWithValue("?", BCariKodu.Text)
        komutozellestirmeinsert.Parameters.AddWithValue("?", BÜnvan1.Text)
        komutozellestirmeinsert.Parameters.AddWithValue("?", yeninumara)
        komutozellestirmeinsert.Parameters.AddWithValue("?", BAçıklama.Text)
        komutozellestirmeinsert.Parameters.AddWithValue("?", BYekün.Text)
        ' The full command text is shown to the user before the insert runs.
        MsgBox(komutozellestirmeinsert.CommandText)
        komutozellestirmeinsert.ExecuteNonQuery()
        baglantiozellestirme.Close()

        ' The list form is shown and this editor closes, so the user does not keep editing the
        ' note that has just been invoiced.
        SİrsaliyeListe.Show()
        Me.Close()


    End Sub

End Class
