' Edits, plots and stores the performance curve of one fan type, size and angle. cboFan lists fan
' types, DataGridView shows that type's size and angle rows, and the selected row's CMM, MMAQ, BKW
' and DBA points load into CurveDataGrid through T_table. DrawGraph_ALL turns the curve into
' SplineData by Data_Make, paints the grid and curves as pbGraph's background, and puts draggable
' support points on the pressure curve. The mouse handlers add, drag and delete those points, keep
' _SupportPoints in X order and recompute each point's LogicalPT and SHAFT_PT; the release redraws
' from them, and 커브적용_ writes them back to the grid. CURVE_FIRST is the shared switch: True makes
' Data_Make read the grid and refit the axes, False makes it read the support points and keep the
' axes, so callers set it True around one draw and reset it after.
Option Explicit On

Imports System
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math
Imports System.Data.Common
Imports System.Globalization
Imports System.Data

Imports DrawLib
Imports System.Collections.Generic
Imports System.Drawing.Drawing2D
Imports SergeUtils
Imports System.Windows.Forms.ToolStripButton


Public Class frm_Fan_Curve_Manager

    ''' <summary>
    ''' Draggable points on the pressure curve, kept in ascending X order: the mouse-down handler
    ''' inserts by binary search on X and the drag swaps neighbours. Besides its pixel location,
    ''' each point carries LogicalPT (flow, pressure) and SHAFT_PT (flow, shaft power).
    ''' </summary>
    Private _SupportPoints As New List(Of DrawPoint)
    Private _SupportPoints_SHF As New List(Of DrawPoint)

    ''' <summary>
    ''' Index into _SupportPoints of the point under the mouse, or -1 for none; the mouse handlers,
    ''' POINT_DISP and POINT_DISP_UPDATE all branch on it.
    ''' </summary>
    Private _HighlightIndex As Integer

    ''' <summary>
    ''' Offset from the grabbed point's centre to the click. It is subtracted during a drag so the
    ''' point does not jump onto the cursor.
    ''' </summary>
    Private _DragGrabOffset As Point

    Private _Polygon As New Polygon
    Private _CubicSpline As New CubicSpline
    Private _BezierSpline As New Mod_Spline
    Private _BezierPathPoints As New Polygon
    ''' <summary>
    ''' Curve the pointer follows: the checked curve, or the first visible one when the checked
    ''' curve is hidden.
    ''' </summary>
    Private _ToInterpolate As Polygon
    ''' <summary>
    ''' Cubic spline through the shaft power curve in pixels, rebuilt by every DrawGraph_ALL.
    ''' POINT_DISP_UPDATE reads shaft power off it for moved points.
    ''' </summary>
    Private _ToInterpolate_SHF As Polygon

    ''' <summary>
    ''' Marker that UpdatePointer moves along _ToInterpolate; its location and visibility events
    ''' drive the readout label.
    ''' </summary>
    Private WithEvents _Pointer As New DrawPoint

    ''' <summary>
    ''' Maps each curve toolbar button to the curve it shows, so one CheckedChanged handler serves
    ''' all four buttons.
    ''' </summary>
    Private _CurveDic As New Dictionary(Of ToolStripButton, Polygon)

    Private _UserManual As New ControlCaption
    Private PICTURE_SIZE As System.Drawing.Size

    Dim OLD_HVAL, OLD_VVAL As Integer
    Dim MAX_PT As Integer

    ''' <summary>
    ''' True makes Data_Make read the curve grid and DrawGraph_ALL recompute the axis ranges. False
    ''' makes them use the support points and keep the axes. Callers set it True just around a draw
    ''' and back to False after.
    ''' </summary>
    Dim CURVE_FIRST As Boolean = True
    ''' <summary>
    ''' Set on every mouse press, and cleared by moving with no button or with the right button.
    ''' MouseUp redraws only while it is set.
    ''' </summary>
    Dim MOUSE_MOVE_TRUE As Boolean = False
    Dim SCAILING As Boolean = False
    ''' <summary>
    ''' Clock second of the last press; left drags are ignored while Now.Second still equals it.
    ''' </summary>
    Dim MOUSE_DOWN_SEC As Integer = 0
    Dim SEARCH_CNT As Integer = 30

    Private FAN_TYPE_STRING() As String
    ''' <summary>
    ''' Curve rows used for plotting, sorted by 풍량. Data_Make redimensions it, and only the first
    ''' MAX_PT entries are valid.
    ''' </summary>
    Private SplineData(30) As 베지어스플라인정보, SearchData(SEARCH_CNT) As 베지어스플라인정보
    Private FanDNo(30) As Integer
    Private VGraphData() As 베지어스플라인정보
    ''' <summary>
    ''' Scratch rows for Sort_NO. Index 50 is its swap slot, so sorted rows use indices 0 to 49.
    ''' </summary>
    Private Sort_Data(50) As 베지어스플라인정보

    Dim ScaleX As Double = 1, ScaleY As Double = 1
    Dim DinamicData As 베지어스플라인정보
    Dim OrgX As Double = 0
    Dim graphic As Drawing.Graphics
    Dim GX, GY As Single
    Dim MAX풍량 As Double, MIN풍량 As Double, MAX정압 As Double, MAX축동력 As Double, MIN축동력 As Double
    Dim GVar As GraphControlVar
    Dim AxGVar As GraphControlVar
    Dim ptSystem() As PointF, ptPress() As PointF, ptShaft() As PointF, ptPressEff() As PointF, ptPressDBA() As PointF

    Dim loadINIT As Boolean = False
    Dim d_Adapter As DbDataAdapter
    Dim commandbuilder As DbCommandBuilder

    Dim SQL As String
    Dim excel_file As String = ""
    Dim Table_Name As String = ""
    Dim T_table As New DataTable
    Dim DATA_TABLE As New DataTable

    ''' <summary>
    ''' Name of the last clicked text box. tbBOX_MouseClick selects all only when a different box is
    ''' clicked, so a second click in the same box just places the caret.
    ''' </summary>
    Dim OLD_tbbox As String = "두번째이상 클릭시 Select안되게"
    Dim NOW_FAN_TYPE_NO As Integer
    Dim FAN_SIZE As Double
    Dim FAN_ANGLE As Double
    Public FAN_TYPE_NO() As Integer
    ''' <summary>
    ''' While True, Data_Make rescales the grid rows from the search RPM to the test RPM; only
    ''' Button2 sets it, and only for one draw.
    ''' </summary>
    Dim TB_RPM_TEST As Boolean = False
    ''' <summary>
    ''' False while STD_DataGrid_Disp reloads, so the START_CMM and END_CMM text changes it causes
    ''' do not recompute the end-point readouts from old SplineData.
    ''' </summary>
    Dim DATA_DISPING As Boolean

    Public Sub New()
        InitializeComponent()
        ' The mouse-down handler has no Handles clause, so it is attached here after the controls
        ' exist.
        AddHandler pbGraph.MouseDown, AddressOf frmInterpolVB8_MouseDown
    End Sub

    Private Sub frm_ETCDesign_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Fills FAN_TYPE_NO in the same order as cboFan's items, so a combo index can look up the
        ' type number.
        COMBO_INIT()

        ' Opens the gate for FAN_DATA_DISPLAY and the other loadINIT checks. It must be True
        ' before SelectedIndex is set below, or the first fan's rows never load.
        loadINIT = True

        _BezierPathPoints.Control(pbGraph).Pen(Pens.Yellow)
        _BezierSpline.Control(pbGraph).Pen(Pens.Yellow)
        _Polygon.Control(pbGraph).Pen(Pens.Yellow)
        _CubicSpline.Control(pbGraph).Pen(Pens.Yellow)
        ' Insertion order here decides which curve CurveButtons_CheckedChanged falls back to when
        ' the checked one is hidden.
        With _CurveDic
            .Add(btBezier, _BezierSpline)
            .Add(btPolygon, _Polygon)
            .Add(btBezierPathPoints, _BezierPathPoints)
            .Add(btSpline, _CubicSpline)
        End With

        _Pointer.Control(pbGraph).CreatePen(Color.Blue, 3)
        ' Checking Bezier raises CheckedChanged when it was unchecked, which makes the Bezier
        ' curve the interpolated one.
        btBezier.Checked = True
        cboFan.SelectedIndex = 0
    End Sub
    Sub COMBO_INIT()
        cboFan.Items.Clear()

        Dim TEMP_FAN_DEFINE_NO As Integer = -1
        Dim FAN_ADD As String = ""
        For i As Integer = 0 To _FAN_INFO_REC.GetUpperBound(0)

            ' Only a change from the previous record starts a new entry, so equal FAN_DEFINE_NO
            ' values collapse only when adjacent. For example, records 3, 3, 5, 3 give three
            ' entries: 3, 5 and 3.
            If _FAN_INFO_REC(i).FAN_DEFINE_NO <> TEMP_FAN_DEFINE_NO Then

                TEMP_FAN_DEFINE_NO = _FAN_INFO_REC(i).FAN_DEFINE_NO
                cboFan.Items.Add(_FAN_INFO_REC(i).FanName & "-" & _FAN_INFO_REC(i).FanDName)
                If FAN_ADD <> "" Then
                    FAN_ADD = FAN_ADD & ","
                End If
                FAN_ADD = FAN_ADD & TEMP_FAN_DEFINE_NO
            End If

        Next

        ' With no records FAN_ADD stays empty and Split yields one empty string. FAN_TYPE_NO then
        ' becomes a single 0 while cboFan stays empty.
        Dim FAN_STR() As String = FAN_ADD.Split(",")
        ReDim FAN_TYPE_NO(FAN_STR.GetUpperBound(0))
        For i As Integer = 0 To FAN_STR.GetUpperBound(0)
            FAN_TYPE_NO(i) = Val(FAN_STR(i))
        Next
    End Sub

    Private Sub cboFan_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFan.SelectedIndexChanged
        FAN_DATA_DISPLAY()
    End Sub

    Sub FAN_DATA_DISPLAY()
        If loadINIT = False Then Exit Sub

        Dim TempCol As Integer = 0

        ' Assumes cboFan's index lines up with FAN_TYPE_NO as COMBO_INIT built them; a
        ' SelectedIndex of -1 throws here.
        NOW_FAN_TYPE_NO = FAN_TYPE_NO(cboFan.SelectedIndex)

        Dim SQL As String = "SELECT * FROM " & TABLE_FAN_DATA_DEFINE_T & " WHERE FAN_TYPE_NO = " & NOW_FAN_TYPE_NO & _
        "  ORDER BY FAN_SIZE, FAN_ANGLE"

        ' Rows come sorted by size, then angle, which is the order DataGridView shows them in.
        d_Adapter = New OleDbDataAdapter(SQL, SQL_CON)
        DATA_TABLE = New DataTable
        DATA_TABLE.Locale = CultureInfo.InvariantCulture
        DATA_TABLE.Clear()
        d_Adapter.Fill(DATA_TABLE)

        DataGridView.DataSource = DATA_TABLE


    End Sub

    Sub STD_DataGrid_Disp(Optional ByVal NO As Double = -1)

        Dim CNT As Integer

        ' Cleared first, so the text changes caused by the Grid_Data calls below do not run
        ' START_CMM_TextChanged.
        DATA_DISPING = False
        ' With the default NO, the type number becomes -1 when DataGridView is empty, so the curve
        ' query below matches no rows. Any other NO always takes the combo's type.
        If NO = -1 Then
            If DataGridView.RowCount > 0 Then
                NOW_FAN_TYPE_NO = FAN_TYPE_NO(cboFan.SelectedIndex)
            Else
                NOW_FAN_TYPE_NO = -1
            End If

        Else
            NOW_FAN_TYPE_NO = FAN_TYPE_NO(cboFan.SelectedIndex)
        End If


        ' FAN_SIZE and FAN_ANGLE, as they stand after these calls, key the curve query below and
        ' BT_SAVE_DATA's deletes and inserts.
        Grid_Data(FAN_SIZE, DataGridView, "FAN_SIZE", -1)
        Grid_Data(FAN_ANGLE, DataGridView, "FAN_ANGLE", -1)
        Grid_Data(FAN_SEARCHRPM, DataGridView, "SEARCHRPM", -1)
        Grid_Data(OUTLET_X, DataGridView, "OUT_LET_X", -1)
        Grid_Data(OUTLET_Y, DataGridView, "OUT_LET_Y", -1)
        Grid_Data(START_CMM, DataGridView, "START_CMM", -1)
        Grid_Data(END_CMM, DataGridView, "END_CMM", -1)

        SQL = "SELECT CMM, MMAQ, BKW, DBA  FROM " & TABLE_FAN_PER_CURVE_T & " WHERE FAN_TYPE_NO = " & NOW_FAN_TYPE_NO & " AND  FAN_SIZE = " & FAN_SIZE & " AND FAN_ANGLE = " & FAN_ANGLE & " order by CMM "
        d_Adapter = New OleDbDataAdapter(SQL, SQL_CON)
        ' Command builder attached to the adapter for this curve query.
        commandbuilder = New OleDbCommandBuilder(d_Adapter)

        T_table.Locale = CultureInfo.InvariantCulture
        ' Under Mono a grid showing the new row fails AllCells sizing on binding and miscounts the
        ' rows its table gains while bound, so the table changes with it off.
        CurveDataGrid.AllowUserToAddRows = False
        T_table.Clear()
        ' Fill adds the rows, ordered by CMM, into the reused T_table; the paste handler and 커브적용_
        ' also edit that table directly.
        d_Adapter.Fill(T_table)

        CurveDataGrid.DataSource = T_table
        CurveDataGrid.AllowUserToAddRows = True
        ' Sort_NO counts on the placeholder new row being at the end, so it runs after
        ' AllowUserToAddRows is restored.
        Sort_NO(CurveDataGrid)
        DATA_DISPING = True

    End Sub

    Private Sub cboFanNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        STD_DataGrid_Disp()

        DrawGraph_ALL()

    End Sub

    Private Sub CB_GRDISP_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call DrawGraph_ALL()
    End Sub

    Private Sub CB_PTDISP_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call DrawGraph_ALL()

    End Sub

    Private Sub CB_KWDISP_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call DrawGraph_ALL()
    End Sub

    Private Sub CB_EFDISP1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call DrawGraph_ALL()
    End Sub

    Private Sub frmInterpolVB8_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Utils.Disposer.DisposeAll(
            _BezierPathPoints, _BezierSpline, _Polygon, _CubicSpline, _Pointer, _UserManual)
        Utils.Disposer.DisposeAll(_SupportPoints)
    End Sub

    Private Function DrawPointXComparison(ByVal DP1 As DrawPoint, ByVal DP2 As DrawPoint) As Integer
        ' Orders points by X alone, the key _SupportPoints.BinarySearch uses in the mouse-down
        ' handler; points with equal X compare equal.
        Return DP1.Location().X.CompareTo(DP2.Location().X)
    End Function

    Private Sub UpdatePointer(ByVal X As Single)
        ' With none of the polygon, spline and Bezier buttons checked, the pointer is left as it
        ' is.
        If Not btPolygon.Checked And Not btSpline.Checked And Not btBezier.Checked Then
            Exit Sub
        End If
        If _ToInterpolate Is Nothing Then
            _Pointer.Visible = False
            Exit Sub
        End If
        ' A null result from GetPointOnCurve hides the pointer; otherwise the pointer moves onto
        ' the curve at X.
        Dim OnCurve As PointF? = _ToInterpolate.GetPointOnCurve(X)
        _Pointer.Visible = OnCurve.HasValue
        If OnCurve.HasValue Then
            _Pointer.Location(OnCurve.Value)
        End If
    End Sub

    Private Sub UpdateAll(ByVal X As Single)
        ' Copies the support points' pixel locations in their X order; with no points, Points has
        ' length 0.
        Dim Points(_SupportPoints.Count - 1) As PointF
        Dim I As Integer
        For I = 0 To _SupportPoints.Count - 1
            Points(I) = _SupportPoints(I).Location()
        Next

        Dim P As Polygon
        For Each P In _CurveDic.Values
            ' _BezierPathPoints is skipped; every other curve is rebuilt through the current
            ' points.
            If Not P Is _BezierPathPoints Then
                Call P.UpdatePath(Points)
            End If
        Next

        Dim BsPath As GraphicsPath = _BezierSpline.DrawPath()
        If BsPath.PointCount > 0 Then
            Points = BsPath.PathPoints
        Else
            ReDim Points(-1)
        End If
        BsPath = Nothing

    End Sub

    Private Sub TryHighlightAt(ByVal Pt As Point)
        Dim I As Integer
        ' The loop counter itself becomes the result. It stops at the first point that accepts the
        ' highlight, or ends at Count when none does.
        For _HighlightIndex = 0 To _SupportPoints.Count - 1
            If _SupportPoints(_HighlightIndex).TryHighLight(Pt) Then
                Exit For
            End If
        Next

        ' Points after the hit are unhighlighted. For example, with 5 points and a hit at index 2,
        ' points 3 and 4 are cleared.
        For I = _HighlightIndex + 1 To _SupportPoints.Count - 1
            _SupportPoints(I).HighLight(False)
        Next

        ' No hit leaves the counter at Count (5 for 5 points, 0 for none), which maps to -1.
        If _HighlightIndex >= _SupportPoints.Count Then _HighlightIndex = -1
    End Sub

    Private Sub CurveButtons_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btSpline.CheckedChanged, btPolygon.CheckedChanged, btBezierPathPoints.CheckedChanged, btBezier.CheckedChanged
        ' The path-points button works only while Bezier is checked. Unchecking Bezier unchecks it
        ' too, which raises this handler again for that button.
        btBezierPathPoints.Enabled = btBezier.Checked
        If Not btBezierPathPoints.Enabled Then btBezierPathPoints.Checked = False

        Dim Button As ToolStripButton = CType(sender, ToolStripButton)
        ' Every button wired to this handler is a key of _CurveDic, so the lookup finds its curve.
        Dim Curve As Polygon = _CurveDic(Button)
        Curve.Visible = Button.Checked

        ' Showing or hiding the path points never changes which curve is interpolated.
        If Curve Is _BezierPathPoints Then
            ' pass
        ElseIf Curve.Visible Then
            _ToInterpolate = Curve
        Else
            ' pick the first visible curve on the list to be the one to calculate value
            For Each Curve In _CurveDic.Values
                If Not Curve Is _BezierPathPoints AndAlso Curve.Visible Then
                    _ToInterpolate = Curve
                    Exit For
                End If
            Next
        End If

        UpdateAll(_Pointer.Location.X)
    End Sub

    Private Sub _Pointer_LocationChanged(ByVal Sender As DrawPoint) Handles _Pointer.LocationChanged
        Call POINT_DISP(Sender.Location)

    End Sub
    Sub POINT_DISP(ByVal LOCATION As System.Drawing.PointF)
        Dim FX As Double
        Dim FY As Double
        Dim CNT As Integer
        Dim I As Integer

        ' A highlighted point from index 1 up shows its stored SplineData row. Index 0 and -1 fall
        ' through to the cursor readout below.
        If _HighlightIndex > 0 And SplineData.Length > 0 Then

            I = _HighlightIndex
            If True Then
                Label_MouseMove.ForeColor = Color.Yellow
                Label_MouseMove.BackColor = Color.Blue
                Label_MouseMove.Text = "풍량(" & Format$(SplineData(I).풍량, "0.####") & ") " & "정압(" & Format$(SplineData(I).정압, "0.####") & ") " + "축동력(" & Format$(SplineData(I).축동력, "0.####") & ") " + "정압효율(" & Format$(SplineData(I).정압효율, "0.#") & "%)"

            End If

            Exit Sub

        End If

        ' Inverse of the plot mapping, with the origin 120 px from the left and 40 px above the
        ' bottom. For example, X 320 with ScaleX 2 gives 풍량 100.
        FX = (LOCATION.X - 120) / ScaleX
        FY = LOCATION.Y
        FY = ((pbGraph.Height - 40) - FY) / GVar.정압배율

        CNT = MAX_PT

        ' VGraphData gets MAX_PT+1 slots, of which the first MAX_PT copy SplineData.
        ReDim VGraphData(MAX_PT)
        For I = 0 To MAX_PT - 1
            VGraphData(I).풍량 = SplineData(I).풍량
            VGraphData(I).정압 = SplineData(I).정압
            VGraphData(I).축동력 = SplineData(I).축동력
            ' Efficiency in percent. For example, 풍량 600, 정압 61.2 and 축동력 10 give 600 × 61.2 /
            ' 6120 / 10 × 100 = 60.
            VGraphData(I).정압효율 = VGraphData(I).풍량 * VGraphData(I).정압 / 6120 / VGraphData(I).축동력 * 100
        Next

        ' DrawCursor_정압 supplies the 축동력 and 정압효율 shown below; flow and pressure come from the
        ' cursor position itself.
        DinamicData = DrawCursor_정압(pbGraph, LOCATION.X, LOCATION.Y, MAX_PT, 1, ScaleX, ScaleY, OrgX, VGraphData, GVar, False)
        Label_MouseMove.Text = "풍량(" & Format$(FX, "0.##") & ") " & "정압(" & Format$(FY, "0.##") & ") " + "축동력(" & Format$(DinamicData.축동력, "0.###") & ") " + "정압효율(" & Format$(DinamicData.정압효율, "0.#") & "%)"

        ' Blue on yellow marks the cursor over a support point; black on white means a free
        ' cursor.
        If _HighlightIndex < 0 Then
            Label_MouseMove.ForeColor = Color.Black
            Label_MouseMove.BackColor = Color.White
        Else
            Label_MouseMove.ForeColor = Color.Yellow
            Label_MouseMove.BackColor = Color.Blue
        End If
    End Sub

    Private Sub _Pointer_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Pointer.VisibleChanged
        Dim P As DrawPoint = CType(sender, DrawPoint)
        If P.Visible = False Then
            Me.POINT_DISP(sender.Location)
            ' After hiding, pending window messages are run so the label update shows at once.
            Application.DoEvents()
        Else
            Me.POINT_DISP(sender.Location)
        End If
        P = Nothing
    End Sub

    Private Sub SCALE_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If loadINIT = False Then Exit Sub
        SCAILING = True

        ' False keeps the current axes and redraws from the support points, after the picture box
        ' is re-docked and measured.
        CURVE_FIRST = False
        pbGraph.Dock = DockStyle.Fill
        PICTURE_SIZE = pbGraph.Size
        Application.DoEvents()

        Call DrawGraph_ALL()
    End Sub

    Sub Sort_NO(ByVal Data_Grid As DataGridView)

        On Error GoTo ERR_RTN

        Dim I, K As Integer
        Dim NoData As Boolean

        ' RowCount - 2 leaves out the grid's placeholder new row; columns 0, 1 and 2 are read into
        ' Sort_Data.
        For I = 0 To Data_Grid.RowCount - 2
            Sort_Data(I).풍량 = Data_Grid.Item(0, I).Value
            Sort_Data(I).정압 = Data_Grid.Item(1, I).Value
            Sort_Data(I).축동력 = Data_Grid.Item(2, I).Value
        Next

        For I = 0 To Data_Grid.RowCount - 2

            For K = I + 1 To Data_Grid.RowCount - 1

                ' The inner scan stops at the first row whose column 2 is not numeric. When the
                ' data rows are contiguous, that is the placeholder row.
                If IsNumeric(Data_Grid.Item(2, K).Value) = False Then
                    Exit For
                End If


                If Sort_Data(I).풍량 > Sort_Data(K).풍량 Then
                    Sort_Data(50) = Sort_Data(I)
                    Sort_Data(I) = Sort_Data(K)
                    Sort_Data(K) = Sort_Data(50)
                End If
            Next

            Data_Grid.Item(0, I).Value = Sort_Data(I).풍량
            Data_Grid.Item(1, I).Value = Sort_Data(I).정압
            Data_Grid.Item(2, I).Value = Sort_Data(I).축동력

        Next

        If IsNumeric(Data_Grid.Item(1, I).Value) = True Then
            Data_Grid.Item(0, I).Value = Sort_Data(I).풍량
            Data_Grid.Item(1, I).Value = Sort_Data(I).정압
            Data_Grid.Item(2, I).Value = Sort_Data(I).축동력
        End If

        Data_Grid.Columns(0).Width = 72
        Data_Grid.Columns(1).Width = 72
        Data_Grid.Columns(2).Width = 72


