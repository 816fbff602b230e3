' Opens and reuses OleDb connections kept in module-level variables, runs SELECT statements with
' one reconnect attempt, and reads typed values out of data readers, turning DBNull and
' non-numeric text into 0, False or "". INSERT_MAKE and UPDATE_MAKE build SQL text piece by piece
' into strings the caller holds. While TABLE_CREATE_MODE is on, each INSERT_MAKE call also records
' a column, so the expected order is _TABLE_CREATE_REC_INIT, then the INSERT_MAKE calls, then
' _TABLE_CREATE_REC_EXCUTE, which drops and recreates the table and resets that shared state.
' Other helpers paste tab-separated text into a DataGridView, copy values between grid cells and
' controls, and round to a number of decimal digits. The rest drive Excel through late-bound COM
' objects, using COMMON_ExcelApp and COMMON_mysheet whenever no application or sheet is passed.
Imports System.Data.OleDb

Module DataBase_Control
#Region "DATA SET FUNCTION"
    ''' <summary>
    ''' When True, every INSERT_MAKE call also appends a column definition to _TABLE_CREATE_REC.
    ''' _TABLE_CREATE_REC_INIT sets it, and a completed _TABLE_CREATE_REC_EXCUTE clears it again.
    ''' </summary>
    Public TABLE_CREATE_MODE As Boolean = False
    ''' <summary>
    ''' Holds only the "CREATE TABLE [dbo].[name](" prefix. _TABLE_CREATE_REC_EXCUTE appends the
    ''' column list and the closing ") ON [PRIMARY]".
    ''' </summary>
    Public TABLE_CREATE As String = ""
    ''' <summary>
    ''' After _TABLE_CREATE_REC_INIT this holds either a DROP TABLE statement or "" when the table
    ''' did not exist; "" makes _TABLE_CREATE_REC_EXCUTE skip the drop.
    ''' </summary>
    Public TABLE_DROP As String = ""

    ''' <summary>
    ''' Mapped to SQL types in _TABLE_CREATE_REC_EXCUTE: INT becomes [int], REAL becomes [real], and
    ''' NVARCHAR (the Else branch there) becomes [nvarchar](LENGTH).
    ''' </summary>
    Public Enum _TABLE_FLD_TYPE
        NVARCHAR = 0
        INT = 1
        REAL = 2
    End Enum

    ''' <summary>
    ''' One recorded column; LENGTH only matters for NVARCHAR columns, and the three key names
    ''' PROJECT_NO, REVISION_NO and EQUIP_NO ignore both type and length.
    ''' </summary>
    Public Structure _TABLE_CREATE_RECORD
        Public FIELD_NAME As String
        Public FIELD_TYPE As _TABLE_FLD_TYPE
        Public LENGTH As Integer
    End Structure

    ''' <summary>
    ''' Grows by one element per _TABLE_CREATE_REC_ADD call, in call order, and that order becomes
    ''' the column order of the CREATE TABLE statement; Nothing means no column has been recorded
    ''' yet.
    ''' </summary>
    Public _TABLE_CREATE_REC As _TABLE_CREATE_RECORD()

    ''' <summary>
    ''' Returns an open reader for SQL, or Nothing on failure. CNT counts attempts: callers pass 0
    ''' and the method passes 1 when it calls itself, which limits reconnecting to a single retry.
    ''' Without CON_ the shared connection from SQL_CON is used. The reader stays attached to its
    ''' connection, so the caller must close it.
    ''' </summary>
    Public Function SELECT_QUERY(ByVal SQL As String, Optional ByVal CNT As Integer = 0, Optional ByVal CON_ As OleDbConnection = Nothing) As OleDbDataReader
        ' A failure jumps to ERROR_PRC with Err set; a successful run also falls through that
        ' label with Err.Number = 0 and returns the reader.
        On Error GoTo ERROR_PRC
        Dim MODUL_NAME As String = "SELECT_QUERY"

        If CON_ Is Nothing Then
            CON_ = SQL_CON()
        End If


        Dim com As OleDbCommand = New OleDbCommand(SQL, CON_)
        Dim record As OleDbDataReader = com.ExecuteReader()
ERROR_PRC:
        If Err.Number <> 0 Then
            ' When SQL_CON returned Nothing, the command has no connection, ExecuteReader fails,
            ' and the method returns Nothing without any message.
            If com Is Nothing OrElse com.Connection Is Nothing Then
                Return Nothing
            End If
            ' First failure on a closed connection: the shared MY_CON is dropped so SQL_CON builds
            ' a fresh one on the retry. If the caller had passed MY_CON itself, CON_ is cleared
            ' too so the retry also goes through SQL_CON; any other caller connection is retried
            ' as it is.
            If (com.Connection.State() = ConnectionState.Closed) And CNT = 0 Then
                If CON_ Is MY_CON Then CON_ = Nothing
                MY_CON = Nothing
                Return SELECT_QUERY(SQL, 1, CON_)
            End If

            ' Second failure on a closed connection: a message naming the module is shown, Nothing
            ' is returned and MY_CON is dropped again. A failure on an open connection, such as a
            ' rejected statement, matches neither branch, and record is still Nothing because
            ' ExecuteReader never assigned it.
            If (com.Connection.State() = ConnectionState.Closed) And CNT = 1 Then
                Call MY_MSG_BOX("Error Modul Name" & vbNewLine & MODUL_NAME & vbNewLine & "DATA BASE연결이 원할치 않습니다." & vbNewLine & "프로그램을 종료하시고 인터넷 또는 DB서버를 확인하세요")

                record = Nothing
                MY_CON = Nothing
            End If
        End If

        Return record

    End Function

    ''' <summary>
    ''' Creates MY_CON lazily from the "SQL_CON" entry of the application's connection strings and
    ''' opens it when closed, so every caller shares the same connection object until something sets
    ''' MY_CON to Nothing. Any failure, such as a missing config entry or a failed Open, returns
    ''' Nothing. After a failed Open, MY_CON keeps the unopened object and the next call tries Open
    ''' again.
    ''' </summary>
    Public Function SQL_CON() As OleDbConnection
        On Error GoTo ERROR_PRC

        If MY_CON Is Nothing Then
            MY_CON = New OleDbConnection(Configuration.ConfigurationManager.ConnectionStrings("SQL_CON").ConnectionString)
        End If


        If MY_CON.State() = ConnectionState.Closed Then
            MY_CON.Open()
        End If
ERROR_PRC:
        If Err.Number <> 0 Then
            Return Nothing
        End If

        Return MY_CON

    End Function
    ''' <summary>
    ''' Returns the project connection. When USER_REC.USER_GUBUN equals _사용자구분.태일, the shared SQL
    ''' connection from SQL_CON is returned instead. Otherwise PJ_CON is built from the "PJ_CON"
    ''' connection string and opened.
    ''' </summary>
    Public Function PJ_Cconnection() As OleDbConnection
        On Error GoTo ERROR_PRC

        If USER_REC.USER_GUBUN = _사용자구분.태일 Then
            Return SQL_CON()
        End If

        If PJ_CON Is Nothing Then
            ' The data source comes from App.config (PJ_CON); a relative file name resolves against
            ' the program's folder.
            PJ_CON = New OleDbConnection(Configuration.ConfigurationManager.ConnectionStrings("PJ_CON").ConnectionString)
        ElseIf PJ_CON.State() = ConnectionState.Closed Then
            ' A closed PJ_CON is replaced by a new object built from the same connection string
            ' rather than reopened, and the new object is opened just below.
            PJ_CON = New OleDbConnection(Configuration.ConfigurationManager.ConnectionStrings("PJ_CON").ConnectionString)
        End If

        If PJ_CON.State() = ConnectionState.Closed Then
            PJ_CON.Open()
        End If
ERROR_PRC:
        ' If the file cannot be opened, it is tried once more through SQL_CON_PRJ_WIN7.
        ' PJ_CON is cleared first so the failed Jet object is not reused.
        If Err.Number <> 0 Then
            PJ_CON = Nothing
            ' PJ_CON is passed ByRef, so the connection created by the retry is stored back into
            ' PJ_CON. If the retry also fails, Nothing is returned while PJ_CON keeps the unopened
            ' object.
            Return SQL_CON_PRJ_WIN7(PJ_CON, PJ_FILE_NAME)
        End If

        Return PJ_CON

    End Function
    ''' <summary>
    ''' Always builds a new connection from the "PJ_CON" connection string, stores it in the
    ''' caller's variable through DB_CON (even when the Open below fails) and opens it. Any error
    ''' returns Nothing.
    ''' </summary>
    Public Function SQL_CON_PRJ_WIN7(ByRef DB_CON As OleDbConnection, ByVal FILE_NAME As String) As OleDbConnection
        On Error GoTo ERROR_PRC

        DB_CON = New OleDbConnection(Configuration.ConfigurationManager.ConnectionStrings("PJ_CON").ConnectionString)


        If DB_CON.State() = ConnectionState.Closed Then
            DB_CON.Open()
        End If
