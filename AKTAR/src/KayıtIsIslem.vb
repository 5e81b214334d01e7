''' <summary>
''' Form that adds, changes or deletes a row in the KAYITIS table of DATA.mdb, using the values in
''' its input controls. The save, change and delete handlers each open their own OleDb connection,
''' bind the control texts as positional parameters and run one statement. Each then closes this
''' form and closes and shows the KayıtIs form again. Choosing a SonDurum value fills İşTipi, and
''' choosing "KAYIDI KAPAT" puts today's date in İşBitişTarihi, so these choices decide what the
''' save and change handlers write. A customer code is picked through FCariWin, which is opened with
''' its İşlem text set to "KAYITIS".
''' </summary>
Public Class KayıtIsIslem

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
    End Sub

    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click
        ' Answering No stops the save before any database access or validation.
        If MsgBox("Kayıt işlemi yapılsın mı?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        ' "LÜTFEN SEÇİNİZ..." is the unselected placeholder text, so the insert will not run while
        ' it is still showing.
        If SonDurum.Text = "LÜTFEN SEÇİNİZ..." Then
            MsgBox("Sondurum seçeneğini seçiniz.")
            Exit Sub
        End If


        Dim MyConnection As System.Data.OleDb.OleDbConnection
        Dim MyCommand As System.Data.OleDb.OleDbCommand

        MyConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        MyCommand = New System.Data.OleDb.OleDbCommand

        ' Open is called before the Try block, so if opening fails, Finally does not run and there
        ' is no open connection to close.
        MyConnection.Open()
        Try
        MyCommand.Connection = MyConnection
        ' OleDb binds ? placeholders by position, not by name. The AddWithValue calls below must
        ' follow the same order as this column list. Every value is bound as the control's text,
        ' including the date columns.
        MyCommand.CommandText = "insert into KAYITIS ([İşTipi], [KayıtNo], [CariKodu],[Ünvan1], [Ünvan2], [Tel], [TalepEdilen], [GerekliMalzeme], [Ücretlendirme], [KayıtTarihi], [RandevuTarihi], [SonDurum], [KaydıKapat],[İşBitişTarihi]) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
        MyCommand.Parameters.AddWithValue("@İşTipi", İşTipi.Text)
        MyCommand.Parameters.AddWithValue("@KayıtNo", KayıtNo.Text)
        MyCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        MyCommand.Parameters.AddWithValue("@Ünvan1", Ünvan1.Text)
        MyCommand.Parameters.AddWithValue("@Ünvan2", Ünvan2.Text)
        MyCommand.Parameters.AddWithValue("@Tel", Tel.Text)
        MyCommand.Parameters.AddWithValue("@TalepEdilen", TalepEdilen.Text)
        MyCommand.Parameters.AddWithValue("@GerekliMalzeme", GerekliMalzeme.Text)
        MyCommand.Parameters.AddWithValue("@Ücretlendirme", Ücretlendirme.Text)
        MyCommand.Parameters.AddWithValue("@KayıtTarihi", KayıtTarihi.Text)
        MyCommand.Parameters.AddWithValue("@RandevuTarihi", RandevuTarihi.Text)
        MyCommand.Parameters.AddWithValue("@SonDurum", SonDurum.Text)
        MyCommand.Parameters.AddWithValue("@KaydıKapat", KaydıKapat.Text)
        MyCommand.Parameters.AddWithValue("@İşBitişTarihi", İşBitişTarihi.Text)
        MyCommand.ExecuteNonQuery()
        Finally
            ' The connection closes even if ExecuteNonQuery throws. The exception still
            ' propagates, so the success message and the form switching below are skipped.
            MyConnection.Close()
        End Try
        MsgBox("Kayıt işlemi yapıldı.")
        Me.Close()
        ' KayıtIs is closed and then shown again after the insert.
        KayıtIs.Close()
        KayıtIs.Show()
    End Sub

    Private Sub KayıtTarihi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KayıtTarihi.TextChanged

    End Sub

    Private Sub KayıtIsIslem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Assigning Today to Text turns the date into a string in the current culture's format, so
        ' a new record starts with today's registration date.
        Me.KayıtTarihi.Text = Today

        CariKodu.Select()

    End Sub

    Private Sub SonDurum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SonDurum.SelectedIndexChanged
        ' An empty selection only shows the message and leaves İşTipi unchanged.
        If SonDurum.Text = "" Then
            MsgBox("Sondurum seçeneğini seçiniz.")
            Exit Sub
        End If

        ' SonDurum maps to İşTipi. For example, "TEKLİF VERİLECEK" sets "PAZARLAMA". Any value not
        ' listed here leaves İşTipi as it was.
        If SonDurum.Text = "SERVİSE GİDECEK" Then
            İşTipi.Text = "SERVİS"
        End If

        If SonDurum.Text = "TEKLİF VERİLECEK" Or SonDurum.Text = "SİPARİŞ VERİLECEK" Then
            İşTipi.Text = "PAZARLAMA"
        End If

        If SonDurum.Text = "MÜŞTERİDEN CEVAP BEKLENİYOR" Then
            İşTipi.Text = "BEKLEYEN"
        End If
    End Sub

    Private Sub DEĞİŞTİR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DEĞİŞTİR.Click

        Dim MyConnection As System.Data.OleDb.OleDbConnection
        Dim MyCommand As System.Data.OleDb.OleDbCommand

        MyConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        MyCommand = New System.Data.OleDb.OleDbCommand

        MyConnection.Open()
        Try
        MyCommand.Connection = MyConnection
        ' The fifteenth ? belongs to the WHERE clause. It is bound from KayıtNo.Text, the same
        ' value as the first SET parameter, so the row is matched by the number currently in the
        ' box. If no row matches, zero rows change and the success message still appears.
        MyCommand.CommandText = "UPDATE KAYITIS SET [KayıtNo]=?, [İşTipi]=?, [CariKodu]=?, [Ünvan1]=?, [Ünvan2]=?, [Tel]=?, [TalepEdilen]=?, [GerekliMalzeme]=?, [Ücretlendirme]=?, [KayıtTarihi]=?, [RandevuTarihi]=?, [SonDurum]=?, [KaydıKapat]=?, [İşBitişTarihi]=? where KayıtNo= ?"
        MyCommand.Parameters.AddWithValue("@KayıtNo", KayıtNo.Text)
        MyCommand.Parameters.AddWithValue("@İşTipi", İşTipi.Text)
        MyCommand.Parameters.AddWithValue("@CariKodu", CariKodu.Text)
        MyCommand.Parameters.AddWithValue("@Ünvan1", Ünvan1.Text)
        MyCommand.Parameters.AddWithValue("@Ünvan2", Ünvan2.Text)
        MyCommand.Parameters.AddWithValue("@Tel", Tel.Text)
        MyCommand.Parameters.AddWithValue("@TalepEdilen", TalepEdilen.Text)
        MyCommand.Parameters.AddWithValue("@GerekliMalzeme", GerekliMalzeme.Text)
        MyCommand.Parameters.AddWithValue("@Ücretlendirme", Ücretlendirme.Text)
        MyCommand.Parameters.AddWithValue("@KayıtTarihi", KayıtTarihi.Text)
        MyCommand.Parameters.AddWithValue("@RandevuTarihi", RandevuTarihi.Text)
        MyCommand.Parameters.AddWithValue("@SonDurum", SonDurum.Text)
        MyCommand.Parameters.AddWithValue("@KaydıKapat", KaydıKapat.Text)
        MyCommand.Parameters.AddWithValue("@İşBitişTarihi", İşBitişTarihi.Text)
        ' This value is bound last so that it fills the WHERE placeholder.
        MyCommand.Parameters.AddWithValue("@EskiKayıtNo", KayıtNo.Text)
        MyCommand.ExecuteNonQuery()
        Finally
            MyConnection.Close()
        End Try
        MsgBox("Değiştirme işlemi yapıldı.")
        Me.Close()
        KayıtIs.Close()
        KayıtIs.Show()
    End Sub

    Private Sub SİL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SİL.Click
        ' Both confirmations must be answered Yes before the delete runs.
        If MsgBox("Silme işlemi yapılsın mı?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        If MsgBox("Tekrar: Silme işlemi yapılsın mı?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim MyConnection As System.Data.OleDb.OleDbConnection
        Dim MyCommand As System.Data.OleDb.OleDbCommand

        MyConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        MyCommand = New System.Data.OleDb.OleDbCommand

        MyConnection.Open()
        MyCommand.Connection = MyConnection
        ' Every row with this KayıtNo is deleted. If none exists, nothing changes and the message
        ' still shows.
        MyCommand.CommandText = "DELETE FROM KAYITIS WHERE KayıtNo= ?"
        MyCommand.Parameters.AddWithValue("@KayıtNo", Me.KayıtNo.Text)
        MyCommand.ExecuteNonQuery()
        MyConnection.Close()
        MsgBox("Silme işlemi yapıldı.")
        Me.Close()
        KayıtIs.Close()
        KayıtIs.Show()
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İşBitişTarihi.TextChanged

    End Sub

    Private Sub KaydıKapat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KaydıKapat.SelectedIndexChanged
        ' Only the exact text "KAYIDI KAPAT" fills in the finish date. Any other choice leaves
        ' İşBitişTarihi as it was.
        If KaydıKapat.Text = "KAYIDI KAPAT" Then
            İşBitişTarihi.Text = Today

        End If
    End Sub

    Private Sub BCariKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCariKodu_Bul.Click
        ' İşlem is set before ShowDialog because ShowDialog blocks until FCariWin closes.
        FCariWin.İşlem.Text = "KAYITIS"
        FCariWin.ShowDialog()
    End Sub

End Class
