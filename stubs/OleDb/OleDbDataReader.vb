' Stand-in for System.Data.OleDb.OleDbDataReader (Mono does not implement OleDb): holds the rows a
' SQLite query returned (read at once, so any number of readers and writes may be open on one
' connection); columns are found by name without regard to case.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataReader
        Inherits DbDataReader

        Private Names() As String
        Private Types() As Type
        Private Rows As New List(Of Object())
        Private Row As Integer = -1
        Private Affected As Integer
        Private Closed As Boolean

        Friend Sub New(ByVal r As SqliteDataReader)
            ReDim Names(r.FieldCount - 1), Types(r.FieldCount - 1)
            For i As Integer = 0 To r.FieldCount - 1
                Names(i) = r.GetName(i)
                Types(i) = r.GetFieldType(i)
            Next
            Do While r.Read
                Dim v(r.FieldCount - 1) As Object
                r.GetValues(v)
                Rows.Add(v)
            Loop
            Affected = r.RecordsAffected
        End Sub

        Public Overrides Function Read() As Boolean
            ' After Close this returns False, where OleDbDataReader throws
            ' InvalidOperationException.
            If Closed OrElse Row >= Rows.Count - 1 Then Row = Rows.Count : Return False
            Row += 1
            Return True
        End Function

        ''' <summary>
        ''' Only the first result set is kept, where OleDbDataReader moves on to a batch's later
        ''' ones.
        ''' </summary>
        Public Overrides Function NextResult() As Boolean
            Return False
        End Function

        ''' <summary>
        ''' Only sets the flag, and CommandBehavior.CloseConnection does not close the connection
        ''' here, unlike OleDbDataReader.
        ''' </summary>
        Public Overrides Sub Close()
            Closed = True
        End Sub

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return Closed
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return Rows.Count > 0
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return Affected
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return Names.Length
            End Get
        End Property

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return Names(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            For i As Integer = 0 To Names.Length - 1
                If String.Equals(Names(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Throw New IndexOutOfRangeException(name)
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return Types(ordinal)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            ' Returns a .NET type name such as Int64, where OleDbDataReader returns the provider's
            ' type name.
            Return Types(ordinal).Name
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            If Row < 0 OrElse Row >= Rows.Count Then Throw New InvalidOperationException("No data exists for the row/column.")
            Return Rows(Row)(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Dim n As Integer = Math.Min(values.Length, Names.Length)
            ' Before the first Read this throws ArgumentOutOfRangeException, not the
            ' InvalidOperationException that OleDbDataReader throws.
            Array.Copy(Rows(Row), values, n)
            Return n
        End Function

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return GetValue(ordinal) Is DBNull.Value
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return Convert.ToBoolean(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return Convert.ToByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return Convert.ToChar(GetValue(ordinal))
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return Convert.ToDateTime(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return Convert.ToSingle(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return DirectCast(GetValue(ordinal), Guid)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return Convert.ToInt16(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            ' Converts, so an Int64 comes back as Integer, where OleDbDataReader throws
            ' InvalidCastException unless the column already has that type.
            Return Convert.ToInt32(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return Convert.ToString(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Throw New NotSupportedException()
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Throw New NotSupportedException()
        End Function

        Public Overrides Function GetEnumerator() As Collections.IEnumerator
            Return New DbEnumerator(Me)
        End Function

        Public Overrides Function GetSchemaTable() As DataTable
            ' Has three columns only, where OleDbDataReader's schema table also gives size,
            ' nullability, key and more.
            Dim t As New DataTable("SchemaTable")
            t.Columns.Add("ColumnName", GetType(String))
            t.Columns.Add("ColumnOrdinal", GetType(Integer))
            t.Columns.Add("DataType", GetType(Type))
            For i As Integer = 0 To Names.Length - 1
                t.Rows.Add(Names(i), i, Types(i))
            Next
            Return t
        End Function

    End Class

End Namespace