ERROR_PRC:
        If Err.Number <> 0 Then
            Return Nothing
        End If

        Return DB_CON

    End Function
    ''' <summary>
    ''' Overloads are chosen by the type of the ByRef target; all of them first remove spaces from
    ''' COLUMN_NAME, so "C N T" reads column "CNT". In this Boolean overload DBNull gives False, a
    ''' value whose Val is above 0 gives True, and otherwise text containing "TRUE" in any case
    ''' gives True. For example "1" gives True, "-1" gives False, "true" gives True and "yes" gives
    ''' False.
    ''' </summary>
    Public Sub DATA_READ_DB(ByVal DATA_SET As OleDbDataReader, ByVal COLUMN_NAME As String, ByRef RETURN_DATA As Boolean)
        COLUMN_NAME = COLUMN_NAME.Replace(" ", "")
        If DATA_SET(COLUMN_NAME) Is System.DBNull.Value Then
            RETURN_DATA = False
        ElseIf Val(DATA_SET(COLUMN_NAME)) > 0 Then
            RETURN_DATA = True
        ElseIf UCase(DATA_SET(COLUMN_NAME)).Contains("TRUE") Then
            RETURN_DATA = True
        Else
            RETURN_DATA = False
        End If
    End Sub
    ''' <summary>
    ''' Reads a comma-separated list into a Double array with one element per item; items that are
    ''' not numeric become 0. For example "1.5,x,3" gives {1.5, 0, 3}, an empty string gives {0}
    ''' because Split returns one empty item, and DBNull also gives the one-element array {0}.
    ''' </summary>
    Public Sub DATA_READ_DB(ByVal DATA_SET As OleDbDataReader, ByVal COLUMN_NAME As String, ByRef RETURN_DATA() As Double)
        Dim DATA_ARY As String()
        Dim i As Integer

        COLUMN_NAME = COLUMN_NAME.Replace(" ", "")
        If DATA_SET(COLUMN_NAME) Is System.DBNull.Value Then
            ReDim RETURN_DATA(0)
            RETURN_DATA(0) = 0
        Else
            Dim cell_val As String = DATA_SET(COLUMN_NAME)

            DATA_ARY = cell_val.Split(",")
            ReDim RETURN_DATA(DATA_ARY.GetUpperBound(0))
            For i = 0 To DATA_ARY.GetUpperBound(0)
                Dim cell As String = DATA_ARY(i)
                If IsNumeric(cell) Then
                    RETURN_DATA(i) = cell
                Else
                    RETURN_DATA(i) = 0
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Same as the Double list, but each item is converted to Integer on assignment, so a decimal
    ''' item such as "2.6" is stored as 3; non-numeric items and DBNull give 0 the same way.
    ''' </summary>
    Public Sub DATA_READ_DB(ByVal DATA_SET As OleDbDataReader, ByVal COLUMN_NAME As String, ByRef RETURN_DATA() As Integer)
        Dim DATA_ARY As String()
        Dim i As Integer

        COLUMN_NAME = COLUMN_NAME.Replace(" ", "")
        If DATA_SET(COLUMN_NAME) Is System.DBNull.Value Then
            ReDim RETURN_DATA(0)
            RETURN_DATA(0) = 0
        Else
            Dim cell_val As String = DATA_SET(COLUMN_NAME)

            DATA_ARY = cell_val.Split(",")
            ReDim RETURN_DATA(DATA_ARY.GetUpperBound(0))
            For i = 0 To DATA_ARY.GetUpperBound(0)
                Dim cell As String = DATA_ARY(i)
                If IsNumeric(cell) Then
                    RETURN_DATA(i) = cell
                Else
                    RETURN_DATA(i) = 0
                End If
            Next
        End If
    End Sub
    Public Sub DATA_READ_DB(ByVal DATA_SET As OleDbDataReader, ByVal COLUMN_NAME As String, ByRef RETURN_DATA() As String)
        Dim DATA_ARY As String()

        COLUMN_NAME = COLUMN_NAME.Replace(" ", "")
        If DATA_SET(COLUMN_NAME) Is System.DBNull.Value Then
            ReDim RETURN_DATA(0)
            RETURN_DATA(0) = ""
        Else
            Dim cell_val As String = DATA_SET(COLUMN_NAME)

            DATA_ARY = cell_val.Split("@")
            RETURN_DATA = DATA_ARY
        End If
    End Sub
    ''' <summary>
    ''' DBNull gives 0. Numeric text goes through Val and is then stored as Integer, so "12.7"
    ''' becomes 13. Otherwise text containing "TRUE" gives 1 and anything else gives 0.
    ''' </summary>
    Public Sub DATA_READ_DB(ByVal DATA_SET As OleDbDataReader, ByVal COLUMN_NAME As String, ByRef RETURN_DATA As Integer)
        COLUMN_NAME = COLUMN_NAME.Replace(" ", "")
        If DATA_SET(COLUMN_NAME) Is System.DBNull.Value Then
            RETURN_DATA = 0
        Else
            Dim cell_val As String = DATA_SET(COLUMN_NAME)

            If IsNumeric(cell_val) Then
                RETURN_DATA = Val(cell_val)
            ElseIf UCase(cell_val).Contains("TRUE") Then
                RETURN_DATA = 1
            Else
                RETURN_DATA = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' DBNull becomes ""; any other value is converted to its string form on assignment.
    ''' </summary>
    Public Sub DATA_READ_DB(ByVal DATA_SET As OleDbDataReader, ByVal COLUMN_NAME As String, ByRef RETURN_DATA As String)
        COLUMN_NAME = COLUMN_NAME.Replace(" ", "")
        If DATA_SET(COLUMN_NAME) Is System.DBNull.Value Then
            RETURN_DATA = ""
        Else
            RETURN_DATA = DATA_SET(COLUMN_NAME)
        End If
    End Sub
    ''' <summary>
    ''' DBNull and non-numeric text both become 0; numeric text is converted with CDbl.
    ''' </summary>
    Public Sub DATA_READ_DB(ByVal DATA_SET As OleDbDataReader, ByVal COLUMN_NAME As String, ByRef RETURN_DATA As Double)
        COLUMN_NAME = COLUMN_NAME.Replace(" ", "")
        If DATA_SET(COLUMN_NAME) Is System.DBNull.Value Then
            RETURN_DATA = 0
        Else
            Dim cell_val As String = DATA_SET(COLUMN_NAME)

            If IsNumeric(cell_val) Then
                RETURN_DATA = CDbl(cell_val)
            Else
                RETURN_DATA = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same rules as the Double overload, with the conversion done by CSng.
    ''' </summary>
    Public Sub DATA_READ_DB(ByVal DATA_SET As OleDbDataReader, ByVal COLUMN_NAME As String, ByRef RETURN_DATA As Single)
        COLUMN_NAME = COLUMN_NAME.Replace(" ", "")
        If DATA_SET(COLUMN_NAME) Is System.DBNull.Value Then
            RETURN_DATA = 0
        Else
            Dim cell_val As String = DATA_SET(COLUMN_NAME)

            If IsNumeric(cell_val) Then
                RETURN_DATA = CSng(cell_val)
            Else
                RETURN_DATA = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Appends by copying every existing record into an array one element longer and then replacing
    ''' the old array; the first call just creates a one-element array. Duplicate field names are
    ''' not filtered, so each call adds its own entry.
    ''' </summary>
    Public Sub _TABLE_CREATE_REC_ADD(ByVal FIELD_NAME As String, ByVal FIELD_TYPE As _TABLE_FLD_TYPE, ByVal LENGTH As Integer)
        If _TABLE_CREATE_REC Is Nothing Then
            ReDim _TABLE_CREATE_REC(0)
        Else
            Dim _TABLE_CREATE_REC_TEMP(_TABLE_CREATE_REC.GetUpperBound(0) + 1) As _TABLE_CREATE_RECORD
            For i = 0 To _TABLE_CREATE_REC.GetUpperBound(0)
                _TABLE_CREATE_REC_TEMP(i).FIELD_NAME = _TABLE_CREATE_REC(i).FIELD_NAME
                _TABLE_CREATE_REC_TEMP(i).FIELD_TYPE = _TABLE_CREATE_REC(i).FIELD_TYPE
                _TABLE_CREATE_REC_TEMP(i).LENGTH = _TABLE_CREATE_REC(i).LENGTH
            Next

            _TABLE_CREATE_REC = _TABLE_CREATE_REC_TEMP
        End If

        ' In both branches the last slot is the new, still empty one, so the new field always goes
        ' to the end.
        _TABLE_CREATE_REC(_TABLE_CREATE_REC.GetUpperBound(0)).FIELD_NAME = FIELD_NAME
        _TABLE_CREATE_REC(_TABLE_CREATE_REC.GetUpperBound(0)).FIELD_TYPE = FIELD_TYPE
        _TABLE_CREATE_REC(_TABLE_CREATE_REC.GetUpperBound(0)).LENGTH = LENGTH
    End Sub
    ''' <summary>
    ''' Starts a create cycle: stores the mode, forgets earlier records, prepares the CREATE prefix
    ''' and decides whether a DROP is needed. The existence check runs even when CREATE_MODE is
    ''' False. Closing brackets in the name are doubled for the bracketed identifier, so "A]B"
    ''' becomes [dbo].[A]]B], and quotes are doubled for the OBJECT_ID literal.
    ''' </summary>
    Public Sub _TABLE_CREATE_REC_INIT(ByVal CREATE_MODE As Boolean, ByVal TABLE_NAME As String)
        Dim TABLE_CNT As Integer
        TABLE_CREATE_MODE = CREATE_MODE
        _TABLE_CREATE_REC = Nothing
        TABLE_CREATE = "CREATE TABLE [dbo].[" & TABLE_NAME.Replace("]", "]]") & "]("

        ' TABLE_DROP briefly holds the existence query, then is overwritten below with either ""
        ' or the real DROP statement.
        TABLE_DROP = "SELECT count(*) as CNT FROM dbo.sysobjects  WHERE id = OBJECT_ID('" & TABLE_NAME.Replace("'", "''") & "') "

        Dim com_ As New OleDbCommand(TABLE_DROP, SQL_CON())
        Dim record_ As OleDbDataReader = com_.ExecuteReader()

        ' The count row is read through the Integer overload of DATA_READ_DB; if no row comes
        ' back, TABLE_CNT stays 0 and no DROP is planned.
        Do While record_.Read
            DATA_READ_DB(record_, "CNT", TABLE_CNT)
        Loop
        record_.Close()

        ' Only an existing table gets a DROP statement; the empty string tells
        ' _TABLE_CREATE_REC_EXCUTE to skip the drop.
        If TABLE_CNT = 0 Then
            TABLE_DROP = ""
        Else
            TABLE_DROP = "DROP TABLE [dbo].[" & TABLE_NAME.Replace("]", "]]") & "]"
        End If
    End Sub
    ''' <summary>
    ''' Runs the caller's QUERY only when the table exists in dbo.sysobjects, then deletes the rows
    ''' whose EQUIP_NO is an empty string. ERROR_PRC does nothing, so any failing step silently
    ''' stops the remaining steps and the caller is not told.
    ''' </summary>
    Public Sub _EXIST_DATA_DELETE(ByVal TABLE_NAME As String, ByVal QUERY As String)
        On Error GoTo ERROR_PRC
        Dim MODUL_NAME As String = "DATA_DELETE"

        Dim SQL As String
        Dim TABLE_CNT As Integer

        Dim com As OleDbCommand
        Dim record As OleDbDataReader

        SQL = "SELECT count(*) as CNT FROM dbo.sysobjects  WHERE id = OBJECT_ID('" & TABLE_NAME.Replace("'", "''") & "') "
        com = New OleDbCommand(SQL, SQL_CON())
        record = com.ExecuteReader()

        Do While record.Read
            DATA_READ_DB(record, "CNT", TABLE_CNT)
        Loop
        record.Close()

        If TABLE_CNT > 0 Then
            SQL = QUERY
            com = New OleDbCommand(SQL, SQL_CON())
            com.ExecuteNonQuery()
        End If

        ' This DELETE runs whether or not the table existed; on a missing table the error lands in
        ' the empty handler below and is ignored.
        SQL = "DELETE FROM [" & TABLE_NAME.Replace("]", "]]") & "] WHERE [EQUIP_NO] = '' "
        com = New OleDbCommand(SQL, SQL_CON())
        com.ExecuteNonQuery()

ERROR_PRC:
        If Err.Number <> 0 Then
        End If
    End Sub
    ''' <summary>
    ''' Does nothing unless _TABLE_CREATE_REC_INIT was called with True. Otherwise it runs the
    ''' stored DROP if there is one and then creates the table from the recorded columns. At least
    ''' one column must have been recorded, because GetUpperBound on Nothing throws and this method
    ''' has no error handler.
    ''' </summary>
    Public Sub _TABLE_CREATE_REC_EXCUTE()
        If TABLE_CREATE_MODE = False Then Exit Sub

        Dim SQL As String
        Dim com As OleDbCommand
        Dim i As Integer

        SQL = TABLE_DROP
        If TABLE_DROP <> "" Then
            com = New OleDbCommand(SQL, SQL_CON())
            com.ExecuteNonQuery()
        End If

        ' Example: records PROJECT_NO, A (REAL) and B (NVARCHAR 50) for table T give "CREATE TABLE
        ' [dbo].[T](" followed by the lines "[PROJECT_NO] [nvarchar](100) NOT NULL,", "[A] [real]
        ' NULL," and "[B] [nvarchar](50) NULL", then ") ON [PRIMARY]".
        For i = 0 To _TABLE_CREATE_REC.GetUpperBound(0)
            If i = 0 Then
                SQL = TABLE_CREATE & vbNewLine
            Else
                SQL = SQL & "," & vbNewLine
            End If

            ' The three key names always get fixed NOT NULL definitions, whatever type and length
            ' INSERT_MAKE recorded for them; every other column is nullable.
            If _TABLE_CREATE_REC(i).FIELD_NAME = "PROJECT_NO" Then
                SQL = SQL & "[PROJECT_NO] [nvarchar](100) NOT NULL"
            ElseIf _TABLE_CREATE_REC(i).FIELD_NAME = "REVISION_NO" Then
                SQL = SQL & "[REVISION_NO] [int] NOT NULL"
            ElseIf _TABLE_CREATE_REC(i).FIELD_NAME = "EQUIP_NO" Then
                SQL = SQL & "[EQUIP_NO] [nvarchar](100) NOT NULL"
            ElseIf _TABLE_CREATE_REC(i).FIELD_TYPE = _TABLE_FLD_TYPE.INT Then
                SQL = SQL & "[" & _TABLE_CREATE_REC(i).FIELD_NAME & "] [int] NULL"
            ElseIf _TABLE_CREATE_REC(i).FIELD_TYPE = _TABLE_FLD_TYPE.REAL Then
                SQL = SQL & "[" & _TABLE_CREATE_REC(i).FIELD_NAME & "] [real] NULL"
            Else
                SQL = SQL & "[" & _TABLE_CREATE_REC(i).FIELD_NAME & "] [nvarchar](" & _TABLE_CREATE_REC(i).LENGTH & ") NULL"
            End If
        Next

        SQL = SQL & (vbNewLine & ") ON [PRIMARY]")
        com = New OleDbCommand(SQL, SQL_CON())
        com.ExecuteNonQuery()


        ' State is reset only after the CREATE succeeds. If any statement throws, the exception
        ' reaches the caller with TABLE_CREATE_MODE still True and the records kept.
        TABLE_CREATE_MODE = False
        _TABLE_CREATE_REC = Nothing
        TABLE_CREATE = ""
        TABLE_DROP = ""

    End Sub

    '갯수 만큼 HEADER , Value 를 만들어줌
    Public Sub INSERT_MAKE(ByRef HEADER As String, ByRef SQL As String, ByVal FIELD As String, ByVal VALUE() As Double, Optional ByVal END_SQL As Boolean = False)
        ' Every INSERT_MAKE call appends one column name to HEADER and one value to SQL, each
        ' followed by ", ". With END_SQL True it appends " ) VALUES ( " to HEADER and " ) " to SQL
        ' instead, so HEADER & SQL forms the statement when HEADER began with "INSERT INTO table
        ' (". Array values are joined and stored as a single quoted text value.
        Dim VALUE_STRING As String = ""
        Dim I As Integer
        If VALUE Is Nothing Then
            VALUE_STRING = ""
        Else
            For I = 0 To VALUE.GetUpperBound(0)
                Dim cell_val As String = VALUE(I)
                ' A NaN element converts to the text "NaN" and is stored as 0. Because ByVal still
                ' passes the array reference, that element also becomes 0 in the caller's array.
                If UCase(cell_val).Contains("NAN") Then
                    VALUE(I) = 0
                End If

                If Not VALUE_STRING = "" Then
                    VALUE_STRING = VALUE_STRING & ","
                End If

                ' "0.#####" keeps at most five decimals, so 1.234567 is written as 1.23457. {1.5,
                ' NaN, 2.25} becomes '1.5,0,2.25', which DATA_READ_DB splits back on the commas.
                VALUE_STRING = VALUE_STRING & Format(VALUE(I), "0.#####")
            Next
        End If

        FIELD = FIELD.Trim()
        If END_SQL = True Then
            SQL = SQL & vbNewLine & "  '" & VALUE_STRING & "' ) "
            HEADER = HEADER & vbNewLine & FIELD & " ) VALUES ( "
        Else
            SQL = SQL & vbNewLine & "  '" & VALUE_STRING & "', "
            HEADER = HEADER & vbNewLine & FIELD & ", "
        End If

        ' Array columns are stored as text, so they are recorded as NVARCHAR(1024) whatever their
        ' element type.
        If TABLE_CREATE_MODE = True Then
            Call _TABLE_CREATE_REC_ADD(FIELD, _TABLE_FLD_TYPE.NVARCHAR, 1024)
        End If
    End Sub
    ''' <summary>
    ''' Integer elements are joined with commas without formatting, so {1, 2, 3} becomes '1,2,3',
    ''' and the column is recorded as NVARCHAR(250).
    ''' </summary>
    Public Sub INSERT_MAKE(ByRef HEADER As String, ByRef SQL As String, ByVal FIELD As String, ByVal VALUE() As Integer, Optional ByVal END_SQL As Boolean = False)
        Dim VALUE_STRING As String = ""
        Dim I As Integer
        If VALUE Is Nothing Then
            VALUE_STRING = ""
        Else
            For I = 0 To VALUE.GetUpperBound(0)
                Dim cell_val As String = VALUE(I)
                If UCase(cell_val).Contains("NAN") Then
                    VALUE(I) = 0
                End If

                If Not VALUE_STRING = "" Then
                    VALUE_STRING = VALUE_STRING & ","
                End If

                VALUE_STRING = VALUE_STRING & VALUE(I)
            Next
        End If

        FIELD = FIELD.Trim()
        If END_SQL = True Then
            SQL = SQL & vbNewLine & "  '" & VALUE_STRING & "' ) "
            HEADER = HEADER & vbNewLine & FIELD & " ) VALUES ( "
        Else
            SQL = SQL & vbNewLine & "  '" & VALUE_STRING & "', "
            HEADER = HEADER & vbNewLine & FIELD & ", "
        End If

        If TABLE_CREATE_MODE = True Then
            Call _TABLE_CREATE_REC_ADD(FIELD, _TABLE_FLD_TYPE.NVARCHAR, 250)
        End If
    End Sub
    ''' <summary>
    ''' Elements are joined with "@", the separator the String-array DATA_READ_DB splits on, and
    ''' single quotes are doubled after joining. For example {"a","it's"} becomes 'a@it''s'. An
    ''' element that itself contains "@" will come back as extra items when read.
    ''' </summary>
    Public Sub INSERT_MAKE(ByRef HEADER As String, ByRef SQL As String, ByVal FIELD As String, ByVal VALUE() As String, Optional ByVal END_SQL As Boolean = False)
        Dim VALUE_STRING As String = ""
        Dim I As Integer
        If VALUE Is Nothing Then
            VALUE_STRING = ""
        Else
            For I = 0 To VALUE.GetUpperBound(0)
                If I > 0 Then
                    VALUE_STRING = VALUE_STRING & "@"
                End If
                VALUE_STRING = VALUE_STRING & VALUE(I)
            Next
        End If

        FIELD = FIELD.Trim()
        If END_SQL = True Then
            SQL = SQL & vbNewLine & "  '" & VALUE_STRING.Replace("'", "''") & "' ) "
            HEADER = HEADER & vbNewLine & FIELD & " ) VALUES ( "
        Else
            SQL = SQL & vbNewLine & "  '" & VALUE_STRING.Replace("'", "''") & "', "
            HEADER = HEADER & vbNewLine & FIELD & ", "
        End If

        If TABLE_CREATE_MODE = True Then
            Call _TABLE_CREATE_REC_ADD(FIELD, _TABLE_FLD_TYPE.NVARCHAR, 1024)
        End If
    End Sub
    ''' <summary>
    ''' Scalar numbers are written without quotes. NaN becomes 0, and the column is recorded as
    ''' REAL.
    ''' </summary>
    Public Sub INSERT_MAKE(ByRef HEADER As String, ByRef SQL As String, ByVal FIELD As String, ByVal VALUE As Double, Optional ByVal END_SQL As Boolean = False)
        FIELD = FIELD.Trim()

        Dim cell_val As String = VALUE
        If UCase(cell_val).Contains("NAN") Then
            VALUE = 0
        End If

        If END_SQL = True Then
            SQL = SQL & vbNewLine & "  " & VALUE & " ) "
            HEADER = HEADER & vbNewLine & FIELD & " ) VALUES ( "
        Else
            SQL = SQL & vbNewLine & "  " & VALUE & ", "
            HEADER = HEADER & vbNewLine & FIELD & ", "
        End If

        If TABLE_CREATE_MODE = True Then
            Call _TABLE_CREATE_REC_ADD(FIELD, _TABLE_FLD_TYPE.REAL, 1024)
        End If
    End Sub
    ''' <summary>
    ''' Scalar Integer is written unquoted and recorded as an INT column.
    ''' </summary>
    Public Sub INSERT_MAKE(ByRef HEADER As String, ByRef SQL As String, ByVal FIELD As String, ByVal VALUE As Integer, Optional ByVal END_SQL As Boolean = False)
        FIELD = FIELD.Trim()

        Dim cell_val As String = VALUE
        If UCase(cell_val).Contains("NAN") Then
            VALUE = 0
        End If

        If END_SQL = True Then
            SQL = SQL & vbNewLine & "  " & VALUE & " ) "
            HEADER = HEADER & vbNewLine & FIELD & " ) VALUES ( "
        Else
            SQL = SQL & vbNewLine & "  " & VALUE & ", "
            HEADER = HEADER & vbNewLine & FIELD & ", "
        End If

        If TABLE_CREATE_MODE = True Then
            Call _TABLE_CREATE_REC_ADD(FIELD, _TABLE_FLD_TYPE.INT, 250)
        End If
    End Sub
    ''' <summary>
    ''' True is written as 1 and False as 0, and the column is recorded as INT, so DATA_READ_DB
    ''' reads it back as True or False through its "&gt; 0" test.
    ''' </summary>
    Public Sub INSERT_MAKE(ByRef HEADER As String, ByRef SQL As String, ByVal FIELD As String, ByVal VALUE As Boolean, Optional ByVal END_SQL As Boolean = False)
        Dim INT_VAL As Integer = 0

        FIELD = FIELD.Trim()
        If VALUE = True Then
            INT_VAL = 1
        Else
            INT_VAL = 0
        End If

        If END_SQL = True Then
            SQL = SQL & vbNewLine & "  " & INT_VAL & " ) "
            HEADER = HEADER & vbNewLine & FIELD & " ) VALUES ( "
        Else
            SQL = SQL & vbNewLine & "  " & INT_VAL & ", "
            HEADER = HEADER & vbNewLine & FIELD & ", "
        End If

        If TABLE_CREATE_MODE = True Then
            Call _TABLE_CREATE_REC_ADD(FIELD, _TABLE_FLD_TYPE.INT, 250)
        End If
    End Sub
    ''' <summary>
    ''' Nothing becomes "". CREATE_DATE receives today's date as eight digits yyyyMMdd only when it
    ''' is empty, while UPDATE_DATE is always overwritten with today's date. Quotes are doubled, and
    ''' the column is recorded as NVARCHAR(50).
    ''' </summary>
    Public Sub INSERT_MAKE(ByRef HEADER As String, ByRef SQL As String, ByVal FIELD As String, ByVal VALUE As String, Optional ByVal END_SQL As Boolean = False)
        FIELD = FIELD.Trim()
        If VALUE Is Nothing Then
            VALUE = ""
        End If
        If VALUE = "" And FIELD = "CREATE_DATE" Then
            VALUE = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
        ElseIf FIELD = "UPDATE_DATE" Then
            VALUE = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
        End If

        If END_SQL = True Then
            SQL = SQL & vbNewLine & "  '" & VALUE.Replace("'", "''") & "' ) "
            HEADER = HEADER & vbNewLine & FIELD & " ) VALUES ( "
        Else
            SQL = SQL & vbNewLine & "  '" & VALUE.Replace("'", "''") & "', "
            HEADER = HEADER & vbNewLine & FIELD & ", "
        End If

        If TABLE_CREATE_MODE = True Then
            Call _TABLE_CREATE_REC_ADD(FIELD, _TABLE_FLD_TYPE.NVARCHAR, 50)
        End If
    End Sub

    ''' <summary>
    ''' UPDATE_MAKE appends "FIELD = value" to SQL, followed by ", " unless END_SQL is True; the
    ''' caller supplies the UPDATE ... SET and the WHERE part. For example, A = True and then B =
    ''' 2.5 with END_SQL give "A = 1, " and "B = 2.5" on separate lines.
    ''' </summary>
    Public Sub UPDATE_MAKE(ByRef SQL As String, ByVal FIELD As String, ByVal VALUE As Boolean, Optional ByVal END_SQL As Boolean = False)
        FIELD = FIELD.Trim()

        Dim INT_VAL As Integer
        If VALUE = True Then
            INT_VAL = 1
        Else
            INT_VAL = 0
        End If
        SQL = SQL & vbNewLine & FIELD & " = " & INT_VAL
        If END_SQL = False Then
            SQL = SQL & ", "
        End If
    End Sub
    ''' <summary>
    ''' The number is written as its default string form; unlike INSERT_MAKE, there is no NaN
    ''' substitution here.
    ''' </summary>
    Public Sub UPDATE_MAKE(ByRef SQL As String, ByVal FIELD As String, ByVal VALUE As Double, Optional ByVal END_SQL As Boolean = False)
        FIELD = FIELD.Trim()

        SQL = SQL & vbNewLine & FIELD & " = " & VALUE
        If END_SQL = False Then
            SQL = SQL & ", "
        End If
    End Sub
    Public Sub UPDATE_MAKE(ByRef SQL As String, ByVal FIELD As String, ByVal VALUE As Integer, Optional ByVal END_SQL As Boolean = False)
        FIELD = FIELD.Trim()

        SQL = SQL & vbNewLine & FIELD & " = " & VALUE
        If END_SQL = False Then
            SQL = SQL & ", "
        End If
    End Sub
    ''' <summary>
    ''' Unlike INSERT_MAKE, UPDATE_DATE is only filled with today's yyyyMMdd when the value is
    ''' empty. The date checks compare FIELD before it is trimmed, so a name with surrounding spaces
    ''' gets no automatic date.
    ''' </summary>
    Public Sub UPDATE_MAKE(ByRef SQL As String, ByVal FIELD As String, ByVal VALUE As String, Optional ByVal END_SQL As Boolean = False)
        If VALUE Is Nothing Then
            VALUE = ""
        End If
        If VALUE = "" And FIELD = "CREATE_DATE" Then
            VALUE = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
        ElseIf VALUE = "" And FIELD = "UPDATE_DATE" Then
            VALUE = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
        End If

        FIELD = FIELD.Trim()


        ' Doubling single quotes keeps a value such as it's inside the quoted literal: it''s.
        VALUE = VALUE.Replace("'", "''")
        SQL = SQL & vbNewLine & FIELD & " = '" & VALUE & "'"
        If END_SQL = False Then
            SQL = SQL & ", "
        End If
    End Sub
    ''' <summary>
    ''' Pastes clipboard text into the grid, with lines as rows and tabs as columns, always starting
    ''' at grid row 0 and column 0 whatever is selected. Nothing happens unless the text has more
    ''' than one line. The grid's DataSource must be a DataTable. Errors are reported through
    ''' MY_MSG_BOX with their number and description.
    ''' </summary>
    Public Sub PASTE_GRID_DATA(ByVal DATA_GRID As DataGridView)
        On Error GoTo ERROR_PRC

        Dim ROW_ARY() As String
        Dim COL_ARY() As String
        Dim ROW_POS As Integer
        Dim COL_POS As Integer
        Dim CLIP_STR As String = Clipboard.GetText()


        If CLIP_STR.Length < 1 Then
            Exit Sub
        End If

        ROW_ARY = CLIP_STR.Split(vbNewLine)
        If ROW_ARY.GetUpperBound(0) > 0 Then

            Dim DATA_TABLE As System.Data.DataTable = New System.Data.DataTable
            DATA_TABLE = DATA_GRID.DataSource
            ' The first column written is column 0.
            Dim COL_START As Integer = 0
            Dim COL_LINE As Integer = 0
            Dim REC_CNT As Integer = 0

            For ROW_POS = 0 To ROW_ARY.GetUpperBound(0)
                Dim ROW_STR As String = ROW_ARY(ROW_POS)
                COL_ARY = ROW_STR.Split(vbTab)

                ' This is how a trailing newline is handled: "a<TAB>b", newline, "c<TAB>d",
                ' newline splits into three lines, and the last, empty line has upper bound 0,
                ' which is less than 1, so the loop stops after two lines.
                If COL_LINE > COL_ARY.GetUpperBound(0) Then
                    Exit For
                End If
                COL_LINE = COL_ARY.GetUpperBound(0)

                If Trim(COL_ARY(0)) <> "" Then
                    Dim NEW_ROW As System.Data.DataRow = DATA_TABLE.NewRow
                    If ROW_POS > 0 Then
                        DATA_TABLE.Rows.Add(NEW_ROW)
                    End If
                    DATA_GRID.Update()
                End If
            Next
            ' Second pass: writes each line's cells into grid row ROW_POS, up to whichever is
            ' smaller, the line's last column or the grid's last column, using the same stop rule
            ' as the first pass.
            For ROW_POS = 0 To ROW_ARY.GetUpperBound(0)
                Dim ROW_STR As String = ROW_ARY(ROW_POS)
                COL_ARY = ROW_STR.Split(vbTab)
                If COL_LINE > COL_ARY.GetUpperBound(0) Then
                    Exit For
                End If
                ' DoEvents lets the window repaint and respond while a long paste is running.
                Application.DoEvents()

                For COL_POS = COL_START To (Math.Min(COL_ARY.GetUpperBound(0), DATA_GRID.ColumnCount - 1))
                    DATA_GRID.Item(COL_POS, ROW_POS).Value = COL_ARY(COL_POS)
                Next

                Application.DoEvents()
            Next
            Application.DoEvents()
        End If

