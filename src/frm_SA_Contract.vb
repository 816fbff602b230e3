' Searches contracts in a sales project view and, when a contract row is selected, fills grids and
' total labels with that contract's items, quality tests, BOM and purchase lines, deliveries,
' collections and tax invoices. On load the form wires combo handlers, fills the manager and
' client pick lists and sets a default start date; if CONTRACT_NO was set before loading, it
' searches for that contract at once. DATA_DISP builds a parameterized filter, and selection in
' the main grid drives the detail queries, most of them bound through GRID_DISPLAY. All commands
' run on the shared SQL_CON connection, one reader at a time.
Imports System.Data.OleDb
Public Class frm_SA_Contract

    ''' <summary>
    ''' Set by the caller before the form loads; a non-empty value replaces the date filter with a
    ''' search on this contract number.
    ''' </summary>
    Public CONTRACT_NO As String = ""
    ''' <summary>
    ''' Passed to Grid_Data as the target for the selected row's 계약번호 column, then used as the key
    ''' in every detail query.
    ''' </summary>
    Dim 계약번호 As String

''' <summary>
''' Descends into any control that has children; only leaf ComboBoxes get the LostFocus handler, so
''' a container is never itself checked.
''' </summary>
Public Sub My_AddHandler_INIT(ByVal Parent As Control)
    Dim ctlItem As Control
    Dim cboControl As ComboBox
    Dim CtlName As String

    For Each ctlItem In Parent.Controls
        CtlName = UCase(ctlItem.Name)

        If ctlItem.Controls.Count > 0 Then
            Call My_AddHandler_INIT(ctlItem)

        ElseIf TypeOf ctlItem Is ComboBox Then
            cboControl = ctlItem
            AddHandler cboControl.LostFocus, AddressOf Combo_LostFocus
        End If
    Next
End Sub

Private Sub Combo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim cb As ComboBox = CType(sender, ComboBox)
    ' Puts the caret after the last character when focus leaves the combo.
    cb.SelectionStart = cb.Text.Length
End Sub

''' <summary>
''' Of the branches below, only the ComboBox branch changes anything; the other assignments have no
''' effect.
''' </summary>
Public Sub _COMBO_LIST_AddHandler(ByVal Parent As Control)
    Dim ctlItem As Control
    Dim cboControl As ComboBox
    Dim txtControl As Control
    Dim chkControl As CheckBox
    Dim OptControl As RadioButton
    Dim CtlName As String

    For Each ctlItem In Parent.Controls
        CtlName = UCase(ctlItem.Name)

        If ctlItem.Controls.Count > 0 Then
            Call _COMBO_LIST_AddHandler(ctlItem)
        ElseIf TypeOf ctlItem Is TextBox Then
            txtControl = ctlItem
        ElseIf TypeOf ctlItem Is ComboBox Then
            cboControl = ctlItem
            ' Only editable DropDown combos get suggestions drawn from their own items;
            ' DropDownList boxes have no typed text to complete.
            If cboControl.DropDownStyle = ComboBoxStyle.DropDown Then
                cboControl.AutoCompleteMode = AutoCompleteMode.Suggest
                cboControl.AutoCompleteSource = AutoCompleteSource.ListItems
            End If
        ElseIf TypeOf ctlItem Is CheckBox Then
            chkControl = ctlItem
        ElseIf TypeOf ctlItem Is RadioButton Then
            OptControl = ctlItem
        End If
    Next
End Sub

''' <summary>
''' Errors jump to a label that does nothing, so a failure leaves the lists partly filled with no
''' message.
''' </summary>
Public Sub SET_COMBO_LIST()
    On Error GoTo 에러발생
    Dim READER_DB As OleDbDataReader
    Dim COMMAND_DB As OleDbCommand
    Dim SQL As String


    담당자검색.Items.Clear()
    담당자검색.Items.Add("전체")

    ' ORDER BY 1 sorts managers by the only selected column; the client list below has no ORDER BY
    ' and keeps the order the server returns.
    SQL = "SELECT DISTINCT 담당자 AS 담당자 from " & TABLE_SALE_PROJECT_View & " ORDER BY 1"

    COMMAND_DB = New OleDbCommand(SQL, SQL_CON)
    READER_DB = COMMAND_DB.ExecuteReader()

    Do While READER_DB.Read()
        담당자검색.Items.Add(READER_DB("담당자"))
    Loop

    ' Closed before the next reader opens on the same connection.
    READER_DB.Close()
    담당자검색.SelectedIndex = 0

    Cb거래처_검색.Items.Clear()

    Cb거래처_검색.Items.Add("전체")
    SQL = "SELECT DISTINCT 거래처명 AS 거래처명 from " & TABLE_SALE_PROJECT_View
    COMMAND_DB = New OleDbCommand(SQL, SQL_CON)
    READER_DB = COMMAND_DB.ExecuteReader()

    Do While READER_DB.Read()
        Cb거래처_검색.Items.Add(READER_DB("거래처명"))
    Loop

    ' The manager text is blanked after loading; DATA_DISP treats blank like 전체, so no manager
    ' term applies until a name is chosen.
    READER_DB.Close()

    담당자검색.Text = ""
    Exit Sub
