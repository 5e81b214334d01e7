' Shows one stock slip from the FIS_STOK table of the Access file DATA.mdb and lets the user
' delete it. On load, the slip is looked up by the number already in FişNo, and its columns fill
' the form's fields. Two SUM queries then total the in and out quantities for that stock code over
' all slips, and the form shows the balance. Closing or deleting the slip returns to FisStokListe,
' and adding a slip is refused.
Imports System
Imports System.Data
Imports System.Data.OleDb

Public Class FisStokDegistir

    Private Sub FisStokDegistir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyConnection As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' OleDb binds ? placeholders by position, so the parameter name is only a label. FişNo
        ' must hold the slip number before Load fires.
        Dim MyDataAdepter As OleDbDataAdapter = New OleDbDataAdapter("select * from FIS_STOK where FişNo=? ", MyConnection)
        MyDataAdepter.SelectCommand.Parameters.AddWithValue("@FişNo", FişNo.Text)
        'Bağlantıyı Açıyoruz
        MyConnection.Open()
        'Adaptörden gelen verilerin konulacağı Dataset oluşturuyoruz
        Dim MyDataSet As DataTable = New DataTable
        'Adaptör deki veriyi dataset e aktarıyoruz
        MyDataAdepter.Fill(MyDataSet)
        'Bağlantıyı kapatıyoruz
        MyConnection.Close()
        Dim RowCount As Double
        RowCount = MyDataSet.Rows.Count
        ' With no matching slip, only a message is shown and every field stays empty.
        If RowCount = 0 Or RowCount = -1 Then
            MsgBox(FişNo.Text + " nolu kayıt bulunamadı.", MsgBoxStyle.OkOnly)
        Else
            ' Fields are read by column index, skipping 0, 7, 11 and 12, so reordering the table's
            ' columns would shift these values into the wrong boxes.
            Tarih.Text = MyDataSet.Rows(0).ItemArray(1).ToString
            StokKodu.Text = MyDataSet.Rows(0).ItemArray(2).ToString
            Stokİsmi.Text = MyDataSet.Rows(0).ItemArray(3).ToString
            Açıklama.Text = MyDataSet.Rows(0).ItemArray(4).ToString
            BelgeTürü.Text = MyDataSet.Rows(0).ItemArray(5).ToString
            BelgeNo.Text = MyDataSet.Rows(0).ItemArray(6).ToString
            İşlemTipi.Text = MyDataSet.Rows(0).ItemArray(8).ToString
            Giren.Text = MyDataSet.Rows(0).ItemArray(9).ToString
            Çıkan.Text = MyDataSet.Rows(0).ItemArray(10).ToString
            Tutar.Text = MyDataSet.Rows(0).ItemArray(13).ToString


            Dim MyDataAdepter2 As OleDbDataAdapter
            Dim MyDataAdepter3 As OleDbDataAdapter
            '// Toplamları hesapla
            MyDataAdepter2 = New OleDbDataAdapter("SELECT SUM (Giren) FROM FIS_STOK where StokKodu =?  ", MyConnection)
            MyDataAdepter2.SelectCommand.Parameters.AddWithValue("@StokKodu", StokKodu.Text)
            MyDataAdepter3 = New OleDbDataAdapter("SELECT SUM (Çıkan) FROM FIS_STOK where StokKodu=? ", MyConnection)
            MyDataAdepter3.SelectCommand.Parameters.AddWithValue("@StokKodu", StokKodu.Text)

            MyConnection.Open()

            Dim MyDataSet2 As DataTable = New DataTable
            Dim MyDataSet3 As DataTable = New DataTable
            Dim MyDataSet4 As DataTable = New DataTable

            MyDataAdepter2.Fill(MyDataSet2)
            MyDataAdepter3.Fill(MyDataSet3)

            MyConnection.Close()
            ' If SUM finds no values it returns DBNull, whose text is empty; that case is handled
            ' below.
            ToplamGiren.Text = MyDataSet2.Rows(0).ItemArray(0).ToString
            ToplamÇıkan.Text = MyDataSet3.Rows(0).ItemArray(0).ToString


            Dim toPGiren As Double
            Dim toPÇıkan As Double
            Dim fark As Double
            If ToplamGiren.Text = "" Then
                toPGiren = 0
            Else
                ' The text is converted to Double implicitly, using the current culture's number
                ' format.
                toPGiren = ToplamGiren.Text
            End If
            If ToplamÇıkan.Text = "" Then
                toPÇıkan = 0
            Else
                toPÇıkan = ToplamÇıkan.Text
            End If
            ' For example, 150 in and 40 out give fark 110, which is shown with two decimals.
            fark = toPGiren - toPÇıkan
            If toPGiren >= 0 Then
                ToplamGiren.Text = toPGiren.ToString("N2")
            Else
                ToplamGiren.Text = "0,00"
            End If

            If toPÇıkan >= 0 Then
                ToplamÇıkan.Text = toPÇıkan.ToString("N2")
            Else
                ToplamÇıkan.Text = "0,00"
            End If

            ' A zero balance is shown as the fixed text 0,00.
            If fark <> 0 Then
                Kalan.Text = fark.ToString("N2")
            Else
                Kalan.Text = "0,00"
            End If

        End If
    End Sub


    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        ' The list form is closed before it is shown, so it appears afresh rather than as the
        ' instance left open.
        Close()
        '
        FisStokListe.Close()
        FisStokListe.Show()
    End Sub

    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click
        ' Adding from this form is always refused with a no-permission message.
        MsgBox("Yetkiniz yok.", MsgBoxStyle.OkOnly)
    End Sub


    Private Sub İPTAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İPTAL.Click
        ' Only StokFişi slips may be deleted. The DELETE repeats this condition, so other document
        ' types are kept even if the text box were changed.
        If BelgeTürü.Text = "StokFişi" Then
            Dim yanit1 As MsgBoxResult = MsgBox("Silme işlemi yapılsın mı?", MsgBoxStyle.YesNo)
            If yanit1 = MsgBoxResult.No Then
                Exit Sub
            Else
                ' Deletion goes ahead only after two Yes answers.
                Dim yanit2 As MsgBoxResult = MsgBox("Tekrar: Silme işlemi yapılsın mı?", MsgBoxStyle.YesNo)
                If yanit2 = MsgBoxResult.No Then
                    Exit Sub
                End If
                If FişNo.Text = "" Then
                    MsgBox("FişNo Alanı Boş Olamaz.", MsgBoxStyle.OkOnly)
                    Exit Sub
                End If
                Dim vtbağlantı As OleDbConnection
                Dim sqlKomutu As OleDbCommand

                vtbağlantı = New OleDbConnection

                vtbağlantı.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb"
                sqlKomutu = New OleDbCommand

                vtbağlantı.Open()

                sqlKomutu.Connection = vtbağlantı
                ' This removes every StokFişi row with this slip number, not only the one row
                ' shown.
                sqlKomutu.CommandText = "DELETE FROM FIS_STOK WHERE FişNo= ? and BelgeTürü= 'StokFişi' "
                sqlKomutu.Parameters.AddWithValue("@FişNo", FişNo.Text)
                sqlKomutu.ExecuteNonQuery()

                vtbağlantı.Close()

                ' After deleting, the form closes and the list reopens, just as the KAPAT button
                ' does.
                Close()
                '
                FisStokListe.Close()
                FisStokListe.Show()

            End If
        Else
            MsgBox("Sadece Stok Fişi işlemlerini silebilirsiniz.", MsgBoxStyle.OkOnly)

        End If

    End Sub

End Class
