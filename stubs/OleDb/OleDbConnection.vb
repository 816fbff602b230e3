' Stand-in for System.Data.OleDb.OleDbConnection (Mono does not implement OleDb): the connection
' string names a SQLite file ("Data Source=FILE", relative to the program's folder) that Mono.Data.Sqlite
' opens; a missing file is created from the schema shipped in the program's DB folder (DB\*.sql).
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits DbConnection

        Friend Sqlite As SqliteConnection
        Private ConStr As String

        Public Sub New(ByVal connectionString As String)
            ConStr = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return ConStr
            End Get
            Set(ByVal value As String)
                ConStr = value
            End Set
        End Property

        ''' <summary>The SQLite file's full path.</summary>
        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim b As New DbConnectionStringBuilder With {.ConnectionString = ConStr}
                ' Returns the full path under the program's folder, where OleDbConnection returns
                ' the Data Source as written.
                Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, CStr(b("Data Source")))
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return Path.GetFileNameWithoutExtension(DataSource)
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' Answers even while closed, where OleDbConnection throws
                ' InvalidOperationException.
                Return SqliteConnection.SQLiteVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(Sqlite Is Nothing, ConnectionState.Closed, Sqlite.State)
            End Get
        End Property

        Public Overrides Sub Open()
            ' Opening an open connection does not throw here, unlike OleDbConnection, which throws
            ' InvalidOperationException.
            Dim file As String = DataSource
            Dim create As Boolean = Not IO.File.Exists(file)
            Sqlite = New SqliteConnection("Data Source=" & file)
            Sqlite.Open()
            If Not create Then Return
            Try
                Using tr As SqliteTransaction = Sqlite.BeginTransaction(), cmd As New SqliteCommand(Sqlite)
                    For Each sql As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DB"), "*.sql")
                        cmd.CommandText = IO.File.ReadAllText(sql)
                        cmd.ExecuteNonQuery()
                    Next
                    tr.Commit()
                End Using
            Catch
                ' No half-made file is left behind to be taken for a database next time.
                Close()
                IO.File.Delete(file)
                Throw
            End Try
        End Sub

        Public Overrides Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
            Sqlite = Nothing
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            ' Always throws, whereas OleDbConnection changes the current database.
            Throw New NotSupportedException("One SQLite file is one database.")
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Return New OleDbTransaction(Me, isolationLevel)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

    End Class

End Namespace
