' Shows a grid of stock movement rows from the FIS_Stok table for one stock code. The stock code
' comes from SfaturaEkle, and the account code comes from whichever entry form FStokWİn.İşlem
' names. The data is read from DATA.mdb by default. A checkbox switches to the database in the
' .\MIBELIO folder for the number in Giris.e5 minus one. AYIKLA narrows the current-year rows to
' the selected account code.
Imports System.Data.OleDb
Public Class FStokFisWin

    Private Sub FStokFisWin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The text of e5 is converted to a number and one is subtracted, so it must hold a numeric
        ' value; for example "5" gives the caption "4-Yılı".
        Geçenyıl.Text = Giris.e5.Text - 1 & "-Yılı"
        ' If SfaturaEkle's stock code is empty, StokKodu keeps whatever text it already holds.
        If SfaturaEkle.HStokKodu.Text = "" Then
        Else
            StokKodu.Text = SfaturaEkle.HStokKodu.Text
        End If

        ' İşlem picks which entry form supplies the account code; the four values are distinct, so
        ' at most one branch runs, and with any other value CariKodu is left unchanged.
        If FStokWİn.İşlem.Text = "SFATURA" Then
            CariKodu.Text = SfaturaEkle.BCariKodu.Text
        End If
        If FStokWİn.İşlem.Text = "AFATURA" Then
            CariKodu.Text = afaturaEkle.BCariKodu.Text
        End If
        If FStokWİn.İşlem.Text = "SFIS" Then
            CariKodu.Text = SFisEkle.BCariKodu.Text
        End If
        If FStokWİn.İşlem.Text = "AFIS" Then
            CariKodu.Text = AFisEkle.BCariKodu.Text
        End If
        ' The relative Data Source resolves against the process's current working directory, not
        ' necessarily the executable's folder.
        Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim tablodoldur As New OleDbDataAdapter("select (Tarih),(Açıklama),(Giren),(Çıkan),(borç),(alacak),İşlemTipi from FIS_Stok where StokKodu = ? ORDER BY Tarih", baglanti)
        ' OleDb placeholders are positional, so the single ? is bound by the order parameters are
        ' added, not by name.
        tablodoldur.SelectCommand.Parameters.AddWithValue("?", StokKodu.Text)

        baglanti.Open()
        Dim tablo As New DataTable

        tablodoldur.Fill(tablo)
        ' Binding a new DataTable replaces whatever rows the grid showed before.
        dgstokfis.DataSource = tablo
        baglanti.Close()

    End Sub
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()

    End Sub

    Private Sub dgStokfis_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgstokfis.KeyDown
        ' Escape or K closes the form.
        If e.KeyValue = Keys.Escape Then
            Me.Close()
        End If
        If e.KeyValue = Keys.K Then
            Me.Close()
        End If
    End Sub

    Private Sub dgStokfis_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgstokfis.CellContentClick

    End Sub

    ''' <summary>
    ''' With the previous-year box checked, the previous-year rows are reloaded with no account
    ''' filter. Otherwise the current database is filtered by both stock and account code, and that
    ''' query omits the İşlemTipi column.
    ''' </summary>
    Private Sub AYIKLA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AYIKLA.Click
        If Geçenyıl.Checked = True Then
            ' The folder name is MIBELIO followed by e5 minus 1. For example, e5 "10" gives
            ' .\MIBELIO9\DATA.mdb.
            Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=.\MIBELIO" & Giris.e5.Text - 1 & "\DATA.mdb")
            Dim tablodoldur As New OleDbDataAdapter("select (Tarih),(Açıklama),(Giren),(Çıkan),(borç),(alacak),İşlemTipi from FIS_Stok where StokKodu = ? ORDER BY Tarih", baglanti)
            tablodoldur.SelectCommand.Parameters.AddWithValue("?", StokKodu.Text)

            baglanti.Open()
            Dim tablo As New DataTable

            tablodoldur.Fill(tablo)
            dgstokfis.DataSource = tablo
            baglanti.Close()
        Else
            Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            ' The two parameters must be added in the same order as the ? marks: StokKodu first,
            ' then CariKodu.
            Dim tablodoldur As New OleDbDataAdapter("select (Tarih),(Açıklama),(Giren),(Çıkan),(borç),(alacak) from FIS_Stok where StokKodu = ? and  CariKodu = ? ORDER BY Tarih", baglanti)
            tablodoldur.SelectCommand.Parameters.AddWithValue("?", StokKodu.Text)
            tablodoldur.SelectCommand.Parameters.AddWithValue("?", CariKodu.Text)

            baglanti.Open()
            Dim tablo As New DataTable

            tablodoldur.Fill(tablo)
            dgstokfis.DataSource = tablo
            baglanti.Close()
        End If
    End Sub

    ''' <summary>
    ''' Checking the box switches the grid to the previous-year database, and unchecking it reloads
    ''' the current one.
    ''' </summary>
    Private Sub Geçenyıl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Geçenyıl.CheckedChanged

        If Geçenyıl.Checked = True Then
            If My.Computer.FileSystem.FileExists(".\MIBELIO" & Giris.e5.Text - 1 & "\DATA.mdb") Then

            Else
                ' Setting Checked back to False raises this handler again. That nested call runs
                ' the Else branch and reloads the current-year data, then Exit Sub ends the outer
                ' call.
                MsgBox(".\MIBELIO" & Giris.e5.Text - 1 & "\DATA.mdb veri tabanı bulunamadı.")
                Geçenyıl.Checked = False
                Exit Sub
            End If
            ' The codes are re-read from the source forms here, so any change made there since the
            ' form loaded is used for this query.
            Geçenyıl.Text = Giris.e5.Text - 1 & "-Yılı"
            If SfaturaEkle.HStokKodu.Text = "" Then
            Else
                StokKodu.Text = SfaturaEkle.HStokKodu.Text
            End If
            If FStokWİn.İşlem.Text = "SFATURA" Then
                CariKodu.Text = SfaturaEkle.BCariKodu.Text
            End If

            If FStokWİn.İşlem.Text = "AFATURA" Then
                CariKodu.Text = afaturaEkle.BCariKodu.Text
            End If

            If FStokWİn.İşlem.Text = "SFIS" Then
                CariKodu.Text = SFisEkle.BCariKodu.Text
            End If

            If FStokWİn.İşlem.Text = "AFIS" Then
                CariKodu.Text = AFisEkle.BCariKodu.Text
            End If
            ' The folder number is computed the same way as in the existence check above, so both
            ' point at the same file.
            Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=.\MIBELIO" & Giris.e5.Text - 1 & "\DATA.mdb")
            Dim tablodoldur As New OleDbDataAdapter("select (Tarih),(Açıklama),(Giren),(Çıkan),(borç),(alacak),İşlemTipi from FIS_Stok where StokKodu = ? ORDER BY Tarih", baglanti)
            tablodoldur.SelectCommand.Parameters.AddWithValue("?", StokKodu.Text)
            baglanti.Open()
            Dim tablo As New DataTable

            tablodoldur.Fill(tablo)
            dgstokfis.DataSource = tablo
            baglanti.Close()
        Else
            ' Unchecking repeats the load-time steps exactly, restoring the unfiltered
            ' current-year view even if AYIKLA had filtered it by account.
            Geçenyıl.Text = Giris.e5.Text - 1 & "-Yılı"
            If SfaturaEkle.HStokKodu.Text = "" Then
            Else
                StokKodu.Text = SfaturaEkle.HStokKodu.Text
            End If
            If FStokWİn.İşlem.Text = "SFATURA" Then
                CariKodu.Text = SfaturaEkle.BCariKodu.Text
            End If

            If FStokWİn.İşlem.Text = "AFATURA" Then
                CariKodu.Text = afaturaEkle.BCariKodu.Text
            End If

            If FStokWİn.İşlem.Text = "SFIS" Then
                CariKodu.Text = SFisEkle.BCariKodu.Text
            End If

            If FStokWİn.İşlem.Text = "AFIS" Then
                CariKodu.Text = AFisEkle.BCariKodu.Text
            End If
            Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
            Dim tablodoldur As New OleDbDataAdapter("select (Tarih),(Açıklama),(Giren),(Çıkan),(borç),(alacak),İşlemTipi from FIS_Stok where StokKodu = ? ORDER BY Tarih", baglanti)
            tablodoldur.SelectCommand.Parameters.AddWithValue("?", StokKodu.Text)

            baglanti.Open()
            Dim tablo As New DataTable

            tablodoldur.Fill(tablo)
            dgstokfis.DataSource = tablo
            baglanti.Close()
        End If
    End Sub

End Class
