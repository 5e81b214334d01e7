Imports System.Data.OleDb

''' <summary>
''' The bank cards (BANKA). A click on a row copies it into the fields above the list, where it is
''' added, changed or deleted; a double click opens the bank's movements.
''' </summary>
Public Class BankaListe

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()
    End Sub

    Private Sub BankaListe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Listele()
    End Sub

    Private Sub Listele()
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KOMUT As New OleDbDataAdapter("select BankaKodu,BankaAdı,Şube,HesapNo,IBAN from BANKA ORDER BY BankaKodu", baglanti)
        Dim Tablo As New DataTable
        baglanti.Open()
        KOMUT.Fill(Tablo)
        baglanti.Close()
        dgbankalist.DataSource = Tablo
        KayıtSayısı.Text = dgbankalist.Rows.Count
    End Sub

    Private Sub dgbankalist_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgbankalist.CellClick
        ' A row index of -1 means the header row was clicked.
        If e.RowIndex < 0 Then Exit Sub
        ' The grid columns are BankaKodu, BankaAdı, Şube, HesapNo and IBAN, in that order.
        BankaKodu.Text = Convert.ToString(dgbankalist(0, e.RowIndex).Value)
        BankaAdı.Text = Convert.ToString(dgbankalist(1, e.RowIndex).Value)
        Şube.Text = Convert.ToString(dgbankalist(2, e.RowIndex).Value)
        HesapNo.Text = Convert.ToString(dgbankalist(3, e.RowIndex).Value)
        IBAN.Text = Convert.ToString(dgbankalist(4, e.RowIndex).Value)
    End Sub

    ''' <summary>
    ''' Opens the bank's movements, as CariListe opens an account's; the list closes and
    ''' BankaHareket's KAPAT shows it again.
    ''' </summary>
    Private Sub dgbankalist_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgbankalist.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        BankaHareket.CariKodu.Text = Convert.ToString(dgbankalist(0, e.RowIndex).Value)
        BankaHareket.Cariİsmi.Text = Convert.ToString(dgbankalist(1, e.RowIndex).Value)
        BankaHareket.Show()
        Me.Close()
    End Sub

    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        Dim sonuc As MsgBoxResult = MsgBox("Kayıt işlemi yapılsın mı?", MsgBoxStyle.YesNo)
        If sonuc = MsgBoxResult.No Then Exit Sub
        If BankaKodu.Text = "" Then MsgBox("Banka Kodu Alanı Boş Olamaz.") : BankaKodu.Select() : Exit Sub

        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim da As New OleDbDataAdapter("select * from BANKA where BankaKodu=?", baglanti)
        da.SelectCommand.Parameters.AddWithValue("?", BankaKodu.Text)
        Dim dt As New DataTable
        baglanti.Open()
        da.Fill(dt)
        baglanti.Close()
        ' An existing card with the same code blocks the insert, as CariEkle does for accounts.
        If dt.Rows.Count > 0 Then MsgBox("Banka kodunu değiştiriniz.") : BankaKodu.Select() : Exit Sub

        Dim komut As New OleDbCommand
        baglanti.Open()
        komut.Connection = baglanti
        komut.CommandText = "insert into BANKA ([BankaKodu], [BankaAdı], [Şube], [HesapNo], [IBAN]) VALUES (?,?,?,?,?)"
        komut.Parameters.AddWithValue("?", BankaKodu.Text)
        komut.Parameters.AddWithValue("?", BankaAdı.Text)
        komut.Parameters.AddWithValue("?", Şube.Text)
        komut.Parameters.AddWithValue("?", HesapNo.Text)
        komut.Parameters.AddWithValue("?", IBAN.Text)
        komut.ExecuteNonQuery()
        baglanti.Close()
        Listele()
    End Sub

    Private Sub DEĞİŞTİR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DEĞİŞTİR.Click
        Dim sonuc As MsgBoxResult = MsgBox("Değiştirme işlemi yapılsın mı?", MsgBoxStyle.YesNo)
        If sonuc = MsgBoxResult.No Then Exit Sub
        If BankaKodu.Text = "" Then MsgBox("Banka Kodu Alanı Boş Olamaz.") : BankaKodu.Select() : Exit Sub

        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDbCommand
        baglanti.Open()
        komut.Connection = baglanti
        ' The code is the key: the other fields of the card with this code are rewritten.
        komut.CommandText = "UPDATE BANKA SET [BankaAdı]=?, [Şube]=?, [HesapNo]=?, [IBAN]=? where [BankaKodu]=?"
        komut.Parameters.AddWithValue("?", BankaAdı.Text)
        komut.Parameters.AddWithValue("?", Şube.Text)
        komut.Parameters.AddWithValue("?", HesapNo.Text)
        komut.Parameters.AddWithValue("?", IBAN.Text)
        komut.Parameters.AddWithValue("?", BankaKodu.Text)
        komut.ExecuteNonQuery()
        baglanti.Close()
        Listele()
    End Sub

    Private Sub SİL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SİL.Click
        Dim sonuc As MsgBoxResult = MsgBox("Silme işlemi yapılsın mı?", MsgBoxStyle.YesNo)
        If sonuc = MsgBoxResult.No Then Exit Sub
        If BankaKodu.Text = "" Then MsgBox("Banka Kodu Alanı Boş Olamaz.") : BankaKodu.Select() : Exit Sub

        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDbCommand
        baglanti.Open()
        komut.Connection = baglanti
        komut.CommandText = "DELETE FROM BANKA WHERE [BankaKodu]=?"
        komut.Parameters.AddWithValue("?", BankaKodu.Text)
        komut.ExecuteNonQuery()
        baglanti.Close()
        BankaKodu.Text = "" : BankaAdı.Text = "" : Şube.Text = "" : HesapNo.Text = "" : IBAN.Text = ""
        Listele()
    End Sub
End Class
