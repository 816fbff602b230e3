' Lets the user pick source curves from three grids: AMCA master records, standard fan data
' filtered by fan and fan detail, and test projects searched by number and project fields. Chosen
' AMCA curves are collected into the _CURVE_MANAGER_REC array, which the LV_CURVE list view
' mirrors. Loading fills the fan combo, and setting its index cascades through
' cboFan_SelectedIndexChanged and cboFanDetail_SelectedIndexChanged into FAN_DATA_DISPLAY.
' Selecting a row in any grid passes its model, RPM and impeller values to Grid_Data along with
' that grid's text boxes. Adding a curve grows the array by one, fills the new last element and
' appends a matching list row, so array and list indices must stay aligned.
Partial Public Class frm_CurveManager
    Inherits System.Windows.Forms.Form

    Public WithEvents DataCurve As System.Windows.Forms.ListView
    Public WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader

#Region " Windows 기본 색상 초기화 "
    ''' <summary>
    ''' Clears the collected curve records, then fills the fan combo with FanName from each row in
    ''' FanID order; FanID only sets the ordering.
    ''' </summary>
    Private Sub frm_CurveManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rd As OleDb.OleDbDataReader
        Dim CMD1 As System.Data.OleDb.OleDbCommand

        _CURVE_MANAGER_REC = Nothing
        CMD1 = New OleDb.OleDbCommand("SELECT DISTINCT FanName, FanID FROM FANInfo ORDER BY FanID ", SQL_CON)
        rd = CMD1.ExecuteReader
        cboFan.Items.Clear()

        Do While rd.Read()
            cboFan.Items.Add(rd.GetValue(0))
        Loop
        rd.Close()
        ' Setting index 0 raises cboFan_SelectedIndexChanged, which loads the detail combo and,
        ' through it, the standard grid; this needs at least one FANInfo row, or the assignment
        ' throws.
        cboFan.SelectedIndex = 0
        FORM_LOAD = True
        AMCA_DATA_DISPLAY()
        _WINDOWS_COLOR_COMBO_INIT()
    End Sub



    ''' <summary>
    ''' Prepares each color box through _WINDOWS_COLOR_T_INIT before giving it a default color name,
    ''' so each curve source starts with its own color: AMCA black, standard red, test dodgerblue
    ''' and the remaining box green.
    ''' </summary>
    Sub _WINDOWS_COLOR_COMBO_INIT()
        _WINDOWS_COLOR_T_INIT(TB_AMCA_COLOR)
        _WINDOWS_COLOR_T_INIT(TB_STD_COLOR)
        _WINDOWS_COLOR_T_INIT(TB_TEST_COLOR)
        _WINDOWS_COLOR_T_INIT(TB_COLOR)
        '-------------------------------------------------------------
        TB_AMCA_COLOR.Text = "black"
        TB_STD_COLOR.Text = "red"
        TB_TEST_COLOR.Text = "dodgerblue"
        TB_COLOR.Text = "green"

    End Sub

    Private Sub cboFan_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFan.SelectedIndexChanged
        Dim rd As OleDb.OleDbDataReader
        Dim tmpFanDName As String
        Dim CMD As System.Data.OleDb.OleDbCommand
        Dim i As Integer
        ' Reloads the detail combo for the chosen fan name, storing each row's FanNo in FanDNo at
        ' the same index as its combo item, so FAN_DATA_DISPLAY can map SelectedIndex back to a
        ' FanNo.
        tmpFanDName = "SELECT DISTINCT FanDName, FanNo , FanDNo FROM FANInfo where FANNAME = ?  order by FanDNo "
        CMD = New OleDb.OleDbCommand(tmpFanDName, SQL_CON)
        ' OleDb binds ? by position, so the single placeholder takes the fan name.
        CMD.Parameters.AddWithValue("?", cboFan.Text)

        rd = CMD.ExecuteReader
        cboFanDetail.Items.Clear()
        i = 0
        Do While rd.Read()
            cboFanDetail.Items.Add(rd.GetValue(0))
            FanDNo(i) = rd.GetValue(1)
            i = i + 1
        Loop
        rd.Close()
        '--------------------------------------------------------------------------------------
        Select Case cboFan.Text
            Case FAN_TYPE_STRING(0), FAN_TYPE_STRING(1)
                cboFanDetail.SelectedIndex = 1
            Case FAN_TYPE_STRING(2)
                cboFanDetail.SelectedIndex = 2
            Case Else
                cboFanDetail.SelectedIndex = 0
        End Select
    End Sub

    ''' <summary>
    ''' Reloads all AMCA master rows into Data_table_Amca and binds it to DataGridViewAmca; the inch
    ''' and mm inlet diameters are aliased INCH and MM, and MM is what the AMCA selection handler
    ''' reads as impeller size.
    ''' </summary>
    Sub AMCA_DATA_DISPLAY()

        Dim tmpSql As String
        ' Any runtime error jumps to Err_Proc; a normal run also falls through to that label,
        ' where Err.Number is 0 and no message shows.
        On Error GoTo Err_Proc
        tmpSql = "SELECT [AMCA_NO],[MODEL],[FAN모델],[검사일],[InletArea_dia_inch] as INCH,[InletArea_dia_mm] as MM,[RPM] " &
                 "FROM [GSFAN].[dbo].[AMCA_MASTER_T]"
        d_Adapter = New OleDb.OleDbDataAdapter(tmpSql, SQL_CON)
        Dim cb_Amca As New OleDb.OleDbCommandBuilder(d_Adapter)
        Data_table_Amca.Locale = System.Globalization.CultureInfo.InvariantCulture
        ' Clearing before Fill keeps repeated calls from appending duplicate rows to the shared
        ' table.
        Data_table_Amca.Clear()
        d_Adapter.Fill(Data_table_Amca)
        DataGridViewAmca.DataSource = Data_table_Amca


