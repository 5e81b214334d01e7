Imports System.Data.OleDb

''' <summary>
''' Changes an account's code. CariListe sets İşlemTipi to "CARI" before ShowDialog; the old code
''' is replaced by the new one in CARI and in every table that stores the account code.
''' </summary>
Public Class CariKoduDeg

    Private Sub CariKoduDeg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EskiKod.Text = ""
        YeniKod.Text = ""
        İsim1.Text = ""
        EskiKod.Select()
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
    End Sub

    Private Sub EskiKod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EskiKod.KeyDown
        If e.KeyValue = Keys.Enter Then
            Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim adaptor As New OleDbDataAdapter("select CariKodu,İsim1 from CARI where CariKodu=? ", baglanti)
            adaptor.SelectCommand.Parameters.AddWithValue("@CariKodu", EskiKod.Text)
            Dim tablo As New DataTable
            baglanti.Open()
            adaptor.Fill(tablo)
            baglanti.Close()
            If tablo.Rows.Count = 0 Then
                MsgBox(EskiKod.Text & " Kodlu cari kart bulunamadı.")
                İsim1.Text = ""
                EskiKod.SelectAll()
                Exit Sub
            End If
            İsim1.Text = tablo.Rows(0).ItemArray(1).ToString
            YeniKod.Select()
        End If
    End Sub

    Private Sub YeniKod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles YeniKod.KeyDown
        If e.KeyValue = Keys.Enter Then
            DEĞİŞTİR.Select()
        End If
    End Sub

    Private Sub DEĞİŞTİR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DEĞİŞTİR.Click
        If İşlemTipi.Text <> "CARI" Then
            Exit Sub
        End If
        If EskiKod.Text = "" Or YeniKod.Text = "" Then
            MsgBox("Cari Kodu Alanı Boş Olamaz.")
            Exit Sub
        End If

        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim eskiAdaptor As New OleDbDataAdapter("select CariKodu from CARI where CariKodu=? ", baglanti)
        eskiAdaptor.SelectCommand.Parameters.AddWithValue("@CariKodu", EskiKod.Text)
        Dim yeniAdaptor As New OleDbDataAdapter("select CariKodu from CARI where CariKodu=? ", baglanti)
        yeniAdaptor.SelectCommand.Parameters.AddWithValue("@CariKodu", YeniKod.Text)
        Dim eskiTablo As New DataTable
        Dim yeniTablo As New DataTable
        baglanti.Open()
        eskiAdaptor.Fill(eskiTablo)
        yeniAdaptor.Fill(yeniTablo)
        baglanti.Close()

        If eskiTablo.Rows.Count = 0 Then
            MsgBox(EskiKod.Text & " Kodlu cari kart bulunamadı.")
            EskiKod.Select()
            Exit Sub
        End If
        ' Two cards under one code would merge their movements, so the new code must be free.
        If yeniTablo.Rows.Count > 0 Then
            MsgBox(YeniKod.Text & " Kodlu cari kart zaten var.")
            YeniKod.Select()
            Exit Sub
        End If

        If MsgBox("Cari kodu değiştirilsin mi?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Every table that keeps the account code: the card itself, the account and stock
        ' movements, the CRM jobs and the headers of invoices, receipts, dispatch notes, orders and
        ' freelance receipts.
        Dim komutlar() As String = { _
            "UPDATE CARI SET [CariKodu]=? WHERE [CariKodu]=?", _
            "UPDATE FIS_CARI SET [CariKodu]=? WHERE [CariKodu]=?", _
            "UPDATE FIS_STOK SET [CariKodu]=? WHERE [CariKodu]=?", _
            "UPDATE KAYITIS SET [CariKodu]=? WHERE [CariKodu]=?", _
            "UPDATE SFATURAB SET [BCariKodu]=? WHERE [BCariKodu]=?", _
            "UPDATE AFATURAB SET [BCariKodu]=? WHERE [BCariKodu]=?", _
            "UPDATE SFISB SET [BCariKodu]=? WHERE [BCariKodu]=?", _
            "UPDATE AFISB SET [BCariKodu]=? WHERE [BCariKodu]=?", _
            "UPDATE SIRSALIYEB SET [BCariKodu]=? WHERE [BCariKodu]=?", _
            "UPDATE SSIPARISB SET [BCariKodu]=? WHERE [BCariKodu]=?", _
            "UPDATE SMAKBUZB SET [BCariKodu]=? WHERE [BCariKodu]=?"}

        Dim komut As New OleDbCommand
        baglanti.Open()
        komut.Connection = baglanti
        For Each sql As String In komutlar
            komut.Parameters.Clear()
            komut.CommandText = sql
            ' OleDb binds by position: the new code first, then the old code of the WHERE.
            komut.Parameters.AddWithValue("@YeniKod", YeniKod.Text)
            komut.Parameters.AddWithValue("@EskiKod", EskiKod.Text)
            komut.ExecuteNonQuery()
        Next
        baglanti.Close()

        MsgBox("Değiştirme işlemi yapıldı.")
        Me.Close()
        CariListe.Close()
        CariListe.Show()
    End Sub

End Class
