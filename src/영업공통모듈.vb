' Shared helpers for sales screens: they fill WinForms combo boxes from OleDb queries on the
' connection from SQL_CON or from two in-memory definition arrays, generate the next drawing
' number, total contract and shipment amounts, and map a network drive. The array-based helpers
' need the two loaders to run first. SYSTEM_DEF_DESIGN_T_INIT fills SYSTEM_DEF_TABLE_T_REC, which
' SET_GRID_HEADER_TEXT reads. SYSTEM_DEF_TABLE_T_INIT fills SYSTEM_DEF_DESIGN_REC, which
' LOAD_COMBO_BOX reads, and also sets folder paths, MAX_SEARCH_RPM and Manual_List. Most reads
' pass the reader, a column name and a target variable to DATA_READ_DB, and every reader opened is
' closed before a normal return. NetworkDrive turns its property values into flags and a resource
' structure for the mpr.dll connect call.
Imports System.ComponentModel
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing
Imports System.IO
Imports System.Runtime.InteropServices

Module 영업공통모듈
#Region " 도면번호 "
    '도면번호
    Public Function GET_도면번호(Optional ByVal DWG_SIZE As String = "") As String
        Dim 결과번호 As String
        Dim SQL_STR As String
        Dim SQL_CMD As OleDb.OleDbCommand
        Dim SQL_READ As OleDb.OleDbDataReader
        Dim 다음번호 As Integer
        ' TOP 1 over a descending sort returns the largest DWG_NO in text order for the prefix.
        SQL_STR = "SELECT TOP 1 DWG_NO AS DWG_NO " & _
        " FROM " & TABLE_DWG_WORK_T & " where DWG_NO LIKE ? " & _
        "order by DWG_NO desc "
        SQL_CMD = New OleDbCommand(SQL_STR, SQL_CON())
        ' OleDb parameters are positional, so the "?" name is only a placeholder. Size "A1" gives
        ' the pattern "A1-%".
        SQL_CMD.Parameters.AddWithValue("?", DWG_SIZE & "-%")
        SQL_READ = SQL_CMD.ExecuteReader
        If (SQL_READ.Read) Then
            ' SQL_STR is reused here to hold the DWG_NO value read from the row, not the query
            ' text.
            DATA_READ_DB(SQL_READ, "DWG_NO", SQL_STR)

            ' Replace removes every occurrence of the size text and then all dashes, leaving the
            ' digits for Val. Example: size "A1" with last number "A1-0041" gives 41, so the
            ' result is "A1-0042" (four digits keep the text order above the number order). With no
            ' matching row the counter stays 0 and the result is "A1-0000".
            If (DWG_SIZE <> "") Then SQL_STR = SQL_STR.Replace(DWG_SIZE, "")
            SQL_STR = SQL_STR.Replace("-", "")
            다음번호 = Val(SQL_STR) + 1
        End If
        결과번호 = DWG_SIZE & "-" & Format(다음번호, "0000")
        SQL_READ.Close()
        Return 결과번호
    End Function
#End Region

    '사내담당자
    Public Sub LOAD_사내담당자(ByRef COM_BOX As System.Windows.Forms.ComboBox,
                            Optional 사용여부 As Boolean = True, Optional ByVal _담당자 As _담당자구분 = _담당자구분.전체)
        ' Any error jumps to ERR1, which shows the number and text unless AUTODWG is set, and the
        ' items already added stay in the box.
        On Error GoTo ERR1
        COM_BOX.Items.Clear()
        Dim SQL_CMD As OleDb.OleDbCommand
        Dim SQL_READ As OleDb.OleDbDataReader
        Dim SQL_STR As String
        Dim 부서 As String = ""

        SQL_STR = "SELECT  distinct USER_NAME as USER_NAME " & _
            "FROM " & TABLE_SYSTEM_USER_T & " "
        ' 영업담당 and 기술담당 match any department containing the text, while 지원담당 and 생산담당 need an
        ' exact department name. 전체, or any other value, leaves 부서 empty so no WHERE clause is
        ' added.
        If (_담당자 = _담당자구분.영업담당) Then
            부서 = "DEPT_NAME like '%영업%'"
        ElseIf (_담당자 = _담당자구분.기술담당) Then
            부서 = "DEPT_NAME like '%기술%'"
        ElseIf (_담당자 = _담당자구분.지원담당) Then
            부서 = "DEPT_NAME = '영업'"
        ElseIf (_담당자 = _담당자구분.생산담당) Then
            부서 = "DEPT_NAME = '생산'"
        ElseIf (_담당자 = _담당자구분.전체) Then
        End If
        ' With 부서 empty the query returns every distinct user name in name order.
        SQL_STR = SQL_STR & If(부서 = "", "", " where " & 부서) & " ORDER BY USER_NAME"
        SQL_CMD = New OleDbCommand(SQL_STR, SQL_CON())
        SQL_READ = SQL_CMD.ExecuteReader
        While (SQL_READ.Read)
            COM_BOX.Items.Add(SQL_READ("USER_NAME"))
        End While
        SQL_READ.Close()
        Exit Sub

