' Scales tested fan performance and sound data to a new wheel diameter and speed, and draws and
' tabulates the resulting catalogue curves. AMCA_성능_CACULATION converts one test point with the
' fan laws and a compressibility factor. It passes each sound test point through
' AMCA_SOUND_CACULATION and interpolates the dB(A) at the converted flow with GET_LINE_POINT.
' Module-level arrays and masters (AMCA_SEARCH, AMCA_CURVE, AMCA_소음_D, AMCA_성능_M,
' AMCA_CONVERSION_UNIT, _WINDOWS_COLOR_, QA_FEG_CURVE_REC) are shared state: the readers here fill
' them, and the constructors, GET_AMCA_SOUND and the drawing code read them. For a chart,
' AMCA_AXIS_SET lays out the axes from a catalogue record, DrawGraph_Array_Grid sets GRAPHIC_CURVE
' and the scales and draws the frame, and DrawGraph_Array then plots the curves AMCA_RPM_CURVE
' builds; DRAW_GRAPHIC_LINE and ARRAY_XY rely on that order. AMCA_CHART_MAKE turns the same curves
' into a table of flow and pressure pairs.
Imports System.Data.OleDb

Module Mod_Curve_CALCULATION
    ''' <summary>
    ''' Unit factors kept in AMCA_CONVERSION_UNIT. DATA_CONVERSION_SET fills the pressure, flow and
    ''' power factors from a test's unit basis, and GET_AMCA_SOUND saves and restores the whole
    ''' value around its calculation.
    ''' </summary>
    Public Structure _AMCA_CONVERSION
        Dim 압력_변환 As Double
        Dim 풍량_변환 As Double
        Dim 축동력_변환 As Double
        Dim 압력_변환_OLD As Double
        Dim 풍량_변환_OLD As Double
        Dim 축동력_변환_OLD As Double
    End Structure
    ''' <summary>
    ''' One tested curve point in the shape the module array AMCA_SEARCH holds. The second and third
    ''' AMCA_성능_CACULATION constructors read it by index K, taking X, Z, KP and the two efficiencies
    ''' along with the flows and pressures.
    ''' </summary>
    Public Structure _AMCA_SEARCH
        Dim AMCA_NO As Integer
        Dim 풍량 As Double
        Dim 정압 As Double
        Dim 축동력 As Double
        Dim 전압 As Double

        Dim 동압 As Double
        Dim KP As Double
        Dim ETAT As Double
        Dim ETAS As Double
        Dim X As Double
        Dim Z As Double
    End Structure
    ''' <summary>
    ''' Same fields as _AMCA_SEARCH, held in AMCA_CURVE. The third AMCA_성능_CACULATION constructor
    ''' reads this array instead when SEARCH_CURVE is False.
    ''' </summary>
    Public Structure _AMCA_CURVE
        Dim AMCA_NO As Integer
        Dim 풍량 As Double
        Dim 정압 As Double
        Dim 축동력 As Double
        Dim 전압 As Double

        Dim 동압 As Double
        Dim KP As Double
        Dim ETAT As Double
        Dim ETAS As Double
        Dim X As Double
        Dim Z As Double
    End Structure
    ''' <summary>
    ''' One row of the colour table that _WINDOWS_COLOR_T_INIT loads. DrawGraph_Array builds its
    ''' pens from R, G and B, which are looked up by COLOR_NAME through SELECT_WINDOWS_COLOR_.
    ''' </summary>
    Public Structure _WINDOWS_COLOR_RECORD
        Dim COLOR_CODE As String
        Dim COLOR_NAME As String

        Dim R As Byte
        Dim G As Byte
        Dim B As Byte
        Dim RGB As ULong
    End Structure

    ''' <summary>
    ''' Performance point handed to the fourth AMCA_성능_CACULATION constructor as ORG_DATA. There Q,
    ''' Pt, Ps, Pv, H, Kpc, etat, etas and Z serve as the test values to be scaled.
    ''' </summary>
    Public Structure 성능자료_MASTER
        Dim Num As Integer
        Dim Pt As Double
        Dim Pv As Double
        Dim Ps As Double

        Dim Q As Double
        Dim H As Double
        Dim Kpc As Double
        Dim etat As Double
        Dim etas As Double
        Dim RPM As Double

        Dim CMM As Double
        Dim mmAq As Double
        Dim 소음 As Double
        Dim X As Double
        Dim Z As Double
    End Structure

    ''' <summary>
    ''' Converts test point K of a fan curve to the diameter DIA_CONV and speed RPM_CONV, leaving
    ''' every result in public fields. Each constructor with arguments takes the same steps: read
    ''' the test conditions from the masters, build one AMCA_SOUND_CACULATION per sound test point,
    ''' read point K, compute Kpc, scale pressure, flow and power, then interpolate dB at the new
    ''' flow. The constructors differ only in where the curve and sound rows come from and in the
    ''' unit of the sound flow axis.
    ''' </summary>
    Public Class AMCA_성능_CACULATION
        ''' <summary>
        ''' Barometric pressure in pascals: the master's Pb text times 3386.389, the pascals in one
        ''' inch of mercury.
        ''' </summary>
        Public PA As Double
        Public Num As Double
        Public Pt As Double
        Public Pv As Double
        Public Ps As Double

        Public Q As Double
        Public H As Double
        Public Kpc As Double
        Public etat As Double
        Public etas As Double
        Public RPM As Double
        ''' <summary>
        ''' LL, MM and NN are the intermediate terms of the Kpc series: LL is the speed and size
        ''' ratio, MM is LL times the point's Z, and NN is the efficiency term.
        ''' </summary>
        Public LL As Double
        Public MM As Double
        Public NN As Double

        Public CMM As Double
        Public mmAq As Double
        Public mmAq_t As Double
        Public dB As Double
        Public BKw As Double
        Public t_mmAq As Double

        Public 풍량 As Double
        Public 전압 As Double
        Public 정압 As Double
        Public 동압 As Double
        Public 축동력 As Double
        Public 전압효율 As Double
        Public 정압효율 As Double
        Public KP As Double
        ''' <summary>
        ''' Pb times 25.4. In the scaling it appears only as the ratio Pb/Pb, which is 1 for any
        ''' nonzero value.
        ''' </summary>
        Public Pb As Double
        Public rho As Double
        Public X As Double
        Public Z As Double
        Public SHR As Double
        Public T_Dia As Double
        Public DIA As Double
        Public T_RPM As Double
        ''' <summary>
        ''' Sound grid column names in band order, 63 Hz up to 8 kHz. Index J here matches 소음_DB(J)
        ''' and the band order of AMCA_SOUND_CACULATION.
        ''' </summary>
        Public DB_STR() As String = {"63", "125", "250", "500", "1K", "2k", "4k", "8k"}
        ''' <summary>
        ''' Buffer of eight band levels, reused for every sound row. AMCA_SOUND_CACULATION copies
        ''' each value into its own Lw, so overwriting it for the next row leaves the earlier points
        ''' intact.
        ''' </summary>
        Public 소음_DB(7) As Double


        Public DATA As 성능자료_MASTER
        ''' <summary>
        ''' One converted sound test point per row. Their flows and overall levels feed 소음_풍량 and
        ''' 소음_소음.
        ''' </summary>
        Public AMCA_SOUND() As AMCA_SOUND_CACULATION
        Public Blade As Double
        Public 소음_DIA As Double
        Public 소음_RPM As Double
        ''' <summary>
        ''' 소음_풍량 and 소음_소음 are the x and y tables GET_LINE_POINT uses to find dB. Their flow unit
        ''' depends on the constructor: m³/s as AMCA_SOUND_CACULATION returns it in the first and
        ''' fifth, ×60 (m³/min) in the third, and ×풍량_변환 in the fourth.
        ''' </summary>
        Public 소음_풍량() As Double
        Public 소음_소음() As Double

        ''' <summary>
        ''' Masters kept on the instance by the grid and array constructors. The second and third
        ''' constructors write the module-level AMCA_성능_M and AMCA_소음_M instead.
        ''' </summary>
        Public AMCA_성능 As AMCA_MASTER
        Public AMCA_소음 As AMCA_MASTER
        Public Sub New()

        End Sub
        ''' <summary>
        ''' Grid form. Sound rows come from DataGrid소음 and point K from CurveDataGrid, looked up by
        ''' column name. The grids must carry 풍량, 정압 and the eight DB_STR columns, and X, Z, 전압, 동압,
        ''' 축동력, KP, etat and etas.
        ''' </summary>
        Public Sub New(ByVal AMCA_성능_ As AMCA_MASTER, ByVal AMCA_소음_ As AMCA_MASTER, _
                      ByVal RPM_CONV As Double, _
                      ByVal DIA_CONV As Double, ByVal CurveDataGrid As DataGridView, ByVal DataGrid소음 As DataGridView, ByVal K As Integer)
            ' Any runtime error jumps to SUB_ERR_, which shows the number and description. The
            ' object is still created, holding whatever fields were set before the failure.
            On Error GoTo SUB_ERR_
            AMCA_성능 = AMCA_성능_
            AMCA_소음 = AMCA_소음_
            Dim I As Integer
            Dim J As Integer
            SHR = Val(AMCA_성능.SHR)
            PA = Val(AMCA_성능.Pb) * 3386.389
            Pb = Val(AMCA_성능.Pb) * 25.4
            ' The master's rho times 16.028. In the scaling it only ever appears as rho/rho.
            rho = Val(AMCA_성능.rho) * 16.028
            ' Test inlet diameter, from inches to millimetres, so DIA_CONV must be in millimetres
            ' for the ratio DIA/T_Dia. For example, 20 in becomes 508 mm, and a DIA_CONV of 1016
            ' gives a ratio of 2.
            T_Dia = Val(AMCA_성능.InletArea_dia_inch) * 25.4
            ' Test speed, the denominator of every speed ratio below. Val turns empty text into 0,
            ' and Double division by 0 then yields infinity rather than an error.
            T_RPM = Val(AMCA_성능.RPM)
            DIA = DIA_CONV
            RPM = RPM_CONV
            Blade = Val(AMCA_성능.blade)

            소음_DIA = Val(AMCA_소음.InletArea_dia_inch) * 25.4
            소음_RPM = Val(AMCA_소음.RPM_SOUND)

            ' With an empty sound grid, RowCount − 1 is −1, which makes zero-length arrays, so the
            ' loop below does not run.
            ReDim 소음_풍량(DataGrid소음.RowCount - 1)
            ReDim 소음_소음(DataGrid소음.RowCount - 1)

            ReDim AMCA_SOUND(DataGrid소음.RowCount - 1)
            ' 풍량 and 정압 serve as scratch values for each sound row here. They are overwritten by
            ' point K further down.
            For I = 0 To DataGrid소음.RowCount - 1
                풍량 = DataGrid소음.Item(DataGrid소음.Columns("풍량").Index, I).Value
                정압 = DataGrid소음.Item(DataGrid소음.Columns("정압").Index, I).Value
                For J = 0 To 7
                    소음_DB(J) = DataGrid소음.Item(DataGrid소음.Columns(DB_STR(J)).Index, I).Value
                Next
                ' Pairs the converted speed and diameter with the sound test's own diameter (mm)
                ' and speed. The curve test's T_Dia and T_RPM are not used for sound.
                AMCA_SOUND(I) = New AMCA_SOUND_CACULATION(RPM, Blade, DIA, 소음_DIA, 소음_RPM, 풍량, 정압, 소음_DB)
                소음_풍량(I) = AMCA_SOUND(I).풍량()
                소음_소음(I) = AMCA_SOUND(I).소음()
            Next I

            ' With no curve rows the sound data stays built but Q, Pt, H and dB stay 0.
            If CurveDataGrid.RowCount <= 0 Then Exit Sub
            X = CurveDataGrid.Item(CurveDataGrid.Columns("X").Index, K).Value
            Z = CurveDataGrid.Item(CurveDataGrid.Columns("Z").Index, K).Value
            ' One-based point number shown to the user for index K.
            Num = K + 1

            풍량 = CurveDataGrid.Item(CurveDataGrid.Columns("풍량").Index, K).Value
            전압 = CurveDataGrid.Item(CurveDataGrid.Columns("전압").Index, K).Value
            정압 = CurveDataGrid.Item(CurveDataGrid.Columns("정압").Index, K).Value
            동압 = CurveDataGrid.Item(CurveDataGrid.Columns("동압").Index, K).Value
            축동력 = CurveDataGrid.Item(CurveDataGrid.Columns("축동력").Index, K).Value
            ' KP is the test point's own compressibility factor. The scaling multiplies by KP/Kpc
            ' to carry a point from the test's compressibility to the new one.
            KP = CurveDataGrid.Item(CurveDataGrid.Columns("KP").Index, K).Value
            전압효율 = CurveDataGrid.Item(CurveDataGrid.Columns("etat").Index, K).Value
            정압효율 = CurveDataGrid.Item(CurveDataGrid.Columns("etas").Index, K).Value
            ' Only values of 100 or more are divided: 100 becomes 1 and 250 becomes 2.5, while
            ' 0.85 and 85 pass unchanged. The later formulas take them as fractions.
            If 전압효율 >= 100 Then 전압효율 = 전압효율 / 100
            If 정압효율 >= 100 Then 정압효율 = 정압효율 / 100

            '-----------------------------------------------------성능자료 보정

            NN = 전압효율 * SHR / (SHR - 1)
            ' For nonzero Pb and rho, and SHR other than 1, the Pb, rho and SHR factors each
            ' cancel to 1, so LL = (RPM/T_RPM)²·(DIA/T_Dia)². For example, 1800 rpm against 1200
            ' and 1016 mm against 508 give 2.25 × 4 = 9.
            LL = ((Pb / Pb) * (rho / rho) * ((RPM / T_RPM) ^ 2) _
                    * ((DIA / T_Dia) ^ 2) * (SHR / (SHR - 1)) * ((SHR - 1) / SHR))
            ' MM scales the test point's Z by LL. It is read again from the grid, which gives the
            ' same value already held in the Z field.
            MM = LL * CurveDataGrid.Item(CurveDataGrid.Columns("Z").Index, K).Value
            ' Kpc = 1 / (1 + (n−1)·MM/2 + (n−1)(n−2)·MM²/6), with n = NN. MM = 0 gives Kpc = 1.
            ' With n = 3 and MM = 0.01 the sum is 1.0100333, so Kpc ≈ 0.99007.
            Kpc = (1 + (NN - 1) * (MM / 2) + (NN - 1) * (NN - 2) * MM ^ 2 / 6) ^ -1
            ' Total pressure scales with diameter² and speed², times KP/Kpc. A diameter ratio of 2
            ' and a speed ratio of 1.5 multiply it by 4 × 2.25 = 9 before the Kpc correction.
            Pt = 전압 * ((DIA / T_Dia) ^ 2) * ((RPM / T_RPM) ^ 2) * (KP / Kpc) * (rho / rho)
            ' Dynamic and static pressure take the same diameter² and speed² factor but no KP/Kpc
            ' correction. So Pt − Pv need not equal Ps after scaling.
            Pv = 동압 * ((DIA / T_Dia) ^ 2) * ((RPM / T_RPM) ^ 2) * (rho / rho)
            Ps = 정압 * ((DIA / T_Dia) ^ 2) * ((RPM / T_RPM) ^ 2) * (rho / rho)
            ' Flow scales with diameter³ and speed, times KP/Kpc. With ratios 2 and 1.5 that is 8
            ' × 1.5 = 12.
            Q = 풍량 * ((DIA / T_Dia) ^ 3) * (RPM / T_RPM) * (KP / Kpc)
            ' Power scales with diameter⁵ and speed³, times KP/Kpc. With ratios 2 and 1.5 that is
            ' 32 × 3.375 = 108.
            H = 축동력 * ((DIA / T_Dia) ^ 5) * ((RPM / T_RPM) ^ 3) * (KP / Kpc) * (rho / rho)
            ' Efficiency is recomputed from the scaled values rather than copied. With Q in m³/s,
            ' Pt in Pa and H in W (the unit changes below imply these), it is a fraction; H = 0
            ' gives infinity or NaN.
            etat = Q * Pt * Kpc / H
            ' Static efficiency is the total efficiency times the static share of total pressure.
            ' For example, 0.8 with Ps/Pt = 0.75 gives 0.6.
            etas = etat * (Ps / Pt)

            ' The unit changes below show Q in m³/s, Ps and Pt in Pa (9.80665 Pa per mmAq) and H
            ' in W. This line gives m³/min.
            CMM = Q * 60
            mmAq = Ps / 9.80665
            mmAq_t = Pt / 9.80665
            t_mmAq = Pt / 9.80665
            ' Watts to kilowatts.
            BKw = H / 1000

            ' dB is read at Q in m³/s, the same unit as 소음_풍량 in this constructor. With no sound
            ' rows it is 0.
            If DataGrid소음.RowCount > 0 Then
                dB = GET_LINE_POINT(소음_풍량, 소음_소음, Q)
                dB = dB
            Else
                dB = 0
            End If

' Also reached on normal completion. Err.Number is then 0, so no message is shown.
SUB_ERR_:
            If Err.Number <> 0 Then
                Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
            End If

        End Sub

        ''' <summary>
        ''' Curve point only, with no sound: point K comes from the module array AMCA_SEARCH, which
        ''' must be loaded and hold index K, and dB stays 0. The masters are written to the
        ''' module-level AMCA_성능_M and AMCA_소음_M, so this changes the defaults GET_AMCA_SOUND uses.
        ''' </summary>
        Public Sub New(ByVal AMCA_성능_ As AMCA_MASTER, ByVal AMCA_소음_ As AMCA_MASTER, _
                     ByVal RPM_CONV As Double, _
                     ByVal DIA_CONV As Double, ByVal K As Integer)
            ' Errors, such as an unloaded AMCA_SEARCH or K out of range, go to SUB_ERR_ and a
            ' message box.
            On Error GoTo SUB_ERR_

            Dim CTRL_SS_ As Integer
            Dim CTRL_MM_ As Integer

            AMCA_성능_M = AMCA_성능_
            AMCA_소음_M = AMCA_소음_

            CTRL_SS_ = 0
            CTRL_MM_ = 0
            SHR = Val(AMCA_성능_M.SHR)
            PA = Val(AMCA_성능_M.Pb) * 3386.389
            Pb = Val(AMCA_성능_M.Pb) * 25.4
            rho = Val(AMCA_성능_M.rho) * 16.028
            T_Dia = Val(AMCA_성능_M.InletArea_dia_inch) * 25.4
            T_RPM = Val(AMCA_성능_M.RPM)
            DIA = DIA_CONV
            RPM = RPM_CONV
            Blade = Val(AMCA_성능_M.blade)

            ' Point K of the module-level search curve; its Z also drives MM below.
            X = AMCA_SEARCH(K).X
            Z = AMCA_SEARCH(K).Z
            Num = K + 1
            풍량 = (AMCA_SEARCH(K).풍량)
            전압 = (AMCA_SEARCH(K).전압)
            정압 = (AMCA_SEARCH(K).정압)
            동압 = (AMCA_SEARCH(K).동압)
            축동력 = (AMCA_SEARCH(K).축동력)
            KP = (AMCA_SEARCH(K).KP)
            전압효율 = (AMCA_SEARCH(K).ETAT)
            정압효율 = (AMCA_SEARCH(K).ETAS)
            ' Same normalisation as the grid constructor: only efficiencies of 100 or more are
            ' divided by 100.
            If 전압효율 >= 100 Then 전압효율 = 전압효율 / 100
            If 정압효율 >= 100 Then 정압효율 = 정압효율 / 100
            '-----------------------------------------------------성능자료 보정
            NN = 전압효율 * SHR / (SHR - 1)
            ' Same LL as the grid constructor: (RPM/T_RPM)²·(DIA/T_Dia)² once the cancelling
            ' ratios drop out.
            LL = ((Pb / Pb) * (rho / rho) * ((RPM / T_RPM) ^ 2) _
                * ((DIA / T_Dia) ^ 2) * (SHR / (SHR - 1)) * ((SHR - 1) / SHR))
            MM = LL * (AMCA_SEARCH(K).Z)
            Kpc = (1 + (NN - 1) * (MM / 2) + (NN - 1) * (NN - 2) * MM ^ 2 / 6) ^ -1
            Pt = 전압 * ((DIA / T_Dia) ^ 2) * ((RPM / T_RPM) ^ 2) * (KP / Kpc) * (rho / rho)
            Pv = 동압 * ((DIA / T_Dia) ^ 2) * ((RPM / T_RPM) ^ 2) * (rho / rho)
            Ps = 정압 * ((DIA / T_Dia) ^ 2) * ((RPM / T_RPM) ^ 2) * (rho / rho)
            Q = 풍량 * ((DIA / T_Dia) ^ 3) * (RPM / T_RPM) * (KP / Kpc)
            H = 축동력 * ((DIA / T_Dia) ^ 5) * ((RPM / T_RPM) ^ 3) * (KP / Kpc) * (rho / rho)
            etat = Q * Pt * Kpc / H
            etas = etat * (Ps / Pt)

            CMM = Q * 60
            mmAq = Ps / 9.80665
            t_mmAq = Pt / 9.80665
            BKw = H / 1000

            ' Kept equal to t_mmAq so both total-pressure fields read the same, as in the other
            ' constructors.
            mmAq_t = t_mmAq
