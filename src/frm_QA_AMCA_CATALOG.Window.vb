' Loads fan names, catalog fan types, test-master entries and fan-definition records from OleDb
' tables when the form loads. It then wires change and key handlers onto nested controls, so that
' choosing an entry in the curve or noise combo reloads grids and recomputes derived values.
' TB_AMCA_NO and TB성능자료_NAME are parallel arrays filled in the same order as the items of
' TB_AMCA_CURVE and TB_AMCA_DBA, so a combo's SelectedIndex indexes both. On a curve selection,
' GRID_성능_DISP must fill CurveDataGrid before FEG_SELECT reads it to build a spline and find its
' peak efficiency. Text-change handlers derive tip speed, class values and outlet area from the
' entered figures.
Imports _Dorrerix_Fan_Design.Mod_Curve_CALCULATION

Partial Public Class frm_QA_AMCA_CATALOG
    Inherits System.Windows.Forms.Form

    Public WithEvents Label61 As System.Windows.Forms.Label
    Public WithEvents Label44 As System.Windows.Forms.Label

    ''' <summary>
    ''' Stores the five colour combos in COLOR_COMBO slots 0 to 4 in a fixed order, and records
    ''' today's date in NOW_DATE as an eight-digit yyyyMMdd string.
    ''' </summary>
    Sub PrepareWindow()
        COLOR_COMBO(0) = TB_COLOR_MMAQ
        COLOR_COMBO(1) = TB_COLOR_KW
        COLOR_COMBO(2) = TB_COLOR_DBA
        COLOR_COMBO(3) = TB_COLOR_USE_RANGE
        COLOR_COMBO(4) = TB_COLOR_EFF
        NOW_DATE = Date.Now.ToString("yyyyMMdd")
    End Sub

    ''' <summary>
    ''' Selects the combo item at the position where AMCA_NO_TEXT is found in TB_AMCA_NO, which
    ''' relies on the array and the combo items sharing one order. If nothing matches, the current
    ''' selection is left as it is.
    ''' </summary>
    Sub SET_AMCA_NO_TEXT(ByVal AMCA_NO_TEXT As String, ByRef AMCA_COMBO As ComboBox)
        For I = 0 To TB_AMCA_NO.GetUpperBound(0)
            If AMCA_NO_TEXT = TB_AMCA_NO(I) Then
                AMCA_COMBO.SelectedIndex = I
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reverse lookup: matches AMCA_NO_TEXT against the full display strings of the combo items,
    ''' which have the form "AMCA_NO (name)", and returns the TB_AMCA_NO entry at the same index.
    ''' For example, a match on item 2 returns TB_AMCA_NO(2). When nothing matches, it falls back to
    ''' TB_AMCA_NO(0).
    ''' </summary>
    Function GET_AMCA_NO_TEXT(ByVal AMCA_NO_TEXT As String, ByRef AMCA_COMBO As ComboBox) As String
        GET_AMCA_NO_TEXT = TB_AMCA_NO(0)
        For I = 0 To AMCA_COMBO.Items.Count - 1
            If AMCA_NO_TEXT = AMCA_COMBO.Items(I).ToString Then
                GET_AMCA_NO_TEXT = TB_AMCA_NO(I)
                Exit For
            End If
        Next
    End Function

#Region "Window Box Setting"
    Private Sub frm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        DATA_CONVERSION_SET("국내")
        PrepareWindow()
        ' _FAN_INFO_REC_ must be initialised here, before the loop below reads its FanName values
        ' into TB_FANTYPE.
        Mod_Fan_Design_DbRead._FAN_INFO_REC_INIT_(_FAN_INFO_REC_)

        _WINDOWS_COLOR_COMBO_INIT()

        Dim SQL_DR As OleDb.OleDbDataReader

        Dim DR As OleDb.OleDbDataReader
        Dim DB As OleDb.OleDbCommand

        Dim Pre_TUBE_DIA As String = ""

        Dim I As Integer

        TB_FANTYPE.Items.Clear()

        ' A name is added only when it differs from the previous record's name, so only adjacent
        ' duplicates collapse. For example, A,A,B,A yields A,B,A.
        For I = 0 To _FAN_INFO_REC_.GetUpperBound(0)
            If _FAN_INFO_REC_(I).FanName <> Pre_TUBE_DIA Then
                Pre_TUBE_DIA = _FAN_INFO_REC_(I).FanName
                TB_FANTYPE.Items.Add(Pre_TUBE_DIA)
            End If
        Next

        ' Fills the search combo with each distinct FANTYPE value found in the catalog table.
        DB = New OleDb.OleDbCommand("SELECT DISTINCT FANTYPE FROM " & TABLE_AMCA_CATALOG_T & "   ", DataBase_Control.SQL_CON())
        DR = DB.ExecuteReader

        SEARCH_TB_FANTYPE.Items.Clear()
        Do While DR.Read
            SEARCH_TB_FANTYPE.Items.Add(DR.GetValue(0))
        Loop
        DR.Close()

        DB = New OleDb.OleDbCommand("SELECT * FROM " & TABLE_AMCA_TEST_MASTER_T & " ORDER BY AMCA_NO DESC", DataBase_Control.SQL_CON())
        DR = DB.ExecuteReader

        TB_AMCA_CURVE.Items.Clear()
        TB_AMCA_DBA.Items.Clear()

        ' Preallocates 201 slots in both parallel arrays. The ReDim Preserve below grows both
        ' together by one whenever a row index passes the upper bound, which keeps them aligned
        ' with the combo items.
        ReDim TB성능자료_NAME(200), TB_AMCA_NO(200)

        I = 0
        Do While DR.Read
            If I > TB_AMCA_NO.GetUpperBound(0) Then ReDim Preserve TB성능자료_NAME(I), TB_AMCA_NO(I)
            TB성능자료_NAME(I) = DR("FAN모델")
            TB_AMCA_NO(I) = DR("AMCA_NO")

            TB_AMCA_CURVE.Items.Add(DR("AMCA_NO") & " (" & TB성능자료_NAME(I) & ")")
            TB_AMCA_DBA.Items.Add(DR("AMCA_NO") & " (" & TB성능자료_NAME(I) & ")")
            I += 1
        Loop
        DR.Close()

        DB = New OleDb.OleDbCommand("SELECT count(*) as cnt FROM " & TABLE_FAN_DATA_DEFINE_T & "", DataBase_Control.SQL_CON())

        SQL_DR = DB.ExecuteReader
        If SQL_DR.Read Then
            DATA_READ_DB(SQL_DR, "CNT", I)
            ReDim FAN_DEFINE_REC_(I - 1)
        Else
            FAN_DEFINE_REC_ = Nothing
        End If
        SQL_DR.Close()


        DB = New OleDb.OleDbCommand("SELECT * FROM " & TABLE_FAN_DATA_DEFINE_T & "", DataBase_Control.SQL_CON())
        SQL_DR = DB.ExecuteReader
        I = 0
        Do While SQL_DR.Read
            READ_FAN_DEFINE_REC(SQL_DR, FAN_DEFINE_REC_(I), -1, -1, -1)
            I += 1
        Loop
        SQL_DR.Close()


        ' FORM_LOADING becomes True only after all data is loaded. The key handler and the
        ' auto-graph step test it.
        FORM_LOADING = True
        FORM_EDITING = False

        ' Handlers are attached only after the combos have been filled, so the Items.Add calls
        ' above do not fire My_Control_Text_Change. Setting SelectedIndex just below does fire it,
        ' which loads the last entry, the lowest AMCA_NO given the descending sort.
        My_AddHandler_INIT(SplitContainer1.Panel1)
        My_AddHandler_INIT(TabPage4)

        If TB_AMCA_CURVE.Items.Count > 0 Then
            TB_AMCA_CURVE.SelectedIndex = TB_AMCA_CURVE.Items.Count - 1
        End If

        If TB_AMCA_DBA.Items.Count > 0 Then
            TB_AMCA_DBA.SelectedIndex = TB_AMCA_DBA.Items.Count - 1
        End If

        CB_PRINT_SELECT_ALL.SelectedIndex = 0

        ' Default graph margins, mirrored into their text boxes just below.
        MIN_MAX_AMCA_REC.MARGINE_DOWN = 60
        MIN_MAX_AMCA_REC.MARGINE_UP = 25

        MIN_MAX_AMCA_REC.MARGINE_LR = 50
        MIN_MAX_AMCA_REC.MARGINE_LRLEFT = 20
        MIN_MAX_AMCA_REC.MARGINE_LRRIGHT = 20
        MARGINE_DOWN.Text = MIN_MAX_AMCA_REC.MARGINE_DOWN
        MARGINE_UP.Text = MIN_MAX_AMCA_REC.MARGINE_UP
        MARGINE_LR.Text = MIN_MAX_AMCA_REC.MARGINE_LR
        MARGINE_LRLEFT.Text = MIN_MAX_AMCA_REC.MARGINE_LRLEFT
        MARGINE_LRRIGHT.Text = MIN_MAX_AMCA_REC.MARGINE_LRRIGHT

        CB_PRINT_OPTION.SelectedIndex = 0

        ' Needs the fan-name loop to have added at least one item; otherwise setting index 0
        ' throws.
        TB_FANTYPE.SelectedIndex = 0

    End Sub
#End Region

    ''' <summary>
    ''' Each class value is its constant divided by the tip speed, rounded to a whole number. For
    ''' example, 3000 / 0.5 gives 6000. When the tip speed is 0 or less the step is skipped, which
    ''' avoids a division by zero. Editing either constant also triggers this handler.
    ''' </summary>
    Private Sub TB_TIP_SPEED_TextChanged(sender As System.Object, e As System.EventArgs) Handles TB_TIP_SPEED.TextChanged, TB_CLASS2_CONST.TextChanged, TB_CLASS1_CONST.TextChanged
        '// 풍량 Class 2'
        If Val(TB_TIP_SPEED.Text) > 0 Then
            TB_CLASS1.Text = Format(Val(TB_CLASS1_CONST.Text) / Val(TB_TIP_SPEED.Text), "0")
            TB_CLASS2.Text = Format(Val(TB_CLASS2_CONST.Text) / Val(TB_TIP_SPEED.Text), "0")
        End If
    End Sub

    Private Sub TB_WHEEL_DIA_TextChanged(sender As System.Object, e As System.EventArgs) Handles TB_WHEEL_DIA.TextChanged
        ' Tip speed is π·D/60000. For example, 600 gives 0.0314159 after formatting. Writing
        ' TB_TIP_SPEED fires its TextChanged handler, so the class values are recomputed as well.
        TB_TIP_SPEED.Text = Format(Val(TB_WHEEL_DIA.Text) * Math.PI / 60000, "0.0######")
    End Sub

    Private Sub TB_DIM_OUT_X_TextChanged(sender As System.Object, e As System.EventArgs) Handles TB_DIM_OUT_Y.TextChanged, TB_DIM_OUT_X.TextChanged
        Dim TMP As Double
        ' A Y of 0 or less means X is a diameter, giving the circle area π·(X/2000)². Otherwise
        ' the area is a rectangle, X·Y/10^6. For example, X=500 with Y=0 gives 0.1963495, and
        ' X=500 with Y=400 gives 0.2.
        If Val(TB_DIM_OUT_Y.Text) <= 0 Then
            TMP = Math.PI * ((Val(TB_DIM_OUT_X.Text) / 2 / 1000) ^ 2)
        Else
            TMP = (Val(TB_DIM_OUT_X.Text) / 1000) * (Val(TB_DIM_OUT_Y.Text) / 1000)
        End If

        TB_DIM_OUT_AREA.Text = Format(TMP, "0.0######")

    End Sub

    Private Sub MARGINE_LR_TextChanged(sender As System.Object, e As System.EventArgs) Handles MARGINE_LR.TextChanged
        MARGINE_LR1.Text = MARGINE_LR.Text
    End Sub


    ''' <summary>
    ''' Walks the control tree recursively. Containers are recursed into, and only leaf text boxes
    ''' and the two selection combos get change handlers. KeyUp is attached to every control
    ''' visited, containers included.
    ''' </summary>
    Sub My_AddHandler_INIT(ByVal Parent As Windows.Forms.Control)
        Dim STR_CONTROL As String
        Dim P_CONTROL As Windows.Forms.Control
        Dim DR_CONTROL As Windows.Forms.TextBox
        Dim DR_COMBO As ComboBox

        For Each P_CONTROL In Parent.Controls
            STR_CONTROL = UCase(P_CONTROL.Name)

            If P_CONTROL.Controls.Count > 0 Then
                My_AddHandler_INIT(P_CONTROL)
            Else
                If TypeOf P_CONTROL Is Windows.Forms.TextBox Then
                    DR_CONTROL = P_CONTROL
                    AddHandler DR_CONTROL.TextChanged, AddressOf My_Control_Text_Change
                ElseIf TypeOf P_CONTROL Is Windows.Forms.ComboBox Then
                    DR_COMBO = P_CONTROL
                    ' Contains matches any combo whose name includes either string, not only an
                    ' exact name.
                    If DR_COMBO.Name.Contains("TB_AMCA_CURVE") Or DR_COMBO.Name.Contains("TB_AMCA_DBA") Then
                        AddHandler DR_COMBO.SelectedIndexChanged, AddressOf My_Control_Text_Change
                    End If
                End If
            End If
            AddHandler P_CONTROL.KeyUp, AddressOf My_Ahu_Cntl_KeyDown
        Next
    End Sub

    ''' <summary>
    ''' Dispatches on the sender's name. For the curve combo, the grids are reloaded before
    ''' FEG_SELECT reads CurveDataGrid. The graph is redrawn only when auto-graph is checked and
    ''' loading has finished.
    ''' </summary>
    Sub My_Control_Text_Change(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim AAA As Control
        AAA = sender

        If AAA.Name = "TB_AMCA_CURVE" Then
            FORM_EDITING = True
            GRID_성능_DISP(False)
            TB_성능자료.Text = TB성능자료_NAME(TB_AMCA_CURVE.SelectedIndex)
            FEG_SELECT()
            MIN_MAX_CALCULATION(False)

            CB_AMCA_CURVE_OLD = TB_AMCA_CURVE.Text
            If CB_AUTO_GRAPH.Checked And FORM_LOADING Then DrawGraph_GRAPH()
        ElseIf AAA.Name = "TB_AMCA_DBA" Then
            FORM_EDITING = True
            Call GRID_소음_DISP()
            TB_소음자료.Text = TB성능자료_NAME(TB_AMCA_DBA.SelectedIndex)
            MIN_MAX_CALCULATION(False)

            CB_AMCA_DBA_OLD = TB_AMCA_DBA.Text
        ElseIf AAA.Name = "TB_G_LIST_RPM" Then
            If FORM_LOADING Then
                FORM_EDITING = True

            End If
        End If
    End Sub


    ''' <summary>
    ''' Keys are ignored until FORM_LOADING is set. After that, every key is marked handled, and
    ''' Enter is turned into a Tab so that focus moves to the next control.
    ''' </summary>
    Private Sub My_Ahu_Cntl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim P_Control As Windows.Forms.Control
        If FORM_LOADING = False Then Exit Sub

        P_Control = sender

        e.Handled = True

        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        ElseIf e.KeyCode = Keys.Escape Then

        End If
    End Sub

#Region "COLOR"
    ''' <summary>
    ''' Fills each colour combo first and then sets its default colour name as the text.
    ''' </summary>
    Sub _WINDOWS_COLOR_COMBO_INIT()
        Call _WINDOWS_COLOR_T_INIT(TB_COLOR_MMAQ)
        Call _WINDOWS_COLOR_T_INIT(TB_COLOR_KW)
        Call _WINDOWS_COLOR_T_INIT(TB_COLOR_DBA)
        Call _WINDOWS_COLOR_T_INIT(TB_COLOR_USE_RANGE)
        Call _WINDOWS_COLOR_T_INIT(TB_COLOR_EFF)


        TB_COLOR_MMAQ.Text = "black"
        TB_COLOR_KW.Text = "red"
        TB_COLOR_DBA.Text = "magenta"
        TB_COLOR_USE_RANGE.Text = "dodgerblue"
        TB_COLOR_EFF.Text = "green"
    End Sub
#End Region

    Sub GRID_성능_DISP(Optional ByVal SEARCH As Boolean = False)
        ' Any runtime error jumps to DataSetError, skipping the remaining loads, and shows the
        ' error number and description. After a clean run Err.Number is 0, so no message appears.
        On Error GoTo DataSetError

        ' Reads the master record for the selected AMCA_NO and copies its range and display
        ' settings into the text boxes.
        AMCA_성능 = Mod_Curve_CALCULATION.AMCA_MASTER_READ(TB_AMCA_NO(TB_AMCA_CURVE.SelectedIndex))

        TB_G_CMM_START.Text = AMCA_성능.시작풍량
        TB_G_CMM_USE_START.Text = AMCA_성능.풍량사용구간시작
        TB_G_CMM_USE_END.Text = AMCA_성능.풍량사용구간종료

        TB_풍량시작_CMS.Text = AMCA_성능.풍량시작_CMS
        TB_풍량종료_CMS.Text = AMCA_성능.풍량종료_CMS

        TB_풍량시작_PT.Text = AMCA_성능.풍량시작_PT
        TB_풍량종료_PT.Text = AMCA_성능.풍량종료_PT

        TB_G_LIST_EFF.Text = AMCA_성능.효율표시포인트
        TB_G_LIST_EFF_PT.Text = AMCA_성능.효율표시_PT

        Dim str_SQL As String
        Dim SQL_CMD As OleDb.OleDbCommand
        str_SQL = "SELECT *  FROM " & TABLE_AMCA_CURVE_T & " WHERE AMCA_NO = ? order by 풍량 "

        SQL_CMD = New OleDb.OleDbCommand(str_SQL, DataBase_Control.SQL_CON())
        ' If(...,"") passes an empty string when the array slot is Nothing.
        SQL_CMD.Parameters.AddWithValue("@AMCA_NO", If(TB_AMCA_NO(TB_AMCA_CURVE.SelectedIndex), ""))
        d_Adapter = New OleDb.OleDbDataAdapter(SQL_CMD)
        ' The adapter and command builder are replaced for each of the three queries, so
        ' afterwards they refer to the last one, the test-performance query.
        commandbuilder = New OleDb.OleDbCommandBuilder(d_Adapter)
        ' Each table is cleared before Fill so that rows from an earlier selection do not
        ' accumulate.
        T_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        T_table.Clear()

        d_Adapter.Fill(T_table)

        CurveDataGrid.DataSource = T_table


        Call AMCA_STRUCT_DATA_READ(TB_AMCA_NO(TB_AMCA_CURVE.SelectedIndex), _AMCA_CURVE_ARRAY)

        str_SQL = "SELECT *  FROM " & TABLE_AMCA_SEARCH_T & " WHERE AMCA_NO = ? "

        str_SQL = str_SQL & " order by 풍량  "

        SQL_CMD = New OleDb.OleDbCommand(str_SQL, DataBase_Control.SQL_CON())
        SQL_CMD.Parameters.AddWithValue("@AMCA_NO", If(TB_AMCA_NO(TB_AMCA_CURVE.SelectedIndex), ""))
        d_Adapter = New OleDb.OleDbDataAdapter(SQL_CMD)
        commandbuilder = New OleDb.OleDbCommandBuilder(d_Adapter)

        d_table.Locale = System.Globalization.CultureInfo.InvariantCulture

        d_table.Clear()
        d_Adapter.Fill(d_table)
        SearchDataGrid.DataSource = d_table

        str_SQL = "SELECT [NO], [Pt], [Pv], [Ps], [Q], [H], [Kp], [etat], [etas]  FROM  " & TABLE_AMCA_TEST_PERFORMANCE_T & _
            " where AMCA_NO = ? order by NO desc"

        SQL_CMD = New OleDb.OleDbCommand(str_SQL, DataBase_Control.SQL_CON())
        SQL_CMD.Parameters.AddWithValue("@AMCA_NO", If(TB_AMCA_NO(TB_AMCA_CURVE.SelectedIndex), ""))
        d_Adapter = New OleDb.OleDbDataAdapter(SQL_CMD)
        commandbuilder = New OleDb.OleDbCommandBuilder(d_Adapter)

        ORG_table.Locale = System.Globalization.CultureInfo.InvariantCulture

        ORG_table.Clear()
        d_Adapter.Fill(ORG_table)

        AMCA_TEST_PERFORMANCE_T.DataSource = ORG_table
DataSetError:

        If Err.Number <> 0 Then MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")

    End Sub

#Region "그래프 관련 "
    ''' <summary>
    ''' Orders DrawPoints by X; used as the comparer for BinarySearch.
    ''' </summary>
    Private Overloads Function DrawPointXComparison(ByVal DP1 As DrawPoint, ByVal DP2 As DrawPoint) As Integer
        Return DP1.Location.X.CompareTo(DP2.Location.X)
    End Function

    ''' <summary>
    ''' Copies the point locations, in list order, into a PointF array that replaces the path of the
    ''' first polygon, and makes that polygon visible.
    ''' </summary>
    Private Overloads Sub UpdateAll(ByVal X As Single, ByVal _SupportPoints As List(Of DrawPoint), ByRef CURVE As List(Of Polygon))
        Dim _BezierPoints(_SupportPoints.Count - 1) As PointF
        For I As Integer = 0 To _SupportPoints.Count - 1
            _BezierPoints(I) = _SupportPoints(I).Location
        Next

        CURVE(0).Visible = True
        CURVE(0).UpdatePath(_BezierPoints)

    End Sub

    ''' <summary>
    ''' Clears the existing support points, then adds one radius-1 highlighted point per input
    ''' point, visible only when CAL is True. The list ends up in input order, because each point is
    ''' inserted at index I.
    ''' </summary>
    Public Sub 커브생성(ByVal pt_PT() As PointF, ByVal _SupportPoints As List(Of DrawPoint), ByVal 배율 As Double, ByVal COLOR_ As Color, ByRef CURVE As List(Of Polygon), _
                         Optional ByVal CAL As Boolean = True, Optional DISPLAY As Boolean = False)

        Dim BinarySearch As Integer

        Dim DP As PointF

        Dim _BasicData As DrawPoint

        Dim TMP As Integer


        ' Removes index 0 once per original element, disposing each point before it is dropped.
        For TMP = 0 To _SupportPoints.Count - 1
            _SupportPoints(0).Dispose()
            _SupportPoints.RemoveAt(0)
        Next

        For I As Integer = 0 To pt_PT.GetUpperBound(0)
            _BasicData = New DrawPoint(COLOR_)

            _BasicData.Control(pbGraph_CAL).CreatePen(COLOR_, 2)
            DP = New PointF(pt_PT(I).X, pt_PT(I).Y)

            If CAL Then
                _BasicData.Radius(1).HighLight(True).Location(DP).Visible = True
            Else
                _BasicData.Radius(1).HighLight(True).Location(DP).Visible = False
            End If

            BinarySearch = _SupportPoints.BinarySearch(_BasicData, IComparableX.ToComparer(Of DrawPoint)(AddressOf DrawPointXComparison))


            If BinarySearch < 0 Then
                ' Xor -1 is a bitwise complement, which turns BinarySearch's negative result into
                ' an insertion index; for example, -3 becomes 2.
                BinarySearch = BinarySearch Xor -1
            End If

            _SupportPoints.Insert(I, _BasicData)


        Next


        ' DP holds the last input point at this stage.
        UpdateAll(DP.X, _SupportPoints, CURVE)

        If DISPLAY Then
            Call CURVE(0).REDRAW()
        End If

    End Sub

    ''' <summary>
    ''' Builds points of (풍량, ETAT×100) from CurveDataGrid and fits a spline through them with
    ''' hidden support points. It then samples the spline to find its peak and passes that peak with
    ''' the inlet diameter to FEG_CALCULATION. It does nothing when the grid has no rows.
    ''' </summary>
    Sub FEG_SELECT()

        If CurveDataGrid.RowCount <= 0 Then Exit Sub

        Dim _SupportPoints As List(Of DrawPoint)
        Dim _Pen_B As Pen
        Dim CURVE As List(Of Polygon)

        Dim pt_PT(CurveDataGrid.RowCount - 1) As PointF
        Dim I As Integer

        Dim CMM, ETAT, TMP As Double

        For I = 0 To CurveDataGrid.RowCount - 1
            Call Grid_Data(CMM, CurveDataGrid, "풍량", I)
            Call Grid_Data(ETAT, CurveDataGrid, "ETAT", I)

            ' Efficiency is scaled to percent.
            pt_PT(I) = New PointF(CMM, ETAT * 100)

        Next

        _Pen_B = New Pen(Color.White)

        _BezierSpline = New Mod_Spline

        _BezierSpline.Control.Pen(_Pen_B)

        CURVE = New List(Of Polygon)
        CURVE.Add(_BezierSpline)

        _SupportPoints = New List(Of DrawPoint)
        Call 커브생성(pt_PT, _SupportPoints, 1, Color.Red, CURVE, False)

        ' The peak starts at 0, so if every sampled value is 0 or less the result is 0.
        TMP = 0


        ' The range comes only from the first and last rows, which relies on the rows being in 풍량
        ' order, as the query returns them. The Double loop steps by 1, so a range from 100.5 to
        ' 300 samples 100.5, 101.5, … 299.5.
        For CMM = Math.Min(pt_PT(0).X, pt_PT(pt_PT.GetUpperBound(0)).X) To Math.Max(pt_PT(0).X, pt_PT(pt_PT.GetUpperBound(0)).X)
            ETAT = GetPointOnCurve(CURVE(0), CMM)
            If TMP < ETAT Then
                TMP = ETAT
            End If
        Next

        ' The peak efficiency, in percent, is passed together with the inlet diameter of the
        ' loaded master record.
        TB_FEG.Text = FEG_CALCULATION(AMCA_성능.InletArea_dia_mm, TMP)

    End Sub
#End Region
End Class