ERR1:
        If ERR.Number <> 0 And AUTODWG = False Then MY_MSG_BOX("[에러번호]:[" & ERR.Number & "]" & vbNewLine _
        & "[에러내용]:[" & ERR.Description & "]")
    End Sub

    '영업__콤보박스
    Public Sub LOAD_COMBO_BOX(ByRef COM_BOX As System.Windows.Forms.ComboBox, ByVal TABLE_NAME As String, ByVal C_NAME As String,
                              Optional 전체추가 As Boolean = True)
        ' The values come from SYSTEM_DEF_DESIGN_REC rather than the database, so
        ' SYSTEM_DEF_TABLE_T_INIT must have filled that array first.
        Dim I, J As Integer
        J = 0
        ' Only the first record matching both TABLE_NAME and C_NAME is used, because of the Exit
        ' For below. If no record matches, the box is not cleared and keeps its old items.
        For I = J To SYSTEM_DEF_DESIGN_REC.GetUpperBound(0)
            If SYSTEM_DEF_DESIGN_REC(I).TABLE_NAME = TABLE_NAME And SYSTEM_DEF_DESIGN_REC(I).C_NAME = C_NAME Then
                COM_BOX.Items.Clear()
                If 전체추가 Then COM_BOX.Items.Add("전체")
                ' Values are taken in index order up to the first empty slot, so a gap ends the
                ' list. With VALUE(0)="A", VALUE(1)="" and VALUE(2)="B", only "A" is added.
                For J = 0 To SYSTEM_DEF_DESIGN_REC(I).VALUE.GetUpperBound(0)
                    If SYSTEM_DEF_DESIGN_REC(I).VALUE(J) = "" Then Exit For
                    COM_BOX.Items.Add(SYSTEM_DEF_DESIGN_REC(I).VALUE(J))
                Next
                ' Index 0 is "전체" only when it was added. Without it nothing is selected.
                If 전체추가 = True Then COM_BOX.SelectedIndex = 0
                Exit For
            End If
        Next
    End Sub

    '영업_콤보박스_테이블
    Public Sub LOAD_COMBO_BOX_TABLE(ByRef COM_BOX As System.Windows.Forms.ComboBox, ByVal TABLE_NAME As String, ByVal C_NAME As String,
                              Optional 전체추가 As Boolean = True)


        ' Both names are joined straight into the SQL text, so they must be valid table and column
        ' identifiers.
        Dim SQL_STR As String
        Dim SQL_CMD As OleDb.OleDbCommand
        Dim SQL_READ As OleDb.OleDbDataReader

        COM_BOX.Items.Clear()
        SQL_STR = "SELECT distinct " & C_NAME & " AS " & C_NAME & " FROM " & TABLE_NAME & " "
        SQL_CMD = New OleDbCommand(SQL_STR, SQL_CON())
        SQL_READ = SQL_CMD.ExecuteReader

        ' "전체" is added before any row is read, so when requested it is always item 0.
        If (전체추가 = True) Then COM_BOX.Items.Add("전체")
        While SQL_READ.Read
            DATA_READ_DB(SQL_READ, C_NAME, SQL_STR)
            ' Values containing "elvelin" are never listed, and one fixed name is listed only for
            ' the ADMIN user ID.
            If SQL_STR <> "" And Not SQL_STR.Contains("elvelin") Then
                '임시 admin 일경우 해당 담당자 추가
                If (USER_REC.USER_ID = "ADMIN" And SQL_STR = "김민수") Then
                    COM_BOX.Items.Add(SQL_STR)
                ElseIf (SQL_STR <> "김민수") Then
                    COM_BOX.Items.Add(SQL_STR)
                End If
            End If
        End While
        SQL_READ.Close()

        '계약 출고.. 매출 정보에서.. 리스트 추가..
        If (COM_BOX.Items.Count <= IIf(전체추가, 1, 0)) Then
            '계약 출하.. 정보에서.. 
            SQL_STR = "SELECT DISTINCT 영업부담당자 AS 영업부담당자 from " & TABLE_계약_출고_View
            SQL_CMD = New OleDbCommand(SQL_STR, SQL_CON())
            SQL_READ = SQL_CMD.ExecuteReader
            While SQL_READ.Read
                DATA_READ_DB(SQL_READ, "영업부담당자", SQL_STR)
                ' The fallback list skips only empty values. It does not apply the name rules used
                ' above.
                If SQL_STR <> "" Then COM_BOX.Items.Add(SQL_STR)
            End While
            SQL_READ.Close()
        End If
        ' The count check keeps SelectedIndex from being set on an empty box.
        If 전체추가 And COM_BOX.Items.Count > 0 Then COM_BOX.SelectedIndex = 0
    End Sub

    '영업_거래처
    Public Sub LOAD_거래처(ByRef COM_BOX As System.Windows.Forms.ComboBox, Optional ByVal BLANK_ADD As Boolean = False)
        ' Customer names are listed as the view returns them, with no ORDER BY.
        COM_BOX.Items.Clear()
        Dim SQL_STR As String
        Dim SQL_CMD As OleDb.OleDbCommand
        Dim SQL_READ As OleDb.OleDbDataReader

        SQL_STR = "SELECT distinct 거래처명 AS 거래처명 FROM " & TABLE_CUST_SALE_VIEW & " "
        SQL_CMD = New OleDbCommand(SQL_STR, SQL_CON())
        SQL_READ = SQL_CMD.ExecuteReader

        ' The optional blank first item lets the user choose no customer. No item is selected
        ' here.
        If (BLANK_ADD) Then COM_BOX.Items.Add("")
        While SQL_READ.Read
            DATA_READ_DB(SQL_READ, "거래처명", SQL_STR)
            If SQL_STR <> "" Then COM_BOX.Items.Add(SQL_STR)
        End While
        SQL_READ.Close()
    End Sub

    ''' <summary>
    ''' Returns the POSITION of the user whose name matches exactly. With several matching rows the
    ''' loop leaves the last row's value, and with none the function returns Nothing.
    ''' </summary>
    Public Function Load영업직급(ByVal 담당자 As String) As String
        On Error GoTo ERR1
        Dim SQL_STR As String
        Dim SQL_CMD As OleDb.OleDbCommand
        Dim SQL_READ As OleDb.OleDbDataReader

        Dim WHERE As String = ""
        SQL_STR = "SELECT  * FROM " & TABLE_SYSTEM_USER_T & "  where USER_NAME = ?"
        SQL_CMD = New OleDbCommand(SQL_STR, SQL_CON())
        ' If() turns a Nothing name into an empty string, so the parameter always has a value.
        SQL_CMD.Parameters.AddWithValue("?", If(담당자, ""))
        SQL_READ = SQL_CMD.ExecuteReader
        While (SQL_READ.Read)
            ' If POSITION is DBNull, the conversion to String raises an error, which is handled at
            ' ERR1.
            Load영업직급 = SQL_READ("POSITION")
        End While
        SQL_READ.Close()
        Exit Function