' Reached on success too; the message appears only when an error was raised.
SUB_ERR_:
            If Err.Number <> 0 Then
                Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
            End If
        End Sub

        ''' <summary>
        ''' Cached form used by GET_AMCA_SOUND. Sound rows come from the module cache AMCA_소음_D and
        ''' the point from AMCA_SEARCH or AMCA_CURVE. Unlike the other constructors it has no On
        ''' Error, so a failure here reaches the caller, whose own handler deals with it. 소음계산 is
        ''' not read.
        ''' </summary>
        Public Sub New(ByVal AMCA_성능_ As AMCA_MASTER, ByVal AMCA_소음_ As AMCA_MASTER, _
                     ByVal RPM_CONV As Double, _
                     ByVal DIA_CONV As Double, ByVal K As Integer, ByVal 소음계산 As Integer, Optional ByVal CMM_DB As Double = -1, Optional ByVal SEARCH_CURVE As Boolean = True)
            Dim I As Integer
            Dim J As Integer
            AMCA_성능_M = AMCA_성능_
            AMCA_소음_M = AMCA_소음_
            J = 0
            SHR = Val(AMCA_성능_M.SHR)
            PA = Val(AMCA_성능_M.Pb) * 3386.389
            Pb = Val(AMCA_성능_M.Pb) * 25.4
            rho = Val(AMCA_성능_M.rho) * 16.028
            T_Dia = Val(AMCA_성능_M.InletArea_dia_inch) * 25.4
            T_RPM = Val(AMCA_성능_M.RPM)
            DIA = DIA_CONV
            RPM = RPM_CONV
            Blade = Val(AMCA_성능_M.blade)

            소음_DIA = Val(AMCA_소음_M.InletArea_dia_inch) * 25.4
            소음_RPM = Val(AMCA_소음_M.RPM_SOUND)

            ' The cache belongs to one test number. It is reloaded through AMCA_소음_OPEN and
            ' AMCA_SEARCH_OPEN when empty, or when its first row's AMCA_NO differs from the
            ' performance test's AMCA_NO.
            If AMCA_소음_D Is Nothing Then
                Call AMCA_소음_OPEN(AMCA_성능_.AMCA_NO)
                Call AMCA_SEARCH_OPEN(AMCA_성능_.AMCA_NO, False)
            Else
                If AMCA_성능_.AMCA_NO <> AMCA_소음_D(0).AMCA_NO Then
                    Call AMCA_소음_OPEN(AMCA_성능_.AMCA_NO)
                    Call AMCA_SEARCH_OPEN(AMCA_성능_.AMCA_NO, False)
                End If
            End If

            ' AMCA_소음_D must hold rows after the reload; a Nothing array raises an exception here
            ' that reaches the caller.
            ReDim 소음_풍량(AMCA_소음_D.GetUpperBound(0))
            ReDim 소음_소음(AMCA_소음_D.GetUpperBound(0))

            ' Lets pending window messages run before the loop, so the form can repaint during a
            ' long load.
            Application.DoEvents()
            ReDim AMCA_SOUND(AMCA_소음_D.GetUpperBound(0))
            For I = 0 To AMCA_소음_D.GetUpperBound(0)
                풍량 = AMCA_소음_D(I).풍량
                정압 = AMCA_소음_D(I).정압
                소음_DB(0) = AMCA_소음_D(I).S_63
                소음_DB(1) = AMCA_소음_D(I).S_125
                소음_DB(2) = AMCA_소음_D(I).S_250
                소음_DB(3) = AMCA_소음_D(I).S_500
                소음_DB(4) = AMCA_소음_D(I).S_1K
                소음_DB(5) = AMCA_소음_D(I).S_2K
                소음_DB(6) = AMCA_소음_D(I).S_4K
                소음_DB(7) = AMCA_소음_D(I).S_8K

                ' The next lines store the converted flow times 60, so 소음_풍량 is in m³/min in this
                ' constructor. That matches CMM and the CMM_DB argument used in the lookup below.
                AMCA_SOUND(I) = New AMCA_SOUND_CACULATION(RPM, Blade, DIA, 소음_DIA, 소음_RPM, 풍량, 정압, 소음_DB)
                소음_풍량(I) = AMCA_SOUND(I).풍량() * 60
                소음_소음(I) = AMCA_SOUND(I).소음()
            Next I

            Num = K + 1
            ' Chooses the source array of point K: AMCA_SEARCH by default, AMCA_CURVE when
            ' SEARCH_CURVE is False. The same choice picks Z for MM below.
            If SEARCH_CURVE Then
                X = AMCA_SEARCH(K).X
                Z = AMCA_SEARCH(K).Z
                풍량 = AMCA_SEARCH(K).풍량
                전압 = AMCA_SEARCH(K).전압
                정압 = AMCA_SEARCH(K).정압
                동압 = AMCA_SEARCH(K).동압
                축동력 = AMCA_SEARCH(K).축동력
                KP = AMCA_SEARCH(K).KP
                전압효율 = AMCA_SEARCH(K).ETAT
                정압효율 = AMCA_SEARCH(K).ETAS
            Else
                X = AMCA_CURVE(K).X
                Z = AMCA_CURVE(K).Z
                풍량 = AMCA_CURVE(K).풍량
                전압 = AMCA_CURVE(K).전압
                정압 = AMCA_CURVE(K).정압
                동압 = AMCA_CURVE(K).동압
                축동력 = AMCA_CURVE(K).축동력
                KP = AMCA_CURVE(K).KP
                전압효율 = AMCA_CURVE(K).ETAT
                정압효율 = AMCA_CURVE(K).ETAS
            End If
            ' Same normalisation as elsewhere: values of 100 or more are taken as percent and
            ' divided by 100.
            If 전압효율 >= 100 Then 전압효율 = 전압효율 / 100
            If 정압효율 >= 100 Then 정압효율 = 정압효율 / 100
            '-----------------------------------------------------성능자료 보정
            NN = 전압효율 * SHR / (SHR - 1)
            ' Same LL as the other constructors; with the ratios cancelled it reduces to
            ' (RPM/T_RPM)²·(DIA/T_Dia)².
            LL = ((Pb / Pb) * (rho / rho) * ((RPM / T_RPM) ^ 2) _
                * ((DIA / T_Dia) ^ 2) * (SHR / (SHR - 1)) * ((SHR - 1) / SHR))
            ' MM must use the same array the point was read from, or Z would belong to another
            ' curve.
            If SEARCH_CURVE Then
                MM = LL * (AMCA_SEARCH(K).Z)
            Else
                MM = LL * (AMCA_CURVE(K).Z)
            End If
            Kpc = (1 + (NN - 1) * (MM / 2) + (NN - 1) * (NN - 2) * MM ^ 2 / 6) ^ -1
            Pt = 전압 * ((DIA / T_Dia) ^ 2) * ((RPM / T_RPM) ^ 2) * (KP / Kpc) * (rho / rho)
            Pv = 동압 * ((DIA / T_Dia) ^ 2) * ((RPM / T_RPM) ^ 2) * (rho / rho)
            Ps = 정압 * ((DIA / T_Dia) ^ 2) * ((RPM / T_RPM) ^ 2) * (rho / rho)
            Q = 풍량 * ((DIA / T_Dia) ^ 3) * (RPM / T_RPM) * (KP / Kpc)
            H = 축동력 * ((DIA / T_Dia) ^ 5) * ((RPM / T_RPM) ^ 3) * (KP / Kpc) * (rho / rho)
            etat = Q * Pt * Kpc / H
            etas = etat * (Ps / Pt)

            CMM = Q * 60
            mmAq = Ps / 9.80665
            t_mmAq = Pt / 9.80665
            BKw = H / 1000

            mmAq_t = t_mmAq
            ' At least two sound points are needed, because GET_LINE_POINT interpolates between
            ' two. One point gives dB 0.
            If AMCA_소음_D.GetUpperBound(0) > 0 Then
                ' A positive CMM_DB is a flow in m³/min at which to read dB instead of this
                ' point's CMM. The default of −1 keeps CMM, so GET_AMCA_SOUND can ask for the
                ' level at a chosen flow.
                If CMM_DB > 0 Then
                    dB = GET_LINE_POINT(소음_풍량, 소음_소음, CMM_DB)
                Else
                    dB = GET_LINE_POINT(소음_풍량, 소음_소음, CMM)
                End If
            Else
                dB = 0
            End If
        End Sub
        ''' <summary>
        ''' Form fed by one performance record (ORG_DATA) and a sound grid. Diameters are used here
        ''' in the master's own unit without the ×25.4, so DIA_CONV must be in that unit too. The
        ''' efficiencies are used as given, without the 100 check, and there is no On Error, so
        ''' failures reach the caller.
        ''' </summary>
        Public Sub New(ByVal AMCA_성능_ As AMCA_MASTER, ByVal AMCA_소음_ As AMCA_MASTER, _
                       ByVal RPM_CONV As Double, _
                       ByVal DIA_CONV As Double, ByVal ORG_DATA As 성능자료_MASTER, ByVal DataGrid소음 As DataGridView, ByVal K As Integer)
            Dim I As Integer
            Dim J As Integer

            AMCA_성능 = AMCA_성능_
            AMCA_소음 = AMCA_소음_

            SHR = Val(AMCA_성능.SHR)
            PA = Val(AMCA_성능.Pb) * 3386.389
            Pb = Val(AMCA_성능.Pb) * 25.4
            rho = Val(AMCA_성능.rho) * 16.028
            ' Left in the master's unit; the ratio DIA/T_Dia stays correct only when DIA_CONV uses
            ' the same unit.
            T_Dia = Val(AMCA_성능.InletArea_dia_inch)
            T_RPM = Val(AMCA_성능.RPM)
            DIA = DIA_CONV
            RPM = RPM_CONV
            Blade = Val(AMCA_성능.blade)

            소음_DIA = Val(AMCA_소음.InletArea_dia_inch) ' dwg에서 열려야하기때문에 25.4를 곱하지 않는다.
            소음_RPM = Val(AMCA_소음.RPM_SOUND)
            ReDim 소음_풍량(DataGrid소음.RowCount - 1)
            ReDim 소음_소음(DataGrid소음.RowCount - 1)
            ' Lets the form repaint before the sound rows are converted.
            Application.DoEvents()
            ReDim AMCA_SOUND(DataGrid소음.RowCount - 1)
            For I = 0 To DataGrid소음.RowCount - 1
                풍량 = DataGrid소음.Item(DataGrid소음.Columns("풍량").Index, I).Value
                정압 = DataGrid소음.Item(DataGrid소음.Columns("정압").Index, I).Value

                For J = 0 To 7
                    소음_DB(J) = DataGrid소음.Item(DataGrid소음.Columns(DB_STR(J)).Index, I).Value
                Next
                ' The flow stored next is multiplied by the current AMCA_CONVERSION_UNIT.풍량_변환, so
                ' the sound flow axis depends on the last unit basis set.
                AMCA_SOUND(I) = New AMCA_SOUND_CACULATION(RPM, Blade, DIA, 소음_DIA, 소음_RPM, 풍량, 정압, 소음_DB)
                소음_풍량(I) = AMCA_SOUND(I).풍량() * AMCA_CONVERSION_UNIT.풍량_변환
                소음_소음(I) = AMCA_SOUND(I).소음()
            Next I

            ' The record's fields map onto the test variables: Q to 풍량, Pt to 전압, Ps to 정압, Pv to
            ' 동압, H to 축동력 and Kpc to KP.
            X = ORG_DATA.X
            Z = ORG_DATA.Z
            Num = K + 1
            풍량 = ORG_DATA.Q
            전압 = ORG_DATA.Pt
            정압 = ORG_DATA.Ps
            동압 = ORG_DATA.Pv
            축동력 = ORG_DATA.H
            KP = ORG_DATA.Kpc
            전압효율 = ORG_DATA.etat
            정압효율 = ORG_DATA.etas
            '-----------------------------------------------------성능자료 보정
            NN = 전압효율 * SHR / (SHR - 1)
            LL = ((Pb / Pb) * (rho / rho) * ((RPM / T_RPM) ^ 2) _
                * ((DIA / T_Dia) ^ 2) * (SHR / (SHR - 1)) * ((SHR - 1) / SHR))
            ' Z is read from the record again; it is the value already stored in the Z field.
            MM = LL * ORG_DATA.Z
            Kpc = (1 + (NN - 1) * (MM / 2) + (NN - 1) * (NN - 2) * MM ^ 2 / 6) ^ -1
            Pt = 전압 * ((DIA / T_Dia) ^ 2) * ((RPM / T_RPM) ^ 2) * (KP / Kpc) * (rho / rho)
            Pv = 동압 * ((DIA / T_Dia) ^ 2) * ((RPM / T_RPM) ^ 2) * (rho / rho)
            Ps = 정압 * ((DIA / T_Dia) ^ 2) * ((RPM / T_RPM) ^ 2) * (rho / rho)
            Q = 풍량 * ((DIA / T_Dia) ^ 3) * (RPM / T_RPM) * (KP / Kpc)
            H = 축동력 * ((DIA / T_Dia) ^ 5) * ((RPM / T_RPM) ^ 3) * (KP / Kpc) * (rho / rho)
            etat = Q * Pt * Kpc / H
            etas = etat * (Ps / Pt)

            CMM = Q * 60
            mmAq = Ps / 9.80665
            t_mmAq = Pt / 9.80665
            BKw = H / 1000

            mmAq_t = t_mmAq
            ' dB is read at Q on the 소음_풍량 axis built above, and is 0 for an empty grid.
            If DataGrid소음.RowCount > 0 Then
                dB = GET_LINE_POINT(소음_풍량, 소음_소음, Q)
                dB = dB
            Else
                dB = 0
            End If
        End Sub
        ''' <summary>
        ''' Array form, used once per point by AMCA_RPM_CURVE. Curve points come from an AMCA_Struct
        ''' array and sound rows from a _AMCA_소음 array (as AMCA_STRUCT_SOUND_DATA_READ returns them,
        ''' flow in m³/s and pressure in Pa). CMM_DB is a flow in m³/min at which to read dB.
        ''' </summary>
        Public Sub New(ByVal AMCA_성능_ As AMCA_MASTER, ByVal AMCA_소음_ As AMCA_MASTER, _
                       ByVal RPM_CONV As Double, _
                       ByVal DIA_CONV As Double, ByVal CurveDataGrid As AMCA_Struct(), ByVal DataGrid소음() As _AMCA_소음, ByVal K As Integer, Optional ByVal CMM_DB As Double = -1)
            On Error GoTo SUB_ERR_
            Dim I As Integer
            Dim J As Integer
            AMCA_성능 = AMCA_성능_
            AMCA_소음 = AMCA_소음_
            SHR = Val(AMCA_성능.SHR)
            PA = Val(AMCA_성능.Pb) * 3386.389
            Pb = Val(AMCA_성능.Pb) * 25.4
            rho = Val(AMCA_성능.rho) * 16.028
            T_Dia = Val(AMCA_성능.InletArea_dia_inch) * 25.4
            T_RPM = Val(AMCA_성능.RPM)
            DIA = DIA_CONV
            RPM = RPM_CONV
            Blade = Val(AMCA_성능.blade)

            소음_DIA = Val(AMCA_소음.InletArea_dia_inch) * 25.4
            소음_RPM = Val(AMCA_소음.RPM_SOUND)
            ' A Nothing sound array skips sound entirely: AMCA_SOUND stays Nothing and dB ends at
            ' 0. An empty array runs the loop zero times.
            If Not DataGrid소음 Is Nothing Then
                ReDim 소음_풍량(DataGrid소음.GetUpperBound(0))
                ReDim 소음_소음(DataGrid소음.GetUpperBound(0))

                ReDim AMCA_SOUND(DataGrid소음.GetUpperBound(0))
                For I = 0 To DataGrid소음.GetUpperBound(0)
                    풍량 = DataGrid소음(I).풍량
                    정압 = DataGrid소음(I).정압
                    ' SOUND holds the eight band levels in DB_STR order, 63 Hz first.
                    For J = 0 To 7
                        소음_DB(J) = DataGrid소음(I).SOUND(J)
                    Next
                    AMCA_SOUND(I) = New AMCA_SOUND_CACULATION(RPM, Blade, DIA, 소음_DIA, 소음_RPM, 풍량, 정압, 소음_DB)
                    소음_풍량(I) = AMCA_SOUND(I).풍량()
                    소음_소음(I) = AMCA_SOUND(I).소음()
                Next I
            End If

            ' A curve with a single point (upper bound 0) also leaves here, before any conversion.
            ' A Nothing curve array raises an error that goes to SUB_ERR_.
            If CurveDataGrid.GetUpperBound(0) <= 0 Then Exit Sub
            ' An index past the end is clamped to the last point, so any K ≥ 0 yields a point.
            If K > CurveDataGrid.GetUpperBound(0) Then K = CurveDataGrid.GetUpperBound(0)

            ' Num still reports the clamped K plus one.
            X = CurveDataGrid(K).X
            Z = CurveDataGrid(K).Z
            Num = K + 1
            풍량 = CurveDataGrid(K).풍량
            전압 = CurveDataGrid(K).전압
            정압 = CurveDataGrid(K).정압
            동압 = CurveDataGrid(K).동압
            축동력 = CurveDataGrid(K).축동력
            KP = CurveDataGrid(K).KP
            전압효율 = CurveDataGrid(K).ETAT
            정압효율 = CurveDataGrid(K).ETAS
            ' Only efficiencies of 100 or more are divided by 100.
            If 전압효율 >= 100 Then 전압효율 = 전압효율 / 100
            If 정압효율 >= 100 Then 정압효율 = 정압효율 / 100

            '-----------------------------------------------------성능자료 보정
            NN = 전압효율 * SHR / (SHR - 1)
            ' LL reduces to (RPM/T_RPM)²·(DIA/T_Dia)², as in the other constructors.
            LL = ((Pb / Pb) * (rho / rho) * ((RPM / T_RPM) ^ 2) _
                * ((DIA / T_Dia) ^ 2) * (SHR / (SHR - 1)) * ((SHR - 1) / SHR))
            MM = LL * CurveDataGrid(K).Z
            Kpc = (1 + (NN - 1) * (MM / 2) + (NN - 1) * (NN - 2) * MM ^ 2 / 6) ^ -1
            Pt = 전압 * ((DIA / T_Dia) ^ 2) * ((RPM / T_RPM) ^ 2) * (KP / Kpc) * (rho / rho)
            Pv = 동압 * ((DIA / T_Dia) ^ 2) * ((RPM / T_RPM) ^ 2) * (rho / rho)
            Ps = 정압 * ((DIA / T_Dia) ^ 2) * ((RPM / T_RPM) ^ 2) * (rho / rho)
            Q = 풍량 * ((DIA / T_Dia) ^ 3) * (RPM / T_RPM) * (KP / Kpc)
            H = 축동력 * ((DIA / T_Dia) ^ 5) * ((RPM / T_RPM) ^ 3) * (KP / Kpc) * (rho / rho)
            etat = Q * Pt * Kpc / H
            etas = etat * (Ps / Pt)

            CMM = Q * 60
            mmAq = Ps / 9.80665
            mmAq_t = Pt / 9.80665
            t_mmAq = Pt / 9.80665
            BKw = H / 1000

            mmAq_t = t_mmAq
            If Not DataGrid소음 Is Nothing Then
                ' Requires two or more sound points for interpolation; fewer give dB 0.
                If DataGrid소음.GetUpperBound(0) > 0 Then
                    ' CMM_DB is given in m³/min, but 소음_풍량 here is in m³/s. For example, 120
                    ' becomes 2. Zero or negative keeps Q.
                    If CMM_DB > 0 Then CMM_DB = CMM_DB / 60
                    If CMM_DB > 0 Then

                        ' dB is read at the caller's flow instead of this point's converted flow.
                        dB = GET_LINE_POINT(소음_풍량, 소음_소음, CMM_DB)
                    Else
                        dB = GET_LINE_POINT(소음_풍량, 소음_소음, Q)
                    End If
                    dB = dB
                Else
                    dB = 0
                End If
            Else
                dB = 0
            End If

' Reached on success as well; the message box appears only for a raised error.
SUB_ERR_:
            If Err.Number <> 0 Then
                Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
            End If
        End Sub
    End Class
    ''' <summary>
    ''' Applies the same fan-law scaling to an AMCA_Struct, with density and barometric ratios.
    ''' Static pressure is derived as total minus dynamic, floored at 0. The getters return
    ''' NEW_DATA's fields after the constructor has run; after the parameterless New they return
    ''' zeros.
    ''' </summary>
    Public Class AMCA_CONVERSION
        ''' <summary>
        ''' OLD_DATA holds the test point and NEW_DATA the scaled one. AMCA_Struct is a structure,
        ''' so each assignment copies it.
        ''' </summary>
        Public OLD_DATA As AMCA_Struct = New AMCA_Struct
        Public NEW_DATA As AMCA_Struct = New AMCA_Struct
        Public NEW_RPM As Double
        Public NEW_DIA As Double

        Public Sub New()

        End Sub
        Public Sub New(ByVal OLD_D As AMCA_Struct, ByVal DIA As Double, ByVal RPM As Double)
            ' The test point as given; every ratio below divides by its DIA, RPM, PA, RHO or SHR.
            OLD_DATA = OLD_D
            ' NEW_DATA starts as a copy, so fields not recomputed keep the test values. DIA() and
            ' RPM() therefore return the test diameter and speed; the targets live in NEW_DIA and
            ' NEW_RPM.
            NEW_DATA = OLD_D
            ' These copies equal the test values, so PA/PA and RHO/RHO below come to 1.
            NEW_DATA.SHR = OLD_DATA.SHR
            NEW_DATA.RHO = OLD_DATA.RHO
            NEW_DATA.PA = OLD_DATA.PA
            NEW_DIA = DIA
            NEW_RPM = RPM
            ' Dynamic pressure takes diameter² and speed² without the KP/KPC correction. Ratios 2
            ' and 1.5 multiply it by 9.
            NEW_DATA.동압 = OLD_DATA.동압 * (((NEW_DIA) / OLD_DATA.DIA) ^ 2) * ((NEW_RPM / OLD_DATA.RPM) ^ 2)

            ' n of the series: ETAT·SHR/(SHR−1). For example, ETAT 0.8 and SHR 1.4 give 0.8 × 3.5
            ' = 2.8.
            NEW_DATA.KPC_FACTOR = OLD_DATA.ETAT * OLD_DATA.SHR / (OLD_DATA.SHR - 1)

            ' With PA and RHO unchanged and the SHR factors cancelling, X =
            ' (NEW_RPM/RPM)²·(NEW_DIA/DIA)². A speed ratio of 1.2 at the same diameter gives 1.44.
            NEW_DATA.X = OLD_DATA.PA / NEW_DATA.PA * (NEW_DATA.RHO / OLD_DATA.RHO) * (NEW_RPM / OLD_DATA.RPM) ^ 2 * (NEW_DIA / OLD_DATA.DIA) ^ 2 * (OLD_DATA.SHR / (OLD_DATA.SHR - 1)) * ((OLD_DATA.SHR - 1) / OLD_DATA.SHR)
            ' The test point's Z scaled by X; this is the MM of the AMCA_성능_CACULATION
            ' constructors.
            NEW_DATA.Z = NEW_DATA.X * OLD_DATA.Z

            ' KPC = 1/(1 + (n−1)·Z/2 + (n−1)(n−2)·Z²/6). For example, n = 2.8 and Z = 0.01 give
            ' 1/1.009024 ≈ 0.99106.
            NEW_DATA.KPC = (1 + (NEW_DATA.KPC_FACTOR - 1) * ((NEW_DATA.Z) / 2) + (NEW_DATA.KPC_FACTOR - 1) * (NEW_DATA.KPC_FACTOR - 2) * (NEW_DATA.Z) ^ 2 / 6) ^ -1
            ' Total pressure: diameter² · speed² · KP/KPC · density ratio.
            NEW_DATA.전압 = OLD_DATA.전압 * (((NEW_DIA) / OLD_DATA.DIA) ^ 2) * ((NEW_RPM / OLD_DATA.RPM) ^ 2) * (OLD_DATA.KP / NEW_DATA.KPC) * (NEW_DATA.RHO / OLD_DATA.RHO)

            ' Negative differences are floored at 0. For example, a total of 100 with a dynamic of
            ' 120 gives a static of 0, and ETAS below then gives 0.
            NEW_DATA.정압 = IIf(NEW_DATA.전압 - NEW_DATA.동압 < 0, 0, NEW_DATA.전압 - NEW_DATA.동압)

            ' Flow scales with diameter³ · speed · KP/KPC; power with diameter⁵ · speed³ · KP/KPC.
            NEW_DATA.풍량 = OLD_DATA.풍량 * ((NEW_DIA) / OLD_DATA.DIA) ^ 3 * (NEW_RPM / OLD_DATA.RPM) * (OLD_DATA.KP / NEW_DATA.KPC)
            NEW_DATA.축동력 = OLD_DATA.축동력 * ((NEW_DIA) / OLD_DATA.DIA) ^ 5 * (NEW_RPM / OLD_DATA.RPM) ^ 3 * (OLD_DATA.KP / NEW_DATA.KPC)
            ' Efficiency comes from the scaled values; zero power gives infinity or NaN.
            NEW_DATA.ETAT = NEW_DATA.풍량 * NEW_DATA.전압 * NEW_DATA.KPC / NEW_DATA.축동력
            ' Static efficiency is the total efficiency times the static share; a floored static
            ' pressure makes it 0.
            NEW_DATA.ETAS = NEW_DATA.ETAT * (NEW_DATA.정압 / NEW_DATA.전압)
        End Sub
        ''' <summary>
        ''' Read-only view of NEW_DATA. Each getter returns what the constructor stored; DIA, RPM,
        ''' PA, RHO and SHR are the unchanged test values.
        ''' </summary>
        Public Function KPC_FACTOR() As Double
            KPC_FACTOR = NEW_DATA.KPC_FACTOR
        End Function

        Public Function 전압() As Double
            전압 = NEW_DATA.전압
        End Function

        Public Function 동압() As Double
            동압 = NEW_DATA.동압
        End Function
        Public Function 정압() As Double
            정압 = NEW_DATA.정압
        End Function

        Public Function 풍량() As Double
            풍량 = NEW_DATA.풍량
        End Function

        Public Function 축동력() As Double
            축동력 = NEW_DATA.축동력
        End Function

        Public Function KPC() As Double
            KPC = NEW_DATA.KPC
        End Function

        Public Function ETAT() As Double

            ETAT = NEW_DATA.ETAT
        End Function

        Public Function ETAS() As Double

            ETAS = NEW_DATA.ETAS
        End Function
        Public Function X() As Double
            X = NEW_DATA.X
        End Function
        Public Function Z() As Double
            Z = NEW_DATA.Z
        End Function
        Public Function PA() As Double
            PA = NEW_DATA.PA
        End Function
        Public Function SHR() As Double
            SHR = NEW_DATA.SHR
        End Function

        Public Function DIA() As Double
            DIA = NEW_DATA.DIA
        End Function
        Public Function RHO() As Double
            RHO = NEW_DATA.RHO
        End Function
        Public Function RPM() As Double
            RPM = NEW_DATA.RPM
        End Function

    End Class
    ''' <summary>
    ''' Converts an octave-band sound test to a new speed and diameter. Each band is normalised to a
    ''' level Lwg against x = 10·log10(f/N) + 20, the normalised curve is read at the x the bands
    ''' take at the new speed, and the levels are restored with the new speed and diameter. They are
    ''' then A-weighted and summed into LWA. QC carries the test flow to the new speed and diameter
    ''' so LWA can be plotted against flow.
    ''' </summary>
    Public Class AMCA_SOUND_CACULATION
        Private I As Integer
        Public A As Double
        Public B As Double
        ''' <summary>
        ''' Octave band centre frequencies, in the order of the caller's SOUND_DB.
        ''' </summary>
        Public f() As Double = {63, 125, 250, 500, 1000, 2000, 4000, 8000}
        ''' <summary>
        ''' A-weighting offsets added to each band before summing.
        ''' </summary>
        Public A_weight() As Double = {-25.5, -15.5, -8.5, -3, 0, 1, 1, -1}
        ''' <summary>
        ''' Per-band values that enter as 10·log10(fbw): subtracted when normalising, added back
        ''' when restoring.
        ''' </summary>
        Public fbw() As Double = {45, 90, 175, 355, 690, 1400, 2800, 5600}
        ''' <summary>
        ''' Blade count × rpm / 60: index 0 at the test speed, index 1 at the new speed.
        ''' </summary>
        Public fbp(1) As Double
        Public r_lwg As Double
        Public r_x As Double
        Public Lw(7) As Double
        ''' <summary>
        ''' Lwg and x have a ninth slot for the blade-rate point; GET_LINE_PT takes only the first
        ''' eight as knots.
        ''' </summary>
        Public Lwg(8) As Double
        Public x(8) As Double
        ''' <summary>
        ''' xc, Lwgc, Lwc and C_LWA hold each band's new x, normalised level, restored level and
        ''' A-weighted level.
        ''' </summary>
        Public xc(7) As Double
        Public Lwc(7) As Double
        Public Lwgc(7) As Double
        Public C_LWA(7) As Double
        Public LWA As Double
        ''' <summary>
        ''' Flow at the new speed and diameter, in the unit of 입력풍량.
        ''' </summary>
        Public QC As Double

        Public TEST_DIA As Double
        Public TEST_RPM As Double
        Public NEW_RPM As Double
        Public NEW_DIA As Double


        Public 입력풍량 As Double
        Public 입력정압 As Double
        Public Sub New()

        End Sub
        Public Sub New(ByVal RPM As Double, ByVal BLADE As Double, _
                       ByVal DIA As Double, ByVal T_DIA As Double, ByVal T_RPM As Double, _
                       ByVal T_입력풍량 As Double, ByVal T_입력정압 As Double, ByVal SOUND_DB() As Double)
            Dim I As Integer
            TEST_DIA = T_DIA
            TEST_RPM = T_RPM
            입력풍량 = T_입력풍량
            입력정압 = T_입력정압
            ' Blade rate at the test speed; it feeds x(8).
            fbp(0) = BLADE * TEST_RPM / 60
            fbp(1) = BLADE * RPM / 60
            For I = 0 To 7
                Lw(I) = SOUND_DB(I)
                ' Normalised level: Lw − 40·log10(N/1000) − 70·log10(D/508) − 10·log10(fbw). For
                ' example, 90 dB at 1000 rpm and 508 mm in the 1 kHz band gives 90 − 0 − 0 − 28.39
                ' = 61.61.
                Lwg(I) = Lw(I) - 40 * System.Math.Log10(TEST_RPM / 1000) - 70 * System.Math.Log10(TEST_DIA / 508) - 10 * System.Math.Log10(fbw(I))
                ' For example, at 1000 rpm, 1 kHz gives x = 20 and 63 Hz gives 10·log10(0.063) +
                ' 20 ≈ 8.0.
                x(I) = 10 * System.Math.Log10(f(I) / TEST_RPM) + 20
                ' The same bands at the new speed. Since xc = x − 10·log10(RPM/TEST_RPM), doubling
                ' the speed moves every band 3.01 to the left.
                xc(I) = 10 * System.Math.Log10(f(I) / RPM) + 20
            Next
            ' Blade-rate position: fbp(0)/TEST_RPM = blade/60. For example, 12 blades give
            ' 10·log10(0.2) + 20 ≈ 13.01.
            x(8) = 10 * System.Math.Log10(fbp(0) / TEST_RPM) + 20

            ' Lwg(8) is read from the eight band points. It is stored but not used as a knot by
            ' the loop below.
            Lwg(8) = GET_LINE_PT(x, Lwg, x(8))

            For I = 0 To 7
                ' Lwgc is the normalised test curve read at the shifted x. Values left of the
                ' lowest band take the lowest band's level; values right of the highest extend the
                ' last segment.
                Lwgc(I) = GET_LINE_PT(x, Lwg, xc(I))
                ' Restores the level with the new speed and diameter, the inverse of the
                ' normalisation above.
                Lwc(I) = Lwgc(I) + 40 * System.Math.Log10(RPM / 1000) + 70 * System.Math.Log10(DIA / 508) + 10 * System.Math.Log10(fbw(I))
                C_LWA(I) = Lwc(I) + A_weight(I)
            Next
            ' Energy sum of the weighted bands: 10·log10 Σ 10^(L/10). For example, two bands at 80
            ' dB with the rest far lower give about 83 dB.
            LWA = 10 * System.Math.Log10(10 ^ (C_LWA(0) / 10) + 10 ^ (C_LWA(1) / 10) + 10 ^ (C_LWA(2) / 10) + 10 ^ (C_LWA(3) / 10) + 10 ^ (C_LWA(4) / 10) + 10 ^ (C_LWA(5) / 10) + 10 ^ (C_LWA(6) / 10) + 10 ^ (C_LWA(7) / 10))
            ' Flow scales with speed and diameter³. There is no compressibility term here, unlike
            ' the performance conversion.
            QC = 입력풍량 * (RPM / TEST_RPM) * (DIA / TEST_DIA) ^ 3

        End Sub
        Public Function 풍량()
            풍량 = QC
        End Function
        Public Function 소음()
            소음 = LWA
        End Function
        ''' <summary>
        ''' x8 and lwg8 expose the blade-rate position and its interpolated level.
        ''' </summary>
        Public Function x8()
            x8 = x(8)
        End Function
        Public Function lwg8()
            lwg8 = Lwg(8)
        End Function

        ''' <summary>
        ''' Linear interpolation over the first eight entries of x and Y. It works on copies sorted
        ''' by x, carrying y along. Below the smallest x it returns that point's y; at or beyond the
        ''' seventh sorted x it uses the last segment, extending past the end. For example, knots
        ''' (0,0)…(70,70) in steps of 10 give 80 for PT 80 and 0 for PT −5.
        ''' </summary>
        Public Function GET_LINE_PT(ByVal x As Object, ByVal Y As Object, ByVal PT As Double) As Double

            Dim TT_VALUE As Double
            Dim TMP_M As Double
            Dim TMP_B As Double
            Dim I As Integer
            Dim J As Integer
            Dim TMP_X() As Double
            Dim TMP_Y() As Double
            Dim NOWX As Double

            GET_LINE_PT = 0
            NOWX = PT
            ' Nine values are copied, so x and Y must each hold at least nine entries.
            ReDim TMP_X(8)
            ReDim TMP_Y(8)
            For I = 0 To 8
                TMP_X(I) = x(I)
                TMP_Y(I) = Y(I)
            Next I
            ' The selection sort covers indices 0–7 only, so the ninth entry never takes part.
            For I = 0 To 6
                For J = I + 1 To 7
                    If TMP_X(I) > TMP_X(J) Then
                        TT_VALUE = TMP_X(I)
                        TMP_M = TMP_Y(I)
                        TMP_X(I) = TMP_X(J)
                        TMP_Y(I) = TMP_Y(J)
                        TMP_X(J) = TT_VALUE
                        TMP_Y(J) = TMP_M
                    End If
                Next J
            Next I
            ' Left of the range the first level is held rather than extrapolated.
            If NOWX < TMP_X(0) Then
                GET_LINE_PT = TMP_Y(0)
            Else
                For I = 1 To 7
                    ' At I = 7 the condition always holds, so any PT at or above the seventh
                    ' sorted x uses the segment between the seventh and eighth.
                    If NOWX < TMP_X(I) Or I > 6 Then
                        TMP_M = (TMP_Y(I) - TMP_Y(I - 1)) / (TMP_X(I) - TMP_X(I - 1))
                        TMP_B = TMP_Y(I) - TMP_M * TMP_X(I)
                        GET_LINE_PT = TMP_M * NOWX + TMP_B
                        Exit For
                    End If
                Next I
            End If
        End Function

    End Class
    ''' <summary>
    ''' One point of an efficiency-grade curve: wheel diameter and the efficiency required at it.
    ''' </summary>
    Public Structure QA_FEG_CURVE_DEFINE
        Dim DIA As Double
        Dim EFF As Double
    End Structure
    ''' <summary>
    ''' One grade name with its points, ordered by diameter by QA_FEG_CURVE_REC_INIT.
    ''' </summary>
    Public Structure QA_FEG_CURVE_T_DEFINE
        Dim FEG As String
        Dim _CURVE() As QA_FEG_CURVE_DEFINE
    End Structure
    ''' <summary>
    ''' Header of one fan test, as read by AMCA_MASTER_READ. Numbers are kept as text and read
    ''' through Val, so an empty field counts as 0. Pb, rho, RPM, SHR, blade, InletArea_dia_inch and
    ''' RPM_SOUND drive the conversions above.
    ''' </summary>
    Public Structure AMCA_MASTER
        Dim AMCA_NO As String
        Dim MODEL As String
        Dim 검사업체 As String
        Dim 검사일 As String
        Dim FAN모델 As String
        Dim 시험규격_성능 As String
        Dim 시험형식_성능 As String
        Dim TESTNO_성능 As String
        Dim 시험규격_소음 As String
        Dim 설치형식_소음 As String
        Dim TESTNO_소음 As String
        Dim 검사담당 As String

        Dim InletArea_dia_inch As String
        Dim InletArea_dia_mm As String
        Dim rho As String
        Dim Pb As String
        Dim RPM As String
        Dim SHR As String
        Dim blade As String
        Dim RPM_SOUND As String
        Dim 시작풍량 As String
        Dim 최대풍량 As String
        Dim 효율선갯수 As String
        Dim 풍량단위 As String
        Dim 정압단위 As String
        Dim 축동력단위 As String
        Dim 풍량눈금갯수 As String
        Dim 정압눈금갯수 As String
        Dim 축동력눈금갯수 As String
        ''' <summary>
        ''' Unit basis of the test. DATA_CONVERSION_SET treats text containing "미국" as US units and
        ''' anything else, including Nothing, as SI.
        ''' </summary>
        Dim 암카단위기준 As String
        Dim 풍량사용구간시작 As Double
        Dim 풍량사용구간종료 As Double
        Dim 풍량시작_CMS As Double
        Dim 풍량종료_CMS As Double
        Dim 풍량시작_PT As Integer
        Dim 풍량종료_PT As Integer

        Dim 효율표시포인트 As String
        Dim 효율표시_PT As String
    End Structure
    Public Structure _AMCA_PERFORM_STRUCT
        Dim CAT_NO As String
        Dim CMM As Double
        Dim MMAQ As Double
        Dim PA As Double
        Dim RPM As Double
        Dim BHP As Double
        Dim ETAT As Double
        Dim PWL As Double
        Dim SPL As Double
        Dim VELOCITY As Double
    End Structure

    ''' <summary>
    ''' General point record. AMCA_CONVERSION uses the test-side fields. AMCA_RPM_CURVE fills RPM,
    ''' CMM (m³/min), MMAQ (static mmAq), MMAQ_T (total mmAq), 축동력 (kW), ETAT (fraction) and DBA for
    ''' drawing and tabulating.
    ''' </summary>
    Public Structure AMCA_Struct
        Dim 풍량 As Double
        Dim 정압 As Double
        Dim 축동력 As Double
        Dim 전압 As Double
        Dim 동압 As Double
        Dim KP As Double
        Dim KPC As Double
        Dim KPC_FACTOR As Double
        Dim ETAT As Double
        Dim ETAS As Double
        Dim X As Double
        Dim Z As Double
        Dim PA As Double
        Dim SHR As Double
        Dim DIA As Double
        Dim RHO As Double
        Dim RPM As Double
        Dim PB As Double
        Dim DBA As Double
        Dim CMM As Double
        Dim MMAQ As Double
        Dim MMAQ_T As Double
    End Structure

    ''' <summary>
    ''' Sound point with its band levels in SOUND and an overall LWA.
    ''' </summary>
    Public Structure AMCA_Struct_Sound
        Dim 풍량 As Double
        Dim 정압 As Double
        Dim SOUND() As Double
        Dim LWA As Double
    End Structure
    Public Structure _AMCA_성능
        Dim AMCA_NO As String
        Dim NO As Double
        Dim Pt As Double
        Dim Pv As Double
        Dim Ps As Double
        Dim Q As Double
        Dim H As Double
        Dim Kp As Double
        Dim etat As Double
        Dim etas As Double
    End Structure
    ''' <summary>
    ''' Sound test row. AMCA_STRUCT_SOUND_DATA_READ fills both the named bands and the same values
    ''' in SOUND, and stores flow in m³/s and pressure in Pa.
    ''' </summary>
    Public Structure _AMCA_소음
        Dim AMCA_NO As String
        Dim NO As Double
        Dim S_63 As Double
        Dim S_125 As Double
        Dim S_250 As Double
        Dim S_500 As Double
        Dim S_1K As Double
        Dim S_2K As Double
        Dim S_4K As Double
        Dim S_8K As Double
        Dim 풍량 As Double
        Dim 정압 As Double
        Dim SOUND() As Double
        Dim lwa As Double
    End Structure

    Public Structure DB_CURVE_DATA
        Dim PT_NO As Integer
        Dim CMM As Double              '.. 풍량
        Dim MMAQ As Double             '.. PT 변환 전
        Dim MMAQ_T As Double           '.. PT 변환 후
        Dim DBA_ORG As Double          '.. 원 소음
        Dim RPM As Double
    End Structure

    ''' <summary>
    ''' One equal-dB(A) line. DB_DATA holds its points in drawing order; DrawGraph_Array labels the
    ''' line with DBA plus the catalogue's DBA_ADD, and ADD_DB_CURVE_PT adds points.
    ''' </summary>
    Public Structure DB_CURVE_MAIN
        Dim DBA As Double
        Dim SEQ_NO As Integer
        Dim DB_DATA() As DB_CURVE_DATA
    End Structure
    Public Structure _AMCA_CATALOG
        Dim CAT_NO As String
        Dim CAT_NAME As String
        Dim 송풍기종류 As String
        Dim 흡입방법 As String
        Dim 호수 As String
        Dim 모델번호 As String
        Dim 성능자료 As String
        Dim 소음자료 As String
        Dim 날개경 As Double
        Dim 토출X As Double
        Dim 토출Y As Double
        Dim 시작정압 As Double
        Dim 최대정압 As Double
        Dim 정압갯수 As Double
        Dim 풍량갯수 As Double
        Dim RPM As Double
        Dim 작성일 As Double
    End Structure
    Public Structure _AMCA_CATALOG_MASTER_STRUCT
        Dim AMCA_NO As String
        Dim FANTYPE As String
        Dim FEG As String
        Dim FANMODEL As String
        Dim FANSIZE As String
        Dim FANSERIES As String
        Dim VERSION As String
        Dim AMCA_CURVE As String
        Dim 성능자료 As String
        Dim AMCA_DBA As String
        Dim 소음자료 As String
        Dim SOUND_DIST As String
        Dim WHEEL_DIA As String
        Dim TIP_SPEED As String
        Dim DIM_OUT_X As String
        Dim DIM_OUT_Y As String
        Dim DIM_OUT_AREA As String
        Dim CLASS1 As String
        Dim CLASS2 As String
        Dim LIST_CMM As String
        Dim LIST_MMAQ As String
        Dim MMAQ_DIFF As String
        Dim CMM_START As String
        Dim CMM_USE_START As String
        Dim G_CMM_USE_END As String
        Dim G_DBA_START As String
        Dim G_DBA_END As String
        Dim G_DBA_STEP As String
        Dim 풍량시작_CMS As String
        Dim 풍량종료_CMS As String
        Dim 풍량시작_PT As String
        Dim 풍량종료_PT As String
        Dim G_LIST_RPM As String
        Dim G_CMM_S As String
        Dim G_CMM_E As String
        Dim G_CMM_Q As String
        Dim G_MMAQ_S As String
        Dim G_MMAQ_E As String
        Dim G_MMAQ_Q As String
        Dim G_KW_S As String
        Dim G_KW_E As String
        Dim G_KW_Q As String
        Dim G_LIST_EFF As String
        Dim MIN_CMM As String
        Dim MAX_CMM As String
        Dim MIN_MMAQ As String
        Dim MAX_MMAQ As String
        Dim MIN_KW As String
        Dim MAX_KW As String
        Dim MIN_DBA As String
        Dim MAX_DBA As String
        Dim MIN_ETAS As String
        Dim MAX_ETAS As String
        Dim COLOR_MMAQ As String
        Dim COLOR_KW As String
        Dim COLOR_DBA As String
        Dim COLOR_EFF As String
        Dim COLOR_USE_RANGE As String
    End Structure
    ''' <summary>
    ''' Catalogue record as read by READ__AMCA_CAT_T_REC. Every field is text. AMCA_AXIS_SET turns
    ''' the axis, list and margin fields into numbers with Val and STRING_SPLIT; DrawGraph_Array
    ''' reads the colour names and the use-range point numbers.
    ''' </summary>
    Public Structure _AMCA_CATALOG_T_REC
        Dim TB_CAT_NO As String
        Dim TB_FANTYPE As String
        Dim TB_FAN_TYPE_DETAIL As String
        Dim TB_FAN_ANGLE As String
        Dim TB_FANMODEL As String
        Dim TB_FANSIZE As String
        Dim TB_FANSERIES As String
        Dim TB_VERSION As String
        Dim TB_AMCA_CURVE As String
        Dim TB_AMCA_DBA As String
        Dim TB_성능자료 As String
        Dim TB_소음자료 As String
        Dim TB_SOUND_DIST As String
        Dim TB_WHEEL_DIA As String
        Dim TB_TIP_SPEED As String
        Dim TB_DIM_OUT_X As String
        Dim TB_DIM_OUT_Y As String
        Dim TB_DIM_OUT_AREA As String
        Dim TB_CLASS1 As String
        Dim TB_CLASS2 As String
        Dim TB_CLASS1_CONST As String
        Dim TB_CLASS2_CONST As String
        Dim TB_LIST_CMM As String
        Dim TB_LIST_MMAQ As String
        Dim TB_MMAQ_DIFF As String
        Dim TB_G_CMM_START As String
        Dim TB_G_CMM_USE_START As String
        Dim TB_G_CMM_USE_END As String
        Dim TB_G_DBA_START As String
        Dim TB_G_DBA_END As String
        Dim TB_G_DBA_STEP As String
        Dim TB_풍량시작_CMS As String
        Dim TB_풍량종료_CMS As String
        Dim TB_풍량시작_PT As String
        Dim TB_풍량종료_PT As String
        Dim TB_G_LIST_RPM As String
        Dim TB_G_CMM_S As String
        Dim TB_G_CMM_E As String
        Dim TB_G_CMM_Q As String
        Dim TB_G_MMAQ_S As String
        Dim TB_G_MMAQ_E As String
        Dim TB_G_MMAQ_Q As String
        Dim TB_G_KW_S As String
        Dim TB_G_KW_E As String
        Dim TB_G_KW_Q As String
        Dim TB_G_LIST_EFF As String
        Dim TB_MIN_CMM As String
        Dim TB_MAX_CMM As String
        Dim TB_MIN_MMAQ As String
        Dim TB_MAX_MMAQ As String
        Dim TB_MIN_KW As String
        Dim TB_MAX_KW As String
        Dim TB_MIN_DBA As String
        Dim TB_MAX_DBA As String
        Dim TB_MIN_ETAT As String
        Dim TB_MAX_ETAT As String
        Dim TB_COLOR_MMAQ As String
        Dim TB_COLOR_KW As String
        Dim TB_COLOR_DBA As String
        Dim TB_COLOR_EFF As String
        Dim TB_DBA_ADD As String
        Dim TB_COLOR_USE_RANGE As String
        Dim MARGINE_DOWN As String
        Dim MARGINE_UP As String
        Dim MARGINE_LR As String
        Dim MARGINE_LRLEFT As String
        Dim MARGINE_LRRIGHT As String
        Dim TB_G_LIST_EFF_PT As String
    End Structure
    ''' <summary>
    ''' Layout of one chart. AMCA_AXIS_SET fills the lists, margins and plot box.
    ''' DrawGraph_Array_Grid computes SCALEX and the two pressure and power scales from them.
    ''' ARRAY_XY then maps curve points to pixels with the same fields.
    ''' </summary>
    Public Structure MIN_MAX_AMCA_STRUCT
        Dim MIN_MAX_풍량() As Double
        Dim MIN_MAX_전압() As Double
        Dim MIN_MAX_정압() As Double
        Dim MIN_MAX_축동력() As Double
        Dim MIN_MAX_소음() As Double
        Dim MIN_MAX_전압_효율() As Double
        Dim MIN_MAX_정압_효율() As Double

        Dim MARGINE_LR As Single
        Dim MARGINE_UP As Single
        Dim MARGINE_DOWN As Single
        Dim MARGINE_LRLEFT As Single
        Dim MARGINE_LRRIGHT As Single
        ''' <summary>
        ''' Pixels per unit: SCALEX per m³/min, SCALE_정압 per mmAq, SCALE_축동력 per kW, and SCALE_효율
        ''' per percent.
        ''' </summary>
        Dim SCALEX As Double
        Dim SCALE_정압 As Double
        Dim SCALE_축동력 As Double
        Dim SCALE_효율 As Double
        Dim HEIGHT_T As Single
        Dim HEIGHT As Single
        Dim WIDTH As Single
        Dim WIDTH_T As Single
        Dim GX As Single
        Dim GY As Single
        Dim EFF_ADD As Single
        Dim CMM As String
        Dim CMS As String
        Dim LITER_SEC As String
        Dim PT As String
        Dim BKW As String

        Dim LIST_RPM() As Double
        Dim G_LIST_CMM() As Double
        Dim G_LIST_MMAQ() As Double
        Dim G_LIST_KW() As Double
        Dim G_LIST_EFF() As Double
        Dim G_LIST_CMH() As Double
        Dim G_LIST_L_S() As Double
        Dim G_LIST_PA() As Double

        Dim 축_DEFINE_CMM() As Double
        Dim 축_DEFINE_MMAQ() As Double
        Dim 축_DEFINE_KW() As Double
        Dim GRID_LINE_정압 As GRID_LINE_RECORD
        Dim GRID_LINE_축동력 As GRID_LINE_RECORD
        Dim GRID_LINE_풍량 As GRID_LINE_RECORD
    End Structure


    ''' <summary>
    ''' Search results, one per candidate model. ADD_SearchData grows the array one element at a
    ''' time.
    ''' </summary>
    Public SearchData() As 검색정보
    Public SelectedModelIndex As Integer
    Public Structure 검색정보
        Dim FAN_DEFINE_REC As _FAN__Record_Define.FAN_DEFINE_T_REC
        Dim FAN_TYPE_NO As Integer
        Dim FAN_SIZE As Double
        Dim FAN_ANGLE As Double
        Dim MODEL_NAME As String
        Dim 풍량 As Double
        Dim 정압 As Double
        Dim 전압 As Double
        Dim 동압 As Double
        Dim VaneDamperPress As Double
        Dim MAX_RPM As Double
        Dim MAX_BKW As Double
        Dim 정압효율 As Double
        Dim 전압효율 As Double
        Dim 축동력 As Double
        Dim 회전수 As Double
        Dim 소음 As Double
        Dim 출구유속 As Double
        Dim 모터HP As Double
        Dim 모터KW As Double
        Dim X As Double
        Dim Y As Double
        Dim 방진갯수 As Integer
        Dim VSplineData() As _FAN__Record_Define.베지어스플라인정보
        Dim AMCA_성능 As String
        Dim AMCA_소음 As String
        Dim LWA() As Double

        Dim STD_DWG_NAME As String
    End Structure
    '-----------------------------------------------------------------------------------------------------------------------
    Public PRINT_X As Integer
    ''' <summary>
    ''' Offset added by DRAW_GRAPHIC_LINE, DRAW_GRAPHIC_DRAWSTRING and the operating-point dot while
    ''' PRINT_NOW is set. DrawGraph_Array also takes PRINT_W and PRINT_H as the picture size when
    ''' they are positive.
    ''' </summary>
    Public PRINT_Y As Integer
    Public PRINT_W As Integer
    Public PRINT_H As Integer
    Public PRINT_NOW As Boolean = False
    ''' <summary>
    ''' Page surface for printing. When set during PRINT_NOW, DrawGraph_Array draws on it instead of
    ''' a bitmap and leaves its disposal to the caller.
    ''' </summary>
    Public graphic_Print As Drawing.Graphics


    ''' <summary>
    ''' Curve caches read by index in the AMCA_성능_CACULATION constructors and loaded elsewhere.
    ''' </summary>
    Public AMCA_SEARCH() As _AMCA_SEARCH
    Public AMCA_CURVE() As _AMCA_CURVE
    Public AMCA_CATALOG() As _AMCA_CATALOG
    ''' <summary>
    ''' Current performance and sound masters. They are the defaults for GET_AMCA_SOUND and are
    ''' overwritten by the second and third AMCA_성능_CACULATION constructors.
    ''' </summary>
    Public AMCA_성능_M As AMCA_MASTER
    Public AMCA_소음_M As AMCA_MASTER
    ''' <summary>
    ''' GET_AMCA_SOUND takes element 0 right after AMCA_MASTER_OPEN.
    ''' </summary>
    Public AMCA_마스터() As AMCA_MASTER


    Public AMCA_성능() As _AMCA_성능
    ''' <summary>
    ''' Sound rows of one test. The third AMCA_성능_CACULATION constructor reloads it when its first
    ''' row's AMCA_NO differs from the requested test.
    ''' </summary>
    Public AMCA_소음_D() As _AMCA_소음
    ''' <summary>
    ''' Unit factors in force. Every AMCA_MASTER_READ resets them, so the last master read decides
    ''' the units.
    ''' </summary>
    Public AMCA_CONVERSION_UNIT As _AMCA_CONVERSION
    Public _WINDOWS_COLOR_() As _WINDOWS_COLOR_RECORD
    Public PT_SIZE_ As Integer = 5
    Public PT_SIZE_DIF As Integer = 5
    '---------------------------------------------------------------------------------------------------------------------------------------
    Dim GRAPHIC_CURVE As Drawing.Graphics
    ''' <summary>
    ''' Widens the two-element range MIN_MAX to include VALUE: (0) the minimum, (1) the maximum.
    ''' Seeded with {Double.MaxValue, Double.MinValue}, the first value sets both ends; values 5, 2
    ''' and 9 then leave {2, 9}.
    ''' </summary>
    Public Sub MIN_MAX_CHECK(ByRef MIN_MAX() As Double, ByVal VALUE As Double)
        If MIN_MAX(0) > VALUE Then
            MIN_MAX(0) = VALUE
        End If
        If MIN_MAX(1) < VALUE Then
            MIN_MAX(1) = VALUE
        End If
    End Sub

    ''' <summary>
    ''' Next catalogue number: two-digit year, two-digit month, three-digit sequence. The highest
    ''' stored number above the current year-month prefix is raised by one and zero-padded to seven
    ''' digits, so a stored number ending in 007 gives the same prefix ending in 008. With no such
    ''' row the prefix plus 001 is returned. Any error is ignored and the value set so far is
    ''' returned.
    ''' </summary>
    Public Function GET_AMCA_CATALOG_NO(Optional ByVal NONE_AMCA As Boolean = False) As String
        Dim DataReader As OleDbDataReader
        Dim No As Integer
        Dim tableSql As String
        Dim Command As OleDbCommand

        GET_AMCA_CATALOG_NO = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "001"
        On Error GoTo GET_EXIT_

        ' NONE_AMCA chooses the catalogue table for fans without a test; the two tables are
        ' numbered separately.
        If NONE_AMCA Then
            ' The '%' is compared as a plain character, not as a wildcard. The condition keeps
            ' numbers that sort after the prefix, and the descending order puts the highest first.
            tableSql = "SELECT  [CAT_NO] FROM " & TABLE_AMCA_CATALOG_T_NONE & " where  [CAT_NO] > '" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "%' order by [CAT_NO] desc "
        Else
            tableSql = "SELECT  [CAT_NO] FROM " & TABLE_AMCA_CATALOG_T & " where  [CAT_NO] > '" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "%' order by [CAT_NO] desc "
        End If
        Command = New OleDbCommand(tableSql, SQL_CON())
        DataReader = Command.ExecuteReader
        If DataReader.Read Then
            ' Val reads the stored text as a number, so any leading zero is lost until Format
            ' restores the seven digits.
            No = Val(DataReader.GetValue(0))
            No = No + 1
            GET_AMCA_CATALOG_NO = Format(No, "0000000")
        Else
            GET_AMCA_CATALOG_NO = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "001"
        End If
        DataReader.Close()
GET_EXIT_:
        If Err.Number <> 0 Then
        End If
    End Function

    ''' <summary>
    ''' Linear interpolation over the whole of X and Y. Y must be at least as long as X. It works on
    ''' copies sorted by X, carrying Y along, and uses the first segment whose right end lies above
    ''' PT; anything beyond the ends extends the first or last segment. For example, X {1, 2, 3} and
    ''' Y {10, 20, 40} give 30 at 2.5, 60 at 4 and 0 at 0. A single point returns 0.
    ''' </summary>
    Public Function GET_LINE_POINT(ByVal X() As Double, ByVal Y() As Double, ByVal PT As Double) As Double

        Dim TT_VALUE As Double
        Dim TMP_M As Double
        Dim TMP_B As Double
        Dim I As Integer
        Dim J As Integer
        Dim TMP_X() As Double
        Dim TMP_Y() As Double
        Dim NOWX As Double

        GET_LINE_POINT = 0
        NOWX = PT
        ReDim TMP_X(X.GetUpperBound(0))
        ReDim TMP_Y(X.GetUpperBound(0))
        For I = 0 To X.GetUpperBound(0)
            TMP_X(I) = X(I)
            TMP_Y(I) = Y(I)
        Next I
        ' Selection sort of the copies, so callers may pass points in any order.
        For I = 0 To X.GetUpperBound(0) - 1
            For J = I + 1 To X.GetUpperBound(0)
                If TMP_X(I) > TMP_X(J) Then
                    TT_VALUE = TMP_X(I)
                    TMP_M = TMP_Y(I)
                    TMP_X(I) = TMP_X(J)
                    TMP_Y(I) = TMP_Y(J)
                    TMP_X(J) = TT_VALUE
                    TMP_Y(J) = TMP_M
                End If
            Next J
        Next I
        For I = 1 To X.GetUpperBound(0)
            ' The last segment is always taken once reached, so a PT past the largest X is
            ' extrapolated along it.
            If NOWX < TMP_X(I) Or I > X.GetUpperBound(0) - 1 Then
                TMP_M = (TMP_Y(I) - TMP_Y(I - 1)) / (TMP_X(I) - TMP_X(I - 1))
                TMP_B = TMP_Y(I) - TMP_M * TMP_X(I)
                GET_LINE_POINT = TMP_M * NOWX + TMP_B
                Exit For
            End If
        Next I
    End Function
    ''' <summary>
    ''' Sets the global unit factors from a test's unit basis. Nothing and any text without "미국"
    ''' give the SI factors; text containing it gives the US factors. AMCA_MASTER_READ calls this
    ''' after every read.
    ''' </summary>
    Public Sub DATA_CONVERSION_SET(ByVal 암카단위기준 As String)
        If 암카단위기준 Is Nothing Then
            'SI UNIT
            AMCA_CONVERSION_UNIT.압력_변환 = 9.806657
            ' 1/60, the factor between per-minute and per-second flow.
            AMCA_CONVERSION_UNIT.풍량_변환 = 0.016666666666666666
            AMCA_CONVERSION_UNIT.축동력_변환 = 1000
        ElseIf 암카단위기준.Contains("미국") Then 'USA
            'SI TO USA
            '압      mmAq -> inAq(in, H20 )
            '축동력   kw -> hp
            '풍량     cms -> cfm ㎥/s -> ft3/min
            AMCA_CONVERSION_UNIT.압력_변환 = 248.36
            ' US factors: pascals per inch of water, cubic metres per second in one cubic foot per
            ' minute, and watts per horsepower, as the comments above name them.
            AMCA_CONVERSION_UNIT.풍량_변환 = 0.00047195
            AMCA_CONVERSION_UNIT.축동력_변환 = 745.7
        Else
            'SI UNIT
            '압력     mmAq -> Pa
            '축동력   kw
            '풍량     ㎥/s
            AMCA_CONVERSION_UNIT.압력_변환 = 9.806657
            AMCA_CONVERSION_UNIT.풍량_변환 = 0.016666666666666666
            AMCA_CONVERSION_UNIT.축동력_변환 = 1000
        End If

    End Sub

    '
    Public Function STRING_SPLIT(ByVal STR_VALUE As String, Optional ByVal SORT As Boolean = True) As Double()
        ' Parses a comma-separated list with Val, so text that is not a number becomes 0 and an
        ' empty string yields a single 0. With SORT the numbers are put in ascending order and
        ' duplicates removed. For example, "30,10,20,10" gives {10, 20, 30}; without SORT it gives
        ' {30, 10, 20, 10}.
        Dim TMP() As String
        Dim TMP_DATA() As Double
        Dim I As Integer, J As Integer
        Dim T_D As Double
        Dim MAX_INDEX As Integer
        Dim CHK_MAX As Integer
        Dim STR_DATA As String
        Dim TMP_STR_DATA() As String
        '
        TMP = STR_VALUE.Split(",")
        ReDim TMP_DATA(TMP.GetUpperBound(0))

        For I = 0 To TMP.GetUpperBound(0)
            TMP_DATA(I) = Val(TMP(I))
        Next I
        ' Ascending selection sort; duplicates then sit next to each other.
        If SORT Then
            For I = 0 To TMP.GetUpperBound(0) - 1
                For J = I + 1 To TMP.GetUpperBound(0)
                    If TMP_DATA(I) > TMP_DATA(J) Then
                        T_D = TMP_DATA(I)
                        TMP_DATA(I) = TMP_DATA(J)
                        TMP_DATA(J) = T_D
                    End If
                Next J
            Next I
            MAX_INDEX = TMP_DATA.GetUpperBound(0)

            CHK_MAX = MAX_INDEX
            For I = 0 To MAX_INDEX
                ' The sorted numbers are written back as text, so a repeat can be blanked with ""
                ' and counted.
                TMP(I) = TMP_DATA(I)
            Next I
            For I = 0 To MAX_INDEX - 1
                For J = I + 1 To MAX_INDEX
                    ' Each later copy equal to an earlier value is blanked, and CHK_MAX counts the
                    ' blanks.
                    If TMP(I) = TMP(J) Then
                        TMP(J) = ""
                        CHK_MAX = CHK_MAX - 1
                    End If
                Next J
            Next I
            ' Only when something was blanked is the list rebuilt from the non-blank entries and
            ' parsed again.
            If CHK_MAX <> MAX_INDEX Then
                STR_DATA = ""
                For I = 0 To MAX_INDEX
                    If TMP(I) <> "" Then
                        If STR_DATA <> "" Then STR_DATA = STR_DATA & ","
                        STR_DATA = STR_DATA & TMP(I)
                    End If
                Next I
                '
                TMP_STR_DATA = STR_DATA.Split(",")
                ReDim TMP_DATA(TMP_STR_DATA.GetUpperBound(0))
                For I = 0 To TMP_STR_DATA.GetUpperBound(0)
                    TMP_DATA(I) = Val(TMP_STR_DATA(I))
                Next
            End If
        End If
        STRING_SPLIT = TMP_DATA
    End Function

    ''' <summary>
    ''' Value of one hexadecimal digit. A numeric string goes through Val, so "7" gives 7 and "12"
    ''' gives 12. Letters A to F give 10 to 15 in either case, and anything else gives 0.
    ''' </summary>
    Public Function ASCII_TO_HEXA(ByVal CODE As String)
        ASCII_TO_HEXA = 0
        CODE = UCase(CODE)
        If IsNumeric(CODE) Then
            ASCII_TO_HEXA = Val(CODE)
        ElseIf CODE = "A" Then
            ASCII_TO_HEXA = 10
        ElseIf CODE = "B" Then
            ASCII_TO_HEXA = 11
        ElseIf CODE = "C" Then
            ASCII_TO_HEXA = 12
        ElseIf CODE = "D" Then
            ASCII_TO_HEXA = 13
        ElseIf CODE = "E" Then
            ASCII_TO_HEXA = 14
        ElseIf CODE = "F" Then
            ASCII_TO_HEXA = 15
        End If

    End Function

    ''' <summary>
    ''' Sound at the flow TempData.풍량지정 (m³/min) for the fan at SEARCHRPM with diameter 날개경.
    ''' LWA(0–7) are the A-weighted band levels, LWA(8) the overall level and LWA(9) the overall
    ''' level spread over a hemisphere of 1 m. Every value is rounded to a whole number. Returns
    ''' True on success. On an error it returns False, and LWA is Nothing or partly filled.
    ''' </summary>
    Public Function GET_AMCA_SOUND(Optional ByVal SEARCHRPM As Double = -1, Optional ByVal 날개경 As Double = -1, Optional ByRef LWA() As Double = Nothing _
                                   , Optional ByVal AMCA_성능M_STR As String = "", Optional ByVal AMCA_소음M_STR As String = "") As Boolean
        On Error GoTo SUB_ERR_
        Dim TMP_AMCA_CONVER As _AMCA_CONVERSION
        Dim AMCA_성능_CAL As AMCA_성능_CACULATION
        Dim AMCA_성능 As AMCA_MASTER
        Dim AMCA_소음 As AMCA_MASTER
        ' Empty text keeps the current module masters. Otherwise the named test is read through
        ' AMCA_MASTER_OPEN and taken from AMCA_마스터(0).
        If AMCA_성능M_STR = "" Then
            AMCA_성능 = AMCA_성능_M
        Else
            Call AMCA_MASTER_OPEN(AMCA_성능M_STR)
            AMCA_성능 = AMCA_마스터(0)
        End If
        If AMCA_소음M_STR = "" Then
            AMCA_소음 = AMCA_소음_M
        Else
            Call AMCA_MASTER_OPEN(AMCA_소음M_STR)
            AMCA_소음 = AMCA_마스터(0)
        End If
        Dim I As Integer
        Dim J As Integer
        ' Cleared first, so a failure before the ReDim below leaves LWA Nothing.
        LWA = Nothing

        ' The unit factors are saved here and put back at SUB_ERR_, which runs on both success and
        ' failure, so the caller's units are unchanged afterwards.
        TMP_AMCA_CONVER = AMCA_CONVERSION_UNIT

        ' Flow and pressure factors of 1 are in force while the calculation below runs.
        AMCA_CONVERSION_UNIT.풍량_변환 = 1
        AMCA_CONVERSION_UNIT.압력_변환 = 1


        GET_AMCA_SOUND = False

        Dim T_AMCA_SOUND() As AMCA_SOUND_CACULATION

        T_AMCA_SOUND = Nothing
        ' Third constructor with point 0 of AMCA_SEARCH, so the search curve must be loaded. 소음_풍량
        ' is in m³/min there, matching 풍량지정. It also reloads the sound cache when the test number
        ' changed.
        AMCA_성능_CAL = New AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, SEARCHRPM, 날개경, 0, 1, TempData.풍량지정, True)
        ReDim T_AMCA_SOUND(AMCA_성능_CAL.AMCA_SOUND.GetUpperBound(0))


        For J = 0 To AMCA_성능_CAL.AMCA_SOUND.GetUpperBound(0)
            T_AMCA_SOUND(J) = AMCA_성능_CAL.AMCA_SOUND(J)
        Next
        ReDim LWA(9)
        Dim ZX() As Double
        Dim ZY() As Double

        ReDim ZX(AMCA_성능_CAL.AMCA_SOUND.GetUpperBound(0))
        ReDim ZY(AMCA_성능_CAL.AMCA_SOUND.GetUpperBound(0))

        For I = 0 To AMCA_성능_CAL.AMCA_SOUND.GetUpperBound(0)
            ' Converted flow of each sound test point, m³/s to m³/min, as the x table for the band
            ' lookups.
            ZX(I) = AMCA_성능_CAL.AMCA_SOUND(I).풍량() * 60  'm3/s -> m3/min
        Next I

        ' Each band's A-weighted level across the test points is interpolated at the requested
        ' flow.
        For I = 0 To 7
            For J = 0 To AMCA_성능_CAL.AMCA_SOUND.GetUpperBound(0)
                ZY(J) = AMCA_성능_CAL.AMCA_SOUND(J).C_LWA(I)
            Next J
            LWA(I) = GET_LINE_POINT(ZX, ZY, TempData.풍량지정)
        Next

        For J = 0 To AMCA_성능_CAL.AMCA_SOUND.GetUpperBound(0)
            ZY(J) = AMCA_성능_CAL.AMCA_SOUND(J).LWA
        Next J

        ' Overall level from the constructor's own flow and level tables.
        LWA(8) = GET_LINE_POINT(AMCA_성능_CAL.소음_풍량, AMCA_성능_CAL.소음_소음, TempData.풍량지정)
        ' 10·log10(1/(2π)) ≈ −7.98, so an overall 80 dB gives about 72.02, which rounds to 72.
        LWA(9) = LWA(8) + 10 * System.Math.Log10(1 / (2 * System.Math.PI))


        For I = 0 To LWA.GetUpperBound(0)
            ' MY_ROUND returns text, which Val turns back into a number.
            LWA(I) = Val(MY_ROUND(LWA(I), 0))
        Next

        GET_AMCA_SOUND = True
