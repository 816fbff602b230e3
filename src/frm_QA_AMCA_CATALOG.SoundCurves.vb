' Builds a set of constant-dB curves across a fan's speed range and stores them in the form-level
' DB_CURVE array. The click handler first checks the lowest and highest RPM in
' MIN_MAX_AMCA_REC.LIST_RPM to find the dB span and picks evenly spaced levels. It then traces
' each level twice: across every whole RPM at each curve point, and along the curve points at the
' two end speeds. Each AMCA_성능_CACULATION instance supplies CMM, dB, mmAq_t and mmAq for one speed
' and point, and level crossings are interpolated with GET_GUGAN_CMM and getCurvePt before
' ADD_DB_CURVE_PT records them. The batch routine shows each chosen grid row with CATALOG_DISP,
' runs the handler on it and then calls DBA_SAVE_TABLE.
Partial Public Class frm_QA_AMCA_CATALOG
    Inherits System.Windows.Forms.Form

    '------------------------------------------
    '성능곡선
    '------------------------------------------
    '------------------------------------------
    '소음곡선
    '------------------------------------------

    Private Sub BT_SOUND_CAL_Click(sender As Object, e As EventArgs) Handles BT_SOUND_CAL.Click
        ' Any runtime error jumps to ERROR_M, which shows the error number and text and then falls
        ' through to ERROR_EXIT, so the form is enabled again on the error path as well.
        On Error GoTo ERROR_M
        ' Both early exits come before the form is disabled, so returning here leaves the form
        ' usable and makes the handler return normally to any caller.
        If INPUT_CHEK("DrawGraph_GRAPH") = False Then Exit Sub

        If MIN_MAX_CALCULATION(False) = False Then Exit Sub
        ' Disabling the whole form blocks further clicks while the long loops run. ERROR_EXIT
        ' re-enables it at the end.
        Me.Enabled = False

        Dim old_back_color As Color
        old_back_color = LBL_MESSAGE.BackColor
        LBL_MESSAGE.BackColor = Color.Yellow

        SAVE_DATA()
        Dim I As Integer
        Dim AMCA_CMM() As Double
        Dim PT_I As Double
        Dim PT_J As Double
        Dim PT_I2 As Integer
        Dim PT_K As Integer
        Dim PT_CMM As Double
        Dim PT_SP_GU As Double
        Dim PT_DBA As Double
        Dim CUR_RPM As Double

        Dim MULTI_RPM As Double
        Dim src_string As String

        Dim DBA_ADD As Double

        Dim 소음decibel_dbaX() As Double
        Dim 소음decibel_dbaX_CURRENT_DATA(,) As Double
        Dim 성능CMM() As Double
        Dim 성능mmAq_t() As Double
        Dim 성능mmAq() As Double
        Dim current_RPM As Double

        Dim ADD_RPM_ARRAY() As Integer

        Dim DBA_COUNT As Double

        ' Val reads the leading number of the text box as an offset that is added to every
        ' computed level.
        DBA_ADD = Val(TB_DBA_ADD.Text)

        ' Holds the first RPM, one past the last RPM, and their difference, which is the number of
        ' one-RPM steps swept below. Example: RPMs 800 to 1200 give 800, 1201 and 401. Storing
        ' into an Integer array rounds any fractional RPM.
        ReDim ADD_RPM_ARRAY(2)
        ADD_RPM_ARRAY(0) = MIN_MAX_AMCA_REC.LIST_RPM(0)
        ADD_RPM_ARRAY(1) = MIN_MAX_AMCA_REC.LIST_RPM(MIN_MAX_AMCA_REC.LIST_RPM.GetUpperBound(0)) + 1
        ADD_RPM_ARRAY(2) = ADD_RPM_ARRAY(1) - ADD_RPM_ARRAY(0)

        ReDim AMCA_CMM(1)
        Dim MIN_MAX_DBA(1) As Double
        Dim MIN_MAX_DBA_INTERVAL As Double
        Dim DBA_ITEM_COUNT As Integer
        ' The start values act as sentinels, 9999 for the minimum and 0 for the maximum, so the
        ' first level computed replaces both.
        MIN_MAX_DBA(0) = 9999
        MIN_MAX_DBA(1) = 0
        Dim SP_CUM_Plus As Double
        For I = 0 To 1
            If I = 0 Then
                CUR_RPM = MIN_MAX_AMCA_REC.LIST_RPM(0)
            Else
                CUR_RPM = MIN_MAX_AMCA_REC.LIST_RPM(MIN_MAX_AMCA_REC.LIST_RPM.GetUpperBound(0))
            End If
            ' Point index 0 and then the last point index give the CMM range at this speed. In the
            ' loop below, the point index stays 0 and the last argument carries the whole CMM
            ' value PT_J instead of -1.
            AMCA_DATA = New AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, CUR_RPM, _AMCA_CAT_T_REC.TB_WHEEL_DIA, _AMCA_CURVE_ARRAY, _AMCA_소음_ARRAY, 0, -1)
            AMCA_CMM(0) = AMCA_DATA.CMM
            AMCA_DATA = New AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, CUR_RPM, _AMCA_CAT_T_REC.TB_WHEEL_DIA, _AMCA_CURVE_ARRAY, _AMCA_소음_ARRAY, _AMCA_CURVE_ARRAY.GetUpperBound(0), -1)
            AMCA_CMM(1) = AMCA_DATA.CMM
            ' Steps through whole CMM values from the first point's CMM rounded up to the last
            ' point's CMM rounded down. If the first exceeds the last, the body never runs.
            For PT_J = MY_ROUND_UP(AMCA_CMM(0), 0) To MY_ROUND_DOWN(AMCA_CMM(1), 0)
                AMCA_DATA = New AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, CUR_RPM, _AMCA_CAT_T_REC.TB_WHEEL_DIA, _AMCA_CURVE_ARRAY, _AMCA_소음_ARRAY, 0, PT_J)
                ' The low-speed dB is rounded up and the high-speed dB rounded down, which pulls
                ' both ends of the range inward to whole values.
                If I = 0 Then
                    DBA_COUNT = MY_ROUND_UP(AMCA_DATA.dB, 0)
                Else
                    DBA_COUNT = MY_ROUND_DOWN(AMCA_DATA.dB, 0)
                End If
                DBA_COUNT += DBA_ADD
                If MIN_MAX_DBA(0) > DBA_COUNT Then
                    MIN_MAX_DBA(0) = DBA_COUNT
                End If
                If MIN_MAX_DBA(1) < DBA_COUNT Then
                    MIN_MAX_DBA(1) = DBA_COUNT
                End If
            Next
        Next
        MIN_MAX_DBA_INTERVAL = 2
        ' The step is a tenth of the span, rounded down, or 2 when that gives zero. Example: span 57..83 gives 26 / 10
        ' and a step of 2. Lines below snap the ends inward to 58 and 82, giving 12 steps, so
        ' 13 curves at 58, 60, ..., 82.
        MIN_MAX_DBA_INTERVAL = MY_ROUND_DOWN((MIN_MAX_DBA(1) - MIN_MAX_DBA(0)) / 10, 0)
        If MIN_MAX_DBA_INTERVAL < 1 Then MIN_MAX_DBA_INTERVAL = 2
        ' Snapping both ends to multiples of the step makes the division below exact, so
        ' DBA_ITEM_COUNT is a whole number of steps.
        MIN_MAX_DBA(0) = MY_ROUND_UP(MIN_MAX_DBA(0) / MIN_MAX_DBA_INTERVAL, 0) * MIN_MAX_DBA_INTERVAL
        MIN_MAX_DBA(1) = MY_ROUND_DOWN(MIN_MAX_DBA(1) / MIN_MAX_DBA_INTERVAL, 0) * MIN_MAX_DBA_INTERVAL
        DBA_ITEM_COUNT = ((MIN_MAX_DBA(1) - MIN_MAX_DBA(0)) / MIN_MAX_DBA_INTERVAL)
        ' ReDim without Preserve discards any curves left from an earlier run.
        ReDim DB_CURVE(DBA_ITEM_COUNT)
        For PT_I = 0 To DBA_ITEM_COUNT
            ' Levels are stored without the offset so that they compare directly with the raw dB
            ' values from AMCA_DATA during both sweeps. The offset is added back after the sweeps.
            DB_CURVE(PT_I).DBA = MIN_MAX_DBA(0) + (PT_I * MIN_MAX_DBA_INTERVAL) - DBA_ADD
        Next
        Dim 성능_GU_MMAQ() As Double
        ReDim 성능_GU_MMAQ(1)

        ' The arrays are sized span+2 so values sit at indices 1 to span+1 and index 0 stays
        ' unused. The pair loop reads up to PT_J+2 = span+1.
        ReDim 성능CMM(ADD_RPM_ARRAY(2) + 1)

        ReDim 성능mmAq_t(ADD_RPM_ARRAY(2) + 1)
        ReDim 소음decibel_dbaX(ADD_RPM_ARRAY(2) + 1)
        ReDim 성능mmAq(ADD_RPM_ARRAY(2) + 1)

        ' Phase 1 traces levels across speed. For each fixed curve point it samples every whole
        ' RPM from the first RPM up to one past the last.
        For PT_I = 0 To _AMCA_CURVE_ARRAY.GetUpperBound(0)
            LBL_MESSAGE.Text = "1. DATA 기초작업중 " & PT_I & "/" & _AMCA_CURVE_ARRAY.GetUpperBound(0)
            ' DoEvents lets the label repaint during the long sweep. The form is disabled
            ' meanwhile, so other input is not acted on.
            System.Windows.Forms.Application.DoEvents()
            For PT_J = 0 To ADD_RPM_ARRAY(2)
                current_RPM = PT_J + ADD_RPM_ARRAY(0)
                AMCA_DATA = New AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, current_RPM, _AMCA_CAT_T_REC.TB_WHEEL_DIA, _AMCA_CURVE_ARRAY, _AMCA_소음_ARRAY, PT_I, -1)
                성능CMM(PT_J + 1) = AMCA_DATA.CMM
                소음decibel_dbaX(PT_J + 1) = AMCA_DATA.dB
                성능mmAq_t(PT_J + 1) = AMCA_DATA.mmAq_t
                성능mmAq(PT_J + 1) = AMCA_DATA.mmAq
            Next
            ' Each adjacent pair of speeds is tested against every level.
            For PT_J = 0 To ADD_RPM_ARRAY(2) - 1
                current_RPM = PT_J + ADD_RPM_ARRAY(0)
                For PT_I2 = 0 To DB_CURVE.GetUpperBound(0)
                    ' An exact match records the sampled point itself. Otherwise a negative
                    ' product of the two differences means the level lies strictly between the two
                    ' dB values. Example: level 70 between 69 and 71 gives (1)(-1) < 0. Points
                    ' found this way are appended in sweep order.
                    If DB_CURVE(PT_I2).DBA = 소음decibel_dbaX(PT_J + 1) Then
                        ADD_DB_CURVE_PT(DB_CURVE(PT_I2), current_RPM, 성능CMM(PT_J + 1), 성능mmAq_t(PT_J + 1), 성능mmAq(PT_J + 1), 소음decibel_dbaX(PT_J + 1), PT_I, False, -1)
                    ElseIf (DB_CURVE(PT_I2).DBA - 소음decibel_dbaX(PT_J + 1)) * (DB_CURVE(PT_I2).DBA - 소음decibel_dbaX(PT_J + 2)) < 0 Then
                        ' A negative CMM from GET_GUGAN_CMM is treated as no crossing and skipped.
                        ' getCurvePt then reads mmAq_t, mmAq and dB at that CMM from the same
                        ' arrays.
                        PT_CMM = GET_GUGAN_CMM(성능CMM, 소음decibel_dbaX, 성능CMM(PT_J + 1), 성능CMM(PT_J + 2), DB_CURVE(PT_I2).DBA, 소음decibel_dbaX(PT_J + 1), 소음decibel_dbaX(PT_J + 2))
                        If PT_CMM >= 0 Then
                            PT_SP_GU = getCurvePt(PT_CMM, 성능CMM, 성능mmAq_t)
                            SP_CUM_Plus = getCurvePt(PT_CMM, 성능CMM, 성능mmAq)
                            PT_DBA = getCurvePt(PT_CMM, 성능CMM, 소음decibel_dbaX)
                            ADD_DB_CURVE_PT(DB_CURVE(PT_I2), current_RPM, PT_CMM, PT_SP_GU, SP_CUM_Plus, PT_DBA, PT_I, False, -1)
                        End If
                    End If
                Next
            Next
        Next
        ' Phase 2 reuses the arrays, now indexed by curve point instead of RPM, again with index 0
        ' unused.
        ReDim 성능CMM(_AMCA_CURVE_ARRAY.GetUpperBound(0) + 1)

        ReDim 성능mmAq_t(_AMCA_CURVE_ARRAY.GetUpperBound(0) + 1)
        ReDim 소음decibel_dbaX(_AMCA_CURVE_ARRAY.GetUpperBound(0) + 1)
        ReDim 성능mmAq(_AMCA_CURVE_ARRAY.GetUpperBound(0) + 1)
        src_string = ""
        ' Phase 2 walks along the curve points only at the lowest and the highest RPM.
        For MULTI_RPM = 0 To 1
            If MULTI_RPM = 0 Then
                current_RPM = MIN_MAX_AMCA_REC.LIST_RPM(0)
            Else
                current_RPM = MIN_MAX_AMCA_REC.LIST_RPM(MIN_MAX_AMCA_REC.LIST_RPM.GetUpperBound(0))
            End If
            LBL_MESSAGE.Text = "2. DATA 작업중 RPM " & current_RPM

            AMCA_DATA = New AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, current_RPM, _AMCA_CAT_T_REC.TB_WHEEL_DIA, _AMCA_CURVE_ARRAY, _AMCA_소음_ARRAY, 0, -1)
            AMCA_CMM(0) = AMCA_DATA.CMM
            AMCA_DATA = New AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, current_RPM, _AMCA_CAT_T_REC.TB_WHEEL_DIA, _AMCA_CURVE_ARRAY, _AMCA_소음_ARRAY, _AMCA_CURVE_ARRAY.GetUpperBound(0), -1)
            AMCA_CMM(1) = AMCA_DATA.CMM
            For PT_I = 0 To _AMCA_CURVE_ARRAY.GetUpperBound(0)
                AMCA_DATA = New AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, current_RPM, _AMCA_CAT_T_REC.TB_WHEEL_DIA, _AMCA_CURVE_ARRAY, _AMCA_소음_ARRAY, PT_I, -1)
                성능CMM(PT_I + 1) = AMCA_DATA.CMM
                소음decibel_dbaX(PT_I + 1) = AMCA_DATA.dB
                성능mmAq_t(PT_I + 1) = AMCA_DATA.mmAq_t
                성능mmAq(PT_I + 1) = AMCA_DATA.mmAq
            Next
            For PT_I = 0 To _AMCA_CURVE_ARRAY.GetUpperBound(0) - 1
                For PT_I2 = 0 To DB_CURVE.GetUpperBound(0)

                    ' An exact hit passes at the start of the pair, and at its end only for the
                    ' last pair.
                    If DB_CURVE(PT_I2).DBA = 소음decibel_dbaX(PT_I + 1) Or (DB_CURVE(PT_I2).DBA - 소음decibel_dbaX(PT_I + 1)) * (DB_CURVE(PT_I2).DBA - 소음decibel_dbaX(PT_I + 2)) < 0 Or (PT_I = _AMCA_CURVE_ARRAY.GetUpperBound(0) - 1 And DB_CURVE(PT_I2).DBA = 소음decibel_dbaX(PT_I + 2)) Then
                        PT_CMM = GET_GUGAN_CMM(성능CMM, 소음decibel_dbaX, 성능CMM(PT_I + 1), 성능CMM(PT_I + 2), DB_CURVE(PT_I2).DBA, 소음decibel_dbaX(PT_I + 1), 소음decibel_dbaX(PT_I + 2))
                        If PT_CMM >= 0 Then
                            PT_SP_GU = getCurvePt(PT_CMM, 성능CMM, 성능mmAq_t)
                            SP_CUM_Plus = getCurvePt(PT_CMM, 성능CMM, 성능mmAq)
                            PT_DBA = getCurvePt(PT_CMM, 성능CMM, 소음decibel_dbaX)
                            ' Scratch cells: (0,0) holds the distance just computed, (1,0) the
                            ' best distance so far, and (1,1) the index of the nearest existing
                            ' point.
                            ReDim 소음decibel_dbaX_CURRENT_DATA(1, 1)
                            소음decibel_dbaX_CURRENT_DATA(0, 0) = 99999
                            소음decibel_dbaX_CURRENT_DATA(1, 0) = 99999
                            ' With no stored points the new point is appended. With one point it
                            ' goes at 0 when its CMM is lower, otherwise after it. With two points
                            ' it goes at 0 or 1 when the CMM order calls for that, otherwise at
                            ' the end.
                            If DB_CURVE(PT_I2).DB_DATA Is Nothing Then
                                ADD_DB_CURVE_PT(DB_CURVE(PT_I2), current_RPM, PT_CMM, PT_SP_GU, SP_CUM_Plus, PT_DBA, PT_I, False, -1)
                            ElseIf DB_CURVE(PT_I2).DB_DATA.GetUpperBound(0) = 0 Then
                                If DB_CURVE(PT_I2).DB_DATA(0).CMM > PT_CMM Then
                                    ADD_DB_CURVE_PT(DB_CURVE(PT_I2), current_RPM, PT_CMM, PT_SP_GU, SP_CUM_Plus, PT_DBA, PT_I, True, 0)
                                Else
                                    ADD_DB_CURVE_PT(DB_CURVE(PT_I2), current_RPM, PT_CMM, PT_SP_GU, SP_CUM_Plus, PT_DBA, PT_I, False, -1)
                                End If
                            ElseIf DB_CURVE(PT_I2).DB_DATA.GetUpperBound(0) = 1 Then
                                If PT_CMM < DB_CURVE(PT_I2).DB_DATA(0).CMM And DB_CURVE(PT_I2).DB_DATA(0).CMM < DB_CURVE(PT_I2).DB_DATA(1).CMM Then
                                    ADD_DB_CURVE_PT(DB_CURVE(PT_I2), current_RPM, PT_CMM, PT_SP_GU, SP_CUM_Plus, PT_DBA, PT_I, True, 0)
                                ElseIf DB_CURVE(PT_I2).DB_DATA(0).CMM < PT_CMM And PT_CMM < DB_CURVE(PT_I2).DB_DATA(1).CMM Then
                                    ADD_DB_CURVE_PT(DB_CURVE(PT_I2), current_RPM, PT_CMM, PT_SP_GU, SP_CUM_Plus, PT_DBA, PT_I, True, 1)
                                Else
                                    ADD_DB_CURVE_PT(DB_CURVE(PT_I2), current_RPM, PT_CMM, PT_SP_GU, SP_CUM_Plus, PT_DBA, PT_I, False, -1)
                                End If
                            Else
                                소음decibel_dbaX_CURRENT_DATA(1, 0) = 99999999
                                For PT_K = 0 To DB_CURVE(PT_I2).DB_DATA.GetUpperBound(0)
                                    소음decibel_dbaX_CURRENT_DATA(0, 0) = ((DB_CURVE(PT_I2).DB_DATA(PT_K).CMM - PT_CMM) ^ 2) + ((DB_CURVE(PT_I2).DB_DATA(PT_K).MMAQ_T - PT_SP_GU) ^ 2)
                                    If 소음decibel_dbaX_CURRENT_DATA(1, 0) > 소음decibel_dbaX_CURRENT_DATA(0, 0) Then
                                        소음decibel_dbaX_CURRENT_DATA(1, 0) = 소음decibel_dbaX_CURRENT_DATA(0, 0)
                                        소음decibel_dbaX_CURRENT_DATA(1, 1) = PT_K
                                    End If
                                Next
                                ' A best distance still equal to the starting value means no point
                                ' was nearer than it, and nothing is added.
                                If 소음decibel_dbaX_CURRENT_DATA(1, 0) <> 99999999 Then
                                    ' At the lowest RPM, a nearest first point gives index 0 and a
                                    ' nearest last point gives the slot after it. Otherwise RPM
                                    ' falling from its predecessor through the nearest toward this
                                    ' speed puts the point after the nearest. RPM rising from this
                                    ' speed through the nearest to its successor puts the point at
                                    ' the nearest's slot. If no case matches, the point is
                                    ' dropped.
                                    If current_RPM = MIN_MAX_AMCA_REC.LIST_RPM(0) Then
                                        If 소음decibel_dbaX_CURRENT_DATA(1, 1) = 0 Then
                                            ADD_DB_CURVE_PT(DB_CURVE(PT_I2), current_RPM, PT_CMM, PT_SP_GU, SP_CUM_Plus, PT_DBA, PT_I, True, 0)
                                        ElseIf 소음decibel_dbaX_CURRENT_DATA(1, 1) = DB_CURVE(PT_I2).DB_DATA.GetUpperBound(0) Then
                                            ADD_DB_CURVE_PT(DB_CURVE(PT_I2), current_RPM, PT_CMM, PT_SP_GU, SP_CUM_Plus, PT_DBA, PT_I, True, 소음decibel_dbaX_CURRENT_DATA(1, 1) + 1)
                                        ElseIf DB_CURVE(PT_I2).DB_DATA(소음decibel_dbaX_CURRENT_DATA(1, 1) - 1).RPM > DB_CURVE(PT_I2).DB_DATA(소음decibel_dbaX_CURRENT_DATA(1, 1)).RPM And DB_CURVE(PT_I2).DB_DATA(소음decibel_dbaX_CURRENT_DATA(1, 1)).RPM > current_RPM Then
                                            ADD_DB_CURVE_PT(DB_CURVE(PT_I2), current_RPM, PT_CMM, PT_SP_GU, SP_CUM_Plus, PT_DBA, PT_I, True, 소음decibel_dbaX_CURRENT_DATA(1, 1) + 1)
                                        ElseIf current_RPM < DB_CURVE(PT_I2).DB_DATA(소음decibel_dbaX_CURRENT_DATA(1, 1)).RPM And (DB_CURVE(PT_I2).DB_DATA(소음decibel_dbaX_CURRENT_DATA(1, 1)).RPM < DB_CURVE(PT_I2).DB_DATA(소음decibel_dbaX_CURRENT_DATA(1, 1) + 1).RPM) Then
                                            ADD_DB_CURVE_PT(DB_CURVE(PT_I2), current_RPM, PT_CMM, PT_SP_GU, SP_CUM_Plus, PT_DBA, PT_I, True, 소음decibel_dbaX_CURRENT_DATA(1, 1))
                                        End If
                                    Else
                                        ' At the highest RPM, a nearest first point is ordered by
                                        ' CMM and a nearest last point gives the slot after it. A
                                        ' predecessor at this same speed puts the point at the
                                        ' nearest's slot. RPM rising or falling through the
                                        ' nearest then chooses between after it and at it.
                                        If 소음decibel_dbaX_CURRENT_DATA(1, 1) = 0 Then
                                            If DB_CURVE(PT_I2).DB_DATA(0).CMM < PT_CMM Then
                                                ADD_DB_CURVE_PT(DB_CURVE(PT_I2), current_RPM, PT_CMM, PT_SP_GU, SP_CUM_Plus, PT_DBA, PT_I, True, 1)
                                            Else
                                                ADD_DB_CURVE_PT(DB_CURVE(PT_I2), current_RPM, PT_CMM, PT_SP_GU, SP_CUM_Plus, PT_DBA, PT_I, True, 0)
                                            End If
                                        ElseIf 소음decibel_dbaX_CURRENT_DATA(1, 1) = DB_CURVE(PT_I2).DB_DATA.GetUpperBound(0) Then
                                            ADD_DB_CURVE_PT(DB_CURVE(PT_I2), current_RPM, PT_CMM, PT_SP_GU, SP_CUM_Plus, PT_DBA, PT_I, True, 소음decibel_dbaX_CURRENT_DATA(1, 1) + 1)
                                        ElseIf DB_CURVE(PT_I2).DB_DATA(소음decibel_dbaX_CURRENT_DATA(1, 1) - 1).RPM = current_RPM Then
                                            ADD_DB_CURVE_PT(DB_CURVE(PT_I2), current_RPM, PT_CMM, PT_SP_GU, SP_CUM_Plus, PT_DBA, PT_I, True, 소음decibel_dbaX_CURRENT_DATA(1, 1))
                                        ElseIf DB_CURVE(PT_I2).DB_DATA(소음decibel_dbaX_CURRENT_DATA(1, 1) - 1).RPM < DB_CURVE(PT_I2).DB_DATA(소음decibel_dbaX_CURRENT_DATA(1, 1)).RPM And DB_CURVE(PT_I2).DB_DATA(소음decibel_dbaX_CURRENT_DATA(1, 1)).RPM < current_RPM Then
                                            ADD_DB_CURVE_PT(DB_CURVE(PT_I2), current_RPM, PT_CMM, PT_SP_GU, SP_CUM_Plus, PT_DBA, PT_I, True, 소음decibel_dbaX_CURRENT_DATA(1, 1) + 1)
                                        ElseIf current_RPM > DB_CURVE(PT_I2).DB_DATA(소음decibel_dbaX_CURRENT_DATA(1, 1)).RPM And DB_CURVE(PT_I2).DB_DATA(소음decibel_dbaX_CURRENT_DATA(1, 1)).RPM > DB_CURVE(PT_I2).DB_DATA(소음decibel_dbaX_CURRENT_DATA(1, 1) + 1).RPM Then
                                            ADD_DB_CURVE_PT(DB_CURVE(PT_I2), current_RPM, PT_CMM, PT_SP_GU, SP_CUM_Plus, PT_DBA, PT_I, True, 소음decibel_dbaX_CURRENT_DATA(1, 1))
                                        End If
                                    End If
                                End If
                            End If
                        End If


                    End If

                Next
            Next

        Next
        ' Adding the offset back makes each stored level match the range found at the start. Doing
        ' this before the sweeps would stop the exact-match and crossing tests from matching raw
        ' dB.
        For PT_I = 0 To DB_CURVE.GetUpperBound(0)
            DB_CURVE(PT_I).DBA = DB_CURVE(PT_I).DBA + DBA_ADD
        Next

        LBL_MESSAGE.Text = "소음계산중 " & " RPM = " & (CUR_RPM - 1) & " END"
        System.Windows.Forms.Application.DoEvents()
        LBL_MESSAGE.BackColor = old_back_color
        ' The graph is drawn only after every curve is complete.
        If CB_AUTO_GRAPH.Checked = True Then Call DrawGraph_GRAPH()
        ' The log entry is written only on the normal path, because an error jumps past it to
        ' ERROR_M.
        USER_LOGIN_HST("암카타입 카다로그생성", "소음커브생성")
        System.Windows.Forms.Application.DoEvents()
        ' Jumps over the message box so that a run without errors skips it and goes straight to
        ' re-enabling the form.
        GoTo ERROR_EXIT
