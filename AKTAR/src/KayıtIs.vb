Imports System.Data.OleDb

''' <summary>
''' CRM job list over KAYITIS: the jobs not yet closed. A new job or a double-clicked row opens
''' KayıtIsIslem, which saves, changes or deletes and then reopens this list; closed jobs are listed
''' by BitenIsler.
''' </summary>
Public Class KayıtIs

    Private Sub KayıtIs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Closed jobs carry 'KAYIDI KAPAT' and are BitenIsler's list.
        Dim sorgu As New OleDbDataAdapter("select KayıtNo,İşTipi,CariKodu,Ünvan1,Ünvan2,Tel,TalepEdilen,GerekliMalzeme,Ücretlendirme,KayıtTarihi,RandevuTarihi,SonDurum from KAYITIS where KaydıKapat<>'KAYIDI KAPAT' ORDER BY KayıtNo DESC", conn)
        Dim tablo As New DataTable
        conn.Open()
        sorgu.Fill(tablo)
        conn.Close()
        dgkayitis.DataSource = tablo
        KayıtSayısı.Text = dgkayitis.Rows.Count
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()
    End Sub

    Private Sub BİTENİŞLER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BİTENİŞLER.Click
        ' BitenIsler's KAPAT shows this list again.
        BitenIsler.Show()
        Me.Close()
    End Sub

    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim sorgu As New OleDbDataAdapter("select max (KayıtNo) from KAYITIS ", conn)
        Dim sorgu2 As New OleDbDataAdapter("select * from KAYITIS ", conn)
        Dim tablo As New DataTable
        Dim tablo2 As New DataTable
        conn.Open()
        sorgu.Fill(tablo)
        sorgu2.Fill(tablo2)
        conn.Close()

        ' Closing the default instance first gives an empty KayıtIsIslem. The next job number is
        ' the highest one plus one, padded to five digits; the first is "00001".
        KayıtIsIslem.Close()
        If tablo2.Rows.Count = 0 Then
            KayıtIsIslem.KayıtNo.Text = "00001"
        Else
            Dim sonNo As Integer = tablo.Rows(0).ItemArray(0).ToString
            KayıtIsIslem.KayıtNo.Text = Format(sonNo + 1, "00000")
        End If
        KayıtIsIslem.Show()
    End Sub

    Private Sub dgkayitis_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgkayitis.CellDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim sorgu As New OleDbDataAdapter("select KayıtNo,İşTipi,CariKodu,Ünvan1,Ünvan2,Tel,TalepEdilen,GerekliMalzeme,Ücretlendirme,KayıtTarihi,RandevuTarihi,SonDurum,KaydıKapat,İşBitişTarihi from KAYITIS where KayıtNo=? ", conn)
        ' Grid column 0 is KayıtNo, the first column of the list query.
        sorgu.SelectCommand.Parameters.AddWithValue("@KayıtNo", Convert.ToString(dgkayitis.Item(0, e.RowIndex).Value))
        Dim tablo As New DataTable
        conn.Open()
        sorgu.Fill(tablo)
        conn.Close()
        If tablo.Rows.Count = 0 Then
            MsgBox(" Kayıt bulunamadı.")
            Exit Sub
        End If

        ' Positions follow the column list of the query above. KayıtIsIslem's Load sets
        ' KayıtTarihi to today, so the stored date is written after Show.
        KayıtIsIslem.Close()
        KayıtIsIslem.KayıtNo.Text = tablo.Rows(0).ItemArray(0).ToString
        KayıtIsIslem.İşTipi.Text = tablo.Rows(0).ItemArray(1).ToString
        KayıtIsIslem.CariKodu.Text = tablo.Rows(0).ItemArray(2).ToString
        KayıtIsIslem.Ünvan1.Text = tablo.Rows(0).ItemArray(3).ToString
        KayıtIsIslem.Ünvan2.Text = tablo.Rows(0).ItemArray(4).ToString
        KayıtIsIslem.Tel.Text = tablo.Rows(0).ItemArray(5).ToString
        KayıtIsIslem.TalepEdilen.Text = tablo.Rows(0).ItemArray(6).ToString
        KayıtIsIslem.GerekliMalzeme.Text = tablo.Rows(0).ItemArray(7).ToString
        KayıtIsIslem.Ücretlendirme.Text = tablo.Rows(0).ItemArray(8).ToString
        KayıtIsIslem.RandevuTarihi.Text = tablo.Rows(0).ItemArray(10).ToString
        KayıtIsIslem.SonDurum.Text = tablo.Rows(0).ItemArray(11).ToString
        KayıtIsIslem.KaydıKapat.Text = tablo.Rows(0).ItemArray(12).ToString
        KayıtIsIslem.İşBitişTarihi.Text = tablo.Rows(0).ItemArray(13).ToString
        KayıtIsIslem.Show()
        KayıtIsIslem.KayıtTarihi.Text = tablo.Rows(0).ItemArray(9).ToString
    End Sub

End Class
