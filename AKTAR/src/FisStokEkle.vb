''' <summary>
''' Collects one stock slip entry and, when EKLE is clicked, inserts it as a single row into the
''' FIS_STOK table of DATA.mdb. The form then closes and reopens the FisStokListe form. The Giren,
''' Çıkan and Tutar boxes accept only digits, backspace and a comma, and reset to "0" when emptied.
''' Pressing Enter moves focus from Giren to Çıkan, then Tutar, then the EKLE button. Stock lookup
''' opens FStokWİn modally, first setting its İşlem field to "STOKFIS".
''' </summary>
Public Class FisStokEkle


    ''' <summary>
    ''' Tarih and BelgeTürü are filled only when empty, so values set before the form is shown are
    ''' kept. The totals use a comma decimal separator ("0,00"), matching the comma the numeric
    ''' boxes accept.
    ''' </summary>
    Private Sub FisStokEkle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Tarih.Text = "" Then Tarih.Text = Today
        If BelgeTürü.Text = "" Then BelgeTürü.Text = "Stok Fiş"

        Giren.Text = 0
        Çıkan.Text = 0
        Tutar.Text = 0

        ToplamGiren.Text = "0,00"
        ToplamÇıkan.Text = "0,00"
        Kalan.Text = "0,00"

        StokKodu.Select()
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click


        Me.Close()
        ' Closing the FisStokListe default instance before Show makes the next access create a
        ' fresh instance, so it loads again rather than just being brought forward.
        FisStokListe.Close()
        FisStokListe.Show()

    End Sub

    Private Sub İPTAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İPTAL.Click
        MsgBox("Yetkiniz yok.")

    End Sub

    Private Sub EKLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKLE.Click

        ' The relative Data Source is resolved against the process's current directory, not
        ' necessarily the executable's folder.
        Dim BAGLAN As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim komut As New OleDb.OleDbCommand
        Try
        BAGLAN.Open()
        komut.Connection = BAGLAN
        ' Jet OLE DB binds "?" placeholders by position, so the parameter names below are ignored.
        ' The order of the AddWithValue calls must match this column list exactly.
        komut.CommandText = "INSERT INTO FIS_STOK ( FişNo,Tarih,StokKodu,StokAdı,Açıklama,BelgeTürü,İşlemTipi,Giren,Çıkan,Tutar,BelgeNo )" + _
                            "VALUES (?,?,?,?,?,?,?,?,?,?,?)"
        komut.Parameters.AddWithValue("@FişNo", FişNo.Text)
        komut.Parameters.AddWithValue("@Tarih", Tarih.Text)
        komut.Parameters.AddWithValue("@StokKodu", StokKodu.Text)
        komut.Parameters.AddWithValue("@StokAdı", StokAdı.Text)
        komut.Parameters.AddWithValue("@Açıklama", Açıklama.Text)
        komut.Parameters.AddWithValue("@BelgeTürü", BelgeTürü.Text)
        komut.Parameters.AddWithValue("@İşlemTipi", İşlemTipi.Text)
        ' The values are passed as strings, and the provider converts them to the column types.
        komut.Parameters.AddWithValue("@Giren", Giren.Text)
        komut.Parameters.AddWithValue("@Çıkan", Çıkan.Text)
        komut.Parameters.AddWithValue("@Tutar", Tutar.Text)
        komut.Parameters.AddWithValue("@BelgeNo", BelgeNo.Text)
        komut.ExecuteNonQuery()
        Finally
            komut.Dispose()
            BAGLAN.Close()
            BAGLAN.Dispose()
        End Try
        Me.Close()
        FisStokListe.Close()
        FisStokListe.Show()

    End Sub

    Private Sub BCariKodu_Bul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCariKodu_Bul.Click
        ' İşlem is set before ShowDialog so FStokWİn can tell which caller opened it. ShowDialog
        ' blocks until that dialog closes.
        FStokWİn.İşlem.Text = "STOKFIS"
        FStokWİn.ShowDialog()
    End Sub

    Private Sub Tarih_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tarih.KeyPress
        ' Only digits, backspace and "." reach the box, so dates must be typed in a dot-separated
        ' form.
        If (Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back And e.KeyChar <> "."c) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Tarih_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tarih.Leave
        Dim gecici As Boolean

        ' IsDate parses with the current culture. On failure, focus is sent back to Tarih.
        gecici = IsDate(Tarih.Text)
        If Not gecici Then
            MsgBox("Geçersiz tarih.")
            Tarih.Select()
        End If
    End Sub

    Private Sub Tarih_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tarih.TextChanged

    End Sub

    Private Sub Giren_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Giren.KeyDown
        If e.KeyValue = Keys.Enter Then
            Çıkan.Select()
        End If
    End Sub

    Private Sub Giren_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Giren.KeyPress
        ' The comma is the only decimal separator accepted, and nothing stops more than one comma
        ' being typed.
        If (Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back And e.KeyChar <> ","c) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Giren_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Giren.MouseClick
        Giren.SelectAll()
    End Sub

    Private Sub Giren_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Giren.TextChanged

        ' Replacing an empty or comma-only text with "0" raises TextChanged again, but "0" fails
        ' this test, so it does not loop. SelectAll lets the next keystroke overwrite the zero.
        If Giren.Text = "" Or Giren.Text = "," Then
            Giren.Text = "0"
            Giren.SelectAll()
        Else

        End If

    End Sub

    Private Sub Çıkan_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Çıkan.KeyDown
        If e.KeyValue = Keys.Enter Then
            Tutar.Select()
        End If
    End Sub

    Private Sub Çıkan_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Çıkan.KeyPress
        If (Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back And e.KeyChar <> ","c) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Çıkan_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Çıkan.MouseClick
        Çıkan.SelectAll()
    End Sub

    Private Sub Çıkan_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Çıkan.TextChanged
        If Çıkan.Text = "" Or Çıkan.Text = "," Then
            Çıkan.Text = "0"
            Çıkan.SelectAll()
        Else

        End If

    End Sub

    Private Sub İşlemTipi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İşlemTipi.SelectedIndexChanged
        ' Choosing an operation type overwrites any description already typed with that type's
        ' text.
        Açıklama.Text = İşlemTipi.Text
    End Sub

 
    Private Sub Tutar_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tutar.KeyDown
        If e.KeyValue = Keys.Enter Then
            ' Enter in the last numeric box moves focus to the EKLE button, ending the Giren →
            ' Çıkan → Tutar chain.
            EKLE.Select()
        End If
    End Sub

    Private Sub Tutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tutar.KeyPress
        If (Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back And e.KeyChar <> ","c) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Tutar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tutar.TextChanged
        ' This applies the same reset rule as Giren and Çıkan, so Tutar never holds an empty
        ' string when it is inserted.
        If Tutar.Text = "" Or Tutar.Text = "," Then
            Tutar.Text = "0"
            Tutar.SelectAll()
        Else

        End If
    End Sub

   
    Private Sub Açıklama_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Açıklama.TextChanged

    End Sub

End Class
