' Shows the FIS_CARI entries of the CariKodu held in the form, together with summed Borç and
' Alacak totals and a net balance, all read from the Access file DATA.mdb. Load and Tarih1_Leave
' each fill the grid and then run the same grouped totals query, writing the sums into four text
' boxes whose TextChanged handlers reformat every assigned value as N2. CARİFİŞEKLE works out the
' next FişNo, fills in Rapor2FisEkle and shows it modally, while KAPAT shows Rapor1 and closes
' this form.
Imports System.Data.OleDb                'Access veritabanı işlemleri için bu kütüphane eklenir. 
Public Class Rapor2

    Private Sub cari_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim baglanti As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Jet OLEDB binds ? placeholders by position, so the parameter name passed below is
        ' ignored and only the order of AddWithValue calls counts.
        Dim myAdapter As OleDbDataAdapter = New OleDbDataAdapter("select (Tarih),(Açıklama),(Borç),(Alacak) from FIS_CARI where CariKodu =?", baglanti)
        ' CariKodu.Text is read during Load, so the caller must set it before the form is first
        ' shown.
        myAdapter.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)

        baglanti.Open()
        Dim myDataTable As DataTable = New DataTable
        myAdapter.Fill(myDataTable)
        dgcarilist.DataSource = myDataTable
        baglanti.Close()


        ' Sums are grouped by CariKodu only, so one code gives one row even if its entries carry
        ' different names.
        Dim myAdapter3 As OleDbDataAdapter = New OleDbDataAdapter("SELECT FIS_CARI.CariKodu, Max(FIS_CARI.İsim1) AS İsim, Sum(FIS_CARI.Borç) AS ToplaBorç, Sum(FIS_CARI.Alacak) AS ToplaAlacak FROM(FIS_CARI)GROUP BY FIS_CARI.CariKodu HAVING (((FIS_CARI.CariKodu)=?));", baglanti)
        myAdapter3.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)


        baglanti.Open()
        Dim myDataTable3 As DataTable = New DataTable
        myAdapter3.Fill(myDataTable3)
        baglanti.Close()


        Dim myrowsayısı3 As Double
        myrowsayısı3 = myDataTable3.Rows.Count


        ' An empty result means FIS_CARI has no rows for this code, so the message is shown and
        ' the four total boxes keep their previous text.
        If myrowsayısı3 = 0 Or myrowsayısı3 = -1 Then

            MsgBox(" Kodlu cari kart bulunamadı.")
        Else

            ' Columns 2 and 3 are ToplaBorç and ToplaAlacak; each assignment raises TextChanged,
            ' which rewrites the box as N2.
            ToplamBorç.Text = myDataTable3.Rows(0).ItemArray(2).ToString
            ToplamAlacak.Text = myDataTable3.Rows(0).ItemArray(3).ToString
            ' Both net boxes start at zero, so when the totals are equal neither If below fires
            ' and both stay 0,00.
            GenelBorç.Text = "0,00"
            GenelAlacak.Text = "0,00"


            Dim toplamBorç1, toplamAlacak1 As Double
            ' These read back the N2 text, so the net uses the values as they are shown.
            toplamBorç1 = ToplamBorç.Text
            toplamAlacak1 = ToplamAlacak.Text

            If toplamBorç1 > toplamAlacak1 Then
                ' Only the larger side gets the difference. For example, Borç 1500 and Alacak 400
                ' put 1100 here, and the handler then shows it as N2.
                GenelBorç.Text = toplamBorç1 - toplamAlacak1
            End If

            If toplamBorç1 < toplamAlacak1 Then
                GenelAlacak.Text = toplamAlacak1 - toplamBorç1
            End If
        End If


    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click

        Rapor1.Show()
        ' Rapor1 is shown before this form closes.
        Me.Close()

    End Sub

    Private Sub CARİFİŞEKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CARİFİŞEKLE.Click

        Dim baglanti As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        ' The maximum FişNo is taken over the whole table, not only over this CariKodu, so numbers
        ' stay unique across all codes.
        Dim myAdapter0 As OleDbDataAdapter = New OleDbDataAdapter("select max (FişNo) from FIS_CARI ", baglanti)
        Dim myAdapter As OleDbDataAdapter = New OleDbDataAdapter("select * from FIS_CARI ", baglanti)

        baglanti.Open()
        Dim myDataTable0 As DataTable = New DataTable
        Dim myDataTable As DataTable = New DataTable

        myAdapter0.Fill(myDataTable0)
        myAdapter.Fill(myDataTable)
        baglanti.Close()

        Dim rowsayısı As Double

        rowsayısı = myDataTable.Rows.Count

        ' A table with no rows starts numbering at 00001.
        If rowsayısı = 0 Or rowsayısı <= 0 Then

            Rapor2FisEkle.FişNo.Text = "00001"
            Rapor2FisEkle.CariKodu.Text = CariKodu.Text
            Rapor2FisEkle.İsim1.Text = Cariİsmi.Text

            ' ShowDialog blocks until Rapor2FisEkle closes, and the grid here is not reloaded
            ' afterwards.
            Rapor2FisEkle.ShowDialog()

        Else

            ' The stored maximum is parsed as an Integer and incremented, then padded to five
            ' digits. For example, a maximum of 41 gives 42, which becomes "00042".
            Dim x As Integer = CInt(myDataTable0.Rows(0).ItemArray(0).ToString)
            Dim y = x + 1
            Dim fiş As String
            fiş = Format(y, "00000")
            Rapor2FisEkle.FişNo.Text = fiş
            Rapor2FisEkle.CariKodu.Text = CariKodu.Text
            Rapor2FisEkle.İsim1.Text = Cariİsmi.Text

            Rapor2FisEkle.ShowDialog()

        End If


    End Sub

    ''' <summary>
    ''' Assigning the same text again does not raise TextChanged, so this reformat runs once. CDec
    ''' throws on empty or non-numeric text, so every value written to these boxes must parse.
    ''' </summary>
    Private Sub ToplamBorç_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToplamBorç.TextChanged
        ToplamBorç.Text = CDec(ToplamBorç.Text).ToString("N2")
    End Sub

    Private Sub ToplamAlacak_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToplamAlacak.TextChanged
        ToplamAlacak.Text = CDec(ToplamAlacak.Text).ToString("N2")
    End Sub

    Private Sub GenelBorç_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GenelBorç.TextChanged
        GenelBorç.Text = CDec(GenelBorç.Text).ToString("N2")
    End Sub

    Private Sub GenelAlacak_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GenelAlacak.TextChanged
        GenelAlacak.Text = CDec(GenelAlacak.Text).ToString("N2")
    End Sub

    Private Sub YAZDIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YAZDIR.Click

    End Sub

    Private Sub dgcarilist_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgcarilist.CellContentClick

    End Sub

    Private Sub Tarih1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tarih1.Leave

        Dim tarih As Date
        ' When the text does not parse as a date, the grid and totals keep what they showed
        ' before.
        If Not Date.TryParse(Tarih1.Text, tarih) Then Exit Sub

        Dim baglanti As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        ' The placeholders are filled in the order CariKodu, then Tarih, matching the two
        ' AddWithValue calls below.
        Dim myAdapter As OleDbDataAdapter = New OleDbDataAdapter("select (Tarih),(Açıklama),(Borç),(Alacak) from FIS_CARI where CariKodu =? and Tarih =>? ", baglanti)
        myAdapter.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        myAdapter.SelectCommand.Parameters.AddWithValue("@Tarih", tarih)

        baglanti.Open()
        Dim myDataTable As DataTable = New DataTable
        myAdapter.Fill(myDataTable)
        dgcarilist.DataSource = myDataTable
        baglanti.Close()


        ' This totals query has no date condition, so the totals and the net always cover every
        ' entry of the code, even when the grid shows only entries from the chosen date on.
        Dim myAdapter3 As OleDbDataAdapter = New OleDbDataAdapter("SELECT FIS_CARI.CariKodu, Max(FIS_CARI.İsim1) AS İsim, Sum(FIS_CARI.Borç) AS ToplaBorç, Sum(FIS_CARI.Alacak) AS ToplaAlacak FROM(FIS_CARI)GROUP BY FIS_CARI.CariKodu HAVING (((FIS_CARI.CariKodu)=?));", baglanti)
        myAdapter3.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)


        baglanti.Open()
        Dim myDataTable3 As DataTable = New DataTable
        myAdapter3.Fill(myDataTable3)
        baglanti.Close()


        Dim myrowsayısı3 As Double
        myrowsayısı3 = myDataTable3.Rows.Count


        ' This is the same not-found check as in Load. An empty result leaves the date-filtered
        ' grid showing while the totals keep their old values.
        If myrowsayısı3 = 0 Or myrowsayısı3 = -1 Then

            MsgBox(" Kodlu cari kart bulunamadı.")
        Else

            ToplamBorç.Text = myDataTable3.Rows(0).ItemArray(2).ToString
            ToplamAlacak.Text = myDataTable3.Rows(0).ItemArray(3).ToString
            GenelBorç.Text = "0,00"
            GenelAlacak.Text = "0,00"


            Dim toplamBorç1, toplamAlacak1 As Double
            toplamBorç1 = ToplamBorç.Text
            toplamAlacak1 = ToplamAlacak.Text

            ' The net is worked out just as in Load: the larger total minus the smaller goes into
            ' one box, and equal totals leave both at 0,00.
            If toplamBorç1 > toplamAlacak1 Then
                GenelBorç.Text = toplamBorç1 - toplamAlacak1
            End If

            If toplamBorç1 < toplamAlacak1 Then
                GenelAlacak.Text = toplamAlacak1 - toplamBorç1
            End If
        End If

    End Sub

    Private Sub Tarih1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tarih1.TextChanged

    End Sub
End Class
