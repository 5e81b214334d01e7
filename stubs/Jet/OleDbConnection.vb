' Stands in for System.Data.OleDb.OleDbConnection with the Jet provider (Microsoft.Jet.OLEDB.4.0),
' handing the database to SQLite (Mono.Data.Sqlite): "Data Source" names an SQLite file (DATA.mdb,
' CONFIG.mdb), relative to the working directory as Jet's is.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits DbConnection

        Private _connectionString As String = ""
        Private _state As ConnectionState = ConnectionState.Closed
        Friend Sqlite As SqliteConnection
        Friend Schema As JetSchema
        Friend Pending As OleDbTransaction

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetLike))
            SqliteFunction.RegisterFunction(GetType(JetNoCase))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            _connectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = value
            End Set
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                ' Quoted values or values holding = are not parsed, unlike the real connection
                ' string rules.
                For Each part In _connectionString.Split(";"c)
                    Dim kv = part.Split("="c)
                    If kv.Length = 2 AndAlso String.Equals(kv(0).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then Return kv(1).Trim()
                Next
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' Fixed here even while closed, where the real property throws
                ' InvalidOperationException.
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return _state
            End Get
        End Property

        Public Overrides Sub Open()
            If _state = ConnectionState.Open Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            ' The file's name as Jet finds it on Windows: backslashes, any case.
            Dim path = IO.Path.GetFullPath(DataSource.Replace("\"c, IO.Path.DirectorySeparatorChar))
            Dim dir = IO.Path.GetDirectoryName(path)
            Dim name = IO.Path.GetFileName(path)
            If IO.Directory.Exists(dir) Then
                Dim files = IO.Directory.GetFiles(dir).Select(Function(f) IO.Path.GetFileName(f)).ToList()
                path = IO.Path.Combine(dir, If(files.Find(Function(f) f = name), If(files.Find(Function(f) String.Equals(f, name, StringComparison.OrdinalIgnoreCase)), name)))
            End If
            ' Real Jet reports a missing file as an OleDbException; this stub throws
            ' FileNotFoundException.
            If Not IO.File.Exists(path) Then Throw New IO.FileNotFoundException("Could not find file '" & path & "'.", path)
            Sqlite = New SqliteConnection("Data Source=" & path)
            Sqlite.Open()
            Schema = JetSchema.Load(Sqlite, path)
            _state = ConnectionState.Open
        End Sub

        Public Overrides Sub Close()
            If Pending IsNot Nothing Then Pending.Rollback()
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
            _state = ConnectionState.Closed
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            If _state <> ConnectionState.Open Then Throw New InvalidOperationException("BeginTransaction requires an open and available Connection.")
            ' A second call replaces the pending transaction, where the real class throws since it
            ' allows no parallel transactions; the isolation level is ignored.
            Pending = New OleDbTransaction(Me)
            Return Pending
        End Function

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return CType(BeginDbTransaction(IsolationLevel.Unspecified), OleDbTransaction)
        End Function

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub
    End Class

End Namespace