ERROR_PRC:
        If Err.Number <> 0 Then
            Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Same two-pass paste as PASTE_GRID_DATA, but the text comes from DATA_STR instead of the
    ''' clipboard; an empty string exits at once.
    ''' </summary>
    Public Sub PASTE_GRID_DATA_STRING(ByVal DATA_GRID As DataGridView, ByVal DATA_STR As String)
        On Error GoTo ERROR_PRC

        Dim ROW_ARY() As String
        Dim COL_ARY() As String
        Dim ROW_POS As Integer
        Dim COL_POS As Integer

        Dim CLIP_STR As String = DATA_STR
        If CLIP_STR.Length < 1 Then
            Exit Sub
        End If

        ROW_ARY = CLIP_STR.Split(vbNewLine)
        If ROW_ARY.GetUpperBound(0) > 0 Then

            Dim DATA_TABLE As System.Data.DataTable = New System.Data.DataTable
            DATA_TABLE = DATA_GRID.DataSource
            Dim COL_START As Integer = 0
            Dim COL_LINE As Integer = 0
            Dim REC_CNT As Integer = 0

            For ROW_POS = 0 To ROW_ARY.GetUpperBound(0)
                Dim ROW_STR As String = ROW_ARY(ROW_POS)
                COL_ARY = ROW_STR.Split(vbTab)

                If COL_LINE > COL_ARY.GetUpperBound(0) Then
                    Exit For
                End If
                COL_LINE = COL_ARY.GetUpperBound(0)

                If Trim(COL_ARY(0)) <> "" Then
                    Dim NEW_ROW As System.Data.DataRow = DATA_TABLE.NewRow
                    If ROW_POS > 0 Then
                        DATA_TABLE.Rows.Add(NEW_ROW)
                    End If
                    DATA_GRID.Update()
                End If
            Next

            For ROW_POS = 0 To ROW_ARY.GetUpperBound(0)
                Dim ROW_STR As String = ROW_ARY(ROW_POS)
                COL_ARY = ROW_STR.Split(vbTab)
                If COL_LINE > COL_ARY.GetUpperBound(0) Then
                    Exit For
                End If

                For COL_POS = COL_START To (Math.Min(COL_ARY.GetUpperBound(0), DATA_GRID.ColumnCount - 1))
                    DATA_GRID.Item(COL_POS, ROW_POS).Value = COL_ARY(COL_POS)
                Next
                Application.DoEvents()
            Next
            Application.DoEvents()
        End If

