' Loads lookup tables from the database into module-level record arrays, fills combo boxes, looks
' up motor values and writes login history rows. Each table loader first runs a COUNT(*) query to
' size its target array, then runs a SELECT query and fills the array row by row through
' DATA_READ_DB. This works only if the row count does not change between the two queries. Both fan
' list loaders end by calling _FAN_PRJ_DESIGN_DEFAULT_INIT, so loading fans also reloads the
' project design defaults. Loaders that set On Error close any open reader and show the error
' through MY_MSG_BOX instead of raising it to the caller.
Imports System.Runtime.InteropServices

Imports SERGE_UTIL.DataBase_Control
Imports SERGE_UTIL.Main_Function

Module Mod_Fan_Design_DbRead

    ''' <summary>
    ''' Fills _RECORD_DEF_TABLE with every row of the system definition table, sorted by TABLE_NAME
    ''' and then SEQ_NO. An empty table gives a zero-length array, and the second query is skipped.
    ''' </summary>
    Sub _AHU_DEF_REC_INIT()
        Dim A As String
        Dim i As Integer
        Dim db_rdr As OleDb.OleDbDataReader
        Dim REC_CNT As Integer
        Dim db_cmd As OleDb.OleDbCommand

        ' Any runtime error from here on jumps to ERR_DEF_INIT and leaves the array filled only up
        ' to the failing row.
        On Error GoTo ERR_DEF_INIT

        A = "SELECT COUNT(*) FROM " & TABLE_SYSTEM_DEF_TABLE_T

        db_cmd = New OleDb.OleDbCommand(A, SQL_CON())
        db_rdr = db_cmd.ExecuteReader

        If db_rdr.Read Then
            ' GetValue(0) is the single COUNT(*) value, converted implicitly to Integer; for 12
            ' rows the array is sized with indexes 0 to 11.
            REC_CNT = db_rdr.GetValue(0)
            If REC_CNT > 0 Then
                ReDim _RECORD_DEF_TABLE(REC_CNT - 1)
            End If
        End If
        ' The count reader is closed before the next command opens a new reader on the connection.
        db_rdr.Close()

        ' REC_CNT keeps its default of 0 if the count query returned no row, so that case also
        ' ends with an empty array.
        If REC_CNT <= 0 Then
            ReDim _RECORD_DEF_TABLE(-1)
            Exit Sub
        End If

        ' The select must return the same rows the count saw; one extra row would index past the
        ' end of the array and land in the error handler.
        A = "SELECT * FROM " & TABLE_SYSTEM_DEF_TABLE_T & "  ORDER BY TABLE_NAME, SEQ_NO"
        db_cmd = New OleDb.OleDbCommand(A, SQL_CON())
        db_rdr = db_cmd.ExecuteReader

        i = 0
        ' i is the next free slot, so each row read fills one record in query order.
        Do While db_rdr.Read

            DATA_READ_DB(db_rdr, "TABLE_NAME", _RECORD_DEF_TABLE(i).TABLE_NAME)
            DATA_READ_DB(db_rdr, "SEQ_NO", _RECORD_DEF_TABLE(i).SEQ_NO)
            DATA_READ_DB(db_rdr, "C_NAME", _RECORD_DEF_TABLE(i).C_NAME)
            DATA_READ_DB(db_rdr, "C_TYPE", _RECORD_DEF_TABLE(i).C_TYPE)
            DATA_READ_DB(db_rdr, "C_DESC", _RECORD_DEF_TABLE(i).C_DESC)
            DATA_READ_DB(db_rdr, "E_DESC", _RECORD_DEF_TABLE(i).E_DESC)
            DATA_READ_DB(db_rdr, "DISP_NAME", _RECORD_DEF_TABLE(i).DISP_NAME)
            DATA_READ_DB(db_rdr, "DISP_CONTROL", _RECORD_DEF_TABLE(i).DISP_CONTROL)
            DATA_READ_DB(db_rdr, "DEFAULT_VAL", _RECORD_DEF_TABLE(i).DEFAULT_VAL)
            DATA_READ_DB(db_rdr, "VARIABLE_TYPE", _RECORD_DEF_TABLE(i).VARIABLE_TYPE)
            DATA_READ_DB(db_rdr, "REMARK", _RECORD_DEF_TABLE(i).REMARK)

            i = i + 1
        Loop
        db_rdr.Close()
        Exit Sub

