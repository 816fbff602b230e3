Imports System.Data.OleDb

Public Class frm_User_Manager
    ''' <summary>
    ''' Holds the user rows bound to the grid. DATA_DISP replaces it with a new table on every
    ''' reload.
    ''' </summary>
    Dim DATA_TABLE As New DataTable
    ''' <summary>
    ''' SQL and qry are used only by the new-registration handler. DB_등록 and the delete handler
    ''' declare locals with the same names that shadow these.
    ''' </summary>
    Dim SQL As String
    Dim qry As OleDbCommand
    Dim DLG_TITLE As String = "사용자등록"
    ''' <summary>
    ''' Set by DB_등록 and read by its callers right after it returns. True means the UPDATE raised an
    ''' error.
    ''' </summary>
    Dim 등록실패 As Boolean = False
    ''' <summary>
    ''' Reloads every user row, sorted by company and then user name, and rebinds the grid. It then
    ''' copies the current row into the edit controls so the form and the grid agree.
    ''' </summary>
    Sub DATA_DISP()
        Dim DA As OleDbDataAdapter
        Dim i As Integer = 0

        Dim SQL As String = "SELECT * from  " & TABLE_SYSTEM_USER_T & " "
        PASSWORD.PasswordChar = ""
        SQL = SQL & vbCrLf & "order by COMPANY, USER_NAME"
        ' A fresh table is built each time, so the Clear below runs on an empty table and Fill
        ' starts from nothing.
        DATA_TABLE = New DataTable

        DA = New OleDbDataAdapter(SQL, SQL_CON)

        DATA_TABLE.Locale = System.Globalization.CultureInfo.InvariantCulture
        DATA_TABLE.Clear()       ' 자료 행 지움  
        DA.Fill(DATA_TABLE)
        DataGridView.DataSource = DATA_TABLE
        ' Without this call the edit controls would keep the values of the row shown before the
        ' reload.
        DATA_DISP_EDIT()
    End Sub

    Private Sub frm_USER_T_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DATA_DISP()
    End Sub

    ''' <summary>
    ''' Each cell event copies the grid's current row into the edit controls. This handler and the
    ''' next both subscribe to CellEnter and CellContentClick.
    ''' </summary>
    Private Sub DataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellContentClick, DataGridView.CellEnter, DataGridView.CellClick
        DATA_DISP_EDIT()
    End Sub

    Private Sub DataGridView_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellEnter, DataGridView.CellContentClick
        DATA_DISP_EDIT()
    End Sub

    ''' <summary>
    ''' Refreshes the controls when the arrow keys move the current row.
    ''' </summary>
    Private Sub DataGridView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView.KeyUp
        DATA_DISP_EDIT()
    End Sub
    ''' <summary>
    ''' Copies each column of the grid's current row into the control of the same name through
    ''' Grid_Data. It exits when the grid has no rows, so no row lookup runs on an empty table.
    ''' </summary>
    Sub DATA_DISP_EDIT()
        If DataGridView.RowCount <= 0 Then Exit Sub
        Grid_Data(COMPANY, DataGridView, "COMPANY", -1)
        Grid_Data(USER_ID, DataGridView, "USER_ID", -1)
        Grid_Data(USER_NAME, DataGridView, "USER_NAME", -1)
        Grid_Data(POSITION, DataGridView, "POSITION", -1)
        Grid_Data(PASSWORD, DataGridView, "PASSWORD", -1)
        Grid_Data(DEPT_NAME, DataGridView, "DEPT_NAME", -1)
        Grid_Data(TEL, DataGridView, "TEL", -1)
        Grid_Data(HP, DataGridView, "HP", -1)
        Grid_Data(MAIL_ADDR, DataGridView, "MAIL_ADDR", -1)
        Grid_Data(USE_FLAG, DataGridView, "USE_FLAG", -1)
        Grid_Data(DB_USER, DataGridView, "DB_USER", -1)
        Grid_Data(DB_ESTIMATE, DataGridView, "DB_ESTIMATE", -1)
        ' JOB_GUBUN is stored as the combo box index, the same number DB_등록 writes.
        Grid_Data(JOB_GUBUN.SelectedIndex, DataGridView, "JOB_GUBUN", -1)
    End Sub

    ''' <summary>
    ''' A new user is saved in two steps: first a row holding only USER_ID is inserted, then DB_등록
    ''' fills the remaining columns with its UPDATE. If that update fails, the bare row is deleted
    ''' again, so no half-filled user is left behind.
    ''' </summary>
    Private Sub DB신규등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DB신규등록.Click
        Dim i As Integer = 0
        If 입력확인() = True Then Exit Sub
        For i = 0 To DataGridView.RowCount - 1
            ' The duplicate check scans only the grid rows loaded by the last DATA_DISP.
            If DataGridView.Item(DataGridView.Columns("USER_ID").Index, i).Value = USER_ID.Text Then
                MY_MSG_BOX("아이디가 이미 있습니다." & vbCrLf & _
                           "아이디를 재입력 하세요")
                Exit Sub
            End If
        Next
        If MY_MSG_BOX("아이디를 신규 등록 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        ' Only the key is inserted here, so new and edited users can share the single UPDATE in
        ' DB_등록.
        SQL = "INSERT INTO " & TABLE_SYSTEM_USER_T & _
        "  (  USER_ID  ) " & _
        "Values  (" & _
        "   ? )"
        qry = New OleDbCommand(SQL, SQL_CON)
        qry.Parameters.AddWithValue("@USER_ID", USER_ID.Text)
        qry.ExecuteNonQuery()
        DB_등록()
        If 등록실패 Then
            ' This undoes the insert above after DB_등록 has already shown its failure message.
            qry = New OleDbCommand("DELETE FROM " & TABLE_SYSTEM_USER_T & "  WHERE USER_ID = ?", SQL_CON)
            qry.Parameters.AddWithValue("@USER_ID", USER_ID.Text)
            qry.ExecuteNonQuery()
            Exit Sub
        End If
        ' The reload shows the new row at its sorted position.
        DATA_DISP()
        USER_LOGIN_HST("사용자관리", "신규등록")  '사용자 이력 등록
    End Sub

    ''' <summary>
    ''' Builds an UPDATE keyed on USER_ID. OleDb binds ? placeholders by position and ignores
    ''' parameter names, so the AddWithValue calls must follow the order of the ? marks.
    ''' </summary>
    Sub DB_등록()
        ' Any error jumps to ERR_점검, which sets 등록실패 and shows the failure message.
        On Error GoTo ERR_점검
        등록실패 = False
        Dim Qry As OleDbCommand
        Dim SQL As String = "UPDATE " & TABLE_SYSTEM_USER_T & "  SET "
        SQL = SQL & vbCrLf & " COMPANY = ?"
        SQL = SQL & vbCrLf & ",USER_NAME = ?"
        SQL = SQL & vbCrLf & ",PASSWORD = ?"
        SQL = SQL & vbCrLf & ",POSITION = ?"
        SQL = SQL & vbCrLf & ",DEPT_NAME = ?"
        SQL = SQL & vbCrLf & ",TEL = ?"
        SQL = SQL & vbCrLf & ",HP = ?"
        SQL = SQL & vbCrLf & ",MAIL_ADDR = ?"
        ' Check boxes are written as literal 1 or 0, not as parameters. For example, a checked
        ' USE_FLAG becomes ",USE_FLAG = 1".
        SQL = SQL & vbCrLf & ",USE_FLAG = " & IIf(USE_FLAG.Checked = True, 1, 0)
        SQL = SQL & vbCrLf & ",DB_USER = " & IIf(DB_USER.Checked = True, 1, 0)
        SQL = SQL & vbCrLf & ",DB_ESTIMATE = " & IIf(DB_ESTIMATE.Checked = True, 1, 0)
        SQL = SQL & vbCrLf & ",JOB_GUBUN = " & JOB_GUBUN.SelectedIndex
        SQL = SQL & vbCrLf & " WHERE USER_ID = ? "
        Qry = New OleDbCommand(SQL, SQL_CON)
        Qry.Parameters.AddWithValue("@COMPANY", COMPANY.Text)
        Qry.Parameters.AddWithValue("@USER_NAME", USER_NAME.Text)
        Qry.Parameters.AddWithValue("@PASSWORD", PASSWORD.Text)
        Qry.Parameters.AddWithValue("@POSITION", POSITION.Text)
        Qry.Parameters.AddWithValue("@DEPT_NAME", DEPT_NAME.Text)
        Qry.Parameters.AddWithValue("@TEL", TEL.Text)
        Qry.Parameters.AddWithValue("@HP", HP.Text)
        Qry.Parameters.AddWithValue("@MAIL_ADDR", MAIL_ADDR.Text)
        ' USER_ID is added last because its ? is the last one, in the WHERE clause.
        Qry.Parameters.AddWithValue("@USER_ID", USER_ID.Text)
        Qry.ExecuteNonQuery()
        MY_MSG_BOX("사용자를 저장하였습니다.")
' The success path also falls through this label. There Err.Number is 0, so nothing happens.
ERR_점검:
        If Err.Number <> 0 Then
            등록실패 = True
            MY_MSG_BOX("사용자 저장에 실패하였습니다." & vbCrLf & _
                       "다시 입력하신후 재시도 하세요", DLG_TITLE)
        End If
    End Sub
    ''' <summary>
    ''' Saves the edit controls over the selected user. The grid cells are then updated in place
    ''' rather than reloaded, so the current row stays selected.
    ''' </summary>
    Private Sub DB수정등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DB수정등록.Click
        Dim SEQ선택된행 As Integer = 0
        If 입력확인() = True Then Exit Sub
        ' The ID always comes from the selected row, so an edit cannot change a user's ID; a typed
        ' ID is discarded.
        USER_ID.Text = DataGridView.Item(DataGridView.Columns("USER_ID").Index, DataGridView.CurrentRow.Index).Value
        If MY_MSG_BOX("수정 등록 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        SEQ선택된행 = DataGridView.CurrentRow.Index
        DB_등록()
        ' On failure the grid is left unchanged, matching the database.
        If 등록실패 Then Exit Sub
        DataGridView.Item(DataGridView.Columns("COMPANY").Index, SEQ선택된행).Value = COMPANY.Text
        DataGridView.Item(DataGridView.Columns("USER_ID").Index, SEQ선택된행).Value = USER_ID.Text
        DataGridView.Item(DataGridView.Columns("USER_NAME").Index, SEQ선택된행).Value = USER_NAME.Text
        DataGridView.Item(DataGridView.Columns("POSITION").Index, SEQ선택된행).Value = POSITION.Text
        DataGridView.Item(DataGridView.Columns("PASSWORD").Index, SEQ선택된행).Value = PASSWORD.Text
        DataGridView.Item(DataGridView.Columns("DEPT_NAME").Index, SEQ선택된행).Value = DEPT_NAME.Text
        DataGridView.Item(DataGridView.Columns("TEL").Index, SEQ선택된행).Value = TEL.Text
        DataGridView.Item(DataGridView.Columns("HP").Index, SEQ선택된행).Value = HP.Text
        DataGridView.Item(DataGridView.Columns("MAIL_ADDR").Index, SEQ선택된행).Value = MAIL_ADDR.Text

        ' Check box states go into the grid as Booleans.
        DataGridView.Item(DataGridView.Columns("USE_FLAG").Index, SEQ선택된행).Value = USE_FLAG.Checked
        DataGridView.Item(DataGridView.Columns("DB_USER").Index, SEQ선택된행).Value = DB_USER.Checked
        DataGridView.Item(DataGridView.Columns("DB_ESTIMATE").Index, SEQ선택된행).Value = DB_ESTIMATE.Checked
        DataGridView.Item(DataGridView.Columns("JOB_GUBUN").Index, SEQ선택된행).Value = JOB_GUBUN.SelectedIndex
        USER_LOGIN_HST("사용자관리", "수정등록")  '사용자 이력 등록
    End Sub

    ''' <summary>
    ''' Returns True when input is missing, meaning the caller must stop. USER_ID is checked before
    ''' PASSWORD, so only the first empty field is reported and focused.
    ''' </summary>
    Function 입력확인() As Boolean
        입력확인 = False

        If USER_ID.Text = "" Then
            MY_MSG_BOX("아이디를 입력하세요")
            USER_ID.Focus()
            입력확인 = True
        ElseIf PASSWORD.Text = "" Then
            MY_MSG_BOX("암호를 입력하세요")
            PASSWORD.Focus()
            입력확인 = True
        End If
    End Function
    ''' <summary>
    ''' Validation still needs an ID and a password in the controls, although the delete uses the ID
    ''' of the selected grid row.
    ''' </summary>
    Private Sub DB삭제등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DB삭제등록.Click
        Dim SQL As String = Nothing
        Dim qry As OleDbCommand
        If 입력확인() = True Then Exit Sub
        USER_ID.Text = DataGridView.Item(DataGridView.Columns("USER_ID").Index, DataGridView.CurrentRow.Index).Value
        If MY_MSG_BOX("삭제 등록 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        SQL = "DELETE FROM " & TABLE_SYSTEM_USER_T & _
              "  WHERE USER_ID = ?"
        qry = New OleDbCommand(SQL, SQL_CON)
        qry.Parameters.AddWithValue("@USER_ID", USER_ID.Text)
        ' Error trapping starts here, so failures while building the command are not handled by
        ' ERR_점검.
        On Error GoTo ERR_점검
        qry.ExecuteNonQuery()
        MY_MSG_BOX("삭제되었습니다.")
        USER_LOGIN_HST("사용자관리", "삭제")  '사용자 이력 등록
        DATA_DISP()
' After a successful delete and reload, Err.Number is 0 and no message appears.
ERR_점검:
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
            "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without saving any unsaved edits.
    ''' </summary>
    Private Sub Cancel_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_B.Click
        Me.Close()
    End Sub
End Class