ERROR_PRC:
        If Err.Number <> 0 Then
            Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Forwards to the overload that takes the return string first.
    ''' </summary>
    Public Sub Grid_Data(ByVal DataGridView As DataGridView, ByRef RETURN_STR As String, ByVal COL_STR As String, Optional ByVal Row As Integer = -1)
        Call Grid_Data(RETURN_STR, DataGridView, COL_STR, Row)
    End Sub
    ''' <summary>
    ''' Reads one cell as text from the given row, or from the current row when Row is -1. First
    ''' sets a default by column type: "" for String, today's yyyyMMdd for Date, 0 for numbers and
    ''' "FALSE" for Boolean, so a DBNull cell returns that default. Types are matched by substring
    ''' of the type's full name, for example "System.Int32" contains "Int32". Errors are ignored,
    ''' leaving RETURN_STR as far as it got.
    ''' </summary>
    Public Sub Grid_Data(ByRef RETURN_STR As String, ByVal DataGridView As DataGridView, ByVal COL_STR As String, Optional ByVal Row As Integer = -1)
        On Error GoTo ERROR_PRC

        Dim Col As Integer = DataGridView.Columns.Item(COL_STR).Index
        If Col < 0 Then Exit Sub
        If Row = -1 Then Row = DataGridView.CurrentRow.Index

        Dim COL_TYPE As String = DataGridView.Columns(COL_STR).ValueType.ToString

        If COL_TYPE.Contains("String") Then
            RETURN_STR = ""
        ElseIf COL_TYPE.Contains("Date") Then
            RETURN_STR = Format(Today.Year, "0000") & Format(Today.Month, "00") & Format(Today.Day, "00")
        ElseIf COL_TYPE.Contains("Double") Then
            RETURN_STR = 0
        ElseIf COL_TYPE.Contains("Single") Then
            RETURN_STR = 0
        ElseIf COL_TYPE.Contains("Integer") Then
            RETURN_STR = 0
        ElseIf COL_TYPE.Contains("Int32") Then
            RETURN_STR = 0
        ElseIf COL_TYPE.Contains("Long") Then
            RETURN_STR = 0
        ElseIf COL_TYPE.Contains("Boolean") Then
            RETURN_STR = "FALSE"
        End If

        If DataGridView.Item(Col, Row).Value Is System.DBNull.Value Then
        Else
            RETURN_STR = DataGridView.Item(Col, Row).Value
        End If

