Imports System.Data.OleDb
''' <summary>
''' Form that shows cheque and sales-invoice due lists plus purchase/sales totals and two account
''' balances, all read from DATA.mdb, with buttons that refilter the two grids by date range.
''' </summary>
Public Class Önemli

    Private Sub Önemli_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Everything below builds on Giris.e5.Text; if it is empty or ".", the message is shown
        ' and loading stops, so no grid or total is filled.
        If Giris.e5.Text = "" Or Giris.e5.Text = "." Then
            MsgBox("Parametreler>Firma Paramreler>Çalışma Yılı alanını doldurunuz.")
            Exit Sub
        End If

        ' Both range pairs start as the whole year taken from Giris.e5.Text; for text "2024" they
        ' become "01.01.2024" and "31.12.2024", and Tarih33/Tarih44 bound the invoice query below.
        Tarih11.Text = "01.01." & Giris.e5.Text
        Tarih22.Text = "31.12." & Giris.e5.Text
        Tarih33.Text = "01.01." & Giris.e5.Text
        Tarih44.Text = "31.12." & Giris.e5.Text
        ' One connection serves every query in this method; each block opens it just before Fill
        ' and closes it right after.
        Dim baglan As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' çeklist
        Dim S_GUN As String = Today
        ' The Mid positions read Today's string form as dd.MM.yyyy: characters 1–2 are the day,
        ' 4–5 the month and 7–10 the year.
        Dim S_GUN1 As String = Mid(S_GUN, 1, 2)
        Dim S_AY As String = Mid(S_GUN, 4, 2)
        Dim S_YIL As String = Mid(S_GUN, 7, 4)

        ' The LIKE pattern matches any Vade whose text contains the current month between dots,
        ' e.g. ".03.", so cheques due in that month of any year are listed.
        Dim adtr1 As New OleDbDataAdapter("select * from CEK WHERE Vade like '%." & S_AY & ".%'", baglan)
        baglan.Open()
        Dim tablo1 As New DataTable
        adtr1.Fill(tablo1)
        dgceklist.DataSource = tablo1
        baglan.Close()
        ' FATURA LIST
        Dim sTarihi As String = Tarih33.Value
        Dim ilkGun As String = Mid(sTarihi, 1, 2)
        Dim ilkAy As String = Mid(sTarihi, 4, 2)
        Dim ilkYıl As String = Mid(sTarihi, 7, 4)

        Dim set_Tarihi As String = Tarih44.Value
        Dim sonGun As String = Mid(set_Tarihi, 1, 2)
        Dim sonAy As String = Mid(set_Tarihi, 4, 2)
        Dim sonYıl As String = Mid(set_Tarihi, 7, 4)

        ' Jet date literals are #month/day/year#, which is why the parts are reordered;
        ' "01.01.2024" becomes #01/01/2024#. On load the invoices are sorted newest due date
        ' first.
        Dim adtr3 As New OleDbDataAdapter("select FişNo,Tarih,Açıklama,Borç,Vade from FIS_CARI WHERE belgetürü='SFATURA' and (((vade)>=#" & ilkAy & "/" & ilkGun & "/" & ilkYıl & "#)) and  (((vade)<=#" & sonAy & "/" & sonGun & "/" & sonYıl & "#)) ORDER BY VADE DESC ", baglan)
        baglan.Open()
        Dim tablo3 As New DataTable
        adtr3.Fill(tablo3)
        dgfaturalist.DataSource = tablo3
        baglan.Close()

        ' Sums the BYekün column over all SFATURAB rows for sciro. A NULL sum gives an empty
        ' string, which is replaced by 0 before N2 formatting.
        Dim adtr28 As New OleDbDataAdapter("SELECT Sum(BYekün) AS ToplamYekün FROM SFATURAB ", baglan)
        baglan.Open()
        Dim t15 As New DataTable
        adtr28.Fill(t15)
        baglan.Close()
        Dim saymat28 As Double
        saymat28 = t15.Rows.Count
        ' With no rows the method returns here, and the AFATURAB total and both balances below are
        ' not filled.
        If saymat28 = 0 Or saymat28 = -1 Then
            Exit Sub
        Else
            sciro.Text = t15.Rows(0).ItemArray(0).ToString
            If sciro.Text = "" Then sciro.Text = 0
            sciro.Text = CType(sciro.Text, Decimal).ToString("N2")
        End If

        ' Same total over AFATURAB for aciro, with the same empty-to-0 handling and early return.
        Dim adtr0 As New OleDbDataAdapter("SELECT Sum(BYekün) AS ToplamYekün FROM AFATURAB ", baglan)
        baglan.Open()
        Dim t1 As New DataTable
        adtr0.Fill(t1)
        baglan.Close()
        Dim saymat As Double
        saymat = t1.Rows.Count
        If saymat = 0 Or saymat = -1 Then
            Exit Sub
        Else
            aciro.Text = t1.Rows(0).ItemArray(0).ToString
            If aciro.Text = "" Then aciro.Text = 0
            aciro.Text = CType(aciro.Text, Decimal).ToString("N2")
        End If
        ' CARİ KASA HESABI
        Dim adtr5 As New OleDbDataAdapter("SELECT SUM (BORÇ) FROM FIS_CARI where CariKodu ='00000'  ", baglan)
        Dim adtr6 As New OleDbDataAdapter("SELECT SUM (ALACAK) FROM FIS_CARI where CariKodu='00000' ", baglan)
        baglan.Open()
        Dim t5 As New DataTable
        Dim t6 As New DataTable
        adtr5.Fill(t5)
        adtr6.Fill(t6)
        baglan.Close()
        Dim degerbor As String
        Dim degeral As String
        degerbor = t5.Rows(0).ItemArray(0).ToString
        degeral = t6.Rows(0).ItemArray(0).ToString

        ' Empty sums (no matching rows) are set to 0 so the Double conversions below do not
        ' receive "".
        If degerbor = "" Then degerbor = 0
        If degeral = "" Then degeral = 0

        Dim degernet, adegernet As Double
        Dim nnetstr, annetstr As Double

        degernet = CType(degerbor, Double)
        adegernet = CType(degeral, Double)
        annetstr = degernet - adegernet
        nnetstr = adegernet - degernet

        If annetstr >= 0 Then
            kasamevcut.Text = annetstr.ToString("N2")
        Else
            kasamevcut.Text = "0,00"
        End If

        ' Same debit-minus-credit balance for CariKodu '00001', written to kkmevcut and floored at
        ' "0,00" the same way.
        Dim adtr As New OleDbDataAdapter("SELECT SUM (BORÇ) FROM FIS_CARI where CariKodu ='00001'  ", baglan)
        Dim adtr2 As New OleDbDataAdapter("SELECT SUM (ALACAK) FROM FIS_CARI where CariKodu='00001' ", baglan)
        baglan.Open()
        Dim t7 As New DataTable
        Dim t8 As New DataTable
        adtr.Fill(t7)
        adtr2.Fill(t8)
        baglan.Close()
        Dim degerbor1 As String
        Dim degeral1 As String
        degerbor1 = t7.Rows(0).ItemArray(0).ToString
        degeral1 = t8.Rows(0).ItemArray(0).ToString

        If degerbor1 = "" Then degerbor1 = 0
        If degeral1 = "" Then degeral1 = 0

        Dim degernetkk, adegernetkk As Double
        Dim nnetstrkk, annetstrkk As Double

        degernetkk = CType(degerbor1, Double)
        adegernetkk = CType(degeral1, Double)
        annetstrkk = degernetkk - adegernetkk
        nnetstrkk = adegernetkk - degernetkk

        If annetstrkk >= 0 Then
            kkmevcut.Text = annetstrkk.ToString("N2")
        Else
            kkmevcut.Text = "0,00"
        End If
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Refilters the cheque grid to Vade between Tarih11 and Tarih22 inclusive, replacing the
    ''' month-only list built on load.
    ''' </summary>
    Private Sub UYGULA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UYGULA.Click
        Dim baglan14 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' çeklist
        Dim sTarihi As String = Tarih11.Value
        Dim ilkGun As String = Mid(sTarihi, 1, 2)
        Dim ilkAy As String = Mid(sTarihi, 4, 2)
        Dim ilkYıl As String = Mid(sTarihi, 7, 4)

        Dim set_Tarihi As String = Tarih22.Value
        Dim sonGun As String = Mid(set_Tarihi, 1, 2)
        Dim sonAy As String = Mid(set_Tarihi, 4, 2)
        Dim sonYıl As String = Mid(set_Tarihi, 7, 4)

        Dim adtr1 As New OleDbDataAdapter("select * from CEK WHERE (((vade)>=#" & ilkAy & "/" & ilkGun & "/" & ilkYıl & "#)) and  (((Vade)<=#" & sonAy & "/" & sonGun & "/" & sonYıl & "#))", baglan14)
        baglan14.Open()
        Dim tablo14 As New DataTable
        adtr1.Fill(tablo14)
        dgceklist.DataSource = tablo14
        baglan14.Close()
    End Sub

    ''' <summary>
    ''' Refilters the invoice grid to Tarih33–Tarih44 like the load query, but sorted by due date
    ''' ascending.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim baglan15 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        ' FATURA LIST
        Dim sTarihi15 As String = Tarih33.Value
        Dim ilkGun15 As String = Mid(sTarihi15, 1, 2)
        Dim ilkAy15 As String = Mid(sTarihi15, 4, 2)
        Dim ilkYıl15 As String = Mid(sTarihi15, 7, 4)

        Dim set_Tarihi15 As String = Tarih44.Value
        Dim sonGun15 As String = Mid(set_Tarihi15, 1, 2)
        Dim sonAy15 As String = Mid(set_Tarihi15, 4, 2)
        Dim sonYıl15 As String = Mid(set_Tarihi15, 7, 4)

        Dim adtr31 As New OleDbDataAdapter("select FişNo,Tarih,Açıklama,Borç,Vade from FIS_CARI WHERE belgetürü='SFATURA' and (((vade)>=#" & ilkAy15 & "/" & ilkGun15 & "/" & ilkYıl15 & "#)) and  (((vade)<=#" & sonAy15 & "/" & sonGun15 & "/" & sonYıl15 & "#)) ORDER BY VADE", baglan15)
        baglan15.Open()
        Dim tablo31 As New DataTable
        adtr31.Fill(tablo31)
        dgfaturalist.DataSource = tablo31
        baglan15.Close()
    End Sub

    ''' <summary>
    ''' Sets both invoice pickers to today and lists SFATURA rows due today only, since both bounds
    ''' are the same day.
    ''' </summary>
    Private Sub FtVade1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FtVade1.Click
        Dim baglan14 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' FATURA LIST
        Dim sTarih22 As String = Today
        Tarih33.Value = sTarih22

        Dim ilkGun As String = Mid(sTarih22, 1, 2)
        Dim ilkAy As String = Mid(sTarih22, 4, 2)
        Dim ilkYıl As String = Mid(sTarih22, 7, 4)

        Dim set_Tarihi As String = Today
        Tarih44.Value = set_Tarihi
        Dim sonGun As String = Mid(set_Tarihi, 1, 2)
        Dim sonAy As String = Mid(set_Tarihi, 4, 2)
        Dim sonYıl As String = Mid(set_Tarihi, 7, 4)

        Dim adtr3 As New OleDbDataAdapter("select FişNo,Tarih,Açıklama,Borç,Vade from FIS_CARI WHERE belgetürü='SFATURA' and (((vade)>=#" & ilkAy & "/" & ilkGun & "/" & ilkYıl & "#)) and  (((vade)<=#" & sonAy & "/" & sonGun & "/" & sonYıl & "#)) ORDER BY VADE", baglan14)
        baglan14.Open()
        Dim tablo3 As New DataTable
        adtr3.Fill(tablo3)
        dgfaturalist.DataSource = tablo3
        baglan14.Close()
    End Sub

    ''' <summary>
    ''' Lists invoices due in the current month: the start is day "01" and the end is the month's
    ''' last day, and the pickers are updated to show that range.
    ''' </summary>
    Private Sub FtVade2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FtVade2.Click
        Dim baglan14 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' FATURA LIST
        Dim ilkGun As String = "01"
        Dim ilkAy As String = Mid(Today, 4, 2)
        Dim ilkYıl As String = Mid(Today, 7, 4)
        Dim ilkTarih As String
        ilkTarih = ilkGun & "/" & ilkAy & "/" & ilkYıl
        Tarih33.Value = ilkTarih

        ' DaysInMonth gives the last day, e.g. 30 for April and 29 for February in a leap year, so
        ' the upper bound never names a nonexistent date.
        Dim sonGun As String = CStr(Date.DaysInMonth(Today.Year, Today.Month))
        Dim sonAy As String = Mid(Today, 4, 2)
        Dim sonYıl As String = Mid(Today, 7, 4)
        Dim songelen As String
        songelen = sonGun & "/" & sonAy & "/" & sonYıl
        Tarih44.Value = songelen

        Dim adtr3 As New OleDbDataAdapter("select FişNo,Tarih,Açıklama,Borç,Vade from FIS_CARI WHERE belgetürü='SFATURA' and (((vade)>=#" & ilkAy & "/" & ilkGun & "/" & ilkYıl & "#)) and  (((vade)<=#" & sonAy & "/" & sonGun & "/" & sonYıl & "#)) ORDER BY VADE", baglan14)
        baglan14.Open()
        Dim tablo3 As New DataTable
        adtr3.Fill(tablo3)
        dgfaturalist.DataSource = tablo3
        baglan14.Close()
    End Sub

    ''' <summary>
    ''' Lists invoices due in the current calendar year, from 01/01 to 31/12, and writes that range
    ''' into the pickers.
    ''' </summary>
    Private Sub FtVade3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FtVade3.Click

        Dim baglan14 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' FATURA LIST
        Dim ilkGun As String = "01"
        Dim ilkAy As String = "01"
        ' Only the year comes from Today; day and month are fixed, so this range does not depend
        ' on the current month.
        Dim ilkYıl As String = Mid(Today, 7, 4)
        Dim ilkTarih As String
        ilkTarih = ilkGun & "/" & ilkAy & "/" & ilkYıl
        Tarih33.Value = ilkTarih

        Dim sonGun As String = "31"
        Dim sonAy As String = "12"
        Dim sonYıl As String = Mid(Today, 7, 4)
        Dim songelen As String
        songelen = sonGun & "/" & sonAy & "/" & sonYıl
        Tarih44.Value = songelen

        Dim adtr3 As New OleDbDataAdapter("select FişNo,Tarih,Açıklama,Borç,Vade from FIS_CARI WHERE belgetürü='SFATURA' and (((vade)>=#" & ilkAy & "/" & ilkGun & "/" & ilkYıl & "#)) and  (((vade)<=#" & sonAy & "/" & sonGun & "/" & sonYıl & "#)) ORDER BY VADE", baglan14)
        baglan14.Open()
        Dim tablo3 As New DataTable
        adtr3.Fill(tablo3)
        dgfaturalist.DataSource = tablo3
        baglan14.Close()
    End Sub
End Class
