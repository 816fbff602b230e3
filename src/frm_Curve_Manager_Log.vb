' Keeps a curve of support points on a log-log chart in step with a four-column grid of rows.
' DrawGraph_ALL reads the grid through Data_Make into SplineData, draws the axes and curve into
' pbGraph's background image, and turns the rows into support points. Mouse clicks and drags in
' pbGraph add, move and delete those points, and each change reaches the curve objects through
' UpdateAll. BT_미세조정 writes the point positions back into the grid by the inverse of the same log
' scale, which GX, GY, ScaleX and ScaleY hold between calls, so both directions agree only after
' DrawGraph_ALL has run with the current bounds. BT_EFF_CALCULATION fills the last two grid
' columns from the first two, and arrow keys and buttons move or resize the form itself.
Option Explicit On

Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports SergeUtils

Public Class frm_Curve_Manager_Log
  ''' <summary>
  ''' Support points kept in ascending X order: new points go in at their BinarySearch position and
  ''' a dragged point is swapped past a neighbour it crosses, and both BinarySearch and the
  ''' neighbour checks in MouseMove rely on that order.
  ''' </summary>
  Private _SupportPoints As New List(Of DrawPoint)
  ''' <summary>
  ''' Index into _SupportPoints of the point under the mouse, or -1 when there is none; the mouse
  ''' handlers branch on its sign.
  ''' </summary>
  Private _HighlightIndex As Integer
  ''' <summary>
  ''' Distance from the grabbed point's centre to the cursor at MouseDown, subtracted while dragging
  ''' so the point does not jump onto the cursor.
  ''' </summary>
  Private _DragGrabOffset As Point

  ''' <summary>
  ''' The four curves drawn on pbGraph, each shown or hidden by its toolbar button through
  ''' _CurveDic; all but _BezierPathPoints get the support points in UpdateAll.
  ''' </summary>
  Private _Polygon As New Polygon
  Private _CubicSpline As New CubicSpline
  Private _BezierSpline As New Mod_Spline
  Private _BezierPathPoints As New Polygon

  ''' <summary>
  ''' The visible curve the pointer follows, chosen in CurveButtons_CheckedChanged.
  ''' </summary>
  Private _ToInterpolate As Polygon
  Private WithEvents _Pointer As New DrawPoint
  ''' <summary>
  ''' Maps each curve button to its curve; it must be filled before any button raises
  ''' CheckedChanged, since that handler indexes it.
  ''' </summary>
  Private _CurveDic As New Dictionary(Of ToolStripButton, Polygon)

  Private _UserManual As New ControlCaption


  ''' <summary>
  ''' Grid rows as Data_Make reads them, sorted by 풍량; only the first MAX_PT entries hold data.
  ''' </summary>
  Private SplineData(50) As 베지어스플라인정보

  Private loadINIT As Boolean = False
  ''' <summary>
  ''' Count of valid entries in SplineData after Data_Make; BT_미세조정 reuses it for the support point
  ''' count.
  ''' </summary>
  Private MAX_PT As Integer
  Private graphic As Graphics
  ''' <summary>
  ''' Pixels per decade on each log axis, set by DrawGraph_ALL and read back by POINT_DISP,
  ''' POINT_DISP_UPDATE and BT_미세조정.
  ''' </summary>
  Private ScaleX As Double = 1
  Private ScaleY As Double = 1
  Private DinamicData As 베지어스플라인정보
  ''' <summary>
  ''' Plot rectangle in pixels, set by DrawGraph_ALL: GX left, EX right, GY bottom, EY top.
  ''' </summary>
  Private GX, GY, EX, EY As Single
  Private ptPress() As PointF
  Private d_table As New DataTable


  ''' <summary>
  ''' Axis values LOG_GRID labels; a grid line gets a label only when its value equals one of these
  ''' exactly.
  ''' </summary>
  Public CMM_GRID() As Double = {100, 200, 300, 400, 500, 1000, 2000, 3000, 5000, 10000, 20000, 30000, 50000, 100000, 200000}
  Public MMAQ_GRID() As Double = {10, 20, 30, 50, 80, 100, 200, 300, 400, 500, 1000, 2000, 2500}
  'Order=CMM, MMAQ, KW, EFF
  Public PRE_DATA(,) As Double = {{987.15, 451.66, 0, 0}, _
                                  {1246.1, 444.85, 0, 0}, _
                                  {1610.04, 449.95, 0, 0}, _
                                  {1842.96, 472.71, 0, 0}, _
                                  {2013.53, 506.14, 0, 0}, _
                                  {2251.75, 529.72, 0, 0}, _
                                  {3005.86, 537.83, 0, 0}, _
                                  {3724.3, 539.87, 0, 0}, _
                                  {4614.45, 509.99, 0, 0}, _
                                  {5508.18, 429.91, 0, 0}, _
                                  {5508.18, 429.91, 0, 0}, _
                                  {5508.18, 429.91, 0, 0}, _
                                  {5508.18, 429.91, 0, 0}, _
                                  {5508.18, 429.91, 0, 0}, _
                                  {5508.18, 429.91, 0, 0}, _
                                  {5508.18, 429.91, 0, 0}, _
                                  {5508.18, 429.91, 0, 0}, _
                                  {5508.18, 429.91, 0, 0}, _
                                  {5508.18, 429.91, 0, 0}, _
                                  {5508.18, 429.91, 0, 0}, _
                                  {5508.18, 429.91, 0, 0}, _
                                  {5508.18, 429.91, 0, 0}, _
                                  {5508.18, 429.91, 0, 0}, _
                                  {5508.18, 429.91, 0, 0}}
  ''' <summary>
  ''' Stops DrawGraph_ALL from starting again while it is already drawing.
  ''' </summary>
  Private NOW_DRAWING As Boolean = False
  ''' <summary>
  ''' One row per grid row, columns in the order CMM, MMAQ, KW, EFF, as BT_EFF_CALCULATION reads and
  ''' fills them.
  ''' </summary>
  Private CURVE_DATA(,) As Double

  Private Sub Frm_Curve생성_Load(sender As Object, e As EventArgs) Handles Me.Load
    loadINIT = True
    ' Hooks Enter and arrow-key handling onto each childless TextBox, ComboBox and CheckBox.
    AddKeyUpEvent(Me)
    d_table.Columns.Add("풍량")
    d_table.Columns.Add("정압")
    d_table.Columns.Add("축동력")
    d_table.Columns.Add("효율")
    ' Under Mono a grid showing the new row fails AllCells sizing on binding and miscounts the rows
    ' its table gains while bound, so the table changes with it off.
    CurveDataGrid.AllowUserToAddRows = False
    CurveDataGrid.DataSource = d_table
    ' Adds one row per support point present at this moment, filled from PRE_DATA.
    LINE_INSERT()
    CurveDataGrid.AllowUserToAddRows = True
    ' Each curve draws on pbGraph in yellow; the pointer gets a blue pen of width 2.
    _BezierPathPoints.Control(pbGraph).Pen(Pens.Yellow)
    _BezierSpline.Control(pbGraph).Pen(Pens.Yellow)
    _Polygon.Control(pbGraph).Pen(Pens.Yellow)
    _CubicSpline.Control(pbGraph).Pen(Pens.Yellow)
    With _CurveDic
      .Add(btBezier, _BezierSpline)
      .Add(btPolygon, _Polygon)
      .Add(btBezierPathPoints, _BezierPathPoints)
      .Add(btSpline, _CubicSpline)
    End With
    _Pointer.Control(pbGraph).CreatePen(Color.Blue, 2)
    ' _CurveDic is filled above because checking the button raises CheckedChanged, which looks the
    ' button up in it and would throw on a missing key.
    btBezier.Checked = True

    DrawGraph_ALL()

   
  End Sub

  ' Recursive search for child controls.
  Private Sub AddKeyUpEvent(ByVal Parent As Control)
    Dim Child As Control

    '  Loop over the children, recursing if necessary.
    For Each Child In Parent.Controls
      ' A control with children is only searched, not hooked itself.
      If (Child.Controls.Count > 0) Then
        AddKeyUpEvent(Child)
      Else
        If TypeOf (Child) Is TextBox Or TypeOf (Child) Is ComboBox Or TypeOf (Child) Is CheckBox Then
          AddHandler Child.KeyUp, AddressOf ControlKeyUp
        End If
      End If
    Next
  End Sub
  '-------------------베지어 그래프에 배치할 배열 만들기
  Public Sub Data_Make()
    ' Any error jumps to L0, which reports it in a message box; whatever was read up to then stays
    ' in SplineData.
    On Error GoTo L0

    Dim SWAP_ROW As 베지어스플라인정보
    With CurveDataGrid
      ' At least 31 slots, and one for every grid row.
      ReDim SplineData(Math.Max(30, .RowCount - 1))
      MAX_PT = 0
      ' Reads rows from the top until the first empty or non-numeric 풍량 or 정압 cell, so MAX_PT
      ' counts only the leading run of numeric rows; rows 100/500, 200/480, then a blank row give
      ' MAX_PT = 2.
      For R = 0 To .RowCount - 1
        If TypeOf .Item(0, R).Value Is DBNull Then Exit For
        If TypeOf .Item(1, R).Value Is DBNull Then Exit For
        If IsNumeric(.Item(0, R).Value) And IsNumeric(.Item(1, R).Value) Then
          SplineData(R).풍량 = .Item(0, R).Value
          SplineData(R).정압 = .Item(1, R).Value
          MAX_PT = R + 1
        Else
          MAX_PT = R
          Exit For
        End If
      Next
      ' Exchange sort by 풍량, ascending, over the first MAX_PT entries: each pass leaves the
      ' smallest remaining value at R, so 300, 100, 200 become 100, 200, 300 with each 정압 moved
      ' along.
      For R = 0 To MAX_PT - 2
        For K = R + 1 To MAX_PT - 1
          If SplineData(R).풍량 > SplineData(K).풍량 Then
            ' SWAP_ROW serves as the temporary holder while two rows are swapped.
            SWAP_ROW.풍량 = SplineData(R).풍량
            SWAP_ROW.정압 = SplineData(R).정압
            SplineData(R).풍량 = SplineData(K).풍량
            SplineData(R).정압 = SplineData(K).정압
            SplineData(K).풍량 = SWAP_ROW.풍량
            SplineData(K).정압 = SWAP_ROW.정압
          End If
        Next
      Next

    End With
L0:
    ' Err.Number is 0 when nothing failed, which compares equal to Nothing, so the box appears
    ' only after an error.
    If Err.Number <> Nothing Then
      MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End If
  End Sub

  Private Sub CB_SELECT_CheckedChanged_1(sender As Object, e As EventArgs) Handles CB_SELECT.CheckedChanged
    CMM_START.Focus()
  End Sub

  Private Sub BT_GRAPH_Click(sender As System.Object, e As System.EventArgs) Handles BT_GRAPH.Click
    DrawGraph_ALL()
  End Sub

  Private Sub 붙여넣기ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 붙여넣기ToolStripMenuItem.Click
    ' As at load, the new row is hidden while the table changes.
    CurveDataGrid.AllowUserToAddRows = False
    ' The first pasted line goes into the first row, which an empty grid shows only as its new row.
    If d_table.Rows.Count = 0 Then d_table.Rows.Add()
    PASTE_GRID_DATA(CurveDataGrid)
    CurveDataGrid.AllowUserToAddRows = True
  End Sub

  Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
    ' The combo text is a percentage: "80" gives an opacity of 0.8, and non-numeric text gives 0
    ' through Val.
    Me.Opacity = Val(ComboBox1.Text) / 100
  End Sub

  Private Sub pbGraph_SizeChanged(sender As System.Object, e As System.EventArgs) Handles pbGraph.SizeChanged
    DrawGraph_ALL()
  End Sub

  Private Sub BT_UP_Click(sender As System.Object, e As System.EventArgs) Handles BT_UP.Click, BT_SIZE_RIGHT.Click, BT_SIZE_UP.Click, BT_SIZE_LEFT.Click, BT_SIZE_DOWN.Click, BT_RIGHT.Click, BT_LEFT.Click, BT_DOWN.Click
    Dim BT As Button
    BT = sender
    ' Arrow buttons go through SIZE_CHANGE, which moves or resizes by CB_SELECT; the size buttons
    ' always resize by one pixel, BT_SIZE_UP shrinking the height and BT_SIZE_DOWN growing it.
    If BT.Name = "BT_UP" Then
      SIZE_CHANGE(0)
    ElseIf BT.Name = "BT_DOWN" Then
      SIZE_CHANGE(1)
    ElseIf BT.Name = "BT_LEFT" Then
      SIZE_CHANGE(2)
    ElseIf BT.Name = "BT_RIGHT" Then
      SIZE_CHANGE(3)
    ElseIf BT.Name = "BT_SIZE_UP" Then
      Me.Size = New Point(Me.Size.Width, Me.Size.Height - 1)
    ElseIf BT.Name = "BT_SIZE_DOWN" Then
      Me.Size = New Point(Me.Size.Width, Me.Size.Height + 1)
    ElseIf BT.Name = "BT_SIZE_LEFT" Then
      Me.Size = New Point(Me.Size.Width - 1, Me.Size.Height)
    ElseIf BT.Name = "BT_SIZE_RIGHT" Then
      Me.Size = New Point(Me.Size.Width + 1, Me.Size.Height)
    End If
  End Sub

  Private Sub ControlKeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs)
    ' Enter in a single-line TextBox moves focus on by sending Tab; while the active control is
    ' not a TextBox, arrow keys go to SIZE_CHANGE.
    If TypeOf Me.ActiveControl Is TextBox Then
      If e.KeyCode = Keys.Enter Then
        If TypeOf Me.ActiveControl Is TextBox Then
          If DirectCast(Me.ActiveControl, TextBox).Multiline Then
            Exit Sub
          End If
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
        ' Every key-up is marked handled, whichever branch ran.
        e.Handled = True
  End Sub
  '방향키 화면 이동
  Sub SIZE_CHANGE(MOVING As Integer)
    ' Checked: an arrow moves the form one pixel that way. Unchecked: up and down grow and shrink
    ' the height, left and right shrink and grow the width, one pixel each.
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
        Me.Size = New Point(Me.Size.Width, Me.Size.Height + 1)
      ElseIf MOVING = 1 Then
        Me.Size = New Point(Me.Size.Width, Me.Size.Height - 1)
      ElseIf MOVING = 2 Then
        Me.Size = New Point(Me.Size.Width - 1, Me.Size.Height)
      ElseIf MOVING = 3 Then
        Me.Size = New Point(Me.Size.Width + 1, Me.Size.Height)
      End If
    End If
  End Sub
  ''' <summary>
  ''' Sums Left and Top up the parent chain to the form, giving target's offset from it; target must
  ''' sit inside this form, or the walk runs past the top and fails.
  ''' </summary>
  Function AbsolutePoint(ByVal target As Control) As Point
    Dim ctrl As Control
    Dim pos As New Point
    ctrl = target
    Do Until ctrl Is Me
      pos.Offset(ctrl.Left, ctrl.Top)
      ctrl = ctrl.Parent
    Loop

    Return pos

  End Function

  Private Sub CB_TOP_CheckedChanged(sender As Object, e As EventArgs) Handles CB_TOP.CheckedChanged

    If CB_TOP.Checked Then
      Me.TopMost = True
    Else
      Me.TopMost = False
    End If
  End Sub


  Private Sub CB커브선택_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
    DrawGraph_ALL()
  End Sub

  Private Sub frmInterpolVB8_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
    Disposer.DisposeAll(_BezierPathPoints, _BezierSpline, _Polygon, _CubicSpline, _Pointer, _UserManual)
    Disposer.DisposeAll(_SupportPoints)
  End Sub

  ''' <summary>
  ''' Orders points by X alone, the key _SupportPoints is sorted on for BinarySearch in MouseDown.
  ''' </summary>
  Private Function DrawPointXComparison(DP1 As DrawPoint, DP2 As DrawPoint) As Integer
    Return DP1.Location.X.CompareTo(DP2.Location.X)
  End Function

  Private Sub UpdatePointer(X As Single)
    ' Does nothing while none of the three buttons is on.
    If (Not (btPolygon.Checked Or btSpline.Checked Or btBezier.Checked)) Then Return
    If (_ToInterpolate Is Nothing) Then
      _Pointer.Visible = False
      Return
    End If

    ' GetPointOnCurve may have no point at X, and then the pointer is hidden.
    Dim pt = _ToInterpolate.GetPointOnCurve(X)

    _Pointer.Visible = pt.HasValue
    If pt.HasValue Then
      _Pointer.Location(pt.Value)
    End If
  End Sub

  Private Sub UpdateAll(X As Single)
    ' Hands the support point locations, in their X order, to every curve except
    ' _BezierPathPoints.
    Dim ptSupports(_SupportPoints.Count - 1) As PointF
    For K = 0 To _SupportPoints.Count - 1
      ptSupports(K) = _SupportPoints(K).Location
    Next

    For Each call_curve In _CurveDic.Values
      If call_curve IsNot _BezierPathPoints Then call_curve.UpdatePath(ptSupports)
    Next

    Dim gp = _BezierSpline.DrawPath
    If gp.PointCount > 0 Then ptSupports = gp.PathPoints Else ptSupports = New PointF() {}
  End Sub
  Private Sub TryHighlightAt(Pt As Point)
    ' _HighlightIndex is the loop variable, so it stops at the first point that takes the
    ' highlight; points after it are switched off, and a loop with no hit ends at Count, which
    ' becomes -1.
    For _HighlightIndex = 0 To _SupportPoints.Count - 1
      If _SupportPoints(_HighlightIndex).TryHighLight(Pt) Then Exit For
    Next

    For K = _HighlightIndex + 1 To _SupportPoints.Count - 1
      _SupportPoints(K).HighLight(False)
    Next

    If (_HighlightIndex >= _SupportPoints.Count) Then _HighlightIndex = -1
  End Sub

  Private Sub CurveButtons_CheckedChanged(sender As Object, e As EventArgs) Handles btPolygon.CheckedChanged, btSpline.CheckedChanged, btBezier.CheckedChanged, btBezierPathPoints.CheckedChanged
    'Disable BezierPathPoints if Bezier curve is not visible
    btBezierPathPoints.Enabled = btBezier.Checked
    ' Unchecking btBezierPathPoints here raises this handler again for that button, which hides
    ' its curve.
    If (Not btBezierPathPoints.Enabled) Then btBezierPathPoints.Checked = False

    Dim btn As ToolStripButton = CType(sender, ToolStripButton)

    Dim Call_Curve = _CurveDic(btn)
    Call_Curve.Visible = btn.Checked

    If (Call_Curve IsNot _BezierPathPoints) Then
      'If the current curve is to be hidden
      'and it is the one used for interpolation
      'we need to find an alternate curve if exists.
      If Call_Curve.Visible Then
        _ToInterpolate = Call_Curve
      Else
        'look for an alternate
        For Each CPath In _CurveDic.Values
          If (CPath IsNot _BezierPathPoints) AndAlso CPath.Visible Then
            _ToInterpolate = CPath
            Exit For
          End If
        Next
      End If
    End If
    UpdateAll(_Pointer.Location.X)
  End Sub

  Private Sub _Pointer_LocationChanged(Sender As DrawPoint) Handles _Pointer.LocationChanged
    ' Shows the pointer's flow and pressure in Label_MouseMove whenever it moves.
    POINT_DISP(Sender.Location)
  End Sub
  Sub POINT_DISP(LOCATION As PointF)
    Dim XX, YY As Double
    Dim CMM, MMAQ As Double
    CMM = Val(CMM_START.Text)
    MMAQ = Val(MMAQ_START.Text)


    ' Inverse of DrawGraph_ALL's scale: pixels right of GX are decades above CMM_START, so with
    ' CMM_START 100 and ScaleX 200, X = GX + 200 shows 1000.
    XX = ((LOCATION.X - GX) / ScaleX) + Math.Log10(CMM)
    XX = 10 ^ XX
    YY = (LOCATION.Y)
    ' pbGraph.Height - 40 is GY, the bottom of the plot; Y counts up from there, so Y = GY shows
    ' MMAQ_START.
    YY = (pbGraph.Height - 40 - YY) / ScaleY + Math.Log10(MMAQ)
    YY = 10 ^ YY
    Label_MouseMove.Text = "풍량(" & Format(XX, "0.##") & ") 정압(" & Format(YY, "0.###") & ")" & LOCATION.ToString
  End Sub
  Private Sub _Pointer_VisibleChanged(sender As Object, e As EventArgs) Handles _Pointer.VisibleChanged
    With CType(sender, DrawPoint)
      ' Both branches show the position; a hidden pointer also lets pending messages run through
      ' DoEvents.
      If Not .Visible Then
        POINT_DISP(sender.Location)
        Application.DoEvents()
      Else
        POINT_DISP(sender.Location)
      End If

    End With
  End Sub
  Private Sub frmInterpolVB8_MouseDown(sender As Object, e As MouseEventArgs) Handles pbGraph.MouseDown
    Dim DP As DrawPoint
    Select Case e.Button
      Case Windows.Forms.MouseButtons.Left
        ' A left click away from any point makes a new highlighted point at the cursor and inserts
        ' it where BinarySearch by X puts it.
        If _HighlightIndex < 0 Then
          DP = New DrawPoint
          DP.Control(pbGraph).CreatePen(Color.Black, 2)
          DP.Radius(5).HighLight(True).Location(e.Location).Visible = True
          _HighlightIndex = _SupportPoints.BinarySearch(DP, IComparableX.ToComparer(AddressOf DrawPointXComparison))
          ' A miss returns the complement of the insertion index; Xor -1 turns it back, so -3
          ' becomes 2.
          If (_HighlightIndex < 0) Then _HighlightIndex = _HighlightIndex Xor -1
          _SupportPoints.Insert(_HighlightIndex, DP)
        Else
          DP = _SupportPoints(_HighlightIndex)
        End If

        ' A new point sits at the cursor, so its offset is about zero; an existing point keeps the
        ' distance at which it was grabbed.
        _DragGrabOffset = e.Location - New Size(Point.Round(DP.Location))

        UpdateAll(DP.Location.X)
        POINT_DISP_UPDATE(DP.Location)
      Case Windows.Forms.MouseButtons.Right
        ' A right click on a highlighted point disposes and removes it, and the index is cleared
        ' because it no longer names a point.
        If (_HighlightIndex >= 0) Then
          _SupportPoints(_HighlightIndex).Dispose()
          _SupportPoints.RemoveAt(_HighlightIndex)
          _HighlightIndex = -1
          UpdateAll(_Pointer.Location.X)
        End If
    End Select
  End Sub

  Private Sub pnlCanvas_MouseMove(sender As Object, e As MouseEventArgs) Handles pbGraph.MouseMove
    Select Case e.Button
      ' With no button down, only the highlight and the pointer follow the mouse.
      Case MouseButtons.None
        TryHighlightAt(e.Location)
        UpdatePointer(e.X)
      Case MouseButtons.Left
        If (_HighlightIndex < 0) Then Exit Sub
        Dim DP = _SupportPoints(_HighlightIndex)
        Dim Pt = e.Location - New Size(_DragGrabOffset)

        DP.Location(DrawingX.ClipIn(Pt, pbGraph.ClientRectangle))
        'Tuck the point into place
        Dim NewX As Single = DP.Location.X
        ' One swap per move event with the neighbour the point crossed, so _HighlightIndex follows
        ' the point and X order returns when it passes a single neighbour.
        If (_HighlightIndex < _SupportPoints.Count - 1) AndAlso (NewX > _SupportPoints(_HighlightIndex + 1).Location.X) Then
          CollectionX.Swap(_SupportPoints, _HighlightIndex, _HighlightIndex + 1)
          _HighlightIndex += 1
        ElseIf (_HighlightIndex > 0) AndAlso (NewX < _SupportPoints(_HighlightIndex - 1).Location.X) Then
          CollectionX.Swap(_SupportPoints, _HighlightIndex, _HighlightIndex - 1)
          _HighlightIndex -= 1
        End If

        UpdateAll(DP.Location.X)
        ' The label shows the cursor, while LogicalPT comes from the point's own clipped location.
        POINT_DISP_UPDATE(e.Location)
      Case MouseButtons.Right
        If (_HighlightIndex < 0) Then Exit Sub
    End Select
  End Sub
  Public Sub LINE_INSERT()
    Dim ROW As DataRow
    d_table.NewRow()
    For R = 0 To _SupportPoints.Count - 1
      ROW = d_table.NewRow
      d_table.Rows.Add(ROW)
      If R <= PRE_DATA.GetUpperBound(0) Then
        For C = 0 To CurveDataGrid.Columns.Count - 1
          ' Values go in through the grid cells, so the new row must already show in
          ' CurveDataGrid; PRE_DATA column C feeds grid column C.
          CurveDataGrid.Item(C, R).Value = PRE_DATA(R, C)
        Next
      End If
    Next
    CurveDataGrid.Update()
  End Sub

  Private Sub Button3_Click(sender As Object, e As EventArgs) Handles BT_미세조정.Click
    Dim CMM As String
    Dim MMAQ As String
    Dim XX, YY As Double
    Dim CMM_DATA, MMAQ_DATA As Double
    Dim Skip_RowNumber As Integer
    CMM_DATA = Val(CMM_START.Text)
    MMAQ_DATA = Val(MMAQ_START.Text)
    Skip_RowNumber = 0

    ReDim SplineData(_SupportPoints.Count - 1)
    With CurveDataGrid
      ' With the new row shown, RowCount is one more than the table's rows, so this deletes row 0
      ' once per table row.
      For R = 0 To .RowCount - 2
        d_table.Rows(0).Delete()
        CurveDataGrid.Update()
        Application.DoEvents()
      Next
      CurveDataGrid.Update()
      Application.DoEvents()

      MAX_PT = _SupportPoints.Count
      CurveDataGrid.AllowUserToAddRows = False
      ' LINE_INSERT adds one row per support point, filled from PRE_DATA row R where that row
      ' exists; rows past the end of PRE_DATA are left blank.
      LINE_INSERT()
      ' Each support point's pixel position becomes flow and pressure by POINT_DISP's inverse
      ' scale, rounded to two decimals through Format, overwriting the first two columns
      ' LINE_INSERT filled.
      For R = 0 To MAX_PT - 1
        XX = ((_SupportPoints(R)._Location.X - GX) / ScaleX) + Math.Log10(CMM_DATA)
        XX = 10 ^ XX
        XX = Format(XX, "0.##")
        YY = _SupportPoints(R)._Location.Y
        YY = (pbGraph.Height - 40 - YY) / ScaleY + Math.Log10(MMAQ_DATA)
        YY = 10 ^ YY
        YY = Format(YY, "0.##")
        CurveDataGrid.Item(0, R).Value = XX
        CurveDataGrid.Item(1, R).Value = YY
        Application.DoEvents()

      Next
      CurveDataGrid.AllowUserToAddRows = True
    End With

    ' Redraws from the rewritten grid, which turns the rows back into support points.
    DrawGraph_ALL()

  End Sub
  Private Sub BT_EFF_CALCULATION_Click(sender As Object, e As EventArgs) Handles BT_EFF_CALCULATION.Click
    Dim Pa_CMM As Double

    'Order=CMM, MMAQ, KW, EFF
    ReDim CURVE_DATA(CurveDataGrid.RowCount - 2, 3)
    Dim temp_cnt As Integer = 0
    Dim SO_CMM(), EFF() As Double

    Dim Pa_MMAQ As Double
    For R = 0 To CURVE_DATA.GetUpperBound(0)
      '1열 값 체크
      If TypeOf (CurveDataGrid.Item(0, R).Value) Is DBNull Then
        CURVE_DATA(R, 0) = 0
      Else
        CURVE_DATA(R, 0) = Val(CurveDataGrid.Item(0, R).Value)
      End If
      '2열 값 체크
      If TypeOf (CurveDataGrid.Item(1, R).Value) Is DBNull Then
        CURVE_DATA(R, 1) = 0
      Else
        CURVE_DATA(R, 1) = Val(CurveDataGrid.Item(1, R).Value)
      End If
      '3열 값 체크
      If TypeOf (CurveDataGrid.Item(2, R).Value) Is DBNull Then
        CURVE_DATA(R, 2) = 0
      Else
        CURVE_DATA(R, 2) = Val(CurveDataGrid.Item(2, R).Value)
      End If

      '4열 값 체크
      If TypeOf (CurveDataGrid.Item(3, R).Value) Is DBNull Then
        CURVE_DATA(R, 3) = 0
      Else
        CURVE_DATA(R, 3) = Val(CurveDataGrid.Item(3, R).Value)
      End If
      ' Counts rows with a known efficiency; those rows form the flow/efficiency table passed to
      ' getCurvePt.
      If CURVE_DATA(R, 3) > 0 Then temp_cnt += 1
    Next
    ' The arrays are filled from index 1, so index 0 stays 0 and the temp_cnt known pairs follow
    ' it.
    ReDim SO_CMM(temp_cnt)
    ReDim EFF(temp_cnt)
    temp_cnt = 1

    For R = 0 To CURVE_DATA.GetUpperBound(0)
      If CURVE_DATA(R, 3) > 0 Then
        SO_CMM(temp_cnt) = CURVE_DATA(R, 0)
        EFF(temp_cnt) = CURVE_DATA(R, 3)
        temp_cnt += 1
      End If
    Next
    For R = 0 To CURVE_DATA.GetUpperBound(0)
      If CURVE_DATA(R, 3) <= 0 Then
        ' A row with no efficiency gets one from getCurvePt for its flow and the known pairs,
        ' rounded to 2 places by MY_ROUND.
        CURVE_DATA(R, 3) = MY_ROUND(getCurvePt(CURVE_DATA(R, 0), SO_CMM, EFF), 2)
      End If

      'CMH-->CMM로 CMH일 경우 /60,CMM이면 그대로.
      If CB_CMH.Text = "CMM" Then
        Pa_CMM = CURVE_DATA(R, 0)
      Else
        Pa_CMM = CURVE_DATA(R, 0) / 60
      End If
      ' Any unit other than mmAq is scaled by 0.101972 first.
      If CB_PA.Text = "mmAq" Then
        Pa_MMAQ = CURVE_DATA(R, 1)
      Else
        Pa_MMAQ = CURVE_DATA(R, 1) * 0.101972
      End If
      ' 100 CMM at 500 mmAq and 80 efficiency gives 100 × 500 / 6120 × 100 / 80 ≈ 10.212.
      CURVE_DATA(R, 2) = MY_ROUND((Pa_CMM * Pa_MMAQ / 6120 * 100 / CURVE_DATA(R, 3)), 3)
      CurveDataGrid.Item(2, R).Value = CURVE_DATA(R, 2)
      CurveDataGrid.Item(3, R).Value = CURVE_DATA(R, 3)
    Next

  End Sub

  Private Sub CB_CMH_CheckedChanged(sender As Object, e As EventArgs) Handles CB_CMH.CheckedChanged
    ' The box text is the unit flag BT_EFF_CALCULATION compares with "CMM"; checked means CMH.
    If CB_CMH.Checked = True Then
      CB_CMH.Text = "CMH"
    Else
      CB_CMH.Text = "CMM"
    End If
  End Sub

  Private Sub CB_PA_CheckedChanged(sender As Object, e As EventArgs) Handles CB_PA.CheckedChanged
    ' The box text is the unit flag BT_EFF_CALCULATION compares with "mmAq"; checked means PA.
    If CB_PA.Checked = True Then
      CB_PA.Text = "PA"
    Else
      CB_PA.Text = "mmAq"
    End If
  End Sub

  ''' <summary>
  ''' Draws the log-log grid from CMM_START..CMM_END and MMAQ_START..MMAQ_END (lines at 1..9 of
  ''' each decade, labels at the CMM_GRID and MMAQ_GRID values) and the pressure curve of the grid
  ''' rows into pbGraph.BackgroundImage, by the scale POINT_DISP reads back. The rows become the
  ''' support points; with fewer than two rows the traced points stay.
  ''' </summary>
  Public Sub DrawGraph_ALL()
    Dim CMM_S As Double = Val(CMM_START.Text), CMM_E As Double = Val(CMM_END.Text)
    Dim MMAQ_S As Double = Val(MMAQ_START.Text), MMAQ_E As Double = Val(MMAQ_END.Text)
    ' Log10 needs bounds above 0, and E above S keeps both scales positive; a box 80 px or shorter
    ' leaves no room between the 20 px top and 40 px bottom margins.
    If NOW_DRAWING Or CMM_S <= 0 Or MMAQ_S <= 0 Or CMM_E <= CMM_S Or MMAQ_E <= MMAQ_S Or pbGraph.Height <= 80 Then Exit Sub
    NOW_DRAWING = True
    Data_Make()
    GX = 60 : EX = pbGraph.Width - 20
    GY = pbGraph.Height - 40 : EY = 20
    ' Width 660 with CMM 100 to 100000 gives (640 - 60) / 3 ≈ 193.3 pixels per decade.
    ScaleX = (EX - GX) / (Math.Log10(CMM_E) - Math.Log10(CMM_S))
    ScaleY = (GY - EY) / (Math.Log10(MMAQ_E) - Math.Log10(MMAQ_S))

    Dim BMP As New Bitmap(pbGraph.Width, pbGraph.Height)
    ' LOG_GRID draws through this shared field, so it may run only between here and the Dispose
    ' below.
    graphic = Graphics.FromImage(BMP)
    LOG_GRID(CMM_S, CMM_E, CMM_GRID, True)
    LOG_GRID(MMAQ_S, MMAQ_E, MMAQ_GRID, False)
    graphic.DrawRectangle(Pens.Black, GX, EY, EX - GX, GY - EY)

    ' Offsets from (GX, GY) as DrawCurve takes them; a row needs a flow and a pressure above 0.
    Dim PTS As New List(Of PointF), LOGICAL As New List(Of PointF)
    For R = 0 To MAX_PT - 1
      If SplineData(R).풍량 > 0 And SplineData(R).정압 > 0 Then
        PTS.Add(New PointF((Math.Log10(SplineData(R).풍량) - Math.Log10(CMM_S)) * ScaleX, (Math.Log10(SplineData(R).정압) - Math.Log10(MMAQ_S)) * ScaleY))
        LOGICAL.Add(New PointF(SplineData(R).풍량, SplineData(R).정압))
      End If
    Next
    ptPress = PTS.ToArray()
    If PTS.Count > 1 Then DrawCurve(ptPress, New Pen(Color.Blue, 2), graphic, False, GX, GY, 0, 31)
    graphic.Dispose()
    pbGraph.BackgroundImage = BMP

    If PTS.Count > 1 Then
      Dim PIXELS(PTS.Count - 1) As PointF
      For R = 0 To PTS.Count - 1
        ' PTS holds heights above GY while screen Y grows downward, so pixel Y is GY minus the
        ' height.
        PIXELS(R) = New PointF(GX + PTS(R).X, GY - PTS(R).Y)
      Next
      SUPPORT_POINTS_SET(_SupportPoints, pbGraph, PIXELS, LOGICAL.ToArray())
      ' The old index may not match the rebuilt points, so nothing stays highlighted.
      _HighlightIndex = -1
      UpdateAll(_Pointer.Location.X)
    End If
    NOW_DRAWING = False
  End Sub

  ''' <summary>
  ''' Grid lines of one log axis at 1..9 × 10^k between S and E, labelled at the LABELS values.
  ''' </summary>
  Private Sub LOG_GRID(S As Double, E As Double, LABELS() As Double, X_AXIS As Boolean)
    Dim GridPen As New Pen(Color.Black) With {.DashStyle = DashStyle.Dot}
    Dim Pfont As New Font("바탕체", 9)
    ' Each decade touching S to E gives lines at 1 to 9 times its power of ten, skipping values
    ' outside the range; S = 150 and E = 2000 draw 200 to 900, then 1000 and 2000.
    For K = Math.Floor(Math.Log10(S)) To Math.Ceiling(Math.Log10(E))
      For M = 1 To 9
        Dim V As Double = M * 10 ^ K
        If V < S Or V > E Then Continue For
        If X_AXIS Then
          Dim X As Single = GX + (Math.Log10(V) - Math.Log10(S)) * ScaleX
          graphic.DrawLine(GridPen, X, EY, X, GY)
          ' The label is centred under its line, just below the plot.
          If Array.IndexOf(LABELS, V) >= 0 Then graphic.DrawString(CStr(V), Pfont, Brushes.Black, X - graphic.MeasureString(CStr(V), Pfont).Width / 2, GY + 4)
        Else
          Dim Y As Single = GY - (Math.Log10(V) - Math.Log10(S)) * ScaleY
          graphic.DrawLine(GridPen, GX, Y, EX, Y)
          ' The label is right-aligned 2 px left of the plot and centred on its line.
          If Array.IndexOf(LABELS, V) >= 0 Then graphic.DrawString(CStr(V), Pfont, Brushes.Black, GX - graphic.MeasureString(CStr(V), Pfont).Width - 2, Y - Pfont.Height / 2)
        End If
      Next
    Next
    GridPen.Dispose()
  End Sub

  ''' <summary>
  ''' Shows LOCATION as POINT_DISP does and gives the highlighted point the flow and pressure of
  ''' its own position, by the same log scale, as LogicalPT.
  ''' </summary>
  Public Sub POINT_DISP_UPDATE(LOCATION As PointF)
    POINT_DISP(LOCATION)
    If _HighlightIndex < 0 Then Exit Sub
    With _SupportPoints(_HighlightIndex)
      ' pbGraph.Height - 40 equals GY as DrawGraph_ALL sets it, matching POINT_DISP.
      .LogicalPT = New PointF(10 ^ ((.Location.X - GX) / ScaleX + Math.Log10(Val(CMM_START.Text))),
                              10 ^ ((pbGraph.Height - 40 - .Location.Y) / ScaleY + Math.Log10(Val(MMAQ_START.Text))))
    End With
  End Sub
End Class
