' Test helper: runs each test on one UI thread (the program's default form instances live per
' thread), makes a fresh DATA.mdb/CONFIG.mdb from the shipped schema, closes message boxes
' (recording their text) and hands each modal form the program opens to the test.
Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Ortam
    Private kontrol As Form
    Private kultur As Globalization.CultureInfo
    Private WithEvents kapatici As System.Windows.Forms.Timer
    Public ReadOnly Mesajlar As New List(Of String)
    ''' The answer given to message boxes (Yes/No questions included).
    Public Cevap As DialogResult = DialogResult.Yes
    ''' What a test does with each modal form (other than a message box) that the program opens;
    ''' without it the form is closed.
    Public Diyalog As Action(Of Form)
    Private ReadOnly gorulen As New HashSet(Of Form)

    Private Sub Baslat()
        If kontrol IsNot Nothing Then Return
        ' The regional settings the program asks for, as the start sets them (stubs/Bolgesel).
        kultur = CType(Thread.CurrentThread.CurrentCulture.Clone(), Globalization.CultureInfo)
        kultur.DateTimeFormat.ShortDatePattern = "dd.MM.yyyy"
        Dim hazir As New ManualResetEvent(False)
        Dim ui As New Thread(Sub()
                                 kontrol = New Form()
                                 Dim h = kontrol.Handle
                                 kapatici = New System.Windows.Forms.Timer() With {.Interval = 50}
                                 kapatici.Start()
                                 hazir.Set()
                                 Application.Run()
                             End Sub)
        ui.IsBackground = True
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        hazir.WaitOne()
    End Sub

    ''' Runs a test body on the UI thread, in the program's folder, on a fresh database.
    Public Sub Calis(govde As Action)
        Baslat()
        Dim hata As Exception = Nothing
        Dim bitti As New ManualResetEvent(False)
        kontrol.BeginInvoke(New Action(Sub()
                                           Try
                                               Thread.CurrentThread.CurrentCulture = kultur
                                               YeniVeritabani()
                                               Mesajlar.Clear()
                                               gorulen.Clear()
                                               Cevap = DialogResult.Yes
                                               Diyalog = Nothing
                                               govde()
                                           Catch ex As Exception
                                               hata = ex
                                           Finally
                                               Diyalog = Nothing
                                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                                   If f IsNot kontrol Then f.Dispose()
                                               Next
                                               bitti.Set()
                                           End Try
                                       End Sub))
        If Not bitti.WaitOne(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("test did not finish")
        If hata IsNot Nothing Then Throw New Exception(hata.ToString(), hata)
    End Sub

    Public ReadOnly Property Klasor As String
        Get
            Return Path.GetDirectoryName(GetType(AKTAR.Giris).Assembly.Location)
        End Get
    End Property

    Private Sub YeniVeritabani()
        Directory.SetCurrentDirectory(Klasor)
        For Each ad In {"DATA", "CONFIG"}
            If File.Exists(ad & ".mdb") Then File.Delete(ad & ".mdb")
            Process.Start(New ProcessStartInfo("sqlite3", ad & ".mdb "".read " & ad & ".sql""") With {.UseShellExecute = False}).WaitForExit()
        Next
    End Sub

    ''' Lets the UI thread run its pending events (timers, paints) for a moment.
    Public Sub Bekle(Optional ms As Integer = 100)
        Dim sw = Stopwatch.StartNew()
        While sw.ElapsedMilliseconds < ms
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    Private Sub kapatici_Tick(sender As Object, e As EventArgs) Handles kapatici.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim metin = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Mesajlar.Add(If(metin Is Nothing, f.Text, CStr(metin.GetValue(f))))
                f.DialogResult = Cevap
                f.Close()
            ElseIf f.Visible AndAlso f.Modal AndAlso gorulen.Add(f) Then
                ' Posted, so that the timer can go on ticking inside the modal loops it opens.
                Dim d = Diyalog
                If d Is Nothing Then f.Close() Else f.BeginInvoke(New Action(Sub() d(f)))
            End If
        Next
    End Sub

    ''' Reads DATA.mdb straight through SQLite (plain SQLite SQL, ? parameters).
    Public Function Sorgu(sql As String, ParamArray degerler() As Object) As DataTable
        Using baglanti As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(Klasor, "DATA.mdb"))
            Dim komut As New Mono.Data.Sqlite.SqliteCommand(sql, baglanti)
            For Each d In degerler
                komut.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter() With {.Value = d})
            Next
            Dim dt As New DataTable()
            Dim da As New Mono.Data.Sqlite.SqliteDataAdapter(komut)
            da.Fill(dt)
            Return dt
        End Using
    End Function
End Module