에러발생:

End Sub

    ''' <summary>
    ''' Handlers are wired before the lists are filled, and lists are filled before any search uses
    ''' them.
    ''' </summary>
    Private Sub frm_SA_Contract_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call My_AddHandler_INIT(Me)
        Call _COMBO_LIST_AddHandler(Me)
        Call SET_COMBO_LIST()
        ' After day 10 the start date is the first of this month; on days 1 to 10 it is the first
        ' of last month, so early in a month last month's contracts still show. Literal 01 in the
        ' pattern yields day 01.
        If Now.Day > 10 Then
            TB견적시작일.Text = Now.ToString("yyyyMM01")
        Else
            Dim 현재 As DateTime = Now
            TB견적시작일.Text = Now.AddMonths(-1).ToString("yyyyMM01")
        End If
        ' Clearing the start date keeps an older contract from being hidden by the default date
        ' range.
        If CONTRACT_NO <> "" Then
            TB견적시작일.Text = ""
            계약번호검색.Text = CONTRACT_NO
            Call DATA_DISP()
        End If
    End Sub

    Private Sub bt검색_Click(sender As Object, e As EventArgs) Handles bt검색.Click
        Call DATA_DISP()
    End Sub

    ''' <summary>
    ''' Each non-empty filter appends one term with a ? placeholder, joined by AND or OR per the
    ''' checkbox; 검색값 gets the values in the same order, because OleDb binds parameters by position,
    ''' not by name.
    ''' </summary>
    Sub DATA_DISP()
        Dim AndOr검색 As String
        If cbAND검색.Checked Then
            AndOr검색 = " and "
        Else
            AndOr검색 = " or "
        End If
        Dim SQL As String
        Dim WHERE As String = ""
        Dim 검색값 As New List(Of String)
        If Cb거래처_검색.Text <> "" Then
            ' Example: client text A and contract text 7 with OR gives "거래처명 like '%'+?+'%' or
            ' 계약번호 like '%'+?+'%'" with values A, 7.
            If WHERE <> "" Then WHERE = WHERE & AndOr검색
            WHERE = WHERE & "거래처명 like '%' + ? + '%' "
            검색값.Add(Cb거래처_검색.Text)
        End If
        If 계약번호검색.Text <> "" Then
            If WHERE <> "" Then WHERE = WHERE & AndOr검색
            WHERE = WHERE & "계약번호 like '%' + ? + '%' "
            검색값.Add(계약번호검색.Text)
        End If
        ' A chosen name adds a term; 전체 and the blank the list starts with add none.
        If 담당자검색.Text <> "전체" And 담당자검색.Text <> "" Then
            If WHERE <> "" Then WHERE = WHERE & AndOr검색
            WHERE = WHERE & "담당자 like '%' + ? + '%' "
            검색값.Add(담당자검색.Text)
        End If
        If (TB견적시작일.Text <> "" And TB견적종료일.Text <> "") Then
            If WHERE <> "" Then WHERE = WHERE & AndOr검색
            ' Appending 9 lifts the upper bound above any text value that starts with the typed
            ' end text and continues with a digit below 9, so an end typed as yyyyMM still
            ' includes every day of that month.
            WHERE = WHERE & "( 계약일 >= ? and  계약일 <= ? ) "
            검색값.Add(TB견적시작일.Text)
            검색값.Add(TB견적종료일.Text & "9")
        ElseIf TB견적시작일.Text <> "" Then
            If WHERE <> "" Then WHERE = WHERE & AndOr검색
            WHERE = WHERE & "( 계약일 >= ? ) "
            검색값.Add(TB견적시작일.Text)
        ElseIf TB견적종료일.Text <> "" Then
            If WHERE <> "" Then WHERE = WHERE & AndOr검색
            WHERE = WHERE & "( 계약일 <= ? ) "
            검색값.Add(TB견적종료일.Text & "9")
        End If
        ' With no filters at all, only contracts whose 계약일 sorts at or after the current yyyyMM
        ' are shown.
        If WHERE <> "" Then
            WHERE = " WHERE " & WHERE
        Else
            WHERE = " WHERE ( 계약일 >= '" & Format(Now, "yyyyMM") & "' ) "
        End If

        SQL = "SELECT * FROM " & TABLE_SALE_PROJECT_View & WHERE & " ORDER BY 계약번호 desc "
        Dim ADAPTER As OleDbDataAdapter
        Dim DATATABLE As New DataTable
        Dim COMMAND_DB As New OleDbCommand(SQL, SQL_CON)
        ' The "?" name is ignored by OleDb; only the order of adding matters.
        For Each 값 As String In 검색값
            COMMAND_DB.Parameters.AddWithValue("?", 값)
        Next
        ADAPTER = New OleDbDataAdapter(COMMAND_DB)
        ' Invariant locale keeps table sorting and comparison independent of the user's culture.
        DATATABLE.Locale = System.Globalization.CultureInfo.InvariantCulture
        DATATABLE.Clear()
        ADAPTER.Fill(DATATABLE)
        DataGridView.DataSource = DATATABLE
    End Sub

    ''' <summary>
    ''' The quantity and amount variables are reused by every total query below, so each label shows
    ''' whatever the latest read left in them.
    ''' </summary>
    Private Sub DataGridView_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView.SelectionChanged
        Dim 계약금액 As Double
        Dim 수량 As Double
        On Error GoTo 에러발생
        Call Grid_Data(계약번호, Me.DataGridView, "계약번호", -1)
        ' The contract number is concatenated into the SQL text, so single quotes are doubled to
        ' stay inside the literal.
        Dim 계약번호_SQL As String = Replace(계약번호, "'", "''")
        Dim READER_DB As OleDbDataReader
        Dim COMMAND_DB As OleDbCommand
        Dim SQL As String
        SQL = "SELECT * FROM " & TABLE_SALE_PROJECT_ITEM_View & " WHERE 계약번호 = '" & 계약번호_SQL & "' ORDER BY 1,2"
        Call GRID_DISPLAY(Me.DataGridView_ProjectItem, SQL)

        ' Quality tests are linked through the 제조번호 values of this contract's items, not by
        ' contract number.
        SQL = "SELECT * FROM " & TABLE_SALE_QM_WORK_TEST_View & " WHERE 제조번호 IN( SELECT 제조번호 FROM " & TABLE_SALE_PROJECT_ITEM_View & " WHERE 계약번호 = '" & 계약번호_SQL & "') ORDER BY 1,2"
        Call GRID_DISPLAY(Me.DataGridView_QM, SQL)

        SQL = "SELECT SUM(수량) AS 수량 FROM " & TABLE_SALE_QM_WORK_TEST_View & " WHERE 제조번호 IN( SELECT 제조번호 FROM " & TABLE_SALE_PROJECT_ITEM_View & " WHERE 계약번호 = '" & 계약번호_SQL & "') "
        COMMAND_DB = New OleDbCommand(SQL, SQL_CON)
        READER_DB = COMMAND_DB.ExecuteReader()

        If READER_DB.Read() Then
            Call DATA_READ_DB(READER_DB, "수량", 수량)
        End If
        READER_DB.Close()
        Me.Label3.Text = Format(수량, "#,##0")

        ' BOM and purchase lines come from another database named in the query, matched on
        ' i_cont_no.
        SQL = "SELECT * FROM [DORRERIX].[dbo].[T_BOM_LIST] WHERE i_cont_no = '" & 계약번호_SQL & "'  order by 1 desc, 2"
        Call GRID_DISPLAY(Me.DataGridViewBOM, SQL)
        SQL = "SELECT * FROM [DORRERIX].[dbo].[T_MAT_POR_DETAIL] WHERE i_cont_no = '" & 계약번호_SQL & "'  "
        Call GRID_DISPLAY(Me.DataGridViewMAT_POR_DETAIL, SQL)

        SQL = "SELECT * FROM " & TABLE_SALE_TRAN_MASTER_View & " WHERE 계약번호 = '" & 계약번호_SQL & "' ORDER BY 1,2"
        Call GRID_DISPLAY(Me.DataGridView_Trans, SQL)

        SQL = "SELECT * FROM " & TABLE_SALE_TRAN_DETAIL_View & " WHERE 계약번호 = '" & 계약번호_SQL & "' ORDER BY 1,2"
        Call GRID_DISPLAY(Me.DataGridView_Trans_Detail, SQL)

        ' The amount total multiplies each row's quantity by its 금액; rows of 3×100 and 1×50 total
        ' 350.
        SQL = "SELECT SUM(수량) AS 수량, SUM(수량*금액) AS 금액 FROM " & TABLE_SALE_TRAN_DETAIL_View & " WHERE 계약번호 = '" & 계약번호_SQL & "'  "
        COMMAND_DB = New OleDbCommand(SQL, SQL_CON)
        READER_DB = COMMAND_DB.ExecuteReader()

        If READER_DB.Read() Then
            Call DATA_READ_DB(READER_DB, "수량", 수량)
            Call DATA_READ_DB(READER_DB, "금액", 계약금액)
        End If
        READER_DB.Close()
        Me.Label6.Text = Format(수량, "#,##0")
        Me.Label9.Text = Format(계약금액, "#,##0")

        SQL = "SELECT * FROM " & TABLE_SALE_COLLECT_View & " WHERE 계약번호 = '" & 계약번호_SQL & "' ORDER BY 1,2"
        Call GRID_DISPLAY(Me.DataGridView_COLLECT, SQL)

        SQL = "SELECT SUM(수금액) AS 금액 FROM " & TABLE_SALE_COLLECT_View & " WHERE 계약번호 = '" & 계약번호_SQL & "'  "
        COMMAND_DB = New OleDbCommand(SQL, SQL_CON)
        READER_DB = COMMAND_DB.ExecuteReader()

        If READER_DB.Read() Then
            Call DATA_READ_DB(READER_DB, "금액", 계약금액)
        End If
        READER_DB.Close()
        Me.Label15.Text = Format(계약금액, "#,##0")

        SQL = "SELECT * FROM " & TABLE_SALE_TAX_MASTER_View & " WHERE 계약번호 = '" & 계약번호_SQL & "' ORDER BY 1,2"
        Call GRID_DISPLAY(Me.DataGridView_TaxHeader, SQL)

        SQL = "SELECT * FROM " & TABLE_SALE_TAX_DETAIL_View & " WHERE 계약번호 = '" & 계약번호_SQL & "' ORDER BY 1,2"
        Call GRID_DISPLAY(Me.DataGridView_TaxDetail, SQL)

        SQL = "SELECT SUM(수량) AS 수량, SUM(전체금액) AS 금액 FROM " & TABLE_SALE_TAX_DETAIL_View & " WHERE 계약번호 = '" & 계약번호_SQL & "'  "
        COMMAND_DB = New OleDbCommand(SQL, SQL_CON)
        READER_DB = COMMAND_DB.ExecuteReader()

        If READER_DB.Read() Then
            Call DATA_READ_DB(READER_DB, "금액", 계약금액)
            Call DATA_READ_DB(READER_DB, "수량", 수량)
        End If
        READER_DB.Close()
        Me.Label16.Text = Format(수량, "#,##0")
        Me.Label20.Text = Format(계약금액, "#,##0")

        SQL = "SELECT sum(계약금액) as 계약금액, sum(계약수량) as 계약수량 FROM SALE_PROJECT_View WHERE 계약번호 = '" & 계약번호_SQL & "'  "
        COMMAND_DB = New OleDbCommand(SQL, SQL_CON)
        READER_DB = COMMAND_DB.ExecuteReader()

        If READER_DB.Read() Then
            Call DATA_READ_DB(READER_DB, "계약금액", 계약금액)
            Call DATA_READ_DB(READER_DB, "계약수량", 수량)
        End If
        READER_DB.Close()
        Me.LabelSumQty.Text = Format(수량, "#,##0")
        Me.LabelSumAmt.Text = Format(계약금액, "#,##0")

        Exit Sub
에러발생:
        ' Any failing step shows the error number and text and skips every later query, leaving
        ' later grids and labels unchanged.
        Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" + vbCrLf + "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Each call binds a new DataTable, replacing the grid's previous rows; on error the old source
    ''' stays and a message is shown.
    ''' </summary>
    Sub GRID_DISPLAY(ByVal DataGrid As DataGridView, ByVal SQL As String)
        On Error GoTo 에러지점
        Dim ADAPTER As OleDbDataAdapter
        Dim DATATABLE As New DataTable
        ADAPTER = New OleDbDataAdapter(SQL, SQL_CON)
        DATATABLE.Locale = System.Globalization.CultureInfo.InvariantCulture
        DATATABLE.Clear()
        ADAPTER.Fill(DATATABLE)
        DataGrid.DataSource = DATATABLE
        Exit Sub
에러지점:
        Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" + vbCrLf + "[에러내용]:[" & Err.Description & "]")
    End Sub

    Private Sub DataGridViewMAT_POR_DETAIL_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridViewMAT_POR_DETAIL.SelectionChanged
        ' Returns while the grid has no rows, as when a new contract's data has just been bound
        ' with nothing in it.
        If DataGridViewMAT_POR_DETAIL.RowCount <= 0 Then Exit Sub
        Dim PO_NO As String
        Call Grid_Data(PO_NO, Me.DataGridViewMAT_POR_DETAIL, "I_po_no", -1)

        ' The selected row's I_po_no picks the purchase header shown in the header grid.
        Dim SQL As String = "SELECT * FROM [DORRERIX].[dbo].[T_MAT_POR] WHERE I_po_no = '" & Replace(PO_NO, "'", "''") & "'  "
        Me.GRID_DISPLAY(Me.DataGridViewMAT_POR, SQL)
    End Sub


End Class
