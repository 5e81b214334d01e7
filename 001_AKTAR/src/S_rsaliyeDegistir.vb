Partial Public Class SİrsaliyeDegistir
    Inherits System.Windows.Forms.Form

    Private Sub BBelgeNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    ''' <summary>
    ''' Runs only when BBelgeNo already holds the note number. If no header row matches, only the
    ''' message shows, and the grid, VAT and time boxes stay empty.
    ''' </summary>
    Private Sub SIRSALIYE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A relative Data Source resolves against the process's current directory, not the
        ' executable's folder.
        Dim CnAra As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim DaAra As System.Data.DataTable
        Dim DaityekAra As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from SIRSALIYEB where BBelgeNo=? ", CnAra)
        DaityekAra.SelectCommand.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)
        CnAra.Open()
        DaAra = New System.Data.DataTable
        DaityekAra.Fill(DaAra)
        CnAra.Close()

        Dim say As Double
        say = DaAra.Rows.Count

        ' Rows.Count is never negative, so only the zero test can match.
        If say = 0 Or say = -1 Then
            MsgBox(BBelgeNo.Text & " Kodlu cari kart bulunamadı.")
        Else
            ' Header fields are read by column position, so reordering SIRSALIYEB columns shifts
            ' every box. Column 12 is skipped.
            BTipi.Text = DaAra.Rows(0).ItemArray(1).ToString
            BAçıklama.Text = DaAra.Rows(0).ItemArray(2).ToString
            BCariKodu.Text = DaAra.Rows(0).ItemArray(3).ToString
            BÜnvan1.Text = DaAra.Rows(0).ItemArray(4).ToString
            BAy.Text = DaAra.Rows(0).ItemArray(5).ToString
            BGün.Text = DaAra.Rows(0).ItemArray(6).ToString
            BToplam.Text = DaAra.Rows(0).ItemArray(7).ToString
            BKDV.Text = DaAra.Rows(0).ItemArray(8).ToString
            BYekün.Text = DaAra.Rows(0).ItemArray(9).ToString
            BAçıklama1.Text = DaAra.Rows(0).ItemArray(10).ToString
            BAçıklama2.Text = DaAra.Rows(0).ItemArray(11).ToString
            Bİskonto.Text = DaAra.Rows(0).ItemArray(13).ToString
            BNetToplam.Text = DaAra.Rows(0).ItemArray(14).ToString
            TVar.Text = DaAra.Rows(0).ItemArray(15).ToString
            BTevkifat.Text = DaAra.Rows(0).ItemArray(16).ToString
            P.Text = DaAra.Rows(0).ItemArray(17).ToString
            PT.Text = DaAra.Rows(0).ItemArray(18).ToString
            S.Text = DaAra.Rows(0).ItemArray(19).ToString
            ST.Text = DaAra.Rows(0).ItemArray(20).ToString

            'Fiş içi adları
            Dim Dau As System.Data.DataTable
            Dim Daityeku As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from SIRSALIYEH where HBelgeNo=?", CnAra)
            Daityeku.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
            CnAra.Open()
            Dau = New System.Data.DataTable
            Daityeku.Fill(Dau)
            dg1.DataSource = Dau
            CnAra.Close()
            ' The year comes from today's date, not from the stored note.
            BYıl.Text = Today.Year


            '*************************************************************************
            Dim DaSaveInc1 As System.Data.OleDb.OleDbDataAdapter, Dt As String, iHour As Integer, iMinute As Integer, DaSaveInc2 As System.Data.OleDb.OleDbDataAdapter, DaSaveInc3 As System.Data.OleDb.OleDbDataAdapter
            Dim Tt As String
            iHour = Now.Hour.ToString()
            iMinute = Now.Minute.ToString()



            ' Pads to two digits, so 9:05 shows as "09:05".
            Dt = Format(iHour, "00")
            Tt = Format(iMinute, "00")
            BSaat.Text = Dt + ":" + Tt

            ' SUM over no matching lines still returns one row, holding NULL. Its text is "", so
            ' the VAT stays 0. Rates are matched as two-character text, so a line stored as '1' or
            ' '8' is not counted.
            DaSaveInc1 = New System.Data.OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM SIRSALIYEH where HBelgeNo=? and HKDVOranı='01' ", CnAra)
            DaSaveInc1.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)

            Dim Radeta1r As Double
            CnAra.Open()
            Dim Dorder As System.Data.DataTable = New System.Data.DataTable
            DaSaveInc1.Fill(Dorder)
            CnAra.Close()
            Radeta1r = 0
            If Dorder.Rows(0).ItemArray(0).ToString = "" Then
            Else
                ' VAT is the line total times the rate. For example, lines summing to 250 at '08'
                ' give 20.00.
                Radeta1r = CDbl(Dorder.Rows(0).ItemArray(0).ToString) * 0.01
            End If
            BKdv1.Text = CStr(Radeta1r)
            ' CSng keeps about seven significant digits, and "N2" formats with the current
            ' culture's separators.
            BKdv1.Text = CSng(BKdv1.Text).ToString("N2")

            DaSaveInc2 = New System.Data.OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM SIRSALIYEH where HBelgeNo=? and HKDVOranı='08' ", CnAra)
            DaSaveInc2.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)

            Dim Radeta8r As String
            CnAra.Open()
            Dim Dordery As System.Data.DataTable = New System.Data.DataTable
            DaSaveInc2.Fill(Dordery)
            CnAra.Close()
            ' Radeta8r and Radeta18r are strings, so the product goes through culture-dependent
            ' text before CSng parses it back.
            Radeta8r = 0
            If Dordery.Rows(0).ItemArray(0).ToString = "" Then
            Else
                Radeta8r = CDbl(Dordery.Rows(0).ItemArray(0).ToString) * 0.08
            End If
            BKdv8.Text = Radeta8r
            BKdv8.Text = CSng(BKdv8.Text).ToString("N2")

            DaSaveInc3 = New System.Data.OleDb.OleDbDataAdapter("SELECT SUM (HTutar) FROM SIRSALIYEH where HBelgeNo=? and HKDVOranı='18' ", CnAra)
            DaSaveInc3.SelectCommand.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)

            Dim Radeta18r As String
            CnAra.Open()
            Dim Dorderz As System.Data.DataTable = New System.Data.DataTable
            DaSaveInc3.Fill(Dorderz)
            CnAra.Close()
            Radeta18r = 0
            If Dorderz.Rows(0).ItemArray(0).ToString = "" Then
            Else
                Radeta18r = CDbl(Dorderz.Rows(0).ItemArray(0).ToString) * 0.18
            End If
            BKdv18.Text = Radeta18r
            BKdv18.Text = CSng(BKdv18.Text).ToString("N2")

            '****************************************************************************************
        End If
    End Sub

    Private Sub BÜnvan_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub


    Private Sub BGün_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub


    Private Sub BAy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyValue = Keys.Enter Then
            BCariKodu.Select()
        End If
    End Sub

    Private Sub BAy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub BCariKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' F1 only opens the picker window and does not fill any fields.
        If e.KeyValue = Keys.F1 Then
            FCariWin.Show()
        End If

        If e.KeyValue = Keys.Enter Then
            Dim Cn As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim Da As System.Data.DataTable
            ' The lookup runs only on Enter. A miss clears the customer boxes and returns focus to
            ' the code box.
            Dim Dad As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from CARI where CariKOdu=? ", Cn)
            Dad.SelectCommand.Parameters.AddWithValue("@CariKOdu", BCariKodu.Text)

            Cn.Open()
            Da = New System.Data.DataTable
            Dad.Fill(Da)

            Cn.Close()

            Dim s As Double
            s = Da.Rows.Count

            If s = 0 Or s = -1 Then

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

                ' Customer fields are read by column position from CARI. Columns 5, 8, 9 and 13 to
                ' 15 are skipped.
                BCariKodu.Text = Da.Rows(0).ItemArray(0).ToString
                BÜnvan1.Text = Da.Rows(0).ItemArray(1).ToString
                Bünvan2.Text = Da.Rows(0).ItemArray(2).ToString
                BAdres1.Text = Da.Rows(0).ItemArray(3).ToString
                BAdres2.Text = Da.Rows(0).ItemArray(4).ToString
                Bİlçe.Text = Da.Rows(0).ItemArray(6).ToString
                Bİl.Text = Da.Rows(0).ItemArray(7).ToString

                BVergiDairesi.Text = Da.Rows(0).ItemArray(10).ToString
                BVergiNumarası.Text = Da.Rows(0).ItemArray(11).ToString
                BUygulanacakFiyat.Text = Da.Rows(0).ItemArray(12).ToString
                BVadeGün.Text = Da.Rows(0).ItemArray(16).ToString
                HStokKodu.Select()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Deletes the note only after two Yes answers. Any other answer to either prompt leaves the
    ''' data untouched.
    ''' </summary>
    Private Sub Anamenü_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If MsgBox("Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

        If MsgBox("Tekrar: Belge İPTAL edilsin mi?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

        Dim CnSil As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim CmdSil As New System.Data.OleDb.OleDbCommand
        CnSil.Open()
        CmdSil.Connection = CnSil
        ' The header and lines are deleted by separate commands with no transaction. If the second
        ' delete fails, the lines remain without a header.
        CmdSil.CommandText = "delete * from SIRSALIYEB where BBelgeNo=?"
        CmdSil.Parameters.AddWithValue("@BBelgeNo", BBelgeNo.Text)
        CmdSil.ExecuteNonQuery()
        CnSil.Close()

        Dim CmdSil1 As New System.Data.OleDb.OleDbCommand
        CnSil.Open()
        CmdSil1.Connection = CnSil
        CmdSil1.CommandText = "delete * from SIRSALIYEH where HBelgeNo=?"
        CmdSil1.Parameters.AddWithValue("@HBelgeNo", BBelgeNo.Text)
        CmdSil1.ExecuteNonQuery()
        CnSil.Close()

        SİrsaliyeListe.Show()
        Me.Close()


    End Sub


    Private Sub BTipi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyValue = Keys.Enter Then
            BBelgeNo.Select()
        End If
    End Sub

    Private Sub BToplam_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Text that is empty or not a number makes CSng throw. Writing back the already formatted
        ' text does not change it, so no further TextChanged follows.
        BToplam.Text = CSng(BToplam.Text).ToString("N2")
    End Sub


    ''' <summary>
    ''' Spells a digit string in Turkish words with no spaces. "1250" gives "BinİkiYüzElli", and ""
    ''' or "0" gives "Sıfır".
    ''' </summary>
    Public Function çevir(ByVal sayi As String) As String

        Dim sonuc As String
        Dim Ndizi As Object() = {"", "Bir", "İki", "Üç", "Dört", "Beş", "Altı", "Yedi", "Sekiz", "Dokuz"}
        Dim Ndizi1 As Object() = {"", "On", "Yirmi", "Otuz", "Kırk", "Elli", "Altmış", "Yetmiş", "Seksen", "Doksan"}
        Dim Ndizi2 As Object() = {"Katrilyon", "Trilyon", "Milyar", "Milyon", "Bin", ""}
        Dim Ndizi3(3) As Integer
        çevir = ""
        Dim say As Integer
        say = Len(sayi)
        Dim basamak_kontrol As Integer = 18
        ' PadLeft never shortens the string. Only the first 18 characters are read, so longer
        ' input loses its trailing digits.
        sayi = sayi.PadLeft(basamak_kontrol, "0")
        ' 18 / 3 - 1 = 5, giving six three-digit groups that line up with the six entries of
        ' Ndizi2.
        For s As Integer = 0 To basamak_kontrol / 3 - 1
            ' Each character is converted to Integer, so a sign, separator or space in the input
            ' throws.
            Ndizi3(1) = Mid(sayi, s * 3 + 1, 1)
            Ndizi3(2) = Mid(sayi, s * 3 + 2, 1)
            Ndizi3(3) = Mid(sayi, s * 3 + 3, 1)

            If Ndizi3(1) = 0 Then
                sonuc = ""
            ElseIf Ndizi3(1) = 1 Then
                sonuc = "Yüz"
            Else
                sonuc = Ndizi(Ndizi3(1)) & "Yüz"
            End If
            sonuc = sonuc & Ndizi1(Ndizi3(2)) & Ndizi(Ndizi3(3))
            If sonuc <> "" Then
                sonuc = sonuc & Ndizi2(s)
            End If
            ' One thousand is written "Bin". Higher groups keep "Bir", as in "BirMilyon".
            If s > 1 And sonuc = "BirBin" Then
                sonuc = "Bin"
            End If
            If sonuc <> "" Then
                çevir = çevir & sonuc & ""
            End If
        Next
        If Trim(çevir) = "" Then çevir = "Sıfır"
        Return Trim(çevir)
    End Function

    Private Sub BKDV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BKDV.Text = CSng(BKDV.Text).ToString("N2")
    End Sub

    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub TXTVER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim AdBelgeNo1, AdTipi, AdAciklama1, AdCariKodu1, AdUnvan1, AdAy1, AdGun1 As String
        Dim BelgeNoBoyu, AciklamaBoyu, CariKoduBoyu, UnvanBoyu, AyBoyu, GunBoyu As String

        ' FreeFile returns a file number not in use, which must be released by FileClose.
        Dim DosyaAcD As Short = FreeFile()
        Dim DosyaAcK As String

        DosyaAcK = "D:\nortenix60\DATATS10\A1234567.TXT"
        FileOpen(DosyaAcD, DosyaAcK, OpenMode.Output)

        BelgeNoBoyu = 8
        ' Every field is padded with spaces to a fixed width. A value longer than its width gives
        ' Space a negative count, which throws before PrintLine and leaves the file open.
        AdBelgeNo1 = BBelgeNo.Text + Space(BelgeNoBoyu - Len(BBelgeNo.Text))
        AdTipi = "A"
        AciklamaBoyu = 50
        AdAciklama1 = BAçıklama.Text + Space(AciklamaBoyu - Len(BAçıklama.Text))
        CariKoduBoyu = 15
        AdCariKodu1 = BCariKodu.Text + Space(CariKoduBoyu - Len(BCariKodu.Text))
        UnvanBoyu = 25
        AdUnvan1 = BÜnvan1.Text + Space(UnvanBoyu - Len(BÜnvan1.Text))
        AyBoyu = 2
        AdAy1 = BAy.Text + Space(AyBoyu - Len(BAy.Text))
        GunBoyu = 2
        AdGun1 = BGün.Text + Space(GunBoyu - Len(BGün.Text))

        ' Record layout: "BS", number 8, "A", description 50, customer code 15, title 25, "A",
        ' month 2, day 2, then "99999999". The total is 114 characters.
        PrintLine(DosyaAcD, "BS" + AdBelgeNo1 + AdTipi + AdAciklama1 + AdCariKodu1 + AdUnvan1 + "A" + AdAy1 + AdGun1 + "99999999")

        FileClose(DosyaAcD)

        MsgBox("txt hazır")

        ' The folder argument must be the folder the record file was written to, or the external
        ' program will not find it.
        Dim bf As String = "D:\NORTENIX60\dsoftw D:\NORTENIX60\onln05ft" + " " + "0510111" + "FE" + "000099990000000099999999" + "SA1234567" + " " + "00000000" + " " + "ZZZZZZZZ" + " " + "d:\NORTENIX60\DATATS10"

        ' Shell returns as soon as the program starts and does not wait for it to finish.
        Shell(bf, AppWinStyle.NormalFocus)

    End Sub

    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click

    End Sub

    ''' <summary>
    ''' Closing first and then showing the list matches the order used after a delete.
    ''' </summary>
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
        SİrsaliyeListe.Show()

    End Sub


End Class