' Also reached by falling through on success, where Err.Number is 0 and no message shows.
ERR_RTN:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    Private Sub BT_GRAPH_DRAW_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_GRAPH_DRAW.Click

        CURVE_FIRST = True
        DrawGraph_ALL()
        CURVE_FIRST = False

    End Sub

    Private Sub BT_SAVE_DATA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_SAVE_DATA.Click
        On Error GoTo ERR_RTN
        If DataGridView.RowCount <= 0 Then Exit Sub
        Dim I, K, DCNT, N As Integer
        Dim MIN_MAX_CMM(1) As Double
        Dim SEARCH_CMM, SEARCH_MMAQ, LIGHT_DBA, SEARCH_BKW As Double
        Dim DD_CMM(), DD_PRESS(), DD_KW(), DD_DBA() As Double


        ' Start values for the flow range found below: any real flow lowers the minimum and raises
        ' the maximum.
        MIN_MAX_CMM(0) = 9999999
        MIN_MAX_CMM(1) = 0

        Call USER_LOGIN_HST("belvotix 표준특성커브", "저장")

        ' The existing curve and search rows for this type, size and angle are removed first, so
        ' saving replaces them rather than adding to them.
        SQL = "DELETE FROM   " & TABLE_FAN_PER_CURVE_T & _
        "  where  FAN_TYPE_NO = " & NOW_FAN_TYPE_NO & " AND  FAN_SIZE = " & FAN_SIZE & " AND FAN_ANGLE = " & FAN_ANGLE
        Dim COMM As New OleDbCommand(SQL, SQL_CON)
        COMM.ExecuteNonQuery()

        SQL = "DELETE FROM   " & TABLE_FAN_PER_SEARCH_T & _
        "  where  FAN_TYPE_NO = " & NOW_FAN_TYPE_NO & " AND  FAN_SIZE = " & FAN_SIZE & " AND FAN_ANGLE = " & FAN_ANGLE
        COMM = New OleDbCommand(SQL, SQL_CON)
        COMM.ExecuteNonQuery()


        DCNT = 0
        ' First pass counts the leading rows with numeric columns 0 to 2. It also sets a
        ' non-numeric column 3 to 0, so the insert below can convert it.
        For I = 0 To CurveDataGrid.RowCount - 1
            If TypeOf (CurveDataGrid.Item(0, I).Value) Is DBNull Or TypeOf (CurveDataGrid.Item(1, I).Value) Is DBNull Or TypeOf (CurveDataGrid.Item(2, I).Value) Is DBNull Then Exit For
            If Not IsNumeric(CurveDataGrid.Item(0, I).Value) Then Exit For
            If Not IsNumeric(CurveDataGrid.Item(1, I).Value) Then Exit For
            If Not IsNumeric(CurveDataGrid.Item(2, I).Value) Then Exit For
            If Not IsNumeric(CurveDataGrid.Item(3, I).Value) Then
                CurveDataGrid.Item(3, I).Value = 0
            End If

            DCNT = DCNT + 1
        Next

        ' The arrays hold DCNT+1 slots and are filled from index 1, leaving index 0 at 0, for
        ' getCurvePt.
        ReDim DD_CMM(DCNT)
        ReDim DD_PRESS(DCNT)
        ReDim DD_KW(DCNT)
        ReDim DD_DBA(DCNT)

        DCNT = 0
        For I = 0 To CurveDataGrid.RowCount - 1
            If TypeOf (CurveDataGrid.Item(0, I).Value) Is DBNull Or TypeOf (CurveDataGrid.Item(1, I).Value) Is DBNull Or TypeOf (CurveDataGrid.Item(2, I).Value) Is DBNull Then Exit For
            If Not IsNumeric(CurveDataGrid.Item(0, I).Value) Then Exit For
            If Not IsNumeric(CurveDataGrid.Item(1, I).Value) Then Exit For
            If Not IsNumeric(CurveDataGrid.Item(2, I).Value) Then Exit For
            ' Unlike the counting pass, this pass also stops at a non-positive column 2, so
            ' trailing slots of the arrays can stay 0.
            If CurveDataGrid.Item(2, I).Value <= 0 Then Exit For


            ' The key columns are written into the SQL text, while the four measured values go in
            ' as positional OleDb parameters, which bind in the order they are added.
            SQL = "INSERT INTO  " & TABLE_FAN_PER_CURVE_T & _
            "  ( FAN_TYPE_NO, FAN_SIZE, FAN_ANGLE, CMM, MMAQ, BKW, DBA) values ( " & NOW_FAN_TYPE_NO & "," & FAN_SIZE & ", " & FAN_ANGLE & ",?,?,?,?)"

            COMM = New OleDbCommand(SQL, SQL_CON)
            COMM.Parameters.AddWithValue("?", CDbl(CurveDataGrid.Item(0, I).Value))
            COMM.Parameters.AddWithValue("?", CDbl(CurveDataGrid.Item(1, I).Value))
            COMM.Parameters.AddWithValue("?", CDbl(CurveDataGrid.Item(2, I).Value))
            COMM.Parameters.AddWithValue("?", CDbl(CurveDataGrid.Item(3, I).Value))
            COMM.ExecuteNonQuery()

            ' The flow range is tracked only when both START_CMM and END_CMM read as 0, that is,
            ' when the search range was left unset.
            If Val(START_CMM.Text) = 0 And Val(END_CMM.Text) = 0 Then
                If MIN_MAX_CMM(0) > CurveDataGrid.Item(0, I).Value Then
                    MIN_MAX_CMM(0) = CurveDataGrid.Item(0, I).Value
                End If

                If MIN_MAX_CMM(1) < CurveDataGrid.Item(0, I).Value Then
                    MIN_MAX_CMM(1) = CurveDataGrid.Item(0, I).Value
                End If
            End If
            ' DD_DBA receives column 2 and DD_KW column 3, so SEARCH_BKW below is read from column
            ' 2 (BKW) and LIGHT_DBA from column 3 (DBA).
            DD_CMM(DCNT + 1) = CurveDataGrid.Item(0, I).Value
            DD_PRESS(DCNT + 1) = CurveDataGrid.Item(1, I).Value
            DD_KW(DCNT + 1) = CurveDataGrid.Item(3, I).Value

            DD_DBA(DCNT + 1) = CurveDataGrid.Item(2, I).Value

            DCNT = DCNT + 1
        Next
        ' An unset range becomes the smallest and largest saved flow. For example, saved flows 80
        ' to 240 give START_CMM 80 and END_CMM 240.
        If Val(START_CMM.Text) = 0 And Val(END_CMM.Text) = 0 Then
            START_CMM.Text = MIN_MAX_CMM(0)
            END_CMM.Text = MIN_MAX_CMM(1)
            If Val(START_CMM.Text) < MIN_MAX_CMM(0) Then START_CMM.Text = MIN_MAX_CMM(0)
            If Val(END_CMM.Text) > MIN_MAX_CMM(1) Then END_CMM.Text = MIN_MAX_CMM(1)

            If Val(START_CMM.Text) > Val(END_CMM.Text) Then

                START_CMM.Text = MIN_MAX_CMM(0)
                END_CMM.Text = MIN_MAX_CMM(1)
            End If
        End If

        ' UPDATE_MAKE appends each column assignment to SQL; the last call passes True, for
        ' END_CMM, the final column.
        SQL = " UPDATE " & TABLE_FAN_DATA_DEFINE_T & "  SET "
        UPDATE_MAKE(SQL, "SEARCHRPM", Val(FAN_SEARCHRPM.Text), False)
        UPDATE_MAKE(SQL, "START_CMM", Val(START_CMM.Text), False)
        UPDATE_MAKE(SQL, "END_CMM", Val(END_CMM.Text), True)
        SQL = SQL & vbCrLf & " WHERE FAN_TYPE_NO = " & NOW_FAN_TYPE_NO & " AND FAN_SIZE = " & FAN_SIZE & " AND FAN_ANGLE = " & FAN_ANGLE
        COMM = New OleDbCommand(SQL, SQL_CON)
        COMM.ExecuteNonQuery()
        ' Copies the saved values back into the selected DataGridView row, so the list matches the
        ' database without a reload.
        Grid_Set_Data(FAN_SEARCHRPM.Text, DataGridView, "SEARCHRPM", -1)
        Grid_Set_Data(START_CMM.Text, DataGridView, "START_CMM", -1)
        Grid_Set_Data(END_CMM.Text, DataGridView, "END_CMM", -1)

        ' Twenty-one search points split the range into 20 equal steps. For example, START 100 and
        ' END 300 give steps of 10, so I = 5 gives 150. The two ends are set exactly, so rounding
        ' in the step sum cannot move them.
        For I = 0 To 20

            SEARCH_CMM = Val(START_CMM.Text) + ((Val(END_CMM.Text) - Val(START_CMM.Text)) / 20) * I

            If I = 0 Then
                SEARCH_CMM = Val(START_CMM.Text)
            ElseIf I = 20 Then
                SEARCH_CMM = Val(END_CMM.Text)
            End If

            ' Flow and pressure are rounded to 2 decimals, and shaft power and noise to 3, before
            ' insertion.
            SEARCH_CMM = MY_ROUND(SEARCH_CMM, 2)

            SEARCH_MMAQ = MY_ROUND(getCurvePt(SEARCH_CMM, DD_CMM, DD_PRESS), 2)


            SEARCH_BKW = MY_ROUND(getCurvePt(SEARCH_CMM, DD_CMM, DD_DBA), 3)
            LIGHT_DBA = MY_ROUND(getCurvePt(SEARCH_CMM, DD_CMM, DD_KW), 3)

            SQL = "INSERT INTO  " & TABLE_FAN_PER_SEARCH_T & _
            "  ( FAN_TYPE_NO, FAN_SIZE, FAN_ANGLE, CMM, MMAQ, BKW,DBA) values ( " & NOW_FAN_TYPE_NO & "," & FAN_SIZE & ", " & FAN_ANGLE & "," & SEARCH_CMM & "," & SEARCH_MMAQ & "," & SEARCH_BKW & "," & LIGHT_DBA & ")"

            COMM = New OleDbCommand(SQL, SQL_CON)
            COMM.ExecuteNonQuery()

        Next

        Call USER_LOGIN_HST("belvotix 표준특성커브", "성능곡선저장")
        MsgBox("표준 자료가등록되었습니다.")

        Exit Sub