ERROR_PRC:
        If Err.Number <> 0 Then
        End If
    End Sub
    ''' <summary>
    ''' Forwards to the overload that takes the setting string first.
    ''' </summary>
    Public Sub Grid_Set_Data(ByVal DataGridView As DataGridView, ByRef SETTING_STR As String, ByVal COL_STR As String, Optional ByVal Row As Integer = -1)
        Call Grid_Set_Data(SETTING_STR, DataGridView, COL_STR, Row)
    End Sub

    ''' <summary>
    ''' Writes the string into the cell. This overload has no error handler, so an unknown column or
    ''' a missing current row raises to the caller.
    ''' </summary>
    Public Sub Grid_Set_Data(ByRef SETTING_STR As String, ByVal DataGridView As DataGridView, ByVal COL_STR As String, Optional ByVal Row As Integer = -1)
        Dim Col As Integer = DataGridView.Columns.Item(COL_STR).Index
        If Col < 0 Then Exit Sub
        If Row = -1 Then Row = DataGridView.CurrentRow.Index

        DataGridView.Item(Col, Row).Value = SETTING_STR
    End Sub
    ''' <summary>
    ''' Writes a value taken from a control or a boxed value, chosen by the runtime type's Name.
    ''' Label, TextBox, ComboBox and DateTimePicker give their Text, CheckBox gives Checked, and
    ''' Boolean, String, Double, Single, Int32 and Int64 values are written as they are. A String
    ''' argument binds to the String overload instead. Any other type writes nothing.
    ''' </summary>
    Public Sub Grid_Set_Data(ByRef SETTING_OBJ As Object, ByVal DataGridView As DataGridView, ByVal COL_STR As String, Optional ByVal Row As Integer = -1)
        On Error GoTo ERROR_PRC

        Dim Col As Integer = DataGridView.Columns.Item(COL_STR).Index
        If Col < 0 Then Exit Sub
        If Row = -1 Then Row = DataGridView.CurrentRow.Index

        If UCase(SETTING_OBJ.GetType().Name.ToString()) = "LABEL" Then
            Dim LABEL_CNTR As Label = CType(SETTING_OBJ, Label)
            DataGridView.Item(Col, Row).Value = LABEL_CNTR.Text
        ElseIf UCase(SETTING_OBJ.GetType().Name.ToString()) = "TEXTBOX" Then
            Dim LABEL_CNTR As TextBox = CType(SETTING_OBJ, TextBox)
            DataGridView.Item(Col, Row).Value = LABEL_CNTR.Text
        ElseIf UCase(SETTING_OBJ.GetType().Name.ToString()) = "BOOLEAN" Then
            DataGridView.Item(Col, Row).Value = SETTING_OBJ
        ElseIf UCase(SETTING_OBJ.GetType().Name.ToString()) = "CHECKBOX" Then
            Dim LABEL_CNTR As CheckBox = CType(SETTING_OBJ, CheckBox)
            DataGridView.Item(Col, Row).Value = LABEL_CNTR.Checked
        ElseIf UCase(SETTING_OBJ.GetType().Name.ToString()).Contains("COMBOBOX") Then
            Dim LABEL_CNTR As ComboBox = CType(SETTING_OBJ, ComboBox)
            DataGridView.Item(Col, Row).Value = LABEL_CNTR.Text
        ElseIf UCase(SETTING_OBJ.GetType().Name.ToString()) = "DATETIMEPICKER" Then
            Dim LABEL_CNTR As DateTimePicker = CType(SETTING_OBJ, DateTimePicker)
            DataGridView.Item(Col, Row).Value = LABEL_CNTR.Text
        ElseIf UCase(SETTING_OBJ.GetType().Name.ToString()) = "STRING" Then
            DataGridView.Item(Col, Row).Value = SETTING_OBJ
        ElseIf UCase(SETTING_OBJ.GetType().Name.ToString()).Contains("DOUBLE") Then
            DataGridView.Item(Col, Row).Value = SETTING_OBJ
        ElseIf UCase(SETTING_OBJ.GetType().Name.ToString()).Contains("DOUBLE") Or _
               UCase(SETTING_OBJ.GetType().Name.ToString()).Contains("SINGLE") Or _
               UCase(SETTING_OBJ.GetType().Name.ToString()).Contains("INTEGER") Or _
               UCase(SETTING_OBJ.GetType().Name.ToString()).Contains("INT32") Or _
               UCase(SETTING_OBJ.GetType().Name.ToString()).Contains("LONG") Or _
               UCase(SETTING_OBJ.GetType().Name.ToString()).Contains("INT64") Then
            DataGridView.Item(Col, Row).Value = SETTING_OBJ
        End If

ERROR_PRC:
        If Err.Number <> 0 Then
            Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Fills a control or variable from the cell, in the opposite direction to Grid_Set_Data. It
    ''' exits without change when the grid has no current row, even if Row is given. RETURN_OBJ must
    ''' not be Nothing: GetType then fails and the message box shows the error.
    ''' </summary>
    Public Sub Grid_Data(ByRef RETURN_OBJ As Object, ByVal DataGridView As DataGridView, ByVal COL_STR As String, Optional ByVal Row As Integer = -1)
        On Error GoTo ERROR_PRC

        Dim Col As Integer = DataGridView.Columns.Item(COL_STR).Index
        If Col < 0 Then Exit Sub

        If DataGridView.CurrentRow Is Nothing Then
            Exit Sub
        End If

        If Row = -1 Then Row = DataGridView.CurrentRow.Index

        Dim RET_STR As String
        If UCase(RETURN_OBJ.GetType().Name.ToString()) = "LABEL" Then
            Dim LABEL_CNTR As Label = CType(RETURN_OBJ, Label)
            If DataGridView.Item(Col, Row).Value Is System.DBNull.Value Then
                LABEL_CNTR.Text = ""
            Else
                LABEL_CNTR.Text = DataGridView.Item(Col, Row).Value
            End If
        ElseIf UCase(RETURN_OBJ.GetType().Name.ToString()) = "TEXTBOX" Then
            Dim LABEL_CNTR As TextBox = CType(RETURN_OBJ, TextBox)
            If DataGridView.Item(Col, Row).Value Is System.DBNull.Value Then
                LABEL_CNTR.Text = ""
            Else
                LABEL_CNTR.Text = DataGridView.Item(Col, Row).Value
            End If
        ElseIf UCase(RETURN_OBJ.GetType().Name.ToString()) = "CHECKBOX" Then
            Dim LABEL_CNTR As CheckBox = CType(RETURN_OBJ, CheckBox)
            If DataGridView.Item(Col, Row).Value Is System.DBNull.Value Then
                LABEL_CNTR.Checked = False
            Else
                ' A checkbox is checked when Val of the cell is not 0, so "2" checks it and "abc"
                ' (Val 0) leaves it unchecked.
                LABEL_CNTR.Checked = Not (Val(DataGridView.Item(Col, Row).Value) = 0)
            End If
        ElseIf UCase(RETURN_OBJ.GetType().Name.ToString()) = "RADIOBUTTON" Then
            Dim LABEL_CNTR As RadioButton = CType(RETURN_OBJ, RadioButton)
            If DataGridView.Item(Col, Row).Value Is System.DBNull.Value Then
                LABEL_CNTR.Checked = False
            Else
                LABEL_CNTR.Checked = DataGridView.Item(Col, Row).Value
            End If
        ElseIf UCase(RETURN_OBJ.GetType().Name.ToString()).Contains("COMBOBOX") Then
            Dim LABEL_CNTR As ComboBox = CType(RETURN_OBJ, ComboBox)
            If DataGridView.Item(Col, Row).Value Is System.DBNull.Value Then
                LABEL_CNTR.Text = ""
            Else
                LABEL_CNTR.Text = DataGridView.Item(Col, Row).Value
            End If
        ElseIf UCase(RETURN_OBJ.GetType().Name.ToString()) = "DATETIMEPICKER" Then
            Dim LABEL_CNTR As DateTimePicker = CType(RETURN_OBJ, DateTimePicker)
            If DataGridView.Item(Col, Row).Value Is System.DBNull.Value Then
                LABEL_CNTR.Text = ""
            Else
                LABEL_CNTR.Text = DataGridView.Item(Col, Row).Value
            End If
        ElseIf UCase(RETURN_OBJ.GetType().Name.ToString()) = "STRING" Then
            If DataGridView.Item(Col, Row).Value Is System.DBNull.Value Then
                RET_STR = ""
            Else
                RET_STR = DataGridView.Item(Col, Row).Value
            End If
            ' RET_STR is a String, so for numeric types RETURN_OBJ is replaced by text: a boxed
            ' Double 0 with cell value 3.5 comes back as the string "3.5".
            RETURN_OBJ = RET_STR
        ElseIf UCase(RETURN_OBJ.GetType().Name.ToString()).Contains("DOUBLE") Then
            If DataGridView.Item(Col, Row).Value Is System.DBNull.Value Then
                RET_STR = 0
            Else
                RET_STR = DataGridView.Item(Col, Row).Value
            End If
            RETURN_OBJ = RET_STR

        ElseIf UCase(RETURN_OBJ.GetType().Name.ToString()).Contains("DOUBLE") Then
            If DataGridView.Item(Col, Row).Value Is System.DBNull.Value Then
                RET_STR = 0
            Else
                RET_STR = DataGridView.Item(Col, Row).Value
            End If
            RETURN_OBJ = RET_STR
        ElseIf UCase(RETURN_OBJ.GetType().Name.ToString()).Contains("DOUBLE") Or _
               UCase(RETURN_OBJ.GetType().Name.ToString()).Contains("SINGLE") Or _
               UCase(RETURN_OBJ.GetType().Name.ToString()).Contains("INTEGER") Or _
               UCase(RETURN_OBJ.GetType().Name.ToString()).Contains("INT32") Or _
               UCase(RETURN_OBJ.GetType().Name.ToString()).Contains("LONG") Or _
               UCase(RETURN_OBJ.GetType().Name.ToString()).Contains("INT64") Then
            If DataGridView.Item(Col, Row).Value Is System.DBNull.Value Then
                RET_STR = 0
            Else
                RET_STR = DataGridView.Item(Col, Row).Value
            End If
            RETURN_OBJ = RET_STR
        End If

