' Searches estimate headers that have rows in the automatic-drawing table, shows the lines of the
' selected estimate, and lets the user set fan and motor direction letters and request sheet or
' drawing generation. On load, the form hooks combo handlers, loads the direction button images
' and fills the search combos. bt검색 runs DATA_DISP, which fills DataGridView and then calls
' DataGridView_SelectionChanged directly to load the lines into DataGridViewList. Direction
' buttons only change cells of the current line. BT_SAVE writes every line back by PRJ_NO, and
' BT_ALL_SAVE flags all lines of the current estimate. FOAM_LODING is False while the header grid
' is rebound and True otherwise after load.
Imports System.Data.OleDb

Public Class frm_DEVELOPE_AUTO

    Dim EST_DATE As String
    Dim OPEN견적서화일 As String
    Dim ExcelApp As Object
    Dim xlBook As Object
    Dim mysheet As Object
    Dim Data_table As New DataTable

    Public CONNECT As Integer = 0
    Public CONNECT_거래처 As String = ""
    Public CONNECT_고객담당자 As String = ""
    Public CONNECT_번호검색 As String = ""

    Public 일괄등록_화일 As String
    Public NOW_SEARCH As Boolean = False
    Public 현장명_검색중 As Boolean = False

    ''' <summary>
    ''' Base header query; DATA_DISP starts from it and appends the WHERE and ORDER BY parts.
    ''' </summary>
    Public SELECT_STR As String = "SELECT * FROM " & TABLE_SALE_ESTIMATE_T & " "

    ''' <summary>
    ''' One-slot record array handed to FORM_LOAD_DB during Load.
    ''' </summary>
    Dim _AHU_DEF_TABLE_T_REC(0) As _AHU_DEF_TABLE_T_RECORD
    Public My_UPLOAD_FILE As MyUPLOAD_FILE_OCX
    '============================================================
    '폼관리 전역변수
    '============================================================
    Dim FOAM_LODING As Boolean = False
    ''' <summary>
    ''' Walks the control tree depth-first. A control with children is only recursed into and never
    ''' tested itself, so only ComboBoxes that have no child controls get the LostFocus handler.
    ''' </summary>
    Public Sub My_AddHandler_INIT(ByVal Parent As Control)

        Dim MyControl As Control
        Dim MyName As String
        For Each MyControl In Parent.Controls
            MyName = UCase(MyControl.Name)
            If (MyControl.Controls.Count > 0) Then
                My_AddHandler_INIT(MyControl)
            ElseIf TypeOf MyControl Is ComboBox Then
                Dim cb As ComboBox = CType(MyControl, ComboBox)
                AddHandler cb.LostFocus, AddressOf Combo_LostFocus
            End If
        Next

    End Sub

    ''' <summary>
    ''' On leaving a combo, moves the caret to the end of its text.
    ''' </summary>
    Private Sub Combo_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim cb As ComboBox = CType(sender, ComboBox)
        cb.SelectionStart = cb.Text.Length
    End Sub

    ''' <summary>
    ''' Recurses through containers the same way as My_AddHandler_INIT, casting each leaf by its
    ''' type.
    ''' </summary>
    Public Sub _COMBO_LIST_AddHandler(ByVal Parent As Control)

        Dim MyControl As Control
        Dim MyName As String
        For Each MyControl In Parent.Controls
            MyName = UCase(MyControl.Name)
            If (MyControl.Controls.Count > 0) Then
                _COMBO_LIST_AddHandler(MyControl)
            ElseIf TypeOf MyControl Is TextBox Then
                Dim MyObject As Control = MyControl
            ElseIf TypeOf MyControl Is ComboBox Then
                Dim MyObject As ComboBox = CType(MyControl, ComboBox)
            ElseIf TypeOf MyControl Is CheckBox Then
                Dim MyObject As CheckBox = CType(MyControl, CheckBox)
            ElseIf TypeOf MyControl Is RadioButton Then
                Dim MyObject As RadioButton = CType(MyControl, RadioButton)
            End If
        Next

    End Sub

    ''' <summary>
    ''' For every leaf Button whose Tag parses to a number above 0, loads IMAGE_PATH &amp;
    ''' FAN_DIR_STRING(n) &amp; ".jpg", so a Tag of "3" loads the image named by FAN_DIR_STRING(3).
    ''' Buttons with an empty or non-numeric Tag give Val 0 and keep their image.
    ''' </summary>
    Public Sub Fan_Direction_AddHandler(ByVal Parent As Control)

        Dim MyControl As Control
        Dim MyName As String
        For Each MyControl In Parent.Controls
            MyName = UCase(MyControl.Name)
            If (MyControl.Controls.Count > 0) Then
                Fan_Direction_AddHandler(MyControl)
            ElseIf TypeOf MyControl Is Button Then
                Dim MyObject As Button = CType(MyControl, Button)
                If Val(MyObject.Tag) > 0 Then
                    MyObject.Image = MY_IMAGE_LOAD(IMAGE_PATH & FAN_DIR_STRING(CInt(Val(MyObject.Tag))) & ".jpg")
                End If
            End If
        Next

    End Sub

    Private Sub frm_견적서관리_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        My_AddHandler_INIT(Me)
        Fan_Direction_AddHandler(SplitContainer4.Panel2)

        ' Runs after the handlers are attached and before the search combos are filled.
        ' FOAM_LODING becomes True only after every load step.
        FORM_LOAD_DB(Me, TABLE_SALE_ESTIMATE_T, _AHU_DEF_TABLE_T_REC, ToolTip1, False)

        LOAD_사내담당자(Cb담당자검색, False, _담당자구분.영업담당)
        LOAD_거래처(Cb거래처_검색, False)

        _COMBO_LIST_AddHandler(Me)

        FOAM_LODING = True

    End Sub

    Private Sub Cb거래처_검색_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cb거래처_검색.SelectedIndexChanged

        ' Reloads the contact list for the chosen customer and clears the contact text, so a
        ' contact of the previous customer is not kept as a filter.
        LOAD_거래처담당자(Cb거래처_검색.Text, Cb고객담당자검색)
        Cb고객담당자검색.Text = ""

    End Sub

    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click

        DATA_DISP()

    End Sub

    ''' <summary>
    ''' Builds the header query from whichever search fields are filled, with a LIKE '%text%' clause
    ''' per text field. The clauses are joined by AND or OR per cbAND검색. Each ? is added to 검색값 in
    ''' the same order it appears in the SQL, because OleDb binds parameters by position.
    ''' </summary>
    Public Sub DATA_DISP()

        Dim STR_LIST As String
        Dim COM_AND_TEXT As String

        STR_LIST = SELECT_STR
        If cbAND검색.Checked = True Then
            COM_AND_TEXT = " and "
        Else
            COM_AND_TEXT = " or "
        End If

        Dim 검색조건 As String = ""
        Dim 검색값 As New List(Of String)

        If Cb거래처_검색.Text <> "" Then
            If 검색조건 <> "" Then 검색조건 = 검색조건 & COM_AND_TEXT
            검색조건 = 검색조건 & "CUST_NAME like ? "
            검색값.Add("%" & Cb거래처_검색.Text & "%")
        End If

        If TB견적서번호검색.Text <> "" Then
            If 검색조건 <> "" Then 검색조건 = 검색조건 & COM_AND_TEXT
            검색조건 = 검색조건 & "EST_NO like ? "
            검색값.Add("%" & TB견적서번호검색.Text & "%")
        End If

        If Cb담당자검색.Text <> "" Then
            If 검색조건 <> "" Then 검색조건 = 검색조건 & COM_AND_TEXT
            검색조건 = 검색조건 & "EST_USER like ? "
            검색값.Add("%" & Cb담당자검색.Text & "%")
        End If

        If Cb고객담당자검색.Text <> "" Then
            If 검색조건 <> "" Then 검색조건 = 검색조건 & COM_AND_TEXT
            검색조건 = 검색조건 & "CUST_USER_NAME like ? "
            검색값.Add("%" & Cb고객담당자검색.Text & "%")
        End If

        ' The end text gets "9" appended, so a stored EST_DATE that begins with the end text and
        ' continues with more digits (end text followed by "15", say) still compares ≤ as a
        ' string. Start text alone or end text alone gives a one-sided range.
        If TB견적시작일.Text <> "" And TB견적종료일.Text <> "" Then
            If 검색조건 <> "" Then 검색조건 = 검색조건 & COM_AND_TEXT
            검색조건 = 검색조건 & "( EST_DATE >= ? and " & " EST_DATE <= ? ) "
            검색값.Add(TB견적시작일.Text)
            검색값.Add(TB견적종료일.Text & "9")
        ElseIf TB견적시작일.Text <> "" Then
            If 검색조건 <> "" Then 검색조건 = 검색조건 & COM_AND_TEXT
            검색조건 = 검색조건 & "( EST_DATE >= ? ) "
            검색값.Add(TB견적시작일.Text)
        ElseIf TB견적종료일.Text <> "" Then
            If 검색조건 <> "" Then 검색조건 = 검색조건 & COM_AND_TEXT
            검색조건 = 검색조건 & "( EST_DATE <= ? ) "
            검색값.Add(TB견적종료일.Text & "9")
        End If

        '검색한 것이 있으면
        If 검색조건 <> "" Then
            검색조건 = " WHERE (" & 검색조건 & ") AND EST_NO + EST_REV_NO IN ( SELECT EST_NO + EST_REV_NO FROM  " & TABLE_SALE_ESTIMATE_AUTO_T & " GROUP BY EST_NO + EST_REV_NO) "
        Else
            검색조건 = " WHERE ( EST_NO >= '" & Format(Now, "yyMM") & "' ) "
            ' With no criteria, the WHERE that takes effect is the one assigned next: every header
            ' whose EST_NO + EST_REV_NO appears in the auto table.
            STR_LIST = "SELECT * FROM " & TABLE_SALE_ESTIMATE_T & " "
            검색조건 = " WHERE  EST_NO + EST_REV_NO IN ( SELECT EST_NO + EST_REV_NO FROM  " & TABLE_SALE_ESTIMATE_AUTO_T & " GROUP BY EST_NO + EST_REV_NO)  "
        End If

        ' Newest estimate number and revision come first. With criteria, the joined clauses sit in
        ' parentheses, so an OR clause cannot escape the IN restriction on the auto table.
        STR_LIST = STR_LIST & 검색조건 & " ORDER BY EST_NO desc, EST_REV_NO desc"

        Data_table = New DataTable

        ' Cleared while the grid is rebound and set back once headers are applied.
        FOAM_LODING = False

        ' Values are bound in list order to the positional ? markers.
        Dim CUST_ADP As New OleDbDataAdapter(STR_LIST, SQL_CON())
        For Each 값 As String In 검색값
            CUST_ADP.SelectCommand.Parameters.AddWithValue("?", 값)
        Next
        Data_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        Data_table.Clear()
        CUST_ADP.Fill(Data_table)
        DataGridView.DataSource = Data_table

        SET_GRID_HEADER_TEXT(DataGridView, TABLE_SALE_ESTIMATE_T)

        FOAM_LODING = True

        If DataGridView.RowCount > 0 Then
            ' Loads the lines for the current header right away. This is skipped when the search
            ' found nothing, which leaves DataGridViewList unchanged.
            DataGridView_SelectionChanged(Nothing, Nothing)
        End If
        NOW_SEARCH = False

    End Sub

    ''' <summary>
    ''' Enter moves focus on like Tab, except in a multiline TextBox where Enter must insert a new
    ''' line.
    ''' </summary>
    Private Sub TextBOX_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            If TypeOf Me.ActiveControl Is TextBox _
               AndAlso CType(Me.ActiveControl, TextBox).Multiline = True Then
                Exit Sub
            End If
            SendKeys.Send("{Tab}")
            e.Handled = True
        End If
    End Sub

    Private Sub TBTEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim TB As Control = DirectCast(sender, Control)
        ' Clipboard.SetText rejects an empty string, hence the check.
        If TB.Text <> "" Then
            Clipboard.SetText(TB.Text)
        End If
    End Sub

    ''' <summary>
    ''' Copies the current header row into the form fields. The EST_NO and EST_REV_NO fields then
    ''' key the query that fills DataGridViewList with that estimate's lines.
    ''' </summary>
    Private Sub DataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.SelectionChanged

        Dim SQLS As String

        If DataGridView.RowCount <= 0 Then Exit Sub

        Grid_Data(CUST_NAME, DataGridView, "CUST_NAME", -1)
        Grid_Data(EST_PROJECT_NAME, DataGridView, "EST_PROJECT_NAME", -1)
        Grid_Data(EST_NO, DataGridView, "EST_NO", -1)
        Grid_Data(EST_REV_NO, DataGridView, "EST_REV_NO", -1)
        Grid_Data(EST_USER, DataGridView, "EST_USER", -1)

        SQLS = SELECT_STR
        SQLS = " SELECT * FROM  " & TABLE_SALE_ESTIMATE_AUTO_T & " where EST_NO = ? and EST_REV_NO = ?"

        Dim Data_table As DataTable = New DataTable()
        Data_table = New DataTable()
        Dim CUST_ADP As New OleDbDataAdapter(SQLS, SQL_CON())
        ' The names are ignored by OleDb. The values bind by order, EST_NO first.
        CUST_ADP.SelectCommand.Parameters.AddWithValue("@EST_NO", EST_NO.Text)
        CUST_ADP.SelectCommand.Parameters.AddWithValue("@EST_REV_NO", EST_REV_NO.Text)
        Data_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        Data_table.Clear()
        CUST_ADP.Fill(Data_table)
        DataGridViewList.DataSource = Data_table

        SET_GRID_HEADER_TEXT(DataGridViewList, TABLE_SALE_ESTIMATE_AUTO_T)

        ' Only FAN_DIRECTION, FAN_MOTOR_DIR, AUTO_SHEET and AUTO_DWG are editable and shown in
        ' yellow. The other columns are read-only, and key columns or any whose name contains
        ' MOTOR are hidden. FAN_MOTOR_DIR contains MOTOR but takes the editable branch first, so
        ' it stays visible.
        Dim J As Integer
        For J = 0 To DataGridViewList.Columns.Count - 1
            If UCase(DataGridViewList.Columns(J).Name) = UCase("FAN_DIRECTION") Or UCase(DataGridViewList.Columns(J).Name) = UCase("FAN_MOTOR_DIR") _
            Or UCase(DataGridViewList.Columns(J).Name) = UCase("AUTO_SHEET") Or UCase(DataGridViewList.Columns(J).Name) = UCase("AUTO_DWG") Then

                DataGridViewList.Columns(J).ReadOnly = False
                DataGridViewList.Columns(J).DefaultCellStyle.BackColor = System.Drawing.Color.Yellow
            Else
                DataGridViewList.Columns(J).ReadOnly = True
                If UCase(DataGridViewList.Columns(J).Name) = UCase("PRJ_NO") Or UCase(DataGridViewList.Columns(J).Name) = UCase("EST_NO") Or UCase(DataGridViewList.Columns(J).Name) = UCase("EST_REV_NO") _
                    Or UCase(DataGridViewList.Columns(J).Name) = UCase("LINE_NO") Or UCase(DataGridViewList.Columns(J).Name).Contains("MOTOR") Then
                    DataGridViewList.Columns(J).Visible = False
                End If
            End If
        Next

    End Sub

    Private Sub 프로젝트열기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 프로젝트열기ToolStripMenuItem.Click
        ' Reuses the double-click handler, which does not read its arguments.
        DataGridViewList_MouseDoubleClick(Nothing, Nothing)
    End Sub

    Private Sub DataGridViewList_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridViewList.MouseDoubleClick

        Dim PRJ_NO_무게중심_등록 As String
        Dim 송풍기_방향 As String
        Dim 모터_방향 As String

        If DataGridViewList.RowCount <= 0 Then Exit Sub

        Grid_Data(PRJ_NO_무게중심_등록, DataGridViewList, "PRJ_NO", -1)
        Grid_Data(송풍기_방향, DataGridViewList, "FAN_DIRECTION", -1)
        Grid_Data(모터_방향, DataGridViewList, "FAN_MOTOR_DIR", -1)

        ' Passes the current line's PRJ_NO and direction letters to the main form's project
        ' opener, including any unsaved edits shown in the grid.
        M_Frm.AUTO_PROJECT_OPEN(PRJ_NO_무게중심_등록, 송풍기_방향, 모터_방향)

        ' Setting TopMost, letting messages run, then clearing it brings the main form to the
        ' front without leaving it always on top.
        _MainForm.TopMost = True
        Application.DoEvents()
        _MainForm.TopMost = False

    End Sub

    ''' <summary>
    ''' Flags every line of the current estimate for automatic generation. At least one of DWG_CHECK
    ''' or SHEET_CHECK must be checked. U_DATE is set to today as yyyyMMdd, and the chosen flags are
    ''' set to 1.
    ''' </summary>
    Private Sub BT_ALL_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ALL_SAVE.Click


        Dim TEXT_S1 As String
        Dim EST_NO_TXT As String
        Dim EST_REV_NO_TXT As String
        Dim INPUT_STATE As Integer

        Dim CMD As OleDbCommand

        On Error GoTo ERRO_RTN

        If DataGridViewList.RowCount <= 0 Then Exit Sub

        ' TEXT_S1 first holds the request label for the prompt, then is rebuilt as the UPDATE
        ' text.
        TEXT_S1 = ""
        If DWG_CHECK.Checked = True Then
            TEXT_S1 = TEXT_S1 & "도면작성요청"
        End If
        If SHEET_CHECK.Checked = True Then
            If TEXT_S1 <> "" Then TEXT_S1 = TEXT_S1 & ","
            TEXT_S1 = TEXT_S1 & "시트작성요청"
        End If

        '체크된 것이 없으면
        If DWG_CHECK.Checked = False And SHEET_CHECK.Checked = False Then
            MsgBox("좌측의 도면작성요청, 시트작성요청중 " & vbCrLf & "원하는 요청을 선택후 버튼을 클릭해주세요.", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        If MsgBox("아래 전체장비를 " & TEXT_S1 & "을 저장합니까?", vbYesNo) = vbNo Then Exit Sub

        ' INPUT_STATE is never assigned, so row 0 is read here. Every line in DataGridViewList was
        ' loaded for one EST_NO/EST_REV_NO pair, so any row gives the same keys.
        Grid_Data(EST_NO_TXT, DataGridViewList, "EST_NO", INPUT_STATE)
        Grid_Data(EST_REV_NO_TXT, DataGridViewList, "EST_REV_NO", INPUT_STATE)

        TEXT_S1 = " UPDATE " & TABLE_SALE_ESTIMATE_AUTO_T & " SET "
        '----------------------------------------------------
        UPDATE_MAKE(TEXT_S1, "U_DATE", Date.Now.ToString("yyyyMMdd"), False)
        '----------------------------------------------------
        If DWG_CHECK.Checked = True And SHEET_CHECK.Checked = True Then
            ' In each branch, the final UPDATE_MAKE call passes True and earlier ones pass False.
            UPDATE_MAKE(TEXT_S1, "AUTO_SHEET", 1, False)
            UPDATE_MAKE(TEXT_S1, "AUTO_DWG", 1, True)
        ElseIf DWG_CHECK.Checked = True Then
            UPDATE_MAKE(TEXT_S1, "AUTO_DWG", 1, True)
        ElseIf SHEET_CHECK.Checked = True Then
            UPDATE_MAKE(TEXT_S1, "AUTO_SHEET", 1, True)
        End If
        '----------------------------------------------------
        TEXT_S1 = TEXT_S1 & " WHERE EST_NO = ? AND EST_REV_NO = ?  "

        ' Updates go through PJ_Cconnection(), while the grids are read through SQL_CON().
        CMD = New OleDbCommand(TEXT_S1, PJ_Cconnection())
        CMD.Parameters.AddWithValue("@EST_NO", If(EST_NO_TXT, ""))
        CMD.Parameters.AddWithValue("@EST_REV_NO", If(EST_REV_NO_TXT, ""))
        CMD.ExecuteNonQuery()

        MsgBox("원하는 요청을 저장하였습니다." & vbCrLf & "워크스테이션이 작성을 시작합니다.", MsgBoxStyle.OkOnly)
        USER_LOGIN_HST("도면자동생성관리(견적서 자동검색)", "전체저장")

' Reached both after success and on error. Err.Number is 0 after success, so no message is shown
' then.
ERRO_RTN:
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                       "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    ''' <summary>
    ''' Writes each line's grid values back, including edited direction letters and AUTO flags, with
    ''' one UPDATE per line keyed by PRJ_NO. An error jumps to ERRO_RTN and stops the loop, so lines
    ''' already written stay saved and no log entry or confirmation follows.
    ''' </summary>
    Private Sub BT_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_SAVE.Click

        Dim TEXT_S1 As String
        Dim i As Integer
        Dim 송풍기_방향 As String
        Dim 모터_방향 As String
        Dim AUTO_SHEET번호 As Integer
        Dim AUTO_DWG번호 As Integer
        Dim PRJ_NO_무게중심_등록 As String
        Dim CMD As OleDbCommand

        On Error GoTo ERRO_RTN

        If DataGridViewList.RowCount <= 0 Then Exit Sub

        If MsgBox("아래 장비리스트별 작성요청상태를 저장합니까?", vbYesNo) = vbNo Then Exit Sub

        For i = 0 To DataGridViewList.RowCount - 1

            ' Passes the loop index, so every row is read rather than only the current one.
            Grid_Data(PRJ_NO_무게중심_등록, DataGridViewList, "PRJ_NO", i)
            Grid_Data(AUTO_SHEET번호, DataGridViewList, "AUTO_SHEET", i)
            Grid_Data(AUTO_DWG번호, DataGridViewList, "AUTO_DWG", i)
            Grid_Data(송풍기_방향, DataGridViewList, "FAN_DIRECTION", i)
            Grid_Data(모터_방향, DataGridViewList, "FAN_MOTOR_DIR", i)

            TEXT_S1 = " UPDATE " & TABLE_SALE_ESTIMATE_AUTO_T & " SET "
            '----------------------------------------------------
            UPDATE_MAKE(TEXT_S1, "FAN_DIRECTION", 송풍기_방향, False)
            UPDATE_MAKE(TEXT_S1, "FAN_MOTOR_DIR", 모터_방향, False)
            '----------------------------------------------------
            UPDATE_MAKE(TEXT_S1, "U_DATE", Date.Now.ToString("yyyyMMdd"), False)
            '----------------------------------------------------
            UPDATE_MAKE(TEXT_S1, "AUTO_SHEET", AUTO_SHEET번호, False)
            UPDATE_MAKE(TEXT_S1, "AUTO_DWG", AUTO_DWG번호, True)
            '----------------------------------------------------
            TEXT_S1 = TEXT_S1 & " WHERE PRJ_NO = ?  "

            CMD = New OleDbCommand(TEXT_S1, PJ_Cconnection())
            CMD.Parameters.AddWithValue("@PRJ_NO", If(PRJ_NO_무게중심_등록, ""))
            CMD.ExecuteNonQuery()

        Next

        USER_LOGIN_HST("도면자동생성관리(견적서 자동검색)", "장비별 개별저장")

        MsgBox("원하는 요청을 저장하였습니다." & vbCrLf & "워크스테이션이 작성을 시작합니다.", MsgBoxStyle.OkOnly)

ERRO_RTN:
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                       "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    ''' <summary>
    ''' A direction button puts its outlet letter (ALPHABET at the button's Tag) into the selected
    ''' line's FAN_DIRECTION, a motor button its letter into FAN_MOTOR_DIR; 장비별 개별저장 saves them.
    ''' </summary>
    Private Sub cmdCW360_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        cmdCW225.Click, cmdCW45.Click, cmdCW135.Click, cmdCW180.Click, cmdCCW225.Click, cmdCCW45.Click, cmdCCW315.Click, cmdCW315.Click, _
        cmdCCW180.Click, cmdCCW360.Click, cmdCCW135.Click, cmdCW360.Click, cmdCCW270.Click, cmdCW270.Click, cmdCW90.Click, cmdCCW90.Click
        ' The Tag is turned into a number by Val, and ALPHABET at that index is written into the
        ' current line. A Tag of "2" writes ALPHABET(2).
        If DataGridViewList.RowCount <= 0 Then Exit Sub
        Grid_Set_Data(ALPHABET(Val(CType(sender, Button).Tag)), DataGridViewList, "FAN_DIRECTION", -1)
    End Sub

    Private Sub FAN_MOTOR_DIR_W_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        FAN_MOTOR_DIR_W.Click, FAN_MOTOR_DIR_X.Click, FAN_MOTOR_DIR_Y.Click, FAN_MOTOR_DIR_Z.Click
        If DataGridViewList.RowCount <= 0 Then Exit Sub
        ' Motor buttons write their own caption as the letter.
        Grid_Set_Data(CType(sender, Button).Text, DataGridViewList, "FAN_MOTOR_DIR", -1)
    End Sub

    Private Sub BT_WORK_FOLDER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_WORK_FOLDER.Click

        Dim WORKING_FOLDER_NAME As String
        Dim B_EST_NO As String
        Dim B_EST_REV_NO As String

        If DataGridViewList.RowCount <= 0 Then Exit Sub

        On Error GoTo ERRO_RTN

        Grid_Data(B_EST_NO, DataGridViewList, "EST_NO", -1)
        Grid_Data(B_EST_REV_NO, DataGridViewList, "EST_REV_NO", -1)

        ' The folder is named from the current line's keys: EST_NO "E100" with revision "01" gives
        ' App_Path_WORK_AUTO_DWG\E100-01.
        WORKING_FOLDER_NAME = App_Path_WORK_AUTO_DWG & "\" & B_EST_NO & "-" & B_EST_REV_NO

        If FileIO.FileSystem.DirectoryExists(WORKING_FOLDER_NAME) Then
            ' Opens the folder through the shell. The action is logged only when the folder
            ' exists.
            Process.Start(WORKING_FOLDER_NAME)
            USER_LOGIN_HST("도면자동생성관리(견적서 자동검색)", "작성폴더열기")
        Else
            MsgBox("작성된 폴더가 없습니다.")
        End If

ERRO_RTN:
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                       "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

End Class
