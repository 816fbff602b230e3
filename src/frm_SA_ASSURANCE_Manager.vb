' Keeps the rows of TABLE_SALE_ASSURANCE_T in a grid and a set of matching text boxes. Rows are
' loaded, in full or by search, into Master_table, which is bound to the _보증증권_T grid. Selecting a
' row passes each text box and its column name to Grid_Data. Add and update build INSERT or UPDATE
' statements from the text boxes, and add first generates a new 보증번호. Delete removes the row whose
' 보증번호 is in TB_보증번호. After each insert, update or delete the grid is reloaded without a filter,
' and USER_LOGIN_HST logs the action.
Imports System.Data.OleDb
Imports System.Data.Common

Public Class frm_SA_ASSURANCE_Manager

    ''' <summary>
    ''' Shared by the full reload and the search; it is cleared and refilled in place, so the grid
    ''' stays bound to the same DataTable object.
    ''' </summary>
    Dim Master_table As New DataTable
    Dim d_table As New DataTable
    Dim ds As New DataSet
    Dim commandbuilder As DbCommandBuilder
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
    Public My_UPLOAD_FILE As MyUPLOAD_FILE_OCX



    ''' <summary>
    ''' The upload control is built only once, tied to TB_보증번호 so attachments follow the current
    ''' key; this handler itself does not fill the grid.
    ''' </summary>
    Private Sub frm_AncaOrgData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


        If My_UPLOAD_FILE Is Nothing Then
            My_UPLOAD_FILE = New MyUPLOAD_FILE_OCX(UploadPannel, "SALE_ASSURANCE", TB_보증번호, Nothing, "")
        End If
        LOAD_거래처(Cb발주처_검색, False)

    End Sub
    Private Sub _보증증권_T_DISP()
        Dim da As DbDataAdapter
        On Error GoTo L0
        ' ORDER BY 1 sorts by the first column of the table, newest keys first when that column is
        ' the key.
        SQL = "SELECT *  FROM  " & TABLE_SALE_ASSURANCE_T & " order by 1 DESC"
        da = New OleDbDataAdapter(SQL, SQL_CON())
        commandbuilder = New OleDbCommandBuilder(da)
        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        ' Clearing before Fill stops a reload from appending duplicate rows to what was shown
        ' before.
        Master_table.Clear()
        da.Fill(Master_table)
        _보증증권_T.DataSource = Master_table

        ' Refreshes the text boxes from whatever row the grid now marks as current.
        DISP_T()
        Exit Sub
