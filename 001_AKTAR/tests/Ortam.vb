' Test helper: runs each test on one UI thread (the program's default form instances live per
' thread), makes a fresh DATA.mdb/CONFIG.mdb from the shipped schema and closes message boxes,
' recording their text.
Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Ortam
    Private uiThread As Thread
    Private kontrol As Form
    Private WithEvents kapatici As Timer
    Public ReadOnly Mesajlar As New List(Of String)
    Public Cevap As DialogResult = DialogResult.Yes

    Private Sub Baslat()
        If kontrol IsNot Nothing Then Return
        Dim hazir As New ManualResetEvent(False)
        uiThread = New Thread(Sub()
                                  kontrol = New Form()
                                  Dim h = kontrol.Handle
                                  kapatici = New Timer() With {.Interval = 50}
                                  kapatici.Start()
                                  hazir.Set()
                                  Application.Run()
                              End Sub)
        uiThread.IsBackground = True
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.Start()
        hazir.WaitOne()
    End Sub

    ''' Runs a test body on the UI thread, in the program's folder, on a fresh database.
    Public Sub Calis(govde As Action)
        Baslat()
        Dim hata As Exception = Nothing
        kontrol.Invoke(New Action(Sub()
                                      Try
                                          YeniVeritabani()
                                          Mesajlar.Clear()
                                          Cevap = DialogResult.Yes
                                          govde()
                                      Catch ex As Exception
                                          hata = ex
                                      Finally
                                          For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                              If f IsNot kontrol Then f.Dispose()
                                          Next
                                      End Try
                                  End Sub))
        If hata IsNot Nothing Then Throw New Exception(hata.Message, hata)
    End Sub

    Public ReadOnly Property Klasor As String
        Get
            Return Path.GetDirectoryName(GetType(AKTAR.Giris).Assembly.Location)
        End Get
    End Property

    Private Sub YeniVeritabani()
        Directory.SetCurrentDirectory(Klasor)
        For Each ad In {"DATA", "CONFIG"}
            Dim db = Path.Combine(Klasor, ad & ".mdb")
            If File.Exists(db) Then File.Delete(db)
            Dim p = Process.Start(New ProcessStartInfo("sqlite3", db) With {.RedirectStandardInput = True, .UseShellExecute = False})
            p.StandardInput.Write(File.ReadAllText(Path.Combine(Klasor, ad & ".sql")))
            p.StandardInput.Close()
            p.WaitForExit()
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
