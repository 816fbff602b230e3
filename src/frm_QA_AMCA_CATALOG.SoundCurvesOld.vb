' Builds the constant-sound (dB) curves for the catalog chart. It runs only after INPUT_CHEK and
' MIN_MAX_CALCULATION both return True. It scans the performance model at the lowest and highest
' listed RPM to find the dB range, turns that range into evenly spaced levels in the form-level
' DB_CURVE, and then collects the operating points where the model's dB equals each level. Points
' come from two sweeps: across every RPM step at each curve point, and along the whole curve at
' the two end RPMs, with straddling pairs interpolated through GET_GUGAN_CMM and getCurvePt.
' Levels reached at the top RPM are then split in two where their point list passes that RPM.
Imports VB = Microsoft.VisualBasic

Partial Public Class frm_QA_AMCA_CATALOG
    Inherits System.Windows.Forms.Form

    Private Sub BT_SOUND_CAL_Click_OLD(sender As Object, e As System.EventArgs)
        ' Any runtime error jumps to ERROR_V and skips every later step, including the graph
        ' redraw.
        On Error GoTo ERROR_V
        If INPUT_CHEK("DrawGraph_GRAPH") = False Then Exit Sub
        If MIN_MAX_CALCULATION(False) = False Then Exit Sub

        Dim B_COLOR As System.Drawing.Color
        ' The original colour is kept so it can be put back once the calculation finishes without
        ' error.
        B_COLOR = LBL_MESSAGE.BackColor

        LBL_MESSAGE.BackColor = Color.Yellow
        Call SAVE_DATA()
        ' Val reads the leading number of the text, so an empty or non-numeric entry gives an
        ' offset of 0.
        Dim DBA_PT As Double = Val(TB_DBA_ADD.Text)
        Dim RPM_RANGE_ARRAY(2) As Integer
        ' For listed RPMs 1000 to 1800 this gives 1000, 1801 and a span of 801, so the first sweep
        ' runs RPM 1000 through 1801, one past the top listed value.
        RPM_RANGE_ARRAY(0) = MIN_MAX_AMCA_REC.LIST_RPM(0)
        RPM_RANGE_ARRAY(1) = MIN_MAX_AMCA_REC.LIST_RPM(MIN_MAX_AMCA_REC.LIST_RPM.GetUpperBound(0)) + 1
        RPM_RANGE_ARRAY(2) = RPM_RANGE_ARRAY(1) - RPM_RANGE_ARRAY(0)
        Dim CMM_RANGE_ARRAY(1) As Double

        Dim MAIN_ARRAY_COUNT As Integer
        Dim ADD_ARRAY As Double
        Dim MIN_MAX_DBA(1) As Double
        ' Seeding the minimum high and the maximum at 0 lets the first computed value replace
        ' both.
        MIN_MAX_DBA(0) = 9999
        MIN_MAX_DBA(1) = 0
        Dim I As Integer
        Dim J, K As Double
        Dim TT_RPM As Double
        For I = 0 To 1 Step 1
            If I = 0 Then
                TT_RPM = MIN_MAX_AMCA_REC.LIST_RPM(0)
            Else
                TT_RPM = MIN_MAX_AMCA_REC.LIST_RPM(MIN_MAX_AMCA_REC.LIST_RPM.GetUpperBound(0))
            End If
            ' The CMM at the first and last curve index bounds the whole-number flow steps below;
            ' if the first exceeds the last, the inner loop does not run.
            AMCA_DATA = New AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, TT_RPM, _AMCA_CAT_T_REC.TB_WHEEL_DIA, _AMCA_CURVE_ARRAY, _AMCA_소음_ARRAY, 0, -1)
            CMM_RANGE_ARRAY(0) = AMCA_DATA.CMM
            AMCA_DATA = New AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, TT_RPM, _AMCA_CAT_T_REC.TB_WHEEL_DIA, _AMCA_CURVE_ARRAY, _AMCA_소음_ARRAY, _AMCA_CURVE_ARRAY.GetUpperBound(0), -1)
            CMM_RANGE_ARRAY(1) = AMCA_DATA.CMM
            For J = MY_ROUND_UP(CMM_RANGE_ARRAY(0), 0) To MY_ROUND_DOWN(CMM_RANGE_ARRAY(1), 0) Step 1
                ' The whole-number step J is passed in place of -1, and only the dB of the result
                ' is used here.
                AMCA_DATA = New AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, TT_RPM, _AMCA_CAT_T_REC.TB_WHEEL_DIA, _AMCA_CURVE_ARRAY, _AMCA_소음_ARRAY, 0, J)
                ' Rounding up at the low RPM and down at the high RPM narrows the range, e.g. 61.2
                ' becomes 62 and 95.7 becomes 95.
                If I = 0 Then
                    ADD_ARRAY = MY_ROUND_UP(AMCA_DATA.dB, 0)
                Else
                    ADD_ARRAY = MY_ROUND_DOWN(AMCA_DATA.dB, 0)
                End If
                ' The offset is added so the range, ticks and bounds are in displayed terms.
                ADD_ARRAY = ADD_ARRAY + DBA_PT
                If MIN_MAX_DBA(0) > ADD_ARRAY Then
                    MIN_MAX_DBA(0) = ADD_ARRAY
                End If
                If MIN_MAX_DBA(1) < ADD_ARRAY Then
                    MIN_MAX_DBA(1) = ADD_ARRAY
                End If
            Next J
        Next I
        Dim TICK_DB As Double = 2

        ' Level spacing is a tenth of the spread, rounded down, or 2 when that gives zero. For 62 to 95 the tick is 3, the
        ' bounds snap to 63 and 93, and there are 11 levels.
        TICK_DB = MY_ROUND_DOWN(((MIN_MAX_DBA(1) - MIN_MAX_DBA(0)) / 10), 0)
        If TICK_DB < 1 Then TICK_DB = 2
        MIN_MAX_DBA(0) = MY_ROUND_UP((MIN_MAX_DBA(0) / TICK_DB), 0) * TICK_DB
        MIN_MAX_DBA(1) = MY_ROUND_DOWN((MIN_MAX_DBA(1) / TICK_DB), 0) * TICK_DB
        MAIN_ARRAY_COUNT = (MIN_MAX_DBA(1) - MIN_MAX_DBA(0)) / TICK_DB

        ReDim DB_CURVE(MAIN_ARRAY_COUNT)
        For J = 0 To MAIN_ARRAY_COUNT Step 1
            ' Levels are stored without the offset so they compare directly with the model's raw
            ' dB; the offset is added back at the end.
            DB_CURVE(J).DBA = (MIN_MAX_DBA(0) + (J * TICK_DB)) - DBA_PT
        Next J
        Dim GUGAN_PT(1) As Double
        Dim AMCA_DATA_CMM_ARRAY() As Double
        Dim AMCA_DATA_dBtt_ARRAY() As Double
        Dim AMCA_DATA_mmAq_t_ARRAY() As Double
        Dim AMCA_DATA_mmAq_ARRAY() As Double
        ' Index 0 is left unused; entries K+1 for K from 0 to the span fill the upper bound of
        ' span+1 exactly.
        ReDim AMCA_DATA_CMM_ARRAY(RPM_RANGE_ARRAY(2) + 1)
        ReDim AMCA_DATA_dBtt_ARRAY(RPM_RANGE_ARRAY(2) + 1)
        ReDim AMCA_DATA_mmAq_t_ARRAY(RPM_RANGE_ARRAY(2) + 1)
        ReDim AMCA_DATA_mmAq_ARRAY(RPM_RANGE_ARRAY(2) + 1)
        For J = 0 To _AMCA_CURVE_ARRAY.GetUpperBound(0) Step 1
            LBL_MESSAGE.Text = "1. DATA 기초작업중 " & J & "/" & _AMCA_CURVE_ARRAY.GetUpperBound(0)
            ' DoEvents lets the progress label repaint during this long nested loop.
            Application.DoEvents()
            For K = 0 To RPM_RANGE_ARRAY(2) Step 1
                TT_RPM = K + RPM_RANGE_ARRAY(0)
                AMCA_DATA = New AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, TT_RPM, _AMCA_CAT_T_REC.TB_WHEEL_DIA, _AMCA_CURVE_ARRAY, _AMCA_소음_ARRAY, J, -1)
                AMCA_DATA_CMM_ARRAY(K + 1) = AMCA_DATA.CMM
                AMCA_DATA_dBtt_ARRAY(K + 1) = AMCA_DATA.dB
                AMCA_DATA_mmAq_t_ARRAY(K + 1) = AMCA_DATA.mmAq_t
                AMCA_DATA_mmAq_ARRAY(K + 1) = AMCA_DATA.mmAq
            Next K
            ' Each step compares adjacent RPMs at entries K+1 and K+2, so K stops one short of the
            ' span to stay inside the arrays.
            For K = 0 To RPM_RANGE_ARRAY(2) - 1
                TT_RPM = K + RPM_RANGE_ARRAY(0)
                For I = 0 To DB_CURVE.GetUpperBound(0)
                    ' An exact match stores the computed point itself, tagged with the lower RPM
                    ' of the pair and curve index J.
                    If DB_CURVE(I).DBA = AMCA_DATA_dBtt_ARRAY(K + 1) Then
                        Call ADD_DB_CURVE_PT(DB_CURVE(I), TT_RPM, AMCA_DATA_CMM_ARRAY(K + 1), AMCA_DATA_mmAq_t_ARRAY(K + 1), AMCA_DATA_mmAq_ARRAY(K + 1), AMCA_DATA_dBtt_ARRAY(K + 1), J, False, -1)
                    ElseIf ((CDbl(DB_CURVE(I).DBA) - CDbl(AMCA_DATA_dBtt_ARRAY(K + 1))) * (CDbl(DB_CURVE(I).DBA) - CDbl(AMCA_DATA_dBtt_ARRAY(K + 2)))) < 0 Then
                        'DBA Find
                        GUGAN_PT(1) = GET_GUGAN_CMM(AMCA_DATA_CMM_ARRAY, AMCA_DATA_dBtt_ARRAY, AMCA_DATA_CMM_ARRAY(K + 1), AMCA_DATA_CMM_ARRAY(K + 2), DB_CURVE(I).DBA, -9999, -9999)
                        ' The product test above is negative only when the level lies strictly
                        ' between the two dB values, e.g. 70 against 69.4 and 70.3 gives 0.6 ×
                        ' -0.3 < 0. A negative result from GET_GUGAN_CMM skips the level;
                        ' otherwise getCurvePt reads both pressures and the dB at the interpolated
                        ' CMM.
                        If GUGAN_PT(1) < 0 Then Continue For
                        Dim nx0, ny0, ny1 As Double
                        nx0 = getCurvePt(GUGAN_PT(1), AMCA_DATA_CMM_ARRAY, AMCA_DATA_mmAq_t_ARRAY)
                        ny0 = getCurvePt(GUGAN_PT(1), AMCA_DATA_CMM_ARRAY, AMCA_DATA_mmAq_ARRAY)
                        ny1 = getCurvePt(GUGAN_PT(1), AMCA_DATA_CMM_ARRAY, AMCA_DATA_dBtt_ARRAY)
                        Call ADD_DB_CURVE_PT(DB_CURVE(I), TT_RPM, GUGAN_PT(1), nx0, ny0, ny1, J, False, -1)
                    End If
                Next I
            Next K
        Next J

        ' The same arrays are reused for the second sweep, now with one entry per curve point and
        ' index 0 again unused.
        ReDim AMCA_DATA_CMM_ARRAY(_AMCA_CURVE_ARRAY.GetUpperBound(0) + 1)
        ReDim AMCA_DATA_dBtt_ARRAY(_AMCA_CURVE_ARRAY.GetUpperBound(0) + 1)
        ReDim AMCA_DATA_mmAq_t_ARRAY(_AMCA_CURVE_ARRAY.GetUpperBound(0) + 1)
        ReDim AMCA_DATA_mmAq_ARRAY(_AMCA_CURVE_ARRAY.GetUpperBound(0) + 1)
        ' Holds a comma-separated list of the levels met at the highest RPM, used afterwards to
        ' split those curves.
        Dim NO_의 As String = ""

        ' Second sweep follows the whole curve at the lowest (J = 0) and highest (J = 1) listed
        ' RPM.
        For J = 0 To 1 Step 1
            If J = 0 Then
                TT_RPM = MIN_MAX_AMCA_REC.LIST_RPM(0)
            Else
                TT_RPM = MIN_MAX_AMCA_REC.LIST_RPM(MIN_MAX_AMCA_REC.LIST_RPM.GetUpperBound(0))
            End If

            LBL_MESSAGE.Text = "2. DATA 작업중 RPM " & TT_RPM
            AMCA_DATA = New AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, TT_RPM, _AMCA_CAT_T_REC.TB_WHEEL_DIA, _AMCA_CURVE_ARRAY, _AMCA_소음_ARRAY, 0, -1)
            CMM_RANGE_ARRAY(0) = AMCA_DATA.CMM
            AMCA_DATA = New AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, TT_RPM, _AMCA_CAT_T_REC.TB_WHEEL_DIA, _AMCA_CURVE_ARRAY, _AMCA_소음_ARRAY, _AMCA_CURVE_ARRAY.GetUpperBound(0), -1)
            CMM_RANGE_ARRAY(1) = AMCA_DATA.CMM

            For K = 0 To _AMCA_CURVE_ARRAY.GetUpperBound(0) Step 1
                AMCA_DATA = New AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, TT_RPM, _AMCA_CAT_T_REC.TB_WHEEL_DIA, _AMCA_CURVE_ARRAY, _AMCA_소음_ARRAY, K, -1)
                AMCA_DATA_CMM_ARRAY(K + 1) = AMCA_DATA.CMM
                AMCA_DATA_dBtt_ARRAY(K + 1) = AMCA_DATA.dB
                AMCA_DATA_mmAq_t_ARRAY(K + 1) = AMCA_DATA.mmAq_t
                AMCA_DATA_mmAq_ARRAY(K + 1) = AMCA_DATA.mmAq
            Next K

            For K = 0 To _AMCA_CURVE_ARRAY.GetUpperBound(0) - 1 Step 1
                For I = 0 To DB_CURVE.GetUpperBound(0) Step 1
                    If DB_CURVE(I).DBA = AMCA_DATA_dBtt_ARRAY(K + 1) Then
                        ' The flag passed to ADD_DB_CURVE_PT is False at the lowest RPM and True
                        ' at the highest, and the curve index K is passed instead of J.
                        If J = 0 Then
                            Call ADD_DB_CURVE_PT(DB_CURVE(I), TT_RPM, AMCA_DATA_CMM_ARRAY(K + 1), AMCA_DATA_mmAq_t_ARRAY(K + 1), AMCA_DATA_mmAq_ARRAY(K + 1), AMCA_DATA_dBtt_ARRAY(K + 1), K, False, -1)
                        Else
                            Call ADD_DB_CURVE_PT(DB_CURVE(I), TT_RPM, AMCA_DATA_CMM_ARRAY(K + 1), AMCA_DATA_mmAq_t_ARRAY(K + 1), AMCA_DATA_mmAq_ARRAY(K + 1), AMCA_DATA_dBtt_ARRAY(K + 1), K, True, -1)
                        End If
                        If J = 1 Then
                            ' The level is appended unless its text already appears somewhere in
                            ' NO_의.
                            If NO_의.Contains(DB_CURVE(I).DBA) = False Then
                                If NO_의 <> "" Then NO_의 = NO_의 & ","
                                NO_의 = NO_의 & DB_CURVE(I).DBA
                            End If
                        End If
                    ElseIf ((CDbl(DB_CURVE(I).DBA) - CDbl(AMCA_DATA_dBtt_ARRAY(K + 1))) * (CDbl(DB_CURVE(I).DBA) - CDbl(AMCA_DATA_dBtt_ARRAY(K + 2)))) < 0 Then
                        'DBA Find
                        GUGAN_PT(1) = GET_GUGAN_CMM(AMCA_DATA_CMM_ARRAY, AMCA_DATA_dBtt_ARRAY, AMCA_DATA_CMM_ARRAY(K + 1), AMCA_DATA_CMM_ARRAY(K + 2), DB_CURVE(I).DBA, -9999, -9999)
                        If GUGAN_PT(1) < 0 Then Continue For
                        Dim nx0, ny0, ny1 As Double
                        nx0 = getCurvePt(GUGAN_PT(1), AMCA_DATA_CMM_ARRAY, AMCA_DATA_mmAq_t_ARRAY)
                        ny0 = getCurvePt(GUGAN_PT(1), AMCA_DATA_CMM_ARRAY, AMCA_DATA_mmAq_ARRAY)
                        ny1 = getCurvePt(GUGAN_PT(1), AMCA_DATA_CMM_ARRAY, AMCA_DATA_dBtt_ARRAY)
                        Call ADD_DB_CURVE_PT(DB_CURVE(I), TT_RPM, GUGAN_PT(1), nx0, ny0, ny1, K, True, -1)
                        If J = 1 Then
                            If NO_의.Contains(DB_CURVE(I).DBA) = False Then
                                If NO_의 <> "" Then NO_의 = NO_의 & ","
                                NO_의 = NO_의 & DB_CURVE(I).DBA
                            End If
                        End If
                    End If
                Next I
            Next K
        Next J

        Dim DB_ARRAY() As DB_CURVE_MAIN
        ' When no level is met at the top RPM, DB_CURVE keeps its layout unchanged.
        If NO_의 <> "" Then
            Dim TT_DB() As String
            TT_DB = NO_의.Split(",")
            ' Room is added for one extra entry per listed level, since each one can be split into
            ' two.
            MAIN_ARRAY_COUNT = MAIN_ARRAY_COUNT + (TT_DB.GetUpperBound(0) + 1)
            ReDim DB_ARRAY(MAIN_ARRAY_COUNT)
            Dim J2, K2 As Integer
            Dim SEQ_GOD As Integer = 0
            ' Exchange sort by numeric value, e.g. "72,63,69" becomes 63, 69, 72.
            For J = 0 To TT_DB.GetUpperBound(0) - 1 Step 1
                For K = J + 1 To TT_DB.GetUpperBound(0) Step 1
                    If Val(TT_DB(J)) > Val(TT_DB(K)) Then
                        Dim TT_SWAP As String = TT_DB(J)
                        TT_DB(J) = TT_DB(K)
                        TT_DB(K) = TT_SWAP
                    End If
                Next K
            Next J
            ' The target index is J+SEQ_GOD because every earlier split shifts later levels up by
            ' one slot.
            For J = 0 To DB_CURVE.GetUpperBound(0)
                For K = 0 To TT_DB.GetUpperBound(0)
                    If DB_CURVE(J).DBA = Val(TT_DB(K)) Then
                        J2 = 0
                        ' Finds the first point, excluding the last one, whose RPM equals the top
                        ' listed RPM; J2 stays 0 when none is found or the match is at index 0.
                        For I = 0 To DB_CURVE(J).DB_DATA.GetUpperBound(0) - 1 Step 1
                            If DB_CURVE(J).DB_DATA(I).RPM = MIN_MAX_AMCA_REC.LIST_RPM(MIN_MAX_AMCA_REC.LIST_RPM.GetUpperBound(0)) Then
                                J2 = I
                                Exit For
                            End If
                        Next I
                        ' With J2 = 0 the level is copied whole and not split.
                        If J2 = 0 Then
                            DB_ARRAY(J + SEQ_GOD) = DB_CURVE(J)
                            GoTo NEXT_DBA
                        End If
                        ' With 10 points and the top RPM at index 4, the first part keeps points 0
                        ' to 4 and the second, marked SEQ_NO = 1, gets points 5 to 9 with an upper
                        ' bound of 9 − 5 = 4.
                        DB_ARRAY(J + SEQ_GOD) = DB_CURVE(J)
                        ReDim DB_ARRAY(J + SEQ_GOD).DB_DATA(J2)
                        For I = 0 To J2 Step 1
                            DB_ARRAY(J + SEQ_GOD).DB_DATA(I) = DB_CURVE(J).DB_DATA(I)
                        Next I
                        SEQ_GOD = SEQ_GOD + 1
                        DB_ARRAY(J + SEQ_GOD) = DB_CURVE(J)
                        DB_ARRAY(J + SEQ_GOD).SEQ_NO = 1
                        ReDim DB_ARRAY(J + SEQ_GOD).DB_DATA(DB_CURVE(J).DB_DATA.GetUpperBound(0) - (J2 + 1))
                        For I = J2 + 1 To DB_CURVE(J).DB_DATA.GetUpperBound(0) Step 1
                            K2 = I - (J2 + 1)
                            DB_ARRAY(J + SEQ_GOD).DB_DATA(K2) = DB_CURVE(J).DB_DATA(I)
                        Next I
                        GoTo NEXT_DBA
                    End If
                    ' A level matching no listed value is copied whole once the last listed value
                    ' has been checked.
                    If K = TT_DB.GetUpperBound(0) Then
                        DB_ARRAY(J + SEQ_GOD) = DB_CURVE(J)
                    End If
                Next K