L0:
        ' Any failure in the query or fill lands here and only shows the error number and text;
        ' the grid keeps its previous contents.
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub


    Private Sub btADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btADD.Click
        DATA_SAVE(True)
    End Sub

    ''' <summary>
    ''' Keys are the text YYYYMM followed by a three-digit counter. The query takes the highest key
    ''' that sorts after the current YYYYMM prefix, converts it with Val and adds one, so
    ''' 'YYYYMM007' becomes YYYYMM008. With no such key the counter starts at 001. The key is a
    ''' string compared as text, so a key from a later month would also match and be incremented.
    ''' </summary>
    Public Sub SET_NEW_보증번호()
        Dim dr As OleDbDataReader
        Dim cmd As OleDbCommand
        Dim SQL As String
        SQL = "SELECT [보증번호] FROM " & TABLE_SALE_ASSURANCE_T _
                & " WHERE [보증번호] > '" & Format(Now.Year, "0000") & Format(Now.Month, "00") & "'" _
                & " order by [보증번호] desc"
        cmd = New OleDbCommand(SQL, SQL_CON)
        dr = cmd.ExecuteReader()


        If dr.Read Then
            SQL = dr("보증번호")
            TB_보증번호.Text = Val(SQL) + 1
        Else
            TB_보증번호.Text = Format(Now.Year, "0000") & Format(Now.Month, "00") & "001"
        End If
        ' This has no error handler of its own; a failure goes to the handler of the caller,
        ' DATA_SAVE.
        dr.Close()
    End Sub


    Public Sub DATA_SAVE(ByVal INSERT_BOOL As Boolean)
        Dim CMD As OleDbCommand
        On Error GoTo L0

        ' Runs before either branch, so on update TB_보증번호 is taken from the current grid row just
        ' before it is used as the WHERE key.
        Call Grid_Data(_보증증권_T, TB_보증번호.Text, "보증번호", -1)

        If INSERT_BOOL Then
            ' Answering No leaves before any number is generated or SQL is run.
            If MsgBox("추가등록 하시겠습니까?", MsgBoxStyle.YesNo, "추가등록") = MsgBoxResult.No Then Exit Sub
            ' Must run before the INSERT text is built, because that text reads TB_보증번호 after this
            ' overwrites it.
            SET_NEW_보증번호()
            SQL = "INSERT INTO " & TABLE_SALE_ASSURANCE_T & " (  "
            SQL = SQL & " [보증번호], [주문서번호], [거래처], [현장명], [보증종류], [증권번호], [발행일], [계약금액], [요율], [보험료], [시작일], [종료일], [비고] "
            SQL = SQL & " ) VALUES ( "
            ' Every value, numeric or date included, is written as a quoted string; doubling
            ' single quotes keeps text from ending the literal early.
            SQL = SQL & " '" & TB_보증번호.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_주문서번호.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_거래처.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_현장명.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_보증종류.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_증권번호.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_발행일.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_계약금액.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_요율.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_보험료.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_시작일.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_종료일.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_비고.Text.Replace("'", "''") & "' "
            SQL = SQL & "  )"

            Call USER_LOGIN_HST("보증증권관리", "신규등록")
        Else
            If MsgBox("수정등록 하시겠습니까?", MsgBoxStyle.YesNo, "수정등록") = MsgBoxResult.No Then Exit Sub
            Call USER_LOGIN_HST("보증증권관리", "수정등록")
            ' The SET and WHERE clauses both use TB_보증번호, so an update rewrites the other columns
            ' but cannot change the key itself.
            SQL = " UPDATE " & TABLE_SALE_ASSURANCE_T & " SET "

            SQL = SQL & " [보증번호]     = '" & TB_보증번호.Text.Replace("'", "''") & "',"
            SQL = SQL & " [주문서번호]          = '" & TB_주문서번호.Text.Replace("'", "''") & "',"
            SQL = SQL & " [거래처]         = '" & TB_거래처.Text.Replace("'", "''") & "',"
            SQL = SQL & " [현장명]         = '" & TB_현장명.Text.Replace("'", "''") & "',"
            SQL = SQL & " [보증종류]         = '" & TB_보증종류.Text.Replace("'", "''") & "',"
            SQL = SQL & " [증권번호]             = '" & TB_증권번호.Text.Replace("'", "''") & "',"
            SQL = SQL & " [발행일]             = '" & TB_발행일.Text.Replace("'", "''") & "',"
            SQL = SQL & " [계약금액]       = '" & TB_계약금액.Text.Replace("'", "''") & "',"
            SQL = SQL & " [요율]     = '" & TB_요율.Text.Replace("'", "''") & "',"
            SQL = SQL & " [보험료] = '" & TB_보험료.Text.Replace("'", "''") & "',"
            SQL = SQL & " [시작일]              = '" & TB_시작일.Text.Replace("'", "''") & "',"
            SQL = SQL & " [종료일]    = '" & TB_종료일.Text.Replace("'", "''") & "',"
            SQL = SQL & " [비고]             = '" & TB_비고.Text.Replace("'", "''") & "' "
            SQL = SQL & " WHERE 보증번호 = '" & TB_보증번호.Text.Replace("'", "''") & "'"
        End If


        CMD = New OleDbCommand(SQL, SQL_CON())
        CMD.ExecuteNonQuery()
        ' Reloads the whole table, dropping any search filter that was applied.
        _보증증권_T_DISP()
        MsgBox("정상등록되었습니다.")
        Exit Sub