ERR_DEF_INIT:
        ' The reader is Nothing if the error came before the first ExecuteReader, and already
        ' closed if it came right after a Close, so both are checked before closing.
        If db_rdr IsNot Nothing AndAlso Not db_rdr.IsClosed Then db_rdr.Close()
        MY_MSG_BOX("에러번호:" & Err().Number & vbCrLf & "에러내용:" & Err.Description, "_AHU_DEF_REC_INIT error")

    End Sub


    ''' <summary>
    ''' Loads the combo list definitions into _AHU_DEF_COMBO_LIST_REC, sorted by TABLE_NAME, C_NAME
    ''' and SEQ_NO, with 31 value columns kept per row.
    ''' </summary>
    Sub _AHU_DEF_DESIGN_T_RECORD_INIT()
        Dim A As String
        Dim REC_CNT As Integer
        Dim db_rdr As OleDb.OleDbDataReader
        Dim i, j As Integer

        Dim db_cmd As OleDb.OleDbCommand

        On Error GoTo ERR_DEF_INIT

        A = ""
        A = "SELECT COUNT(*) AS CNT FROM " & TABLE_SYSTEM_DEF_DESIGN_T
        db_cmd = New OleDb.OleDbCommand(A, SQL_CON())
        db_rdr = db_cmd.ExecuteReader

        If db_rdr.Read Then
            ' The count is read through its CNT alias. When it is 0 the array keeps its previous
            ' contents, but the select then returns no rows, so nothing is written to it.
            DATA_READ_DB(db_rdr, "CNT", REC_CNT)
            If REC_CNT > 0 Then
                ReDim _AHU_DEF_COMBO_LIST_REC(REC_CNT - 1)
            End If
        Else
            ' A count query that returns no row at all leaves an empty array.
            ReDim _AHU_DEF_COMBO_LIST_REC(-1)
        End If
        db_rdr.Close()

        A = "SELECT * FROM " & TABLE_SYSTEM_DEF_DESIGN_T & " ORDER BY TABLE_NAME, C_NAME, SEQ_NO"
        db_cmd = New OleDb.OleDbCommand(A, SQL_CON())
        db_rdr = db_cmd.ExecuteReader

        i = 0
        ' Rows fill the array from index 0 in the sort order of the query.
        Do While db_rdr.Read
            DATA_READ_DB(db_rdr, "TABLE_NAME", _AHU_DEF_COMBO_LIST_REC(i).TABLE_NAME)
            DATA_READ_DB(db_rdr, "C_NAME", _AHU_DEF_COMBO_LIST_REC(i).C_NAME)
            DATA_READ_DB(db_rdr, "SEQ_NO", _AHU_DEF_COMBO_LIST_REC(i).SEQ_NO)

            ' Each record gets its own VALUE array with indexes 0 to 30, one slot per column
            ' VALUE_00 through VALUE_30.
            ReDim _AHU_DEF_COMBO_LIST_REC(i).VALUE(30)
            For j = 0 To _AHU_DEF_COMBO_LIST_REC(i).VALUE.GetUpperBound(0)
                ' Format(j, "00") pads the index to two digits, so j = 7 reads column VALUE_07 and
                ' j = 30 reads VALUE_30.
                DATA_READ_DB(db_rdr, "VALUE_" & Format(j, "00"), _AHU_DEF_COMBO_LIST_REC(i).VALUE(j))
            Next j

            If _AHU_DEF_COMBO_LIST_REC(i).TABLE_NAME = "_변수_정의" Then
                i = i
            End If
            i = i + 1
        Loop
        db_rdr.Close()

        Exit Sub

