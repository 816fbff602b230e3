' Edits a fan performance curve. Data_Make reads the grid's flow, static-pressure and shaft-power
' rows and sorts them by flow. DrawGraph_ALL draws them into pbGraph's background, using axis
' units that BT_GRID_AUTO_Click picks from the GRID_LINE tables, and turns the rows of the curve
' chosen in CB커브선택 into draggable support points. Mouse events add, drag, remove and highlight
' those points while keeping _SupportPoints ordered by X. Each change feeds the point locations to
' the curves in _CurveDic, and the one in _ToInterpolate carries the _Pointer that follows the
' mouse. GX, GY, ScaleX and GVar from the last DrawGraph_ALL form the shared pixel-to-value
' mapping, so a drawing must run before points are converted or written back by the BT_미세조정
' button.
Imports System.Drawing.Drawing2D

Public Class frm_Curve_Manager
    ''' <summary>
    ''' Rows read from the grid, indexes 0 to 50; only the first MAX_PT entries are valid, sorted by
    ''' ascending flow after Data_Make, and the BT_미세조정 handler resizes it to the support-point
    ''' count.
    ''' </summary>
    Dim SplineData(50) As _FAN__Record_Define.베지어스플라인정보
    Dim loadINIT As Boolean = False
    ''' <summary>
    ''' Number of valid leading rows in SplineData; below 2 no curves are drawn and the support
    ''' points are left as they were.
    ''' </summary>
    Dim MAX_PT As Integer
    Dim graphic As Graphics
    Dim ScaleX As Double = 1, ScaleY As Double = 1
    Dim DinamicData As _FAN__Record_Define.베지어스플라인정보
    ''' <summary>
    ''' Pixel origin of the plot inside pbGraph, set by DrawGraph_ALL to 120 from the left and 40
    ''' above the bottom; POINT_DISP_UPDATE maps pixels back to values from it.
    ''' </summary>
    Dim GX As Double, GY As Double
    Dim OrgX As Double
    ''' <summary>
    ''' Axis units, line counts and the scale factors 정압배율 and 축동력배율 of the last drawing, read back
    ''' by every pixel-to-value conversion.
    ''' </summary>
    Dim GVar As _FAN__Record_Define.GraphControlVar
    Dim AxGVar As _FAN__Record_Define.GraphControlVar
    '||=============================================================================
    '||
    '||                            커브 그래프 생성 파트
    '||
    '||=============================================================================
    Private Sub Frm_Curve생성_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid-line tables are loaded only while the pressure table is still Nothing;
        ' BT_GRID_AUTO_Click picks axis units from them.
        If GRID_LINE_정압 Is Nothing Then
            GRID_LINE_정압_READ()
            GRID_LINE_축동력_READ()
            GRID_LINE_풍량_READ()
            GRID_LINE_풍량_풍량_그래프_READ()
        End If

        ' Index 0 means the pressure curve throughout this form; any other index means shaft
        ' power.
        CB커브선택.SelectedIndex = 0
        loadINIT = True

        AddKeyUpEvent(Me)

        d_table.Columns.Add("풍량")
        d_table.Columns.Add("정압")
        d_table.Columns.Add("축동력")
        ' The columns must exist before binding. LINE_INSERT then writes into the new table row.
        ' Under Mono a grid showing the new row fails AllCells sizing on binding and miscounts
        ' the rows its table gains while bound, so the table changes with it off.
        CurveDataGrid.AllowUserToAddRows = False
        CurveDataGrid.DataSource = d_table
        LINE_INSERT()
        CurveDataGrid.AllowUserToAddRows = True

        ' Every curve draws onto pbGraph in yellow; only curves whose button is checked are
        ' visible.
        _BezierPathPoints.Control(pbGraph).Pen(Pens.Yellow)
        _BezierSpline.Control(pbGraph).Pen(Pens.Yellow)
        _Polygon.Control(pbGraph).Pen(Pens.Yellow)
        _CubicSpline.Control(pbGraph).Pen(Pens.Yellow)

        ' Maps each toolbar button to the curve it shows; CurveButtons_CheckedChanged looks curves
        ' up by sender, and its fallback search and UpdateAll walk the values.
        With _CurveDic
            .Add(btBezier, _BezierSpline)
            .Add(btPolygon, _Polygon)
            .Add(btBezierPathPoints, _BezierPathPoints)
            .Add(btSpline, _CubicSpline)
        End With

        _Pointer.Control(pbGraph).CreatePen(Color.Blue, 2)
        ' Checking the Bezier button runs CurveButtons_CheckedChanged, which shows that curve and
        ' makes it the one the pointer follows.
        btBezier.Checked = True

    End Sub


    ''' <summary>
    ''' Recursive walk: a control with children is only descended into, and each leaf TextBox,
    ''' ComboBox or CheckBox gets ControlKeyUp, so Enter and arrow keys behave alike inside nested
    ''' containers.
    ''' </summary>
    Private Sub AddKeyUpEvent(ByVal Parent As Control)
        Dim control As Control
        For Each control In Parent.Controls
            If control.Controls.Count > 0 Then
                AddKeyUpEvent(control)
            ElseIf TypeOf control Is TextBox _
                Or TypeOf control Is ComboBox Or TypeOf control Is CheckBox Then
                AddHandler control.KeyUp, AddressOf ControlKeyUp
            End If
        Next control
    End Sub

    ''' <summary>
    ''' Rows are taken from the top until the first row with a DBNull or non-numeric cell in the
    ''' first three columns, MAX_PT counts them, and they are then sorted by flow. Any runtime
    ''' error, such as a 52nd numeric row beyond SplineData, jumps to the handler below and is shown
    ''' in a message box.
    ''' </summary>
    Public Sub Data_Make()
        On Error GoTo FILE_DATA_READ_ERR

        Dim GRID As DataGridView
        GRID = CurveDataGrid
        Dim I As Integer
        Dim J As Integer
        Dim SWAP_ROW As _FAN__Record_Define.베지어스플라인정보
        Erase SplineData
        ' ReDim after Erase leaves 51 default rows, so values from a longer earlier read do not
        ' survive.
        ReDim SplineData(50)
        MAX_PT = 0
        For I = 0 To GRID.RowCount - 1
            If TypeOf GRID.Item(0, I).Value Is System.DBNull Or TypeOf GRID.Item(1, I).Value Is System.DBNull Or TypeOf GRID.Item(2, I).Value Is System.DBNull Then Exit For
            If (IsNumeric(GRID.Item(0, I).Value) = True And IsNumeric(GRID.Item(1, I).Value) = True And IsNumeric(GRID.Item(2, I).Value) = True) Then
                SplineData(I).풍량 = GRID.Item(0, I).Value
                SplineData(I).정압 = GRID.Item(1, I).Value
                SplineData(I).축동력 = GRID.Item(2, I).Value
                MAX_PT = I + 1
            Else
                ' A non-numeric row ends the read; rows after it are ignored even if numeric.
                MAX_PT = I
                Exit For
            End If
        Next I

        ' Exchange sort by ascending flow, moving all three fields together so each row stays
        ' intact. Example: flows 30, 10, 20 become 10, 30, 20 after I = 0 and 10, 20, 30 after I =
        ' 1.
        For I = 0 To MAX_PT - 2
            For J = I + 1 To MAX_PT - 1
                If SplineData(I).풍량 > SplineData(J).풍량 Then
                    ' SWAP_ROW serves as the temporary holder while two rows are swapped.
                    SWAP_ROW.풍량 = SplineData(I).풍량
                    SWAP_ROW.정압 = SplineData(I).정압
                    SWAP_ROW.축동력 = SplineData(I).축동력
                    SplineData(I).풍량 = SplineData(J).풍량
                    SplineData(I).정압 = SplineData(J).정압
                    SplineData(I).축동력 = SplineData(J).축동력
                    SplineData(J).풍량 = SWAP_ROW.풍량
                    SplineData(J).정압 = SWAP_ROW.정압
                    SplineData(J).축동력 = SWAP_ROW.축동력
                End If
            Next
        Next
