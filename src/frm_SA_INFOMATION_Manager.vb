' A Windows form for keeping rows of the TABLE_SALE_INFOMATION_T table, using a grid and a set of
' input boxes. Each grid reload, from _내용증명_T_DISP or the search button, refills the shared
' Master_table, binds it to the grid and calls DISP_T. DISP_T passes the current row's columns,
' with their matching boxes, to Grid_Data. Insert, update and delete build positional OleDb
' commands from the box values, write a history entry through USER_LOGIN_HST and reload the grid.
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Globalization

Public Class frm_SA_INFOMATION_Manager
    ''' <summary>
    ''' Shared by the full reload and the search. Both clear it before Fill, so rows are replaced
    ''' rather than appended, and the grid stays bound to this same instance.
    ''' </summary>
    Dim Master_table As New DataTable
    Dim d_table As New DataTable                'D-TABLE 정보
    Dim ds As New DataSet
    ''' <summary>
    ''' Rebuilt on every reload from the adapter that filled Master_table.
    ''' </summary>
    Dim commandbuilder As DbCommandBuilder
    Dim SQL As String

    Private IDX As Integer

    Private 등록번호 As String
    Private 주문서번호 As String
    Private 거래처 As String
    Private 현장명 As String
    Private 보증종류 As String
    Private 증권번호 As String
    Private 발행일 As String
    Private 계약금액 As String
    Private 요율 As String
    Private 보험료 As String
    Private 시작일 As String
    Private 종료일 As String
    Private 비고 As String

    ''' <summary>
    ''' Public, so a caller may assign it before the form loads; Load only creates one when none is
    ''' set.
    ''' </summary>
    Public My_UPLOAD_FILE As MyUPLOAD_FILE_OCX

    Private Sub frm_AncaOrgData_Load(sender As Object, e As EventArgs) Handles Me.Load


        If My_UPLOAD_FILE Is Nothing Then
            ' Tied to the upload panel, the "SALE_INFOMATION" category and the registration-number
            ' box.
            My_UPLOAD_FILE = New MyUPLOAD_FILE_OCX(UploadPannel, "SALE_INFOMATION", TB_등록번호, Nothing, "")
        End If
        영업공통모듈.LOAD_거래처(Cb발주처_검색, False)
        영업공통모듈.LOAD_거래처(TB거래처, False)
        
    End Sub

    Private Sub _내용증명_T_DISP()

        ' Any runtime error below jumps to ERROR_PROC, which shows the error number and
        ' description.
        On Error GoTo ERROR_PROC

        SQL = "SELECT *  FROM  " & TABLE_SALE_INFOMATION_T & " order by 1 DESC"

        Dim DBADAPTER As New OleDbDataAdapter(SQL, SQL_CON())
        commandbuilder = New OleDbCommandBuilder(DBADAPTER)
        ' The locale is fixed to the invariant culture before filling, so culture-sensitive
        ' operations on the table do not follow the machine's settings.
        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        Master_table.Clear()
        DBADAPTER.Fill(Master_table)
        _내용증명_T.DataSource = Master_table
        ' Refreshes the input boxes from whichever row is current after rebinding.
        DISP_T()

        Exit Sub
ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub btADD_Click(sender As Object, e As EventArgs) Handles btADD.Click
        DATA_SAVE(True)
    End Sub


    ''' <summary>
    ''' Puts the next registration number into TB_등록번호: a six-digit year-month prefix P followed by
    ''' a three-digit counter. Every key that starts with P compares above the bare prefix as a
    ''' string, and the descending order puts the largest first. If that is P007, Val and the
    ''' increment give P008. With no match, the result is P001.
    ''' </summary>
    Sub SET_NEW_등록번호()
        Dim DR As OleDbDataReader
        Dim CMD As OleDbCommand
        ' This local SQL hides the form field, so the query does not overwrite the statement held
        ' there.
        Dim SQL As String

        SQL = "SELECT [등록번호] FROM " & TABLE_SALE_INFOMATION_T _
                        & " WHERE [등록번호] > '" & Format(Now.Year, "0000") & Format(Now.Month, "00") & "' order by [등록번호] desc"
        CMD = New OleDbCommand(SQL, SQL_CON())
        DR = CMD.ExecuteReader
        If DR.Read Then
            SQL = DR.Item("등록번호")
            ' Val turns the text into a number, so the increment is arithmetic, and the sum is
            ' written back to the box as digits.
            TB_등록번호.Text = Val(SQL) + 1
        Else
            TB_등록번호.Text = Format(Now.Year, "0000") & Format(Now.Month, "00") & "001"
        End If
        ' Closes the reader before the caller runs its own command.
        DR.Close()
    End Sub


    ''' <summary>
    ''' When INSERT_BOOL is True, a new row is inserted under a fresh number; when False, the row
    ''' whose 등록번호 equals the box is updated. Both paths share the same eight values.
    ''' </summary>
    Sub DATA_SAVE(ByVal INSERT_BOOL As Boolean)
        On Error GoTo ERROR_PROC

        If _내용증명_T.RowCount > 0 Then
            Grid_Data(_내용증명_T, TB_등록번호.Text, "등록번호", -1)
        End If


        If INSERT_BOOL = True Then
            ' Declining returns before any number is generated or any SQL is built.
            If MsgBox("추가등록 하시겠습니까?", MsgBoxStyle.YesNo, "추가등록") = MsgBoxResult.No Then Exit Sub


            ' Must run before the parameters are read, because the first parameter takes the
            ' number this writes into TB_등록번호.
            SET_NEW_등록번호()

            SQL = "INSERT INTO " & TABLE_SALE_INFOMATION_T & " (  "

            SQL = SQL & " [등록번호],[거래처],[담당자],[전화번호],[FAX],[EMAIL],[발행일], [비고] "
            SQL = SQL & " ) VALUES ( "

            SQL = SQL & " ?,"
            SQL = SQL & " ?,"
            SQL = SQL & " ?,"
            SQL = SQL & " ?,"
            SQL = SQL & " ?,"
            SQL = SQL & " ?,"
            SQL = SQL & " ?,"
            SQL = SQL & " ? "
            SQL += "  )"

            ' The history entry is written while the statement is prepared, before it executes.
            Call Mod_Fan_Design_DbRead.USER_LOGIN_HST("내용증명관리", "신규등록")


        Else
            If MsgBox("수정등록 하시겠습니까?", MsgBoxStyle.YesNo, "수정등록") = MsgBoxResult.No Then Exit Sub
            Call Mod_Fan_Design_DbRead.USER_LOGIN_HST("내용증명관리", "수정등록")


            SQL = " UPDATE " & TABLE_SALE_INFOMATION_T & " SET "

            SQL = SQL & " [등록번호]     = ?,"
            SQL = SQL & " [거래처]         = ?,"
            SQL = SQL & " [담당자]         = ?,"
            SQL = SQL & " [전화번호]         = ?,"
            SQL = SQL & " [FAX]         = ?,"
            SQL = SQL & " [EMAIL]             = ?,"
            SQL = SQL & " [발행일]             = ?,"
            SQL = SQL & " [비고]             = ? "
            ' The key comes from the same box as the new 등록번호, so an update keeps the key it
            ' matched on.
            SQL = SQL & " WHERE 등록번호 = ?"

        End If

        Dim DBCMD As New OleDbCommand(SQL, SQL_CON())
        ' OleDb binds ? placeholders by position, not by name, so these adds must follow the
        ' column order of both SQL texts.
        DBCMD.Parameters.AddWithValue("?", TB_등록번호.Text)
        DBCMD.Parameters.AddWithValue("?", TB거래처.Text)
        DBCMD.Parameters.AddWithValue("?", TB담당자.Text)
        DBCMD.Parameters.AddWithValue("?", TB전화번호.Text)
        DBCMD.Parameters.AddWithValue("?", TB_FAX.Text)
        DBCMD.Parameters.AddWithValue("?", TB_EMAIL.Text)
        DBCMD.Parameters.AddWithValue("?", TB_발행일.Text)
        DBCMD.Parameters.AddWithValue("?", TB_비고.Text)
        ' The ninth value fills the WHERE placeholder, which exists only in the UPDATE text.
        If INSERT_BOOL = False Then DBCMD.Parameters.AddWithValue("?", TB_등록번호.Text)
        DBCMD.ExecuteNonQuery()
        ' On error, this reload and the success message are skipped.
        Call _내용증명_T_DISP()
        MsgBox("정상등록되었습니다.")
        Exit Sub
ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub AMCA_MASTER_T_KeyUp(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyEventArgs) Handles _내용증명_T.KeyUp
        ' Keeps the boxes in step when keys move the current row.
        DISP_T()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles BT_UPDATE.Click
        If _내용증명_T.RowCount > 0 Then
            DATA_SAVE(False)
        End If
    End Sub


    Sub DISP_T()
        On Error GoTo ERROR_PROC
        ' Exits on an empty grid or when there is no current row. Otherwise each box is paired
        ' with its column name.
        If _내용증명_T.RowCount <= 0 Or _내용증명_T.CurrentRow Is Nothing Then Exit Sub

        Grid_Data(_내용증명_T, TB_등록번호.Text, "등록번호", -1)
        Grid_Data(_내용증명_T, TB거래처.Text, "거래처", -1)
        Grid_Data(_내용증명_T, TB담당자.Text, "담당자", -1)
        Grid_Data(_내용증명_T, TB전화번호.Text, "전화번호", -1)
        Grid_Data(_내용증명_T, TB_FAX.Text, "FAX", -1)
        Grid_Data(_내용증명_T, TB_EMAIL.Text, "EMAIL", -1)
        Grid_Data(_내용증명_T, TB_발행일.Text, "발행일", -1)
        Grid_Data(_내용증명_T, TB_비고.Text, "비고", -1)


        Exit Sub
ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub AMCA_MASTER_T_Click(sender As Object, e As EventArgs) Handles _내용증명_T.Click
        DISP_T()
    End Sub

    Private Sub BTN_DELETE_Click(sender As Object, e As EventArgs) Handles BTN_DELETE.Click
        On Error GoTo ERROR_PROC

        If _내용증명_T.RowCount <= 0 Then Exit Sub

        If MsgBox("선택한 자료를 삭제하시겠습니까?", MsgBoxStyle.YesNo, "삭제") = MsgBoxResult.No Then Exit Sub

        ' The same call DISP_T makes for the key box, made before the key is read for the DELETE.
        Grid_Data(_내용증명_T, TB_등록번호.Text, "등록번호", -1)

        SQL = " DELETE FROM " & TABLE_SALE_INFOMATION_T _
                              & "  WHERE 등록번호 = ?"
        Dim DBCMD As New OleDbCommand(SQL, SQL_CON())
        DBCMD.Parameters.AddWithValue("?", TB_등록번호.Text)
        DBCMD.ExecuteNonQuery()


        ' Logged only after the delete succeeds, since an error jumps past this line.
        Call Mod_Fan_Design_DbRead.USER_LOGIN_HST("내용증명관리", "삭제")

        Call _내용증명_T_DISP()


        Exit Sub
ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]", , "BTN_DELETE_Click")
        End If
    End Sub

    Private Sub TOEXCELL_Click(sender As Object, e As EventArgs) Handles TOEXCELL.Click
        ' Exports the grid as shown, so any search filter applies to the output.
        ModExcell.TOEXCELL_GRID(_내용증명_T)
        Call Mod_Fan_Design_DbRead.USER_LOGIN_HST("내용증명관리", "엑셀출력")
    End Sub

    Private Sub bt검색_Click(sender As Object, e As EventArgs) Handles bt검색.Click
        Dim Row_Count As Integer = 0
        ' An empty search box loads every row, with the same query as _내용증명_T_DISP.
        If Cb발주처_검색.Text <> "" Then
            SQL = "SELECT *  FROM  " & TABLE_SALE_INFOMATION_T & " where [거래처] like ? order by 1 DESC"
        Else
            SQL = "SELECT *  FROM  " & TABLE_SALE_INFOMATION_T & " order by 1 DESC"
        End If

        Dim DBADAPTER As New OleDbDataAdapter(SQL, SQL_CON())
        If Cb발주처_검색.Text <> "" Then
            ' The % wrapping makes LIKE a substring match: typing AB matches any 거래처 containing
            ' AB.
            DBADAPTER.SelectCommand.Parameters.AddWithValue("?", "%" & Cb발주처_검색.Text & "%")
        End If
        commandbuilder = New OleDbCommandBuilder(DBADAPTER)
        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        Master_table.Clear()
        DBADAPTER.Fill(Master_table)
        _내용증명_T.DataSource = Master_table

        DISP_T()
     
    End Sub
End Class
