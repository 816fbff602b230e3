''' <summary>
''' Maintains bid and site-visit schedule records in the table named by TABLE_SALE_BIDDING_T over
''' SQL_CON, using a grid for lists and a set of edit controls for one record. Load fills the staff
''' and client combos and, when CONNECT was set beforehand, shows that single record. Search, insert
''' and full refresh each replace DATA_table and rebind the grid to it. Clicking a grid row copies
''' its columns into the edit controls, and the new, copy, update and delete buttons write those
''' controls back. After an update the current grid row is rewritten in place, while after an insert
''' the whole table is reread.
''' </summary>
Public Class frm_SA_BIDDING_Manager
    ''' <summary>
    ''' Set True after each insert, update, copy or delete button path reaches its write call, even
    ''' when that call ended in its own error message.
    ''' </summary>
    Public CHANGE_DATA As Boolean = False
    Private TB발주예정일 As String
    Private OPEN일정서화일 As String
    Private ExcelApp As Object, xlBook As Object, mysheet As Object
    Private DATA_table As New DataTable
    ''' <summary>
    ''' Record number to open at Load. Any value of 0 or more makes Load call CONNECT_FRM, so it has
    ''' to be assigned before the form is shown.
    ''' </summary>
    Public CONNECT As Integer = -1
    ''' <summary>
    ''' When not empty, Load copies it into the date and completion-date boxes and stamps the
    ''' registration date with today.
    ''' </summary>
    Public CONNECT_DATE As String = ""
    Public CONNECT_거래처 As String = ""
    Public CONNECT_고객담당자 As String = ""
    Public CONNECT_번호검색 As String = ""
    ''' <summary>
    ''' Column list shared by CONNECT_FRM, DATA_DISP and UPDATE_GRID, which each append their own
    ''' FROM clause. The grid column names used by Grid_Data and Grid_Set_Data must match these
    ''' names.
    ''' </summary>
    Private SELECT_STR As String = " SELECT [등록번호], [날짜],[시간],[담당자],[거래처],[거래처담당자],[업무구분],현장명,현장담당자,현장HP ,현장TEL,현장FAX,현장EMAIL,필요서류,입찰결과 ,[업무내용],[완료일],[등록일]"
    Public My_UPLOAD_FILE As MyUPLOAD_FILE_OCX
    Private Sub frm_일정서관리_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The upload control is built only once, tied to the registration-number box and the
        ' "SALE_BIDDING" key, so reopening Load keeps the existing instance.
        If My_UPLOAD_FILE Is Nothing Then My_UPLOAD_FILE = New MyUPLOAD_FILE_OCX(UploadPannel, "SALE_BIDDING", TB_등록번호, Nothing, "")

        LOAD_부서명부담당자("", Cb담당자검색)
        LOAD_부서명부담당자("", CB담당자)
        LOAD_거래처(Cb거래처_검색, False)
        LOAD_거래처(CB거래처, False)
        _COMBO_LIST_SUB_LIST(Cb거래처_검색)
        _COMBO_LIST_SUB_LIST(CB거래처)

        ' Runs after the combos are filled, so the record's values can land in populated lists.
        If CONNECT >= 0 Then CONNECT_FRM()

        If Not CONNECT_DATE = "" Then
            TB날짜.Text = CONNECT_DATE
            TB완료일.Text = CONNECT_DATE
            TB등록일.Text = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
        End If
    End Sub
    Public Sub CONNECT_FRM()
        Dim SOURCE_STR As String
        Dim DATA_ADAPTER As System.Data.Common.DbDataAdapter
        Dim REC_CNT As Integer = 0

        SOURCE_STR = SELECT_STR & " FROM " & TABLE_SALE_BIDDING_T
        ' CONNECT is appended as a bare number with no quotes around it.
        SOURCE_STR = SOURCE_STR & " WHERE [등록번호] = " & CONNECT

        DATA_table = New DataTable
        DATA_ADAPTER = New System.Data.OleDb.OleDbDataAdapter(SOURCE_STR, SQL_CON)
        DATA_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        DATA_table.Clear()
        DATA_ADAPTER.Fill(DATA_table)
        DataGridView.DataSource = DATA_table
    End Sub
    ''' <summary>
    ''' Enter in either search combo or in the end-date box runs the search, then moves focus to the
    ''' client combo on the edit side.
    ''' </summary>
    Private Sub Cb거래처_검색_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cb거래처_검색.KeyUp, Cb담당자검색.KeyUp, TB일정종료일.KeyUp
        If e.KeyCode = Keys.Enter Then
            Call DATA_DISP()
            CB거래처.Focus()
        End If
    End Sub
    Private Sub Cb거래처_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CB거래처.SelectedIndexChanged
        LOAD_거래처담당자(CB거래처.Text, CB고객담당자)
        ' Picking the first contact raises CB고객담당자_SelectedIndexChanged, which fills that
        ' contact's phone, fax and mail boxes.
        If CB고객담당자.Items.Count > 0 Then CB고객담당자.SelectedIndex = 0
    End Sub
    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click
        DATA_DISP()
    End Sub
    ''' <summary>
    ''' Builds the WHERE clause only from the search fields that are filled in, joined by AND or OR
    ''' according to the checkbox. Every condition adds its value as a parameter rather than pasting
    ''' it into the SQL. The result is shown newest first.
    ''' </summary>
    Public Sub DATA_DISP()
        Dim SCH_STR As String
        Dim SOURCE_STR As String
        Dim AND_STR As String
        Dim DATA_ADAPTER As System.Data.Common.DbDataAdapter
        Dim REC_CNT As Integer = 0
        Dim SCH_CMD As New System.Data.OleDb.OleDbCommand

        SOURCE_STR = SELECT_STR & " FROM " & TABLE_SALE_BIDDING_T & " "

        If Me.cbAND검색.Checked = True Then AND_STR = " and " Else AND_STR = " or "
        SCH_STR = ""
        ' OleDb binds ? markers by position, not by name. The order of the AddWithValue calls must
        ' therefore follow the order in which the conditions are appended.
        If Not Cb거래처_검색.Text = "" Then SCH_STR = "[거래처] like ? " : SCH_CMD.Parameters.AddWithValue("@거래처", "%" & Cb거래처_검색.Text & "%") : REC_CNT = REC_CNT + 1
        If Not Cb담당자검색.Text = "" Then
            If REC_CNT > 0 Then SCH_STR = SCH_STR & AND_STR
            SCH_STR = SCH_STR & "[담당자] like ? " : REC_CNT = REC_CNT + 1
            SCH_CMD.Parameters.AddWithValue("@담당자", "%" & Cb담당자검색.Text & "%")
        End If
        ' When both dates are given they form one bracketed range and count as a single condition.
        ' Otherwise only the filled bound is used.
        If Not TB일정시작일.Text = "" And Not TB일정종료일.Text = "" Then
            If REC_CNT > 0 Then SCH_STR = SCH_STR & AND_STR
            SCH_STR = SCH_STR & "( [날짜] >= ? and  [날짜] <= ? ) " : REC_CNT = REC_CNT + 1
            SCH_CMD.Parameters.AddWithValue("@시작일", TB일정시작일.Text)
            ' A "9" is appended so that text stored after the end value still passes the string
            ' comparison. For example, an end value of 1231 becomes 12319, so stored 1231 and
            ' 12315 match but 1301 does not.
            SCH_CMD.Parameters.AddWithValue("@종료일", TB일정종료일.Text & "9")
        ElseIf Not TB일정시작일.Text = "" Then
            If REC_CNT > 0 Then SCH_STR = SCH_STR & AND_STR
            SCH_STR = SCH_STR & "( [날짜] >= ? ) " : REC_CNT = REC_CNT + 1
            SCH_CMD.Parameters.AddWithValue("@시작일", TB일정시작일.Text)
        ElseIf Not TB일정종료일.Text = "" Then
            If REC_CNT > 0 Then SCH_STR = SCH_STR & AND_STR
            SCH_STR = SCH_STR & "( [날짜] <= ? ) " : REC_CNT = REC_CNT + 1
            SCH_CMD.Parameters.AddWithValue("@종료일", TB일정종료일.Text & "9")
        End If

        ' With no filled fields, REC_CNT stays 0 and every row is returned.
        If REC_CNT > 0 Then SCH_STR = " WHERE " & SCH_STR
        SOURCE_STR = SOURCE_STR & SCH_STR & " ORDER BY [등록번호] desc"

        SCH_CMD.CommandText = SOURCE_STR
        SCH_CMD.Connection = SQL_CON

        DATA_table = New DataTable
        DATA_ADAPTER = New System.Data.OleDb.OleDbDataAdapter(SCH_CMD)
        DATA_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        DATA_table.Clear()
        DATA_ADAPTER.Fill(DATA_table)
        DataGridView.DataSource = DATA_table
    End Sub
    Private Sub CB고객담당자_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB고객담당자.SelectedIndexChanged
        ' Fills the contact's rank, phone, mobile, fax, mail and department boxes from the
        ' selected client and contact.
        LOAD_고객담당전화번호(CB거래처.Text, CB고객담당자.Text, TB직급.Text, TBTEL.Text, TBHP.Text, TBFAX.Text, TB메일.Text, TB고객부서.Text, False)
    End Sub
    ''' <summary>
    ''' Also handles CellEnter, so moving through rows with the keyboard loads each row into the
    ''' edit controls, just as a click does.
    ''' </summary>
    Private Sub DataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellClick, DataGridView.CellEnter, DataGridView.CellContentClick
        Dim SOURCE_STR As String
        SOURCE_STR = SELECT_STR & " FROM " & TABLE_SALE_BIDDING_T & " "

        TB_등록번호.Visible = True

        ' Each call pairs an edit control with the grid column of the same name from SELECT_STR
        ' for the current row.
        Call Grid_Data(TB_등록번호.Text, DataGridView, "등록번호", -1)
        Call Grid_Data(TB날짜, DataGridView, "날짜", -1)
        Call Grid_Data(TB시간, DataGridView, "시간", -1)
        Call Grid_Data(CB담당자.Text, DataGridView, "담당자", -1)
        Call Grid_Data(CB거래처.Text, DataGridView, "거래처", -1)
        Call Grid_Data(CB고객담당자.Text, DataGridView, "거래처담당자", -1)
        Call Grid_Data(TB업무내용.Text, DataGridView, "업무내용", -1)
        Call Grid_Data(TB업무구분.Text, DataGridView, "업무구분", -1)
        Call Grid_Data(CB거래처.Text, DataGridView, "거래처", -1)
        Call Grid_Data(TB완료일.Text, DataGridView, "완료일", -1)

        Call Grid_Data(TB등록일.Text, DataGridView, "등록일", -1)
        Call Grid_Data(TB_현장명.Text, DataGridView, "현장명", -1)
        Call Grid_Data(TB_현장담당자.Text, DataGridView, "현장담당자", -1)
        Call Grid_Data(TB_현장HP.Text, DataGridView, "현장HP", -1)
        Call Grid_Data(TB_현장TEL.Text, DataGridView, "현장TEL", -1)
        Call Grid_Data(TB_현장FAX.Text, DataGridView, "현장FAX", -1)
        Call Grid_Data(TB_현장EMAIL.Text, DataGridView, "현장EMAIL", -1)
        Call Grid_Data(TB_필요서류.Text, DataGridView, "필요서류", -1)
        Call Grid_Data(TB_입찰결과.Text, DataGridView, "입찰결과", -1)

        ' Refreshes the contact details for the loaded client and contact, but passes an empty
        ' string where the selection handler passes the rank box.
        LOAD_고객담당전화번호(CB거래처.Text, CB고객담당자.Text, "", TBTEL.Text, TBHP.Text, TBFAX.Text, TB메일.Text, TB고객부서.Text, False)
    End Sub
    Private Sub BT신규등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT신규등록.Click
        ' A client and a staff member are required before anything is inserted.
        If CB거래처.Text = "" Or CB담당자.Text = "" Then
            MsgBox("자료를 입력하신후 등록하세요")
            Exit Sub
        End If

        ' A number in the box means a record is loaded. Registering creates a second record under
        ' a new number instead of changing that one, so the user is asked first.
        If Not TB_등록번호.Text = "" Then
            If MsgBox("신규로 등록하시겠습니까?", vbYesNo) = vbNo Then Exit Sub
        End If

        일정_추가등록()
        CHANGE_DATA = True
        USER_LOGIN_HST("입찰및현설 일정관리", "신규등록")
    End Sub
    ''' <summary>
    ''' Stamps today as the registration date, then writes every edit control into the row whose
    ''' number is in TB_등록번호. Afterwards UPDATE_GRID() copies the same values into the current grid
    ''' row without rereading the table. Any error jumps to the handler, which shows its number and
    ''' text.
    ''' </summary>
    Public Sub 일정_수정등록()
        On Error GoTo ERROR_PROC

        TB등록일.Text = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")

        Dim SCH_STR As String
        SCH_STR = "UPDATE  " & TABLE_SALE_BIDDING_T & " SET  "
        SCH_STR = SCH_STR & " [날짜] = ?  "
        SCH_STR = SCH_STR & ", [시간] = ?  "
        SCH_STR = SCH_STR & ", [담당자] = ?  "
        SCH_STR = SCH_STR & ", [거래처] = ?  "
        SCH_STR = SCH_STR & ", [거래처담당자] = ?  "
        SCH_STR = SCH_STR & ", [업무구분] = ?  "
        SCH_STR = SCH_STR & ", [업무내용] = ?  "
        SCH_STR = SCH_STR & ", [완료일] = ?  "
        SCH_STR = SCH_STR & ", [현장명] = ?  "
        SCH_STR = SCH_STR & ", [현장담당자] = ?  "
        SCH_STR = SCH_STR & ", [현장HP] = ?  "
        SCH_STR = SCH_STR & ", [현장TEL] = ?  "
        SCH_STR = SCH_STR & ", [현장FAX] = ?  "
        SCH_STR = SCH_STR & ", [현장EMAIL] = ?  "
        SCH_STR = SCH_STR & ", [필요서류] = ?  "
        SCH_STR = SCH_STR & ", [입찰결과] = ?  "

        SCH_STR = SCH_STR & ", [등록일] = ?  "
        SCH_STR = SCH_STR & " where [등록번호] = ?  "

        ' The parameters are added in the same order as the SET list, with the number last for the
        ' WHERE clause.
        Dim xCMD As New OleDb.OleDbCommand(SCH_STR, SQL_CON)
        xCMD.Parameters.AddWithValue("@날짜", TB날짜.Text)
        xCMD.Parameters.AddWithValue("@시간", TB시간.Text)
        xCMD.Parameters.AddWithValue("@담당자", CB담당자.Text)
        xCMD.Parameters.AddWithValue("@거래처", CB거래처.Text)
        xCMD.Parameters.AddWithValue("@거래처담당자", CB고객담당자.Text)
        xCMD.Parameters.AddWithValue("@업무구분", TB업무구분.Text)
        xCMD.Parameters.AddWithValue("@업무내용", TB업무내용.Text)
        xCMD.Parameters.AddWithValue("@완료일", TB완료일.Text)
        xCMD.Parameters.AddWithValue("@현장명", TB_현장명.Text)
        xCMD.Parameters.AddWithValue("@현장담당자", TB_현장담당자.Text)
        xCMD.Parameters.AddWithValue("@현장HP", TB_현장HP.Text)
        xCMD.Parameters.AddWithValue("@현장TEL", TB_현장TEL.Text)
        xCMD.Parameters.AddWithValue("@현장FAX", TB_현장FAX.Text)
        xCMD.Parameters.AddWithValue("@현장EMAIL", TB_현장EMAIL.Text)
        xCMD.Parameters.AddWithValue("@필요서류", TB_필요서류.Text)
        xCMD.Parameters.AddWithValue("@입찰결과", TB_입찰결과.Text)
        xCMD.Parameters.AddWithValue("@등록일", TB등록일.Text)
        xCMD.Parameters.AddWithValue("@등록번호", TB_등록번호.Text)

        xCMD.ExecuteNonQuery()

        MsgBox("정상등록되었습니다.")

        Call UPDATE_GRID()
        Exit Sub
ERROR_PROC:
        If Not Err.Number = 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
    End Sub
    ''' <summary>
    ''' Numbers are the current year and month followed by a sequence. The function reads the
    ''' highest number that sorts above the current year-month prefix and adds 1, so YYYYMM017 gives
    ''' YYYYMM018. With no such row it starts at YYYYMM001. The result is also written to TB_등록번호,
    ''' so the screen shows the new number.
    ''' </summary>
    Public Function GET_등록번호() As String
        Dim xCMD As System.Data.OleDb.OleDbCommand
        Dim xRD As System.Data.OleDb.OleDbDataReader
        Dim SCH_DATA As String
        Dim SCH_STR As String

        SCH_STR = "SELECT [등록번호] FROM " & TABLE_SALE_BIDDING_T & " WHERE [등록번호] > '" & Format(Now.Year, "0000") & Format(Now.Month, "00") & "' order by [등록번호] desc"
        xCMD = New System.Data.OleDb.OleDbCommand(SCH_STR, SQL_CON)
        xRD = xCMD.ExecuteReader

        If xRD.Read Then
            SCH_DATA = xRD("등록번호")
            TB_등록번호.Text = Val(SCH_DATA) + 1
        Else
            TB_등록번호.Text = Format(Now.Year, "0000") & Format(Now.Month, "00") & "001"
        End If
        ' The reader is closed before the caller runs its own command on the same SQL_CON.
        xRD.Close()

        GET_등록번호 = TB_등록번호.Text
    End Function
    ''' <summary>
    ''' Inserts the current edit-control values under a fresh number from GET_등록번호. A copy works the
    ''' same way: it reinserts whatever record is currently loaded.
    ''' </summary>
    Public Sub 일정_추가등록(Optional ByVal 복사생성 As Boolean = False)
        On Error GoTo ERROR_PROC

        TB등록일.Text = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")

        Dim SCH_STR As String
        SCH_STR = "INSERT INTO " & TABLE_SALE_BIDDING_T & " ( [등록번호], [날짜],[시간],[담당자],[거래처],[거래처담당자],[업무구분],[업무내용],[완료일],현장명, 현장담당자, 현장HP, 현장TEL, 현장FAX, 현장EMAIL, 필요서류, 입찰결과, [등록일] ) Values  ("
        SCH_STR = SCH_STR & " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?) "

        Dim xCMD As New OleDb.OleDbCommand(SCH_STR, SQL_CON)
        ' Evaluated while the parameters are being built, before ExecuteNonQuery, so the number
        ' query finishes first.
        xCMD.Parameters.AddWithValue("@등록번호", GET_등록번호())
        xCMD.Parameters.AddWithValue("@날짜", TB날짜.Text)
        xCMD.Parameters.AddWithValue("@시간", TB시간.Text)
        xCMD.Parameters.AddWithValue("@담당자", CB담당자.Text)
        xCMD.Parameters.AddWithValue("@거래처", CB거래처.Text)
        xCMD.Parameters.AddWithValue("@거래처담당자", CB고객담당자.Text)
        xCMD.Parameters.AddWithValue("@업무구분", TB업무구분.Text)
        xCMD.Parameters.AddWithValue("@업무내용", TB업무내용.Text)
        xCMD.Parameters.AddWithValue("@완료일", TB완료일.Text)
        xCMD.Parameters.AddWithValue("@현장명", TB_현장명.Text)
        xCMD.Parameters.AddWithValue("@현장담당자", TB_현장담당자.Text)
        xCMD.Parameters.AddWithValue("@현장HP", TB_현장HP.Text)
        xCMD.Parameters.AddWithValue("@현장TEL", TB_현장TEL.Text)
        xCMD.Parameters.AddWithValue("@현장FAX", TB_현장FAX.Text)
        xCMD.Parameters.AddWithValue("@현장EMAIL", TB_현장EMAIL.Text)
        xCMD.Parameters.AddWithValue("@필요서류", TB_필요서류.Text)
        xCMD.Parameters.AddWithValue("@입찰결과", TB_입찰결과.Text)
        xCMD.Parameters.AddWithValue("@등록일", TB등록일.Text)

        xCMD.ExecuteNonQuery()

        MsgBox("정상등록되었습니다.")
        ' A nonzero argument makes UPDATE_GRID reread the whole table, so the new row appears.
        Call UPDATE_GRID(-1)
        Exit Sub
ERROR_PROC:
        If Not Err.Number = 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
    End Sub
    ''' <summary>
    ''' With NO = 0, it writes the edit controls into the current grid row. Any other value reloads
    ''' the full table newest first and returns. Errors, such as having no current row, go to the
    ''' message handler.
    ''' </summary>
    Public Sub UPDATE_GRID(Optional ByVal NO As Integer = 0)
        On Error GoTo ERROR_PROC
        Dim SOURCE_STR As String
        Dim DATA_ADAPTER As System.Data.Common.DbDataAdapter

        If NO = 0 Then
            NO = DataGridView.CurrentRow.Index
        Else
            SOURCE_STR = SELECT_STR & " FROM " & TABLE_SALE_BIDDING_T & " order by [등록번호] desc"

            DATA_table = New DataTable
            DATA_ADAPTER = New System.Data.OleDb.OleDbDataAdapter(SOURCE_STR, SQL_CON)
            DATA_table.Locale = System.Globalization.CultureInfo.InvariantCulture
            DATA_table.Clear()
            DATA_ADAPTER.Fill(DATA_table)
            DataGridView.DataSource = DATA_table
            Exit Sub
        End If

        ' The registration number is not written back, because an update never changes it.
        Call Grid_Set_Data(TB날짜, DataGridView, "날짜", -1)
        Call Grid_Set_Data(TB시간, DataGridView, "시간", -1)
        Call Grid_Set_Data(CB담당자.Text, DataGridView, "담당자", -1)
        Call Grid_Set_Data(CB거래처.Text, DataGridView, "거래처", -1)
        Call Grid_Set_Data(CB고객담당자.Text, DataGridView, "거래처담당자", -1)
        Call Grid_Set_Data(TB업무구분.Text, DataGridView, "업무구분", -1)
        Call Grid_Set_Data(TB업무내용.Text, DataGridView, "업무내용", -1)
        Call Grid_Set_Data(CB거래처.Text, DataGridView, "거래처", -1)
        Call Grid_Set_Data(TB완료일.Text, DataGridView, "완료일", -1)

        Call Grid_Set_Data(TB등록일.Text, DataGridView, "등록일", -1)
        Call Grid_Set_Data(TB_현장명.Text, DataGridView, "현장명", -1)
        Call Grid_Set_Data(TB_현장담당자.Text, DataGridView, "현장담당자", -1)
        Call Grid_Set_Data(TB_현장HP.Text, DataGridView, "현장HP", -1)
        Call Grid_Set_Data(TB_현장TEL.Text, DataGridView, "현장TEL", -1)
        Call Grid_Set_Data(TB_현장FAX.Text, DataGridView, "현장FAX", -1)
        Call Grid_Set_Data(TB_현장EMAIL.Text, DataGridView, "현장EMAIL", -1)
        Call Grid_Set_Data(TB_필요서류.Text, DataGridView, "필요서류", -1)
        Call Grid_Set_Data(TB_입찰결과.Text, DataGridView, "입찰결과", -1)
        Exit Sub
