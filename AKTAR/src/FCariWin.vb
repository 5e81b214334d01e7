' Lets the user pick a record from the CARI table in DATA.mdb and hands its fields to whichever
' form asked for the pick. On load the grid dgcari lists every record sorted by İsim1, and typing
' in BulText re-queries with a prefix match on that name. A double-click reloads the full row by
' its code and copies chosen columns into the form named by the İşlem text, which must be set
' before this form is used. Ekle opens CariEkle prefilled with a starting code. Each handler opens
' and closes its own connection, so no state is shared between them except the grid's contents.
Imports System.Data.OleDb
Imports GenCode128
Imports Microsoft.VisualBasic

Public Class FCariWin
    ''' <summary>
    ''' Fills the grid with the short column set (code, names, tax fields, district, province) that
    ''' the double-click handler relies on for column 0.
    ''' </summary>
    Private Sub FCariWin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Baglan As OleDbConnection
        ' The data source is a relative path, so Jet looks for DATA.mdb from the process's current
        ' directory.
        Baglan = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim dasbisi As New OleDbDataAdapter("select CariKodu,İsim1,İsim2,VergiDairesi,VergiNumarası,İlçe,İl from CARI ORDER BY İsim1", Baglan)
        Baglan.Open()
        Dim caribilgi As New DataTable
        dasbisi.Fill(caribilgi)
        dgcari.DataSource = caribilgi
        Baglan.Close()
        ' Clearing BulText fires TextChanged only if it held text, and that reload uses the
        ' pattern "%" (all rows), so the grid ends up unfiltered either way. Focus ends on BulText
        ' so typing filters at once.
        dgcari.Select()
        BulText.Text = ""
        BulText.Select()
    End Sub

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Has no body, so a single click only moves the grid selection.
    ''' </summary>
    Private Sub dgcari_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgcari.CellMouseClick
    End Sub

    ''' <summary>
    ''' Reloads the clicked record in full and copies its fields into the form that İşlem names,
    ''' then closes this picker.
    ''' </summary>
    Private Sub dgcari_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgcari.CellMouseDoubleClick
        Dim strokey As String
        ' Clicks on the column header row arrive with RowIndex -1 and are ignored.
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        ' Column 0 is CariKodu because the grid's columns follow the SELECT order used in Load and
        ' TextChanged.
        strokey = dgcari.Item(0, e.RowIndex).Value
        Dim Baglan As OleDbConnection
        Baglan = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        ' With select *, the ItemArray indexes below follow CARI's physical column order. Adding
        ' or reordering columns in the table shifts every index used in this method.
        Dim dasbisi As New OleDbDataAdapter("select * from CARI where CariKodu=?", Baglan)
        ' OleDb binds the ? placeholder by position, so the parameter name here has no effect.
        dasbisi.SelectCommand.Parameters.AddWithValue("@CariKodu", strokey)
        Baglan.Open()
        Dim caribilgi As New DataTable
        dasbisi.Fill(caribilgi)
        Baglan.Close()
        ' İşlem is compared exactly and case-sensitively. The branches test distinct values, so at
        ' most one runs. Any other value copies nothing, but the form still closes.
        If İşlem.Text = "SFATURA" Then
            ' Rows(0) is the record whose code matches the clicked row.
            SfaturaEkle.BCariKodu.Text = (caribilgi.Rows(0).ItemArray(0).ToString)
            SfaturaEkle.BÜnvan1.Text = (caribilgi.Rows(0).ItemArray(1).ToString)
            SfaturaEkle.Bünvan2.Text = (caribilgi.Rows(0).ItemArray(2).ToString)
            SfaturaEkle.BAdres1.Text = (caribilgi.Rows(0).ItemArray(3).ToString)
            SfaturaEkle.BAdres2.Text = (caribilgi.Rows(0).ItemArray(4).ToString)
            SfaturaEkle.Bİlçe.Text = (caribilgi.Rows(0).ItemArray(6).ToString)
            SfaturaEkle.Bİl.Text = (caribilgi.Rows(0).ItemArray(7).ToString)
            SfaturaEkle.BVergiDairesi.Text = (caribilgi.Rows(0).ItemArray(10).ToString)
            SfaturaEkle.BVergiNumarası.Text = (caribilgi.Rows(0).ItemArray(11).ToString)
            SfaturaEkle.BUygulanacakFiyat.Text = (caribilgi.Rows(0).ItemArray(12).ToString)
            SfaturaEkle.BVadeGün.Text = (caribilgi.Rows(0).ItemArray(16).ToString)
            SfaturaEkle.BSabitİsk.Text = (caribilgi.Rows(0).ItemArray(15).ToString)
            ' An empty column 16 becomes "0" (the integer 0 converts implicitly to text), so the
            ' target form gets a number rather than a blank.
            If caribilgi.Rows(0).ItemArray(16).ToString = "" Then
                SfaturaEkle.BVadeGün.Text = 0
            End If
            ' Column 15 gets the same treatment; only this SFATURA branch fills BSabitİsk.
            If caribilgi.Rows(0).ItemArray(15).ToString = "" Then
                SfaturaEkle.BSabitİsk.Text = 0
            End If

        End If
        If İşlem.Text = "SFIS" Then
            SFisEkle.BCariKodu.Text = (caribilgi.Rows(0).ItemArray(0).ToString)
            SFisEkle.BÜnvan1.Text = (caribilgi.Rows(0).ItemArray(1).ToString)
            SFisEkle.Bünvan2.Text = (caribilgi.Rows(0).ItemArray(2).ToString)
            SFisEkle.BAdres1.Text = (caribilgi.Rows(0).ItemArray(3).ToString)
            SFisEkle.BAdres2.Text = (caribilgi.Rows(0).ItemArray(4).ToString)
            SFisEkle.Bİlçe.Text = (caribilgi.Rows(0).ItemArray(6).ToString)
            SFisEkle.Bİl.Text = (caribilgi.Rows(0).ItemArray(7).ToString)
            SFisEkle.BVergiDairesi.Text = (caribilgi.Rows(0).ItemArray(10).ToString)
            SFisEkle.BVergiNumarası.Text = (caribilgi.Rows(0).ItemArray(11).ToString)
            SFisEkle.BUygulanacakFiyat.Text = (caribilgi.Rows(0).ItemArray(12).ToString)
            SFisEkle.BVadeGün.Text = (caribilgi.Rows(0).ItemArray(16).ToString)
            If caribilgi.Rows(0).ItemArray(16).ToString = "" Then
                SFisEkle.BVadeGün.Text = 0
            End If
        End If
        If İşlem.Text = "AFIS" Then
            AFisEkle.BCariKodu.Text = (caribilgi.Rows(0).ItemArray(0).ToString)
            AFisEkle.BÜnvan1.Text = (caribilgi.Rows(0).ItemArray(1).ToString)
            AFisEkle.Bünvan2.Text = (caribilgi.Rows(0).ItemArray(2).ToString)
            AFisEkle.BAdres1.Text = (caribilgi.Rows(0).ItemArray(3).ToString)
            AFisEkle.BAdres2.Text = (caribilgi.Rows(0).ItemArray(4).ToString)
            AFisEkle.Bİlçe.Text = (caribilgi.Rows(0).ItemArray(6).ToString)
            AFisEkle.Bİl.Text = (caribilgi.Rows(0).ItemArray(7).ToString)
            AFisEkle.BVergiDairesi.Text = (caribilgi.Rows(0).ItemArray(10).ToString)
            AFisEkle.BVergiNumarası.Text = (caribilgi.Rows(0).ItemArray(11).ToString)
            AFisEkle.BUygulanacakFiyat.Text = (caribilgi.Rows(0).ItemArray(12).ToString)
            AFisEkle.BVadeGün.Text = (caribilgi.Rows(0).ItemArray(16).ToString)
            If caribilgi.Rows(0).ItemArray(16).ToString = "" Then
                AFisEkle.BVadeGün.Text = 0
            End If
        End If
        ' BSFATURA receives only the code, the two name columns and column 12.
        If İşlem.Text = "BSFATURA" Then
            BSfaturaEkle.BCariKodu.Text = (caribilgi.Rows(0).ItemArray(0).ToString)
            BSfaturaEkle.BÜnvan1.Text = (caribilgi.Rows(0).ItemArray(1).ToString)
            BSfaturaEkle.Bünvan2.Text = (caribilgi.Rows(0).ItemArray(2).ToString)
            BSfaturaEkle.BUygulanacakFiyat.Text = (caribilgi.Rows(0).ItemArray(12).ToString)
        End If
        If İşlem.Text = "SIRSALIYE" Then
            SİrsaliyeEkle.BCariKodu.Text = (caribilgi.Rows(0).ItemArray(0).ToString)
            SİrsaliyeEkle.BÜnvan1.Text = (caribilgi.Rows(0).ItemArray(1).ToString)
            SİrsaliyeEkle.Bünvan2.Text = (caribilgi.Rows(0).ItemArray(2).ToString)
            SİrsaliyeEkle.BAdres1.Text = (caribilgi.Rows(0).ItemArray(3).ToString)
            SİrsaliyeEkle.BAdres2.Text = (caribilgi.Rows(0).ItemArray(4).ToString)
            SİrsaliyeEkle.Bİlçe.Text = (caribilgi.Rows(0).ItemArray(6).ToString)
            SİrsaliyeEkle.Bİl.Text = (caribilgi.Rows(0).ItemArray(7).ToString)
            SİrsaliyeEkle.BVergiDairesi.Text = (caribilgi.Rows(0).ItemArray(10).ToString)
            SİrsaliyeEkle.BVergiNumarası.Text = (caribilgi.Rows(0).ItemArray(11).ToString)
            SİrsaliyeEkle.BUygulanacakFiyat.Text = (caribilgi.Rows(0).ItemArray(12).ToString)
            SİrsaliyeEkle.BVadeGün.Text = (caribilgi.Rows(0).ItemArray(16).ToString)
        End If
        ' SSIPARIS receives only the code.
        If İşlem.Text = "SSIPARIS" Then SSiparisEkle.BCariKodu.Text = (caribilgi.Rows(0).ItemArray(0).ToString)
        If İşlem.Text = "AFATURA" Then
            afaturaEkle.BCariKodu.Text = (caribilgi.Rows(0).ItemArray(0).ToString)
            afaturaEkle.BÜnvan1.Text = (caribilgi.Rows(0).ItemArray(1).ToString)
            afaturaEkle.Bünvan2.Text = (caribilgi.Rows(0).ItemArray(2).ToString)
            afaturaEkle.BAdres1.Text = (caribilgi.Rows(0).ItemArray(3).ToString)
            afaturaEkle.BAdres2.Text = (caribilgi.Rows(0).ItemArray(4).ToString)
            afaturaEkle.Bİlçe.Text = (caribilgi.Rows(0).ItemArray(6).ToString)
            afaturaEkle.Bİl.Text = (caribilgi.Rows(0).ItemArray(7).ToString)
            afaturaEkle.BVergiDairesi.Text = (caribilgi.Rows(0).ItemArray(10).ToString)
            afaturaEkle.BVergiNumarası.Text = (caribilgi.Rows(0).ItemArray(11).ToString)
            afaturaEkle.BUygulanacakFiyat.Text = (caribilgi.Rows(0).ItemArray(12).ToString)
            afaturaEkle.BVadeGün.Text = (caribilgi.Rows(0).ItemArray(16).ToString)
            If caribilgi.Rows(0).ItemArray(16).ToString = "" Then
                afaturaEkle.BVadeGün.Text = 0
            End If
        End If
        If İşlem.Text = "KAYITIS" Then
            KayıtIsIslem.CariKodu.Text = (caribilgi.Rows(0).ItemArray(0).ToString)
            KayıtIsIslem.Ünvan1.Text = (caribilgi.Rows(0).ItemArray(1).ToString)
            KayıtIsIslem.Ünvan2.Text = (caribilgi.Rows(0).ItemArray(2).ToString)
        End If

        ' The report targets take only the code, plus the name for Rapor5.
        If İşlem.Text = "Rapor3" Then
            rapor3.CariKodu.Text = (caribilgi.Rows(0).ItemArray(0).ToString)
        End If
        If İşlem.Text = "Rapor5" Then
            Rapor5.CariKodu.Text = (caribilgi.Rows(0).ItemArray(0).ToString)
            Rapor5.Cariİsmi.Text = (caribilgi.Rows(0).ItemArray(1).ToString)
        End If
        ' Rapor1Seç1 and Rapor1Seç2 fill two separate code boxes on Rapor1, so the caller sets
        ' İşlem to pick which box the chosen code lands in.
        If İşlem.Text = "Rapor1Seç1" Then
            Rapor1.CariKodu1.Text = (caribilgi.Rows(0).ItemArray(0).ToString)
        End If
        If İşlem.Text = "Rapor1Seç2" Then
            Rapor1.CariKodu2.Text = (caribilgi.Rows(0).ItemArray(0).ToString)
        End If
        Me.Close()

    End Sub

    ''' <summary>
    ''' Escape and Enter both close the picker without copying anything; only a double-click hands a
    ''' record over.
    ''' </summary>
    Private Sub dgcari_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgcari.KeyDown
        If e.KeyValue = Keys.Escape Then
            Me.Close()
        End If
        If e.KeyValue = Keys.Enter Then
            Me.Close()
        End If
        ' The B key moves focus to the filter box.
        If e.KeyValue = Keys.B Then
            BulText.Select()

        End If

    End Sub

    ''' <summary>
    ''' Enter in the filter box also closes the picker without copying a record.
    ''' </summary>
    Private Sub BulText_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BulText.KeyDown
        If e.KeyValue = Keys.Enter Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every keystroke, re-querying the database and rebinding the grid. For example,
    ''' typing "AK" sends the pattern "AK%", which lists names starting with AK; an empty box sends
    ''' "%", which lists all records.
    ''' </summary>
    Private Sub BulText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BulText.TextChanged
        Dim Baglan As OleDbConnection
        Baglan = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim dasbisi As New OleDbDataAdapter("select CariKodu,İsim1,İsim2,VergiDairesi,VergiNumarası,İlçe,İl from CARI WHERE isim1 like ? ORDER BY İsim1", Baglan)
        ' Through the Jet OLE DB provider, LIKE uses % as its wildcard, so only the text's start
        ' is matched.
        dasbisi.SelectCommand.Parameters.AddWithValue("@isim1", BulText.Text & "%")
        Baglan.Open()
        Dim caribilgi As New DataTable
        dasbisi.Fill(caribilgi)
        ' Replacing DataSource rebuilds the grid's rows, which resets the current selection.
        dgcari.DataSource = caribilgi
        Baglan.Close()
    End Sub

    ''' <summary>
    ''' Marks the row and cell being left as selected, keeping the highlight in the grid after focus
    ''' moves.
    ''' </summary>
    Private Sub dgcari_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgcari.CellLeave
        dgcari.Rows(e.RowIndex).Selected = True
        dgcari.Item(e.ColumnIndex, e.RowIndex).Selected = True
    End Sub

    ''' <summary>
    ''' Opens CariEkle as a modal dialog with blank fields, "ALICI-SATICI" in İlgili1, and a code
    ''' taken from the table.
    ''' </summary>
    Private Sub Ekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ekle.Click
        Dim Baglan As OleDbConnection
        Baglan = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim dasbisi As New OleDbDataAdapter("select max (carikodu) from CARI ", Baglan)
        Dim dasbisi2 As New OleDbDataAdapter("select * from CARI ", Baglan)
        ' The connection is opened once so both Fill calls share it instead of each opening and
        ' closing it.
        Baglan.Open()
        Dim caribilgi As New DataTable
        Dim caribilgi2 As New DataTable
        dasbisi.Fill(caribilgi)
        dasbisi2.Fill(caribilgi2)
        Baglan.Close()
        Dim carisayisi As Double
        ' The full row count decides whether the table is empty; the MAX query alone can't tell
        ' this from a null code.
        carisayisi = (caribilgi2.Rows.Count)
        If carisayisi = 0 Then
            CariEkle.İşlem.Text = ("SFatura")
            ' An empty table starts the codes at C0001.
            CariEkle.CariKodu.Text = ("C0001")
            CariEkle.İsim1.Text = ("")
            CariEkle.İsim2.Text = ("")
            CariEkle.Adres1.Text = ("")
            CariEkle.Adres2.Text = ("")
            CariEkle.İlçe.Text = ("")
            CariEkle.İl.Text = ("")
            CariEkle.PostaKodu.Text = ("")
            CariEkle.VergiDairesi.Text = ("")
            CariEkle.VergiNumarası.Text = ("")
            CariEkle.Telefon.Text = ("")
            CariEkle.Fax.Text = ("")
            CariEkle.Email.Text = ("")
            CariEkle.web.Text = ("")
            CariEkle.Gsm.Text = ("")
            CariEkle.İlgili1.Text = ("ALICI-SATICI")
            CariEkle.İlgili2.Text = ("")
            CariEkle.İlgili3.Text = ("")
            CariEkle.İlgili4.Text = ("")
            CariEkle.ShowDialog()
        Else
            CariEkle.İşlem.Text = ("SFatura")
            ' The dialog is given the highest existing code unchanged. For example, with codes
            ' C0001 to C0042, MAX compares them as text and returns C0042.
            CariEkle.CariKodu.Text = (caribilgi.Rows(0).ItemArray(0).ToString)
            CariEkle.İsim1.Text = ("")
            CariEkle.İsim2.Text = ("")
            CariEkle.Adres1.Text = ("")
            CariEkle.Adres2.Text = ("")
            CariEkle.İlçe.Text = ("")
            CariEkle.İl.Text = ("")
            CariEkle.PostaKodu.Text = ("")
            CariEkle.VergiDairesi.Text = ("")
            CariEkle.VergiNumarası.Text = ("")
            CariEkle.Telefon.Text = ("")
            CariEkle.Fax.Text = ("")
            CariEkle.Email.Text = ("")
            CariEkle.web.Text = ("")
            CariEkle.Gsm.Text = ("")
            CariEkle.İlgili1.Text = ("ALICI-SATICI")
            CariEkle.İlgili2.Text = ("")
            CariEkle.İlgili3.Text = ("")
            CariEkle.İlgili4.Text = ("")
            ' ShowDialog blocks until CariEkle closes, so this handler returns only after the
            ' dialog is dismissed.
            CariEkle.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Has no body, so clicks on cell content trigger nothing beyond the normal grid selection.
    ''' </summary>
    Private Sub dgcari_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgcari.CellContentClick

    End Sub
End Class
