''' <summary>
''' A personnel ledger form that lists one employee's slips from the FIS_PER table of DATA.mdb and
''' shows their debit and credit totals and the net balance. On load it fills the grid and the
''' summary fields, using whatever PersonelKodu holds and the working year in Giris.e5. The add
''' button computes the next slip number and opens PFisEkle in "EKLE" mode, and a double-click on a
''' grid row opens that slip in "DEGISTIR" mode; both prefill the shared PFisEkle instance field by
''' field before ShowDialog. The two Excel buttons export the employee's slips within the
''' Tarih11–Tarih22 range to the same workbook file and open it.
''' </summary>
Public Class PHareket

    ''' <summary>
    ''' Without a working year the form stops here, so the grid, the totals and Mesaj1 all stay
    ''' empty.
    ''' </summary>
    Private Sub PHareket_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Giris.e5.Text = "" Then
            MsgBox("Parametreler>Firma Paramreler>Çalışma Yılı alanını doldurunuz.")
            Exit Sub
        End If
        ' The default range covers the whole working year, so a year entry "Y" gives "01.01.Y" to
        ' "31.12.Y"; only the Excel exports use this range.
        Tarih11.Text = "01.01." & Giris.e5.Text
        Tarih22.Text = "31.12." & Giris.e5.Text


        Dim myconnection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The grid shows every slip of the employee regardless of the date range, ordered by date
        ' and then by slip number.
        Dim mydataadapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("select (FişNo),(Tarih),(Açıklama),(Borç),(Alacak) from FIS_PER where PersonelKodu =? ORDER BY Tarih,fişno", myconnection)
        mydataadapter.SelectCommand.Parameters.AddWithValue("?", PersonelKodu.Text)
        myconnection.Open()
        Dim myds As New DataTable
        mydataadapter.Fill(myds)
        dgcarilist.DataSource = myds
        myconnection.Close()

        ' The grouped result is used only to count rows, which tells whether the employee has any
        ' slip at all.
        Dim mydataadapter00 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("SELECT FIS_PER.PersonelKodu, FIS_PER.Adı, Sum(FIS_PER.Borç) AS ToplaBorç, Sum(FIS_PER.Alacak) AS ToplaAlacak FROM(FIS_PER)GROUP BY FIS_PER.PersonelKodu, FIS_PER.Adı HAVING (((FIS_PER.PersonelKodu)=?));", myconnection)
        mydataadapter00.SelectCommand.Parameters.AddWithValue("?", PersonelKodu.Text)

        myconnection.Open()
        Dim myds00 As New DataTable
        mydataadapter00.Fill(myds00)
        myconnection.Close()

        Dim kayıtadeti00 As Double

        kayıtadeti00 = myds00.Rows.Count
        ' An employee with no slips leaves the summary fields and Mesaj1 as they were.
        If kayıtadeti00 = 0 Or kayıtadeti00 = (-1) Then
            Exit Sub
        End If
        '-----------------ÖZET TABLO----------------'

        Dim mydataadapter0 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("SELECT SUM (BORÇ) FROM FIS_PER where PersonelKodu =?  ", myconnection)
        ' The two sums come from separate queries on one open connection, and each fills a
        ' single-row table.
        mydataadapter0.SelectCommand.Parameters.AddWithValue("?", PersonelKodu.Text)
        Dim mydataadapter1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("SELECT SUM (ALACAK) FROM FIS_PER where PersonelKodu=? ", myconnection)
        mydataadapter1.SelectCommand.Parameters.AddWithValue("?", PersonelKodu.Text)

        myconnection.Open()
        Dim myds0 As New DataTable
        Dim myds1 As New DataTable

        mydataadapter0.Fill(myds0)
        mydataadapter1.Fill(myds1)
        myconnection.Close()

        ToplamBorç.Text = myds0.Rows(0).ItemArray(0).ToString
        ToplamAlacak.Text = myds1.Rows(0).ItemArray(0).ToString

        ' A SUM over no matching rows returns a null, which ToString turns into an empty string,
        ' so it is replaced by 0 before the numeric conversion below.
        If ToplamBorç.Text = "" Then
            ToplamBorç.Text = 0
        End If
        If ToplamAlacak.Text = "" Then
            ToplamAlacak.Text = 0
        End If

        Dim borç As Double
        Dim alacak As Double
        Dim gborç As Double
        Dim galacak As Double

        borç = ToplamBorç.Text
        alacak = ToplamAlacak.Text
        ' Both differences are computed so that exactly one of them is non-negative, e.g. debit
        ' 1500 and credit 1000 give GenelBorç 500.00 and a GenelAlacak of -500, which shows as
        ' "0,00".
        gborç = borç - alacak
        galacak = alacak - borç

        ' A negative sum is shown as "0,00" rather than with its sign.
        If borç >= 0 Then
            ToplamBorç.Text = borç.ToString("N2")
        Else
            ToplamBorç.Text = "0,00"
        End If

        If alacak >= 0 Then
            ToplamAlacak.Text = alacak.ToString("N2")
        Else
            ToplamAlacak.Text = "0,00"
        End If

        If gborç >= 0 Then
            GenelBorç.Text = gborç.ToString("N2")
        Else
            GenelBorç.Text = "0,00"
        End If

        If galacak >= 0 Then
            GenelAlacak.Text = galacak.ToString("N2")
        Else
            GenelAlacak.Text = "0,00"
        End If
        ' The status line joins the working year, Giris.e1 and the folder the program runs from.
        Mesaj1.Text = Giris.e5.Text & " - " & Giris.e1.Text & " / Program Yolu: " & My.Application.Info.DirectoryPath
    End Sub

    ''' <summary>
    ''' Prepares PFisEkle for a new slip: the next slip number, the employee fields copied from this
    ''' form, wages from the employee's daily wage and hours, and every amount field reset to "0".
    ''' </summary>
    Private Sub CARİFİŞEKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CARİFİŞEKLE.Click

        Dim myconnection2 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        ' The highest slip number is taken across the whole table, not per employee, so numbers
        ' stay unique over all staff.
        Dim mydataadapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("select max (FişNo) from FIS_PER ", myconnection2)


        Dim mydataadapter99 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("select * from FIS_PER ", myconnection2)


        myconnection2.Open()
        Dim myds99 As New DataTable
        Dim myds As New DataTable
        mydataadapter.Fill(myds99)
        mydataadapter99.Fill(myds)
        myconnection2.Close()
        Dim kayıtadeti As Double
        ' Every row of the table is loaded only to learn whether the table is empty.
        kayıtadeti = myds.Rows.Count
        Dim sonfisno As Integer
        Dim sonfisnoo As String
        ' An empty table starts numbering at "00001".
        If kayıtadeti = 0 Or kayıtadeti <= 0 Then
            PFisEkle.FişNo.Text = "00001"
            PFisEkle.PersonelKodu.Text = Me.PersonelKodu.Text
            PFisEkle.Adı.Text = Me.Adı.Text
            PFisEkle.Soyadı.Text = Me.Soyadı.Text
            PFisEkle.ISLEM.Text = "EKLE"
            PFisEkle.Tarih.Text = Today
            PFisEkle.Açıklama.Text = ""
            PFisEkle.Saat.Text = Me.saat.Text
            PFisEkle.ygünücreti.Text = Me.ÜcretGün.Text
            If PFisEkle.ygünücreti.Text = "" Then
                PFisEkle.ygünücreti.Text = 0
            End If
            ' The daily wage is normalised to two decimals before it is divided to get the hourly
            ' wage.
            PFisEkle.ygünücreti.Text = CDbl(PFisEkle.ygünücreti.Text).ToString("N2")
            ' The hourly wage is the daily wage divided by the daily hours, so 800 over 8 hours
            ' gives 100.00; an employee with no daily hours has an hourly wage of 0.
            PFisEkle.msaatücreti.Text = If(Me.saat.Text = "", 0, (PFisEkle.ygünücreti.Text) / (Me.saat.Text))
            If PFisEkle.msaatücreti.Text = "" Then
                PFisEkle.msaatücreti.Text = 0
            End If
            PFisEkle.msaatücreti.Text = CDbl(PFisEkle.msaatücreti.Text).ToString("N2")
            PFisEkle.ygün.Text = "0"
            PFisEkle.msaat.Text = "0"
            PFisEkle.tyücreti.Text = "0"
            PFisEkle.tmücreti.Text = "0"
            PFisEkle.nakitavans.Text = "0"
            PFisEkle.nakitavans2.Text = "0"
            PFisEkle.bankaavans.Text = "0"
            PFisEkle.besavans.Text = "0"
            PFisEkle.Borç.Text = "0"
            PFisEkle.Alacak.Text = "0"
            PFisEkle.kesinti1.Text = "0"
            PFisEkle.eklenti1.Text = "0"
            PFisEkle.ÇalıştığıBölüm1.Text = Me.Bölüm.Text

            PFisEkle.BankaTekrar.Checked = False
            PFisEkle.Tarih.Select()
            PFisEkle.ShowDialog()
        Else
            ' The highest number plus one is padded to five digits, so a highest slip 41 gives
            ' "00042".
            sonfisno = CInt(myds99.Rows(0).ItemArray(0).ToString) + 1
            sonfisnoo = Format(sonfisno, "00000")
            PFisEkle.FişNo.Text = sonfisnoo
            PFisEkle.PersonelKodu.Text = Me.PersonelKodu.Text
            PFisEkle.Adı.Text = Me.Adı.Text
            PFisEkle.Soyadı.Text = Me.Soyadı.Text
            PFisEkle.ISLEM.Text = "EKLE"
            PFisEkle.Tarih.Text = Today
            PFisEkle.Açıklama.Text = ""
            PFisEkle.Saat.Text = Me.saat.Text
            PFisEkle.ygünücreti.Text = Me.ÜcretGün.Text
            If PFisEkle.ygünücreti.Text = "" Then
                PFisEkle.ygünücreti.Text = 0
            End If
            PFisEkle.ygünücreti.Text = CDbl(PFisEkle.ygünücreti.Text).ToString("N2")
            ' Same hourly wage rule as the empty-table branch.
            PFisEkle.msaatücreti.Text = If(Me.saat.Text = "", 0, (PFisEkle.ygünücreti.Text) / (Me.saat.Text))
            If PFisEkle.msaatücreti.Text = "" Then
                PFisEkle.msaatücreti.Text = 0
            End If
            PFisEkle.msaatücreti.Text = CDbl(PFisEkle.msaatücreti.Text).ToString("N2")
            PFisEkle.ygün.Text = "0"
            PFisEkle.msaat.Text = "0"
            PFisEkle.tyücreti.Text = "0"
            PFisEkle.tmücreti.Text = "0"
            PFisEkle.nakitavans.Text = "0"
            PFisEkle.nakitavans2.Text = "0"
            PFisEkle.bankaavans.Text = "0"
            PFisEkle.besavans.Text = "0"
            PFisEkle.Borç.Text = "0"
            PFisEkle.Alacak.Text = "0"
            PFisEkle.kesinti1.Text = "0"
            PFisEkle.eklenti1.Text = "0"

            ' This branch differs from the empty-table branch only in how the slip number is
            ' obtained.
            PFisEkle.BankaTekrar.Checked = False
            PFisEkle.ÇalıştığıBölüm1.Text = Me.Bölüm.Text

            PFisEkle.Tarih.Select()
            PFisEkle.ShowDialog()
        End If
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        PListe.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' A click on the header row (index -1) is ignored; no other click does anything either.
    ''' </summary>
    Private Sub dgcarilist_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgcarilist.CellContentClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Loads one slip by number and opens it in PFisEkle for editing.
    ''' </summary>
    Private Sub dgcarilist_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgcarilist.CellContentDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim myconnection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")


        Dim mydataadapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("select * from FIS_PER where FişNo=? ", myconnection)
        ' The lookup value is taken from the clicked row's cell at grid column index 1.
        mydataadapter.SelectCommand.Parameters.AddWithValue("?", dgcarilist.Item(1, e.RowIndex).Value)

        myconnection.Open()
        Dim myds As New DataTable
        mydataadapter.Fill(myds)
        myconnection.Close()

        Dim kayıtadeti As Double
        kayıtadeti = myds.Rows.Count
        ' When no slip matches, a message is shown and the dialog is not opened.
        If kayıtadeti = 0 Or kayıtadeti = (-1) Then
            MsgBox(" Kodlu personel kart bulunamadı.")
            Exit Sub
        End If
        Dim tarih As Date
        ' Column 1 of the row must hold a value CDate can parse, or the conversion throws.
        tarih = CDate(myds.Rows(0).ItemArray(1).ToString)

        ' Fields are read by position in the "select *" result, so the mapping depends on the
        ' column order of FIS_PER.
        PFisEkle.FişNo.Text = myds.Rows(0).ItemArray(0).ToString
        PFisEkle.Tarih.Text = tarih
        PFisEkle.PersonelKodu.Text = myds.Rows(0).ItemArray(2).ToString
        PFisEkle.Adı.Text = myds.Rows(0).ItemArray(3).ToString
        PFisEkle.Soyadı.Text = myds.Rows(0).ItemArray(4).ToString
        PFisEkle.Açıklama.Text = myds.Rows(0).ItemArray(5).ToString
        PFisEkle.Borç.Text = myds.Rows(0).ItemArray(6).ToString
        PFisEkle.Alacak.Text = myds.Rows(0).ItemArray(7).ToString
        PFisEkle.ÇalıştığıBölüm1.Text = myds.Rows(0).ItemArray(8).ToString
        PFisEkle.Saat.Text = myds.Rows(0).ItemArray(9).ToString
        PFisEkle.ygünücreti.Text = myds.Rows(0).ItemArray(10).ToString
        PFisEkle.ygün.Text = myds.Rows(0).ItemArray(11).ToString
        PFisEkle.tyücreti.Text = myds.Rows(0).ItemArray(12).ToString
        PFisEkle.msaatücreti.Text = myds.Rows(0).ItemArray(13).ToString
        PFisEkle.msaat.Text = myds.Rows(0).ItemArray(14).ToString
        PFisEkle.tmücreti.Text = myds.Rows(0).ItemArray(15).ToString
        PFisEkle.toplamücret.Text = myds.Rows(0).ItemArray(16).ToString
        PFisEkle.nakitavans.Text = myds.Rows(0).ItemArray(17).ToString
        PFisEkle.bankaavans.Text = myds.Rows(0).ItemArray(18).ToString
        ' The value for besavans sits at position 25, after all the other mapped columns.
        PFisEkle.besavans.Text = myds.Rows(0).ItemArray(25).ToString
        PFisEkle.kalan.Text = myds.Rows(0).ItemArray(19).ToString
        PFisEkle.BankaKodu.Text = myds.Rows(0).ItemArray(20).ToString
        ' An empty bank code is shown as "DİĞER".
        If myds.Rows(0).ItemArray(20).ToString = "" Then
            PFisEkle.BankaKodu.Text = "DİĞER"
        End If
        ' Banka receives the raw value of column 20 without the "DİĞER" substitution, so it stays
        ' empty when the code is empty.
        PFisEkle.Banka.Text = myds.Rows(0).ItemArray(20).ToString
        PFisEkle.kesinti1.Text = myds.Rows(0).ItemArray(21).ToString
        PFisEkle.eklenti1.Text = myds.Rows(0).ItemArray(22).ToString
        PFisEkle.nakitavans2.Text = myds.Rows(0).ItemArray(23).ToString
        PFisEkle.Dönem.Text = myds.Rows(0).ItemArray(24).ToString
        ' An empty period is shown as "DİĞER" in the same way.
        If myds.Rows(0).ItemArray(24).ToString = "" Then
            PFisEkle.Dönem.Text = "DİĞER"
        End If
        PFisEkle.BankaTekrar.Checked = False
        ' The mode text tells PFisEkle that an existing slip is being changed rather than added.
        PFisEkle.ISLEM.Text = "DEGISTIR"
        PFisEkle.ShowDialog()

    End Sub
    Private Sub YAZDIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub EXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXCEL.Click

        Dim sgün As String
        Dim sayı As String
        Dim syıl As String
        Dim sayı2 As String
        Dim syıl2 As String
        Dim sgün2 As String
        ' Excel is started through late-bound COM, so every member below is resolved at run time.
        Dim ExcelApp = CreateObject("Excel.Application")
        Try
        ' With alerts off, SaveAs overwrites an existing report file without asking.
        ExcelApp.DisplayAlerts = False
        Dim wbk = ExcelApp.Workbooks.Add
        Dim ExcelSheet = wbk.Worksheets(1)

        Dim dbase As String
        ' The query table reads the database from this fixed path, not from the relative DATA.mdb
        ' the rest of the form uses.
        dbase = "c:\MIBELIO\data.mdb"
        Dim ilkTarih As String
        Dim sonTarih As String
        ilkTarih = Tarih11.Value
        ' The date picker value is split by character position: characters 1–2, 4–5 and 7–10. For
        ' a day-first string such as dd.MM.yyyy, the literal below becomes #MM/dd/yyyy#, the
        ' month-first order that Jet reads inside # delimiters.
        sayı = Mid(ilkTarih, 1, 2)
        sgün = Mid(ilkTarih, 4, 2)
        syıl = Mid(ilkTarih, 7, 4)
        sonTarih = Tarih22.Value
        sayı2 = Mid(sonTarih, 1, 2)
        sgün2 = Mid(sonTarih, 4, 2)
        syıl2 = Mid(sonTarih, 7, 4)
        ' Single quotes in the employee code are doubled so that the code stays inside its SQL
        ' string literal; both ends of the range are inclusive.
        With ExcelSheet.QueryTables.Add("OLEDB;Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbase & ";", ExcelSheet.Range("A1"), "select Tarih,Açıklama,Borç,Alacak from FIS_PER where PersonelKodu='" & Replace(PersonelKodu.Text, "'", "''") & "' and (((FIS_PER.Tarih)>=#" & sgün & "/" & sayı & "/" & syıl & "#)) and  (((FIS_PER.Tarih)<=#" & sgün2 & "/" & sayı2 & "/" & syıl2 & "#)) ORDER BY Tarih,fişno")
            ' Refresh(False) runs the query synchronously, so the rows are on the sheet before the
            ' workbook is saved.
            .Refresh(False)
        End With
        wbk.SaveAs("C:\MIBELIO\RAPOR\PERHAREKET.XLS")
        Finally
            ' Excel is closed even when the export fails; the exception then propagates, so the
            ' saved file is opened only after a successful save.
            ExcelApp.Quit()
        End Try
        ' The saved file is opened in a new Excel process, separate from the automation instance
        ' that was just closed.
        Process.Start("excel.exe", "C:\MIBELIO\RAPOR\PERHAREKET.XLS")

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    ''' <summary>
    ''' Works like the EXCEL button but exports every column of FIS_PER instead of date,
    ''' description, debit and credit.
    ''' </summary>
    Private Sub EXCEL2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EXCEL2.Click

        Dim sgün As String
        Dim sayı As String
        Dim syıl As String
        Dim sayı2 As String
        Dim syıl2 As String
        Dim sgün2 As String
        Dim ExcelApp = CreateObject("Excel.Application")
        Try
        ExcelApp.DisplayAlerts = False
        Dim wbk = ExcelApp.Workbooks.Add
        Dim ExcelSheet = wbk.Worksheets(1)

        Dim dbase As String
        dbase = "c:\MIBELIO\data.mdb"
        Dim ilkTarih As String
        Dim sonTarih As String
        ilkTarih = Tarih11.Value
        sayı = Mid(ilkTarih, 1, 2)
        sgün = Mid(ilkTarih, 4, 2)
        syıl = Mid(ilkTarih, 7, 4)
        sonTarih = Tarih22.Value
        sayı2 = Mid(sonTarih, 1, 2)
        sgün2 = Mid(sonTarih, 4, 2)
        syıl2 = Mid(sonTarih, 7, 4)
        With ExcelSheet.QueryTables.Add("OLEDB;Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbase & ";", ExcelSheet.Range("A1"), "select * from FIS_PER where PersonelKodu='" & Replace(PersonelKodu.Text, "'", "''") & "' and (((FIS_PER.Tarih)>=#" & sgün & "/" & sayı & "/" & syıl & "#)) and  (((FIS_PER.Tarih)<=#" & sgün2 & "/" & sayı2 & "/" & syıl2 & "#)) ORDER BY Tarih,fişno")
            .Refresh(False)
        End With
        ' Both exports write the same file name, so each one replaces the other's report.
        wbk.SaveAs("C:\MIBELIO\RAPOR\PERHAREKET.XLS")
        Finally
            ExcelApp.Quit()
        End Try
        Process.Start("excel.exe", "C:\MIBELIO\RAPOR\PERHAREKET.XLS")
    End Sub
End Class
