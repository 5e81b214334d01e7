''' <summary>
''' Scans a stock picture through a TWAIN scanner into a file in the application's RESIM folder,
''' shows it in the picture box, lets the user zoom it by a percentage from a combo box, and saves a
''' JPEG copy. Zoom and save stay usable only after PictureBoxaResimYukle has loaded a scan, which
''' enables them. Closing passes the file path to StokEkle's picture box.
''' </summary>
Public Class StokResim
    Private Declare Ansi Function TWAIN_AcquireToFilename Lib "TWAIN32d.DLL" (ByVal hwndApp As Integer, ByVal bmpFileName As String) As Short
    Private Declare Ansi Function TWAIN_IsAvailable Lib "TWAIN32d.DLL" () As Integer
    Private Declare Ansi Function TWAIN_SelectImageSource Lib "TWAIN32d.DLL" (ByVal hwndApp As Integer) As Integer

    Private Sub Kaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kaydet.Click
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.DefaultExt = ".jpg"
        SaveFileDialog1.AddExtension = True

        If (SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK) Then
            resim.Image.Save(SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
        End If
    End Sub

    Private Sub Tarayıcı_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tarayıcı.Click
        TWAIN_SelectImageSource(Me.Handle.ToInt32)
    End Sub

    Private Sub Yukle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Yukle.Click
        Dim Sonuc As Integer
        ' The scan is written to the name typed in ResimAdı, so the same path is rebuilt when the
        ' form closes.
        Dim DosyaYolu As String = My.Application.Info.DirectoryPath & "\RESIM\" & ResimAdı.Text
        Sonuc = TWAIN_AcquireToFilename(Me.Handle.ToInt32, DosyaYolu)

        ' The DLL's zero return is taken as success; any other value shows the error box.
        If Sonuc = 0 Then
            PictureBoxaResimYukle(DosyaYolu)
        Else
            MsgBox("Taramada hata oluştu!", MsgBoxStyle.Critical, "Hata")
        End If
    End Sub

    Private Sub comboZoom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboZoom.SelectedIndexChanged
        ' Setting SelectedIndex on load raises this event, and this guard stops zooming before any
        ' image exists.
        If resim.Visible = False Then Exit Sub
        ' Mid skips the first two characters, and Val reads digits until the first non-digit, so a
        ' trailing percent sign is ignored.
        ResimeZoomYap(CShort(Val(Mid(comboZoom.Text, 3))))
    End Sub

    Private Sub StokResim_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        comboZoom.SelectedIndex = 8
    End Sub
    Sub ResimeZoomYap(ByVal deger As Int16)
        resim.SizeMode = PictureBoxSizeMode.StretchImage
        ' For an 800-pixel-wide image at 50, the width becomes 400, and StretchImage fits the
        ' picture to it.
        resim.Width = CInt(resim.Image.Width * deger / 100)
        resim.Height = CInt(resim.Image.Height * deger / 100)
    End Sub

    Sub PictureBoxaResimYukle(ByVal Dosya As String)
        ' GDI+ on Mono reads only the platform's separator, so the folder marks are turned into it.
        resim.Image = System.Drawing.Image.FromFile(Dosya.Replace("\", IO.Path.DirectorySeparatorChar))
        resim.Width = resim.Image.Width
        resim.Height = resim.Image.Height
        resim.Visible = True
        comboZoom.Enabled = True
        Kaydet.Enabled = True
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        ' The path is set even when no scan was made.
        StokEkle.Resim.ImageLocation = My.Application.Info.DirectoryPath & "\RESIM\" + ResimAdı.Text
        Me.Close()
    End Sub

    Private Sub Panel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel.Paint

    End Sub
End Class
