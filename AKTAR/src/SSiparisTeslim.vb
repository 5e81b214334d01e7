''' <summary>
''' Windows form for one sales-order delivery document, keyed by the document number in BBelgeNo. On
''' load it reads the header row from SSIPARISB and the order lines from SSIPARISH into dg1. EKLE
''' creates a new header, KAYDET updates it and records a status date in SSIPARISB_LOG, and İPTALET
''' deletes both the header and the lines. Each database step opens its own OleDb connection to
''' DATA.mdb, fills a DataTable or runs one command, and closes it again, so the text boxes are the
''' only state shared between handlers. Customer fields come from CARI by code, a grid double-click
''' loads one line into the H fields, and HTeslimEdilen is checked against HMiktar to give HKalan.
''' </summary>
Public Class SSiparisTeslim
    ''' <summary>
    ''' Creates a new header for the typed number. It first counts SSIPARISB rows with that number
    ''' and refuses if any exist. Otherwise it inserts the header with zero totals, reloads the grid
    ''' from SSIPARISH for the same number and clears the line entry fields. Nothing happens unless
    ''' the user answers Yes.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        If MsgBox("Satır EKLE işlemi yapılsınmı?", MsgBoxStyle.YesNo, Nothing) <> MsgBoxResult.Yes Then Exit Sub
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komutbilgi As New OleDb.OleDbDataAdapter("select * from SSIPARISB where bbelgeno=?", baglanti)
        komutbilgi.SelectCommand.Parameters.AddWithValue("bbelgeno", BBelgeNo.Text)
        baglanti.Open()
        Dim datatablem As New DataTable
        komutbilgi.Fill(datatablem)
        baglanti.Close()
        Dim DT_recSayisi As Double
        ' Any existing row with the same number blocks the insert, so this check is what keeps
        ' document numbers unique in SSIPARISB.
        DT_recSayisi = datatablem.Rows.Count
        If DT_recSayisi > 0 Then
            MsgBox("Belge numarasını değiştiriniz.")
            BBelgeNo.Select()
        Else
            Dim baglanti3 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim komut As New OleDb.OleDbCommand
            baglanti3.Open()
            komut.Connection = baglanti3
            ' OleDb placeholders are positional. The eight ? marks take the parameters in the
            ' order they are added below, whatever their names, so a change to the column list
            ' must be matched in the Add calls. BToplam and BYekün are written as the text '0,00'
            ' and BKDV as '0'.
            komut.CommandText = "insert into SSIPARISB ([BTipi], [BAçıklama], [BCariKodu], [BÜnvan], [BTarih], [BToplam], [BKDV], [BYekün], [BAçıklama1], [BAçıklama2], [BBelgeNo]) VALUES (?, ?, ?, ?, ?, '0,00', '0', '0,00', ?, ?, ?)"
            komut.Parameters.AddWithValue("BTipi", BTipi.Text)
            komut.Parameters.AddWithValue("BAçıklama", BAçıklama.Text)
            komut.Parameters.AddWithValue("BCariKodu", BCariKodu.Text)
            komut.Parameters.AddWithValue("BÜnvan", BÜnvan1.Text)
            komut.Parameters.AddWithValue("BTarih", BTarih.Text)
            komut.Parameters.AddWithValue("BAçıklama1", BAçıklama1.Text)
            komut.Parameters.AddWithValue("BAçıklama2", BAçıklama2.Text)
            komut.Parameters.AddWithValue("BBelgeNo", BBelgeNo.Text)
            komut.ExecuteNonQuery()
            baglanti3.Close()

            ' The grid shows only lines that SSIPARISH already holds under this number. Kimlik is
            ' selected first because dg1_CellContentDoubleClick reads the row key from column 0.
            Dim baglanti1 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim komutbilgi1 As New OleDb.OleDbDataAdapter("select Kimlik,HStokKodu,HStokAdi,HBirim,HMiktar,HTeslimMiktar,HKalanMiktar from SSIPARISH where HBelgeNo=?", baglanti1)
            komutbilgi1.SelectCommand.Parameters.AddWithValue("HBelgeNo", BBelgeNo.Text)
            baglanti1.Open()
            Dim datatablem1 As New DataTable
            komutbilgi1.Fill(datatablem1)
            dg1.DataSource = datatablem1
            baglanti1.Close()
            HStokKodu.Text = ""
            HStokAdı.Text = ""
            HBirim.Text = ""
            HMiktar.Text = "0"

            ' Rows.Count also counts the blank new-row line when the grid allows adding rows. When
            ' the count is 0 the user is told the lines are empty; otherwise focus moves to
            ' HStokKodu for line entry.
            Dim DT_recSayisi1 As Double = dg1.Rows.Count
            If DT_recSayisi1 = 0 Or DT_recSayisi1 = -1 Then
                MsgBox("satır boş")
            Else : HStokKodu.Select()
            End If
        End If
    End Sub
   
    ''' <summary>
    ''' Enter runs the same existence check as EKLE but inserts nothing. An existing number brings
    ''' the warning and focus stays put; a free number moves focus to BTarih.
    ''' </summary>
    Private Sub BBelgeNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BBelgeNo.KeyDown
        If e.KeyValue = Keys.Enter Then
            Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim komutbilgi As New OleDb.OleDbDataAdapter("select * from SSIPARISB where bbelgeno=?", baglanti)
            komutbilgi.SelectCommand.Parameters.AddWithValue("bbelgeno", BBelgeNo.Text)
            baglanti.Open()
            Dim datatablem As New DataTable
            komutbilgi.Fill(datatablem)
            baglanti.Close()
            Dim DT_recSayisi As Double
            DT_recSayisi = datatablem.Rows.Count
            If DT_recSayisi > 0 Then
                MsgBox("Belge numarasını değiştiriniz.")
            Else : BTarih.Select()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the description as "S.Sip. " &amp; number &amp; " - " &amp; title &amp; " / " &amp;
    ''' date. For example, number 15, title ABC and an empty date give "S.Sip. 15 - ABC / ". The
    ''' same expression is repeated in the title, date and BAy handlers, so a change in any of those
    ''' fields keeps the text current.
    ''' </summary>
    Private Sub BBelgeNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BBelgeNo.TextChanged
        BAçıklama.Text = "S.Sip. " & BBelgeNo.Text & " - " & BÜnvan1.Text & " / " & BTarih.Text
    End Sub

    Private Sub BCariKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCariKodu_Bul.Click
        ' Show opens FCariWin without waiting, so this handler returns at once.
        FCariWin.Show()
    End Sub
 
    ''' <summary>
    ''' Loads the document whose number is already in BBelgeNo when the form opens, so the caller
    ''' must set BBelgeNo before showing the form. An empty or unknown number gives the not-found
    ''' message and leaves the fields unchanged.
    ''' </summary>
    Private Sub SSIPARIS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim baglanti2 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komutbilgi2 As New OleDb.OleDbDataAdapter("select * from SSIPARISB where BBelgeNo=? ", baglanti2)
        komutbilgi2.SelectCommand.Parameters.AddWithValue("BBelgeNo", BBelgeNo.Text)
        baglanti2.Open()
        Dim datatablem2 As New DataTable
        komutbilgi2.Fill(datatablem2)
        baglanti2.Close()
        Dim DT_recSayisi2 As Double

        DT_recSayisi2 = datatablem2.Rows.Count
        If DT_recSayisi2 = 0 Or DT_recSayisi2 = -1 Then
            MsgBox(BBelgeNo.Text & " Kodlu cari kart bulunamadı.")

        Else
            ' select * returns columns in table order, so these ItemArray indices are table column
            ' positions. Positions 1 to 5 fill type, description, customer code, title and date,
            ' and 10 and 11 fill the two extra description boxes. Any change to the table's column
            ' order shifts every field here.
            BTipi.Text = datatablem2.Rows(0).ItemArray(1).ToString
            BAçıklama.Text = datatablem2.Rows(0).ItemArray(2).ToString
            BCariKodu.Text = datatablem2.Rows(0).ItemArray(3).ToString
            BÜnvan1.Text = datatablem2.Rows(0).ItemArray(4).ToString
            BTarih.Text = datatablem2.Rows(0).ItemArray(5).ToString
            BAçıklama1.Text = datatablem2.Rows(0).ItemArray(10).ToString
            BAçıklama2.Text = datatablem2.Rows(0).ItemArray(11).ToString
            ' The description is rebuilt once all fields are set, because the TextChanged handlers
            ' that fired while the fields were filled one by one used partly loaded values.
            BAçıklama.Text = "S.Sip. " & BBelgeNo.Text & " - " & BÜnvan1.Text & " / " & BTarih.Text


            ' The line adapter reuses the header's connection object, which was closed above and
            ' is reopened here.
            Dim baglanti1 As New OleDb.OleDbDataAdapter("select Kimlik,HStokKodu,HStokAdi,HBirim,HMiktar,HTeslimMiktar,HKalanMiktar from SSIPARISH where HBelgeNo=?", baglanti2)
            baglanti1.SelectCommand.Parameters.AddWithValue("HBelgeNo", BBelgeNo.Text)
            baglanti2.Open()
            Dim datatablem1 As New DataTable

            baglanti1.Fill(datatablem1)
            dg1.DataSource = datatablem1
            baglanti2.Close()
        End If

    End Sub


    ''' <summary>
    ''' Same rebuild as BBelgeNo_TextChanged, so a title filled in from CARI shows up in the
    ''' description at once.
    ''' </summary>
    Private Sub BÜnvan_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BÜnvan1.TextChanged
        BAçıklama.Text = "S.Sip. " & BBelgeNo.Text & " - " & BÜnvan1.Text & " / " & BTarih.Text
    End Sub
    Private Sub HFiyat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Chr(44) is the comma. Digits, Backspace and comma are accepted.
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ControlChars.Back And e.KeyChar <> Chr(44) Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Only digits and Backspace pass, so quantities are typed as whole numbers, which the Int32
    ''' conversion in HTeslimEdilen_TextChanged depends on.
    ''' </summary>
    Private Sub HMiktar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HMiktar.KeyPress
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ControlChars.Back Then e.Handled = True
    End Sub
    Private Sub HMiktar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HMiktar.TextChanged

    End Sub
    Private Sub HTutar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Enter in the amount box moves focus to the EKLE button.
        If e.KeyValue = Keys.Enter Then
            EKLE.Select()
        End If
    End Sub
    Private Sub HTutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Same filter as HFiyat_KeyPress: digits, Backspace and the comma decimal separator.
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ControlChars.Back And e.KeyChar <> Chr(44) Then e.Handled = True
    End Sub
   
    Private Sub BTarih_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same description rebuild; the date goes in as typed, with no parsing.
        BAçıklama.Text = "S.Sip. " & BBelgeNo.Text & " - " & BÜnvan1.Text & " / " & BTarih.Text
    End Sub
    Private Sub BAy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyValue = Keys.Enter Then
            ' Enter moves focus on to BCariKodu.
            BCariKodu.Select()
        End If
    End Sub
    Private Sub BAy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        BAçıklama.Text = "S.Sip. " & BBelgeNo.Text & " - " & BÜnvan1.Text & " / " & BTarih.Text

    End Sub
    ''' <summary>
    ''' Deletes the whole document, but only after two separate Yes answers. It removes the
    ''' SSIPARISB header first, then every SSIPARISH line with the same number, and returns to
    ''' SSiparisListe.
    ''' </summary>
    Private Sub İPTALET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İPTALET.Click
        If MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo, Nothing) <> MsgBoxResult.Yes Then Exit Sub
        If MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo, Nothing) <> MsgBoxResult.Yes Then Exit Sub

        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDb.OleDbCommand
        baglanti.Open()
        komut.Connection = baglanti
        komut.CommandText = "delete * from SSIPARISB where BBelgeNo=?"
        komut.Parameters.AddWithValue("BBelgeNo", BBelgeNo.Text)
        komut.ExecuteNonQuery()
        baglanti.Close()

        ' The same connection object is reopened for the second delete. The two deletes do not
        ' share a transaction, so if the line delete fails, the header is already gone.
        Dim baglanti1 As New OleDb.OleDbCommand
        baglanti.Open()
        baglanti1.Connection = baglanti
        baglanti1.CommandText = "delete * from SSIPARISH where HBelgeNo=?"
        baglanti1.Parameters.AddWithValue("HBelgeNo", BBelgeNo.Text)
        baglanti1.ExecuteNonQuery()
        baglanti.Close()


        SSiparisListe.Show() : Me.Close()
    End Sub
    ''' <summary>
    ''' Saves header edits. The number and the customer code must both be non-empty; then the header
    ''' row with that number is updated, and a status-date row in SSIPARISB_LOG is inserted or
    ''' updated. The affected-row count is not read, so the log step runs whether or not a header
    ''' row matched.
    ''' </summary>
    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click
        
        If MsgBox("Belge KAYIT edilsin mi?", MsgBoxStyle.YesNo, Nothing) <> MsgBoxResult.Yes Then Exit Sub

        If BBelgeNo.Text = "" Then
            MsgBox("Dikkat.BelgeNo boş olamaz.")
            BBelgeNo.Select()
        Else : If BCariKodu.Text = "" Then
                MsgBox("Dikkat.CariKodu boş olamaz.")
                BCariKodu.Select()
            Else

                Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
                Dim komut As New OleDb.OleDbCommand
                baglanti.Open()
                komut.Connection = baglanti
                ' Totals are reset to the text zeros on every save, as in EKLE. The parameters
                ' follow the ? order, with BBelgeNo last for the WHERE clause.
                komut.CommandText = "update SSIPARISB set [BTipi]=?, [BAçıklama]=?, [BCariKodu]=?, [BÜnvan]=?, [BTarih]=?, [BToplam]='0,00', [BKDV]='0', [BYekün]='0,00', [BAçıklama1]=?, [BAçıklama2]=? where  [BBelgeNo]=?"
                komut.Parameters.AddWithValue("BTipi", BTipi.Text)
                komut.Parameters.AddWithValue("BAçıklama", BAçıklama.Text)
                komut.Parameters.AddWithValue("BCariKodu", BCariKodu.Text)
                komut.Parameters.AddWithValue("BÜnvan", BÜnvan1.Text)
                komut.Parameters.AddWithValue("BTarih", BTarih.Text)
                komut.Parameters.AddWithValue("BAçıklama1", BAçıklama1.Text)
                komut.Parameters.AddWithValue("BAçıklama2", BAçıklama2.Text)
                komut.Parameters.AddWithValue("BBelgeNo", BBelgeNo.Text)
                ' Shows the SQL text before running it; the values appear only as ? because they
                ' are sent separately.
                MsgBox(komut.CommandText)
                ' Finally closes the connection even when the update throws; the exception then
                ' leaves the handler before the log step.
                Try
                    komut.ExecuteNonQuery()
                Finally
                    baglanti.Close()
                End Try


                ''  LOG kaydı oluşturuyor
                Dim baglanti_log_kayit1 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
                ' Counts log rows for this number to choose between inserting a first log row and
                ' updating the existing one.
                Dim komutbilgi_log_kayit1 As New OleDb.OleDbDataAdapter("select (BBelgeno) from SSIPARISB_LOG WHERE [BBelgeno]=?", baglanti_log_kayit1)
                komutbilgi_log_kayit1.SelectCommand.Parameters.AddWithValue("BBelgeno", BBelgeNo.Text)
                baglanti_log_kayit1.Open()
                Dim datatablem_log_kayit1 As New DataTable
                komutbilgi_log_kayit1.Fill(datatablem_log_kayit1)
                baglanti_log_kayit1.Close()
                Dim DT_recSayisi_log_kayit As Double = datatablem_log_kayit1.Rows.Count
                If DT_recSayisi_log_kayit = 0 Then
                    Dim komut_log_kayit As New OleDb.OleDbCommand
                    baglanti.Open()
                    komut_log_kayit.Connection = baglanti
                    ' Default insert for any BTipi other than the three statuses below; it stores
                    ' the literal texts 'today' and 'aaa'. Each matching If replaces the command
                    ' text. The BBelgeNo parameter added next stays valid because every variant
                    ' has exactly one ?.
                    komut_log_kayit.CommandText = "insert into SSIPARISB_LOG ( [BBelgeNo], [BSiparisTarihi], [BOnayTarihi]) VALUES (?,'today', 'aaa' )"
                    komut_log_kayit.Parameters.AddWithValue("BBelgeNo", BBelgeNo.Text)
                    If BTipi.Text = "Onaylandı" Then
                        ' Today is concatenated into the SQL as text in the current culture's date
                        ' format, not passed as a parameter. For example, BTipi "Hazır" with no
                        ' log row inserts only the number and BHazırlanmaTarihi.
                        komut_log_kayit.CommandText = "insert into SSIPARISB_LOG ( [BBelgeNo], [BSiparisTarihi], [BOnayTarihi]) VALUES (?,'" & Today & "', '" & Today & "' )"
                    End If
                    If BTipi.Text = "Hazır" Then
                        komut_log_kayit.CommandText = "insert into SSIPARISB_LOG ( [BBelgeNo], [BHazırlanmaTarihi]) VALUES (?,'" & Today & "')"
                    End If
                    If BTipi.Text = "Teslim Edildi" Then
                        komut_log_kayit.CommandText = "insert into SSIPARISB_LOG ( [BBelgeNo], [BTeslimTarihi]) VALUES (?,'" & Today & "')"
                    End If
                    Try
                        komut_log_kayit.ExecuteNonQuery()
                    Finally
                        baglanti.Close()
                    End Try
                    ' Closing the default SSiparisListe instance and then showing it yields a new
                    ' instance, so its Load runs again and the list reloads after the save.
                    SSiparisListe.Close() : SSiparisListe.Show() : Me.Close()
                Else

                    Dim baglanti_log_kayit11 As New OleDb.OleDbCommand
                    baglanti.Open()
                    baglanti_log_kayit11.Connection = baglanti
                    ' The default update is the same as the Onaylandı case and sets both the order
                    ' and approval dates. Hazır and Teslim Edildi overwrite only their own date
                    ' column, so dates from earlier statuses stay in the row.
                    baglanti_log_kayit11.CommandText = "update SSIPARISB_LOG set [BSiparisTarihi]='" & Today & "', [BOnayTarihi]='" & Today & "' where  [BBelgeNo]=?"
                    baglanti_log_kayit11.Parameters.AddWithValue("BBelgeNo", BBelgeNo.Text)
                    If BTipi.Text = "Onaylandı" Then
                        baglanti_log_kayit11.CommandText = "update SSIPARISB_LOG set [BSiparisTarihi]='" & Today & "', [BOnayTarihi]='" & Today & "' where  [BBelgeNo]=?"
                    End If
                    If BTipi.Text = "Hazır" Then
                        baglanti_log_kayit11.CommandText = "update SSIPARISB_LOG set [BHazırlanmaTarihi]='" & Today & "' where  [BBelgeNo]=?"
                    End If
                    If BTipi.Text = "Teslim Edildi" Then
                        baglanti_log_kayit11.CommandText = "update SSIPARISB_LOG set [BTeslimTarihi]='" & Today & "' where  [BBelgeNo]=?"
                    End If
                    Try
                        baglanti_log_kayit11.ExecuteNonQuery()
                    Finally
                        baglanti.Close()
                    End Try
                    SSiparisListe.Close() : SSiparisListe.Show() : Me.Close()
                End If
            End If
        End If
    End Sub
   
    Private Sub BCariKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BCariKodu.KeyDown
        ' F1 opens the customer search window like the "..." button. Enter
        ' then loads the customer by code.
        If e.KeyValue = Keys.F1 Then
            FCariWin.Show()
        End If

        If e.KeyValue = Keys.Enter Then
            Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' select * from CARI, so the indices below are column positions: 0 is the code, 1 to 4
            ' are the title and address lines, and positions 5, 8 and 9 are not read.
            Dim komutbilgi As New OleDb.OleDbDataAdapter("select * from CARI where CariKOdu=? ", baglanti)
            komutbilgi.SelectCommand.Parameters.AddWithValue("CariKOdu", BCariKodu.Text)
            baglanti.Open()
            Dim datatablem As New DataTable
            komutbilgi.Fill(datatablem)
            baglanti.Close()
            Dim DT_recSayisi As Double
            DT_recSayisi = datatablem.Rows.Count
            ' An unknown code clears the code and every customer field and returns focus for
            ' another try. A match copies the fields and moves on to HStokKodu.
            If DT_recSayisi = 0 Or DT_recSayisi = -1 Then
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

                BCariKodu.Select()
            Else
                BCariKodu.Text = datatablem.Rows(0).ItemArray(0).ToString
                ' Setting BÜnvan1 raises its TextChanged handler, which puts the new title into
                ' BAçıklama.
                BÜnvan1.Text = datatablem.Rows(0).ItemArray(1).ToString
                Bünvan2.Text = datatablem.Rows(0).ItemArray(2).ToString
                BAdres1.Text = datatablem.Rows(0).ItemArray(3).ToString
                BAdres2.Text = datatablem.Rows(0).ItemArray(4).ToString
                Bİlçe.Text = datatablem.Rows(0).ItemArray(6).ToString
                Bİl.Text = datatablem.Rows(0).ItemArray(7).ToString
                BVergiDairesi.Text = datatablem.Rows(0).ItemArray(10).ToString
                BVergiNumarası.Text = datatablem.Rows(0).ItemArray(11).ToString
                BUygulanacakFiyat.Text = datatablem.Rows(0).ItemArray(12).ToString
                HStokKodu.Select()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same header and line deletes as İPTALET for the number in BBelgeNo, then returns to
    ''' SSiparisListe.
    ''' </summary>
    Private Sub Anamenü_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo, Nothing)
        MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo, Nothing)

        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDb.OleDbCommand
        baglanti.Open()
        komut.Connection = baglanti
        komut.CommandText = "delete * from SSIPARISB where BBelgeNo=?"
        komut.Parameters.AddWithValue("BBelgeNo", BBelgeNo.Text)
        komut.ExecuteNonQuery()
        baglanti.Close()

        Dim baglanti1 As New OleDb.OleDbCommand
        baglanti.Open()
        baglanti1.Connection = baglanti
        baglanti1.CommandText = "delete * from SSIPARISH where HBelgeNo=?"
        baglanti1.Parameters.AddWithValue("HBelgeNo", BBelgeNo.Text)
        baglanti1.ExecuteNonQuery()
        baglanti.Close()


        SSiparisListe.Show() : Me.Close()
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        ' Closes this form and shows SSiparisTeslimListe, whereas the cancel and save paths return
        ' to SSiparisListe.
        Me.Close()
        SSiparisTeslimListe.Show()
    End Sub


    Private Sub ÖNİZLEME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖNİZLEME.Click
        ' Shows the preview modally; the drawing itself is done in PrintDocument1_PrintPage.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub
    ''' <summary>
    ''' Draws one page from the current text boxes, not from the database or the grid. The customer
    ''' block is at x 50 from y 100, the tax block from y 300, the document number and date at x
    ''' 550, and at y 420 only the single line held in the H fields. HasMorePages is never set, so
    ''' the output is one page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ''Cari Bilgileri
        Dim yazıTipi As String = "Tahoma"
        ' CInt("10") gives the point size 10.
        Dim boyut As Integer = CInt("10")

        ' Using disposes both fonts and both brushes when drawing ends.
        Using yazı As New Font(yazıTipi, boyut, FontStyle.Regular), kırmızı As New SolidBrush(Color.Red), siyah As New SolidBrush(Color.Black), başlık As New Font("Tahoma", 12, FontStyle.Regular)
            e.Graphics.DrawString("******** SIPARIS BASKI ÖNİZLEME ********", başlık, kırmızı, 225, 20)

            e.Graphics.DrawString("Cari Bilgileri :", yazı, kırmızı, 50, 100)
            e.Graphics.DrawString(BCariKodu.Text, yazı, siyah, 50, 120)
            e.Graphics.DrawString(BÜnvan1.Text, yazı, siyah, 50, 140)
            e.Graphics.DrawString(Bünvan2.Text, yazı, siyah, 50, 160)
            e.Graphics.DrawString(BAdres1.Text, yazı, siyah, 50, 180)
            e.Graphics.DrawString(BAdres2.Text, yazı, siyah, 50, 200)
            e.Graphics.DrawString(Bİlçe.Text, yazı, siyah, 50, 220)
            e.Graphics.DrawString(Bİl.Text, yazı, siyah, 50, 240)

            e.Graphics.DrawString("Vergi Bilgileri :", yazı, kırmızı, 50, 300)
            e.Graphics.DrawString(BVergiDairesi.Text, yazı, siyah, 50, 320)
            e.Graphics.DrawString(BVergiNumarası.Text, yazı, siyah, 50, 340)
            ' A fixed label, not a field value.
            e.Graphics.DrawString("TC KİMLİK NO", yazı, siyah, 50, 360)

            ''Belge Bilgileri
            e.Graphics.DrawString("Belge Bilgileri :", yazı, kırmızı, 550, 100)
            e.Graphics.DrawString(BBelgeNo.Text, yazı, siyah, 550, 120)
            e.Graphics.DrawString(BTarih.Text, yazı, siyah, 550, 140)

            ''Hareket Bilgileri
            e.Graphics.DrawString("Hareket Bilgileri :", yazı, kırmızı, 50, 400)
            e.Graphics.DrawString(HStokKodu.Text, yazı, siyah, 50, 420)
            e.Graphics.DrawString(HStokAdı.Text, yazı, siyah, 180, 420)
            e.Graphics.DrawString(HMiktar.Text, yazı, siyah, 430, 420)
        End Using
    End Sub
    ''' <summary>
    ''' Enter moves to BBelgeNo. The keyboard path runs BTipi, BBelgeNo (which goes on only for a
    ''' free number), BTarih; BAy leads to BCariKodu, a found customer leads to HStokKodu, and
    ''' HTutar leads to EKLE.
    ''' </summary>
    Private Sub BTipi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BTipi.KeyDown
        If e.KeyValue = Keys.Enter Then
            BBelgeNo.Select()
        End If
    End Sub

    ''' <summary>
    ''' Loads one line into the H entry fields. Column 0 of the clicked row holds Kimlik, because
    ''' both grid queries select it first, and Val turns it into the number used for the lookup. The
    ''' MsgBox shows that key before the lookup.
    ''' </summary>
    Private Sub dg1_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentDoubleClick
        Dim baglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        Dim deger As String
        deger = dg1(0, e.RowIndex).Value
        MsgBox(deger)
        Dim komutbilgi As New OleDb.OleDbDataAdapter("select * from SSIPARISH where Kimlik=?", baglanti)
        komutbilgi.SelectCommand.Parameters.AddWithValue("Kimlik", Val(deger))
        baglanti.Open()
        Dim datatablem As New DataTable
        komutbilgi.Fill(datatablem)
        baglanti.Close()
        Dim DT_recSayisi As Double

        DT_recSayisi = datatablem.Rows.Count
        If DT_recSayisi = 0 Or DT_recSayisi = -1 Then
            MsgBox(" Kodlu hareket bulunamadı.")
        Else
            ' The indices are SSIPARISH column positions from select *, so 3, 4, 6 and 7 fill
            ' stock code, name, unit and ordered quantity.
            HStokKodu.Text = datatablem.Rows(0).ItemArray(3).ToString
            HStokAdı.Text = datatablem.Rows(0).ItemArray(4).ToString
            HBirim.Text = datatablem.Rows(0).ItemArray(6).ToString
            HMiktar.Text = datatablem.Rows(0).ItemArray(7).ToString

        End If
    End Sub

    
    
    ''' <summary>
    ''' Keeps HKalan equal to HMiktar minus HTeslimEdilen. Trace: with HMiktar 10, typing 7 gives
    ''' HKalan 3. Typing 12 exceeds 10, so the warning shows and the box is reset to 0; that
    ''' re-raises this handler, which sets HKalan to 10.
    ''' </summary>
    Private Sub HTeslimEdilen_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTeslimEdilen.TextChanged
        Dim tes As Int32
        Dim sip As Int32
        Dim ks As Int32
      


        ' An emptied box is set to 0, which re-enters this handler with "0"; SelectAll lets the
        ' next digit typed replace it.
        If HTeslimEdilen.Text = "" Then
            HTeslimEdilen.Text = 0
            HTeslimEdilen.SelectAll()
        End If
       
        If tes >= 0 And tes <= 999 Then
            ' These assignments convert the text to Int32 implicitly and throw for text that is
            ' not a whole number, such as a decimal quantity loaded into HMiktar.
            tes = HTeslimEdilen.Text
            sip = HMiktar.Text
            If tes > sip Then
                MsgBox("Sipariş miktarını geçtiniz.")
                HTeslimEdilen.Text = 0
                HTeslimEdilen.SelectAll()
            Else
                If tes <= sip Then
                    ks = sip - tes
                    HKalan.Text = ks
                End If
            End If
        End If
    End Sub

End Class