SUB_ERR_:
        ' Restores the caller's unit factors on every exit path.
        AMCA_CONVERSION_UNIT = TMP_AMCA_CONVER
        If Err.Number <> 0 Then
        End If
    End Function
    ''' <summary>
    ''' Grows SearchData by one default element, keeping the existing ones; the new element is the
    ''' last index. When the array is Nothing it becomes a single element. For example, four
    ''' elements become five, with index 4 new.
    ''' </summary>
    Public Sub ADD_SearchData()
        Dim I As Integer
        If SearchData Is Nothing Then
            ReDim SearchData(0)
            Exit Sub
        End If
        Dim TMP_SearchData() As 검색정보
        ReDim TMP_SearchData(SearchData.GetUpperBound(0))
        For I = 0 To SearchData.GetUpperBound(0)
            TMP_SearchData(I) = SearchData(I)
        Next
        ReDim SearchData(SearchData.GetUpperBound(0) + 1)
        For I = 0 To TMP_SearchData.GetUpperBound(0)
            SearchData(I) = TMP_SearchData(I)
        Next

    End Sub

    ''' <summary>
    ''' Looks up a colour by name, ignoring case. "None" maps to Black; a name not in the table
    ''' gives the first entry of the table, which is ordered by name. The table is loaded on first
    ''' use.
    ''' </summary>
    Public Function SELECT_WINDOWS_COLOR_(ByVal COLOR_NAME As String) As _WINDOWS_COLOR_RECORD
        Dim I As Integer = 0
        If UCase(COLOR_NAME) = "NONE" Then COLOR_NAME = "Black"
        If _WINDOWS_COLOR_ Is Nothing Then
            Call _WINDOWS_COLOR_T_INIT()
        End If
        SELECT_WINDOWS_COLOR_ = _WINDOWS_COLOR_(0)

        For I = 0 To _WINDOWS_COLOR_.GetUpperBound(0)
            If UCase(_WINDOWS_COLOR_(I).COLOR_NAME) = UCase(COLOR_NAME) Then
                SELECT_WINDOWS_COLOR_ = _WINDOWS_COLOR_(I)
                Exit For
            End If
        Next

    End Function
    '
    Public Function AMCA_MASTER_READ(ByVal AMCA_N0_TEXT As String) As AMCA_MASTER
        ' Reads one test header by AMCA_NO with a parameter. When no row matches, only AMCA_NO is
        ' set on the result. The global unit factors are then reset from the header's unit basis,
        ' a side effect every caller shares. An error shows a message box.
        On Error GoTo SUB_ERR_
        Dim DR As OleDbDataReader
        Dim CMD As OleDbCommand

        Dim AMCA_MASTERD As AMCA_MASTER
        Dim SQL_Q As String
        SQL_Q = "SELECT * FROM " & TABLE_AMCA_TEST_MASTER_T & " WHERE AMCA_NO = ?"

        CMD = New OleDbCommand(SQL_Q, SQL_CON())
        ' Nothing is sent as an empty string.
        CMD.Parameters.AddWithValue("@AMCA_NO", If(AMCA_N0_TEXT, ""))
        DR = CMD.ExecuteReader()
        ' Set before the read so the result carries the requested number even when no row matches.
        AMCA_MASTERD.AMCA_NO = AMCA_N0_TEXT
        If DR.Read Then
            Call DATA_READ_DB(DR, "AMCA_NO", AMCA_MASTERD.AMCA_NO)
            Call DATA_READ_DB(DR, "MODEL", AMCA_MASTERD.MODEL)
            Call DATA_READ_DB(DR, "검사업체", AMCA_MASTERD.검사업체)
            Call DATA_READ_DB(DR, "검사일", AMCA_MASTERD.검사일)
            Call DATA_READ_DB(DR, "FAN모델", AMCA_MASTERD.FAN모델)
            Call DATA_READ_DB(DR, "시험규격_성능", AMCA_MASTERD.시험규격_성능)
            Call DATA_READ_DB(DR, "시험형식_성능", AMCA_MASTERD.시험형식_성능)
            Call DATA_READ_DB(DR, "TESTNO_성능", AMCA_MASTERD.TESTNO_성능)
            Call DATA_READ_DB(DR, "시험규격_소음", AMCA_MASTERD.시험규격_소음)
            Call DATA_READ_DB(DR, "설치형식_소음", AMCA_MASTERD.설치형식_소음)
            Call DATA_READ_DB(DR, "TESTNO_소음", AMCA_MASTERD.TESTNO_소음)
            Call DATA_READ_DB(DR, "검사담당", AMCA_MASTERD.검사담당)
            Call DATA_READ_DB(DR, "InletArea_dia_inch", AMCA_MASTERD.InletArea_dia_inch)
            Call DATA_READ_DB(DR, "InletArea_dia_mm", AMCA_MASTERD.InletArea_dia_mm)
            Call DATA_READ_DB(DR, "rho", AMCA_MASTERD.rho)
            Call DATA_READ_DB(DR, "Pb", AMCA_MASTERD.Pb)
            Call DATA_READ_DB(DR, "RPM", AMCA_MASTERD.RPM)
            Call DATA_READ_DB(DR, "SHR", AMCA_MASTERD.SHR)
            Call DATA_READ_DB(DR, "blade", AMCA_MASTERD.blade)
            Call DATA_READ_DB(DR, "RPM_SOUND", AMCA_MASTERD.RPM_SOUND)
            Call DATA_READ_DB(DR, "시작풍량", AMCA_MASTERD.시작풍량)
            Call DATA_READ_DB(DR, "최대풍량", AMCA_MASTERD.최대풍량)
            Call DATA_READ_DB(DR, "효율선갯수", AMCA_MASTERD.효율선갯수)
            Call DATA_READ_DB(DR, "풍량단위", AMCA_MASTERD.풍량단위)
            Call DATA_READ_DB(DR, "정압단위", AMCA_MASTERD.정압단위)
            Call DATA_READ_DB(DR, "축동력단위", AMCA_MASTERD.축동력단위)
            Call DATA_READ_DB(DR, "풍량눈금갯수", AMCA_MASTERD.풍량눈금갯수)
            Call DATA_READ_DB(DR, "정압눈금갯수", AMCA_MASTERD.정압눈금갯수)
            Call DATA_READ_DB(DR, "축동력눈금갯수", AMCA_MASTERD.축동력눈금갯수)
            Call DATA_READ_DB(DR, "암카단위기준", AMCA_MASTERD.암카단위기준)
            Call DATA_READ_DB(DR, "풍량사용구간시작", AMCA_MASTERD.풍량사용구간시작)
            Call DATA_READ_DB(DR, "풍량사용구간종료", AMCA_MASTERD.풍량사용구간종료)
            Call DATA_READ_DB(DR, "풍량시작_CMS", AMCA_MASTERD.풍량시작_CMS)
            Call DATA_READ_DB(DR, "풍량종료_CMS", AMCA_MASTERD.풍량종료_CMS)
            Call DATA_READ_DB(DR, "풍량시작_PT", AMCA_MASTERD.풍량시작_PT)
            Call DATA_READ_DB(DR, "풍량종료_PT", AMCA_MASTERD.풍량종료_PT)
            Call DATA_READ_DB(DR, "효율표시포인트", AMCA_MASTERD.효율표시포인트)
            Call DATA_READ_DB(DR, "효율표시_PT", AMCA_MASTERD.효율표시_PT)
        End If
        DR.Close()
        AMCA_MASTER_READ = AMCA_MASTERD
        ' Runs after every successful read, so reading the sound master after the performance
        ' master leaves the sound master's units in force.
        Call DATA_CONVERSION_SET(AMCA_MASTERD.암카단위기준)