ERR_RTN:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Sub Draw_Data()

        On Error GoTo ERR_RTN

        If loadINIT = False Then Exit Sub
        ' Nothing is drawn without a fan row in the list.
        If DataGridView.RowCount <= 0 Then Exit Sub


        ' Reloads the curve grid for the selected row before DrawGraph_ALL reads it.
        Call STD_DataGrid_Disp()

        DrawGraph_ALL()

        Exit Sub

ERR_RTN:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub tbBOX_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim BOX As TextBox
        BOX = CType(sender, TextBox)
        If BOX.Text <> "" Then
            BOX.SelectAll()
        End If

    End Sub

    Private Sub tbBOX_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim BOX As TextBox
        BOX = CType(sender, TextBox)
        If BOX.Text <> "" Then
            If OLD_tbbox <> BOX.Name Then
                BOX.SelectAll()
            End If
        End If
        OLD_tbbox = BOX.Name

    End Sub

    Private Sub pnlCanvas_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbGraph.MouseMove
        Dim HGO As Point, FX As Double, FY As Double, TEMP_X As Single, CNT As Integer

        Select Case e.Button
            Case Windows.Forms.MouseButtons.None
                ' With no button held, the point under the cursor is highlighted and the pointer
                ' follows the active curve.
                Call TryHighlightAt(e.Location)
                Call UpdatePointer(e.X)
                MOUSE_MOVE_TRUE = False

            Case Windows.Forms.MouseButtons.Left

                ' Either no point is grabbed, or the clock is still within the second of the
                ' press, so the drag has not started.
                If _HighlightIndex < 0 Or MOUSE_DOWN_SEC = Now.Second Then Exit Sub

                Dim Selected As DrawPoint = _SupportPoints.Item(_HighlightIndex)
                ' The grab offset keeps the point where it was grabbed, and ClipIn holds it inside
                ' the picture box.
                Selected.Location(DrawingX.ClipIn(e.Location - New Size(_DragGrabOffset), pbGraph.ClientRectangle))

                TEMP_X = Selected.Location.X

                ' Passing a neighbour swaps the two so the list stays in X order, one swap per
                ' move event. For example, with points at 100, 150 and 200, dragging the middle
                ' one to 210 swaps it to index 2.
                If _SupportPoints.Count > _HighlightIndex + 1 AndAlso TEMP_X > _SupportPoints(_HighlightIndex + 1).Location.X Then

                    If _HighlightIndex < _SupportPoints.Count - 1 And TEMP_X > _SupportPoints(_HighlightIndex + 1).Location.X Then
                        CollectionX.Swap(_SupportPoints, _HighlightIndex, _HighlightIndex + 1)
                        _HighlightIndex += 1
                    End If
                ElseIf _HighlightIndex > 0 Then
                    If TEMP_X < _SupportPoints(_HighlightIndex - 1).Location.X Then
                        CollectionX.Swap(_SupportPoints, _HighlightIndex, _HighlightIndex - 1)
                        _HighlightIndex -= 1
                    End If
                End If

                ' Recomputes the dragged point's flow, pressure and shaft power, then rebuilds the
                ' curves through the new positions.
                Call POINT_DISP_UPDATE(e.Location)
                Call Me.UpdateAll(Selected.Location().X)

            Case Windows.Forms.MouseButtons.Right
                MOUSE_MOVE_TRUE = False

        End Select
    End Sub
    Private Sub pbGraph_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbGraph.MouseUp
        ' The flag is set by the press and kept through a left drag, so the release redraws the
        ' whole graph from the support points with CURVE_FIRST False.
        If MOUSE_MOVE_TRUE = True Then
            Call DrawGraph_ALL()

        End If
    End Sub

    Private Sub BT_MODEL_ADD_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        On Error GoTo ERR_RTN


        MsgBox("표준 자료가 추가등록되었습니다.")


        Exit Sub
