' Records one staff pay slip. It takes daily-wage days, overtime hours, deductions, additions and
' four kinds of advance, and recomputes the totals as these fields change. On save it writes the
' slip to FIS_PER in DATA.mdb, and when there is a bank advance it also writes a 'Banka Fiş' row
' to FIS_CARI, linked to the slip by BelgeNo "P" followed by FişNo. The TextChanged handlers form
' a chain: day total tyücreti and overtime total tmücreti feed toplamücret, and toplamücret minus
' the sum of the advances gives kalan, while Alacak and Borç mirror total wage and total advances.
' ISLEM.Text decides whether saving updates or inserts, and each exit path closes this form and
' reopens PHareket with staff details copied over.
Imports System.Data.OleDb
Public Class PFisEkle
    ''' <summary>
    ''' Leaves without saving. This is the same hand-off to PHareket that EKLE_Click makes after a
    ''' save: staff code, name, surname, daily hours and day wage are copied across.
    ''' </summary>
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
        ' PHareket is a default form instance. Touching it after Close gives a fresh instance, so
        ' the values set next land on the form that Show then displays.
        PHareket.Close()
        PHareket.PersonelKodu.Text = PersonelKodu.Text
        PHareket.Adı.Text = Adı.Text
        PHareket.Soyadı.Text = Soyadı.Text
        PHareket.saat.Text = Saat.Text
        PHareket.ÜcretGün.Text = ygünücreti.Text
        PHareket.Show()
    End Sub

    ''' <summary>
    ''' Validates in a fixed order before writing anything: confirmation, staff code, name, date,
    ''' period, and then a bank, which is required only when there is a bank advance. Each failed
    ''' check shows a message and returns with the form still open. When every check passes, it
    ''' updates or inserts the slip and its bank row, closes the connection, and hands control back
    ''' to PHareket.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click

        Dim secim As MsgBoxResult = MsgBox("Kayıt işlemi yapılsın mı?", MsgBoxStyle.YesNo)

        ' Answering No saves nothing and only moves focus back to the slip number box.
        If secim = MsgBoxResult.No Then
            FişNo.Select()
        Else

            '------Yeni Kayıt Alanı-----

            If PersonelKodu.Text = "" Then
                MsgBox("Personel Kodu Alanı Boş Olamaz.")
            Else


                If Adı.Text = "" Then
                    MsgBox("Adı Alanı Boş Olamaz.")
                Else
                    If Tarih.Text = "" Then
                        MsgBox("Tarih Alanı Boş Olamaz.")
                    Else
                        ' "DİĞER" counts as no period chosen, the same as an empty box.
                        If Dönem.Text = "" Or Dönem.Text = "DİĞER" Then
                            MsgBox("Dönem Seçiniz.")
                        Else

                            ' Only an empty box or the exact text "0" counts as no bank advance.
                            ' Any other text, even "0,00", makes a bank choice mandatory.
                            If bankaavans.Text = "" Or bankaavans.Text = "0" Then
                            Else
                                If Banka.Text = "" Then
                                    MsgBox("Banka Seçiniz.")
                                    ' Exit Sub leaves the form open and nothing has been written,
                                    ' because the connection is created only after this check.
                                    Exit Sub
                                End If
                            End If
                            ' The Data Source is a bare file name, so DATA.mdb is located relative
                            ' to the directory the program runs from.
                            Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
                            ' "DEGISTIR" means an existing slip is being edited and its row is
                            ' updated. Any other ISLEM text takes the insert branch.
                            If ISLEM.Text = "DEGISTIR" Then
                                Dim KOMUT As New OleDbCommand
                                baglanti.Open()
                                KOMUT.Connection = baglanti
                                KOMUT.CommandText = "UPDATE FIS_PER SET [FişNo]=?, [Tarih]=?, [PersonelKodu]=?, [Adı]=?, [Soyadı]=?, [Açıklama]=?, [Borç]=?, [Alacak]=?, [ÇlşBölüm]=?, [GünlükÇlşSaati]=?, [YevmiyeGünÜcreti]=?, [YevmiyeGün]=?, [ToplamYevmiyeÜcreti]=?, [MesaiSaatÜcreti]=?, [MesaiSaat]=?, [ToplamMesaiÜcreti]=?, [ToplamÜcret]=?, [NakitAvans]=?, [NakitAvans2]=?, [BankaAvans]=?, [BesAvans]=?, [Kalan]=?, [Kesinti1]=?, [Eklenti1]=?, [Banka]=?,[Dönem]=? where [FişNo]=?"
                                ' The parameters must be added in exactly the order of the ?
                                ' placeholders: 26 for SET, then one for WHERE. Their names are
                                ' ignored by OleDb.
                                KOMUT.Parameters.AddWithValue("@FişNo", FişNo.Text)
                                ' Every value is passed as the control's text. Amounts therefore
                                ' reach the database exactly as formatted on screen, for example
                                ' "1.234,50".
                                KOMUT.Parameters.AddWithValue("@Tarih", Tarih.Text)
                                KOMUT.Parameters.AddWithValue("@PersonelKodu", PersonelKodu.Text)
                                KOMUT.Parameters.AddWithValue("@Adı", Adı.Text)
                                KOMUT.Parameters.AddWithValue("@Soyadı", Soyadı.Text)
                                KOMUT.Parameters.AddWithValue("@Açıklama", Açıklama.Text)
                                KOMUT.Parameters.AddWithValue("@Borç", Borç.Text)
                                KOMUT.Parameters.AddWithValue("@Alacak", Alacak.Text)
                                ' The department value is read from ÇalıştığıBölüm1 and written to
                                ' the ÇlşBölüm column.
                                KOMUT.Parameters.AddWithValue("@ÇlşBölüm", ÇalıştığıBölüm1.Text)
                                KOMUT.Parameters.AddWithValue("@GünlükÇlşSaati", Saat.Text)
                                KOMUT.Parameters.AddWithValue("@YevmiyeGünÜcreti", ygünücreti.Text)
                                KOMUT.Parameters.AddWithValue("@YevmiyeGün", ygün.Text)
                                KOMUT.Parameters.AddWithValue("@ToplamYevmiyeÜcreti", tyücreti.Text)
                                KOMUT.Parameters.AddWithValue("@MesaiSaatÜcreti", msaatücreti.Text)
                                KOMUT.Parameters.AddWithValue("@MesaiSaat", msaat.Text)
                                KOMUT.Parameters.AddWithValue("@ToplamMesaiÜcreti", tmücreti.Text)
                                KOMUT.Parameters.AddWithValue("@ToplamÜcret", toplamücret.Text)
                                KOMUT.Parameters.AddWithValue("@NakitAvans", nakitavans.Text)
                                KOMUT.Parameters.AddWithValue("@NakitAvans2", nakitavans2.Text)
                                KOMUT.Parameters.AddWithValue("@BankaAvans", bankaavans.Text)
                                KOMUT.Parameters.AddWithValue("@BesAvans", besavans.Text)
                                KOMUT.Parameters.AddWithValue("@Kalan", kalan.Text)
                                KOMUT.Parameters.AddWithValue("@Kesinti1", kesinti1.Text)
                                KOMUT.Parameters.AddWithValue("@Eklenti1", eklenti1.Text)
                                ' FIS_PER stores the bank's display text, while the FIS_CARI rows
                                ' below store Banka.SelectedValue. The two tables can therefore
                                ' hold different values for the same bank.
                                KOMUT.Parameters.AddWithValue("@Banka", Banka.Text)
                                KOMUT.Parameters.AddWithValue("@Dönem", Dönem.Text)
                                ' The WHERE value is the same FişNo text as the first SET value,
                                ' so the row is found by the current slip number and keeps that
                                ' number.
                                KOMUT.Parameters.AddWithValue("@EskiFişNo", FişNo.Text)
                                KOMUT.ExecuteNonQuery()

                                ' KOMUT5 shares the connection opened for KOMUT, which is still
                                ' open at this point.
                                Dim KOMUT5 As New OleDbCommand
                                KOMUT5.Connection = baglanti
                                ' This updates every 'Banka Fiş' row with this BelgeNo, including
                                ' extra rows added through BankaTekrar, so they all get the same
                                ' date, bank and amount. If no such row exists (the slip had no
                                ' bank advance when it was saved), the bank slip is inserted below
                                ' as BankaTekrar inserts one.
                                KOMUT5.CommandText = "UPDATE FIS_CARI SET [Tarih]=?,[Açıklama]=?, [Banka]=?, [Borç]=?  where [BelgeNo]=? AND [BelgeTürü]='Banka Fiş'"
                                KOMUT5.Parameters.AddWithValue("@Tarih", Tarih.Text)
                                ' The description has the form "PERSONEL-" + name + " " + surname
                                ' + "-" + note. The insert commands below build it the same way,
                                ' so bank rows written by either path read alike.
                                KOMUT5.Parameters.AddWithValue("@Açıklama", "PERSONEL-" & Adı.Text & " " & Soyadı.Text & "-" & Açıklama.Text)
                                ' Convert.ToString turns a missing selection (Nothing) into an
                                ' empty string rather than failing.
                                KOMUT5.Parameters.AddWithValue("@Banka", Convert.ToString(Banka.SelectedValue))
                                KOMUT5.Parameters.AddWithValue("@Borç", bankaavans.Text)
                                ' This is the link key between the slip and its bank rows. For
                                ' example, slip "00012" gives BelgeNo "P00012". SIL_Click deletes
                                ' by the same key.
                                KOMUT5.Parameters.AddWithValue("@BelgeNo", "P" & FişNo.Text)
                                ' guncellenen is the number of bank rows that matched. Zero means
                                ' the slip had no bank row yet, which the next If uses.
                                Dim guncellenen As Integer = KOMUT5.ExecuteNonQuery()


                                ' This message is shown whether or not any bank row matched, and
                                ' also when the bank advance is zero.
                                MsgBox("" & Banka.Text & " Bankasına " & bankaavans.Text & " Alacak Değiştirildi.")


                                ' In update mode, ticking BankaTekrar adds one more bank slip for
                                ' the current bank advance. This is in addition to updating the
                                ' existing one, so the advance is then recorded twice in FIS_CARI.
                                ' Where the update found no bank slip, this adds the first one.
                                If BankaTekrar.Checked = True Or guncellenen = 0 Then
                                    ' Only the exact text "0" skips writing a bank row here.
                                    If bankaavans.Text = "0" Then

                                    Else

                                        ' The first adapter fetches the highest FişNo in FIS_CARI
                                        ' to number the new row. The second loads the whole table
                                        ' only so its rows can be counted.
                                        Dim TABLODA As New OleDbDataAdapter("select max (FişNo) from FIS_CARI ", baglanti)
                                        Dim tabloyaz As New OleDbDataAdapter("select * from FIS_CARI ", baglanti)

                                        Dim BILGILER As New DataTable
                                        Dim BILGILER1 As New DataTable

                                        TABLODA.Fill(BILGILER)
                                        tabloyaz.Fill(BILGILER1)

                                        ' The row count decides whether FIS_CARI is empty. When it
                                        ' is, the max query has nothing to return.
                                        Dim sonid As Double = BILGILER1.Rows.Count

                                        ' An empty table starts numbering at "00001".
                                        If sonid = 0 Or sonid <= 0 Then

                                            BankaFisNo.Text = "00001"
                                        Else

                                            ' The max value is converted from text to Integer,
                                            ' then incremented and padded to five digits. For
                                            ' example, max "00041" gives 41, then 42, then
                                            ' "00042".
                                            Dim id As Integer = BILGILER.Rows(0).ItemArray(0).ToString()
                                            Dim eklenen As Integer = id + 1

                                            Dim yeni As String = Format(eklenen, "00000")

                                            BankaFisNo.Text = yeni

                                        End If

                                            '-----CARI

                                            Dim KOMUT8 As New OleDbCommand
                                            KOMUT8.Connection = baglanti
                                            ' Six placeholders are bound in order: FişNo, Tarih,
                                            ' BelgeNo, Açıklama, Borç and Banka. The other columns
                                            ' are fixed literals: type 'Banka Fiş', transaction
                                            ' 'Nakit', Alacak '0', and 'X' for HesapNo and Şubesi.
                                            ' The bank advance is recorded as Borç.
                                            KOMUT8.CommandText = "insert into FIS_CARI ([FişNo], [Tarih], [CariKodu],[İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak],[ÇekNo],[HesapNo],[Banka],[Şubesi],[Vade],[Tutar]) VALUES (?,?,'','','Banka Fiş',?,'Nakit',?,?,'0','','X',?,'X','','')"
                                            KOMUT8.Parameters.AddWithValue("@FişNo", BankaFisNo.Text)
                                            KOMUT8.Parameters.AddWithValue("@Tarih", Tarih.Text)
                                            KOMUT8.Parameters.AddWithValue("@BelgeNo", "P" & FişNo.Text)
                                            KOMUT8.Parameters.AddWithValue("@Açıklama", "PERSONEL-" & Adı.Text & " " & Soyadı.Text & "-" & Açıklama.Text)
                                            KOMUT8.Parameters.AddWithValue("@Borç", bankaavans.Text)
                                            KOMUT8.Parameters.AddWithValue("@Banka", Convert.ToString(Banka.SelectedValue))
                                            KOMUT8.ExecuteNonQuery()
                                            ' The message says the amount was recorded again, even
                                            ' when this is the first bank row for the slip.
                                            MsgBox("" & Banka.Text & " Bankasına " & bankaavans.Text & " Alacak Tekrar Kayıt Edildi.")

                                    End If
                                End If

                            Else


                                ' This is the new-slip path. Its connection is opened here, and
                                ' the bank row after the insert reuses it.
                                Dim yeni As New OleDbCommand
                                baglanti.Open()

                                yeni.Connection = baglanti
                                ' The 26 placeholders are matched by position to the 26 parameters
                                ' below, in the same column order as the field list.
                                yeni.CommandText = "insert into FIS_PER ([FişNo], [Tarih], [PersonelKodu], [Adı], [Soyadı], [Açıklama], [Borç], [Alacak],[ÇlşBölüm],[GünlükÇlşSaati],[YevmiyeGünÜcreti],[YevmiyeGün],[ToplamYevmiyeÜcreti],[MesaiSaatÜcreti],[MesaiSaat],[ToplamMesaiÜcreti],[ToplamÜcret],[NakitAvans],[NakitAvans2],[BankaAvans],[BesAvans],[Kalan],[Kesinti1],[Eklenti1],[Banka],[Dönem]) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                                yeni.Parameters.AddWithValue("@FişNo", FişNo.Text)
                                yeni.Parameters.AddWithValue("@Tarih", Tarih.Text)
                                yeni.Parameters.AddWithValue("@PersonelKodu", PersonelKodu.Text)
                                yeni.Parameters.AddWithValue("@Adı", Adı.Text)
                                yeni.Parameters.AddWithValue("@Soyadı", Soyadı.Text)
                                yeni.Parameters.AddWithValue("@Açıklama", Açıklama.Text)
                                yeni.Parameters.AddWithValue("@Borç", Borç.Text)
                                yeni.Parameters.AddWithValue("@Alacak", Alacak.Text)
                                yeni.Parameters.AddWithValue("@ÇlşBölüm", ÇalıştığıBölüm1.Text)
                                yeni.Parameters.AddWithValue("@GünlükÇlşSaati", Saat.Text)
                                yeni.Parameters.AddWithValue("@YevmiyeGünÜcreti", ygünücreti.Text)
                                yeni.Parameters.AddWithValue("@YevmiyeGün", ygün.Text)
                                yeni.Parameters.AddWithValue("@ToplamYevmiyeÜcreti", tyücreti.Text)
                                yeni.Parameters.AddWithValue("@MesaiSaatÜcreti", msaatücreti.Text)
                                yeni.Parameters.AddWithValue("@MesaiSaat", msaat.Text)
                                yeni.Parameters.AddWithValue("@ToplamMesaiÜcreti", tmücreti.Text)
                                yeni.Parameters.AddWithValue("@ToplamÜcret", toplamücret.Text)
                                yeni.Parameters.AddWithValue("@NakitAvans", nakitavans.Text)
                                yeni.Parameters.AddWithValue("@NakitAvans2", nakitavans2.Text)
                                yeni.Parameters.AddWithValue("@BankaAvans", bankaavans.Text)
                                yeni.Parameters.AddWithValue("@BesAvans", besavans.Text)
                                yeni.Parameters.AddWithValue("@Kalan", kalan.Text)
                                yeni.Parameters.AddWithValue("@Kesinti1", kesinti1.Text)
                                yeni.Parameters.AddWithValue("@Eklenti1", eklenti1.Text)
                                yeni.Parameters.AddWithValue("@Banka", Banka.Text)
                                yeni.Parameters.AddWithValue("@Dönem", Dönem.Text)
                                ' The slip row is written before its bank row. An error in the
                                ' bank part below leaves the slip saved without one.
                                yeni.ExecuteNonQuery()


                                ' For a new slip, any bank advance other than the exact text "0"
                                ' creates one bank row; no BankaTekrar tick is needed.
                                If bankaavans.Text = "0" Then

                                Else

                                    ' The numbering here is the same as in the update path: the
                                    ' max FişNo plus one, padded to five digits, or "00001" when
                                    ' FIS_CARI is empty.
                                    Dim TABLODA As New OleDbDataAdapter("select max (FişNo) from FIS_CARI ", baglanti)
                                    Dim tabloyaz As New OleDbDataAdapter("select * from FIS_CARI ", baglanti)

                                    Dim BILGILER As New DataTable
                                    Dim BILGILER1 As New DataTable

                                    TABLODA.Fill(BILGILER)
                                    tabloyaz.Fill(BILGILER1)


                                    Dim sonid As Double = BILGILER1.Rows.Count

                                    If sonid = 0 Or sonid <= 0 Then

                                        BankaFisNo.Text = "00001"
                                    Else

                                        Dim id As Integer = BILGILER.Rows(0).ItemArray(0).ToString()
                                        Dim eklenen As Integer = id + 1

                                        Dim yeni3 As String = Format(eklenen, "00000")

                                        BankaFisNo.Text = yeni3

                                    End If

                                        '-----CARI

                                        Dim KOMUT8 As New OleDbCommand
                                        KOMUT8.Connection = baglanti
                                        ' This insert is identical to the update path's, including
                                        ' the fixed 'Banka Fiş' and 'Nakit' values and the "P" +
                                        ' FişNo link.
                                        KOMUT8.CommandText = "insert into FIS_CARI ([FişNo], [Tarih], [CariKodu],[İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak],[ÇekNo],[HesapNo],[Banka],[Şubesi],[Vade],[Tutar]) VALUES (?,?,'','','Banka Fiş',?,'Nakit',?,?,'0','','X',?,'X','','')"
                                        KOMUT8.Parameters.AddWithValue("@FişNo", BankaFisNo.Text)
                                        KOMUT8.Parameters.AddWithValue("@Tarih", Tarih.Text)
                                        KOMUT8.Parameters.AddWithValue("@BelgeNo", "P" & FişNo.Text)
                                        KOMUT8.Parameters.AddWithValue("@Açıklama", "PERSONEL-" & Adı.Text & " " & Soyadı.Text & "-" & Açıklama.Text)
                                        KOMUT8.Parameters.AddWithValue("@Borç", bankaavans.Text)
                                        KOMUT8.Parameters.AddWithValue("@Banka", Convert.ToString(Banka.SelectedValue))
                                        KOMUT8.ExecuteNonQuery()
                                        MsgBox("" & Banka.Text & " Bankasına " & bankaavans.Text & " Alacak Kayıt Edildi.")


                                End If
                            End If
                            ' Reached after either branch has finished. The connection is closed
                            ' before the form hands over to PHareket, as in KAPAT_Click.
                            baglanti.Close()
                            Me.Close()
                            PHareket.Close()
                            PHareket.PersonelKodu.Text = PersonelKodu.Text
                            PHareket.Adı.Text = Adı.Text
                            PHareket.Soyadı.Text = Soyadı.Text
                            PHareket.saat.Text = Saat.Text
                            PHareket.ÜcretGün.Text = ygünücreti.Text
                            PHareket.Show()

                        End If
                    End If
                End If


            End If
        End If

    End Sub

    ''' <summary>
    ''' Nothing is prepared on load. The bank list is filled only when Banka is clicked.
    ''' </summary>
    Private Sub PFisEkle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' This key filter is repeated for Alacak, ygün, msaat, nakitavans, bankaavans, besavans,
    ''' kesinti1 and eklenti1, but nakitavans2 has none. It filters only typing; text set from code
    ''' is not checked.
    ''' </summary>
    Private Sub Borç_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Borç.KeyPress
        ' Only digits, backspace and a comma can be typed. The comma is the decimal mark, so the
        ' CDbl and Double conversions below assume a culture that reads a comma as the decimal
        ' separator.
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ChrW(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' An empty box becomes "0", and "0" is left unformatted. Any other value is parsed and
    ''' redisplayed with two decimals.
    ''' </summary>
    Private Sub Borç_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Borç.Leave
        If Borç.Text = "" Then
            Borç.Text = "0"
        End If
        If Borç.Text = "0" Then
            Exit Sub
        Else
            ' The value is reformatted with two decimals and group separators. For example,
            ' "1234,5" becomes "1.234,50".
            Borç.Text = CDbl(Borç.Text).ToString("N2")
        End If
    End Sub
    ''' <summary>
    ''' Selecting all the text on click lets the next keystrokes replace the value instead of
    ''' appending to it.
    ''' </summary>
    Private Sub Borç_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Borç.MouseClick
        Borç.SelectAll()
    End Sub

    Private Sub Borç_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Borç.TextChanged

    End Sub

    Private Sub Alacak_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Alacak.KeyPress
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ChrW(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as Borç_Leave. The recalculation handlers overwrite Alacak with the total wage
    ''' whenever they run.
    ''' </summary>
    Private Sub Alacak_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Alacak.Leave
        If Alacak.Text = "" Then
            Alacak.Text = "0"
        End If
        If Alacak.Text = "0" Then
            Exit Sub
        Else
            Alacak.Text = CDbl(Alacak.Text).ToString("N2")
        End If
    End Sub

    Private Sub Alacak_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Alacak.MouseClick
        Alacak.SelectAll()
    End Sub

    Private Sub Alacak_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alacak.TextChanged

    End Sub

    ''' <summary>
    ''' IsDate parses with the current culture. An invalid date only produces a message and moves
    ''' focus back; EKLE_Click itself checks only that the box is not empty.
    ''' </summary>
    Private Sub Tarih_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tarih.Leave
        If Not IsDate(Tarih.Text) Then
            MsgBox("Geçersiz tarih.")
            Tarih.Select()
        End If

    End Sub

    Private Sub ygün_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ygün.KeyPress
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ChrW(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on each change to the day count. Setting an empty box to 0 raises this handler again,
    ''' and that second run does the calculation with zero days.
    ''' </summary>
    Private Sub ygün_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ygün.TextChanged
        If ygün.Text = "" Then
            ygün.Text = 0
        Else

            'TOPLAM YEVMİYE ÜCRETİ
            tyücreti.Text = ygünücreti.Text * ygün.Text
            ' The line above multiplied the two texts as numbers through implicit conversion. For
            ' example, a day wage of 110 and 30 days give 3300, shown here as "3.300,00".
            tyücreti.Text = CDbl(tyücreti.Text).ToString("N2")

            'TOPLAM ÜCRET TOPLAMI
            Dim tyüc As Double = tyücreti.Text
            ' The overtime total is taken as it currently stands; this handler does not recompute
            ' it.
            Dim tmüc As Double = tmücreti.Text
            ' Writing 0 into an empty deduction or addition box raises that box's own TextChanged,
            ' which recomputes these totals before this handler continues.
            If kesinti1.Text = "" Then
                kesinti1.Text = 0
            End If
            If eklenti1.Text = "" Then
                eklenti1.Text = 0
            End If
            Dim kes As Double = kesinti1.Text
            Dim ekl As Double = eklenti1.Text

            ' Total wage is day total plus overtime total plus additions minus deductions. For
            ' example, 3.300,00 + 450,00 + 150,00 − 100,00 = 3.800,00.
            toplamücret.Text = tyüc + tmüc + ekl - kes
            toplamücret.Text = CDbl(toplamücret.Text).ToString("N2")

            ' Each advance box left empty is set to 0 so it can be summed. Each such assignment
            ' also raises that box's handler, which recomputes kalan.
            If nakitavans.Text = "" Then
                nakitavans.Text = 0
            End If
            If nakitavans2.Text = "" Then
                nakitavans2.Text = 0
            End If
            If bankaavans.Text = "" Then
                bankaavans.Text = 0
            End If
            If besavans.Text = "" Then
                besavans.Text = 0
            End If


            'KALAN

            Dim nak As Double = nakitavans.Text
            Dim nak2 As Double = nakitavans2.Text
            Dim ban As Double = bankaavans.Text
            Dim bes As Double = besavans.Text
            Dim topavans As Double = nak + nak2 + ban + bes
            Dim toplamücre As Double = toplamücret.Text
            ' For example, a total of 3.800,00 minus advances of 500 + 0 + 1000 + 200 = 1700
            ' leaves 2.100,00.
            Dim ka As Double = toplamücre - topavans
            kalan.Text = ka
            kalan.Text = CDbl(kalan.Text).ToString("N2")

            ' Alacak is set to the total wage and Borç to the total advances, replacing anything
            ' typed into them. These are the values saved to FIS_PER.
            Alacak.Text = toplamücre.ToString("N2")
            Borç.Text = topavans.ToString("N2")

        End If
    End Sub

    Private Sub msaat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles msaat.KeyPress
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ChrW(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Mirrors ygün_TextChanged for overtime. The overtime total is overtime rate times hours, for
    ''' example 25 × 18 = 450, shown as "450,00". The day total is taken as it stands.
    ''' </summary>
    Private Sub msaat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msaat.TextChanged
        If msaat.Text = "" Then
            msaat.Text = 0
        Else

            ' MESAİ SAAT ÜCRETİ

            tmücreti.Text = msaatücreti.Text * msaat.Text
            tmücreti.Text = CDbl(tmücreti.Text).ToString("N2")
            'TOPLAM ÜCRET TOPLAMI
            Dim tyüc As Double = tyücreti.Text
            Dim tmüc As Double = tmücreti.Text
            If kesinti1.Text = "" Then
                kesinti1.Text = 0
            End If
            If eklenti1.Text = "" Then
                eklenti1.Text = 0
            End If
            Dim kes As Double = kesinti1.Text
            Dim ekl As Double = eklenti1.Text

            toplamücret.Text = tyüc + tmüc + ekl - kes
            toplamücret.Text = CDbl(toplamücret.Text).ToString("N2")

            If nakitavans.Text = "" Then
                nakitavans.Text = 0
            End If
            If nakitavans2.Text = "" Then
                nakitavans2.Text = 0
            End If
            If bankaavans.Text = "" Then
                bankaavans.Text = 0
            End If
            If besavans.Text = "" Then
                besavans.Text = 0
            End If


            'KALAN
            Dim nak As Double = nakitavans.Text
            Dim nak2 As Double = nakitavans2.Text
            Dim ban As Double = bankaavans.Text
            Dim bes As Double = besavans.Text
            Dim topavans As Double = nak + nak2 + ban + bes
            Dim toplamücre As Double = toplamücret.Text
            Dim ka As Double = toplamücre - topavans
            kalan.Text = ka
            kalan.Text = CDbl(kalan.Text).ToString("N2")


            Alacak.Text = toplamücre.ToString("N2")
            Borç.Text = topavans.ToString("N2")
        End If
    End Sub

    Private Sub tyücreti_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tyücreti.TextChanged

    End Sub

    Private Sub tmücreti_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmücreti.TextChanged

    End Sub

    Private Sub nakitavans_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nakitavans.KeyPress
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ChrW(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Reacts to a change in the cash advance. It recomputes only the advance sum, kalan, Alacak
    ''' and Borç; the wage totals are read as they stand.
    ''' </summary>
    Private Sub nakitavans_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nakitavans.TextChanged

        If nakitavans.Text = "" Then
            nakitavans.Text = 0
        End If
        If nakitavans2.Text = "" Then
            nakitavans2.Text = 0
        End If
        If bankaavans.Text = "" Then
            bankaavans.Text = 0
        End If
        If besavans.Text = "" Then
            besavans.Text = 0
        End If

        'KALAN
        Dim nakita As Double = nakitavans.Text
        Dim nakita2 As Double = nakitavans2.Text
        Dim ban As Double = bankaavans.Text
        Dim bes As Double = besavans.Text

        Dim topavans As Double = nakita + nakita2 + ban + bes
        Dim toplamücre As Double = toplamücret.Text
        Dim ka As Double = toplamücre - topavans
        kalan.Text = ka
        kalan.Text = CDbl(kalan.Text).ToString("N2")

        Alacak.Text = toplamücre.ToString("N2")
        Borç.Text = topavans.ToString("N2")

    End Sub

    Private Sub bankaavans_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles bankaavans.KeyPress
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ChrW(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same recalculation as nakitavans_TextChanged. It also shows the bank list only for a
    ''' positive bank advance, which matches EKLE_Click requiring a bank when the advance is not
    ''' "0".
    ''' </summary>
    Private Sub bankaavans_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bankaavans.TextChanged

        If nakitavans.Text = "" Then
            nakitavans.Text = 0
        End If
        If nakitavans2.Text = "" Then
            nakitavans2.Text = 0
        End If


        If bankaavans.Text = "" Then
            bankaavans.Text = 0
        End If

        If besavans.Text = "" Then
            besavans.Text = 0
        End If

        'KALAN
        Dim nakita As Double = nakitavans.Text
        Dim nakita2 As Double = nakitavans2.Text
        Dim ban As Double = bankaavans.Text
        Dim bes As Double = besavans.Text

        Dim topavans As Double = nakita + nakita2 + ban + bes
        Dim toplamücre As Double = toplamücret.Text
        Dim ka As Double = toplamücre - topavans
        kalan.Text = ka
        kalan.Text = CDbl(kalan.Text).ToString("N2")

        Alacak.Text = toplamücre.ToString("N2")
        Borç.Text = topavans.ToString("N2")

        ' For example, "0" hides Banka and "250" shows it. The selection itself is not cleared
        ' when the list is hidden.
        If ban <= 0 Then
            Banka.Visible = False
        Else
            Banka.Visible = True
        End If
    End Sub

    Private Sub kalan_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kalan.TextChanged

    End Sub

    Private Sub toplamücret_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toplamücret.TextChanged

    End Sub

    ''' <summary>
    ''' Deletes the slip and every 'Banka Fiş' row linked to it by "P" + FişNo, including extra rows
    ''' added through BankaTekrar. Only the staff code and name are checked, and ISLEM is not
    ''' consulted.
    ''' </summary>
    Private Sub SIL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SIL.Click
        Dim secim As MsgBoxResult = MsgBox("Silme işlemi yapılsın mı?", MsgBoxStyle.YesNo)
        If secim = MsgBoxResult.No Then
            FişNo.Select()
        Else

            '------Sil Alanı---
            If PersonelKodu.Text = "" Then
                MsgBox("Personel Kodu Alanı Boş Olamaz.")
            Else

                If Adı.Text = "" Then
                    MsgBox("Adı Alanı Boş Olamaz.")
                Else

                    Dim baglanti_nesnesi As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
                    Dim komut As New OleDbCommand

                    baglanti_nesnesi.Open()
                    komut.Connection = baglanti_nesnesi
                    ' The column is written [Fişno]. Access field names are not case-sensitive, so
                    ' this matches FişNo.
                    komut.CommandText = "delete from FIS_PER WHERE [Fişno]=?"
                    komut.Parameters.AddWithValue("@FişNo", FişNo.Text)
                    komut.ExecuteNonQuery()

                    komut.Connection = baglanti_nesnesi
                    komut.CommandText = "delete from FIS_CARI WHERE [BelgeNo]=? AND [BelgeTürü]='Banka Fiş'"
                    ' The command object is reused. Without Clear, the old FişNo parameter would
                    ' stay first and be bound to the BelgeNo placeholder.
                    komut.Parameters.Clear()
                    komut.Parameters.AddWithValue("@BelgeNo", "P" & FişNo.Text)
                    ' This runs even if the FIS_PER delete matched no row, so bank rows for that
                    ' number are removed either way.
                    komut.ExecuteNonQuery()

                    baglanti_nesnesi.Close()


                    ' Unlike the other hand-offs, only the staff code and name are copied to
                    ' PHareket.
                    Me.Close()
                    PHareket.Close()
                    PHareket.PersonelKodu.Text = PersonelKodu.Text
                    PHareket.Adı.Text = Adı.Text
                    PHareket.Show()

                End If
            End If
        End If
    End Sub

    Private Sub kesinti1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles kesinti1.KeyPress
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ChrW(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Reacts to a change in the deduction. Unlike ygün_TextChanged, it recomputes the day total
    ''' from ygünücreti and ygün before subtracting the deduction, and it takes the overtime total
    ''' as it stands.
    ''' </summary>
    Private Sub kesinti1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kesinti1.TextChanged
        If kesinti1.Text = "" Then
            kesinti1.Text = 0
        End If
        If eklenti1.Text = "" Then
            eklenti1.Text = 0
        End If

        If kesinti1.Text = "" Then
            kesinti1.Text = 0
        Else

            'TOPLAM YEVMİYE ÜCRETİ
            tyücreti.Text = ygünücreti.Text * ygün.Text
            ' The day total is recomputed here so the wage total below uses current day values
            ' even when the day count has not changed.
            tyücreti.Text = CDbl(tyücreti.Text).ToString("N2")

            'TOPLAM ÜCRET TOPLAMI
            Dim tyüc As Double = tyücreti.Text
            Dim tmüc As Double = tmücreti.Text
            Dim kes As Double = kesinti1.Text
            Dim ekl As Double = eklenti1.Text
            ' For example, 3300 + 450 + 150 − 100 = 3800, formatted directly as "3.800,00".
            Dim tümücret As Double = tyüc + tmüc + ekl - kes

            toplamücret.Text = tümücret.ToString("N2")

            If nakitavans.Text = "" Then
                nakitavans.Text = 0
            End If
            If nakitavans2.Text = "" Then
                nakitavans2.Text = 0
            End If
            If bankaavans.Text = "" Then
                bankaavans.Text = 0
            End If
            If besavans.Text = "" Then
                besavans.Text = 0
            End If


            'KALAN

            Dim nak As Double = nakitavans.Text
            Dim nak2 As Double = nakitavans2.Text
            Dim ban As Double = bankaavans.Text
            Dim bes As Double = besavans.Text
            Dim topavans As Double = nak + nak2 + ban + bes
            Dim toplamücre As Double = toplamücret.Text
            Dim ka As Double = toplamücre - topavans
            kalan.Text = ka
            kalan.Text = CDbl(kalan.Text).ToString("N2")

            Alacak.Text = toplamücre.ToString("N2")
            Borç.Text = topavans.ToString("N2")

        End If

    End Sub

    Private Sub eklenti1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles eklenti1.KeyPress
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ChrW(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Mirrors kesinti1_TextChanged, reacting to a change in the addition. The addition is added
    ''' rather than subtracted when the wage total is rebuilt.
    ''' </summary>
    Private Sub eklenti1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eklenti1.TextChanged
        If kesinti1.Text = "" Then
            kesinti1.Text = 0
        End If
        If eklenti1.Text = "" Then
            eklenti1.Text = 0
        End If

        If eklenti1.Text = "" Then
            eklenti1.Text = 0
        Else

            'TOPLAM YEVMİYE ÜCRETİ
            tyücreti.Text = ygünücreti.Text * ygün.Text
            tyücreti.Text = CDbl(tyücreti.Text).ToString("N2")

            'TOPLAM ÜCRET TOPLAMI
            Dim tyüc As Double = tyücreti.Text
            Dim tmüc As Double = tmücreti.Text
            Dim kes As Double = kesinti1.Text
            Dim ekl As Double = eklenti1.Text
            Dim tümücret As Double = tyüc + tmüc + ekl - kes

            ' The wage total is formatted straight from the Double. The kalan calculation below
            ' then reads it back from the box.
            toplamücret.Text = tümücret.ToString("N2")

            If nakitavans.Text = "" Then
                nakitavans.Text = 0
            End If
            If nakitavans2.Text = "" Then
                nakitavans2.Text = 0
            End If
            If bankaavans.Text = "" Then
                bankaavans.Text = 0
            End If
            If besavans.Text = "" Then
                besavans.Text = 0
            End If


            'KALAN

            Dim nak As Double = nakitavans.Text
            Dim nak2 As Double = nakitavans2.Text
            Dim ban As Double = bankaavans.Text
            Dim bes As Double = besavans.Text
            Dim topavans As Double = nak + nak2 + ban + bes
            Dim toplamücre As Double = toplamücret.Text
            Dim ka As Double = toplamücre - topavans
            kalan.Text = ka
            kalan.Text = CDbl(kalan.Text).ToString("N2")

            Alacak.Text = toplamücre.ToString("N2")
            Borç.Text = topavans.ToString("N2")

        End If

    End Sub

    ''' <summary>
    ''' Same recalculation as nakitavans_TextChanged, for the second cash advance. This box has no
    ''' KeyPress filter.
    ''' </summary>
    Private Sub nakitavans2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nakitavans2.TextChanged

        If nakitavans.Text = "" Then
            nakitavans.Text = 0
        End If
        If nakitavans2.Text = "" Then
            nakitavans2.Text = 0
        End If


        If bankaavans.Text = "" Then
            bankaavans.Text = 0
        End If

        If besavans.Text = "" Then
            besavans.Text = 0
        End If

        'KALAN
        Dim nakita As Double = nakitavans.Text
        Dim nakita2 As Double = nakitavans2.Text
        Dim ban As Double = bankaavans.Text
        Dim bes As Double = besavans.Text

        Dim topavans As Double = nakita + nakita2 + ban + bes
        Dim toplamücre As Double = toplamücret.Text
        Dim ka As Double = toplamücre - topavans
        kalan.Text = ka
        kalan.Text = CDbl(kalan.Text).ToString("N2")

        Alacak.Text = toplamücre.ToString("N2")
        Borç.Text = topavans.ToString("N2")


    End Sub

    ''' <summary>
    ''' Each click reloads the BANKA table of DATADataSet through its table adapter.
    ''' </summary>
    Private Sub Banka_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Banka.MouseClick
        Me.BANKATableAdapter.Fill(Me.DATADataSet.BANKA)
    End Sub

    Private Sub Banka_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Banka.SelectedIndexChanged
        ' BankaKodu receives the bank's display text, not its SelectedValue.
        BankaKodu.Text = Banka.Text
    End Sub

    ''' <summary>
    ''' Runs the same checks as EKLE_Click. Then, only when ISLEM is "DEGISTIR", it writes just the
    ''' Dönem column of the slip's FIS_PER row. In any other mode it writes nothing and shows no
    ''' message, and the form stays open in every case.
    ''' </summary>
    Private Sub DönemGüncelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DönemGüncelle.Click
        Dim secim As MsgBoxResult = MsgBox("Dönem Güncelleme işlemi yapılsın mı?", MsgBoxStyle.YesNo)
        If secim = MsgBoxResult.No Then
            FişNo.Select()
        Else

            If PersonelKodu.Text = "" Then
                MsgBox("Personel Kodu Alanı Boş Olamaz.")
            Else


                If Adı.Text = "" Then
                    MsgBox("Adı Alanı Boş Olamaz.")
                Else
                    If Tarih.Text = "" Then
                        MsgBox("Tarih Alanı Boş Olamaz.")
                    Else
                        If Dönem.Text = "" Or Dönem.Text = "DİĞER" Then
                            MsgBox("Dönem Seçiniz.")
                        Else

                            ' The bank check is repeated here, although only Dönem is written.
                            If bankaavans.Text = "" Or bankaavans.Text = "0" Then
                            Else
                                If Banka.Text = "" Then
                                    MsgBox("Banka Seçiniz.")
                                    Exit Sub
                                End If
                            End If
                            Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
                            If ISLEM.Text = "DEGISTIR" Then
                                Dim KOMUT As New OleDbCommand
                                baglanti.Open()
                                KOMUT.Connection = baglanti

                                ' The slip is found by the current FişNo. The bank rows in
                                ' FIS_CARI are not touched.
                                KOMUT.CommandText = "UPDATE FIS_PER SET [Dönem]=? where [FişNo]=?"
                                KOMUT.Parameters.AddWithValue("@Dönem", Dönem.Text)
                                KOMUT.Parameters.AddWithValue("@FişNo", FişNo.Text)
                                KOMUT.ExecuteNonQuery()


                                baglanti.Close()

                                MsgBox("Dönem Güncelleme işlemi yapıldı.")

                            End If



                        End If
                    End If
                End If


            End If
        End If


    End Sub

    Private Sub besavans_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles besavans.KeyPress
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> ChrW(Keys.Back) And e.KeyChar <> "," Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same recalculation as nakitavans_TextChanged, reacting to a change in the fourth advance,
    ''' besavans.
    ''' </summary>
    Private Sub besavans_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles besavans.TextChanged

        If nakitavans.Text = "" Then
            nakitavans.Text = 0
        End If
        If nakitavans2.Text = "" Then
            nakitavans2.Text = 0
        End If


        If bankaavans.Text = "" Then
            bankaavans.Text = 0
        End If

        If besavans.Text = "" Then
            besavans.Text = 0
        End If

        'KALAN
        Dim nakita As Double = nakitavans.Text
        Dim nakita2 As Double = nakitavans2.Text
        Dim ban As Double = bankaavans.Text
        Dim bes As Double = besavans.Text

        Dim topavans As Double = nakita + nakita2 + ban + bes
        Dim toplamücre As Double = toplamücret.Text
        Dim ka As Double = toplamücre - topavans
        kalan.Text = ka
        kalan.Text = CDbl(kalan.Text).ToString("N2")

        Alacak.Text = toplamücre.ToString("N2")
        Borç.Text = topavans.ToString("N2")


    End Sub
End Class
