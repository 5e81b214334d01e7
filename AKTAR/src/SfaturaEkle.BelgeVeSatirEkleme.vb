' Adds and edits line rows of a sales invoice stored in an Access database through Jet OLE DB, and
' keeps the header totals in step with those rows. EKLE_Click validates the line and applies the
' cascading discounts. It then works out the VAT-inclusive amount and inserts or updates a
' SFATURAH row keyed by document number and line number. After that it reloads the grid and
' re-sums the totals per VAT rate into the header fields. The button caption ("+ EKLE" or "=
' DEĞİŞTİR") holds the mode that picks insert or update, and it returns to add mode after each
' save. Header handlers check the document number against SFATURAB before moving focus, load sets
' defaults and the date and time and reads a licence file, and the price and quantity handlers
' filter keystrokes and recompute the line amount.
Imports System.Data.OleDb
Imports System.IO


Partial Public Class SfaturaEkle
    Inherits System.Windows.Forms.Form


#Region "Detay kısmı "

    ''' <summary>
    ''' Every early Exit Sub before the insert or update leaves the database untouched, though the
    ''' fixed-discount block may already have rewritten the line's discount fields on the form.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click

        ' When the fixed discount is 0 or empty, the fixed-discount block is skipped in both add
        ' and change mode.
        If BSabitİsk.Text = "0" Or BSabitİsk.Text = "" Then
        Else
            ' "X" in the first discount field opts this line out of the header's fixed discount;
            ' any other value is overwritten by the fixed discount.
            If Hİsk1.Text = "X" Then
                MsgBox("Bu İşlem İçin İskonto Uygulanmayacak.")
                Hİsk1.Text = 0
            Else
                Hİsk1.Text = BSabitİsk.Text
            End If

            ' This is a numeric comparison, so any text that converts to zero stops the save here,
            ' not only the literal "0".
            If HTutar.Text = 0 Then
                MsgBox("Tutar Sıfır olamaz.")
                Exit Sub
            End If
            '-------------------------iskonto-------------------------
            If Hİsk1.Text = "" Then
                Hİsk1.Text = 0
            End If

            ' The discount percentages convert to Integer, so a fractional percentage is rounded
            ' to a whole number before use.
            Dim j1 As Integer = Hİsk1.Text
            Dim j2 As Integer = Hİsk2.Text
            Dim j3 As Integer = Hİsk3.Text


            Dim h As Double
            Dim i As Double
            Dim i1 As Double
            Dim i2 As Double
            Dim i3 As Double

            h = HTutar.Text

            ' Discounts cascade, each applying to what is left after the previous one. Example:
            ' 1000 with 10, 5 and 0 gives 100, then 900 × 5% = 45, so the total discount is 145
            ' and the net is 855.
            If j1 > 0 Then
                i1 = h / 100 * j1
            End If
            h = h - i1
            If j2 > 0 Then
                i2 = h / 100 * j2
            End If
            h = h - i2

            If j3 > 0 Then
                i3 = h / 100 * j3
            End If
            h = h - i3


            i = i1 + i2 + i3
            ' Only the total discount is kept on the form; the net amount h is not stored anywhere
            ' and is recomputed later from amount minus discount.
            HİskTutar.Text = CType(i, Double).ToString("N2")


            '------------------------

            Dim sa As MsgBoxResult
            ' Answering No cancels the save but keeps the discount values just written into the
            ' line fields.
            sa = MsgBox("Sabit İskoto Doğrumu?", MsgBoxStyle.YesNo)
            If sa = MsgBoxResult.No Then
                Exit Sub

            End If

        End If


        '-------------------------
        If UZUNSATIR.Checked = True Then

        Else


            ' In normal mode a document is capped at 20 lines, and only adding is blocked; the
            ' long-row option lifts the cap, and changing an existing line is never limited.
            Dim dd As Double
            dd = SatırSayısı.Text

            If dd >= 20 And EKLE.Text = "+ EKLE" Then
                MsgBox("Belge En fazla 20 Satırdan Oluşabilir")
                HStokKodu.Select()
                Exit Sub
            End If
        End If


        Dim a2 As MsgBoxResult
        If EKLE.Text = "+ EKLE" Then
            a2 = MsgBox("Satır EKLE işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        End If
        If EKLE.Text = "= DEĞİŞTİR" Then
            a2 = MsgBox("Satır DEĞİŞTİR işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        End If
        If a2 = MsgBoxResult.No Then
            Exit Sub
        End If

        '----------------------------------------
        If BCariKodu.Text = "" Then
            MsgBox("Cari Kodu Seçiniz.")
            BCariKodu.Select()
            Exit Sub
        End If
        '--------------------------------------

        Dim Bclk5 As OleDb.OleDbConnection
        Dim komuta As OleDb.OleDbDataAdapter
        Dim satır2 As DataTable
        Dim satırData As OleDb.OleDbDataAdapter

        ' Any row in the header table SFATURAB with this document number means the number is
        ' already taken, so no lines may be added to it from this form.
        Bclk5 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        satırData = New OleDb.OleDbDataAdapter("select * from SFATURAB where bbelgeno=?", Bclk5)
        satırData.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        Bclk5.Open()
        satır2 = New DataTable()
        satırData.Fill(satır2)
        Bclk5.Close()
        '---------------belge no kontrolü----------------
        Dim ff As Double = satır2.Rows.Count

        If ff > 0 Then
            MsgBox("Belge numarasını değiştiriniz.")
            BBelgeNo.Text = "0"
            BBelgeNo.Select()
            Exit Sub

        End If


        ' This is a plain string comparison, so only the exact "0" that the field is reset to is
        ' caught here.
        If (HTutar.Text = "0") Then
            MsgBox("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.")
            HStokKodu.Select()
            Exit Sub

        ElseIf (BBelgeNo.Text = "0" Or BBelgeNo.Text = "") Then
            MsgBox("Dikkat.Belge numarasını kontrol ediniz.")
            HStokKodu.Select()
            Exit Sub

        End If

        ' kt is the VAT-inclusive line amount, computed on the amount after discount unless the
        ' user typed one into HKdvliTutar1. Example: amount 100, discount 10, rate 18 gives 90 ×
        ' 0.18 + 90 = 106.2.
        Dim kt As String
        If (HKdvliTutar1.Text = "") Then
            If HİskTutar.Text = "" Or HİskTutar.Text = "0" Then
                kt = HTutar.Text * (HKdvOranı.Text / 100) + HTutar.Text
            Else
                kt = (HTutar.Text - HİskTutar.Text) * (HKdvOranı.Text / 100) + (HTutar.Text - HİskTutar.Text)

            End If

        Else
            kt = HKdvliTutar1.Text
        End If
        '========================================================================

        If EKLE.Text = "+ EKLE" Then
            ' The line counter rises before the insert and is stored as HSatırNo, so lines get
            ' numbers 1, 2, 3 in the order they are added.
            SatırSayısı.Text = SatırSayısı.Text + 1
        End If
        Dim Bclk4 As OleDb.OleDbConnection
        Dim Bcmd As OleDb.OleDbCommand
        Bclk4 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Bcmd = New OleDb.OleDbCommand
        Bclk4.Open()
        Bcmd.Connection = Bclk4
        ' Jet OLE DB binds the ? placeholders by position, so the parameters must be added in
        ' exactly the order of the column list.
        If EKLE.Text = "+ EKLE" Then
            Bcmd.CommandText = "insert into SFATURAH ( [HBelgeNo], [HStokKodu], [HStokAdı], [HKdvOranı], [HBirim], [HMiktar], [HFiyat], [HTutar],[HkdvliTutar],[HSatırNo],[Hİsk1],[Hİsk2],[Hİsk3],[HİskTutar]) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            Bcmd.Parameters.AddWithValue("?", BBelgeNo.Text)
            Bcmd.Parameters.AddWithValue("?", HStokKodu.Text)
            Bcmd.Parameters.AddWithValue("?", HStokAdı.Text)
            Bcmd.Parameters.AddWithValue("?", HKdvOranı.Text)
            Bcmd.Parameters.AddWithValue("?", HBirim.Text)
            Bcmd.Parameters.AddWithValue("?", HMiktar.Text)
            Bcmd.Parameters.AddWithValue("?", HFiyat.Text)
            Bcmd.Parameters.AddWithValue("?", HTutar.Text)
            Bcmd.Parameters.AddWithValue("?", kt)
            Bcmd.Parameters.AddWithValue("?", SatırSayısı.Text)
            Bcmd.Parameters.AddWithValue("?", Hİsk1.Text)
            Bcmd.Parameters.AddWithValue("?", Hİsk2.Text)
            Bcmd.Parameters.AddWithValue("?", Hİsk3.Text)
            Bcmd.Parameters.AddWithValue("?", HİskTutar.Text)
        End If
        ' The update finds the row by HHSatırno plus the document number, so HHSatırno must hold
        ' that row's line number before change mode is used.
        If EKLE.Text = "= DEĞİŞTİR" Then
            Bcmd.CommandText = "UPDATE SFATURAH SET [HStokKodu]=?, [HStokAdı]=?, [HKdvOranı]=?, [HBirim]=?, [HMiktar]=?, [HFiyat]=?, [HTutar]=?,[HkdvliTutar]=?,[Hİsk1]=?,[Hİsk2]=?,[Hİsk3]=?,[HİskTutar]=? where HSatırno= ? and HBelgeNo= ?"
            Bcmd.Parameters.AddWithValue("?", HStokKodu.Text)
            Bcmd.Parameters.AddWithValue("?", HStokAdı.Text)
            Bcmd.Parameters.AddWithValue("?", HKdvOranı.Text)
            Bcmd.Parameters.AddWithValue("?", HBirim.Text)
            Bcmd.Parameters.AddWithValue("?", HMiktar.Text)
            Bcmd.Parameters.AddWithValue("?", HFiyat.Text)
            Bcmd.Parameters.AddWithValue("?", HTutar.Text)
            Bcmd.Parameters.AddWithValue("?", kt)
            Bcmd.Parameters.AddWithValue("?", Hİsk1.Text)
            Bcmd.Parameters.AddWithValue("?", Hİsk2.Text)
            Bcmd.Parameters.AddWithValue("?", Hİsk3.Text)
            Bcmd.Parameters.AddWithValue("?", HİskTutar.Text)
            ' The last two parameters feed the WHERE clause in this order: line number, then
            ' document number.
            Bcmd.Parameters.AddWithValue("?", HHSatırno.Text)
            Bcmd.Parameters.AddWithValue("?", BBelgeNo.Text)
        End If
        Bcmd.ExecuteNonQuery()

        Bclk4.Close()

        '=================================================
        Dim Bclk2 As OleDb.OleDbConnection
        Dim komut As OleDb.OleDbDataAdapter
        Dim satır As DataTable
        Dim satırData1 As OleDb.OleDbDataAdapter

        Dim komuta1 As OleDb.OleDbDataAdapter
        Dim satır1 As DataTable

        Dim komuta2 As OleDb.OleDbDataAdapter
        Dim satır3 As DataTable


        Bclk2 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        ' All lines of this document are reloaded into the grid so it shows what is now saved.
        komut = New OleDb.OleDbDataAdapter("select * from SFATURAH where HBelgeNo=?", Bclk2)
        komut.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)

        Bclk2.Open()
        satır = New DataTable
        komut.Fill(satır)
        dg1.DataSource = satır
        Bclk2.Close()

        ' The line fields go back to the same defaults as on form load, and the caption returns to
        ' add mode, so the next click inserts unless change mode is set again.
        HStokKodu.Text = ""
        HStokAdı.Text = ""
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        HKdvliTutar1.Text = ""
        Hİsk1.Text = "0"
        Hİsk2.Text = "0"
        Hİsk3.Text = "0"
        HİskTutar.Text = "0"
        EKLE.Text = "+ EKLE"


        Dim kt1 As Double

        ' The totals below are recomputed only when the grid shows rows for this document.
        kt1 = dg1.Rows.Count

        If kt1 = 0 Or kt1 = -1 Then
            MsgBox("satır boş")
        Else

            Dim kdv1 As Double
            ' The gross total of all line amounts before discount goes to BToplam.
            satırData1 = New OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM SFATURAH where HBelgeNo=?  ", Bclk2)
            satırData1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)


            Bclk2.Open()
            satır1 = New DataTable
            satırData1.Fill(satır1)
            Bclk2.Close()
            Dim km1 As Double = 0
            km1 = (satır1.Rows(0).ItemArray(0).ToString())
            BToplam.Text = km1
            '========================================================================
            satırData1 = New OleDb.OleDbDataAdapter("SELECT SUM (HİskTutar) FROM SFATURAH where HBelgeNo=?  ", Bclk2)
            satırData1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            Bclk2.Open()
            Dim satırdx As DataTable
            satırdx = New DataTable
            satırData1.Fill(satırdx)
            Bclk2.Close()
            Dim itop As Double = 0
            itop = (satırdx.Rows(0).ItemArray(0).ToString())

            ' The header discount is the sum of the line discounts plus the value in IT, and the
            ' net is gross minus that. Example: gross 1000, line discounts 145 and IT 0 give a
            ' discount of 145 and a net of 855.
            KISKTUTAR.Text = itop
            KISKTUTAR.Text = CType(KISKTUTAR.Text, Double).ToString("N2")
            Dim ix1 As Double = KISKTUTAR.Text
            Dim ix2 As Double = IT.Text

            Bİskonto.Text = ix1 + ix2
            Bİskonto.Text = CType(Bİskonto.Text, Double).ToString("N2")


            BNetToplam.Text = BToplam.Text - Bİskonto.Text
            BNetToplam.Text = CType(BNetToplam.Text, Double).ToString("N2")

            '=============================================================
            satırData1 = New OleDb.OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SFATURAH where HBelgeNo=?  ", Bclk2)
            satırData1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)

            Bclk2.Open()
            Dim satır4 As DataTable
            satır4 = New DataTable
            satırData1.Fill(satır4)
            Bclk2.Close()
            Dim c As Double = 0
            c = (satır4.Rows(0).ItemArray(0).ToString())

            BYekün.Text = c
            '--------------------------------------------------------
            komuta = New OleDb.OleDbDataAdapter("SELECT SUM (HTutar - HİskTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='01' ", Bclk2)
            komuta.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            Bclk2.Open()
            Dim satır5 As DataTable
            satır5 = New DataTable
            komuta.Fill(satır5)
            Bclk2.Close()

            kdv1 = 0
            If satır5.Rows(0).ItemArray(0).ToString() = "" Then

            Else
                kdv1 = (satır5.Rows(0).ItemArray(0).ToString()) * (0.01)
            End If

            BKdv1.Text = kdv1
            BKdv1.Text = CType(BKdv1.Text, Double).ToString("N2")

            '---------------------------------------------------------------------
            komuta1 = New OleDb.OleDbDataAdapter("SELECT SUM (HTutar - HİskTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='08' ", Bclk2)
            komuta1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            Bclk2.Open()
            Dim satır6 As DataTable
            satır6 = New DataTable
            komuta1.Fill(satır6)
            Bclk2.Close()
            Dim km As String
            km = 0
            If satır6.Rows(0).ItemArray(0).ToString() = "" Then

            Else
                km = (satır6.Rows(0).ItemArray(0).ToString()) * (0.08)
            End If

            BKdv8.Text = km
            BKdv8.Text = CType(BKdv8.Text, Double).ToString("N2")

            '--------------------------------------------------------------------
            komuta2 = New OleDb.OleDbDataAdapter("SELECT SUM (HTutar - HİskTutar) FROM SFATURAH where HBelgeNo=? and HKDVOranı='18' ", Bclk2)
            komuta2.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            Bclk2.Open()

            satır3 = New DataTable
            komuta2.Fill(satır3)
            Bclk2.Close()
            Dim kc As String
            kc = 0
            If satır3.Rows(0).ItemArray(0).ToString() = "" Then

            Else

                kc = (satır3.Rows(0).ItemArray(0).ToString()) * (0.18)
            End If

            BKdv18.Text = kc
            BKdv18.Text = CType(BKdv18.Text, Double).ToString("N2")

            '-------------------------------------------
            If Bİskonto.Text = "" Or Bİskonto.Text = "0" Then
                ' Total VAT is the grand total minus either the gross (no header discount) or the
                ' net; it is not the sum of the per-rate fields. Example: 1008.90 − 855 = 153.90.
                BKDV.Text = BYekün.Text - BToplam.Text
            Else
                BKDV.Text = BYekün.Text - BNetToplam.Text

            End If


            ' Once a line is saved, the fields that identify the invoice are locked and the
            ' customer picker is hidden, so later lines stay on the same document and customer.
            BBelgeNo.ReadOnly = True
            BGün.ReadOnly = True
            BAy.ReadOnly = True
            BCariKodu.ReadOnly = True
            BCariKodu_Bul.Visible = False
            HStokKodu.Select()
        End If

    End Sub

#End Region

#Region "Fatura Ait Bilgiler"
    Private Sub BBelgeNo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BBelgeNo.Enter

    End Sub

    Private Sub BBelgeNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BBelgeNo.KeyDown
        If e.KeyValue = Keys.Enter Then


            ' Only empty text or one to three spaces are rejected here.
            If BBelgeNo.Text = "" Or BBelgeNo.Text = " " Or BBelgeNo.Text = "  " Or BBelgeNo.Text = "   " Then
                MsgBox("Belge numarası boş olamaz.")
                BBelgeNo.Select()
                Exit Sub
            End If

            '------------- 
            Dim Bclk5 As OleDb.OleDbConnection
            Dim satır2 As DataTable
            Dim satırData As OleDb.OleDbDataAdapter

            ' This is the same duplicate check EKLE_Click makes before saving, run here when Enter
            ' is pressed so the user hears about it before typing any lines.
            Bclk5 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            satırData = New OleDb.OleDbDataAdapter("select * from SFATURAB where bbelgeno=?", Bclk5)
            satırData.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
            Bclk5.Open()
            satır2 = New DataTable()
            satırData.Fill(satır2)
            Bclk5.Close()
            '---------------belge no kontrolü----------------
            Dim ff As Double = satır2.Rows.Count

            If ff > 0 Then
                MsgBox("Belge numarasını değiştiriniz.")
                BBelgeNo.Text = "0"
                BBelgeNo.Select()
                Exit Sub

            End If

            BGün.Select()
        End If
    End Sub


    Private Sub BBelgeNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BBelgeNo.KeyPress

    End Sub
    Private Sub BBelgeNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBelgeNo.TextChanged
        ' The description joins the document number and the customer title; the title handler sets
        ' the same text, so it follows whichever field changed last.
        BAçıklama.Text = "S.Ft. " + BBelgeNo.Text + " - " + BÜnvan1.Text
    End Sub

    Private Sub BCariKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCariKodu_Bul.Click
        ' The shared customer window is tagged with this form's operation name before it opens
        ' modally.
        FCariWin.İşlem.Text = "SFATURA"
        FCariWin.ShowDialog()
    End Sub


#End Region

#Region "hareket İşlemleri"
    ''' <summary>
    ''' The stock picker opens non-modally, and only once a customer code is set.
    ''' </summary>
    Private Sub HStokKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HStokKodu_Bul.Click
        If BCariKodu.Text = "" Then
            MsgBox("Cari kodu seçiniz.")
            BCariKodu.SelectAll()
        Else
            FStokWİn.İşlem.Text = "SFATURA"
            FStokWİn.Show()
        End If
    End Sub