ERR_RTN:
        loadINIT = True
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub SplitContainer4_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
        If loadINIT = True Then
            ' Resizing redraws at the new size but keeps the axis ranges.
            CURVE_FIRST = False
            DrawGraph_ALL()
        End If
    End Sub
    Sub Data_Make()
        Dim I, K, CNT As Integer
        Dim MOW, Press, EFF, BKW, RHP, TEMP As Double

        Dim Temp_DBL As Double

        On Error GoTo ERR_RTN
        With CurveDataGrid
            Dim TEMP_SEARCH_RPM As Double
            Dim TEMP_TEST_RPM As Double

            ' A test RPM of 0 or less cancels the scaling for this draw.
            If TB_RPM_TEST = True Then
                TEMP_SEARCH_RPM = Val(FAN_SEARCHRPM.Text)

                TEMP_TEST_RPM = Val(TB_RPMTEST.Text)
                If TEMP_TEST_RPM <= 0 Then
                    TB_RPM_TEST = False
                End If
            End If

            If CURVE_FIRST Then

                MAX풍량 = 0
                MAX정압 = 0
                MAX축동력 = 0

                ' MIN축동력 starts at 1000, so the minimum found is at most 1000.
                MIN축동력 = 1000

                ' Slots for RowCount - 1 rows, that is, the grid rows less the placeholder row.
                ReDim SplineData(.RowCount - 2)
                For I = 0 To .RowCount - 1
                    ' Rows are taken from the top until the first row with a null or non-numeric
                    ' value in columns 0 to 2; MAX_PT ends as the count taken.
                    If TypeOf (.Item(0, I).Value) Is DBNull Or TypeOf (.Item(1, I).Value) Is DBNull Or TypeOf (.Item(2, I).Value) Is DBNull Then
                        MAX_PT = I
                        Exit For
                    End If


                    If IsNumeric(.Item(0, I).Value) And IsNumeric(.Item(1, I).Value) And IsNumeric(.Item(2, I).Value) Then
                        SplineData(I).풍량 = .Item(0, I).Value
                        SplineData(I).정압 = .Item(1, I).Value
                        SplineData(I).축동력 = .Item(2, I).Value
                        If TypeOf (.Item(3, I).Value) Is DBNull Then
                            .Item(3, I).Value = 0
                        End If
                        SplineData(I).소음 = .Item(3, I).Value

                        If TB_RPM_TEST = True Then
                            ' Scales by the RPM ratio r: flow × r, pressure × r², shaft power ×
                            ' r³, noise + 50·log10 r. For example, with r = 2, 풍량 100 becomes 200,
                            ' 정압 10 becomes 40, 축동력 1 becomes 8, and 소음 rises by about 15.05.
                            SplineData(I).풍량 = SplineData(I).풍량 * (TEMP_TEST_RPM / TEMP_SEARCH_RPM)
                            SplineData(I).정압 = SplineData(I).정압 * ((TEMP_TEST_RPM / TEMP_SEARCH_RPM) ^ 2)
                            SplineData(I).축동력 = SplineData(I).축동력 * ((TEMP_TEST_RPM / TEMP_SEARCH_RPM) ^ 3)
                            SplineData(I).소음 = SplineData(I).소음 + 50 * Math.Log(TEMP_TEST_RPM / TEMP_SEARCH_RPM) / Math.Log(10)
                        End If

                        MAX_PT = I + 1


                        ' The maxima and the minimum are taken after scaling, so the axes fit the
                        ' curve as drawn.
                        If SplineData(I).풍량 >= MAX풍량 Then
                            MAX풍량 = SplineData(I).풍량
                        End If

                        If SplineData(I).정압 >= MAX정압 Then
                            MAX정압 = SplineData(I).정압
                        End If

                        If SplineData(I).축동력 >= MAX축동력 Then
                            MAX축동력 = SplineData(I).축동력
                        End If

                        If SplineData(I).축동력 <= MIN축동력 Then
                            MIN축동력 = SplineData(I).축동력
                        End If

                    Else
                        MAX_PT = I
                        Exit For

                    End If

                Next

                ' Exchange sort of the first MAX_PT rows by 풍량, moving 풍량, 정압 and 축동력 together.
                For I = 0 To MAX_PT - 2

                    For K = I + 1 To MAX_PT - 1

                        If SplineData(I).풍량 > SplineData(K).풍량 Then

                            Temp_DBL = SplineData(I).풍량
                            TEMP = SplineData(I).정압
                            RHP = SplineData(I).축동력

                            SplineData(I).풍량 = SplineData(K).풍량
                            SplineData(I).정압 = SplineData(K).정압
                            SplineData(I).축동력 = SplineData(K).축동력

                            SplineData(K).풍량 = Temp_DBL
                            SplineData(K).정압 = TEMP
                            SplineData(K).축동력 = RHP

                        End If
                    Next
                Next

                For I = 0 To MAX_PT - 1
                    SplineData(I).동압 = CalcDynamicPress(SplineData(I).풍량, Val(OUTLET_X.Text), Val(OUTLET_Y.Text))
                    ' With OUTLET_Y at 0, the divisor uses only OUTLET_X, squared and multiplied
                    ' by 0.785; otherwise it uses OUTLET_X × OUTLET_Y. Both are divided by 1000
                    ' and multiplied by 60. For example, 풍량 600 with 500 and 400 gives 600 / (0.5
                    ' × 0.4 × 60) = 50.
                    If Val(OUTLET_Y.Text) = 0 Then
                        TEMP = SplineData(I).풍량 / (0.785 * (Val(OUTLET_X.Text) / 1000) ^ 2 * 60)
                    Else
                        TEMP = SplineData(I).풍량 / ((Val(OUTLET_X.Text) / 1000) * (Val(OUTLET_Y.Text) / 1000) * 60)
                    End If

                    ' For example, TEMP 50 gives (50 / 4.0414)² ≈ 153.1, which is added to 정압 to
                    ' give 전압.
                    SplineData(I).동압 = (TEMP / 4.0414) ^ 2

                    SplineData(I).전압 = SplineData(I).정압 + SplineData(I).동압


                    ' Both efficiencies use the same formula, one with 전압 and one with 정압; 축동력 0
                    ' makes them non-finite doubles instead of raising an error.
                    SplineData(I).전압효율 = (SplineData(I).풍량 * SplineData(I).전압) / 6120 / SplineData(I).축동력 * 100
                    SplineData(I).정압효율 = (SplineData(I).풍량 * SplineData(I).정압) / 6120 / SplineData(I).축동력 * 100
                Next

            Else
                ' With CURVE_FIRST False, the curve comes from the support points as they are,
                ' already in X order. The maxima are not reset here.
                ReDim SplineData(_SupportPoints.Count - 1)
                MAX_PT = _SupportPoints.Count
                For I = 0 To _SupportPoints.Count - 1
                    SplineData(I).풍량 = _SupportPoints(I).LogicalPT.X
                    SplineData(I).정압 = _SupportPoints(I).LogicalPT.Y
                    SplineData(I).축동력 = _SupportPoints(I).SHAFT_PT.Y
                    SplineData(I).정압효율 = SplineData(I).풍량 * SplineData(I).정압 / 6120 / SplineData(I).축동력 * 100
                Next

                For I = 0 To _SupportPoints.Count - 1
                    SplineData(I).풍량 = _SupportPoints(I).LogicalPT.X
                    SplineData(I).정압 = _SupportPoints(I).LogicalPT.Y
                    SplineData(I).축동력 = _SupportPoints(I).SHAFT_PT.Y
                    SplineData(I).정압효율 = SplineData(I).풍량 * SplineData(I).정압 / 6120 / SplineData(I).축동력 * 100
                Next

            End If

            ' Samples the interpolated pressure every 0.1 in flow, from the first point to the
            ' last, and raises MAX정압 to its peak, which can lie between points. For example, flows
            ' 100 to 300 give 2001 samples.
            If MAX_PT > 0 Then

                Dim DD_CMM(MAX_PT), DD_PRESS(MAX_PT) As Double,
                PR As Double


                For I = 0 To MAX_PT - 1

                    ' Filled from index 1, with index 0 left at 0, as in BT_SAVE_DATA.
                    DD_CMM(I + 1) = SplineData(I).풍량
                    DD_PRESS(I + 1) = SplineData(I).정압
                Next


                For PR = DD_CMM(1) To DD_CMM(DD_CMM.GetUpperBound(0)) Step 0.1

                    TEMP = getCurvePt(PR, DD_CMM, DD_PRESS)

                    If MAX정압 <= TEMP Then
                        MAX정압 = TEMP
                    End If

                Next

            End If
        End With

        Exit Sub

