' Loads lookup tables and AMCA test data from an OLE DB database into module-level arrays that the
' rest of the program reads, and builds fan curve point sets from them. Most readers use two
' passes: a COUNT(*) query sizes the target array, then a SELECT query fills it row by row through
' DATA_READ_DB, so the table must not change between the two queries. COMMON_DATA_READ runs the
' startup loads in sequence. GetBaseSPLINE builds SplineData either from per-type performance
' rows, optionally resampled against a catalog row, or from AMCA rows loaded by AMCA_SEARCH_OPEN.
' GET_CURVE_POINT and HP_KW_CONVERT then work only on the in-memory arrays.
Imports _Dorrerix_Fan_Design._FAN__Record_Define
Imports _Dorrerix_Fan_Design.DataBase_Control

Module _FAN__DataBase_Read

    ''' <summary>
    ''' Module-level array of DB_CURVE_MAIN, the same element type that DBA_OPEN_TABLE fills through
    ''' its ByRef argument.
    ''' </summary>
    Public DB_CURVE_DISP As Mod_Curve_CALCULATION.DB_CURVE_MAIN()

    ''' <summary>
    ''' Startup load. Each reader below clears its own array before querying, so calling this again
    ''' reloads everything from the current database contents.
    ''' </summary>
    Public Sub COMMON_DATA_READ()

        FAN_DATA_STD_DWG_CODE_T_READ()
        Mod_Curve_CALCULATION._WINDOWS_COLOR_T_INIT(Nothing)
        MOTOR_KW_HP_INIT()

        ' The four grid-line readers share one table and differ only in the GUBUN value and the
        ' array they fill.
        GRID_LINE_정압_READ()
        GRID_LINE_축동력_READ()
        GRID_LINE_풍량_READ()
        GRID_LINE_풍량_풍량_그래프_READ()


    End Sub
    ''' <summary>
    ''' Fills MOTOR_KW_HP_REC with KW/HP pairs in the order the SELECT returns them, with no ORDER
    ''' BY. HP_KW_CONVERT relies on that order.
    ''' </summary>
    Public Sub MOTOR_KW_HP_INIT()

        On Error GoTo SUB_ERR

        ' Clearing first means that on an empty table or a failed query the array stays Nothing,
        ' so HP_KW_CONVERT will try to load again on its next call.
        MOTOR_KW_HP_REC = Nothing
        Dim SELT_Q As String

        Dim dataReader As OleDb.OleDbDataReader
        Dim dataCommand As OleDb.OleDbCommand
        Dim cnt As Integer = 0

        SELT_Q = "SELECT count(*) as cnt FROM " & TABLE_MOTOR_KW_HP_T & " "
        dataCommand = New OleDb.OleDbCommand(SELT_Q, SQL_CON())
        dataReader = dataCommand.ExecuteReader()

        Do While dataReader.Read()
            DATA_READ_DB(dataReader, "CNT", cnt)
        Loop
        dataReader.Close()

        ' Zero rows leaves MOTOR_KW_HP_REC as Nothing rather than an empty array.
        If cnt <= 0 Then Exit Sub

        ReDim MOTOR_KW_HP_REC(cnt - 1)

        SELT_Q = "SELECT * FROM " & TABLE_MOTOR_KW_HP_T & " "

        dataCommand = New OleDb.OleDbCommand(SELT_Q, SQL_CON())
        dataReader = dataCommand.ExecuteReader()

        ' cnt is reused as the row index. The array was sized by the COUNT pass, so a row added
        ' between the two queries would index past the end and land in SUB_ERR.
        cnt = 0
        Do While dataReader.Read()
            DATA_READ_DB(dataReader, "KW", MOTOR_KW_HP_REC(cnt).KW)
            DATA_READ_DB(dataReader, "HP", MOTOR_KW_HP_REC(cnt).HP)
            cnt = cnt + 1
        Loop
        dataReader.Close()

