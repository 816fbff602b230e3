' Keeps a table of QA test records behind one form. A grid shows rows from TABLE_QA_TEST_DATA_T,
' and the edit boxes TEST_NO, CONT_NO, CUSTOMER, TDATE and REMARK carry the record being added,
' changed or deleted. Searches and Data_DISP refill the shared Master_table and rebind the grid,
' and DISP_T then hands each edit box and its column name to Grid_Data. Inserts, updates and
' deletes run positional-parameter OleDb commands on the shared SQL_CON, log the action through
' USER_LOGIN_HST and reload the grid through Data_DISP.
Imports System.Data.OleDb
Public Class frm_QA_Test_Data_Manager
    ''' <summary>
    ''' One table is reused by every load and search, so each refill clears it before filling it.
    ''' </summary>
    Dim Master_table As New DataTable
    Dim d_table As New DataTable
    Dim ds As New DataSet
    Dim commandbuilder As Data.Common.DbCommandBuilder
    Dim SQL As String
    Dim IDX As Integer
    Dim 보증번호 As String
    Dim 주문서번호 As String
    Dim 거래처 As String
    Dim 현장명 As String
    Dim 보증종류 As String
    Dim 증권번호 As String
    Dim 발행일 As String
    Dim 계약금액 As String
    Dim 요율 As String
    Dim 보험료 As String
    Dim 시작일 As String
    Dim 종료일 As String
    Dim 비고 As String
    Public My_UPLOAD_FILE As _DORRERIX_FAN_DESIGN.MyUPLOAD_FILE_OCX
    Private Sub frm_QA_Test_Data_Manager_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        '*********************** 화일 업로드 
        If My_UPLOAD_FILE Is Nothing Then
            ' The Nothing check keeps a single upload control even if Load runs again, and the
            ' control is bound to the "TEST_DATA" key and the TEST_NO box.
            My_UPLOAD_FILE = New _DORRERIX_FAN_DESIGN.MyUPLOAD_FILE_OCX(UploadPannel, "TEST_DATA", TEST_NO, Nothing, "")
        End If

        LOAD_거래처(Cb_CUST_검색, False)

        ' The grid is empty when the form opens, so these buttons stay off until a search or a
        ' save fills it.
        BT_UPDATE.Enabled = False
        BTN_DELETE.Enabled = False
        TOEXCELL.Enabled = False
    End Sub

    Private Sub Data_DISP()
        ' No Exit Sub comes before ERR_I, so a successful run falls into the handler with
        ' Err.Number 0 and shows no message.
        On Error GoTo ERR_I
        SQL = "SELECT *  FROM  " & TABLE_QA_TEST_DATA_T & " order by 1 DESC"
        Dim adapter As Data.Common.DbDataAdapter
        adapter = New Data.OleDb.OleDbDataAdapter(SQL, SQL_CON)
        commandbuilder = New OleDbCommandBuilder(CType(adapter, OleDbDataAdapter))
        '커맨드빌더는 데이터 업데이트시 사용
        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        ' Without Clear, Fill would add the new rows to the ones already loaded.
        Master_table.Clear()
        adapter.Fill(Master_table) '어댑터와 그리드를 매핑
        DataGridView.DataSource = Master_table

        ' Update, delete and Excel export are allowed only while the grid shows at least one row.
        If DataGridView.RowCount > 0 Then
            BT_UPDATE.Enabled = True
            BTN_DELETE.Enabled = True
            TOEXCELL.Enabled = True
        Else
            BT_UPDATE.Enabled = False
            BTN_DELETE.Enabled = False
            TOEXCELL.Enabled = False
        End If
        DISP_T()
ERR_I:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub btADD_Click(sender As System.Object, e As System.EventArgs) Handles btADD.Click
        DATA_SAVE(True)
    End Sub

    Sub SET_NEW_TEST_NO()
        Dim Data_READ As System.Data.OleDb.OleDbDataReader
        Dim Command As System.Data.OleDb.OleDbCommand
        Dim ON_QUERY As String

        ' TEST_NO is compared as text against the year-month prefix, for example "YYYYMM". Any key
        ' starting with that prefix and longer than it sorts after it, so the first row read is
        ' the highest number for the current month.
        ON_QUERY = "SELECT TEST_NO FROM " & TABLE_QA_TEST_DATA_T & " WHERE TEST_NO > '" & Format(Now.Year, "0000") & Format(Now.Month, "00") & "' order by TEST_NO desc"
        Command = New Data.OleDb.OleDbCommand(ON_QUERY, SQL_CON)
        Data_READ = Command.ExecuteReader


        If Data_READ.Read Then
            ON_QUERY = Data_READ.Item("TEST_NO")
            ' Val reads the whole digit string as a number, so a top key of prefix & "007" becomes
            ' prefix & "008". The year digits lead, so no leading zero is lost.
            TEST_NO.Text = Val(ON_QUERY) + 1
        Else
            ' When no key exists for this month yet, numbering starts at 001 after the prefix.
            TEST_NO.Text = Format(Now.Year, "0000") & Format(Now.Month, "00") & "001"
        End If
        ' The reader is closed here so the connection is free for the INSERT that DATA_SAVE runs
        ' next.
        Data_READ.Close()

    End Sub

    Sub DATA_SAVE(ByVal INSERT_BOOL As Boolean)
        On Error GoTo ERR_I
        '자료 저장 MODE ALL TEXT save MODE
        If DataGridView.RowCount > 0 Then
            ' This runs before the confirmation prompt, so it happens even when the user then
            ' answers No.
            Grid_Data(DataGridView, TEST_NO.Text, "TEST_NO", -1)
        End If
        Dim ON_QUERY As String = ""
        Dim Command As System.Data.OleDb.OleDbCommand

        If INSERT_BOOL Then
            If MsgBox("추가등록 하시겠습니까?", MsgBoxStyle.YesNo, "추가등록") = MsgBoxResult.No Then Exit Sub

            ' The new number is drawn only after the user confirms, and it is written into TEST_NO
            ' before the parameters below read that box.
            SET_NEW_TEST_NO()
            ON_QUERY = "INSERT INTO " & TABLE_QA_TEST_DATA_T & " (TEST_NO, CONT_NO, CUSTOMER, TDATE, REMARK) VALUES (?, ?, ?, ?, ?)"

            Mod_Fan_Design_DbRead.USER_LOGIN_HST("테스트성적서등록관리", "신규등록")
        Else
            If MsgBox("수정등록 하시겠습니까?", MsgBoxStyle.YesNo, "수정등록") = MsgBoxResult.No Then Exit Sub
            Mod_Fan_Design_DbRead.USER_LOGIN_HST("테스트성적서등록관리", "수정등록")
            ON_QUERY = "UPDATE " & TABLE_QA_TEST_DATA_T & " SET TEST_NO = ?, CONT_NO = ?, CUSTOMER = ?, TDATE = ?, REMARK = ? WHERE TEST_NO = ?"

        End If

        ' OleDb binds "?" placeholders by position, so the AddWithValue calls must follow the
        ' column order in the SQL text.
        Command = New Data.OleDb.OleDbCommand(ON_QUERY, SQL_CON)
        Command.Parameters.AddWithValue("?", TEST_NO.Text)
        Command.Parameters.AddWithValue("?", CONT_NO.Text)
        Command.Parameters.AddWithValue("?", CUSTOMER.Text)
        Command.Parameters.AddWithValue("?", TDATE.Text)
        Command.Parameters.AddWithValue("?", REMARK.Text)
        If Not INSERT_BOOL Then
            ' This sixth value fills the WHERE clause of the UPDATE, so the row that gets changed
            ' is the one whose key matches the number in the TEST_NO box.
            Command.Parameters.AddWithValue("?", TEST_NO.Text)
        End If
        Command.ExecuteNonQuery()
        Data_DISP()
        MsgBox("정상등록되었습니다.")
        ' This leaves before the error handler so that the success message is the last thing the
        ' user sees.
        Exit Sub

ERR_I:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub AMCA_MASTER_T_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGridView.KeyUp
        DISP_T()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles BT_UPDATE.Click
        DATA_SAVE(False)
    End Sub

    Sub DISP_T()
        On Error GoTo ERR_I
        ' Clicks or key presses on an empty grid, or with no current row, do nothing.
        If DataGridView.RowCount <= 0 Or DataGridView.CurrentRow Is Nothing Then
            Exit Sub
        End If

        Grid_Data(DataGridView, TEST_NO.Text, "TEST_NO", -1)
        Grid_Data(DataGridView, CONT_NO.Text, "CONT_NO", -1)
        Grid_Data(DataGridView, CUSTOMER.Text, "CUSTOMER", -1)
        Grid_Data(DataGridView, TDATE.Text, "TDATE", -1)
        Grid_Data(DataGridView, REMARK.Text, "REMARK", -1)

ERR_I:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub AMCA_MASTER_T_Click(sender As System.Object, e As System.EventArgs) Handles DataGridView.Click
        DISP_T()
    End Sub

    Private Sub BTN_DELETE_Click(sender As System.Object, e As System.EventArgs) Handles BTN_DELETE.Click
        On Error GoTo ERR_I
        If DataGridView.RowCount <= 0 Then
            Exit Sub
        End If
        If MsgBox("선택한 자료를 삭제하시겠습니까?", MsgBoxStyle.YesNo, "삭제") = MsgBoxResult.No Then Exit Sub

        Dim Command As System.Data.OleDb.OleDbCommand
        '       현재 PAGE에서 자료를 삭제
        Grid_Data(DataGridView, TEST_NO.Text, "TEST_NO", -1)

        ' The row is chosen only by the TEST_NO value from the box, which Grid_Data has just been
        ' given together with the grid.
        SQL = " DELETE FROM " & TABLE_QA_TEST_DATA_T & " WHERE TEST_NO = ?"
        Command = New Data.OleDb.OleDbCommand(SQL, SQL_CON)
        Command.Parameters.AddWithValue("?", TEST_NO.Text)
        Command.ExecuteNonQuery()
        USER_LOGIN_HST("테스트성적서등록관리", "삭제")
        Data_DISP()

ERR_I:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "BTN_DELETE_Click")
        End If
    End Sub

    Private Sub TOEXCELL_Click(sender As System.Object, e As System.EventArgs) Handles TOEXCELL.Click
        ' The export uses the grid as it is shown now, which means the result of the last search
        ' or reload.
        ModExcell.TOEXCELL_GRID(DataGridView)
        USER_LOGIN_HST("테스트성적서등록관리", "엑셀출력")
    End Sub

    Private Sub bt검색_Click(sender As System.Object, e As System.EventArgs) Handles bt검색.Click
        Dim adapter As Data.Common.DbDataAdapter
        Dim CNT As Integer = 0
        Dim AND_OR As String
        Dim SEL_OP As String = ""
        Dim SEL_PARAMS As New List(Of String)

        ' The checkbox decides whether the filled search boxes must all match or whether any one
        ' match is enough.
        If cbAND검색.Checked = True Then
            AND_OR = " and "
        Else
            AND_OR = " or "
        End If

        If Not Cb_CUST_검색.Text = "" Then
            SEL_OP = "CUSTOMER like ? "
            SEL_PARAMS.Add("%" & Cb_CUST_검색.Text & "%")
            CNT += 1
        End If

        If Not TB_CONT_검색.Text = "" Then
            ' The joiner goes in only between terms. With customer "A" and date "05" filled and
            ' AND chosen, the result is "CUSTOMER like ? and TDATE like ?".
            If CNT > 0 Then SEL_OP = SEL_OP & AND_OR
            SEL_OP = SEL_OP & "CONT_NO like ? "
            SEL_PARAMS.Add("%" & TB_CONT_검색.Text & "%")
            CNT += 1
        End If

        If Not TB_TDATE_검색.Text = "" Then
            If CNT > 0 Then SEL_OP = SEL_OP & AND_OR
            SEL_OP = SEL_OP & "TDATE like ? "
            SEL_PARAMS.Add("%" & TB_TDATE_검색.Text & "%")
            CNT += 1
        End If

        SQL = "SELECT *  FROM  " & TABLE_QA_TEST_DATA_T & " "
        If Not SEL_OP = "" Then
            ' When every search box is empty, no WHERE clause is added and all rows are loaded.
            SQL = SQL & vbCrLf & " Where " & SEL_OP
        End If
        ' ORDER BY 1 sorts on the first column of the table, newest first.
        SQL = SQL & vbCrLf & " order by 1 DESC"

        adapter = New Data.OleDb.OleDbDataAdapter(SQL, SQL_CON)
        ' The values are added in the same order the placeholders were appended, such as "%A%" and
        ' then "%05%", so each one binds to its own LIKE.
        For Each SEL_PARAM As String In SEL_PARAMS
            CType(adapter, OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", SEL_PARAM)
        Next
        commandbuilder = New OleDbCommandBuilder(CType(adapter, OleDbDataAdapter))
        '커맨드빌더는 데이터 업데이트시 사용
        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        Master_table.Clear()
        adapter.Fill(Master_table) '어댑터와 그리드를 매핑
        DataGridView.DataSource = Master_table
        ' DISP_T runs before the buttons are set, and its own guard skips the work when the search
        ' returns no rows.
        DISP_T()

        If DataGridView.RowCount > 0 Then
            BT_UPDATE.Enabled = True
            BTN_DELETE.Enabled = True
            TOEXCELL.Enabled = True
        Else
            BT_UPDATE.Enabled = False
            BTN_DELETE.Enabled = False
            TOEXCELL.Enabled = False
        End If
    End Sub
End Class