ERR1:
        If ERR.Number <> 0 And AUTODWG = False Then MY_MSG_BOX("[에러번호]:[" & ERR.Number & "]" & vbNewLine _
        & "[에러내용]:[" & ERR.Description & "]")
    End Function

    '부서명에의한 담당자 추가
    Public Sub LOAD_부서명부담당자(ByVal 부서명 As String, ByRef COM_BOX As System.Windows.Forms.ComboBox)
        ' An empty department lists every user. Otherwise the department is matched with "%name%".
        ' There is no DISTINCT, so a name stored in several rows is listed several times.
        Dim SQL_STR As String
        Dim 담당자명 As String
        Dim SQL_CMD As OleDb.OleDbCommand
        Dim SQL_READ As OleDb.OleDbDataReader

        COM_BOX.Items.Clear()
        If (부서명 = "") Then
            SQL_STR = "SELECT  * FROM " & TABLE_SYSTEM_USER_T & "  "
        Else
            SQL_STR = "SELECT  * FROM " & TABLE_SYSTEM_USER_T & "  WHERE  DEPT_NAME LIKE ? "
        End If
        SQL_CMD = New OleDbCommand(SQL_STR, SQL_CON())
        If (부서명 <> "") Then SQL_CMD.Parameters.AddWithValue("?", "%" & 부서명 & "%")
        SQL_READ = SQL_CMD.ExecuteReader
        While (SQL_READ.Read)
            DATA_READ_DB(SQL_READ, "USER_NAME", 담당자명)
            COM_BOX.Items.Add(담당자명)
        End While
        SQL_READ.Close()
    End Sub

    '콤보박스 자동완성 설정
    Public Sub _COMBO_LIST_SUB_LIST(ByVal CTL As System.Windows.Forms.ComboBox)
        ' Only the editable DropDown style gets suggestions. DropDownList and Simple boxes are
        ' left as they are. Suggestions come from the box's own Items, so this should be called
        ' after the box is filled.
        If CTL.DropDownStyle = ComboBoxStyle.DropDown Then
            CTL.AutoCompleteMode = AutoCompleteMode.Suggest
            CTL.AutoCompleteSource = AutoCompleteSource.ListItems
        End If
    End Sub

    '거래처담당자
    Public Sub LOAD_거래처담당자(ByVal 거래처명 As String, ByRef COM_BOX As System.Windows.Forms.ComboBox)
        COM_BOX.Items.Clear()
        Dim SQL_STR As String
        Dim 고객담당자명 As String
        Dim 직급 As String
        Dim SQL_CMD As OleDb.OleDbCommand
        Dim SQL_READ As OleDb.OleDbDataReader

        ' DISTINCT covers name and rank together, so a contact stored with two ranks appears twice
        ' in the list.
        SQL_STR = "SELECT distinct 담당자명, 직급 FROM " & TABLE_CUST_MANAGER_T & " WHERE [거래처명] = ?  "
        SQL_CMD = New OleDbCommand(SQL_STR, SQL_CON())
        SQL_CMD.Parameters.AddWithValue("?", If(거래처명, ""))
        SQL_READ = SQL_CMD.ExecuteReader
        While (SQL_READ.Read)
            DATA_READ_DB(SQL_READ, "담당자명", 고객담당자명)
            DATA_READ_DB(SQL_READ, "직급", 직급)
            If (고객담당자명 <> "") Then
                COM_BOX.Items.Add(고객담당자명)
            End If
        End While
        SQL_READ.Close()
        ' The first contact is selected so that dependent fields can be filled straight away.
        If (COM_BOX.Items.Count > 0) Then COM_BOX.SelectedIndex = 0
    End Sub

    Public Function LOAD_고객담당전화번호(ByVal 거래처명 As String, ByRef 고객담당자명 As String, ByRef 직급 As String,
                                     ByRef TEL As String, ByRef HP As String, ByRef FAX As String, ByRef 메일주소 As String,
                                     ByRef 부서명 As String, Optional ByVal HP_ As Boolean = False) As String
        Dim SQL_STR As String
        Dim SQL_CMD As OleDb.OleDbCommand
        Dim SQL_READ As OleDb.OleDbDataReader
        Dim 전화번호 As String

        ' An empty contact name returns "" at once and leaves every ByRef output as the caller
        ' passed it.
        If (고객담당자명 = "") Then Return ""

        SQL_STR = "SELECT * FROM " & TABLE_CUST_MANAGER_T & " WHERE 거래처명 = ? and 담당자명 = ? "
        SQL_CMD = New OleDbCommand(SQL_STR, SQL_CON())
        SQL_CMD.Parameters.AddWithValue("?", If(거래처명, ""))
        SQL_CMD.Parameters.AddWithValue("?", 고객담당자명)
        SQL_READ = SQL_CMD.ExecuteReader
        전화번호 = ""
        ' Only the first matching row is read. With no row the outputs keep their incoming values
        ' and "" is returned.
        If (SQL_READ.Read) Then
            DATA_READ_DB(SQL_READ, "전화번호", TEL)
            DATA_READ_DB(SQL_READ, "HP", HP)
            DATA_READ_DB(SQL_READ, "메일주소", 메일주소)
            DATA_READ_DB(SQL_READ, "부서명", 부서명)
            DATA_READ_DB(SQL_READ, "직급", 직급)
            ' The mobile number is preferred: when HP is empty and TEL is filled, TEL is returned.
            If (HP <> "") Then
                전화번호 = HP
            Else
                전화번호 = TEL
            End If
        End If
        SQL_READ.Close()
        Return 전화번호
    End Function

    ''' <summary>
    ''' Loads the column definitions from TABLE_SYSTEM_DEF_TABLE_T into SYSTEM_DEF_TABLE_T_REC in
    ''' two passes: a row count to size the array, then the rows themselves.
    ''' </summary>
    Public Sub SYSTEM_DEF_DESIGN_T_INIT()
        On Error GoTo ERR1
        Dim SQL_STR As String
        Dim SQL_CMD As OleDb.OleDbCommand
        Dim SQL_READ As OleDb.OleDbDataReader
        Dim J As Integer
        Dim 레코드수 As Integer

        SQL_STR = "SELECT COUNT(*) FROM " & TABLE_SYSTEM_DEF_TABLE_T
        SQL_CMD = New OleDbCommand(SQL_STR, SQL_CON())
        SQL_READ = SQL_CMD.ExecuteReader

        If (SQL_READ.Read) Then
            레코드수 = SQL_READ.GetValue(0)
            If (레코드수 > 0) Then
                ' Redimensioning to count - 1 gives exactly count slots. For example, 12 rows give
                ' indices 0 to 11.
                ReDim SYSTEM_DEF_TABLE_T_REC(레코드수 - 1)
            End If
        End If
        SQL_READ.Close()
        ' When there are no rows the array is erased to Nothing, and callers that take its bounds
        ' must allow for that.
        If (레코드수 <= 0) Then
            Erase SYSTEM_DEF_TABLE_T_REC
            Exit Sub
        End If
        SQL_STR = "SELECT * FROM " & TABLE_SYSTEM_DEF_TABLE_T & "  ORDER BY TABLE_NAME, SEQ_NO"
        SQL_CMD = New OleDbCommand(SQL_STR, SQL_CON())
        SQL_READ = SQL_CMD.ExecuteReader

        ' J follows the ORDER BY, so records sharing a TABLE_NAME are adjacent and ordered by
        ' SEQ_NO.
        J = 0
        While (SQL_READ.Read)
            DATA_READ_DB(SQL_READ, "TABLE_NAME", SYSTEM_DEF_TABLE_T_REC(J).TABLE_NAME)
            DATA_READ_DB(SQL_READ, "SEQ_NO", SYSTEM_DEF_TABLE_T_REC(J).SEQ_NO)
            DATA_READ_DB(SQL_READ, "C_NAME", SYSTEM_DEF_TABLE_T_REC(J).C_NAME)
            DATA_READ_DB(SQL_READ, "C_TYPE", SYSTEM_DEF_TABLE_T_REC(J).C_TYPE)
            DATA_READ_DB(SQL_READ, "C_DESC", SYSTEM_DEF_TABLE_T_REC(J).C_DESC)
            DATA_READ_DB(SQL_READ, "E_DESC", SYSTEM_DEF_TABLE_T_REC(J).E_DESC)
            DATA_READ_DB(SQL_READ, "DISP_NAME", SYSTEM_DEF_TABLE_T_REC(J).DISP_NAME)
            DATA_READ_DB(SQL_READ, "DISP_CONTROL", SYSTEM_DEF_TABLE_T_REC(J).DISP_CONTROL)
            DATA_READ_DB(SQL_READ, "DEFAULT_VAL", SYSTEM_DEF_TABLE_T_REC(J).DEFAULT_VAL)
            DATA_READ_DB(SQL_READ, "VARIABLE_TYPE", SYSTEM_DEF_TABLE_T_REC(J).VARIABLE_TYPE)

            DATA_READ_DB(SQL_READ, "REMARK", SYSTEM_DEF_TABLE_T_REC(J).REMARK)
            J = J + 1
        End While
        SQL_READ.Close()
        Exit Sub

