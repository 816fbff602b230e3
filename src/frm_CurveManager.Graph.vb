' Builds fan performance curves for each record of _CURVE_MANAGER_REC from one of three sources:
' an AMCA calculation, the standard CURVE table, or the measured Test_CURVE rows. It scales them
' by fan affinity ratios for the edited speed and impeller, derives a tolerance band from a
' polynomial in flow ratio, and draws the result on pbGraph. The button runs Curve_Calculation and
' then DrawGraph_ALL. DrawGraph_ALL finds the maxima, has ScalePreset fill GVar, and sets the
' shared GX, GY, ScaleX, Print_Mode and graphic that DrawText, DRAW_CURVE_LINE, BAND_POINTS and
' the click handler then read. So curves must be calculated before drawing, and clicks use the
' scales of the last screen draw.
Imports System.Data.OleDb

Partial Public Class frm_CurveManager
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' For each record, fills CURVE with scaled points, Q0 with the extended maximum flow and
    ''' CURVE_CMM with the tolerance band. DrawGraph_ALL, DISP_GRID_CURVE and the click handler read
    ''' these. A record whose source has too few rows is skipped and keeps the CURVE it already had.
    ''' </summary>
    Public Sub Curve_Calculation()
        '----------------------------------------------------------------------------------------------------------------
        '   Purpose : 마스터 리스트에 해당하는 커브 데이터 Calculation
        '----------------------------------------------------------------------------------------------------------------
        Dim Cmd As OleDbCommand
        Dim DR As OleDbDataReader

        Dim TOTAL_CNT As Integer

        Dim Sql As String

        ' GetUpperBound throws if the record array is Nothing, so records must exist before this
        ' runs.
        For M = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)

            ' Affinity ratios: flow goes with speed × impeller³, pressure with speed² × impeller²,
            ' power with speed³ × impeller⁵. With RPM 1000 edited to 1200 and the same impeller,
            ' QM = 1.2, PM = 1.44 and PWM = 1.728.
            Dim QM = _CURVE_MANAGER_REC(M).RPM_EDIT / _CURVE_MANAGER_REC(M).RPM * (_CURVE_MANAGER_REC(M).IMPELLER_EDIT / _CURVE_MANAGER_REC(M).IMPELLER) ^ 3
            Dim PM = (_CURVE_MANAGER_REC(M).RPM_EDIT / _CURVE_MANAGER_REC(M).RPM) ^ 2 * (_CURVE_MANAGER_REC(M).IMPELLER_EDIT / _CURVE_MANAGER_REC(M).IMPELLER) ^ 2
            Dim PWM = (_CURVE_MANAGER_REC(M).RPM_EDIT / _CURVE_MANAGER_REC(M).RPM) ^ 3 * (_CURVE_MANAGER_REC(M).IMPELLER_EDIT / _CURVE_MANAGER_REC(M).IMPELLER) ^ 5

            ' CURVE_TYPE chooses the source. AMCA and STD are tested explicitly, and every other
            ' type falls to the Test_CURVE branch.
            If _CURVE_MANAGER_REC(M).CURVE_TYPE = CURVE_TYPE___.AMCA Then
                AMCA_MASTER_OPEN(_CURVE_MANAGER_REC(M).AMCA_NO)

                AMCA_성능_M = AMCA_마스터(0) : AMCA_소음_M = AMCA_마스터(0)

                AMCA_성능_OPEN(_CURVE_MANAGER_REC(M).AMCA_NO) : AMCA_소음_OPEN(_CURVE_MANAGER_REC(M).AMCA_NO)

                AMCA_CURVE_OPEN(AMCA_성능_M.AMCA_NO, True)

                ' CURVE is sized to AMCA_CURVE as it stands after AMCA_CURVE_OPEN, one point per
                ' element.
                ReDim _CURVE_MANAGER_REC(M).CURVE(AMCA_CURVE.GetUpperBound(0))
                Dim P As AMCA_성능_CACULATION

                For I = 0 To AMCA_CURVE.GetUpperBound(0)
                    P = New AMCA_성능_CACULATION(AMCA_성능_M, AMCA_소음_M, _CURVE_MANAGER_REC(M).RPM_EDIT, _CURVE_MANAGER_REC(M).IMPELLER_EDIT, I, 1, -1, False)
                    ' Flow is multiplied by 60 and pressures by 0.1019716 (Pa to mmAq). Each is
                    ' rounded before the affinity ratio is applied, e.g. 500 Pa → 51.0 → × PM.
                    _CURVE_MANAGER_REC(M).CURVE(I).풍량 = Math.Round(P.Q * 60, 1) * QM
                    _CURVE_MANAGER_REC(M).CURVE(I).정압 = Math.Round(P.Ps * 0.1019716, 1) * PM
                    _CURVE_MANAGER_REC(M).CURVE(I).전압 = Math.Round(P.Pt * 0.1019716, 1) * PM
                    _CURVE_MANAGER_REC(M).CURVE(I).동압 = Math.Round(P.Pv * 0.1019716, 1) * PM

                    _CURVE_MANAGER_REC(M).CURVE(I).축동력 = Math.Round(P.BKw, 3) * PWM

                    ' Efficiencies are stored times 100, as percentages, like the other two
                    ' branches.
                    _CURVE_MANAGER_REC(M).CURVE(I).전압효율 = P.전압효율 * 100
                    _CURVE_MANAGER_REC(M).CURVE(I).정압효율 = P.정압효율 * 100
                Next
            ElseIf _CURVE_MANAGER_REC(M).CURVE_TYPE = CURVE_TYPE___.STD Then
                Sql = "SELECT   COUNT(*) AS CNT " & _
                      "  FROM CURVE " & _
                      "  WHERE [FANTYPE] = " & FanDNo(cboFanDetail.SelectedIndex) & " AND MODEL = " & _CURVE_MANAGER_REC(M).FanModel & "  "
                Cmd = New OleDbCommand(Sql, SQL_CON()) : DR = Cmd.ExecuteReader
                ' The count is turned into an upper bound for ReDim, so 10 rows give TOTAL_CNT 9
                ' and CURVE(0..9).
                If DR.Read() Then TOTAL_CNT = DR("CNT") - 1
                DR.Close()
                ' TOTAL_CNT is already an upper bound here, so a model with four rows or fewer is
                ' skipped. The Test branch compares the raw count instead and skips only three
                ' rows or fewer.
                If TOTAL_CNT <= 3 Then Continue For

                ReDim _CURVE_MANAGER_REC(M).CURVE(TOTAL_CNT)

                ' Rows come back in ascending flow, so the last CURVE element holds the largest
                ' flow, which Q0 starts from below.
                Sql = "SELECT   *   FROM CURVE   WHERE [FANTYPE] = " & FanDNo(cboFanDetail.SelectedIndex) & " AND MODEL = " & _CURVE_MANAGER_REC(M).FanModel & _
                      " ORDER BY 풍량"
                Cmd = New OleDbCommand(Sql, SQL_CON()) : DR = Cmd.ExecuteReader

                Dim J As Integer = 0
                Dim VEL As Double = 0

                Do While DR.Read()
                    DATA_READ_DB(DR, "풍량", _CURVE_MANAGER_REC(M).CURVE(J).풍량)
                    DATA_READ_DB(DR, "정압", _CURVE_MANAGER_REC(M).CURVE(J).정압)
                    DATA_READ_DB(DR, "축동력", _CURVE_MANAGER_REC(M).CURVE(J).축동력)

                    ' Duct velocity from flow over area. Y = 0 means a round duct of diameter X
                    ' mm, X = 0 a round duct of diameter Y, and otherwise a rectangle X × Y mm.
                    ' Example: X = 500, Y = 0, flow 300 gives 300 / (0.19625 × 60) ≈ 25.5.
                    If _CURVE_MANAGER_REC(M).Y = 0 Then
                        VEL = _CURVE_MANAGER_REC(M).CURVE(J).풍량 / (0.785 * (_CURVE_MANAGER_REC(M).X / 1000) ^ 2 * 60)
                    ElseIf _CURVE_MANAGER_REC(M).X = 0 Then
                        VEL = _CURVE_MANAGER_REC(M).CURVE(J).풍량 / (0.785 * (_CURVE_MANAGER_REC(M).Y / 1000) ^ 2 * 60)
                    Else
                        VEL = _CURVE_MANAGER_REC(M).CURVE(J).풍량 / (((_CURVE_MANAGER_REC(M).X / 1000 * (_CURVE_MANAGER_REC(M).Y / 1000))) * 60)
                    End If

                    ' Dynamic pressure is (v / 4.0414)²; 25.5 gives about 39.8. Total pressure is
                    ' static plus dynamic, both taken before the affinity scaling below.
                    _CURVE_MANAGER_REC(M).CURVE(J).동압 = (VEL / 4.0414) ^ 2
                    _CURVE_MANAGER_REC(M).CURVE(J).전압 = _CURVE_MANAGER_REC(M).CURVE(J).정압 + _CURVE_MANAGER_REC(M).CURVE(J).동압

                    _CURVE_MANAGER_REC(M).CURVE(J).풍량 = _CURVE_MANAGER_REC(M).CURVE(J).풍량 * QM
                    _CURVE_MANAGER_REC(M).CURVE(J).정압 = _CURVE_MANAGER_REC(M).CURVE(J).정압 * PM
                    _CURVE_MANAGER_REC(M).CURVE(J).전압 = _CURVE_MANAGER_REC(M).CURVE(J).전압 * PM
                    _CURVE_MANAGER_REC(M).CURVE(J).축동력 = _CURVE_MANAGER_REC(M).CURVE(J).축동력 * PWM
                    _CURVE_MANAGER_REC(M).CURVE(J).동압 = _CURVE_MANAGER_REC(M).CURVE(J).동압 * PM

                    ' Efficiency is flow × pressure / 6120 over shaft power, in percent. Flow 100,
                    ' pressure 61.2 and power 2 give 1 / 2 = 50. Zero power gives Infinity or NaN
                    ' rather than an exception, because these are Doubles.
                    _CURVE_MANAGER_REC(M).CURVE(J).정압효율 = (_CURVE_MANAGER_REC(M).CURVE(J).풍량 * _CURVE_MANAGER_REC(M).CURVE(J).정압) / 6120 / _CURVE_MANAGER_REC(M).CURVE(J).축동력 * 100
                    _CURVE_MANAGER_REC(M).CURVE(J).전압효율 = (_CURVE_MANAGER_REC(M).CURVE(J).풍량 * _CURVE_MANAGER_REC(M).CURVE(J).전압) / 6120 / _CURVE_MANAGER_REC(M).CURVE(J).축동력 * 100
                    J = J + 1
                Loop
                DR.Close()
            Else
                ' Measured points are selected by project number through a parameter, so TEST_NO
                ' is never spliced into the SQL text.
                Sql = "SELECT count(*) as cnt FROM Test_CURVE where [Project_No] = ? "

                Cmd = New OleDbCommand(Sql, DataBase_Control.SQL_CON())
                ' A Nothing TEST_NO is sent as an empty string.
                Cmd.Parameters.AddWithValue("@Project_No", If(_CURVE_MANAGER_REC(M).TEST_NO, ""))
                DR = Cmd.ExecuteReader
                If DR.Read() Then TOTAL_CNT = DR("CNT")
                DR.Close()

                If TOTAL_CNT <= 3 Then Continue For '3개이하 이면 계산 처리 대상 제외
                TOTAL_CNT = TOTAL_CNT - 1

                ReDim _CURVE_MANAGER_REC(M).CURVE(TOTAL_CNT)


                Sql = "SELECT * FROM Test_CURVE where [Project_No] = ? " & _
                      "order by 풍량"
                Cmd = New OleDbCommand(Sql, DataBase_Control.SQL_CON())
                Cmd.Parameters.AddWithValue("@Project_No", If(_CURVE_MANAGER_REC(M).TEST_NO, ""))
                DR = Cmd.ExecuteReader()

                Dim J As Integer = 0

                Do While DR.Read()
                    ' 동압 is not read here, so it keeps the zero of the freshly ReDim'd array
                    ' element.
                    DATA_READ_DB(DR, "풍량", _CURVE_MANAGER_REC(M).CURVE(J).풍량)
                    DATA_READ_DB(DR, "정압", _CURVE_MANAGER_REC(M).CURVE(J).정압)
                    DATA_READ_DB(DR, "전압", _CURVE_MANAGER_REC(M).CURVE(J).전압)
                    DATA_READ_DB(DR, "축동력", _CURVE_MANAGER_REC(M).CURVE(J).축동력)

                    _CURVE_MANAGER_REC(M).CURVE(J).풍량 = _CURVE_MANAGER_REC(M).CURVE(J).풍량 * QM
                    _CURVE_MANAGER_REC(M).CURVE(J).정압 = _CURVE_MANAGER_REC(M).CURVE(J).정압 * PM
                    _CURVE_MANAGER_REC(M).CURVE(J).전압 = _CURVE_MANAGER_REC(M).CURVE(J).전압 * PM
                    _CURVE_MANAGER_REC(M).CURVE(J).축동력 = _CURVE_MANAGER_REC(M).CURVE(J).축동력 * PWM

                    ' Scaling flow, pressure and power by QM, PM and PWM leaves this ratio
                    ' unchanged, since QM × PM / PWM = 1.
                    _CURVE_MANAGER_REC(M).CURVE(J).정압효율 = _CURVE_MANAGER_REC(M).CURVE(J).풍량 * _CURVE_MANAGER_REC(M).CURVE(J).정압 / 6120 / _CURVE_MANAGER_REC(M).CURVE(J).축동력 * 100
                    _CURVE_MANAGER_REC(M).CURVE(J).전압효율 = _CURVE_MANAGER_REC(M).CURVE(J).풍량 * _CURVE_MANAGER_REC(M).CURVE(J).전압 / 6120 / _CURVE_MANAGER_REC(M).CURVE(J).축동력 * 100

                    J = J + 1
                Loop
                DR.Close()
            End If
            '-----------------------------------------------------------------
            '유량률 :  풍램 / MAX 풍량
            '-----------------------------------------------------------------
            _CURVE_MANAGER_REC(M).Q0 = _CURVE_MANAGER_REC(M).CURVE(_CURVE_MANAGER_REC(M).CURVE.GetUpperBound(0)).풍량
            Dim Q, S As Double
            ' Q0 grows in 0.1 steps while getCurvePt__1 still returns a positive value at Q0 +
            ' 0.1. The number of steps is capped at the last flow / 0.1 + 1, so the loop cannot
            ' run unbounded.
            For I = 0 To _CURVE_MANAGER_REC(M).CURVE(_CURVE_MANAGER_REC(M).CURVE.GetUpperBound(0)).풍량 Step 0.1
                Q = _CURVE_MANAGER_REC(M).Q0 + 0.1
                S = Graph_Calulation.getCurvePt__1(Q, _CURVE_MANAGER_REC(M).CURVE, True)

                If S <= 0 Then Exit For
                _CURVE_MANAGER_REC(M).Q0 = _CURVE_MANAGER_REC(M).Q0 + 0.1
            Next
            ' CURVE_CMM has one entry more than CURVE. Entry 0 stands for flow ratio 0, and the
            ' extra last entry for Q0.
            ReDim _CURVE_MANAGER_REC(M).CURVE_CMM(_CURVE_MANAGER_REC(M).CURVE.GetUpperBound(0) + 1)
            For I = 0 To _CURVE_MANAGER_REC(M).CURVE_CMM.GetUpperBound(0)
                If I = 0 Then
                    _CURVE_MANAGER_REC(M).CURVE_CMM(I).유량률 = 0
                Else
                    ' The flow ratio is a point's flow over Q0; flow 80 with Q0 = 100 gives 0.8.
                    _CURVE_MANAGER_REC(M).CURVE_CMM(I).유량률 = _CURVE_MANAGER_REC(M).CURVE(I - 1).풍량 / _CURVE_MANAGER_REC(M).Q0
                End If

                ' TQ is a sixth-degree polynomial in the flow ratio, with coefficients from
                ' TOLLALANCE_CONSTANT, expressed in percent.
                _CURVE_MANAGER_REC(M).CURVE_CMM(I).TQ = (TOLLALANCE_CONSTANT(0) + _
                                                        TOLLALANCE_CONSTANT(1) * _CURVE_MANAGER_REC(M).CURVE_CMM(I).유량률 _
                                                        + TOLLALANCE_CONSTANT(2) * _CURVE_MANAGER_REC(M).CURVE_CMM(I).유량률 ^ 2 _
                                                        + TOLLALANCE_CONSTANT(3) * _CURVE_MANAGER_REC(M).CURVE_CMM(I).유량률 ^ 3 _
                                                        + TOLLALANCE_CONSTANT(4) * _CURVE_MANAGER_REC(M).CURVE_CMM(I).유량률 ^ 4 _
                                                        + TOLLALANCE_CONSTANT(5) * _CURVE_MANAGER_REC(M).CURVE_CMM(I).유량률 ^ 5 _
                                                        + TOLLALANCE_CONSTANT(6) * _CURVE_MANAGER_REC(M).CURVE_CMM(I).유량률 ^ 6) * 100

                ' Every entry but the last widens CURVE(I) by TQ %: flow × (1 ± t) and pressure ×
                ' (1 ± t)². With TQ = 5, flow gets × 0.95 / 1.05 and pressure × 0.9025 / 1.1025.
                ' The power line gets 5 % more.
                If I < _CURVE_MANAGER_REC(M).CURVE_CMM.GetUpperBound(0) Then
                    ReDim _CURVE_MANAGER_REC(M).CURVE_CMM(I).정압_TOLL_DOWN(1)
                    _CURVE_MANAGER_REC(M).CURVE_CMM(I).정압_TOLL_DOWN(0) = _CURVE_MANAGER_REC(M).CURVE(I).풍량 * (1 - _CURVE_MANAGER_REC(M).CURVE_CMM(I).TQ / 100)
                    _CURVE_MANAGER_REC(M).CURVE_CMM(I).정압_TOLL_DOWN(1) = _CURVE_MANAGER_REC(M).CURVE(I).정압 * (1 - _CURVE_MANAGER_REC(M).CURVE_CMM(I).TQ / 100) ^ 2

                    ReDim _CURVE_MANAGER_REC(M).CURVE_CMM(I).정압_TOLL_UPPER(1)
                    _CURVE_MANAGER_REC(M).CURVE_CMM(I).정압_TOLL_UPPER(0) = _CURVE_MANAGER_REC(M).CURVE(I).풍량 * (1 + _CURVE_MANAGER_REC(M).CURVE_CMM(I).TQ / 100)
                    _CURVE_MANAGER_REC(M).CURVE_CMM(I).정압_TOLL_UPPER(1) = _CURVE_MANAGER_REC(M).CURVE(I).정압 * (1 + _CURVE_MANAGER_REC(M).CURVE_CMM(I).TQ / 100) ^ 2

                    ReDim _CURVE_MANAGER_REC(M).CURVE_CMM(I).전압_TOLL_DOWN(1)
                    _CURVE_MANAGER_REC(M).CURVE_CMM(I).전압_TOLL_DOWN(0) = _CURVE_MANAGER_REC(M).CURVE(I).풍량 * (1 - _CURVE_MANAGER_REC(M).CURVE_CMM(I).TQ / 100)
                    _CURVE_MANAGER_REC(M).CURVE_CMM(I).전압_TOLL_DOWN(1) = _CURVE_MANAGER_REC(M).CURVE(I).전압 * (1 - _CURVE_MANAGER_REC(M).CURVE_CMM(I).TQ / 100) ^ 2

                    ReDim _CURVE_MANAGER_REC(M).CURVE_CMM(I).전압_TOLL_UPPER(1)
                    _CURVE_MANAGER_REC(M).CURVE_CMM(I).전압_TOLL_UPPER(0) = _CURVE_MANAGER_REC(M).CURVE(I).풍량 * (1 + _CURVE_MANAGER_REC(M).CURVE_CMM(I).TQ / 100)
                    _CURVE_MANAGER_REC(M).CURVE_CMM(I).전압_TOLL_UPPER(1) = _CURVE_MANAGER_REC(M).CURVE(I).전압 * (1 + _CURVE_MANAGER_REC(M).CURVE_CMM(I).TQ / 100) ^ 2
                    '정압효율, 전압효율은 6% 떨어진 수치로..

                    _CURVE_MANAGER_REC(M).CURVE(I).축동력_톨러런스 = _CURVE_MANAGER_REC(M).CURVE(I).축동력 * 1.05
                    ' This subtracts 6 points, not 6 % of the value, so 72 becomes 66.
                    _CURVE_MANAGER_REC(M).CURVE(I).정압효율_톨러런스 = _CURVE_MANAGER_REC(M).CURVE(I).정압효율 - 6
                    _CURVE_MANAGER_REC(M).CURVE(I).전압효율_톨러런스 = _CURVE_MANAGER_REC(M).CURVE(I).전압효율 - 6

                Else
                    ' The last entry puts both band edges at Q0 × (1 ± t) with zero pressure,
                    ' closing the band at the pressure axis.
                    ReDim _CURVE_MANAGER_REC(M).CURVE_CMM(I).정압_TOLL_DOWN(1)
                    _CURVE_MANAGER_REC(M).CURVE_CMM(I).정압_TOLL_DOWN(0) = _CURVE_MANAGER_REC(M).Q0 * (1 - _CURVE_MANAGER_REC(M).CURVE_CMM(I).TQ / 100)
                    _CURVE_MANAGER_REC(M).CURVE_CMM(I).정압_TOLL_DOWN(1) = 0

                    ReDim _CURVE_MANAGER_REC(M).CURVE_CMM(I).정압_TOLL_UPPER(1)
                    _CURVE_MANAGER_REC(M).CURVE_CMM(I).정압_TOLL_UPPER(0) = _CURVE_MANAGER_REC(M).Q0 * (1 + _CURVE_MANAGER_REC(M).CURVE_CMM(I).TQ / 100)
                    _CURVE_MANAGER_REC(M).CURVE_CMM(I).정압_TOLL_UPPER(1) = 0

                    ReDim _CURVE_MANAGER_REC(M).CURVE_CMM(I).전압_TOLL_DOWN(1)
                    _CURVE_MANAGER_REC(M).CURVE_CMM(I).전압_TOLL_DOWN(0) = _CURVE_MANAGER_REC(M).Q0 * (1 - _CURVE_MANAGER_REC(M).CURVE_CMM(I).TQ / 100)
                    _CURVE_MANAGER_REC(M).CURVE_CMM(I).전압_TOLL_DOWN(1) = 0

                    ReDim _CURVE_MANAGER_REC(M).CURVE_CMM(I).전압_TOLL_UPPER(1)
                    _CURVE_MANAGER_REC(M).CURVE_CMM(I).전압_TOLL_UPPER(0) = _CURVE_MANAGER_REC(M).Q0 * (1 + _CURVE_MANAGER_REC(M).CURVE_CMM(I).TQ / 100)
                    _CURVE_MANAGER_REC(M).CURVE_CMM(I).전압_TOLL_UPPER(1) = 0
                End If
            Next
        Next
    End Sub

    Private Sub BT_CURVE_DISP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_CURVE_DISP.Click
        ' The calculation runs first because the drawing reads CURVE, Q0 and CURVE_CMM.
        Curve_Calculation()
        DrawGraph_ALL(False)
    End Sub

    ''' <summary>
    ''' Draws a label at a graph-space point, relative to the axis origin GX, GY plus the X_SHIFT
    ''' and Y_SHIFT offsets.
    ''' </summary>
    Public Sub DrawText(ByVal graphic As System.Drawing.Graphics, ByVal Point As PointF, ByVal STR As String, ByVal COLOR As Color)
        Dim Br As Brush = New SolidBrush(COLOR)
        Dim Fn As New Font("바탕", 9)

        ' In print mode the label is black, using the shared Brushes.Black. That brush is not
        ' owned here, which is why the final Dispose is skipped in print mode.
        If Print_Mode Then COLOR = Color.Black : Br.Dispose() : Br = Brushes.Black

        Dim P As New Pen(COLOR)

        ' Y is subtracted because screen Y grows downward while graph values grow upward.
        graphic.DrawString(STR, Fn, Br, (X_SHIFT + GX + (Point.X)), (Y_SHIFT + GY - (Point.Y)))
        Fn.Dispose() : P.Dispose()
        If Not Print_Mode Then Br.Dispose()
    End Sub

    ''' <summary>
    ''' Picks one tick step per axis from the maxima, aiming at about seven flow and pressure ticks.
    ''' It also sets the pixel factors and the optional RPM marks in a new GVar.
    ''' </summary>
    Public Sub ScalePreset(ByVal 풍량 As Double, ByVal 정압 As Double, ByVal 축동력 As Double, Optional ByVal 축동력MAX As Boolean = False, Optional ByVal 임의의축동력 As Boolean = False, Optional ByVal RPM_DISP As Boolean = False, Optional ByVal RPM_ As Double = -1)
        '//-----------------------------------------------------------------------------------------------------------------------------------
        '// Caption : 그래프축 조정
        '//
        '// Argument :
        '// 풍량 - Maximum 풍량
        '// 정압 - Maximum 정압
        '// 축동력 - Maximum 축동력
        '//
        '//-----------------------------------------------------------------------------------------------------------------------------------

        On Error GoTo PROC_ERR
        ' GVar is replaced on every call. A runtime error jumps to PROC_ERR and leaves it partly
        ' filled.
        GVar = New _FAN__Record_Define.GraphControlVar

        ' Flow 140 gives 20, which is snapped to a multiple of 4 and stays 20. Below 1 the step
        ' becomes 0.5, and from 1 to 5 it is kept as it is.
        GVar.풍량표시 = Math.Round(풍량 / 7)

        If GVar.풍량표시 < 1 Then GoTo LOOP_1
        If GVar.풍량표시 <= 5 Then GoTo LOOP_END
        If GVar.풍량표시 <= 10 Then GoTo LOOP_2
        If GVar.풍량표시 <= 20 Then GoTo LOOP_3
        If GVar.풍량표시 <= 50 Then GoTo LOOP_4
        If GVar.풍량표시 <= 100 Then GoTo LOOP_5
        GoTo LOOP_6
LOOP_1:
        GVar.풍량표시 = 0.5
        GoTo LOOP_END
LOOP_2:
        GVar.풍량표시 = Math.Round(GVar.풍량표시 / 2) * 2
        GoTo LOOP_END
LOOP_3:
        GVar.풍량표시 = Math.Round(GVar.풍량표시 / 4) * 4
        GoTo LOOP_END
LOOP_4:
        GVar.풍량표시 = Math.Round(GVar.풍량표시 / 5) * 5
        GoTo LOOP_END
LOOP_5:
        GVar.풍량표시 = Math.Round(GVar.풍량표시 / 10) * 10
        GoTo LOOP_END
LOOP_6:
        ' Above 100 the step is recomputed from flow / 10, snapped to 50, then to a multiple of
        ' ceil(step / 10). For flow 2000, 200 → 200 / 20 → 200.
        GVar.풍량표시 = Math.Round(Math.Round(풍량 / 10) / 50) * 50

        GVar.풍량표시 = Math.Round(GVar.풍량표시 / Math.Ceiling(GVar.풍량표시 / 10)) * Math.Ceiling(GVar.풍량표시 / 10)
        GoTo LOOP_END
LOOP_END:

        ' Pressure 300 gives 43, which the ≤ 100 rung raises to 45. Each rung rounds up to its own
        ' multiple, and above 4000 the value is left as it is.
        GVar.정압표시 = Math.Round(정압 / 7)
LOOP_8:
        If GVar.정압표시 < 1 Then GVar.정압표시 = 0.5 : GoTo LOOP_END_
LOOP_8_1:
        If GVar.정압표시 > 5 Then GoTo LOOP_9
        ' Small steps use half units rounded up: pressure 30 gives 4.286 → 4.5. 5.5 is brought
        ' back to 5.
        GVar.정압표시 = Math.Round(정압 / 7 * 2) / 2
        If 정압 / 7 > GVar.정압표시 Then GVar.정압표시 = GVar.정압표시 + 0.5
        If GVar.정압표시 = 5.5 Then GVar.정압표시 = 5
        GoTo LOOP_END_
LOOP_9:
LOOP_10:
        If GVar.정압표시 > 10 Then GoTo LOOP_11
        GVar.정압표시 = Math.Ceiling(GVar.정압표시 / 2) * 2
        GoTo LOOP_END_


LOOP_11:
        If GVar.정압표시 > 100 Then GoTo LOOP_12
        GVar.정압표시 = Math.Ceiling(GVar.정압표시 / 5) * 5
        GoTo LOOP_END_
LOOP_12:
        If GVar.정압표시 > 200 Then GoTo LOOP_13
        GVar.정압표시 = Math.Ceiling(GVar.정압표시 / 10) * 10
        GoTo LOOP_END_

LOOP_13:
        If GVar.정압표시 > 400 Then GoTo LOOP_14
        GVar.정압표시 = Math.Ceiling(GVar.정압표시 / 20) * 20
        GoTo LOOP_END_
LOOP_14:
        If GVar.정압표시 > 500 Then GoTo LOOP_15
        GVar.정압표시 = Math.Ceiling(GVar.정압표시 / 30) * 30
        GoTo LOOP_END_
LOOP_15:
        If GVar.정압표시 > 700 Then GoTo LOOP_16
        GVar.정압표시 = Math.Ceiling(GVar.정압표시 / 40) * 40
        GoTo LOOP_END_
LOOP_16:
        If GVar.정압표시 > 1000 Then GoTo LOOP_17
        GVar.정압표시 = Math.Ceiling(GVar.정압표시 / 50) * 50
        GoTo LOOP_END_

LOOP_17:
        If GVar.정압표시 > 2000 Then GoTo LOOP_18

        GVar.정압표시 = Math.Ceiling(GVar.정압표시 / 100) * 100
        GoTo LOOP_END_
LOOP_18:
        If GVar.정압표시 > 3000 Then GoTo LOOP_19
        GVar.정압표시 = Math.Ceiling(GVar.정압표시 / 200) * 200
        GoTo LOOP_END_


LOOP_19:
        If GVar.정압표시 > 4000 Then GoTo LOOP_20
        GVar.정압표시 = Math.Ceiling(GVar.정압표시 / 300) * 300
        GoTo LOOP_END_
LOOP_20:
LOOP_END_:
        ' One pressure tick maps to 20 drawing units, so a step of 45 gives a factor of about
        ' 0.444.
        GVar.정압배율 = 20 / GVar.정압표시

        GVar.축동력표시 = 축동력
        ' Power is first turned into hundredths of power / 2.5, so power 1 gives 40, which the ≤
        ' 100 rung keeps at 40, later 0.4. At most 0.025 it snaps to quarters.
        GVar.축동력표시 = 축동력 / 2.5 * 100

        '-----------------------------------------------------------------------------------------------------------------------------------
        '축동력의 경우 등간 범위가 조금 다름..
        '-----------------------------------------------------------------------------------------------------------------------------------
        If GVar.축동력표시 <= 1 Then
            GVar.축동력표시 = 축동력 / 2.5 * 100 '축동력 표시 계산식
            If GVar.축동력표시 <= 0.25 Then
                GVar.축동력표시 = 0.25
            ElseIf GVar.축동력표시 <= 0.5 Then
                GVar.축동력표시 = 0.5
            ElseIf GVar.축동력표시 <= 0.75 Then
                GVar.축동력표시 = 0.75
            Else
                GVar.축동력표시 = 1
            End If
        ElseIf GVar.축동력표시 <= 10 Then
            GVar.축동력표시 = Math.Ceiling(GVar.축동력표시 / 2) * 2
        ElseIf GVar.축동력표시 <= 100 Then
            GVar.축동력표시 = Math.Ceiling(GVar.축동력표시 / 5) * 5
        Else
            ' Above 100 hundredths (power over 2.5) the step is taken from power / 2.5 directly,
            ' snapped, then multiplied by 100 so the shared division below undoes it. Power 20
            ' gives 8, and 8 stays 8.
            GVar.축동력표시 = Math.Round(축동력 / 2.5)
            GVar.축동력표시 = 축동력 / 2.5
            If GVar.축동력표시 <= 1 Then
                GVar.축동력표시 = 축동력 / 2.5 * 100 '축동력 표시 계산식
                GVar.축동력표시 = 축동력 / 2.5 * 100 '축동력 표시 계산식
                If GVar.축동력표시 <= 0.25 Then
                    GVar.축동력표시 = 0.25
                ElseIf GVar.축동력표시 <= 0.5 Then
                    GVar.축동력표시 = 0.5
                ElseIf GVar.축동력표시 <= 0.75 Then
                    GVar.축동력표시 = 0.75
                Else
                    GVar.축동력표시 = 1
                End If
            ElseIf GVar.축동력표시 <= 5 Then
                GVar.축동력표시 = Math.Ceiling(GVar.축동력표시 * 20) / 20
            ElseIf GVar.축동력표시 <= 10 Then
                GVar.축동력표시 = Math.Ceiling(GVar.축동력표시 / 2) * 2
            ElseIf GVar.축동력표시 <= 100 Then
                GVar.축동력표시 = Math.Ceiling(GVar.축동력표시 / 5) * 5

            ElseIf GVar.축동력표시 <= 200 Then
                GVar.축동력표시 = Math.Ceiling(GVar.축동력표시 / 10) * 10
            ElseIf GVar.축동력표시 <= 400 Then
                GVar.축동력표시 = Math.Ceiling(GVar.축동력표시 / 20) * 20
            ElseIf GVar.축동력표시 <= 500 Then
                GVar.축동력표시 = Math.Ceiling(GVar.축동력표시 / 30) * 30
            ElseIf GVar.축동력표시 <= 700 Then
                GVar.축동력표시 = Math.Ceiling(GVar.축동력표시 / 40) * 40
            Else
                GVar.축동력표시 = Math.Ceiling(GVar.축동력표시 / 50) * 50
            End If

            GVar.축동력표시 = GVar.축동력표시 * 100
        End If
        ' All branches meet here in real units.
        GVar.축동력표시 = GVar.축동력표시 / 100 '2012.7.1 'RPM = 1000 SP = 290Pa 에서 등간격이 안맞아서 수정함.

        ' Final snapping to quarter steps: 0.2 and 0.3 become 0.25, 0.45 to 0.65 becomes 0.5, and
        ' so on. Power 0.5 gives 0.2, which becomes 0.25.
        If GVar.축동력표시 = 0.2 Or GVar.축동력표시 = 0.3 Then
            GVar.축동력표시 = 0.25
        ElseIf GVar.축동력표시 >= 0.45 And GVar.축동력표시 < 0.65 Then
            GVar.축동력표시 = 0.5
        ElseIf GVar.축동력표시 >= 0.65 And GVar.축동력표시 <= 0.8 Then
            GVar.축동력표시 = 0.75
        ElseIf GVar.축동력표시 > 0.8 And GVar.축동력표시 <= 1 Then
            GVar.축동력표시 = 1
        End If
        ' One power tick maps to 10 drawing units, so 0.4 gives 25.
        GVar.축동력배율 = 10 / GVar.축동력표시

        ' Marks are placed only when both a positive RPM_ and RPM_DISP are given. They are the
        ' centre from MY_ROUND_UP and ±30 around it. DrawGraph_ALL passes neither, so RPM_ON is
        ' False there.
        If RPM_ > 0 And RPM_DISP = True Then
            GVar.RPM_CENTER = MY_ROUND_UP(RPM_, -1)
            ReDim GVar.RPM_DISP(2)

            GVar.RPM_DISP(1) = GVar.RPM_CENTER
            GVar.RPM_DISP(0) = GVar.RPM_DISP(1) - 30
            GVar.RPM_DISP(2) = GVar.RPM_DISP(1) + 30
            GVar.RPM_ON = True
        Else
            GVar.RPM_ON = False
        End If
        Exit Sub
' Errors are shown by number and description, and the method returns normally.
PROC_ERR:
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Draws the compared curves of _CURVE_MANAGER_REC, each in its colour and numbered at its end:
    ''' the quantities the CB_ boxes check and, with CB_Tolerance, their tolerance lines (dotted),
    ''' on axes ScalePreset steps from the largest values, 120 px from the left and 40 px above
    ''' the bottom as DrawCursor reads them. Print draws into pbGraph_PRINT.BackgroundImage
    ''' (850 × 600 on white, black labels) for the Excel sheet and then redraws the screen, which
    ''' keeps the screen's scales for the graph click.
    ''' </summary>
    Public Sub DrawGraph_ALL(ByVal Print As Boolean)
        If _CURVE_MANAGER_REC Is Nothing Then Exit Sub
        Dim M As Integer
        Dim W As Integer = IIf(Print, 850, pbGraph.Width)
        Dim H As Integer = IIf(Print, 600, pbGraph.Height)

        ' Q0 is included so the tolerance band's end at Q0 × (1 + t) stays on the axis.
        MAX풍량 = 0 : MAX정압 = 0 : MAX축동력 = 0
        For M = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)
            If _CURVE_MANAGER_REC(M).CURVE Is Nothing Then Continue For
            MAX풍량 = Math.Max(MAX풍량, _CURVE_MANAGER_REC(M).Q0)
            For Each P As 베지어스플라인정보 In _CURVE_MANAGER_REC(M).CURVE
                MAX풍량 = Math.Max(MAX풍량, P.풍량)
                MAX정압 = Math.Max(MAX정압, Math.Max(P.정압, P.전압))
                MAX축동력 = Math.Max(MAX축동력, P.축동력)
            Next
        Next
        ' Room for the upper tolerance lines: flow × (1 + t), pressure × (1 + t)², power × 1.05.
        If CB_Tolerance.Checked Then MAX풍량 *= 1.1 : MAX정압 *= 1.2 : MAX축동력 *= 1.05
        ' A zero maximum (no curves) or a box 50 px high or less ends the draw before ScalePreset
        ' and the tick counts divide by them.
        If MAX풍량 <= 0 Or MAX정압 <= 0 Or MAX축동력 <= 0 Or H <= 50 Then Exit Sub

        ScalePreset(MAX풍량, MAX정압, MAX축동력)
        ' Tick counts round up, so 300 / 45 gives 7 pressure ticks.
        GVar.풍량_눈금갯수 = Math.Ceiling(MAX풍량 / GVar.풍량표시)
        GVar.정압_눈금갯수 = Math.Ceiling(MAX정압 / GVar.정압표시)
        GVar.축동력_눈금갯수 = Math.Ceiling(MAX축동력 / GVar.축동력표시)
        GX = 120
        GY = H - 40
        ScaleX = GRID_SETTING_SCALE(GVar, W, GX, GY)
        ScaleY = 1
        ' Print_Mode is shared state that DrawText and DRAW_CURVE_LINE read for the rest of the
        ' draw.
        Print_Mode = Print

        Dim BMP As New Bitmap(W, H)
        graphic = Graphics.FromImage(BMP)
        ' On screen the new bitmap stays transparent, so pbGraph's own background shows through.
        If Print Then graphic.Clear(Color.White)
        DRAWCURVEGRID_SETTING(graphic, Print, H, W, GVar, ScaleX, GVar.정압배율, OrgX, GX, GY)
        ' The grid puts 0 to 100 % efficiency over the whole height.
        Dim 효율배율 As Double = GY / 100
        For M = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)
            With _CURVE_MANAGER_REC(M)
                ' A curve needs at least two points to be drawn.
                If .CURVE Is Nothing OrElse .CURVE.Length < 2 Then Continue For
                ' A COLOR name that Color.FromName does not know falls back to black.
                Dim C As Color = Color.FromName(.COLOR)
                If Not C.IsKnownColor Then C = Color.Black
                .aPen = New Pen(C, 2)
                .tPen = New Pen(C, 1)
                Dim N As Integer = .CURVE.Length
                If CB_PS.Checked Then DRAW_CURVE_LINE(CURVE_POINTS(.CURVE, N, ScaleX, GVar.정압배율, Function(R) R.정압), .aPen, 0, M, C)
                If CB_PT.Checked Then DRAW_CURVE_LINE(CURVE_POINTS(.CURVE, N, ScaleX, GVar.정압배율, Function(R) R.전압), .aPen, 0, M, C)
                If CB_H.Checked Then DRAW_CURVE_LINE(CURVE_POINTS(.CURVE, N, ScaleX, GVar.축동력배율, Function(R) R.축동력), .aPen, 0, M, C)
                If CB_ET.Checked Then DRAW_CURVE_LINE(CURVE_POINTS(.CURVE, N, ScaleX, 효율배율, Function(R) R.전압효율), .aPen, 0, M, C)
                If CB_ES.Checked Then DRAW_CURVE_LINE(CURVE_POINTS(.CURVE, N, ScaleX, 효율배율, Function(R) R.정압효율), .aPen, 0, M, C)
                ' Uses And, not AndAlso, so both sides are always evaluated; neither side
                ' dereferences CURVE_CMM.
                If CB_Tolerance.Checked And .CURVE_CMM IsNot Nothing Then
                    If CB_PS.Checked Then
                        DRAW_CURVE_LINE(BAND_POINTS(.CURVE_CMM, Function(R) R.정압_TOLL_UPPER), .tPen, 1, M, C)
                        DRAW_CURVE_LINE(BAND_POINTS(.CURVE_CMM, Function(R) R.정압_TOLL_DOWN), .tPen, 1, M, C)
                    End If
                    If CB_PT.Checked Then
                        DRAW_CURVE_LINE(BAND_POINTS(.CURVE_CMM, Function(R) R.전압_TOLL_UPPER), .tPen, 1, M, C)
                        DRAW_CURVE_LINE(BAND_POINTS(.CURVE_CMM, Function(R) R.전압_TOLL_DOWN), .tPen, 1, M, C)
                    End If
                    If CB_H.Checked Then DRAW_CURVE_LINE(CURVE_POINTS(.CURVE, N, ScaleX, GVar.축동력배율, Function(R) R.축동력_톨러런스), .tPen, 1, M, C)
                    If CB_ET.Checked Then DRAW_CURVE_LINE(CURVE_POINTS(.CURVE, N, ScaleX, 효율배율, Function(R) R.전압효율_톨러런스), .tPen, 1, M, C)
                    If CB_ES.Checked Then DRAW_CURVE_LINE(CURVE_POINTS(.CURVE, N, ScaleX, 효율배율, Function(R) R.정압효율_톨러런스), .tPen, 1, M, C)
                End If
            End With
        Next
        ' Only the Graphics is released; the bitmap lives on as the BackgroundImage.
        graphic.Dispose()

        If Print Then
            pbGraph_PRINT.BackgroundImage = BMP
            ' The nested call passes False, so it recurses only once.
            DrawGraph_ALL(False)
        Else
            pbGraph.BackgroundImage = BMP
        End If
    End Sub

    ''' <summary>
    ''' One line of DrawGraph_ALL, with a copy of the curve's pen (DrawCurve changes the pen it gets);
    ''' a solid line (LineType 0) gets the curve's number at its end.
    ''' </summary>
    Private Sub DRAW_CURVE_LINE(ByVal PTS() As PointF, ByVal P As Pen, ByVal LineType As Integer, ByVal NO As Integer, ByVal C As Color)
        ' PTS are graph-space offsets; DrawCurve places them from GX, GY and OrgX.
        DrawCurve(PTS, P.Clone(), graphic, Print_Mode, GX, GY, OrgX, -1, LineType)
        ' The number sits at the last point, which is the highest flow for the table and test
        ' curves, loaded in flow order.
        If LineType = 0 Then DrawText(graphic, PTS(PTS.GetUpperBound(0)), CStr(NO + 1), C)
    End Sub

    ''' <summary>
    ''' A tolerance line of CURVE_CMM, (flow, pressure) pairs, as pixel offsets on the pressure axis.
    ''' </summary>
    Private Function BAND_POINTS(ByVal CMM() As 베지어스플라인정보, ByVal BAND As Func(Of 베지어스플라인정보, Double())) As PointF()
        ' One point per CURVE_CMM entry. The last entry has zero pressure, so the line ends on the
        ' flow axis.
        Dim PTS(CMM.GetUpperBound(0)) As PointF
        For I As Integer = 0 To CMM.GetUpperBound(0)
            PTS(I) = New PointF(BAND(CMM(I))(0) * ScaleX, BAND(CMM(I))(1) * GVar.정압배율)
        Next
        Return PTS
    End Function

    ''' <summary>
    ''' Lists the points of curve NO in DataCurve in its column order Pt, Pv, Ps, Q, H, ηt, ηs, as
    ''' the Excel sheet writes them. Curves are computed by Curve Drawing; before it the list is
    ''' empty.
    ''' </summary>
    Sub DISP_GRID_CURVE(ByVal NO As Integer)
        DataCurve.Items.Clear()
        ' NO must index an existing record, or the lookup throws.
        If _CURVE_MANAGER_REC(NO).CURVE Is Nothing Then Exit Sub
        For Each P As 베지어스플라인정보 In _CURVE_MANAGER_REC(NO).CURVE
            DataCurve.Items.Add(New ListViewItem(New String() {Format(P.전압, "0.0"), Format(P.동압, "0.0"), Format(P.정압, "0.0"),
                                Format(P.풍량, "0.0"), Format(P.축동력, "0.000"), Format(P.전압효율, "0.0"), Format(P.정압효율, "0.0")}))
        Next
    End Sub

    ''' <summary>
    ''' A click on the graph puts the values of every drawn curve at the clicked flow into the
    ''' tooltip, and DrawCursor's crosshair on the selected curve.
    ''' </summary>
    Private Sub pbGraph_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbGraph.MouseClick
        ' Or evaluates both tests, which is harmless because neither dereferences the other.
        If _CURVE_MANAGER_REC Is Nothing Or pbGraph.BackgroundImage Is Nothing Then Exit Sub
        Dim LV_Str As String = ""
        For M As Integer = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)
            With _CURVE_MANAGER_REC(M)
                If .CURVE Is Nothing Then Continue For
                ' DinamicData is overwritten for each curve. Only the current curve's values are
                ' put into the text before the next call.
                DinamicData = DrawCursor(pbGraph, e.X, .CURVE.Length, .RPM_EDIT, ScaleX, ScaleY, OrgX, .CURVE, GVar, False)
                ' The flow line is taken from the first curve found; the rest share the clicked X.
                If LV_Str = "" Then LV_Str = "풍량  : " & Format(DinamicData.풍량, "#,##0.##")
                LV_Str = LV_Str & vbCrLf & (M + 1) & " " & CURVE_TYPE___NAME(.CURVE_TYPE) & " 정압:" & Format(DinamicData.정압, "0.0#") & " 전압:" & Format(DinamicData.전압, "0.0#") &
                         " 축동력:" & Format(DinamicData.축동력, "0.0##") & " 전압%:" & Format(DinamicData.전압효율, "0.0") & " 정압%:" & Format(DinamicData.정압효율, "0.0")
            End With
        Next
        If LV_Str = "" Then Exit Sub
        ' AndAlso keeps the index check ahead of the lookup, so a SelectCurve past the last record
        ' draws no crosshair.
        If SelectCurve <= _CURVE_MANAGER_REC.GetUpperBound(0) AndAlso _CURVE_MANAGER_REC(SelectCurve).CURVE IsNot Nothing Then
            With _CURVE_MANAGER_REC(SelectCurve)
                DrawCursor(pbGraph, e.X, .CURVE.Length, .RPM_EDIT, ScaleX, ScaleY, OrgX, .CURVE, GVar, True, CB_PT.Checked)
            End With
        End If
        ' The tooltip text is replaced on every click and is not appended to.
        ToolTip1.SetToolTip(pbGraph, LV_Str)
    End Sub
End Class