SUB_ERR_:
        If Err.Number <> 0 Then
            Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Function
    ''' <summary>
    ''' Fills the catalogue record for a fan. When the fan has a performance test number, the
    ''' catalogue is chosen by that test and the wheel diameter. Without one, it is chosen in the
    ''' catalogue table for untested fans by type name, size, angle and type detail, after the base
    ''' curve is prepared with GetBaseSPLINE. The newest CAT_NO wins, and the dB curves of that
    ''' CAT_NO are then opened. When no row matches, the record keeps its previous values.
    ''' </summary>
    Public Sub READ__AMCA_CAT_T_REC(ByVal FAN_DEFINE_REC As FAN_DEFINE_T_REC, ByRef _AMCA_CAT_T_REC As _AMCA_CATALOG_T_REC)
        On Error GoTo SUB_ERR_
        Dim DR As OleDbDataReader
        Dim CMD As OleDbCommand
        Dim SQL_Q As String
        Dim FAN_NM As String
        Dim FAN_DETAIL_NM As String
        Dim I As Integer
        Dim WHERE_VAL As String

        SQL_Q = " SELECT * FROM " & TABLE_AMCA_CATALOG_T & " where AMCA_CURVE = ? AND WHEEL_DIA = ? ORDER BY CAT_NO DESC "
        If FAN_DEFINE_REC.AMCA_NO_PERFOMANCE = "" Then
            FAN_NM = ""
            FAN_DETAIL_NM = ""
            ' The type and detail names come from _FAN_INFO_REC by FAN_TYPE_NO; with no match both
            ' stay empty and the query finds nothing.
            For I = 0 To _FAN_INFO_REC.GetUpperBound(0)
                If _FAN_INFO_REC(I).FAN_DEFINE_NO = FAN_DEFINE_REC.FAN_TYPE_NO Then
                    FAN_NM = _FAN_INFO_REC(I).FanName
                    FAN_DETAIL_NM = _FAN_INFO_REC(I).FanDName
                    Exit For
                End If
            Next
            WHERE_VAL = "where FANTYPE = ? "
            WHERE_VAL = WHERE_VAL & " AND   FANSIZE = ? "
            WHERE_VAL = WHERE_VAL & " AND   FAN_ANGLE = ? "
            WHERE_VAL = WHERE_VAL & " AND   FAN_TYPE_DETAIL = ? "


            ' The base curve is set up before the query, so DrawGraph_Array can draw it even when
            ' no catalogue row is found.
            Call GetBaseSPLINE(FAN_DEFINE_REC.FAN_TYPE_NO, FAN_DEFINE_REC.FAN_SIZE, _
                                 FAN_DEFINE_REC.FAN_ANGLE, FAN_DEFINE_REC.OUT_LET_X, FAN_DEFINE_REC.OUT_LET_Y, False, False)

            SQL_Q = "SELECT * FROM " & TABLE_AMCA_CATALOG_T_NONE & " " & WHERE_VAL & " ORDER BY [CAT_NO] desc"
        End If
        CMD = New OleDbCommand(SQL_Q, SQL_CON())
        ' OleDb binds parameters by position, not by name, so they are added in the order of the ?
        ' marks in each query.
        If FAN_DEFINE_REC.AMCA_NO_PERFOMANCE = "" Then
            CMD.Parameters.AddWithValue("@FANTYPE", If(FAN_NM, ""))
            CMD.Parameters.AddWithValue("@FANSIZE", FAN_DEFINE_REC.FAN_SIZE)
            CMD.Parameters.AddWithValue("@FAN_ANGLE", FAN_DEFINE_REC.FAN_ANGLE)
            CMD.Parameters.AddWithValue("@FAN_TYPE_DETAIL", If(FAN_DETAIL_NM, ""))
        Else
            CMD.Parameters.AddWithValue("@AMCA_CURVE", FAN_DEFINE_REC.AMCA_NO_PERFOMANCE)
            ' The wheel diameter is sent as text to match the column as stored.
            CMD.Parameters.AddWithValue("@WHEEL_DIA", CStr(FAN_DEFINE_REC.WING_DIA))
        End If
        DR = CMD.ExecuteReader()

        If DR.Read Then
            Call DATA_READ_DB(DR, "CAT_NO", _AMCA_CAT_T_REC.TB_CAT_NO)
            Call DATA_READ_DB(DR, "FANTYPE", _AMCA_CAT_T_REC.TB_FANTYPE)
            Call DATA_READ_DB(DR, "FANMODEL", _AMCA_CAT_T_REC.TB_FANMODEL)
            Call DATA_READ_DB(DR, "FANSIZE", _AMCA_CAT_T_REC.TB_FANSIZE)
            Call DATA_READ_DB(DR, "FANSERIES", _AMCA_CAT_T_REC.TB_FANSERIES)
            Call DATA_READ_DB(DR, "VERSION", _AMCA_CAT_T_REC.TB_VERSION)
            Call DATA_READ_DB(DR, "AMCA_CURVE", _AMCA_CAT_T_REC.TB_AMCA_CURVE)
            Call DATA_READ_DB(DR, "성능자료", _AMCA_CAT_T_REC.TB_성능자료)
            Call DATA_READ_DB(DR, "AMCA_DBA", _AMCA_CAT_T_REC.TB_AMCA_DBA)
            Call DATA_READ_DB(DR, "소음자료", _AMCA_CAT_T_REC.TB_소음자료)
            Call DATA_READ_DB(DR, "SOUND_DIST", _AMCA_CAT_T_REC.TB_SOUND_DIST)
            Call DATA_READ_DB(DR, "WHEEL_DIA", _AMCA_CAT_T_REC.TB_WHEEL_DIA)
            Call DATA_READ_DB(DR, "TIP_SPEED", _AMCA_CAT_T_REC.TB_TIP_SPEED)
            Call DATA_READ_DB(DR, "DIM_OUT_X", _AMCA_CAT_T_REC.TB_DIM_OUT_X)
            Call DATA_READ_DB(DR, "DIM_OUT_Y", _AMCA_CAT_T_REC.TB_DIM_OUT_Y)
            Call DATA_READ_DB(DR, "DIM_OUT_AREA", _AMCA_CAT_T_REC.TB_DIM_OUT_AREA)
            Call DATA_READ_DB(DR, "CLASS1", _AMCA_CAT_T_REC.TB_CLASS1)
            Call DATA_READ_DB(DR, "CLASS2", _AMCA_CAT_T_REC.TB_CLASS2)
            Call DATA_READ_DB(DR, "CLASS1_CONST", _AMCA_CAT_T_REC.TB_CLASS1_CONST)
            Call DATA_READ_DB(DR, "CLASS2_CONST", _AMCA_CAT_T_REC.TB_CLASS2_CONST)
            Call DATA_READ_DB(DR, "LIST_CMM", _AMCA_CAT_T_REC.TB_LIST_CMM)
            Call DATA_READ_DB(DR, "LIST_MMAQ", _AMCA_CAT_T_REC.TB_LIST_MMAQ)
            Call DATA_READ_DB(DR, "MMAQ_DIFF", _AMCA_CAT_T_REC.TB_MMAQ_DIFF)
            Call DATA_READ_DB(DR, "G_CMM_START", _AMCA_CAT_T_REC.TB_G_CMM_START)
            Call DATA_READ_DB(DR, "G_CMM_USE_START", _AMCA_CAT_T_REC.TB_G_CMM_USE_START)
            Call DATA_READ_DB(DR, "G_CMM_USE_END", _AMCA_CAT_T_REC.TB_G_CMM_USE_END)
            Call DATA_READ_DB(DR, "G_DBA_START", _AMCA_CAT_T_REC.TB_G_DBA_START)
            Call DATA_READ_DB(DR, "G_DBA_END", _AMCA_CAT_T_REC.TB_G_DBA_END)
            Call DATA_READ_DB(DR, "G_DBA_STEP", _AMCA_CAT_T_REC.TB_G_DBA_STEP)
            Call DATA_READ_DB(DR, "풍량시작_CMS", _AMCA_CAT_T_REC.TB_풍량시작_CMS)
            Call DATA_READ_DB(DR, "풍량종료_CMS", _AMCA_CAT_T_REC.TB_풍량종료_CMS)
            Call DATA_READ_DB(DR, "풍량시작_PT", _AMCA_CAT_T_REC.TB_풍량시작_PT)
            Call DATA_READ_DB(DR, "풍량종료_PT", _AMCA_CAT_T_REC.TB_풍량종료_PT)
            Call DATA_READ_DB(DR, "G_LIST_RPM", _AMCA_CAT_T_REC.TB_G_LIST_RPM)
            Call DATA_READ_DB(DR, "G_CMM_S", _AMCA_CAT_T_REC.TB_G_CMM_S)
            Call DATA_READ_DB(DR, "G_CMM_E", _AMCA_CAT_T_REC.TB_G_CMM_E)
            Call DATA_READ_DB(DR, "G_CMM_Q", _AMCA_CAT_T_REC.TB_G_CMM_Q)
            Call DATA_READ_DB(DR, "G_MMAQ_S", _AMCA_CAT_T_REC.TB_G_MMAQ_S)
            Call DATA_READ_DB(DR, "G_MMAQ_E", _AMCA_CAT_T_REC.TB_G_MMAQ_E)
            Call DATA_READ_DB(DR, "G_MMAQ_Q", _AMCA_CAT_T_REC.TB_G_MMAQ_Q)
            Call DATA_READ_DB(DR, "G_KW_S", _AMCA_CAT_T_REC.TB_G_KW_S)
            Call DATA_READ_DB(DR, "G_KW_E", _AMCA_CAT_T_REC.TB_G_KW_E)
            Call DATA_READ_DB(DR, "G_KW_Q", _AMCA_CAT_T_REC.TB_G_KW_Q)
            Call DATA_READ_DB(DR, "G_LIST_EFF", _AMCA_CAT_T_REC.TB_G_LIST_EFF)
            ' Only the untested-fan table has the efficiency point list.
            If FAN_DEFINE_REC.AMCA_NO_PERFOMANCE = "" Then
                Call DATA_READ_DB(DR, "G_LIST_EFF_PT", _AMCA_CAT_T_REC.TB_G_LIST_EFF_PT)
            End If
            Call DATA_READ_DB(DR, "MIN_CMM", _AMCA_CAT_T_REC.TB_MIN_CMM)
            Call DATA_READ_DB(DR, "MAX_CMM", _AMCA_CAT_T_REC.TB_MAX_CMM)
            Call DATA_READ_DB(DR, "MIN_MMAQ", _AMCA_CAT_T_REC.TB_MIN_MMAQ)
            Call DATA_READ_DB(DR, "MAX_MMAQ", _AMCA_CAT_T_REC.TB_MAX_MMAQ)
            Call DATA_READ_DB(DR, "MIN_KW", _AMCA_CAT_T_REC.TB_MIN_KW)
            Call DATA_READ_DB(DR, "MAX_KW", _AMCA_CAT_T_REC.TB_MAX_KW)
            Call DATA_READ_DB(DR, "MIN_DBA", _AMCA_CAT_T_REC.TB_MIN_DBA)
            Call DATA_READ_DB(DR, "MAX_DBA", _AMCA_CAT_T_REC.TB_MAX_DBA)
            ' The MIN_ETAS and MAX_ETAS columns land in the TB_MIN_ETAT and TB_MAX_ETAT fields.
            Call DATA_READ_DB(DR, "MIN_ETAS", _AMCA_CAT_T_REC.TB_MIN_ETAT)
            Call DATA_READ_DB(DR, "MAX_ETAS", _AMCA_CAT_T_REC.TB_MAX_ETAT)
            Call DATA_READ_DB(DR, "COLOR_MMAQ", _AMCA_CAT_T_REC.TB_COLOR_MMAQ)
            Call DATA_READ_DB(DR, "COLOR_KW", _AMCA_CAT_T_REC.TB_COLOR_KW)
            Call DATA_READ_DB(DR, "COLOR_DBA", _AMCA_CAT_T_REC.TB_COLOR_DBA)
            Call DATA_READ_DB(DR, "COLOR_EFF", _AMCA_CAT_T_REC.TB_COLOR_EFF)
            Call DATA_READ_DB(DR, "DBA_ADD", _AMCA_CAT_T_REC.TB_DBA_ADD)
            Call DATA_READ_DB(DR, "COLOR_USE_RANGE", _AMCA_CAT_T_REC.TB_COLOR_USE_RANGE)
            Call DATA_READ_DB(DR, "MARGINE_DOWN", _AMCA_CAT_T_REC.MARGINE_DOWN)
            Call DATA_READ_DB(DR, "MARGINE_UP", _AMCA_CAT_T_REC.MARGINE_UP)
            Call DATA_READ_DB(DR, "MARGINE_LR", _AMCA_CAT_T_REC.MARGINE_LR)
            Call DATA_READ_DB(DR, "MARGINE_LRLEFT", _AMCA_CAT_T_REC.MARGINE_LRLEFT)
            Call DATA_READ_DB(DR, "MARGINE_LRRIGHT", _AMCA_CAT_T_REC.MARGINE_LRRIGHT)
        End If
        DR.Close()

        ' The flag tells DBA_OPEN_TABLE which catalogue family the CAT_NO belongs to, matching the
        ' table queried above.
        If FAN_DEFINE_REC.AMCA_NO_PERFOMANCE = "" Then
            Call DBA_OPEN_TABLE(DB_CURVE_DISP, _AMCA_CAT_T_REC.TB_CAT_NO, False)
        Else
            Call DBA_OPEN_TABLE(DB_CURVE_DISP, _AMCA_CAT_T_REC.TB_CAT_NO, True)
        End If
SUB_ERR_:
        If Err.Number <> 0 Then
            Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    '
    '
    Public Sub AMCA_STRUCT_DATA_READ(ByVal AMCA_N0_TEXT As String, ByRef CurveDataGrid() As AMCA_Struct)
        ' Loads a test's curve points into CurveDataGrid: first a count to size the array, then
        ' the rows ordered by flow. A count of 0 returns Nothing. An error shows a message box,
        ' and the array keeps what was filled.
        On Error GoTo SUB_ERR_
        Dim DR As OleDbDataReader
        Dim CMD As OleDbCommand
        Dim I As Integer
        Dim SQL_Q As String
        SQL_Q = "SELECT count(*) as CNT FROM " & TABLE_AMCA_SEARCH_GRAPH_T & " WHERE AMCA_NO = ?"

        CMD = New OleDbCommand(SQL_Q, SQL_CON())
        CMD.Parameters.AddWithValue("@AMCA_NO", If(AMCA_N0_TEXT, ""))
        DR = CMD.ExecuteReader()

        If DR.Read Then
            Call DATA_READ_DB(DR, "CNT", I)
            If I = 0 Then
                CurveDataGrid = Nothing
                Exit Sub
            End If
            ' Sized to the count, so each row read below has a slot.
            ReDim CurveDataGrid(I - 1)
        Else
            CurveDataGrid = Nothing
            Exit Sub
        End If
        DR.Close()
        ' Ordered by flow, so point indices run in rising flow. AMCA_USE_RANGE point numbers and
        ' AMCA_CHART_MAKE's range check rely on this order.
        SQL_Q = "SELECT * FROM " & TABLE_AMCA_SEARCH_GRAPH_T & " WHERE AMCA_NO = ? order by 풍량"
        CMD = New OleDbCommand(SQL_Q, SQL_CON())
        CMD.Parameters.AddWithValue("@AMCA_NO", If(AMCA_N0_TEXT, ""))
        DR = CMD.ExecuteReader()
        I = 0
        While DR.Read()
            Call DATA_READ_DB(DR, "풍량", CurveDataGrid(I).풍량)
            Call DATA_READ_DB(DR, "정압", CurveDataGrid(I).정압)
            Call DATA_READ_DB(DR, "축동력", CurveDataGrid(I).축동력)
            Call DATA_READ_DB(DR, "전압", CurveDataGrid(I).전압)
            Call DATA_READ_DB(DR, "동압", CurveDataGrid(I).동압)
            Call DATA_READ_DB(DR, "Kp", CurveDataGrid(I).KP)
            Call DATA_READ_DB(DR, "etat", CurveDataGrid(I).ETAT)
            Call DATA_READ_DB(DR, "etas", CurveDataGrid(I).ETAS)
            Call DATA_READ_DB(DR, "X", CurveDataGrid(I).X)
            Call DATA_READ_DB(DR, "Z", CurveDataGrid(I).Z)
            I += 1
        End While
        DR.Close()
SUB_ERR_:
        If Err.Number <> 0 Then
            Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Loads a test's sound rows ordered by no. Unlike the curve reader, a count of 0 gives an
    ''' empty array rather than Nothing; the constructors then run their sound loops zero times and
    ''' report dB 0.
    ''' </summary>
    Public Sub AMCA_STRUCT_SOUND_DATA_READ(ByVal AMCA_N0_TEXT As String, ByRef CurveDataGrid() As _AMCA_소음)
        On Error GoTo SUB_ERR_
        Dim DR As OleDbDataReader
        Dim CMD As OleDbCommand
        Dim I As Integer
        Dim SQL_Q As String
        SQL_Q = "SELECT count(*) as CNT FROM " & TABLE_AMCA_TEST_SOUND_T & " WHERE AMCA_NO = ?"

        CMD = New OleDbCommand(SQL_Q, SQL_CON())
        CMD.Parameters.AddWithValue("@AMCA_NO", If(AMCA_N0_TEXT, ""))
        DR = CMD.ExecuteReader()

        If DR.Read Then
            Call DATA_READ_DB(DR, "CNT", I)
            ReDim CurveDataGrid(I - 1)
        Else
            CurveDataGrid = Nothing
            Exit Sub
        End If
        DR.Close()
        SQL_Q = "SELECT * FROM " & TABLE_AMCA_TEST_SOUND_T & " WHERE AMCA_NO = ? order by no"
        CMD = New OleDbCommand(SQL_Q, SQL_CON())
        CMD.Parameters.AddWithValue("@AMCA_NO", If(AMCA_N0_TEXT, ""))
        DR = CMD.ExecuteReader()
        I = 0
        While DR.Read()
            Call DATA_READ_DB(DR, "풍량", CurveDataGrid(I).풍량)
            CurveDataGrid(I).풍량 = CurveDataGrid(I).풍량 * (1 / 60) 'm3/min -> m3/s
            Call DATA_READ_DB(DR, "정압", CurveDataGrid(I).정압)
            ' mmAq to Pa.
            CurveDataGrid(I).정압 = CurveDataGrid(I).정압 * 9.806657
            Call DATA_READ_DB(DR, "lwa", CurveDataGrid(I).lwa)
            ' SOUND repeats the named bands in DB_STR order so callers can loop over J = 0 to 7.
            ReDim CurveDataGrid(I).SOUND(7)
            Call DATA_READ_DB(DR, "63", CurveDataGrid(I).S_63)
            Call DATA_READ_DB(DR, "125", CurveDataGrid(I).S_125)
            Call DATA_READ_DB(DR, "250", CurveDataGrid(I).S_250)
            Call DATA_READ_DB(DR, "500", CurveDataGrid(I).S_500)
            Call DATA_READ_DB(DR, "1k", CurveDataGrid(I).S_1K)
            Call DATA_READ_DB(DR, "2k", CurveDataGrid(I).S_2K)
            Call DATA_READ_DB(DR, "4k", CurveDataGrid(I).S_4K)
            Call DATA_READ_DB(DR, "8k", CurveDataGrid(I).S_8K)
            CurveDataGrid(I).SOUND(0) = CurveDataGrid(I).S_63
            CurveDataGrid(I).SOUND(1) = CurveDataGrid(I).S_125
            CurveDataGrid(I).SOUND(2) = CurveDataGrid(I).S_250
            CurveDataGrid(I).SOUND(3) = CurveDataGrid(I).S_500
            CurveDataGrid(I).SOUND(4) = CurveDataGrid(I).S_1K
            CurveDataGrid(I).SOUND(5) = CurveDataGrid(I).S_2K
            CurveDataGrid(I).SOUND(6) = CurveDataGrid(I).S_4K
            CurveDataGrid(I).SOUND(7) = CurveDataGrid(I).S_8K
            I += 1
        End While
        DR.Close()