#End Region

#Region "form load"
    Private Sub SFATURA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An optional quantity-detail text is loaded from a file on drive C when that file exists.
        Dim varmi As Boolean = File.Exists("c:\MIBELIO\smiktardetayi.txt")
        If varmi = True Then
            Dim im As String = System.IO.File.ReadAllText("C:\MIBELIO\smiktardetayi.txt")
            MiktarDetayı.Text = im
        End If

        ' A missing licence file closes the form. If the file's content differs from the expected
        ' value, the form closes when the invoice list count is exactly 20, and the list is
        ' reopened.
        varmi = File.Exists("c:\windows\lisanssys.txt")
        If varmi = True Then
            Dim sor As String = System.IO.File.ReadAllText("C:\windows\lisanssys.Txt")
            If sor = "157100" Then
                'DEVAM 
            Else
                If SFaturaListe.KayıtSayısı.Text = 20 Then
                    MsgBox("Demoda en fazla 20 adet fatura girebilirsiniz.")
                    Me.Close()
                    SFaturaListe.Close()
                    SFaturaListe.Show()
                End If
            End If
        Else
            MsgBox("Lisans hatası : Lisans dosyası bulunamadı.")
            Me.Close()

        End If

        ' "00" is the default rate code, the same one EKLE_Click resets to after each save.
        HStokKodu.Text = ""
        HStokAdı.Text = ""
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        Hİsk1.Text = "0"
        Hİsk2.Text = "0"
        Hİsk3.Text = "0"
        HİskTutar.Text = "0"
        SatırSayısı.Text = "0"
        HHSatırno.Text = "0"
        BKDV.Text = ""
        Bİskonto.Text = ""
        BTevkifat.Text = ""
        '-----------------------------------------------------------
        BGün.Text = Today().Day
        BAy.Text = Today().Month
        BYıl.Text = Today().Year
        BYıl.Text = Today().Year
        Dim IGun As Integer
        Dim IAy As Integer
        Dim iDAy As String
        Dim IDYıl As String
        Dim iSaat As Integer
        Dim iDSaat As Integer
        IGun = BGün.Text
        BGün.Text = Format(IGun, "00")
        IAy = BAy.Text
        BAy.Text = Format(IAy, "00")

        ' The hour and minute are padded and joined as HH:mm into BSaat, so 9 and 7 give "09:07";
        ' iDAy and IDYıl hold the hour and minute text here.
        iSaat = (Now().Hour).ToString
        iDSaat = (Now().Minute).ToString
        iDAy = Format(iSaat, "00")
        IDYıl = Format(iDSaat, "00")

        Dim sFarkSaat As String = ""
        sFarkSaat = iDAy & ":" & IDYıl
        BSaat.Text = sFarkSaat
        '-----------------------------------------------------------
        BBelgeNo.Select()
    End Sub