' Reached both on normal fall-through and on error. Err.Number is 0 on the normal path, so the
' message box shows only after a failure.
SUB_ERR:
        If Err.Number <> 0 Then
            Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub
    ''' <summary>
    ''' Returns the HP (TO_HP True) or KW of the first table row whose KW is at least BKW. For
    ''' example, with rows KW 5.5, 7.5 and 11, a BKW of 6 skips 5.5 and returns the 7.5 row. The
    ''' first match wins, so the smallest fitting size comes back only if rows are stored in
    ''' ascending KW.
    ''' </summary>
    Public Function HP_KW_CONVERT(ByVal BKW As Double, Optional ByVal TO_HP As Boolean = True) As Double

        ' Lazy load, so callers need not run COMMON_DATA_READ first.
        If MOTOR_KW_HP_REC Is Nothing Then MOTOR_KW_HP_INIT()

        HP_KW_CONVERT = 0

        For ii = 0 To MOTOR_KW_HP_REC.GetUpperBound(0)
            If BKW <= MOTOR_KW_HP_REC(ii).KW Then
                If TO_HP Then
                    HP_KW_CONVERT = MOTOR_KW_HP_REC(ii).HP
                Else
                    HP_KW_CONVERT = MOTOR_KW_HP_REC(ii).KW
                End If
                Exit For
            End If
            ' Runs only when the last row was checked without a match, so BKW exceeds every
            ' tabulated KW. BKW is rounded up to a multiple of 10, and HP is that value divided by
            ' 0.75 and rounded up. Example, if MY_ROUND_UP(x, 0) gives the next whole number: BKW
            ' 123 becomes 130, and the HP result is MY_ROUND_UP(173.33) = 174.
            If ii = MOTOR_KW_HP_REC.GetUpperBound(0) Then
                BKW = MY_ROUND_UP(BKW / 10, 0) * 10
                If TO_HP Then
                    HP_KW_CONVERT = MY_ROUND_UP(BKW / 0.75, 0)
                Else
                    HP_KW_CONVERT = BKW
                End If
                BKW = MY_ROUND_UP((HP_KW_CONVERT) / 10, 0) * 10
            End If
        Next

    End Function
    ''' <summary>
    ''' Loads every row of FAN_DATA_STD_DWG_CODE_T into _FAN_DWG_REC, using SELECT_QUERY rather than
    ''' a command built here. A Nothing reader from either query ends the sub with the array still
    ''' Nothing or only sized.
    ''' </summary>
    Public Sub FAN_DATA_STD_DWG_CODE_T_READ()

        Dim dataReader As OleDb.OleDbDataReader
        Dim ii As Integer

        dataReader = SELECT_QUERY("SELECT COUNT(*) AS CNT from FAN_DATA_STD_DWG_CODE_T ", 0, Nothing)

        _FAN_DWG_REC = Nothing

        If dataReader Is Nothing Then Exit Sub

        Do While dataReader.Read()
            ' COUNT returns a single row, so this ReDim runs once. A count of 0 gives ReDim(-1),
            ' which in VB.NET is a zero-length array, not Nothing.
            ReDim _FAN_DWG_REC(dataReader("CNT") - 1)
        Loop
        dataReader.Close()
        dataReader = SELECT_QUERY("SELECT * from FAN_DATA_STD_DWG_CODE_T   ", 0, Nothing)

        If dataReader Is Nothing Then Exit Sub

        ii = 0
        Do While dataReader.Read()

            DATA_READ_DB(dataReader, "FAN_CODE_TYPE", _FAN_DWG_REC(ii).FAN_CODE_TYPE)

            DATA_READ_DB(dataReader, "SEQ_NO", _FAN_DWG_REC(ii).SEQ_NO)
            DATA_READ_DB(dataReader, "CODE", _FAN_DWG_REC(ii).CODE)
            DATA_READ_DB(dataReader, "USE_CODE", _FAN_DWG_REC(ii).USE_CODE)

            ' The record's VALUE array is unallocated after the outer ReDim. It is sized here to
            ' 11 slots (0 to 10) to match columns VALUE_00 to VALUE_10 before DATA_READ_DB writes
            ' into it.
            ReDim _FAN_DWG_REC(ii).VALUE(10)

            DATA_READ_DB(dataReader, "VALUE_00", _FAN_DWG_REC(ii).VALUE(0))
            DATA_READ_DB(dataReader, "VALUE_01", _FAN_DWG_REC(ii).VALUE(1))
            DATA_READ_DB(dataReader, "VALUE_02", _FAN_DWG_REC(ii).VALUE(2))
            DATA_READ_DB(dataReader, "VALUE_03", _FAN_DWG_REC(ii).VALUE(3))
            DATA_READ_DB(dataReader, "VALUE_04", _FAN_DWG_REC(ii).VALUE(4))
            DATA_READ_DB(dataReader, "VALUE_05", _FAN_DWG_REC(ii).VALUE(5))
            DATA_READ_DB(dataReader, "VALUE_06", _FAN_DWG_REC(ii).VALUE(6))
            DATA_READ_DB(dataReader, "VALUE_07", _FAN_DWG_REC(ii).VALUE(7))
            DATA_READ_DB(dataReader, "VALUE_08", _FAN_DWG_REC(ii).VALUE(8))
            DATA_READ_DB(dataReader, "VALUE_09", _FAN_DWG_REC(ii).VALUE(9))
            DATA_READ_DB(dataReader, "VALUE_10", _FAN_DWG_REC(ii).VALUE(10))

            ii = ii + 1
        Loop
        dataReader.Close()

    End Sub
    ''' <summary>
    ''' Loads grid-line rows with GUBUN '정압' into GRID_LINE_정압 (MAX_VALUE, LINE_CNT, LINE_VALUE),
    ''' using the same count-then-fill pattern as its three siblings. A change to one usually
    ''' belongs in all four.
    ''' </summary>
    Public Sub GRID_LINE_정압_READ()

        Dim dataReader As OleDb.OleDbDataReader
        Dim ii As Integer

        dataReader = SELECT_QUERY("SELECT COUNT(*) AS CNT from " & TABLE_GRID_LINE_DEFINE_T & " where GUBUN = '정압'", 0, Nothing)

        GRID_LINE_정압 = Nothing

        If dataReader Is Nothing Then Exit Sub

        Do While dataReader.Read()
            ReDim GRID_LINE_정압(dataReader("CNT") - 1)
        Loop
        dataReader.Close()
        ' The WHERE clause must match the COUNT query exactly, or the fill loop and the array size
        ' disagree.
        dataReader = SELECT_QUERY("SELECT * from " & TABLE_GRID_LINE_DEFINE_T & " where GUBUN = '정압'", 0, Nothing)

        If dataReader Is Nothing Then Exit Sub

        ii = 0
        Do While dataReader.Read()

            DATA_READ_DB(dataReader, "MAX_VALUE", GRID_LINE_정압(ii).MAX_VALUE)
            DATA_READ_DB(dataReader, "LINE_CNT", GRID_LINE_정압(ii).LINE_CNT)
            DATA_READ_DB(dataReader, "LINE_VALUE", GRID_LINE_정압(ii).LINE_VALUE)

            ii = ii + 1
        Loop
        dataReader.Close()

    End Sub
    ''' <summary>
    ''' Same as GRID_LINE_정압_READ but for GUBUN '축동력' into GRID_LINE_축동력.
    ''' </summary>
    Public Sub GRID_LINE_축동력_READ()

        Dim dataReader As OleDb.OleDbDataReader
        Dim ii As Integer

        dataReader = SELECT_QUERY("SELECT COUNT(*) AS CNT from " & TABLE_GRID_LINE_DEFINE_T & " where GUBUN = '축동력'", 0, Nothing)

        GRID_LINE_축동력 = Nothing

        If dataReader Is Nothing Then Exit Sub

        Do While dataReader.Read()
            ReDim GRID_LINE_축동력(dataReader("CNT") - 1)
        Loop
        dataReader.Close()
        dataReader = SELECT_QUERY("SELECT * from " & TABLE_GRID_LINE_DEFINE_T & " where GUBUN = '축동력'", 0, Nothing)

        If dataReader Is Nothing Then Exit Sub

        ii = 0
        Do While dataReader.Read()

            DATA_READ_DB(dataReader, "MAX_VALUE", GRID_LINE_축동력(ii).MAX_VALUE)
            DATA_READ_DB(dataReader, "LINE_CNT", GRID_LINE_축동력(ii).LINE_CNT)
            DATA_READ_DB(dataReader, "LINE_VALUE", GRID_LINE_축동력(ii).LINE_VALUE)

            ii = ii + 1
        Loop
        dataReader.Close()

    End Sub
    ''' <summary>
    ''' Same pattern for GUBUN '풍량_그래프' into GRID_LINE_풍량_그래프.
    ''' </summary>
    Public Sub GRID_LINE_풍량_풍량_그래프_READ()

        Dim dataReader As OleDb.OleDbDataReader
        Dim ii As Integer

        dataReader = SELECT_QUERY("SELECT COUNT(*) AS CNT from " & TABLE_GRID_LINE_DEFINE_T & " where GUBUN = '풍량_그래프'", 0, Nothing)

        GRID_LINE_풍량_그래프 = Nothing

        If dataReader Is Nothing Then Exit Sub

        Do While dataReader.Read()
            ReDim GRID_LINE_풍량_그래프(dataReader("CNT") - 1)
        Loop
        dataReader.Close()
        dataReader = SELECT_QUERY("SELECT * from " & TABLE_GRID_LINE_DEFINE_T & " where GUBUN = '풍량_그래프'", 0, Nothing)

        If dataReader Is Nothing Then Exit Sub

        ii = 0
        Do While dataReader.Read()

            DATA_READ_DB(dataReader, "MAX_VALUE", GRID_LINE_풍량_그래프(ii).MAX_VALUE)
            DATA_READ_DB(dataReader, "LINE_CNT", GRID_LINE_풍량_그래프(ii).LINE_CNT)
            DATA_READ_DB(dataReader, "LINE_VALUE", GRID_LINE_풍량_그래프(ii).LINE_VALUE)

            ii = ii + 1
        Loop
        dataReader.Close()

    End Sub
    ''' <summary>
    ''' Same pattern for GUBUN '풍량' into GRID_LINE_풍량.
    ''' </summary>
    Public Sub GRID_LINE_풍량_READ()

        Dim dataReader As OleDb.OleDbDataReader
        Dim ii As Integer

        dataReader = SELECT_QUERY("SELECT COUNT(*) AS CNT from " & TABLE_GRID_LINE_DEFINE_T & " where GUBUN = '풍량'", 0, Nothing)

        GRID_LINE_풍량 = Nothing

        If dataReader Is Nothing Then Exit Sub

        Do While dataReader.Read()
            ReDim GRID_LINE_풍량(dataReader("CNT") - 1)
        Loop
        dataReader.Close()
        dataReader = SELECT_QUERY("SELECT * from " & TABLE_GRID_LINE_DEFINE_T & " where GUBUN = '풍량'", 0, Nothing)

        If dataReader Is Nothing Then Exit Sub

        ii = 0
        Do While dataReader.Read()

            DATA_READ_DB(dataReader, "MAX_VALUE", GRID_LINE_풍량(ii).MAX_VALUE)
            DATA_READ_DB(dataReader, "LINE_CNT", GRID_LINE_풍량(ii).LINE_CNT)
            DATA_READ_DB(dataReader, "LINE_VALUE", GRID_LINE_풍량(ii).LINE_VALUE)

            ii = ii + 1
        Loop
        dataReader.Close()

    End Sub
    ''' <summary>
    ''' Returns True when TABLE_FAN_DATA_STD_DWG_LIST_T has at least one STD_DWG_NAME equal to the
    ''' given name, with ".DWG" appended when the name lacks that extension. On error it shows a
    ''' message and returns False.
    ''' </summary>
    Public Function EXIST_DWG_NAME(ByVal STD_DWG_NAME As String) As Boolean

        On Error GoTo SUB_ERR

        EXIST_DWG_NAME = False

        Dim SELT_Q As String
        Dim DWG_NAME As String

        Dim dataReader As OleDb.OleDbDataReader
        Dim dataCommand As OleDb.OleDbCommand
        Dim cnt As Integer

        ' Both branches use the same query and differ only in the bound name. The check is
        ' case-insensitive through UCase: "FAN01" is looked up as "FAN01.DWG", while "fan01.dwg"
        ' is passed unchanged.
        If UCase(STD_DWG_NAME).Contains(".DWG") Then
            SELT_Q = "select COUNT(*) AS CNT FROM  " & TABLE_FAN_DATA_STD_DWG_LIST_T & " WHERE STD_DWG_NAME = ?"
            DWG_NAME = STD_DWG_NAME
        Else
            SELT_Q = "select COUNT(*) AS CNT FROM  " & TABLE_FAN_DATA_STD_DWG_LIST_T & " WHERE STD_DWG_NAME = ?"
            DWG_NAME = STD_DWG_NAME & ".DWG"
        End If

        dataCommand = New OleDb.OleDbCommand(SELT_Q, SQL_CON())
        ' OLE DB binds ? placeholders by position, not by name, so the order of AddWithValue calls
        ' must follow the order of ? in the SQL.
        dataCommand.Parameters.AddWithValue("@STD_DWG_NAME", DWG_NAME)
        dataReader = dataCommand.ExecuteReader()

        Do While dataReader.Read()
            DATA_READ_DB(dataReader, "CNT", cnt)
        Loop
        dataReader.Close()

        If cnt > 0 Then
            EXIST_DWG_NAME = True
        Else
            EXIST_DWG_NAME = False
        End If