' Also reached by falling through on success, where Err.Number is 0 and no message shows.
ERR_RTN:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub CB_NON_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        DrawGraph_ALL()
    End Sub

    Private Sub Label22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label22.Click
        커브적용_()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim CNT As Integer
        Dim I, K As Integer
        On Error GoTo ERR_RTN
        Dim ClipTxt As String
        Dim strBuf As String
        Dim LookStrs() As String, LineStrs() As String
        Dim rowBuf As DataRow

        ' An empty clipboard leaves the grid as it is.
        ClipTxt = Clipboard.GetText()
        If ClipTxt.Length < 1 Then Exit Sub

        'DataGridView의 모든 행을 지워버린다. 

        For I = 0 To CurveDataGrid.RowCount - 2
            ' Always deletes the first remaining row, once for every data row shown.
            T_table.Rows(0).Delete()
        Next
        CurveDataGrid.Update()

        '엑셀 데이터의 탭 문자를 콤마로 바꿔서 만든다. 

        strBuf = ""
        ' Tabs from spreadsheet copies become commas, the separator that the lines are split on
        ' below.
        For I = 1 To ClipTxt.Length
            If Mid(ClipTxt, I, 1) = vbTab Then
                strBuf = strBuf & ","
            Else
                strBuf = strBuf & Mid(ClipTxt, I, 1)
            End If
        Next
        ClipTxt = strBuf

        '콤마로 만든 데이터를 줄단위로 분해한다. 

        If ClipTxt <> "" Then

            ' CR is dropped and LF splits the lines, so both CRLF and LF line ends work.
            ClipTxt = ClipTxt.Replace(vbCr, "")
            LookStrs = ClipTxt.Split(vbLf)

            CurveDataGrid.AllowUserToAddRows = False
            T_table.Clear()
            CurveDataGrid.Update()
            Application.DoEvents()

            '분해한 데이터를 행단위로 데이터 그리드뷰에 넣는다. 

            For I = 0 To LookStrs.GetUpperBound(0)
                ' Blank and header lines are counted in CNT so that I - CNT maps each data line to
                ' the next grid row.
                If LookStrs(I) = "" Then
                    CNT = CNT + 1
                Else


                    LineStrs = LookStrs(I).Split(",")

                    LookStrs(I) = ""
                    ' Only lines whose first field is numeric become rows; others, such as
                    ' headings, are counted in CNT.
                    If IsNumeric(LineStrs(0)) Then
                        rowBuf = T_table.NewRow
                        T_table.Rows.Add(rowBuf)
                        ' Fields beyond the table's columns are ignored, and non-numeric fields
                        ' leave their cell empty.
                        For K = 0 To IIf(LineStrs.GetUpperBound(0) >= T_table.Columns.Count - 1, T_table.Columns.Count - 1, LineStrs.GetUpperBound(0))
                            If IsNumeric(LineStrs(K)) Then
                                CurveDataGrid.Item(K, I - CNT).Value = LineStrs(K)
                            End If
                        Next
                        ' After the loop, K is one past its last value, so 2 means the line gave
                        ' two fields. Its column 2 is then set to 1, so "100,50" gives 100, 50, 1.
                        If K = 2 Then
                            CurveDataGrid.Item(K, I - CNT).Value = 1
                        End If
                    Else
                        CNT = CNT + 1
                    End If

                    Application.DoEvents()
                End If
            Next


        End If

        CurveDataGrid.AllowUserToAddRows = True
        ' RowCount includes the placeholder row. With 10 pasted rows it is 11, so START_CMM takes
        ' row 8, the second-to-last data row, and END_CMM takes row 1.
        If CurveDataGrid.RowCount > 3 Then

            START_CMM.Text = CurveDataGrid.Item(0, CurveDataGrid.RowCount - 3).Value
            END_CMM.Text = CurveDataGrid.Item(0, 1).Value

            CURVE_FIRST = True
            Call DrawGraph_ALL()
            CURVE_FIRST = False

        End If


        Exit Sub


