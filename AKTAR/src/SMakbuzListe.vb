Imports System.Data.OleDb

Public Class SMakbuzListe

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()
    End Sub

    Private Sub SMakbuzListe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' Sorting BBelgeNo DESC puts the newest receipts first.
        Dim KOMUT As New OleDbDataAdapter("select BBelgeNo,BTarih,BCariKodu,BÜnvan,BAçıklama,BToplam,BStopaj,BKDV,BYekün from SMakbuzB ORDER BY BBelgeNo DESC", baglanti)
        Dim Tablo As New DataTable
        baglanti.Open()
        KOMUT.Fill(Tablo)
        baglanti.Close()
        dgsmakbuzlist.DataSource = Tablo
        ' SMakbuzEkle reads this count for the demo limit, so it holds the number of receipts.
        KayıtSayısı.Text = dgsmakbuzlist.Rows.Count
    End Sub

    ''' <summary>
    ''' Every filter box narrows the list together with the others: number and account by prefix,
    ''' date by any part of it.
    ''' </summary>
    Private Sub Bul_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BelgeNo.TextChanged, Tarih.TextChanged, CariKodu.TextChanged, Cariİsmi.TextChanged
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KOMUT As New OleDbDataAdapter("select BBelgeNo,BTarih,BCariKodu,BÜnvan,BAçıklama,BToplam,BStopaj,BKDV,BYekün from SMakbuzB where BBelgeNo like ? and BTarih like ? and BCariKodu like ? and BÜnvan like ? ORDER BY BBelgeNo DESC", baglanti)
        ' OleDb binds ? by position, so the parameters follow the order of the placeholders.
        KOMUT.SelectCommand.Parameters.AddWithValue("?", BelgeNo.Text + "%")
        KOMUT.SelectCommand.Parameters.AddWithValue("?", "%" + Tarih.Text + "%")
        KOMUT.SelectCommand.Parameters.AddWithValue("?", CariKodu.Text + "%")
        KOMUT.SelectCommand.Parameters.AddWithValue("?", Cariİsmi.Text + "%")
        Dim Tablo As New DataTable
        baglanti.Open()
        KOMUT.Fill(Tablo)
        baglanti.Close()
        dgsmakbuzlist.DataSource = Tablo
        KayıtSayısı.Text = dgsmakbuzlist.Rows.Count
    End Sub

    ''' <summary>
    ''' SMakbuzEkle takes its receipt number from the user (BBelgeNo is checked on Enter). The list
    ''' stays open: SMakbuzEkle's Load reads KayıtSayısı.
    ''' </summary>
    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        SMakbuzEkle.Show()
    End Sub

    ''' <summary>
    ''' Opens the receipt in SMakbuzEkle, which has no load of its own for a saved receipt: its
    ''' header fields are filled from SMakbuzB (the columns KAYDET writes them to) and its lines
    ''' from SMakbuzH, as EKLE there shows them. SMakbuzEkle's Load sets today's date, so the
    ''' fields are filled after Show.
    ''' </summary>
    Private Sub dgsmakbuzlist_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgsmakbuzlist.CellDoubleClick
        ' A row index of -1 means the header row was double-clicked.
        If e.RowIndex = -1 Then Exit Sub
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KOMUT As New OleDbDataAdapter("select * from SMakbuzB where BBelgeNo=?", baglanti)
        ' Grid column 0 is the Belge No column, and Column1 is frozen at that position.
        KOMUT.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(dgsmakbuzlist(0, e.RowIndex).Value))
        Dim KOMUT2 As New OleDbDataAdapter("select * from SMakbuzH where HBelgeNo=?", baglanti)
        KOMUT2.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(dgsmakbuzlist(0, e.RowIndex).Value))
        Dim Tablo As New DataTable
        Dim Tablo2 As New DataTable
        baglanti.Open()
        KOMUT.Fill(Tablo)
        KOMUT2.Fill(Tablo2)
        baglanti.Close()
        If Tablo.Rows.Count = 0 Then
            MsgBox(dgsmakbuzlist(0, e.RowIndex).Value & " Nolu makbuz bulunamadı.")
            Exit Sub
        End If

        SMakbuzEkle.Show()
        Dim satir As DataRow = Tablo.Rows(0)
        SMakbuzEkle.BBelgeNo.Text = satir("BBelgeNo").ToString
        SMakbuzEkle.BCariKodu.Text = satir("BCariKodu").ToString
        SMakbuzEkle.BÜnvan1.Text = satir("BÜnvan").ToString
        SMakbuzEkle.BGün.Text = satir("BGün").ToString
        SMakbuzEkle.BAy.Text = satir("BAy").ToString
        ' BTarih is read back as a date: the year box takes its year.
        SMakbuzEkle.BYıl.Text = Year(satir("BTarih"))
        SMakbuzEkle.BToplam.Text = satir("BToplam").ToString
        SMakbuzEkle.BStopaj.Text = satir("BStopaj").ToString
        SMakbuzEkle.BNetToplam.Text = satir("BNet").ToString
        SMakbuzEkle.BKDV.Text = satir("BKDV").ToString
        SMakbuzEkle.BYekün.Text = satir("BYekün").ToString
        SMakbuzEkle.yyekün.Text = satir("BYYekün").ToString
        SMakbuzEkle.BTevkifat.Text = satir("BTevkifat").ToString
        SMakbuzEkle.BAçıklama1.Text = satir("BAçıklama1").ToString
        SMakbuzEkle.BAçıklama2.Text = satir("BAçıklama2").ToString
        ' Set last, because the number, title and month boxes rebuild BAçıklama when they change.
        SMakbuzEkle.BAçıklama.Text = satir("BAçıklama").ToString
        SMakbuzEkle.dg1.DataSource = Tablo2
    End Sub
End Class
