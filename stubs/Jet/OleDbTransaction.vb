' Stands in for System.Data.OleDb.OleDbTransaction with the Jet provider: a transaction of the SQLite
' connection (Mono.Data.Sqlite). As with OleDb, a command on a connection that has a pending
' transaction must be given that transaction.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbTransaction
        Inherits DbTransaction

        Private ReadOnly _connection As OleDbConnection
        Friend Sqlite As SqliteTransaction

        Friend Sub New(ByVal connection As OleDbConnection)
            _connection = connection
            Sqlite = connection.Sqlite.BeginTransaction()
        End Sub

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return IsolationLevel.ReadCommitted
            End Get
        End Property

        Public Overrides Sub Commit()
            Sqlite.Commit()
            _connection.Pending = Nothing
        End Sub

        Public Overrides Sub Rollback()
            Sqlite.Rollback()
            _connection.Pending = Nothing
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso _connection.Pending Is Me Then Rollback()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
