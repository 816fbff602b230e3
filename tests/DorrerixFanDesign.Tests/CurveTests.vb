Imports System.Reflection

' The curve screens through their own handlers: mouse events are raised on the picture box as
' Windows raises them, so the forms' Handles and AddHandler wiring run. Message boxes are
' answered with their default button.
Public Class CurveTests

    ''' <summary>
    ''' Converts the single value TestDb.Sql returns into a Double. Every caller selects one column,
    ''' so COUNT(*) results and stored values compare as numbers against the expected doubles.
    ''' </summary>
    Private Shared Function Scalar(ByVal SQL_TEXT As String) As Double
        Return CDbl(TestDb.Sql(SQL_TEXT))
    End Function

    ''' <summary>
    ''' Reads a private instance field by reflection. A public or Shared field of that name is not
    ''' found: GetField then gives Nothing and GetValue throws, so a renamed field fails the test
    ''' here.
    ''' </summary>
    Private Shared Function Field(ByVal O As Object, ByVal NAME As String) As Object
        Return O.GetType().GetField(NAME, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(O)
    End Function

    ''' <summary>
    ''' Returns the form's own _SupportPoints list, not a copy, so reading it again after a paste,
    ''' drag or apply shows the points the form holds at that moment.
    ''' </summary>
    Private Shared Function Points(ByVal F As Form) As List(Of DrawPoint)
        Return Field(F, "_SupportPoints")
    End Function

    ' Raises the control's event the way Windows does (OnMouseDown, OnClick, ...).
    Private Shared Sub Raise(ByVal C As Control, ByVal EVT As String, ByVal E As EventArgs)
        ' Takes the protected "On" & EVT overload whose one parameter is exactly the argument's
        ' runtime type: a MouseEventArgs picks OnMouseDown(MouseEventArgs), and EventArgs.Empty
        ' picks OnClick(EventArgs). Invoking it runs the control's override and every Handles or
        ' AddHandler subscriber. A wrong event name leaves GetMethod with Nothing, and Invoke then
        ' fails.
        C.GetType().GetMethod("On" & EVT, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {E.GetType()}, Nothing).Invoke(C, New Object() {E})
    End Sub

    Private Shared Sub Mouse(ByVal C As Control, ByVal EVT As String, ByVal BUTTON As MouseButtons, ByVal P As PointF)
        ' Sends one click and no wheel delta. CInt rounds the coordinates to whole pixels, half to
        ' even, so a handler can see a position up to half a pixel off P.
        Raise(C, EVT, New MouseEventArgs(BUTTON, 1, CInt(P.X), CInt(P.Y), 0))
    End Sub

    ' Hover, press, move by (DX, DY) and release, as a drag of the point at P; WAIT lets the clock's
    ' second pass between press and move.
    Private Shared Sub Drag(ByVal C As Control, ByVal P As PointF, ByVal DX As Single, ByVal DY As Single, Optional ByVal WAIT As Boolean = False)
        Mouse(C, "MouseMove", MouseButtons.None, P)
        Mouse(C, "MouseDown", MouseButtons.Left, P)
        ' 1.1 s is just over one second, so the clock's second changes between press and move.
        ' Only the fan-curve tests pass True.
        If WAIT Then Threading.Thread.Sleep(1100)
        ' The move and the release land on the same shifted point, so the drag ends where the
        ' point was moved to.
        Mouse(C, "MouseMove", MouseButtons.Left, New PointF(P.X + DX, P.Y + DY))
        Mouse(C, "MouseUp", MouseButtons.Left, New PointF(P.X + DX, P.Y + DY))
    End Sub

    ' Copies the rows as a spreadsheet does (tab-separated lines) for the grid's 붙여넣기 item.
    Private Shared Sub Copy(ByVal ROWS As Double(,), Optional ByVal HEAD As String = "")
        ' HEAD goes in unchanged, so a header must carry its own line break, as the header test's
        ' vbCrLf does.
        Dim TEXT As String = HEAD
        For R As Integer = 0 To ROWS.GetUpperBound(0)
            For C As Integer = 0 To ROWS.GetUpperBound(1)
                ' Each value except a row's last is followed by a tab, and the last by vbCrLf, so
                ' {{20, 80, 5}} becomes 20, tab, 80, tab, 5 and a line break. The & conversion of
                ' each Double follows the current culture.
                TEXT &= ROWS(R, C) & IIf(C < ROWS.GetUpperBound(1), vbTab, vbCrLf)
            Next
        Next
        ' Clipboard.SetText rejects an empty string, so an empty HEAD with an empty array would
        ' throw here.
        Clipboard.SetText(TEXT)
    End Sub

    ''' <summary>
    ''' Linear curve screen. Four pasted rows of flow, static pressure and shaft power become
    ''' points. The second point is dragged 20 px up, and 미세조정 writes the traced values back into
    ''' the grid.
    ''' </summary>
    <Fact>
    Public Sub ExternalCurveLinear_PointDraggedAndApplied_GridTakesTracedPressure()
        TestDb.Fresh()
        Answering(Sub()
            Using F As New frm_Curve_Manager
                F.Show()
                Copy({{20, 80, 5}, {40, 85, 8}, {60, 75, 10}, {80, 50, 11}})
                F.붙여넣기ToolStripMenuItem.PerformClick()
                Assert.Equal(4, Points(F).Count)
                ' A point's logical coordinates are its row's first two columns, (40, 85) for the
                ' second row.
                Assert.Equal(New PointF(40, 85), Points(F)(1).LogicalPT)

                ' The point's pixels read back by the graph's scale, 120 px from the left and GY down.
                Dim P As DrawPoint = Points(F)(1)
                ' Both scales are read before the drag. The asserts then invert the screen
                ' mapping: flow = (x − 120) / ScaleX and pressure = (GY − y) / 정압배율.
                Dim GY As Double = Field(F, "GY"), PX_PER_MMAQ As Double = Field(F, "GVar").정압배율
                ' Moving up 20 px lowers y, so the traced pressure rises by 20 / 정압배율 mmAq. The >
                ' 87 check holds only when 20 px span more than 2 mmAq above the pasted 85.
                Drag(F.pbGraph, P.Location, 0, -20)
                F.BT_미세조정.PerformClick()

                ' The point count is still four: the drag moved a point and added none.
                Assert.Equal(4, Points(F).Count)
                ' DX is 0, so the traced flow stays at the pasted 40 to three decimals.
                Assert.Equal((P.Location.X - 120) / Field(F, "ScaleX"), CDbl(F.CurveDataGrid.Item(0, 1).Value), 3)
                Assert.Equal((GY - P.Location.Y) / PX_PER_MMAQ, CDbl(F.CurveDataGrid.Item(1, 1).Value), 3)
                Assert.True(CDbl(F.CurveDataGrid.Item(1, 1).Value) > 87)
                ' Shaft power comes from the drawn shaft curve at the same flow.
                Assert.Equal(8, CDbl(F.CurveDataGrid.Item(2, 1).Value), 1)
            End Using
            ' 35 points pasted from the highest flow down are drawn in flow order, none lost.
            Using F As New frm_Curve_Manager
                F.Show()
                ' 35 rows (0 to 34) of three columns. Flow falls from 350 at R = 0 to 10 at R = 34
                ' while pressure climbs from 50 to 84.
                Dim ROWS(34, 2) As Double
                For R As Integer = 0 To 34
                    ROWS(R, 0) = 350 - 10 * R : ROWS(R, 1) = 50 + R : ROWS(R, 2) = 5
                Next
                Copy(ROWS)
                F.붙여넣기ToolStripMenuItem.PerformClick()
                ' The sequence compare checks both count and order (10, 20, … 350), so a dropped
                ' point or one left in pasted order fails.
                Assert.Equal(Enumerable.Range(1, 35).Select(Function(R) 10.0 * R), Points(F).Select(Function(P) CDbl(P.LogicalPT.X)))
            End Using
                  End Sub)
    End Sub

    ''' <summary>
    ''' Log-scale curve screen. Three pasted rows are drawn with BT_GRAPH, and the middle point is
    ''' dragged 30 px up and traced back through the log mapping. Efficiency then completes the
    ''' shaft power in CMH and Pa.
    ''' </summary>
    <Fact>
    Public Sub ExternalCurveLog_TracedPointsAndEfficiency_GiveShaftPowerInChosenUnits()
        TestDb.Fresh()
        Answering(Sub()
            Using F As New frm_Curve_Manager_Log
                F.Show()
                ' Four columns: flow, pressure, and shaft power and efficiency both left at 0 for
                ' later computation.
                Copy({{1000, 450, 0, 0}, {2000, 500, 0, 0}, {4000, 420, 0, 0}})
                F.붙여넣기ToolStripMenuItem.PerformClick()
                F.BT_GRAPH.PerformClick()
                Assert.Equal(3, Points(F).Count)
                ' The log scale from MMAQ_START (80) read back from the point.
                Dim P As DrawPoint = Points(F)(1)
                ' ScaleY here is pixels per decade: y = GY marks 80 mmAq, and one ScaleY higher
                ' marks 800.
                Dim GY As Double = Field(F, "GY"), PX_PER_DECADE As Double = Field(F, "ScaleY")
                Drag(F.pbGraph, P.Location, 0, -30)
                F.BT_미세조정.PerformClick()

                ' RowCount − 1 is compared, so after the traced values come back the grid holds
                ' one row beyond the three points.
                Assert.Equal(3, F.CurveDataGrid.RowCount - 1)
                ' Inverts the log mapping: 10 ^ ((GY − y) / ScaleY + log10 80). Dragged up from
                ' 500, the value must pass 520.
                Assert.Equal(10 ^ ((GY - P.Location.Y) / PX_PER_DECADE + Math.Log10(80)), CDbl(F.CurveDataGrid.Item(1, 1).Value), 1)
                Assert.True(CDbl(F.CurveDataGrid.Item(1, 1).Value) > 520)

                ' 효율(축동력)계산 in CMH and Pa: the middle row's missing efficiency comes from the others.
                F.CurveDataGrid.Item(3, 0).Value = 70
                ' Efficiency is given only for rows 0 and 2 (70 and 60), which leaves row 1 for
                ' the calculation to fill.
                F.CurveDataGrid.Item(3, 2).Value = 60
                F.CB_CMH.Checked = True
                F.CB_PA.Checked = True
                F.BT_EFF_CALCULATION.PerformClick()
                Dim CMH As Double = CDbl(F.CurveDataGrid.Item(0, 0).Value), PA As Double = CDbl(F.CurveDataGrid.Item(1, 0).Value)
                ' Shaft power in kW is CMH / 60, times Pa × 0.101972, divided by 6120 and by the
                ' efficiency. For 1000 CMH, 450 Pa and 70 %: 16.667 × 45.887 / 6120 / 0.7 ≈ 0.179.
                Assert.Equal(Math.Round(CMH / 60 * PA * 0.101972 / 6120 * 100 / 70, 3), CDbl(F.CurveDataGrid.Item(2, 0).Value), 3)
                ' The filled middle efficiency lies between its neighbours' 60 and 70.
                Assert.InRange(CDbl(F.CurveDataGrid.Item(3, 1).Value), 60, 70)
            End Using
            ' 35 pasted points are all drawn and all taken back by 미세조정.
            Using F As New frm_Curve_Manager_Log
                F.Show()
                ' 35 rows of four columns: flows 1000 to 4400 in steps of 100, pressures 500 down
                ' to 364, and power and efficiency 0.
                Dim ROWS(34, 3) As Double
                For R As Integer = 0 To 34
                    ROWS(R, 0) = 1000 + 100 * R : ROWS(R, 1) = 500 - 4 * R
                Next
                Copy(ROWS)
                F.붙여넣기ToolStripMenuItem.PerformClick()
                F.BT_GRAPH.PerformClick()
                Assert.Equal(35, Points(F).Count)
                F.BT_미세조정.PerformClick()
                Assert.Equal(35, F.CurveDataGrid.RowCount - 1)
            End Using
                  End Sub)
    End Sub

    ''' <summary>
    ''' Fan type 7 with two sizes. Size 2 (1000 rpm, wing 400) gets five curve points with noise.
    ''' Size 3 (1200 rpm, wing 600) gets none, which leaves it empty for the batch test. Both start
    ''' with START_CMM and END_CMM at 0.
    ''' </summary>
    Private Shared Sub SeedFanType()
        TestDb.Sql("INSERT INTO FAN_DATA_MENU_INFO_T (DISP_SEQ, FAN_DEFINE_NO, FanName, FanDName, USE_OK) VALUES (1, 7, 'SIROCCO', 'SS', 1)")
        TestDb.Sql("INSERT INTO FAN_DATA_DEFINE_T (FAN_TYPE_NO, FAN_SIZE, FAN_ANGLE, SEARCHRPM, WING_DIA, OUT_LET_X, OUT_LET_Y, START_CMM, END_CMM) VALUES (7, 2, 0, 1000, 400, 300, 200, 0, 0)")
        TestDb.Sql("INSERT INTO FAN_DATA_DEFINE_T (FAN_TYPE_NO, FAN_SIZE, FAN_ANGLE, SEARCHRPM, WING_DIA, OUT_LET_X, OUT_LET_Y, START_CMM, END_CMM) VALUES (7, 3, 0, 1200, 600, 450, 300, 0, 0)")
        For Each R As Double() In {New Double() {100, 80, 3, 70}, New Double() {200, 85, 4.5, 72}, New Double() {300, 78, 5.8, 74},
                                   New Double() {400, 60, 6.6, 76}, New Double() {500, 35, 7, 78}}
            TestDb.Sql("INSERT INTO FAN_PER_CURVE_T (FAN_TYPE_NO, FAN_SIZE, FAN_ANGLE, CMM, MMAQ, BKW, DBA) VALUES (7, 2, 0, ?, ?, ?, ?)", R(0), R(1), R(2), R(3))
        Next
        ' Runs after the inserts so that the fan record load sees type 7.
        _FAN_INFO_REC_INIT()
    End Sub

    ''' <summary>
    ''' Fan curve screen. The third point is dragged 15 px down and applied through Label22's click.
    ''' Saving then writes the curve, its search rows and the new flow range.
    ''' </summary>
    <Fact>
    Public Sub FanCurve_EditedByMouseAppliedAndSaved_WritesCurveSearchPointsAndRange()
        TestDb.Fresh()
        SeedFanType()
        Answering(Sub()
            Using F As New frm_Fan_Curve_Manager
                F.Show()
                ' DoEvents lets the messages queued by Show run before the points are read.
                Application.DoEvents()
                Assert.Equal(5, Points(F).Count)
                Assert.Equal(New PointF(300, 78), Points(F)(2).LogicalPT)

                Dim GY As Double = Field(F, "GY"), PX_PER_MMAQ As Double = Field(F, "GVar").정압배율
                Dim P As DrawPoint = Points(F)(2)
                ' The point moves down 15 px with WAIT, so the pressure falls by 15 / 정압배율. The <
                ' 77 check measures that fall against the original 78.
                Drag(F.pbGraph, P.Location, 0, 15, True)
                Raise(F.Label22, "Click", EventArgs.Empty)
                Dim PRESS As Double = Math.Round((GY - P.Location.Y) / PX_PER_MMAQ, 3)

                Assert.True(PRESS < 77)
                Assert.Equal(PRESS, CDbl(F.CurveDataGrid.Item(1, 2).Value), 3)
                Assert.Equal(5.8, CDbl(F.CurveDataGrid.Item(2, 2).Value), 1)

                F.BT_SAVE_DATA.PerformClick()
                ' The row is found by a flow range around 300 rather than by equality, so a flow
                ' traced slightly off 300 still matches.
                Assert.Equal(PRESS, Scalar("SELECT MMAQ FROM FAN_PER_CURVE_T WHERE FAN_TYPE_NO = 7 AND FAN_SIZE = 2 AND CMM > 250 AND CMM < 350"), 3)
                ' Saving derives 21 search rows for this size from the five-point curve.
                Assert.Equal(21, Scalar("SELECT COUNT(*) FROM FAN_PER_SEARCH_T WHERE FAN_TYPE_NO = 7 AND FAN_SIZE = 2"))
                ' END_CMM, 0 before, becomes 500, the largest flow on the curve.
                Assert.Equal(500, Scalar("SELECT END_CMM FROM FAN_DATA_DEFINE_T WHERE FAN_TYPE_NO = 7 AND FAN_SIZE = 2"))
            End Using
                  End Sub)
    End Sub

    ''' <summary>
    ''' Fan curve screen. The point at flow 200 is dragged 10 px past the point at 300. Rows are
    ''' reordered by flow, so the 300 point moves up to row 1.
    ''' </summary>
    <Fact>
    Public Sub FanCurve_PointDraggedPastRightNeighbour_TakesItsPlace()
        TestDb.Fresh()
        SeedFanType()
        Answering(Sub()
            Using F As New frm_Fan_Curve_Manager
                F.Show()
                Application.DoEvents()
                Dim P1 As DrawPoint = Points(F)(1)
                ' DX is the pixel gap between the two points plus 10, so the dragged point lands
                ' just right of its neighbour.
                Drag(F.pbGraph, P1.Location, Points(F)(2).Location.X - P1.Location.X + 10, 0, True)
                Raise(F.Label22, "Click", EventArgs.Empty)
                ' The moved point now lies between 300 and 400 and the rows stay in flow order.
                Assert.Equal(300, CDbl(F.CurveDataGrid.Item(0, 1).Value), 1)
                Assert.InRange(CDbl(F.CurveDataGrid.Item(0, 2).Value), 300, 400)
            End Using
                  End Sub)
    End Sub

    ''' <summary>
    ''' The fan curve screen is opened, closed and its messages pumped. Answering's result for the
    ''' whole action must be 0.
    ''' </summary>
    <Fact>
    Public Sub FanCurve_WindowClosed_ShowsNoMessage()
        TestDb.Fresh()
        SeedFanType()
        Assert.Equal(0, Answering(Sub()
                                      Dim F As New frm_Fan_Curve_Manager
                                      F.Show()
                                      Application.DoEvents()
                                      F.Close()
                                      Application.DoEvents()
                                  End Sub))
    End Sub

    ''' <summary>
    ''' Fan curve screen. 복사하기 and 붙여넣기 round-trip the rows, the RPM graph scales them by the fan
    ''' laws, and a pasted header line is skipped.
    ''' </summary>
    <Fact>
    Public Sub FanCurve_CopyPasteAndRpmGraph_KeepRowsAndScaleByFanLaws()
        TestDb.Fresh()
        SeedFanType()
        Answering(Sub()
            Using F As New frm_Fan_Curve_Manager
                F.Show()
                Application.DoEvents()
                ' 복사하기 then 붙여넣기 gives the same rows back and redraws them.
                F.복사하기ToolStripMenuItem.PerformClick()
                ' Row 2's pressure is overwritten with 1, so the paste through ToolStripMenuItem1
                ' must bring back 78 from the copy.
                F.CurveDataGrid.Item(1, 2).Value = 1
                F.ToolStripMenuItem1.PerformClick()
                Assert.Equal(78, CDbl(F.CurveDataGrid.Item(1, 2).Value))
                Assert.Equal(5, Points(F).Count)

                F.TB_RPMTEST.Text = "2000"
                ' 2000 rpm over the size's 1000 rpm search speed is a ratio of 2: flow × 2,
                ' pressure × 4, power × 8. The first point 100 / 80 / 3 becomes 200 / 320 / 24.
                F.Button2.PerformClick()
                Assert.Equal(New PointF(200, 320), Points(F)(0).LogicalPT)
                Assert.Equal(24, Points(F)(0).SHAFT_PT.Y, 3)
                ' Noise rises by 50·log10 of the speed ratio (the pasted rows carry 0 dB).
                Assert.Equal(50 * Math.Log10(2), CType(Field(F, "SplineData"), Array).GetValue(0).소음, 3)

                ' A copy with a header line pastes each data line into its own row (BKW 1 without one).
                Copy({{100, 80}, {200, 85}, {300, 78}, {400, 60}, {500, 35}}, "NO" & vbTab & "CMM" & vbTab & "MMAQ" & vbCrLf)
                ' Five data rows of two columns follow the header. Row 4's pressure is 35, and its
                ' missing shaft power reads 1.
                F.ToolStripMenuItem1.PerformClick()
                Assert.Equal(35, CDbl(F.CurveDataGrid.Item(1, 4).Value))
                Assert.Equal(1, CDbl(F.CurveDataGrid.Item(2, 4).Value))
            End Using
                  End Sub)
    End Sub

    ''' <summary>
    ''' Batch screen. With row 1 (size 3) selected, 표준특성작성 writes size 2's curve scaled into it,
    ''' first by speed and wing diameter, then by speed alone.
    ''' </summary>
    <Fact>
    Public Sub FanCurveBatch_ContextItem_ScalesReferenceCurveIntoSelectedSize()
        TestDb.Fresh()
        SeedFanType()
        Answering(Sub()
            Using F As New frm_Fan_Curve_Manager_Batch
                F.Show()
                Application.DoEvents()
                ' The reference point 200 CMM / 85 mmAq / 4.5 kW by N·D³, N²·D², N³·D⁵ with N = 1200 / 1000
                ' and D = 600 / 400, then with RPM alone (D = 1).
                For Each D As Double In {1.5, 1}
                    ' CurrentCell, ClearSelection and Selected together leave row 1 as the only
                    ' selected row when the context item runs.
                    F.DataGridView.CurrentCell = F.DataGridView.Rows(1).Cells(0)
                    F.DataGridView.ClearSelection()
                    F.DataGridView.Rows(1).Selected = True
                    F.CB_RPM.Checked = True
                    F.CB_WING.Checked = D > 1
                    F.표준특성작성ToolStripMenuItem.PerformClick()
                    ' Worked values: with D = 1.5, flow 200 × 1.2 × 3.375 = 810, pressure 85 ×
                    ' 1.44 × 2.25 = 275.4, power 4.5 × 1.728 × 7.594 ≈ 59.05. With D = 1: 240,
                    ' 122.4 and 7.776.
                    Dim AT As String = " FROM FAN_PER_CURVE_T WHERE FAN_TYPE_NO = 7 AND FAN_SIZE = 3 AND CMM = " & 200 * 1.2 * D ^ 3
                    ' The count stays 5 on the second pass, so writing again replaces the size's
                    ' curve instead of adding to it.
                    Assert.Equal(5, Scalar("SELECT COUNT(*) FROM FAN_PER_CURVE_T WHERE FAN_TYPE_NO = 7 AND FAN_SIZE = 3"))
                    Assert.Equal(85 * 1.2 ^ 2 * D ^ 2, Scalar("SELECT MMAQ" & AT), 3)
                    Assert.Equal(4.5 * 1.2 ^ 3 * D ^ 5, Scalar("SELECT BKW" & AT), 3)
                Next
            End Using
                  End Sub)
    End Sub

    ''' <summary>
    ''' Curve comparison screen. A test record made at 1000 rpm is added at 1200 rpm, drawn, listed,
    ''' clicked for its values and exported.
    ''' </summary>
    <Fact>
    Public Sub CurveCompare_TestCurveDrawnListedAndClicked_ShowsItsValues()
        TestDb.Fresh()
        TestDb.Sql("INSERT INTO Test_Project (Project_No, Fan_00, Fan_04) VALUES ('T-001', 'SS-2', '1000')")
        For Each R As Double() In {New Double() {100, 80, 84, 3}, New Double() {200, 85, 92, 4.5}, New Double() {300, 78, 88, 5.8},
                                   New Double() {400, 60, 75, 6.6}, New Double() {500, 35, 58, 7}}
            TestDb.Sql("INSERT INTO Test_CURVE (Project_No, 풍량, 정압, 전압, 축동력) VALUES ('T-001', ?, ?, ?, ?)", R(0), R(1), R(2), R(3))
        Next
        Answering(Sub()
            Using F As New frm_CurveManager
                F.Show()
                F.TB_Project_No.Text = "T-001"
                F.BT_SEARCH.PerformClick()
                F.DataGridViewTest.CurrentCell = F.DataGridViewTest.Rows(0).Cells(0)
                ' Only the speed changes; impeller 400 to 400 and density 1.2 keep the diameter
                ' and density ratios at 1.
                F.TB_TEST_RPM_EDIT.Text = "1200"
                F.TB_TEST_IMPELLER.Text = "400"
                F.TB_TEST_IMPELLER_EDIT.Text = "400"
                F.TB_TEST_DENSITY.Text = "1.2"
                F.TB_TEST_COLOR.Text = "Red"
                F.BT_TEST_ADD.PerformClick()
                F.BT_CURVE_DISP.PerformClick()
                Assert.NotNull(F.pbGraph.BackgroundImage)

                F.LV_CURVE.Items(0).Selected = True
                Raise(F.LV_CURVE, "SelectedIndexChanged", EventArgs.Empty)
                Assert.Equal(5, F.DataCurve.Items.Count)
                ' Row 2's fourth column is 300 × 1.2 = 360.0, the flow scaled by the speed ratio.
                Assert.Equal("360.0", F.DataCurve.Items(2).SubItems(3).Text)

                ' A click near flow 360 (120 px from the left): the flow there and the curve's static
                ' pressure near 78 × 1.2² = 112.32.
                Dim X As Integer = 120 + 360 * Field(F, "ScaleX")
                ' X is the pixel of flow 360: a 120 px left margin plus flow × ScaleX.
                Mouse(F.pbGraph, "MouseClick", MouseButtons.Left, New PointF(X, 100))
                Assert.Contains("풍량  : " & Format((X - 120) / Field(F, "ScaleX"), "#,##0.##"), F.ToolTip1.GetToolTip(F.pbGraph))
                ' Static pressure scales by the speed ratio squared, 78 × 1.44 = 112.32, so the
                ' pattern accepts 112.2 to 112.4.
                Assert.Matches("1 TEST 정압:112\.[2-4]", F.ToolTip1.GetToolTip(F.pbGraph))

                ' Excel output: the sheet gets the points and the 850 × 600 print graph.
                F.BT_EXCELL.PerformClick()
                Assert.Equal(New Size(850, 600), F.pbGraph_PRINT.BackgroundImage.Size)
                Assert.Equal("커브변환데이타", COMMON_ExcelApp.ActiveSheet.Range("A1").Value)
            End Using
                  End Sub)
    End Sub

    ''' <summary>
    ''' Each curve kind passes exactly through its knots and gives no value past the last knot's
    ''' flow.
    ''' </summary>
    <Fact>
    Public Sub Curves_PassThroughTheirPointsAndGiveNoValueOutside()
        Dim PTS As PointF() = {New PointF(100, 50), New PointF(200, 70), New PointF(300, 72), New PointF(400, 60)}
        Dim LINE As New Polygon, CUBIC As New CubicSpline, BEZIER As New Mod_Spline
        For Each C As Polygon In {LINE, CUBIC, BEZIER}
            C.UpdatePath(PTS)
            Assert.Equal(70, C.GetPointOnCurve(200).Value.Y, 3)
            Assert.False(C.GetPointOnCurve(401).HasValue)
        Next
        ' The straight line at 250 is the midpoint of 70 and 72.
        Assert.Equal(71, LINE.GetPointOnCurve(250).Value.Y, 3)
        ' The cubic spline is the program's natural spline.
        Assert.Equal(getCurvePt(250, {0, 100, 200, 300, 400}, {0, 50, 70, 72, 60}), CUBIC.GetPointOnCurve(250).Value.Y, 1)
        ' The Bézier bulges to between 72 and 74 between the knots 70 and 72, above both.
        Assert.InRange(BEZIER.GetPointOnCurve(250).Value.Y, 72.0F, 74.0F)
        ' Three segments for four points: 3 × 3 + 1 = 10 path points.
        Assert.Equal(10, BEZIER.DrawPath.PointCount)
        ' The module reading works on a point with no control: the Y, or -1 off the curve.
        Assert.Equal(70, Graph_Calulation.GetPointOnCurve(BEZIER, 200), 3)
        ' X 50 lies before the first knot at 100, so the module's reading returns −1.
        Assert.Equal(-1, Graph_Calulation.GetPointOnCurve(BEZIER, 50))
    End Sub

    Private Class Tracked
        Implements IDisposable
        Public Disposed As Boolean
        Public Sub Dispose() Implements IDisposable.Dispose
            Disposed = True
        End Sub
    End Class

    <Fact>
    Public Sub Disposer_ChainedCall_DisposesBothGroups()
        Dim A As New Tracked, B As New Tracked
        Dim LIST As New List(Of Tracked) From {New Tracked, New Tracked}
        ' DisposeAll returns an object whose own DisposeAll takes the list, so both groups are
        ' disposed in one chained statement.
        Disposer.DisposeAll(A, B).DisposeAll(LIST)
        Assert.True(A.Disposed And B.Disposed And LIST(0).Disposed And LIST(1).Disposed)
    End Sub
End Class
