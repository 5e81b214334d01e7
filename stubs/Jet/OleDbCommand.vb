' Stands in for System.Data.OleDb.OleDbCommand with the Jet provider, handing the statement to SQLite
' (Mono.Data.Sqlite) after JetSql has turned its Access SQL into SQLite SQL; the ? parameters are
' bound by position, as Jet binds them (their names are ignored).
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Inherits DbCommand

        Private _connection As OleDbConnection
        Private ReadOnly _parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            _connection = connection
        End Sub

        Public Overrides Property CommandText As String
        ''' <summary>
        ''' The real provider defaults CommandTimeout to 30 seconds; here it starts at 0 and is
        ''' never passed on to SQLite.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As DbConnection)
                _connection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides Property DbTransaction As DbTransaction

        ''' <summary>
        ''' Does nothing here, while the real Cancel tries to stop a running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using c = ToSqlite("ExecuteNonQuery")
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Dim t = ReadTable("ExecuteScalar")
            If t.Rows.Count = 0 OrElse t.Columns.Count = 0 Then Return Nothing
            Return t.Rows(0)(0)
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Dim t = ReadTable("ExecuteReader")
            ' With CloseConnection the connection is closed at once, after all rows are read into
            ' the table, not when the reader is closed as in the real class.
            If (behavior And CommandBehavior.CloseConnection) <> 0 Then _connection.Close()
            Return New DataTableReader(t)
        End Function

        Private Function ReadTable(ByVal method As String) As DataTable
            Using c = ToSqlite(method), r = c.ExecuteReader()
                Return JetSql.ReadTable(r)
            End Using
        End Function

        Private Function ToSqlite(ByVal method As String) As SqliteCommand
            If _connection Is Nothing OrElse _connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException(method & " requires an open and available Connection. The connection's current state is closed.")
            End If
            If _connection.Pending IsNot Nothing AndAlso DbTransaction IsNot _connection.Pending Then
                Throw New InvalidOperationException(method & " requires the command to have a transaction when the connection assigned to the command is in a pending local transaction.")
            End If
            Dim st = JetSql.Translate(CommandText, _connection.Schema)
            ' Real Jet raises this message as an OleDbException.
            If _parameters.Count < st.Targets.Count Then Throw New InvalidOperationException("No value given for one or more required parameters.")
            Dim c As New SqliteCommand(st.Text, _connection.Sqlite)
            If _connection.Pending IsNot Nothing Then c.Transaction = _connection.Pending.Sqlite
            For i = 0 To st.Targets.Count - 1
                c.Parameters.Add(New SqliteParameter("@p" & (i + 1), JetSql.ToStore(_parameters(i).Value, st.Targets(i))))
            Next
            Return c
        End Function
    End Class

End Namespace
