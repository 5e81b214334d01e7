Imports System.Data.OleDb

Public Class Firma_Parametreleri

    ' The PARAMETRELER table as loaded. Every reader takes its fields by column position from the
    ' first row, so the save writes to the columns at those same positions.
    Private parametreler As New DataTable

    ''' <summary>
    ''' Loads the first PARAMETRELER row into the fields, from the columns Giris_Load reads (1, 2,
    ''' 5, 6, 9 firm details, 11–14 menu switches, 16 working year) and the admin password Login.
    ''' </summary>
    Private Sub Firma_Parametreleri_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim adaptor As New OleDbDataAdapter("select * from  PARAMETRELER ", baglanti)
        baglanti.Open()
        adaptor.Fill(parametreler)
        baglanti.Close()

        Dim sayı As Double = parametreler.Rows.Count
        If sayı = 0 Or sayı = -1 Then
            MsgBox(" Parametreler bulunamadı.")
            Exit Sub
        End If

        Firma1.Text = parametreler.Rows(0).ItemArray(1).ToString
        Firma2.Text = parametreler.Rows(0).ItemArray(2).ToString
        Adres.Text = parametreler.Rows(0).ItemArray(5).ToString
        VergiDairesi.Text = parametreler.Rows(0).ItemArray(6).ToString
        Telefon.Text = parametreler.Rows(0).ItemArray(9).ToString
        KartMenü.Text = parametreler.Rows(0).ItemArray(11).ToString
        SatışMenü.Text = parametreler.Rows(0).ItemArray(12).ToString
        FişMenü.Text = parametreler.Rows(0).ItemArray(13).ToString
        RaporMenü.Text = parametreler.Rows(0).ItemArray(14).ToString
        ÇalışmaYılı.Text = parametreler.Rows(0).ItemArray(16).ToString
        Şifre.Text = parametreler.Rows(0).Item("Login").ToString
    End Sub

    ''' <summary>
    ''' Writes the fields back to the one PARAMETRELER row, then puts the new values on Giris the
    ''' way Giris_Load does (its Load does not run again when it is shown) and returns to it.
    ''' </summary>
    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click
        ' The column names are taken from the loaded table at the positions the readers use.
        Dim ad As DataColumnCollection = parametreler.Columns
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDbCommand
        komut.Connection = baglanti
        ' The table holds one row, so no WHERE is needed.
        komut.CommandText = "UPDATE PARAMETRELER SET [" & ad(1).ColumnName & "]=?, [" & ad(2).ColumnName & "]=?, [" & ad(5).ColumnName & "]=?, [" & ad(6).ColumnName & "]=?, [" & ad(9).ColumnName & "]=?, [" & ad(11).ColumnName & "]=?, [" & ad(12).ColumnName & "]=?, [" & ad(13).ColumnName & "]=?, [" & ad(14).ColumnName & "]=?, [" & ad(16).ColumnName & "]=?, [Login]=?"
        komut.Parameters.AddWithValue("?", Firma1.Text)
        komut.Parameters.AddWithValue("?", Firma2.Text)
        komut.Parameters.AddWithValue("?", Adres.Text)
        komut.Parameters.AddWithValue("?", VergiDairesi.Text)
        komut.Parameters.AddWithValue("?", Telefon.Text)
        komut.Parameters.AddWithValue("?", KartMenü.Text)
        komut.Parameters.AddWithValue("?", SatışMenü.Text)
        komut.Parameters.AddWithValue("?", FişMenü.Text)
        komut.Parameters.AddWithValue("?", RaporMenü.Text)
        komut.Parameters.AddWithValue("?", ÇalışmaYılı.Text)
        komut.Parameters.AddWithValue("?", Şifre.Text)
        baglanti.Open()
        komut.ExecuteNonQuery()
        baglanti.Close()

        Giris.e1.Text = Firma1.Text
        Giris.e2.Text = Firma2.Text
        Giris.e3.Text = Adres.Text
        Giris.e4.Text = VergiDairesi.Text
        Giris.e5.Text = ÇalışmaYılı.Text
        Giris.e7.Text = Telefon.Text
        ' As in Giris_Load, only the exact text "Hayır" hides a menu.
        Giris.kart.Visible = Not (KartMenü.Text = "Hayır")
        Giris.satış.Visible = Not (SatışMenü.Text = "Hayır")
        Giris.fiş.Visible = Not (FişMenü.Text = "Hayır")
        Giris.Rapor.Visible = Not (RaporMenü.Text = "Hayır")
        Giris.Mesaj1.Text = Giris.e5.Text + " - " + Giris.e1.Text + " / Program Yolu: " + My.Application.Info.DirectoryPath

        MsgBox("Parametreler kaydedildi.")
        Giris.Show()
        Me.Close()
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()
    End Sub
End Class