NEXT_DBA:
            Next J
            ' DB_CURVE is replaced by the rebuilt list, split entries included.
            ReDim DB_CURVE(DB_ARRAY.GetUpperBound(0))
            For J = 0 To DB_ARRAY.GetUpperBound(0) Step 1
                DB_CURVE(J) = DB_ARRAY(J)
            Next J
        End If
        ' Restores displayed values by adding back the offset removed when the levels were built.
        For J = 0 To DB_CURVE.GetUpperBound(0) Step 1
            DB_CURVE(J).DBA = DB_CURVE(J).DBA + DBA_PT
        Next J

        ' TT_RPM still holds the highest listed RPM from the second sweep, so the label shows that
        ' value minus 1.
        LBL_MESSAGE.Text = "소음계산중  RPM = " & TT_RPM - 1 & " END"
        LBL_MESSAGE.BackColor = B_COLOR
        ' The graph is redrawn only when auto-graph is checked; otherwise DB_CURVE is only
        ' recalculated.
        If CB_AUTO_GRAPH.Checked = True Then
            Call DrawGraph_GRAPH()
        End If
        Application.DoEvents()


        Exit Sub
ERROR_V:
        ' Shows the error number and description in a message box titled with the handler's name.
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "BT_SOUND_CAL_Click  Error")
        End If
    End Sub
End Class