SUB_ERR:
        If Err.Number <> 0 Then
            Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Function
    ''' <summary>
    ''' Fills AMCA_마스터 with every master row ordered by AMCA_NO when AMCA_NO is empty, otherwise
    ''' with rows matching the trimmed AMCA_NO. Errors are dropped silently, so callers should
    ''' expect Nothing or a partly filled array.
    ''' </summary>
    Public Sub AMCA_MASTER_OPEN(Optional ByVal AMCA_NO As String = "")

        On Error GoTo SUB_ERR

        Dim SELT_Q As String

        Dim dataReader As OleDb.OleDbDataReader
        Dim dataCommand As OleDb.OleDbCommand
        Dim cnt As Integer = 0
        Dim jj As Integer = 0

        AMCA_마스터 = Nothing

        If AMCA_NO = "" Then
            SELT_Q = "SELECT COUNT(*) FROM " & TABLE_AMCA_TEST_MASTER_T & " "
        Else
            SELT_Q = "SELECT COUNT(*) FROM " & TABLE_AMCA_TEST_MASTER_T & " WHERE AMCA_NO = ?"
        End If

        dataCommand = New OleDb.OleDbCommand(SELT_Q, SQL_CON())
        If AMCA_NO <> "" Then dataCommand.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        dataReader = dataCommand.ExecuteReader()

        If dataReader.Read Then

            ' The COUNT(*) column has no alias, so it is read by ordinal 0.
            cnt = dataReader.GetValue(0)

            ' With no matching rows AMCA_마스터 stays Nothing, and the fill loop below finds no rows
            ' to write.
            If cnt > 0 Then

                ReDim AMCA_마스터(cnt - 1)

            End If

        End If
        dataReader.Close()

        ' This condition must stay in step with the COUNT branch above so both queries see the
        ' same rows.
        If AMCA_NO = "" Then
            SELT_Q = "SELECT * FROM " & TABLE_AMCA_TEST_MASTER_T & " ORDER BY AMCA_NO"
        Else
            SELT_Q = "SELECT * FROM " & TABLE_AMCA_TEST_MASTER_T & " WHERE AMCA_NO = ? ORDER BY AMCA_NO"
        End If

        dataCommand = New OleDb.OleDbCommand(SELT_Q, SQL_CON())
        If AMCA_NO <> "" Then dataCommand.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        dataReader = dataCommand.ExecuteReader()

        Do While dataReader.Read()

            DATA_READ_DB(dataReader, "검사담당", AMCA_마스터(jj).검사담당)
            DATA_READ_DB(dataReader, "검사업체", AMCA_마스터(jj).검사업체)
            DATA_READ_DB(dataReader, "검사일", AMCA_마스터(jj).검사일)
            DATA_READ_DB(dataReader, "설치형식_소음", AMCA_마스터(jj).설치형식_소음)
            DATA_READ_DB(dataReader, "시작풍량", AMCA_마스터(jj).시작풍량)
            DATA_READ_DB(dataReader, "시험규격_성능", AMCA_마스터(jj).시험규격_성능)
            DATA_READ_DB(dataReader, "시험규격_소음", AMCA_마스터(jj).시험규격_소음)
            DATA_READ_DB(dataReader, "시험형식_성능", AMCA_마스터(jj).시험형식_성능)
            DATA_READ_DB(dataReader, "암카단위기준", AMCA_마스터(jj).암카단위기준)
            DATA_READ_DB(dataReader, "정압눈금갯수", AMCA_마스터(jj).정압눈금갯수)
            DATA_READ_DB(dataReader, "정압단위", AMCA_마스터(jj).정압단위)
            DATA_READ_DB(dataReader, "최대풍량", AMCA_마스터(jj).최대풍량)
            DATA_READ_DB(dataReader, "축동력눈금갯수", AMCA_마스터(jj).축동력눈금갯수)
            DATA_READ_DB(dataReader, "축동력단위", AMCA_마스터(jj).축동력단위)
            DATA_READ_DB(dataReader, "풍량눈금갯수", AMCA_마스터(jj).풍량눈금갯수)
            DATA_READ_DB(dataReader, "풍량단위", AMCA_마스터(jj).풍량단위)
            DATA_READ_DB(dataReader, "효율선갯수", AMCA_마스터(jj).효율선갯수)
            DATA_READ_DB(dataReader, "AMCA_NO", AMCA_마스터(jj).AMCA_NO)
            DATA_READ_DB(dataReader, "blade", AMCA_마스터(jj).blade)
            DATA_READ_DB(dataReader, "FAN모델", AMCA_마스터(jj).FAN모델)
            DATA_READ_DB(dataReader, "InletArea_dia_inch", AMCA_마스터(jj).InletArea_dia_inch)
            DATA_READ_DB(dataReader, "InletArea_dia_mm", AMCA_마스터(jj).InletArea_dia_mm)
            DATA_READ_DB(dataReader, "MODEL", AMCA_마스터(jj).MODEL)
            DATA_READ_DB(dataReader, "Pb", AMCA_마스터(jj).Pb)
            DATA_READ_DB(dataReader, "rho", AMCA_마스터(jj).rho)
            DATA_READ_DB(dataReader, "RPM", AMCA_마스터(jj).RPM)
            DATA_READ_DB(dataReader, "RPM_SOUND", AMCA_마스터(jj).RPM_SOUND)
            DATA_READ_DB(dataReader, "SHR", AMCA_마스터(jj).SHR)
            DATA_READ_DB(dataReader, "TESTNO_성능", AMCA_마스터(jj).TESTNO_성능)
            DATA_READ_DB(dataReader, "TESTNO_소음", AMCA_마스터(jj).TESTNO_소음)

            jj = jj + 1
        Loop
        dataReader.Close()

SUB_ERR:
        If Err.Number <> 0 Then
        End If

    End Sub
    ''' <summary>
    ''' Fills AMCA_성능 with the performance rows of one trimmed AMCA_NO using the count-then-fill
    ''' pattern. No match leaves it Nothing, and errors are dropped silently.
    ''' </summary>
    Public Sub AMCA_성능_OPEN(ByVal AMCA_NO As String)

        On Error GoTo SUB_ERR

        Dim SELT_Q As String

        Dim dataReader As OleDb.OleDbDataReader
        Dim dataCommand As OleDb.OleDbCommand
        Dim cnt As Integer = 0
        Dim jj As Integer = 0

        AMCA_성능 = Nothing

        SELT_Q = "SELECT COUNT(*) FROM " & TABLE_AMCA_TEST_PERFORMANCE_T & " WHERE AMCA_NO = ? "

        dataCommand = New OleDb.OleDbCommand(SELT_Q, SQL_CON())
        dataCommand.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        dataReader = dataCommand.ExecuteReader()

        If dataReader.Read Then

            cnt = dataReader.GetValue(0)

            If cnt > 0 Then

                ReDim AMCA_성능(cnt - 1)

            End If

        End If
        dataReader.Close()
        SELT_Q = "SELECT * FROM " & TABLE_AMCA_TEST_PERFORMANCE_T & " WHERE AMCA_NO = ? ORDER BY AMCA_NO"

        dataCommand = New OleDb.OleDbCommand(SELT_Q, SQL_CON())
        dataCommand.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        dataReader = dataCommand.ExecuteReader()

        Do While dataReader.Read()

            DATA_READ_DB(dataReader, "AMCA_NO", AMCA_성능(jj).AMCA_NO)
            DATA_READ_DB(dataReader, "etas", AMCA_성능(jj).etas)
            DATA_READ_DB(dataReader, "etat", AMCA_성능(jj).etat)
            DATA_READ_DB(dataReader, "H", AMCA_성능(jj).H)
            DATA_READ_DB(dataReader, "Kp", AMCA_성능(jj).Kp)
            DATA_READ_DB(dataReader, "NO", AMCA_성능(jj).NO)
            DATA_READ_DB(dataReader, "Ps", AMCA_성능(jj).Ps)
            DATA_READ_DB(dataReader, "Pt", AMCA_성능(jj).Pt)
            DATA_READ_DB(dataReader, "Pv", AMCA_성능(jj).Pv)
            DATA_READ_DB(dataReader, "Q", AMCA_성능(jj).Q)

            jj = jj + 1
        Loop
        dataReader.Close()

SUB_ERR:
        If Err.Number <> 0 Then
        End If

    End Sub
    ''' <summary>
    ''' Fills AMCA_소음_D with the sound rows of one trimmed AMCA_NO, rescaling 정압 and 풍량 as they are
    ''' read. No match leaves it Nothing, and errors are dropped silently.
    ''' </summary>
    Public Sub AMCA_소음_OPEN(ByVal AMCA_NO As String)

        On Error GoTo SUB_ERR

        Dim SELT_Q As String

        Dim dataReader As OleDb.OleDbDataReader
        Dim dataCommand As OleDb.OleDbCommand
        Dim cnt As Integer = 0
        Dim jj As Integer = 0

        AMCA_소음_D = Nothing

        SELT_Q = "SELECT COUNT(*) FROM " & TABLE_AMCA_TEST_SOUND_T & " WHERE AMCA_NO = ? "

        dataCommand = New OleDb.OleDbCommand(SELT_Q, SQL_CON())
        dataCommand.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        dataReader = dataCommand.ExecuteReader()

        If dataReader.Read Then

            cnt = dataReader.GetValue(0)

            If cnt > 0 Then

                ReDim AMCA_소음_D(cnt - 1)

            End If

        End If
        dataReader.Close()
        SELT_Q = "SELECT * FROM " & TABLE_AMCA_TEST_SOUND_T & " WHERE AMCA_NO = ? ORDER BY AMCA_NO"

        dataCommand = New OleDb.OleDbCommand(SELT_Q, SQL_CON())
        dataCommand.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        dataReader = dataCommand.ExecuteReader()

        Do While dataReader.Read()

            DATA_READ_DB(dataReader, "정압", AMCA_소음_D(jj).정압)
            DATA_READ_DB(dataReader, "풍량", AMCA_소음_D(jj).풍량)
            ' Both values are rescaled right after reading, before any other use: 정압 is multiplied
            ' by 9.806657 and 풍량 by 1/60. For example, 정압 10 becomes 98.06657 and 풍량 120 becomes
            ' 2.
            AMCA_소음_D(jj).정압 = AMCA_소음_D(jj).정압 * 9.806657
            AMCA_소음_D(jj).풍량 = AMCA_소음_D(jj).풍량 * 0.016666666666666666
            DATA_READ_DB(dataReader, "AMCA_NO", AMCA_소음_D(jj).AMCA_NO)
            DATA_READ_DB(dataReader, "lwa", AMCA_소음_D(jj).lwa)
            DATA_READ_DB(dataReader, "NO", AMCA_소음_D(jj).NO)
            ' Band columns named "63" through "8K" map onto the S_ fields by name, so the read
            ' order does not matter.
            DATA_READ_DB(dataReader, "125", AMCA_소음_D(jj).S_125)
            DATA_READ_DB(dataReader, "1K", AMCA_소음_D(jj).S_1K)
            DATA_READ_DB(dataReader, "250", AMCA_소음_D(jj).S_250)
            DATA_READ_DB(dataReader, "2K", AMCA_소음_D(jj).S_2K)
            DATA_READ_DB(dataReader, "4K", AMCA_소음_D(jj).S_4K)
            DATA_READ_DB(dataReader, "500", AMCA_소음_D(jj).S_500)
            DATA_READ_DB(dataReader, "63", AMCA_소음_D(jj).S_63)
            DATA_READ_DB(dataReader, "8K", AMCA_소음_D(jj).S_8K)

            jj = jj + 1
        Loop
        dataReader.Close()

SUB_ERR:
        If Err.Number <> 0 Then
        End If

    End Sub
    ''' <summary>
    ''' Fills AMCA_SEARCH for one AMCA_NO from TABLE_AMCA_CURVE_T when FULL_CURVE is True, otherwise
    ''' from TABLE_AMCA_SEARCH_T. Rows are ordered by ascending 풍량, which GetBaseSPLINE relies on
    ''' when it copies them into SplineData.
    ''' </summary>
    Public Sub AMCA_SEARCH_OPEN(ByVal AMCA_NO As String, Optional ByVal FULL_CURVE As Boolean = False)

        On Error GoTo SUB_ERR

        Dim SELT_Q As String

        Dim dataReader As OleDb.OleDbDataReader
        Dim dataCommand As OleDb.OleDbCommand
        Dim cnt As Integer = 0
        Dim jj As Integer = 0

        AMCA_SEARCH = Nothing

        If FULL_CURVE Then
            SELT_Q = "SELECT COUNT(*) FROM " & TABLE_AMCA_CURVE_T & " WHERE AMCA_NO = ? "
        Else
            SELT_Q = "SELECT COUNT(*) FROM " & TABLE_AMCA_SEARCH_T & " WHERE AMCA_NO = ? "
        End If

        dataCommand = New OleDb.OleDbCommand(SELT_Q, SQL_CON())
        dataCommand.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        dataReader = dataCommand.ExecuteReader()

        If dataReader.Read Then

            cnt = dataReader.GetValue(0)

            If cnt > 0 Then

                ReDim AMCA_SEARCH(cnt - 1)

            End If

        End If
        dataReader.Close()
        ' The table chosen here must be the same one counted above, or the array size and the row
        ' count differ.
        If FULL_CURVE Then
            SELT_Q = "SELECT * FROM " & TABLE_AMCA_CURVE_T & " WHERE AMCA_NO = ? ORDER BY AMCA_NO, 풍량"
        Else
            SELT_Q = "SELECT * FROM " & TABLE_AMCA_SEARCH_T & " WHERE AMCA_NO = ? ORDER BY AMCA_NO, 풍량"
        End If

        dataCommand = New OleDb.OleDbCommand(SELT_Q, SQL_CON())
        dataCommand.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        dataReader = dataCommand.ExecuteReader()

        Do While dataReader.Read()

            DATA_READ_DB(dataReader, "동압", AMCA_SEARCH(jj).동압)
            DATA_READ_DB(dataReader, "전압", AMCA_SEARCH(jj).전압)
            DATA_READ_DB(dataReader, "정압", AMCA_SEARCH(jj).정압)
            DATA_READ_DB(dataReader, "축동력", AMCA_SEARCH(jj).축동력)
            DATA_READ_DB(dataReader, "풍량", AMCA_SEARCH(jj).풍량)
            DATA_READ_DB(dataReader, "AMCA_NO", AMCA_SEARCH(jj).AMCA_NO)
            DATA_READ_DB(dataReader, "ETAS", AMCA_SEARCH(jj).ETAS)
            DATA_READ_DB(dataReader, "ETAT", AMCA_SEARCH(jj).ETAT)
            DATA_READ_DB(dataReader, "KP", AMCA_SEARCH(jj).KP)
            DATA_READ_DB(dataReader, "X", AMCA_SEARCH(jj).X)
            DATA_READ_DB(dataReader, "Z", AMCA_SEARCH(jj).Z)

            jj = jj + 1
        Loop
        dataReader.Close()

