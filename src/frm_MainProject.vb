' A project search and pick form over the fan design table. On load it fills the user filter and
' customer lists, then walks every control to attach one shared set of event handlers. A search
' turns the non-empty filter fields into a parameterized WHERE clause, joined by AND or OR
' according to CB_AND, and binds the result to DataGridView. Each selection change passes the
' detail boxes and their column names to Grid_Data, and update, delete and open all act on the
' project number taken from the current row. Open sets PROJECT_OPEN and PRJ_NO_OPEN just before
' Me.Close, so code holding the form can read them after it closes.
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Globalization

Public Class frm_MainProject
    ''' <summary>
    ''' Stays False unless BT_PRJ_OPEN_Click runs, which sets it only after confirming the grid has
    ''' rows.
    ''' </summary>
    Public PROJECT_OPEN As Boolean = False
    Public PRJ_NO_OPEN As String = ""

    ''' <summary>
    ''' Handlers are wired last, so filling the lists and setting SelectedIndex here do not reach
    ''' the shared handlers.
    ''' </summary>
    Private Sub frm_MainProject_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LOAD_USER_LIST()
        Call LOAD_거래처(SEARCH_PRJ_CUST, True)
        Call My_AddHandler_INIT(Me)
    End Sub


    Public Sub LOAD_USER_LIST()
        Dim SQL As String
        Dim Reader As OleDbDataReader
        Dim Com As OleDbCommand
        Dim USER_ID As String
        Dim USER_NAME As String
        Dim ITEM As MethodItem
        ' A correlated subquery returns one row per distinct USER_ID in the design table, labelled
        ' with that user's name, a space and their position.
        SQL = "SELECT DISTINCT USER_ID AS USER_ID, ( SELECT USER_NAME + ' ' + POSITION FROM " & TABLE_SYSTEM_USER_T & " WHERE A.USER_ID = USER_ID) AS USER_NAME  FROM " & TABLE_FAN_DESIGN_T & " AS A"
        Com = New OleDbCommand(SQL, SQL_CON())
        Reader = Com.ExecuteReader
        ' The "전체" item goes first with the same name and value, and BT_SEARCH_Click compares
        ' against this name to leave out the user filter.
        ITEM = New MethodItem("전체", "전체")
        With SEARCH_USER_ID
            .DisplayMember = "Name"
            .Items.Clear()
            .Items.Add(ITEM)
        End With
        With Reader
            Do While .Read
                DATA_READ_DB(Reader, "USER_ID", USER_ID)
                DATA_READ_DB(Reader, "USER_NAME", USER_NAME)
                ITEM = New MethodItem(USER_NAME, USER_ID)
                SEARCH_USER_ID.Items.Add(ITEM)
            Loop
            .Close()
        End With
        ' Starting at index 0 matters because BT_SEARCH_Click reads Items(SelectedIndex), which
        ' would fail at -1.
        SEARCH_USER_ID.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Recurses through nested containers. Each call adds new subscriptions, so running it twice on
    ''' the same form attaches every handler twice.
    ''' </summary>
    Public Sub My_AddHandler_INIT(ByVal Parent As Control)

        Dim CntlName As String
        Dim MyChild As Control
        Dim MyBtn As Button
        Dim MyText As TextBox
        Dim MyList As ComboBox
        Dim MyCheck As CheckBox
        Dim MyRadio As RadioButton
        Dim MyDate As DateTimePicker


        For Each MyChild In Parent.Controls
            CntlName = UCase(MyChild.Name)
            ' A control with children is only recursed into and gets no type-specific handler,
            ' though it still gets the KeyUp handler below.
            If MyChild.Controls.Count > 0 Then
                My_AddHandler_INIT(MyChild)
            ElseIf TypeOf MyChild Is Button Then
                MyBtn = MyChild
                AddHandler MyBtn.Click, AddressOf My_Button_Click
            ElseIf TypeOf MyChild Is TextBox Then
                MyText = MyChild
                AddHandler MyText.TextChanged, AddressOf My_Text_EditChange
                AddHandler MyText.GotFocus, AddressOf My_Text_GotFocus
                AddHandler MyText.LostFocus, AddressOf My_Text_LostFocus
            ElseIf TypeOf MyChild Is ComboBox Then
                MyList = MyChild
                AddHandler MyList.SelectedIndexChanged, AddressOf My_ComboBox_Change
                AddHandler MyList.TextChanged, AddressOf My_Combo_EditChange
            ElseIf TypeOf MyChild Is CheckBox Then
                MyCheck = MyChild
                AddHandler MyCheck.CheckedChanged, AddressOf My_CheckBox_Checked
            ElseIf TypeOf MyChild Is RadioButton Then
                MyRadio = MyChild
                AddHandler MyRadio.CheckedChanged, AddressOf My_RadioButton_Checked
            ElseIf TypeOf MyChild Is DateTimePicker Then
                MyDate = MyChild
                AddHandler MyDate.ValueChanged, AddressOf My_DateTimePicker_ValueChanged
            End If
            AddHandler MyChild.KeyUp, AddressOf My_Cntl_KeyDown
        Next

    End Sub

    Public Sub My_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    Public Sub My_Combo_EditChange(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub My_Text_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim temp As TextBox
        temp = sender
    End Sub

    Private Sub My_Text_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim MyGrid As TextBox
        MyGrid = sender

    End Sub

    Public Sub My_Text_EditChange(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    Public Sub My_ComboBox_Change(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    Public Sub My_RadioButton_Checked(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    Public Sub My_CheckBox_Checked(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim MyCheck As CheckBox
        MyCheck = sender

    End Sub

    Private Sub My_DateTimePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim MyDate As DateTimePicker
        MyDate = sender
    End Sub


    ''' <summary>
    ''' Attached to KeyUp. It marks every key as handled; Enter moves focus with a Tab keystroke,
    ''' and Escape does nothing.
    ''' </summary>
    Private Sub My_Cntl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim Cntl As Control
        Cntl = sender
        e.Handled = True
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")

            ' sender is an Object, so .name is resolved at run time. Pressing Enter in any of
            ' these fields also reruns the search.
            If sender.name = "SEARCH_PRJ_CUST" Or sender.name = "SEARCH_PRJ_EQUIP_NAME" Or sender.name = "SEARCH_PRJ_CUST_PROJECT_NAME" Or sender.name = "SEARCH_PRJ_CUSTOMER" Or sender.name = "PRJ_EQUIP_USAGE" Or sender.name = "PRJ_EQUIP_LOCATION" Then
                Call BT_SEARCH_Click(Nothing, Nothing)
            End If
        ElseIf e.KeyCode = Keys.Escape Then
        End If
    End Sub

    Private Sub BT_PRJ_OPEN_Click(sender As Object, e As EventArgs) Handles BT_PRJ_OPEN.Click
        If DataGridView.RowCount <= 0 Then Exit Sub
        PROJECT_OPEN = True
        ' The project number passed to the caller comes from the PRJ_NO column of the current grid
        ' row.
        Call Grid_Data(PRJ_NO_OPEN, DataGridView, "PRJ_NO", -1)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each filled field adds one "column LIKE ?" term and one parameter, in the same order. A
    ''' connector is added only when a term already exists. For example, owner "ABC" and project
    ''' name "Fan" with CB_AND checked give " PRJ_OWNER LIKE ?  AND  PRJ_PROJECT_NAME LIKE ? " with
    ''' the parameters "%ABC%" and "%Fan%".
    ''' </summary>
    Private Sub BT_SEARCH_Click(sender As Object, e As EventArgs) Handles BT_SEARCH.Click
        Dim SQL As String
        Dim Ds As DataSet
        Dim Da As DbDataAdapter
        Dim Dt As DataTable
        Dim MyData As DataTable
        Dim SelectCom As OleDbCommand
        Dim SearchParams As New List(Of String)

        Dim MySQL As MethodItem
        Dim MyChecked As Boolean
        MyChecked = CB_AND.Checked
        Dim SearchString As String = ""

        If SEARCH_PRJ_CUST.Text <> "" Then
            If SearchString <> "" Then
                If MyChecked Then
                    SearchString &= " AND "
                Else
                    SearchString &= " OR "
                End If
            End If
            SearchString &= " PRJ_OWNER LIKE ? "
            SearchParams.Add("%" & SEARCH_PRJ_CUST.Text & "%")
        End If
        If SEARCH_PRJ_CUST_PROJECT_NAME.Text <> "" Then
            If SearchString <> "" Then
                If MyChecked Then
                    SearchString &= " AND "
                Else
                    SearchString &= " OR "
                End If
            End If
            SearchString &= " PRJ_PROJECT_NAME LIKE ? "
            SearchParams.Add("%" & SEARCH_PRJ_CUST_PROJECT_NAME.Text & "%")
        End If
        If SEARCH_PRJ_CUSTOMER.Text <> "" Then
            If SearchString <> "" Then
                If MyChecked Then
                    SearchString &= " AND "
                Else
                    SearchString &= " OR "
                End If
            End If
            SearchString &= " PRJ_CUSTOMER LIKE ? "
            SearchParams.Add("%" & SEARCH_PRJ_CUSTOMER.Text & "%")
        End If
        ' Items hold MethodItem objects, so this cast relies on LOAD_USER_LIST having filled the
        ' combo.
        MySQL = SEARCH_USER_ID.Items(SEARCH_USER_ID.SelectedIndex)
        If MySQL.Name <> "전체" Then
            If SearchString <> "" Then
                If MyChecked Then
                    SearchString &= " AND "
                Else
                    SearchString &= " OR "
                End If
            End If
            SearchString &= " USER_ID LIKE ? "
            ' The ID is passed without wildcards, so this LIKE matches only the exact ID unless
            ' the ID itself contains wildcard characters.
            SearchParams.Add("" & MySQL.Value)
        End If

        ' With no filters, the search falls back to a two-digit year plus a two-digit month. For
        ' example, year 5 of a century and month 11 give " PRJ_NO > '0511'". The comparison is by
        ' string, so '0511-1' also passes, which keeps the current month's projects.
        If SearchString = "" Then SearchString = " PRJ_NO > '" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "'"

        SQL = "SELECT PRJ_NO, PRJ_OWNER, PRJ_CUSTOMER, PRJ_PROJECT_NAME, PRJ_EQUIP_NAME," &
            " PRJ_EQUIP_NO, PRJ_SITE, PRJ_SERVICE_AREA, PRJ_QTY_OPERRATE, PRJ_QTY_STANBY," &
            " PRJ_DATE, PRJ_PER_CREATION, PRJ_PER_CHECKED, PRJ_PER_APPROVAL, PRJ_PER_CUSTOMER," &
            " PRJ_PER_USER, PRJ_REMARK, PRJ_REFERENCE, FAN_TYPE, FAN_TYPE_DETAIL " &
            " FROM " & TABLE_FAN_DESIGN_T & " WHERE " & SearchString
        MyData = New DataTable
        Ds = New DataSet
        Dt = New DataTable
        SelectCom = New OleDbCommand(SQL, PJ_Cconnection())
        ' OleDb parameters are positional: the "?" name is ignored, and this loop's order must
        ' match the order of the "?" marks in SearchString.
        For Each SearchParam As String In SearchParams
            SelectCom.Parameters.AddWithValue("?", SearchParam)
        Next
        Da = New OleDbDataAdapter(SelectCom)
        ' The invariant locale keeps the table's comparisons and formatting the same on any
        ' machine.
        Dt.Locale = CultureInfo.InvariantCulture
        Dt.Clear()
        Da.Fill(Dt)
        DataGridView.DataSource = Dt
    End Sub

    ''' <summary>
    ''' Runs on every selection change, including when the grid is rebound after a search.
    ''' </summary>
    Private Sub DataGridView_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView.SelectionChanged
        Call Grid_Data(PRJ_NO.Text, DataGridView, "PRJ_NO", -1)
        Call Grid_Data(PRJ_OWNER.Text, DataGridView, "PRJ_OWNER", -1)
        Call Grid_Data(PRJ_CUSTOMER.Text, DataGridView, "PRJ_CUSTOMER", -1)
        Call Grid_Data(PRJ_PROJECT_NAME.Text, DataGridView, "PRJ_PROJECT_NAME", -1)
        Call Grid_Data(PRJ_EQUIP_NAME.Text, DataGridView, "PRJ_EQUIP_NAME", -1)
        Call Grid_Data(PRJ_EQUIP_NO.Text, DataGridView, "PRJ_EQUIP_NO", -1)
        Call Grid_Data(PRJ_EQUIP_NO.Text, DataGridView, "PRJ_EQUIP_NO", -1)
        Call Grid_Data(PRJ_SITE.Text, DataGridView, "PRJ_SITE", -1)
        Call Grid_Data(PRJ_SERVICE_AREA.Text, DataGridView, "PRJ_SERVICE_AREA", -1)
        Call Grid_Data(PRJ_QTY_OPERRATE.Text, DataGridView, "PRJ_QTY_OPERRATE", -1)
        Call Grid_Data(PRJ_QTY_STANBY.Text, DataGridView, "PRJ_QTY_STANBY", -1)
        Call Grid_Data(PRJ_DATE.Text, DataGridView, "PRJ_DATE", -1)
        Call Grid_Data(PRJ_PER_CREATION.Text, DataGridView, "PRJ_PER_CREATION", -1)
        Call Grid_Data(PRJ_PER_CHECKED.Text, DataGridView, "PRJ_PER_CHECKED", -1)
        Call Grid_Data(PRJ_PER_APPROVAL.Text, DataGridView, "PRJ_PER_APPROVAL", -1)
        Call Grid_Data(PRJ_PER_CUSTOMER.Text, DataGridView, "PRJ_PER_CUSTOMER", -1)
        Call Grid_Data(PRJ_PER_USER.Text, DataGridView, "PRJ_PER_USER", -1)
    End Sub

    Private Sub BT_PRJ_DELETE_Click(sender As Object, e As EventArgs) Handles BT_PRJ_DELETE.Click
        If DataGridView.RowCount <= 0 Then Exit Sub
        ' Nothing is removed unless the user answers Yes.
        If MsgBox("선택하신 프로제트를 삭제하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The project number is reread from the current row before the delete, so it matches
            ' the highlighted project.
            Call Grid_Data(PRJ_NO.Text, DataGridView, "PRJ_NO", -1)
            DELETE_DESIGN_DB(PRJ_NO.Text)
            ' The history entry is written after the delete and before the grid refresh.
            USER_LOGIN_HST("프로젝트 SAVE",
                           "PRJ_OWNER:" & PRJ_OWNER.Text &
                           ",PRJ_CUSTOMER:" & PRJ_CUSTOMER.Text &
                           ",PRJ_PROJECT_NAME:" & PRJ_PROJECT_NAME.Text &
                           ",PRJ_EQUIP_NAME:" & PRJ_EQUIP_NAME.Text)
            ' Rerunning the search refreshes the grid so the deleted row no longer shows.
            Call BT_SEARCH_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Writes the project data edited in the detail panel back to the selected project.
    ''' </summary>
    Private Sub BT_PRJ_UPDATE_Click(sender As Object, e As EventArgs) Handles BT_PRJ_UPDATE.Click
        ' Or evaluates both sides, which is harmless here since both are plain reads.
        If DataGridView.RowCount <= 0 Or PRJ_NO.Text = "" Then Exit Sub
        Dim FIELDS() As String = {"PRJ_OWNER", "PRJ_CUSTOMER", "PRJ_PROJECT_NAME", "PRJ_EQUIP_NAME", "PRJ_EQUIP_NO", "PRJ_SITE",
                                  "PRJ_SERVICE_AREA", "PRJ_QTY_OPERRATE", "PRJ_QTY_STANBY", "PRJ_DATE", "PRJ_PER_CREATION",
                                  "PRJ_PER_CHECKED", "PRJ_PER_APPROVAL", "PRJ_PER_CUSTOMER", "PRJ_PER_USER"}
        ' String.Join builds "PRJ_OWNER = ?, PRJ_CUSTOMER = ?, … PRJ_PER_USER = ? WHERE PRJ_NO =
        ' ?", which needs 16 positional parameters: 15 fields plus the key.
        Dim Com As New OleDbCommand("UPDATE " & TABLE_FAN_DESIGN_T & " SET " & String.Join(" = ?, ", FIELDS) & " = ? WHERE PRJ_NO = ?", PJ_Cconnection())
        For Each FIELD As String In FIELDS
            ' Controls.Find searches nested containers, so each field name needs a control with
            ' exactly that name. Index (0) throws if none exists. The "@" names are ignored by
            ' OleDb, so only the order matters.
            Com.Parameters.AddWithValue("@" & FIELD, Me.Controls.Find(FIELD, True)(0).Text)
        Next
        ' Added last to match the final "?" in the WHERE clause.
        Com.Parameters.AddWithValue("@PRJ_NO", PRJ_NO.Text)
        Com.ExecuteNonQuery()
        ' The grid is refilled so it shows the values just written.
        Call BT_SEARCH_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' A double-click opens the project through the same path as the open button, including its
    ''' empty-grid check.
    ''' </summary>
    Private Sub DataGridView_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView.CellMouseDoubleClick
        Call BT_PRJ_OPEN_Click(Nothing, Nothing)
    End Sub
End Class
