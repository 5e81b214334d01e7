Imports System.Data.OleDb

''' <summary>
''' Change or delete screen for one account slip. FisCariListe sets FişNo before Show; Load reads the
''' FIS_CARI row by that number. Every way out reopens FisCariListe so the list is rebuilt.
''' </summary>
Public Class FisCariDegistir

    Private Sub FisCariDegistir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim adaptor As New OleDbDataAdapter("select * from FIS_CARI where FişNo=? ", baglanti)
        adaptor.SelectCommand.Parameters.AddWithValue("@FişNo", FişNo.Text)
        Dim tablo As New DataTable
        baglanti.Open()
        adaptor.Fill(tablo)
        baglanti.Close()

        If tablo.Rows.Count = 0 Then
            MsgBox(FişNo.Text + " nolu kayıt bulunamadı.", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' Columns are read by position in FIS_CARI, as CariHareket reads them for Rapor2FisDeg:
        ' 1 Tarih, 2 CariKodu, 3 İsim1, 4 BelgeTürü, 5 BelgeNo, 6 İşlemTipi, 7 Açıklama, 8 Borç,
        ' 9 Alacak.
        Dim Tarihi As Date = tablo.Rows(0).ItemArray(1).ToString
        Tarih.Text = Tarihi
        CariKodu.Text = tablo.Rows(0).ItemArray(2).ToString
        İsim1.Text = tablo.Rows(0).ItemArray(3).ToString
        BelgeTürü.Text = tablo.Rows(0).ItemArray(4).ToString
        BelgeNo.Text = tablo.Rows(0).ItemArray(5).ToString
        İşlemTipi.Text = tablo.Rows(0).ItemArray(6).ToString
        Açıklama.Text = tablo.Rows(0).ItemArray(7).ToString
        Borç.Text = tablo.Rows(0).ItemArray(8).ToString
        Alacak.Text = tablo.Rows(0).ItemArray(9).ToString

        '/////////// CARİ BAKİYE KISMI  ///////////////
        Dim borcAdaptor As New OleDbDataAdapter("SELECT SUM (BORÇ) FROM FIS_CARI where CariKodu = ?", baglanti)
        borcAdaptor.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        Dim alacakAdaptor As New OleDbDataAdapter("SELECT SUM (ALACAK) FROM FIS_CARI where CariKodu = ?", baglanti)
        alacakAdaptor.SelectCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        Dim borcTablo As New DataTable
        Dim alacakTablo As New DataTable
        baglanti.Open()
        borcAdaptor.Fill(borcTablo)
        alacakAdaptor.Fill(alacakTablo)
        baglanti.Close()

        Dim b As Double
        Dim a As Double
        ' SUM over no rows gives DBNull, which ToString turns into "".
        If borcTablo.Rows(0).ItemArray(0).ToString = "" Then
            b = 0
        Else
            b = borcTablo.Rows(0).ItemArray(0).ToString
        End If
        If alacakTablo.Rows(0).ItemArray(0).ToString = "" Then
            a = 0
        Else
            a = alacakTablo.Rows(0).ItemArray(0).ToString
        End If

        ToplamBorç.Text = b.ToString("N2")
        ToplamAlacak.Text = a.ToString("N2")
        ' Only one side of the balance is non-zero.
        If b - a >= 0 Then
            GenelBorç.Text = (b - a).ToString("N2")
        Else
            GenelBorç.Text = "0,00"
        End If
        If a - b >= 0 Then
            GenelAlacak.Text = (a - b).ToString("N2")
        Else
            GenelAlacak.Text = "0,00"
        End If

        Tarih.Select()
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
        FisCariListe.Close()
        FisCariListe.Show()
    End Sub

    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        If MsgBox("Değiştirme işlemi yapılsın mı?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Invoice lines are changed from their invoices, not from here.
        If BelgeTürü.Text = "SFATURA" Or BelgeTürü.Text = "AFATURA" Then
            MsgBox("Belgeleri olan kayıtları bu bölümden değiştirmeniz uygun değildir.")
            Exit Sub
        End If

        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDbCommand
        baglanti.Open()
        Try
        komut.Connection = baglanti

        ' OleDb binds the ? marks by position, so the values follow the column order.
        komut.CommandText = "UPDATE FIS_CARI SET [Tarih]=?, [İşlemTipi]=?, [Açıklama]=?, [Borç]=?, [Alacak]=?, [Değiştirme]=? WHERE [FişNo]=? and [CariKodu]=?"
        komut.Parameters.AddWithValue("@Tarih", Tarih.Text)
        komut.Parameters.AddWithValue("@İşlemTipi", İşlemTipi.Text)
        komut.Parameters.AddWithValue("@Açıklama", Açıklama.Text)
        komut.Parameters.AddWithValue("@Borç", Borç.Text)
        komut.Parameters.AddWithValue("@Alacak", Alacak.Text)
        komut.Parameters.AddWithValue("@Değiştirme", Giris.e6.Text & "-" & Now)
        komut.Parameters.AddWithValue("@FişNo", FişNo.Text)
        komut.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        komut.ExecuteNonQuery()

        ' The cash (00000) and credit card (00001) lines FisCariEkle writes under the same number
        ' follow with debit and credit swapped, as Rapor2FisDeg keeps them.
        If CariKodu.Text <> "00000" And CariKodu.Text <> "00001" Then
            komut.Parameters.Clear()
            komut.CommandText = "UPDATE FIS_CARI SET [Tarih]=?, [Borç]=?, [Alacak]=?, [Değiştirme]=? WHERE [FişNo]=? and ([CariKodu]='00000' or [CariKodu]='00001')"
            komut.Parameters.AddWithValue("@Tarih", Tarih.Text)
            komut.Parameters.AddWithValue("@Borç", Alacak.Text)
            komut.Parameters.AddWithValue("@Alacak", Borç.Text)
            komut.Parameters.AddWithValue("@Değiştirme", Giris.e6.Text & "-" & Now)
            komut.Parameters.AddWithValue("@FişNo", FişNo.Text)
            komut.ExecuteNonQuery()
        End If

        Finally
        baglanti.Close()
        End Try
        MsgBox("Değiştirme işlemi yapıldı.")
        Me.Close()
        FisCariListe.Close()
        FisCariListe.Show()
    End Sub

    Private Sub İPTAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İPTAL.Click
        If MsgBox("Silme işlemi yapılsın mı?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        If MsgBox("Tekrar: Silme işlemi yapılsın mı?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        If BelgeTürü.Text = "SFATURA" Or BelgeTürü.Text = "AFATURA" Then
            MsgBox("Belgeleri olan kayıtları bu bölümden değiştirmeniz uygun değildir.")
            Exit Sub
        End If

        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDbCommand
        baglanti.Open()
        komut.Connection = baglanti
        ' As FisCariEkle deletes: every row under this number goes, the cash and card lines too.
        komut.CommandText = "DELETE FROM FIS_CARI WHERE FişNo = ?"
        komut.Parameters.AddWithValue("@FişNo", FişNo.Text)
        komut.ExecuteNonQuery()
        baglanti.Close()

        Me.Close()
        FisCariListe.Close()
        FisCariListe.Show()
    End Sub

End Class