ERR_RTN:
        If Err.Number <> 0 Then
            Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub


    Sub 커브적용_()
        On Error GoTo ERR_RTN
        Dim I As Integer


        CurveDataGrid.AllowUserToAddRows = False
        T_table.Clear()
        CurveDataGrid.Update()
        Application.DoEvents()

        T_table.NewRow()
        For I = 0 To _SupportPoints.Count - 1
            Dim FX, FY, SH As Double
            Dim rowBuf As DataRow

            ' Each point goes back as flow, pressure and shaft power, rounded to 3 decimals;
            ' column 3 stays empty.
            FX = Math.Round(_SupportPoints(I).LogicalPT.X, 3)
            FY = Math.Round(_SupportPoints(I).LogicalPT.Y, 3)
            SH = Math.Round(_SupportPoints(I).SHAFT_PT.Y, 3)
            rowBuf = T_table.NewRow
            T_table.Rows.Add(rowBuf)
            CurveDataGrid.Item(0, I).Value = FX
            CurveDataGrid.Item(1, I).Value = FY
            CurveDataGrid.Item(2, I).Value = SH

            CurveDataGrid.Update()
            Application.DoEvents()

        Next
        CurveDataGrid.AllowUserToAddRows = True
        ' CURVE_FIRST True makes the redraw read the grid just written and refit the axes to it.
        CURVE_FIRST = True
        DrawGraph_ALL()
        CURVE_FIRST = False


        Exit Sub


