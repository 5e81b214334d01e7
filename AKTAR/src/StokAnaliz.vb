Imports System.Data.OleDb

''' <summary>
''' Analysis of one stock item's movements over FIS_STOK: every movement, the quantities in and
''' out, what remains, and the amounts of the entries and of the exits. The code is typed into
''' StokKodu and read with Enter. KAPAT goes back to StokListe.
''' </summary>
Public Class StokAnaliz

    Private Sub StokAnaliz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StokKodu.Select()
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        StokListe.Show()
        Me.Close()
    End Sub

    Private Sub StokKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles StokKodu.KeyDown
        If e.KeyValue <> Keys.Enter Then
            Exit Sub
        End If

        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim stokAdaptor As New OleDbDataAdapter("select StokKodu,Stokİsmi from STOK where StokKodu=? ", baglanti)
        stokAdaptor.SelectCommand.Parameters.AddWithValue("@StokKodu", StokKodu.Text)
        Dim stokTablo As New DataTable
        baglanti.Open()
        stokAdaptor.Fill(stokTablo)
        baglanti.Close()
        If stokTablo.Rows.Count = 0 Then
            MsgBox(StokKodu.Text & " Kodlu stok kartı bulunamadı.")
            Stokİsmi.Text = ""
            StokKodu.SelectAll()
            Exit Sub
        End If
        Stokİsmi.Text = stokTablo.Rows(0).ItemArray(1).ToString

        ' The movements, oldest first.
        Dim hareketAdaptor As New OleDbDataAdapter("select Tarih,BelgeTürü,FişNo,Açıklama,CariKodu,Giren,Çıkan,Tutar from FIS_STOK where StokKodu=? ORDER BY Tarih", baglanti)
        hareketAdaptor.SelectCommand.Parameters.AddWithValue("@StokKodu", StokKodu.Text)
        ' Quantities, and the amounts of the entry lines and of the exit lines.
        Dim toplamAdaptor As New OleDbDataAdapter("SELECT SUM (Giren), SUM (Çıkan) FROM FIS_STOK where StokKodu=? ", baglanti)
        toplamAdaptor.SelectCommand.Parameters.AddWithValue("@StokKodu", StokKodu.Text)
        Dim girenTutarAdaptor As New OleDbDataAdapter("SELECT SUM (Tutar) FROM FIS_STOK where StokKodu=? and Giren>0 ", baglanti)
        girenTutarAdaptor.SelectCommand.Parameters.AddWithValue("@StokKodu", StokKodu.Text)
        Dim çıkanTutarAdaptor As New OleDbDataAdapter("SELECT SUM (Tutar) FROM FIS_STOK where StokKodu=? and Çıkan>0 ", baglanti)
        çıkanTutarAdaptor.SelectCommand.Parameters.AddWithValue("@StokKodu", StokKodu.Text)
        Dim hareketTablo As New DataTable
        Dim toplamTablo As New DataTable
        Dim girenTutarTablo As New DataTable
        Dim çıkanTutarTablo As New DataTable
        baglanti.Open()
        hareketAdaptor.Fill(hareketTablo)
        toplamAdaptor.Fill(toplamTablo)
        girenTutarAdaptor.Fill(girenTutarTablo)
        çıkanTutarAdaptor.Fill(çıkanTutarTablo)
        baglanti.Close()

        dghareket.DataSource = hareketTablo
        KayıtSayısı.Text = dghareket.Rows.Count

        ' SUM over no rows gives DBNull, which ToString turns into ""; that counts as 0.
        Dim giren, çıkan, girenToplam, çıkanToplam As Double
        If toplamTablo.Rows(0).ItemArray(0).ToString <> "" Then giren = toplamTablo.Rows(0).ItemArray(0).ToString
        If toplamTablo.Rows(0).ItemArray(1).ToString <> "" Then çıkan = toplamTablo.Rows(0).ItemArray(1).ToString
        If girenTutarTablo.Rows(0).ItemArray(0).ToString <> "" Then girenToplam = girenTutarTablo.Rows(0).ItemArray(0).ToString
        If çıkanTutarTablo.Rows(0).ItemArray(0).ToString <> "" Then çıkanToplam = çıkanTutarTablo.Rows(0).ItemArray(0).ToString

        ToplamGiren.Text = giren.ToString("N2")
        ToplamÇıkan.Text = çıkan.ToString("N2")
        Kalan.Text = (giren - çıkan).ToString("N2")
        GirenTutar.Text = girenToplam.ToString("N2")
        ÇıkanTutar.Text = çıkanToplam.ToString("N2")
    End Sub

End Class
