' Drives a data-entry form that records the lines of one numbered document into the AFATURAH table
' of DATA.mdb and shows running totals per VAT rate. The header (document number, day, month,
' account) is filled in first, and Enter keys move focus from field to field. EKLE_Click checks
' the header, inserts or updates one line, reloads the grid from the database and recomputes the
' net total, the VAT-inclusive total and the tax for rates 01, 08 and 18 with separate SUM
' queries. On Leave, the quantity, price and amount fields keep amount = quantity × price, and the
' price is worked out again when the amount is edited directly. The EKLE button caption selects
' insert or update mode and goes back to add mode after every save. Load and month entry both read
' a license file and may close the form.
Imports System.Data.OleDb

Partial Public Class Sayım
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the line currently in the H fields, then refreshes the grid and every total. The
    ''' button caption is the only mode flag: "+ EKLE" inserts a new line and "= DEĞİŞTİR" updates
    ''' an existing one.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        'EKLE------------------------------------
        Dim MSK As MsgBoxResult
        If EKLE.Text = "+ EKLE" Then MSK = MsgBox("Satır EKLE işlemi yapılsınmı?", vbYesNo)
        If EKLE.Text = "= DEĞİŞTİR" Then MSK = MsgBox("Satır DEĞİŞTİR işlemi yapılsınmı?", vbYesNo)
        If MSK = vbNo Then Exit Sub
        ' An account must be chosen before any line can be saved.
        If BCariKodu.Text = "" Then MsgBox("Cari Kodu Seçiniz.") : BCariKodu.Select() : Exit Sub

        'BELGE NUMARASI KONTROL--------------------------------------------------------------
        Dim bconn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' If the document number already exists in the header table AFATURAB, the line is refused,
        ' so lines cannot be added under a document that is already stored there.
        Dim ButtonDataAdapters As New OleDbDataAdapter("select * from AFATURAB where bbelgeno=?", bconn)
        ButtonDataAdapters.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        bconn.Open()
        Dim Bds As New DataTable
        ButtonDataAdapters.Fill(Bds)
        bconn.Close()

        If Bds.Rows.Count > 0 Then MsgBox("Belge numarasını değiştiriniz.") : BBelgeNo.Select() : Exit Sub

        Dim kdvli As String
        'KAYIT KONTROL Satırda Tutar-------------------------------------

        If HTutar.Text = "0" Then MsgBox("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.") : HStokKodu.Select() : Exit Sub
        If BBelgeNo.Text = "0" Or BBelgeNo.Text = "" Then MsgBox("Dikkat.Belge numarasını kontrol ediniz.") : HStokKodu.Select() : Exit Sub
        'KAYIT KONTROL SONU---------------------------------------------------------------------
        kdvli = (HTutar.Text * (HKdvOranı.Text / 100)) + (HTutar.Text)
        ' The line counter goes up before the insert, so the first line of a document is stored
        ' with HSatırNo 1. In update mode the counter is left alone.
        If EKLE.Text = "+ EKLE" Then SatırSayısı.Text = SatırSayısı.Text + 1

        Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim Komut As New OleDbCommand
        conn.Open()
        Komut.Connection = conn
        If EKLE.Text = "+ EKLE" Then
            ' OleDb parameters are matched by position, not by name, so the AddWithValue calls
            ' below must stay in exactly the order of the columns in this statement.
            Komut.CommandText = "insert into AFATURAH ( [HBelgeNo], [HStokKodu], [HStokAdı], [HKdvOranı], [HBirim], [HMiktar], [HFiyat], [HTutar],[HkdvliTutar],[HSatırNo]) VALUES (?,?,?,?,?,?,?,?,?,?)"
            Komut.Parameters.AddWithValue("?", BBelgeNo.Text)
            Komut.Parameters.AddWithValue("?", HStokKodu.Text)
            Komut.Parameters.AddWithValue("?", HStokAdı.Text)
            Komut.Parameters.AddWithValue("?", HKdvOranı.Text)
            Komut.Parameters.AddWithValue("?", HBirim.Text)
            Komut.Parameters.AddWithValue("?", HMiktar.Text)
            Komut.Parameters.AddWithValue("?", HFiyat.Text)
            Komut.Parameters.AddWithValue("?", HTutar.Text)
            Komut.Parameters.AddWithValue("?", kdvli)
            Komut.Parameters.AddWithValue("?", SatırSayısı.Text)
        End If
        If EKLE.Text = "= DEĞİŞTİR" Then
            ' The update targets the line whose number is in HHSatırno within the current document
            ' number. The last two parameters must stay in the order of the WHERE clause.
            Komut.CommandText = "UPDATE AFATURAH SET [HStokKodu]=?, [HStokAdı]=?, [HKdvOranı]=?, [HBirim]=?, [HMiktar]=?, [HFiyat]=?, [HTutar]=?,[HkdvliTutar]=? where HSatırno= ? and HBelgeNo= ?"
            Komut.Parameters.AddWithValue("?", HStokKodu.Text)
            Komut.Parameters.AddWithValue("?", HStokAdı.Text)
            Komut.Parameters.AddWithValue("?", HKdvOranı.Text)
            Komut.Parameters.AddWithValue("?", HBirim.Text)
            Komut.Parameters.AddWithValue("?", HMiktar.Text)
            Komut.Parameters.AddWithValue("?", HFiyat.Text)
            Komut.Parameters.AddWithValue("?", HTutar.Text)
            Komut.Parameters.AddWithValue("?", kdvli)
            Komut.Parameters.AddWithValue("?", HHSatırno.Text)
            Komut.Parameters.AddWithValue("?", BBelgeNo.Text)
        End If
        ' The connection is closed even if the command fails, but the exception still leaves the
        ' handler, so the grid and totals below are not refreshed in that case.
        Try
            Komut.ExecuteNonQuery()
        Finally
            conn.Close()
        End Try
        'GÜNCELLEME--------------------------------------------------

        Dim connB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The grid is rebound to every stored line of this document, so it shows what is in the
        ' database rather than what was typed.
        Dim ButtonDataAdapter As New OleDbDataAdapter("select * from AFATURAH where HBelgeNo=?", connB)
        ButtonDataAdapter.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connB.Open()
        Dim ds As New DataTable
        ButtonDataAdapter.Fill(ds)
        dg1.DataSource = ds
        connB.Close()

        ' The line fields are cleared to the same defaults Load uses, and the button returns to
        ' add mode for the next line.
        HStokKodu.Text = ""
        HStokAdı.Text = ""
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        EKLE.Text = "+ EKLE"

        Dim adet As Double
        adet = dg1.Rows.Count
        ' With an empty grid the totals are skipped and the header fields stay editable.
        If adet = 0 Or adet = -1 Then MsgBox("satır boş") : Exit Sub

        'YEKÜN HESAPLAMASI---------------------------------------------
        'TOPLAM
        Dim ButtonDataAdapterT As New OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=?  ", connB)
        ButtonDataAdapterT.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connB.Open()
        Dim dsT As New DataTable
        ButtonDataAdapterT.Fill(dsT)
        connB.Close()
        Dim Tplm As Double
        Tplm = 0
        ' At least one line exists at this point, so the SUM returns a value that can be converted
        ' to a number.
        Tplm = CDbl(dsT.Rows(0).ItemArray(0).ToString)
        BToplam.Text = Tplm
        'YEKÜN
        Dim ButtonDataAdapterY As New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM AFATURAH where HBelgeNo=?  ", connB)
        ButtonDataAdapterY.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connB.Open()
        Dim dsY As New DataTable
        ButtonDataAdapterY.Fill(dsY)
        connB.Close()
        Dim Ykn As Double
        Ykn = 0
        Ykn = CDbl(dsY.Rows(0).ItemArray(0).ToString)
        BYekün.Text = Ykn
        'KDV1
        Dim ButtonDataAdapterK1 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=? and HKDVOranı='01' ", connB)
        ButtonDataAdapterK1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connB.Open()
        Dim dsK1 As New DataTable
        ButtonDataAdapterK1.Fill(dsK1)
        connB.Close()
        Dim Kdv1 As Double
        Kdv1 = 0
        ' A SUM over no matching rows returns DBNull, whose text is empty, so a rate with no lines
        ' leaves its tax at 0. For example, lines at rate "08" totalling 250 give 250 × 0.08 = 20.
        If dsK1.Rows(0).ItemArray(0).ToString = "" Then
        Else
            Kdv1 = CDbl(dsK1.Rows(0).ItemArray(0).ToString) * 0.01
        End If
        BKdv1.Text = Kdv1
        ' Round-trip through Double to show two decimals in the current culture, so 2.5
        ' becomes 2.50.
        BKdv1.Text = CDbl(BKdv1.Text).ToString("N2")

        'KDV8
        Dim ButtonDataAdapterK8 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=? and HKDVOranı='08' ", connB)
        ButtonDataAdapterK8.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connB.Open()
        Dim dsK8 As New DataTable
        ButtonDataAdapterK8.Fill(dsK8)
        connB.Close()
        ' Kdv8 is declared as a String, so the product is stored as text here and parsed back to a
        ' number before it is formatted.
        Dim Kdv8 As String
        Kdv8 = 0
        If dsK8.Rows(0).ItemArray(0).ToString = "" Then
        Else
            Kdv8 = CDbl(dsK8.Rows(0).ItemArray(0).ToString) * 0.08
        End If

        BKdv8.Text = Kdv8
        BKdv8.Text = CDbl(BKdv8.Text).ToString("N2")

        'KDV18
        Dim ButtonDataAdapterK18 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM AFATURAH where HBelgeNo=? and HKDVOranı='18' ", connB)
        ButtonDataAdapterK18.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connB.Open()
        Dim dsK18 As New DataTable
        ButtonDataAdapterK18.Fill(dsK18)
        connB.Close()
        Dim Kdv18 As String
        Kdv18 = 0
        If dsK18.Rows(0).ItemArray(0).ToString = "" Then
        Else
            Kdv18 = CDbl(dsK18.Rows(0).ItemArray(0).ToString) * 0.18
        End If
        BKdv18.Text = Kdv18
        BKdv18.Text = CDbl(BKdv18.Text).ToString("N2")

        'YEKÜN SONU-------------------------------------------------------------
        BKDV.Text = CDbl(BYekün.Text) - CDbl(BToplam.Text)
        'BÖLÜM KİLİTLE
        BBelgeNo.ReadOnly = True
        BGün.ReadOnly = True
        BAy.ReadOnly = True
        BCariKodu.ReadOnly = True
        HStokKodu.Select()
    End Sub

    Private Sub BBelgeNo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BBelgeNo.Enter
    End Sub

    ''' <summary>
    ''' Enter validates the document number and then moves focus to the day field.
    ''' </summary>
    Private Sub BBelgeNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BBelgeNo.KeyDown
        ' On Enter the document number is checked against the header table only
        ' when Enter is pressed.
        If e.KeyValue = Keys.Enter Then
            ' The text is compared literally, so only an empty value or one to three spaces is
            ' rejected here.
            If BBelgeNo.Text = "" Or BBelgeNo.Text = " " Or BBelgeNo.Text = "  " Or BBelgeNo.Text = "   " Then MsgBox("Belge numarası boş olamaz.") : BBelgeNo.Select() : Exit Sub

            'BELGE NUMARASI KONTROL--------------------------------------------------------------
            Dim bconn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim ButtonDataAdapters As New OleDbDataAdapter("select * from AFATURAB where bbelgeno=?", bconn)
            ButtonDataAdapters.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            bconn.Open()
            Dim Bds As New DataTable
            ButtonDataAdapters.Fill(Bds)
            bconn.Close()
            Dim adet As Double
            adet = Bds.Rows.Count
            ' This is the same duplicate check EKLE_Click repeats before every save.
            If adet > 0 Then MsgBox("Belge numarasını değiştiriniz.") : BBelgeNo.Select() : Exit Sub

            BGün.Select()
        End If
    End Sub

    ''' <summary>
    ''' The document number is restricted to digits, which keeps the AFATURAB lookup comparing plain
    ''' numbers.
    ''' </summary>
    Private Sub BBelgeNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BBelgeNo.KeyPress
        ' Apart from Backspace, every non-digit keystroke is discarded, so only digits
        ' can be typed.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back Then e.Handled = True
    End Sub

    Private Sub BBelgeNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BBelgeNo.TextChanged
        ' The description combines the document number and the account title. The same expression
        ' is repeated in the title, day and month TextChanged handlers so the description stays
        ' current whichever of them changes.
        BAçıklama.Text = "A." & "Ft." & " " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub BCariKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FCariWin.İşlem.Text = "AFATURA"
        FCariWin.ShowDialog()
    End Sub

    ''' <summary>
    ''' A stock lookup is allowed only after an account is chosen. The İşlem text is set before the
    ''' window opens, and the window is shown without blocking this form.
    ''' </summary>
    Private Sub HStokKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HStokKodu_Bul.Click
        If BCariKodu.Text = "" Then MsgBox("Cari kodu seçiniz.") : BCariKodu.SelectAll() : Exit Sub
        FStokWİn.İşlem.Text = "SAYIM"
        FStokWİn.Show()
    End Sub

    ''' <summary>
    ''' First runs the license check, then resets the line fields and counters and stamps the
    ''' current date and time into the header.
    ''' </summary>
    Private Sub Sayım_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'LİSANS TARİH KONTROL--------------------------------------------
        Dim LİSSYS As String
        If System.IO.File.Exists("c:\windows\lisanssys.txt") = True Then

            ' The file contents are compared against a fixed value. On a mismatch, the form closes
            ' once the list form's record counter reads 20, and the list form is closed and
            ' reopened.
            LİSSYS = System.IO.File.ReadAllText("C:\windows\lisanssys.Txt")

            If LİSSYS = "157100" Then

            Else

                If AFaturaListe.KayıtSayısı.Text = 20 Then
                    MsgBox("Demoda en fazla 20 adet fatura girebilirsiniz.")
                    Me.Close()
                    AFaturaListe.Close()
                    AFaturaListe.Show()
                End If
            End If
        Else
            ' If the license file is missing, the form closes regardless of the count.
            MsgBox("Lisans hatası : Lisans dosyası bulunamadı.")
            Me.Close()
        End If
        'LİSANS TARİH KONTROL SONU-----------------------------------
        HStokKodu.Text = ""
        HStokAdı.Text = ""
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        SatırSayısı.Text = "0"
        HHSatırno.Text = "0"
        BKDV.Text = ""
        Bİskonto.Text = ""
        BTevkifat.Text = ""
        BGün.Text = Today.Day
        BAy.Text = Today.Month
        BYıl.Text = Today.Year
        BYıl.Text = Today.Year

        ' Day and month are padded to two digits, for example 5 becomes "05". The month check in
        ' BAy_Leave compares these padded strings.
        Dim BBG As Integer = BGün.Text
        BGün.Text = Format(BBG, "00")
        Dim BBA As Integer = BAy.Text
        BAy.Text = Format(BBA, "00")
        Dim BBS, BBD As Integer
        ' The time is built as HH:mm, for example 9:07 becomes "09:07".
        BBS = Now.Hour.ToString
        BBD = Now.Minute.ToString
        Dim A As String
        Dim B As String
        A = Format(BBS, "00")
        B = Format(BBD, "00")
        Dim BS As String
        BS = A + ":" + B
        BSaat.Text = BS
        BBelgeNo.Select()
    End Sub

    Private Sub BÜnvan_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BÜnvan1.TextChanged
        BAçıklama.Text = "A." & "Ft." & " " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub HFiyat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HFiyat.KeyDown
        ' Enter moves focus to the amount field.
        If e.KeyValue = Keys.Enter Then HTutar.Select()
        ' The D key converts a VAT-inclusive price to net, for example 118
        ' at rate 18 gives 118 / 1.18 = 100. KeyPress discards the letter itself, so only the
        ' conversion happens.
        If e.KeyValue = Keys.D Then
            Dim KDVSİZ As Double
            Dim KDVİLE As Double
            Dim KDVORAN As Double

            KDVİLE = HFiyat.Text
            KDVORAN = HKdvOranı.Text
            KDVORAN = (KDVORAN / 100) + 1
            KDVSİZ = (KDVİLE / KDVORAN)
            HFiyat.Text = KDVSİZ
            ' The converted net price is shown with two decimals.
            HFiyat.Text = CDbl(HFiyat.Text).ToString("N2")
            HFiyat.SelectAll()
        End If
    End Sub

    Private Sub HFiyat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HFiyat.KeyPress
        ' Only digits, Backspace and the comma are accepted, so the comma is the only decimal
        ' separator that can be typed.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back And e.KeyChar <> ","c Then e.Handled = True
    End Sub

    Private Sub HFiyat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HFiyat.Leave
        ' A zero price leaves the amount untouched. Otherwise amount = price × quantity; for
        ' example, 12,5 × 4 gives 50, shown as "50,00", and the price becomes "12,5000".
        If HFiyat.Text = "0" Then Exit Sub
        HTutar.Text = HFiyat.Text * HMiktar.Text
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub

    Private Sub HFiyat_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HFiyat.MouseClick
        HFiyat.SelectAll()
    End Sub

    Private Sub HFiyat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HFiyat.TextChanged
        ' An empty field or a lone comma resets to "0", so the later multiplications never parse
        ' an empty string. Selecting the text lets the next keystroke replace the zero.
        If HFiyat.Text = "" Or HFiyat.Text = "," Then
            HFiyat.Text = "0"
            HFiyat.SelectAll()
        Else

        End If
    End Sub

    Private Sub HMiktar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HMiktar.KeyDown
        ' Enter moves focus to the price field.
        If e.KeyValue = Keys.Enter Then HFiyat.Select()
    End Sub

    Private Sub HMiktar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HMiktar.KeyPress
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back And e.KeyChar <> ","c Then e.Handled = True
    End Sub

    Private Sub HMiktar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HMiktar.Leave
        ' A zero quantity keeps the current amount, but both fields are still reformatted.
        If HMiktar.Text = 0 Then
        Else
            HTutar.Text = HFiyat.Text * HMiktar.Text
        End If
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub

    Private Sub HMiktar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HMiktar.MouseClick
        HMiktar.SelectAll()
    End Sub

    Private Sub HMiktar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HMiktar.TextChanged
        ' An empty quantity becomes "0" so that the Leave arithmetic always has a number.
        If HMiktar.Text = "" Then
            HMiktar.Text = "0"
            HMiktar.SelectAll()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus to the save button. D works as it does on the price field, converting the
    ''' amount to net; for example, 236 at rate 18 gives 200,00.
    ''' </summary>
    Private Sub HTutar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HTutar.KeyDown
        If e.KeyValue = Keys.Enter Then EKLE.Select()
        If e.KeyValue = Keys.D Then
            Dim sdk As Double
            Dim sds As Double
            Dim sdo As Double

            sds = HTutar.Text
            sdo = HKdvOranı.Text
            sdo = (sdo / 100) + 1
            sdk = (sds / sdo)
            HTutar.Text = sdk
            HTutar.Text = CDbl(HTutar.Text).ToString("N2")
            HTutar.SelectAll()
        End If

    End Sub

    Private Sub HTutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HTutar.KeyPress
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back And e.KeyChar <> ","c Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Recomputes quantity × price in the same two-decimal format as the amount field. If the two
    ''' match, the user did not change the amount and nothing is recalculated.
    ''' </summary>
    Private Sub HTutar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTutar.Leave
        Dim S As String
        S = HMiktar.Text * HFiyat.Text
        S = CDbl(S).ToString("N2")
        If S = HTutar.Text Then Exit Sub
        ' When the amount was edited, the unit price is worked out again from it. For example,
        ' amount 100 with quantity 3 gives a price of 33,3333. A quantity of "0" skips this step
        ' so there is no division by zero.
        If HMiktar.Text = "0" Then
        Else
            HFiyat.Text = HTutar.Text / HMiktar.Text
        End If
        HFiyat.Text = CDbl(HFiyat.Text).ToString("N4")
        HTutar.Text = CDbl(HTutar.Text).ToString("N2")
    End Sub

    Private Sub HTutar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HTutar.MouseClick
        HTutar.SelectAll()
    End Sub

    Private Sub HTutar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTutar.TextChanged
        ' An empty amount becomes "0". This also keeps EKLE_Click's zero-amount check meaningful.
        If HTutar.Text = "" Then
            HTutar.Text = "0"
            HTutar.SelectAll()
        Else

        End If

    End Sub

    Private Sub BGün_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BGün.KeyDown
        If e.KeyValue = Keys.Enter Then
            ' Only days 1 to 31 are accepted before focus moves on to the month.
            If BGün.Text >= 32 Or BGün.Text <= 0 Then
                MsgBox("Gün en fazla 31 olabilir")
                BGün.Select()
                Exit Sub
            End If
            BAy.Select()
        End If
    End Sub

    Private Sub BGün_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BGün.KeyPress
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back Then e.Handled = True
    End Sub

    Private Sub BGün_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BGün.Leave
        Dim S As Integer
        ' Val reads the leading digits, so an empty field becomes 0 and is shown as "00".
        S = Val(BGün.Text)
        BGün.Text = Format(S, "00")
    End Sub

    Private Sub BGün_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BGün.TextChanged
        BAçıklama.Text = "A." & "Ft." & " " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub BAy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BAy.KeyDown
        If e.KeyValue = Keys.Enter Then
            ' Only months 1 to 12 are accepted before focus moves to the stock code.
            If BAy.Text >= 13 Or BAy.Text <= 0 Then
                MsgBox("Ay en fazla 12 olabilir")
                BAy.Select()
                Exit Sub
            End If
            HStokKodu.Select()
        End If
    End Sub

    Private Sub BAy_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BAy.KeyPress
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back Then e.Handled = True
    End Sub

    Private Sub BAy_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BAy.Leave
        Dim S As Integer
        S = Val(BAy.Text)
        ' Padding comes first because the checks below compare against two-digit strings such as
        ' "02".
        BAy.Text = Format(S, "00")

        'LİSANS AY KONTROL (demoda 2, 4, 6, 8 ve 10. aylara fatura girilemiyor)--------------------------------------------
        Dim LİSSYS As String
        If System.IO.File.Exists("c:\windows\lisanssys.txt") = True Then

            LİSSYS = System.IO.File.ReadAllText("C:\windows\lisanssys.Txt")

            If LİSSYS = "157100" Then

            Else

                ' When the license text does not match, these five months close the entry form and
                ' reopen the list form.
                If BAy.Text = "02" Or BAy.Text = "04" Or BAy.Text = "06" Or BAy.Text = "08" Or BAy.Text = "10" Then
                    MsgBox("Demoda 2. 4. 6. 8. ve 10. aylara fatura giremezsiniz.")
                    Me.Close()
                    AFaturaListe.Close()
                    AFaturaListe.Show()
                End If
            End If
        Else
            ' A missing license file closes the form, just as it does on Load.
            MsgBox("Lisans hatası : Lisans dosyası bulunamadı.")
            Me.Close()
        End If
        'LİSANS AY KONTROL SONU-----------------------------------
    End Sub

    Private Sub BAy_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BAy.TextChanged
        BAçıklama.Text = "A." & "Ft." & " " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

End Class
