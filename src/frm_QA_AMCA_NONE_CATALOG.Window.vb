' Runs a window for checking fan catalogues and their performance tables. Load fills the fan-type
' lists, loads every row of the fan definition table into FAN_DEFINE_REC_, and sets default
' margins and curve colours. The buttons run MIN_MAX_CALCULATION, which reads the chosen fan's
' base curve and shows the reachable ranges, and then MAKE_GRID_CMM_MMAQ, which writes the
' catalogue's chart rows. VIEW_성능표_DISPLAY reads those rows back as one grid row per flow and
' colours each search difference by size. DATA_DISP builds a parameterised filter for the
' catalogue list, and the colour combos set the colours of the matching result boxes.
Option Explicit On
Option Strict Off

Imports System.Math
Imports VB = Microsoft.VisualBasic
Partial Public Class frm_QA_AMCA_NONE_CATALOG
    Inherits System.Windows.Forms.Form

    Private Sub frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call DATA_CONVERSION_SET("국내")
        '변환관계 설정
        Call PrepareWindow()
        Call _WINDOWS_COLOR_COMBO_INIT()

        Call _FAN_INFO_REC_INIT_(_FAN_INFO_REC_)

        Dim dread As OleDb.OleDbDataReader
        Dim CMD As OleDb.OleDbCommand
        Dim tcnt As Integer
        Dim SFAN_NAME As String : SFAN_NAME = ""
        TB_FANTYPE.Items.Clear()
        ' Adds a name only when it differs from the previous entry, so runs of equal names in
        ' _FAN_INFO_REC_ collapse to one item, but equal names that are not next to each other are
        ' each added.
        For tcnt = 0 To _FAN_INFO_REC_.GetUpperBound(0)
            If _FAN_INFO_REC_(tcnt).FanName <> SFAN_NAME Then
                SFAN_NAME = _FAN_INFO_REC_(tcnt).FanName
                TB_FANTYPE.Items.Add(SFAN_NAME)
            End If
        Next

        CMD = New OleDb.OleDbCommand("SELECT DISTINCT FANTYPE FROM " & TABLE_AMCA_CATALOG_T_NONE & "   ", SQL_CON())
        dread = CMD.ExecuteReader
        SEARCH_TB_FANTYPE.Items.Clear()
        Do While dread.Read
            SEARCH_TB_FANTYPE.Items.Add(dread.GetValue(0))
        Loop
        dread.Close()

        ' Counts the rows first so FAN_DEFINE_REC_ can be sized before the SELECT * below fills it
        ' by index.
        CMD = New OleDb.OleDbCommand("SELECT count(*) as cnt FROM " & TABLE_FAN_DATA_DEFINE_T & "", SQL_CON())
        dread = CMD.ExecuteReader
        If dread.Read Then
            Call DATA_READ_DB(dread, "CNT", tcnt)
            ' The upper bound is count minus one, so the array has exactly one slot per row. A
            ' count of 0 gives ReDim(-1), an empty array.
            ReDim FAN_DEFINE_REC_(tcnt - 1)
        Else
            FAN_DEFINE_REC_ = Nothing
        End If
        dread.Close()


        CMD = New OleDb.OleDbCommand("SELECT * FROM " & TABLE_FAN_DATA_DEFINE_T & "", SQL_CON())
        dread = CMD.ExecuteReader
        ' tcnt now serves as the fill index, so row n of the reader lands in FAN_DEFINE_REC_(n).
        tcnt = 0
        Do While dread.Read
            Call READ_FAN_DEFINE_REC(dread, FAN_DEFINE_REC_(tcnt), -1, -1, -1)
            tcnt = tcnt + 1
        Loop
        dread.Close()

        FORM_LOADING = True


        FORM_EDITING = False

        CB_PRINT_SELECT_ALL.SelectedIndex = 0

        ' Default margins go into MIN_MAX_AMCA_REC first, and the text boxes are then filled from
        ' the record so both hold the same values.
        MIN_MAX_AMCA_REC.MARGINE_DOWN = 60 : MIN_MAX_AMCA_REC.MARGINE_UP = 25 : MIN_MAX_AMCA_REC.MARGINE_LR = 50 : MIN_MAX_AMCA_REC.MARGINE_LRLEFT = 20 : MIN_MAX_AMCA_REC.MARGINE_LRRIGHT = 20
        MARGINE_DOWN.Text = MIN_MAX_AMCA_REC.MARGINE_DOWN
        MARGINE_UP.Text = MIN_MAX_AMCA_REC.MARGINE_UP
        MARGINE_LR.Text = MIN_MAX_AMCA_REC.MARGINE_LR
        MARGINE_LRLEFT.Text = MIN_MAX_AMCA_REC.MARGINE_LRLEFT
        MARGINE_LRRIGHT.Text = MIN_MAX_AMCA_REC.MARGINE_LRRIGHT

        CB_PRINT_OPTION.SelectedIndex = 0
        ' Needs at least one fan name from the loop above, otherwise index 0 is out of range.
        TB_FANTYPE.SelectedIndex = 0
    End Sub

    Sub PrepareWindow()
        ' The slot order fixes which colour combo each COLOR_COMBO index refers to, from 0 for the
        ' mmAq colour to 4 for efficiency.
        COLOR_COMBO(0) = TB_COLOR_MMAQ
        COLOR_COMBO(1) = TB_COLOR_KW
        COLOR_COMBO(2) = TB_COLOR_DBA
        COLOR_COMBO(3) = TB_COLOR_USE_RANGE
        COLOR_COMBO(4) = TB_COLOR_EFF

        ' Kept as an eight-digit year, month and day string.
        NOW_DATE = Date.Now.ToString("yyyyMMdd")
    End Sub
    ''' <summary>
    ''' Selects the first index whose TB_AMCA_NO entry equals the text, which relies on the combo
    ''' items lining up with TB_AMCA_NO. With no match the selection stays as it was.
    ''' </summary>
    Public Sub SET_AMCA_NO_TEXT(ByVal AMCA_NO_TEXT As String, ByRef AMCA_COMBO As ComboBox)
        Dim XX As Integer
        For XX = 0 To TB_AMCA_NO.GetUpperBound(0)
            If AMCA_NO_TEXT = TB_AMCA_NO(XX) Then
                AMCA_COMBO.SelectedIndex = XX
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Works in the opposite direction: finds the combo item equal to the text and returns the
    ''' TB_AMCA_NO entry at the same index. When nothing matches, it returns TB_AMCA_NO(0).
    ''' </summary>
    Public Function GET_AMCA_NO_TEXT(ByVal AMCA_NO_TEXT As String, ByRef AMCA_COMBO As ComboBox) As String
        Dim XX As Integer
        GET_AMCA_NO_TEXT = TB_AMCA_NO(0)
        For XX = 0 To AMCA_COMBO.Items.Count - 1
            If AMCA_NO_TEXT = AMCA_COMBO.Items(XX).ToString Then
                GET_AMCA_NO_TEXT = TB_AMCA_NO(XX)
                Exit For
            End If
        Next
    End Function

    Private Sub MARGINE_LR_TextChanged(sender As Object, e As EventArgs) Handles MARGINE_LR.TextChanged
        MARGINE_LR1.Text = MARGINE_LR.Text
    End Sub
    Private Sub My_Ahu_Cntl_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        ' Key handling stays off until Load has finished and set FORM_LOADING to True.
        If FORM_LOADING = False Then Exit Sub
        Dim CNTL As Control = sender
        e.Handled = True 'DISABLE SOUND
        If e.KeyCode = Keys.Enter Then
            ' Enter moves focus to the next control, the same as pressing Tab.
            SendKeys.Send("{Tab}")
        ElseIf e.KeyCode = Keys.Escape Then
        End If
    End Sub
    Sub _WINDOWS_COLOR_COMBO_INIT()

        ' Each combo is filled before its Text is set, so the colour names below match entries in
        ' the lists.
        Call _WINDOWS_COLOR_T_INIT(TB_COLOR_MMAQ)
        Call _WINDOWS_COLOR_T_INIT(TB_COLOR_KW)
        Call _WINDOWS_COLOR_T_INIT(TB_COLOR_DBA)
        Call _WINDOWS_COLOR_T_INIT(TB_COLOR_USE_RANGE)
        Call _WINDOWS_COLOR_T_INIT(TB_COLOR_EFF)

        TB_COLOR_MMAQ.Text = "black"
        TB_COLOR_KW.Text = "red"
        TB_COLOR_DBA.Text = "None"
        TB_COLOR_USE_RANGE.Text = "dodgerblue"
        TB_COLOR_EFF.Text = "green"
    End Sub
    Private Function DrawPointXComparison(ByVal DP1 As DrawPoint, ByVal DP2 As DrawPoint) As Integer
        ' Orders DrawPoints by X only, for the BinarySearch in 커브생성.
        Return DP1.Location().X.CompareTo(DP2.Location().X)
    End Function
    Private Sub UpdateAll(ByVal X As Single, ByVal _SupportPoints As List(Of DrawPoint), ByRef CURVE As List(Of Polygon))
        Dim XX As Integer
        ' Copies the point locations in list order, so the polygon follows the order of the points
        ' in _SupportPoints.
        Dim PTF(_SupportPoints.Count - 1) As PointF

        For XX = 0 To _SupportPoints.Count - 1
            PTF(XX) = _SupportPoints(XX).Location()
        Next
        CURVE(0).Visible = True
        CURVE(0).UpdatePath(PTF)

    End Sub
    Public Sub 커브생성(ByVal pt_PT() As PointF, ByVal _SupportPoints As List(Of DrawPoint), ByVal 배율 As Double, ByVal COLOR_ As Color, ByRef CURVE As List(Of Polygon), Optional ByVal CAL As Boolean = True, Optional ByVal DISPLAY As Boolean = False)

        Dim Offset As Integer
        Dim i As Integer
        Dim pt_Graph As PointF
        ' Count is read once when the loop starts, and item 0 is disposed and removed that many
        ' times, which empties the list.
        For i = 0 To _SupportPoints.Count - 1
            _SupportPoints.Item(0).Dispose()
            _SupportPoints.RemoveAt(0)
        Next i
        For i = 0 To pt_PT.GetUpperBound(0)
            Dim P_Point As DrawPoint = New DrawPoint(COLOR_)
            ' Each point is bound to pbGraph_CAL with a pen of width 2 in the curve colour.
            P_Point.Control(pbGraph_CAL).CreatePen(COLOR_, 2)

            pt_Graph = New PointF(pt_PT(i).X, pt_PT(i).Y)

            ' CAL only decides whether the radius-1 points are shown; they are created and stored
            ' either way.
            If CAL = True Then
                P_Point.Radius(1).HighLight(True).Location(pt_Graph).Visible = True
            Else
                P_Point.Radius(1).HighLight(True).Location(pt_Graph).Visible = False
            End If

            Offset = _SupportPoints.BinarySearch(P_Point, IComparableX.ToComparer(AddressOf DrawPointXComparison))
            If (Offset < 0) Then
                ' A negative BinarySearch result is the bitwise complement of the insertion point,
                ' so Xor -1 turns -3 into 2.
                Offset = Offset Xor -1
            End If

            ' Inserting at position i keeps _SupportPoints in the same order as pt_PT.
            _SupportPoints.Insert(i, P_Point)


        Next i
        Call UpdateAll(pt_Graph.X, _SupportPoints, CURVE)
        ' Only DISPLAY forces an immediate redraw; otherwise the curve is updated and waits for
        ' the next paint.
        If (DISPLAY = True) Then Call CURVE(0).REDRAW()

    End Sub

    ''' <summary>
    ''' A single handler serves all five colour combos. The combo name picks the target box: the
    ''' checks run in order and the first substring that matches wins. The colour name is turned
    ''' into RGB by SELECT_WINDOWS_COLOR_.
    ''' </summary>
    Private Sub TB_COLOR_CMM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TB_COLOR_EFF.SelectedIndexChanged, TB_COLOR_USE_RANGE.SelectedIndexChanged, TB_COLOR_DBA.SelectedIndexChanged, TB_COLOR_KW.SelectedIndexChanged, TB_COLOR_MMAQ.SelectedIndexChanged
        Dim sender_Combo As ComboBox
        sender_Combo = sender

        Dim COLO_STRING As String
        COLO_STRING = sender_Combo.Text

        Dim rgb As _WINDOWS_COLOR_RECORD
        rgb = SELECT_WINDOWS_COLOR_(COLO_STRING)
        If sender_Combo.Name.Contains("_CMM") Then
            TB_MAX_CMM.ForeColor = Color.FromArgb(rgb.R, rgb.G, rgb.B)
        ElseIf sender_Combo.Name.Contains("_MMAQ") Then
            TB_MAX_MMAQ.ForeColor = Color.FromArgb(rgb.R, rgb.G, rgb.B)
        ElseIf sender_Combo.Name.Contains("_KW") Then
            TB_MAX_KW.ForeColor = Color.FromArgb(rgb.R, rgb.G, rgb.B)
        ElseIf sender_Combo.Name.Contains("_RANGE") Then
            LABEL_COLOR_USE_RANGE.ForeColor = Color.FromArgb(rgb.R, rgb.G, rgb.B)
        ElseIf sender_Combo.Name.Contains("_EFF") Then
            TB_MAX_ETAT.ForeColor = Color.FromArgb(rgb.R, rgb.G, rgb.B)
        End If

    End Sub

    Private Sub BT_MAX_Click(sender As Object, e As EventArgs) Handles BT_MAX.Click
        ' The first True shows the range message, and the second copies the maxima into the graph
        ' axis ends.
        Call MIN_MAX_CALCULATION(True, True)
    End Sub

    Private Sub BT_GRAPH_Click(sender As Object, e As EventArgs) Handles BT_GRAPH.Click

        ' PRINT_NOW is cleared before drawing, and the first tab is selected so the result is
        ' visible.
        PRINT_NOW = False

        Call DrawGraph_GRAPH()
        TabControl1.SelectedIndex = 0
    End Sub

    Private Sub BT_PERFORM_Click(sender As Object, e As EventArgs) Handles BT_PERFORM.Click
        ' Runs the input check first; when it passes, the chart rows are rebuilt and, because
        ' SAVE_ is True, displayed.
        If INPUT_CHEK("DrawGraph_GRAPH") = True Then
            Call MAKE_GRID_CMM_MMAQ(True)
        End If
    End Sub

    Private Sub BT_GRAPH_PERFORM_Click(sender As Object, e As EventArgs) Handles BT_GRAPH_PERFORM.Click
        ' Same as BT_PERFORM_Click, except PRINT_NOW is cleared first.
        PRINT_NOW = False
        If INPUT_CHEK("DrawGraph_GRAPH") = True Then
            Call MAKE_GRID_CMM_MMAQ(True)
        End If

    End Sub

    ''' <summary>
    ''' Reads the base curve of the chosen fan (FAN_PER_SEARCH_T at its SEARCHRPM) into SplineData,
    ''' takes the form into _AMCA_CAT_T_REC and MIN_MAX_AMCA_REC and shows in the MIN/MAX boxes what
    ''' the lowest and highest listed RPM reach; AXIS_ also sets the axis ends to the maxima and MSG_
    ''' reports them. False when the inputs or the curve are missing.
    ''' </summary>
    Function MIN_MAX_CALCULATION(ByVal MSG_ As Boolean, ByVal AXIS_ As Boolean) As Boolean
        On Error GoTo ErrorHandler
        MIN_MAX_CALCULATION = False
        ' Or evaluates both conditions. When either fails, the function leaves before changing
        ' anything and returns False.
        If INPUT_CHEK("MIN_MAX_CALCULATION") = False Or FAN_DEFINE_REC_NO < 0 Then Exit Function
        ' The selected definition must be copied into _FAN__Record_Define before GetBaseSPLINE,
        ' whose result is read back from _FAN__Record_Define.SplineData.
        _FAN__Record_Define.FAN_DEFINE_REC = FAN_DEFINE_REC_(FAN_DEFINE_REC_NO)
        GetBaseSPLINE(FAN_DEFINE_REC_(FAN_DEFINE_REC_NO).FAN_TYPE_NO, FAN_DEFINE_REC_(FAN_DEFINE_REC_NO).FAN_SIZE, FAN_DEFINE_REC_(FAN_DEFINE_REC_NO).FAN_ANGLE,
                      FAN_DEFINE_REC_(FAN_DEFINE_REC_NO).OUT_LET_X, FAN_DEFINE_REC_(FAN_DEFINE_REC_NO).OUT_LET_Y, False, False)
        SplineData = _FAN__Record_Define.SplineData
        If SplineData Is Nothing Then Exit Function
        SAVE_DATA()
        ' Axis scaling uses the current pixel size of pbGraph_VIEW.
        Call AMCA_AXIS_SET(_AMCA_CAT_T_REC, MIN_MAX_AMCA_REC, pbGraph_VIEW.Width, pbGraph_VIEW.Height)
        ' Each row of MIN_MAX holds a (min, max) pair. Rows 0, 1, 2 and 4 are read here as CMM,
        ' mmAq, kW and efficiency; kW is rounded to 2 places and the others to 1.
        Dim MIN_MAX As Double()() = AMCA_MIN_MAX(AMCA_성능, AMCA_소음, MIN_MAX_AMCA_REC.LIST_RPM, Val(TB_WHEEL_DIA.Text), Nothing, Nothing, True, "", "")
        TB_MIN_CMM.Text = MY_ROUND(MIN_MAX(0)(0), 1) : TB_MAX_CMM.Text = MY_ROUND(MIN_MAX(0)(1), 1)
        TB_MIN_MMAQ.Text = MY_ROUND(MIN_MAX(1)(0), 1) : TB_MAX_MMAQ.Text = MY_ROUND(MIN_MAX(1)(1), 1)
        TB_MIN_KW.Text = MY_ROUND(MIN_MAX(2)(0), 2) : TB_MAX_KW.Text = MY_ROUND(MIN_MAX(2)(1), 2)
        TB_MIN_ETAT.Text = MY_ROUND(MIN_MAX(4)(0), 1) : TB_MAX_ETAT.Text = MY_ROUND(MIN_MAX(4)(1), 1)
        If AXIS_ Then
            TB_G_CMM_E.Text = TB_MAX_CMM.Text
            TB_G_MMAQ_E.Text = TB_MAX_MMAQ.Text
            TB_G_KW_E.Text = TB_MAX_KW.Text
        End If
        If MSG_ Then MY_MSG_BOX("CMM : " & TB_MIN_CMM.Text & " ~ " & TB_MAX_CMM.Text & vbCrLf & "mmAq : " & TB_MIN_MMAQ.Text & " ~ " & TB_MAX_MMAQ.Text & vbCrLf &
                                "kW : " & TB_MIN_KW.Text & " ~ " & TB_MAX_KW.Text & vbCrLf & "효율 : " & TB_MIN_ETAT.Text & " ~ " & TB_MAX_ETAT.Text, "MAX확인")
        MIN_MAX_CALCULATION = True
' Success also falls through to this label, but Err.Number is 0 then, so no message appears.
ErrorHandler:
        If Err.Number <> 0 Then MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Function

    ''' <summary>
    ''' Writes the performance table of the shown catalogue into AMCA_CATALOG_CHART_T_NONE (for each
    ''' flow of LIST_CMM and pressure of LIST_MMAQ the real pressure, BHP and RPM, searched every RPM
    ''' STEP over the RPM list within 정압유효차이). SAVE_ (the single-catalogue run) then shows the
    ''' table; the batch over all catalogues shows each one as it opens it.
    ''' </summary>
    Sub MAKE_GRID_CMM_MMAQ(Optional ByVal SAVE_ As Boolean = True)
        On Error GoTo ErrorHandler
        ' Val gives 0 for blank or non-numeric text, so an unsaved catalogue stops here with a
        ' yellow notice.
        If Val(TB_CAT_NO.Text) <= 0 Then
            LBL_MESSAGE.BackColor = Color.Yellow
            LBL_MESSAGE.Text = "카다로그를 저장후 실행하세요."
            Exit Sub
        End If
        ' Recomputes the curve and records without a message and without changing the axis ends.
        If MIN_MAX_CALCULATION(False, False) = False Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ' The first and last entries of LIST_RPM are passed as the RPM search range. The count of
        ' rows written is returned.
        Dim CNT As Integer = AMCA_CHART_MAKE(TB_CAT_NO.Text, TABLE_AMCA_CATALOG_CHART_T_NONE, STRING_SPLIT(TB_LIST_CMM.Text, True), STRING_SPLIT(TB_LIST_MMAQ.Text, True),
                                             MIN_MAX_AMCA_REC.LIST_RPM(0), MIN_MAX_AMCA_REC.LIST_RPM(MIN_MAX_AMCA_REC.LIST_RPM.GetUpperBound(0)), Val(TB_RPM_STEP.Text), Val(TB_MMAQ_DIFF.Text),
                                             AMCA_성능, AMCA_소음, Val(TB_WHEEL_DIA.Text), Nothing, Nothing, True, "", "", False, 0, 0)
        LBL_MESSAGE.Text = "성능도표 " & CNT & " 건 작성"
        If SAVE_ Then VIEW_성능표_DISPLAY()
ErrorHandler:
        ' Reached on both success and error, so the wait cursor is always reset.
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    Sub VIEW_성능표_DISPLAY()
        On Error GoTo ErrorHandler
        Dim GRID_HEAD_STR As String
        Dim CAT_NO As String
        CAT_NO = TB_CAT_NO.Text
        ' A non-positive number becomes "0", so the parameters below always have a value to bind.
        If Val(TB_CAT_NO.Text) <= 0 Then CAT_NO = "0"
        LIST_MMAQ = STRING_SPLIT(TB_LIST_MMAQ.Text, True)


        Dim SQL_SELECT_CAT_SEARCH As String
        Dim SQL_SELECT_CAT_SEARCH_DIFF As Double
        Dim i As Integer
        ' The outer query yields one row per CMM. For each pressure, four correlated subqueries
        ' add columns MMAQi, DIFFi, BHPi and RPMi, each under its own alias ALPHABET(i+2). DIFF is
        ' the requested pressure minus the real one.
        SQL_SELECT_CAT_SEARCH = "SELECT CMM  " 'MMAQ_REAL,BHP,RPM
        Dim rowCnt As Integer


        For i = 0 To LIST_MMAQ.GetUpperBound(0)
            SQL_SELECT_CAT_SEARCH = SQL_SELECT_CAT_SEARCH & vbCrLf & " ,(SELECT TOP 1 MMAQ_REAL FROM " & TABLE_AMCA_CATALOG_CHART_T_NONE & " AS " & ALPHABET(i + 2) & " WHERE " & ALPHABET(i + 2) & ".CAT_NO = ? AND A.CMM = " & ALPHABET(i + 2) & ".CMM AND " & ALPHABET(i + 2) & ".MMAQ = " & LIST_MMAQ(i) & " ) AS MMAQ" & i
            SQL_SELECT_CAT_SEARCH = SQL_SELECT_CAT_SEARCH & vbCrLf & " ,(SELECT TOP 1 (MMAQ-MMAQ_REAL) FROM " & TABLE_AMCA_CATALOG_CHART_T_NONE & " AS " & ALPHABET(i + 2) & " WHERE " & ALPHABET(i + 2) & ".CAT_NO = ? AND A.CMM = " & ALPHABET(i + 2) & ".CMM AND " & ALPHABET(i + 2) & ".MMAQ = " & LIST_MMAQ(i) & " ) AS DIFF" & i
            SQL_SELECT_CAT_SEARCH = SQL_SELECT_CAT_SEARCH & vbCrLf & " ,(SELECT TOP 1 BHP       FROM " & TABLE_AMCA_CATALOG_CHART_T_NONE & " AS " & ALPHABET(i + 2) & " WHERE " & ALPHABET(i + 2) & ".CAT_NO = ? AND A.CMM = " & ALPHABET(i + 2) & ".CMM AND " & ALPHABET(i + 2) & ".MMAQ = " & LIST_MMAQ(i) & " ) AS BHP" & i
            SQL_SELECT_CAT_SEARCH = SQL_SELECT_CAT_SEARCH & vbCrLf & " ,(SELECT TOP 1 RPM       FROM " & TABLE_AMCA_CATALOG_CHART_T_NONE & " AS " & ALPHABET(i + 2) & " WHERE " & ALPHABET(i + 2) & ".CAT_NO = ? AND A.CMM = " & ALPHABET(i + 2) & ".CMM AND " & ALPHABET(i + 2) & ".MMAQ = " & LIST_MMAQ(i) & " ) AS RPM" & i
        Next

        SQL_SELECT_CAT_SEARCH = SQL_SELECT_CAT_SEARCH & vbCrLf & " FROM  " & TABLE_AMCA_CATALOG_CHART_T_NONE & " AS A WHERE CAT_NO = ?"
        SQL_SELECT_CAT_SEARCH = SQL_SELECT_CAT_SEARCH & vbCrLf & " GROUP BY CMM"
        Dim SQL_CMD As New OleDb.OleDbCommand(SQL_SELECT_CAT_SEARCH, SQL_CON())
        ' OleDb binds ? placeholders by position: four per pressure plus one for the outer WHERE.
        ' The loop from 0 to 4×n adds 4n+1 values, all CAT_NO; with 3 pressures that is 13.
        For i = 0 To 4 * (LIST_MMAQ.GetUpperBound(0) + 1)
            SQL_CMD.Parameters.AddWithValue("@P" & i, CAT_NO)
        Next
        d_Adapter = New OleDb.OleDbDataAdapter(SQL_CMD)
        commandbuilder = New OleDb.OleDbCommandBuilder(d_Adapter)
        CatalogSHEET_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        ' Clear removes rows but keeps columns, so columns from an earlier fill with more
        ' pressures can remain. The loop at the end hides them.
        CatalogSHEET_table.Clear()

        d_Adapter.Fill(CatalogSHEET_table)
        DataGrid_SHEET_T.DataSource = CatalogSHEET_table
        For i = 0 To LIST_MMAQ.GetUpperBound(0)
            GRID_HEAD_STR = "MMAQ" & i
            DataGrid_SHEET_T.Columns(DataGrid_SHEET_T.Columns(GRID_HEAD_STR).Index).HeaderText = LIST_MMAQ(i) & " mmAq"
            DataGrid_SHEET_T.Columns(GRID_HEAD_STR).Visible = True


            GRID_HEAD_STR = "DIFF" & i
            DataGrid_SHEET_T.Columns(DataGrid_SHEET_T.Columns(GRID_HEAD_STR).Index).HeaderText = "검색차이"
            DataGrid_SHEET_T.Columns(GRID_HEAD_STR).Visible = True

            GRID_HEAD_STR = "RPM" & i
            DataGrid_SHEET_T.Columns(DataGrid_SHEET_T.Columns(GRID_HEAD_STR).Index).HeaderText = "RPM"
            DataGrid_SHEET_T.Columns(GRID_HEAD_STR).Visible = True

            GRID_HEAD_STR = "BHP" & i
            DataGrid_SHEET_T.Columns(DataGrid_SHEET_T.Columns(GRID_HEAD_STR).Index).HeaderText = "BkW"
            DataGrid_SHEET_T.Columns(GRID_HEAD_STR).Visible = True

        Next

        Dim RED_CNT As Integer
        Dim YELLOW_CNT As Integer
        Dim OK_CNT As Integer
        Dim ALL_CNT As Integer
        RED_CNT = 0
        YELLOW_CNT = 0
        OK_CNT = 0
        ALL_CNT = 0
        For rowCnt = 0 To DataGrid_SHEET_T.RowCount - 1
            For i = 0 To LIST_MMAQ.GetUpperBound(0)
                GRID_HEAD_STR = "DIFF" & i
                ' A DBNull cell means there is no chart row for that CMM and pressure, and it is
                ' left out of every count.
                If (DataGrid_SHEET_T.Item(DataGrid_SHEET_T.Columns(GRID_HEAD_STR).Index, rowCnt).Value Is System.DBNull.Value) = False Then
                    ALL_CNT = ALL_CNT + 1
                    SQL_SELECT_CAT_SEARCH_DIFF = DataGrid_SHEET_T.Item(DataGrid_SHEET_T.Columns(GRID_HEAD_STR).Index, rowCnt).Value

                    ' Coloured by the absolute difference: above 1 is red and above 0.5 is yellow.
                    ' For example, 0.7 is yellow and -1.2 is red.
                    If 1 < Abs(SQL_SELECT_CAT_SEARCH_DIFF) Then
                        DataGrid_SHEET_T.Item(DataGrid_SHEET_T.Columns(GRID_HEAD_STR).Index, rowCnt).Style.BackColor = Color.Red
                        RED_CNT = RED_CNT + 1
                    ElseIf 0.5 < Abs(SQL_SELECT_CAT_SEARCH_DIFF) Then
                        DataGrid_SHEET_T.Item(DataGrid_SHEET_T.Columns(GRID_HEAD_STR).Index, rowCnt).Style.BackColor = Color.Yellow
                        YELLOW_CNT = YELLOW_CNT + 1
                    Else
                        OK_CNT = OK_CNT + 1

                    End If

                End If

            Next

        Next

        ' Strips the column prefix to get the pressure index and hides any column whose index is
        ' beyond the current list. For example, MMAQ4 is hidden when three pressures are listed,
        ' while CMM gives Val 0 and stays visible.
        For i = 0 To DataGrid_SHEET_T.ColumnCount - 1

            GRID_HEAD_STR = DataGrid_SHEET_T.Columns(i).Name
            GRID_HEAD_STR = GRID_HEAD_STR.Replace("MMAQ", "")
            GRID_HEAD_STR = GRID_HEAD_STR.Replace("BHP", "")
            GRID_HEAD_STR = GRID_HEAD_STR.Replace("RPM", "")
            GRID_HEAD_STR = GRID_HEAD_STR.Replace("DIFF", "")
            If Val(GRID_HEAD_STR) > LIST_MMAQ.GetUpperBound(0) Then
                DataGrid_SHEET_T.Columns(i).Visible = False
            End If

        Next
        ' The first figure counts cells that were found, against rows times pressures.
        LBL_CNT.Text = "전체 = " & ALL_CNT & "/" & (DataGrid_SHEET_T.RowCount * (LIST_MMAQ.GetUpperBound(0) + 1)) & vbCrLf &
            "정상 = " & OK_CNT & vbCrLf &
            "RED = " & RED_CNT & vbCrLf &
            "YELLOW = " & YELLOW_CNT

        ' Leaves before the handler so success shows no message.
        Exit Sub
ErrorHandler:
        MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")

    End Sub

    Public Sub DATA_DISP(Optional ByVal CAT_NO_ As String = "")
        On Error GoTo ErrorHandler

        Dim TEXT_SELECT As String
        Dim Catalog As String
        Dim Catalog_Adapter As Common.DbDataAdapter
        Dim SQL_PARAMS As New List(Of String)

        Dim cnt As Integer : cnt = 0
        Dim AND_OR As String
        ' One checkbox decides whether all the filters below are joined with AND or with OR.
        If cbAND검색.Checked = True Then
            AND_OR = " and "
        Else
            AND_OR = " or "
        End If

        TEXT_SELECT = ""

        ' "전체" means no fan-type filter. Other text is matched anywhere in FANTYPE through LIKE
        ' with % on both sides.
        If SEARCH_TB_FANTYPE.Text <> "전체" Then
            TEXT_SELECT = TEXT_SELECT & "[FANTYPE] like ? "
            ' Values are added to SQL_PARAMS in the same order their ? placeholders are appended,
            ' because OleDb binds by position.
            SQL_PARAMS.Add("%" & SEARCH_TB_FANTYPE.Text & "%")
            cnt = cnt + 1
        End If

        If CAT_NO_ <> "" Then
            If cnt > 0 Then TEXT_SELECT = TEXT_SELECT & AND_OR
            TEXT_SELECT = TEXT_SELECT & " [CAT_NO] = ? "
            SQL_PARAMS.Add(CAT_NO_)
            cnt = cnt + 1
        End If
        ' With both bounds set, the range is inclusive. With only one bound set, only that side is
        ' applied.
        If SEARCH_CAT_NO_FROM.Text <> "" And SEARCH_CAT_NO_TO.Text <> "" Then
            If cnt > 0 Then TEXT_SELECT = TEXT_SELECT & AND_OR
            TEXT_SELECT = TEXT_SELECT & "( ? <= [CAT_NO] AND [CAT_NO] <= ? )"
            SQL_PARAMS.Add(SEARCH_CAT_NO_FROM.Text)
            SQL_PARAMS.Add(SEARCH_CAT_NO_TO.Text)
            cnt = cnt + 1
        ElseIf SEARCH_CAT_NO_FROM.Text <> "" Then
            If cnt > 0 Then TEXT_SELECT = TEXT_SELECT & AND_OR
            TEXT_SELECT = TEXT_SELECT & " ? <= [CAT_NO] "
            SQL_PARAMS.Add(SEARCH_CAT_NO_FROM.Text)
            cnt = cnt + 1
        ElseIf SEARCH_CAT_NO_TO.Text <> "" Then
            If cnt > 0 Then TEXT_SELECT = TEXT_SELECT & AND_OR
            TEXT_SELECT = TEXT_SELECT & " [CAT_NO] <= ? "
            SQL_PARAMS.Add(SEARCH_CAT_NO_TO.Text)
            cnt = cnt + 1

        End If

        If SEARCH_TB_VERSION.Text <> "" Then
            If cnt > 0 Then TEXT_SELECT = TEXT_SELECT & AND_OR
            TEXT_SELECT = TEXT_SELECT & "[VERSION] like ? "
            SQL_PARAMS.Add("%" & SEARCH_TB_VERSION.Text & "%")
            cnt = cnt + 1
        End If

        ' With no filters, cnt stays 0, no WHERE is added, and every catalogue row is listed.
        If cnt > 0 Then
            TEXT_SELECT = " WHERE " & TEXT_SELECT
        End If

        Catalog = " SELECT * FROM " & TABLE_AMCA_CATALOG_T_NONE & " " & TEXT_SELECT _
        & " ORDER BY FANTYPE, FAN_TYPE_DETAIL, FANSIZE,  CAT_NO desc"

        ' A new table is created on each call, so columns from earlier results do not carry over.
        Catalog_table = New DataTable
        Dim SQL_CMD As New OleDb.OleDbCommand(Catalog, SQL_CON())
        Dim p As Integer
        For p = 0 To SQL_PARAMS.Count - 1
            SQL_CMD.Parameters.AddWithValue("@P" & p, SQL_PARAMS(p))
        Next
        Catalog_Adapter = New OleDb.OleDbDataAdapter(SQL_CMD)

        Catalog_table.Locale = System.Globalization.CultureInfo.InvariantCulture

        Catalog_table.Clear()
        Catalog_Adapter.Fill(Catalog_table)

        CATGRID_T.DataSource = Catalog_table

        Exit Sub
ErrorHandler:
        MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    Private Sub BT_SEARCH_Click(sender As Object, e As EventArgs) Handles BT_SEARCH.Click
        ' An empty CAT_NO_ leaves out the exact catalogue-number filter, so only the search boxes
        ' apply.
        Call DATA_DISP("")
    End Sub
End Class