SUB_ERR_:
        If Err.Number <> 0 Then
            Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    '
    '--------------------------------------------------------------------------------------그래프 함수 시작

    Public Sub _WINDOWS_COLOR_T_INIT(Optional ByRef COMBO As ComboBox = Nothing)
        ' Loads the colour table into _WINDOWS_COLOR_ and, when COMBO is given, fills it with
        ' "None" followed by the colour names. If the table is already loaded and COMBO is given,
        ' only the combo is filled. Without COMBO the table is always read again.
        On Error GoTo SUB_ERR_
        Dim DR As OleDbDataReader
        Dim CMD As OleDbCommand
        Dim SQL_Q As String
        If COMBO IsNot Nothing Then
            COMBO.Items.Clear()
            COMBO.Items.Add("None")
        End If
        Dim I As Integer = 0

        If (_WINDOWS_COLOR_ IsNot Nothing) And COMBO IsNot Nothing Then
            For I = 0 To _WINDOWS_COLOR_.GetUpperBound(0)
                COMBO.Items.Add(_WINDOWS_COLOR_(I).COLOR_NAME)
            Next
            Exit Sub
        End If

        SQL_Q = "SELECT COUNT(*) AS CNT FROM " & TABLE_SYSTEM_WINDOWS_COLOR_T & " "
        CMD = New OleDbCommand(SQL_Q, SQL_CON())
        DR = CMD.ExecuteReader()

        If DR.Read() Then
            ' Sized from the row count; the read loop below needs the table to hold no more rows
            ' than this.
            ReDim _WINDOWS_COLOR_(DR("CNT") - 1)
        End If
        DR.Close()
        SQL_Q = "SELECT * FROM " & TABLE_SYSTEM_WINDOWS_COLOR_T & " ORDER BY COLOR_NAME"
        CMD = New OleDbCommand(SQL_Q, SQL_CON())
        DR = CMD.ExecuteReader()
        I = 0
        While DR.Read()
            _WINDOWS_COLOR_(I).COLOR_NAME = DR("COLOR_NAME")
            _WINDOWS_COLOR_(I).COLOR_CODE = DR("COLOR_CODE")
            _WINDOWS_COLOR_(I).R = DR("R")
            _WINDOWS_COLOR_(I).G = DR("G")
            _WINDOWS_COLOR_(I).B = DR("B")
            _WINDOWS_COLOR_(I).RGB = DR("RGB")
            If COMBO IsNot Nothing Then COMBO.Items.Add(_WINDOWS_COLOR_(I).COLOR_NAME)
            I += 1
        End While
        DR.Close()