ERR_RTN:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub 복사하기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 복사하기ToolStripMenuItem.Click
        On Error GoTo ERR_RTN

        Dim ClipTxt As String = ""
        Dim I As Integer
        For I = 0 To CurveDataGrid.RowCount - 1

            If TypeOf (CurveDataGrid.Item(0, I).Value) Is DBNull Or TypeOf (CurveDataGrid.Item(1, I).Value) Is DBNull Or TypeOf (CurveDataGrid.Item(2, I).Value) Is DBNull Then Exit For
            If Not IsNumeric(CurveDataGrid.Item(0, I).Value) Then Exit For
            If Not IsNumeric(CurveDataGrid.Item(1, I).Value) Then Exit For
            If Not IsNumeric(CurveDataGrid.Item(2, I).Value) Then Exit For
            ' Only leading rows with numeric values and a positive column 2 are copied, the same
            ' rows BT_SAVE_DATA inserts. A row comes out as, for example, 100, tab, 50, tab, 2.5.
            If CurveDataGrid.Item(2, I).Value <= 0 Then Exit For

            If ClipTxt <> "" Then
                ClipTxt = ClipTxt & vbCrLf
            End If

            ' CRLF goes between rows, with none after the last row.
            ClipTxt += CurveDataGrid.Item(0, I).Value & vbTab & CurveDataGrid.Item(1, I).Value & vbTab & CurveDataGrid.Item(2, I).Value

        Next
        ' An empty ClipTxt makes Clipboard.SetText throw, which ERR_RTN reports.
        Clipboard.SetText(ClipTxt)


        Exit Sub


ERR_RTN:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The RPM scaling and the axis refit apply to this one draw only; both flags are reset
        ' after it.
        TB_RPM_TEST = True
        CURVE_FIRST = True
        DrawGraph_ALL()
        CURVE_FIRST = False
        TB_RPM_TEST = False
    End Sub

    Private Sub CB_Opacity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Opacity.SelectedIndexChanged
        ' The combo text is read as a percent: 80 gives 0.8, and any text that Val reads as 0
        ' gives opacity 0.
        Opacity = Val(CB_Opacity.Text) / 100
    End Sub

    Private Sub CB_TOP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_TOP.CheckedChanged
        If CB_TOP.Checked = True Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub

    Private Sub DataGridView_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView.SelectionChanged
        ' Under Mono the grid also raises this while the closing form disposes it.
        If Disposing Then Exit Sub
        ' Selecting a fan row reloads its curve and redraws with the axes refitted.
        CURVE_FIRST = True
        ' loadINIT ends True, which Draw_Data requires.
        loadINIT = False
        loadINIT = True
        Draw_Data()
        CURVE_FIRST = False
    End Sub

    Private Sub START_CMM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles START_CMM.TextChanged, END_CMM.TextChanged
        Dim CNT As Integer
        Dim I As Integer
        Dim FX As Double
        Dim FY As Double

        If DATA_DISPING = False Then Exit Sub

        ' At least 4 points are required before the end readouts are interpolated.
        If MAX_PT > 3 Then
            Dim DD_CMM(MAX_PT), DD_PRESS(MAX_PT), DD_EFF(MAX_PT) As Double,
