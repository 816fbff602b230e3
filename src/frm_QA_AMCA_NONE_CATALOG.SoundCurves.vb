' Handles the fan-data inputs of this catalog form and builds its equal-sound (dBA) curves. The
' text-change handlers keep derived boxes in step: choosing a wheel diameter fills in the outlet
' size and tip speed, and those writes fire the area and class handlers in turn.
' BT_SOUND_CAL_Click scales the base curve in SplineData by the fan affinity laws over the speed
' range in MIN_MAX_AMCA_REC.LIST_RPM. It then picks evenly spaced dBA levels and collects every
' point where a level is crossed into the shared DB_CURVE array. SOUND_BATCH_CALCULATION repeats
' that calculation for grid rows and saves each result, and FEG_SELECT derives a peak total
' efficiency from CurveDataGrid for FEG_CALCULATION.
Partial Public Class frm_QA_AMCA_NONE_CATALOG
    Inherits System.Windows.Forms.Form

    Enum _COLOR_NO
        정압 = 0
        축동력 = 1
        소음 = 2
        풍량구간 = 3
        효율 = 4
    End Enum

    Private Sub TB_TIP_SPEED_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_TIP_SPEED.TextChanged, _
        TB_CLASS2_CONST.TextChanged, TB_CLASS1_CONST.TextChanged
        ' The check for a tip speed above zero keeps both divisions from running on a zero or
        ' unparsable speed; if it fails, the class boxes keep their old values. For example, a
        ' constant of 3000 and a tip speed of 25 give a class value of 120.
        If Val(TB_TIP_SPEED.Text) > 0 Then
            TB_CLASS1.Text = Format(Val(TB_CLASS1_CONST.Text) / Val(TB_TIP_SPEED.Text), "0")
            TB_CLASS2.Text = Format(Val(TB_CLASS2_CONST.Text) / Val(TB_TIP_SPEED.Text), "0")
        End If
    End Sub

    Private Sub TB_DIM_OUT_X_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_DIM_OUT_X.TextChanged, TB_DIM_OUT_Y.TextChanged
        Dim OUT_AREA As Double
        ' A Y of zero or less means a round outlet, so X is taken as the diameter. With X = 500
        ' and Y = 0 the area is π·(0.25)² and shows as 0.1963495. Otherwise it is the rectangle
        ' X/1000 · Y/1000.
        If Val(TB_DIM_OUT_Y.Text) <= 0 Then
            OUT_AREA = Math.PI * (Val(TB_DIM_OUT_X.Text) / 2 / 1000) ^ 2
        Else
            OUT_AREA = Val(TB_DIM_OUT_X.Text) / 1000 * (Val(TB_DIM_OUT_Y.Text) / 1000)
        End If
        TB_DIM_OUT_AREA.Text = Format(OUT_AREA, "0.0######")
    End Sub

    Private Sub pbGraph_VIEW_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbGraph_VIEW.SizeChanged
        ' The graph is redrawn only while auto-graph is checked and FORM_LOADING is true, so
        ' resizes with either flag off leave the picture as it was.
        If CB_AUTO_GRAPH.Checked And FORM_LOADING Then
            DrawGraph_GRAPH()
        End If
    End Sub

    Private Sub TB_WHEEL_DIA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_WHEEL_DIA.SelectedIndexChanged
        Dim I As Integer = 0
        ' Looks for a record whose FAN_TYPE_NO matches FAN_DEFINE_NO and whose WING_DIA and
        ' FAN_ANGLE match the boxes. A non-matching type at the last index leaves the sub at once.
        ' A matching type with no size match runs the loop past its end, and the bound check below
        ' catches that.
        If FAN_DEFINE_REC_ Is Nothing Then Exit Sub
        For I = 0 To FAN_DEFINE_REC_.GetUpperBound(0)
            If FAN_DEFINE_REC_(I).FAN_TYPE_NO = FAN_DEFINE_NO Then
                If Val(TB_WHEEL_DIA.Text) = FAN_DEFINE_REC_(I).WING_DIA And FAN_DEFINE_REC_(I).FAN_ANGLE = Val(TB_FAN_ANGLE.Text) Then
                    Exit For
                End If
            ElseIf I = FAN_DEFINE_REC_.GetUpperBound(0) Then
                Exit Sub
            End If
        Next
        If I > FAN_DEFINE_REC_.GetUpperBound(0) Then Exit Sub
        ' Writing the outlet and tip-speed boxes fires their TextChanged handlers, so the outlet
        ' area and the class values recompute from this record.
        TB_FANMODEL.Text = FAN_DEFINE_REC_(I).MODEL_NAME
        TB_DIM_OUT_X.Text = FAN_DEFINE_REC_(I).OUT_LET_X
        TB_DIM_OUT_Y.Text = FAN_DEFINE_REC_(I).OUT_LET_Y
        ' Tip speed per rpm is the wheel diameter times π over 60000. A diameter of 600 gives
        ' 0.0314159.
        TB_TIP_SPEED.Text = Format((Val(TB_WHEEL_DIA.Text) * Math.PI / 60000), "0.0######")

    End Sub

    Private Sub CB_AUTO_GRAPH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_AUTO_GRAPH.CheckedChanged
        If CB_AUTO_GRAPH.Checked Then
            If CB_AUTO_GRAPH.Checked And FORM_LOADING Then
                DrawGraph_GRAPH()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Builds (CMM, total efficiency) points from every grid row, fits them with a spline and
    ''' samples that spline for its peak, which FEG_CALCULATION turns into the FEG text. An empty
    ''' grid leaves TB_FEG unchanged.
    ''' </summary>
    Public Sub FEG_SELECT()
        Dim CMM, MMAQ, BKW, EFF_T As Double
        If CurveDataGrid.RowCount <= 0 Then Exit Sub
        Dim EFF_DATA(CurveDataGrid.RowCount - 1) As PointF
        For I = 0 To CurveDataGrid.RowCount - 1
            Grid_Data(CMM, CurveDataGrid, "CMM", I)
            Grid_Data(MMAQ, CurveDataGrid, "MMAQ", I)
            Grid_Data(BKW, CurveDataGrid, "BKW", I)
            ' Adds the dynamic pressure at the outlet size to the grid's pressure, so efficiency
            ' uses total pressure. The 6120 factor converts CMM·mmAq to kW: 100 CMM at 60 with 2
            ' BKW gives 6000/6120/2·100 ≈ 49.0 %.
            MMAQ += CalcDynamicPress(CMM, Val(TB_DIM_OUT_X.Text), Val(TB_DIM_OUT_Y.Text))
            EFF_T = (CMM * MMAQ) / 6120 / BKW * 100
            EFF_DATA(I) = New PointF(CMM, EFF_T)
        Next
        Dim CurvePen2 As New Pen(Color.White)
        ' _BezierSpline is replaced on each call. It reaches 커브생성 inside the list, and is then
        ' sampled back as item 0 of that list.
        _BezierSpline = New Mod_Spline
        _BezierSpline.Control.Pen(CurvePen2)
        Dim 기존효율Polygon As New List(Of Polygon)
        기존효율Polygon.Add(_BezierSpline)
        Dim Curve_PT As List(Of DrawPoint)
        Curve_PT = New List(Of DrawPoint)
        커브생성(EFF_DATA, Curve_PT, 1, Color.Red, 기존효율Polygon, False, False)
        Dim MAX_EFF As Double = 0
        ' Steps through whole CMM values between the first and last points, whichever is smaller
        ' first, so the peak is found only to within one CMM step.
        For I As Double = Math.Min(EFF_DATA(0).X, EFF_DATA(EFF_DATA.GetUpperBound(0)).X) To Math.Max(EFF_DATA(0).X, EFF_DATA(EFF_DATA.GetUpperBound(0)).X)
            Dim deYPt As Double = GetPointOnCurve(기존효율Polygon.Item(0), I)
            If MAX_EFF < deYPt Then
                MAX_EFF = deYPt
            End If
        Next
        TB_FEG.Text = FEG_CALCULATION(Val(TB_WHEEL_DIA.Text), MAX_EFF)
    End Sub
    Private Sub BT_SOUND_CAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_SOUND_CAL.Click
        ' Any runtime error jumps to ERR_PART, which re-enables the form and shows the error. The
        ' negative-dBA jump below also lands there, but it raises no error, so it ends the run
        ' without a message box.
        On Error GoTo ERR_PART
        If INPUT_CHEK("DrawGraph_GRAPH") = False Then Exit Sub
        If MIN_MAX_CALCULATION(False, False) = False Then Exit Sub
        ' The form stays disabled from here until ERR_PART; the two early exits above return
        ' before it is disabled.
        Me.Enabled = False
        Dim LBL_MESSAGE_COLOR As Color = LBL_MESSAGE.BackColor
        LBL_MESSAGE.BackColor = Color.Yellow
        SAVE_DATA()
        Dim SE_CMM As Double
        Dim sepr_TT As Double
        Dim T_STATIC As Double
        Dim SWPOWER As Double
        Dim dbA As Double
        Dim dbACC As Double
        Dim dbA_ADD = Val(TB_DBA_ADD.Text)
        Dim CMM_T() As Double
        Dim MMAQ_T() As Double
        Dim BKW_T() As Double
        Dim DBA_T() As Double
        Dim RPM_DATA(2) As Integer
        ' Only the first and last entries of the split speed list are used: they are the low and
        ' high ends of the sweep.
        MIN_MAX_AMCA_REC.LIST_RPM = STRING_SPLIT(TB_G_LIST_RPM.Text, True)
        RPM_DATA(0) = MIN_MAX_AMCA_REC.LIST_RPM(0)
        ' RPM_DATA holds the first speed, the last speed plus one, and their difference. For a
        ' list of 1000 to 1500 that is 1000, 1501 and 501.
        RPM_DATA(1) = MIN_MAX_AMCA_REC.LIST_RPM(MIN_MAX_AMCA_REC.LIST_RPM.GetUpperBound(0)) + 1
        RPM_DATA(2) = RPM_DATA(1) - RPM_DATA(0)
        Dim CMM_LIST(1) As Double
        Dim DBA_LIST(1) As Double
        ' Sentinels for the running minimum and maximum dBA found over both end speeds.
        DBA_LIST(0) = 9999
        DBA_LIST(1) = 0
        Dim SEARCHRPM As Double
        ' These arrays fill from index 1 up, one slot per spline point; index 0 is never written
        ' here.
        ReDim CMM_T(SplineData.GetUpperBound(0) + 1)
        ReDim MMAQ_T(SplineData.GetUpperBound(0) + 1)
        ReDim BKW_T(SplineData.GetUpperBound(0) + 1)
        ReDim DBA_T(SplineData.GetUpperBound(0) + 1)
        ' First pass: scales every spline point to the lowest and highest speeds to find the dBA
        ' range the curves must cover. Flow scales with the speed ratio, pressure with its square
        ' and power with its cube. Sound rises by 50·log10 of the ratio.
        For RPM_LI = 0 To 1
            If RPM_LI = 0 Then
                SEARCHRPM = MIN_MAX_AMCA_REC.LIST_RPM(0)
            Else
                SEARCHRPM = MIN_MAX_AMCA_REC.LIST_RPM(MIN_MAX_AMCA_REC.LIST_RPM.GetUpperBound(0))
            End If
            For I = 0 To SplineData.GetUpperBound(0)
                SE_CMM = SplineData(I).풍량 * (SEARCHRPM / FAN_DEFINE_REC.SEARCHRPM)
                sepr_TT = SplineData(I).정압 * ((SEARCHRPM / FAN_DEFINE_REC.SEARCHRPM) ^ 2)
                Dim 동압 As Double = CalcDynamicPress(SE_CMM, FAN_DEFINE_REC.OUT_LET_X, FAN_DEFINE_REC.OUT_LET_Y)
                T_STATIC = sepr_TT + 동압
                SWPOWER = SplineData(I).축동력 * ((SEARCHRPM / FAN_DEFINE_REC.SEARCHRPM) ^ 3)
                dbA = SplineData(I).소음
                dbACC = 50 * Math.Log((SEARCHRPM / FAN_DEFINE_REC.SEARCHRPM)) / Math.Log(10)
                dbA = dbA + dbACC
                CMM_T(I + 1) = SE_CMM
                DBA_T(I + 1) = dbA
                If dbA < 0 Then GoTo ERR_PART
            Next
            CMM_LIST(0) = SplineData(0).풍량 * (SEARCHRPM / FAN_DEFINE_REC.SEARCHRPM)
            CMM_LIST(1) = SplineData(SplineData.GetUpperBound(0)).풍량 * (SEARCHRPM / FAN_DEFINE_REC.SEARCHRPM)

            Dim DBA_CMM As Double
            ' Samples the scaled sound curve at each whole CMM. The lowest speed rounds levels up
            ' and the highest rounds them down, so the range stays within what both curves reach;
            ' the user offset dbA_ADD is added before comparing.
            For SE_CMM = MY_ROUND_UP(CMM_LIST(0), 0) To MY_ROUND_DOWN(CMM_LIST(1), 0)
                DBA_CMM = getCurvePt(SE_CMM, CMM_T, DBA_T)
                If RPM_LI = 0 Then
                    dbACC = MY_ROUND_UP(DBA_CMM, 0)
                Else
                    dbACC = MY_ROUND_DOWN(DBA_CMM, 0)
                End If
                dbACC = dbACC + dbA_ADD
                If DBA_LIST(0) > dbACC Then DBA_LIST(0) = dbACC
                If DBA_LIST(1) < dbACC Then DBA_LIST(1) = dbACC
            Next
        Next
        Dim DBA_GUNGAN As Double = 2

        ' The level step is a tenth of the range, and any step below 1 falls back to 2 so the
        ' divisions below never divide by zero. For 60 to 90 the step is 3, the ends stay 60 and
        ' 90, and DBA_CNT is 10, giving 11 levels.
        DBA_GUNGAN = MY_ROUND_DOWN((DBA_LIST(1) - DBA_LIST(0)) / 10, 0)
        If DBA_GUNGAN < 1 Then DBA_GUNGAN = 2
        DBA_LIST(0) = MY_ROUND_UP((DBA_LIST(0)) / DBA_GUNGAN, 0) * DBA_GUNGAN
        DBA_LIST(1) = MY_ROUND_DOWN((DBA_LIST(1)) / DBA_GUNGAN, 0) * DBA_GUNGAN
        Dim DBA_CNT As Integer = (DBA_LIST(1) - DBA_LIST(0)) / DBA_GUNGAN

        ReDim DB_CURVE(DBA_CNT)
        For I = 0 To DBA_CNT
            ' Levels are stored without dbA_ADD so they compare directly with the unadjusted dBA
            ' values computed below; the offset is added back once all points are collected.
            DB_CURVE(I).DBA = DBA_LIST(0) + I * DBA_GUNGAN - dbA_ADD
        Next
        Dim CMM_GUGAN(1) As Double
        '====================================================================
        '   해당DBA 데이터 선정
        '====================================================================
        ReDim CMM_T(RPM_DATA(2) + 1)
        ReDim MMAQ_T(RPM_DATA(2) + 1)
        ReDim BKW_T(RPM_DATA(2) + 1)
        ReDim DBA_T(RPM_DATA(2) + 1)
        ' Speed sweep: for each spline point, the point is scaled to every whole speed from the
        ' lowest to one past the highest. The resulting values are then searched for where each
        ' dBA level falls between two neighbouring speeds.
        For RPM_LI = 0 To SplineData.GetUpperBound(0)
            LBL_MESSAGE.Text = "1. DATA 기초작업중 " & RPM_LI & "/" & SplineData.GetUpperBound(0)
            ' DoEvents lets the progress label repaint while the form is disabled.
            Application.DoEvents()
            For RPM_A = 0 To RPM_DATA(2)
                SEARCHRPM = RPM_A + RPM_DATA(0)
                SE_CMM = SplineData(RPM_LI).풍량 * (SEARCHRPM / FAN_DEFINE_REC.SEARCHRPM)
                sepr_TT = SplineData(RPM_LI).정압 * ((SEARCHRPM / FAN_DEFINE_REC.SEARCHRPM) ^ 2)
                Dim DynamicPress As Double = CalcDynamicPress(SE_CMM, FAN_DEFINE_REC.OUT_LET_X, FAN_DEFINE_REC.OUT_LET_Y)
                T_STATIC = sepr_TT + DynamicPress
                SWPOWER = SplineData(RPM_LI).축동력 * ((SEARCHRPM / FAN_DEFINE_REC.SEARCHRPM) ^ 3)
                dbA = SplineData(RPM_LI).소음
                dbACC = 50 * Math.Log((SEARCHRPM / FAN_DEFINE_REC.SEARCHRPM)) / Math.Log(10)
                dbA = dbA + dbACC
                CMM_T(RPM_A + 1) = SE_CMM
                DBA_T(RPM_A + 1) = dbA
                MMAQ_T(RPM_A + 1) = T_STATIC
                ' BKW_T receives the scaled pressure sepr_TT here; the same holds in the second
                ' pass.
                BKW_T(RPM_A + 1) = sepr_TT
            Next
            ' Stops one short so that index RPM_A + 2, the next speed, is always inside the filled
            ' range.
            For RPM_A = 0 To RPM_DATA(2) - 1
                SEARCHRPM = RPM_A + RPM_DATA(0)
                For DB_LI = 0 To DB_CURVE.GetUpperBound(0)
                    If DB_CURVE(DB_LI).DBA = DBA_T(RPM_A + 1) Then
                        ADD_DB_CURVE_PT(DB_CURVE(DB_LI), SEARCHRPM, CMM_T(RPM_A + 1), MMAQ_T(RPM_A + 1), BKW_T(RPM_A + 1), DBA_T(RPM_A + 1), RPM_LI, False, -1)
                    ElseIf ((DB_CURVE(DB_LI).DBA - DBA_T(RPM_A + 1)) * (DB_CURVE(DB_LI).DBA - DBA_T(RPM_A + 2))) < 0 Then
                        ' GET_GUGAN_CMM returns the interpolated CMM inside this pair; a negative
                        ' result skips the level for this pair. The other values at that CMM are
                        ' read back through getCurvePt.
                        SE_CMM = GET_GUGAN_CMM(CMM_T, DBA_T, CMM_T(RPM_A + 1), CMM_T(RPM_A + 2), DB_CURVE(DB_LI).DBA, DBA_T(RPM_A + 1), DBA_T(RPM_A + 2))
                        If SE_CMM < 0 Then Continue For
                        dbACC = getCurvePt(SE_CMM, CMM_T, MMAQ_T)
                        sepr_TT = getCurvePt(SE_CMM, CMM_T, BKW_T)
                        dbA = getCurvePt(SE_CMM, CMM_T, DBA_T)
                        ADD_DB_CURVE_PT(DB_CURVE(DB_LI), SEARCHRPM, SE_CMM, dbACC, sepr_TT, dbA, RPM_LI, False, -1)
                    End If
                Next
            Next
        Next


        ' Second pass runs along the lowest and highest speed curves themselves. A level equal to
        ' a point's value passes at the start of a pair, and at its end only for the last pair.
        ReDim CMM_T(SplineData.GetUpperBound(0) + 1)
        ReDim MMAQ_T(SplineData.GetUpperBound(0) + 1)
        ReDim BKW_T(SplineData.GetUpperBound(0) + 1)
        ReDim DBA_T(SplineData.GetUpperBound(0) + 1)
        Dim NO_FLAG As String
        NO_FLAG = ""
        For RPM_LI = 0 To 1
            If RPM_LI = 0 Then
                SEARCHRPM = MIN_MAX_AMCA_REC.LIST_RPM(0)
            Else
                SEARCHRPM = MIN_MAX_AMCA_REC.LIST_RPM(MIN_MAX_AMCA_REC.LIST_RPM.GetUpperBound(0))
            End If
            LBL_MESSAGE.Text = "2. DATA 작업중 RPM " & SEARCHRPM

            CMM_LIST(0) = SplineData(0).풍량 * (SEARCHRPM / FAN_DEFINE_REC.SEARCHRPM)
            CMM_LIST(1) = SplineData(SplineData.GetUpperBound(0)).풍량 * (SEARCHRPM / FAN_DEFINE_REC.SEARCHRPM)
            For I = 0 To SplineData.GetUpperBound(0)
                SE_CMM = SplineData(I).풍량 * (SEARCHRPM / FAN_DEFINE_REC.SEARCHRPM)
                sepr_TT = SplineData(I).정압 * ((SEARCHRPM / FAN_DEFINE_REC.SEARCHRPM) ^ 2)
                Dim 동압 As Double = CalcDynamicPress(SE_CMM, FAN_DEFINE_REC.OUT_LET_X, FAN_DEFINE_REC.OUT_LET_Y)
                T_STATIC = sepr_TT + 동압
                SWPOWER = SplineData(I).축동력 * ((SEARCHRPM / FAN_DEFINE_REC.SEARCHRPM) ^ 3)
                dbA = SplineData(I).소음
                dbACC = 50 * Math.Log((SEARCHRPM / FAN_DEFINE_REC.SEARCHRPM)) / Math.Log(10)
                dbA = dbA + dbACC
                CMM_T(I + 1) = SE_CMM
                DBA_T(I + 1) = dbA
                MMAQ_T(I + 1) = T_STATIC
                BKW_T(I + 1) = sepr_TT
            Next
            For I = 0 To SplineData.GetUpperBound(0) - 1
                For DB_LI = 0 To DB_CURVE.GetUpperBound(0)
                    ' When the result is added, the nearest existing point and its neighbours'
                    ' speeds decide the flag and index passed to ADD_DB_CURVE_PT.
                    If DB_CURVE(DB_LI).DBA = DBA_T(I + 1) Or ((DB_CURVE(DB_LI).DBA - DBA_T(I + 1)) * (DB_CURVE(DB_LI).DBA - DBA_T(I + 2))) < 0 Or (I = SplineData.GetUpperBound(0) - 1 And DB_CURVE(DB_LI).DBA = DBA_T(I + 2)) Then
                        SE_CMM = GET_GUGAN_CMM(CMM_T, DBA_T, CMM_T(I + 1), CMM_T(I + 2), DB_CURVE(DB_LI).DBA, DBA_T(I + 1), DBA_T(I + 2))
                        If SE_CMM < 0 Then Continue For
                        dbACC = getCurvePt(SE_CMM, CMM_T, MMAQ_T)
                        sepr_TT = getCurvePt(SE_CMM, CMM_T, BKW_T)
                        dbA = getCurvePt(SE_CMM, CMM_T, DBA_T)
                        ' TMP_CMM(0,0) holds the current squared distance, TMP_CMM(1,0) the best
                        ' one so far, and TMP_CMM(1,1) the index of the nearest existing point.
                        Dim TMP_CMM(1, 1) As Double
                        TMP_CMM(0, 0) = 99999
                        TMP_CMM(1, 0) = 99999
                        If DB_CURVE(DB_LI).DB_DATA Is Nothing Then
                            ADD_DB_CURVE_PT(DB_CURVE(DB_LI), SEARCHRPM, SE_CMM, dbACC, sepr_TT, dbA, I, False, -1)
                        ElseIf DB_CURVE(DB_LI).DB_DATA.GetUpperBound(0) = 0 Then
                            ' With one stored point, a new point at lower CMM is passed with index
                            ' 0; otherwise it goes through without a position.
                            If DB_CURVE(DB_LI).DB_DATA(0).CMM > SE_CMM Then
                                ADD_DB_CURVE_PT(DB_CURVE(DB_LI), SEARCHRPM, SE_CMM, dbACC, sepr_TT, dbA, I, True, 0)
                            Else
                                ADD_DB_CURVE_PT(DB_CURVE(DB_LI), SEARCHRPM, SE_CMM, dbACC, sepr_TT, dbA, I, False, -1)
                            End If
                        ElseIf DB_CURVE(DB_LI).DB_DATA.GetUpperBound(0) = 1 Then
                            ' With two stored points in rising CMM, a point below both gets index
                            ' 0, a point between them gets index 1, and any other case goes
                            ' through without a position.
                            If SE_CMM < DB_CURVE(DB_LI).DB_DATA(0).CMM And DB_CURVE(DB_LI).DB_DATA(0).CMM < DB_CURVE(DB_LI).DB_DATA(1).CMM Then
                                ADD_DB_CURVE_PT(DB_CURVE(DB_LI), SEARCHRPM, SE_CMM, dbACC, sepr_TT, dbA, I, True, 0)
                            ElseIf DB_CURVE(DB_LI).DB_DATA(0).CMM < SE_CMM And SE_CMM < DB_CURVE(DB_LI).DB_DATA(1).CMM Then
                                ADD_DB_CURVE_PT(DB_CURVE(DB_LI), SEARCHRPM, SE_CMM, dbACC, sepr_TT, dbA, I, True, 1)
                            Else
                                ADD_DB_CURVE_PT(DB_CURVE(DB_LI), SEARCHRPM, SE_CMM, dbACC, sepr_TT, dbA, I, False, -1)
                            End If
                        Else
                            TMP_CMM(1, 0) = 99999999
                            For dbTT = 0 To DB_CURVE(DB_LI).DB_DATA.GetUpperBound(0)
                                ' Distance is measured in the (CMM, total pressure) plane, with
                                ' both axes unscaled.
                                TMP_CMM(0, 0) = (DB_CURVE(DB_LI).DB_DATA(dbTT).CMM - SE_CMM) ^ 2 + (DB_CURVE(DB_LI).DB_DATA(dbTT).MMAQ_T - dbACC) ^ 2
                                If TMP_CMM(1, 0) > TMP_CMM(0, 0) Then
                                    TMP_CMM(1, 0) = TMP_CMM(0, 0)
                                    TMP_CMM(1, 1) = dbTT
                                End If
                            Next
                            If TMP_CMM(1, 0) <> 99999999 Then
                                ' At the lowest speed, the index comes from whether the nearest
                                ' point is an end of the list and from how speeds run on either
                                ' side of it.
                                If SEARCHRPM = MIN_MAX_AMCA_REC.LIST_RPM(0) Then
                                    If TMP_CMM(1, 1) = 0 Then
                                        ADD_DB_CURVE_PT(DB_CURVE(DB_LI), SEARCHRPM, SE_CMM, dbACC, sepr_TT, dbA, I, True, 0)
                                    ElseIf TMP_CMM(1, 1) = DB_CURVE(DB_LI).DB_DATA.GetUpperBound(0) Then
                                        ADD_DB_CURVE_PT(DB_CURVE(DB_LI), SEARCHRPM, SE_CMM, dbACC, sepr_TT, dbA, I, True, TMP_CMM(1, 1) + 1)
                                    ElseIf (DB_CURVE(DB_LI).DB_DATA(TMP_CMM(1, 1) - 1).RPM > DB_CURVE(DB_LI).DB_DATA(TMP_CMM(1, 1)).RPM _
                                        And DB_CURVE(DB_LI).DB_DATA(TMP_CMM(1, 1)).RPM > SEARCHRPM) Then
                                        ADD_DB_CURVE_PT(DB_CURVE(DB_LI), SEARCHRPM, SE_CMM, dbACC, sepr_TT, dbA, I, True, TMP_CMM(1, 1) + 1)
                                    ElseIf (SEARCHRPM < DB_CURVE(DB_LI).DB_DATA(TMP_CMM(1, 1)).RPM) And DB_CURVE(DB_LI).DB_DATA(TMP_CMM(1, 1)).RPM < DB_CURVE(DB_LI).DB_DATA(TMP_CMM(1, 1) + 1).RPM Then
                                        ADD_DB_CURVE_PT(DB_CURVE(DB_LI), SEARCHRPM, SE_CMM, dbACC, sepr_TT, dbA, I, True, TMP_CMM(1, 1))
                                    End If

                                Else
                                    ' At the highest speed, a nearest first point gives index 1 or
                                    ' 0 by CMM, a nearest last point is followed, and otherwise
                                    ' the neighbouring speeds choose the index. If none of the
                                    ' tests match, the point is not added.
                                    If TMP_CMM(1, 1) = 0 Then
                                        If DB_CURVE(DB_LI).DB_DATA(0).CMM < SE_CMM Then
                                            ADD_DB_CURVE_PT(DB_CURVE(DB_LI), SEARCHRPM, SE_CMM, dbACC, sepr_TT, dbA, I, True, 1)
                                        Else
                                            ADD_DB_CURVE_PT(DB_CURVE(DB_LI), SEARCHRPM, SE_CMM, dbACC, sepr_TT, dbA, I, True, 0)
                                        End If
                                    ElseIf TMP_CMM(1, 1) = DB_CURVE(DB_LI).DB_DATA.GetUpperBound(0) Then
                                        ADD_DB_CURVE_PT(DB_CURVE(DB_LI), SEARCHRPM, SE_CMM, dbACC, sepr_TT, dbA, I, True, TMP_CMM(1, 1) + 1)
                                    ElseIf DB_CURVE(DB_LI).DB_DATA(TMP_CMM(1, 1) - 1).RPM = SEARCHRPM Then
                                        ADD_DB_CURVE_PT(DB_CURVE(DB_LI), SEARCHRPM, SE_CMM, dbACC, sepr_TT, dbA, I, True, TMP_CMM(1, 1))
                                    ElseIf (DB_CURVE(DB_LI).DB_DATA(TMP_CMM(1, 1) - 1).RPM < DB_CURVE(DB_LI).DB_DATA(TMP_CMM(1, 1)).RPM And DB_CURVE(DB_LI).DB_DATA(TMP_CMM(1, 1)).RPM < SEARCHRPM) Then
                                        ADD_DB_CURVE_PT(DB_CURVE(DB_LI), SEARCHRPM, SE_CMM, dbACC, sepr_TT, dbA, I, True, TMP_CMM(1, 1) + 1)
                                    ElseIf SEARCHRPM > DB_CURVE(DB_LI).DB_DATA(TMP_CMM(1, 1)).RPM And DB_CURVE(DB_LI).DB_DATA(TMP_CMM(1, 1)).RPM > DB_CURVE(DB_LI).DB_DATA(TMP_CMM(1, 1) + 1).RPM Then
                                        ADD_DB_CURVE_PT(DB_CURVE(DB_LI), SEARCHRPM, SE_CMM, dbACC, sepr_TT, dbA, I, True, TMP_CMM(1, 1))
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
            Next
        Next

        ' Restores the user offset removed earlier, so the stored levels match the range computed
        ' in the first pass.
        For DB_LI = 0 To DB_CURVE.GetUpperBound(0)
            DB_CURVE(DB_LI).DBA = DB_CURVE(DB_LI).DBA + dbA_ADD
        Next
        LBL_MESSAGE.Text = "소음계산중  RPM = " & SEARCHRPM - 1 & " END"
        Application.DoEvents()
        LBL_MESSAGE.BackColor = LBL_MESSAGE_COLOR
        ' The graph is redrawn only with auto-graph checked; the curves are in DB_CURVE either
        ' way.
        If CB_AUTO_GRAPH.Checked Then
            DrawGraph_GRAPH()
        End If
        USER_LOGIN_HST("비암카타입 카다로그생성", "소음커브생성")
        Application.DoEvents()
ERR_PART:
        Me.Enabled = True
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "BT_SOUND_CAL_Click  Error")
    End Sub

    Private Sub BT_SOUND_CAL_SAVE_SELECT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_SOUND_CAL_SAVE_SELECT.Click

        SOUND_BATCH_CALCULATION()
    End Sub
    Private Sub BT_SOUND_CAL_SAVE_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_SOUND_CAL_SAVE_ALL.Click
        SOUND_BATCH_CALCULATION(True)
    End Sub
    ''' <summary>
    ''' For each selected row, or every row when ALL_ROWS is True: clears DB_CURVE, loads the row
    ''' into the form, runs the sound calculation through its click handler, then calls
    ''' DBA_SAVE_TABLE.
    ''' </summary>
    Sub SOUND_BATCH_CALCULATION(Optional ByVal ALL_ROWS As Boolean = False)
        For I = 0 To CATGRID_T.RowCount - 1
            If CATGRID_T.Rows(I).Selected = True Or ALL_ROWS = True Then
                ' Clearing first means a row whose calculation stops early leaves DB_CURVE as
                ' Nothing rather than holding the previous row's curves.
                DB_CURVE = Nothing
                CATALOG_DISP(I, False)
                LBL_MESSAGE.Text = TB_CAT_NO.Text & " 소음계산중"
                If CB_AUTO_GRAPH.Checked Then
                    DrawGraph_GRAPH()
                End If
                ' Runs the same path as the button, including its own error handling and form
                ' disabling; the handler ignores its sender and event arguments.
                BT_SOUND_CAL_Click(Nothing, Nothing)
                DBA_SAVE_TABLE()
                Application.DoEvents()
            End If
        Next
    End Sub


End Class
