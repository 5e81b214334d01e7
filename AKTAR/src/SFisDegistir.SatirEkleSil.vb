' Adds, changes and deletes single lines of an existing slip and keeps the slip's other tables in
' step with each change. EKLE_Click writes the line held in the form's H fields to SFISH. When
' EKLE shows "+ EKLE" it writes a new line; when it shows "= DEĞİŞTİR" it writes over the line
' numbered in HHSatırno. SİL_Click deletes that numbered line. After the SFISH write, each handler
' reloads dg1, sums the slip's lines into the B fields, writes those totals to the SFISB header
' and the amount with VAT to the slip's 'SFiS' FIS_CARI rows, and writes FIS_STOK movements for
' the line's stock code. The form's fields are the shared state: BBelgeNo selects the slip in
' every statement, HStokKodu and HHSatırno pick the line, and the H fields are cleared only after
' every write that reads them.
Imports System.Data.OleDb

Partial Public Class SFisDegistir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the line in the mode EKLE's caption shows, then recomputes and stores the slip totals;
    ''' every guard below exits before the first database write, so a refused or cancelled click
    ''' writes nothing.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click

        ' SatırSayısı first holds the grid's row count, used for the 20-line limit and as the
        ' floor for a new line's number.
        SatırSayısı.Text = dg1.Rows.Count

        ' The limit is checked before the mode, so at 20 lines even changing an existing line is
        ' refused; the text is compared as a number through VB's implicit conversion.
        If SatırSayısı.Text >= 20 Then
            MsgBox("Belge En fazla 20 Satırdan Oluşabilir")
            HStokKodu.Select()
            Exit Sub
        End If
        Dim Mesaj20 As MsgBoxResult
        If EKLE.Text = "+ EKLE" Then Mesaj20 = MsgBox("Satır EKLE işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If EKLE.Text = "= DEĞİŞTİR" Then Mesaj20 = MsgBox("Satır DEĞİŞTİR işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If Mesaj20 = MsgBoxResult.No Then
            Exit Sub
        End If

        ' A second confirmation; answering No in either box leaves before any write.
        If EKLE.Text = "+ EKLE" Then Mesaj20 = MsgBox("Tekrar : Satır EKLE işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If EKLE.Text = "= DEĞİŞTİR" Then Mesaj20 = MsgBox("Tekrar : Satır DEĞİŞTİR işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If Mesaj20 = MsgBoxResult.No Then
            Exit Sub
        End If

        ' A new line's stock movement and the rebuilt movements are written with this customer
        ' code.
        If BCariKodu.Text = "" Then
            MsgBox("Cari Kodu Seçiniz.")
            BCariKodu.Select()
            Exit Sub
        End If

        ' Only the exact text "0" is refused; the amount is reset to "0" after each save, so a
        ' line whose amount was never entered cannot be saved.
        If HTutar.Text = "0" Then
            MsgBox("Dikkat.Hareket Satırındaki TUTAR sıfır olamaz.")
            HStokKodu.Select()
            Exit Sub
        End If
        ' Every statement below selects by the slip number, so "0" or an empty number is refused.
        If BBelgeNo.Text = "0" Or BBelgeNo.Text = "" Then
            MsgBox("Dikkat.Belge numarasını kontrol ediniz.")
            HStokKodu.Select()
            Exit Sub
        End If

        ' The amount with VAT is the line amount plus the rate as a percent of it: 250 at rate
        ' "08" gives 250 × 0.08 + 250 = 270. It is kept as text for SFISH and for a new line's
        ' FIS_STOK row.
        Dim HTutarKdvli As String = HTutar.Text * (HKdvOranı.Text / 100) + HTutar.Text

        ' Only a new line takes the next number, after the highest on the slip (after a delete the
        ' count alone would repeat the last line's). A changed line keeps the number in HHSatırno,
        ' which the UPDATE uses to find it.
        If EKLE.Text = "+ EKLE" Then
            ' Column 9 of each row is read as its line number. Example: three rows numbered 1, 2
            ' and 5 start SatırSayısı at 3, raise it to 5, and the new line gets 6.
            For Each satir As DataGridViewRow In dg1.Rows
                If CDbl(satir.Cells(9).Value) > CDbl(SatırSayısı.Text) Then SatırSayısı.Text = satir.Cells(9).Value
            Next
            SatırSayısı.Text = SatırSayısı.Text + 1
        End If

        ' Data Source is a relative path, so DATA.mdb is opened from the process's current
        ' directory; every connection in both handlers uses that file.
        Dim baglan4 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut4 As New OleDbCommand
        baglan4.Open()
        komut4.Connection = baglan4

        If EKLE.Text = "+ EKLE" Then
            komut4.CommandText = "insert into SFISH ( [HBelgeNo], [HStokKodu], [HStokAdı], [HKdvOranı], [HBirim], [HMiktar], [HFiyat], [HTutar],[HkdvliTutar],[HSatırNo],[Hİsk1],[Hİsk2],[Hİsk3],[HİskTutar]) VALUES (?,?,?,?,?,?,?,?,?,?,'0','0','0','0')"
            ' OleDb binds ? placeholders by position, so the AddWithValue calls must follow the
            ' column order of the statement; the four discount columns are written as '0'.
            komut4.Parameters.AddWithValue("?", BBelgeNo.Text)
            komut4.Parameters.AddWithValue("?", HStokKodu.Text)
            komut4.Parameters.AddWithValue("?", HStokAdı.Text)
            komut4.Parameters.AddWithValue("?", HKdvOranı.Text)
            komut4.Parameters.AddWithValue("?", HBirim.Text)
            komut4.Parameters.AddWithValue("?", HMiktar.Text)
            komut4.Parameters.AddWithValue("?", HFiyat.Text)
            komut4.Parameters.AddWithValue("?", HTutar.Text)
            komut4.Parameters.AddWithValue("?", HTutarKdvli)
            komut4.Parameters.AddWithValue("?", SatırSayısı.Text)
        End If

        If EKLE.Text = "= DEĞİŞTİR" Then
            komut4.CommandText = "UPDATE SFISH SET [HStokKodu]=?, [HStokAdı]=?, [HKdvOranı]=?, [HBirim]=?, [HMiktar]=?, [HFiyat]=?, [HTutar]=?,[HkdvliTutar]=? where HSatırno= ? and HBelgeNo= ?"
            komut4.Parameters.AddWithValue("?", HStokKodu.Text)
            komut4.Parameters.AddWithValue("?", HStokAdı.Text)
            komut4.Parameters.AddWithValue("?", HKdvOranı.Text)
            komut4.Parameters.AddWithValue("?", HBirim.Text)
            komut4.Parameters.AddWithValue("?", HMiktar.Text)
            komut4.Parameters.AddWithValue("?", HFiyat.Text)
            komut4.Parameters.AddWithValue("?", HTutar.Text)
            komut4.Parameters.AddWithValue("?", HTutarKdvli)
            ' The last two values fill the WHERE in its order: line number first, then slip
            ' number.
            komut4.Parameters.AddWithValue("?", HHSatırno.Text)
            komut4.Parameters.AddWithValue("?", BBelgeNo.Text)
        End If

        komut4.ExecuteNonQuery()
        baglan4.Close()

        ''  datagrid aktar

        Dim connection32 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' The grid is rebound to the slip's lines as stored, so it shows the saved line with its
        ' number.
        Dim command32 As New OleDb.OleDbDataAdapter("select * from SFISH where HBelgeNo=?", connection32)
        command32.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection32.Open()
        Dim ds32 As New DataTable
        command32.Fill(ds32)
        dg1.DataSource = ds32
        connection32.Close()
        ''hareketlerin sayısını belirlemeye yarıyor. 
        Dim RowSayısı212 As Double
        RowSayısı212 = dg1.Rows.Count

        ' Stopping here when no line is shown keeps the totals below from reading a Null SUM. The
        ' total, discount and with-VAT sums are converted straight to Double without a check.
        If RowSayısı212 = 0 Or RowSayısı212 = -1 Then
            MsgBox("satır boş")
            Exit Sub
        End If


        '' HTUTAR SATIRTOPLAM
        Dim command12 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFISH where HBelgeNo=?  ", connection32)
        command12.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection32.Open()
        Dim ds12 As New DataTable
        command12.Fill(ds12)
        connection32.Close()
        Dim stoktoplam12 As Double
        stoktoplam12 = 0
        ' Example: lines of 300 and 200 give 500, shown as 500.00 after the N2 format.
        stoktoplam12 = ds12.Rows(0).ItemArray(0).ToString
        BToplam.Text = stoktoplam12
        BToplam.Text = CType(BToplam.Text, Decimal).ToString("N2")

        ''İSKONTO 
        Dim command22 As New OleDbDataAdapter("SELECT SUM (HİskTutar) FROM SFISH where HBelgeNo=?  ", connection32)
        command22.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection32.Open()
        Dim ds22 As New DataTable
        command22.Fill(ds22)
        connection32.Close()
        Dim stoktoplam22 As Double
        stoktoplam22 = 0
        stoktoplam22 = ds22.Rows(0).ItemArray(0).ToString
        ' IT's discount is added to the sum of the lines' own discounts: 50 in HİskTutar and 10 in
        ' IT give 60.00 in Bİskonto.
        Dim bisbir As Double = IT.Text
        Bİskonto.Text = stoktoplam22 + bisbir
        Bİskonto.Text = CType(Bİskonto.Text, Decimal).ToString("N2")

        ' The net is the total less all discount: 500 less 60 gives 440.00.
        BNetToplam.Text = BToplam.Text - Bİskonto.Text
        BNetToplam.Text = CType(BNetToplam.Text, Decimal).ToString("N2")

        ''HKDVTUTAR SATIRKDV

        Dim command22kdvliTutar As New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SFISH where HBelgeNo=?  ", connection32)
        command22kdvliTutar.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection32.Open()
        Dim ds22kdvliTutar As New DataTable
        command22kdvliTutar.Fill(ds22kdvliTutar)
        connection32.Close()
        Dim stoktoplam22kdvliTutar As Double
        stoktoplam22kdvliTutar = 0
        stoktoplam22kdvliTutar = ds22kdvliTutar.Rows(0).ItemArray(0).ToString
        ' BYekün is not formatted, so the VAT subtraction and the SFISB and FIS_CARI writes use
        ' its plain Double text.
        BYekün.Text = stoktoplam22kdvliTutar

        ''%1
        Dim command22kdv1 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFISH where HBelgeNo=? and HKDVOranı='01' ", connection32)
        command22kdv1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection32.Open()
        Dim ds22kdv1 As New DataTable
        command22kdv1.Fill(ds22kdv1)
        connection32.Close()
        Dim stoktoplamkdv1 As Double
        stoktoplamkdv1 = 0
        ' With no line at this rate, SUM is Null and ToString gives ""; VB compares Nothing as an
        ' empty string, so the VAT stays 0.
        If ds22kdv1.Rows(0).ItemArray(0).ToString = Nothing Then
            stoktoplamkdv1 = stoktoplamkdv1
        Else
            stoktoplamkdv1 = ds22kdv1.Rows(0).ItemArray(0).ToString * 0.01
        End If
        BKdv1.Text = stoktoplamkdv1
        BKdv1.Text = CType(BKdv1.Text, Decimal).ToString("N2")

        ''%8
        Dim command22kdv8 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFISH where HBelgeNo=? and HKDVOranı='08' ", connection32)
        command22kdv8.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection32.Open()
        Dim ds22kdv8 As New DataTable
        command22kdv8.Fill(ds22kdv8)
        connection32.Close()
        Dim stoktoplamkdv8 As String = 0
        If ds22kdv8.Rows(0).ItemArray(0).ToString = Nothing Then
            stoktoplamkdv8 = stoktoplamkdv8
        Else
            ' Example: lines totalling 200 at '08' give 16, shown as 16.00.
            stoktoplamkdv8 = ds22kdv8.Rows(0).ItemArray(0).ToString * 0.08
        End If
        BKdv8.Text = stoktoplamkdv8
        BKdv8.Text = CType(BKdv8.Text, Decimal).ToString("N2")

        ''%18
        Dim command22kdv18 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFISH where HBelgeNo=? and HKDVOranı='18' ", connection32)
        command22kdv18.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection32.Open()
        Dim ds22kdv18 As New DataTable
        command22kdv18.Fill(ds22kdv18)
        connection32.Close()
        Dim stoktoplamkdv18 As String = 0
        If ds22kdv18.Rows(0).ItemArray(0).ToString = Nothing Then
            stoktoplamkdv18 = stoktoplamkdv18
        Else
            ' Example: lines totalling 500 at '18' give 90, shown as 90.00.
            stoktoplamkdv18 = ds22kdv18.Rows(0).ItemArray(0).ToString * 0.18
        End If
        BKdv18.Text = stoktoplamkdv18
        BKdv18.Text = CType(BKdv18.Text, Decimal).ToString("N2")

        ' With no discount, the VAT is the with-VAT sum less the total: a single 500 line at 18 %
        ' gives 590 - 500 = 90.
        If Bİskonto.Text = "" Or Bİskonto.Text = "0" Then
            BKDV.Text = BYekün.Text - BToplam.Text
            ' BYekün holds the lines after their own discounts, with VAT, but not IT's discount,
            ' which the net has taken off too: it is added back. For example, 500 less 50 on the
            ' line at 18 % and 10 in IT give 531 - 440 - 10 = 81.
        Else : BKDV.Text = BYekün.Text - BNetToplam.Text - bisbir
        End If
        BKDV.Text = CType(BKDV.Text, Decimal).ToString("N2")


        ''tablo sfish ele alındı.

        Dim baglan8 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut8 As New OleDbCommand
        baglan8.Open()
        komut8.Connection = baglan8
        ' BYekün comes from the stored line amounts with VAT, before IT's discount.
        komut8.CommandText = "UPDATE SFISB SET [BToplam]=?, [BKDV]=?, [BYekün]=?, [BAçıklama1]=?, [BAçıklama2]=?, [Bİskonto]=?, [BNetToplam]=? where BBelgeNo= ?"
        ' Values follow the SET order, with the slip number last for the WHERE.
        komut8.Parameters.AddWithValue("?", BToplam.Text)
        komut8.Parameters.AddWithValue("?", BKDV.Text)
        komut8.Parameters.AddWithValue("?", BYekün.Text)
        komut8.Parameters.AddWithValue("?", BAçıklama1.Text)
        komut8.Parameters.AddWithValue("?", BAçıklama2.Text)
        komut8.Parameters.AddWithValue("?", Bİskonto.Text)
        komut8.Parameters.AddWithValue("?", BNetToplam.Text)
        komut8.Parameters.AddWithValue("?", BBelgeNo.Text)
        komut8.ExecuteNonQuery()
        baglan8.Close()

        ''burada da sfis faturanın tam işlendiği FIS_CARI DOSYASINI AŞAĞIDA veri tabanına aktarıyoruz.

        Dim baglan55 As New OleDbCommand
        ' baglan8 was closed after the header update and is reopened to carry both ledger updates.
        baglan8.Open()
        baglan55.Connection = baglan8
        ' Each 'SFiS' ledger row of this slip keeps its side: the debits (the account's, and KASA's
        ' or the card's on a cash or card slip) and the account's collection credit take the
        ' gross amount.
        baglan55.CommandText = "UPDATE FIS_CARI SET [Borç]=?, [Alacak]='0' WHERE [BelgeTürü]='SFiS' and [BelgeNo]=? and [Alacak]=0"
        ' The Alacak=0 rows are updated first and keep Alacak 0, so the second statement, which
        ' picks rows by Alacak<>0, never reaches them; both take BYekün.
        baglan55.Parameters.AddWithValue("?", BYekün.Text)
        baglan55.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglan55.ExecuteNonQuery()
        baglan55.Parameters.Clear()
        baglan55.CommandText = "UPDATE FIS_CARI SET [Alacak]=? WHERE [BelgeTürü]='SFiS' and [BelgeNo]=? and [Alacak]<>0"
        baglan55.Parameters.AddWithValue("?", BYekün.Text)
        baglan55.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglan55.ExecuteNonQuery()
        baglan8.Close()

        ''burada da sfis den gelen ürünler stok tablosuna düşürülmektedir.

        Dim baglan5 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut5 As New OleDbCommand
        baglan5.Open()
        komut5.Connection = baglan5
        ' A changed line changes the stock movement matching its stock code and name.
        komut5.CommandText = "UPDATE FIS_STOK SET [Çıkan]=?, [Alacak]=?, [Tutar]=? WHERE [BelgeTürü]='SFiS' and [BelgeNo]=? and [StokKodu]=? and [StokAdı]=?"
        ' A new line has no movement yet: it gets one, as SFisEkle's save writes them.
        If EKLE.Text = "+ EKLE" Then komut5.CommandText = "INSERT INTO FIS_STOK ( Çıkan, Alacak, Tutar, BelgeNo, StokKodu, StokAdı, FişNo, Tarih, Açıklama, BelgeTürü, Kdvli, CariKodu ) VALUES (?,?,?,?,?,?,?,?,?,'SFiS',?,?)"
        ' The first six values serve both statements. In the INSERT they fill Çıkan with the
        ' quantity, Alacak with the unit price, Tutar with the amount, and then the three key
        ' columns; in the UPDATE the last three of them fill the WHERE.
        komut5.Parameters.AddWithValue("?", HMiktar.Text)
        komut5.Parameters.AddWithValue("?", HFiyat.Text)
        komut5.Parameters.AddWithValue("?", HTutar.Text)
        komut5.Parameters.AddWithValue("?", BBelgeNo.Text)
        komut5.Parameters.AddWithValue("?", HStokKodu.Text)
        komut5.Parameters.AddWithValue("?", HStokAdı.Text)
        If EKLE.Text = "+ EKLE" Then
            ' Only the INSERT takes these five: the slip number again as FişNo, the day, month and
            ' year joined with dots, the description, the amount with VAT and the customer code.
            komut5.Parameters.AddWithValue("?", BBelgeNo.Text)
            komut5.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
            komut5.Parameters.AddWithValue("?", BAçıklama.Text)
            komut5.Parameters.AddWithValue("?", HTutarKdvli)
            komut5.Parameters.AddWithValue("?", BCariKodu.Text)
        End If
        komut5.ExecuteNonQuery()
        ' FIS_STOK has no line number, so the UPDATE also gave the changed line's values to the
        ' other lines with its stock code: as in SİL, that code's movements are written again
        ' from the lines on the slip.
        If EKLE.Text = "= DEĞİŞTİR" Then
            komut5.Parameters.Clear()
            komut5.CommandText = "DELETE FROM FIS_STOK WHERE BelgeNo= ? and StokKodu= ? and BelgeTürü= 'SFiS'"
            komut5.Parameters.AddWithValue("?", BBelgeNo.Text)
            komut5.Parameters.AddWithValue("?", HStokKodu.Text)
            komut5.ExecuteNonQuery()
            komut5.Parameters.Clear()
            komut5.CommandText = "INSERT INTO FIS_STOK ( Çıkan, Alacak, Tutar, BelgeNo, StokKodu, StokAdı, FişNo, Tarih, Açıklama, BelgeTürü, Kdvli, CariKodu ) SELECT HMiktar, HFiyat, HTutar, ?, HStokKodu, HStokAdı, ?, ?, ?, 'SFiS', HKdvliTutar, ? FROM SFISH WHERE HBelgeNo=? AND HStokKodu=?"
            ' The slip number, the slip number again as FişNo, the date text, the description and
            ' the customer code fill the SELECT list; then the slip number and stock code fill the
            ' WHERE. Each SFISH line of the slip with that code becomes one movement, so two such
            ' lines give two.
            komut5.Parameters.AddWithValue("?", BBelgeNo.Text)
            komut5.Parameters.AddWithValue("?", BBelgeNo.Text)
            komut5.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
            komut5.Parameters.AddWithValue("?", BAçıklama.Text)
            komut5.Parameters.AddWithValue("?", BCariKodu.Text)
            komut5.Parameters.AddWithValue("?", BBelgeNo.Text)
            komut5.Parameters.AddWithValue("?", HStokKodu.Text)
            komut5.ExecuteNonQuery()
        End If
        baglan5.Close()

        'Eklenecek stok bilgilerini kutucuklardan siliyoruz.

        HStokKodu.Text = ""
        HStokAdı.Text = ""
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        ' The form returns to add mode, whichever mode this save used.
        EKLE.Text = "+ EKLE"

        MsgBox("Fiş kaydedildi.")
        ' After a save, the slip's number, day and month and its customer can no longer be edited,
        ' and the customer finder is hidden; the stored rows are keyed by BBelgeNo and carry the
        ' customer code.
        BBelgeNo.ReadOnly = True : BGün.ReadOnly = True : BAy.ReadOnly = True : BCariKodu.ReadOnly = True : BCariKodu_Bul.Visible = False
        HStokKodu.Select()

    End Sub

    ''' <summary>
    ''' Deletes the line numbered in HHSatırno, rebuilds the FIS_STOK movements of its stock code
    ''' from the lines left, then recomputes the totals and writes them to FIS_CARI and SFISB.
    ''' Unlike EKLE, it has no field checks, and an empty slip does not stop it.
    ''' </summary>
    Private Sub SİL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SİL.Click
        Dim Mesaj30 As MsgBoxResult = MsgBox("Satır SİLME işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If Mesaj30 = MsgBoxResult.No Then
            Exit Sub
        End If

        Mesaj30 = MsgBox("Tekrar : Satır SİLME işlemi yapılsınmı?", MsgBoxStyle.YesNo)
        If Mesaj30 = MsgBoxResult.No Then
            Exit Sub
        End If

        ''listeden siliyoruz.
        Dim baglan82 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut82 As New OleDbCommand
        baglan82.Open()
        komut82.Connection = baglan82
        ' Only the one line is removed, matched by slip and line number. If HHSatırno matches no
        ' line, nothing leaves SFISH, but the stock code's movements are still deleted and written
        ' again.
        komut82.CommandText = "DELETE FROM SFISH WHERE HBelgeNo= ? and HSatırNo= ?"
        komut82.Parameters.AddWithValue("?", BBelgeNo.Text)
        komut82.Parameters.AddWithValue("?", HHSatırno.Text)
        komut82.ExecuteNonQuery()
        komut82.Parameters.Clear()
        ' This matches on stock code alone (FIS_STOK has no line number), so every stock movement
        ' of this slip with that code is removed.
        komut82.CommandText = "DELETE FROM FIS_STOK WHERE BelgeNo= ? and StokKodu= ? and BelgeTürü= 'SFiS'"
        komut82.Parameters.AddWithValue("?", BBelgeNo.Text)
        komut82.Parameters.AddWithValue("?", HStokKodu.Text)
        komut82.ExecuteNonQuery()
        ' The lines still on the slip with that code get their movements back, with the values
        ' that EKLE's FIS_STOK insert writes for a new line.
        komut82.Parameters.Clear()
        komut82.CommandText = "INSERT INTO FIS_STOK ( Çıkan, Alacak, Tutar, BelgeNo, StokKodu, StokAdı, FişNo, Tarih, Açıklama, BelgeTürü, Kdvli, CariKodu ) SELECT HMiktar, HFiyat, HTutar, ?, HStokKodu, HStokAdı, ?, ?, ?, 'SFiS', HKdvliTutar, ? FROM SFISH WHERE HBelgeNo=? AND HStokKodu=?"
        ' The parameter order is the same as in EKLE's rebuild: five values for the SELECT list,
        ' then the slip number and stock code for the WHERE.
        komut82.Parameters.AddWithValue("?", BBelgeNo.Text)
        komut82.Parameters.AddWithValue("?", BBelgeNo.Text)
        komut82.Parameters.AddWithValue("?", BGün.Text & "." & BAy.Text & "." & BYıl.Text)
        komut82.Parameters.AddWithValue("?", BAçıklama.Text)
        komut82.Parameters.AddWithValue("?", BCariKodu.Text)
        komut82.Parameters.AddWithValue("?", BBelgeNo.Text)
        komut82.Parameters.AddWithValue("?", HStokKodu.Text)
        komut82.ExecuteNonQuery()
        baglan82.Close()


        ''datagrid aktar

        Dim connection12 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Rebinding after the delete shows only the lines left.
        Dim command12 As New OleDb.OleDbDataAdapter("select * from SFISH where HBelgeNo=?", connection12)
        command12.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection12.Open()
        Dim ds12 As New DataTable
        command12.Fill(ds12)
        dg1.DataSource = ds12
        connection12.Close()
        ' The line fields are cleared only after the deletes and the insert have used HStokKodu and
        ' HHSatırno.
        HStokKodu.Text = ""
        HStokAdı.Text = ""
        HKdvOranı.Text = "00"
        HBirim.Text = ""
        HMiktar.Text = "0"
        HFiyat.Text = "0"
        HTutar.Text = "0"
        EKLE.Text = "+ EKLE"
        SİL.Visible = False

        ''hareketlerin sayısını belirlemeye yarıyor. 
        Dim RowSayısı22 As Double
        RowSayısı22 = dg1.Rows.Count
        ' When the last line was deleted, the sums below come out 0 and the header and customer
        ' totals are written with them.
        If RowSayısı22 = 0 Or RowSayısı22 = -1 Then
            MsgBox("satır boş")
        End If

        '' HTUTAR SATIRTOPLAM
        Dim command22 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFISH where HBelgeNo=?  ", connection12)
        command22.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection12.Open()
        Dim ds22 As New DataTable
        command22.Fill(ds22)
        connection12.Close()
        Dim stoktoplam22 As Double
        stoktoplam22 = 0
        ' With no line left SUM yields Null, read as "", and the total stays 0.
        If ds22.Rows(0).ItemArray(0).ToString <> "" Then stoktoplam22 = ds22.Rows(0).ItemArray(0).ToString
        ' Unlike in EKLE, BToplam keeps the plain Double text here rather than N2; the net below
        ' converts it the same way.
        BToplam.Text = stoktoplam22

        ''HKDVTUTAR SATIRKDV

        Dim command22kdvliTutar As New OleDbDataAdapter("SELECT SUM (HKdvliTutar) FROM SFISH where HBelgeNo=?  ", connection12)
        command22kdvliTutar.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection12.Open()
        Dim ds22kdvliTutar As New DataTable
        command22kdvliTutar.Fill(ds22kdvliTutar)
        connection12.Close()
        Dim stoktoplam22kdvliTutar As Double
        stoktoplam22kdvliTutar = 0
        ' The with-VAT sum has the same Null guard, so with no lines left BYekün is 0.
        If ds22kdvliTutar.Rows(0).ItemArray(0).ToString <> "" Then stoktoplam22kdvliTutar = ds22kdvliTutar.Rows(0).ItemArray(0).ToString
        BYekün.Text = stoktoplam22kdvliTutar

        ''%1
        Dim command22kdv1 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFISH where HBelgeNo=? and HKDVOranı='01' ", connection12)
        command22kdv1.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection12.Open()
        Dim ds22kdv1 As New DataTable
        command22kdv1.Fill(ds22kdv1)
        connection12.Close()
        Dim stoktoplamkdv1 As Double
        stoktoplamkdv1 = 0
        ' As in EKLE, a Null sum for the rate reads as "" and equals Nothing, so that rate's VAT
        ' stays 0.
        If ds22kdv1.Rows(0).ItemArray(0).ToString = Nothing Then
            stoktoplamkdv1 = stoktoplamkdv1
        Else
            stoktoplamkdv1 = ds22kdv1.Rows(0).ItemArray(0).ToString * 0.01
        End If
        BKdv1.Text = stoktoplamkdv1
        BKdv1.Text = CType(BKdv1.Text, Decimal).ToString("N2")

        ''%8
        Dim command22kdv8 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFISH where HBelgeNo=? and HKDVOranı='08' ", connection12)
        command22kdv8.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection12.Open()
        Dim ds22kdv8 As New DataTable
        command22kdv8.Fill(ds22kdv8)
        connection12.Close()
        Dim stoktoplamkdv8 As String = 0
        If ds22kdv8.Rows(0).ItemArray(0).ToString = Nothing Then
            stoktoplamkdv8 = stoktoplamkdv8
        Else
            stoktoplamkdv8 = ds22kdv8.Rows(0).ItemArray(0).ToString * 0.08
        End If
        BKdv8.Text = stoktoplamkdv8
        BKdv8.Text = CType(BKdv8.Text, Decimal).ToString("N2")

        ''%18
        Dim command22kdv18 As New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFISH where HBelgeNo=? and HKDVOranı='18' ", connection12)
        command22kdv18.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        connection12.Open()
        Dim ds22kdv18 As New DataTable
        command22kdv18.Fill(ds22kdv18)
        connection12.Close()
        Dim stoktoplamkdv18 As String = 0
        If ds22kdv18.Rows(0).ItemArray(0).ToString = Nothing Then
            stoktoplamkdv18 = stoktoplamkdv18
        Else
            stoktoplamkdv18 = ds22kdv18.Rows(0).ItemArray(0).ToString * 0.18
        End If
        BKdv18.Text = stoktoplamkdv18
        BKdv18.Text = CType(BKdv18.Text, Decimal).ToString("N2")

        ' Discount is not recomputed on delete: Bİskonto is saved with its current value and the
        ' net is the total minus it, as EKLE computes it. VAT is always the sum with VAT minus the
        ' total.
        BNetToplam.Text = BToplam.Text - Bİskonto.Text
        BNetToplam.Text = CType(BNetToplam.Text, Decimal).ToString("N2")
        BKDV.Text = BYekün.Text - BToplam.Text
        BKDV.Text = CType(BKDV.Text, Decimal).ToString("N2")

        Dim baglan55 As New OleDbCommand
        connection12.Open()
        baglan55.Connection = connection12
        ' These are the same two ledger updates as in EKLE, run here before the header update.
        ' With no lines left, BYekün is 0: debit rows get Borç 0, credit rows get Alacak 0, and
        ' from then on those credit rows match the Alacak=0 statement.
        baglan55.CommandText = "UPDATE FIS_CARI SET [Borç]=?, [Alacak]='0' WHERE [BelgeTürü]='SFiS' and [BelgeNo]=? and [Alacak]=0"
        baglan55.Parameters.AddWithValue("?", BYekün.Text)
        baglan55.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglan55.ExecuteNonQuery()
        baglan55.Parameters.Clear()
        baglan55.CommandText = "UPDATE FIS_CARI SET [Alacak]=? WHERE [BelgeTürü]='SFiS' and [BelgeNo]=? and [Alacak]<>0"
        baglan55.Parameters.AddWithValue("?", BYekün.Text)
        baglan55.Parameters.AddWithValue("?", BBelgeNo.Text)
        baglan55.ExecuteNonQuery()
        connection12.Close()

        ''tablo güncelleniyor.
        ''burada da sfis dosyasını doğrudan veri tabanına aktarıyoruz.

        Dim connection183 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim command183 As New OleDbCommand
        connection183.Open()
        command183.Connection = connection183
        ' The header gets the recomputed totals, with Bİskonto as it stood before the delete.
        command183.CommandText = "UPDATE SFISB SET [BToplam]=?, [BKDV]=?, [BYekün]=?, [BAçıklama1]=?, [BAçıklama2]=?, [Bİskonto]=?, [BNetToplam]=? where BBelgeNo= ?"
        command183.Parameters.AddWithValue("?", BToplam.Text)
        command183.Parameters.AddWithValue("?", BKDV.Text)
        command183.Parameters.AddWithValue("?", BYekün.Text)
        command183.Parameters.AddWithValue("?", BAçıklama1.Text)
        command183.Parameters.AddWithValue("?", BAçıklama2.Text)
        command183.Parameters.AddWithValue("?", Bİskonto.Text)
        command183.Parameters.AddWithValue("?", BNetToplam.Text)
        command183.Parameters.AddWithValue("?", BBelgeNo.Text)
        command183.ExecuteNonQuery()
        connection183.Close()

        ' The same message as in EKLE is shown once the header is written.
        MsgBox("Fiş kaydedildi.")
        HStokKodu.Select()


    End Sub

End Class