ERROR_M:
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "BT_SOUND_CAL_Click  Error")
ERROR_EXIT:
        Me.Enabled = True
    End Sub
    ''' <summary>
    ''' Runs the batch over every grid row.
    ''' </summary>
    Private Sub BT_SOUND_CAL_SAVE_ALL_Click(sender As Object, e As EventArgs) Handles BT_SOUND_CAL_SAVE_ALL.Click
        SOUND_BATCH_CALCULATION(True)
    End Sub
    ''' <summary>
    ''' Runs the batch over selected grid rows only.
    ''' </summary>
    Private Sub BT_SOUND_CAL_SAVE_SELECT_Click(sender As Object, e As EventArgs) Handles BT_SOUND_CAL_SAVE_SELECT.Click
        SOUND_BATCH_CALCULATION(False)
    End Sub
    ''' <summary>
    ''' For each grid row that is selected, or every row when ALL_ROWS is True, it displays the row,
    ''' computes its curves and saves them, one row at a time.
    ''' </summary>
    Public Sub SOUND_BATCH_CALCULATION(Optional ByVal ALL_ROWS As Boolean = False)
        Dim I As Integer

        For I = 0 To CATGRID_T.RowCount - 1
            If CATGRID_T.Rows(I).Selected = True Or ALL_ROWS = True Then
                ' If the handler exits early, DB_CURVE is Nothing rather than the previous row's
                ' curves when DBA_SAVE_TABLE runs.
                DB_CURVE = Nothing
                ' The row index is passed before the handler runs, so the calculation works on
                ' whatever this call puts into the form.
                Call CATALOG_DISP(I, False)
                LBL_MESSAGE.Text = TB_CAT_NO.Text & " 소음계산중"

                If CB_AUTO_GRAPH.Checked = True Then Call DrawGraph_GRAPH()
                ' Called directly with Nothing arguments, which the handler never reads. Because
                ' the handler catches its own errors and returns normally on early exits, the save
                ' below still runs for this row.
                Call BT_SOUND_CAL_Click(Nothing, Nothing)
                Call DBA_SAVE_TABLE()
                ' Lets the label and grid repaint between rows.
                System.Windows.Forms.Application.DoEvents()
            End If
        Next
    End Sub


    ''' <summary>
    ''' Values run from 0 to 4 in declaration order, so an Integer in that range converts directly
    ''' to a member.
    ''' </summary>
    Public Enum _COLOR_NO
        정압 = 0
        축동력 = 1
        소음 = 2
        풍량구간 = 3
        효율 = 4
    End Enum

End Class
