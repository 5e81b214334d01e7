Imports System.Data.OleDb

''' <summary>
''' The movements of one bank: the FIS_CARI rows whose Banka column holds the bank's code, which
''' BankaFisEkle writes. CariKodu (the bank's code) and Cariİsmi (its name) are set before Show.
''' </summary>
Public Class BankaHareket

    Private Sub BankaHareket_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Sorting by date and then voucher number keeps same-day vouchers in number order.
        Dim Adapterbanka As New OleDbDataAdapter("select FişNo,Tarih,Açıklama,Borç,Alacak from FIS_CARI where Banka = ? ORDER BY Tarih,FişNo", baglanti)
        Adapterbanka.SelectCommand.Parameters.AddWithValue("?", CariKodu.Text)
        Dim dtBanka As New DataTable
        baglanti.Open()
        Adapterbanka.Fill(dtBanka)
        baglanti.Close()
        dgbankalist.DataSource = dtBanka

        'TOPLAMLAR
        Dim Adaptersonborc As New OleDbDataAdapter("SELECT SUM (Borç) FROM FIS_CARI where Banka = ? ", baglanti)
        Adaptersonborc.SelectCommand.Parameters.AddWithValue("?", CariKodu.Text)
        Dim Adaptersonalacak As New OleDbDataAdapter("SELECT SUM (Alacak) FROM FIS_CARI where Banka = ? ", baglanti)
        Adaptersonalacak.SelectCommand.Parameters.AddWithValue("?", CariKodu.Text)
        Dim dtsonborc As New DataTable
        Dim dtsonalacak As New DataTable
        baglanti.Open()
        Adaptersonborc.Fill(dtsonborc)
        Adaptersonalacak.Fill(dtsonalacak)
        baglanti.Close()

        ' SUM over no rows gives NULL, which ToString turns into "", counted as 0.
        Dim toplambor, toplamala As Double
        If dtsonborc.Rows(0).ItemArray(0).ToString <> "" Then toplambor = CDbl(dtsonborc.Rows(0).ItemArray(0).ToString)
        If dtsonalacak.Rows(0).ItemArray(0).ToString <> "" Then toplamala = CDbl(dtsonalacak.Rows(0).ItemArray(0).ToString)

        ToplamBorç.Text = toplambor.ToString("N2")
        ToplamAlacak.Text = toplamala.ToString("N2")
        ' The balance is shown on the side that is larger, as CariHareket shows it: debit 1500 and
        ' credit 400 give Bakiye Borç 1.100,00 and Bakiye Alacak 0,00.
        If toplambor - toplamala >= 0 Then
            GenelBorç.Text = (toplambor - toplamala).ToString("N2")
            GenelAlacak.Text = "0,00"
        Else
            GenelBorç.Text = "0,00"
            GenelAlacak.Text = (toplamala - toplambor).ToString("N2")
        End If
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        BankaListe.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens a new bank voucher under the next FişNo of FIS_CARI (the highest plus one, e.g. max 41
    ''' gives "00042"; "00001" on an empty table). BankaFisEkle requires CariKodu and İsim1 and
    ''' comes back to this bank through them when it is closed, so they carry this bank.
    ''' </summary>
    Private Sub BANKAFİŞEKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BANKAFİŞEKLE.Click
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim Adapterfis As New OleDbDataAdapter("select max (FişNo) from FIS_CARI ", baglanti)
        Dim dtfis As New DataTable
        baglanti.Open()
        Adapterfis.Fill(dtfis)
        baglanti.Close()
        ' MAX returns one row even when nothing matches; its value is then DBNull.
        If IsDBNull(dtfis.Rows(0).ItemArray(0)) Then
            BankaFisEkle.FişNo.Text = "00001"
        Else
            Dim sayi2 As Integer = CInt(dtfis.Rows(0).ItemArray(0).ToString) + 1
            BankaFisEkle.FişNo.Text = Format(sayi2, "00000")
        End If
        BankaFisEkle.CariKodu.Text = CariKodu.Text
        BankaFisEkle.İsim1.Text = Cariİsmi.Text
        BankaFisEkle.Show()
    End Sub
End Class