ERR_DEF_INIT:
        If db_rdr IsNot Nothing AndAlso Not db_rdr.IsClosed Then db_rdr.Close()
        MY_MSG_BOX("에러번호:" & Err().Number & vbCrLf & "에러내용:" & Err.Description, "_AHU_DEF_DESIGN_T_RECORD_INIT error")

    End Sub

    ''' <summary>
    ''' Does the same load as _FAN_INFO_REC_INIT but with no USE_OK filter, so every row is loaded.
    ''' It fills the array passed by reference, and still reloads the module-level design defaults
    ''' at the end.
    ''' </summary>
    Sub _FAN_INFO_REC_INIT_(ByRef _FAN_INFO_REC() As _FAN_INFO)

        Dim A As String
        Dim REC_CNT As Integer
        Dim i As Integer
        Dim db_rdr As OleDb.OleDbDataReader
        Dim db_cmd As OleDb.OleDbCommand

        On Error GoTo ERR_DEF_INIT

        A = "SELECT COUNT(*) AS CNT FROM " & TABLE_FAN_DATA_MENU_INFO_T

        ' DoEvents lets the form process pending messages before the queries run.
        Application.DoEvents()
        db_cmd = New OleDb.OleDbCommand(A, SQL_CON())
        db_rdr = db_cmd.ExecuteReader

        ' COUNT(*) returns exactly one row, so the ReDim runs once; a count of 0 gives ReDim(-1),
        ' which is a zero-length array.
        Do While db_rdr.Read
            ReDim _FAN_INFO_REC(db_rdr!CNT - 1)
        Loop
        db_rdr.Close()

        ' Records are stored in DISP_SEQ order, so array index order follows display order.
        A = "SELECT * FROM " & TABLE_FAN_DATA_MENU_INFO_T & " order by DISP_SEQ"
        db_cmd = New OleDb.OleDbCommand(A, SQL_CON())
        db_rdr = db_cmd.ExecuteReader

        i = 0
        Do While db_rdr.Read
            DATA_READ_DB(db_rdr, "DISP_SEQ", _FAN_INFO_REC(i).DISP_SEQ)
            DATA_READ_DB(db_rdr, "FanInitial", _FAN_INFO_REC(i).FanInitial)
            DATA_READ_DB(db_rdr, "FAN_DEFINE_NO", _FAN_INFO_REC(i).FAN_DEFINE_NO)
            DATA_READ_DB(db_rdr, "FanName", _FAN_INFO_REC(i).FanName)
            DATA_READ_DB(db_rdr, "FanDName", _FAN_INFO_REC(i).FanDName)
            DATA_READ_DB(db_rdr, "FanAsmName", _FAN_INFO_REC(i).FanAsmName)
            DATA_READ_DB(db_rdr, "FanDefaultDName", _FAN_INFO_REC(i).FanDefaultDName)
            DATA_READ_DB(db_rdr, "FanAsmNameDefault", _FAN_INFO_REC(i).FanAsmNameDefault)
            DATA_READ_DB(db_rdr, "Fan_DType", _FAN_INFO_REC(i).Fan_DType)
            DATA_READ_DB(db_rdr, "FAN_IMPELLER_TYPE", _FAN_INFO_REC(i).FAN_IMPELLER_TYPE)
            DATA_READ_DB(db_rdr, "ShaftNo", _FAN_INFO_REC(i).ShaftNo)
            DATA_READ_DB(db_rdr, "ShaftNo_ETC", _FAN_INFO_REC(i).ShaftNo_ETC)
            DATA_READ_DB(db_rdr, "Fan_Select", _FAN_INFO_REC(i).Fan_Select)
            DATA_READ_DB(db_rdr, "tooltip", _FAN_INFO_REC(i).tooltip)

            DATA_READ_DB(db_rdr, "MOTOR", _FAN_INFO_REC(i).MOTOR)
            DATA_READ_DB(db_rdr, "TOCHUL", _FAN_INFO_REC(i).TOCHUL)
            DATA_READ_DB(db_rdr, "FAN_PRJ_DESIGN_DEFAULT_NO", _FAN_INFO_REC(i).FAN_PRJ_DESIGN_DEFAULT_NO)
            DATA_READ_DB(db_rdr, "USE_OK", _FAN_INFO_REC(i).USE_OK)

            i = i + 1
        Loop
        db_rdr.Close()

        ' This runs after the fan rows are loaded. An error inside it is reported by its own
        ' handler and does not come back here as an error.
        _FAN_PRJ_DESIGN_DEFAULT_INIT()

        Exit Sub

ERR_DEF_INIT:
        If db_rdr IsNot Nothing AndAlso Not db_rdr.IsClosed Then db_rdr.Close()
        MY_MSG_BOX("[에러번호]:[" & Err().Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", "_FAN_INFO_REC_INIT error")
    End Sub


    ''' <summary>
    ''' Loads the fan menu list into _FAN_INFO_REC in DISP_SEQ order, limited by the current user's
    ''' category, then reloads the design defaults.
    ''' </summary>
    Sub _FAN_INFO_REC_INIT()

        Dim A As String
        Dim REC_CNT As Integer
        Dim i As Integer
        Dim db_rdr As OleDb.OleDbDataReader
        Dim db_cmd As OleDb.OleDbCommand
        Dim strUseOk As String

        On Error GoTo ERR_DEF_INIT

        ' Users in the 일반사용자 category see only rows with USE_OK = 1; every other category also
        ' sees rows with a larger value, such as USE_OK = 2.
        strUseOk = " WHERE USE_OK = 1"

        If USER_REC.USER_GUBUN <> _사용자구분.일반사용자 Then
            strUseOk = " WHERE USE_OK >= 1"
        End If

        ' The same WHERE clause is appended to both queries, so the counted array size matches the
        ' number of rows filled.
        A = "SELECT COUNT(*) AS CNT FROM " & TABLE_FAN_DATA_MENU_INFO_T & strUseOk

        Application.DoEvents()
        db_cmd = New OleDb.OleDbCommand(A, SQL_CON())
        db_rdr = db_cmd.ExecuteReader

        Do While db_rdr.Read
            ReDim _FAN_INFO_REC(db_rdr!CNT - 1)
        Loop
        db_rdr.Close()

        A = "SELECT * FROM " & TABLE_FAN_DATA_MENU_INFO_T & strUseOk & " order by DISP_SEQ"
        db_cmd = New OleDb.OleDbCommand(A, SQL_CON())
        db_rdr = db_cmd.ExecuteReader

        i = 0
        Do While db_rdr.Read
            DATA_READ_DB(db_rdr, "DISP_SEQ", _FAN_INFO_REC(i).DISP_SEQ)
            DATA_READ_DB(db_rdr, "FanInitial", _FAN_INFO_REC(i).FanInitial)
            DATA_READ_DB(db_rdr, "FAN_DEFINE_NO", _FAN_INFO_REC(i).FAN_DEFINE_NO)
            DATA_READ_DB(db_rdr, "FanName", _FAN_INFO_REC(i).FanName)
            DATA_READ_DB(db_rdr, "FanDName", _FAN_INFO_REC(i).FanDName)
            DATA_READ_DB(db_rdr, "FanAsmName", _FAN_INFO_REC(i).FanAsmName)
            DATA_READ_DB(db_rdr, "FanDefaultDName", _FAN_INFO_REC(i).FanDefaultDName)
            DATA_READ_DB(db_rdr, "FanAsmNameDefault", _FAN_INFO_REC(i).FanAsmNameDefault)
            DATA_READ_DB(db_rdr, "Fan_DType", _FAN_INFO_REC(i).Fan_DType)
            DATA_READ_DB(db_rdr, "FAN_IMPELLER_TYPE", _FAN_INFO_REC(i).FAN_IMPELLER_TYPE)
            DATA_READ_DB(db_rdr, "ShaftNo", _FAN_INFO_REC(i).ShaftNo)
            DATA_READ_DB(db_rdr, "ShaftNo_ETC", _FAN_INFO_REC(i).ShaftNo_ETC)
            DATA_READ_DB(db_rdr, "Fan_Select", _FAN_INFO_REC(i).Fan_Select)
            DATA_READ_DB(db_rdr, "tooltip", _FAN_INFO_REC(i).tooltip)

            DATA_READ_DB(db_rdr, "MOTOR", _FAN_INFO_REC(i).MOTOR)
            DATA_READ_DB(db_rdr, "TOCHUL", _FAN_INFO_REC(i).TOCHUL)
            DATA_READ_DB(db_rdr, "FAN_PRJ_DESIGN_DEFAULT_NO", _FAN_INFO_REC(i).FAN_PRJ_DESIGN_DEFAULT_NO)
            DATA_READ_DB(db_rdr, "USE_OK", _FAN_INFO_REC(i).USE_OK)

            i = i + 1
        Loop
        db_rdr.Close()

        _FAN_PRJ_DESIGN_DEFAULT_INIT()

        Exit Sub

ERR_DEF_INIT:
        If db_rdr IsNot Nothing AndAlso Not db_rdr.IsClosed Then db_rdr.Close()
        MY_MSG_BOX("[에러번호]:[" & Err().Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", "_FAN_INFO_REC_INIT error")
    End Sub

    ''' <summary>
    ''' Loads every row of the project design default table into _FAN_PRJ_DESIGN_DEFAULT_T_REC.
    ''' There is no ORDER BY, so array order is whatever order the provider returns.
    ''' </summary>
    Sub _FAN_PRJ_DESIGN_DEFAULT_INIT()
        Dim A As String
        Dim REC_CNT As Integer
        Dim i As Integer
        Dim db_rdr As OleDb.OleDbDataReader
        Dim db_cmd As OleDb.OleDbCommand

        On Error GoTo ERR_DEF_INIT
        A = "SELECT COUNT(*) AS CNT FROM " & TABLE_FAN_PRJ_DESIGN_DEFAULT_T
        Application.DoEvents()
        db_cmd = New OleDb.OleDbCommand(A, SQL_CON())
        db_rdr = db_cmd.ExecuteReader

        Do While db_rdr.Read
            ' A count of 0 gives a zero-length array, and the fill loop below then never runs.
            If db_rdr!CNT > 0 Then
                ReDim _FAN_PRJ_DESIGN_DEFAULT_T_REC(db_rdr!CNT - 1)
            Else
                ReDim _FAN_PRJ_DESIGN_DEFAULT_T_REC(-1)
            End If
        Loop
        db_rdr.Close()

        A = "SELECT * FROM " & TABLE_FAN_PRJ_DESIGN_DEFAULT_T & " "
        db_cmd = New OleDb.OleDbCommand(A, SQL_CON())
        db_rdr = db_cmd.ExecuteReader

        i = 0
        Do While db_rdr.Read

            ' Fields are read in groups by column prefix (operating conditions, motor,
            ' construction, accessories, materials, painting), each into the matching field of
            ' record i.
            DATA_READ_DB(db_rdr, "SEQ_NO", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).SEQ_NO)
            DATA_READ_DB(db_rdr, "MOTOR_DIRECT", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_DIRECT)
            DATA_READ_DB(db_rdr, "DESCRIPTION", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).DESCRIPTION)
            DATA_READ_DB(db_rdr, "DESIGN_OPER_PURPOSE", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).DESIGN_OPER_PURPOSE)
            DATA_READ_DB(db_rdr, "DESIGN_OPER_TEMP_AT_MAX", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).DESIGN_OPER_TEMP_AT_MAX)
            DATA_READ_DB(db_rdr, "DESIGN_OPER_TEMP", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).DESIGN_OPER_TEMP)
            DATA_READ_DB(db_rdr, "DESIGN_OPER_TEMP_OPERATION", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).DESIGN_OPER_TEMP_OPERATION)
            DATA_READ_DB(db_rdr, "DESIGN_OPER_REL_HUMIDYTY", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).DESIGN_OPER_REL_HUMIDYTY)
            DATA_READ_DB(db_rdr, "DESIGN_OPER_SPEC_WEIGHT", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).DESIGN_OPER_SPEC_WEIGHT)
            DATA_READ_DB(db_rdr, "DESIGN_OPER_INSTALL", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).DESIGN_OPER_INSTALL)
            DATA_READ_DB(db_rdr, "DESIGN_OPER_AIR_CMM_INPUT", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).DESIGN_OPER_AIR_CMM_INPUT)
            DATA_READ_DB(db_rdr, "DESIGN_OPER_AIR_CMM_UNIT", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).DESIGN_OPER_AIR_CMM_UNIT)
            DATA_READ_DB(db_rdr, "DESIGN_OPER_AIR_CMM", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).DESIGN_OPER_AIR_CMM)
            DATA_READ_DB(db_rdr, "DESIGN_OPER_AIR_PRESS_INPUT", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).DESIGN_OPER_AIR_PRESS_INPUT)
            DATA_READ_DB(db_rdr, "DESIGN_OPER_AIR_PRESS_IN_INPUT", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).DESIGN_OPER_AIR_PRESS_IN_INPUT)
            DATA_READ_DB(db_rdr, "DESIGN_OPER_AIR_PRESS_MMAQ", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).DESIGN_OPER_AIR_PRESS_MMAQ)
            DATA_READ_DB(db_rdr, "DESIGN_OPER_AIR_PRESS_UNIT", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).DESIGN_OPER_AIR_PRESS_UNIT)
            DATA_READ_DB(db_rdr, "DESIGN_OPER_AIR_TOT_PRESS", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).DESIGN_OPER_AIR_TOT_PRESS)
            DATA_READ_DB(db_rdr, "DESIGN_OPER_AIR_PRESS_SUM", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).DESIGN_OPER_AIR_PRESS_SUM)
            DATA_READ_DB(db_rdr, "DESIGN_OPER_AIR_VANE", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).DESIGN_OPER_AIR_VANE)
            DATA_READ_DB(db_rdr, "DESIGN_OPER_AIR_FLOW_RATE_IGNORE", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).DESIGN_OPER_AIR_FLOW_RATE_IGNORE)

            DATA_READ_DB(db_rdr, "MOTOR_KW", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_KW)
            DATA_READ_DB(db_rdr, "MOTOR_POLE", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_POLE)
            DATA_READ_DB(db_rdr, "MOTOR_PHASE", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_PHASE)
            DATA_READ_DB(db_rdr, "MOTOR_FREQUENCY", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_FREQUENCY)
            DATA_READ_DB(db_rdr, "MOTOR_VOLT", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_VOLT)
            DATA_READ_DB(db_rdr, "MOTOR_VOLT1", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_VOLT1)
            DATA_READ_DB(db_rdr, "MOTOR_LOCATION", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_LOCATION)
            DATA_READ_DB(db_rdr, "MOTOR_ENCLOSURE_COOLING", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_ENCLOSURE_COOLING)
            DATA_READ_DB(db_rdr, "MOTOR_PROTECTION_GRADE", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_PROTECTION_GRADE)
            DATA_READ_DB(db_rdr, "POWER_FACTOR_CHECK", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).POWER_FACTOR_CHECK)
            DATA_READ_DB(db_rdr, "POWER_FACTOR", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).POWER_FACTOR)
            DATA_READ_DB(db_rdr, "MOTOR_STARTING", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_STARTING)
            DATA_READ_DB(db_rdr, "MOTOR_ROTOR_TYPE", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_ROTOR_TYPE)
            DATA_READ_DB(db_rdr, "MOTOR_AMBIENT_TEMP", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_AMBIENT_TEMP)
            DATA_READ_DB(db_rdr, "MOTOR_ALTITUDE", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_ALTITUDE)
            DATA_READ_DB(db_rdr, "MOTOR_AREA_CLASS", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_AREA_CLASS)
            DATA_READ_DB(db_rdr, "MOTOR_STARTING_CURRENT", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_STARTING_CURRENT)
            DATA_READ_DB(db_rdr, "MOTOR_MANUFACTURE", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_MANUFACTURE)
            DATA_READ_DB(db_rdr, "MOTOR_PERMI_COLD", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_PERMI_COLD)
            DATA_READ_DB(db_rdr, "MOTOR_PERMI_HOT", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_PERMI_HOT)
            DATA_READ_DB(db_rdr, "MOTOR_PAINT", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_PAINT)
            DATA_READ_DB(db_rdr, "MOTOR_EFFICIENCY_GRADE", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_EFFICIENCY_GRADE)
            DATA_READ_DB(db_rdr, "MOTOR_APPLICATION_STD", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MOTOR_APPLICATION_STD)

            DATA_READ_DB(db_rdr, "CONST_CASING_SPLIT", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).CONST_CASING_SPLIT)
            DATA_READ_DB(db_rdr, "CONST_NO_OF_STAGE", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).CONST_NO_OF_STAGE)
            DATA_READ_DB(db_rdr, "CONST_COOLING_METHOD", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).CONST_COOLING_METHOD)
            DATA_READ_DB(db_rdr, "CONST_COOLING_WATER_LPM", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).CONST_COOLING_WATER_LPM)
            DATA_READ_DB(db_rdr, "CONST_LUBRICANT_TYPE", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).CONST_LUBRICANT_TYPE)
            DATA_READ_DB(db_rdr, "CONST_SHAFT_SEAL", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).CONST_SHAFT_SEAL)

            DATA_READ_DB(db_rdr, "ACCESSORY_VIVRATION_YESNO", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_VIVRATION_YESNO)
            DATA_READ_DB(db_rdr, "ACCESSORY_VIVRATION_TYPE", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_VIVRATION_TYPE)
            DATA_READ_DB(db_rdr, "ACCESSORY_VIVRATION_BASE_YESNO", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_VIVRATION_BASE_YESNO)
            DATA_READ_DB(db_rdr, "ACCESSORY_SILENCER", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_SILENCER)
            DATA_READ_DB(db_rdr, "ACCESSORY_FILTER", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_FILTER)
            DATA_READ_DB(db_rdr, "ACCESSORY_BIRD_SCREEN", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_BIRD_SCREEN)
            DATA_READ_DB(db_rdr, "ACCESSORY_ACCESS_DOOR", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_ACCESS_DOOR)

            DATA_READ_DB(db_rdr, "ACCESSORY_JOINT_POSITION", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_JOINT_POSITION)
            DATA_READ_DB(db_rdr, "ACCESSORY_JOINT_TYPE", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_JOINT_TYPE)
            DATA_READ_DB(db_rdr, "ACCESSORY_DAMPER_INLET_YESNO", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_DAMPER_INLET_YESNO)
            DATA_READ_DB(db_rdr, "ACCESSORY_DAMPER_INLET_TYPE", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_DAMPER_INLET_TYPE)
            DATA_READ_DB(db_rdr, "ACCESSORY_DAMPER_OUTLET_YESNO", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_DAMPER_OUTLET_YESNO)
            DATA_READ_DB(db_rdr, "ACCESSORY_DAMPER_OUTLET_TYPE", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_DAMPER_OUTLET_TYPE)
            DATA_READ_DB(db_rdr, "ACCESSORY_DISCONNECTION_YESNO", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_DISCONNECTION_YESNO)
            DATA_READ_DB(db_rdr, "ACCESSORY_LOCAL_OPERATING_YESNO", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_LOCAL_OPERATING_YESNO)
            DATA_READ_DB(db_rdr, "ACCESSORY_SET_ANCHOR_BOLTNUT_YESNO", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_SET_ANCHOR_BOLTNUT_YESNO)
            DATA_READ_DB(db_rdr, "ACCESSORY_LOUVER_YESNO", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_LOUVER_YESNO)
            DATA_READ_DB(db_rdr, "ACCESSORY_COUNTER_FLANGE_YESNO", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_COUNTER_FLANGE_YESNO)
            DATA_READ_DB(db_rdr, "ACCESSORY_FAN_CASING_DRAIN_YESNO", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_FAN_CASING_DRAIN_YESNO)
            DATA_READ_DB(db_rdr, "ACCESSORY_SPARE_PART_YESNO", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_SPARE_PART_YESNO)
            DATA_READ_DB(db_rdr, "ACCESSORY_BELTCOVER_YESNO", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).ACCESSORY_BELTCOVER_YESNO)

            DATA_READ_DB(db_rdr, "MATERIAL_CASING", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MATERIAL_CASING)
            DATA_READ_DB(db_rdr, "MATERIAL_BOSS", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MATERIAL_BOSS)
            DATA_READ_DB(db_rdr, "MATERIAL_DAMPER", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MATERIAL_DAMPER)
            DATA_READ_DB(db_rdr, "MATERIAL_FANBASE", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MATERIAL_FANBASE)
            DATA_READ_DB(db_rdr, "MATERIAL_IMPELLER", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MATERIAL_IMPELLER)
            DATA_READ_DB(db_rdr, "MATERIAL_SHAFT", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MATERIAL_SHAFT)
            DATA_READ_DB(db_rdr, "MATERIAL_JOINT", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MATERIAL_JOINT)
            DATA_READ_DB(db_rdr, "MATERIAL_ISOLATOR_BASE", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).MATERIAL_ISOLATOR_BASE)

            DATA_READ_DB(db_rdr, "PAINTING_PRIMER", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).PAINTING_PRIMER)
            DATA_READ_DB(db_rdr, "PAINTING_PRIMER_1ST", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).PAINTING_PRIMER_1ST)
            DATA_READ_DB(db_rdr, "PAINTING_PRIMER_2ND", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).PAINTING_PRIMER_2ND)
            DATA_READ_DB(db_rdr, "PAINTING_PRIMER_FINAL", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).PAINTING_PRIMER_FINAL)
            DATA_READ_DB(db_rdr, "PAINTING_TYPE", _FAN_PRJ_DESIGN_DEFAULT_T_REC(i).PAINTING_TYPE)

            i = i + 1
        Loop
        db_rdr.Close()

        Exit Sub

ERR_DEF_INIT:
        If db_rdr IsNot Nothing AndAlso Not db_rdr.IsClosed Then db_rdr.Close()
        MY_MSG_BOX("[에러번호]:[" & Err().Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", "_FAN_PRJ_DESIGN_DEFAULT_INIT error")
    End Sub


    ''' <summary>
    ''' Loads the air selection rows, three columns per row. No error handler is set here, so a
    ''' database or conversion error is raised to the caller.
    ''' </summary>
    Sub FAN_AIR_SELECT_REC_INIT()
        Dim A As String
        Dim REC_CNT As Integer
        Dim i As Integer
        Dim db_rdr As OleDb.OleDbDataReader
        Dim db_cmd As OleDb.OleDbCommand

        A = "SELECT COUNT(*) AS CNT FROM " & TABLE_FAN_AIR_SELECT_T & " "
        Application.DoEvents()
        db_cmd = New OleDb.OleDbCommand(A, SQL_CON())
        db_rdr = db_cmd.ExecuteReader

        Do While db_rdr.Read
            ReDim FAN_AIR_SELECT_REC(db_rdr!CNT - 1)
        Loop
        db_rdr.Close()

        A = "SELECT * FROM " & TABLE_FAN_AIR_SELECT_T & " "
        db_cmd = New OleDb.OleDbCommand(A, SQL_CON())
        db_rdr = db_cmd.ExecuteReader

        i = 0
        Do While db_rdr.Read
            ' Values are assigned straight from late-bound reader fields rather than through
            ' DATA_READ_DB, converting implicitly to each field's type.
            FAN_AIR_SELECT_REC(i).정압 = db_rdr!정압
            FAN_AIR_SELECT_REC(i).출구_MIN = db_rdr!출구_MIN
            FAN_AIR_SELECT_REC(i).출구_MAX = db_rdr!출구_MAX

            i = i + 1
        Loop
        db_rdr.Close()

    End Sub


    ''' <summary>
    ''' Fills the combo with the KW value of every motor KW/HP record, in array order.
    ''' </summary>
    Sub MOTOR_KW_COMBO_INIT(ByRef KW_COMBO As ComboBox)
        Dim I As Integer
        ' MOTOR_KW_HP_REC is loaded on first use. If it is an empty array, the loop below is
        ' skipped because its upper bound is -1.
        If MOTOR_KW_HP_REC Is Nothing Then
            MOTOR_KW_HP_INIT()
        End If

        ' The combo is cleared first, so calling this again does not duplicate entries.
        KW_COMBO.Items.Clear()

        For I = 0 To MOTOR_KW_HP_REC.GetUpperBound(0)
            KW_COMBO.Items.Add(MOTOR_KW_HP_REC(I).KW)
        Next

    End Sub


    ''' <summary>
    ''' Fills both bearing combos with the same list: "None" first, then each Number from the
    ''' bearing table in the order returned.
    ''' </summary>
    Sub BEARING_COMBO_LIST_INIT(ByRef cboBearing1 As ComboBox, ByRef cboBearing2 As ComboBox)

        Dim A As String
        Dim REC_CNT As Integer
        Dim db_rdr As OleDb.OleDbDataReader
        Dim db_cmd As OleDb.OleDbCommand

        A = "SELECT Number FROM " & TABLE_FAN_BEARING_T & " "

        db_cmd = New OleDb.OleDbCommand(A, SQL_CON())
        db_rdr = db_cmd.ExecuteReader()

        cboBearing1.Items.Clear()
        cboBearing2.Items.Clear()

        With db_rdr
            ' "None" is added before any rows so index 0 always exists, and selecting index 0
            ' below works even when the table is empty.
            cboBearing1.Items.Add("None")
            cboBearing2.Items.Add("None")

            Do While db_rdr.Read
                cboBearing1.Items.Add(db_rdr("Number"))
                cboBearing2.Items.Add(db_rdr("Number"))
            Loop

            cboBearing1.SelectedIndex = 0
            cboBearing2.SelectedIndex = 0

        End With

        db_rdr.Close()

    End Sub


    ''' <summary>
    ''' Returns the 중량 column of the motor row matching KW, POLE and HZ, preferring a row for the
    ''' given maker. Returns 0 when neither query finds a row.
    ''' </summary>
    Function GET_MOTORKW(KW As Double, POLE As Integer, CYCLE As Integer, MAKER As String) As Double
        Dim A As String
        Dim db_rdr As OleDb.OleDbDataReader
        Dim db_cmd As OleDb.OleDbCommand
        Dim REC_COUNT As Integer

        GET_MOTORKW = 0

        ' The maker is bound to the ? placeholder, and OLE DB binds parameters by position, so the
        ' name @MAKER itself is not matched. KW, POLE and CYCLE are concatenated as literals; for
        ' example, 7.5, 4 and 60 give "where KW = 7.5 AND POLE = 4 ... AND [HZ] = 60".
        A = "SELECT MotorHP, Pole, KW, RPM, V220, V380, V440, 효율, 역률, 중량, 벨트타입, 열수, 풀리최소직경 FROM " & TABLE_MOTOR_DATA_T & "  " & _
            "where KW =  " & KW & " AND POLE = " & POLE & " AND 업체명 = ?  AND [HZ] = " & CYCLE
        db_cmd = New OleDb.OleDbCommand(A, SQL_CON())
        ' A Nothing maker is sent as an empty string.
        db_cmd.Parameters.AddWithValue("@MAKER", If(MAKER, ""))
        db_rdr = db_cmd.ExecuteReader

        ' REC_COUNT works as a found flag: -1 means the maker-specific query returned no row.
        REC_COUNT = -1
        If db_rdr.Read Then
            DATA_READ_DB(db_rdr, "중량", GET_MOTORKW)
            REC_COUNT = 0
        End If
        db_rdr.Close()

        ' Fallback that repeats the lookup without the maker condition and takes the first row
        ' returned, whichever maker it belongs to.
        If REC_COUNT = -1 Then
            A = "SELECT MotorHP, Pole, KW, RPM, V220, V380, V440, 효율, 역률, 중량, 벨트타입, 열수, 풀리최소직경 FROM " & TABLE_MOTOR_DATA_T & "  " & _
                "where KW =  " & KW & " AND POLE = " & POLE & " AND [HZ] = " & CYCLE
            db_cmd = New OleDb.OleDbCommand(A, SQL_CON())
            db_rdr = db_cmd.ExecuteReader

            If db_rdr.Read Then
                DATA_READ_DB(db_rdr, "중량", GET_MOTORKW)
            End If
            db_rdr.Close()

        End If

    End Function


    ''' <summary>
    ''' Uses the same maker-first, then any-maker lookup as GET_MOTORKW, but returns the RPM column;
    ''' 0 when neither query finds a row.
    ''' </summary>
    Function GET_MOTORRPM(KW As Double, POLE As Integer, CYCLE As Integer, MAKER As String) As Double
        Dim A As String
        Dim REC_CNT As Integer
        Dim db_rdr As OleDb.OleDbDataReader
        Dim db_cmd As OleDb.OleDbCommand
        Dim REC_COUNT As Integer

        GET_MOTORRPM = 0

        A = "SELECT MotorHP, Pole, KW, RPM, V220, V380, V440, 효율, 역률, 중량, 벨트타입, 열수, 풀리최소직경 FROM " & TABLE_MOTOR_DATA_T & "  " & _
            "where KW =  " & KW & " AND POLE = " & POLE & " AND 업체명 = ?  AND [HZ] = " & CYCLE

        db_cmd = New OleDb.OleDbCommand(A, SQL_CON())
        db_cmd.Parameters.AddWithValue("@MAKER", If(MAKER, ""))
        db_rdr = db_cmd.ExecuteReader
        ' -1 marks that the maker-specific query has not found a row yet.
        REC_COUNT = -1
        If db_rdr.Read Then
            DATA_READ_DB(db_rdr, "RPM", GET_MOTORRPM)
            REC_COUNT = 0
        End If
        db_rdr.Close()

        If REC_COUNT = -1 Then
            A = "SELECT MotorHP, Pole, KW, RPM, V220, V380, V440, 효율, 역률, 중량, 벨트타입, 열수, 풀리최소직경 FROM " & TABLE_MOTOR_DATA_T & "  " & _
                "where KW =  " & KW & " AND POLE = " & POLE & " AND [HZ] = " & CYCLE

            db_cmd = New OleDb.OleDbCommand(A, SQL_CON())
            db_rdr = db_cmd.ExecuteReader

            If db_rdr.Read Then
                DATA_READ_DB(db_rdr, "RPM", GET_MOTORRPM)
            End If
            db_rdr.Close()
        End If

    End Function


    Function GET_STD_DWG_NAME(FAN_MODEL As String, FAN_SIZE As String, BEARING As String, MOTOR_BASE As String, Optional DIRECTION_FAN As String = "", Optional DIRECTION_MOTOR As String = "") As String
        ' Builds the name by plain concatenation with the size padded to four digits. For example,
        ' model "AB", size "35", bearing "1", base "M" and no directions give "AB00351M". Val
        ' reads only leading digits, so a size with no leading number becomes "0000".
        GET_STD_DWG_NAME = FAN_MODEL & Format(Val(FAN_SIZE), "0000") & BEARING & MOTOR_BASE & DIRECTION_FAN & DIRECTION_MOTOR
    End Function

    ''' <summary>
    ''' Writes one row to the login history table holding a timestamp, the user ID, the host name,
    ''' the log type and a remark.
    ''' </summary>
    Sub USER_LOGIN_HST(Optional LOG_TYPE As String = "LOGIN", Optional REMARK As String = "")

        Dim INSER_QUERY As String
        Dim LOG_INSERT_QUERY As String
        Dim VALUES_QUERY As String

        Dim DB_CMD As OleDb.OleDbCommand

        ' Any error jumps to ERR_TRAN, which simply ends the sub, so a failed log write never
        ' reaches the caller.
        On Error GoTo ERR_TRAN

        ' In VB, And binds tighter than Or, so this reads as (first host and its user) Or (second
        ' host and its user); for either pair nothing is logged.
        If (UCase(Net.Dns.GetHostName()) = "DEVHOST.EXAMPLE" And UCase(USER_REC.USER_ID) = "DEVUSER") Or
            UCase(Net.Dns.GetHostName()) = "BUILDHOST.EXAMPLE" And UCase(USER_REC.USER_ID) = "ADMIN" Then
            Exit Sub
        End If

        ' An empty user ID is replaced before logging, and the replacement stays in USER_REC after
        ' this sub returns.
        If USER_REC.USER_ID = "" Then
            USER_REC.USER_ID = "사외사용자"
        End If

        INSER_QUERY = ""
        ' LOG_INSERT_QUERY starts as the INSERT INTO head and INSER_QUERY starts empty;
        ' INSERT_MAKE receives both for every column.
        LOG_INSERT_QUERY = "INSERT INTO " & TABLE_SYSTEM_USER_LOGIN_T & " ("
        ' LOG_DATE is a 14-digit local time string running from year down to seconds, so it sorts
        ' as text in time order.
        Call INSERT_MAKE(LOG_INSERT_QUERY, INSER_QUERY, "LOG_DATE", Now().ToString("yyyyMMddHHmmss"), False)

        Call INSERT_MAKE(LOG_INSERT_QUERY, INSER_QUERY, "USER_ID", USER_REC.USER_ID, False)
        Call INSERT_MAKE(LOG_INSERT_QUERY, INSER_QUERY, "HOST_NAME", Net.Dns.GetHostName(), False)
        Call INSERT_MAKE(LOG_INSERT_QUERY, INSER_QUERY, "LOG_TYPE", LOG_TYPE, False)
        ' Only this last column passes True to INSERT_MAKE; every earlier column passes False.
        Call INSERT_MAKE(LOG_INSERT_QUERY, INSER_QUERY, "REMARK", REMARK, True)

        ' The two strings built by INSERT_MAKE are joined here into the single statement that is
        ' executed.
        LOG_INSERT_QUERY = LOG_INSERT_QUERY & INSER_QUERY

        DB_CMD = New OleDb.OleDbCommand(LOG_INSERT_QUERY, SQL_CON())
        DB_CMD.ExecuteNonQuery()
        Exit Sub

ERR_TRAN:
    End Sub

End Module
