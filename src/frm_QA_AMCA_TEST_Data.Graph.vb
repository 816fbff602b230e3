' Works the graph side of the AMCA test form: metric entries converted into the unit boxes, a
' peak-efficiency search that also picks axis steps, and drawing of the measured curves with an
' interactive pointer. DrawGraph_ALL reads the performance grid up to its first incomplete row,
' sorts it by flow, draws the grid and curves onto pbGraph, then builds the search points and the
' point numbers used elsewhere. Mouse moves and clicks do nothing until DRAW_ON is set at the end
' of a successful draw. After that they move _Pointer along the static pressure curve, and
' POINT_DISP_UPDATE turns its pixel position back into values for every curve. All these methods
' share one pixel mapping: x = flow × ScaleX + 120 and y = pbGraph height − 40 − value × the axis
' factor.
Imports SergeUtils

Partial Public Class frm_QA_AMCA_TEST_Data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes TBrho only when the entry is numeric, so partial typing leaves the last value in
    ''' place; the product of a fixed factor is rounded to 9 places.
    ''' </summary>
    Private Sub TBrho_kg_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBrho_kg.TextChanged
        If IsNumeric(TBrho_kg.Text) = True Then
            TBrho.Text = MY_ROUND(Val(TBrho_kg.Text) * 0.06242797, 9)
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the density box, rounded to 8 places.
    ''' </summary>
    Private Sub TBPb_Kpa_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBPb_Kpa.TextChanged
        If IsNumeric(TBPb_Kpa.Text) = True Then
            TBPb.Text = MY_ROUND(Val(TBPb_Kpa.Text) * 0.2952998, 8)
        End If
    End Sub

    ''' <summary>
    ''' Returns through the two ByRef arguments the highest etat value and the flow where it occurs,
    ''' found by sorting the rows by flow and sampling the interpolated curve. As a side effect it
    ''' fills the axis step and tick count boxes from the largest flow, Pt and H.
    ''' </summary>
    Public Sub MAX_CMM_EFF(ByRef MAX__효율 As Double, ByRef MAX__효율_풍량 As Double)
        Dim RT, MAX_H, MAX_E As Double
        Dim i, J As Integer
        Dim X_Q(AMCA_TEST_PERFORMANCE_T.RowCount - 1) As Double
        Dim Y_E(AMCA_TEST_PERFORMANCE_T.RowCount - 1) As Double
        Dim X_values(), Y_values(), z_values() As Double
        Dim X As Double

        RT = 0
        MAX_E = 0
        MAX_H = 0

        ' The last grid row is never read, and reading stops at the first row where any of the six
        ' columns is not numeric.
        For i = 0 To AMCA_TEST_PERFORMANCE_T.RowCount - 2
            If Not IsNumeric(AMCA_TEST_PERFORMANCE_T.Item("Pt", i).Value) Or Not IsNumeric(AMCA_TEST_PERFORMANCE_T.Item("Ps", i).Value) Or Not IsNumeric(AMCA_TEST_PERFORMANCE_T.Item("Q", i).Value) Or Not IsNumeric(AMCA_TEST_PERFORMANCE_T.Item("H", i).Value) _
            Or Not IsNumeric(AMCA_TEST_PERFORMANCE_T.Item("etat", i).Value) Or Not IsNumeric(AMCA_TEST_PERFORMANCE_T.Item("etas", i).Value) Then
                Exit For
            End If
            X_Q(i) = AMCA_TEST_PERFORMANCE_T.Item("Q", i).Value
            Y_E(i) = AMCA_TEST_PERFORMANCE_T.Item("etat", i).Value


            If RT < AMCA_TEST_PERFORMANCE_T.Item("Q", i).Value Then
                RT = AMCA_TEST_PERFORMANCE_T.Item("Q", i).Value
            End If

            ' MAX_E tracks the largest Pt; it chooses the pressure axis below.
            If MAX_E < AMCA_TEST_PERFORMANCE_T.Item("Pt", i).Value Then
                MAX_E = AMCA_TEST_PERFORMANCE_T.Item("Pt", i).Value
            End If
            If MAX_H < AMCA_TEST_PERFORMANCE_T.Item("H", i).Value Then
                MAX_H = AMCA_TEST_PERFORMANCE_T.Item("H", i).Value
            End If
        Next

        ''정렬
        For i = 0 To AMCA_TEST_PERFORMANCE_T.RowCount - 3
            For J = i + 1 To AMCA_TEST_PERFORMANCE_T.RowCount - 2

                ' Exchange sort by flow. The last slot of each array is never filled above, so it
                ' serves as the swap buffer, and each etat value moves together with its flow.
                If X_Q(i) > X_Q(J) Then
                    X_Q(X_Q.GetUpperBound(0)) = X_Q(i)
                    X_Q(i) = X_Q(J)
                    X_Q(J) = X_Q(X_Q.GetUpperBound(0))

                    Y_E(Y_E.GetUpperBound(0)) = Y_E(i)
                    Y_E(i) = Y_E(J)
                    Y_E(J) = Y_E(Y_E.GetUpperBound(0))
                End If
            Next
        Next

        ' Copies the sorted data one index higher, leaving index 0 of X_values and Y_values at
        ' zero.
        ReDim X_values(X_Q.GetUpperBound(0)), Y_values(X_Q.GetUpperBound(0)), z_values(X_Q.GetUpperBound(0))
        For i = 0 To X_Q.GetUpperBound(0) - 1
            X_values(i + 1) = X_Q(i)
            Y_values(i + 1) = Y_E(i)
        Next

        ' z_values is reused: (0) best efficiency so far, (1) its flow, (2) the current sample.
        ReDim z_values(2)
        z_values(0) = 0
        ' Samples every 0.1 of flow from the smallest to the largest sorted flow. For example,
        ' flows 10 to 12 give 21 samples, and the first one strictly above the running best wins.
        For X = X_Q(0) To X_Q(X_Q.GetUpperBound(0) - 1) Step 0.1
            z_values(2) = getCurvePt(X, X_values, Y_values) ''getCurvePt:받은 데이터로부터 X값에해당하는y값을 구함
            If z_values(2) > z_values(0) Then
                z_values(0) = z_values(2)
                z_values(1) = X
            End If
        Next
        MAX__효율 = z_values(0)
        MAX__효율_풍량 = z_values(1)


        ' Reads the common grid tables when the static-pressure table is still unset.
        If GRID_LINE_정압 Is Nothing Then COMMON_DATA_READ()

        For i = 0 To GRID_LINE_풍량.GetUpperBound(0)
            ' Picks the first entry whose range exceeds the largest flow plus 10%. For example, RT
            ' = 100 needs a MAX_VALUE above 110.
            If GRID_LINE_풍량(i).MAX_VALUE > (RT * 1.1) Then
                TB풍량단위.Text = GRID_LINE_풍량(i).LINE_VALUE
                TB풍량눈금갯수.Text = GRID_LINE_풍량(i).LINE_CNT
                Exit For
            End If
        Next

        For i = 0 To GRID_LINE_정압.GetUpperBound(0)
            If GRID_LINE_정압(i).MAX_VALUE > (MAX_E * 1.1) Then
                TB정압단위.Text = GRID_LINE_정압(i).LINE_VALUE
                TB정압눈금갯수.Text = GRID_LINE_정압(i).LINE_CNT
                Exit For
            End If
        Next

        For i = 0 To GRID_LINE_축동력.GetUpperBound(0)
            ' Shaft power gets a 20% margin instead of 10%.
            If GRID_LINE_축동력(i).MAX_VALUE > (MAX_H * 1.2) Then
                TB축동력단위.Text = GRID_LINE_축동력(i).LINE_VALUE
                TB축동력눈금갯수.Text = GRID_LINE_축동력(i).LINE_CNT
                Exit For
            End If
        Next

    End Sub


    Private Sub BT_AUTO_CAL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_AUTO_CAL.Click
        ' Needs a RowCount of at least 6.
        If AMCA_TEST_PERFORMANCE_T.RowCount - 2 <= 3 Then
            MsgBox("포인트가 너무 적습니다.")
            Exit Sub
        End If
        Dim Ret(1) As Double
        MAX_CMM_EFF(Ret(0), Ret(1))
        TB최고효율.Text = Format(Ret(0), "#0.##")
        ' Builds five flows: the range start, the midpoint of start and peak, the peak, the
        ' midpoint of peak and end, and the range end. For example, start 10, peak 30 and end 50
        ' give "10,20,30,40,50".
        TB효율표시포인트.Text = MY_ROUND(TB풍량사용구간시작.Text, 1) & "," & MY_ROUND((Val(TB풍량사용구간시작.Text.Replace(",", "")) + Ret(1)) / 2, 1) & "," & MY_ROUND(Ret(1), 1) & "," & MY_ROUND((Val(TB풍량사용구간종료.Text.Replace(",", "")) + Ret(1)) / 2, 1) & "," & MY_ROUND(Val(TB풍량사용구간종료.Text.Replace(",", "")), 1)
    End Sub