L0:
        ' Any failed step, including key generation and the command itself, skips the reload and
        ' the success message.
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Arrow-key moves in the grid refresh the text boxes just as clicks do.
    ''' </summary>
    Private Sub AMCA_MASTER_T_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _보증증권_T.KeyUp
        DISP_T()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_UPDATE.Click
        DATA_SAVE(False)
    End Sub


    Public Sub DISP_T()
        On Error GoTo L0
        ' Stops on an empty grid or when no row is current. Or evaluates both sides, which is
        ' harmless here.
        If _보증증권_T.RowCount <= 0 Or (_보증증권_T.CurrentRow Is Nothing) Then Exit Sub
        Call Grid_Data(_보증증권_T, TB_보증번호.Text, "보증번호", -1)
        Call Grid_Data(_보증증권_T, TB_주문서번호.Text, "주문서번호", -1)
        Call Grid_Data(_보증증권_T, TB_거래처.Text, "거래처", -1)
        Call Grid_Data(_보증증권_T, TB_현장명.Text, "현장명", -1)
        Call Grid_Data(_보증증권_T, TB_보증종류.Text, "보증종류", -1)
        Call Grid_Data(_보증증권_T, TB_증권번호.Text, "증권번호", -1)
        Call Grid_Data(_보증증권_T, TB_발행일.Text, "발행일", -1)
        Call Grid_Data(_보증증권_T, TB_계약금액.Text, "계약금액", -1)
        Call Grid_Data(_보증증권_T, TB_요율.Text, "요율", -1)
        Call Grid_Data(_보증증권_T, TB_보험료.Text, "보험료", -1)
        Call Grid_Data(_보증증권_T, TB_시작일.Text, "시작일", -1)
        Call Grid_Data(_보증증권_T, TB_종료일.Text, "종료일", -1)
        Call Grid_Data(_보증증권_T, TB_비고.Text, "비고", -1)
        Exit Sub
L0:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    Private Sub AMCA_MASTER_T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _보증증권_T.Click
        DISP_T()
    End Sub

    Private Sub BTN_DELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_DELETE.Click
        On Error GoTo L0
        Dim cmd As OleDbCommand
        ' With an empty grid nothing is asked and nothing is deleted.
        If _보증증권_T.RowCount <= 0 Then Exit Sub
        If MsgBox("선택한 자료를 삭제하시겠습니까?", MsgBoxStyle.YesNo, "삭제") = MsgBoxResult.No Then Exit Sub
        ' The key is re-read from the selected row, so the row deleted is the one selected in the
        ' grid.
        Call Grid_Data(_보증증권_T, TB_보증번호.Text, "보증번호", -1)
        SQL = " DELETE FROM [_보증증권_T]  WHERE 보증번호 = '" & TB_보증번호.Text.Replace("'", "''") & "'"
        cmd = New OleDbCommand(SQL, SQL_CON())
        cmd.ExecuteNonQuery()
        ' The history entry is written only after the DELETE succeeds.
        Call USER_LOGIN_HST("보증증권관리", "삭제")
        _보증증권_T_DISP()
        Exit Sub
L0:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "BTN_DELETE_Click")
    End Sub

    Private Sub TOEXCELL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TOEXCELL.Click
        Call USER_LOGIN_HST("보증증권관리", "엑셀출력")
        Call TOEXCELL_GRID(_보증증권_T)
    End Sub

    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click

        Dim cnt As Integer
        Dim where As String
        Dim andor As String

        ' cnt counts the conditions added so far, so the AND/OR joiner goes only between
        ' conditions. For example, 거래처 'A' and 현장명 'B' with the AND box unchecked give [거래처] like
        ' '%A%' or [현장명] like '%B%'.
        cnt = 0
        where = ""
        If cbAND검색.Checked Then
            andor = " and "
        Else
            andor = " or "
        End If

        If Not Cb발주처_검색.Text = "" Then
            ' Each filter is a substring match; an empty box adds no condition.
            where = "[거래처] like '%" & Cb발주처_검색.Text.Replace("'", "''") & "%' "
            cnt = cnt + 1
        End If
        If Not TB주문서번호검색.Text = "" Then
            If cnt > 0 Then where = where & andor
            where = where & "[주문서번호] like '%" & TB주문서번호검색.Text.Replace("'", "''") & "%' "
            cnt = cnt + 1
        End If
        If Not TB현장명검색.Text = "" Then
            If cnt > 0 Then where = where & andor
            where = where & "[현장명] like '%" & TB현장명검색.Text.Replace("'", "''") & "%' "
            cnt = cnt + 1
        End If

        SQL = "SELECT *  FROM  " & TABLE_SALE_ASSURANCE_T & " "
        ' With every box empty there is no WHERE clause and the whole table is loaded.
        If Not where = "" Then SQL = SQL & vbCrLf & " Where " & where
        SQL = SQL & vbCrLf & " order by 1 DESC"

        Dim da As DbDataAdapter
        da = New OleDbDataAdapter(SQL, SQL_CON())
        commandbuilder = New OleDbCommandBuilder(da)
        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        Master_table.Clear()
        ' Unlike the other loaders this has no error handler, so a failing query raises out of the
        ' click handler.
        da.Fill(Master_table)
        _보증증권_T.DataSource = Master_table
        DISP_T()
    End Sub


End Class
