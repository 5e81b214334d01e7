Imports System.Data.OleDb

''' <summary>
''' Entry of a new account slip for the account the caller names. CariHareket (and Rapor2) set
''' FişNo, CariKodu, İsim1 and LogKayıt before ShowDialog. Rapor2FisDeg is the change screen for the
''' same rows; after the save CariHareket is reopened for the account, as Rapor2FisDeg does.
''' </summary>
Public Class Rapor2FisEkle

    Private Sub Rapor2FisEkle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Tarih.Text = "" Then
            Tarih.Text = Today
        End If
        If İşlemTipi.Text = "" Then
            İşlemTipi.Text = "Nakit"
        End If
        Borç.Text = "0"
        Alacak.Text = "0"
        Tarih.Select()
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
    End Sub

    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        If MsgBox("Kayıt işlemi yapılsın mı?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Tarih.Select()
            Exit Sub
        End If

        If CariKodu.Text = "" Then
            MsgBox("Cari Kodu Alanı Boş Olamaz.")
            Exit Sub
        End If

        If İsim1.Text = "" Then
            MsgBox("İsim1 Alanı Boş Olamaz.")
            Exit Sub
        End If

        ' The type prefix goes into the saved description, as FisCariEkle writes it.
        If İşlemTipi.Text = "Nakit" Then
            Açıklama.Text = "(N) " & Açıklama.Text
        End If
        If İşlemTipi.Text = "Kredi Kartı" Then
            Açıklama.Text = "(K) " & Açıklama.Text
        End If
        If İşlemTipi.Text = "Havale Aldık" Then
            Açıklama.Text = "(H) " & Açıklama.Text
        End If
        If İşlemTipi.Text = "Havale Verdik" Then
            Açıklama.Text = "(H) " & Açıklama.Text
        End If
        If İşlemTipi.Text = "Devir" Then
            Açıklama.Text = "(D) " & Açıklama.Text
        End If

        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDbCommand
        baglanti.Open()
        komut.Connection = baglanti

        ' OleDb binds the ? marks by position, so the values follow the column list. LogKayıt
        ' (user and time of entry) goes into the Kayıt column that Rapor2FisDeg shows.
        komut.CommandText = "insert into FIS_CARI ([FişNo], [Tarih], [CariKodu],[İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak], [Kayıt]) VALUES " & _
        "(?, ?, ?, ?, 'Cari Fiş', '000', ?, ?, ?, ?, ?)"
        komut.Parameters.AddWithValue("@FişNo", FişNo.Text)
        komut.Parameters.AddWithValue("@Tarih", Tarih.Text)
        komut.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        komut.Parameters.AddWithValue("@İsim1", İsim1.Text)
        komut.Parameters.AddWithValue("@İşlemTipi", İşlemTipi.Text)
        komut.Parameters.AddWithValue("@Açıklama", Açıklama.Text)
        komut.Parameters.AddWithValue("@Borç", Borç.Text)
        komut.Parameters.AddWithValue("@Alacak", Alacak.Text)
        komut.Parameters.AddWithValue("@Kayıt", LogKayıt.Text)
        komut.ExecuteNonQuery()

        ' Cash and card slips get their second line under the same number on 00000 or 00001, with
        ' debit and credit swapped; Rapor2FisDeg keeps these lines in step. The cash account never
        ' posts against itself.
        If CariKodu.Text <> "00000" Then
            If İşlemTipi.Text = "Nakit" Or İşlemTipi.Text = "Kredi Kartı" Then
                komut.Parameters.Clear()
                If İşlemTipi.Text = "Nakit" Then
                    komut.CommandText = "insert into FIS_CARI ([FişNo], [Tarih], [CariKodu],[İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak], [Kayıt]) VALUES " & _
                    "(?, ?, '00000', 'Kasa', 'Kasa Fişi', '000', ?, ?, ?, ?, ?)"
                Else
                    komut.CommandText = "insert into FIS_CARI ([FişNo], [Tarih], [CariKodu],[İsim1], [BelgeTürü], [BelgeNo], [İşlemTipi], [Açıklama], [Borç], [Alacak], [Kayıt]) VALUES " & _
                    "(?, ?, '00001', 'Kredi Kartı', 'Kasa Fişi', '000', ?, ?, ?, ?, ?)"
                End If
                komut.Parameters.AddWithValue("@FişNo", FişNo.Text)
                komut.Parameters.AddWithValue("@Tarih", Tarih.Text)
                komut.Parameters.AddWithValue("@İşlemTipi", İşlemTipi.Text)
                komut.Parameters.AddWithValue("@Açıklama", İsim1.Text & " " & Açıklama.Text)
                komut.Parameters.AddWithValue("@Borç", Alacak.Text)
                komut.Parameters.AddWithValue("@Alacak", Borç.Text)
                komut.Parameters.AddWithValue("@Kayıt", LogKayıt.Text)
                komut.ExecuteNonQuery()
            End If
        End If

        baglanti.Close()
        MsgBox("Kayıt işlemi yapıldı.")

        ' The dialog is only hidden by Close, so the entry fields are emptied for its next use.
        Açıklama.Text = ""
        Borç.Text = "0"
        Alacak.Text = "0"

        Me.Close()
        CariHareket.Close()
        CariHareket.CariKodu.Text = CariKodu.Text
        CariHareket.Cariİsmi.Text = İsim1.Text
        CariHareket.Show()
    End Sub

End Class
