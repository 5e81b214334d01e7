''' <summary>
''' Marketplace integration screen. Only its name, the warning Giris shows before opening it and
''' Giris's "Entegre-Çiçek Sepeti Aktif" box tell what it does: it loads the marketplace's order
''' list into a list on screen and shows its row count; it cuts no invoice. Loading again replaces
''' the list, which is what the warning is about. It writes nothing to DATA.mdb.
''' </summary>
Public Class Entegre_CicekSepeti

    Private Sub Entegre_CicekSepeti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The box on Giris is what makes invoices follow the marketplace's rules (no customer code
        ' needed, the notes printed), so its state is shown here.
        If Giris.ÇiçekSepeti.Checked = True Then
            Durum.Text = "Entegre-Çiçek Sepeti Aktif"
        Else
            Durum.Text = "Entegre-Çiçek Sepeti Aktif Değil"
        End If
    End Sub

    Private Sub DOSYASEC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DOSYASEC.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dosya.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Reads the order list as the marketplace's export is saved from Excel as text with ";"
    ''' between the fields: the first line names the columns, each further line is one order line.
    ''' A list already on screen is replaced only after the warning is confirmed.
    ''' </summary>
    Private Sub YUKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YUKLE.Click
        If Dosya.Text = "" Then
            MsgBox("Yüklenecek dosyayı seçiniz.")
            DOSYASEC.Select()
            Exit Sub
        End If

        If dglist.Rows.Count > 0 Then
            If MsgBox("DİKKAT! ÖNCEKİ FATURALARI KESMEYİ BİTİRMEDEN SİSTEME YENİDEN YÜKLEME YAPMAYINIZ." & vbCrLf & "Liste yeniden yüklensin mi?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        Dim dt As New DataTable
        Dim okuyucu As New Microsoft.VisualBasic.FileIO.TextFieldParser(Dosya.Text)
        okuyucu.SetDelimiters(";")
        okuyucu.HasFieldsEnclosedInQuotes = True
        If Not okuyucu.EndOfData Then
            For Each başlık As String In okuyucu.ReadFields()
                dt.Columns.Add(başlık)
            Next
        End If
        Do While Not okuyucu.EndOfData
            dt.Rows.Add(okuyucu.ReadFields())
        Loop
        okuyucu.Close()

        dglist.DataSource = dt
        KayıtSayısı.Text = CStr(dt.Rows.Count)
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
    End Sub
End Class
