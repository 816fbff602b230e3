Imports System.Data.OleDb

''' <summary>
''' Form for searching contract master rows, showing a selected contract's items and tying the
''' selected item's 제조번호 to the upload control.
''' </summary>
Public Class frm_Dwg_Manager
    ''' <summary>
    ''' Created in Load only if still Nothing, so an instance assigned before the form loads is
    ''' kept; it is given UploadPannel, "JEJO_DWG" and the I_JE_ID box.
    ''' </summary>
    Public My_UPLOAD_FILE As MyUPLOAD_FILE_OCX
    Private Sub frm_QA_Test_Data_Manager_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' I_JE_ID stays hidden and holds the 제조번호 that DataGridView_Detail_SelectionChanged writes
        ' into it.
        I_JE_ID.Visible = False
        If My_UPLOAD_FILE Is Nothing Then My_UPLOAD_FILE = New MyUPLOAD_FILE_OCX(UploadPannel, "JEJO_DWG", I_JE_ID, Nothing, "")
        LOAD_거래처(Cb_CUST_검색, False)
    End Sub

    Private Sub bt검색_Click(sender As Object, e As System.EventArgs) Handles bt검색.Click
        Dim CommandBuilder As OleDbCommandBuilder
        Dim DataAdapter As OleDbDataAdapter
        Dim Data_Set As DataTable
        Dim Select_Text As String
        Dim search_cond As String = ""
        Dim search_values As New List(Of String)
        Dim cnt As Integer = 0
        Dim operator_text As String

        'And 검색일경우
        If cbAND검색.Checked = True Then
            operator_text = " and "
        Else
            operator_text = " or "
        End If
        '거래처 검색
        If Cb_CUST_검색.Text <> "" Then
            search_cond = "거래처명 like ? "
            search_values.Add("%" & Cb_CUST_검색.Text & "%")
            cnt += 1
        End If

        If TB_CONT_검색.Text <> "" Then
            ' cnt puts the operator only between clauses, never before the first.
            If cnt > 0 Then
                search_cond &= operator_text
            End If
            search_cond &= "계약관리번호 like ? "
            search_values.Add("%" & TB_CONT_검색.Text & "%")
            cnt += 1
        End If

        If PROJECT_NAME.Text <> "" Then
            If cnt > 0 Then
                search_cond &= operator_text
            End If
            search_cond &= "프로젝트명 like ? "
            search_values.Add("%" & PROJECT_NAME.Text & "%")
            cnt += 1
        End If


        Select_Text = "SELECT *  FROM  " & TABLE_계약마스터_View & " "
        ' With every box empty there is no WHERE, so all rows load.
        If search_cond <> "" Then
            Select_Text &= vbCrLf & " Where " & search_cond
        End If
        Select_Text &= vbCrLf & " order by 1 DESC"

        Data_Set = New DataTable
        DataAdapter = New OleDbDataAdapter(Select_Text, SQL_CON())
        ' Parameters go in list order to match the placeholders; the "?" name itself is not what
        ' binds them.
        For Each search_value As String In search_values
            DataAdapter.SelectCommand.Parameters.AddWithValue("?", search_value)
        Next
        CommandBuilder = New OleDbCommandBuilder(DataAdapter)
        Data_Set.Locale = System.Globalization.CultureInfo.InvariantCulture
        Data_Set.Clear()
        DataAdapter.Fill(Data_Set)
        DataGridView.DataSource = Data_Set
    End Sub

    Private Sub i_je_id_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        I_JE_ID.Text = I_JE_ID.Text
    End Sub

    Private Sub DataGridView_SelectionChanged(sender As Object, e As System.EventArgs) Handles DataGridView.SelectionChanged
        Dim CommandBuilder As OleDbCommandBuilder
        Dim DataAdapter As OleDbDataAdapter
        Dim Data_Set As DataTable
        Dim Select_Text As String
        Dim 계약관리번호 As String


        ' An empty grid leaves before the error handler is set.
        If DataGridView.RowCount <= 0 Then Exit Sub
        On Error GoTo Error_Control
        ' The value of the selected row's 계약관리번호 column keys the item query below.
        Grid_Data(DataGridView, 계약관리번호, "계약관리번호", -1)

        Select_Text = "SELECT *  FROM  " & TABLE_계약품목_View & " WHERE 계약관리번호 = ? ORDER BY 제조번호"
        Data_Set = New DataTable
        DataAdapter = New OleDbDataAdapter(Select_Text, SQL_CON())
        ' A Nothing value is sent as an empty string, not as a null parameter.
        DataAdapter.SelectCommand.Parameters.AddWithValue("?", If(계약관리번호, ""))
        CommandBuilder = New OleDbCommandBuilder(DataAdapter)
        Data_Set.Locale = System.Globalization.CultureInfo.InvariantCulture
        Data_Set.Clear()
        DataAdapter.Fill(Data_Set)
        DataGridView_Detail.DataSource = Data_Set
        ' The key column repeats the master row's value, so it is hidden.
        DataGridView_Detail.Columns("계약관리번호").Visible = False


' Normal flow also reaches this label; Err.Number is 0 then, so the message shows only after an
' error.
Error_Control:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    Private Sub DataGridView_Detail_SelectionChanged(sender As Object, e As System.EventArgs) Handles DataGridView_Detail.SelectionChanged
        If DataGridView_Detail.RowCount <= 0 Then Exit Sub
        ' The selected item's 제조번호 goes into I_JE_ID, the box the upload control was given in
        ' Load.
        Grid_Data(DataGridView_Detail, I_JE_ID.Text, "제조번호", -1)

    End Sub

End Class
