' Stand-in for System.Data.OleDb.OleDbCommand (Mono does not implement OleDb): runs the program's
' T-SQL on SQLite through Mono.Data.Sqlite. Rewrite turns the few T-SQL forms SQLite reads otherwise
' into SQLite's; "?" parameters bind by position whatever names they were added with.
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Inherits DbCommand

        Private Cmd As New SqliteCommand
        ' The parameters as added; they bind by position, without their names, when the command runs.
        Private Params As New OleDbParameterCollection
        Private Con As OleDbConnection
        Private Text As String
        Private Trans As OleDbTransaction

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Text = cmdText
            Con = connection
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection, ByVal transaction As OleDbTransaction)
            Me.New(cmdText, connection)
            Trans = transaction
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        Public Shadows Property Connection As OleDbConnection
            Get
                Return Con
            End Get
            Set(ByVal value As OleDbConnection)
                Con = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return Con
            End Get
            Set(ByVal value As DbConnection)
                Con = value
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return Params
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return Cmd.Parameters
            End Get
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return Trans
            End Get
            Set(ByVal value As DbTransaction)
                Trans = value
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer
            Get
                Return Cmd.CommandTimeout
            End Get
            Set(ByVal value As Integer)
                Cmd.CommandTimeout = value
            End Set
        End Property

        Public Overrides Property CommandType As CommandType
            Get
                Return CommandType.Text
            End Get
            Set(ByVal value As CommandType)
                If value <> CommandType.Text Then Throw New NotSupportedException("Only CommandType.Text.")
            End Set
        End Property

        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource

        ''' <summary>Makes the SQLite command ready: open connection, rewritten text, positional parameters.</summary>
        Private Function Ready() As SqliteCommand
            If Con Is Nothing OrElse Con.State <> ConnectionState.Open Then Throw New InvalidOperationException("The connection is not open.")
            Cmd.Connection = Con.Sqlite
            Cmd.Transaction = If(Trans Is Nothing, Nothing, Trans.Sqlite)
            Cmd.CommandText = Rewrite(Text)
            Cmd.Parameters.Clear()
            For Each p As OleDbParameter In Params
                Cmd.Parameters.Add(New SqliteParameter() With {.Value = p.Value})
            Next
            Return Cmd
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Return Ready().ExecuteNonQuery()
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Return Ready().ExecuteScalar()
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteDbDataReader(CommandBehavior.Default)
        End Function

        ''' <summary>The rows are read at once, so readers left open never hold SQLite statements.</summary>
        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Using r As SqliteDataReader = Ready().ExecuteReader()
                Return New OleDbDataReader(r)
            End Using
        End Function

        Public Overrides Sub Prepare()
        End Sub

        Public Overrides Sub Cancel()
            Cmd.Cancel()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return Cmd.CreateParameter()
        End Function

        ''' <summary>
        ''' The T-SQL forms SQLite reads otherwise, rewritten outside string literals: TOP n (also in
        ''' sub-selects) to LIMIT n, the [db].[dbo]. / [dbo]. / dbo. prefixes, dbo.sysobjects with
        ''' OBJECT_ID, ON [PRIMARY], + joining strings to ||, DELETE without FROM, a number run into
        ''' a keyword, and the table function f_SALE_LIST(from, to) to its view.
        ''' </summary>
        Friend Shared Function Rewrite(ByVal sql As String) As String
            Const I As RegexOptions = RegexOptions.IgnoreCase
            ' Each literal is kept aside as Chr(1) index Chr(2) while the rules run.
            Dim lits As New List(Of String)
            Dim s As String = Regex.Replace(sql, "'(?:[^']|'')*'", Function(m)
                                                                       lits.Add(m.Value)
                                                                       Return ChrW(1) & (lits.Count - 1) & ChrW(2)
                                                                   End Function)
            s = Regex.Replace(s, "\bdbo\.sysobjects\b", "sqlite_master", I)
            s = Regex.Replace(s, "\bid\s*=\s*OBJECT_ID\s*\(", "name = (", I)
            s = Regex.Replace(s, "(\[\w+\]\.)?\[dbo\]\.|\bdbo\.", "", I)
            s = Regex.Replace(s, "\)\s*ON\s+\[PRIMARY\]", ")", I)
            s = Regex.Replace(s, "^\s*DELETE\s+(?!FROM\b)", "DELETE FROM ", I)
            s = Regex.Replace(s, "(?<![\w.])(\d+(?:\.\d+)?(?:E[-+]?\d+)?)(AND|OR|ORDER|GROUP|WHERE)\b", "$1 $2", I)
            s = Regex.Replace(s, "(?<=[\x02?]\s*)\+|\+(?=\s*[\x01?])", "||")
            s = Regex.Replace(s, "\bEST_NO\s*\+\s*EST_REV_NO\b", "EST_NO || EST_REV_NO", I)
            s = Regex.Replace(s, "\bf_SALE_LIST\s*\(\s*(\x01\d+\x02)\s*,\s*(\x01\d+\x02)\s*\)", "(SELECT * FROM f_SALE_LIST WHERE substr(일자, 1, 8) BETWEEN $1 AND $2)", I)
            ' TOP n: LIMIT n goes where the select ends, before the parenthesis that closes it or at the end.
            Dim t As Match = Regex.Match(s, "\bTOP\s+(\d+)\s+", I)
            Do While t.Success
                Dim depth As Integer = 0, e As Integer = t.Index + t.Length
                Do While e < s.Length
                    If s(e) = "("c Then depth += 1
                    If s(e) = ")"c Then depth -= 1
                    If depth < 0 Then Exit Do
                    e += 1
                Loop
                Do While e > t.Index AndAlso (Char.IsWhiteSpace(s(e - 1)) OrElse s(e - 1) = ";"c)
                    e -= 1
                Loop
                s = s.Substring(0, t.Index) & s.Substring(t.Index + t.Length, e - t.Index - t.Length) & " LIMIT " & t.Groups(1).Value & s.Substring(e)
                t = Regex.Match(s, "\bTOP\s+(\d+)\s+", I)
            Loop
            Return Regex.Replace(s, "\x01(\d+)\x02", Function(m) lits(CInt(m.Groups(1).Value)))
        End Function

    End Class

    ''' <summary>The parameters of a command in the order they were added (names may repeat).</summary>
    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            Add(p)
            Return p
        End Function

    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object
    End Class

End Namespace
