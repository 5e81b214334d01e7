' Exports one customer account's movements to a spreadsheet and emails either an HTML account
' statement or a balance confirmation letter for the customer shown on the form. The export runs a
' query against data.mdb through COM automation, saves the workbook under RAPOR, then reopens it.
' Each mail path takes two clicks: one checks network availability and shows an address panel; the
' send button then reads SMTP settings, builds the subject and body from form controls and sends
' synchronously. The statement email takes its rows from dgcarilist, so the grid must already be
' filled.
Imports System.Data.OleDb
Imports System.Net
Imports System.Net.Mail
Imports System.IO
Partial Public Class CariHareket
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the workbook in a hidden spreadsheet instance, fills it through a query table, saves
    ''' it and quits that instance. It then opens the saved file in a new process.
    ''' </summary>
    Private Sub EXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXCEL.Click
        Dim xlapp As Object = CreateObject("Excel.Application")
        ' With alerts off, SaveAs overwrites an existing CARIHAREKET.XLS without prompting.
        xlapp.DisplayAlerts = False
        Try
        Dim book As Object = xlapp.Workbooks.Add
        Dim worksheet As Object = book.Worksheets(1)
        Dim baglan As String = My.Application.Info.DirectoryPath & "\data.mdb"
        ' The picker value is turned into culture-formatted text, and Mid takes fixed positions.
        ' This assumes a dd.MM.yyyy layout: characters 1-2 give the day, 4-5 the month and 7-10
        ' the year.
        Dim tarih1 As String = Tarih11.Value
        Dim agun As String = Mid(tarih1, 1, 2)
        Dim aay As String = Mid(tarih1, 4, 2)
        Dim ayl As String = Mid(tarih1, 7, 4)
        Dim tarih2 As String = Tarih22.Value
        Dim vgun As String = Mid(tarih2, 1, 2)
        Dim vay As String = Mid(tarih2, 4, 2)
        Dim vyl As String = Mid(tarih2, 7, 4)

        Dim sorgu As Object
        ' The pieces are reordered into the #month/day/year# literal form that Jet SQL expects.
        ' Quotes in the customer code are doubled so they stay inside the string literal.
        sorgu = worksheet.QueryTables.Add("OLEDB;Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & baglan & ";", worksheet.Range("A1"), "select Tarih,Açıklama,Borç,Alacak,Vade from FIS_CARI where carikodu='" & CariKodu.Text.Replace("'", "''") & "' and (((FIS_CARI.Tarih)>=#" & aay & "/" & agun & "/" & ayl & "#)) and  (((FIS_CARI.Tarih)<=#" & vay & "/" & vgun & "/" & vyl & "#)) ORDER BY Tarih,fişno")
        ' When Giris.Office2013 is checked, sorgu is reassigned to a second query table that uses
        ' the ACE provider. Only the object sorgu holds at the refresh is executed.
        If (Giris.Office2013.Checked = True) Then
            sorgu = worksheet.QueryTables.Add("OLEDB;Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source=" & baglan & ";", worksheet.Range("A1"), "select Tarih,Açıklama,Borç,Alacak,Vade from FIS_CARI where carikodu='" & CariKodu.Text.Replace("'", "''") & "' and (((FIS_CARI.Tarih)>=#" & aay & "/" & agun & "/" & ayl & "#)) and  (((FIS_CARI.Tarih)<=#" & vay & "/" & vgun & "/" & vyl & "#)) ORDER BY Tarih,fişno")
        End If
        ' False makes the refresh synchronous, so the rows are in the sheet before SaveAs runs.
        sorgu.Refresh(False)

        ' The RAPOR folder must already exist under the application directory, or SaveAs fails.
        book.SaveAs(My.Application.Info.DirectoryPath & "\RAPOR\CARIHAREKET.XLS")
        Finally
            ' Quit runs in Finally so the automation instance is closed even when the query or
            ' save throws. The exception still propagates, so the file is then not opened.
            xlapp.Quit()
        End Try
        ' This starts a separate instance on the saved file, because the one that wrote it has
        ' already quit.
        Process.Start("excel.exe", My.Application.Info.DirectoryPath & "\RAPOR\CARIHAREKET.XLS")
    End Sub

    ''' <summary>
    ''' First step of the statement email. It shows Panel3 with an empty address box only when a
    ''' network is available. Otherwise it just updates Label7 and returns.
    ''' </summary>
    Private Sub MAILGONDER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MAILGONDER.Click
        Dim inet As Boolean
        Dim Inet2 As String
        inet = My.Computer.Network.IsAvailable
        If inet = True Then
            Inet2 = "İnternet Bağlı."
            Label7.Text = "İnternet Bağlı."
        Else
            Inet2 = "İnternet Bağlı Değil."
            Label7.Text = "İnternet Bağlı Değil."
            Exit Sub
        End If
        If Inet2 = "İnternet Bağlı." Then
            Panel3.Visible = True
            gidecekmail.Text = ""
        Else
            MsgBox("İnternet Bağlantısını Kontrol Ediniz.")
        End If
    End Sub

    ''' <summary>
    ''' Sends the statement. It needs a non-empty address and an available network, and it re-checks
    ''' the network at send time.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If gidecekmail.Text = "" Then
            MsgBox("Mail adresi yazınız.")
            gidecekmail.Select()
            Exit Sub
        End If
        Dim inet As Boolean
        Dim Inet2, Kimden, Gonderen, Port, Password As String
        Dim BoşMi As Double
        inet = My.Computer.Network.IsAvailable
        If inet = True Then
            Inet2 = "İnternet Bağlı."
            Label7.Text = "İnternet Bağlı."
        Else
            Inet2 = "İnternet Bağlı Değil."
            Label7.Text = "İnternet Bağlı Değil."
            Exit Sub
        End If
        If Inet2 = "İnternet Bağlı." Then
            ' Defaults used only when CONFIG.mdb is absent. If the file exists, its EMAIL row
            ' replaces all four values.
            Kimden = "noreply@sender.example"
            Gonderen = "mail.sender.example"
            Port = "587"
            Password = "SMTP_PASSWORD_PLACEHOLDER"
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\CONFIG.mdb") = True Then
                ' Data Source points to the same folder checked above.
                Dim oleBaglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Application.Info.DirectoryPath & "\CONFIG.mdb")
                ' ID is compared as text, so the EMAIL table's ID column must hold the string '1'.
                Dim oleDataAdapter As New System.Data.OleDb.OleDbDataAdapter("select * from EMAIL WHERE ID='1' ", oleBaglanti)
                oleBaglanti.Open()
                Dim dt As New DataTable()
                oleDataAdapter.Fill(dt)
                oleBaglanti.Close()
                ' No matching row means the file exists but holds no settings. Sending is then
                ' abandoned instead of falling back to the defaults.
                BoşMi = dt.Rows.Count()
                If BoşMi = 0 Or BoşMi = -1 Then
                    MsgBox("Email Ayarları Bulunamadı!")
                    Exit Sub
                End If
                ' Columns are read by position, skipping column 0: 1 = sender address, 2 = SMTP
                ' host, 3 = port, 4 = password. Changing the table's column order changes what is
                ' read.
                Kimden = dt.Rows(0).ItemArray.GetValue(1).ToString()
                Gonderen = dt.Rows(0).ItemArray.GetValue(2).ToString()
                Port = dt.Rows(0).ItemArray.GetValue(3).ToString()
                Password = dt.Rows(0).ItemArray.GetValue(4).ToString()
            End If
            Dim kimden2 As String
            ' Sender display name built from two Giris fields joined by a space.
            kimden2 = Giris.e1.Text & " " & Giris.e2.Text
            Dim baslik, Bekle As String
            ' The subject is the concatenation of all five pieces, for example "Sayın; " + code +
            ' " - " + name + " Hesap Ekstreniz.".
            Dim dizi() As String = {"Sayın; ", CariKodu.Text, " - ", Cariİsmi.Text, " Hesap Ekstreniz."}
            baslik = ""
            For i As Integer = 0 To 4
                baslik = baslik & dizi(i)
            Next
            Dim indexim As Integer
            Dim sat1, col1, col2, col3, col4 As String
            Dim rowim As String
            Dim icerik As String = ""
            Dim tablo As String = ""
            Dim i2 As Integer
            ' Every grid row is emitted, so the email shows exactly what the grid currently lists.
            rowim = dgcarilist.Rows.Count
            tablo = "<table border='0' width='650'> <tr><td width='100'>Tarih</td><td width='100'>Açıklama</td><td width='100' align='right'>Borç</td><td width='100' align='right'>Alacak</td></tr>"
            ' rowim holds the row count as text. indexim - 1 turns the 1-based counter into a
            ' 0-based row index. Grid columns 0, 2, 3 and 4 map to the Tarih, Açıklama, Borç and Alacak
            ' headers.
            For indexim = 1 To rowim
                tablo = tablo & " <tr> "
                ' The grid's column 1 is skipped. Column 0 goes under the Tarih header and column
                ' 2 under Açıklama.
                col1 = dgcarilist.Item(0, indexim - 1).Value
                col2 = dgcarilist.Item(2, indexim - 1).Value
                col3 = dgcarilist.Item(3, indexim - 1).Value
                Dim bir1 As Decimal
                ' Non-numeric cell text throws here. Decimal keeps the cents exact on large
                ' amounts.
                bir1 = col3
                ' N2 gives two decimals with the current culture's separators. For example, 1234.5
                ' becomes "1,234.50" or "1.234,50", depending on regional settings.
                col3 = bir1.ToString("N2")
                col4 = dgcarilist.Item(4, indexim - 1).Value
                Dim iki2 As Decimal
                iki2 = col4
                col4 = iki2.ToString("N2")
                ' Nine fragments, all joined by the 0 to 8 loop. The description cell is 350 wide
                ' while its header cell is 100.
                Dim dizim() As String = {" <td width='100'> ", col1, " </td> <td width='350'> ", col2, " </td> <td width='100' align='right'> ", col3, " </td> <td width='100' align='right'> ", col4, " </td> </tr> "}
                sat1 = ""
                For i2 = 0 To 8
                    sat1 = sat1 & dizim(i2)
                Next
                tablo = tablo & sat1
            Next
            ' The totals row copies ToplamBorç and ToplamAlacak as displayed. It is not re-summed
            ' from the rows above.
            tablo = tablo & "<tr><td width='100'></td><td width='100'>Toplamlar</td><td width='100' align='right'>" & ToplamBorç.Text & "</td><td width='100' align='right'>" & ToplamAlacak.Text & "</td></tr>"
            tablo = tablo & "</table>"
            ' Eighteen fragments, all joined by the 0 to 17 loop. Date.Now and rowim are turned
            ' into text, so the timestamp format follows the current culture.
            Dim Dizi2() As String = {Giris.e1.Text, " ", Giris.e2.Text, "<br> ------------------------------------------------ <br> Sayın; ", CariKodu.Text, " - ", Cariİsmi.Text, " hesap ekstreniz aşağıda bilginize sunulmuştur.<br> <br>Cari Hesap Hareket Raporu :<br> ------------------------------------------------ <br>", tablo, "------------------------------------------------ <br><br> Borç Bakiye = ", GenelBorç.Text, "<br> Alacak Bakiye = ", GenelAlacak.Text, "<br>", Date.Now, " tarihindeki hesap ekstreniz.<br>İşlem Sayısı = ", rowim, "<br> Yanlışlık veya hatalı bir işlem var ise irtibat kurunuz. <br><b> Bu mail adresine geri dönüş yapmayınız.Ticari program mailidir.</b>"}
            Bekle = ""
            For i As Integer = 0 To 17
                Bekle = Bekle & Dizi2(i)
            Next
            Dim kime As String
            kime = gidecekmail.Text
            Dim Posta As New MailMessage()
            ' UTF8 encoding lets non-ASCII characters in the display name survive in the From
            ' header.
            Posta.From = New MailAddress(Kimden, kimden2, System.Text.Encoding.UTF8)
            ' MailAddressCollection.Add throws FormatException for a malformed address. Nothing
            ' here catches it, so the handler aborts and the panel stays open.
            Posta.To.Add(kime)
            Posta.Subject = baslik
            Posta.Body = Bekle
            Posta.IsBodyHtml = True
            ' Port is a string passed where an Integer is expected and is converted implicitly. A
            ' non-numeric port from CONFIG.mdb throws here.
            Dim SmtpPosta As New SmtpClient(Gonderen, Port)
            ' The sender address doubles as the SMTP user name.
            SmtpPosta.Credentials = New System.Net.NetworkCredential(Kimden, Password)
            ' Send blocks the UI thread until the server answers. Any SMTP failure propagates
            ' before the success message or the panel hide.
            SmtpPosta.Send(Posta)
            MsgBox(">E-Mail Gönderildi")
            Panel3.Visible = False
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Closes the statement panel without sending.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Panel3.Visible = False
        Me.Refresh()
    End Sub

    Private Sub Tarih11_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tarih11.ValueChanged

    End Sub

    ''' <summary>
    ''' First step of the confirmation letter. It mirrors MAILGONDER_Click but uses Panel4, Label11
    ''' and gidecekmail2.
    ''' </summary>
    Private Sub MUTABAKATGONDER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MUTABAKATGONDER.Click
        Dim inet As Boolean
        Dim Inet2 As String
        inet = My.Computer.Network.IsAvailable
        If inet = True Then
            Inet2 = "İnternet Bağlı."
            Label11.Text = "İnternet Bağlı."
        Else
            Inet2 = "İnternet Bağlı Değil."
            Label11.Text = "İnternet Bağlı Değil."
            Exit Sub
        End If
        If Inet2 = "İnternet Bağlı." Then
            Panel4.Visible = True
            gidecekmail2.Text = ""
        Else
            MsgBox("İnternet Bağlantısını Kontrol Ediniz.")
        End If
    End Sub

    ''' <summary>
    ''' Sends the balance confirmation letter. Besides the address and network checks, it requires
    ''' Giris.e7 to be non-empty, because that text appears twice in the body.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If gidecekmail2.Text = "" Then
            MsgBox("Mail adresi yazınız.")
            gidecekmail2.Select()
            Exit Sub
        End If
        If Giris.e7.Text = "" Then
            MsgBox("Parametreler>Firma Parametreleri>Telefon ve Fax No yazınız.")
            gidecekmail2.Select()
            Exit Sub
        End If
        Dim inet As Boolean
        Dim Inet2, Kimden, Gonderen, Port, Password As String
        Dim BoşMi As Double
        inet = My.Computer.Network.IsAvailable
        If inet = True Then
            Inet2 = "İnternet Bağlı."
            Label11.Text = "İnternet Bağlı."
        Else
            Inet2 = "İnternet Bağlı Değil."
            Label11.Text = "İnternet Bağlı Değil."
            Exit Sub
        End If
        If Inet2 = "İnternet Bağlı." Then
            Kimden = "noreply@sender.example"
            Gonderen = "mail.sender.example"
            Port = "587"
            Password = "SMTP_PASSWORD_PLACEHOLDER"
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\CONFIG.mdb") = True Then
                Dim oleBaglanti As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Application.Info.DirectoryPath & "\CONFIG.mdb")
                Dim oleDataAdapter As New System.Data.OleDb.OleDbDataAdapter("select * from EMAIL WHERE ID='1' ", oleBaglanti)
                oleBaglanti.Open()
                Dim dt As New DataTable()
                oleDataAdapter.Fill(dt)
                oleBaglanti.Close()
                BoşMi = dt.Rows.Count()
                If BoşMi = 0 Or BoşMi = -1 Then
                    MsgBox("Email Ayarları Bulunamadı!")
                    Exit Sub
                End If
                Kimden = dt.Rows(0).ItemArray.GetValue(1).ToString()
                Gonderen = dt.Rows(0).ItemArray.GetValue(2).ToString()
                Port = dt.Rows(0).ItemArray.GetValue(3).ToString()
                Password = dt.Rows(0).ItemArray.GetValue(4).ToString()
            End If
            Dim kimden2 As String
            kimden2 = Giris.e1.Text & " " & Giris.e2.Text
            Dim baslik, Bekle As String
            Dim dizi() As String = {"Sayın; ", CariKodu.Text, " - ", Cariİsmi.Text, " Mütabakat Yazınız."}
            baslik = ""
            For i As Integer = 0 To 4
                baslik = baslik & dizi(i)
            Next
            Dim rowim As String
            Dim icerik As String = ""
            Dim tablo As String = ""
            rowim = dgcarilist.Rows.Count
            tablo = "<table border='0' width='650'> <tr><td width='100'>Sayın;</td></tr>"
            tablo = tablo & "<tr><td width='100'>'" & Now.Date & "' Tarihi itibariyle şirketimiz kayıtlarında '" & GenelBorç.Text & "' TL BORÇ ve '" & GenelAlacak.Text & "' TL ALACAK bakiyesi görülmektedir.</td></tr>"
            tablo = tablo & "</table>"
            ' Blank balance boxes are set to "0" on the form itself. The body built next then
            ' shows 0, and the boxes keep that value afterwards.
            If GenelBorç.Text = "" Then GenelBorç.Text = "0"
            If GenelAlacak.Text = "" Then GenelAlacak.Text = "0"
            ' Sixteen fragments, all joined by the 0 to 15 loop. Unlike the sender display name,
            ' Giris.e1 and Giris.e2 are joined here with no space between them.
            Dim Dizi2() As String = {"MUHASEBE DEPARTMANI DİKKATİNE<br> ------------------------------------------------ <br> <br> Sayın ; <b>", Cariİsmi.Text, "</b> <br> <br> Tarih : <b>", Now.Date, "</b> <br> <br> Şirketimizde bulunan cari hesabınızda <b>", GenelBorç.Text, " TL </b> borç bakiyeniz <br> ve <b>", GenelAlacak.Text, " TL</b> alacak bakiyeniz bulunmaktadır. <BR> <BR> Mutabakatınızın bildirilmesini rica ederiz. <BR> Saygılarımızla. <BR> <BR> <b>", Giris.e1.Text, Giris.e2.Text, "<br>", Giris.e7.Text, "</b><br><br> ------------------------------------------------ <br> NOT: Bakiyede mütabık olmadığınız takdirde <b>", Giris.e7.Text, "</b> nolu TELEFON <br> ile tarafımızla irtibat kurunuz.<br><br>------------------------------------------------ <br>Mütabık olduğumuzu / olmadığımızı bildiririz. <br><br> KAŞE / İMZA <br><br><br><br><br><br><br><br><br> <B> BU EMAİL ADRESİNE GERİ DÖNÜŞ YAPMAYINIZ.<br>TİCARİ PROGRAM EMAİLİDİR.</b><br><br><br>"}
            Bekle = ""
            For i As Integer = 0 To 15
                Bekle = Bekle & Dizi2(i)
            Next
            Dim kime As String
            kime = gidecekmail2.Text
            Dim Posta As New MailMessage()
            Posta.From = New MailAddress(Kimden, kimden2, System.Text.Encoding.UTF8)
            Posta.To.Add(kime)
            Posta.Subject = baslik
            Posta.Body = Bekle
            Posta.IsBodyHtml = True
            Dim SmtpPosta As New SmtpClient(Gonderen, Port)
            SmtpPosta.Credentials = New System.Net.NetworkCredential(Kimden, Password)
            ' As with the statement, a failed send propagates and leaves Panel4 visible.
            SmtpPosta.Send(Posta)
            MsgBox(">E-Mail Gönderildi")
            Panel4.Visible = False
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Closes the confirmation panel without sending.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Panel4.Visible = False
        Me.Refresh()
    End Sub

    Private Sub gidecekmail2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gidecekmail2.TextChanged
    End Sub
End Class
