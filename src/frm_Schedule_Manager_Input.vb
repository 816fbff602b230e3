' Maintains a schedule table through one form: a grid lists the rows, the edit controls show the
' selected row, and buttons insert, update, delete, filter or pass the grid to TOEXCELL_GRID.
' Loading and searching both clear and refill the shared Master_table, bind it to the grid and
' then call DISP_T, which copies the current row into the edit controls; each selection change
' repeats that copy. Saves and deletes take the key from the selected row, run a parameterized
' command, reload the whole table and set CHANGE_DATA. A caller may set SCHEDUL_NO_SEARCH before
' the form loads so that it opens filtered to that one schedule number.
Imports System.Math
Imports System.Data.OleDb
Public Class frm_Schedule_Manager_Input
    ''' <summary>
    ''' The one table instance stays bound to the grid; loads clear it and refill it instead of
    ''' replacing it.
    ''' </summary>
    Dim Master_table As New DataTable
    Dim ds As New DataSet
    Dim commandbuilder As OleDbCommandBuilder
    Dim SQL As String
    Dim IDX As Integer
    ''' <summary>
    ''' Built in Load only when the caller has not already assigned one.
    ''' </summary>
    Public My_UPLOAD_FILE As MyUPLOAD_FILE_OCX
    ''' <summary>
    ''' Set to True after every successful insert, update or delete, so the code that opened the
    ''' form can tell whether to refresh.
    ''' </summary>
    Public CHANGE_DATA As Boolean = False
    ''' <summary>
    ''' When not empty at load time, the form runs a search on this exact number; bt검색_Click then
    ''' resets it to empty, so it applies only once.
    ''' </summary>
    Public SCHEDUL_NO_SEARCH As String = ""
    '-------------------------------------------------------------------------------------------
    '   폼로드
    '-------------------------------------------------------------------------------------------
    Private Sub frm_AncaOrgData_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If My_UPLOAD_FILE Is Nothing Then
            My_UPLOAD_FILE = New MyUPLOAD_FILE_OCX(UploadPannel, "SCHEDULE", SCHEDUL_NO, Nothing, "")
        End If
        LOAD_거래처(CUSTOMER_검색, False)
        LOAD_거래처(CUSTOMER, False)

        LOAD_COMBO_BOX(JOB_GUBUN_검색, "_변수_정의", "_업무구분", True)
        LOAD_COMBO_BOX(JOB_GUBUN, "_변수_정의", "_업무구분", False)
        JOB_GUBUN.SelectedIndex = 0
        LOAD_COMBO_BOX_TABLE(USER_NAME_검색, TABLE_SYSTEM_USER_T, "USER_NAME", True)
        LOAD_COMBO_BOX_TABLE(USER_NAME, TABLE_SYSTEM_USER_T, "USER_NAME", False)

        ' The search event is called directly, with Nothing for sender and args, after the combo
        ' boxes are filled.
        If SCHEDUL_NO_SEARCH <> "" Then
            bt검색_Click(Nothing, Nothing)
        End If
    End Sub

    '-------------------------------------------------------------------------------------------
    '   1. 데이타 그리드
    '-------------------------------------------------------------------------------------------
    Private Sub DataGridView_DISP(Optional SCHEDUL_NO As String = "")
        ' On any error, control jumps to L0, which shows the error number and text; on success the
        ' code also falls through L0, but Err.Number is 0 there, so no message is shown.
        On Error GoTo L0
        ' "order by 1 DESC" sorts on the first column, so the newest numbers come first when that
        ' column is SCHEDUL_NO.
        SQL = "SELECT *  FROM  " & TABLE_MANAGER_SCHEDULE_T & " order by 1 DESC"
        Dim DA1 As OleDbDataAdapter = New OleDbDataAdapter(SQL, SQL_CON)
        commandbuilder = New OleDbCommandBuilder(DA1)

        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        Master_table.Clear()
        DA1.Fill(Master_table)
        DataGridView.DataSource = Master_table
        DISP_T()
L0:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub
    '----------------------------------------------------------------------------------------------------------
    '   추가버튼
    '----------------------------------------------------------------------------------------------------------
    Private Sub btADD_Click(sender As Object, e As EventArgs) Handles btADD.Click
        DATA_SAVE(True)
    End Sub
    '-----------------------------------------------------------------------------------------------------------
    '   신규 일정번호 채번
    '-----------------------------------------------------------------------------------------------------------
    Sub SET_NEW_SCHEDUL_NO()
        ' The comparison is between strings: any number that starts with the current "YYYYMM" is
        ' longer than that prefix, so it sorts above it. The first row read is therefore the
        ' highest number this month or later.
        Dim SQL As String = "SELECT SCHEDUL_NO FROM " & TABLE_MANAGER_SCHEDULE_T & _
                            " WHERE SCHEDUL_NO > '" & Format(Now.Year, "0000") & Format(Now.Month, "00") & "' order by SCHEDUL_NO desc"
        Dim cmd As OleDbCommand
        Dim DA1 As OleDbDataReader
        cmd = New OleDbCommand(SQL, SQL_CON)
        DA1 = cmd.ExecuteReader()
        If DA1.Read Then
            SQL = DA1.Item("SCHEDUL_NO")
            ' Val turns the text into a number before adding 1, so "YYYYMM0007" becomes
            ' "YYYYMM0008". A ninth digit group only shows up after 9999 entries in one month.
            SCHEDUL_NO.Text = Val(SQL) + 1
        Else
            ' No rows are found for this month yet, so the sequence starts again at 0001 under the
            ' current year and month.
            SCHEDUL_NO.Text = Format(Now.Year, "0000") & Format(Now.Month, "00") & "0001"
        End If
        DA1.Close()
    End Sub

    '-------------------------------------------------------------------------------------------
    '   데이타 저장
    '-------------------------------------------------------------------------------------------
    Sub DATA_SAVE(INSERT_BOOL As Boolean)
        On Error GoTo L0
        Dim SQL As String
        Dim E_DATE_STR, S_DATE_STR As String
        Dim cmd As OleDbCommand
        ' Reads the SCHEDUL_NO of the selected grid row into the number box, so an update targets
        ' the row that is highlighted. On insert this value is then overwritten.
        Grid_Data(DataGridView, SCHEDUL_NO.Text, "SCHEDUL_NO", -1)

        ' The date pickers show YYYY-MM-DD, but the table stores YYYYMMDD; DISP_T puts the dashes
        ' back when it displays a row.
        E_DATE_STR = E_DATE.Text.Replace("-", "")
        S_DATE_STR = S_DATE.Text.Replace("-", "")

        If INSERT_BOOL = True Then '신규등록
            If MsgBox("추가등록 하시겠습니까?", vbYesNo, "추가등록") = vbNo Then Exit Sub
            ' The new number is assigned only after the user confirms, so cancelling uses no
            ' sequence value.
            Call SET_NEW_SCHEDUL_NO()
            SQL = "INSERT INTO " & TABLE_MANAGER_SCHEDULE_T & _
                  " (SCHEDUL_NO, JOB_GUBUN, S_DATE, E_DATE, S_TIME, E_TIME, USER_NAME, CUSTOMER, PROJECT_NAME, CONTENTS)" & _
                  " VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            cmd = New OleDbCommand(SQL, SQL_CON)
            ' OleDb binds "?" markers by position, not by name, so these calls must stay in the
            ' same order as the column list above.
            cmd.Parameters.AddWithValue("?", SCHEDUL_NO.Text) '일정번호
            cmd.Parameters.AddWithValue("?", JOB_GUBUN.Text) '업무구분
            cmd.Parameters.AddWithValue("?", S_DATE_STR) '시작일자
            cmd.Parameters.AddWithValue("?", E_DATE_STR) '종료일자
            cmd.Parameters.AddWithValue("?", S_TIME.Text) '시작시간
            cmd.Parameters.AddWithValue("?", E_TIME.Text) '종료시간
            cmd.Parameters.AddWithValue("?", USER_NAME.Text) '담당자
            cmd.Parameters.AddWithValue("?", CUSTOMER.Text) '거래처
            cmd.Parameters.AddWithValue("?", PROJECT_NAME.Text) '현장명
            cmd.Parameters.AddWithValue("?", CONTENTS.Text) '내용
        Else '수정등록
            If MsgBox("수정등록 하시겠습니까?", vbYesNo, "수정등록") = vbNo Then Exit Sub
            SQL = "UPDATE " & TABLE_MANAGER_SCHEDULE_T & " SET " & _
                  "JOB_GUBUN = ?, S_DATE = ?, E_DATE = ?, S_TIME = ?, E_TIME = ?, " & _
                  "USER_NAME = ?, CUSTOMER = ?, PROJECT_NAME = ?, CONTENTS = ?" & _
                  " WHERE SCHEDUL_NO = ?"
            cmd = New OleDbCommand(SQL, SQL_CON)
            cmd.Parameters.AddWithValue("?", JOB_GUBUN.Text)
            cmd.Parameters.AddWithValue("?", S_DATE_STR)
            cmd.Parameters.AddWithValue("?", E_DATE_STR)
            cmd.Parameters.AddWithValue("?", S_TIME.Text)
            cmd.Parameters.AddWithValue("?", E_TIME.Text)
            cmd.Parameters.AddWithValue("?", USER_NAME.Text)
            cmd.Parameters.AddWithValue("?", CUSTOMER.Text)
            cmd.Parameters.AddWithValue("?", PROJECT_NAME.Text)
            cmd.Parameters.AddWithValue("?", CONTENTS.Text)
            ' The key comes last because the WHERE marker is the last "?" in the UPDATE text.
            cmd.Parameters.AddWithValue("?", SCHEDUL_NO.Text)
        End If

        Call cmd.ExecuteNonQuery()
        ' The whole table is reloaded, and any search filter is dropped, so the grid shows the row
        ' that was just saved.
        Call DataGridView_DISP()
        MsgBox("정상등록되었습니다.")
        CHANGE_DATA = True
L0:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub
    '---------------------------------------------------------------------------------------------------
    '   수정버튼
    '---------------------------------------------------------------------------------------------------
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles BT_UPDATE.Click
        DATA_SAVE(False)
    End Sub

    '-----------------------------------------------------------------------------------
    '   데이타 보기
    '-----------------------------------------------------------------------------------
    Sub DISP_T()
        Dim TEMP_STR As String
        On Error GoTo L0
        ' With an empty grid or no current row there is nothing to copy, and the edit controls
        ' keep their old values.
        If DataGridView.RowCount <= 0 Or DataGridView.CurrentRow Is Nothing Then Exit Sub

        Grid_Data(DataGridView, SCHEDUL_NO.Text, "SCHEDUL_NO", -1)
        Grid_Data(DataGridView, JOB_GUBUN.Text, "JOB_GUBUN", -1)
        '시작날짜
        Grid_Data(DataGridView, TEMP_STR, "S_DATE", -1)
        ' The stored date must have at least 8 characters; a shorter value makes Substring raise
        ' an error, which goes to the message at L0, and the remaining fields are not filled.
        S_DATE.Text = TEMP_STR.Substring(0, 4) & "-" & TEMP_STR.Substring(4, 2) & "-" & TEMP_STR.Substring(6, 2)
        '종료날짜
        Grid_Data(DataGridView, TEMP_STR, "E_DATE", -1)
        ' An empty end date is shown as the start date, so the picker never shows an end date
        ' before the start.
        If TEMP_STR = "" Then
            ' S_DATE is filled before this line, so its ValueChanged handler has already run
            ' against the end date of the previously shown row.
            E_DATE.Text = S_DATE.Text
        Else
            E_DATE.Text = TEMP_STR.Substring(0, 4) & "-" & TEMP_STR.Substring(4, 2) & "-" & TEMP_STR.Substring(6, 2)
        End If

        Grid_Data(DataGridView, S_TIME.Text, "S_TIME", -1)
        Grid_Data(DataGridView, E_TIME.Text, "E_TIME", -1)
        Grid_Data(DataGridView, USER_NAME.Text, "USER_NAME", -1)

        Grid_Data(DataGridView, CUSTOMER.Text, "CUSTOMER", -1) '거래처
        Grid_Data(DataGridView, PROJECT_NAME.Text, "PROJECT_NAME", -1) '현장
        Grid_Data(DataGridView, CONTENTS.Text, "CONTENTS", -1) '내용


L0:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub
    '-----------------------------------------------------------------------------------------------------------
    '  삭제버튼
    '-----------------------------------------------------------------------------------------------------------
    Private Sub BTN_DELETE_Click(sender As Object, e As EventArgs) Handles BTN_DELETE.Click
        On Error GoTo L0

        ' A confirmation is asked for first; the key is then taken from the selected row, and the
        ' delete is bound to it as a parameter.
        If DataGridView.RowCount <= 0 Then Exit Sub
        If MsgBox("선택한 자료를 삭제하시겠습니까?", vbYesNo, "삭제") = vbNo Then Exit Sub
        Dim cmd As OleDbCommand
        Grid_Data(DataGridView, SCHEDUL_NO.Text, "SCHEDUL_NO", -1)
        SQL = " DELETE FROM " & TABLE_MANAGER_SCHEDULE_T & " WHERE SCHEDUL_NO = ?"
        cmd = New OleDbCommand(SQL, SQL_CON)
        cmd.Parameters.AddWithValue("?", SCHEDUL_NO.Text)
        cmd.ExecuteNonQuery()
        ' Reloading also calls DISP_T, so the edit controls move to the new current row after the
        ' deleted one is gone.
        Call DataGridView_DISP()
        CHANGE_DATA = True
L0:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "BTN_DELETE_Click")
    End Sub
    '-----------------------------------------------------------------------------------
    '  엑셀로 보내기
    '-----------------------------------------------------------------------------------
    Private Sub TOEXCELL_Click(sender As Object, e As EventArgs) Handles TOEXCELL.Click
        TOEXCELL_GRID(DataGridView)
    End Sub

    '-------------------------------------------------------------------------------------------
    '   검색
    '-------------------------------------------------------------------------------------------
    Private Sub bt검색_Click(sender As Object, e As EventArgs) Handles bt검색.Click
        Dim ANDSTR As String
        Dim CNT As Integer = 0
        Dim ADDSTR As String = ""
        Dim PARAMS As New List(Of String)

        ' The checkbox decides whether all filled filters must match ("and") or any one of them
        ' may match ("or").
        If cbAND검색.Checked Then ANDSTR = " and " Else ANDSTR = " or "
        If CUSTOMER_검색.Text <> "" Then
            ' CNT counts the conditions added so far, and the joining word is added only before
            ' the second and later ones. For example, a customer and a project with OR give
            ' "CUSTOMER like ? or PROJECT_NAME like ?" and the parameters "%cust%" and "%proj%".
            ADDSTR = "CUSTOMER like ? " : CNT += 1
            PARAMS.Add("%" & CUSTOMER_검색.Text & "%")
        End If
        ' "전체" in the combo box means no filter on that field.
        If JOB_GUBUN_검색.Text <> "전체" Then
            If CNT > 0 Then ADDSTR = ADDSTR & ANDSTR
            ADDSTR = ADDSTR & "JOB_GUBUN like ? " : CNT += 1
            PARAMS.Add("%" & JOB_GUBUN_검색.Text & "%")
        End If
        If S_DATE_검색.Text <> "" Then
            If CNT > 0 Then ADDSTR = ADDSTR & ANDSTR
            ADDSTR = ADDSTR & "S_DATE like ? " : CNT += 1
            PARAMS.Add("%" & S_DATE_검색.Text & "%")
        End If
        If PROJECT_NAME_검색.Text <> "" Then
            If CNT > 0 Then ADDSTR = ADDSTR & ANDSTR
            ADDSTR = ADDSTR & "PROJECT_NAME like ? " : CNT += 1
            PARAMS.Add("%" & PROJECT_NAME_검색.Text & "%")
        End If
        If USER_NAME_검색.Text <> "전체" And USER_NAME_검색.Text <> "" Then
            If CNT > 0 Then ADDSTR = ADDSTR & ANDSTR
            ADDSTR = ADDSTR & "USER_NAME like ? " : CNT += 1
            PARAMS.Add("%" & USER_NAME_검색.Text & "%")
        End If

        ' A preset schedule number replaces every other condition and parameter with one exact
        ' match.
        If SCHEDUL_NO_SEARCH <> "" Then
            ADDSTR = "SCHEDUL_NO = ? "
            PARAMS.Clear()
            PARAMS.Add(SCHEDUL_NO_SEARCH)
            SCHEDUL_NO_SEARCH = ""
        End If

        SQL = "SELECT *  FROM  " & TABLE_MANAGER_SCHEDULE_T & " "
        If ADDSTR <> "" Then SQL = SQL & vbCrLf & " Where " & ADDSTR
        SQL = SQL & vbCrLf & " order by 1 DESC"
        Dim DA1 As OleDbDataAdapter = New OleDbDataAdapter(SQL, SQL_CON)
        ' Parameters are added in the same order as their "?" markers were added to ADDSTR, which
        ' OleDb needs because it binds by position.
        For Each PARAM_VALUE As String In PARAMS
            DA1.SelectCommand.Parameters.AddWithValue("?", PARAM_VALUE)
        Next
        commandbuilder = New OleDbCommandBuilder(DA1)

        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        Master_table.Clear()
        DA1.Fill(Master_table)
        DataGridView.DataSource = Master_table
        DISP_T()
    End Sub
    ''' <summary>
    ''' Each move in the grid copies the new current row into the edit controls.
    ''' </summary>
    Private Sub DataGridView_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView.SelectionChanged
        Call DISP_T()
    End Sub

    ''' <summary>
    ''' Guards against re-entry: each date handler may change the other picker, which would raise
    ''' that picker's ValueChanged in turn.
    ''' </summary>
    Dim Date_Changing As Boolean = False
    Private Sub S_DATE_ValueChanged(sender As Object, e As EventArgs) Handles S_DATE.ValueChanged
        If Date_Changing = True Then Exit Sub
        Date_Changing = True
        ' The Text values are compared as strings; in the fixed-width year-month-day form this
        ' gives date order. A start date moved past the end date drags the end date along with it.
        If E_DATE.Text < S_DATE.Text Then E_DATE.Text = S_DATE.Text
        Date_Changing = False
    End Sub
    Private Sub E_DATE_ValueChanged(sender As Object, e As EventArgs) Handles E_DATE.ValueChanged
        If Date_Changing = True Then Exit Sub
        Date_Changing = True
        ' The mirror rule: an end date moved before the start date pulls the start date back to
        ' match it.
        If E_DATE.Text < S_DATE.Text Then S_DATE.Text = E_DATE.Text
        Date_Changing = False
    End Sub
End Class
