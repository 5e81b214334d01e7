' Loads a stored sales slip for editing, using the slip number already in BBelgeNo when the form
' opens. The load handler reads the header row from SFISB and fills the fields. It binds the
' slip's lines from SFISH to the grid, stamps the current time, and computes tax totals per rate
' code from those lines. The text-change handlers rebuild BAçıklama from the slip number and first
' title line. The key handlers move focus, or look up a customer in CARI and refill the customer
' fields. Each query opens and closes its own connection to DATA.mdb.
Imports System.Data
Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.Drawing.Printing
Partial Public Class SFisDegistir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds "S.Ft. " + slip number + " - " + first title line, so slip 125 with title ABC gives
    ''' "S.Ft. 125 - ABC". The other text-change handlers below produce the same text, so any of
    ''' them refreshes it.
    ''' </summary>
    Private Sub BBelgeNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub SFis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim bgnect As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim bgndat As OleDbDataAdapter
        Dim bgndtb As DataTable
        Dim bgnsay As Double
        ' OleDb parameters bind by position, so the "?" name is only a placeholder. The value is
        ' the slip number that was set before loading.
        bgndat = New OleDbDataAdapter("select * from SFISB where BBelgeNo=? ", bgnect)
        bgndat.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        bgnect.Open()
        bgndtb = New DataTable
        bgndat.Fill(bgndtb)
        bgnect.Close()
        bgnsay = bgndtb.Rows.Count

        ' Rows.Count is never negative, so only an empty result stops here. The grid, time and tax
        ' fields are then left unloaded.
        If bgnsay = 0 Or bgnsay = -1 Then
            MsgBox(BBelgeNo.Text & " Kodlu cari kart bulunamadı.")
            Exit Sub
        End If

        ' Header fields are read by column position, not by name, so the SFISB column order must
        ' match these indexes. Position 12 is skipped here and read later for the year.
        BÖdeme.Text = bgndtb.Rows(0).ItemArray(1).ToString
        BAçıklama.Text = bgndtb.Rows(0).ItemArray(2).ToString
        BCariKodu.Text = bgndtb.Rows(0).ItemArray(3).ToString
        BÜnvan1.Text = bgndtb.Rows(0).ItemArray(4).ToString
        BAy.Text = bgndtb.Rows(0).ItemArray(5).ToString
        BGün.Text = bgndtb.Rows(0).ItemArray(6).ToString
        BToplam.Text = bgndtb.Rows(0).ItemArray(7).ToString
        BKDV.Text = bgndtb.Rows(0).ItemArray(8).ToString
        BYekün.Text = bgndtb.Rows(0).ItemArray(9).ToString
        BAçıklama1.Text = bgndtb.Rows(0).ItemArray(10).ToString
        BAçıklama2.Text = bgndtb.Rows(0).ItemArray(11).ToString
        Bİskonto.Text = bgndtb.Rows(0).ItemArray(13).ToString
        BNetToplam.Text = bgndtb.Rows(0).ItemArray(14).ToString
        TVar.Text = bgndtb.Rows(0).ItemArray(15).ToString
        BTevkifat.Text = bgndtb.Rows(0).ItemArray(16).ToString
        P.Text = bgndtb.Rows(0).ItemArray(17).ToString
        PT.Text = bgndtb.Rows(0).ItemArray(18).ToString
        S.Text = bgndtb.Rows(0).ItemArray(19).ToString
        ST.Text = bgndtb.Rows(0).ItemArray(20).ToString


        Dim iadat As OleDbDataAdapter
        Dim iadtb As DataTable
        ' The slip's line rows are bound straight to the grid. Closing the connection afterwards
        ' is harmless, because the filled DataTable holds its own copy of the rows.
        iadat = New OleDbDataAdapter("select * from SFISH where HBelgeNo=?", bgnect)
        iadat.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        bgnect.Open()
        iadtb = New DataTable
        iadat.Fill(iadtb)
        dg1.DataSource = iadtb
        bgnect.Close()
        ' The year is the stored slip's (BTarih, position 12), so a new line's stock movement and
        ' the payment's ledger rows are dated in it.
        BYıl.Text = CDate(bgndtb.Rows(0).ItemArray(12)).Year

        Dim MyFileX As String
        Dim Hours As Integer
        ' Hour and minute are zero-padded, so 9:05 is shown as "09:05".
        Hours = Now.Hour.ToString
        Dim Minutes As Integer
        Minutes = Now.Minute.ToString
        Dim sHour As String = Format(Hours, "00")
        Dim sMinute As String = Format(Minutes, "00")
        MyFileX = sHour & ":" & sMinute
        BSaat.Text = MyFileX


        Dim kdv1 As Double
        Dim kdv18, kdv8 As String
        ' Sums the line amounts with rate code '01' and takes 1% of that sum. SUM over no matching
        ' rows returns DBNull, whose ToString is empty, so the tax stays 0.
        Dim dtr2 As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFISH where HBelgeNo=? and HKDVOranı='01' ", bgnect)
        dtr2.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        bgnect.Open()
        Dim dtb2 As DataTable = New DataTable
        dtr2.Fill(dtb2)
        bgnect.Close()
        kdv1 = 0
        If dtb2.Rows(0).ItemArray(0).ToString = "" Then
        Else
            ' The text sum is converted implicitly for the multiplication, so a sum of 250 gives
            ' 2.5, shown as "2.50" with N2 formatting in the current culture.
            kdv1 = dtb2.Rows(0).ItemArray(0).ToString * 0.01
        End If
        BKdv1.Text = kdv1
        BKdv1.Text = CDec(BKdv1.Text).ToString("N2")

        ' Same pattern for rate code '08' at 8%, so a sum of 1000 gives 80, shown as "80.00".
        Dim dtr8 As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFISH where HBelgeNo=? and HKDVOranı='08' ", bgnect)
        dtr8.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        bgnect.Open()
        Dim dtb8 As DataTable = New DataTable
        dtr8.Fill(dtb8)
        bgnect.Close()
        ' kdv8 is a String, so 0 is stored as "0". The CDec below parses it back before
        ' formatting.
        kdv8 = 0
        If dtb8.Rows(0).ItemArray(0).ToString = "" Then
        Else
            kdv8 = dtb8.Rows(0).ItemArray(0).ToString * 0.08
        End If
        BKdv8.Text = kdv8
        BKdv8.Text = CDec(BKdv8.Text).ToString("N2")


        ' Rate code '18' at 18%. kdv18 is also a String, so the product is held as text and parsed
        ' again by CDec before formatting.
        Dim dtr18 As OleDbDataAdapter = New OleDbDataAdapter("SELECT SUM (HTutar) FROM SFISH where HBelgeNo=? and HKDVOranı='18' ", bgnect)
        dtr18.SelectCommand.Parameters.AddWithValue("?", BBelgeNo.Text)
        bgnect.Open()
        Dim dtb18 As DataTable = New DataTable
        dtr18.Fill(dtb18)
        bgnect.Close()
        kdv18 = 0
        If dtb18.Rows(0).ItemArray(0).ToString = "" Then
        Else
            kdv18 = dtb18.Rows(0).ItemArray(0).ToString * 0.18
        End If
        BKdv18.Text = kdv18
        BKdv18.Text = CDec(BKdv18.Text).ToString("N2")


    End Sub

    Private Sub BÜnvan_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    Private Sub BGün_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    ''' <summary>
    ''' Enter in the month field moves focus to the customer code, keeping entry on the keyboard.
    ''' </summary>
    Private Sub BAy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyValue = Keys.Enter Then
            BCariKodu.Select()
        End If
    End Sub

    Private Sub BAy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BAçıklama.Text = "S.Ft. " & BBelgeNo.Text & " - " & BÜnvan1.Text
    End Sub

    ''' <summary>
    ''' F1 opens the customer window. Enter looks up the typed code in CARI.
    ''' </summary>
    Private Sub BCariKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyValue = Keys.F1 Then
            FCariWin.Show()
        End If
        If e.KeyValue = Keys.Enter Then
            Dim bgnect As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim bgndat As OleDbDataAdapter
            Dim bgndtb As DataTable
            Dim bgnsay As Double
            bgndat = New OleDbDataAdapter("select * from CARI where CariKOdu=? ", bgnect)
            bgndat.SelectCommand.Parameters.AddWithValue("?", BCariKodu.Text)
            bgnect.Open()
            bgndtb = New DataTable
            bgndat.Fill(bgndtb)
            bgnect.Close()
            bgnsay = bgndtb.Rows.Count
            ' On a miss, the code and every customer field are cleared so no earlier customer
            ' remains on the slip. Focus then returns to the code for retyping.
            If bgnsay = 0 Or bgnsay = -1 Then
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
                BVadeGün.Text = ""
                BCariKodu.Select()
                Exit Sub
            End If

            ' CARI columns are read by position, skipping 5, 8, 9 and 13 to 15. The code is
            ' rewritten from the stored row, and focus then moves to HStokKodu for line entry.
            BCariKodu.Text = bgndtb.Rows(0).ItemArray(0).ToString
            BÜnvan1.Text = bgndtb.Rows(0).ItemArray(1).ToString
            Bünvan2.Text = bgndtb.Rows(0).ItemArray(2).ToString
            BAdres1.Text = bgndtb.Rows(0).ItemArray(3).ToString
            BAdres2.Text = bgndtb.Rows(0).ItemArray(4).ToString
            Bİlçe.Text = bgndtb.Rows(0).ItemArray(6).ToString
            Bİl.Text = bgndtb.Rows(0).ItemArray(7).ToString
            BVergiDairesi.Text = bgndtb.Rows(0).ItemArray(10).ToString
            BVergiNumarası.Text = bgndtb.Rows(0).ItemArray(11).ToString
            BUygulanacakFiyat.Text = bgndtb.Rows(0).ItemArray(12).ToString
            BVadeGün.Text = bgndtb.Rows(0).ItemArray(16).ToString
            HStokKodu.Select()
        End If
    End Sub

End Class