#End Region


    Private Sub BÜnvan_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BÜnvan1.TextChanged

        BAçıklama.Text = "S.Ft. " + BBelgeNo.Text + " - " + BÜnvan1.Text

    End Sub

    Private Sub HFiyat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HFiyat.KeyDown
        ' Enter moves from price to amount, continuing the keyboard order that starts at quantity.
        If e.KeyValue = Keys.Enter Then HTutar.Select()
        ' The D key turns a VAT-inclusive price into a net price. Example: 118
        ' at rate 18 gives 118 / 1.18 = 100.0000.
        If e.KeyValue = Keys.D Then
            Dim fyt As Double
            Dim kdv As Double

            fyt = HFiyat.Text
            kdv = HKdvOranı.Text
            '----------------------

            kdv = kdv / 100 + 1
            HFiyat.Text = fyt / kdv
            HFiyat.Text = CType(HFiyat.Text, Double).ToString("N4")
            HFiyat.SelectAll()
        End If
    End Sub

    Private Sub HFiyat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HFiyat.KeyPress
        ' Only digits, backspace and comma get through, so decimals are typed with a comma.
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = "," Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' On leaving the price field, amount = price × quantity, e.g. 12,5 × 4 = 50,00. The price is
    ''' shown with four decimals and the amount with two. A price of exactly "0" leaves the amount
    ''' unchanged.
    ''' </summary>
    Private Sub HFiyat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HFiyat.Leave

        If HFiyat.Text = "0" Then
            Exit Sub
        End If


        HTutar.Text = HFiyat.Text * HMiktar.Text


        HFiyat.Text = CType(HFiyat.Text, Double).ToString("N4")
        HTutar.Text = CType(HTutar.Text, Double).ToString("N2")

    End Sub

    Private Sub HFiyat_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HFiyat.MouseClick
        HFiyat.SelectAll()
    End Sub

    Private Sub HFiyat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HFiyat.TextChanged
        ' Replacing empty text or a lone comma with "0" keeps the numeric conversions of this
        ' field in the other handlers from failing.
        If HFiyat.Text = "" Or HFiyat.Text = "," Then
            HFiyat.Text = "0"
            HFiyat.SelectAll()

        Else


        End If

    End Sub

    Private Sub HMiktar_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HMiktar.KeyDown
        ' Enter moves from quantity to price, the first step of the entry order quantity → price →
        ' amount.
        If e.KeyValue = Keys.Enter Then HFiyat.Select()
    End Sub

    Private Sub HMiktar_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HMiktar.KeyPress

        ' This is the same keystroke filter as the price field: digits, backspace and comma only.
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = "," Then
            e.Handled = True
        End If
    End Sub


End Class
