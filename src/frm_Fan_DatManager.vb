Imports System.Data.OleDb

Public Class frm_Fan_DatManager
    Dim DATA_TABLE As New DataTable
    Dim DA As OleDbDataAdapter
    Dim DLG_TITLE As String = "송풍기 기초자료관리"
    Sub DATA_DISP()
        If TABLE_NAME.Text = "" Then Exit Sub
        DA = New OleDbDataAdapter("SELECT * FROM " & TABLE_NAME.Text, SQL_CON)
        Dim CB As New OleDbCommandBuilder(DA)
        DATA_TABLE = New DataTable
        DATA_TABLE.Locale = System.Globalization.CultureInfo.InvariantCulture
        DA.Fill(DATA_TABLE)
        DataGridView.DataSource = DATA_TABLE
    End Sub

    Private Sub frm_Fan_DatManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TABLE_NAME.Items.AddRange(New Object() {TABLE_FAN_DATA_MENU_INFO_T, TABLE_FAN_DATA_DEFINE_T, TABLE_FAN_PRJ_DESIGN_DEFAULT_T, TABLE_MOTOR_DATA_T, _
            TABLE_MOTOR_KW_HP_T, TABLE_FAN_BEARING_T, TABLE_FAN_AIR_SELECT_T, TABLE_ISOLATION_T, TABLE_GRID_LINE_DEFINE_T, TABLE_SYSTEM_WINDOWS_COLOR_T, _
            "FAN_DATA_STD_DWG_CODE_T", TABLE_FAN_DATA_STD_DWG_LIST_T, TABLE_SYSTEM_DEF_DESIGN_T, TABLE_SYSTEM_DEF_TABLE_T})
    End Sub

    Private Sub TABLE_NAME_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TABLE_NAME.SelectedIndexChanged
        DATA_DISP()
    End Sub

    Private Sub DB삭제등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DB삭제등록.Click
        If DataGridView.CurrentRow Is Nothing OrElse DataGridView.CurrentRow.IsNewRow Then Exit Sub
        ' With the new row off, the current cell does not fall onto it (CellEnter would add a row there).
        DataGridView.AllowUserToAddRows = False
        CType(DataGridView.CurrentRow.DataBoundItem, DataRowView).Delete()
        DataGridView.AllowUserToAddRows = True
    End Sub

    Private Sub DB저장_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DB저장.Click
        On Error GoTo ERR_점검
        If DA Is Nothing Then Exit Sub
        If MY_MSG_BOX(TABLE_NAME.Text & " 자료를 저장 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        DataGridView.EndEdit()
        Me.BindingContext(DATA_TABLE).EndCurrentEdit()
        ' A row entered from the new row but left empty (Enter moves into it) is not saved.
        DataGridView.AllowUserToAddRows = False
        For Each R As DataRow In DATA_TABLE.Select("", "", DataViewRowState.Added)
            If String.Join("", R.ItemArray) = "" Then R.Delete()
        Next
        DataGridView.AllowUserToAddRows = True
        DA.Update(DATA_TABLE)
        USER_LOGIN_HST("송풍기기초자료관리", TABLE_NAME.Text & " 저장")  '사용자 이력 등록
        DATA_DISP()
ERR_점검:
        If Err.Number <> 0 Then
            MY_MSG_BOX("자료 저장에 실패하였습니다." & vbCrLf & Err.Description, DLG_TITLE)
        End If
    End Sub

    ' Under Mono the grid's own new row adds stray, split rows to its bound table, so a row entered
    ' there is added to the table directly, with the new row off while the table changes.
    Private Sub DataGridView_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView.CellEnter
        If e.RowIndex <> DataGridView.NewRowIndex Then Exit Sub
        DataGridView.AllowUserToAddRows = False
        Dim R As DataRow = DATA_TABLE.Rows.Add()
        DataGridView.AllowUserToAddRows = True
        For Each G As DataGridViewRow In DataGridView.Rows
            If G.DataBoundItem IsNot Nothing AndAlso G.DataBoundItem.Row Is R Then DataGridView.CurrentCell = G.Cells(e.ColumnIndex)
        Next
    End Sub

    Private Sub Cancel_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_B.Click
        Me.Close()
    End Sub
End Class
