' Holds the application-wide shared state and record layouts for fan selection. This includes
' database connections, settings read from the application configuration at startup, Excel
' constant values, lookup tables, and the structures that carry input conditions, curve points,
' graph scaling and fan definition data. Every Public member of the module is a global reachable
' without qualification, so a value written by one routine is seen by all others.
' READ_FAN_DEFINE_REC fills a FAN_DEFINE_T_REC from one database row, taken either from a reader
' the caller has already positioned or from a query it runs itself. Option Strict Off lets the
' Object-typed Excel members be driven through late binding.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Module _FAN__Record_Define

    Public SYSTEM_VERSION As String
    Public FAN_DEFINE_REC As FAN_DEFINE_T_REC
    Public _FAN_DWG_REC() As _FAN_DWG_CODE_REC
    ''' <summary>
    ''' The FTP helper is created when the module is first initialized, so every caller shares this
    ''' one instance.
    ''' </summary>
    Public UpdateFtp As clsFTP = New clsFTP
    ''' <summary>
    ''' Two separate OleDb connections held globally; READ_FAN_DEFINE_REC uses neither of them and
    ''' runs its query on DataBase_Control.SQL_CON instead.
    ''' </summary>
    Public MY_CON As OleDb.OleDbConnection
    Public PJ_CON As OleDb.OleDbConnection
    Public FULL_NAME As String = ""
    ''' <summary>
    ''' Declared with upper bound 0, so it starts as a one-element array; code that needs more
    ''' addresses has to ReDim it.
    ''' </summary>
    Public UPDATE_MAIL_ADDR(0) As String
    ''' <summary>
    ''' These settings are read once, during module initialization. A key absent from the
    ''' configuration file leaves its field Nothing rather than raising an error, so later users
    ''' must cope with Nothing.
    ''' </summary>
    Public FTPSITE As String = System.Configuration.ConfigurationManager.AppSettings("FTPSITE")
    Public FTP_USER As String = System.Configuration.ConfigurationManager.AppSettings("FTP_USER")
    Public FTP_PW As String = System.Configuration.ConfigurationManager.AppSettings("FTP_PW")
    Public SERVER_IP As String = System.Configuration.ConfigurationManager.AppSettings("SERVER_IP")
    Public SMTP_SERVER As String = System.Configuration.ConfigurationManager.AppSettings("SMTP_SERVER")
    Public SMTP_PORT As String = System.Configuration.ConfigurationManager.AppSettings("SMTP_PORT")
    Public DownLoadAddr As String = ""
    Public DownLoadFolder As String = ""
    Public UPLOAD_FTP As String = "/DORRERIX_FAN/STD_DWG/"
    Public PJ_FILE_NAME As String = "DORRERIX_DB.DAT"
    Public ADMIN_EXTERNAL_IP As String
    Public ADMIN_INTERNAL_IP As String
    ''' <summary>
    ''' Resolved once at module initialization from the local host name and not refreshed
    ''' afterwards.
    ''' </summary>
    Public COMPUTER_NAME As String = System.Net.Dns.GetHostName()
    Public MOTOR_KW_HP_REC() As MOTOR_KW_HP_RECORD
    Public MIN_MAX_REC As MIN_MAX_정압_전압_STRUCT
    ''' <summary>
    ''' Declared as Object so the application, workbook and sheet can be driven late bound without a
    ''' compile-time Excel reference.
    ''' </summary>
    Public COMMON_ExcelApp, COMMON_xlBook, COMMON_mysheet As Object

    ''' <summary>
    ''' These hold the numeric values of the Excel and Office constants of the same names. Typing
    ''' them as Object lets them be passed straight into late-bound calls on the COMMON_ Excel
    ''' objects.
    ''' </summary>
    Public xlNone As Object = -4142
    Public xlUnderlineStyleNone As Object = -4142
    Public xlAutomatic As Object = -4105
    Public xlDiagonalUp As Object = 6
    Public xlDiagonalDown As Object = 5
    Public xlEdgeLeft As Object = 7
    Public xlContinuous As Object = 1
    Public xlThin As Object = 2
    Public xlEdgeTop As Object = 8
    Public xlEdgeBottom As Object = 9
    Public xlDouble As Object = -4119
    Public xlEdgeRight As Object = 10
    Public xlInsideVertical As Object = 11
    Public xlInsideHorizontal As Object = 12
    Public xlThick As Object = 4
    Public xlHairline As Object = 1
    Public xlSolid As Object = 1
    Public xlCenter As Object = -4108
    Public xlContext As Object = -5002
    Public msoFalse As Object = 0
    Public msoScaleFromTopLeft As Object = 0

    ''' <summary>
    ''' Array fields such as CONTINO_VALUE and VSplineData are Nothing in every new instance and
    ''' must be ReDim'd before any element is written.
    ''' </summary>
    Public Structure DATA_CONDITION_REC '"설계풍량","설계정압","셋정압","축소셋정압","풍량1","정압1","축동력1","풍량2","정압2","축동력2"}
        Dim CONDITION_NO As Integer
        Dim CONTINO_VALUE() As Double

        Dim AIR_CUSTOM As Boolean
        Dim AIR_TEMPERATURE As Double
        Dim AIR_ALTITUDE As Double
        Dim AIR_DENCITY As Double
        Dim AIR_DENCITY_SELECT As Boolean

        Dim RPM As Integer

        Dim 풍량 As Double
        Dim 동압 As Double
        Dim 정압 As Double
        Dim 전압 As Double
        Dim 축동력 As Double
        Dim 정압효율 As Double
        Dim 전압효율 As Double
        Dim 출구유속 As Double

        Dim VSplineData() As 베지어스플라인정보
    End Structure

    Public Structure SplineInfo '스플라인계산용
        Dim 풍량 As Double
        Dim 정압 As Double
        Dim 축동력 As Double
        Dim 전압 As Double
        Dim 소음 As Double
    End Structure
    ''' <summary>
    ''' Single global array of SplineInfo points, shared by every routine that reads or rebuilds it.
    ''' </summary>
    Public SplineData() As SplineInfo

    ''' <summary>
    ''' Assigning this structure copies every scalar field, but SEARCH_FAN_TYPE_NO and DATA_COND_REC
    ''' are array references, so a copy still shares those arrays with the original. Changing an
    ''' element through either copy changes both.
    ''' </summary>
    Public Structure INPUT_DATA_REC
        Dim PROJECT_NAME As String       'PT_NAME
        Dim PROJECT_REFERENCE As String
        Dim LANGUAGE As LANGUAGE_     '언어
        Dim DIRECTION_FAN As Integer           '송풍기 방향 위한 0 정의 (송풍기 알고리즘을 0기준으로 작성됨
        Dim DIRECTION_MOTOR As String
        Dim AIR_VOULME_UNIT As String           '풍량 단위
        Dim PRESSURE_UNIT As String             '압력단위

        Dim AIR_VOULME As Double                 '찾고자 하는 풍량치
        Dim AIR_VOULME_CMM As Double
        Dim PRESSURE As Double                   '압력 mmAq
        Dim PRESSURE_MMAQ As Double                   '압력 mmAq
        Dim PRESSURE_MMAQ_SEARCH As Double            '풍량이 불만족시 mmAq 증분

        Dim AXIAL_ACCESSORIE As String           '악세사리 추가   0,1,2,3,4
        Dim USER_RPM As Double                   '사용자가 입력한 rpm
        Dim PRESSURE_SELECT As PRESSURE_

        Dim POWER_CUSTOM As Boolean
        Dim POWER_CORRECTION As Double
        Dim POWER_EFFICIENCY As Double

        Dim AIR_CUSTOM As Boolean
        Dim AIR_TEMPERATURE As Double
        Dim AIR_ALTITUDE As Double
        Dim AIR_DENCITY As Double
        Dim AIR_DENCITY_SELECT As Boolean

        Dim AXIAL_RPM As Integer                 '누진급 수
        Dim EXIAL_RPM_CUSTOM As Integer
        Dim SEARCH_FAN_TYPE_NO() As Integer
        Dim ALL_CURVE As Boolean
        Dim FAN_INOUT As Boolean

        Dim FAN_STD_DWG_NAME As String
        Dim MOTOR_DATA As MOTOR_DATA_REC
        Dim DATA_COND_REC_REMARK As String
        Dim DATA_COND_REC() As DATA_CONDITION_REC
    End Structure

    ''' <summary>
    ''' GX, GY, ScaleX and ScaleY are Object, so under Option Strict Off any value can be stored in
    ''' them and member access on them is resolved only at run time.
    ''' </summary>
    Public Structure GraphControlVar
        Dim 풍량표시 As Double
        Dim 정압표시 As Double
        Dim 축동력표시 As Double
        Dim 정압배율 As Double
        Dim 축동력배율 As Double
        Dim 소음배율 As Double
        Dim 소음표시 As Double
        Dim 소음최대 As Double
        Dim 소음간격 As Double
        Dim 소음최저 As Double
        Dim 소음칸수 As Double

        Dim PressSet As Double
        Dim ShaftSet As Double

        Dim MAX축동력 As Double
        Dim MAX정압 As Double
        Dim MAX풍량 As Double
        Dim SETTING As Boolean
        Dim 축동력표시배율 As Boolean
        Dim 축동력_눈금갯수 As Integer
        Dim 정압_눈금갯수 As Integer
        Dim 풍량_눈금갯수 As Integer

        Dim GRAPH_UPPER As Double
        Dim GX As Object, GY As Object

        Dim ScaleX As Object
        Dim ScaleY As Object

        Dim RPM_CENTER As Double
        Dim RPM_DISP() As Double
        Dim RPM_ON As Boolean

        Dim Y1_눈금갯수 As Integer
        Dim Y_눈금갯수 As Integer
        Dim X_눈금갯수 As Integer
        Dim X_축보정 As Double
        Dim Y_축보정 As Double
        Dim Y1_축보정 As Double
        Dim X표시 As Double
        Dim Y표시 As Double
        Dim Y1표시 As Double
        Dim MAX_Y1 As Double
        Dim MAX_Y As Double
        Dim MAX_X As Double
        Dim Y_배율 As Double
        Dim Y1_배율 As Double
    End Structure

    ''' <summary>
    ''' The four tolerance arrays start as Nothing in each new point and have to be sized before
    ''' elements are assigned.
    ''' </summary>
    Public Structure 베지어스플라인정보
        Dim X_PT As Double
        Dim Y_PT As Double
        Dim Y1_PT As Double

        Dim 풍량 As Double
        Dim 정압 As Double
        Dim 축동력 As Double
        Dim RPM As Double
        Dim 정압효율 As Double

        Dim 전압 As Double
        Dim 전압효율 As Double
        Dim Set정압 As Double
        Dim 동압 As Double
        Dim 공기동력전압 As Double
        Dim 공기동력정압 As Double
        Dim 소음 As Double
        Dim 유량률 As Double

        Dim TQ As Double
        Dim 정압_TOLL_UPPER() As Double
        Dim 정압_TOLL_DOWN() As Double
        Dim 전압_TOLL_UPPER() As Double 'Array
        Dim 전압_TOLL_DOWN() As Double 'Array
        Dim 축동력_톨러런스 As Double
        Dim 정압효율_톨러런스 As Double
        Dim 전압효율_톨러런스 As Double
    End Structure
    ''' <summary>
    ''' TempData is one global scratch record, so each search that writes into it overwrites what an
    ''' earlier search left there.
    ''' </summary>
    Public TempData As 임시자료
    Public Structure 임시자료
        Dim 풍량지정 As Double
        Dim 정압지정 As Double        '입력된 정압
        Dim 정압손실 As Double         '실제 입력된 임시정압(입력정압 - 토출구손실압)

        Dim 풍량 As Double           '검색된 정압에 매칭되는 풍량
        Dim 정압 As Double           '검색된 정압
        Dim 정압_OLD As Double
        Dim 축동력 As Double

        Dim 소음 As Double           '검색된 소음
        Dim Max출구유속 As Double

        Dim SYSTEM정압 As Double      'system 토출구 유속을 정압으로 환산한값 / 20050521

        ''' <summary>
        ''' Two-dimensional array whose bounds are set by whichever code fills it; it is Nothing
        ''' until then.
        ''' </summary>
        Dim LIMIT_풍량(,) As Double   '찾아진 기종 용량의 + - 10%
        Dim LAST_DIF As Double      '마지막 구한 차이의 절대값
        Dim LAST_RPM As Double

        Dim _SEARCH_CMM As _SEARCH_GUBUN
        Dim _SEARCH_MMAQ As _SEARCH_GUBUN
        Dim 풍량구간() As Double
        ''' <summary>
        ''' MAX_RPM is a String while LAST_RPM is a Double, so numeric use of MAX_RPM depends on
        ''' implicit conversion under Option Strict Off.
        ''' </summary>
        Dim MAX_RPM As String
    End Structure

    ''' <summary>
    ''' The first three members take the implicit values 0, 1 and 2, while the MMAQ members are
    ''' pinned to 10 and 11. As a result, flow-side and pressure-side values never collide, even
    ''' though _SEARCH_CMM and _SEARCH_MMAQ share this one enum.
    ''' </summary>
    Public Enum _SEARCH_GUBUN
        풍량_우측
        풍량_좌측
        풍량_포함
        MMAQ_상부 = 10
        MMAQ_하부 = 11
    End Enum

    Public Structure MIN_MAX_정압_전압_STRUCT
        Dim MAX풍량 As Double
        Dim MIN풍량 As Double
        Dim MAX전압 As Double
        Dim MIN전압 As Double
        Dim MAX축동력 As Double
        Dim MIN축동력 As Double
        Dim MAX소음 As Double
        Dim MIN소음 As Double

        Dim MARGINE_LR As Single
        Dim MARGINE_UP As Single
        Dim MARGINE_DOWN As Single
        Dim MARGINE_LRLEFT As Single
        Dim MARGINE_LRRIGHT As Single
        Dim SCALEX As Double
        Dim SCALEY As Double
        Dim HEIGHT_T As Single
        Dim HEIGHT As Single
        Dim WIDTH As Single
        Dim WIDTH_T As Single
        Dim GX As Single
        Dim GY As Single
        Dim CMS As String
        Dim PT As String
        Dim BKW As String
        Dim CMS_() As String
        Dim PT_() As String
        Dim SCALE_축동력 As Double
        Dim SCALE소음 As Double
        Dim BKW_() As String
    End Structure

    Public Structure _FAN_TYPE_T_STRUCT
        Dim DISP_SEQ As Integer
        Dim FAN_TYPE As String
        Dim FAN_DETAIL_TYPE As String
        Dim FAN_INITIAL As String
        Dim FAN_TYPE_NO As Integer
        Dim FAN_NAME As String
        Dim FAN_ANGLE_USE As Integer
        Dim FAN_MOTOR_DIRECT As Integer
        Dim USE_OK As Integer
        Dim TITLE As String
        Dim RPM_LIST As String
        Dim CHECKED As Boolean
        Dim DWG_EXIST As Integer
        Dim DWG_FAN_DIR_USE As Integer
    End Structure

    Public Structure MOTOR_DATA_REC
        Dim MOTOR_DATA_SET As Boolean
        Dim OUTPUT As String
        Dim MOTOR_HP As String
        Dim M_TYPE As String
        Dim 보호등급 As String
        Dim 방폭등급 As String
        Dim Frequency As String
        Dim Phase As String
        Dim Insulation As String
        Dim TempRise As String
        Dim 극수 As String
        Dim VOLT As String
        Dim 효율등급 As String
        Dim 기동방식 As String
        Dim 제조사 As String
    End Structure

    ''' <summary>
    ''' Field layout that READ_FAN_DEFINE_REC fills column by column. POLE_HZ_KW_RPM is not read
    ''' there, so it keeps whatever value the passed record already held.
    ''' </summary>
    Public Structure FAN_DEFINE_T_REC
        Dim FAN_TYPE_NO As Integer
        Dim FAN_SIZE As Double
        Dim FAN_ANGLE As Double
        Dim FAN_NAME As String
        Dim MODEL_NAME As String
        Dim ISOL_CNT As Integer
        Dim SEARCHRPM As Integer
        Dim TEST_TUBE_DIA As Double
        Dim WING_DIA As Double
        Dim WING_CNT As Double
        Dim WING_KG As Double
        Dim FAN_KG As Double
        Dim IN_LET_DIA As Double
        Dim OUT_LET_X As Double
        Dim OUT_LET_Y As Double
        Dim CLASS_1_RPM As Double
        Dim CLASS_2_RPM As Double
        Dim MAX_POWER As Double
        Dim START_CMM As Double
        Dim END_CMM As Double
        Dim FAN_USE As Integer
        Dim AMCA_NO_PERFOMANCE As String
        Dim AMCA_NO_SOUND As String
        Dim POLE_HZ_KW_RPM As String         'REC 작성시 자동작성됨 2-400-4000#4-....
        Dim FLOW_RATE_RANGE() As Double
        Dim CERTIFICATION_AMCA As Integer        'AMCA
        Dim CERTIFICATION_HIGH As Integer
        Dim CERTIFICATION_KACE As Integer
    End Structure

    Public Structure MOTOR_KW_HP_RECORD
        Dim KW As Double
        Dim HP As Double
    End Structure

    ''' <summary>
    ''' VALUE starts as Nothing in each new record; _FAN_DWG_REC is the global array of these
    ''' records.
    ''' </summary>
    Public Structure _FAN_DWG_CODE_REC
        Dim FAN_CODE_TYPE As String
        Dim SEQ_NO As Integer
        Dim CODE As String
        Dim USE_CODE As Integer
        Dim VALUE() As String
    End Structure

    ''' <summary>
    ''' Index 0 is an empty string, so ALPHABET(n) returns the spreadsheet column letters for
    ''' 1-based column n. ALPHABET(1) is "A", ALPHABET(26) is "Z" and ALPHABET(27) is "AA". The last
    ''' entry, ALPHABET(208), is "GZ", so a column number above 208 falls outside the array.
    ''' </summary>
    Public ALPHABET() As String = {"", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", _
                                         "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", _
                                         "Z", "AA", "AB", "AC", "AD", "AE", "AF", "AG", "AH", "AI", "AJ", _
                                         "AK", "AL", "AM", "AN", "AO", "AP", "AQ", "AR", "AS", "AT", "AU", _
                                         "AV", "AW", "AX", "AY", "AZ", "BA", "BB", "BC", "BD", "BE", "BF", _
                                         "BG", "BH", "BI", "BJ", "BK", "BL", "BM", "BN", "BO", "BP", "BQ", _
                                         "BR", "BS", "BT", "BU", "BV", "BW", "BX", "BY", "BZ", "CA", "CB", _
                                         "CC", "CD", "CE", "CF", "CG", "CH", "CI", "CJ", "CK", "CL", "CM", _
                                         "CN", "CO", "CP", "CQ", "CR", "CS", "CT", "CU", "CV", "CW", "CX", _
                                         "CY", "CZ", "DA", "DB", "DC", "DD", "DE", "DF", "DG", "DH", "DI", _
                                         "DJ", "DK", "DL", "DM", "DN", "DO", "DP", "DQ", "DR", "DS", "DT", _
                                         "DU", "DV", "DW", "DX", "DY", "DZ", "EA", "EB", "EC", "ED", "EE", _
                                         "EF", "EG", "EH", "EI", "EJ", "EK", "EL", "EM", "EN", "EO", "EP", _
                                         "EQ", "ER", "ES", "ET", "EU", "EV", "EW", "EX", "EY", "EZ", "FA", _
                                         "FB", "FC", "FD", "FE", "FF", "FG", "FH", "FI", "FJ", "FK", "FL", _
                                         "FM", "FN", "FO", "FP", "FQ", "FR", "FS", "FT", "FU", "FV", "FW", _
                                         "FX", "FY", "FZ", "GA", "GB", "GC", "GD", "GE", "GF", "GG", "GH", _
                                         "GI", "GJ", "GK", "GL", "GM", "GN", "GO", "GP", "GQ", "GR", "GS", _
                                         "GT", "GU", "GV", "GW", "GX", "GY", "GZ"}

    Public STD_DWG_CHANGE_TEXT() As String = {"B", "MA", "MB", "MC", "MD", "ME", "MF", "MG", "MH", "MI", _
                                                    "MJ", "MK", "ML", "PA", "PB", "PC", "PD", "PE", "PF", "SA", _
                                                    "SB", "SC", "SD", "SE", "SF", "SG", "SH", "SI", "SJ", "SK", _
                                                    "SL", "SM", "SN", "SO", "SP", "SQ"}

    Public BKW_LINE_TYPE() As Single = {20, 3, 5, 3}
    Public EFF_LINE_TYPE() As Single = {20, 3, 5, 3, 5, 3}
    Public CUSTOM_DASHSTYLE() As Integer = {1, 3, 4, 2}

    Public DORRERIX_User As Boolean = False

    ''' <summary>
    ''' KORAN is 0 and ENGLISH is 1; INPUT_DATA_REC.LANGUAGE holds one of them.
    ''' </summary>
    Public Enum LANGUAGE_
        KORAN
        ENGLISH
    End Enum

    ''' <summary>
    ''' PRES_STATIC is 0 and PRES_TOTAL is 1; INPUT_DATA_REC.PRESSURE_SELECT holds the choice.
    ''' </summary>
    Public Enum PRESSURE_
        PRES_STATIC
        PRES_TOTAL
    End Enum

    ''' <summary>
    ''' The members W to Z take the values 0 to 3 in declaration order.
    ''' </summary>
    Public Enum DIR_MOTOR_
        W
        X
        Y
        Z
    End Enum

    ''' <summary>
    ''' Fills FAN_DEFINE_REC from the current row of DATA_SET. When DATA_SET is Nothing, the method
    ''' opens its own reader filtered by the three key values, moves it to its first row and closes
    ''' it at the end. A reader passed in is neither advanced nor closed, so the caller must already
    ''' have called Read on it and stays its owner. Only the fields read here are overwritten in the
    ''' ByRef record.
    ''' </summary>
    Public Sub READ_FAN_DEFINE_REC(ByVal DATA_SET As OleDb.OleDbDataReader, ByRef FAN_DEFINE_REC As FAN_DEFINE_T_REC, Optional ByVal FAN_TYPE_NO As Integer = -1, Optional ByVal FAN_SIZE As Integer = -1, Optional ByVal FAN_ANGLE As Integer = -1)
        Dim COMMAND_STR As String
        Dim TEMP_COMMAND As OleDb.OleDbCommand
        ' Records whether the reader was created here, which decides at the end whether this
        ' method closes it.
        Dim initialized_by_me As Boolean = False

        If DATA_SET Is Nothing Then
            ' The three keys are concatenated into the SQL text as numbers, and only rows with
            ' FAN_USE = 1 qualify. Left at their default of -1, the keys ask for a type, size and
            ' angle of -1.
            COMMAND_STR = "SELECT * FROM " & TABLE_FAN_DATA_DEFINE_T & _
                          "  WHERE FAN_USE = 1" & _
                          " AND FAN_TYPE_NO = " & FAN_TYPE_NO & _
                          " AND FAN_SIZE = " & FAN_SIZE & _
                          " AND FAN_ANGLE = " & FAN_ANGLE

            ' ExecuteReader requires DataBase_Control.SQL_CON to be open already; otherwise the
            ' call throws.
            TEMP_COMMAND = New OleDb.OleDbCommand(COMMAND_STR, DataBase_Control.SQL_CON)
            DATA_SET = TEMP_COMMAND.ExecuteReader()
            ' When no row matches, the reader is closed and the method returns before touching
            ' FAN_DEFINE_REC, so the caller's record keeps its previous values. When several rows
            ' match, only the first is used.
            If DATA_SET.Read() = False Then
                DATA_SET.Close()
                Exit Sub
            End If
            initialized_by_me = True
        End If

        ' Each call copies the named column into the given field. The reader is never advanced
        ' between calls, so all values come from the same row.
        DATA_READ_DB(DATA_SET, "FAN_TYPE_NO", FAN_DEFINE_REC.FAN_TYPE_NO)
        DATA_READ_DB(DATA_SET, "FAN_SIZE", FAN_DEFINE_REC.FAN_SIZE)
        DATA_READ_DB(DATA_SET, "FAN_ANGLE", FAN_DEFINE_REC.FAN_ANGLE)
        DATA_READ_DB(DATA_SET, "FAN_NAME", FAN_DEFINE_REC.FAN_NAME)
        DATA_READ_DB(DATA_SET, "MODEL_NAME", FAN_DEFINE_REC.MODEL_NAME)
        ' The fallback model name is built only after FAN_NAME, FAN_SIZE and FAN_ANGLE have been
        ' read. For FAN_NAME "X", FAN_SIZE 500 and FAN_ANGLE 0, it yields "X-500"; with FAN_ANGLE
        ' 30, the second assignment replaces that with "X-500-30". A negative angle is treated
        ' like zero.
        If FAN_DEFINE_REC.MODEL_NAME = "" Then
            FAN_DEFINE_REC.MODEL_NAME = FAN_DEFINE_REC.FAN_NAME & "-" & FAN_DEFINE_REC.FAN_SIZE
            If FAN_DEFINE_REC.FAN_ANGLE > 0 Then
                FAN_DEFINE_REC.MODEL_NAME = FAN_DEFINE_REC.FAN_NAME & "-" & FAN_DEFINE_REC.FAN_SIZE & "-" & FAN_DEFINE_REC.FAN_ANGLE
            End If
        End If
        DATA_READ_DB(DATA_SET, "ISOL_CNT", FAN_DEFINE_REC.ISOL_CNT)
        DATA_READ_DB(DATA_SET, "SEARCHRPM", FAN_DEFINE_REC.SEARCHRPM)
        DATA_READ_DB(DATA_SET, "TEST_TUBE_DIA", FAN_DEFINE_REC.TEST_TUBE_DIA)
        DATA_READ_DB(DATA_SET, "WING_DIA", FAN_DEFINE_REC.WING_DIA)
        DATA_READ_DB(DATA_SET, "WING_CNT", FAN_DEFINE_REC.WING_CNT)
        DATA_READ_DB(DATA_SET, "WING_KG", FAN_DEFINE_REC.WING_KG)
        DATA_READ_DB(DATA_SET, "FAN_KG", FAN_DEFINE_REC.FAN_KG)
        DATA_READ_DB(DATA_SET, "IN_LET_DIA", FAN_DEFINE_REC.IN_LET_DIA)
        DATA_READ_DB(DATA_SET, "OUT_LET_X", FAN_DEFINE_REC.OUT_LET_X)
        DATA_READ_DB(DATA_SET, "OUT_LET_Y", FAN_DEFINE_REC.OUT_LET_Y)

        DATA_READ_DB(DATA_SET, "FAN_USE", FAN_DEFINE_REC.FAN_USE)
        DATA_READ_DB(DATA_SET, "AMCA_NO_PERFOMANCE", FAN_DEFINE_REC.AMCA_NO_PERFOMANCE)
        DATA_READ_DB(DATA_SET, "AMCA_NO_SOUND", FAN_DEFINE_REC.AMCA_NO_SOUND)
        ' ReDim without Preserve creates a fresh two-element array on every call, with index 0 for
        ' the minimum and index 1 for the maximum. It replaces any array the record already held,
        ' so the caller does not need to size it.
        ReDim FAN_DEFINE_REC.FLOW_RATE_RANGE(1)
        DATA_READ_DB(DATA_SET, "FLOW_RATE_RANGE_MIN", FAN_DEFINE_REC.FLOW_RATE_RANGE(0))
        DATA_READ_DB(DATA_SET, "FLOW_RATE_RANGE_MAX", FAN_DEFINE_REC.FLOW_RATE_RANGE(1))
        DATA_READ_DB(DATA_SET, "CLASS_1_RPM", FAN_DEFINE_REC.CLASS_1_RPM)
        DATA_READ_DB(DATA_SET, "CLASS_2_RPM", FAN_DEFINE_REC.CLASS_2_RPM)
        DATA_READ_DB(DATA_SET, "MAX_POWER", FAN_DEFINE_REC.MAX_POWER)
        DATA_READ_DB(DATA_SET, "CERTIFICATION_AMCA", FAN_DEFINE_REC.CERTIFICATION_AMCA)
        DATA_READ_DB(DATA_SET, "CERTIFICATION_HIGH", FAN_DEFINE_REC.CERTIFICATION_HIGH)
        DATA_READ_DB(DATA_SET, "CERTIFICATION_KACE", FAN_DEFINE_REC.CERTIFICATION_KACE)
        DATA_READ_DB(DATA_SET, "START_CMM", FAN_DEFINE_REC.START_CMM)
        DATA_READ_DB(DATA_SET, "END_CMM", FAN_DEFINE_REC.END_CMM)

        ' Closes only a reader that this method opened; a reader supplied by the caller stays open
        ' for further Read calls.
        If initialized_by_me = True Then
            DATA_SET.Close()
        End If
    End Sub

End Module