ERROR_PRC:
        If Err.Number <> 0 Then
            Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Scales by 10^DIGIT through repeated multiplication, rounds with Math.Round (ties go to the
    ''' even number), scales back, then passes the result through Format and Val to drop leftover
    ''' binary digits. For example 1.2345 with 2 digits gives 123.45, then 123, then 1.23, while
    ''' 0.125 gives 12.5, then 12, then 0.12. A negative DIGIT rounds to tens, hundreds and so on:
    ''' 1250 with -2 gives 12.5, then 12, then 1200. The result is returned as Object.
    ''' </summary>
    Function MY_ROUND(ByVal VALUE As Double, ByVal DIGIT As Integer)
        MY_ROUND = VALUE
        Dim I As Integer

        If DIGIT >= 0 Then
            Dim SETTING As String = "0."
            For I = 0 To DIGIT - 1
                VALUE = VALUE * 10
            Next
            VALUE = Math.Round(VALUE)

            For I = 0 To DIGIT - 1
                VALUE = VALUE / 10
                SETTING = SETTING & "#"
            Next
            VALUE = Val(Format(VALUE, SETTING))
        Else
            DIGIT = DIGIT * -1

            For I = 0 To DIGIT - 1
                VALUE = VALUE / 10
            Next
            VALUE = Math.Round(VALUE)

            For I = 0 To DIGIT - 1
                VALUE = VALUE * 10
            Next
        End If


        MY_ROUND = VALUE
    End Function
    ''' <summary>
    ''' Scales up in Decimal so that the multiplication adds no binary error before Math.Ceiling,
    ''' then divides back in Double. For example 1.231 with 2 digits gives 123.1, then 124, then
    ''' 1.24; -1.239 gives -123.9, then -123, then -1.23, because Ceiling moves toward positive
    ''' infinity. A negative DIGIT works in Double: 1201 with -2 gives 13, then 1300. CDec throws
    ''' for NaN or values outside Decimal's range.
    ''' </summary>
    Function MY_ROUND_UP(ByVal VALUE As Double, ByVal DIGIT As Integer)
        MY_ROUND_UP = VALUE
        Dim I As Integer

        If DIGIT >= 0 Then
            Dim SETTING As String = "0."
            Dim DEC_VALUE As Decimal = CDec(VALUE)
            For I = 0 To DIGIT - 1
                DEC_VALUE = DEC_VALUE * 10
            Next
            VALUE = Math.Ceiling(DEC_VALUE)

            For I = 0 To DIGIT - 1
                VALUE = VALUE / 10
            Next
        Else
            DIGIT = DIGIT * -1

            For I = 0 To DIGIT - 1
                VALUE = VALUE / 10
            Next
            VALUE = Math.Ceiling(VALUE)

            For I = 0 To DIGIT - 1
                VALUE = VALUE * 10
            Next
        End If


        MY_ROUND_UP = VALUE
    End Function
    ''' <summary>
    ''' Mirror of MY_ROUND_UP using Math.Floor: 1.239 with 2 digits gives 1.23, and -1.231 gives
    ''' -123.1, then -124, then -1.24, because Floor moves toward negative infinity.
    ''' </summary>
    Function MY_ROUND_DOWN(ByVal VALUE As Double, ByVal DIGIT As Integer)
        MY_ROUND_DOWN = VALUE
        Dim I As Integer

        If DIGIT >= 0 Then
            Dim SETTING As String = "0."
            Dim DEC_VALUE As Decimal = CDec(VALUE)
            For I = 0 To DIGIT - 1
                DEC_VALUE = DEC_VALUE * 10
            Next
            VALUE = Math.Floor(DEC_VALUE)

            For I = 0 To DIGIT - 1
                VALUE = VALUE / 10
            Next
        Else
            DIGIT = DIGIT * -1

            For I = 0 To DIGIT - 1
                VALUE = VALUE / 10
            Next
            VALUE = Math.Floor(VALUE)

            For I = 0 To DIGIT - 1
                VALUE = VALUE * 10
            Next
        End If


        MY_ROUND_DOWN = VALUE
    End Function
#End Region

#Region "EXCELL FUNCTION"

    ''' <summary>
    ''' Attaches to a running Excel instance through GetObject and starts a new one with
    ''' CreateObject only if that fails. The result is also stored in COMMON_ExcelApp, which the
    ''' cell helpers use by default. Because of On Error Resume Next, a failed CreateObject stores
    ''' and returns Nothing without any message.
    ''' </summary>
    Function START_EXCELL()
        On Error Resume Next
        Dim MY_AP = GetObject(, "Excel.Application")
        If Err.Number <> 0 Or MY_AP Is Nothing Then
            MY_AP = CreateObject("Excel.Application")
        End If

        COMMON_ExcelApp = MY_AP
        START_EXCELL = MY_AP
    End Function

    ''' <summary>
    ''' EXCELL_SHEET_EXIST selects the named sheet as a side effect, so SelectedSheets.Delete
    ''' removes that sheet. One specific error number gets its own message to the user; all other
    ''' errors are ignored.
    ''' </summary>
    Sub SHEET_DELETE(ByVal SHEET_NAME As String, ByVal ExcelApp As Object, ByVal mysheet As Object)
        On Error GoTo ERROR_PRC
        Dim MODUL_NAME As String = "SHEET_DELETE"

        If EXCELL_SHEET_EXIST(ExcelApp, SHEET_NAME) Then
            ExcelApp.ActiveWindow.SelectedSheets.Delete()
        End If

ERROR_PRC:
        If Err.Number <> 0 Then
            If Err.Number = -2147418111 Then
                Call MY_MSG_BOX("엑셀의 셀 편집상태를 해제하시고 재시도하세요.")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the sheet either to the front of the workbook or just before the original, then
    ''' renames the copy, which Excel makes the active sheet. mysheet is passed ByVal, so the
    ''' caller's variable does not change; the copy stays reachable as ExcelApp.ActiveSheet. Errors
    ''' other than the specific number above show a message naming the module.
    ''' </summary>
    Sub SHEET_COPY(ByVal ORG_SHEET_NAME As String, ByVal COPY_SHEET_NAME As String, ByVal ExcelApp As Object, ByVal mysheet As Object, Optional ByVal FIRST_PAGE As Boolean = True)
        On Error GoTo ERROR_PRC
        Dim MODUL_NAME As String = "SHEET_COPY"

        If FIRST_PAGE Then
            ExcelApp.Sheets(ORG_SHEET_NAME).Copy(Before:=ExcelApp.Sheets(1))
        Else
            ExcelApp.Sheets(ORG_SHEET_NAME).Copy(Before:=ExcelApp.Sheets(ORG_SHEET_NAME))
        End If

        mysheet = ExcelApp.ActiveSheet
        mysheet.Name = COPY_SHEET_NAME

ERROR_PRC:
        If Err.Number <> 0 Then
            If Err.Number = -2147418111 Then
                Call MY_MSG_BOX("엑셀의 셀 편집상태를 해제하시고 재시도하세요.")
            Else
                Call MY_MSG_BOX("Error Modul Name" & vbNewLine & MODUL_NAME)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Finds the open workbook whose file name, with the folder stripped from SAVE_FILE, matches,
    ''' then selects SHEET_NAME in it and takes the active sheet. It searches COMMON_xlBook unless
    ''' another collection is passed, using the 1-based COM indexes. With no match nothing changes.
    ''' There is no error handler.
    ''' </summary>
    Sub GET_MYSHEET(ByVal SAVE_FILE As String, ByVal SHEET_NAME As String, Optional ByVal xlBook_ As Object = Nothing, Optional ByRef mysheet_ As Object = Nothing)
        Dim FILE_NAME As String
        Dim I As Integer

        Dim xlBook As Object = COMMON_xlBook
        If Not xlBook_ Is Nothing Then
            xlBook = xlBook_
        End If

        Dim mysheet As Object = COMMON_mysheet
        If Not mysheet_ Is Nothing Then
            mysheet = mysheet_
        End If


        FILE_NAME = My.Computer.FileSystem.GetFileInfo(SAVE_FILE).Name

        For I = 1 To xlBook.COUNT
            If xlBook.Item(I).NAME = FILE_NAME Then
                xlBook.Item(I).Sheets(SHEET_NAME).Select()
                mysheet = xlBook.Item(I).ActiveSheet
                ' When the caller passes its own sheet variable, only that ByRef variable is
                ' updated and COMMON_mysheet is left alone.
                If mysheet_ Is Nothing Then COMMON_mysheet = mysheet Else mysheet_ = mysheet
                Exit Sub
            End If
        Next
    End Sub
    Sub EXCELL_CELL_EDIT(ByVal ALPHA As String, ByVal LINE As Integer, ByVal DATA As Double, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        On Error GoTo ERROR_PRC
        Dim MODUL_NAME As String = "EXCELL_CELL_EDIT"
        ALPHA = UCase(ALPHA)

        Dim ExcelApp As Object = COMMON_ExcelApp
        If Not (ExcelApp_ Is Nothing) Then
            ExcelApp = ExcelApp_
        End If


        Dim mysheet As Object = COMMON_mysheet
        If Not (mysheet_ Is Nothing) Then
            mysheet = mysheet_
        End If

        mysheet.Range(ALPHA & CStr(LINE)).Select()
        ExcelApp.ActiveCell.FormulaR1C1 = DATA

ERROR_PRC:
        If Err.Number <> 0 Then
        End If
    End Sub
    ''' <summary>
    ''' Takes a complete address such as "C7" and writes the number into it.
    ''' </summary>
    Sub EXCELL_CELL_EDIT(ByVal ALPHA_LINE As String, ByVal DATA As Double, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        On Error GoTo ERROR_PRC
        Dim MODUL_NAME As String = "EXCELL_CELL_EDIT"

        Dim ExcelApp As Object = COMMON_ExcelApp
        If Not (ExcelApp_ Is Nothing) Then
            ExcelApp = ExcelApp_
        End If


        Dim mysheet As Object = COMMON_mysheet
        If Not (mysheet_ Is Nothing) Then
            mysheet = mysheet_
        End If

        mysheet.Range(ALPHA_LINE).Select()
        ExcelApp.ActiveCell.FormulaR1C1 = DATA

ERROR_PRC:
        If Err.Number <> 0 Then
        End If
    End Sub
    Sub EXCELL_CELL_EDIT(ByVal ALPHA_LINE As String, ByVal DATA As Integer, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        On Error GoTo ERROR_PRC
        Dim MODUL_NAME As String = "EXCELL_CELL_EDIT"

        Dim ExcelApp As Object = COMMON_ExcelApp
        If Not (ExcelApp_ Is Nothing) Then
            ExcelApp = ExcelApp_
        End If


        Dim mysheet As Object = COMMON_mysheet
        If Not (mysheet_ Is Nothing) Then
            mysheet = mysheet_
        End If

        mysheet.Range(ALPHA_LINE).Select()
        ExcelApp.ActiveCell.FormulaR1C1 = DATA

ERROR_PRC:
        If Err.Number <> 0 Then
        End If
    End Sub
    ''' <summary>
    ''' Text assigned to FormulaR1C1 that starts with "=" is taken by Excel as an R1C1 formula; any
    ''' other text is entered as a constant.
    ''' </summary>
    Sub EXCELL_CELL_EDIT(ByVal ALPHA_LINE As String, ByVal DATA As String, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        On Error GoTo ERROR_PRC
        Dim MODUL_NAME As String = "EXCELL_CELL_EDIT"

        Dim ExcelApp As Object = COMMON_ExcelApp
        If Not (ExcelApp_ Is Nothing) Then
            ExcelApp = ExcelApp_
        End If


        Dim mysheet As Object = COMMON_mysheet
        If Not (mysheet_ Is Nothing) Then
            mysheet = mysheet_
        End If

        mysheet.Range(ALPHA_LINE).Select()
        ExcelApp.ActiveCell.FormulaR1C1 = DATA

ERROR_PRC:
        If Err.Number <> 0 Then
        End If
    End Sub
    Sub EXCELL_CELL_EDIT(ByVal ALPHA As String, ByVal LINE As Integer, ByVal DATA As String, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        On Error GoTo ERROR_PRC
        Dim MODUL_NAME As String = "EXCELL_CELL_EDIT"
        ALPHA = UCase(ALPHA)


        Dim ExcelApp As Object = COMMON_ExcelApp
        If Not (ExcelApp_ Is Nothing) Then
            ExcelApp = ExcelApp_
        End If


        Dim mysheet As Object = COMMON_mysheet
        If Not (mysheet_ Is Nothing) Then
            mysheet = mysheet_
        End If

        mysheet.Range(ALPHA & CStr(LINE)).Select()
        ExcelApp.ActiveCell.FormulaR1C1 = DATA

ERROR_PRC:
        If Err.Number <> 0 Then
        End If
    End Sub
    ''' <summary>
    ''' Same as the letter-and-row string overload, but writes through Value instead of FormulaR1C1.
    ''' </summary>
    Sub EXCELL_CELL_EDIT_VALUE(ByVal ALPHA As String, ByVal LINE As Integer, ByVal DATA As String, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        On Error GoTo ERROR_PRC
        Dim MODUL_NAME As String = "EXCELL_CELL_EDIT"
        ALPHA = UCase(ALPHA)


        Dim ExcelApp As Object = COMMON_ExcelApp
        If Not (ExcelApp_ Is Nothing) Then
            ExcelApp = ExcelApp_
        End If


        Dim mysheet As Object = COMMON_mysheet
        If Not (mysheet_ Is Nothing) Then
            mysheet = mysheet_
        End If

        mysheet.Range(ALPHA & CStr(LINE)).Select()
        ExcelApp.ActiveCell.Value = DATA

ERROR_PRC:
        If Err.Number <> 0 Then
        End If
    End Sub
    ''' <summary>
    ''' The column is given as a number, and the address is built from ALPHABET(ALPHA) followed by
    ''' the row.
    ''' </summary>
    Sub EXCELL_CELL_EDIT(ByVal ALPHA As Integer, ByVal LINE As Integer, ByVal DATA As String, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        On Error GoTo ERROR_PRC
        Dim MODUL_NAME As String = "EXCELL_CELL_EDIT"
        ALPHA = UCase(ALPHA)


        Dim ExcelApp As Object = COMMON_ExcelApp
        If Not (ExcelApp_ Is Nothing) Then
            ExcelApp = ExcelApp_
        End If


        Dim mysheet As Object = COMMON_mysheet
        If Not (mysheet_ Is Nothing) Then
            mysheet = mysheet_
        End If

        mysheet.Range(ALPHABET(ALPHA) & CStr(LINE)).Select()
        ExcelApp.ActiveCell.FormulaR1C1 = DATA

ERROR_PRC:
        If Err.Number <> 0 Then
        End If
    End Sub
    ''' <summary>
    ''' Numeric-column overload for numbers; the value goes through Val before being written.
    ''' </summary>
    Sub EXCELL_CELL_EDIT(ByVal ALPHA As Integer, ByVal LINE As Integer, ByVal DATA As Double, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        On Error GoTo ERROR_PRC
        Dim MODUL_NAME As String = "EXCELL_CELL_EDIT"
        ALPHA = UCase(ALPHA)


        Dim ExcelApp As Object = COMMON_ExcelApp
        If Not (ExcelApp_ Is Nothing) Then
            ExcelApp = ExcelApp_
        End If


        Dim mysheet As Object = COMMON_mysheet
        If Not (mysheet_ Is Nothing) Then
            mysheet = mysheet_
        End If

        mysheet.Range(ALPHABET(ALPHA) & CStr(LINE)).Select()
        ExcelApp.ActiveCell.FormulaR1C1 = Val(DATA)

ERROR_PRC:
        If Err.Number <> 0 Then
        End If
    End Sub

    ''' <summary>
    ''' Reads the cell's value as trimmed text. An empty cell yields Nothing, the Trim call fails,
    ''' and ERROR_PRC sets VALUE to "", so every failure ends as "".
    ''' </summary>
    Sub EXCELL_CELL_GET(ByVal ALPHA As String, ByVal LINE As Integer, ByRef VALUE As String, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        On Error GoTo ERROR_PRC
        Dim MODUL_NAME As String = "EXCELL_CELL_GET"
        ALPHA = UCase(ALPHA)


        Dim ExcelApp As Object = COMMON_ExcelApp
        If Not (ExcelApp_ Is Nothing) Then
            ExcelApp = ExcelApp_
        End If


        Dim mysheet As Object = COMMON_mysheet
        If Not (mysheet_ Is Nothing) Then
            mysheet = mysheet_
        End If

        mysheet.Range(ALPHA & CStr(LINE)).Select()

        VALUE = ExcelApp.ActiveCell.VALUE
        VALUE = VALUE.Trim()
        If VALUE Is Nothing Then
            VALUE = ""
        End If


ERROR_PRC:
        If Err.Number <> 0 Then
            VALUE = ""
        End If
    End Sub
    ''' <summary>
    ''' Commas are removed before Val, so "1,234" gives 1234. Val stops at the first non-numeric
    ''' character, so "12kg" gives 12, and the Integer target rounds "3.6" to 4. An empty cell
    ''' becomes "0", which gives 0. On any other error VALUE keeps what the caller passed in.
    ''' </summary>
    Sub EXCELL_CELL_GET(ByVal ALPHA As String, ByVal LINE As Integer, ByRef VALUE As Integer, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        On Error GoTo ERROR_PRC
        Dim MODUL_NAME As String = "EXCELL_CELL_GET"
        ALPHA = UCase(ALPHA)
        Dim T_VALUE As String

        Dim ExcelApp As Object = COMMON_ExcelApp
        If Not (ExcelApp_ Is Nothing) Then
            ExcelApp = ExcelApp_
        End If

        Dim mysheet As Object = COMMON_mysheet
        If Not (mysheet_ Is Nothing) Then
            mysheet = mysheet_
        End If

        mysheet.Range(ALPHA & CStr(LINE)).Select()

        T_VALUE = ExcelApp.ActiveCell.VALUE

        If T_VALUE Is Nothing Then
            T_VALUE = 0
        End If

        T_VALUE = T_VALUE.Replace(",", "")
        VALUE = Val(T_VALUE)


ERROR_PRC:
        If Err.Number <> 0 Then
            T_VALUE = 0
        End If
    End Sub
    ''' <summary>
    ''' Same parsing as the Integer version without the rounding: "1,234.5" gives 1234.5.
    ''' </summary>
    Sub EXCELL_CELL_GET(ByVal ALPHA As String, ByVal LINE As Integer, ByRef VALUE As Double, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        On Error GoTo ERROR_PRC
        Dim MODUL_NAME As String = "EXCELL_CELL_GET"
        ALPHA = UCase(ALPHA)
        Dim T_VALUE As String

        Dim ExcelApp As Object = COMMON_ExcelApp
        If Not (ExcelApp_ Is Nothing) Then
            ExcelApp = ExcelApp_
        End If

        Dim mysheet As Object = COMMON_mysheet
        If Not (mysheet_ Is Nothing) Then
            mysheet = mysheet_
        End If

        mysheet.Range(ALPHA & CStr(LINE)).Select()

        T_VALUE = ExcelApp.ActiveCell.VALUE

        If T_VALUE Is Nothing Then
            T_VALUE = 0
        End If

        T_VALUE = T_VALUE.Replace(",", "")
        VALUE = Val(T_VALUE)


ERROR_PRC:
        If Err.Number <> 0 Then
            T_VALUE = 0
        End If
    End Sub


    ''' <summary>
    ''' Numeric-column version of the text read; the address comes from ALPHABET(ALPHA) and the same
    ''' empty-cell and error rules apply.
    ''' </summary>
    Sub EXCELL_CELL_GET(ByVal ALPHA As Integer, ByVal LINE As Integer, ByRef VALUE As String, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        On Error GoTo ERROR_PRC
        Dim MODUL_NAME As String = "EXCELL_CELL_GET"
        ALPHA = UCase(ALPHA)


        Dim ExcelApp As Object = COMMON_ExcelApp
        If Not (ExcelApp_ Is Nothing) Then
            ExcelApp = ExcelApp_
        End If


        Dim mysheet As Object = COMMON_mysheet
        If Not (mysheet_ Is Nothing) Then
            mysheet = mysheet_
        End If

        mysheet.Range(ALPHABET(ALPHA) & CStr(LINE)).Select()

        VALUE = ExcelApp.ActiveCell.VALUE
        VALUE = VALUE.Trim()
        If VALUE Is Nothing Then
            VALUE = ""
        End If


ERROR_PRC:
        If Err.Number <> 0 Then
            VALUE = ""
        End If
    End Sub
    ''' <summary>
    ''' Numeric-column version of the Integer read, with the same comma removal and Val parsing.
    ''' </summary>
    Sub EXCELL_CELL_GET(ByVal ALPHA As Integer, ByVal LINE As Integer, ByRef VALUE As Integer, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        On Error GoTo ERROR_PRC
        Dim MODUL_NAME As String = "EXCELL_CELL_GET"
        Dim T_VALUE As String
        ALPHA = UCase(ALPHA)


        Dim ExcelApp As Object = COMMON_ExcelApp
        If Not (ExcelApp_ Is Nothing) Then
            ExcelApp = ExcelApp_
        End If


        Dim mysheet As Object = COMMON_mysheet
        If Not (mysheet_ Is Nothing) Then
            mysheet = mysheet_
        End If

        mysheet.Range(ALPHABET(ALPHA) & CStr(LINE)).Select()

        T_VALUE = ExcelApp.ActiveCell.VALUE
        If T_VALUE Is Nothing Then
            T_VALUE = 0
        End If

        T_VALUE = T_VALUE.Replace(",", "")
        VALUE = Val(T_VALUE)

ERROR_PRC:
        If Err.Number <> 0 Then
            T_VALUE = 0
        End If
    End Sub
    ''' <summary>
    ''' Numeric-column version of the Double read, with the same comma removal and Val parsing.
    ''' </summary>
    Sub EXCELL_CELL_GET(ByVal ALPHA As Integer, ByVal LINE As Integer, ByRef VALUE As Double, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        On Error GoTo ERROR_PRC
        Dim MODUL_NAME As String = "EXCELL_CELL_GET"
        Dim T_VALUE As String
        ALPHA = UCase(ALPHA)


        Dim ExcelApp As Object = COMMON_ExcelApp
        If Not (ExcelApp_ Is Nothing) Then
            ExcelApp = ExcelApp_
        End If


        Dim mysheet As Object = COMMON_mysheet
        If Not (mysheet_ Is Nothing) Then
            mysheet = mysheet_
        End If

        mysheet.Range(ALPHABET(ALPHA) & CStr(LINE)).Select()

        T_VALUE = ExcelApp.ActiveCell.VALUE
        If T_VALUE Is Nothing Then
            T_VALUE = 0
        End If

        T_VALUE = T_VALUE.Replace(",", "")
        VALUE = Val(T_VALUE)

ERROR_PRC:
        If Err.Number <> 0 Then
            T_VALUE = 0
        End If
    End Sub
    ''' <summary>
    ''' Returns True when selecting the sheet succeeds and False on any error, including a Nothing
    ''' application. The sheet stays selected afterwards, which SHEET_DELETE relies on.
    ''' </summary>
    Function EXCELL_SHEET_EXIST(ByVal ExcelApp_ As Object, ByVal SHEET_NAME As String) As Boolean
        On Error GoTo ERROR_PRC
        Dim MODUL_NAME As String = "EXCELL_SHEET_EXIST"
        Dim ExcelApp As Object = ExcelApp_

        EXCELL_SHEET_EXIST = True
        ExcelApp.Sheets(SHEET_NAME).Select()
ERROR_PRC:
        If Err.Number <> 0 Then
            EXCELL_SHEET_EXIST = False
        End If
    End Function
#End Region

End Module
