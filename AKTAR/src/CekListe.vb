Imports System.Data.OleDb

''' <summary>
''' The cheques and notes in CEK, which FisCariEkle writes for a received cheque ('Kasada') and
''' Rapor2FisDeg moves in and out ('Çıkış Yapıldı'). Filters: due date (Vade) and state (Durumu).
''' </summary>
Public Class CekListe

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()
    End Sub

    Private Sub CekListe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KOMUT As New OleDbDataAdapter("select ÇekNo,GirişTarihi,AlınanFirma,Banka,Şubesi,HesapNo,Vade,Tutar,ÇıkışTarihi,VerilenFirma,Durumu from CEK ORDER BY GirişTarihi DESC", baglanti)
        Dim Tablo As New DataTable
        baglanti.Open()
        KOMUT.Fill(Tablo)
        baglanti.Close()
        dgceklist.DataSource = Tablo
        KayıtSayısı.Text = dgceklist.Rows.Count
    End Sub

    ''' <summary>
    ''' Both filters narrow the list together: the due date by any part of it (e.g. ".03." for
    ''' March), the state by its start ("%" or an empty box takes every state).
    ''' </summary>
    Private Sub Bul_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Vade.TextChanged, Durumu.SelectedIndexChanged
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KOMUT As New OleDbDataAdapter("select ÇekNo,GirişTarihi,AlınanFirma,Banka,Şubesi,HesapNo,Vade,Tutar,ÇıkışTarihi,VerilenFirma,Durumu from CEK where Vade like ? and Durumu like ? ORDER BY Vade", baglanti)
        ' OleDb binds ? by position, so the parameters follow the order of the placeholders.
        KOMUT.SelectCommand.Parameters.AddWithValue("?", "%" + Vade.Text + "%")
        KOMUT.SelectCommand.Parameters.AddWithValue("?", Durumu.Text + "%")
        Dim Tablo As New DataTable
        baglanti.Open()
        KOMUT.Fill(Tablo)
        baglanti.Close()
        dgceklist.DataSource = Tablo
        KayıtSayısı.Text = dgceklist.Rows.Count
    End Sub
End Class