PR As Double
            For I = 0 To MAX_PT - 1
                DD_CMM(I + 1) = SplineData(I).풍량
                DD_PRESS(I + 1) = SplineData(I).정압
                ' Efficiency is computed per point as in Data_Make, then interpolated at the range
                ' ends like pressure and rounded to 1 decimal.
                DD_EFF(I + 1) = (SplineData(I).풍량 * SplineData(I).정압) / 6120 / SplineData(I).축동력 * 100
            Next
            ' A range end that reads as 0 or less leaves its readouts unchanged.
            If Val(START_CMM.Text) > 0 Then
                START_EFF.Text = MY_ROUND(getCurvePt(Val(START_CMM.Text), DD_CMM, DD_EFF), 1)
                START_PRESS.Text = MY_ROUND(getCurvePt(Val(START_CMM.Text), DD_CMM, DD_PRESS), 1)
            End If

            If Val(END_CMM.Text) > 0 Then
                END_EFF.Text = MY_ROUND(getCurvePt(Val(END_CMM.Text), DD_CMM, DD_EFF), 1)
                END_PRESS.Text = MY_ROUND(getCurvePt(Val(END_CMM.Text), DD_CMM, DD_PRESS), 1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the curve (Data_Make: the grid when CURVE_FIRST, at TB_RPMTEST for the RPM graph,
    ''' else the support points), and when CURVE_FIRST sets the axes from its maxima by the
    ''' GRAPH_GRID_LINE_DEFINE_T rows. Draws the grid and the pressure, shaft power and
    ''' efficiency curves into pbGraph.BackgroundImage, 120 px from the left and 40 px above the
    ''' bottom as POINT_DISP reads them, and puts the support points on the pressure curve, each
    ''' with its pressure (LogicalPT) and shaft power (SHAFT_PT). The shaft curve is kept in
    ''' _ToInterpolate_SHF for the points moved later.
    ''' </summary>
    Public Sub DrawGraph_ALL()
        Dim I As Integer
        Call Data_Make()
        GX = 120
        GY = pbGraph.Height - 40
        ' No curve can be drawn with fewer than 2 points, and a picture box 50 px high or less
        ' leaves no plot area above the 40 px margin.
        If GY <= 10 Or MAX_PT < 2 Then Exit Sub

        ' GVar's tick count is 0 before the first scaling, so the first draw always fits the axes,
        ' even with CURVE_FIRST False.
        If CURVE_FIRST Or GVar.풍량_눈금갯수 = 0 Then
            ' Loads the tables and rounds the maxima up to their rows.
            GRAPH_MAX_VALUE(MAX풍량, MAX정압, MAX축동력)
            Dim LINE As GRID_LINE_RECORD = GRID_LINE_FIND(GRID_LINE_풍량, MAX풍량)
            GVar.풍량표시 = LINE.LINE_VALUE : GVar.풍량_눈금갯수 = LINE.LINE_CNT
            LINE = GRID_LINE_FIND(GRID_LINE_정압, MAX정압)
            GVar.정압표시 = LINE.LINE_VALUE : GVar.정압_눈금갯수 = LINE.LINE_CNT
            LINE = GRID_LINE_FIND(GRID_LINE_축동력, MAX축동력)
            GVar.축동력표시 = LINE.LINE_VALUE : GVar.축동력_눈금갯수 = LINE.LINE_CNT
        End If
        ' ScaleX, in pixels per flow unit, follows the current width, so a resize changes it even
        ' when the axis ranges are kept.
        ScaleX = GRID_SETTING_SCALE(GVar, pbGraph.Width, GX, GY)

        ptPress = CURVE_POINTS(SplineData, MAX_PT, ScaleX, GVar.정압배율, Function(R) R.정압)
        ptShaft = CURVE_POINTS(SplineData, MAX_PT, ScaleX, GVar.축동력배율, Function(R) R.축동력)
        ' The grid puts 0 to 100 % over the whole height.
        ptPressEff = CURVE_POINTS(SplineData, MAX_PT, ScaleX, GY / 100, Function(R) R.정압효율)

        ' Each draw paints a fresh bitmap and assigns it as the background; the support points are
        ' not part of that bitmap.
        Dim BMP As New Bitmap(pbGraph.Width, pbGraph.Height)
        graphic = Graphics.FromImage(BMP)
        DRAWCURVEGRID_SETTING(graphic, False, pbGraph.Height, pbGraph.Width, GVar, ScaleX, GVar.정압배율, OrgX, GX, GY)
        DrawCurve(ptPress, New Pen(Color.Blue, 2), graphic, False, GX, GY, OrgX, 31)
        DrawCurve(ptShaft, New Pen(Color.Red, 2), graphic, False, GX, GY, OrgX, 34)
        DrawCurve(ptPressEff, New Pen(Color.Green, 2), graphic, False, GX, GY, OrgX, 33)
        graphic.Dispose()
        pbGraph.BackgroundImage = BMP

        Dim PIXELS(MAX_PT - 1), LOGICAL(MAX_PT - 1), SHAFT(MAX_PT - 1) As PointF
        For I = 0 To MAX_PT - 1
            ' Curve points are measured from the plot origin with Y up. Screen coordinates add GX
            ' and flip Y, so GY 400 and a curve Y of 150 give pixel Y 250.
            PIXELS(I) = New PointF(GX + ptPress(I).X, GY - ptPress(I).Y)
            LOGICAL(I) = New PointF(SplineData(I).풍량, SplineData(I).정압)
            SHAFT(I) = New PointF(GX + ptShaft(I).X, GY - ptShaft(I).Y)
        Next
        SUPPORT_POINTS_SET(_SupportPoints, pbGraph, PIXELS, LOGICAL)
        ' Assumes SUPPORT_POINTS_SET leaves at least MAX_PT points in the list.
        For I = 0 To MAX_PT - 1
            _SupportPoints(I).SHAFT_PT = New PointF(SplineData(I).풍량, SplineData(I).축동력)
        Next
        _ToInterpolate_SHF = New CubicSpline
        _ToInterpolate_SHF.UpdatePath(SHAFT)
        ' No point stays highlighted after a redraw; the next mouse move finds one again.
        _HighlightIndex = -1
        UpdateAll(_Pointer.Location.X)
    End Sub

    ''' <summary>
    ''' Gives the highlighted point the flow and pressure of its position (LogicalPT) and the shaft
    ''' power of the shaft curve at that flow (SHAFT_PT); past either end of the shaft curve it
    ''' takes that end's value.
    ''' </summary>
    Public Sub POINT_DISP_UPDATE(ByVal LOCATION As PointF)
        If _HighlightIndex < 0 Then Exit Sub
        With _SupportPoints(_HighlightIndex)
            ' Inverse of the plot mapping. With GX 120, ScaleX 2, GY 400 and 정압배율 4, a point at
            ' (320, 200) gets flow 100 and pressure 50.
            .LogicalPT = New PointF((.Location.X - GX) / ScaleX, (GY - .Location.Y) / GVar.정압배율)
            If _ToInterpolate_SHF Is Nothing Then Exit Sub
            ' For example, with the shaft curve spanning 150 to 600 px, a point at 700 px is read
            ' at 600 px.
            Dim X As Single = Math.Max(GX + ptShaft(0).X, Math.Min(.Location.X, GX + ptShaft(ptShaft.GetUpperBound(0)).X))
            Dim SHAFT As PointF? = _ToInterpolate_SHF.GetPointOnCurve(X)
            ' Shaft power comes from the pixel Y by the same flip, divided by 축동력배율; a null result
            ' leaves SHAFT_PT as it was.
            If SHAFT.HasValue Then .SHAFT_PT = New PointF(.LogicalPT.X, (GY - SHAFT.Value.Y) / GVar.축동력배율)
        End With
    End Sub

    ''' <summary>
    ''' As on 외부커브 복사하기: a left click on empty space adds a point in X order, on a highlighted
    ''' point starts its drag; a right click deletes the highlighted point. The drag waits for the
    ''' clock's next second, and the release redraws from the points.
    ''' </summary>
    Private Sub frmInterpolVB8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Recording the second here is what delays the drag in pnlCanvas_MouseMove.
        MOUSE_DOWN_SEC = Now.Second
        MOUSE_MOVE_TRUE = True
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Dim DP As DrawPoint
                ' With no point under the cursor, a new highlighted point is created at the click
                ' and inserted where its X keeps the list sorted.
                If _HighlightIndex < 0 Then
                    DP = New DrawPoint()
                    DP.Control(pbGraph).CreatePen(Color.Black, 2)
                    DP.Radius(5).HighLight(True).Location(e.Location).Visible = True
                    _HighlightIndex = _SupportPoints.BinarySearch(DP, IComparableX.ToComparer(Of DrawPoint)(AddressOf DrawPointXComparison))
                    ' A miss returns the complement of the insertion index, and Xor -1 undoes it,
                    ' so -3 becomes 2. A hit on an equal X keeps the found index, which inserts
                    ' the new point before that one.
                    If _HighlightIndex < 0 Then _HighlightIndex = _HighlightIndex Xor -1
                    _SupportPoints.Insert(_HighlightIndex, DP)
                Else
                    DP = _SupportPoints(_HighlightIndex)
                End If
                ' For a new point the offset is only rounding, since the point sits at the click.
                _DragGrabOffset = e.Location - New Size(Point.Round(DP.Location))
                Call POINT_DISP_UPDATE(DP.Location)
                Call UpdateAll(DP.Location.X)

            Case Windows.Forms.MouseButtons.Right
                If _HighlightIndex < 0 Then Exit Sub
                ' The point is disposed before it is removed, so its drawing resources go with it;
                ' the curves are then rebuilt from the remaining points.
                _SupportPoints(_HighlightIndex).Dispose()
                _SupportPoints.RemoveAt(_HighlightIndex)
                _HighlightIndex = -1
                Call UpdateAll(_Pointer.Location.X)
        End Select
    End Sub
End Class
