' Handles a sales invoice form: it looks up a customer card, cancels or closes a draft invoice,
' and saves and prints a finished one. Every step opens its own Jet connection to DATA.mdb. The
' number in BBelgeNo links the header table SFATURAB, the line table SFATURAH, the stock movements
' in FIS_STOK and the account entries in FIS_CARI. Invoice lines must already be in SFATURAH
' before ÖNİZLEME runs, because its stock posting copies them from there. Closing without a saved
' header deletes those lines again.
Imports System.Data.OleDb
Imports System.Data

Imports System.Drawing.Font
Imports System.Drawing.Color
Imports System.Windows.Forms.MessageBox
Imports System.Drawing.Printing
Partial Public Class SfaturaEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' F3 opens FStokFisWin without blocking. F1 first sets the İşlem text of FCariWin to "SFATURA"
    ''' and then opens that window modally.
    ''' </summary>
    Private Sub BCariKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BCariKodu.KeyDown
        ' Enter looks the typed code up in CARI.
        If e.KeyValue = Keys.F3 Then FStokFisWin.Show()

        If e.KeyValue = Keys.F1 Then
            FCariWin.İşlem.Text = "SFATURA"

            FCariWin.ShowDialog()
        End If

        If e.KeyValue = Keys.Enter Then

            Dim Baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

            ' OLE DB binds "?" by position, so the single AddWithValue supplies the customer code
            ' to the one placeholder.
            Dim DataAdapter As New OleDbDataAdapter("select * from CARI where CariKOdu=? ", Baglanti)
            DataAdapter.SelectCommand.Parameters.AddWithValue("?", Me.BCariKodu.Text)
            Baglanti.Open()
            Dim t As New DataTable
            DataAdapter.Fill(t)
            Baglanti.Close()
            Dim sayı As Double = t.Rows.Count
            ' When no card matches, a message is shown, every customer field is emptied and focus
            ' returns to the code box so another code can be typed.
            If sayı = 0 Or sayı = -1 Then
                MsgBox(Me.BCariKodu.Text & " Kodlu cari kart bulunamadı.")
                Me.BCariKodu.Text = ""
                Me.BÜnvan1.Text = ""
                Me.Bünvan2.Text = ""
                Me.BAdres1.Text = ""
                Me.BAdres2.Text = ""
                Me.Bİlçe.Text = ""
                Me.Bİl.Text = ""
                Me.BVergiDairesi.Text = ""
                Me.BVergiNumarası.Text = ""

                Me.BUygulanacakFiyat.Text = ""
                Me.BVadeGün.Text = ""

                Me.BCariKodu.Select()
            Else
                ' Columns are read by position in CARI: 0 is the code, 1 and 2 are the title
                ' lines, 3 and 4 the address, 6 and 7 district and city, 10 and 11 tax office and
                ' number, and 12 the price to apply. Columns 5, 8 and 9 are not used. A change in
                ' the column order of CARI would put wrong values into these boxes.
                Me.BCariKodu.Text = t.Rows(0).ItemArray(0).ToString
                Me.BÜnvan1.Text = t.Rows(0).ItemArray(1).ToString
                Me.Bünvan2.Text = t.Rows(0).ItemArray(2).ToString
                Me.BAdres1.Text = t.Rows(0).ItemArray(3).ToString
                Me.BAdres2.Text = t.Rows(0).ItemArray(4).ToString

                Me.Bİlçe.Text = t.Rows(0).ItemArray(6).ToString
                Me.Bİl.Text = t.Rows(0).ItemArray(7).ToString
                Me.BVergiDairesi.Text = t.Rows(0).ItemArray(10).ToString
                Me.BVergiNumarası.Text = t.Rows(0).ItemArray(11).ToString


                Me.BUygulanacakFiyat.Text = t.Rows(0).ItemArray(12).ToString


                ' Focus moves to the stock code box so line entry can begin.
                Me.HStokKodu.Select()
            End If

        End If


    End Sub

    ''' <summary>
    ''' Asks twice for confirmation, and a No at either prompt leaves the database untouched. Then
    ''' it deletes the header rows and the line rows for BBelgeNo as two separate statements on the
    ''' same connection.
    ''' </summary>
    Private Sub Anamenü_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        If MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Dim Baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim MyCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Baglanti.Open()
        MyCommand.Connection = Baglanti
        MyCommand.CommandText = "delete * from SFATURAB where BBelgeNo=?"
        MyCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        MyCommand.ExecuteNonQuery()
        Baglanti.Close()

        Dim MyCommand3 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Baglanti.Open()
        MyCommand3.Connection = Baglanti
        MyCommand3.CommandText = "delete * from SFATURAH where HBelgeNo=?"
        MyCommand3.Parameters.AddWithValue("?", BBelgeNo.Text)
        MyCommand3.ExecuteNonQuery()
        Baglanti.Close()

        SSiparisListe.Show()
        Me.Close()

    End Sub



    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Dim X As MsgBoxResult

        ' A No answer falls into the empty branch and the form stays open.
        X = (MsgBox("Kapatmak istiyormusunuz.", MsgBoxStyle.YesNo))

        If X = MsgBoxResult.No Then

        Else

            Dim Baglanti2 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim MyCommand3 As OleDb.OleDbCommand = New OleDb.OleDbCommand
            Dim MyCommand2 As OleDb.OleDbCommand = New OleDb.OleDbCommand
            Baglanti2.Open()
            MyCommand2.Connection = Baglanti2

            ' Rejects an empty number and numbers made of one to three spaces only. Longer runs of
            ' spaces pass this check.
            If BBelgeNo.Text = "" Or BBelgeNo.Text = " " Or BBelgeNo.Text = "  " Or BBelgeNo.Text = "   " Then
                MsgBox("Belge numarası boş olamaz.")
                BBelgeNo.Select()
                Baglanti2.Close()
                Exit Sub
            End If

            '-----------{MÜKERRER KONTROL}

            Dim veri As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

            ' Looks for a header already saved under this number, to decide whether the lines in
            ' SFATURAH belong to a saved invoice.
            Dim da As New OleDb.OleDbDataAdapter("select * from SFATURAB where bbelgeno=?", veri)
            da.SelectCommand.Parameters.AddWithValue("?", Me.BBelgeNo.Text)
            veri.Open()
            Dim t As New DataTable
            da.Fill(t)
            veri.Close()
            Dim sayı As Double = t.Rows.Count
            '-----------{MÜKERRER KONTROL}
            If sayı > 0 Then
                Baglanti2.Close()
                Me.Close()
                SFaturaListe.Close()
                SFaturaListe.Show()
            Else
                '--------------------
                MyCommand2.CommandText = "delete * from SFATURAH where HBelgeNo=?"
                MyCommand2.Parameters.AddWithValue("?", BBelgeNo.Text)

                MyCommand2.ExecuteNonQuery()


                Baglanti2.Close()
                '-------------


                Me.Close()
                SFaturaListe.Close()
                SFaturaListe.Show()
            End If

        End If

    End Sub


    ''' <summary>
    ''' Validates the header, writes the header, stock and account records, then offers print
    ''' preview. All writes happen before printing, so cancelling the print dialog still leaves the
    ''' invoice saved.
    ''' </summary>
    Private Sub ÖNİZLEME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖNİZLEME.Click

        ' Each check compares only against the empty string. The last two checks send focus to the
        ' customer code box, not to the field that failed.
        If BBelgeNo.Text = "" Then
            MsgBox("Dikkat.Belge No boş olamaz.")
            BBelgeNo.Select()
            Exit Sub
        End If
        If BCariKodu.Text = "" Then
            MsgBox("Dikkat.Cari Kodu boş olamaz.")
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

        ' Joins the BGün, BAy and BYıl texts with dots and adds no padding. The same string goes
        ' into SFATURAB, FIS_STOK and FIS_CARI.
        Dim Tarih As String = Me.BGün.Text & "." & Me.BAy.Text & "." & Me.BYıl.Text
        '----------------------------------------------{SFATURAB}

        Dim Baglanti11 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim MyCommand11 As OleDbCommand = New OleDbCommand
        Baglanti11.Open()
        MyCommand11.Connection = Baglanti11
        ' Lists 22 columns but only 20 placeholders, because P and S are fixed at '0'. Parameters
        ' bind in order, so the 18th to 20th values (OTVTUTAR, KISKTUTAR, Form) land in PT, ST and
        ' BForm. BTipi receives the payment type from BÖdeme.
        MyCommand11.CommandText = "insert into SFATURAB ( [BBelgeNo], [BTipi], [BAçıklama], [BCariKodu], [BÜnvan], [BAy], [BGün], [BToplam], [BKDV], [BYekün], [BAçıklama1], [BAçıklama2], [BTarih], [Bİskonto], [BNetToplam], [TVar], [BTevkifat], [P], [PT], [S], [ST], [BForm]) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,'0',?,'0',?,?)"
        MyCommand11.Parameters.AddWithValue("?", Me.BBelgeNo.Text)
        MyCommand11.Parameters.AddWithValue("?", Me.BÖdeme.Text)
        MyCommand11.Parameters.AddWithValue("?", Me.BAçıklama.Text)
        MyCommand11.Parameters.AddWithValue("?", Me.BCariKodu.Text)
        MyCommand11.Parameters.AddWithValue("?", Me.BÜnvan1.Text)
        MyCommand11.Parameters.AddWithValue("?", Me.BAy.Text)
        MyCommand11.Parameters.AddWithValue("?", Me.BGün.Text)
        MyCommand11.Parameters.AddWithValue("?", Me.BToplam.Text)
        MyCommand11.Parameters.AddWithValue("?", Me.BKDV.Text)
        MyCommand11.Parameters.AddWithValue("?", Me.BYekün.Text)
        MyCommand11.Parameters.AddWithValue("?", Me.BAçıklama1.Text)
        MyCommand11.Parameters.AddWithValue("?", Me.BAçıklama2.Text)
        MyCommand11.Parameters.AddWithValue("?", Tarih)
        MyCommand11.Parameters.AddWithValue("?", Me.Bİskonto.Text)
        MyCommand11.Parameters.AddWithValue("?", Me.BNetToplam.Text)
        MyCommand11.Parameters.AddWithValue("?", Me.TVar.Text)
        MyCommand11.Parameters.AddWithValue("?", Me.BTevkifat.Text)
        MyCommand11.Parameters.AddWithValue("?", Me.OTVTUTAR.Text)
        MyCommand11.Parameters.AddWithValue("?", Me.KISKTUTAR.Text)
        MyCommand11.Parameters.AddWithValue("?", Me.Form.Text)
        ' Finally closes the connection even if the insert throws. The exception still propagates,
        ' so none of the stock or account steps run.
        Try
            MyCommand11.ExecuteNonQuery()
        Finally
            Baglanti11.Close()
        End Try
        MsgBox("Fatura kaydedildi.")

        ' İADE1 becomes "İADE" when the return box is checked and is empty otherwise. It is stored
        ' as İşlemTipi of each stock movement.
        Dim İADE1 As String = ""
        If Me.İADE.Checked Then İADE1 = ("İADE")


        '---------------------------------------------{FIŞSTOK}
        Dim Baglanti9 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim MyCommand9 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Baglanti9.Open()
        MyCommand9.Connection = Baglanti9
        ' A single INSERT…SELECT writes one FIS_STOK row for every SFATURAH line of this invoice:
        ' quantity into Çıkan, price into Alacak, and amounts into Tutar and Kdvli. The five
        ' header placeholders take the same values on every row. The last placeholder is the WHERE
        ' number, matching the six AddWithValue calls in order. If the invoice has no lines,
        ' nothing is inserted.
        MyCommand9.CommandText = "INSERT INTO FIS_STOK ( FişNo,Tarih, StokKodu, StokAdı, Açıklama,BelgeTürü, Çıkan, BelgeNo, Alacak, Tutar, Kdvli, CariKodu, İşlemTipi, HareketNotu )SELECT SFATURAH.HBelgeNo, ?, SFATURAH.HStokKodu, SFATURAH.HStokAdı, ?,'SFATURA', SFATURAH.HMiktar, SFATURAH.HBelgeNo, SFATURAH.HFiyat, SFATURAH.HTutar, SFATURAH.HKDVliTutar, ?, ?,? FROM SFATURAH WHERE SFATURAH.HBelgeNo= ?;"
        MyCommand9.Parameters.AddWithValue("?", Tarih)
        MyCommand9.Parameters.AddWithValue("?", Me.BAçıklama.Text)
        MyCommand9.Parameters.AddWithValue("?", Me.BCariKodu.Text)
        MyCommand9.Parameters.AddWithValue("?", İADE1)
        MyCommand9.Parameters.AddWithValue("?", Me.SatırSayısı.Text)
        MyCommand9.Parameters.AddWithValue("?", Me.BBelgeNo.Text)


        MyCommand9.ExecuteNonQuery()
        Baglanti9.Close()

        '-----------------------------{FIŞ_CARI}
        Dim Baglanti66 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The next FIS_CARI voucher number is the current maximum plus one. T99 loads the whole
        ' table only to count its rows, and an empty table starts at "00001". For example, a
        ' maximum of 41 (or the text 00041) gives 42, which Format turns into "00042".
        Dim DataAdapter66 As New OleDbDataAdapter("select max (FişNo) from FIS_CARI ", Baglanti66)
        Dim DataAdapter99 As New OleDbDataAdapter("select * from FIS_CARI ", Baglanti66)
        Baglanti66.Open()

        Dim T66 As New DataTable
        Dim T99 As New DataTable
        DataAdapter66.Fill(T66)
        DataAdapter99.Fill(T99)
        Baglanti66.Close()
        Dim satır99 As Double = T99.Rows.Count

        Dim FİŞNO As String
        If satır99 = 0 Then
            FİŞNO = "00001"
        Else
            FİŞNO = (T66.Rows(0).ItemArray(0)) + 1
        End If

        Dim MyCommand00 As OleDbCommand = New OleDbCommand

        ' Baglanti11 was closed after the header insert and is reopened here for the account
        ' entry.
        Baglanti11.Open()
        MyCommand00.Connection = Baglanti11
        Dim number As Integer = FİŞNO
        Dim formatted As String = Format(number, "00000")
        ' Posts the invoice total as a debit: Borç gets BYekün and Alacak is '0'. BelgeTürü is
        ' fixed to 'SFATURA', İşlemTipi to 'nakit', and Vade comes from BVadeTarihi. There are
        ' eight placeholders for the eight parameters below.
        MyCommand00.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak],[Vade]) VALUES (?,?,?,?,'SFATURA',?,'nakit',?,?,'0',? )"
        MyCommand00.Parameters.AddWithValue("?", formatted)
        MyCommand00.Parameters.AddWithValue("?", Me.BGün.Text & "." & Me.BAy.Text & "." & BYıl.Text)
        MyCommand00.Parameters.AddWithValue("?", Me.BCariKodu.Text)
        MyCommand00.Parameters.AddWithValue("?", Me.BÜnvan1.Text)
        MyCommand00.Parameters.AddWithValue("?", Me.BBelgeNo.Text)
        MyCommand00.Parameters.AddWithValue("?", Me.BAçıklama.Text)
        MyCommand00.Parameters.AddWithValue("?", Me.BYekün.Text)
        MyCommand00.Parameters.AddWithValue("?", Me.BVadeTarihi.Text)

        MyCommand00.ExecuteNonQuery()
        Baglanti11.Close()

        ' For exactly "NAKİT" or "KREDİ KARTI", a second FIS_CARI row with the same voucher number
        ' credits the same total. The customer's balance for this invoice therefore nets to zero,
        ' and the Açıklama suffix tells the two cases apart. Any other payment text leaves only
        ' the debit.
        If BÖdeme.Text = "NAKİT" Then


            Dim MyCommand22 As OleDbCommand = New OleDbCommand

            Baglanti11.Open()
            MyCommand22.Connection = Baglanti11
            Dim number2 As Integer = FİŞNO
            Dim formatted2 As String = Format(number, "00000")
            ' Seven placeholders fill FişNo, Tarih, Carikodu, İsim1, BelgeNo, Açıklama and Alacak.
            ' Borç is fixed at '0' and no Vade is written.
            MyCommand22.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak]) VALUES (?,?,?,?,'SFATURA',?,'nakit',?,'0',? )"
            MyCommand22.Parameters.AddWithValue("?", formatted)
            MyCommand22.Parameters.AddWithValue("?", Me.BGün.Text & "." & Me.BAy.Text & "." & BYıl.Text)
            MyCommand22.Parameters.AddWithValue("?", Me.BCariKodu.Text)
            MyCommand22.Parameters.AddWithValue("?", Me.BÜnvan1.Text)
            MyCommand22.Parameters.AddWithValue("?", Me.BBelgeNo.Text)
            MyCommand22.Parameters.AddWithValue("?", Me.BAçıklama.Text & "-Nakit Tahsilat")
            MyCommand22.Parameters.AddWithValue("?", Me.BYekün.Text)

            MyCommand22.ExecuteNonQuery()
            Baglanti11.Close()
        End If

        If BÖdeme.Text = "KREDİ KARTI" Then

            ' Same credit entry as the cash branch, differing only in the Açıklama suffix.
            Dim MyCommand22 As OleDbCommand = New OleDbCommand

            Baglanti11.Open()
            MyCommand22.Connection = Baglanti11
            Dim number2 As Integer = FİŞNO
            Dim formatted2 As String = Format(number, "00000")
            MyCommand22.CommandText = "insert into FIS_CARI ( [FişNo], [Tarih], [Carikodu], [İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak]) VALUES (?,?,?,?,'SFATURA',?,'nakit',?,'0',? )"
            MyCommand22.Parameters.AddWithValue("?", formatted)
            MyCommand22.Parameters.AddWithValue("?", Me.BGün.Text & "." & Me.BAy.Text & "." & BYıl.Text)
            MyCommand22.Parameters.AddWithValue("?", Me.BCariKodu.Text)
            MyCommand22.Parameters.AddWithValue("?", Me.BÜnvan1.Text)
            MyCommand22.Parameters.AddWithValue("?", Me.BBelgeNo.Text)
            MyCommand22.Parameters.AddWithValue("?", Me.BAçıklama.Text & "-Kredi Kartı Tahsilat")
            MyCommand22.Parameters.AddWithValue("?", Me.BYekün.Text)

            MyCommand22.ExecuteNonQuery()
            Baglanti11.Close()
        End If

        '-------------------------------------------------------------

        If Giris.Fatura.Text = "A4Yatay" Then
            ' Giris.Fatura set to "A4Yatay" prints through PrintDocument3 in landscape. Any other
            ' value uses PrintDocument1 with its default orientation. The print dialog is given
            ' the document's own PrinterSettings, so the printer chosen there is the one the
            ' preview uses.
            PrintPreviewDialog3.Document = PrintDocument3
            PrintDocument3.DefaultPageSettings.Landscape = True
            PrintDialog3.PrinterSettings = PrintDocument3.PrinterSettings
            PrintPreviewDialog3.PrintPreviewControl.Zoom = 1

            If PrintDialog3.ShowDialog() = DialogResult.OK Then
                PrintPreviewDialog3.WindowState = FormWindowState.Maximized

                PrintPreviewDialog3.ShowDialog()

            End If

        Else

            PrintPreviewDialog1.Document = PrintDocument1
            PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings
            PrintPreviewDialog1.PrintPreviewControl.Zoom = 1

            If PrintDialog1.ShowDialog() = DialogResult.OK Then
                PrintPreviewDialog1.WindowState = FormWindowState.Maximized

                PrintPreviewDialog1.ShowDialog()

            End If

        End If

        ' The list form is reopened and this form closes whether or not the preview was shown.
        SFaturaListe.Close()
        SFaturaListe.Show()

        Me.Close()
    End Sub

    Private Sub PrintPreviewDialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewDialog1.Load

    End Sub

End Class