Err_Proc:
        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    ''' <summary>
    ''' Builds the standard-data query from the FanNo stored for the selected detail item, fills a
    ''' fresh Data_table_Std and binds it; the search start and end flow columns stay in the table
    ''' but are hidden in the grid.
    ''' </summary>
    Sub FAN_DATA_DISPLAY()
        Dim i As Integer = 0
        Dim qry As String
        qry = "SELECT NO, [Model], [SEARCHRPM] as RPM, [날개경], [DIA], [X], [Y], [날개각도], [검색시작풍량], [검색종료풍량]"
        qry = qry & " FROM 정보목록  "

        ' Requires a selected detail item: FanDNo is indexed by SelectedIndex, and -1 would be out
        ' of range.
        qry = qry & " WHERE 정보목록.FanType = " & FanDNo(cboFanDetail.SelectedIndex) & "  ORDER BY NO, [MODEL]"

        d_Adapter = New OleDb.OleDbDataAdapter(qry, SQL_CON)
        ' Fill the DataTable.
        Data_table_Std = New DataTable()
        Data_table_Std.Locale = System.Globalization.CultureInfo.InvariantCulture
        Data_table_Std.Clear()
        d_Adapter.Fill(Data_table_Std)
        DataGridViewStd.DataSource = Data_table_Std
        ' Grid columns exist only after DataSource is set, so hiding must follow the binding.
        DataGridViewStd.Columns("검색시작풍량").Visible = False
        DataGridViewStd.Columns("검색종료풍량").Visible = False
    End Sub

#End Region

    Private Sub cboFanDetail_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFanDetail.SelectedIndexChanged
        FAN_DATA_DISPLAY()
    End Sub

    Private Sub BT_SEARCH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_SEARCH.Click
        '**********************
        '*  DATA_DISP 
        '***********************
        DATA_DISP()
    End Sub


    ''' <summary>
    ''' Searches Test_Project with one LIKE condition per non-empty box, joined with and, and binds
    ''' the result to DataGridViewTest.
    ''' </summary>
    Sub DATA_DISP()
        Dim ti As Integer
        Dim tmpNo As String
        Dim tmpSql As String
        Dim cb_Amca As System.Data.Common.DbCommandBuilder
        tmpNo = TB_Project_No.Text

        Dim tmpProject(2) As String

        Dim i As Integer
        Dim tmpParams As New List(Of String)

        On Error GoTo Err_Proc

        tmpSql = "SELECT Project_No AS TEST_NO, " &
                   " [Fan_00] as MODEL, " &
                   "[Fan_04] as RPM, " &
                   "Project_00 AS CUSTOMER, " &
                   "Project_01 AS PROJECT, Project_02 AS LOCATION " &
                   "FROM Test_Project "
        ti = 0


        Dim tmp_where As String
        tmp_where = ""

        ' ti counts conditions already added, so only the first one goes without a leading and.
        If tmpNo <> "" Then
            tmp_where = tmp_where & " Project_No like ?"
            tmpParams.Add("%" & Trim(tmpNo) & "%")
            ti = 1
        End If
        tmpProject(0) = TB_Project0.Text
        tmpProject(1) = TB_Project1.Text
        tmpProject(2) = TB_Project2.Text

        ' The index picks both the text box and the column name, giving Project_00, Project_01 and
        ' Project_02, the CUSTOMER, PROJECT and LOCATION columns.
        For i = 0 To 2
            If tmpProject(i) <> "" Then
                tmp_where = tmp_where & vbCrLf & IIf(ti >= 1, " and ", "") & " Project_0" & i & " like ? "
                ' Parameters are appended in the same order as their placeholders, which
                ' positional binding needs. Example: number A1 and TB_Project1 X give Project_No
                ' like ? then, on a new line, and Project_01 like ?, with parameters %A1% then
                ' %X%.
                tmpParams.Add("%" & Trim(tmpProject(i)) & "%")
                ti = ti + 1
            End If
        Next

        ' With every box empty no Where is added and all projects are returned.
        If tmp_where <> "" Then
            tmp_where = " Where " & tmp_where
        End If

        ' Order by 1 sorts on the first select column, TEST_NO.
        tmpSql = tmpSql & tmp_where & " Order by 1"

        Dim cmdSearch As New OleDb.OleDbCommand(tmpSql, SQL_CON)
        For Each tmpParam As String In tmpParams
            cmdSearch.Parameters.AddWithValue("?", tmpParam)
        Next
        d_Adapter = New OleDb.OleDbDataAdapter(cmdSearch)
        cb_Amca = New OleDb.OleDbCommandBuilder(d_Adapter)
        Data_table_Test.Locale = System.Globalization.CultureInfo.InvariantCulture
        Data_table_Test.Clear()
        d_Adapter.Fill(Data_table_Test)
        DataGridViewTest.DataSource = Data_table_Test


Err_Proc:
        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    ''' <summary>
    ''' The guards make sure a current row exists before Grid_Data is called for the MODEL and RPM
    ''' columns.
    ''' </summary>
    Private Sub DataGridViewTest_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewTest.SelectionChanged
        If DataGridViewTest.RowCount <= 0 Then Exit Sub
        If DataGridViewTest.CurrentRow Is Nothing Then Exit Sub
        Grid_Data(TB_TEST_MODEL.Text, DataGridViewTest, "MODEL", -1)
        Grid_Data(TB_TEST_RPM.Text, DataGridViewTest, "RPM", -1)

    End Sub

    ''' <summary>
    ''' Uses the standard query's own column names Model and 날개경, which are not aliased there.
    ''' </summary>
    Private Sub DataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewStd.SelectionChanged
        If DataGridViewStd.RowCount <= 0 Then Exit Sub

        If DataGridViewStd.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Grid_Data(TB_STD_MODEL.Text, DataGridViewStd, "Model", -1)
        Grid_Data(TB_STD_RPM.Text, DataGridViewStd, "RPM", -1)
        Grid_Data(TB_STD_IMPELLER.Text, DataGridViewStd, "날개경", -1)
    End Sub

    Private Sub DataGridViewAmca_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewAmca.SelectionChanged
        If DataGridViewAmca.RowCount <= 0 Then
            Exit Sub
        End If
        If DataGridViewAmca.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Grid_Data(AMCA_NO_성능, DataGridViewAmca, "AMCA_NO", -1)
        Grid_Data(TB_AMCA_MODEL.Text, DataGridViewAmca, "FAN모델", -1)
        Grid_Data(TB_AMCA_RPM.Text, DataGridViewAmca, "RPM", -1)
        Grid_Data(TB_AMCA_IMPELLER.Text, DataGridViewAmca, "MM", -1)

    End Sub


    ''' <summary>
    ''' Removes the record at index NO by copying the array aside, shrinking it by one and shifting
    ''' later elements down. Example: indices 0 to 3 with NO = 1 leave old elements 0, 2, 3. An
    ''' upper bound below 1, meaning a single element, empties the array whatever NO is.
    ''' </summary>
    Sub DEL__CURVE_MANAGER_REC(ByVal NO As Integer)

        On Error GoTo Err_Proc

        If _CURVE_MANAGER_REC.GetUpperBound(0) < 1 Then
            _CURVE_MANAGER_REC = Nothing
            Exit Sub
        End If

        Dim i As Integer = 0
        Dim tm(_CURVE_MANAGER_REC.GetUpperBound(0)) As _CURVE_MANAGER_RECORD
        For i = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)
            tm(i) = _CURVE_MANAGER_REC(i)
        Next
        ' ReDim without Preserve discards the contents, which is why the copy in tm is taken
        ' first.
        ReDim _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0) - 1)
        For i = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)
            If i >= NO Then
                _CURVE_MANAGER_REC(i) = tm(i + 1)
            Else
                _CURVE_MANAGER_REC(i) = tm(i)
            End If
        Next
Err_Proc:
        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Grows the record array by one, or creates a single element when it is Nothing; the new last
    ''' element keeps default values for the caller to fill.
    ''' </summary>
    Sub ADD__CURVE_MANAGER_REC()
        On Error GoTo Err_Proc
        Dim i As Integer = 0
        If _CURVE_MANAGER_REC Is Nothing Then
            ReDim _CURVE_MANAGER_REC(0)
        Else
            Dim TM(_CURVE_MANAGER_REC.GetUpperBound(0) + 1) As _CURVE_MANAGER_RECORD
            For i = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)
                TM(i) = _CURVE_MANAGER_REC(i)
            Next
            ' This ReDim clears the array, so values are restored from TM; the last slot has no
            ' earlier value and stays default.
            ReDim _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0) + 1)
            For i = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)
                _CURVE_MANAGER_REC(i) = TM(i)
            Next
        End If
Err_Proc:
        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Appends a list row for the last record, with curve type name, model, RPM, converted RPM,
    ''' impeller, converted impeller, density and color, then selects the row at the record's index,
    ''' which assumes one list row per record in the same order.
    ''' </summary>
    Sub ADD_LV_CURVE()
        Dim i As Integer = _CURVE_MANAGER_REC.GetUpperBound(0)
        With LV_CURVE
            Dim tmp As ListViewItem = .Items.Add(CURVE_TYPE___NAME(_CURVE_MANAGER_REC(i).CURVE_TYPE))
            tmp.SubItems.Add(_CURVE_MANAGER_REC(i).MODEL_NAME)            '1 Model
            tmp.SubItems.Add(_CURVE_MANAGER_REC(i).RPM)                   '2
            tmp.SubItems.Add(_CURVE_MANAGER_REC(i).RPM_EDIT)              '3
            tmp.SubItems.Add(_CURVE_MANAGER_REC(i).IMPELLER)              '4
            tmp.SubItems.Add(_CURVE_MANAGER_REC(i).IMPELLER_EDIT)         '5
            tmp.SubItems.Add(_CURVE_MANAGER_REC(i).DENSITY)            '6
            tmp.SubItems.Add(_CURVE_MANAGER_REC(i).COLOR)
            LV_CURVE.Items(i).Selected = True
        End With


    End Sub

    ''' <summary>
    ''' Validates the three converted values, then appends an AMCA curve record built from the AMCA
    ''' text boxes and shows it in the list.
    ''' </summary>
    Private Sub BT_AMCA_ADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_AMCA_ADD.Click
        On Error GoTo Err_Proc
        If DataGridViewAmca.RowCount <= 0 Then Exit Sub
        If DataGridViewAmca.CurrentRow Is Nothing Then Exit Sub
        ' Refreshes AMCA_NO_성능 from the current row so the stored number matches the selection at
        ' click time.
        Grid_Data(AMCA_NO_성능, DataGridViewAmca, "AMCA_NO", -1)
        ' Val yields 0 for blank or non-numeric text, so such input fails the same test as zero or
        ' negative values, and focus returns to the offending box.
        If Val(TB_AMCA_RPM_EDIT.Text) <= 0 Then
            MsgBox("환산 RPM을 입력하세요.")
            TB_AMCA_RPM_EDIT.Focus()
            Exit Sub
        End If
        If Val(TB_AMCA_IMPELLER_EDIT.Text) <= 0 Then
            MsgBox("환산 임펠러경을 입력하세요.")
            TB_AMCA_IMPELLER_EDIT.Focus()
            Exit Sub
        End If
        If Val(TB_AMCA_DENSITY.Text) <= 0 Then
            MsgBox("환산 밀도을 입력하세요.")
            TB_AMCA_DENSITY.Focus()
            Exit Sub
        End If

        ADD__CURVE_MANAGER_REC()
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).CURVE_TYPE = CURVE_TYPE___.AMCA
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).AMCA_NO = AMCA_NO_성능
        ' An AMCA curve has no test or standard source, so those fields are blanked; RPM, impeller
        ' and density keep both the original and the converted value.
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).TEST_NO = ""
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).FanType = ""
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).FanModel = 0
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).MODEL_NAME = TB_AMCA_MODEL.Text
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).RPM = Val(TB_AMCA_RPM.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).RPM_EDIT = Val(TB_AMCA_RPM_EDIT.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).IMPELLER = Val(TB_AMCA_IMPELLER.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).IMPELLER_EDIT = Val(TB_AMCA_IMPELLER_EDIT.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).DENSITY = Val(TB_AMCA_DENSITY.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).COLOR = TB_AMCA_COLOR.Text
        ADD_LV_CURVE()
Err_Proc:
        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

End Class