ERR1:
        If ERR.Number <> 0 Then MY_MSG_BOX("에러번호:" & ERR.Number & vbNewLine & "에러내용:" & ERR.Description, "_AHU_DEF_REC_INIT error")
    End Sub

    ''' <summary>
    ''' Loads SYSTEM_DEF_DESIGN_REC from TABLE_SYSTEM_DEF_DESIGN_T and applies the settings held in
    ''' its "_변수_정의" rows as they are read.
    ''' </summary>
    Public Sub SYSTEM_DEF_TABLE_T_INIT()
        On Error GoTo ERR1
        Dim SQL_STR As String
        Dim SQL_CMD As OleDb.OleDbCommand
        Dim SQL_READ As OleDb.OleDbDataReader
        Dim I, J As Integer
        Dim iCount As Integer

        SQL_STR = ""

        '먼저  레코드 존재유무 
        SQL_STR = "SELECT COUNT(*) AS CNT FROM " & TABLE_SYSTEM_DEF_DESIGN_T
        SQL_CMD = New OleDbCommand(SQL_STR, SQL_CON())
        SQL_READ = SQL_CMD.ExecuteReader

        ' A count of zero leaves the array as it was. Only a COUNT query that returns no row
        ' erases it.
        If (SQL_READ.Read) Then
            DATA_READ_DB(SQL_READ, "CNT", iCount)
            If (iCount > 0) Then
                ReDim SYSTEM_DEF_DESIGN_REC(iCount - 1)
            End If
        Else
            Erase SYSTEM_DEF_DESIGN_REC
        End If
        SQL_READ.Close()

        SQL_STR = "SELECT * FROM " & TABLE_SYSTEM_DEF_DESIGN_T & " ORDER BY TABLE_NAME, C_NAME, SEQ_NO"
        SQL_CMD = New OleDbCommand(SQL_STR, SQL_CON())
        SQL_READ = SQL_CMD.ExecuteReader

        I = 0
        While (SQL_READ.Read)
            DATA_READ_DB(SQL_READ, "TABLE_NAME", SYSTEM_DEF_DESIGN_REC(I).TABLE_NAME)
            DATA_READ_DB(SQL_READ, "C_NAME", SYSTEM_DEF_DESIGN_REC(I).C_NAME)
            DATA_READ_DB(SQL_READ, "SEQ_NO", SYSTEM_DEF_DESIGN_REC(I).SEQ_NO)
            ' Each record gets 31 value slots, 0 to 30, filled from the columns VALUE_00 to
            ' VALUE_30. For J=7, Format gives "VALUE_07".
            ReDim SYSTEM_DEF_DESIGN_REC(I).VALUE(30)
            For J = 0 To SYSTEM_DEF_DESIGN_REC(I).VALUE.GetUpperBound(0)
                DATA_READ_DB(SQL_READ, "VALUE_" & Format(J, "00"), SYSTEM_DEF_DESIGN_REC(I).VALUE(J))
            Next
            ' Folder settings and drive mapping apply only to users of type quabera. The RPM and
            ' manual settings below apply to every user.
            If (USER_REC.USER_GUBUN = _사용자구분.태일) Then
                '경로에 따라서 수정..
                If SYSTEM_DEF_DESIGN_REC(I).TABLE_NAME = "_변수_정의" And SYSTEM_DEF_DESIGN_REC(I).C_NAME = "견적서폴더" Then
                    ' The share path in VALUE(1) is mapped to drive W only if it exists. Only when
                    ' the mapping reports success does VALUE(2) become App_Path, and that folder
                    ' is then created. CreateDirectory does nothing when the folder already
                    ' exists.
                    If (FileIO.FileSystem.GetDirectoryInfo(SYSTEM_DEF_DESIGN_REC(I).VALUE(1)).Exists) Then
                        If (MapDrive_Drive(SYSTEM_DEF_DESIGN_REC(I).VALUE(1), "W")) Then
                            App_Path = SYSTEM_DEF_DESIGN_REC(I).VALUE(2)
                            FileIO.FileSystem.CreateDirectory(App_Path)
                        End If
                    End If
                End If
                If SYSTEM_DEF_DESIGN_REC(I).TABLE_NAME = "_변수_정의" And SYSTEM_DEF_DESIGN_REC(I).C_NAME = "_표준도면폴더" Then
                    If (FileIO.FileSystem.GetDirectoryInfo(SYSTEM_DEF_DESIGN_REC(I).VALUE(1)).Exists) Then
                        ' App_Path_STD_DWG is set only when the configured folder exists, and the
                        ' STD_DWG subfolder is created beneath it.
                        App_Path_STD_DWG = SYSTEM_DEF_DESIGN_REC(I).VALUE(1)
                        FileIO.FileSystem.CreateDirectory(App_Path_STD_DWG & "\" & "STD_DWG")
                    End If
                End If

                If SYSTEM_DEF_DESIGN_REC(I).TABLE_NAME = "_변수_정의" And SYSTEM_DEF_DESIGN_REC(I).C_NAME = "제작도면폴더" Then

                    If (FileIO.FileSystem.GetDirectoryInfo(SYSTEM_DEF_DESIGN_REC(I).VALUE(1)).Exists) Then
                        App_Path_WORK_DWG = SYSTEM_DEF_DESIGN_REC(I).VALUE(1)
                        FileIO.FileSystem.CreateDirectory(App_Path_STD_DWG & "\" & "WORK_DWG")

                    End If
                End If

                If SYSTEM_DEF_DESIGN_REC(I).TABLE_NAME = "_변수_정의" And SYSTEM_DEF_DESIGN_REC(I).C_NAME = "_자동문서폴더" Then

                    If (FileIO.FileSystem.GetDirectoryInfo(SYSTEM_DEF_DESIGN_REC(I).VALUE(1)).Exists) Then
                        App_Path_WORK_AUTO_DWG = SYSTEM_DEF_DESIGN_REC(I).VALUE(1)
                        FileIO.FileSystem.CreateDirectory(App_Path_WORK_AUTO_DWG & "\" & "WORK_AUTO_DWG")
                        ' Unlike the other folders, this path keeps the subfolder: "X" becomes
                        ' "X\WORK_AUTO_DWG".
                        App_Path_WORK_AUTO_DWG = App_Path_WORK_AUTO_DWG & "\" & "WORK_AUTO_DWG"
                    End If
                End If
            End If
            ' These settings apply to every user type. A later row with the same C_NAME overwrites
            ' an earlier one.
            If (SYSTEM_DEF_DESIGN_REC(I).TABLE_NAME = "_변수_정의") Then
                If (SYSTEM_DEF_DESIGN_REC(I).C_NAME = "송풍기검색최대RPM") Then
                    ' Val reads leading digits and returns 0 when there are none. "3000rpm" gives
                    ' 3000, and "abc" gives 0.
                    MAX_SEARCH_RPM = Val(SYSTEM_DEF_DESIGN_REC(I).VALUE(0))
                ElseIf (SYSTEM_DEF_DESIGN_REC(I).C_NAME = "매뉴얼외부사용자") Then
                    ' Rows 0, 1 and 2 of Manual_List are filled by the three 매뉴얼 entries in this
                    ' order, each from VALUE(0) and VALUE(1).
                    Manual_List(0, 0) = SYSTEM_DEF_DESIGN_REC(I).VALUE(0)
                    Manual_List(0, 1) = SYSTEM_DEF_DESIGN_REC(I).VALUE(1)
                ElseIf (SYSTEM_DEF_DESIGN_REC(I).C_NAME = "매뉴얼내부사용자") Then
                    Manual_List(1, 0) = SYSTEM_DEF_DESIGN_REC(I).VALUE(0)
                    Manual_List(1, 1) = SYSTEM_DEF_DESIGN_REC(I).VALUE(1)
                ElseIf (SYSTEM_DEF_DESIGN_REC(I).C_NAME = "매뉴얼내부관리자") Then
                    Manual_List(2, 0) = SYSTEM_DEF_DESIGN_REC(I).VALUE(0)
                    Manual_List(2, 1) = SYSTEM_DEF_DESIGN_REC(I).VALUE(1)
                End If
            End If
            I = I + 1
        End While
        SQL_READ.Close()
        Exit Sub

ERR1:
        If ERR.Number <> 0 Then MY_MSG_BOX("에러번호:" & ERR.Number & vbNewLine & "에러내용:" & ERR.Description, "_AHU_DEF_DESIGN_T_RECORD_INIT error")
    End Sub

    '테이블명 참조 헤더명 설정
    Public Sub SET_GRID_HEADER_TEXT(ByRef DataGridView As System.Windows.Forms.DataGridView, ByVal TABLE_NAME As String)
        ' For each definition record of the table, with names compared case-insensitively, the
        ' grid column whose Name equals C_NAME gets C_DESC as its header. Columns with no record
        ' keep their header. SYSTEM_DEF_TABLE_T_REC must already be loaded.
        Dim I, J As Integer
        J = 0
        For I = J To SYSTEM_DEF_TABLE_T_REC.GetUpperBound(0)
            If (UCase(SYSTEM_DEF_TABLE_T_REC(I).TABLE_NAME) = UCase(TABLE_NAME)) Then
                For J = 0 To DataGridView.Columns.Count - 1
                    If (UCase(DataGridView.Columns(J).Name) = UCase(SYSTEM_DEF_TABLE_T_REC(I).C_NAME)) Then
                        DataGridView.Columns(J).HeaderText = SYSTEM_DEF_TABLE_T_REC(I).C_DESC
                        Exit For
                    End If
                Next
            End If
        Next
    End Sub
#Region " Function to map a Drive "

    ' ///////////////////////////////////////////////////////////////////////////////
    ' Map a drive to a unc share name
    '
    Public Function MapDrive_Drive(ByVal txtAddress As String, ByVal txtDrive As String, _
                                 Optional ByVal txtUsername As String = "", _
                                 Optional ByVal txtPassword As String = "") As Boolean

        ' The drive is mapped persistently, without forcing or prompting, and credentials are
        ' saved. The result stays True unless an exception reaches the Catch.
        MapDrive_Drive = True

        Dim nw As New NetworkDrive

        Try
            nw.Force = False
            nw.Persistent = True
            nw.LocalDrive = txtDrive
            nw.PromptForCredentials = False
            nw.ShareName = txtAddress
            nw.SaveCredentials = True

            ' With both values empty, no credentials are passed. With only a password, only the
            ' password is passed. When a username is given, both are passed, and zMapDrive turns
            ' an empty password into Nothing.
            If txtPassword = "" And txtUsername = "" Then
                nw.MapDrive()
            Else
                If txtUsername = "" Then
                    nw.MapDrive(txtPassword)
                Else
                    nw.MapDrive(txtUsername, txtPassword)
                End If
            End If

        Catch ex As Exception
            ' zMapDrive handles its own connect failures through On Error and retries them, so
            ' False reflects only exceptions that escape it.
            MapDrive_Drive = False

        End Try

        nw = Nothing

    End Function
#End Region

    Public Function 계약매출_SUM() As String
        Dim SQL_STR As String
        Dim SQL_CMD As OleDb.OleDbCommand
        Dim SQL_READ As OleDb.OleDbDataReader
        Dim STR_TEMP As String
        Dim STR_결과 As String = ""
        Dim 년월 As String
        Dim 계약금액 As Double
        Dim 계약금액_SUM As Double
        Dim 해당월_계약금액 As Double
        Dim YEAR As String
        Dim 출하금액 As Double
        Dim 출하금액_SUM As Double
        Dim 해당월_출하금액 As Double

        ' YEAR and the month key both come from the local clock at the time of the call.
        YEAR = Now.ToString("yyyy")
        STR_TEMP = Now.ToString("yyyyMM")
        ' The comparison is on text, so a month key made of the year plus "05" sorts after the
        ' bare year, while any key from an earlier year sorts before it.
        SQL_STR = "select 년월, sum(계약금액) as 계약금액, sum(출하금액) as 출하금액 from " & TABLE__계약_출하_SUM_View & _
            " where 년월 > '" & Now.ToString("yyyy") & "' group by 년월"

        SQL_CMD = New OleDbCommand(SQL_STR, SQL_CON())
        SQL_READ = SQL_CMD.ExecuteReader

        While SQL_READ.Read
            DATA_READ_DB(SQL_READ, "년월", 년월)
            DATA_READ_DB(SQL_READ, "계약금액", 계약금액)
            DATA_READ_DB(SQL_READ, "출하금액", 출하금액)
            계약금액_SUM = 계약금액_SUM + 계약금액
            출하금액_SUM = 출하금액_SUM + 출하금액

            년월 = Trim(년월)
            ' Trim lets a key padded with spaces still match the current yyyyMM.
            If (년월 = STR_TEMP) Then
                해당월_계약금액 = 계약금액
                해당월_출하금액 = 출하금액
            End If

        End While
        SQL_READ.Close()

        ' Amounts are shown in units of 10,000, rounded, with thousands separators. For example,
        ' 123,450,000 becomes "12,345".
        STR_결과 = "계약 : " & Format(계약금액_SUM / 10000, "#,##0") & "/" & Format(해당월_계약금액 / 10000, "#,##0") & "(년/월), " & _
            "출하 : " & Format(출하금액_SUM / 10000, "#,##0") & "/" & Format(해당월_출하금액 / 10000, "#,##0") & " 단위 만원"
        Return STR_결과
    End Function

    ''' <summary>
    ''' Wraps the mpr.dll connection functions. The properties only store settings, and zMapDrive
    ''' reads them when MapDrive is called.
    ''' </summary>
    Public Class NetworkDrive
        ''' <summary>
        ''' Each flag is a distinct bit, so zMapDrive combines them by addition, which gives the
        ''' same result as a bitwise OR.
        ''' </summary>
        Private Const RESOURCETYPE_DISK As Integer = 1
        Private Const CONNECT_INTERACTIVE As Integer = 8
        Private Const CONNECT_PROMPT As Integer = 16
        Private Const CONNECT_UPDATE_PROFILE As Integer = 1
        Private Const CONNECT_REDIRECT As Integer = 128
        Private Const CONNECT_COMMANDLINE As Integer = 2048
        Private Const CONNECT_CMD_SAVECRED As Integer = 4096

        Private lf_SaveCredentials As Boolean = False
        Private lf_Persistent As Boolean = False
        Private lf_Force As Boolean = False
        Private ls_PromptForCredentials As Boolean = False
        Private ls_Drive As String = "s:"
        Private ls_ShareName As String = "\\Computer\C$"

        ''' <summary>
        ''' The A entry points take ANSI strings, which is the default marshalling for DllImport
        ''' declarations.
        ''' </summary>
        <DllImport("mpr.dll", EntryPoint:="WNetAddConnection2A")>
        Private Shared Function WNetAddConnection2A(ByRef pstNetRes As structNetResource, ByVal psPassword As String, ByVal psUsername As String, ByVal piFlags As Integer) As Integer
        End Function

        <DllImport("mpr.dll", EntryPoint:="WNetCancelConnection2A")>
        Private Shared Function WNetCancelConnection2A(ByVal psName As String, ByVal piFlags As Integer, ByVal pfForce As Integer) As Integer
        End Function

        <DllImport("mpr.dll", EntryPoint:="WNetConnectionDialog")>
        Private Shared Function WNetConnectionDialog(ByVal phWnd As Integer, ByVal piType As Integer) As Integer
        End Function

        <DllImport("mpr.dll", EntryPoint:="WNetDisconnectDialog")>
        Private Shared Function WNetDisconnectDialog(ByVal phWnd As Integer, ByVal piType As Integer) As Integer
        End Function

        <DllImport("mpr.dll", EntryPoint:="WNetRestoreConnectionW")>
        Private Shared Function WNetRestoreConnectionW(ByVal phWnd As Integer, ByVal psLocalDrive As String) As Integer
        End Function

        Public Property SaveCredentials() As Boolean
            Get
                Return lf_SaveCredentials
            End Get
            Set(ByVal value As Boolean)
                lf_SaveCredentials = value
            End Set
        End Property

        Public Property Persistent() As Boolean
            Get
                Return lf_Persistent
            End Get
            Set(ByVal value As Boolean)
                lf_Persistent = value
            End Set
        End Property

        Public Property Force() As Boolean
            Get
                Return lf_Force
            End Get
            Set(ByVal value As Boolean)
                lf_Force = value
            End Set
        End Property

        Public Property PromptForCredentials() As Boolean
            Get
                Return ls_PromptForCredentials
            End Get
            Set(ByVal value As Boolean)
                ls_PromptForCredentials = value
            End Set
        End Property

        Public Property LocalDrive() As String
            Get
                Return ls_Drive
            End Get
            Set(ByVal value As String)
                ' Only the first character is kept and a colon is added, so "W", "W:" and "Wxyz"
                ' all become "W:". An empty value becomes "".
                If value.Length >= 1 Then
                    ls_Drive = value.Substring(0, 1) & ":"
                Else
                    ls_Drive = ""
                End If
            End Set
        End Property

        Public Property ShareName() As String
            Get
                Return ls_ShareName
            End Get
            Set(ByVal value As String)
                ls_ShareName = value
            End Set
        End Property

        ''' <summary>
        ''' The three overloads pass Nothing for whichever credential is not supplied.
        ''' </summary>
        Public Sub MapDrive()
            zMapDrive(Nothing, Nothing)
        End Sub

        Public Sub MapDrive(ByVal Password As String)
            zMapDrive(Nothing, Password)
        End Sub

        Public Sub MapDrive(ByVal Username As String, ByVal Password As String)
            zMapDrive(Username, Password)
        End Sub

        Public Sub UnMapDrive()
            zUnMapDrive(lf_Force)
        End Sub

        Public Sub RestoreDrives()
            zRestoreDrive()
        End Sub

        Public Sub ShowConnectDialog(ByVal ParentForm As System.Windows.Forms.Form)
            ' zDisplayDialog takes 1 for the connect dialog and 2 for the disconnect dialog.
            zDisplayDialog(ParentForm, 1)
        End Sub

        Public Sub ShowDisconnectDialog(ByVal ParentForm As System.Windows.Forms.Form)
            zDisplayDialog(ParentForm, 2)
        End Sub

        Private Sub zMapDrive(ByVal psUsername As String, ByVal psPassword As String)
            On Error GoTo ERR2
            Dim iErr As Integer, iFlags As Integer
            Dim stNetRes As structNetResource
            stNetRes = New structNetResource
            stNetRes.iScope = 2
            stNetRes.iType = RESOURCETYPE_DISK
            stNetRes.iDisplayType = 3
            stNetRes.iUsage = 1
            stNetRes.sRemoteName = ls_ShareName
            stNetRes.sLocalName = ls_Drive

            iFlags = 0
            ' With SaveCredentials and Persistent set and no prompting, as MapDrive_Drive
            ' configures, the flags are 4096 + 1 = 4097.
            If lf_SaveCredentials Then iFlags = iFlags + CONNECT_CMD_SAVECRED
            If lf_Persistent Then iFlags = iFlags + CONNECT_UPDATE_PROFILE
            If ls_PromptForCredentials Then iFlags = iFlags + CONNECT_INTERACTIVE + CONNECT_PROMPT

            ' Empty strings become Nothing, so an empty username or password is passed as a null
            ' string rather than "".
            If psUsername = "" Then psUsername = Nothing
            If psPassword = "" Then psPassword = Nothing

            ' With Force set, any existing connection on the drive is cancelled first, and its
            ' outcome is ignored.
            If lf_Force Then
                On Error GoTo ERR1
                zUnMapDrive(True)
ERR1:
                If Err.Number <> 0 Then
                End If
            End If

            iErr = WNetAddConnection2A(stNetRes, psPassword, psUsername, iFlags)
            ' A positive return code is raised as a Win32Exception. Because On Error GoTo ERR2 is
            ' active, this jumps to ERR2 instead of reaching the caller.
            If iErr > 0 Then Throw New Win32Exception(iErr)
ERR2:
            ' After any error, the drive's connection is force-cancelled twice and the connect
            ' call is made once more with the same structure and flags.
            If Err.Number <> 0 Then
                zUnMapDrive(True)
                zUnMapDrive(True)
                iErr = WNetAddConnection2A(stNetRes, psPassword, psUsername, iFlags)
            End If
        End Sub

        Public Sub zUnMapDrive(ByVal pfForce As Boolean)
            Dim iErr As Integer
            Dim iFlags As Integer = 0
            If lf_Persistent Then iFlags = iFlags + CONNECT_UPDATE_PROFILE
            ' Convert.ToInt32 passes True as 1 and False as 0 for the force argument.
            iErr = WNetCancelConnection2A(ls_Drive, iFlags, Convert.ToInt32(pfForce))
            If iErr > 0 Then
            End If
        End Sub

        Private Sub zRestoreDrive()
            ' Passing 0 and Nothing asks for no particular window and no particular drive.
            Dim iErr As Integer = WNetRestoreConnectionW(0, Nothing)
            If iErr > 0 Then Throw New Win32Exception(iErr)
        End Sub

        Private Sub zDisplayDialog(ByVal poParentForm As System.Windows.Forms.Form, ByVal piDialog As Integer)
            Dim iErr As Integer = -1
            Dim iHandle As Integer = 0
            If Not poParentForm Is Nothing Then
                ' The handle is narrowed to Int32 to match the declared parameter type.
                iHandle = poParentForm.Handle.ToInt32()
            End If
            If piDialog = 1 Then
                iErr = WNetConnectionDialog(iHandle, RESOURCETYPE_DISK)
            ElseIf piDialog = 2 Then
                iErr = WNetDisconnectDialog(iHandle, RESOURCETYPE_DISK)
            End If
            If iErr > 0 Then Throw New Win32Exception(iErr)
            ' The parent form is brought back to the front once the dialog closes.
            If Not poParentForm Is Nothing Then poParentForm.BringToFront()
        End Sub

        ''' <summary>
        ''' The fields are laid out in the order the API expects for the structure passed ByRef to
        ''' WNetAddConnection2A. sComment and sProvider are left as Nothing.
        ''' </summary>
        Private Structure structNetResource
            Public iScope As Integer
            Public iType As Integer
            Public iDisplayType As Integer
            Public iUsage As Integer
            Public sLocalName As String
            Public sRemoteName As String
            Public sComment As String
            Public sProvider As String
        End Structure
    End Class
End Module