ERROR_PROC:
        If Not Err.Number = 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
    End Sub
    ''' <summary>
    ''' Clears the edit controls and puts the placeholder labels back into the contact boxes. An
    ''' empty number box then makes update, copy and delete refuse to run.
    ''' </summary>
    Private Sub 화면정리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 화면정리.Click
        TB업무구분.SelectedIndex = 0
        TB_등록번호.Text = ""
        CB거래처.Text = ""
        TB날짜.Text = ""
        CB담당자.Text = ""
        CB고객담당자.Text = ""
        TBTEL.Text = ""
        TBHP.Text = ""
        TBFAX.Text = ""
        TB발주예정일 = ""
        TB완료일.Text = ""
        TB등록일.Text = ""
        TB업무구분.Text = ""
        TB업무내용.Text = ""

        TBTEL.Text = "TEL"
        TBFAX.Text = "FAX"
        TBHP.Text = "HP"
        TB메일.Text = "메일주소"
        TB고객부서.Text = "고객부서"

        TB_현장명.Text = "" : TB_현장담당자.Text = ""
        TB_현장HP.Text = "" : TB_현장TEL.Text = ""
        TB_현장FAX.Text = "" : TB_현장EMAIL.Text = ""
        TB_필요서류.Text = "" : TB_입찰결과.Text = ""

    End Sub

    ''' <summary>
    ''' An update needs a record loaded from the list, identified by its number.
    ''' </summary>
    Private Sub DB등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DB등록.Click
        If TB_등록번호.Text = "" Then
            MsgBox("일정리스트에서 선택하신후에 수정등록하세요?")
            Exit Sub
        End If

        If MsgBox("현재 일정을 수정등록 합니까?", vbYesNo) = vbNo Then Exit Sub

        Call 일정_수정등록()
        CHANGE_DATA = True
        USER_LOGIN_HST("입찰및현설 일정관리", "수정등록")

    End Sub

    ''' <summary>
    ''' Reinserts the loaded record's values under a new number, which GET_등록번호 also places in the
    ''' number box.
    ''' </summary>
    Private Sub 복사생성_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 복사생성.Click
        If TB_등록번호.Text = "" Then
            MsgBox("일정리스트에서 선택하신후에 복사생성하세요?")
            Exit Sub
        End If

        Call 일정_추가등록(True)
        CHANGE_DATA = True
        USER_LOGIN_HST("입찰및현설 일정관리", "복사생성")
    End Sub

    Private Sub BTN_DELETE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_DELETE.Click
        If TB_등록번호.Text = "" Then
            MsgBox("일정리스트에서 선택하신후에 수정등록하세요?")
            Exit Sub
        End If

        ' Chr(13) & Chr(10) splits the warning over two lines.
        If MsgBox("현재 일정을 삭제 합니까?" & Chr(13) & Chr(10) & "복구가 불가합니다!!!", vbYesNo) = vbNo Then Exit Sub

        On Error GoTo ERROR_PROC
        Dim xCMD As System.Data.OleDb.OleDbCommand
        Dim SCH_STR As String

        SCH_STR = "DELETE FROM " & TABLE_SALE_BIDDING_T & " WHERE [등록번호] = ?"
        xCMD = New System.Data.OleDb.OleDbCommand(SCH_STR, SQL_CON)
        xCMD.Parameters.AddWithValue("@등록번호", TB_등록번호.Text)
        ' The database delete runs first. The grid row is then removed from DATA_table locally
        ' rather than by reloading the table.
        xCMD.ExecuteNonQuery()
        MsgBox("삭제되었습니다.")
        ' Deleting through the bound DataRowView removes the row from DATA_table, and the grid
        ' follows it.
        CType(DataGridView.CurrentRow.DataBoundItem, DataRowView).Delete()
        DataGridView.DataSource = DATA_table

        USER_LOGIN_HST("입찰및현설 일정관리", "일정삭제")
        CHANGE_DATA = True
        Exit Sub
ERROR_PROC:
        If Not Err.Number = 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
    End Sub
    ''' <summary>
    ''' Enter acts as Tab in the single-line edit fields. A multiline text box keeps Enter for new
    ''' lines.
    ''' </summary>
    Private Sub TextBOX_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB시간.KeyUp, CB거래처.KeyUp, CB담당자.KeyUp, CB고객담당자.KeyUp, TB완료일.KeyUp
        If e.KeyCode = Keys.Enter Then
            If TypeOf Me.ActiveControl Is TextBox Then
                If DirectCast(Me.ActiveControl, TextBox).Multiline = True Then Exit Sub
            End If
            SendKeys.Send("{Tab}")
            e.Handled = True
        End If   '엔터키 입력 //Tab 키 입력 처리  
    End Sub
    Private Sub CB담당자_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB담당자.SelectedIndexChanged
        TB영업직급.Text = Load영업직급(CB담당자.Text)
    End Sub
    ''' <summary>
    ''' The tooltip is set only for non-empty text. Clearing the box leaves the previous tooltip in
    ''' place.
    ''' </summary>
    Private Sub TB메일_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB메일.TextChanged, TBFAX.TextChanged, TB고객부서.TextChanged, TBHP.TextChanged, TB직급.TextChanged, TBTEL.TextChanged
        Dim 정보 As Control = CType(sender, Control)
        If Not 정보.Text = "" Then
            ToolTip1.SetToolTip(정보, "클릭하시면 Copy됩니다" & Chr(13) & Chr(10) & 정보.Text)
        End If
    End Sub
    ''' <summary>
    ''' Clicking a contact box copies its text to the clipboard, including the placeholder labels.
    ''' </summary>
    Private Sub TBTEL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBTEL.Click, TBFAX.Click, TB고객부서.Click, TBHP.Click, TB메일.Click
        Dim 정보 As Control = CType(sender, Control)
        If Not 정보.Text = "" Then
            Clipboard.SetText(정보.Text)   ' copy로 복사
        End If
    End Sub

End Class