SUB_ERR:
        If Err.Number <> 0 Then
        End If

    End Sub
    ''' <summary>
    ''' Fills AMCA_CURVE from TABLE_AMCA_CURVE_T for one AMCA_NO. All rows share that AMCA_NO, so
    ''' without Q_SORT their order is whatever the database returns.
    ''' </summary>
    Public Sub AMCA_CURVE_OPEN(ByVal AMCA_NO As String, Optional ByVal Q_SORT As Boolean = False)

        On Error GoTo SUB_ERR

        Dim SELT_Q As String

        Dim dataReader As OleDb.OleDbDataReader
        Dim dataCommand As OleDb.OleDbCommand
        Dim cnt As Integer = 0
        Dim jj As Integer = 0

        AMCA_CURVE = Nothing

        SELT_Q = "SELECT COUNT(*) FROM " & TABLE_AMCA_CURVE_T & " WHERE AMCA_NO = ? "

        dataCommand = New OleDb.OleDbCommand(SELT_Q, SQL_CON())
        dataCommand.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        dataReader = dataCommand.ExecuteReader()

        If dataReader.Read Then

            cnt = dataReader.GetValue(0)

            If cnt > 0 Then

                ReDim AMCA_CURVE(cnt - 1)

            End If

        End If
        dataReader.Close()
        SELT_Q = "SELECT * FROM " & TABLE_AMCA_CURVE_T & " WHERE AMCA_NO = ? ORDER BY AMCA_NO"
        ' Produces "ORDER BY AMCA_NO ,풍량", sorting the curve by ascending 풍량.
        If Q_SORT Then SELT_Q = SELT_Q & " ,풍량"

        dataCommand = New OleDb.OleDbCommand(SELT_Q, SQL_CON())
        dataCommand.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        dataReader = dataCommand.ExecuteReader()

        Do While dataReader.Read()

            DATA_READ_DB(dataReader, "동압", AMCA_CURVE(jj).동압)
            DATA_READ_DB(dataReader, "전압", AMCA_CURVE(jj).전압)
            DATA_READ_DB(dataReader, "정압", AMCA_CURVE(jj).정압)
            DATA_READ_DB(dataReader, "축동력", AMCA_CURVE(jj).축동력)
            DATA_READ_DB(dataReader, "풍량", AMCA_CURVE(jj).풍량)
            DATA_READ_DB(dataReader, "AMCA_NO", AMCA_CURVE(jj).AMCA_NO)
            DATA_READ_DB(dataReader, "ETAS", AMCA_CURVE(jj).ETAS)
            DATA_READ_DB(dataReader, "ETAT", AMCA_CURVE(jj).ETAT)
            DATA_READ_DB(dataReader, "KP", AMCA_CURVE(jj).KP)
            DATA_READ_DB(dataReader, "X", AMCA_CURVE(jj).X)
            DATA_READ_DB(dataReader, "Z", AMCA_CURVE(jj).Z)

            jj = jj + 1
        Loop
        dataReader.Close()