#Region "그래프"

    ''' <summary>
    ''' Draws the test on pbGraph: the grid of the unit boxes (step and line count per axis), then
    ''' the static and total pressure, shaft power and the two efficiency curves through the
    ''' performance rows (points shown with CAL), 120 px from the left and 40 px above the bottom
    ''' as POINT_DISP_UPDATE reads them. It sets the search points ptSEARCH (S_CNT steps of flow
    ''' from the least to the greatest test flow, the static pressure read off its curve) that
    ''' INSEART_CATALOG_SEARCH saves, the use range as search point numbers and m³/s, and the
    ''' point numbers of the efficiency flows, and the unit factors of 암카단위기준 for saving.
    ''' </summary>
    Public Sub DrawGraph_ALL(ByVal CAL As Boolean)
        ' Any failure jumps to PROC_ERR, leaving DRAW_ON False so the mouse handlers stay
        ' inactive.
        On Error GoTo PROC_ERR
        Dim I As Integer, R As Integer
        Dim ROWS As New List(Of Double())
        DRAW_ON = False
        Call DATA_CONVERSION_SET(암카단위기준.Text)
        For R = 0 To AMCA_TEST_PERFORMANCE_T.RowCount - 1
            Dim V(8) As Double
            For I = 1 To 8
                ' Columns 1 to 8 are read into V(1)..V(8); V(0) stays unused.
                If Not IsNumeric(AMCA_TEST_PERFORMANCE_T.Item(I, R).Value) Then Exit For
                V(I) = AMCA_TEST_PERFORMANCE_T.Item(I, R).Value
            Next
            If I <= 8 Then Exit For
            ROWS.Add(V)
        Next
        ' Column 4 is flow; every curve below uses it as x, so sorting keeps the curves monotone
        ' in x.
        ROWS.Sort(Function(A, B) A(4).CompareTo(B(4)))
        MAX_PT = ROWS.Count
        소음MAX_PT = Math.Max(AMCA_TEST_SOUND_T.RowCount - 1, 0)
        LBL_MAX_PT.Text = "성능 " & MAX_PT & " / 소음 " & 소음MAX_PT

        GX = 120
        GY = pbGraph.Height - 40
        GVar.풍량표시 = Val(TB풍량단위.Text) : GVar.풍량_눈금갯수 = Val(TB풍량눈금갯수.Text)
        GVar.정압표시 = Val(TB정압단위.Text) : GVar.정압_눈금갯수 = Val(TB정압눈금갯수.Text)
        GVar.축동력표시 = Val(TB축동력단위.Text) : GVar.축동력_눈금갯수 = Val(TB축동력눈금갯수.Text)
        ' Skips drawing when there are fewer than two rows, the box is too short, or a unit or
        ' tick count product is not positive.
        If MAX_PT < 2 Or GY <= 10 Or GVar.풍량표시 * GVar.풍량_눈금갯수 * GVar.정압표시 * GVar.정압_눈금갯수 * GVar.축동력표시 * GVar.축동력_눈금갯수 <= 0 Then Exit Sub
        ScaleX = GRID_SETTING_SCALE(GVar, pbGraph.Width, GX, GY)
        ScaleY = 1
        ' 100% efficiency maps to the full plot height GY.
        Scale효율 = GY / 100

        Dim BMP As New Bitmap(pbGraph.Width, pbGraph.Height)
        graphic = Graphics.FromImage(BMP)
        DRAWCURVEGRID_SETTING(graphic, False, pbGraph.Height, pbGraph.Width, GVar, ScaleX, GVar.정압배율, 0, GX, GY)
        graphic.Dispose()
        pbGraph.BackgroundImage = BMP

        ReDim pt전압(MAX_PT - 1), pt동압(MAX_PT - 1), pt정압(MAX_PT - 1), pt축동력(MAX_PT - 1), pt전압효율(MAX_PT - 1), pt정압효율(MAX_PT - 1)
        For I = 0 To MAX_PT - 1
            pt전압(I) = New PointF(ROWS(I)(4), ROWS(I)(1))
            pt동압(I) = New PointF(ROWS(I)(4), ROWS(I)(2))
            pt정압(I) = New PointF(ROWS(I)(4), ROWS(I)(3))
            pt축동력(I) = New PointF(ROWS(I)(4), ROWS(I)(5))
            pt전압효율(I) = New PointF(ROWS(I)(4), ROWS(I)(7))
            pt정압효율(I) = New PointF(ROWS(I)(4), ROWS(I)(8))
        Next
        Call 커브생성(pt정압, _정압SupportPoints, GVar.정압배율, Color.Red, CURVE_정압, CAL)
        Call 커브생성(pt전압, _전압SupportPoints, GVar.정압배율, Color.YellowGreen, CURVE_전압, CAL)
        Call 커브생성(pt축동력, _축동력SupportPoints, GVar.축동력배율, Color.Black, CURVE_축동력, CAL)
        Call 커브생성(pt정압효율, _정압효율SupportPoints, Scale효율, Color.Blue, CURVE_정압효율, CAL)
        Call 커브생성(pt전압효율, _전압효율SupportPoints, Scale효율, Color.White, CURVE_전압효율, CAL)

        ' Search points: flows in S_CNT steps, the static pressure read off its drawn curve.
        ReDim ptSEARCH(S_CNT)
        For I = 0 To S_CNT
            ' The last point takes the exact largest flow instead of the computed one, so rounding
            ' cannot leave it short. For example, flows 10 to 50 with S_CNT = 4 give 10, 20, 30,
            ' 40, 50.
            Dim Q As Single = IIf(I = S_CNT, pt정압(MAX_PT - 1).X, pt정압(0).X + (pt정압(MAX_PT - 1).X - pt정압(0).X) * I / S_CNT)
            ' Converts the flow to a pixel x with the same offset of 120 used by
            ' POINT_DISP_UPDATE.
            Dim PT As PointF? = CURVE_정압(0).GetPointOnCurve(Q * ScaleX + 120)
            ' Turns the curve's pixel y back into static pressure. When the curve has no point
            ' there, it falls back to the first test pressure for point 0 and the last one
            ' otherwise.
            ptSEARCH(I) = New PointF(Q, If(PT.HasValue, (pbGraph.Height - 40 - PT.Value.Y) / GVar.정압배율, pt정압(IIf(I = 0, 0, MAX_PT - 1)).Y))
        Next
        Call 커브생성(ptSEARCH, _SEARCHSupportPoints, GVar.정압배율, Color.Yellow, CURVE_SEARCH, False)

        TB풍량시작_PT.Text = SEARCH_PT_NO(Val(TB풍량사용구간시작.Text.Replace(",", "")))
        TB풍량종료_PT.Text = SEARCH_PT_NO(Val(TB풍량사용구간종료.Text.Replace(",", "")))
        ' The range is stored as the flow of the nearest search point, scaled by the conversion
        ' factor, not as the typed value.
        TB풍량시작_CMS.Text = MY_ROUND(ptSEARCH(Val(TB풍량시작_PT.Text)).X * AMCA_CONVERSION_UNIT.풍량_변환, 5)
        TB풍량종료_CMS.Text = MY_ROUND(ptSEARCH(Val(TB풍량종료_PT.Text)).X * AMCA_CONVERSION_UNIT.풍량_변환, 5)
        Dim EFF_PT As String = ""
        ' Each efficiency flow is replaced by its nearest search point number, comma-joined.
        For Each Q As Double In STRING_SPLIT(TB효율표시포인트.Text, False)
            EFF_PT = EFF_PT & IIf(EFF_PT = "", "", ",") & SEARCH_PT_NO(Q)
        Next
        TB효율표시_PT.Text = EFF_PT

        ' The pointer follows the static pressure curve from now on.
        _ToInterpolate = CURVE_정압(0)
        DRAW_ON = True
' Reached also after a normal finish; Err.Number is then 0, so no message appears.
PROC_ERR:
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Number of the search point whose flow lies nearest Q.
    ''' </summary>
    Private Function SEARCH_PT_NO(ByVal Q As Double) As Integer
        ' Ties keep the lower number because the comparison is strict. For example, search flows
        ' 10, 20, 30 and Q = 15 give 0.
        SEARCH_PT_NO = 0
        For I As Integer = 1 To ptSEARCH.GetUpperBound(0)
            If Math.Abs(ptSEARCH(I).X - Q) < Math.Abs(ptSEARCH(SEARCH_PT_NO).X - Q) Then SEARCH_PT_NO = I
        Next
    End Function



    Private Sub pbGraph_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbGraph.MouseClick
        If DRAW_ON = False Then Exit Sub
        ' Only a click passes True, which updates the tooltip and the range boxes.
        UpdatePointer(e.X, True)
    End Sub


    Private Sub pbGraph_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbGraph.MouseMove
        If DRAW_ON = False Then Exit Sub
        UpdatePointer(e.X, False)
    End Sub

    Private Sub pbGraph_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbGraph.SizeChanged
        ' Redraws at the new size with CAL False, rebuilding ScaleX and every curve.
        DrawGraph_ALL(False)
    End Sub


    Private Sub UpdatePointer(ByVal X As Single, Optional ByVal TOOLTIP As Boolean = False)
        ' Before the first successful draw, no curve is set, so the pointer stays hidden.
        If _ToInterpolate Is Nothing Then
            _Pointer.Visible = False
            Return
        End If

        Dim pt As PointF? = _ToInterpolate.GetPointOnCurve(X)
        _Pointer.Visible = pt.HasValue
        If pt.HasValue Then
            _Pointer.Location(pt.Value)
            Call POINT_DISP_UPDATE(_Pointer.Location, TOOLTIP)
        End If

    End Sub
    ''' <summary>
    ''' Returns the pixel y of the curve at pixel x, or -1 when x lies outside it. It also moves and
    ''' shows or hides _Pointer, so each call leaves the pointer on the last curve asked.
    ''' </summary>
    Public Function GetPointOnCurve(ByVal _TempInterpolate As Polygon, ByVal X As Double) As Double
        Dim RET_Y As Double = 0
        Dim pt As PointF? = _TempInterpolate.GetPointOnCurve(X)
        _Pointer.Visible = pt.HasValue
        If pt.HasValue Then
            _Pointer.Location(pt.Value)
            RET_Y = _Pointer.Location.Y
        Else
            RET_Y = -1
        End If
        Return RET_Y
    End Function
    '------------------------------------------------------------------
    '그래프 dbclj gkatk 
    '------------------------------------------------------------------
    Public Sub POINT_DISP_UPDATE(ByVal LOCATION As PointF, ByVal TOOLTIP As Boolean)
        ' Inverts the x mapping. For example, x = 320 with ScaleX 2 gives a flow of 100.
        Dim 풍량 As Double = (LOCATION.X - 120) / ScaleX
        Dim 정압 As Double = LOCATION.Y
        정압 = pbGraph.Height - 40 - 정압
        정압 = 정압 / (GVar.정압배율)

        LB풍량.Text = Format(풍량, "#,##0.##")
        LB정압.Text = Format(정압, "####0.00")


        정압 = GetPointOnCurve(CURVE_전압(0), LOCATION.X)
        ' -1 marks an x outside this curve, shown as an empty label.
        If 정압 <> -1 Then
            정압 = pbGraph.Height - 40 - 정압
            정압 = 정압 / (GVar.정압배율)
            LB전압.Text = Format(정압, "#0.0#")
        Else
            LB전압.Text = ""
        End If


        정압 = GetPointOnCurve(CURVE_축동력(0), LOCATION.X)
        If 정압 <> -1 Then
            정압 = pbGraph.Height - 40 - 정압
            정압 = 정압 / (GVar.축동력배율)
            LB축동력.Text = Format(정압, "#0.0#")
        Else
            LB축동력.Text = ""
        End If

        정압 = GetPointOnCurve(CURVE_정압효율(0), LOCATION.X)
        If 정압 <> -1 Then
            정압 = pbGraph.Height - 40 - 정압
            정압 = 정압 / (Scale효율)
            LB정압효율.Text = Format(정압, "#0.0#")
        Else
            LB정압효율.Text = ""
        End If

        정압 = GetPointOnCurve(CURVE_전압효율(0), LOCATION.X)
        If 정압 <> -1 Then
            정압 = pbGraph.Height - 40 - 정압
            정압 = 정압 / Scale효율
            LB전압효율.Text = Format(정압, "#0.0#")
        Else
            LB전압효율.Text = ""
        End If

        정압 = GetPointOnCurve(CURVE_정압(0), LOCATION.X)


        ' The static pressure lookup just before this returns _Pointer to that curve after the
        ' other lookups moved it.
        If TOOLTIP = True Then
            Dim LV_Str As String = ""
            LV_Str = "풍량  : " & LB풍량.Text & Chr(13) & Chr(10)
            LV_Str = LV_Str & "정압  : " & LB정압.Text & Chr(13) & Chr(10)
            LV_Str = LV_Str & "정압% : " & LB정압효율.Text & Chr(13) & Chr(10)
            LV_Str = LV_Str & "전압  : " & LB전압.Text & Chr(13) & Chr(10)
            LV_Str = LV_Str & "전압% : " & LB전압효율.Text & Chr(13) & Chr(10)
            LV_Str = LV_Str & "축동력: " & LB축동력.Text
            ToolTip1.SetToolTip(pbGraph, LV_Str)

            LBL_XY_POS.Text = LV_Str


            ' While a range box has focus, a click on the graph writes the flow under the pointer
            ' into it.
            If 풍량사용구간시작 = True Then TB풍량사용구간시작.Text = LB풍량.Text
            If 풍량사용구간종료 = True Then TB풍량사용구간종료.Text = LB풍량.Text
        End If

    End Sub


    ''' <summary>
    ''' These four handlers set and clear the flags that route graph clicks into the range boxes.
    ''' </summary>
    Private Sub TB풍량사용구간시작_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB풍량사용구간시작.GotFocus
        풍량사용구간시작 = True
    End Sub

    Private Sub TB풍량사용구간시작_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB풍량사용구간시작.Leave
        풍량사용구간시작 = False
    End Sub

    Private Sub TB풍량사용구간종료_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB풍량사용구간종료.GotFocus
        풍량사용구간종료 = True
    End Sub

    Private Sub TB풍량사용구간종료_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB풍량사용구간종료.Leave
        풍량사용구간종료 = False
    End Sub

#End Region


End Class