' Normal flow also falls through this label; Err.Number is 0 then and no message appears.
FILE_DATA_READ_ERR:
        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                            "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub


    Private Sub CB_SELECT_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_SELECT.CheckedChanged
        CMM_UNIT.Focus()
    End Sub

    Private Sub BT_GRAPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_GRAPH.Click
        DrawGraph_ALL()
    End Sub

    Private Sub 붙여넣기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 붙여넣기ToolStripMenuItem.Click
        CurveDataGrid.AllowUserToAddRows = False
        PASTE_GRID_DATA(CurveDataGrid)
        CurveDataGrid.AllowUserToAddRows = True
        ' Pasted data gets new axis units and a redraw, as if the auto button were pressed.
        BT_GRID_AUTO_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' For each column the maximum over all rows is found (Val reads blank or text cells as 0), and
    ''' the first GRID_LINE entry in table order whose MAX_VALUE is at least that maximum fills the
    ''' step and line-count boxes. Example: a maximum flow of 250 against entries of 100, 200 and
    ''' 500 takes the 500 entry. With no fitting entry the boxes keep their text.
    ''' </summary>
    Private Sub BT_GRID_AUTO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_GRID_AUTO.Click
        Dim ROW_CNT As Integer
        Dim MAX_AIR_QTY As Double = 0
        Dim MAX_PRESS As Double = 0
        Dim MAX_BKW As Double = 0


        ' While AllowUserToAddRows is on, RowCount includes the empty new row, so fewer than three
        ' counted rows leaves the units unchanged.
        If CurveDataGrid.RowCount < 3 Then Exit Sub

        ' Only a local staging copy; the chosen values reach the form through the text boxes.
        Dim MIN_MAX_AMCA As Mod_Curve_CALCULATION.MIN_MAX_AMCA_STRUCT
        For ROW_CNT = 0 To CurveDataGrid.RowCount - 1
            Dim 풍량 As Double = Val(CurveDataGrid.Item(0, ROW_CNT).Value)
            Dim 정압 As Double = Val(CurveDataGrid.Item(1, ROW_CNT).Value)
            Dim 축동력 As Double = Val(CurveDataGrid.Item(2, ROW_CNT).Value)
            If MAX_AIR_QTY < 풍량 Then MAX_AIR_QTY = 풍량
            If MAX_PRESS < 정압 Then MAX_PRESS = 정압
            If MAX_BKW < 축동력 Then MAX_BKW = 축동력
        Next

        Dim I As Integer
        For I = 0 To GRID_LINE_풍량.GetUpperBound(0)
            If MAX_AIR_QTY <= GRID_LINE_풍량(I).MAX_VALUE Then
                MIN_MAX_AMCA.GRID_LINE_풍량.MAX_VALUE = GRID_LINE_풍량(I).MAX_VALUE
                MIN_MAX_AMCA.GRID_LINE_풍량.LINE_CNT = GRID_LINE_풍량(I).LINE_CNT
                MIN_MAX_AMCA.GRID_LINE_풍량.LINE_VALUE = GRID_LINE_풍량(I).LINE_VALUE
                CMM_UNIT.Text = MIN_MAX_AMCA.GRID_LINE_풍량.LINE_VALUE
                CMM_UNIT_CNT.Text = MIN_MAX_AMCA.GRID_LINE_풍량.LINE_CNT
                Exit For
            End If
        Next

        For I = 0 To GRID_LINE_정압.GetUpperBound(0)
            If MAX_PRESS <= GRID_LINE_정압(I).MAX_VALUE Then
                MIN_MAX_AMCA.GRID_LINE_정압.MAX_VALUE = GRID_LINE_정압(I).MAX_VALUE
                MIN_MAX_AMCA.GRID_LINE_정압.LINE_CNT = GRID_LINE_정압(I).LINE_CNT
                MIN_MAX_AMCA.GRID_LINE_정압.LINE_VALUE = GRID_LINE_정압(I).LINE_VALUE
                MMAQ_UNIT.Text = MIN_MAX_AMCA.GRID_LINE_정압.LINE_VALUE
                MMAQ_UNIT_CNT.Text = MIN_MAX_AMCA.GRID_LINE_정압.LINE_CNT
                Exit For
            End If
        Next

        For I = 0 To GRID_LINE_축동력.GetUpperBound(0)
            If MAX_BKW <= GRID_LINE_축동력(I).MAX_VALUE Then
                MIN_MAX_AMCA.GRID_LINE_축동력.MAX_VALUE = GRID_LINE_축동력(I).MAX_VALUE
                MIN_MAX_AMCA.GRID_LINE_축동력.LINE_CNT = GRID_LINE_축동력(I).LINE_CNT
                MIN_MAX_AMCA.GRID_LINE_축동력.LINE_VALUE = GRID_LINE_축동력(I).LINE_VALUE
                BKW_UNIT.Text = MIN_MAX_AMCA.GRID_LINE_축동력.LINE_VALUE
                BKW_UNIT_CNT.Text = MIN_MAX_AMCA.GRID_LINE_축동력.LINE_CNT
                Exit For
            End If
        Next
        DrawGraph_ALL()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The combo text is a percentage: 80 gives an opacity of 0.8.
        Me.Opacity = Val(ComboBox1.Text) / 100
    End Sub

    Private Sub pbGraph_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbGraph.SizeChanged
        ' GY and the bitmap size depend on the box size, so every resize redraws.
        DrawGraph_ALL()
    End Sub
    Private Sub BT_UP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_SIZE_UP.Click, BT_SIZE_RIGHT.Click, _
            BT_SIZE_LEFT.Click, BT_SIZE_DOWN.Click, BT_RIGHT.Click, BT_LEFT.Click, BT_DOWN.Click, BT_UP.Click

        Dim BT_NM As Button
        BT_NM = CType(sender, Button)
        ' Dispatches on the button's Name: the four move buttons go through SIZE_CHANGE, while the
        ' BT_SIZE buttons always resize by one pixel, BT_SIZE_UP and BT_SIZE_LEFT shrinking the
        ' form.
        If BT_NM.Name = "BT_UP" Then
            SIZE_CHANGE(0)
        ElseIf BT_NM.Name = "BT_DOWN" Then
            SIZE_CHANGE(1)
        ElseIf BT_NM.Name = "BT_LEFT" Then
            SIZE_CHANGE(2)
        ElseIf BT_NM.Name = "BT_RIGHT" Then
            SIZE_CHANGE(3)
        ElseIf BT_NM.Name = "BT_SIZE_UP" Then
            Me.Size = New Point(Me.Width, Me.Size.Height - 1)
        ElseIf BT_NM.Name = "BT_SIZE_DOWN" Then
            Me.Size = New Point(Me.Width, Me.Size.Height + 1)
        ElseIf BT_NM.Name = "BT_SIZE_LEFT" Then
            Me.Size = New Point(Me.Width - 1, Me.Size.Height)
        ElseIf BT_NM.Name = "BT_SIZE_RIGHT" Then
            Me.Size = New Point(Me.Width + 1, Me.Size.Height)
        End If

    End Sub
    Private Sub ControlKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' In a TextBox, Enter sends Tab to move focus to the next control, except in multiline
        ' boxes; in the other hooked controls the arrow keys nudge the form through SIZE_CHANGE.
        If TypeOf Me.ActiveControl Is TextBox Then
            If e.KeyCode = Keys.Enter Then
                If TypeOf Me.ActiveControl Is TextBox Then
                    ' Returns before e.Handled is set, so Enter stays with the multiline box.
                    If CType(Me.ActiveControl, TextBox).Multiline = True Then Exit Sub
                ElseIf TypeOf Me.ActiveControl Is ComboBox And e.KeyCode = Keys.Down Then
                    Exit Sub
                End If
                SendKeys.Send("{Tab}")
            End If
        Else
            If e.KeyCode = Keys.Up Then
                SIZE_CHANGE(0)
            ElseIf e.KeyCode = Keys.Down Then
                SIZE_CHANGE(1)
            ElseIf e.KeyCode = Keys.Left Then
                SIZE_CHANGE(2)
            ElseIf e.KeyCode = Keys.Right Then
                SIZE_CHANGE(3)
            End If
        End If

        e.Handled = True

    End Sub
    ''' <summary>
    ''' MOVING is 0 up, 1 down, 2 left, 3 right, and other values do nothing. With CB_SELECT checked
    ''' the form moves one pixel; otherwise 0 and 2 shrink the height or width by one pixel and 1
    ''' and 3 grow it.
    ''' </summary>
    Public Sub SIZE_CHANGE(ByVal MOVING As Integer)
        If CB_SELECT.Checked = True Then
            If MOVING = 0 Then
                Me.Location = New Point(Me.Location.X, Me.Location.Y - 1)
            ElseIf MOVING = 1 Then
                Me.Location = New Point(Me.Location.X, Me.Location.Y + 1)
            ElseIf MOVING = 2 Then
                Me.Location = New Point(Me.Location.X - 1, Me.Location.Y)
            ElseIf MOVING = 3 Then
                Me.Location = New Point(Me.Location.X + 1, Me.Location.Y)
            End If
        Else
            If MOVING = 0 Then
                Me.Size = New Point(Me.Width, Me.Size.Height - 1)
            ElseIf MOVING = 1 Then
                Me.Size = New Point(Me.Width, Me.Size.Height + 1)
            ElseIf MOVING = 2 Then

                Me.Size = New Point(Me.Width - 1, Me.Size.Height)
            ElseIf MOVING = 3 Then
                Me.Size = New Point(Me.Width + 1, Me.Size.Height)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sums Left and Top of target and each ancestor below the form, giving target's offset in the
    ''' form's client area. Example: a button at (5, 8) in a panel at (100, 40) yields (105, 48).
    ''' target must lie inside this form, or the walk climbs past the top to Nothing.
    ''' </summary>
    Public Function AbsolutePoint(ByVal target As Control) As Point
        Dim result As New Point
        Dim searchControl As Control

        searchControl = target

        While searchControl IsNot Me

            result.Offset(searchControl.Left, searchControl.Top)
            searchControl = searchControl.Parent

        End While

        Return result

    End Function
    Private Sub CB_TOP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_TOP.CheckedChanged
        If CB_TOP.Checked = True Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub

    Private Sub CB커브선택_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB커브선택.SelectedIndexChanged
        ' The redraw rebuilds the support points from the newly chosen curve.
        DrawGraph_ALL()
    End Sub

    ''' <summary>
    ''' Curves built from the support points; _BezierPathPoints instead shows the Bezier path's own
    ''' points and is never given support points.
    ''' </summary>
    Private _Polygon As New Polygon
    Private _CubicSpline As New CubicSpline
    Private _BezierSpline As New Mod_Spline
    Private _BezierPathPoints As New Polygon
    ''' <summary>
    ''' The visible curve that _Pointer follows; only CurveButtons_CheckedChanged sets it.
    ''' </summary>
    Private _ToInterpolate As Polygon

    Private WithEvents _Pointer As New DrawPoint
    Private _CurveDic As New Dictionary(Of ToolStripButton, Polygon)

    Private _UserManual As New ControlCaption

    Private Sub frmInterpolVB8_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Disposer.DisposeAll(_BezierPathPoints, _BezierSpline, _Polygon, _CubicSpline,
                            _Pointer, _UserManual) _
        .DisposeAll(_SupportPoints)

    End Sub

    ''' <summary>
    ''' Draggable points of the chosen curve, kept in ascending X: MouseDown inserts by binary
    ''' search, dragging swaps neighbours and DrawGraph_ALL rebuilds the list.
    ''' </summary>
    Private _SupportPoints As New List(Of DrawPoint)


    ''' <summary>
    ''' Orders points by X for BinarySearch, which gives correct positions only while _SupportPoints
    ''' stays sorted by X.
    ''' </summary>
    Private Function DrawPointXComparison(ByVal DP1 As DrawPoint,
                                              ByVal DP2 As DrawPoint) As Integer
        Return DP1.Location.X.CompareTo(DP2.Location.X)
    End Function

    Private Sub UpdatePointer(ByVal X As Single)
        ' The pointer follows only the polygon, spline or Bezier curve; with none of them checked
        ' it is left where it is.
        If Not (btPolygon.Checked Or btSpline.Checked Or btBezier.Checked) Then Exit Sub
        If _ToInterpolate Is Nothing Then
            _Pointer.Visible = False
            Exit Sub
        End If

        ' GetPointOnCurve gives no value where the curve has no point at X, which hides the
        ' pointer; moving it raises LocationChanged and refreshes the label.
        Dim Pt As PointF? = _ToInterpolate.GetPointOnCurve(X)
        _Pointer.Visible = Pt.HasValue
        If Pt.HasValue Then _Pointer.Location(Pt.Value)
    End Sub

    Private Sub UpdateAll(ByVal X As Single)
        ' Copies the support-point locations in list order, which is ascending X, and passes them
        ' to every curve except the path-points view.
        Dim PtArr(_SupportPoints.Count - 1) As PointF
        For I As Integer = 0 To _SupportPoints.Count - 1
            PtArr(I) = _SupportPoints(I).Location
        Next I
        For Each Curve In _CurveDic.Values
            If Curve IsNot _BezierPathPoints Then Curve.UpdatePath(PtArr)
        Next Curve

        With _BezierSpline.DrawPath
            If .PointCount > 0 Then
                PtArr = .PathPoints
            Else
                PtArr = New PointF() {}
            End If
        End With
    End Sub

    Private _HighlightIndex As Integer
    Private Sub TryHighlightAt(ByVal Pt As Point)
        With Me
            ' The field itself is the loop variable: the loop stops at the first point that
            ' TryHighLight accepts, and with no hit it ends at Count.
            For ._HighlightIndex = 0 To _SupportPoints.Count - 1
                If _SupportPoints(._HighlightIndex).TryHighLight(Pt) Then Exit For
            Next ._HighlightIndex
        End With

        ' Every point after the hit is switched off; with 3 points and no hit the index ends at 3
        ' and becomes -1, meaning nothing is highlighted.
        For I As Integer = _HighlightIndex + 1 To _SupportPoints.Count - 1
            _SupportPoints(I).HighLight(False)
        Next I
        If _HighlightIndex >= _SupportPoints.Count Then _HighlightIndex = -1
    End Sub

    Private Sub CurveButtons_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btBezier.CheckedChanged, btSpline.CheckedChanged, btPolygon.CheckedChanged, btBezierPathPoints.CheckedChanged
        ' The path-points button works only together with the Bezier curve; unchecking it here
        ' raises this handler again for that button.
        btBezierPathPoints.Enabled = btBezier.Checked
        If Not btBezierPathPoints.Enabled Then btBezierPathPoints.Checked = False

        Dim BT As ToolStripButton = sender
        Dim Curve As Polygon = _CurveDic(BT)
        Curve.Visible = BT.Checked
        ' A newly shown curve becomes the pointer's target, and a hidden one hands that role to
        ' the first still-visible curve other than the path points. If none is visible,
        ' _ToInterpolate keeps the hidden curve, which UpdatePointer then skips because no curve
        ' button is checked.
        If Not (Curve Is _BezierPathPoints) Then
            If Curve.Visible Then
                _ToInterpolate = Curve
            Else
                For Each Curve In _CurveDic.Values
                    If Not (Curve Is _BezierPathPoints) AndAlso Curve.Visible Then
                        _ToInterpolate = Curve
                        Exit For
                    End If
                Next Curve
            End If
        End If
        UpdateAll(_Pointer.Location.X)
    End Sub

    Private Sub _Pointer_LocationChanged(ByVal Sender As DrawPoint) Handles _Pointer.LocationChanged
        POINT_DISP(Sender.Location)
    End Sub

    Public Sub POINT_DISP(ByVal LOCATION As PointF)

        ' Inverts the drawing's mapping with the same 120 px and 40 px margins as GX and GY.
        ' Example: ScaleX 2 and X 320 give flow 100; a 440 px box, Y 200 and 정압배율 4 give pressure
        ' (400 - 200) / 4 = 50.
        Dim MY_POINT_X As Double = (LOCATION.X - 120) / ScaleX
        Dim MY_POINT_Y As Double = LOCATION.Y

        If CB커브선택.SelectedIndex = 0 Then
            MY_POINT_Y = (pbGraph.Height - 40 - MY_POINT_Y) / GVar.정압배율
            Label_MouseMove.Text = "풍량(" & Format(MY_POINT_X, "0.##") & ") 정압(" & Format(MY_POINT_Y, "0.###") & ")" & LOCATION.ToString
        Else
            MY_POINT_Y = (pbGraph.Height - 40 - MY_POINT_Y) / GVar.축동력배율
            Label_MouseMove.Text = "풍량(" & Format(MY_POINT_X, "0.##") & ") 축동력(" & Format(MY_POINT_Y, "0.###") & ")" & LOCATION.ToString
        End If

    End Sub


    Private Sub _Pointer_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Pointer.VisibleChanged
        ' Both branches refresh the label; only hiding also pumps pending messages.
        With CType(sender, DrawPoint)
            If .Visible = False Then
                POINT_DISP(sender.Location)
                Application.DoEvents()
            Else
                POINT_DISP(sender.Location)
            End If
        End With
    End Sub


    Private Sub frmInterpolVB8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles pbGraph.MouseDown
        Select Case e.Button
            Case MouseButtons.Left
                Dim DP As DrawPoint
                ' A click away from every point adds one; a click while a point is highlighted
                ' grabs that point.
                If _HighlightIndex < 0 Then
                    'No DrawPoints are highlighted, therefore a new one needs to be added

                    DP = New DrawPoint()
                    DP.Control(pbGraph).CreatePen(Color.Black, 2)
                    DP.Radius(5).HighLight(True).Location(e.Location).Visible = True

                    ' BinarySearch returns the complement of the insertion index when no point has
                    ' the same X, and Xor -1 undoes it. Example: X values 10, 50, 90 and a click
                    ' at 60 give -3, and -3 Xor -1 = 2, so the new point lands between 50 and 90.
                    ' An equal X returns that point's index and inserts before it.
                    _HighlightIndex = _SupportPoints.BinarySearch(DP, IComparableX.ToComparer(Of DrawPoint)(AddressOf DrawPointXComparison))
                    If _HighlightIndex < 0 Then _HighlightIndex = _HighlightIndex Xor -1
                    _SupportPoints.Insert(_HighlightIndex, DP)
                Else
                    DP = _SupportPoints(_HighlightIndex)
                End If
                ' Offset from the point's centre to the click, so dragging keeps it instead of
                ' jumping the point to the cursor; it is zero for a new point.
                _DragGrabOffset = e.Location - New Size(System.Drawing.Point.Round(DP.Location))


                UpdateAll(DP.Location.X)
                ' Stores the point's value in LogicalPT, where the BT_미세조정 handler reads it.
                POINT_DISP_UPDATE(DP.Location)

            Case MouseButtons.Right
                ' Right click removes only the highlighted point, disposing its DrawPoint before
                ' it leaves the list.
                If _HighlightIndex < 0 Then Exit Sub
                _SupportPoints(_HighlightIndex).Dispose()
                _SupportPoints.RemoveAt(_HighlightIndex)
                _HighlightIndex = -1

                UpdateAll(_Pointer.Location.X)

        End Select
    End Sub

    Private _DragGrabOffset As Point

    Private Sub pnlCanvas_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles pbGraph.MouseMove

        Select Case e.Button
            Case MouseButtons.None
                ' With no button pressed, the hover highlight is refreshed and the pointer follows
                ' the mouse along the chosen curve.
                TryHighlightAt(e.Location)
                UpdatePointer(e.X)

            Case MouseButtons.Left
                If _HighlightIndex < 0 Then Exit Sub

                Dim DP As DrawPoint = _SupportPoints(_HighlightIndex)

                ' The point follows the mouse less the grab offset, clipped to the box's client
                ' area.
                DP.Location(DrawingX.ClipIn(e.Location - New Size(_DragGrabOffset), pbGraph.ClientRectangle))
                Dim PtX As Single = DP.Location.X
                ' If the move passed a neighbour in X, the two swap places and the index follows,
                ' keeping the list sorted; at most one swap happens per move event, and after a
                ' swap to the right the left check is skipped.
                If _HighlightIndex < _SupportPoints.Count - 1 Then
                    If PtX > _SupportPoints(_HighlightIndex + 1).Location.X Then
                        CollectionX.Swap(_SupportPoints, _HighlightIndex, _HighlightIndex + 1)
                        _HighlightIndex += 1
                        GoTo LOC_UPDATEALL
                    End If
                End If
                If _HighlightIndex > 0 Then
                    If PtX < _SupportPoints(_HighlightIndex - 1).Location.X Then
                        CollectionX.Swap(_SupportPoints, _HighlightIndex, _HighlightIndex - 1)
                        _HighlightIndex -= 1
                    End If
                End If
LOC_UPDATEALL:
                UpdateAll(DP.Location.X)
                ' LogicalPT is computed from the point's clipped location; the mouse position
                ' passed here only feeds the label.
                POINT_DISP_UPDATE(e.Location)

            Case MouseButtons.Right

        End Select
    End Sub
    ''' <summary>
    ''' Appends a row to d_table and sets each cell to the text 0; the grid must not have more
    ''' columns than the table's three.
    ''' </summary>
    Public Sub LINE_INSERT()

        d_table.NewRow()
        Dim d_tRow As DataRow
        d_tRow = d_table.NewRow
        d_table.Rows.Add(d_tRow)

        Dim k As Integer
        For k = 0 To CurveDataGrid.Columns.Count - 1
            d_tRow(k) = "0"
        Next
        CurveDataGrid.Update()
    End Sub

    ''' <summary>
    ''' Pixel offsets from the plot origin, one per valid row, for the pressure and shaft-power
    ''' curves of the last DrawGraph_ALL; the BT_미세조정 handler reads them, so a drawing must have
    ''' completed first.
    ''' </summary>
    Dim ptPress() As PointF
    Dim ptShaft() As PointF

    ''' <summary>
    ''' Data source of CurveDataGrid, with the columns 풍량, 정압 and 축동력 added at load.
    ''' </summary>
    Dim d_table As New DataTable

    ''' <summary>
    ''' Writes the support points back as grid rows, one per point, then redraws.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_미세조정.Click
        Dim ROWS_CNT As Integer
        Dim J As Integer
        ReDim SplineData(_SupportPoints.Count - 1)

        ' Deleting row 0 RowCount - 1 times clears the data rows, while RowCount still counts the
        ' grid's empty new row.
        For ROWS_CNT = 0 To CurveDataGrid.RowCount - 2
            d_table.Rows(0).Delete()
            CurveDataGrid.Update()
            Application.DoEvents()
        Next
        CurveDataGrid.Update()
        MAX_PT = _SupportPoints.Count
        CurveDataGrid.AllowUserToAddRows = False
        ' One zero row per support point, added with the new row switched off as at load.
        For ROWS_CNT = 0 To MAX_PT - 1
            LINE_INSERT()
            Application.DoEvents()
        Next
        ' Lookup tables for the curve not being edited, in flow and value units: ptShaftY takes
        ' the flows and ptPressY the values. A leading entry stays 0, so both tables begin at (0,
        ' 0). Both are sized from ptShaft, which has as many points as ptPress.
        Dim ptShaftY(ptShaft.GetUpperBound(0) + 1) As Double
        Dim ptPressY(ptShaft.GetUpperBound(0) + 1) As Double

        Dim 정압 As Double = -1
        Dim 축동력 As Double = -1
        For ROWS_CNT = 0 To ptShaft.GetUpperBound(0)

            ' Editing pressure (index 0) looks shaft power up from ptShaft; editing shaft power
            ' looks pressure up from ptPress.
            If CB커브선택.SelectedIndex = 0 Then
                ptShaftY(ROWS_CNT + 1) = ptShaft(ROWS_CNT).X / ScaleX
                ptPressY(ROWS_CNT + 1) = ptShaft(ROWS_CNT).Y / GVar.축동력배율
            Else
                ptShaftY(ROWS_CNT + 1) = ptPress(ROWS_CNT).X / ScaleX
                ptPressY(ROWS_CNT + 1) = ptPress(ROWS_CNT).Y / GVar.정압배율
            End If
        Next

        Dim 풍량 As Double
        ' Each row takes its flow and edited value from the point's LogicalPT and the other value
        ' from getCurvePt over the tables; a negative result falls back to the last table value.
        For ROWS_CNT = 0 To MAX_PT - 1

            풍량 = _SupportPoints(ROWS_CNT).LogicalPT.X

            If CB커브선택.SelectedIndex = 0 Then
                정압 = _SupportPoints(ROWS_CNT).LogicalPT.Y
                축동력 = Graph_Calulation.getCurvePt(풍량, ptShaftY, ptPressY)
                If 축동력 < 0 Then 축동력 = ptPressY(ptPressY.GetUpperBound(0))
            Else
                정압 = Graph_Calulation.getCurvePt(풍량, ptShaftY, ptPressY)
                축동력 = _SupportPoints(ROWS_CNT).LogicalPT.Y
                If 정압 < 0 Then 정압 = ptPressY(ptPressY.GetUpperBound(0))
            End If

            풍량 = Format(풍량, "0.####")
            정압 = Format(정압, "0.####")
            축동력 = Format(축동력, "0.####")

            ' The Format calls above round each value to at most four decimals on the way back to
            ' Double, so 12.345678 becomes 12.3457.
            SplineData(ROWS_CNT).풍량 = 풍량
            SplineData(ROWS_CNT).정압 = 정압
            SplineData(ROWS_CNT).축동력 = 축동력

            CurveDataGrid.Item(0, ROWS_CNT).Value = 풍량
            CurveDataGrid.Item(1, ROWS_CNT).Value = 정압
            CurveDataGrid.Item(2, ROWS_CNT).Value = 축동력
            Application.DoEvents()
        Next
        CurveDataGrid.AllowUserToAddRows = True

        DrawGraph_ALL()
    End Sub

    ''' <summary>
    ''' Draws the grid of the unit boxes (step and line count per axis) and the pressure and shaft
    ''' power curves of the grid rows into pbGraph.BackgroundImage, 120 px from the left and 40 px
    ''' above the bottom as POINT_DISP reads them. The rows of the curve CB커브선택 chooses become the
    ''' support points, to be dragged and written back with 미세조정적용; with fewer than two rows
    ''' the traced points stay.
    ''' </summary>
    Public Sub DrawGraph_ALL()
        ' Reads and sorts the grid rows first, so SplineData and MAX_PT match the grid.
        Data_Make()
        GX = 120
        GY = pbGraph.Height - 40
        GVar.풍량표시 = Val(CMM_UNIT.Text) : GVar.풍량_눈금갯수 = Val(CMM_UNIT_CNT.Text)
        GVar.정압표시 = Val(MMAQ_UNIT.Text) : GVar.정압_눈금갯수 = Val(MMAQ_UNIT_CNT.Text)
        GVar.축동력표시 = Val(BKW_UNIT.Text) : GVar.축동력_눈금갯수 = Val(BKW_UNIT_CNT.Text)
        ' Stops before drawing when the box is 10 px high or less or the six unit values multiply
        ' to zero or less; one blank box, which Val reads as 0, is enough.
        If GY <= 10 Or GVar.풍량표시 * GVar.풍량_눈금갯수 * GVar.정압표시 * GVar.정압_눈금갯수 * GVar.축동력표시 * GVar.축동력_눈금갯수 <= 0 Then Exit Sub
        ScaleX = GRID_SETTING_SCALE(GVar, pbGraph.Width, GX, GY)

        ' The selector picks each row's own column, which is scaled by ScaleX and that curve's own
        ' factor.
        ptPress = CURVE_POINTS(SplineData, MAX_PT, ScaleX, GVar.정압배율, Function(R) R.정압)
        ptShaft = CURVE_POINTS(SplineData, MAX_PT, ScaleX, GVar.축동력배율, Function(R) R.축동력)

        ' Everything is drawn into a fresh bitmap that then becomes the box's background image.
        Dim BMP As New Bitmap(pbGraph.Width, pbGraph.Height)
        graphic = Graphics.FromImage(BMP)
        DRAWCURVEGRID_SETTING(graphic, False, pbGraph.Height, pbGraph.Width, GVar, ScaleX, GVar.정압배율, 0, GX, GY)
        If MAX_PT > 1 Then
            DrawCurve(ptPress, New Pen(Color.Blue, 2), graphic, False, GX, GY, 0, 31)
            DrawCurve(ptShaft, New Pen(Color.Red, 2), graphic, False, GX, GY, 0, 34)
        End If
        graphic.Dispose()
        pbGraph.BackgroundImage = BMP

        If MAX_PT < 2 Then Exit Sub
        Dim PIXELS(MAX_PT - 1), LOGICAL(MAX_PT - 1) As PointF
        For I As Integer = 0 To MAX_PT - 1
            If CB커브선택.SelectedIndex = 0 Then
                ' Origin offsets become box pixels, x to the right of GX and y up from GY.
                ' Example: GX 120, GY 400 and offset (50, 80) give pixel (170, 320).
                PIXELS(I) = New PointF(GX + ptPress(I).X, GY - ptPress(I).Y)
                LOGICAL(I) = New PointF(SplineData(I).풍량, SplineData(I).정압)
            Else
                PIXELS(I) = New PointF(GX + ptShaft(I).X, GY - ptShaft(I).Y)
                LOGICAL(I) = New PointF(SplineData(I).풍량, SplineData(I).축동력)
            End If
        Next
        SUPPORT_POINTS_SET(_SupportPoints, pbGraph, PIXELS, LOGICAL)
        ' The list was rebuilt, so no earlier index is valid.
        _HighlightIndex = -1
        UpdateAll(_Pointer.Location.X)
    End Sub

    ''' <summary>
    ''' Shows LOCATION as POINT_DISP does and gives the highlighted point the flow and the pressure
    ''' (or shaft power, as CB커브선택 chooses) of its own position as LogicalPT.
    ''' </summary>
    Public Sub POINT_DISP_UPDATE(ByVal LOCATION As PointF)
        POINT_DISP(LOCATION)
        ' Without a highlighted point only the label changes.
        If _HighlightIndex < 0 Then Exit Sub
        With _SupportPoints(_HighlightIndex)
            ' Inverse of the PIXELS mapping in DrawGraph_ALL, taken from the point's own location
            ' rather than LOCATION.
            .LogicalPT = New PointF((.Location.X - GX) / ScaleX,
                                    (GY - .Location.Y) / IIf(CB커브선택.SelectedIndex = 0, GVar.정압배율, GVar.축동력배율))
        End With
    End Sub
End Class