SUB_ERR:
        If Err.Number <> 0 Then
        End If

    End Sub
    ''' <summary>
    ''' Runs the same first two steps as the AMCA branch of GetBaseSPLINE: it sets conversion from
    ''' AMCA_성능_M.암카단위기준, then loads the search rows into AMCA_SEARCH, but builds no SplineData.
    ''' </summary>
    Public Sub INSEART_CATALOG_SEARCH()

        Call Mod_Curve_CALCULATION.DATA_CONVERSION_SET(Mod_Curve_CALCULATION.AMCA_성능_M.암카단위기준)
        Call AMCA_SEARCH_OPEN(Mod_Curve_CALCULATION.AMCA_성능_M.AMCA_NO, False)

SUB_ERR:
        If Err.Number <> 0 Then
        End If

    End Sub
    ''' <summary>
    ''' Computes a dynamic-pressure term from flow Q and duct size. If Y is 0 or less, X is treated
    ''' as a diameter and A = π/4·(X/1000)²·60. Otherwise A = (X/1000)·(Y/1000)·60. V = Q/A and the
    ''' result is (V/4.0414)². Example: X=1000, Y=-1 gives A≈47.124, and Q=471.24 gives V=10 and a
    ''' result of about 6.12.
    ''' </summary>
    Public Function CalcDynamicPress(ByVal Q As Double, ByVal X As Double, ByVal Y As Double) As Double

        Dim V, A As Double
        CalcDynamicPress = 0.0

        If Y <= 0 Then
            A = Math.PI / 4 * ((X / 1000) ^ 2) * 60.0
        Else
            A = X / 1000 * (Y / 1000) * 60.0
        End If
        ' An X of 0 makes A zero, so V becomes Infinity, or NaN when Q is also 0, instead of
        ' raising an error.
        V = Q / A
        CalcDynamicPress = ((V / 4.0414) ^ 2)

    End Function
    ''' <summary>
    ''' Rebuilds the global SplineData for one fan. With no AMCA_NO selected, it reads per-type
    ''' performance points, optionally resampled to 101 points from the newest catalog entry when
    ''' SEARCH_CURVE is set. Otherwise it loads AMCA points and scales them by the conversion
    ''' factors. Any error shows a message tagged "GetBaseSPLINE".
    ''' </summary>
    Public Sub GetBaseSPLINE(ByVal FAN_TYPE_NO As Double, ByVal FAN_SIZE As Double,
                             ByVal FAN_ANGLE As Double,
                             Optional ByVal X As Double = -1.0, Optional ByVal Y As Double = -1.0,
                             Optional ByVal FULL_CURVE As Boolean = False,
                             Optional ByVal SEARCH_CURVE As Boolean = False)

        On Error GoTo errEndSub

        Dim InitX As Double

        Dim dataCnt As Integer = 0
        Dim dataReader As OleDb.OleDbDataReader
        Dim ii As Integer = 0
        Dim dataCommand As OleDb.OleDbCommand
        Dim Q_SORT As Boolean = True

        Dim query, purse, wField, FAN_TYPE, FAN_TYPE_DNAME, sV_DATA As String
        Dim bkw, Area, V As Double
        Dim xSpilt(), YY_DATA(), XX_DATA(), YA_DATA() As Double
        Dim Temp As Double()

        ' An empty AMCA_성능_M.AMCA_NO selects the table-driven path; any other value selects the
        ' AMCA path at the Else.
        If AMCA_성능_M.AMCA_NO = "" Then

            wField = ""

            wField = "where FAN_TYPE_NO = " & FAN_TYPE_NO
            wField = wField & " AND   FAN_SIZE = " & FAN_SIZE
            wField = wField & " AND   FAN_ANGLE = " & FAN_ANGLE

            query = "SELECT COUNT(*) AS CNT FROM " & TABLE_FAN_PER_SEARCH_T & " " & wField

            dataCommand = New OleDb.OleDbCommand(query, SQL_CON())
            dataReader = dataCommand.ExecuteReader()

            SplineData = Nothing

            purse = ""

            Do While dataReader.Read()
                DATA_READ_DB(dataReader, "CNT", dataCnt)
            Loop
            dataReader.Close()

            ' Four or more rows are needed. With three or fewer, SplineData is left Nothing and
            ' the sub ends.
            If dataCnt > 3 Then
                ReDim SplineData(dataCnt - 1)
            Else
                SplineData = Nothing
                Exit Sub
            End If

            ' No ORDER BY, so the points arrive in database order.
            query = "SELECT  CMM, MMAQ, BKW,DBA  FROM " & TABLE_FAN_PER_SEARCH_T & " " & wField
            dataCommand = New OleDb.OleDbCommand(query, SQL_CON())
            dataReader = dataCommand.ExecuteReader()
            Dim cnt As Integer = 0

            ii = 0
            Do While dataReader.Read()
                DATA_READ_DB(dataReader, "CMM", SplineData(ii).풍량)
                DATA_READ_DB(dataReader, "MMAQ", SplineData(ii).정압)
                ' 전압 is built as 정압 plus CalcDynamicPress from the same X and Y. With the defaults
                ' of -1, the circular formula is used.
                SplineData(ii).전압 = SplineData(ii).정압 + CalcDynamicPress(SplineData(ii).풍량, X, Y)
                DATA_READ_DB(dataReader, "BKW", SplineData(ii).축동력)
                DATA_READ_DB(dataReader, "DBA", SplineData(ii).소음)
                ii = ii + 1
            Loop
            dataReader.Close()

            If SEARCH_CURVE Then
                query = "SELECT * FROM " & TABLE_AMCA_CATALOG_T_NONE & " " & wField & " ORDER BY [CAT_NO] desc"

                FAN_TYPE = ""
                FAN_TYPE_DNAME = ""

                ' Takes the first _FAN_INFO_REC entry whose FAN_DEFINE_NO equals FAN_TYPE_NO. If
                ' none matches, both names stay "" and the catalog query binds empty strings.
                For ii = 0 To _FAN_INFO_REC.GetUpperBound(0)
                    If _FAN_INFO_REC(ii).FAN_DEFINE_NO = FAN_TYPE_NO Then
                        FAN_TYPE = _FAN_INFO_REC(ii).FanName
                        FAN_TYPE_DNAME = _FAN_INFO_REC(ii).FanDName
                        Exit For
                    End If
                Next

                ' The catalog table uses FANTYPE and FANSIZE rather than the column names used
                ' above, so the filter is rebuilt. Size and angle go into the text, and the two
                ' names are bound parameters.
                wField = "where FANTYPE = ? "
                wField = wField & " AND   FANSIZE = " & FAN_SIZE & ""
                wField = wField & " AND   FAN_ANGLE = " & FAN_ANGLE & " "
                wField = wField & " AND   FAN_TYPE_DETAIL = ? "

                query = "SELECT * FROM " & TABLE_AMCA_CATALOG_T_NONE & " " & wField & " ORDER BY [CAT_NO] desc"
                dataCommand = New OleDb.OleDbCommand(query, SQL_CON())
                ' Added in the same order as the two ? placeholders: FANTYPE first, then
                ' FAN_TYPE_DETAIL.
                dataCommand.Parameters.AddWithValue("@FANTYPE", If(FAN_TYPE, ""))
                dataCommand.Parameters.AddWithValue("@FAN_TYPE_DETAIL", If(FAN_TYPE_DNAME, ""))
                dataReader = dataCommand.ExecuteReader()

                purse = ""
                sV_DATA = ""

                ' Only the first row is used. With CAT_NO descending, that is the highest catalog
                ' number, which also supplies TempData.MAX_RPM.
                If dataReader.Read() Then
                    DATA_READ_DB(dataReader, "G_LIST_EFF_PT", sV_DATA)
                    DATA_READ_DB(dataReader, "G_LIST_RPM", TempData.MAX_RPM)
                End If
                dataReader.Close()

                ' Without a G_LIST_EFF_PT string, SplineData keeps the raw rows read above.
                If sV_DATA <> "" Then

                    ' Only the first and last elements of Temp are used. They bound the 풍량 range
                    ' that is resampled below.
                    Temp = STRING_SPLIT(sV_DATA, False)

                    ' These arrays are filled from index 1, with index 0 left at 0, and are passed
                    ' to getCurvePt in that shape.
                    ReDim YY_DATA(SplineData.GetUpperBound(0) + 1)  '풍량
                    ReDim XX_DATA(SplineData.GetUpperBound(0) + 1)  '정압

                    ReDim YA_DATA(SplineData.GetUpperBound(0) + 1)  '소음
                    ReDim xSpilt(SplineData.GetUpperBound(0) + 1)

                    ' Despite their names, Area holds 풍량, V holds 정압 and bkw holds 축동력 here. The
                    ' original rows must be copied out before SplineData is redimensioned below.
                    For Ga = 0 To SplineData.GetUpperBound(0)
                        Area = SplineData(Ga).풍량
                        V = SplineData(Ga).정압
                        bkw = SplineData(Ga).축동력
                        YY_DATA(Ga + 1) = Area
                        XX_DATA(Ga + 1) = V
                        YA_DATA(Ga + 1) = SplineData(Ga).소음
                        xSpilt(Ga + 1) = bkw
                    Next Ga
                    ' The step is one hundredth of the span. Example: Temp(0)=100 and a last value
                    ' of 600 give InitX=5, so the 101 points run 100, 105, … 600. If the last
                    ' value is smaller, Abs keeps the step positive and points still rise from
                    ' Temp(0).
                    InitX = Math.Abs(Temp(Temp.GetUpperBound(0)) - Temp(0)) / 100.0

                    ReDim SplineData(100)
                    For Ga = 0 To SplineData.GetUpperBound(0)
                        SplineData(Ga).풍량 = (Ga * InitX) + Temp(0)
                        SplineData(Ga).정압 = getCurvePt(SplineData(Ga).풍량, YY_DATA, XX_DATA)
                        SplineData(Ga).축동력 = getCurvePt(SplineData(Ga).풍량, YY_DATA, xSpilt)
                        SplineData(Ga).소음 = getCurvePt(SplineData(Ga).풍량, YY_DATA, YA_DATA)

                        ' 전압 is recomputed for each resampled 풍량 rather than carried over from the
                        ' raw rows.
                        SplineData(Ga).전압 = SplineData(Ga).정압 + CalcDynamicPress(SplineData(Ga).풍량, X, Y)
                    Next
                End If
            End If
        Else ' AMCA CURVE 곡선 선정

            ' Called before AMCA_SEARCH_OPEN and before the scaling below that reads
            ' AMCA_CONVERSION_UNIT.
            Call Mod_Curve_CALCULATION.DATA_CONVERSION_SET(AMCA_성능_M.암카단위기준)

            Call AMCA_SEARCH_OPEN(AMCA_성능_M.AMCA_NO, FULL_CURVE)

            If AMCA_SEARCH IsNot Nothing Then

                ' The upper bound is one less than AMCA_SEARCH's, so the loop copies every row
                ' except the last. Ten AMCA rows give nine points, and a single row gives a
                ' zero-length array. 소음 is not set on this path.
                ReDim SplineData(AMCA_SEARCH.GetUpperBound(0) - 1)
                For g = 0 To AMCA_SEARCH.GetUpperBound(0) - 1

                    SplineData(g).풍량 = AMCA_SEARCH(g).풍량 * AMCA_CONVERSION_UNIT.풍량_변환
                    SplineData(g).정압 = AMCA_SEARCH(g).정압 * AMCA_CONVERSION_UNIT.압력_변환
                    SplineData(g).전압 = AMCA_SEARCH(g).전압 * AMCA_CONVERSION_UNIT.압력_변환
                    SplineData(g).축동력 = AMCA_SEARCH(g).축동력 * AMCA_CONVERSION_UNIT.축동력_변환

                Next
            Else

                SplineData = Nothing

            End If

        End If

