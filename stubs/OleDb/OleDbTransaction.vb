' Stand-in for System.Data.OleDb.OleDbTransaction (Mono does not implement OleDb): a SQLite
' transaction on the connection's file; the commands given it run inside it.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbTransaction
        Inherits DbTransaction

        Friend Sqlite As SqliteTransaction
        Private Con As OleDbConnection

        Friend Sub New(ByVal connection As OleDbConnection, ByVal isolationLevel As IsolationLevel)
            Con = connection
            Sqlite = connection.Sqlite.BeginTransaction(isolationLevel)
        End Sub

        Public Overrides Sub Commit()
            Sqlite.Commit()
        End Sub

        Public Overrides Sub Rollback()
            Sqlite.Rollback()
        End Sub

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return Con
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return Sqlite.IsolationLevel
            End Get
        End Property

    End Class

End Namespace