SUB_ERR_:
        If Err.Number <> 0 Then
            Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", "QA_FEG_CURVE_REC_INIT")
        End If
    End Sub
    '
    Public 카다로그_DWG_ As Boolean = False

    ''' <summary>
    ''' Draws on GRAPHIC_CURVE, which DrawGraph_Array_Grid sets, so that method must run first.
    ''' While printing, the page offset is added.
    ''' </summary>
    Public Sub DRAW_GRAPHIC_LINE(ByVal bPen As Pen, ByVal X1 As Single, ByVal Y1 As Single, ByVal X2 As Single, ByVal Y2 As Single)
        If PRINT_NOW Then
            X1 = X1 + PRINT_X
            X2 = X2 + PRINT_X
            Y1 = Y1 + PRINT_Y
            Y2 = Y2 + PRINT_Y
        End If
        GRAPHIC_CURVE.DrawLine(bPen, X1, Y1, X2, Y2)
    End Sub
    '
    Public Sub DRAW_GRAPHIC_DRAWSTRING(ByVal Str As String, ByVal tFont As Font, ByVal aTextBrush As Brush, ByVal X As Single, ByVal Y As Single)
        ' Same print offset as DRAW_GRAPHIC_LINE, applied to the text origin.
        If PRINT_NOW Then
            X = X + PRINT_X
            Y = Y + PRINT_Y
        End If
        GRAPHIC_CURVE.DrawString(Str, tFont, aTextBrush, X, Y)
    End Sub

    ''' <summary>
    ''' Picks a flow grid preset for an axis ending at MAX_CMM. It takes the first preset whose
    ''' MAX_VALUE exceeds MAX_CMM, or the one before it when that one is closer. With presets 50,
    ''' 100 and 200, an end of 110 picks 100 (10 against 90) and an end of 180 picks 200 (20 against
    ''' 80). An end above every preset keeps the first preset. The presets are assumed to be in
    ''' rising order.
    ''' </summary>
    Public Function GET_GRID_LINE_풍량_그래프(ByVal MAX_CMM As Double) As GRID_LINE_RECORD
        Dim I As Integer
        I = 0
        ' The presets are read on first use.
        If GRID_LINE_풍량_그래프 Is Nothing Then Call GRID_LINE_풍량_풍량_그래프_READ()
        GET_GRID_LINE_풍량_그래프.MAX_VALUE = GRID_LINE_풍량_그래프(I).MAX_VALUE
        GET_GRID_LINE_풍량_그래프.LINE_CNT = GRID_LINE_풍량_그래프(I).LINE_CNT
        GET_GRID_LINE_풍량_그래프.LINE_VALUE = GRID_LINE_풍량_그래프(I).LINE_VALUE
        For I = 0 To GRID_LINE_풍량_그래프.GetUpperBound(0)
            If GRID_LINE_풍량_그래프(I).MAX_VALUE > MAX_CMM Then
                If I > 0 Then
                    If Math.Abs(GRID_LINE_풍량_그래프(I).MAX_VALUE - MAX_CMM) > Math.Abs(GRID_LINE_풍량_그래프(I - 1).MAX_VALUE - MAX_CMM) Then
                        GET_GRID_LINE_풍량_그래프.MAX_VALUE = GRID_LINE_풍량_그래프(I - 1).MAX_VALUE
                        GET_GRID_LINE_풍량_그래프.LINE_CNT = GRID_LINE_풍량_그래프(I - 1).LINE_CNT
                        GET_GRID_LINE_풍량_그래프.LINE_VALUE = GRID_LINE_풍량_그래프(I - 1).LINE_VALUE
                        Exit For
                    End If
                End If
                GET_GRID_LINE_풍량_그래프.MAX_VALUE = GRID_LINE_풍량_그래프(I).MAX_VALUE
                GET_GRID_LINE_풍량_그래프.LINE_CNT = GRID_LINE_풍량_그래프(I).LINE_CNT
                GET_GRID_LINE_풍량_그래프.LINE_VALUE = GRID_LINE_풍량_그래프(I).LINE_VALUE
                Exit For
            End If
        Next I

    End Function
    '
    Public Sub DrawGraph_Array_Grid(ByRef MIN_MAX_AMCA_REC As MIN_MAX_AMCA_STRUCT, ByVal graphic As Graphics, _
                         Optional ByVal PT_DRAWING As Boolean = False, _
                         Optional ByVal MMAQ_UNIT As Integer = 0 _
                         , Optional ByVal AIR_VOLUME_UNIT As String = "CMH" _
                         , Optional ByVal CATALOG As Boolean = False)
        ' Draws the chart frame and its scales onto graphic. Three stacked flow scales in
        ' different units sit under the plot, pressure gridlines and labels on the left, and power
        ' labels on the right, each with a title. It sets GRAPHIC_CURVE and the SCALEX, pressure,
        ' efficiency and power scales that ARRAY_XY and the curve drawing use, so it must run
        ' before them. With 카다로그_DWG_ every line and label is also written to the drawing.
        Dim NewPen As Drawing.Pen
        Dim NewPen_SCL As Drawing.Pen
        Dim NewPen_IX As Drawing.Pen
        Dim NewBrush As Drawing.Brush
        Dim NewBrush_BULE As Drawing.Brush
        Dim NewBrush_RED As Drawing.Brush

        Dim newPenTxt As Drawing.Pen

        Dim POS_X As Single
        Dim POS_X_C As Single
        Dim POS_Y As Single
        Dim POS_Y_L As Single
        Dim I As Integer
        Dim J As Integer
        Dim FONT_SIZE As System.Drawing.SizeF
        On Error GoTo SUB_ERR_
        ' Every DRAW_GRAPHIC_* call after this draws on this surface.
        GRAPHIC_CURVE = graphic
        ' Pixels per m³/min over the flow axis. For example, a width of 600 over 0–300 gives 2.
        MIN_MAX_AMCA_REC.SCALEX = MIN_MAX_AMCA_REC.WIDTH / (MIN_MAX_AMCA_REC.G_LIST_CMM(MIN_MAX_AMCA_REC.G_LIST_CMM.GetUpperBound(0)) - MIN_MAX_AMCA_REC.G_LIST_CMM(0))
        MIN_MAX_AMCA_REC.SCALE_정압 = MIN_MAX_AMCA_REC.HEIGHT / (MIN_MAX_AMCA_REC.G_LIST_MMAQ(MIN_MAX_AMCA_REC.G_LIST_MMAQ.GetUpperBound(0)) - MIN_MAX_AMCA_REC.G_LIST_MMAQ(0))
        ' Efficiency is scaled over 0–100 % of the plot height.
        MIN_MAX_AMCA_REC.SCALE_효율 = MIN_MAX_AMCA_REC.HEIGHT / 100
        MIN_MAX_AMCA_REC.SCALE_축동력 = MIN_MAX_AMCA_REC.HEIGHT / (MIN_MAX_AMCA_REC.G_LIST_KW(MIN_MAX_AMCA_REC.G_LIST_KW.GetUpperBound(0)) - MIN_MAX_AMCA_REC.G_LIST_KW(0))

        Dim NewFont As New System.Drawing.Font("바탕체", 9)
        NewPen = New Pen(Color.Blue)
        NewPen_IX = New Pen(Color.Cyan)
        NewPen_SCL = New Pen(Color.Black)
        newPenTxt = New Pen(Color.Red)
        NewBrush = New SolidBrush(Color.Black)
        NewBrush_BULE = New SolidBrush(Color.Blue)
        NewBrush_RED = New SolidBrush(Color.Red)
        NewPen.Brush = Brushes.Black
        NewBrush = Brushes.Black
        NewPen.DashStyle = Drawing.Drawing2D.DashStyle.Dot
        NewPen.DashPattern = New Single() {2, 1, 2, 1}
        newPenTxt.DashPattern = New Single() {2, 1, 2, 1}
        NewPen.Width = 1
        graphic.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        NewPen_SCL.Width = 2
        NewPen_SCL.Color = Color.Black

        ' Frame: the top edge at MARGINE_UP, the bottom at GY, and the two sides.
        Call DRAW_GRAPHIC_LINE(NewPen_SCL, MIN_MAX_AMCA_REC.GX, _
                                  MIN_MAX_AMCA_REC.MARGINE_UP, MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.WIDTH_T _
                                  , MIN_MAX_AMCA_REC.MARGINE_UP)
        Call DRAW_GRAPHIC_LINE(NewPen_SCL, MIN_MAX_AMCA_REC.GX, _
                               MIN_MAX_AMCA_REC.GY, MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.WIDTH_T _
                               , MIN_MAX_AMCA_REC.GY)
        Call DRAW_GRAPHIC_LINE(NewPen_SCL, MIN_MAX_AMCA_REC.GX, _
                               MIN_MAX_AMCA_REC.MARGINE_UP, MIN_MAX_AMCA_REC.GX, MIN_MAX_AMCA_REC.GY)
        Call DRAW_GRAPHIC_LINE(NewPen_SCL, MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.WIDTH_T, _
                               MIN_MAX_AMCA_REC.MARGINE_UP, MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.WIDTH_T, MIN_MAX_AMCA_REC.GY)
        If 카다로그_DWG_ Then
            Call DWG_LINE_WRITE(MIN_MAX_AMCA_REC.GX, MIN_MAX_AMCA_REC.MARGINE_UP, MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.WIDTH_T, _
                               MIN_MAX_AMCA_REC.MARGINE_UP, NewPen_SCL.Color, "Continuous", True, 0.3)
            Call DWG_LINE_WRITE(MIN_MAX_AMCA_REC.GX, MIN_MAX_AMCA_REC.GY, MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.WIDTH_T, _
                              MIN_MAX_AMCA_REC.GY, NewPen_SCL.Color, "Continuous", True, 0.3)
            Call DWG_LINE_WRITE(MIN_MAX_AMCA_REC.GX, MIN_MAX_AMCA_REC.MARGINE_UP, MIN_MAX_AMCA_REC.GX, MIN_MAX_AMCA_REC.GY, NewPen_SCL.Color, "Continuous", True, 0.3)
            Call DWG_LINE_WRITE(MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.WIDTH_T, MIN_MAX_AMCA_REC.MARGINE_UP, MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.WIDTH_T, MIN_MAX_AMCA_REC.GY, NewPen_SCL.Color, "Continuous", True, 0.3)
        End If

        ' Baselines of the three flow scales: the plot bottom, then one and two thirds of
        ' MARGINE_DOWN below it. With MARGINE_UP 25, HEIGHT 400 and MARGINE_DOWN 60 they lie at
        ' 425, 445 and 465.
        Dim DWG_SCL_H(2) As Single
        DWG_SCL_H(0) = MIN_MAX_AMCA_REC.MARGINE_UP + MIN_MAX_AMCA_REC.HEIGHT
        Call DRAW_GRAPHIC_LINE(NewPen_SCL, MIN_MAX_AMCA_REC.GX, DWG_SCL_H(0), MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.WIDTH_T, DWG_SCL_H(0))
        If 카다로그_DWG_ Then
            Call DWG_LINE_WRITE(MIN_MAX_AMCA_REC.GX, DWG_SCL_H(0), MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.WIDTH_T, DWG_SCL_H(0), NewPen_SCL.Color, "Continuous", True, 0.176)
        End If

        DWG_SCL_H(1) = MIN_MAX_AMCA_REC.MARGINE_UP + MIN_MAX_AMCA_REC.HEIGHT + (MIN_MAX_AMCA_REC.MARGINE_DOWN / 3)
        Call DRAW_GRAPHIC_LINE(NewPen_SCL, MIN_MAX_AMCA_REC.GX, DWG_SCL_H(1), MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.WIDTH_T, DWG_SCL_H(1))
        If 카다로그_DWG_ Then
            Call DWG_LINE_WRITE(MIN_MAX_AMCA_REC.GX, DWG_SCL_H(1), MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.WIDTH_T, DWG_SCL_H(1), NewPen_SCL.Color, "Continuous", True, 0.176)
        End If
        DWG_SCL_H(2) = MIN_MAX_AMCA_REC.MARGINE_UP + MIN_MAX_AMCA_REC.HEIGHT + (MIN_MAX_AMCA_REC.MARGINE_DOWN / 3 * 2)
        Call DRAW_GRAPHIC_LINE(NewPen_SCL, MIN_MAX_AMCA_REC.GX, DWG_SCL_H(2), MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.WIDTH_T, DWG_SCL_H(2))
        If 카다로그_DWG_ Then
            Call DWG_LINE_WRITE(MIN_MAX_AMCA_REC.GX, DWG_SCL_H(2), MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.WIDTH_T, DWG_SCL_H(2), NewPen_SCL.Color, "Continuous", True, 0.176)
        End If
        NewPen_SCL.Width = 1
        Dim PT_FLAG(2) As Boolean
        Dim PT_VAL(2) As Double
        Dim STR_UNIT(2, 1) As String
        Dim STR_UNIT_VAL_DIF(2) As Double
        Dim STR_UNIT_VAL(2) As Double
        Dim STR_UNIT_VAL_DRAW(2) As Double
        Dim STR_UNIT_index As Integer
        STR_UNIT_index = 0
        ' Catalogue charts show m³/min with ticks on the first row, then m³/h and L/h.
        If CATALOG Then
            STR_UNIT(0, 0) = "㎥/m"
            STR_UNIT(1, 0) = "㎥/h"
            STR_UNIT(2, 0) = "L/h"

            STR_UNIT(0, 1) = "㎥/min"
            STR_UNIT(1, 1) = "㎥/h"
            STR_UNIT(2, 1) = "L/h"
            STR_UNIT_index = 0
            ' The design record's unit codes CMH, CMM and CMS are these units (UNIT_CHANGE).
        ElseIf AIR_VOLUME_UNIT = "㎥/h" Or AIR_VOLUME_UNIT = "㎥/m" Or AIR_VOLUME_UNIT = "㎥/s" Or UCase(AIR_VOLUME_UNIT) Like "CM[HMS]" Then
            STR_UNIT(0, 0) = "㎥/s"
            STR_UNIT(1, 0) = "㎥/m"
            STR_UNIT(2, 0) = "㎥/h"

            STR_UNIT(0, 1) = "㎥/s"
            STR_UNIT(1, 1) = "㎥/min"
            STR_UNIT(2, 1) = "㎥/h"
            STR_UNIT_index = 1
        ElseIf AIR_VOLUME_UNIT = "L/h" Or AIR_VOLUME_UNIT = "L/m" Or AIR_VOLUME_UNIT = "L/s" Then
            If AIR_VOLUME_UNIT = "L/s" Then
                STR_UNIT_index = 0
            ElseIf AIR_VOLUME_UNIT = "L/m" Then
                STR_UNIT_index = 1
            Else
                STR_UNIT_index = 2
            End If
            STR_UNIT(0, 0) = "L/s"
            STR_UNIT(1, 0) = "L/m"
            STR_UNIT(2, 0) = "L/h"

            STR_UNIT(0, 1) = "L/s"
            STR_UNIT(1, 1) = "L/min"
            STR_UNIT(2, 1) = "L/h"
        ElseIf AIR_VOLUME_UNIT = "ft³/h" Or AIR_VOLUME_UNIT = "ft³/m" Or AIR_VOLUME_UNIT = "ft³/s" Then
            If AIR_VOLUME_UNIT = "ft³/s" Then
                STR_UNIT_index = 0
            ElseIf AIR_VOLUME_UNIT = "ft³/m" Then
                STR_UNIT_index = 1
            Else
                STR_UNIT_index = 2
            End If
            STR_UNIT(0, 0) = "ft³/s"
            STR_UNIT(1, 0) = "ft³/m"
            STR_UNIT(2, 0) = "ft³/h"

            STR_UNIT(0, 1) = "ft³/s"
            STR_UNIT(1, 1) = "ft³/min"
            STR_UNIT(2, 1) = "ft³/h"
        End If

        ' Each row's axis end in its own unit. Above 1000 (except for m³/min) the row is flagged,
        ' so its labels are shown divided by 1000 with an "x 1000" marker.
        For I = 0 To 2
            STR_UNIT_VAL_DIF(I) = MIN_MAX_AMCA_REC.G_LIST_CMM(MIN_MAX_AMCA_REC.G_LIST_CMM.GetUpperBound(0))

            STR_UNIT_VAL_DIF(I) = Val(UNIT_CHANGE("CMM", STR_UNIT(I, 0), STR_UNIT_VAL_DIF(I), -999, -999, -999, False))
            STR_UNIT_VAL(I) = STR_UNIT_VAL_DIF(I)
            If (STR_UNIT_VAL_DIF(I) > 1000) And Not (STR_UNIT(I, 0) = "㎥/m") Then
                PT_FLAG(I) = True 'ft3/min 1000 이상 일 경우 flag On 
            End If
        Next
        '
        Dim MAX_VAL As Double
        Dim GRID_LINE_REC As GRID_LINE_RECORD
        MAX_VAL = 0
        For I = 0 To 2
            ' True only for a non-catalogue chart in exactly ㎥/s on the ticked row. Red lines are
            ' then drawn at both ends of the flow axis.
            If Not CATALOG And I = STR_UNIT_index And Not (AIR_VOLUME_UNIT = "㎥/h") And Not (AIR_VOLUME_UNIT = "㎥/m") And AIR_VOLUME_UNIT = "㎥/s" Then
                For J = 0 To 1
                    If J = 0 Then
                        POS_X = MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.MARGINE_LRLEFT + ((MIN_MAX_AMCA_REC.G_LIST_CMM(J) - MIN_MAX_AMCA_REC.G_LIST_CMM(0)) * MIN_MAX_AMCA_REC.SCALEX)
                    Else
                        POS_X = MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.MARGINE_LRLEFT + ((MIN_MAX_AMCA_REC.G_LIST_CMM(MIN_MAX_AMCA_REC.G_LIST_CMM.GetUpperBound(0)) - MIN_MAX_AMCA_REC.G_LIST_CMM(0)) * MIN_MAX_AMCA_REC.SCALEX)
                    End If
                    POS_X_C = POS_X
                    Call DRAW_GRAPHIC_LINE(newPenTxt, POS_X, MIN_MAX_AMCA_REC.MARGINE_UP, POS_X, MIN_MAX_AMCA_REC.GY)
                    If 카다로그_DWG_ Then
                        Call DWG_LINE_WRITE(POS_X, MIN_MAX_AMCA_REC.MARGINE_UP, POS_X, MIN_MAX_AMCA_REC.GY, NewPen_SCL.Color, "HIDDEN", True, 0.176)
                    End If
                Next
            End If

            ' MAX_VAL becomes the right edge of the last label drawn in the preset branch below;
            ' it starts at 1.
            MAX_VAL = 1

            ' Catalogue charts and the m³/min row label every flow step of G_LIST_CMM, converted
            ' into the row's unit.
            If CATALOG Or STR_UNIT(I, 0) = "㎥/m" Then

                For J = 0 To MIN_MAX_AMCA_REC.G_LIST_CMM.GetUpperBound(0)
                    POS_X = MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.MARGINE_LRLEFT + ((MIN_MAX_AMCA_REC.G_LIST_CMM(J) - MIN_MAX_AMCA_REC.G_LIST_CMM(0)) * MIN_MAX_AMCA_REC.SCALEX)
                    POS_X_C = POS_X
                    Call DRAW_GRAPHIC_LINE(NewPen, POS_X, MIN_MAX_AMCA_REC.MARGINE_UP, POS_X, MIN_MAX_AMCA_REC.GY)
                    If 카다로그_DWG_ Then
                        Call DWG_LINE_WRITE(POS_X, MIN_MAX_AMCA_REC.MARGINE_UP, POS_X, MIN_MAX_AMCA_REC.GY, NewPen_SCL.Color, "HIDDEN", True, 0.176)
                    End If
                    STR_UNIT_VAL_DRAW(I) = MIN_MAX_AMCA_REC.G_LIST_CMM(J)
                    STR_UNIT_VAL_DRAW(I) = Val(UNIT_CHANGE("CMM", STR_UNIT(I, 0), MIN_MAX_AMCA_REC.G_LIST_CMM(J), -999, -999, -999, False))
                    ' Flagged rows show thousands: 2,500 becomes 2.5, and a thousands figure above
                    ' 1000 is rounded to a whole number.
                    If (PT_FLAG(I)) Then
                        STR_UNIT_VAL_DRAW(I) = STR_UNIT_VAL_DRAW(I) / 1000
                        If STR_UNIT_VAL_DRAW(I) > 1000 Then
                            PT_VAL(0) = Format(STR_UNIT_VAL_DRAW(I), "0")
                        Else
                            PT_VAL(0) = Format(STR_UNIT_VAL_DRAW(I), "0.0#")
                        End If
                    Else
                        PT_VAL(0) = STR_UNIT_VAL_DRAW(I)
                    End If
                    ' PT_VAL is Double, so the formatted text is turned back into a number before
                    ' drawing.
                    PT_VAL(0) = Val(PT_VAL(0))
                    FONT_SIZE = graphic.MeasureString(PT_VAL(0), NewFont)
                    POS_X = POS_X_C - (FONT_SIZE.Width) / 2
                    ' Only the row of STR_UNIT_index gets tick marks; the other rows carry labels
                    ' only.
                    If I = STR_UNIT_index Then
                        Call DRAW_GRAPHIC_LINE(NewPen_SCL, POS_X_C, DWG_SCL_H(I), POS_X_C, DWG_SCL_H(I) + 3)
                        If 카다로그_DWG_ Then
                            Call DWG_LINE_WRITE(POS_X_C, DWG_SCL_H(I), POS_X_C, DWG_SCL_H(I) + 3, NewPen_SCL.Color, "HIDDEN", True, 0.176)
                        End If
                    End If
                    Call DRAW_GRAPHIC_DRAWSTRING(PT_VAL(0), NewFont, NewBrush, POS_X, DWG_SCL_H(I) + 5)
                    If 카다로그_DWG_ Then
                        Call DWG_TEXT_WRITE(NewPen_SCL.Color, PT_VAL(0), POS_X_C, DWG_SCL_H(I) + 5, 2, True, "CALLOUT", 10, True)
                    End If
                Next J
                ' The row's unit name goes right of the plot.
                POS_X = MIN_MAX_AMCA_REC.MARGINE_LR + MIN_MAX_AMCA_REC.WIDTH_T
                Call DRAW_GRAPHIC_DRAWSTRING(STR_UNIT(I, 1), NewFont, NewBrush, POS_X, DWG_SCL_H(I) + 5)
                If 카다로그_DWG_ Then
                    Call DWG_TEXT_WRITE(NewPen_SCL.Color, STR_UNIT(I, 1), POS_X + 10, DWG_SCL_H(I) + 5, 2, False, "STYLE1", 10, True)
                End If
                If PT_FLAG(I) Then
                    FONT_SIZE = graphic.MeasureString("x 1000", NewFont)
                    Call DRAW_GRAPHIC_DRAWSTRING("x 1000", NewFont, NewBrush, (MIN_MAX_AMCA_REC.MARGINE_LR - FONT_SIZE.Width) / 2, DWG_SCL_H(I) + 5)
                    If 카다로그_DWG_ Then
                        Call DWG_TEXT_WRITE(NewPen_SCL.Color, "x 1000", (MIN_MAX_AMCA_REC.MARGINE_LR - FONT_SIZE.Width * 2) / 2, DWG_SCL_H(I) + 5, 2, False, "CALLOUT", 10, True)
                    End If
                End If
            Else
                ' Other rows use a round-number grid in their own unit: a preset chosen for the
                ' axis end in that unit, converted back to m³/min to place each line.
                STR_UNIT_VAL(I) = Val(UNIT_CHANGE("CMM", STR_UNIT(I, 0), MIN_MAX_AMCA_REC.G_LIST_CMM(MIN_MAX_AMCA_REC.G_LIST_CMM.GetUpperBound(0)), -999, -999, -999, False))
                GRID_LINE_REC = GET_GRID_LINE_풍량_그래프(STR_UNIT_VAL(I))
                If STR_UNIT_VAL(I) < 10 Then
                End If
                '
                PT_VAL(I) = MY_ROUND_DOWN(STR_UNIT_VAL(I) / 10, 0)
                ' The flag now follows the preset's scale instead of the raw axis end.
                If (GRID_LINE_REC.MAX_VALUE > 1000) Then
                    PT_FLAG(I) = True
                Else
                    PT_FLAG(I) = False
                End If

                ' Steps through multiples of LINE_VALUE. A step below the axis start is moved to
                ' the start and labelled there; the first step past the end is moved to the end
                ' and stops the loop. For example, steps of 500 m³/h on an axis from 0 to 1,800
                ' m³/h label 0, 500, 1000 and 1500.
                For J = 0 To GRID_LINE_REC.LINE_CNT + 1
                    STR_UNIT_VAL_DRAW(I) = Val(UNIT_CHANGE(STR_UNIT(I, 0), "CMM", (GRID_LINE_REC.LINE_VALUE) * J, -999, -999, -999, False))
                    PT_VAL(I) = GRID_LINE_REC.LINE_VALUE * J
                    ' Clamped to the start of the axis, with the label showing the start value to
                    ' one decimal.
                    If STR_UNIT_VAL_DRAW(I) < MIN_MAX_AMCA_REC.G_LIST_CMM(0) Then
                        STR_UNIT_VAL_DRAW(I) = MIN_MAX_AMCA_REC.G_LIST_CMM(0)
                        PT_VAL(I) = Format(Val(UNIT_CHANGE("CMM", STR_UNIT(I, 0), MIN_MAX_AMCA_REC.G_LIST_CMM(0), -999, -999, -999, False)), "0.0")
                    ElseIf STR_UNIT_VAL_DRAW(I) > MIN_MAX_AMCA_REC.G_LIST_CMM(MIN_MAX_AMCA_REC.G_LIST_CMM.GetUpperBound(0)) Then
                        ' The end of the axis gets the last label, and the loop ends after it.
                        STR_UNIT_VAL_DRAW(I) = MIN_MAX_AMCA_REC.G_LIST_CMM(MIN_MAX_AMCA_REC.G_LIST_CMM.GetUpperBound(0))
                        PT_VAL(I) = Val(UNIT_CHANGE("CMM", STR_UNIT(I, 0), MIN_MAX_AMCA_REC.G_LIST_CMM(MIN_MAX_AMCA_REC.G_LIST_CMM.GetUpperBound(0)), -999, -999, -999, False))
                        Exit For
                    End If

                    If PT_FLAG(I) Then
                        PT_VAL(I) = PT_VAL(I) / 1000
                        If PT_VAL(I) > 1000 Then
                            PT_VAL(0) = Format(PT_VAL(I), "0")
                        Else
                            PT_VAL(0) = Format(PT_VAL(I), "0.0#")
                        End If
                        PT_VAL(0) = Val(PT_VAL(0))
                    Else
                        PT_VAL(0) = PT_VAL(I)
                    End If
                    POS_X = MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.MARGINE_LRLEFT + ((STR_UNIT_VAL_DRAW(I) - MIN_MAX_AMCA_REC.G_LIST_CMM(0)) * MIN_MAX_AMCA_REC.SCALEX)
                    POS_X_C = POS_X
                    If I = STR_UNIT_index Then
                        Call DRAW_GRAPHIC_LINE(NewPen, POS_X, MIN_MAX_AMCA_REC.MARGINE_UP, POS_X, MIN_MAX_AMCA_REC.GY)
                        If 카다로그_DWG_ Then
                            Call DWG_LINE_WRITE(POS_X, MIN_MAX_AMCA_REC.MARGINE_UP, POS_X, MIN_MAX_AMCA_REC.GY, NewPen_SCL.Color, "HIDDEN", True, 0.176)
                        End If
                    End If
                    FONT_SIZE = graphic.MeasureString(PT_VAL(0), NewFont)
                    POS_X = POS_X_C - (FONT_SIZE.Width / 2)


                    ' A label is drawn only when it starts more than 15 px past the previous
                    ' label's right edge, so crowded labels are skipped.
                    If MAX_VAL > 0 And (POS_X - MAX_VAL) > 15 Then
                        Call DRAW_GRAPHIC_LINE(NewPen_SCL, POS_X_C, DWG_SCL_H(I), POS_X_C, DWG_SCL_H(I) + 3)
                        If 카다로그_DWG_ Then
                            Call DWG_LINE_WRITE(POS_X_C, DWG_SCL_H(I), POS_X_C, DWG_SCL_H(I) + 3, NewPen_SCL.Color, "HIDDEN", True, 0.176)
                        End If
                        Call DRAW_GRAPHIC_DRAWSTRING(PT_VAL(0), NewFont, NewBrush, POS_X, DWG_SCL_H(I) + 5)
                        If 카다로그_DWG_ Then
                            Call DWG_TEXT_WRITE(NewPen_SCL.Color, PT_VAL(0), POS_X_C, DWG_SCL_H(I) + 5, 2, True, "CALLOUT", 10, True)
                        End If
                        MAX_VAL = POS_X + FONT_SIZE.Width
                    End If
                Next J
                POS_X = MIN_MAX_AMCA_REC.MARGINE_LR + MIN_MAX_AMCA_REC.WIDTH_T
                ' Units with "ft" are longer, so they move 10 px left.
                If STR_UNIT(I, 1).Contains("ft") Then
                    POS_X = POS_X - 10
                End If
                Call DRAW_GRAPHIC_DRAWSTRING(STR_UNIT(I, 1), NewFont, NewBrush, POS_X, DWG_SCL_H(I) + 5)
                If 카다로그_DWG_ Then
                    Call DWG_TEXT_WRITE(NewPen_SCL.Color, STR_UNIT(I, 1), POS_X + 10, DWG_SCL_H(I) + 5, 2, False, "STYLE1", 10, True)
                End If
                If PT_FLAG(I) Then
                    FONT_SIZE = graphic.MeasureString("x 1000", NewFont)
                    Call DRAW_GRAPHIC_DRAWSTRING("x 1000", NewFont, NewBrush, (MIN_MAX_AMCA_REC.MARGINE_LR - FONT_SIZE.Width) / 2, DWG_SCL_H(I) + 5)
                    If 카다로그_DWG_ Then
                        Call DWG_TEXT_WRITE(NewPen_SCL.Color, "x 1000", (MIN_MAX_AMCA_REC.MARGINE_LR - FONT_SIZE.Width * 2) / 2, DWG_SCL_H(I) + 5, 2, False, "CALLOUT", 10, True)
                    End If
                End If
            End If
        Next

        Dim TX(1) As String, TY(1) As String, TF As String

        ' One gridline and label pair per pressure step, placed up from GY.
        For J = 0 To MIN_MAX_AMCA_REC.G_LIST_MMAQ.GetUpperBound(0)
            POS_Y_L = MIN_MAX_AMCA_REC.GY - ((MIN_MAX_AMCA_REC.G_LIST_MMAQ(J) - MIN_MAX_AMCA_REC.G_LIST_MMAQ(0)) * MIN_MAX_AMCA_REC.SCALE_정압)

            ' mmAq to a whole number, Pa with thousands separators, and mbar as mmAq × 0.0980665.
            ' For example, 100 mmAq gives 9.8 mbar and about 981 Pa.
            TY(0) = MY_ROUND(MIN_MAX_AMCA_REC.G_LIST_MMAQ(J), 0)
            TY(1) = Format(MIN_MAX_AMCA_REC.G_LIST_PA(J), "#,##0")

            TX(0) = MY_ROUND(MIN_MAX_AMCA_REC.G_LIST_MMAQ(J) * 0.0980665, 1)
            ' The zero line gets no Pa label. The offset uses the height measured for the previous
            ' label.
            If MIN_MAX_AMCA_REC.G_LIST_MMAQ(J) = 0 Then
                TY(1) = ""
                POS_Y = POS_Y_L - FONT_SIZE.Height
            Else
                POS_Y = POS_Y_L - FONT_SIZE.Height + 2
            End If
            ' Modes 1, 2 and 3 centre the label on the line.
            If (MMAQ_UNIT = 1) Or (MMAQ_UNIT = 2) Then
                POS_Y = POS_Y_L - (FONT_SIZE.Height / 2)
            ElseIf (MMAQ_UNIT = 3) Then
                POS_Y = POS_Y_L - (FONT_SIZE.Height / 2)
            End If

            FONT_SIZE = graphic.MeasureString(TY(0), NewFont)
            POS_X = MIN_MAX_AMCA_REC.MARGINE_LR - 5 - FONT_SIZE.Width
            Call DRAW_GRAPHIC_LINE(NewPen, MIN_MAX_AMCA_REC.GX, POS_Y_L, MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.WIDTH_T, POS_Y_L)
            If 카다로그_DWG_ Then
                Call DWG_LINE_WRITE(MIN_MAX_AMCA_REC.GX, POS_Y_L, MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.WIDTH_T, POS_Y_L, NewPen_SCL.Color, "HIDDEN", True, 0.176)
            End If

            ' Modes 0, 1 and 2 draw the mmAq label; mode 3 draws none here, and its mbar label
            ' comes in the next block.
            If MMAQ_UNIT = 0 Then
                Call DRAW_GRAPHIC_DRAWSTRING(TY(0), NewFont, NewBrush, POS_X, POS_Y)
            ElseIf MMAQ_UNIT = 1 Then
                Call DRAW_GRAPHIC_DRAWSTRING(TY(0), NewFont, NewBrush, POS_X, POS_Y)
            ElseIf MMAQ_UNIT = 2 Then
                Call DRAW_GRAPHIC_DRAWSTRING(TY(0), NewFont, NewBrush, POS_X, POS_Y)
            End If
            If 카다로그_DWG_ Then
                Call DWG_TEXT_WRITE(NewPen_SCL.Color, TY(0), POS_X - (FONT_SIZE.Width / 2), POS_Y - (FONT_SIZE.Height / 2), 2, False, "CALLOUT", 10, True)
            End If

            ' Second label: Pa under the mmAq in mode 0, Pa in mode 2, mbar in mode 3. Mode 1
            ' shows none.
            If (TY(1)) <> "" Then
                FONT_SIZE = graphic.MeasureString(TY(1), NewFont)
                POS_X = MIN_MAX_AMCA_REC.MARGINE_LR - 5 - FONT_SIZE.Width
                If MMAQ_UNIT = 0 Then
                    Call DRAW_GRAPHIC_DRAWSTRING(TY(1), NewFont, NewBrush, POS_X, POS_Y + FONT_SIZE.Height)
                ElseIf MMAQ_UNIT = 2 Then
                    Call DRAW_GRAPHIC_DRAWSTRING(TY(1), NewFont, NewBrush, POS_X, POS_Y)
                ElseIf MMAQ_UNIT = 3 Then
                    FONT_SIZE = graphic.MeasureString(TX(0), NewFont)
                    Call DRAW_GRAPHIC_DRAWSTRING(TX(0), NewFont, NewBrush, POS_X, POS_Y)
                End If
                If 카다로그_DWG_ Then
                    If MMAQ_UNIT = 3 Then
                        Call DWG_TEXT_WRITE(NewPen_SCL.Color, TX(0), POS_X + 1.4 - (FONT_SIZE.Width / 2), POS_Y + (FONT_SIZE.Height), 2, False, "CALLOUT", 10, True)
                    Else
                        Call DWG_TEXT_WRITE(NewPen_SCL.Color, TY(1), POS_X + 1.4 - (FONT_SIZE.Width / 2), POS_Y + (FONT_SIZE.Height), 2, False, "CALLOUT", 10, True)
                    End If
                End If
            End If
        Next J
        '
        POS_Y = 5

        ' The title is measured before the mode is known, so its place above the plot follows this
        ' longest form.
        TF = "mmAq (Pa) "
        FONT_SIZE = graphic.MeasureString(TF, NewFont)
        POS_Y = MIN_MAX_AMCA_REC.MARGINE_UP - 5 - FONT_SIZE.Height
        POS_X = MIN_MAX_AMCA_REC.MARGINE_LR + 5

        If MMAQ_UNIT = 0 Then
            TF = "mmAq (Pa)"
        ElseIf MMAQ_UNIT = 1 Then
            TF = "mmAq"
        ElseIf MMAQ_UNIT = 2 Then
            TF = "Pa"
        ElseIf MMAQ_UNIT = 3 Then
            TF = "mbar"
        End If
        ' Tells the reader whether the curves plot total or static pressure; PT_DRAWING must match
        ' the flag passed to ARRAY_XY.
        If PT_DRAWING = True Then
            TF = TF & " : Pt ( Total Pressure )"
        Else
            TF = TF & " : Ps ( Static Pressure )"
        End If
        Call DRAW_GRAPHIC_DRAWSTRING(TF, NewFont, NewBrush, POS_X, POS_Y)
        If 카다로그_DWG_ Then
            Call DWG_TEXT_WRITE(NewPen_SCL.Color, TF, POS_X + 10, POS_Y - 20, 2, False, "CALLOUT", 10, True)
        End If

        NewPen.Brush = Brushes.Gray
        NewPen.DashPattern = New Single() {10, 2, 10, 2}

        ' Power labels on the right, one per power step, up from GY.
        For J = 0 To MIN_MAX_AMCA_REC.G_LIST_KW.GetUpperBound(0)
            POS_Y_L = MIN_MAX_AMCA_REC.GY - ((MIN_MAX_AMCA_REC.G_LIST_KW(J) - MIN_MAX_AMCA_REC.G_LIST_KW(0)) * MIN_MAX_AMCA_REC.SCALE_축동력)

            TF = MY_ROUND(MIN_MAX_AMCA_REC.G_LIST_KW(J), 2)
            If MIN_MAX_AMCA_REC.G_LIST_KW(J) = 0 Then
                POS_Y = POS_Y_L - FONT_SIZE.Height
            ElseIf J = (MIN_MAX_AMCA_REC.G_LIST_KW.GetUpperBound(0)) Then
                POS_Y = POS_Y_L
            Else
                POS_Y = POS_Y_L - (FONT_SIZE.Height / 2)
            End If

            FONT_SIZE = graphic.MeasureString(TF, NewFont)
            ' Power gets its own gridlines only when its step count differs from the pressure's.
            ' With equal counts the lines would coincide with the pressure gridlines.
            If (MIN_MAX_AMCA_REC.G_LIST_MMAQ.GetUpperBound(0) <> MIN_MAX_AMCA_REC.G_LIST_KW.GetUpperBound(0)) Then
                POS_X = MIN_MAX_AMCA_REC.MARGINE_LR - 5 - FONT_SIZE.Width
                Call DRAW_GRAPHIC_LINE(NewPen, MIN_MAX_AMCA_REC.GX, POS_Y_L, MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.WIDTH_T, POS_Y_L)
                If 카다로그_DWG_ Then
                    Call DWG_LINE_WRITE(MIN_MAX_AMCA_REC.GX, POS_Y_L, MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.WIDTH_T, POS_Y_L, NewPen_SCL.Color, "HIDDEN", True, 0.176)
                End If
            End If
            POS_X = MIN_MAX_AMCA_REC.WIDTH_T + MIN_MAX_AMCA_REC.MARGINE_LR + 5
            Call DRAW_GRAPHIC_DRAWSTRING(TF, NewFont, NewBrush, POS_X, POS_Y)
            If 카다로그_DWG_ Then Call DWG_TEXT_WRITE(NewPen_SCL.Color, TF, POS_X, POS_Y, 2, False, "CALLOUT", 10, True)
        Next J
        '
        POS_Y = 5

        TF = "H(kW)"
        FONT_SIZE = graphic.MeasureString(TF, NewFont)
        POS_Y = MIN_MAX_AMCA_REC.MARGINE_UP - 5 - FONT_SIZE.Height
        POS_X = MIN_MAX_AMCA_REC.MARGINE_LR + MIN_MAX_AMCA_REC.WIDTH_T + 5
        Call DRAW_GRAPHIC_DRAWSTRING(TF, NewFont, NewBrush, POS_X, POS_Y)
        If 카다로그_DWG_ Then
            Call DWG_TEXT_WRITE(NewPen_SCL.Color, TF, POS_X, POS_Y - 20, 2, False, "CALLOUT", 10, True)
        End If

        If 카다로그_DWG_ Then
            ' Zooms the drawing to its extents once everything has been written.
            Call _GS_Dwg_Module.ACAD_SendCommand("ZOOM E ", AcadDoc_Project)
        End If


' Any drawing error shows a message box titled as a drawing error.
SUB_ERR_:
        If Err.Number <> 0 Then
            Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", "그래프 Drawing Error")
        End If
    End Sub

    ''' <summary>
    ''' Steps of one chart axis: START, START + (END − START)/COUNT, ..., END (COUNT + 1 values; a
    ''' count below 1 counts as 1).
    ''' </summary>
    Public Function AXIS_LIST(ByVal START_ As String, ByVal END_ As String, ByVal COUNT_ As String) As Double()
        ' For example, "0", "300" and "6" give 0, 50, 100, 150, 200, 250 and 300. An empty count
        ' gives just the start and end.
        Dim CNT As Integer = Math.Max(1, CInt(Val(COUNT_)))
        Dim LIST(CNT) As Double
        For I As Integer = 0 To CNT
            LIST(I) = Val(START_) + (Val(END_) - Val(START_)) * I / CNT
        Next
        Return LIST
    End Function

    ''' <summary>
    ''' Fills the axis lists and the plot box of a catalogue chart from its record: the RPM list,
    ''' the flow, pressure and power steps (G_*_S, _E, _Q), Pa, m³/h and L/s beside the steps, the
    ''' margins, and the plot inside a W × H picture as DrawGraph_Array_Grid draws it (GX the left
    ''' margin, the same margin on the right for the power labels, GY the bottom of the plot).
    ''' </summary>
    Public Sub AMCA_AXIS_SET(ByVal CAT_REC As _AMCA_CATALOG_T_REC, ByRef MIN_MAX_AMCA_REC As MIN_MAX_AMCA_STRUCT, ByVal W As Single, ByVal H As Single)
        Dim I As Integer
        ' Speeds and efficiencies come as sorted, de-duplicated lists, so LIST_RPM(0) is the
        ' lowest speed.
        MIN_MAX_AMCA_REC.LIST_RPM = STRING_SPLIT(CAT_REC.TB_G_LIST_RPM, True)
        MIN_MAX_AMCA_REC.G_LIST_EFF = STRING_SPLIT(CAT_REC.TB_G_LIST_EFF, True)
        MIN_MAX_AMCA_REC.G_LIST_CMM = AXIS_LIST(CAT_REC.TB_G_CMM_S, CAT_REC.TB_G_CMM_E, CAT_REC.TB_G_CMM_Q)
        MIN_MAX_AMCA_REC.G_LIST_MMAQ = AXIS_LIST(CAT_REC.TB_G_MMAQ_S, CAT_REC.TB_G_MMAQ_E, CAT_REC.TB_G_MMAQ_Q)
        MIN_MAX_AMCA_REC.G_LIST_KW = AXIS_LIST(CAT_REC.TB_G_KW_S, CAT_REC.TB_G_KW_E, CAT_REC.TB_G_KW_Q)
        ReDim MIN_MAX_AMCA_REC.G_LIST_PA(MIN_MAX_AMCA_REC.G_LIST_MMAQ.GetUpperBound(0))
        For I = 0 To MIN_MAX_AMCA_REC.G_LIST_MMAQ.GetUpperBound(0)
            ' mmAq to Pa for the left-hand labels.
            MIN_MAX_AMCA_REC.G_LIST_PA(I) = MIN_MAX_AMCA_REC.G_LIST_MMAQ(I) * 9.80665
        Next
        ReDim MIN_MAX_AMCA_REC.G_LIST_CMH(MIN_MAX_AMCA_REC.G_LIST_CMM.GetUpperBound(0))
        ReDim MIN_MAX_AMCA_REC.G_LIST_L_S(MIN_MAX_AMCA_REC.G_LIST_CMM.GetUpperBound(0))
        For I = 0 To MIN_MAX_AMCA_REC.G_LIST_CMM.GetUpperBound(0)
            ' m³/min to m³/h (×60) and to L/s (×1000/60). For example, 60 gives 3600 and 1000.
            MIN_MAX_AMCA_REC.G_LIST_CMH(I) = MIN_MAX_AMCA_REC.G_LIST_CMM(I) * 60
            MIN_MAX_AMCA_REC.G_LIST_L_S(I) = MIN_MAX_AMCA_REC.G_LIST_CMM(I) * 1000 / 60
        Next
        MIN_MAX_AMCA_REC.MARGINE_DOWN = Val(CAT_REC.MARGINE_DOWN)
        MIN_MAX_AMCA_REC.MARGINE_UP = Val(CAT_REC.MARGINE_UP)
        MIN_MAX_AMCA_REC.MARGINE_LR = Val(CAT_REC.MARGINE_LR)
        MIN_MAX_AMCA_REC.MARGINE_LRLEFT = Val(CAT_REC.MARGINE_LRLEFT)
        MIN_MAX_AMCA_REC.MARGINE_LRRIGHT = Val(CAT_REC.MARGINE_LRRIGHT)
        MIN_MAX_AMCA_REC.GX = MIN_MAX_AMCA_REC.MARGINE_LR
        ' For example, a width of 800 with MARGINE_LR 50 gives WIDTH_T 700, and side insets of 20
        ' each give WIDTH 660. A height of 500 with margins 25 and 60 gives HEIGHT 415 and GY 440.
        MIN_MAX_AMCA_REC.WIDTH_T = W - 2 * MIN_MAX_AMCA_REC.MARGINE_LR
        MIN_MAX_AMCA_REC.WIDTH = MIN_MAX_AMCA_REC.WIDTH_T - MIN_MAX_AMCA_REC.MARGINE_LRLEFT - MIN_MAX_AMCA_REC.MARGINE_LRRIGHT
        MIN_MAX_AMCA_REC.HEIGHT_T = H
        MIN_MAX_AMCA_REC.HEIGHT = H - MIN_MAX_AMCA_REC.MARGINE_UP - MIN_MAX_AMCA_REC.MARGINE_DOWN
        MIN_MAX_AMCA_REC.GY = MIN_MAX_AMCA_REC.MARGINE_UP + MIN_MAX_AMCA_REC.HEIGHT
    End Sub

    ''' <summary>
    ''' One catalogue curve at RPM, a point per test point: CMM, MMAQ (static) and MMAQ_T (total
    ''' mmAq), 축동력 (kW), ETAT (fraction) and DBA. With an AMCA test (CURVE_ARRAY) the points are
    ''' AMCA_성능_CACULATION's conversions of the test to DIA and RPM; without one (NONE_AMCA) they
    ''' are the base curve SplineData at FAN_DEFINE_REC.SEARCHRPM by the fan laws: flow × N, static
    ''' pressure × N², power × N³, sound + 50·log10 N, total pressure with CalcDynamicPress.
    ''' </summary>
    Public Function AMCA_RPM_CURVE(ByVal AMCA_성능_ As AMCA_MASTER, ByVal AMCA_소음_ As AMCA_MASTER, ByVal RPM As Double, ByVal DIA As Double,
                                   ByVal CURVE_ARRAY() As AMCA_Struct, ByVal SOUND_ARRAY() As _AMCA_소음, ByVal NONE_AMCA As Boolean) As AMCA_Struct()
        Dim K As Integer
        Dim PTS() As AMCA_Struct
        Dim CAL As AMCA_성능_CACULATION
        Dim R As Double
        ' Fan laws from the base speed. A ratio of 1.2 gives flow ×1.2, pressure ×1.44, power
        ' ×1.728 and sound +50·log10 1.2 ≈ +3.96 dB.
        If NONE_AMCA Then
            PTS = New AMCA_Struct(SplineData.GetUpperBound(0)) {}
            R = RPM / FAN_DEFINE_REC.SEARCHRPM
            For K = 0 To SplineData.GetUpperBound(0)
                PTS(K).RPM = RPM
                PTS(K).CMM = SplineData(K).풍량 * R
                PTS(K).MMAQ = SplineData(K).정압 * R ^ 2
                PTS(K).MMAQ_T = PTS(K).MMAQ + CalcDynamicPress(PTS(K).CMM, FAN_DEFINE_REC.OUT_LET_X, FAN_DEFINE_REC.OUT_LET_Y)
                PTS(K).축동력 = SplineData(K).축동력 * R ^ 3
                PTS(K).DBA = SplineData(K).소음 + 50 * Math.Log10(R)
                ' Total efficiency from m³/min × mmAq / 6120 over kW. For example, 100 × 612 /
                ' 6120 = 10, over 12 kW, gives 0.833. Zero power leaves ETAT at 0.
                If PTS(K).축동력 > 0 Then PTS(K).ETAT = PTS(K).CMM * PTS(K).MMAQ_T / 6120 / PTS(K).축동력
            Next
        Else
            PTS = New AMCA_Struct(CURVE_ARRAY.GetUpperBound(0)) {}
            For K = 0 To CURVE_ARRAY.GetUpperBound(0)
                ' Array constructor per point K. It also rebuilds the whole sound conversion for
                ' every point, and its dB is read at that point's flow.
                CAL = New AMCA_성능_CACULATION(AMCA_성능_, AMCA_소음_, RPM, DIA, CURVE_ARRAY, SOUND_ARRAY, K)
                PTS(K).RPM = RPM
                PTS(K).CMM = CAL.CMM
                PTS(K).MMAQ = CAL.mmAq
                PTS(K).MMAQ_T = CAL.mmAq_t
                PTS(K).축동력 = CAL.BKw
                PTS(K).ETAT = CAL.etat
                PTS(K).DBA = CAL.dB
            Next
        End If
        Return PTS
    End Function

    ''' <summary>
    ''' The use range of a curve as point numbers: 풍량시작_PT to 풍량종료_PT, or the whole curve
    ''' (0 to LAST_PT) where they are missing or out of order.
    ''' </summary>
    Public Sub AMCA_USE_RANGE(ByVal S_TEXT As String, ByVal E_TEXT As String, ByVal LAST_PT As Integer, ByRef S_PT As Integer, ByRef E_PT As Integer)
        ' For example, "3" and "20" with LAST_PT 15 give 3 to 15. An empty start gives 0, and an
        ' end at or before the start gives LAST_PT.
        S_PT = Val(S_TEXT)
        E_PT = Val(E_TEXT)
        If S_PT < 0 Or S_PT >= LAST_PT Then S_PT = 0
        If E_PT <= S_PT Or E_PT > LAST_PT Then E_PT = LAST_PT
    End Sub

    ''' <summary>
    ''' Lowest and highest flow, total pressure, power, sound and efficiency (×100) that the curves
    ''' of the lowest and highest RPM of LIST_RPM reach in the use range: MIN_MAX(n)(0) the minimum
    ''' and (1) the maximum, n = 0 CMM, 1 mmAq, 2 kW, 3 dB, 4 %.
    ''' </summary>
    Public Function AMCA_MIN_MAX(ByVal AMCA_성능_ As AMCA_MASTER, ByVal AMCA_소음_ As AMCA_MASTER, ByVal LIST_RPM() As Double, ByVal DIA As Double,
                                 ByVal CURVE_ARRAY() As AMCA_Struct, ByVal SOUND_ARRAY() As _AMCA_소음, ByVal NONE_AMCA As Boolean,
                                 ByVal S_TEXT As String, ByVal E_TEXT As String) As Double()()
        ' Five ranges, seeded so the first value sets both ends.
        Dim MIN_MAX(4)() As Double
        Dim PTS() As AMCA_Struct
        Dim S_PT, E_PT, I, K As Integer
        For I = 0 To 4
            ' Seeded with the extremes of Double so that any real value replaces them.
            MIN_MAX(I) = New Double() {Double.MaxValue, Double.MinValue}
        Next
        ' Only the first and last entries of LIST_RPM are evaluated, the lowest and highest once
        ' STRING_SPLIT has sorted the list. A single speed evaluates the same curve twice.
        For Each RPM As Double In New Double() {LIST_RPM(0), LIST_RPM(LIST_RPM.GetUpperBound(0))}
            PTS = AMCA_RPM_CURVE(AMCA_성능_, AMCA_소음_, RPM, DIA, CURVE_ARRAY, SOUND_ARRAY, NONE_AMCA)
            ' The use range is worked out per curve from its own point count.
            Call AMCA_USE_RANGE(S_TEXT, E_TEXT, PTS.GetUpperBound(0), S_PT, E_PT)
            For K = S_PT To E_PT
                Call MIN_MAX_CHECK(MIN_MAX(0), PTS(K).CMM)
                Call MIN_MAX_CHECK(MIN_MAX(1), PTS(K).MMAQ_T)
                Call MIN_MAX_CHECK(MIN_MAX(2), PTS(K).축동력)
                Call MIN_MAX_CHECK(MIN_MAX(3), PTS(K).DBA)
                ' Efficiency is kept in percent.
                Call MIN_MAX_CHECK(MIN_MAX(4), PTS(K).ETAT * 100)
            Next
        Next
        Return MIN_MAX
    End Function

    ''' <summary>
    ''' The catalogue performance table into CHART_TABLE (AMCA_CATALOG_CHART_T or _NONE) for CAT_NO:
    ''' curves every RPM_STEP from RPM_S to RPM_E; for each flow of LIST_CMM and total pressure of
    ''' LIST_MMAQ the curve whose use range holds the flow and whose pressure there comes nearest
    ''' gives MMAQ_REAL, BHP and RPM, and with WITH_SOUND also PWL (its sound + DBA_ADD) and SPL
    ''' (PWL spread over a hemisphere of radius SOUND_DIST m, 1 m when not given). A pair no curve
    ''' reaches within MMAQ_DIFF (any, when 0) gets no row. Returns the rows written.
    ''' </summary>
    Public Function AMCA_CHART_MAKE(ByVal CAT_NO As String, ByVal CHART_TABLE As String, ByVal LIST_CMM() As Double, ByVal LIST_MMAQ() As Double,
                                    ByVal RPM_S As Double, ByVal RPM_E As Double, ByVal RPM_STEP As Double, ByVal MMAQ_DIFF As Double,
                                    ByVal AMCA_성능_ As AMCA_MASTER, ByVal AMCA_소음_ As AMCA_MASTER, ByVal DIA As Double,
                                    ByVal CURVE_ARRAY() As AMCA_Struct, ByVal SOUND_ARRAY() As _AMCA_소음, ByVal NONE_AMCA As Boolean,
                                    ByVal S_TEXT As String, ByVal E_TEXT As String, ByVal WITH_SOUND As Boolean, ByVal DBA_ADD As Double, ByVal SOUND_DIST As Double) As Integer
        ' One curve per speed step, built in full before any row is written.
        Dim CURVES As New List(Of AMCA_Struct())
        Dim RPM As Double
        Dim S_PT, E_PT, I, K, CNT As Integer
        ' A step of 0 or less becomes 10 rpm, and a missing distance becomes 1 m.
        If RPM_STEP <= 0 Then RPM_STEP = 10
        If SOUND_DIST <= 0 Then SOUND_DIST = 1
        ' For example, 1000 to 1050 in steps of 20 gives 1000, 1020 and 1040. An end below the
        ' start gives no curves, and CURVES(0) below then raises an exception to the caller.
        For RPM = RPM_S To RPM_E Step RPM_STEP
            CURVES.Add(AMCA_RPM_CURVE(AMCA_성능_, AMCA_소음_, RPM, DIA, CURVE_ARRAY, SOUND_ARRAY, NONE_AMCA))
        Next
        ' The first curve's use range is applied to every curve; the curves share their point
        ' count.
        Call AMCA_USE_RANGE(S_TEXT, E_TEXT, CURVES(0).GetUpperBound(0), S_PT, E_PT)
        ' Buffers for one curve's use-range points, reused for every curve.
        Dim X(E_PT - S_PT), Y(E_PT - S_PT), KW(E_PT - S_PT), DB(E_PT - S_PT) As Double

        ' Existing rows for the catalogue are deleted first, so a rerun replaces the table rather
        ' than adding to it.
        Dim CMD As New OleDbCommand("DELETE FROM " & CHART_TABLE & " WHERE CAT_NO = ?", SQL_CON())
        CMD.Parameters.AddWithValue("@CAT_NO", CAT_NO)
        CMD.ExecuteNonQuery()
        ' The sound columns are in the statement only with WITH_SOUND, matching the parameters
        ' added below.
        Dim SQL_Q As String = "INSERT INTO " & CHART_TABLE & " (CAT_NO, CMM, MMAQ, MMAQ_REAL, BHP, RPM" & IIf(WITH_SOUND, ", PWL, SPL) VALUES (?, ?, ?, ?, ?, ?, ?, ?)", ") VALUES (?, ?, ?, ?, ?, ?)")

        For Each CMM As Double In LIST_CMM
            For Each MMAQ As Double In LIST_MMAQ
                ' BEST holds the pressure found, power, speed and sound; MaxValue marks "no curve
                ' yet".
                Dim BEST(3) As Double
                BEST(0) = Double.MaxValue
                For Each PTS As AMCA_Struct() In CURVES
                    ' A curve whose use range does not span the flow is skipped. Its points must
                    ' rise in flow for this test.
                    If CMM < PTS(S_PT).CMM Or CMM > PTS(E_PT).CMM Then Continue For
                    For K = S_PT To E_PT
                        X(K - S_PT) = PTS(K).CMM : Y(K - S_PT) = PTS(K).MMAQ_T : KW(K - S_PT) = PTS(K).축동력 : DB(K - S_PT) = PTS(K).DBA
                    Next
                    ' The total pressure this curve reaches at the listed flow.
                    Dim P_REAL As Double = GET_LINE_POINT(X, Y, CMM)
                    ' The curve whose pressure comes closest to the listed pressure wins; on a tie
                    ' the earlier, slower curve stays.
                    If Math.Abs(P_REAL - MMAQ) < Math.Abs(BEST(0) - MMAQ) Then
                        BEST(0) = P_REAL : BEST(1) = GET_LINE_POINT(X, KW, CMM) : BEST(2) = PTS(0).RPM : BEST(3) = GET_LINE_POINT(X, DB, CMM) + DBA_ADD
                    End If
                Next
                ' No curve spans this flow, so no row is written.
                If BEST(0) = Double.MaxValue Then Continue For
                If MMAQ_DIFF > 0 And Math.Abs(BEST(0) - MMAQ) > MMAQ_DIFF Then Continue For
                CMD = New OleDbCommand(SQL_Q, SQL_CON())
                CMD.Parameters.AddWithValue("@CAT_NO", CAT_NO)
                CMD.Parameters.AddWithValue("@CMM", CMM)
                CMD.Parameters.AddWithValue("@MMAQ", MMAQ)
                ' Stored rounded: pressure and power to 2 decimals, sound to 1.
                CMD.Parameters.AddWithValue("@MMAQ_REAL", Val(MY_ROUND(BEST(0), 2)))
                CMD.Parameters.AddWithValue("@BHP", Val(MY_ROUND(BEST(1), 2)))
                CMD.Parameters.AddWithValue("@RPM", BEST(2))
                If WITH_SOUND Then
                    CMD.Parameters.AddWithValue("@PWL", Val(MY_ROUND(BEST(3), 1)))
                    ' SPL = PWL + 10·log10(1/(2πr²)), which is −7.98 dB at 1 m and −14.0 dB at 2
                    ' m.
                    CMD.Parameters.AddWithValue("@SPL", Val(MY_ROUND(BEST(3) + 10 * Math.Log10(1 / (2 * Math.PI * SOUND_DIST ^ 2)), 1)))
                End If
                CMD.ExecuteNonQuery()
                CNT += 1
            Next
        Next
        Return CNT
    End Function

    ''' <summary>
    ''' Draws a catalogue chart into PB's BackgroundImage (sized as PB_SIZE, or PB when Nothing;
    ''' PRINT_W × PRINT_H while PRINT_NOW, on graphic_Print at PRINT_X, PRINT_Y when that is set):
    ''' DrawGraph_Array_Grid's frame and scales, then for every RPM of G_LIST_RPM the pressure line
    ''' (total with PT_DRAWING, else static) in the MMAQ colour and the power line in the KW colour
    ''' between the use-range points 풍량시작_PT and 풍량종료_PT, the two use-range lines through
    ''' those points, the efficiency lines through the points G_LIST_EFF_PT lists (test point
    ''' numbers; flows of the base curve SplineData without an AMCA test, NONE_AMCA or no
    ''' CURVE_ARRAY), the dB(A) curves of DB_CURVE_, and the operating point (OPER_CMM, OPER_MMAQ) with its RPM line when OPER_POINT is set and the flow
    ''' is given. Colours come from COLOR_COMBO (MMAQ, KW, DBA, USE_RANGE, EFF) or the record.
    ''' With 카다로그_DWG_ every line also goes to the drawing.
    ''' </summary>
    Public Sub DrawGraph_Array(ByVal CAT_REC As _AMCA_CATALOG_T_REC, ByRef MIN_MAX_AMCA_REC As MIN_MAX_AMCA_STRUCT,
                               ByVal CURVE_ARRAY() As AMCA_Struct, ByVal SOUND_ARRAY() As _AMCA_소음,
                               ByVal PB_SIZE As PictureBox, ByVal PB As PictureBox, ByVal AMCA_성능_NO As String, ByVal AMCA_소음_NO As String,
                               ByVal COLOR_COMBO() As ComboBox, ByVal PT_DRAWING As Boolean, ByVal OPER_CMM As Double, ByVal OPER_MMAQ As Double,
                               ByVal MMAQ_UNIT As Integer, ByVal OPER_POINT As Boolean, ByVal OPER_RPM As Double, ByVal NONE_AMCA As Boolean,
                               ByVal SELECTED As Boolean, ByVal DB_CURVE_() As DB_CURVE_MAIN, ByVal AIR_VOLUME_UNIT As String, ByVal CATALOG As Boolean)
        On Error GoTo SUB_ERR_
        Dim I As Integer, J As Integer, K As Integer
        Dim AMCA_성능_ As AMCA_MASTER, AMCA_소음_ As AMCA_MASTER
        ' The picture box that gives the size may differ from the one that receives the image.
        If PB_SIZE Is Nothing Then PB_SIZE = PB
        ' Without an AMCA test the fan's base curve (GetBaseSPLINE) is drawn.
        If CURVE_ARRAY Is Nothing Then NONE_AMCA = True
        ' With no test and no base curve there is nothing to draw, and PB is left as it was.
        If NONE_AMCA And SplineData Is Nothing Then Exit Sub
        If Not NONE_AMCA Then
            ' Reading the masters also resets the global unit factors; the sound master, read
            ' second, decides them.
            AMCA_성능_ = AMCA_MASTER_READ(AMCA_성능_NO)
            AMCA_소음_ = AMCA_MASTER_READ(AMCA_소음_NO)
        End If
        ' A fan without catalogue: its curve at the operating RPM, the axes up to the curve's maxima.
        If If(CAT_REC.TB_G_LIST_RPM, "") = "" And OPER_RPM > 0 Then
            ' A missing wheel diameter falls back to the fan's own.
            If Val(CAT_REC.TB_WHEEL_DIA) = 0 Then CAT_REC.TB_WHEEL_DIA = FAN_DEFINE_REC.WING_DIA
            ' One speed only, so the maxima are those of the operating curve. The axis starts keep
            ' the record's values.
            Dim MAX As Double()() = AMCA_MIN_MAX(AMCA_성능_, AMCA_소음_, {OPER_RPM}, Val(CAT_REC.TB_WHEEL_DIA), CURVE_ARRAY, SOUND_ARRAY, NONE_AMCA, "", "")
            CAT_REC.TB_G_LIST_RPM = OPER_RPM : CAT_REC.TB_G_CMM_E = MAX(0)(1) : CAT_REC.TB_G_MMAQ_E = MAX(1)(1) : CAT_REC.TB_G_KW_E = MAX(2)(1)
            CAT_REC.TB_G_LIST_EFF = "" : CAT_REC.TB_G_LIST_EFF_PT = ""
            ' The axis steps and margins a new catalogue gets on the catalogue screens.
            CAT_REC.TB_G_CMM_Q = 8 : CAT_REC.TB_G_MMAQ_Q = 8 : CAT_REC.TB_G_KW_Q = 4
            CAT_REC.MARGINE_DOWN = 60 : CAT_REC.MARGINE_UP = 25 : CAT_REC.MARGINE_LR = 50 : CAT_REC.MARGINE_LRLEFT = 20 : CAT_REC.MARGINE_LRRIGHT = 20
        End If

        ' Printing draws PRINT_W × PRINT_H, on the page (graphic_Print) when one is given.
        Dim BMP As New Bitmap(Math.Max(If(PRINT_NOW And PRINT_W > 0, PRINT_W, PB_SIZE.Width), 1), Math.Max(If(PRINT_NOW And PRINT_H > 0, PRINT_H, PB_SIZE.Height), 1))
        ' The print page when one is set, otherwise a surface on the new bitmap.
        Dim graphic As Graphics = If(PRINT_NOW AndAlso graphic_Print IsNot Nothing, graphic_Print, Graphics.FromImage(BMP))
        ' Only the bitmap is cleared; the print page keeps what the caller drew.
        If graphic IsNot graphic_Print Then graphic.Clear(Color.White)
        ' The layout follows the bitmap size, even when drawing on the print page.
        Call AMCA_AXIS_SET(CAT_REC, MIN_MAX_AMCA_REC, BMP.Width, BMP.Height)
        Call DrawGraph_Array_Grid(MIN_MAX_AMCA_REC, graphic, PT_DRAWING, MMAQ_UNIT, AIR_VOLUME_UNIT, CATALOG)
        ' Curves are clipped to the plot box, moved by the print offset while printing.
        graphic.SetClip(New RectangleF(MIN_MAX_AMCA_REC.GX + IIf(PRINT_NOW, PRINT_X, 0), MIN_MAX_AMCA_REC.MARGINE_UP + IIf(PRINT_NOW, PRINT_Y, 0),
                                       MIN_MAX_AMCA_REC.WIDTH_T, MIN_MAX_AMCA_REC.HEIGHT))

        ' Colour order: pressure, power, dB(A), use range, efficiency. COLOR_COMBO must list its
        ' five combos in that order.
        Dim COLOR_NAME() As String = {CAT_REC.TB_COLOR_MMAQ, CAT_REC.TB_COLOR_KW, CAT_REC.TB_COLOR_DBA, CAT_REC.TB_COLOR_USE_RANGE, CAT_REC.TB_COLOR_EFF}
        Dim PEN_(4) As Pen
        Dim COLOR_REC As _WINDOWS_COLOR_RECORD
        For I = 0 To 4
            If COLOR_COMBO IsNot Nothing Then COLOR_NAME(I) = COLOR_COMBO(I).Text
            COLOR_REC = SELECT_WINDOWS_COLOR_(COLOR_NAME(I))
            PEN_(I) = New Pen(Color.FromArgb(COLOR_REC.R, COLOR_REC.G, COLOR_REC.B), 1)
        Next
        ' Power lines are dashed to tell them apart from the pressure lines.
        PEN_(1).DashStyle = Drawing2D.DashStyle.Dash
        Dim NewFont As New Font("바탕체", 8)

        ' One curve per listed RPM, drawn between the use-range points.
        Dim LIST_RPM() As Double = MIN_MAX_AMCA_REC.LIST_RPM
        ' One converted curve per listed speed. They are reused below for the use-range and
        ' efficiency lines.
        Dim RPM_CURVE(LIST_RPM.GetUpperBound(0))() As AMCA_Struct
        For I = 0 To LIST_RPM.GetUpperBound(0)
            RPM_CURVE(I) = AMCA_RPM_CURVE(AMCA_성능_, AMCA_소음_, LIST_RPM(I), Val(CAT_REC.TB_WHEEL_DIA), CURVE_ARRAY, SOUND_ARRAY, NONE_AMCA)
        Next
        Dim S_PT, E_PT As Integer
        ' The first curve's point count sets the use range for all curves.
        Dim LAST_PT As Integer = RPM_CURVE(0).GetUpperBound(0)
        Call AMCA_USE_RANGE(CAT_REC.TB_풍량시작_PT, CAT_REC.TB_풍량종료_PT, LAST_PT, S_PT, E_PT)

        Dim PTS() As PointF, PTS_KW() As PointF
        For I = 0 To LIST_RPM.GetUpperBound(0)
            ' Each speed's pressure and power polylines over the use range.
            ReDim PTS(E_PT - S_PT), PTS_KW(E_PT - S_PT)
            For K = S_PT To E_PT
                PTS(K - S_PT) = ARRAY_XY(MIN_MAX_AMCA_REC, RPM_CURVE(I)(K), PT_DRAWING)
                ' Power is plotted on the right-hand scale at the same flow.
                PTS_KW(K - S_PT) = New PointF(PTS(K - S_PT).X, MIN_MAX_AMCA_REC.GY - (RPM_CURVE(I)(K).축동력 - MIN_MAX_AMCA_REC.G_LIST_KW(0)) * MIN_MAX_AMCA_REC.SCALE_축동력)
            Next
            Call ARRAY_LINE(PEN_(0), PTS)
            Call ARRAY_LINE(PEN_(1), PTS_KW)
            ' The speed label sits at the pressure curve's last point and the power value at the
            ' power curve's last point.
            Call ARRAY_TEXT(LIST_RPM(I) & " rpm", NewFont, PEN_(0).Color, PTS(PTS.GetUpperBound(0)))
            Call ARRAY_TEXT(MY_ROUND(RPM_CURVE(I)(E_PT).축동력, 1) & "kW", NewFont, PEN_(1).Color, PTS_KW(PTS_KW.GetUpperBound(0)))
        Next

        ' Lines across the RPMs through one curve point: the use range, then the efficiencies.
        Dim EFF_PT() As Double = STRING_SPLIT(If(CAT_REC.TB_G_LIST_EFF_PT, ""), False)
        ' The first two entries are the use-range ends; the rest are efficiency points.
        Dim THROUGH As New List(Of Integer)
        THROUGH.Add(S_PT) : THROUGH.Add(E_PT)
        For Each V As Double In EFF_PT
            ' Zero or negative entries are skipped.
            If V <= 0 Then Continue For
            ' Point numbers are rounded with CInt, which rounds halves to even: 2.5 becomes 2 and
            ' 3.5 becomes 4.
            K = CInt(V)
            ' Without a test the entry is a flow, and the nearest base-curve point is used. For
            ' example, flows 10, 20 and 30 with an entry of 24 pick index 1.
            If NONE_AMCA Then
                K = 0
                For J = 0 To SplineData.GetUpperBound(0)
                    If Math.Abs(SplineData(J).풍량 - V) < Math.Abs(SplineData(K).풍량 - V) Then K = J
                Next
            End If
            ' Point numbers past the last point are dropped.
            If K <= LAST_PT Then THROUGH.Add(K)
        Next
        For J = 0 To THROUGH.Count - 1
            ' Each line starts at a zero-flow, zero-pressure point and runs through the same point
            ' number on every speed's curve.
            ReDim PTS(LIST_RPM.GetUpperBound(0) + 1)
            PTS(0) = ARRAY_XY(MIN_MAX_AMCA_REC, New AMCA_Struct, PT_DRAWING)
            For I = 0 To LIST_RPM.GetUpperBound(0)
                PTS(I + 1) = ARRAY_XY(MIN_MAX_AMCA_REC, RPM_CURVE(I)(THROUGH(J)), PT_DRAWING)
            Next
            ' The first two lines use the use-range colour; the rest use the efficiency colour and
            ' carry a label.
            If J < 2 Then
                Call ARRAY_LINE(PEN_(3), PTS)
            Else
                Call ARRAY_LINE(PEN_(4), PTS)
                ' The label is the lowest-listed speed's efficiency at that point, in percent.
                Call ARRAY_TEXT(MY_ROUND(RPM_CURVE(0)(THROUGH(J)).ETAT * 100, 1) & "%", NewFont, PEN_(4).Color, PTS(1))
            End If
        Next

        ' dB(A) curves, labelled with their level plus TB_DBA_ADD.
        If DB_CURVE_ IsNot Nothing Then
            For J = 0 To DB_CURVE_.GetUpperBound(0)
                ' A curve with no points is skipped.
                If DB_CURVE_(J).DB_DATA Is Nothing Then Continue For
                ReDim PTS(DB_CURVE_(J).DB_DATA.GetUpperBound(0))
                For I = 0 To PTS.GetUpperBound(0)
                    Dim DB_PT As New AMCA_Struct
                    DB_PT.CMM = DB_CURVE_(J).DB_DATA(I).CMM
                    DB_PT.MMAQ = DB_CURVE_(J).DB_DATA(I).MMAQ
                    DB_PT.MMAQ_T = DB_CURVE_(J).DB_DATA(I).MMAQ_T
                    PTS(I) = ARRAY_XY(MIN_MAX_AMCA_REC, DB_PT, PT_DRAWING)
                Next
                Call ARRAY_LINE(PEN_(2), PTS)
                ' + binds before &, so the level and DBA_ADD are summed before the text is
                ' appended: 60 and 3 give "63dB(A)".
                Call ARRAY_TEXT(DB_CURVE_(J).DBA + Val(CAT_REC.TB_DBA_ADD) & "dB(A)", NewFont, PEN_(2).Color, PTS(0))
            Next
        End If

        ' The operating point, with the curve of its RPM.
        If OPER_POINT And OPER_CMM > 0 Then
            ' The operating point has one pressure for both modes, so it sits at the same height
            ' whether total or static pressure is drawn.
            Dim OPER As New AMCA_Struct
            OPER.CMM = OPER_CMM : OPER.MMAQ = OPER_MMAQ : OPER.MMAQ_T = OPER_MMAQ
            Dim P0 As PointF = ARRAY_XY(MIN_MAX_AMCA_REC, OPER, PT_DRAWING)
            If OPER_RPM > 0 Then
                ' The curve at the operating speed, in red over the use range.
                Dim OPER_CURVE() As AMCA_Struct = AMCA_RPM_CURVE(AMCA_성능_, AMCA_소음_, OPER_RPM, Val(CAT_REC.TB_WHEEL_DIA), CURVE_ARRAY, SOUND_ARRAY, NONE_AMCA)
                ReDim PTS(E_PT - S_PT)
                For K = S_PT To E_PT
                    PTS(K - S_PT) = ARRAY_XY(MIN_MAX_AMCA_REC, OPER_CURVE(K), PT_DRAWING)
                Next
                Call ARRAY_LINE(New Pen(Color.Red, 2), PTS)
            End If
            ' A selected point is drawn larger.
            Dim R As Single = IIf(SELECTED, 6, 4)
            ' Drawn directly on the surface rather than through DRAW_GRAPHIC_*, so the print
            ' offset is added here.
            graphic.FillEllipse(Brushes.Red, P0.X - R + IIf(PRINT_NOW, PRINT_X, 0), P0.Y - R + IIf(PRINT_NOW, PRINT_Y, 0), 2 * R, 2 * R)
        End If
        ' Lifts the plot clip before the surface is released or handed back.
        graphic.ResetClip()
        ' Only the bitmap's own surface is disposed, and the image handed to PB; a print page
        ' stays with the caller.
        If graphic IsNot graphic_Print Then
            graphic.Dispose()
            PB.BackgroundImage = BMP
        End If
' Any error shows a drawing-error message; PB keeps its previous image.
SUB_ERR_:
        If Err.Number <> 0 Then
            Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", "그래프 Drawing Error")
        End If
    End Sub

    ''' <summary>
    ''' Pixel of a chart point: flow across from the left of the plot, total (PT_DRAWING) or static
    ''' pressure up from GY.
    ''' </summary>
    Private Function ARRAY_XY(ByVal MIN_MAX_AMCA_REC As MIN_MAX_AMCA_STRUCT, ByVal PT As AMCA_Struct, ByVal PT_DRAWING As Boolean) As PointF
        ' For example, GX 50, MARGINE_LRLEFT 20, 150 m³/min from an axis start of 0 at 2 px each
        ' gives x = 370. At GY 440, 100 mmAq at 1.5 px each gives y = 290.
        Return New PointF(MIN_MAX_AMCA_REC.GX + MIN_MAX_AMCA_REC.MARGINE_LRLEFT + (PT.CMM - MIN_MAX_AMCA_REC.G_LIST_CMM(0)) * MIN_MAX_AMCA_REC.SCALEX,
                          MIN_MAX_AMCA_REC.GY - (IIf(PT_DRAWING, PT.MMAQ_T, PT.MMAQ) - MIN_MAX_AMCA_REC.G_LIST_MMAQ(0)) * MIN_MAX_AMCA_REC.SCALE_정압)
    End Function

    ''' <summary>
    ''' A polyline on GRAPHIC_CURVE as DRAW_GRAPHIC_LINE draws, and in the drawing with 카다로그_DWG_.
    ''' </summary>
    Private Sub ARRAY_LINE(ByVal P As Pen, ByVal PTS() As PointF)
        ' Consecutive points are joined; with fewer than two points nothing is drawn.
        For I As Integer = 1 To PTS.GetUpperBound(0)
            Call DRAW_GRAPHIC_LINE(P, PTS(I - 1).X, PTS(I - 1).Y, PTS(I).X, PTS(I).Y)
            If 카다로그_DWG_ Then Call DWG_LINE_WRITE(PTS(I - 1).X, PTS(I - 1).Y, PTS(I).X, PTS(I).Y, P.Color, "Continuous", True, 0.176)
        Next
    End Sub

    ''' <summary>
    ''' Label 2 px right of PT with its baseline one font height above it. It goes through
    ''' DRAW_GRAPHIC_DRAWSTRING, so the print offset applies, and to the drawing when 카다로그_DWG_ is
    ''' set.
    ''' </summary>
    Private Sub ARRAY_TEXT(ByVal STR As String, ByVal F As Font, ByVal C As Color, ByVal PT As PointF)
        Call DRAW_GRAPHIC_DRAWSTRING(STR, F, New SolidBrush(C), PT.X + 2, PT.Y - F.Height)
        If 카다로그_DWG_ Then Call DWG_TEXT_WRITE(C, STR, PT.X + 2, PT.Y - F.Height, 2, False, "CALLOUT", 10, True)
    End Sub

    ''' <summary>
    ''' Searches between SX and EX for the x at which getCurvePt returns Y_VAL. It starts one step
    ''' below EX, with the step a tenth of the span, and moves down; each time it overshoots it
    ''' steps back and halves the step. Returns x once within the tolerance, or −1 once the step has
    ''' shrunk below a ten-thousandth of the first step.
    ''' </summary>
    Public Function GET_GUGAN_CMM(ByVal ptX() As Double, ByVal ptZ() As Double, ByVal SX As Double, ByVal EX As Double, ByVal Y_VAL As Double, Optional ByVal Y_VAL_S As Double = -9999, Optional ByVal Y_VAL_E As Double = -9999) As Double
        Dim TY As Double
        Dim TX As Double
        Dim GAP As Double
        Dim TT_GAP As Double
        Dim GR_CNT As Double
        Dim TN_PT As Double
        Dim TEMP_Y() As Double
        Dim ADD_YVAL As Double
        GR_CNT = 10
        TT_GAP = ((EX - SX) / GR_CNT)
        GAP = TT_GAP / 10000
        '정확도
        ADD_YVAL = 0.0001
        ' With a range given, the tolerance becomes 1 % of its span; for example, 200 and 100 give
        ' 1. Otherwise it is 0.0001.
        If Y_VAL_S <> -9999 Then
            ADD_YVAL = Math.Abs((Y_VAL_S - Y_VAL_E) / 100)
        End If
        ReDim TEMP_Y(1)
        TEMP_Y(0) = 0
        TEMP_Y(1) = -1
        TN_PT = 0
        TX = EX - TT_GAP
        ReDim TEMP_Y(1)
        ' The ends tell whether the curve rises or falls from SX to EX, which sets the direction
        ' of each step.
        TEMP_Y(0) = getCurvePt(SX, ptX, ptZ)
        TEMP_Y(1) = getCurvePt(EX, ptX, ptZ)
        Do
            TY = getCurvePt(TX, ptX, ptZ)
            ' Close enough, so this x is the answer.
            If Math.Abs(TY - Y_VAL) < ADD_YVAL Then
                TN_PT = TX
                Exit Do
            End If
            ' The step has shrunk past GAP with no match, so the result is −1.
            If Math.Abs(TT_GAP) < GAP Then
                TN_PT = -1
                Exit Do
            End If
            ' On a rising curve a value above the target means x is still too high, so it moves
            ' down. Otherwise it steps back up and halves the step; a falling curve mirrors this.
            If TEMP_Y(0) < TEMP_Y(1) Then
                If TY > Y_VAL Then
                    TX = TX - TT_GAP
                Else
                    TX = TX + TT_GAP
                    TT_GAP = TT_GAP / 2
                    TX = TX - TT_GAP
                End If
            Else
                If TY < Y_VAL Then
                    TX = TX - TT_GAP
                Else
                    TX = TX + TT_GAP
                    TT_GAP = TT_GAP / 2
                    TX = TX - TT_GAP
                End If
            End If
        Loop
        GET_GUGAN_CMM = TN_PT
    End Function

    ''' <summary>
    ''' Adds one point to an equal-dB curve. A zero flow is ignored. A point with the same flow and
    ''' total pressure as an existing one is also ignored, with nothing changed. By default the
    ''' point is appended; with INSERT_MODE and an INSERT_PT of 0 or more it goes in at INSERT_PT
    ''' and the later points shift up one.
    ''' </summary>
    Public Sub ADD_DB_CURVE_PT(ByRef DB_CURVE_REC As DB_CURVE_MAIN, ByVal RPM As Double, ByVal CMM As Double, ByVal MMAQ_T As Double, _
                           ByVal MMAQ As Double, ByVal DBA_ORG As Double, ByVal PT_NO As Integer, Optional ByVal INSERT_MODE As Boolean = False, Optional ByVal INSERT_PT As Integer = -1)
        Dim I As Integer
        Dim T_DB_CURVE_REC As DB_CURVE_DATA()
        If CMM = 0 Then
            CMM = CMM
            Exit Sub
        End If
        '
        ReDim T_DB_CURVE_REC(2)
        If DB_CURVE_REC.DB_DATA Is Nothing Then
            ReDim DB_CURVE_REC.DB_DATA(0)
            INSERT_MODE = False
        Else
            ' A negative position turns insertion into appending.
            If INSERT_PT < 0 Then INSERT_MODE = False
            ReDim T_DB_CURVE_REC(DB_CURVE_REC.DB_DATA.GetUpperBound(0) + 1)
            For I = 0 To DB_CURVE_REC.DB_DATA.GetUpperBound(0)
                T_DB_CURVE_REC(I).RPM = DB_CURVE_REC.DB_DATA(I).RPM
                T_DB_CURVE_REC(I).CMM = DB_CURVE_REC.DB_DATA(I).CMM
                T_DB_CURVE_REC(I).MMAQ = DB_CURVE_REC.DB_DATA(I).MMAQ
                T_DB_CURVE_REC(I).MMAQ_T = DB_CURVE_REC.DB_DATA(I).MMAQ_T
                T_DB_CURVE_REC(I).DBA_ORG = DB_CURVE_REC.DB_DATA(I).DBA_ORG
                T_DB_CURVE_REC(I).PT_NO = DB_CURVE_REC.DB_DATA(I).PT_NO
                ' The duplicate test runs while copying, before the array is resized, so an early
                ' exit leaves DB_DATA untouched.
                If DB_CURVE_REC.DB_DATA(I).CMM = CMM And DB_CURVE_REC.DB_DATA(I).MMAQ_T = MMAQ_T Then
                    Exit Sub
                End If
            Next
            ' ReDim without Preserve clears the array, so every old point is written back from the
            ' copy.
            ReDim DB_CURVE_REC.DB_DATA(DB_CURVE_REC.DB_DATA.GetUpperBound(0) + 1)
            For I = 0 To T_DB_CURVE_REC.GetUpperBound(0) - 1
                ' With insertion, points at or after INSERT_PT move up one to free their slot. For
                ' example, inserting at 1 into three points leaves old point 0 in place and moves
                ' old points 1 and 2 to 2 and 3.
                If INSERT_MODE And (I >= INSERT_PT) Then
                    DB_CURVE_REC.DB_DATA(I + 1).RPM = T_DB_CURVE_REC(I).RPM
                    DB_CURVE_REC.DB_DATA(I + 1).CMM = T_DB_CURVE_REC(I).CMM
                    DB_CURVE_REC.DB_DATA(I + 1).MMAQ = T_DB_CURVE_REC(I).MMAQ
                    DB_CURVE_REC.DB_DATA(I + 1).MMAQ_T = T_DB_CURVE_REC(I).MMAQ_T
                    DB_CURVE_REC.DB_DATA(I + 1).DBA_ORG = T_DB_CURVE_REC(I).DBA_ORG
                    DB_CURVE_REC.DB_DATA(I + 1).PT_NO = T_DB_CURVE_REC(I).PT_NO
                Else
                    DB_CURVE_REC.DB_DATA(I).RPM = T_DB_CURVE_REC(I).RPM
                    DB_CURVE_REC.DB_DATA(I).CMM = T_DB_CURVE_REC(I).CMM
                    DB_CURVE_REC.DB_DATA(I).MMAQ = T_DB_CURVE_REC(I).MMAQ
                    DB_CURVE_REC.DB_DATA(I).MMAQ_T = T_DB_CURVE_REC(I).MMAQ_T
                    DB_CURVE_REC.DB_DATA(I).DBA_ORG = T_DB_CURVE_REC(I).DBA_ORG
                    DB_CURVE_REC.DB_DATA(I).PT_NO = T_DB_CURVE_REC(I).PT_NO
                End If
            Next
            ' When appending, the loop counter has ended one past its last value, which is the new
            ' last index; insertion uses INSERT_PT instead.
            If INSERT_MODE Then
                I = INSERT_PT
            End If
        End If
        DB_CURVE_REC.DB_DATA(I).RPM = RPM
        DB_CURVE_REC.DB_DATA(I).CMM = CMM
        DB_CURVE_REC.DB_DATA(I).MMAQ_T = MMAQ_T
        DB_CURVE_REC.DB_DATA(I).MMAQ = MMAQ
        DB_CURVE_REC.DB_DATA(I).DBA_ORG = DBA_ORG
        DB_CURVE_REC.DB_DATA(I).PT_NO = PT_NO
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------------------------
    Public QA_FEG_CURVE_REC() As QA_FEG_CURVE_T_DEFINE
    '
    Public Sub QA_FEG_CURVE_REC_INIT()
        ' Loads every efficiency grade with its diameter-efficiency points, the grades in
        ' descending name order and each grade's points by diameter. The buffers hold at most 51
        ' grades and 51 points per grade; more raise an error that shows a message box. No grades
        ' at all give an empty array.
        Dim DR As OleDbDataReader
        Dim CMD As OleDbCommand
        Dim SQL_Q As String
        Dim TF() As String
        Dim I As Integer
        Dim J As Integer
        ' The descending order is the order FEG_CALCULATION tests the grades in, so the first
        ' grade met wins.
        SQL_Q = "SELECT DISTINCT FEG FROM " & TABLE_QA_FEG_CURVE_T & " ORDER BY FEG DESC"
        ReDim TF(50)
        On Error GoTo SUB_ERR_
        Application.DoEvents()
        CMD = New OleDbCommand(SQL_Q, SQL_CON())
        DR = CMD.ExecuteReader()
        I = 0
        Do While DR.Read()
            TF(I) = DR("FEG")
            I = I + 1
        Loop
        DR.Close()
        ReDim QA_FEG_CURVE_REC(I - 1)
        Dim QA_FEG_CURVE_REC_t() As QA_FEG_CURVE_DEFINE
        For I = 0 To QA_FEG_CURVE_REC.GetUpperBound(0)
            QA_FEG_CURVE_REC(I).FEG = TF(I)
            SQL_Q = "SELECT * FROM " & TABLE_QA_FEG_CURVE_T & " WHERE feg = ? order by dia"
            CMD = New OleDbCommand(SQL_Q, SQL_CON())
            CMD.Parameters.AddWithValue("@FEG", If(TF(I), ""))
            DR = CMD.ExecuteReader()
            ReDim QA_FEG_CURVE_REC_t(50)
            J = 0
            While DR.Read()
                QA_FEG_CURVE_REC_t(J).DIA = DR("DIA")
                QA_FEG_CURVE_REC_t(J).EFF = DR("EFF")
                J = J + 1
            End While
            ' Each grade's points are copied out of the 51-slot buffer into an array sized to the
            ' rows read.
            ReDim QA_FEG_CURVE_REC(I)._CURVE(J - 1)
            For J = 0 To QA_FEG_CURVE_REC(I)._CURVE.GetUpperBound(0)
                QA_FEG_CURVE_REC(I)._CURVE(J).DIA = QA_FEG_CURVE_REC_t(J).DIA
                QA_FEG_CURVE_REC(I)._CURVE(J).EFF = QA_FEG_CURVE_REC_t(J).EFF
            Next
            DR.Close()
        Next
SUB_ERR_:
        If Err.Number <> 0 Then
            Call MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", vbOKOnly, "QA_FEG_CURVE_REC_INIT")
        End If
    End Sub

    ''' <summary>
    ''' Grade for a wheel diameter and an efficiency, testing the grades in the loaded order. A
    ''' grade is given when the efficiency exceeds its curve's last point, or is at least the
    ''' curve's value at the diameter. If no grade qualifies, or no grades load, the result is
    ''' "FEG50".
    ''' </summary>
    Public Function FEG_CALCULATION(ByVal DIA As Double, ByVal EFF As Double) As String
        Dim EFF_PT As Double
        Dim TMP_X() As Double
        Dim TMP_Y() As Double
        Dim I As Integer
        Dim J As Integer
        FEG_CALCULATION = "FEG50"
        If QA_FEG_CURVE_REC Is Nothing Then Call QA_FEG_CURVE_REC_INIT()
        ' Still Nothing means the load failed before sizing the array; an empty array instead
        ' skips the loop. Both return the default.
        If QA_FEG_CURVE_REC Is Nothing Then Exit Function
        For I = 0 To QA_FEG_CURVE_REC.GetUpperBound(0)
            ' An efficiency above the grade's last point meets that grade at any diameter.
            If EFF > QA_FEG_CURVE_REC(I)._CURVE(QA_FEG_CURVE_REC(I)._CURVE.GetUpperBound(0)).EFF Then
                FEG_CALCULATION = QA_FEG_CURVE_REC(I).FEG
                Exit For
            End If
            ' Diameters past the grade's last point use the last point.
            If DIA >= QA_FEG_CURVE_REC(I)._CURVE(QA_FEG_CURVE_REC(I)._CURVE.GetUpperBound(0)).DIA Then DIA = QA_FEG_CURVE_REC(I)._CURVE(QA_FEG_CURVE_REC(I)._CURVE.GetUpperBound(0)).DIA
            ' Slot 0 of each table stays 0, so the curve handed to getCurvePt starts at diameter 0
            ' with efficiency 0.
            ReDim TMP_X(QA_FEG_CURVE_REC(I)._CURVE.GetUpperBound(0) + 1)
            ReDim TMP_Y(QA_FEG_CURVE_REC(I)._CURVE.GetUpperBound(0) + 1)
            For J = 0 To QA_FEG_CURVE_REC(I)._CURVE.GetUpperBound(0)
                TMP_X(J + 1) = QA_FEG_CURVE_REC(I)._CURVE(J).DIA
                TMP_Y(J + 1) = QA_FEG_CURVE_REC(I)._CURVE(J).EFF
            Next J
            ' Required efficiency at this diameter from the grade's curve. Meeting it assigns the
            ' grade; otherwise the next grade in the loaded order is tried.
            EFF_PT = getCurvePt(DIA, TMP_X, TMP_Y)
            If EFF >= EFF_PT Then
                FEG_CALCULATION = QA_FEG_CURVE_REC(I).FEG
                Exit For
            End If
        Next I
    End Function

End Module