errEndSub:
        If Err.Number <> 0 Then
            Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", "GetBaseSPLINE")
        End If

    End Sub
    ''' <summary>
    ''' Finds the 풍량 where the 정압 curve meets P = A·Q². MATCH_PT(0) gets that 풍량 and MATCH_PT(1)
    ''' gets A·Q² there, so the caller must pass an array of at least two elements. The search
    ''' starts at the first point and steps by a twentieth of the range while the curve's 정압/Q² is
    ''' above A. It steps back and halves the step once it drops to A or below.
    ''' </summary>
    Public Sub GET_CURVE_POINT(ByVal SplineData As _FAN__Record_Define.SplineInfo(), ByVal A As Double, ByRef MATCH_PT As Double())

        Dim A1, BKW, Z1, ABS_VAL As Double
        Dim DIV_Q As Double
        Dim Purse As Double, Purch As Double
        ' Arrays are filled from index 1 with index 0 left at 0, matching how GetBaseSPLINE feeds
        ' getCurvePt.
        Dim Q_DATA(SplineData.GetUpperBound(0) + 1), P_DATA(SplineData.GetUpperBound(0) + 1) As Double

        Const DIV1 As Integer = 20

        DIV_Q = (SplineData(SplineData.GetUpperBound(0)).풍량 - SplineData(0).풍량) / DIV1

        Purse = SplineData(SplineData.GetUpperBound(0)).풍량

        For Ga = 0 To SplineData.GetUpperBound(0)
            Q_DATA(Ga + 1) = SplineData(Ga).풍량
            P_DATA(Ga + 1) = SplineData(Ga).정압
        Next Ga

        Purch = -1
        ' A first 풍량 of 0 makes A1 = +Infinity for positive 정압, which counts as above A, so the
        ' search simply moves right.
        Z1 = SplineData(0).풍량

        Do
            ' BKW here is A·Z1², the pressure on the quadratic through the origin, not a
            ' shaft-power value.
            BKW = A * (Z1 ^ 2)
            Purch = getCurvePt(Z1, Q_DATA, P_DATA)

            A1 = Purch / (Z1 ^ 2)
            ABS_VAL = Math.Abs(A - A1)

            ' The tolerance is relative to A. For example, A=0.02 accepts a difference below 2e-7.
            If ABS_VAL < A / 100000 Then

                MATCH_PT(0) = Z1
                MATCH_PT(1) = BKW

                Exit Do

            End If

            If A1 > A Then
                ' Reaching the last 풍량 while still above A ends the search with MATCH_PT
                ' unchanged.
                If Z1 >= Purse Then Exit Do
                Z1 = Z1 + DIV_Q
            Else
                ' Stops once the step is too small to change Z1 in Double arithmetic, again
                ' leaving MATCH_PT unchanged.
                If Z1 - DIV_Q = Z1 Then Exit Do
                Z1 = Z1 - DIV_Q
                DIV_Q = DIV_Q / 2
            End If
        Loop

    End Sub
    ''' <summary>
    ''' Looks up the value paired with cbo_Maker among SYSTEM_DEF_DESIGN_REC entries whose
    ''' TABLE_NAME is "방진" and whose C_NAME is "방진업체명". The loop has no Exit For, so the last match
    ''' wins, and no match returns "".
    ''' </summary>
    Public Function GET_방진업체(ByVal cbo_Maker As String) As String

        GET_방진업체 = ""

        For II = 0 To SYSTEM_DEF_DESIGN_REC.GetUpperBound(0)
            If SYSTEM_DEF_DESIGN_REC(II).TABLE_NAME <> "방진" Then Continue For
            If SYSTEM_DEF_DESIGN_REC(II).C_NAME <> "방진업체명" Then Continue For

            If SYSTEM_DEF_DESIGN_REC(II).VALUE(0) = cbo_Maker Then
                GET_방진업체 = SYSTEM_DEF_DESIGN_REC(II).VALUE(1)
            End If
        Next

    End Function
    ''' <summary>
    ''' Fills the caller's DB_CURVE with one entry per distinct DBA for CAT_NO, each holding its
    ''' points ordered by SEQ_NO. AMCA selects which of two LWA curve tables to read. It runs in
    ''' three stages: count distinct DBA, size each DB_DATA from a GROUP BY, then read the points
    ''' for each DBA.
    ''' </summary>
    Public Sub DBA_OPEN_TABLE(ByRef DB_CURVE() As Mod_Curve_CALCULATION.DB_CURVE_MAIN, ByVal CAT_NO As String, Optional ByVal AMCA As Boolean = True)

        On Error GoTo SUB_ERR

        Dim dataReader As OleDb.OleDbDataReader
        Dim kk, ii, jj, cnt As Integer
        Dim SELT_Q As String
        Dim DB_TABLE As String
        Dim dataCommand As OleDb.OleDbCommand

        If AMCA Then
            DB_TABLE = TABLE_AMCA_CATALOG_LWA_CURVE_T
        Else
            DB_TABLE = TABLE_AMCA_CATALOG_LWA_CURVE_T_NONE
        End If

        SELT_Q = "SELECT COUNT(*) AS CNT  FROM (SELECT DISTINCT DBA FROM " & DB_TABLE & " WHERE CAT_NO = ? ) AS A"

        dataCommand = New OleDb.OleDbCommand(SELT_Q, SQL_CON())
        dataCommand.Parameters.AddWithValue("@CAT_NO", If(CAT_NO, ""))
        dataReader = dataCommand.ExecuteReader()

        If dataReader.Read = True Then
            DATA_READ_DB(dataReader, "CNT", cnt)
            If cnt > 0 Then ReDim DB_CURVE(cnt - 1)
        End If
        dataReader.Close()

        ' With no rows for CAT_NO, the caller's array is set to Nothing and the sub returns
        ' without passing through SUB_ERR.
        If cnt <= 0 Then

            DB_CURVE = Nothing
            Exit Sub

        End If

        SELT_Q = "SELECT DBA, COUNT(*) AS CNT  FROM " & DB_TABLE &
            " WHERE CAT_NO = ? " &
            " GROUP BY DBA"

        dataCommand = New OleDb.OleDbCommand(SELT_Q, SQL_CON())
        dataCommand.Parameters.AddWithValue("@CAT_NO", If(CAT_NO, ""))
        dataReader = dataCommand.ExecuteReader()

        kk = 0

        ' kk assumes the GROUP BY returns as many groups as the distinct count above. The
        ' per-group count sizes that entry's DB_DATA, and cnt is reused for it.
        Do While dataReader.Read()

            DATA_READ_DB(dataReader, "DBA", DB_CURVE(kk).DBA)
            DATA_READ_DB(dataReader, "CNT", cnt)
            If cnt > 0 Then ReDim DB_CURVE(kk).DB_DATA(cnt - 1)
            kk = kk + 1

        Loop
        dataReader.Close()

        For ii = 0 To DB_CURVE.GetUpperBound(0)

            ' The DBA value read back is written into the SQL text, while CAT_NO stays the only ?
            ' parameter. The point count for each group must match its GROUP BY count.
            SELT_Q = "SELECT *  " &
                "FROM " & DB_TABLE &
                " WHERE CAT_NO = ? and DBA = " & DB_CURVE(ii).DBA & " " &
                " order by SEQ_NO"

            dataCommand = New OleDb.OleDbCommand(SELT_Q, SQL_CON())
            dataCommand.Parameters.AddWithValue("@CAT_NO", If(CAT_NO, ""))
            dataReader = dataCommand.ExecuteReader()

            ' jj restarts at 0 for each DBA group, because each group has its own DB_DATA array.
            jj = 0

            Do While dataReader.Read()

                DATA_READ_DB(dataReader, "SEQ_NO", DB_CURVE(ii).DB_DATA(jj).PT_NO)
                DATA_READ_DB(dataReader, "CMM", DB_CURVE(ii).DB_DATA(jj).CMM)
                DATA_READ_DB(dataReader, "MMAQ", DB_CURVE(ii).DB_DATA(jj).MMAQ)
                DATA_READ_DB(dataReader, "MMAQ_T", DB_CURVE(ii).DB_DATA(jj).MMAQ_T)
                DATA_READ_DB(dataReader, "DBA_ORG", DB_CURVE(ii).DB_DATA(jj).DBA_ORG)
                DATA_READ_DB(dataReader, "RPM", DB_CURVE(ii).DB_DATA(jj).RPM)

                jj = jj + 1

            Loop
            dataReader.Close()

        Next


' Reached after normal completion too. A message is shown only when an error occurred, and
' DB_CURVE may then be partly filled.
SUB_ERR:
        If Err.Number <> 0 Then
            Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub
End Module
