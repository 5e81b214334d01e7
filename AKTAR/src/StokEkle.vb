''' <summary>
''' A Windows Forms screen that adds, updates and deletes one STOK row in the Jet database DATA.mdb
''' and prints barcode labels for it. Each database handler opens its own OleDbConnection, binds
''' values to positional "?" placeholders in the order they were added, and closes the connection
''' again. Enter in one field moves focus to the next, and the four price boxes accept only digits
''' and commas and are reformatted with N4 on Leave. barkodetiket_Click builds the barcode image and
''' stores it in pbImage2, which PrintDocument1's PrintPage handler later draws, so the label must
''' be built before anything is printed. KolayMiktarEkle_Click writes a stock-in movement to
''' FIS_STOK.
''' </summary>
Public Class StokEkle

    ''' <summary>
    ''' Holds the last barcode image made by barkodetiket_Click so that PrintDocument1_PrintPage_1
    ''' can draw it. It is only a holder and is not placed on the form in the shown code.
    ''' </summary>
    Private pbImage2 As New PictureBox

    ''' <summary>
    ''' Asks for confirmation, checks the required fields, refuses a StokKodu that already has a
    ''' STOK row, and then inserts the row. Nothing is shown on success, and the form stays open
    ''' with its values.
    ''' </summary>
    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click

        Dim cevap1 As Long
        ' MsgBox returns a MsgBoxResult, and only No cancels. Closing the box by other means is
        ' not possible with vbYesNo.
        cevap1 = MsgBox("Kayıt işlemi yapılsın mı?", vbYesNo)
        If cevap1 = vbNo Then
            Exit Sub
        End If
        'TAMAM

        If StokKodu.Text = "" Then
            MsgBox("Stok Kodu Alanı Boş Olamaz.", vbOKOnly)
            Exit Sub
        End If

        ' The checks run in this order and stop at the first empty field, so a click shows at most
        ' one message. GrupKodu, GrupAdı, the four prices and Barkodu may be left empty.
        If Stokİsmi.Text = "" Then
            MsgBox("Stok İsmi Alanı Boş Olamaz.", vbOKOnly)
            Exit Sub
        End If

        If Birim.Text = "" Then
            MsgBox("Birim Alanı Boş Olamaz.", vbOKOnly)
            Exit Sub
        End If
        If KDVOranı.Text = "" Then
            MsgBox("KDV Oranı Alanı Boş Olamaz.", vbOKOnly)
            Exit Sub
        End If
        If KDVTipi.Text = "" Then
            MsgBox("KDV Tipi Alanı Boş Olamaz.", vbOKOnly)
            Exit Sub
        End If

        ' The data source is a relative path, so the file is looked up from the process's current
        ' directory.
        Dim vbConnection1 As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim da As New System.Data.OleDb.OleDbDataAdapter("select * from STOK where StokKodu=?", vbConnection1)
        ' OLE DB ignores the parameter name and binds by position, so this single value fills the
        ' one "?" in the query.
        da.SelectCommand.Parameters.AddWithValue("?", StokKodu.Text)
        Dim slctCMND As New System.Data.OleDb.OleDbCommand
        Dim count As Double

        vbConnection1.Open()
        Dim dt As New DataTable
        da.Fill(dt)
        ' This command shares the connection opened above and is used for the INSERT below. That
        ' is why the connection stays open after the lookup.
        slctCMND.Connection = vbConnection1

        count = dt.Rows.Count

        ' A matching row cancels the save and puts the cursor back on StokKodu. The connection is
        ' closed here because the normal close at the end is skipped.
        If count > 0 Then

            MsgBox("Stok kodunu değiştiriniz.", vbOKOnly)
            StokKodu.Select()
            vbConnection1.Close()
            Exit Sub

        End If

        ' There are twelve columns and twelve placeholders. The AddWithValue calls below must stay
        ' in exactly this column order, or values land in the wrong columns without any error.
        ' Every value, prices included, is sent as the text in its box.
        slctCMND.CommandText = "insert into STOK ([Stokkodu], [GrupKodu], [GrupAdı],[Stokİsmi], [Birim], [KDVOranı], [KDVTipi], [Fiyat1], [Fiyat2], [Fiyat3], [Fiyat4], [Barkodu]) VALUES (?,?,?,?,?,?,?,?,?,?,?,?)"
        slctCMND.Parameters.AddWithValue("?", StokKodu.Text)
        slctCMND.Parameters.AddWithValue("?", GrupKodu.Text)
        slctCMND.Parameters.AddWithValue("?", GrupAdı.Text)
        slctCMND.Parameters.AddWithValue("?", Stokİsmi.Text)
        slctCMND.Parameters.AddWithValue("?", Birim.Text)
        slctCMND.Parameters.AddWithValue("?", KDVOranı.Text)
        slctCMND.Parameters.AddWithValue("?", KDVTipi.Text)
        slctCMND.Parameters.AddWithValue("?", Fiyat1.Text)
        slctCMND.Parameters.AddWithValue("?", Fiyat2.Text)
        slctCMND.Parameters.AddWithValue("?", Fiyat3.Text)
        slctCMND.Parameters.AddWithValue("?", Fiyat4.Text)
        slctCMND.Parameters.AddWithValue("?", Barkodu.Text)

        slctCMND.ExecuteNonQuery()
        vbConnection1.Close()

    End Sub

    ''' <summary>
    ''' Same confirmation and required-field checks as KAYDET_Click, then every column except
    ''' StokKodu is overwritten, keyed on the StokKodu box. If no row has that code, the UPDATE
    ''' changes nothing and no message is shown.
    ''' </summary>
    Private Sub DEĞİŞTİR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DEĞİŞTİR.Click

        Dim cevap1 As Long
        cevap1 = MsgBox("Değiştirme işlemi yapılsın mı?", vbYesNo)
        If cevap1 = vbNo Then
            Exit Sub
        End If
        'TAMAM

        If StokKodu.Text = "" Then
            MsgBox("Stok Kodu Alanı Boş Olamaz.", vbOKOnly)
            Exit Sub
        End If

        If Stokİsmi.Text = "" Then
            MsgBox("Stok İsmi Alanı Boş Olamaz.", vbOKOnly)
            Exit Sub
        End If
        If Birim.Text = "" Then
            MsgBox("Birim Alanı Boş Olamaz.", vbOKOnly)
            Exit Sub
        End If
        If KDVOranı.Text = "" Then
            MsgBox("KDV Oranı Alanı Boş Olamaz.", vbOKOnly)
            Exit Sub
        End If
        If KDVTipi.Text = "" Then
            MsgBox("KDV Tipi Alanı Boş Olamaz.", vbOKOnly)
            Exit Sub
        End If

        Dim vbConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim SlctCMD As New System.Data.OleDb.OleDbCommand
        vbConnection.Open()
        SlctCMD.Connection = vbConnection
        ' There are eleven SET values followed by the key, and the parameters below follow the
        ' same order, with StokKodu added last for the WHERE placeholder.
        SlctCMD.CommandText = "UPDATE STOK SET [Stokİsmi]=?, [GrupKodu]=?, [GrupAdı]=?, [Birim]=?, [KDVOranı]=?, [KDVTipi]=?, [Fiyat1]=?, [Fiyat2]=?, [Fiyat3]=?, [Fiyat4]=?, [Barkodu]=? where stokkodu= ?"
        SlctCMD.Parameters.AddWithValue("?", Stokİsmi.Text)
        SlctCMD.Parameters.AddWithValue("?", GrupKodu.Text)
        SlctCMD.Parameters.AddWithValue("?", GrupAdı.Text)
        SlctCMD.Parameters.AddWithValue("?", Birim.Text)
        SlctCMD.Parameters.AddWithValue("?", KDVOranı.Text)
        SlctCMD.Parameters.AddWithValue("?", KDVTipi.Text)
        SlctCMD.Parameters.AddWithValue("?", Fiyat1.Text)
        SlctCMD.Parameters.AddWithValue("?", Fiyat2.Text)
        SlctCMD.Parameters.AddWithValue("?", Fiyat3.Text)
        SlctCMD.Parameters.AddWithValue("?", Fiyat4.Text)
        SlctCMD.Parameters.AddWithValue("?", Barkodu.Text)
        SlctCMD.Parameters.AddWithValue("?", StokKodu.Text)

        SlctCMD.ExecuteNonQuery()
        vbConnection.Close()


    End Sub

    ''' <summary>
    ''' Deletion needs two Yes answers. The name, unit and VAT checks must still pass even though
    ''' the DELETE uses only StokKodu.
    ''' </summary>
    Private Sub SİL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SİL.Click


        Dim cevap1 As Long
        cevap1 = MsgBox("Silme işlemi yapılsın mı?", vbYesNo)
        If cevap1 = vbNo Then
            Exit Sub
        End If
        'TAMAM

        cevap1 = MsgBox("Tekrar: Silme işlemi yapılsın mı?", vbYesNo)
        If cevap1 = vbNo Then
            Exit Sub
        End If

        If StokKodu.Text = "" Then
            MsgBox("Stok Kodu Alanı Boş Olamaz.", vbOKOnly)
            Exit Sub
        End If

        If Stokİsmi.Text = "" Then
            MsgBox("Stok İsmi Alanı Boş Olamaz.", vbOKOnly)
            Exit Sub
        End If
        If Birim.Text = "" Then
            MsgBox("Birim Alanı Boş Olamaz.", vbOKOnly)
            Exit Sub
        End If
        If KDVOranı.Text = "" Then
            MsgBox("KDV Oranı Alanı Boş Olamaz.", vbOKOnly)
            Exit Sub
        End If
        If KDVTipi.Text = "" Then
            MsgBox("KDV Tipi Alanı Boş Olamaz.", vbOKOnly)
            Exit Sub
        End If

        Dim vbConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim SlctCMD As New System.Data.OleDb.OleDbCommand
        vbConnection.Open()
        SlctCMD.Connection = vbConnection
        SlctCMD.CommandText = "DELETE FROM STOK WHERE stokkodu= ?"
        SlctCMD.Parameters.AddWithValue("?", StokKodu.Text)
        SlctCMD.ExecuteNonQuery()
        vbConnection.Close()
        ' After the delete, this form closes and StokListe is closed and shown again, so the list
        ' opens anew rather than keeping its old rows.
        Me.Close()
        StokListe.Close()
        StokListe.Show()

    End Sub
    Private Sub StokKodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles StokKodu.KeyDown

        ' Enter checks the typed code against STOK, and a red background means
        ' the code is already used. Focus moves to Stokİsmi either way.
        If e.KeyValue = Keys.Enter Then


            Dim vbConnection1 As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim da As New System.Data.OleDb.OleDbDataAdapter("select * from STOK where StokKodu=?", vbConnection1)
            da.SelectCommand.Parameters.AddWithValue("?", StokKodu.Text)
            Dim slctCMND As New System.Data.OleDb.OleDbCommand
            Dim count As Double
            vbConnection1.Open()
            Dim dt As New DataTable
            da.Fill(dt)
            slctCMND.Connection = vbConnection1

            count = dt.Rows.Count
            ' The connection is released before the message box, so the database is not held open
            ' while the dialog waits.
            vbConnection1.Close()
            ' This lookup only warns and colours the box. Saving is still blocked separately by
            ' the same lookup in KAYDET_Click.
            If count > 0 Then

                MsgBox("Bu Stok kodu daha önce kullanılmıştır.", vbOKOnly)
                StokKodu.BackColor = Color.Red
                Stokİsmi.Select()
            Else

                StokKodu.BackColor = Color.White
                Stokİsmi.Select()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Enter chain runs StokKodu, Stokİsmi, GrupKodu, Birim, KDVOranı, KDVTipi, Fiyat1 to
    ''' Fiyat4 and ends at Barkodu.
    ''' </summary>
    Private Sub Stokismi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Stokİsmi.KeyDown
        If e.KeyValue = Keys.Enter Then
            GrupKodu.Select()

        End If
    End Sub


    ''' <summary>
    ''' This handler has no Handles clause. GrupKodu's KeyDown is handled by GrupKodu_KeyDown1,
    ''' which goes straight to Birim and skips GrupAdı.
    ''' </summary>
    Private Sub grupkodu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyValue = Keys.Enter Then
            GrupAdı.Select()

        End If
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause either, so Enter in GrupAdı is not wired through it in
    ''' the shown code.
    ''' </summary>
    Private Sub grupadi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyValue = Keys.Enter Then
            Birim.Select()
        End If
    End Sub

    Private Sub Birim_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Birim.KeyDown
        If e.KeyValue = Keys.Enter Then
            KDVOranı.Select()
        End If
    End Sub

    Private Sub kdvoranı_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KDVOranı.KeyDown
        If e.KeyValue = Keys.Enter Then
            KDVTipi.Select()
        End If
    End Sub

    Private Sub kdvtipi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KDVTipi.KeyDown
        If e.KeyValue = Keys.Enter Then
            Fiyat1.Select()
        End If
    End Sub
    Private Sub fiyat1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Fiyat1.KeyDown
        If e.KeyValue = Keys.Enter Then
            Fiyat2.Select()
        End If
    End Sub
    Private Sub fiyat2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Fiyat2.KeyDown
        If e.KeyValue = Keys.Enter Then
            Fiyat3.Select()
        End If
    End Sub
    Private Sub fiyat3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Fiyat3.KeyDown
        If e.KeyValue = Keys.Enter Then
            Fiyat4.Select()
        End If
    End Sub
    Private Sub fiyat4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Fiyat4.KeyDown
        If e.KeyValue = Keys.Enter Then
            Barkodu.Select()
        End If
    End Sub


    ''' <summary>
    ''' This handler has no Handles clause. Unlike barkodetiket_Click, it sets no paper size or
    ''' image before the preview.
    ''' </summary>
    Private Sub barkodbuton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()

    End Sub

    ''' <summary>
    ''' Draws one row of three identical labels, spaced 100 units apart at x = 5, 105 and 205. Each
    ''' label has the barcode in a 50 by 20 box at y = 1 and the stock code in 7 pt Tahoma at y =
    ''' 23, just below the box. A PrintPage Graphics measures in hundredths of an inch by default,
    ''' so the labels sit one inch apart. HasMorePages is never set, so exactly one page is
    ''' produced.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage_1(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim fontismi As String = "Tahoma"
        Dim fontboyu As Integer = "10"
        Dim aksakisi As Integer = "30"

        e.Graphics.DrawString(StokKodu.Text, New Font(fontismi, 7, FontStyle.Regular), New SolidBrush(Color.Black), 5, 23)
        e.Graphics.DrawString(StokKodu.Text, New Font(fontismi, 7, FontStyle.Regular), New SolidBrush(Color.Black), 105, 23)
        e.Graphics.DrawString(StokKodu.Text, New Font(fontismi, 7, FontStyle.Regular), New SolidBrush(Color.Black), 205, 23)

        Dim rectX As New Rectangle(1, 1, 1, 1)
        Dim width As Integer = 50
        Dim height As Integer = 20
        rectX = New Rectangle(5, 1, width, height)
        e.Graphics.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        e.Graphics.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighQuality
        e.Graphics.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.HighQuality
        ' If pbImage2.Image was never set, there is no image to draw here. The preview therefore
        ' has to be opened through barkodetiket_Click, which fills it first.
        e.Graphics.DrawImage(pbImage2.Image, rectX)
        ' Draws a white outline along the box edge, over the outermost pixels of the scaled image.
        e.Graphics.DrawRectangle(Pens.White, rectX)

        rectX = New Rectangle(105, 1, width, height)
        e.Graphics.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        e.Graphics.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighQuality
        e.Graphics.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.HighQuality
        e.Graphics.DrawImage(pbImage2.Image, rectX)
        e.Graphics.DrawRectangle(Pens.White, rectX)

        rectX = New Rectangle(205, 1, width, height)
        e.Graphics.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        e.Graphics.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighQuality
        e.Graphics.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.HighQuality
        e.Graphics.DrawImage(pbImage2.Image, rectX)
        e.Graphics.DrawRectangle(Pens.White, rectX)


    End Sub


    ''' <summary>
    ''' When İşlem holds "SFatura", the form is closing back to FStokWİn, so that screen's stock
    ''' grid is reloaded and its search box is cleared and focused. Any other value refreshes
    ''' StokListe instead.
    ''' </summary>
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click

        If İşlem.Text = "SFatura" Then
            Me.Close()
            Dim vbConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim Dg As System.Data.DataTable
            ' The RIGHT JOIN keeps every STOK row, even one with no movements. Kalan is the sum of
            ' Giren minus Çıkan over that item's FIS_STOK rows. For example, movements of (10 in,
            ' 0 out) and (0 in, 4 out) give Kalan 6, and an item with no movements gets a null
            ' Kalan.
            Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1,STOK.Fiyat2,STOK.Fiyat3,STOK.Fiyat4, STOK.KDVTipi, Sum([Giren]-[Çıkan]) AS Kalan FROM FIS_STOK RIGHT JOIN STOK ON FIS_STOK.StokKodu = STOK.StokKodu GROUP BY STOK.StokKodu, STOK.Stokİsmi, STOK.Birim, STOK.KDVOranı, STOK.Fiyat1,STOK.Fiyat2,STOK.Fiyat3,STOK.Fiyat4,STOK.KDVTipi;", vbConnection)
            vbConnection.Open()
            Dg = New DataTable
            da.Fill(Dg)
            FStokWİn.dgstok.DataSource = Dg
            vbConnection.Close()
            FStokWİn.BulText.Text = ""
            FStokWİn.BulText.Select()
        Else


            Me.Close()
            StokListe.Close()
            StokListe.Show()

        End If


    End Sub


    Private Sub StokEkle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting Checked to False raises CheckedChanged only when a box was checked, and in that
        ' case GrupAdı is cleared.
        Giderİşaret.Checked = False
        Gelirİşaret.Checked = False


        ' Defaults are filled only into empty price boxes, so prices loaded into the form before
        ' it is shown are kept.
        If Fiyat1.Text = "" Then
            Fiyat1.Text = "0,0000"
        End If

        If Fiyat2.Text = "" Then
            Fiyat2.Text = "0,0000"
        End If


        If Fiyat3.Text = "" Then
            Fiyat3.Text = "0,0000"
        End If


        If Fiyat4.Text = "" Then
            Fiyat4.Text = "0,0000"
        End If

        StokKodu.BackColor = Color.White
        StokKodu.Select()

    End Sub


    Private Sub Fiyat1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Fiyat1.KeyPress

        ' Only digits, backspace and a comma can be typed; a dot is refused, so the comma
        ' is the only decimal mark.
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = "," Then

            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Same key filter as Fiyat1_KeyPress. Pasted text and repeated commas are not filtered.
    ''' </summary>
    Private Sub Fiyat2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Fiyat2.KeyPress

        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = "," Then

            e.Handled = True

        End If
    End Sub

    Private Sub Fiyat3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Fiyat3.KeyPress

        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = "," Then

            e.Handled = True

        End If
    End Sub

    Private Sub Fiyat4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Fiyat4.KeyPress

        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = "," Then

            e.Handled = True

        End If
    End Sub

    Private Sub Fiyat1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fiyat1.Leave

        ' An empty field becomes "0" and is left unformatted. Anything else goes through Double
        ' and N4 in the current culture, so under a comma-decimal culture "12,5" becomes "12,5000"
        ' and "1234,5" becomes "1.234,5000".
        If Fiyat1.Text = "" Then
            Fiyat1.Text = "0"
        End If

        Dim sonuc As Double

        ' A plain "0" is left unformatted. The Load default "0,0000" goes through CDbl and is
        ' formatted again.
        If Fiyat1.Text = "0" Then
            Exit Sub
        End If

        ' CDbl parses with the current culture and throws InvalidCastException for text it cannot
        ' read. The formatted result, group separators included, is what KAYDET_Click and
        ' DEĞİŞTİR_Click store.
        sonuc = CDbl(Fiyat1.Text)
        Fiyat1.Text = sonuc.ToString("N4")

    End Sub

    Private Sub Fiyat1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fiyat1.MouseClick
        ' Selecting everything on click lets a typed value replace the old one instead of being
        ' appended to it.
        Fiyat1.SelectAll()
    End Sub

    Private Sub Fiyat1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fiyat1.TextChanged

    End Sub

    ''' <summary>
    ''' Fiyat2_Leave, Fiyat3_Leave and Fiyat4_Leave repeat Fiyat1_Leave for their own boxes.
    ''' </summary>
    Private Sub Fiyat2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fiyat2.Leave
        If Fiyat2.Text = "" Then
            Fiyat2.Text = "0"
        End If

        Dim sonuc As Double

        If Fiyat2.Text = "0" Then
            Exit Sub
        End If

        sonuc = CDbl(Fiyat2.Text)
        Fiyat2.Text = sonuc.ToString("N4")
    End Sub

    Private Sub Fiyat2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fiyat2.MouseClick
        Fiyat2.SelectAll()
    End Sub

    Private Sub Fiyat2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fiyat2.TextChanged

    End Sub

    Private Sub Fiyat3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fiyat3.Leave
        If Fiyat3.Text = "" Then
            Fiyat3.Text = "0"
        End If

        Dim sonuc As Double

        If Fiyat3.Text = "0" Then
            Exit Sub
        End If

        sonuc = CDbl(Fiyat3.Text)
        Fiyat3.Text = sonuc.ToString("N4")
    End Sub

    Private Sub Fiyat3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fiyat3.MouseClick
        Fiyat3.SelectAll()
    End Sub

    Private Sub Fiyat3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fiyat3.TextChanged

    End Sub

    Private Sub Fiyat4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fiyat4.Leave
        If Fiyat4.Text = "" Then
            Fiyat4.Text = "0"
        End If

        Dim sonuc As Double

        If Fiyat4.Text = "0" Then
            Exit Sub
        End If

        sonuc = CDbl(Fiyat4.Text)
        Fiyat4.Text = sonuc.ToString("N4")
    End Sub

    Private Sub Fiyat4_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fiyat4.MouseClick
        Fiyat4.SelectAll()
    End Sub

    Private Sub Fiyat4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fiyat4.TextChanged

    End Sub

    Private Sub Birim_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Birim.Leave

    End Sub

    Private Sub Birim_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Birim.SelectedIndexChanged

    End Sub

    Private Sub StokKodu_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles StokKodu.Leave

    End Sub

    Private Sub StokKodu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StokKodu.TextChanged

    End Sub

    Private Sub GrupAdı_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub GrupAdı_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GrupKodu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' This is the handler actually wired to GrupKodu.KeyDown, so Enter jumps from GrupKodu to
    ''' Birim.
    ''' </summary>
    Private Sub GrupKodu_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrupKodu.KeyDown
        If e.KeyValue = Keys.Enter Then
            Birim.Select()
        End If
    End Sub

    Private Sub GrupKodu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrupKodu.SelectedIndexChanged

    End Sub

    Private Sub kodup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kodup.Click

        Dim harf As String
        Dim sayi As Integer
        Dim rakam As String

        harf = Mid(StokKodu.Text, 1, 1)
        ' The first character is kept as it is, and the rest (up to ten characters) is read as a
        ' whole number. "A0009" becomes "A0010" and "A12345" becomes "A12346". Val reads an empty
        ' or non-numeric tail as 0, so an empty or one-character code gets the first number.
        sayi = Val(Mid(StokKodu.Text, 2, 10))
        sayi = sayi + 1
        ' Format pads to at least four digits and never truncates. Val stops at the first
        ' character that is not part of a number, so "A12B3" becomes "A0013". A tail above
        ' Integer's range, such as "A9999999999", throws OverflowException on the assignment
        ' above. The new code is not checked against STOK here.
        rakam = Format(sayi, "0000")

        StokKodu.Text = harf + rakam

    End Sub
    Private Sub barkodetiket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barkodetiket.Click
        If (Barkodu.Text = "") Then
            MsgBox("Geçersiz Barkod ")
            Exit Sub
        End If
        ' barkodboyut must hold a whole number, or Integer.Parse throws before anything is shown.
        ' The image goes both to the on-screen preview and to pbImage2 for printing.
        Dim oImage As Image = GenCode128.Code128Rendering.MakeBarcodeImage(Barkodu.Text, Integer.Parse(barkodboyut.Text), False)
        barkodgoster.Image = oImage

        pbImage2.Image = oImage

        PrintPreviewDialog1.Document = PrintDocument1
        PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings

        Dim yuksekligi, genisligi, etdeger As String
        If System.IO.File.Exists("c:\MIBELIO\etiket1boyutu.txt") Then


            etdeger = System.IO.File.ReadAllText("C:\MIBELIO\etiket1boyutu.txt")


            ' The file is read by fixed positions: characters 1 to 3 are the width and 5 to 7 the
            ' height, and the fourth character is skipped. For example, "150 080" gives a 150 by
            ' 80 paper size, which is 1.5 by 0.8 inches because PaperSize uses hundredths of an
            ' inch. Without the file, the printer's current paper size is kept.
            genisligi = Mid(etdeger, 1, 3)
            yuksekligi = Mid(etdeger, 5, 3)

            PrintDocument1.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize("Custom", genisligi, yuksekligi)


        End If


        PrintPreviewDialog1.Document = PrintDocument1
        PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1

        ' The print dialog chooses the printer first. The maximized preview opens only after OK,
        ' and the printing itself is done from the preview.
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            DirectCast(PrintPreviewDialog1, Form).WindowState = FormWindowState.Maximized
            PrintPreviewDialog1.ShowDialog()

        End If

    End Sub

    Private Sub Barkodu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Barkodu.TextChanged

    End Sub

    Private Sub Panel3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint

    End Sub

    Private Sub ResimEkle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResimEkle.Click
        ' StokResim receives the file name as the stock code plus ".JPG". For example, code
        ' "A0010" gives "A0010.JPG".
        StokResim.ResimAdı.Text = StokKodu.Text & ".JPG"
        StokResim.ShowDialog()
    End Sub


    ''' <summary>
    ''' Checking the box writes "GİDER" into GrupAdı, and unchecking it clears GrupAdı whatever it
    ''' holds, including a value typed by hand or set by Gelirİşaret.
    ''' </summary>
    Private Sub Giderİşaret_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Giderİşaret.CheckedChanged
        If Giderİşaret.Checked = True Then
            GrupAdı.Text = "GİDER"

        End If
        If Giderİşaret.Checked = False Then
            GrupAdı.Text = ""

        End If
    End Sub

    Private Sub Gelirİşaret_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gelirİşaret.CheckedChanged
        If Gelirİşaret.Checked = True Then
            GrupAdı.Text = "GELİR"

        End If

        If Gelirİşaret.Checked = False Then
            GrupAdı.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus to the KolayMiktarEkle button, so a second Enter presses it.
    ''' </summary>
    Private Sub MiktarEkle_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MiktarEkle.KeyDown
        If e.KeyValue = Keys.Enter Then

            KolayMiktarEkle.Select()
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the price boxes: digits, backspace and comma only.
    ''' </summary>
    Private Sub MiktarEkle_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MiktarEkle.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = "," Then

            e.Handled = True

        End If
    End Sub

    Private Sub MiktarEkle_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MiktarEkle.MouseClick
        MiktarEkle.SelectAll()
    End Sub

    Private Sub MiktarEkle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MiktarEkle.TextChanged

    End Sub

    ''' <summary>
    ''' Records the quantity in MiktarEkle as stock received for this item, as a new FIS_STOK row of
    ''' type 'StokFişi', and then closes the form. "0" and empty are refused, but "0,0" passes.
    ''' </summary>
    Private Sub KolayMiktarEkle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KolayMiktarEkle.Click
        If MiktarEkle.Text = "0" Or MiktarEkle.Text = "" Then
            MsgBox("Miktar Yanlış")
            Exit Sub
        End If

        Dim vbConnection1 As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")

        Dim da As New System.Data.OleDb.OleDbDataAdapter("select max (Fişno) from FIS_STOK where BelgeTürü='StokFişi'", vbConnection1)
        Dim da_2 As New System.Data.OleDb.OleDbDataAdapter("select * from FIS_STOK where BelgeTürü='StokFişi' ", vbConnection1)

        vbConnection1.Open()
        Dim dt As New DataTable
        Dim dt_2 As New DataTable
        da.Fill(dt)
        da_2.Fill(dt_2)
        vbConnection1.Close()
        Dim yenino As Integer
        Dim sonno, fisno As String

        Dim count As Double
        count = dt_2.Rows.Count

        Dim siranumarasi As Integer
        ' The full row count is used only to detect the first StokFişi ever. In that case
        ' numbering starts at "90001", and otherwise it is the highest FişNo plus one.
        If count = 0 Or count <= 0 Then
            fisno = "90001"
            GoTo Atla
        End If

        ' The maximum FişNo is converted to Integer and incremented. For example, "90007" becomes
        ' 90008 and is padded to five digits as "90008".
        siranumarasi = dt.Rows(0).ItemArray(0).ToString
        yenino = siranumarasi + 1

        sonno = Format(yenino, "00000")
        fisno = sonno

Atla:

        Dim vbConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim SlctCMD As New System.Data.OleDb.OleDbCommand

        vbConnection.Open()
        SlctCMD.Connection = vbConnection

        ' Only five values are parameters, in the order FişNo, Tarih, StokKodu, StokAdı and Giren.
        ' The description, document type, empty İşlem tipi, zero Çıkan and Tutar, and empty
        ' BelgeNo are fixed in the SQL. The Giren written here feeds the Kalan sum used by
        ' KAPAT_Click.
        SlctCMD.CommandText = "INSERT INTO FIS_STOK ( FişNo,Tarih,StokKodu,StokAdı,Açıklama,BelgeTürü,İşlemTipi,Giren,Çıkan,Tutar,BelgeNo )VALUES (?,?,?,?,'Kolay Miktar Ekle','StokFişi','',?,'0','0','')"
        SlctCMD.Parameters.AddWithValue("?", fisno)
        ' The date is stored as text in the current culture's short date format, with no time
        ' part.
        SlctCMD.Parameters.AddWithValue("?", CStr(Now.Date))
        SlctCMD.Parameters.AddWithValue("?", StokKodu.Text)
        SlctCMD.Parameters.AddWithValue("?", Stokİsmi.Text)
        SlctCMD.Parameters.AddWithValue("?", MiktarEkle.Text)
        SlctCMD.ExecuteNonQuery()
        vbConnection.Close()
        Me.Close()

        MsgBox("Eklenen Miktar : " & MiktarEkle.Text & " Fiş No : " & fisno)
        MiktarEkle.Text = ""


        ' FisStokListe is closed and shown again, so it opens anew after the movement is added.
        FisStokListe.Close()
        FisStokListe.Show()

    End Sub
End Class
