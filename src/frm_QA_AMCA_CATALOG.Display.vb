' Code for the form's display side. It loads AMCA sound test rows and converts their flow and
' pressure units, and it reports the flow, pressure, power, dB(A) and efficiency range between the
' lowest and highest RPM. It writes a performance chart for the saved catalogue and shows it as a
' pivot grid with colour-coded search differences, and it lists catalogues filtered by the search
' boxes. MIN_MAX_CALCULATION must succeed first, because it fills MIN_MAX_AMCA_REC.LIST_RPM, which
' MAKE_GRID_CMM_MMAQ reads for the RPM range. The form-level d_Adapter and commandbuilder are
' replaced on every grid load.
Imports System.Data.OleDb
Imports System.Globalization
Imports _Dorrerix_Fan_Design.Mod_Curve_CALCULATION
Imports _Dorrerix_Fan_Design.Main_Function
Imports _Dorrerix_Fan_Design.Mod_Fan_Define_Rec_Var
Imports _Dorrerix_Fan_Design.DataBase_Control
Imports _Dorrerix_Fan_Design._FAN__Record_Define

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths

Partial Public Class frm_QA_AMCA_CATALOG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the sound rows for the AMCA number selected in TB_AMCA_DBA, converts them for display,
    ''' then loads the sound array that MIN_MAX_CALCULATION and the chart use.
    ''' </summary>
    Public Sub GRID_소음_DISP()
        ' Any runtime error jumps to the label at the end. On success execution also falls through
        ' that label, but Err.Number is 0 there, so no message appears.
        On Error GoTo ERROR_Renamed
        Dim Conv_풍량 As Double

        '-------------------------------
        AMCA_소음 = AMCA_MASTER_READ(TB_AMCA_NO(TB_AMCA_DBA.SelectedIndex))

        Dim strSQL As String
        Dim J As Integer
        ' The AMCA number is passed as the single positional OleDb parameter, and rows are ordered
        ' by NO so the grid follows test-point order.
        strSQL = "SELECT *  FROM " & TABLE_AMCA_TEST_SOUND_T & " WHERE AMCA_NO = ? order by no "
        d_Adapter = New OleDb.OleDbDataAdapter(strSQL, SQL_CON)
        CType(d_Adapter, OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", TB_AMCA_NO(TB_AMCA_DBA.SelectedIndex))
        commandbuilder = New OleDbCommandBuilder(d_Adapter)
        소음_table.Locale = CultureInfo.InvariantCulture

        소음_table.Clear()
        ' DataTable.Clear removes rows but keeps columns, so the table reuses its schema between
        ' selections.
        d_Adapter.Fill(소음_table)
        DataGrid소음.DataSource = 소음_table

        Dim Data_Str As String = ""
        For J = 0 To DataGrid소음.RowCount - 1
            Grid_Data(Data_Str, DataGrid소음, "풍량", J)
            ' Data_Str is converted implicitly to Double. A blank or non-numeric cell raises an
            ' error and stops the loop via the handler. Example: 10 with a 풍량_변환 of 60 becomes
            ' 600.
            Conv_풍량 = Data_Str * AMCA_CONVERSION_UNIT.풍량_변환
            ' The converted value is written back into the same grid cell, so the bound table now
            ' holds converted values, not raw ones.
            Grid_Set_Data(Conv_풍량, DataGrid소음, "풍량", J)
            Grid_Data(Data_Str, DataGrid소음, "정압", J)
            Conv_풍량 = Data_Str * AMCA_CONVERSION_UNIT.압력_변환
            Grid_Set_Data(Conv_풍량, DataGrid소음, "정압", J)
        Next

        AMCA_STRUCT_SOUND_DATA_READ(TB_AMCA_NO(TB_AMCA_DBA.SelectedIndex), _AMCA_소음_ARRAY)

ERROR_Renamed:
        If Err.Number <> 0 Then MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                                           "[에러내용]:[" & Err.Description & "]")
    End Sub


    ''' <summary>
    ''' One handler serves several colour combos. The combo's text is looked up as a colour record,
    ''' and the target box is chosen by a substring of the sender's name; the first matching branch
    ''' wins.
    ''' </summary>
    Private Sub TB_COLOR_CMM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TB_COLOR_EFF.SelectedIndexChanged, TB_COLOR_USE_RANGE.SelectedIndexChanged, TB_COLOR_DBA.SelectedIndexChanged, TB_COLOR_KW.SelectedIndexChanged, TB_COLOR_MMAQ.SelectedIndexChanged
        Dim ComboBox_Sender As ComboBox = CType(sender, ComboBox)
        Dim Color_값 As String = ComboBox_Sender.Text
        Dim COLOR_RECORD As _WINDOWS_COLOR_RECORD = SELECT_WINDOWS_COLOR_(Color_값)
        If ComboBox_Sender.Name.Contains("_CMM") Then
            TB_MAX_CMM.ForeColor = System.Drawing.Color.FromArgb(COLOR_RECORD.R, COLOR_RECORD.G, COLOR_RECORD.B)
        ElseIf ComboBox_Sender.Name.Contains("_MMAQ") Then
            TB_MAX_MMAQ.ForeColor = System.Drawing.Color.FromArgb(COLOR_RECORD.R, COLOR_RECORD.G, COLOR_RECORD.B)
        ElseIf ComboBox_Sender.Name.Contains("_KW") Then
            TB_MAX_KW.ForeColor = System.Drawing.Color.FromArgb(COLOR_RECORD.R, COLOR_RECORD.G, COLOR_RECORD.B)
        ElseIf ComboBox_Sender.Name.Contains("_DBA") Then
            TB_MAX_DBA.ForeColor = System.Drawing.Color.FromArgb(COLOR_RECORD.R, COLOR_RECORD.G, COLOR_RECORD.B)
        ElseIf ComboBox_Sender.Name.Contains("_RANGE") Then
            LABEL_COLOR_USE_RANGE.ForeColor = System.Drawing.Color.FromArgb(COLOR_RECORD.R, COLOR_RECORD.G, COLOR_RECORD.B)
        ElseIf ComboBox_Sender.Name.Contains("_EFF") Then
            TB_MAX_ETAT.ForeColor = System.Drawing.Color.FromArgb(COLOR_RECORD.R, COLOR_RECORD.G, COLOR_RECORD.B)
        End If
    End Sub

    Private Sub BT_MAX_Click(sender As Object, e As EventArgs) Handles BT_MAX.Click
        ' True makes MIN_MAX_CALCULATION also show the ranges in a message box.
        MIN_MAX_CALCULATION(True)
    End Sub

    Private Sub BT_GRAPH_Click(sender As Object, e As EventArgs) Handles BT_GRAPH.Click
        ' PRINT_NOW is cleared so the graph is drawn for the screen, then the first tab is brought
        ' forward to show it.
        PRINT_NOW = False
        DrawGraph_GRAPH()
        TabControl1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Checks the inputs, takes the form into _AMCA_CAT_T_REC and MIN_MAX_AMCA_REC (RPM list, axes,
    ''' margins) and shows in the MIN/MAX boxes what the lowest and highest RPM reach in the use
    ''' range; MSG_ also reports it in a message. False when the inputs, the test data or the wheel
    ''' diameter are missing.
    ''' </summary>
    Function MIN_MAX_CALCULATION(ByVal MSG_ As Boolean) As Boolean
        ' The result stays False unless every step up to the final assignment completes; an error
        ' skips that assignment.
        On Error GoTo ERROR_Renamed
        MIN_MAX_CALCULATION = False
        ' Or does not short-circuit, so all three tests run. Val gives 0 for blank or non-numeric
        ' text, so a blank wheel diameter also exits.
        If INPUT_CHEK("MIN_MAX_CALCULATION") = False Or _AMCA_CURVE_ARRAY Is Nothing Or Val(TB_WHEEL_DIA.Text) <= 0 Then Exit Function
        SAVE_DATA()
        ' The axes and RPM list are set from the picture box size after SAVE_DATA has copied the
        ' form into the records.
        Call AMCA_AXIS_SET(_AMCA_CAT_T_REC, MIN_MAX_AMCA_REC, pbGraph_VIEW.Width, pbGraph_VIEW.Height)
        ' Each row holds a (min, max) pair: 0 flow, 1 pressure, 2 kW, 3 dB(A), 4 efficiency. The
        ' flow start and end points bound the use range.
        Dim MIN_MAX As Double()() = AMCA_MIN_MAX(AMCA_성능, AMCA_소음, MIN_MAX_AMCA_REC.LIST_RPM, Val(TB_WHEEL_DIA.Text), _AMCA_CURVE_ARRAY, _AMCA_소음_ARRAY, False, TB_풍량시작_PT.Text, TB_풍량종료_PT.Text)
        ' Decimal places differ by quantity: one for CMM, mmAq and efficiency, two for kW, none
        ' for dB(A).
        TB_MIN_CMM.Text = MY_ROUND(MIN_MAX(0)(0), 1) : TB_MAX_CMM.Text = MY_ROUND(MIN_MAX(0)(1), 1)
        TB_MIN_MMAQ.Text = MY_ROUND(MIN_MAX(1)(0), 1) : TB_MAX_MMAQ.Text = MY_ROUND(MIN_MAX(1)(1), 1)
        TB_MIN_KW.Text = MY_ROUND(MIN_MAX(2)(0), 2) : TB_MAX_KW.Text = MY_ROUND(MIN_MAX(2)(1), 2)
        TB_MIN_DBA.Text = MY_ROUND(MIN_MAX(3)(0), 0) : TB_MAX_DBA.Text = MY_ROUND(MIN_MAX(3)(1), 0)
        TB_MIN_ETAT.Text = MY_ROUND(MIN_MAX(4)(0), 1) : TB_MAX_ETAT.Text = MY_ROUND(MIN_MAX(4)(1), 1)
        If MSG_ Then MY_MSG_BOX("CMM : " & TB_MIN_CMM.Text & " ~ " & TB_MAX_CMM.Text & vbCrLf & "mmAq : " & TB_MIN_MMAQ.Text & " ~ " & TB_MAX_MMAQ.Text & vbCrLf &
                                "kW : " & TB_MIN_KW.Text & " ~ " & TB_MAX_KW.Text & vbCrLf & "dB(A) : " & TB_MIN_DBA.Text & " ~ " & TB_MAX_DBA.Text & vbCrLf &
                                "효율 : " & TB_MIN_ETAT.Text & " ~ " & TB_MAX_ETAT.Text, "MAX확인")
        MIN_MAX_CALCULATION = True
ERROR_Renamed:
        If Err.Number <> 0 Then MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                                           "[에러내용]:[" & Err.Description & "]")
    End Function

    ''' <summary>
    ''' Writes the performance table of the shown catalogue (AMCA_CATALOG_CHART_T: for each flow of
    ''' LIST_CMM and pressure of LIST_MMAQ the real pressure, BHP, RPM, PWL and SPL, searched every
    ''' RPM STEP over the RPM list within 정압유효차이). SAVE_ (the single-catalogue run) then shows the
    ''' table; the batch over all catalogues shows each one as it opens it.
    ''' </summary>
    Sub MAKE_GRID_CMM_MMAQ(Optional ByVal SAVE_ As Boolean = True)
        ' The handler at the end also restores the default cursor, on both the error and the
        ' success path.
        On Error GoTo ERROR_Renamed
        ' A catalogue number of 0 or less, or non-numeric text, means the catalogue is not saved
        ' yet, so nothing is written.
        If Val(TB_CAT_NO.Text) <= 0 Then
            LBL_MESSAGE.BackColor = Color.Yellow
            LBL_MESSAGE.Text = "카다로그를 저장후 실행하세요."
            Exit Sub
        End If
        ' Recomputed silently because the RPM bounds passed below come from LIST_RPM, which this
        ' call rebuilds.
        If MIN_MAX_CALCULATION(False) = False Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ' The RPM range runs from the first to the last entry of LIST_RPM. CMM and mmAq lists come
        ' from split text boxes, and TB_DBA_ADD and TB_SOUND_DIST are passed on for the sound
        ' values. CNT is the number of chart rows written.
        Dim CNT As Integer = AMCA_CHART_MAKE(TB_CAT_NO.Text, TABLE_AMCA_CATALOG_CHART_T, STRING_SPLIT(TB_LIST_CMM.Text, True), STRING_SPLIT(TB_LIST_MMAQ.Text, True),
                                             MIN_MAX_AMCA_REC.LIST_RPM(0), MIN_MAX_AMCA_REC.LIST_RPM(MIN_MAX_AMCA_REC.LIST_RPM.GetUpperBound(0)), Val(TB_RPM_STEP.Text), Val(TB_MMAQ_DIFF.Text),
                                             AMCA_성능, AMCA_소음, Val(TB_WHEEL_DIA.Text), _AMCA_CURVE_ARRAY, _AMCA_소음_ARRAY, False,
                                             TB_풍량시작_PT.Text, TB_풍량종료_PT.Text, True, Val(TB_DBA_ADD.Text), Val(TB_SOUND_DIST.Text))
        LBL_MESSAGE.Text = "성능도표 " & CNT & " 건 작성"
        If SAVE_ Then VIEW_성능표_DISPLAY()
ERROR_Renamed:
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                                           "[에러내용]:[" & Err.Description & "]")
    End Sub

    Private Sub BT_PERFORM_Click(sender As Object, e As EventArgs) Handles BT_PERFORM.Click
        ' Inputs are checked here with the DrawGraph_GRAPH tag and checked again inside
        ' MIN_MAX_CALCULATION.
        If INPUT_CHEK("DrawGraph_GRAPH") = False Then Exit Sub
        MAKE_GRID_CMM_MMAQ(True)
    End Sub

    Private Sub BT_GRAPH_PERFORM_Click(sender As Object, e As EventArgs) Handles BT_GRAPH_PERFORM.Click
        ' The only difference from BT_PERFORM_Click is that PRINT_NOW is cleared first.
        PRINT_NOW = False
        If INPUT_CHEK("DrawGraph_GRAPH") = False Then Exit Sub
        MAKE_GRID_CMM_MMAQ(True)
    End Sub
    ''' <summary>
    ''' Shows the chart as a pivot with one row per CMM and six columns per requested pressure, then
    ''' colours and counts the search differences.
    ''' </summary>
    Sub VIEW_성능표_DISPLAY()

        On Error GoTo ERROR_Renamed
        Dim CAT_NO As String
        Dim FIELD_SELECT As String
        Dim ERROR_, OK, DANGER, TOTAL_ As Integer
        CAT_NO = TB_CAT_NO.Text
        ' A catalogue number that is not positive is queried as "0".
        If Val(TB_CAT_NO.Text) <= 0 Then CAT_NO = "0"

        ' LIST_MMAQ is rebuilt from the text box, so columns and parameters always follow the
        ' current pressure list.
        LIST_MMAQ = STRING_SPLIT(TB_LIST_MMAQ.Text, True)
        Dim I As Integer
        Dim J, K As Integer

        FIELD_SELECT = "SELECT CMM  "

        ' For pressure I, six correlated subqueries take the first chart row at this CMM and MMAQ
        ' = LIST_MMAQ(I). They produce columns MMAQi, DIFFi, BHPi, RPMi, PWLi and SPLi. The
        ' pressure value is written into the SQL text, while CAT_NO is a parameter.
        For I = 0 To LIST_MMAQ.GetUpperBound(0)
            FIELD_SELECT = FIELD_SELECT & vbCrLf & " ,(SELECT TOP 1 " & "MMAQ_REAL" & " FROM " & TABLE_AMCA_CATALOG_CHART_T & " AS " & ALPHABET(I + 2) & _
            " WHERE " & ALPHABET(I + 2) & ".CAT_NO = ? AND A.CMM = " & ALPHABET(I + 2) & ".CMM AND " & ALPHABET(I + 2) & ".MMAQ = " & LIST_MMAQ(I) & " ) AS MMAQ" & I
            ' DIFF is requested pressure minus reached pressure. Example: 50 requested and 49.3
            ' reached gives 0.7.
            FIELD_SELECT = FIELD_SELECT & vbCrLf & " ,(SELECT TOP 1 " & "(MMAQ-MMAQ_REAL)" & " FROM " & TABLE_AMCA_CATALOG_CHART_T & " AS " & ALPHABET(I + 2) & _
            " WHERE " & ALPHABET(I + 2) & ".CAT_NO = ? AND A.CMM = " & ALPHABET(I + 2) & ".CMM AND " & ALPHABET(I + 2) & ".MMAQ = " & LIST_MMAQ(I) & " ) AS DIFF" & I
            FIELD_SELECT = FIELD_SELECT & vbCrLf & " ,(SELECT TOP 1 " & "BHP      " & " FROM " & TABLE_AMCA_CATALOG_CHART_T & " AS " & ALPHABET(I + 2) & _
            " WHERE " & ALPHABET(I + 2) & ".CAT_NO = ? AND A.CMM = " & ALPHABET(I + 2) & ".CMM AND " & ALPHABET(I + 2) & ".MMAQ = " & LIST_MMAQ(I) & " ) AS BHP" & I

            FIELD_SELECT = FIELD_SELECT & vbCrLf & " ,(SELECT TOP 1 " & "RPM      " & " FROM " & TABLE_AMCA_CATALOG_CHART_T & " AS " & ALPHABET(I + 2) & _
            " WHERE " & ALPHABET(I + 2) & ".CAT_NO = ? AND A.CMM = " & ALPHABET(I + 2) & ".CMM AND " & ALPHABET(I + 2) & ".MMAQ = " & LIST_MMAQ(I) & " ) AS RPM" & I

            FIELD_SELECT = FIELD_SELECT & vbCrLf & " ,(SELECT TOP 1 " & "PWL      " & " FROM " & TABLE_AMCA_CATALOG_CHART_T & " AS " & ALPHABET(I + 2) & _
            " WHERE " & ALPHABET(I + 2) & ".CAT_NO = ? AND A.CMM = " & ALPHABET(I + 2) & ".CMM AND " & ALPHABET(I + 2) & ".MMAQ = " & LIST_MMAQ(I) & " ) AS PWL" & I

            FIELD_SELECT = FIELD_SELECT & vbCrLf & " ,(SELECT TOP 1 " & "SPL      " & " FROM " & TABLE_AMCA_CATALOG_CHART_T & " AS " & ALPHABET(I + 2) & _
            " WHERE " & ALPHABET(I + 2) & ".CAT_NO = ? AND A.CMM = " & ALPHABET(I + 2) & ".CMM AND " & ALPHABET(I + 2) & ".MMAQ = " & LIST_MMAQ(I) & " ) AS SPL" & I

        Next

        Dim strSQL As String
        strSQL = FIELD_SELECT &
        vbCrLf & " FROM  " & TABLE_AMCA_CATALOG_CHART_T & " AS A WHERE CAT_NO = ?"

        ' GROUP BY CMM on the outer alias A collapses chart rows to one row per flow value.
        strSQL = strSQL & vbCrLf & " GROUP BY CMM"
        d_Adapter = New OleDb.OleDbDataAdapter(strSQL, SQL_CON)
        ' Each pressure adds six subquery placeholders, and the outer WHERE adds one. With three
        ' pressures the loop runs K = 0 to 18, giving 19 parameters, all bound to CAT_NO in order.
        For K = 0 To 6 * (LIST_MMAQ.GetUpperBound(0) + 1)
            CType(d_Adapter, OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", CAT_NO)
        Next
        commandbuilder = New OleDbCommandBuilder(d_Adapter)
        CatalogSHEET_table.Locale = CultureInfo.InvariantCulture

        CatalogSHEET_table.Clear()
        ' Fill adds missing columns but keeps old ones, so columns from an earlier, longer
        ' pressure list stay in the table until hidden below.
        d_Adapter.Fill(CatalogSHEET_table)
        DataGrid_SHEET_T.DataSource = CatalogSHEET_table
        Dim MMAQ_, DIFF_, BHP_, kW_ As String

        For I = 0 To LIST_MMAQ.GetUpperBound(0)
            MMAQ_ = "MMAQ" & I
            ' Columns are looked up by name, so this fails into the handler if the query did not
            ' return the expected column.
            DataGrid_SHEET_T.Columns(DataGrid_SHEET_T.Columns(MMAQ_).Index).HeaderText = LIST_MMAQ(I) & " mmAq"
            ' Columns are set visible again because an earlier run with fewer pressures may have
            ' hidden them.
            DataGrid_SHEET_T.Columns(MMAQ_).Visible = True

            DIFF_ = "DIFF" & I
            DataGrid_SHEET_T.Columns(DataGrid_SHEET_T.Columns(DIFF_).Index).HeaderText = "검색차이"
            DataGrid_SHEET_T.Columns(DIFF_).Visible = True

            ' BHP_ holds the RPM column name and kW_ holds the BHP column name; headers are set to
            ' match.
            BHP_ = "RPM" & I
            DataGrid_SHEET_T.Columns(DataGrid_SHEET_T.Columns(BHP_).Index).HeaderText = "RPM"
            DataGrid_SHEET_T.Columns(BHP_).Visible = True

            kW_ = "BHP" & I
            DataGrid_SHEET_T.Columns(DataGrid_SHEET_T.Columns(kW_).Index).HeaderText = "BkW"
            DataGrid_SHEET_T.Columns(kW_).Visible = True
            DataGrid_SHEET_T.Columns("PWL" & I).Visible = True
            DataGrid_SHEET_T.Columns("SPL" & I).Visible = True
        Next

        Dim 차이 As Double
        ERROR_ = 0 : OK = 0
        TOTAL_ = 0
        DANGER = 0
        For J = 0 To DataGrid_SHEET_T.RowCount - 1
            For I = 0 To LIST_MMAQ.GetUpperBound(0)
                DIFF_ = "DIFF" & I
                ' Empty cells, where no chart row matched, are skipped and not counted in TOTAL_.
                If TypeOf DataGrid_SHEET_T.Item(DataGrid_SHEET_T.Columns(DIFF_).Index, J).Value Is DBNull Then Continue For

                TOTAL_ = TOTAL_ + 1
                차이 = CDbl(DataGrid_SHEET_T.Item(DataGrid_SHEET_T.Columns(DIFF_).Index, J).Value)
                ' Thresholds on |DIFF|: above 1 is red and counted in ERROR_; above 0.5 up to 1 is
                ' yellow and counted in OK; otherwise it is counted in DANGER. Examples: 1.3 is
                ' red, 0.7 is yellow, 0.2 falls to the last branch.
                If 1 < Math.Abs(차이) Then
                    DataGrid_SHEET_T.Item(DataGrid_SHEET_T.Columns(DIFF_).Index, J).Style.BackColor = Color.Red
                    ERROR_ = ERROR_ + 1
                ElseIf 0.5 < Math.Abs(차이) Then
                    DataGrid_SHEET_T.Item(DataGrid_SHEET_T.Columns(DIFF_).Index, J).Style.BackColor = Color.Yellow
                    OK = OK + 1
                Else
                    DANGER = DANGER + 1
                End If
            Next
        Next

        'DataGrid_SHEET_T
        For I = 0 To DataGrid_SHEET_T.ColumnCount - 1
            Dim COL_NAME As String
            COL_NAME = DataGrid_SHEET_T.Columns(I).Name
            ' Prefixes are stripped to leave the pressure index. "CMM" has no numeric part, so Val
            ' gives 0 and that column stays visible.
            COL_NAME = COL_NAME.Replace("MMAQ", "")
            COL_NAME = COL_NAME.Replace("BHP", "")
            COL_NAME = COL_NAME.Replace("RPM", "")
            COL_NAME = COL_NAME.Replace("DIFF", "")
            COL_NAME = COL_NAME.Replace("PWL", "")
            COL_NAME = COL_NAME.Replace("SPL", "")

            ' An index above the current upper bound belongs to a column left over from a longer
            ' earlier list, so it is hidden.
            If Val(COL_NAME) > LIST_MMAQ.GetUpperBound(0) Then
                DataGrid_SHEET_T.Columns(I).Visible = False
            End If
        Next

        ' The total is shown against rows times pressures, so the gap is the number of empty
        ' cells. DANGER is shown on the 정상 line.
        LBL_CNT.Text = "전체 = " & TOTAL_ & "/" & DataGrid_SHEET_T.RowCount * (LIST_MMAQ.GetUpperBound(0) + 1) & vbCrLf & "정상 = " & DANGER & vbCrLf & "RED = " & ERROR_ & vbCrLf & "YELLOW = " & OK

ERROR_Renamed:
        If Err.Number <> 0 Then MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                                           "[에러내용]:[" & Err.Description & "]")
    End Sub


    ''' <summary>
    ''' Lists catalogues matching the search boxes. CAT_NO_, when given, adds an exact
    ''' catalogue-number condition.
    ''' </summary>
    Sub DATA_DISP(Optional ByVal CAT_NO_ As String = "")
        On Error GoTo ERROR_Renamed
        Dim strSQL As String
        Dim AND_Strt As String
        Dim I As Integer

        Dim SELECT_WHERE As String
        ' OleDb placeholders are positional, so values are added here in the same order their ?
        ' marks are appended.
        Dim SELECT_PARAMS As New List(Of Object)

        I = 0
        ' The check box decides whether every condition is joined with AND or with OR.
        If cbAND검색.Checked = True Then
            AND_Strt = " and "
        Else
            AND_Strt = " or "
        End If


        SELECT_WHERE = ""
        ' "전체" in the fan type box means no fan type filter; any other text matches as a
        ' substring.
        If SEARCH_TB_FANTYPE.Text <> "전체" Then
            SELECT_WHERE = SELECT_WHERE & "[FANTYPE] like ? "
            SELECT_PARAMS.Add("%" & SEARCH_TB_FANTYPE.Text & "%")
            I = I + 1
        End If

        If CAT_NO_ <> "" Then
            If I > 0 Then SELECT_WHERE = SELECT_WHERE & AND_Strt
            SELECT_WHERE = SELECT_WHERE & " [CAT_NO] = ? "
            SELECT_PARAMS.Add(CAT_NO_)
            I = I + 1
        End If


        ' Both bounds give a closed range. One bound alone gives an open range, and no bound adds
        ' nothing.
        If SEARCH_CAT_NO_FROM.Text <> "" And SEARCH_CAT_NO_TO.Text <> "" Then
            If I > 0 Then SELECT_WHERE = SELECT_WHERE & AND_Strt
            SELECT_WHERE = SELECT_WHERE & "( ? <= [CAT_NO] AND [CAT_NO] <= ? )"
            SELECT_PARAMS.Add(SEARCH_CAT_NO_FROM.Text)
            SELECT_PARAMS.Add(SEARCH_CAT_NO_TO.Text)
            I = I + 1

        ElseIf SEARCH_CAT_NO_FROM.Text <> "" Then
            If I > 0 Then SELECT_WHERE = SELECT_WHERE & AND_Strt
            SELECT_WHERE = SELECT_WHERE & " ? <= [CAT_NO] "
            SELECT_PARAMS.Add(SEARCH_CAT_NO_FROM.Text)
            I = I + 1
        ElseIf SEARCH_CAT_NO_TO.Text <> "" Then
            If I > 0 Then SELECT_WHERE = SELECT_WHERE & AND_Strt
            SELECT_WHERE = SELECT_WHERE & " [CAT_NO] <= ? "
            SELECT_PARAMS.Add(SEARCH_CAT_NO_TO.Text)
            I = I + 1
        End If

        If SEARCH_TB_VERSION.Text <> "" Then
            If I > 0 Then SELECT_WHERE = SELECT_WHERE & AND_Strt
            SELECT_WHERE = SELECT_WHERE & "[VERSION] like ? "
            SELECT_PARAMS.Add("%" & SEARCH_TB_VERSION.Text & "%")
            I = I + 1
        End If

        If I > 0 Then
            SELECT_WHERE = " WHERE " & SELECT_WHERE
        End If


        ' With no conditions every catalogue is listed. Rows are sorted by type, detail and size,
        ' newest catalogue number first within them.
        strSQL = " SELECT * FROM " & TABLE_AMCA_CATALOG_T & " " & SELECT_WHERE & " ORDER BY FANTYPE, FAN_TYPE_DETAIL, FANSIZE,  CAT_NO desc"


        ' A new DataTable is made on each search, so no columns carry over from earlier searches.
        Catalog_table = New DataTable
        Dim dList_Adapter As Common.DbDataAdapter
        dList_Adapter = New OleDb.OleDbDataAdapter(strSQL, SQL_CON)
        For Each PARAM_VALUE As Object In SELECT_PARAMS
            CType(dList_Adapter, OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", PARAM_VALUE)
        Next
        Catalog_table.Locale = CultureInfo.InvariantCulture

        Catalog_table.Clear()
        dList_Adapter.Fill(Catalog_table)
        CATGRID_T.DataSource = Catalog_table

ERROR_Renamed:
        If Err.Number <> 0 Then MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                                           "[에러내용]:[" & Err.Description & "]")
    End Sub

    Private Sub BT_SEARCH_Click(sender As Object, e As EventArgs) Handles BT_SEARCH.Click
        DATA_DISP()
    End Sub
End Class
