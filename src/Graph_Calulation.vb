''' <summary>
''' Computes and draws fan performance curves. It does three things: natural cubic spline
''' interpolation over the shared module buffers X_PT, Y_PT, U_PT and P_PT, fan-law scaling of
''' catalogue points to another speed, and GDI+ drawing of the chart grid, the curves and a
''' crosshair cursor. Every interpolator follows the same order: load the buffers and G_PT, find the
''' interval that holds v, call SetPandU to solve for the second derivatives, then evaluate the
''' cubic with getCurvePoint. Because all callers share the same module arrays, overlapping calls
''' would overwrite one another. The search routines build 1-based buffers with slot 0 left at 0,
''' write scaled points to VSplineData and results to TempData. Drawing places items at pixel
''' offsets from GX/GY plus X_SHIFT/Y_SHIFT, and text helpers lay out by character cells measured
''' against IMSI_Text.
''' </summary>
Module Graph_Calulation
    Public PI As Double = 3.141592653589793
    ''' <summary>
    ''' Spline knot abscissas. The interpolators either fill this array or point it at the caller's
    ''' array, and SetPandU and getCurvePoint read it afterwards.
    ''' </summary>
    Public X_PT() As Double = New Double(100) {}
    ''' <summary>
    ''' Knot values, paired by index with X_PT.
    ''' </summary>
    Public Y_PT() As Double = New Double(100) {}
    ''' <summary>
    ''' After SetPandU, U_PT(i) holds the width X_PT(i+1) - X_PT(i) for i from 1 to G_PT - 1. Slot 0
    ''' and slot G_PT stay at the zero left by the caller's ReDim, and getCurvePoint treats a zero
    ''' width as an interval with no segment.
    ''' </summary>
    Public U_PT() As Double = New Double(100) {}
    ''' <summary>
    ''' Second derivatives of the spline at each knot, solved by SetPandU. P_PT(1) and P_PT(G_PT)
    ''' are held at 0 as natural end conditions.
    ''' </summary>
    Public P_PT() As Double = New Double(100) {}
    ''' <summary>
    ''' Highest index of the current knot set. SetPandU sizes its work arrays and bounds its loops
    ''' from it, so it must be set before that call.
    ''' </summary>
    Public G_PT As Integer
    ''' <summary>
    ''' Column ruler. The drawing helpers measure its first COL characters in the given font and use
    ''' that width as the x position of column COL; a COL beyond its length measures the whole
    ''' string.
    ''' </summary>
    Public IMSI_Text As String = "12345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890"
    Public InitCol As Integer = 8
    Public InitLine As Integer = 5
    Public EndLine As Integer = 53
    Public EndCol As Integer = 117
    ''' <summary>
    ''' Row pitch factor: a row's y is LINE × measured text height × this value. With a 12 px text
    ''' height, row 10 lands at 10 × 12 × 1.5 = 180 px.
    ''' </summary>
    Public LINE_HEIGHT_SCALE As Double = 1.5
    Public MARK_COL As Integer = 3
    ''' <summary>
    ''' Set once from EndLine's starting value, 53 - 20 = 33. Later changes to EndLine do not move
    ''' it.
    ''' </summary>
    Public MARK_LINE As Integer = EndLine - 20
    ''' <summary>
    ''' Shared fonts, created once when the module is first used. Sizes are in points.
    ''' </summary>
    Public sssfont As New Font("바탕체", 5)
    Public ssfont As New Font("바탕체", 7)
    Public smallfont As New Font("바탕체", 8)
    Public pfont As New Font("바탕체", 9)
    Public Lfont As New Font("바탕체", 24)
    Public Sfont As New Font("바탕체", 16)
    Public Mfont As New Font("바탕체", 12)
    Public Nfont As New Font("바탕체", 10, FontStyle.Bold)
    Public Markfont As New Font("바탕체", 36)
    ''' <summary>
    ''' Element 0 multiplies the flow labels of the default grid unless it is exactly 1.
    ''' </summary>
    Public 풍량단위비율(1) As Double
    Public 축동력_LOG() As Double = New Double(20) {}
    Public SysTem_Doc_Str As String
    Public GRAPH_TEXT As String = ""
    Public 축동력배율(1, 1) As Double
    Public AMCA_SOUND__ As Boolean = False
    Public PRINT_DIRECT_IMAGE As Boolean = False
    Public IMAGE_MARK As Image
    Public IMAGE_MARKTEXT As Image
    Public IMAGE_AMCA As Image
    Public IMAGE_AMCA_FEG As Image
    Public IMAGE_HIGH As Image
    ''' <summary>
    ''' Pixel offsets added to every coordinate the grid and curve routines draw, moving the whole
    ''' chart on the target surface.
    ''' </summary>
    Public X_SHIFT As Single = 0
    Public Y_SHIFT As Single = 0
    ''' <summary>
    ''' When set, the default grids push the flow labels down by two font heights and print the
    ''' numbered legend under the frame.
    ''' </summary>
    Public SystemPrintSTS As Boolean
    Public AMCA_MARK_OK As Boolean
    Public HIGH_MARK_OK As Boolean
    ''' <summary>
    ''' Scale for the mark image drawn in print mode: 26 × 7.5 = 195 px wide and 27 × 7.5 = 202.5 px
    ''' high.
    ''' </summary>
    Public MARK_Biyool As Double = 7.5

    ''' <summary>
    ''' Returns 293 divided by the absolute temperature 273 + Temp. So 20 gives 1, and 40 gives 293
    ''' / 313 ≈ 0.936. A value of -273 divides by zero, which for Double gives Infinity.
    ''' </summary>
    Function TEMP_CONVERT(Temp As VariantType) As Double
        TEMP_CONVERT = 293 / (273 + Val(Temp))
    End Function

    ''' <summary>
    ''' Spline value at v through the points (x, y), which need ascending x. A v right of the last
    ''' interval selects the last knot, whose width SetPandU leaves at zero, so getCurvePoint
    ''' returns -1 there. Fewer than two points also return -1, because the search loop never runs.
    ''' </summary>
    Function getCurvePt_1(v As Double, x() As Double, y() As Double) As Double
        Dim GPT As Integer = x.GetLength(0) - 1 '점 갯수(길이 - 1)
        ReDim X_PT(GPT)
        ReDim Y_PT(GPT)
        ReDim U_PT(GPT)
        ReDim P_PT(GPT)
        ' After these assignments only U_PT and P_PT keep the freshly zeroed arrays. X_PT and Y_PT
        ' now refer to the caller's own arrays, which SetPandU reads in place.
        X_PT = x
        Y_PT = y
        Dim i As Integer = -1
        G_PT = GPT
        For K = 1 To GPT
            ' The first interval [X_PT(K-1), X_PT(K)] that holds v wins, so a v equal to an inner
            ' knot takes the interval on its left.
            If v >= X_PT(K - 1) And v <= X_PT(K) And i = -1 Then
                i = K - 1
                Exit For
            ElseIf K = GPT Then
                i = K
            End If
        Next
        '적당한 구간자체를 못찾으면 구간내에 들어 있다는 증거가 없다.
        If i = -1 Then
            Return -1
        End If
        ' SetPandU must follow the buffer and G_PT setup; it rebuilds U_PT and P_PT for this point
        ' set on every call.
        Call SetPandU()
        getCurvePt_1 = getCurvePoint(i, v, True)
    End Function

    ''' <summary>
    ''' Like getCurvePt_1, except that a v outside every interval is extrapolated with the last
    ''' segment's cubic (i = GPT - 1) instead of yielding -1.
    ''' </summary>
    Function getCurvePt_MOO(v As Double, x() As Double, y() As Double) As Double
        Dim GPT As Integer = x.GetLength(0) - 1 '점 갯수(길이 - 1)
        ReDim X_PT(GPT)
        ReDim Y_PT(GPT)
        ReDim U_PT(GPT)
        ReDim P_PT(GPT)
        X_PT = x
        Y_PT = y
        Dim i As Integer = -1
        G_PT = GPT
        For K = 1 To GPT
            If v >= X_PT(K - 1) And v <= X_PT(K) And i = -1 Then
                i = K - 1
                Exit For
            End If
        Next
        '적당한 구간자체를 못찾으면 구간내에 들어 있다는 증거가 없다.
        If i = -1 Then
            ' Example: with x = {0, 10, 20, 30} and v = 35, no interval matches, so i = 2 and the
            ' cubic between knots 2 and 3 is continued to t = (35 - 20) / 10 = 1.5.
            i = GPT - 1
        End If
        Call SetPandU()
        getCurvePt_MOO = getCurvePoint(i, v, False)
    End Function

    ''' <summary>
    ''' Spline value at v along the first CurvePT records of VgaPoint. 풍량 is the abscissa, and the
    ''' value is 정압 or, when 정압 is False, 축동력. Returns 0 when v lies outside those points.
    ''' </summary>
    Function getCurvePt(v As Double, ByRef VgaPoint() As 베지어스플라인정보, CurvePT As Integer, Optional 정압 As Boolean = True) As Double
        Dim GPT As Integer = CurvePT - 1 '점 갯수(길이 - 1)
        ReDim X_PT(GPT)
        ReDim Y_PT(GPT)
        ReDim U_PT(GPT)
        ReDim P_PT(GPT)
        ' Values are copied field by field into the module buffers, so the caller's records are
        ' not altered by the interpolation.
        For i As Integer = 0 To GPT
            X_PT(i) = VgaPoint(i).풍량
            If 정압 Then
                Y_PT(i) = VgaPoint(i).정압
            Else
                Y_PT(i) = VgaPoint(i).축동력
            End If
        Next
        Dim j As Integer = -1
        G_PT = GPT
        For i = 1 To GPT
            If v >= X_PT(i - 1) And v <= X_PT(i) And j = -1 Then
                j = i - 1
                Exit For
            End If
        Next
        '적당한 구간자체를 못찾으면 구간내에 들어 있다는 증거가 없다.
        If j = -1 Then
            getCurvePt = 0
            Exit Function
        End If
        Call SetPandU()
        ' getCurvePoint lifts j = 0 to 1, so a v in the first interval is evaluated by extending
        ' the cubic of the interval from point 1 to point 2 with a negative t.
        getCurvePt = getCurvePoint(j, v)
    End Function

    ''' <summary>
    ''' Like getCurvePt, but over all of VgaPoint and with buffers one slot longer than the data. A
    ''' v beyond every interval keeps j = GPT and goes to getCurvePoint__11, which borrows the
    ''' previous interval's width there. A runtime error ends the function with 0 unless a value was
    ''' already assigned.
    ''' </summary>
    Function getCurvePt__1(v As Double, ByRef VgaPoint() As 베지어스플라인정보, Optional 정압 As Boolean = True) As Double
        On Error GoTo EXIT_HAN
        Dim GPT As Integer = VgaPoint.Length - 1 '점 갯수(길이 - 1)
        ' The spare slot at GPT + 1 lets getCurvePoint__11 read index i + 1 when i is the last
        ' knot.
        ReDim X_PT(GPT + 1)
        ReDim Y_PT(GPT + 1)
        ReDim U_PT(GPT + 1)
        ReDim P_PT(GPT + 1)
        For i As Integer = 0 To GPT
            X_PT(i) = VgaPoint(i).풍량
            If 정압 Then
                Y_PT(i) = VgaPoint(i).정압
            Else
                Y_PT(i) = VgaPoint(i).축동력
            End If
        Next
        Dim j As Integer = GPT
        G_PT = GPT
        For i = 1 To GPT
            If v >= X_PT(i - 1) And v <= X_PT(i) Then
                j = i - 1
                Exit For
            End If
        Next
        '적당한 구간자체를 못찾으면 구간내에 들어 있다는 증거가 없다.
        If j = -1 Then
            Exit Function
        End If
        Call SetPandU()
        getCurvePt__1 = getCurvePoint__11(j, v)
EXIT_HAN:
        If Err.Number <> 0 Then
        End If
    End Function

    ''' <summary>
    ''' Spline value at v through (x, y). Returns 0 when v lies outside [x(0), x(last)] or there are
    ''' fewer than two points.
    ''' </summary>
    Function getCurveSYSPt(v As Double, x() As Double, y() As Double) As Double
        Dim GPT As Integer = x.GetLength(0) - 1 '점 갯수(길이 - 1)
        ReDim X_PT(GPT)
        ReDim Y_PT(GPT)
        ReDim U_PT(GPT)
        ReDim P_PT(GPT)
        X_PT = x
        Y_PT = y
        Dim i As Integer = -1
        G_PT = GPT
        For K = 1 To GPT
            If v >= X_PT(K - 1) And v <= X_PT(K) And i = -1 Then
                i = K - 1
                Exit For
            End If
        Next
        '적당한 구간자체를 못찾으면 구간내에 들어 있다는 증거가 없다.
        If i = -1 Then
            getCurveSYSPt = 0
            Exit Function
        End If
        Call SetPandU()
        getCurveSYSPt = getCurvePoint(i, v, False)
    End Function

    ''' <summary>
    ''' Spline value at v through a PointF series, with X as the abscissa. Outside the series it
    ''' returns 0. A hit on the first interval is lifted to interval 1, the same lift getCurvePoint
    ''' applies itself.
    ''' </summary>
    Function getCurveSYSPt(v As Double, xy() As PointF) As Double
        Dim GPT As Integer = xy.GetLength(0) - 1 '점 갯수(길이 - 1)
        ReDim X_PT(GPT)
        ReDim Y_PT(GPT)
        ReDim U_PT(GPT)
        ReDim P_PT(GPT)
        For i As Integer = 0 To GPT
            X_PT(i) = xy(i).X
            Y_PT(i) = xy(i).Y
        Next
        Dim j As Integer = -1
        G_PT = GPT
        For i As Integer = 1 To GPT
            If v >= X_PT(i - 1) And v <= X_PT(i) And j = -1 Then
                j = i - 1
                Exit For
            End If
        Next


        '적당한 구간자체를 못찾으면 구간내에 들어 있다는 증거가 없다.
        If j = -1 Then
            getCurveSYSPt = 0
            Exit Function
        ElseIf j < 1 Then
            j = 1
        End If
        Call SetPandU()
        getCurveSYSPt = getCurvePoint(j, v, False)
    End Function

    ''' <summary>
    ''' Evaluates the cubic on interval i like getCurvePoint, except that a zero width at i is
    ''' replaced by the width of interval i - 1, so the last knot still gets a segment. Any runtime
    ''' error returns -1.
    ''' </summary>
    Function getCurvePoint__11(i As Integer, v As Double) As Single
        On Error GoTo EXIT_HAN
        Dim h, t As Single
        If i = 0 Then i = 1
        If U_PT(i) = 0 Then U_PT(i) = U_PT(i - 1)

        If U_PT(i) = 0 Then
            U_PT(i) = U_PT(i - 1)
            t = (v - X_PT(i)) / U_PT(i)
            getCurvePoint__11 = t * Y_PT(i) + (1 - t) * Y_PT(i) +
                U_PT(i) * U_PT(i) * (F_PT(t) * P_PT(i) + F_PT(1 - t) * P_PT(i)) / 6
        Else
            t = (v - X_PT(i)) / U_PT(i)
            ' Same cubic as in getCurvePoint, using knots i and i + 1 and their second
            ' derivatives.
            getCurvePoint__11 = t * Y_PT(i + 1) + (1 - t) * Y_PT(i) +
                U_PT(i) * U_PT(i) * (F_PT(t) * P_PT(i + 1) + F_PT(1 - t) * P_PT(i)) / 6
        End If
EXIT_HAN:
        If Err.Number <> 0 Then
            getCurvePoint__11 = -1
        End If
    End Function

    ''' <summary>
    ''' Evaluates the spline on interval i at v, after SetPandU has run for the current buffers.
    ''' Returns -1 when interval i has zero width or any runtime error occurs. The result is Single,
    ''' so callers get about seven significant digits.
    ''' </summary>
    Function getCurvePoint(i As Integer, v As Double, Optional END_PT As Boolean = False) As Single
        On Error GoTo EXIT_HAN
        Dim h, t As Single
        ' i = 0 becomes 1 because SetPandU never sets U_PT(0). The first data interval is
        ' therefore served by extending the cubic on interval 1.
        If i = 0 Then i = 1
        If U_PT(i) = 0 Then
            getCurvePoint = -1
        ElseIf U_PT(i) = 0 And i = U_PT.GetUpperBound(0) And END_PT Then
            U_PT(i) = U_PT(i - 1)
            t = (v - X_PT(i)) / U_PT(i)
            getCurvePoint = t * Y_PT(i) + (1 - t) * Y_PT(i) +
                U_PT(i) * U_PT(i) * (F_PT(t) * P_PT(i) + F_PT(1 - t) * P_PT(i)) / 6
        Else
            ' t is the fractional position in the interval: X_PT(i) gives 0 and X_PT(i+1) gives 1.
            ' Values outside that range extrapolate the same cubic.
            t = (v - X_PT(i)) / U_PT(i)
            ' Example with knots (0,0), (1,1), (2,0) at indices 1 to 3: SetPandU gives P_PT(2) =
            ' -3. At v = 0.5, t = 0.5 and F_PT(0.5) = -0.375, so the result is 0.5 + 1 × (-0.375 ×
            ' -3 + -0.375 × 0) / 6 = 0.6875.
            getCurvePoint = t * Y_PT(i + 1) + (1 - t) * Y_PT(i) +
                U_PT(i) * U_PT(i) * (F_PT(t) * P_PT(i + 1) + F_PT(1 - t) * P_PT(i)) / 6
        End If
EXIT_HAN:
        If Err.Number <> 0 Then
            getCurvePoint = -1
        End If
    End Function

    ''' <summary>
    ''' Cubic shape term t³ - t of the spline. It is zero at t = 0 and t = 1, so the curve passes
    ''' through both knots; for example, F_PT(0.5) = -0.375.
    ''' </summary>
    Function F_PT(x As Single) As Single
        F_PT = x * x * x - x
    End Function

    ''' <summary>
    ''' Solves the tridiagonal system for the natural spline's second derivatives over knots 1 to
    ''' G_PT with the Thomas algorithm. H holds the diagonal, U_PT the off-diagonal widths, and D
    ''' the right-hand side built from slope changes. Index 0 is not part of the system, which is
    ''' why callers that store data from index 1 can leave slot 0 as padding.
    ''' </summary>
    Sub SetPandU()
        Dim H(G_PT) As Single
        Dim D(G_PT) As Single
        Dim i As Integer
        ' Diagonal entry 2 × (width on the left + width on the right) for each interior knot; the
        ' three-knot example gives H(2) = 2 × (2 - 0) = 4.
        For i = 2 To G_PT - 1
            H(i) = 2 * (X_PT(i + 1) - X_PT(i - 1))
        Next
        For i = 1 To G_PT - 1
            U_PT(i) = X_PT(i + 1) - X_PT(i)
        Next
        For i = 2 To G_PT - 1
            ' Six times the change in slope across knot i. For (0,0), (1,1), (2,0) this is 6 × (-1
            ' - 1) = -12.
            D(i) = 6 * ((Y_PT(i + 1) - Y_PT(i)) / U_PT(i) - (Y_PT(i) - Y_PT(i - 1)) / U_PT(i - 1))
        Next
        ' Forward elimination: each row's diagonal and right-hand side absorb the row above,
        ' scaled by U_PT(i) / H(i). A zero pivot from coincident knots produces Infinity or NaN
        ' rather than an exception.
        For i = 2 To G_PT - 2
            D(i + 1) = D(i + 1) - D(i) * U_PT(i) / H(i)
            H(i + 1) = H(i + 1) - U_PT(i) * U_PT(i) / H(i)
        Next
        ' Natural end conditions: zero curvature at the first and last knots.
        P_PT(1) = 0
        ' Back substitution from the last interior knot downward. P_PT(G_PT) is still zero from
        ' the ReDim each interpolator here performs, so the top row needs no special case. In the
        ' three-knot example, P_PT(2) = (-12 - 1 × 0) / 4 = -3.
        For i = G_PT - 1 To 2 Step -1
            P_PT(i) = (D(i) - U_PT(i) * P_PT(i + 1)) / H(i)
        Next
        P_PT(G_PT) = 0
    End Sub

    ''' <summary>
    ''' Draws Text at cell (LINE, COL). x is the measured width of the first COL ruler characters,
    ''' and y is LINE × that text height × LINE_HEIGHT_SCALE. With LAST_COL above 10, text that
    ''' would run past column LAST_COL is redrawn in a bold copy of the font, stepped down one point
    ''' at a time. The search stops at 4 points even if the text still overflows.
    ''' </summary>
    Sub My_DrawString(Text As String, Pfont As Font, LINE As Integer, COL As Integer, Graphic As Graphics, Optional LAST_COL As Integer = 0)
        Dim PosX, PosY As Integer
        Dim IntI As Integer
        Dim Result As SizeF
        Dim Result2 As SizeF
        Dim Weight As Double
        Dim CheckWeight As Double
        Dim kkPfont As Font

        Result = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL)), Pfont)
        PosX = Result.Width
        If LAST_COL > 10 Then
            Result2 = Graphic.MeasureString(Text, Pfont)
            ' Integer assignment rounds the font size to whole points, so a 9-point font tries 8,
            ' 7 and so on down to 4.
            PosY = Pfont.Size

            If Result.Width + Graphic.MeasureString(Text, Pfont).Width >
                Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, LAST_COL)), Pfont).Width Then
                CheckWeight = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, LAST_COL)), Pfont).Width
                For IntI = PosY - 1 To 4 Step -1
                    kkPfont = New Font("바탕체", IntI, FontStyle.Bold)
                    Weight = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL)), kkPfont).Width
                    Weight = Weight + Graphic.MeasureString(Text, kkPfont).Width
                    If Weight <= CheckWeight Or IntI = 4 Then
                        ' The y position still uses the original font's height, so shrunk text
                        ' stays on the same row as text drawn at full size.
                        Graphic.DrawString(Text, kkPfont, Brushes.Black, Result.Width, LINE * Result.Height * LINE_HEIGHT_SCALE)
                        Exit Sub
                    End If
                Next IntI
            Else
                Graphic.DrawString(Text, Pfont, Brushes.Black, Result.Width, LINE * Result.Height * LINE_HEIGHT_SCALE)
            End If
        Else
            Graphic.DrawString(Text, Pfont, Brushes.Black, Result.Width, LINE * Result.Height * LINE_HEIGHT_SCALE)
        End If
    End Sub

    Sub My_DrawString(Text As String, Pfont As Font, LINE As Double, COL As Integer, Graphic As Graphics)
        Dim Result As SizeF
        Result = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL)), Pfont)
        Graphic.DrawString(Text, Pfont, Brushes.Black, Result.Width, LINE * Result.Height * LINE_HEIGHT_SCALE)
    End Sub

    ''' <summary>
    ''' Numeric overload: the Double is drawn in its default string form.
    ''' </summary>
    Sub My_DrawString(Text As Double, Pfont As Font, LINE As Double, COL As Integer, Graphic As Graphics)
        Dim Result As SizeF
        Result = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL)), Pfont)
        Graphic.DrawString(Text, Pfont, Brushes.Black, Result.Width, LINE * Result.Height * LINE_HEIGHT_SCALE)
    End Sub

    ''' <summary>
    ''' Places text by cells measured in pfont and draws it with the given brush instead of black.
    ''' </summary>
    Sub My_DrawString(Text As String, pfont As Font, LINE As Integer, COL As Integer, Graphic As Graphics, brush As Brush)
        Dim Result As SizeF
        Result = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL)), pfont)
        Graphic.DrawString(Text, pfont, brush, Result.Width, LINE * Result.Height * LINE_HEIGHT_SCALE)
    End Sub

    ''' <summary>
    ''' Measures the cell position in Pfont but draws with Lfont. A smaller Lfont is shifted down by
    ''' the size difference, so a 7-point label among 9-point cells moves 2 px lower.
    ''' </summary>
    Sub My_DrawString(Text As String, Pfont As Font, LINE As Integer, COL As Integer, Graphic As Graphics, Lfont As Font)
        Dim Result As SizeF
        Result = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL)), Pfont)
        If Pfont.Size > Lfont.Size Then
            Graphic.DrawString(Text, Lfont, Brushes.Black, Result.Width, LINE * Result.Height * LINE_HEIGHT_SCALE + (Pfont.Size - Lfont.Size))
        Else
            Graphic.DrawString(Text, Lfont, Brushes.Black, Result.Width, LINE * Result.Height * LINE_HEIGHT_SCALE)
        End If
    End Sub

    Sub My_DrawString(Text As String, Pfont As Font, LINE As Double, COL As Integer, Graphic As Graphics, Lfont As Font)
        Dim Result As SizeF
        Result = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL)), Pfont)
        If Pfont.Size > Lfont.Size Then
            Graphic.DrawString(Text, Lfont, Brushes.Black, Result.Width, LINE * Result.Height * LINE_HEIGHT_SCALE + (Pfont.Size - Lfont.Size))
        Else
            Graphic.DrawString(Text, Lfont, Brushes.Black, Result.Width, LINE * Result.Height * LINE_HEIGHT_SCALE)
        End If
    End Sub

    ''' <summary>
    ''' Cell position from pfont, text drawn in Lfont with the given brush, with no vertical
    ''' adjustment.
    ''' </summary>
    Sub My_DrawString(Text As String, pfont As Font, LINE As Integer, COL As Integer, Graphic As Graphics, brush As Brush, Lfont As Font)
        Dim Result As SizeF
        Result = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL)), pfont)
        Graphic.DrawString(Text, Lfont, brush, Result.Width, LINE * Result.Height * LINE_HEIGHT_SCALE)
    End Sub

    ''' <summary>
    ''' Draws a line between two cells. Row height comes from the letter "A" rather than from the
    ''' ruler text. Setting ColMid or LineMid to 1 pulls both ends back by half a character width or
    ''' half a scaled row, so the line runs through cell centres. LineType 1 to 3 select dash
    ''' patterns; other values keep the pen's default solid style.
    ''' </summary>
    Sub My_Line(pfont As Font, LINE1 As Integer, COL1 As Integer, LINE2 As Integer, COL2 As Integer, Graphic As Graphics,
                Optional LineMid As Integer = 0, Optional ColMid As Integer = 0, Optional LineThick As Integer = 1, Optional LineType As Integer = 0)
        Dim Result(2) As SizeF
        Dim myPen As Pen = New Pen(Color.Black)
        Dim PosX(2) As Integer
        Dim PosY(2) As Integer

        myPen.Width = LineThick
        If LineType = 0 Then
            myPen.DashStyle = Drawing2D.DashStyle.Solid
        ElseIf LineType = 1 Then
            myPen.DashStyle = Drawing2D.DashStyle.Dot
            ' Dash pattern lengths are in multiples of the pen width; {5, 3, 5} alternates dash,
            ' gap, dash.
            myPen.DashPattern = New Single() {5, 3, 5}
        ElseIf LineType = 2 Then
            myPen.DashStyle = Drawing2D.DashStyle.Dot
            myPen.DashPattern = New Single() {60, 3, 5, 3}
        ElseIf LineType = 3 Then
            myPen.DashStyle = Drawing2D.DashStyle.Dot
            myPen.DashPattern = New Single() {60, 3, 5, 3, 5, 3}
        End If

        Result(0) = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL1)), pfont)
        Result(1) = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL2)), pfont)
        Result(2) = Graphic.MeasureString(Trim("A"), pfont)

        ' PosX and PosY are Integer, so fractional widths are rounded before drawing.
        PosX(0) = Result(0).Width - IIf(ColMid = 1, Result(2).Width / 2, 0)
        PosX(1) = Result(1).Width - IIf(ColMid = 1, Result(2).Width / 2, 0)
        PosY(0) = LINE1 * Result(2).Height * LINE_HEIGHT_SCALE - IIf(LineMid = 1, Result(2).Height / 2 * LINE_HEIGHT_SCALE, 0)
        PosY(1) = LINE2 * Result(2).Height * LINE_HEIGHT_SCALE - IIf(LineMid = 1, Result(2).Height / 2 * LINE_HEIGHT_SCALE, 0)
        Graphic.DrawLine(myPen, PosX(0), PosY(0), PosX(1), PosY(1))
    End Sub

    ''' <summary>
    ''' Same as the Integer overload, but rows may be fractional: LINE1 = 4.5 places that end half a
    ''' row below row 4.
    ''' </summary>
    Sub My_Line(pfont As Font, LINE1 As Double, COL1 As Integer, LINE2 As Double, COL2 As Integer, Graphic As Graphics,
                Optional LineMid As Integer = 0, Optional ColMid As Integer = 0,
                Optional LineThick As Integer = 1, Optional LineType As Integer = 0)
        Dim Result(2) As SizeF
        Dim myPen As Pen = New Pen(Color.Black)
        Dim PosX(2) As Integer
        Dim PosY(2) As Integer
        myPen.Width = LineThick
        If LineType = 0 Then
            myPen.DashStyle = Drawing2D.DashStyle.Solid
        ElseIf LineType = 1 Then
            myPen.DashStyle = Drawing2D.DashStyle.Dot
            myPen.DashPattern = New Single() {5, 3, 5}
        ElseIf LineType = 2 Then
            myPen.DashStyle = Drawing2D.DashStyle.Dot
            myPen.DashPattern = New Single() {60, 3, 5, 3}
        ElseIf LineType = 3 Then
            myPen.DashStyle = Drawing2D.DashStyle.Dot
            myPen.DashPattern = New Single() {60, 3, 5, 3, 5, 3}
        End If

        Result(0) = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL1)), pfont)
        Result(1) = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL2)), pfont)
        Result(2) = Graphic.MeasureString(Trim("A"), pfont)

        PosX(0) = Result(0).Width - IIf(ColMid = 1, Result(2).Width / 2, 0)
        PosX(1) = Result(1).Width - IIf(ColMid = 1, Result(2).Width / 2, 0)
        PosY(0) = LINE1 * Result(2).Height * LINE_HEIGHT_SCALE - IIf(LineMid = 1, Result(2).Height / 2 * LINE_HEIGHT_SCALE, 0)
        PosY(1) = LINE2 * Result(2).Height * LINE_HEIGHT_SCALE - IIf(LineMid = 1, Result(2).Height / 2 * LINE_HEIGHT_SCALE, 0)

        Graphic.DrawLine(myPen, PosX(0), PosY(0), PosX(1), PosY(1))

    End Sub

    ''' <summary>
    ''' Outlines the rectangle spanning two cells. The second position becomes width and height by
    ''' subtracting the first, so COL2 and LINE2 must lie right of and below COL1 and LINE1 to give
    ''' positive sizes.
    ''' </summary>
    Sub My_Rect(pfont As Font, LINE1 As Integer, COL1 As Integer, LINE2 As Integer, COL2 As Integer, Graphic As Graphics,
                Optional LineMid As Integer = 0, Optional ColMid As Integer = 0, Optional LineThick As Integer = 1)
        Dim Result(2) As SizeF
        Dim myPen As Pen = New Pen(Color.Black)
        Dim PosX(2) As Integer
        Dim PosY(2) As Integer

        myPen.DashStyle = Drawing2D.DashStyle.Solid
        myPen.Width = LineThick
        Result(0) = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL1)), pfont)
        Result(1) = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL2)), pfont)
        Result(2) = Graphic.MeasureString(Trim("A"), pfont)
        PosX(0) = Result(0).Width - IIf(ColMid = 1, Result(2).Width / 2, 0)
        PosX(1) = Result(1).Width - IIf(ColMid = 1, Result(2).Width / 2, 0) - PosX(0)
        PosY(0) = LINE1 * Result(2).Height * LINE_HEIGHT_SCALE - IIf(LineMid = 1, Result(2).Height / 2 * LINE_HEIGHT_SCALE, 0)
        PosY(1) = LINE2 * Result(2).Height * LINE_HEIGHT_SCALE - IIf(LineMid = 1, Result(2).Height / 2 * LINE_HEIGHT_SCALE, 0) - PosY(0)
        Graphic.DrawRectangle(myPen, PosX(0), PosY(0), PosX(1), PosY(1))
    End Sub

    ''' <summary>
    ''' Right-aligns to 8 characters by left-padding with spaces: "123" gets five leading spaces.
    ''' Strings of 8 or more characters are returned whole.
    ''' </summary>
    Function Str8(Str As String) As String
        Str8 = Str
        If Len(Str) < 8 Then
            Str8 = Mid("        ", 1, 8 - Len(Str)) + Str
        End If
    End Function

    ''' <summary>
    ''' Right-aligns to 7 characters. A 7-character string gets no padding, and strings of 8 or more
    ''' pass through unchanged.
    ''' </summary>
    Function Str7(Str As String) As String
        Str7 = Str
        If Len(Str) < 8 Then
            Str7 = Mid("        ", 1, 7 - Len(Str)) + Str
        End If
    End Function

    ''' <summary>
    ''' Right-aligns Str in a field of Length characters. With CENTER it adds only half the gap as
    ''' leading spaces, so the result can be shorter than Length. Strings at least Length long are
    ''' cut to their first Length characters.
    ''' </summary>
    Function StrConvert(Str As String, Length As Integer, Optional CENTER As Boolean = False) As String
        StrConvert = Str
        If Length > Len(Str) Then
            If CENTER Then
                ' The half gap is converted to Integer with banker's rounding: a gap of 3 gives 2
                ' spaces and a gap of 5 also gives 2. Padding comes from the space literal, so
                ' gaps are capped at its length.
                StrConvert = Mid("                                         ", 1, (Length - Len(Str)) / 2) + Str
            Else
                StrConvert = Mid("                                         ", 1, Length - Len(Str)) + Str
            End If
        Else
            StrConvert = Mid(Str, 1, Length)
        End If
    End Function

    ''' <summary>
    ''' Converts the Double with CStr before aligning, so the result uses the current culture's
    ''' decimal separator.
    ''' </summary>
    Function StrConvert(Str As Double, Length As Integer, Optional CENTER As Boolean = False) As String
        StrConvert = StrConvert(CStr(Str), Length, CENTER)
    End Function

    ''' <summary>
    ''' Formats VALUE with a Format pattern and then right-aligns it. Length 6, pattern "0.0" and
    ''' value 3.14 give "   3.1".
    ''' </summary>
    Function StrConvert(Length As Integer, Format_str As String, VALUE As Double) As String
        Dim Temp_str As String
        Temp_str = Format(VALUE, Format_str)
        StrConvert = StrConvert(Temp_str, Length)
    End Function

    ''' <summary>
    ''' Lagrange polynomial through the points (x(i), y(i)), evaluated at t. Each y(i) is multiplied
    ''' by the product of (t - x(j)) / (x(i) - x(j)) over all other nodes, and the terms are summed.
    ''' For x = {0, 1}, y = {1, 3} and t = 0.5 the result is 1 × 0.5 + 3 × 0.5 = 2. The outer loop
    ''' follows y and the inner loop follows x, so both must be the same length. Repeated x values
    ''' divide by zero, giving Infinity or NaN.
    ''' </summary>
    Function LAGRANGE_INTERPOLATION(x() As Double, y() As Double, t As Double) As Double
        Dim i, j As Integer
        Dim nsum, l As Double
        nsum = 0
        For i = 0 To y.GetUpperBound(0)
            l = y(i)
            For j = 0 To x.GetUpperBound(0)
                If i <> j Then
                    l = l * (t - x(j)) / (x(i) - x(j))
                End If
            Next j
            nsum = nsum + l
        Next i
        LAGRANGE_INTERPOLATION = nsum
    End Function

    ''' <summary>
    ''' Evaluates the degree-six polynomial through the pairs (y, gradient) at each x from 0 to 11;
    ''' nsum keeps only the latest result.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        Dim i As Integer

        Dim x() As Double = {0.0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11}
        Dim y() As Double = {1, 2, 3, 4, 5, 6, 7}
        Dim gradient() As Double = {20, 18, 17, 16, 15, 13, 12}
        Dim nsum As Double
        For i = 0 To x.GetUpperBound(0)
            nsum = LAGRANGE_INTERPOLATION(y, gradient, x(i))
        Next i
    End Sub

    ''' <summary>
    ''' Chooses the grid layout from GVar: the settings layout first, then the shaft-power variant,
    ''' otherwise the default. Each layout receives the picture box height and width.
    ''' </summary>
    Sub DrawCurveGrid(graphic As Graphics, PRTMode As Boolean, pbGraph As PictureBox, GVar As GraphControlVar, ScaleX As Double, ScaleY As Double, OrgX As Double, GX As Single, GY As Single, Optional TempString As String = "20 [℃]")
        If GVar.SETTING Then
            Call DRAWCURVEGRID_SETTING(graphic, PRTMode, pbGraph.Height, pbGraph.Width, GVar, ScaleX, ScaleY, OrgX, GX, GY, TempString)
        ElseIf GVar.축동력표시배율 Then
            Call DrawCurveGrid_축동력표시배율(graphic, PRTMode, pbGraph.Height, pbGraph.Width, GVar, ScaleX, ScaleY, OrgX, GX, GY, TempString)
        Else
            Call DrawCurveGrid(graphic, PRTMode, pbGraph.Height, pbGraph.Width, GVar, ScaleX, ScaleY, OrgX, GX, GY, TempString)
        End If
    End Sub

    ''' <summary>
    ''' Draws the default chart background. This includes dotted pressure and flow gridlines right
    ''' of GX, and labelled scales for efficiency (x 0 to 40), shaft power (40 to 80) and pressure
    ''' (80 to 120). Flow labels go in two rows under the plot, inside a black frame. In print mode
    ''' the canvas is fixed at 700 × 550 px (670 wide with PRINT_DIRECT_IMAGE), and the mark image
    ''' is centred on the plot. Errors stop drawing and are reported in a message box.
    ''' </summary>
    Sub DrawCurveGrid(ByVal graphic As Graphics, PRTMode As Boolean, pbGraph_Height As Integer, pbGraph_Width As Integer, GVar As GraphControlVar, ScaleX As Double, ScaleY As Double, OrgX As Double, GX As Single, GY As Single, Optional TempString As String = "20 [℃]")
        On Error GoTo EXIT_HAN
        If PRTMode Then
            pbGraph_Height = 550
            pbGraph_Width = 700
            If PRINT_DIRECT_IMAGE Then
                pbGraph_Width = 670
            End If
        End If
        Dim Pfont As Font = New Font("바탕체", 9)
        Dim myPen As Pen = New Pen(Color.Blue)
        Dim myBrush As Brush = New SolidBrush(Color.White)

        Dim iColor As Integer
        Dim PosX As Integer
        Dim PosY As Integer
        Dim iYY As Integer
        Dim size2 As SizeF
        Dim AnswerSize As Integer
        Dim FontSize As Integer
        Dim AScrString As String
        Dim i As Integer
        Dim DISP_STR As String
        Dim LineGang As Boolean
        Dim PrsStr As String
        Dim AMCA_COND_STR As String
        Dim BiyoolX As Double
        Dim n축동력표시배율 As Double
        Dim n축동력표시배율2 As Double
        Dim [CSTR] As String
        Dim C_STR As String
        Dim C_LEN As Integer
        myPen.Brush = Brushes.Black
        myBrush = Brushes.Black
        myPen.DashStyle = Drawing2D.DashStyle.Dot
        myPen.DashPattern = New Single() {2, 1, 2, 1}
        myPen.Width = 0.002
        Dim X_START As Single
        Dim X_END As Single
        Dim Y_START As Single
        Dim Y_END As Single
        Dim DOUBLE_COLOR As Integer
        Dim SCALE As Double
        graphic.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        PosX = 0
        PosY = 0
        If PRTMode Then
            ' Centres the mark on the plot area right of GX. With width 700, GX 120 and the 7.5
            ' scale, x = (700 - 120) / 2 - 97.5 + 120 = 312.5 before X_SHIFT.
            graphic.DrawImage(IMAGE_MARKTEXT, CSng((pbGraph_Width - GX) / 2 - 26 * MARK_Biyool / 2 + X_SHIFT + GX),
                              CSng((pbGraph_Height - 38) / 2 - 27 * MARK_Biyool / 2 + Y_SHIFT), CSng(26 * MARK_Biyool), CSng(27 * MARK_Biyool))
        End If

        ' Sixteen dotted pressure gridlines, one every 10 × ScaleY pixels above the baseline GY.
        For i = 1 To 16
            PosY = GY - i * 10 * ScaleY
            graphic.DrawLine(myPen, GX + X_SHIFT, PosY + Y_SHIFT, pbGraph_Width + X_SHIFT, PosY + Y_SHIFT)
        Next
        '선을 체크하고 Text를 출력

        '간격 체크

        For i = 1 To 8
            ' Labels every second gridline (20 × ScaleY apart), seven of them; the eighth position
            ' gets only its tick.
            PosY = GY - i * 20 * ScaleY
            graphic.DrawLine(myPen, 118 + X_SHIFT, PosY + Y_SHIFT, 120 + X_SHIFT, PosY + Y_SHIFT)
            If i < 8 Then
                ' The label is 정압표시 × i converted by 정압단위비율. A ratio below 1 keeps up to two
                ' decimals: step 20, i = 3 and ratio 0.0098 give "0.59".
                AScrString = GVar.정압표시 * i
                AScrString = AScrString * 정압단위비율
                If 정압단위비율 < 1 Then
                    AScrString = Format(Val(AScrString), "0.##")
                Else
                    AScrString = Format(Val(AScrString), "0")
                End If
                ' Labels are cut to five characters and right-aligned against x = 112, assuming 6
                ' px per character.
                If AScrString.Length > 5 Then AScrString = Mid(AScrString, 1, 5)
                PosX = 112 - 6 * AScrString.Length
                PosY = PosY - Pfont.Height \ 2
                graphic.DrawString(AScrString, Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
            End If
        Next

        '풍량 눈금
        Dim 풍량 As Double
        풍량 = GVar.풍량표시
        If OrgX > 0 Then
        End If
        Dim Size1 As SizeF
        Size1 = graphic.MeasureString(Trim("CMM"), Pfont)
        AnswerSize = Size1.Width
        '구간
        For i = 1 To 30
            ' First row: the flow at tick i, scaled by 풍량단위비율(0) unless that is 1, then rounded to
            ' a whole number.
            AScrString = 풍량 * i
            If 풍량단위비율(0) = 1 Then
            Else
                AScrString = Val(AScrString * 풍량단위비율(0))
            End If
            AScrString = Format(Val(AScrString), "0")
            size2 = graphic.MeasureString(Trim(AScrString), Pfont)
            PosX = GX + 풍량 * i * ScaleX - size2.Width / 2
            PosX = PosX - OrgX
            ' With SystemPrintSTS, both flow label rows move down by two font heights; otherwise
            ' the first row starts 38 px above the canvas bottom.
            PosY = pbGraph_Height - 38 + IIf(SystemPrintSTS, Pfont.Height, 0) * 2
            ' A label is drawn only if it ends at least 40 px before the right edge and starts
            ' right of GX. This drops labels scrolled left by OrgX and labels crowding the border.
            If PosX + size2.Width <= pbGraph_Width - 40 And PosX > GX Then graphic.DrawString(AScrString, Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)

            ' CFM
            AScrString = 풍량 * i * 60
            If 풍량단위비율(0) = 1 Then
            Else
                AScrString = Val(AScrString * 풍량단위비율(0))
            End If
            ' The second row is the tick value times 60, scaled the same way, so a tick of 50
            ' prints 3000.
            AScrString = Format(Val(AScrString), "0")

            size2 = graphic.MeasureString(Trim(AScrString), Pfont)
            PosX = GX + 풍량 * i * ScaleX - size2.Width / 2
            PosX = PosX - OrgX
            PosY = pbGraph_Height - 38 + Pfont.Height + IIf(SystemPrintSTS, Pfont.Height, 0) * 2
            If PosX + size2.Width <= pbGraph_Width - 40 And PosX > GX Then graphic.DrawString(AScrString, Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)

            ' Gridline at the tick itself. The loop stops at the first tick past the right edge,
            ' and considers at most 30 ticks.
            PosX = GX + 풍량 * i * ScaleX
            PosX = PosX - OrgX
            If PosX > pbGraph_Width Then Exit For
            If PosX > GX Then graphic.DrawLine(myPen, PosX + X_SHIFT, 0 + Y_SHIFT, PosX + X_SHIFT, GY + Y_SHIFT)

        Next i
        '   **************writing do not erase ********************************
        myPen.DashStyle = Drawing2D.DashStyle.Solid
        ' Efficiency scale from 10 to 100 at 10 × ScaleY per step, right-aligned near x = 32 using
        ' the font size as a per-digit width.
        For i = 1 To 10
            PosY = GY - i * 10 * ScaleY
            graphic.DrawLine(myPen, 38 + X_SHIFT, PosY + Y_SHIFT, 40 + X_SHIFT, PosY + Y_SHIFT)
            PosX = 32 - Pfont.Size * CStr(10 * i).Length
            PosY = PosY - (Pfont.Height \ 2 + 1)
            graphic.DrawString(CStr(i * 10), Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
        Next


        Dim DecimalPlace As Integer
        ' Finds the most decimals among the first four shaft-power values to build a fixed format.
        ' A step of 0.25 yields 0.25, 0.5, 0.75 and 1, so the format is "0.00".
        For i = 1 To 4
            PrsStr = CStr(i * GVar.축동력표시)
            If InStr(PrsStr, ".") > 0 Then
                PrsStr = Mid(PrsStr, InStr(PrsStr, ".") + 1, PrsStr.Length)
                If DecimalPlace < PrsStr.Length Then DecimalPlace = PrsStr.Length
            End If
        Next
        If DecimalPlace > 0 Then
            AScrString = "0."
            For i = 0 To DecimalPlace - 1
                AScrString = AScrString + "0"
            Next
        Else
            AScrString = "#0"
        End If
        '축동력 눈금 선
        For i = 1 To 4
            ' Shaft-power ticks count up from 40 px above the bottom. With SystemPrintSTS the
            ' first tick sits on that line and every tick moves down one step.
            PosY = pbGraph_Height - 40 - (i - IIf(SystemPrintSTS, 1, 0)) * 10 * ScaleY
            graphic.DrawLine(myPen, 78 + X_SHIFT, PosY + Y_SHIFT, 80 + X_SHIFT, PosY + Y_SHIFT)
            PosX = 78 - Pfont.Size * CStr(i * GVar.축동력표시).Length
            PosX = 40
            PosY = PosY - (Pfont.Height \ 2)
            ' Each label is the formatted value, right-aligned in five characters by StrConvert.
            graphic.DrawString(StrConvert(Format(i * GVar.축동력표시, AScrString), 5), Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
        Next

        ' Column dividers at x = 40, 80 and 120. With SystemPrintSTS they extend to cover the
        ' extra legend space.
        graphic.DrawLine(myPen, 40 + X_SHIFT, 0 + Y_SHIFT, 40 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height - 2, 0) * 2 - 8)
        graphic.DrawLine(myPen, 80 + X_SHIFT, 0 + Y_SHIFT, 80 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height - 2, 0) * 2 - 8)
        graphic.DrawLine(myPen, 120 + X_SHIFT, 0 + Y_SHIFT, 120 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height - 2, 0) * 2 - 8)

        '압력(mmAq) 기준선....
        graphic.DrawLine(myPen, 0 + X_SHIFT, GY + Y_SHIFT, pbGraph_Width + X_SHIFT, GY + Y_SHIFT)


        ' Header row of axis captions, at the same height as the first flow-label row.
        PosY = pbGraph_Height - 38 + IIf(SystemPrintSTS, Pfont.Height, 0) * 2
        PosX = 5
        graphic.DrawString("Effc.", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
        PosX = 38
        graphic.DrawString("Sh.Pow", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
        PosX = 80
        graphic.DrawString("Press.", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)

        PosX = pbGraph_Width - 40

        PosX = 5
        PosY = PosY + Pfont.Height
        graphic.DrawString("[%]", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
        PosX = 45
        ' Legend for the circled numerals that DrawCurve_OLD prints in place of curve names in
        ' print mode.
        If SystemPrintSTS Then graphic.DrawString("① 송풍기정압     ② 변경후정압     ③ 동력커브     ④ 송풍기효율", Pfont, myBrush, PosX + X_SHIFT,
                pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height, 0) * 2 - 5)
        graphic.DrawString("[Kw]", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
        PosX = 80
        myPen.Brush = IIf(PRTMode, Brushes.Black, Brushes.Red)
        '작업

        myPen.DashStyle = Drawing2D.DashStyle.Solid
        myPen.Width = 1
        Dim myPen2 As Pen = New Pen(Color.Black)


        myPen.DashStyle = Drawing2D.DashStyle.Solid
        myPen.Width = 2
        ' Frame around the whole canvas. Its bottom edge is 8 px above the canvas height, moved
        ' down by two font heights when SystemPrintSTS is set.
        graphic.DrawLine(myPen2, 0 + X_SHIFT, 0 + Y_SHIFT, pbGraph_Width + X_SHIFT, 0 + Y_SHIFT)
        graphic.DrawLine(myPen2, 0 + X_SHIFT, 0 + Y_SHIFT, 0 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height, 0) * 2 - 8)
        graphic.DrawLine(myPen2, 0 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height, 0) * 2 - 8, pbGraph_Width + X_SHIFT,
                     pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height, 0) * 2 - 8)
        graphic.DrawLine(myPen2, pbGraph_Width + X_SHIFT, 0 + Y_SHIFT, pbGraph_Width + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height, 0) * 2 - 8)
EXIT_HAN:
        If Err.Number <> 0 Then
            ' Any drawing error ends the routine early and is shown with its number and
            ' description.
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbNewLine &
                "[에러내용]:[" & Err.Description & "]", "그래프 Drawing Error")
        End If
    End Sub

    ''' <summary>
    ''' Draws the grid for the settings layout, whose tick steps and counts come from GVar.
    ''' Efficiency runs from 10 to 90, spread evenly over GY. Pressure ticks are 정압표시 × ScaleY
    ''' apart, shaft-power ticks 축동력표시 × 축동력배율 pixels apart, and there are 풍량_눈금갯수 - 1 flow ticks.
    ''' It does not fix a print canvas size or draw the mark image.
    ''' </summary>
    Sub DRAWCURVEGRID_SETTING(ByVal graphic As Graphics, PRTMode As Boolean, pbGraph_Height As Integer, pbGraph_Width As Integer, GVar As GraphControlVar, ScaleX As Double, ScaleY As Double, OrgX As Double, GX As Single, GY As Single, Optional TempString As String = "20 [℃]")
        On Error GoTo EXIT_HAN
        Dim Pfont As Font = New Font("바탕체", 9)
        Dim myPen As Pen = New Pen(Color.Blue)
        Dim myBrush As Brush = New SolidBrush(Color.White)

        Dim iColor As Integer
        Dim PosX As Integer
        Dim PosY As Integer
        Dim iYY As Integer
        Dim size2 As SizeF
        Dim AnswerSize As Integer
        Dim FontSize As Integer
        Dim AScrString As String
        Dim i As Integer
        Dim End_Length As Integer
        Dim DISP_STR As String
        Dim LineGang As Boolean
        Dim PrsStr As String
        Dim AMCA_COND_STR As String
        Dim BiyoolX As Double
        Dim n축동력표시배율 As Double
        Dim n축동력표시배율2 As Double
        Dim [CSTR] As String
        Dim C_STR As String
        Dim C_LEN As Integer
        Dim sMyBrush As Brush = New SolidBrush(Color.Cyan)
        myPen.Brush = Brushes.Black
        myBrush = Brushes.Black
        myPen.DashStyle = Drawing2D.DashStyle.Dot
        myPen.DashPattern = New Single() {2, 1, 2, 1}
        myPen.Width = 0.002
        Dim X_START As Single
        Dim X_END As Single
        Dim Y_START As Single
        Dim Y_END As Single
        Dim DOUBLE_COLOR As Integer
        Dim SCALE As Double
        graphic.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        PosX = 0
        PosY = 0
        '선을 체크하고 Text를 출력

        '간격 체크
        For i = 1 To 9
            ' Efficiency maps 0 to 100 onto GY down to 0. With GY = 500, the 10 % tick sits at y =
            ' 450 and the 90 % tick at y = 50.
            PosY = GY / 10 * (10 - i)
            graphic.DrawLine(myPen, 38 + X_SHIFT, PosY + Y_SHIFT, 40 + X_SHIFT, PosY + Y_SHIFT)
            PosX = 32 - Pfont.Size * CStr(10 * i).Length
            PosY = PosY - (Pfont.Height \ 2 + 1)
            graphic.DrawString(CStr(i * 10), Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
            ' With noise display on, a cyan value 소음표시 × i is printed one font height under each
            ' percentage, in the same column.
            If GVar.소음표시 > 0 Then
                graphic.DrawString(Format(GVar.소음표시 * i, "0"), Pfont, sMyBrush, PosX + X_SHIFT, PosY + Y_SHIFT + Pfont.Height)
            End If
        Next

        '정압눈금
        For i = 1 To GVar.정압_눈금갯수
            PosY = GY - i * GVar.정압표시 * ScaleY
            graphic.DrawLine(myPen, GX + X_SHIFT - 2, PosY + Y_SHIFT, pbGraph_Width + X_SHIFT, PosY + Y_SHIFT)
            AScrString = GVar.정압표시 * i
            PosX = 112 - 6 * AScrString.Length
            PosY = PosY - Pfont.Height \ 2
            graphic.DrawString(AScrString, Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
            ' With RPM_ON, the second-highest pressure tick also carries RPM_DISP(0) and the
            ' highest carries RPM_DISP(2). Both go in the shaft-power column with a tick from x 78
            ' to 82.
            If GVar.RPM_ON And i >= GVar.정압_눈금갯수 - 1 Then
                PosX = 42
                If i = GVar.정압_눈금갯수 - 1 Then
                    graphic.DrawString(GVar.RPM_DISP(0), Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
                    PosY = GY - i * GVar.정압표시 * ScaleY
                    graphic.DrawLine(myPen, 78 + X_SHIFT, PosY + Y_SHIFT, 82 + X_SHIFT, PosY + Y_SHIFT)
                Else
                    graphic.DrawString(GVar.RPM_DISP(2), Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
                    PosY = GY - i * GVar.정압표시 * ScaleY
                    graphic.DrawLine(myPen, 78 + X_SHIFT, PosY + Y_SHIFT, 82 + X_SHIFT, PosY + Y_SHIFT)
                End If
            End If
        Next

        '풍량 눈금
        Dim 풍량 As Double
        풍량 = GVar.풍량표시
        If OrgX > 0 Then
        End If
        ' The flow unit caption is CFM when noise display is on, otherwise CMM, drawn at the
        ' bottom right.
        If GVar.소음표시 > 0 Then
            [CSTR] = "CFM"
        Else
            [CSTR] = "CMM"
        End If
        Dim Size1 As SizeF
        Size1 = graphic.MeasureString([CSTR], Pfont)
        AnswerSize = Size1.Width
        '구간

        PosY = pbGraph_Height - 38 + IIf(SystemPrintSTS, Pfont.Height, 0) * 2
        PosX = pbGraph_Width - Size1.Width - 10
        graphic.DrawString([CSTR], Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
        ' Flow ticks stop one short of 풍량_눈금갯수 and have no fit check. With ScaleX from
        ' GRID_SETTING_SCALE and OrgX at 0, the omitted tick would fall on the right edge.
        For i = 1 To GVar.풍량_눈금갯수 - 1

            AScrString = GVar.풍량표시 * i

            size2 = graphic.MeasureString(Trim(AScrString), Pfont)
            PosX = GX + 풍량 * i * ScaleX - size2.Width / 2
            PosX = PosX - OrgX
            PosY = pbGraph_Height - 38 + IIf(SystemPrintSTS, Pfont.Height, 0) * 2
            graphic.DrawString(AScrString, Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)

            PosX = GX + 풍량 * i * ScaleX
            PosX = PosX - OrgX
            graphic.DrawLine(myPen, PosX + X_SHIFT, 0 + Y_SHIFT, PosX + X_SHIFT, GY + Y_SHIFT)
        Next i
        '   **************writing do not erase ********************************
        myPen.DashStyle = Drawing2D.DashStyle.Solid
        End_Length = 0
        ' Decimal count for the shaft-power labels, found as in the default grid but over all
        ' 축동력_눈금갯수 ticks.
        For i = 1 To GVar.축동력_눈금갯수
            PrsStr = i * GVar.축동력표시
            If InStr(PrsStr, ".") > 0 Then
                PrsStr = Mid(PrsStr, InStr(PrsStr, ".") + 1, PrsStr.Length)
                If PrsStr.Length > End_Length Then
                    End_Length = PrsStr.Length
                End If
            End If
        Next
        If End_Length > 0 Then
            C_STR = "0."
            For i = 0 To End_Length - 1
                C_STR = C_STR & "0"
            Next
        Else
            C_STR = "#0"
        End If
        '축동력 눈금 선
        For i = 1 To GVar.축동력_눈금갯수
            ' With 축동력배율 from GRID_SETTING_SCALE, the top tick lands 10 px below the top: GY -
            ' count × step × (GY - 10) / (step × count) = 10.
            PosY = GY - i * GVar.축동력표시 * GVar.축동력배율
            graphic.DrawLine(myPen, 78 + X_SHIFT, PosY + Y_SHIFT, 80 + X_SHIFT, PosY + Y_SHIFT)
            PosX = 78 - Pfont.Size * CStr(i * GVar.축동력표시).Length
            PosX = 40
            PosY = PosY - (Pfont.Height \ 2)
            graphic.DrawString(StrConvert(Format(i * GVar.축동력표시, C_STR), 5), Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
        Next

        myPen.Width = 1
        graphic.DrawLine(myPen, 40 + X_SHIFT, 0 + Y_SHIFT, 40 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height - 2, 0) * 2 - 8)
        graphic.DrawLine(myPen, 80 + X_SHIFT, 0 + Y_SHIFT, 80 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height - 2, 0) * 2 - 8)
        graphic.DrawLine(myPen, 120 + X_SHIFT, 0 + Y_SHIFT, 120 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height - 2, 0) * 2 - 8)

        '압력(mmAq) 기준선....
        graphic.DrawLine(myPen, 0 + X_SHIFT, GY + Y_SHIFT, pbGraph_Width + X_SHIFT, GY + Y_SHIFT)
        myPen.Color = Color.Black

        PosY = pbGraph_Height - 38 + IIf(SystemPrintSTS, Pfont.Height, 0) * 2
        PosX = 5
        graphic.DrawString("[%]", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
        PosX = 38
        graphic.DrawString("Sh.Pow", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
        PosX = 80
        graphic.DrawString("Press.", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)

        PosX = pbGraph_Width - 40

        PosX = 5
        PosY = PosY + Pfont.Height
        ' Unit row: noise display switches the captions to lwa, HP and in/Wg; otherwise they are
        ' kW and mmAq.
        If GVar.소음표시 > 0 Then
            graphic.DrawString("lwa", Pfont, sMyBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
            PosX = 38
            graphic.DrawString(" HP", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
            PosX = 80
            graphic.DrawString("in/Wg", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)

        Else
            PosX = 45
            graphic.DrawString("[Kw]", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
            PosX = 80
            graphic.DrawString("mmAq]", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
        End If
        myPen.Brush = IIf(PRTMode, Brushes.Black, Brushes.Red)
        '작업

        myPen.DashStyle = Drawing2D.DashStyle.Solid
        myPen.Width = 1
        Dim myPen2 As Pen = New Pen(Color.Black)


        myPen.DashStyle = Drawing2D.DashStyle.Solid
        myPen.Width = 2
        graphic.DrawLine(myPen2, 0 + X_SHIFT, 0 + Y_SHIFT, pbGraph_Width + X_SHIFT, 0 + Y_SHIFT)
        graphic.DrawLine(myPen2, 0 + X_SHIFT, 0 + Y_SHIFT, 0 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height, 0) * 2 - 8)
        graphic.DrawLine(myPen2, 0 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height, 0) * 2 - 8, pbGraph_Width + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height, 0) * 2 - 8)
        graphic.DrawLine(myPen2, pbGraph_Width + X_SHIFT, 0 + Y_SHIFT, pbGraph_Width + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height, 0) * 2 - 8)
EXIT_HAN:
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbNewLine &
                       "[에러내용]:[" & Err.Description & "]", "그래프 Drawing Error")
        End If

    End Sub

    ''' <summary>
    ''' Default-grid variant for the shaft-power display mode. It draws the same dotted pressure and
    ''' flow lines, but with eight shaft-power ticks. Pressure labels skip the unit ratio, flow
    ''' labels skip 풍량단위비율, the [CMM]/[CMH] captions are explicit, and there is no mark image.
    ''' </summary>
    Sub DrawCurveGrid_축동력표시배율(ByVal graphic As Graphics, PRTMode As Boolean, pbGraph_Height As Integer, pbGraph_Width As Integer, GVar As GraphControlVar, ScaleX As Double, ScaleY As Double, OrgX As Double, GX As Single, GY As Single, Optional TempString As String = "20 [℃]")
        On Error GoTo EXIT_HAN
        If PRTMode Then
            pbGraph_Height = 550
            pbGraph_Width = 700
        End If
        Dim Pfont As Font = New Font("바탕체", 9)
        Dim myPen As Pen = New Pen(Color.Blue)
        Dim myBrush As Brush = New SolidBrush(Color.White)

        Dim iColor As Integer
        Dim PosX As Integer
        Dim PosY As Integer
        Dim iYY As Integer
        Dim size2 As SizeF
        Dim AnswerSize As Integer
        Dim FontSize As Integer
        Dim AScrString As String
        Dim i As Integer
        Dim DISP_STR As String
        Dim LineGang As Boolean
        Dim PrsStr As String
        Dim AMCA_COND_STR As String
        Dim BiyoolX As Double
        Dim n축동력표시배율 As Double
        Dim n축동력표시배율2 As Double
        Dim [CSTR] As String
        Dim C_STR As String
        Dim C_LEN As Integer
        myPen.Brush = Brushes.Black
        myBrush = Brushes.Black
        myPen.DashStyle = Drawing2D.DashStyle.Dot
        myPen.DashPattern = New Single() {2, 1, 2, 1}
        myPen.Width = 0.002
        Dim X_START As Single
        Dim X_END As Single
        Dim Y_START As Single
        Dim Y_END As Single
        Dim DOUBLE_COLOR As Integer
        Dim SCALE As Double
        graphic.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        PosX = 0
        PosY = 0
        '선을 체크하고 Text를 출력

        '간격 체크

        For i = 1 To 16
            PosY = GY - i * 10 * ScaleY
            graphic.DrawLine(myPen, GX + X_SHIFT, PosY + Y_SHIFT, pbGraph_Width + X_SHIFT, PosY + Y_SHIFT)
        Next

        '간격 체크
        For i = 1 To 8
            PosY = GY - i * 20 * ScaleY
            graphic.DrawLine(myPen, 118 + X_SHIFT, PosY + Y_SHIFT, 120 + X_SHIFT, PosY + Y_SHIFT)
            If i < 8 Then
                AScrString = GVar.정압표시 * i
                PosX = 112 - 6 * AScrString.Length
                PosY = PosY - Pfont.Height \ 2
                graphic.DrawString(AScrString, Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
            End If
        Next i

        '풍량 눈금
        Dim 풍량 As Double
        풍량 = GVar.풍량표시
        If OrgX > 0 Then
        End If
        Dim Size1 As SizeF
        Size1 = graphic.MeasureString(Trim("CMM"), Pfont)
        AnswerSize = Size1.Width
        '구간


        For i = 1 To 30
            AScrString = 풍량 * i
            size2 = graphic.MeasureString(Trim(AScrString), Pfont)
            PosX = GX + 풍량 * i * ScaleX - size2.Width / 2
            PosX = PosX - OrgX
            PosY = pbGraph_Height - 38 + IIf(SystemPrintSTS, Pfont.Height, 0) * 2
            If PosX + size2.Width <= pbGraph_Width - 40 And PosX > GX Then graphic.DrawString(AScrString, Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
            AScrString = 풍량 * i * 60
            size2 = graphic.MeasureString(Trim(AScrString), Pfont)
            PosX = GX + 풍량 * i * ScaleX - size2.Width / 2
            PosX = PosX - OrgX
            PosY = pbGraph_Height - 38 + Pfont.Height + IIf(SystemPrintSTS, Pfont.Height, 0) * 2
            If PosX + size2.Width <= pbGraph_Width - 40 And PosX > GX Then graphic.DrawString(AScrString, Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
            PosX = GX + 풍량 * i * ScaleX
            PosX = PosX - OrgX
            If PosX > pbGraph_Width Then Exit For
            If PosX > GX Then graphic.DrawLine(myPen, PosX + X_SHIFT, 0 + Y_SHIFT, PosX + X_SHIFT, GY + Y_SHIFT)

        Next i
        '   **************writing do not erase ********************************
        myPen.DashStyle = Drawing2D.DashStyle.Solid
        For i = 1 To 10
            PosY = GY - i * 10 * ScaleY
            graphic.DrawLine(myPen, 38 + X_SHIFT, PosY + Y_SHIFT, 40 + X_SHIFT, PosY + Y_SHIFT)
            PosX = 32 - Pfont.Size * CStr(10 * i).Length
            PosY = PosY - (Pfont.Height \ 2 + 1)
            graphic.DrawString(CStr(i * 10), Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
        Next
        Dim DecimalPlace As Integer
        ' Decimal count over eight shaft-power values, matching the eight ticks drawn below.
        For i = 1 To 8                         ' 축동력 자리 수얻기..
            PrsStr = i * GVar.축동력표시
            If InStr(PrsStr, ".") > 0 Then
                PrsStr = Mid(PrsStr, InStr(PrsStr, ".") + 1, PrsStr.Length)
                If DecimalPlace < PrsStr.Length Then DecimalPlace = PrsStr.Length
            End If
        Next
        If DecimalPlace > 0 Then
            AScrString = "0."
            For i = 0 To DecimalPlace - 1
                AScrString = AScrString + "0"
            Next
        Else
            AScrString = "#0"
        End If

        '축동력 눈금 선
        For i = 1 To 8
            PosY = pbGraph_Height - 40 - (i - IIf(SystemPrintSTS, 1, 0)) * 10 * ScaleY
            graphic.DrawLine(myPen, 78 + X_SHIFT, PosY + Y_SHIFT, 80 + X_SHIFT, PosY + Y_SHIFT)
            PosX = 78 - Pfont.Size * CStr(i * GVar.축동력표시).Length
            PosX = 40
            PosY = PosY - (Pfont.Height \ 2)
            graphic.DrawString(StrConvert(Format(i * GVar.축동력표시, AScrString), 5), Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
        Next

        graphic.DrawLine(myPen, 40 + X_SHIFT, 0 + Y_SHIFT, 40 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height - 2, 0) * 2 - 8)
        graphic.DrawLine(myPen, 80 + X_SHIFT, 0 + Y_SHIFT, 80 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height - 2, 0) * 2 - 8)
        graphic.DrawLine(myPen, 120 + X_SHIFT, 0 + Y_SHIFT, 120 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height - 2, 0) * 2 - 8)
        '압력(mmAq) 기준선....
        graphic.DrawLine(myPen, 0 + X_SHIFT, GY + Y_SHIFT, pbGraph_Width + X_SHIFT, GY + Y_SHIFT)


        PosY = pbGraph_Height - 38 + IIf(SystemPrintSTS, Pfont.Height, 0) * 2
        PosX = 5
        graphic.DrawString("Effc.", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
        PosX = 38
        graphic.DrawString("Sh.Pow", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
        PosX = 80
        graphic.DrawString("Press.", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)

        ' Flow unit captions sit 40 px from the right edge: CMM beside the first label row and CMH
        ' beside the row of values × 60.
        PosX = pbGraph_Width - 40
        graphic.DrawString("[CMM]", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)

        PosX = 5
        PosY = PosY + Pfont.Height
        graphic.DrawString("[%]", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
        PosX = 45
        If SystemPrintSTS Then graphic.DrawString("① 송풍기정압     ② 변경후정압     ③ 동력커브     ④ 송풍기효율", Pfont, myBrush, PosX + X_SHIFT,
                            pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height, 0) * 2 - 5)
        graphic.DrawString("[Kw]", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
        PosX = 80
        graphic.DrawString("[mmAq]", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)

        PosX = pbGraph_Width - 40
        graphic.DrawString("[CMH]", Pfont, myBrush, PosX + X_SHIFT, PosY + Y_SHIFT)
        myPen.Brush = IIf(PRTMode, Brushes.Black, Brushes.Red)
        '작업

        myPen.DashStyle = Drawing2D.DashStyle.Solid
        myPen.Width = 1
        Dim myPen2 As Pen = New Pen(Color.Black)


        myPen.DashStyle = Drawing2D.DashStyle.Solid
        myPen.Width = 2
        graphic.DrawLine(myPen2, 0 + X_SHIFT, 0 + Y_SHIFT, pbGraph_Width + X_SHIFT, 0 + Y_SHIFT)
        graphic.DrawLine(myPen2, 0 + X_SHIFT, 0 + Y_SHIFT, 0 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height, 0) * 2 - 8)
        graphic.DrawLine(myPen2, 0 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height, 0) * 2 - 8, pbGraph_Width + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height, 0) * 2 - 8)
        graphic.DrawLine(myPen2, pbGraph_Width + X_SHIFT, 0 + Y_SHIFT, pbGraph_Width + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Pfont.Height, 0) * 2 - 8)

EXIT_HAN:
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbNewLine &
                "[에러내용]:[" & Err.Description & "]", "그래프 Drawing Error")
        End If
    End Sub

    ''' <summary>
    ''' Asks the polygon for its point at X and returns that point's Y, read back through a
    ''' DrawPoint's Location. Returns -1 when the polygon gives no point there.
    ''' </summary>
    Function GetPointOnCurve(_TempInterpolate As Polygon, X As Double) As Double
        Dim Pointxy As DrawPoint = New DrawPoint
        Dim self As PointF?
        GetPointOnCurve = 0
        self = _TempInterpolate.GetPointOnCurve(X)
        If self.HasValue Then
            Pointxy.Location(self.Value)
            GetPointOnCurve = Pointxy.Location().Y
        Else
            GetPointOnCurve = -1
        End If
    End Function

    ''' <summary>
    ''' One row of an axis table: the largest value the row covers, how many gridlines it uses, and
    ''' the step between them. GRID_LINE_FIND builds rows with MAX_VALUE = LINE_VALUE × 10.
    ''' </summary>
    Public Structure GRID_LINE_RECORD
        Dim MAX_VALUE As Double
        Dim LINE_CNT As Double
        Dim LINE_VALUE As Double
    End Structure

    Public DGraphData As 베지어스플라인정보
    Public CATALOG_EFF As String
    Public CATALOG_RPM As String
    Public CMM_STR As String
    Public mmAq_STR As String
    ''' <summary>
    ''' Speed-scaled curve points written by SearchSPLINE and SearchSPLINE_AXIAL, one per catalogue
    ''' point, then completed by CalcSpline.
    ''' </summary>
    Public VSplineData() As 베지어스플라인정보
    ''' <summary>
    ''' Axis tables, loaded together by GRAPH_MAX_VALUE the first time GRID_LINE_정압 is found unset.
    ''' Each is searched for the first row whose MAX_VALUE covers a value.
    ''' </summary>
    Public GRID_LINE_정압() As GRID_LINE_RECORD
    Public GRID_LINE_축동력() As GRID_LINE_RECORD
    Public GRID_LINE_풍량() As GRID_LINE_RECORD
    Public GRID_LINE_풍량_그래프() As GRID_LINE_RECORD
    ''' <summary>
    ''' Fills 전압 and both efficiencies for every point. 전압 is 정압 plus CalcDynamicPress at that
    ''' point's 풍량 with X and Y. Each efficiency is 풍량 × pressure / 6120 / 축동력 × 100, so 풍량 100, 정압
    ''' 50 and 축동력 1 give a static efficiency of about 81.7. A zero 축동력 yields Infinity.
    ''' </summary>
    Sub CalcSpline(ByRef VSpline() As 베지어스플라인정보, X As Double, Y As Double)
        Dim nCnt As Integer
        nCnt = VSpline.Length

        Dim i As Integer, KASA As Double
        For i = 0 To nCnt - 1
            KASA = CalcDynamicPress(VSpline(i).풍량, X, Y)
            VSpline(i).전압 = VSpline(i).정압 + KASA
            VSpline(i).전압효율 = VSpline(i).풍량 * VSpline(i).전압 / 6120 / VSpline(i).축동력 * 100
            VSpline(i).정압효율 = VSpline(i).풍량 * VSpline(i).정압 / 6120 / VSpline(i).축동력 * 100
        Next
    End Sub

    ''' <summary>
    ''' Spline value at v through the 1-based buffers the search routines build. x(0) is the padding
    ''' slot (0 in those buffers), so a v from 0 up to the first real point also finds an interval
    ''' and is extrapolated from interval 1. Outside [x(0), x(last)] it returns -1.
    ''' </summary>
    Function getCurvePt(v As Double, x() As Double, y() As Double) As Double
        Dim GPT As Integer = x.GetLength(0) - 1 '점 갯수(길이 - 1)
        ReDim X_PT(GPT)
        ReDim Y_PT(GPT)
        ReDim U_PT(GPT)
        ReDim P_PT(GPT)
        X_PT = x
        Y_PT = y
        Dim i As Integer = -1
        G_PT = GPT
        For K = 1 To GPT
            If v >= X_PT(K - 1) And v <= X_PT(K) And i = -1 Then
                i = K - 1
                Exit For
            End If
        Next
        '적당한 구간자체를 못찾으면 구간내에 들어 있다는 증거가 없다.
        If i = -1 Then
            Return -1
        End If
        Call SetPandU()
        getCurvePt = getCurvePoint(i, v, False)
    End Function

    ''' <summary>
    ''' Multiplier applied to pressure labels in the default grid. Values below 1 switch the labels
    ''' to up to two decimals.
    ''' </summary>
    Public 정압단위비율 As Double
    Public 축동력배율MAX As Integer
    Public 축동력MAX_CATALOG As Double
    ''' <summary>
    ''' Rounds each requested axis maximum up to the MAX_VALUE of the first table row that covers
    ''' it. If that row ends at 100, a flow of 85 becomes 100; a value above every row is left
    ''' unchanged. The tables are read on the first call, judged by GRID_LINE_정압 alone.
    ''' </summary>
    Sub GRAPH_MAX_VALUE(ByRef MAX_풍량 As Double, ByRef MAX_정압 As Double, ByRef MAX_축동력 As Double)
        If GRID_LINE_정압 Is Nothing Then
            Call GRID_LINE_정압_READ()
            Call GRID_LINE_축동력_READ()
            Call GRID_LINE_풍량_READ()
            Call GRID_LINE_풍량_풍량_그래프_READ()
        End If

        For NNN As Integer = 0 To GRID_LINE_풍량.GetUpperBound(0)
            If MAX_풍량 <= GRID_LINE_풍량(NNN).MAX_VALUE Then
                MAX_풍량 = GRID_LINE_풍량(NNN).MAX_VALUE
                Exit For
            End If
        Next
        For NNN As Integer = 0 To GRID_LINE_정압.GetUpperBound(0)
            If MAX_정압 <= GRID_LINE_정압(NNN).MAX_VALUE Then
                MAX_정압 = GRID_LINE_정압(NNN).MAX_VALUE
                Exit For
            End If
        Next
        For NNN As Integer = 0 To GRID_LINE_축동력.GetUpperBound(0)
            If MAX_축동력 <= GRID_LINE_축동력(NNN).MAX_VALUE Then
                MAX_축동력 = GRID_LINE_축동력(NNN).MAX_VALUE
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' The grid line of an axis whose largest value is MAX_VALUE: the first table row covering it,
    ''' as 눈금자동계산 takes it; with none, ten lines of the first round step (1, 1.5, 2, 2.5, 3, 4,
    ''' 5, 6 or 8 × 10^n) reaching 1.1 × MAX_VALUE, so the curve ends below the top (85 gives 10,
    ''' 500 gives 60).
    ''' </summary>
    Function GRID_LINE_FIND(ByVal TABLE() As GRID_LINE_RECORD, ByVal MAX_VALUE As Double) As GRID_LINE_RECORD
        If TABLE IsNot Nothing Then
            For I As Integer = 0 To TABLE.GetUpperBound(0)
                If MAX_VALUE <= TABLE(I).MAX_VALUE Then Return TABLE(I)
            Next
        End If
        ' A zero or negative maximum falls back to a step of 1, which yields 10 lines of 1 up to
        ' 10.
        Dim STEP_ As Double = IIf(MAX_VALUE > 0, MAX_VALUE * 1.1 / 10, 1)
        Dim UNIT As Double = 10 ^ Math.Floor(Math.Log10(STEP_))
        ' Example: MAX_VALUE 3 gives STEP_ 0.33 and UNIT 0.1. The first multiple that reaches it
        ' is 4 × 0.1 = 0.4, so the axis tops out at 4.
        For Each M As Double In {1, 1.5, 2, 2.5, 3, 4, 5, 6, 8, 10}
            If M * UNIT >= STEP_ Then
                GRID_LINE_FIND.LINE_VALUE = M * UNIT
                Exit For
            End If
        Next
        GRID_LINE_FIND.LINE_CNT = 10
        GRID_LINE_FIND.MAX_VALUE = GRID_LINE_FIND.LINE_VALUE * 10
    End Function

    ''' <summary>
    ''' Fits the settings grid of GVar (steps and line counts set) into the plot right of GX and
    ''' above GY, 10 px short of the top: sets 정압배율 and 축동력배율 in pixels per unit and returns
    ''' ScaleX, pixels per unit of flow.
    ''' </summary>
    Function GRID_SETTING_SCALE(ByRef GVar As GraphControlVar, ByVal Width As Integer, ByVal GX As Single, ByVal GY As Single) As Double
        ' Marks GVar so that DrawCurveGrid picks the settings layout.
        GVar.SETTING = True
        ' Example: GY 500, step 20 and 8 ticks give (500 - 10) / 160 = 3.0625 px per unit of
        ' pressure.
        GVar.정압배율 = (GY - 10) / (GVar.정압표시 * GVar.정압_눈금갯수)
        GVar.축동력배율 = (GY - 10) / (GVar.축동력표시 * GVar.축동력_눈금갯수)
        ' Example: width 700, GX 120, step 50 and 12 ticks give 580 / 600 ≈ 0.967 px per unit of
        ' flow.
        Return (Width - GX) / (GVar.풍량표시 * GVar.풍량_눈금갯수)
    End Function

    ''' <summary>
    ''' The first COUNT records as offsets in pixels from the graph origin, as DrawCurve takes them:
    ''' flow × ScaleX across and VALUE(record) × SCALE up.
    ''' </summary>
    Function CURVE_POINTS(ByVal DATA() As 베지어스플라인정보, ByVal COUNT As Integer, ByVal ScaleX As Double, ByVal SCALE As Double,
                          ByVal VALUE As Func(Of 베지어스플라인정보, Double)) As PointF()
        ' A COUNT of 0 gives an empty array; COUNT must not exceed DATA's length.
        Dim PTS(COUNT - 1) As PointF
        For I As Integer = 0 To COUNT - 1
            ' Y is an upward offset; DrawCurve_OLD later converts it to a screen position with GY
            ' - Y.
            PTS(I) = New PointF(DATA(I).풍량 * ScaleX, VALUE(DATA(I)) * SCALE)
        Next
        Return PTS
    End Function

    ''' <summary>
    ''' Replaces the support points by new ones on Target at PIXELS, drawn as a click adds them
    ''' (black pen, radius 5), each holding its value in data units as LogicalPT.
    ''' </summary>
    Sub SUPPORT_POINTS_SET(ByVal Points As List(Of DrawPoint), ByVal Target As Control, ByVal PIXELS() As PointF, ByVal LOGICAL() As PointF)
        Disposer.DisposeAll(Points)
        Points.Clear()
        ' PIXELS and LOGICAL are paired by index, so LOGICAL needs at least as many entries as
        ' PIXELS.
        For I As Integer = 0 To PIXELS.GetUpperBound(0)
            Dim DP As New DrawPoint
            DP.Control(Target).CreatePen(Color.Black, 2)
            DP.Radius(5).Location(PIXELS(I)).Visible = True
            DP.LogicalPT = LOGICAL(I)
            Points.Add(DP)
        Next
    End Sub
    ''' <summary>
    ''' Scales catalogue points to NEWRPM by the fan laws when both speeds are given: flow × r,
    ''' pressure × r², power × r³, with r = NEWRPM / SEARCHRPM. It stores them in VSplineData,
    ''' interpolates pressure and power at TempData.풍량지정 into TempData, and, when X is above 0,
    ''' completes VSplineData through CalcSpline. Errors end the routine silently.
    ''' </summary>
    Sub SearchSPLINE_AXIAL(SplineData() As SplineInfo, Optional X As Double = -1, Optional Y As Double = -1,
                Optional NEWRPM As Double = -1, Optional SEARCHRPM As Double = -1)

        On Error GoTo EXIT_HAN
        Dim Sysphone As Integer
        Dim CMM_BUF() As Double
        Dim Press_BUF() As Double
        Dim BKW_BUF() As Double
        Dim Noise_BUF() As Double
        ReDim CMM_BUF(SplineData.GetUpperBound(0) + 1)
        ReDim Press_BUF(SplineData.GetUpperBound(0) + 1)
        ReDim BKW_BUF(SplineData.GetUpperBound(0) + 1)
        ReDim Noise_BUF(SplineData.GetUpperBound(0) + 1)

        ReDim VSplineData(SplineData.GetUpperBound(0))
        Dim 비율(2) As Double
        Dim Getval As Double
        Dim LINE_X1 As Double
        Dim LINE_X2 As Double
        Dim VALUE As Double

        ' Example: 1200 over 1000 rpm gives ratios 1.2, 1.44 and 1.728.
        If NEWRPM > 0 And SEARCHRPM > 0 Then
            비율(0) = NEWRPM / SEARCHRPM
            비율(1) = (NEWRPM / SEARCHRPM) ^ 2
            비율(2) = (NEWRPM / SEARCHRPM) ^ 3
        Else
            비율(0) = 1
            비율(1) = 1
            비율(2) = 1
        End If

        ' Buffers are filled from index 1, leaving slot 0 at 0 as the padding getCurvePt expects.
        For i As Integer = 0 To SplineData.GetUpperBound(0)
            CMM_BUF(i + 1) = SplineData(i).풍량 * 비율(0)
            Press_BUF(i + 1) = SplineData(i).정압 * 비율(1)
            BKW_BUF(i + 1) = SplineData(i).축동력 * 비율(2)
            VSplineData(i).풍량 = CMM_BUF(i + 1)
            VSplineData(i).정압 = Press_BUF(i + 1)
            VSplineData(i).축동력 = BKW_BUF(i + 1)
        Next


        Dim lsTIC As Double = -1
        Dim ESPGetval As Double = -1

        ' A 풍량지정 outside the scaled range gets -1 from getCurvePt for both 정압 and 축동력.
        lsTIC = getCurvePt(TempData.풍량지정, CMM_BUF, Press_BUF)
        TempData.풍량 = TempData.풍량지정
        TempData.정압 = lsTIC
        TempData.축동력 = getCurvePt(TempData.풍량지정, CMM_BUF, BKW_BUF)
        If X > 0 Then
            Call CalcSpline(VSplineData, X, Y)
        End If

EXIT_HAN:
        If Err.Number <> 0 Then
        End If
    End Sub
    'NONE_AMCA; AMCA 선정후 하단 사이즈 선정

    Function SearchSPLINE(NEWRPM As Double, SEARCHRPM As Integer, X As Double, Y As Double,
                 Optional 날개경 As Double = 0, Optional SEARCHING As Boolean = True, Optional NONE_AMCA As Boolean = False) As Boolean
        ' Builds the fan curve at NEWRPM and checks it against the target in TempData. Without an
        ' AMCA model, or with NONE_AMCA, the record's points are scaled by the fan laws; otherwise
        ' each point comes from AMCA_성능_CACULATION at that speed and impeller diameter. Returns
        ' True when the target flow lies on the curve and either SEARCHING is off or the
        ' interpolated pressure is within 0.5 of 정압지정; otherwise False. Errors are reported in a
        ' message box.
        On Error GoTo EXIT_HAN
        Dim Sysphone As Integer
        Dim CMM_BUF() As Double
        Dim Press_BUF() As Double
        Dim BKW_BUF() As Double
        Dim Noise_BUF() As Double
        Dim Value_BUF As Double

        Dim NSPLINE_CO As Integer = _FAN__Record_Define.SplineData.GetUpperBound(0) + 1
        ' With no catalogue points there is nothing to scale, so the search fails at once.
        If NSPLINE_CO <= 0 Then Return False
        ReDim CMM_BUF(NSPLINE_CO)
        ReDim Press_BUF(NSPLINE_CO)
        ReDim Noise_BUF(NSPLINE_CO)
        ReDim BKW_BUF(NSPLINE_CO)

        Dim Url_BUF(1) As Double
        Dim STUDY_PSize_TEMP As Double
        Dim STUDY_PGY_TEMP As String
        Dim STUDY_PGX_TEMP As String
        Dim STUDY_Model_Std_TEMP As String
        Dim Searching_Join_Name_Temp As String
        Dim Search_STR As String = ""

        Dim table1 As DataTable
        Dim Search_Limit_TEMP As String
        Dim Default_View_until As Boolean
        Dim Running_Sts As Boolean
        Dim SPLINE_COUNT As Integer
        Dim STEP_CNT As Integer
        Dim FACINOR As Double
        Dim Getval As Double
        Dim LINE_X1 As Double
        Dim LINE_X2 As Double
        Dim VALUE As Double

        Dim 비율(2) As Double

        ReDim VSplineData(NSPLINE_CO - 1)
        비율(0) = 1
        비율(1) = 1
        비율(2) = 1
        SearchSPLINE = False
        Dim TEMP_동압 As Double
        If Mod_Curve_CALCULATION.AMCA_성능_M.AMCA_NO = "" Or NONE_AMCA Then
            For KJ As Integer = 0 To NSPLINE_CO - 1
                ' Fan laws with r = NEWRPM / SEARCHRPM: flow × r, pressure × r², power × r³. The
                ' buffers start at index 1 for getCurvePt.
                CMM_BUF(KJ + 1) = _FAN__Record_Define.SplineData(KJ).풍량 * (NEWRPM / SEARCHRPM)
                Press_BUF(KJ + 1) = _FAN__Record_Define.SplineData(KJ).정압 * (NEWRPM / SEARCHRPM) ^ 2
                TEMP_동압 = _FAN__DataBase_Read.CalcDynamicPress(CMM_BUF(KJ + 1), X, Y)
                BKW_BUF(KJ + 1) = _FAN__Record_Define.SplineData(KJ).축동력 * (NEWRPM / SEARCHRPM) ^ 3
                VSplineData(KJ).풍량 = CMM_BUF(KJ + 1)
                VSplineData(KJ).정압 = Press_BUF(KJ + 1)
                VSplineData(KJ).전압 = Press_BUF(KJ + 1) + TEMP_동압
                VSplineData(KJ).축동력 = BKW_BUF(KJ + 1)
                VSplineData(KJ).전압효율 = VSplineData(KJ).풍량 * VSplineData(KJ).전압 / 6120 / VSplineData(KJ).축동력 * 100
                VSplineData(KJ).정압효율 = VSplineData(KJ).풍량 * VSplineData(KJ).정압 / 6120 / VSplineData(KJ).축동력 * 100

                ' Sound level rises by 50 × log10(r), so doubling the speed adds about 15.1 dB.
                Noise_BUF(KJ + 1) = _FAN__Record_Define.SplineData(KJ).소음 + 50 * (Math.Log(NEWRPM / SEARCHRPM)) / Math.Log(10)
                VSplineData(KJ).소음 = Noise_BUF(KJ + 1)
                ' When the design asks for total pressure, the pressure buffer used for matching
                ' switches to 전압; VSplineData still keeps both pressures.
                If SEARCHING And _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_TOT_PRESS = 1 Then
                    Press_BUF(KJ + 1) = VSplineData(KJ).전압
                End If
            Next
        Else
            ' AMCA path: flow and pressure are rounded to 0.1 and power to 0.001 before entering
            ' the buffers.
            For KJ As Integer = 0 To AMCA_SEARCH.GetUpperBound(0) - 1
                Dim E As New AMCA_성능_CACULATION(AMCA_성능_M, AMCA_소음_M, NEWRPM,
                                                 날개경,
                                                 KJ)
                CMM_BUF(KJ + 1) = Math.Round(E.CMM, 1)
                BKW_BUF(KJ + 1) = Math.Round(E.BKw, 3)
                Press_BUF(KJ + 1) = Math.Round(E.mmAq, 1)

                VSplineData(KJ).풍량 = CMM_BUF(KJ + 1)
                VSplineData(KJ).정압 = Press_BUF(KJ + 1)
                VSplineData(KJ).전압 = Math.Round(E.mmAq_t, 1)
                VSplineData(KJ).축동력 = BKW_BUF(KJ + 1)
                VSplineData(KJ).전압효율 = E.전압효율
                VSplineData(KJ).정압효율 = E.정압효율

                If SEARCHING And _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_TOT_PRESS = 1 Then
                    Press_BUF(KJ + 1) = VSplineData(KJ).전압
                End If

            Next
        End If
        Dim lsTIC As Double = -1
        Dim ESPGetval As Double = -1
        Dim DF_CMM As Double = TempData.풍량지정
        ' The flow range comes from buffer slots 1 and NSPLINE_CO, the first and last scaled
        ' points. The target is classed as left of, right of, or inside that range.
        TempData.풍량구간(0) = CMM_BUF(1)
        TempData.풍량구간(1) = CMM_BUF(NSPLINE_CO)
        ' Example: a curve spanning 20 to 120 with a target of 150 is classed 풍량_우측. It then fails
        ' the range test below and the function returns False.
        If TempData.풍량지정 < TempData.풍량구간(0) Then
            TempData._SEARCH_CMM = _SEARCH_GUBUN.풍량_좌측
        ElseIf TempData.풍량구간(1) < TempData.풍량지정 Then
            TempData._SEARCH_CMM = _SEARCH_GUBUN.풍량_우측
        Else
            TempData._SEARCH_CMM = _SEARCH_GUBUN.풍량_포함
        End If
        ' Only a target flow inside the range is interpolated. Outside it the function returns
        ' False with TempData's 풍량, 정압 and 축동력 unchanged.
        If CMM_BUF(1) <= TempData.풍량지정 And CMM_BUF(NSPLINE_CO) >= TempData.풍량지정 Then
            ESPGetval = getCurvePt(TempData.풍량지정, CMM_BUF, Press_BUF)
            TempData.풍량 = TempData.풍량지정
            TempData.정압 = ESPGetval
            TempData.축동력 = getCurvePt(TempData.풍량지정, CMM_BUF, BKW_BUF)
            If Mod_Curve_CALCULATION.AMCA_성능_M.AMCA_NO = "" Or NONE_AMCA Then
                ' Sound is interpolated only on the fan-law path; AMCA curves report 0.
                TempData.소음 = getCurvePt(TempData.풍량지정, CMM_BUF, Noise_BUF)
            Else
                TempData.소음 = 0
            End If
            ' CalcSpline recomputes 전압 and both efficiencies of every VSplineData point from 정압
            ' and CalcDynamicPress, replacing the values set above.
            Call CalcSpline(VSplineData, X, Y)
            ' A curve pressure below the target marks the target as lying above the curve (상부);
            ' otherwise it is below (하부).
            If ESPGetval < TempData.정압지정 Then
                TempData._SEARCH_MMAQ = _SEARCH_GUBUN.MMAQ_상부
            Else
                TempData._SEARCH_MMAQ = _SEARCH_GUBUN.MMAQ_하부
            End If

            ' With SEARCHING off, an in-range flow alone returns True, before any pressure
            ' comparison or LIMIT_풍량 update.
            If SEARCHING = False Then Return True

            ' A difference within 0.5 counts as a match. Across calls, the smallest difference and
            ' its speed are kept in LAST_DIF and LAST_RPM, so LAST_DIF must start large for the
            ' first match to register.
            If Math.Abs(ESPGetval - TempData.정압지정) <= 0.5 Then
                SearchSPLINE = True
                If TempData.LAST_DIF > Math.Abs(ESPGetval - TempData.정압지정) Then
                    TempData.LAST_DIF = Math.Abs(ESPGetval - TempData.정압지정)
                    TempData.LAST_RPM = NEWRPM
                End If

            End If
            If SearchSPLINE Then
                ' On a match without an AMCA model, each LIMIT_풍량 row's flow is scaled by r and
                ' the pressure on the new curve at that flow is stored in column 1.
                If Mod_Curve_CALCULATION.AMCA_성능_M.AMCA_NO = "" And TempData.LIMIT_풍량 IsNot Nothing Then
                    For kjj As Integer = 0 To 1
                        lsTIC = TempData.LIMIT_풍량(kjj, 0) * (NEWRPM / SEARCHRPM)
                        TempData.LIMIT_풍량(kjj, 1) = getCurvePt(lsTIC, CMM_BUF, Press_BUF)
                    Next
                End If
                Exit Function
            End If
        Else
            SearchSPLINE = False
        End If
EXIT_HAN:
        If Err.Number <> 0 Then
            If Err.Number <> 0 Then
                MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbNewLine &
                    "[에러내용]:[" & Err.Description & "]", "SearchSPLINE")
            End If
        End If
    End Function


    ''' <summary>
    ''' Scales SplineData to NEWRPM by the fan laws. When CMM lies within the scaled flow range, it
    ''' fills Ret_SplineData with the interpolated 정압 and 축동력 at CMM, plus 전압 and both efficiencies,
    ''' and returns True. Outside the range it returns False, and Ret_SplineData holds the last
    ''' scaled catalogue point because the loop overwrites it on every pass.
    ''' </summary>
    Function GetSearchSPLINE(NEWRPM As Double, SEARCHRPM As Integer, SplineData() As SplineInfo, X As Double, Y As Double,
                             CMM As Double, ByRef Ret_SplineData As 베지어스플라인정보) As Boolean
        On Error GoTo EXIT_HAN
        ' A missing point array returns False without touching Ret_SplineData.
        If SplineData Is Nothing Then Return False
        Dim Sysphone As Integer
        Dim CMM_BUF() As Double
        Dim Press_BUF() As Double
        Dim BKW_BUF() As Double
        Dim Noise_BUF() As Double

        Dim NSPLINE_CO As Integer = SplineData.GetUpperBound(0) + 1

        ReDim CMM_BUF(NSPLINE_CO)
        ReDim Press_BUF(NSPLINE_CO)
        ReDim Noise_BUF(NSPLINE_CO)
        ReDim BKW_BUF(NSPLINE_CO)

        Dim Url_BUF(1) As Double
        Dim sTEMP As Double
        Dim STUDY_PGY_TEMP As String
        Dim STUDY_PGX_TEMP As String
        Dim STUDY_Model_Std_TEMP As String
        Dim Searching_Join_Name_Temp As String
        Dim Search_STR As String = ""

        Dim table1 As DataTable
        Dim Search_Limit_TEMP As String
        Dim Default_View_until As Boolean
        Dim Running_Sts As Boolean
        Dim SPLINE_COUNT As Integer
        Dim STEP_CNT As Integer
        Dim FACINOR As Double
        Dim Getval As Double
        Dim LINE_X1 As Double
        Dim LINE_X2 As Double
        Dim VALUE As Double

        Dim ESPGetval As Double

        Dim 비율(2) As Double
        비율(0) = 1
        비율(1) = 1
        비율(2) = 1
        GetSearchSPLINE = False

        For KJ As Integer = 0 To NSPLINE_CO - 1
            CMM_BUF(KJ + 1) = SplineData(KJ).풍량 * (NEWRPM / SEARCHRPM)
            Press_BUF(KJ + 1) = SplineData(KJ).정압 * (NEWRPM / SEARCHRPM) ^ 2

            sTEMP = _FAN__DataBase_Read.CalcDynamicPress(CMM_BUF(KJ + 1), X, Y)

            BKW_BUF(KJ + 1) = SplineData(KJ).축동력 * (NEWRPM / SEARCHRPM) ^ 3

            Ret_SplineData.풍량 = CMM_BUF(KJ + 1)
            Ret_SplineData.정압 = Press_BUF(KJ + 1)
            Ret_SplineData.전압 = Press_BUF(KJ + 1) + sTEMP
            Ret_SplineData.축동력 = BKW_BUF(KJ + 1)
            Ret_SplineData.전압효율 = Ret_SplineData.풍량 * Ret_SplineData.전압 / 6120 / Ret_SplineData.축동력 * 100
            Ret_SplineData.정압효율 = Ret_SplineData.풍량 * Ret_SplineData.정압 / 6120 / Ret_SplineData.축동력 * 100

            Noise_BUF(KJ + 1) = Ret_SplineData.전압
        Next

        If CMM_BUF(1) <= CMM And CMM_BUF(NSPLINE_CO) >= CMM Then
            Ret_SplineData.풍량 = CMM
            Ret_SplineData.정압 = getCurvePt(CMM, CMM_BUF, Press_BUF)
            Ret_SplineData.축동력 = getCurvePt(CMM, CMM_BUF, BKW_BUF)
            ' Total pressure at CMM is recomputed from the interpolated 정압 rather than
            ' interpolated itself.
            sTEMP = _FAN__DataBase_Read.CalcDynamicPress(CMM, X, Y)
            Ret_SplineData.전압 = Ret_SplineData.정압 + sTEMP
            Ret_SplineData.전압효율 = Ret_SplineData.풍량 * Ret_SplineData.전압 / 6120 / Ret_SplineData.축동력 * 100
            Ret_SplineData.정압효율 = Ret_SplineData.풍량 * Ret_SplineData.정압 / 6120 / Ret_SplineData.축동력 * 100
            GetSearchSPLINE = True
        Else
            GetSearchSPLINE = False
        End If
EXIT_HAN:
        If Err.Number <> 0 Then
            If Err.Number <> 0 Then
                MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbNewLine &
                    "[에러내용]:[" & Err.Description & "]", "SearchSPLINE")
            End If
        End If
    End Function

    ''' <summary>
    ''' Draws one performance curve from pixel offsets. It optionally keeps only points START_PT to
    ''' END_PT, drops the leading point when the first two both sit at X = 0, and resamples series
    ''' of fewer than 200 points along the cubic spline. It then hands off to DrawCurve_OLD for
    ''' placement, clipping and labelling. Errors are shown and cleared.
    ''' </summary>
    Sub DrawCurve(ByVal pts() As PointF, aPen As Pen, graphic As Graphics,
                  PRTMode As Boolean, GX As Integer, GY As Integer,
                  OrgX As Integer, CurveType As Integer, Optional LineType As Integer = 0, Optional START_PT As Integer = -1, Optional END_PT As Integer = -1)

        On Error GoTo EXITAN
        Dim Fank As Double
        Dim RPoint As System.Drawing.PointF()
        Dim IMSI_pts() As Double
        Dim IMSI_Ypts() As Double
        Dim KKK_JH As Integer
        KKK_JH = 550

        ReDim IMSI_pts(pts.Length)
        ReDim IMSI_Ypts(pts.Length)
        Dim TEMP_PTS() As PointF
        ' The slice is used only when END_PT is above 0, and it is re-based so START_PT becomes
        ' index 0.
        If END_PT > 0 Then
            ReDim TEMP_PTS(END_PT - START_PT)
            For KK = 0 To pts.GetUpperBound(0)
                If KK >= START_PT And KK <= END_PT Then
                    TEMP_PTS(KK - START_PT).X = pts(KK).X
                    TEMP_PTS(KK - START_PT).Y = pts(KK).Y
                End If
            Next
            pts = TEMP_PTS
            ReDim IMSI_pts(pts.Length)
            ReDim IMSI_Ypts(pts.Length)
        End If

        Dim Stemp As Double
        ' Two points both at X = 0 would form a zero-width first interval, so the first one is
        ' removed before interpolation.
        If pts(0).X = 0 And pts(1).X = 0 Then
            ReDim TEMP_PTS(pts.Length - 2)
            For KK As Double = 1 To pts.Length - 1
                TEMP_PTS(KK - 1).X = pts(KK).X
                TEMP_PTS(KK - 1).Y = pts(KK).Y
            Next
            ReDim pts(pts.Length - 2)
            For KK As Double = 0 To pts.Length - 1
                pts(KK).X = TEMP_PTS(KK).X
                pts(KK).Y = TEMP_PTS(KK).Y
            Next
            ReDim IMSI_pts(pts.Length)
            ReDim IMSI_Ypts(pts.Length)
        End If

        ' Copies into 1-based buffers with slot 0 left at 0, the layout getCurvePt reads.
        For NNNN As Double = 0 To pts.Length - 1
            IMSI_pts(NNNN + 1) = pts(NNNN).X
            IMSI_Ypts(NNNN + 1) = pts(NNNN).Y
        Next

        If pts.Length < 200 Then
            ' Sampling density is about 1.5 samples per pixel of span: points from x 10 to x 210
            ' give 300 steps of about 0.667 px.
            KKK_JH = Math.Abs(pts(pts.Length - 1).X - pts(0).X) * 1.5
            ReDim RPoint(KKK_JH)
            Fank = Math.Abs(pts(pts.Length - 1).X - pts(0).X) / KKK_JH

            ' The endpoints are placed at the low and high X ends, whichever direction the input
            ' runs.
            If pts(0).X < pts(pts.Length - 1).X Then
                RPoint(0).X = pts(0).X
                RPoint(0).Y = pts(0).Y
                RPoint(KKK_JH).X = pts(pts.Length - 1).X
                RPoint(KKK_JH).Y = pts(pts.Length - 1).Y
            Else
                RPoint(0).X = pts(pts.Length - 1).X
                RPoint(0).Y = pts(pts.Length - 1).Y
                RPoint(KKK_JH).X = pts(0).X
                RPoint(KKK_JH).Y = pts(0).Y
            End If


            For AK = 1 To KKK_JH
                RPoint(AK).X = Math.Min((pts(0).X), (pts(pts.Length - 1).X)) + (AK * Fank)
                ' Each sample is interpolated at its own X; a sample outside the buffered range
                ' comes back as -1.
                RPoint(AK).Y = getCurvePt(RPoint(AK).X, IMSI_pts, IMSI_Ypts)
            Next AK
        Else
            ' Series of 200 points or more are drawn as given, without resampling.
            ReDim RPoint(pts.Length - 1)
            For AK = 0 To pts.Length - 1
                RPoint(AK) = pts(AK)
            Next AK
        End If

        Call DrawCurve_OLD(RPoint, aPen, graphic, PRTMode, GX, GY, OrgX, CurveType, LineType)
EXITAN:
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbNewLine &
                       "[에러내용]:[" & Err.Description & "]")
            Err.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Converts offsets to screen positions. For curve types 5, 14 and 15 it cuts the curve where
    ''' it reaches the top margin or passes BasisJ. It draws the curve as a cardinal spline with the
    ''' dash style for LineType, and writes the curve's name or circled number at the cut or end
    ''' point. BasisJ is Static, so it carries the label x of an earlier type 30, 0, 10 or 11 curve
    ''' into later calls; drawing order decides where types 5, 14 and 15 are cut.
    ''' </summary>
    Sub DrawCurve_OLD(ByVal pts() As PointF, aPen As Pen, graphic As Graphics,
                  PRTMode As Boolean, GX As Integer, GY As Integer,
                  OrgX As Integer, CurveType As Integer, Optional LineType As Integer = 0)
        Dim j As Integer = 0
        Static BasisJ As Integer = 0
        Dim myBrush As Brush
        Dim TEMP_PTS() As PointF
        ReDim TEMP_PTS(pts.Length - 1)

        Dim i, PosX, PosY As Integer
        Dim myFont As Font
        Dim SetBasisX, SetBasisY As Integer
        ' 커브를 그리기전에 제 1 좌표점은 TEMP_PTS() 변수에 기억시킨다.
        For i = 0 To pts.Length - 1
            ' Screen x = GX + offset - OrgX + X_SHIFT and screen y = GY - offset + Y_SHIFT,
            ' turning upward offsets into downward screen coordinates.
            pts(i).X = GX + pts(i).X - OrgX + X_SHIFT
            pts(i).Y = GY - pts(i).Y + Y_SHIFT
            TEMP_PTS(i).X = pts(i).X
            TEMP_PTS(i).Y = pts(i).Y

            If CurveType = 5 Or CurveType = 14 Or CurveType = 15 Then
                ' PosX doubles as a found flag: it stays 0 until a cut point sets it.
                If PRTMode And PosX = 0 Then        ' 출력하는 파일인 경우
                    ' In print mode the cut is where the curve comes within 2 px of the top
                    ' margin. The label goes 5 px from the margin and 5 px right of the point,
                    ' with type 15 placed 40 px lower.
                    If pts(i).Y < Y_SHIFT + 2 Then
                        PosY = 5 + Y_SHIFT + IIf(CurveType = 15, 40, 0)
                        PosX = pts(i).X + 5
                        ReDim TEMP_PTS(i)
                        For j = 0 To i
                            TEMP_PTS(j).X = pts(j).X
                            TEMP_PTS(j).Y = pts(j).Y
                        Next
                        Exit For
                    ElseIf pts(i).X > BasisJ And BasisJ > 0 Then
                        PosY = pts(i).Y
                        PosX = pts(i).X
                        ReDim TEMP_PTS(i)
                        For j = 0 To i
                            TEMP_PTS(j).X = pts(j).X
                            TEMP_PTS(j).Y = pts(j).Y
                        Next
                        Exit For
                    End If
                Else
                    If PosX = 0 Then
                        ' On screen the top threshold is y < 15 and type 15's label drops 30 px
                        ' further. The BasisJ cut places the label at BasisJ itself.
                        If pts(i).Y < 15 Then
                            PosY = pts(i).Y + 5 + IIf(CurveType = 15, 30, 0)
                            PosX = pts(i).X + 5
                            ReDim TEMP_PTS(i)
                            For j = 0 To i
                                TEMP_PTS(j).X = pts(j).X
                                TEMP_PTS(j).Y = pts(j).Y
                            Next
                            Exit For
                        ElseIf pts(i).X >= BasisJ And BasisJ > 0 Then
                            PosY = pts(i).Y
                            PosX = BasisJ

                            ReDim TEMP_PTS(i)
                            For j = 0 To i
                                TEMP_PTS(j).X = pts(j).X
                                TEMP_PTS(j).Y = pts(j).Y
                            Next
                            Exit For
                        End If
                    End If
                End If
            End If
        Next
        ' With no cut, the label goes 5 px right of the last point, and also 5 px down except for
        ' type 5. After a completed For loop, i equals pts.Length, so pts(i - 1) is the last
        ' point.
        If PosX = 0 And CurveType = 5 Then
            PosX = pts(i - 1).X + 5
            PosY = pts(i - 1).Y
        ElseIf PosX = 0 Then
            PosX = pts(i - 1).X + 5
            PosY = pts(i - 1).Y + 5
        End If
        SetBasisX = pts(0).X
        SetBasisY = pts(0).Y

        ' CURVE 를 부드럽게 할때 사용
        graphic.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' 커브를 선택하는 일정
        If LineType = 0 Then
            ' The dash settings chosen here stay on the caller's pen after this routine returns.
            aPen.DashStyle = Drawing2D.DashStyle.Solid
        ElseIf LineType = 1 Then
            aPen.DashStyle = Drawing2D.DashStyle.Dot
            aPen.DashPattern = New Single() {5, 3, 5}
        ElseIf LineType = 2 Then
            aPen.DashStyle = Drawing2D.DashStyle.Dot
            aPen.DashPattern = New Single() {60, 3, 5, 3}
        ElseIf LineType = 3 Or LineType = 14 Then
            aPen.DashStyle = Drawing2D.DashStyle.Dot
            ' LineType 14 shares type 3's pattern.
            aPen.DashPattern = New Single() {60, 3, 5, 3, 5, 3}
        ElseIf LineType = 4 Then
            aPen.DashStyle = Drawing2D.DashStyle.Dot
            aPen.DashPattern = New Single() {2.5, 2.5, 2.5, 2.5}
        ElseIf LineType = 5 Then
            aPen.DashStyle = Drawing2D.DashStyle.Dot
            ' Type 5 also widens the pen to 1.5 while the curve is drawn.
            aPen.Width = 3 / 2
            aPen.DashPattern = New Single() {3, 3, 3, 3}
        End If

        ' 이부분이 기존 커브 그리기
        graphic.DrawCurve(aPen, TEMP_PTS)
        graphic.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
        aPen.Width = 3 / 5
        ' The caller's pen leaves with width 1, whatever width it had on entry.
        aPen.Width = 1
        myBrush = New SolidBrush(aPen.Color)
        ' Printed labels are black; on screen they take the curve's pen colour.
        If PRTMode Then
            myBrush.Dispose()
            myBrush = New SolidBrush(Color.Black)
        End If

        myFont = New Font("Arial", 10)
        Select Case CurveType
            Case 31
                graphic.DrawString("Static Press", myFont, myBrush, PosX, PosY)    ' 송풍기정압 곡선
            Case 34
                graphic.DrawString("Shaft Power", myFont, myBrush, PosX, PosY)    ' 축동력 곡선
            Case 30
                graphic.DrawString("Total Press", myFont, myBrush, PosX, PosY)    ' 송풍기전압 곡선
                ' A total-pressure curve's label x becomes the cut position for type 5, 14 and 15
                ' curves drawn afterwards.
                BasisJ = PosX
            Case 32
                graphic.DrawString("TP. Eff", myFont, myBrush, PosX, PosY)
            Case 33
                graphic.DrawString("SP. Eff", myFont, myBrush, PosX, PosY)

            Case 0
                graphic.DrawString("①", myFont, myBrush, PosX, PosY)
                BasisJ = PosX
            Case 1
                graphic.DrawString("②", myFont, myBrush, PosX, PosY)
            Case 2
                graphic.DrawString("③", myFont, myBrush, PosX, PosY)
            Case 3
                graphic.DrawString("④", myFont, myBrush, PosX, PosY)
            Case 4
                graphic.DrawString("⑤", myFont, myBrush, PosX, PosY)
            Case 5
                graphic.DrawString("⑥", myFont, myBrush, PosX, PosY)

            ' In print mode, types 10 to 13 show circled numerals matching the legend the grid
            ' prints when SystemPrintSTS is set; on screen they show full names.
            Case 10
                If PRTMode Then
                    graphic.DrawString("①", myFont, myBrush, PosX, PosY)    ' 송풍기정압 곡선
                Else
                    graphic.DrawString("설계정압곡선", myFont, myBrush, PosX, PosY)    ' 송풍기정압 곡선
                End If
                BasisJ = PosX
            Case 11
                If PRTMode Then
                    graphic.DrawString("②", myFont, myBrush, PosX, PosY)    ' 송풍기정압 곡선
                Else
                    graphic.DrawString("변경후정압곡선", myFont, myBrush, PosX, PosY)    ' 송풍기정압 곡선
                End If
                ' Type 11 only moves BasisJ further right, never left.
                If BasisJ < PosX Then BasisJ = PosX
            Case 12
                If PRTMode Then
                    graphic.DrawString("③", myFont, myBrush, PosX, PosY)    ' 축동력 곡선
                Else
                    graphic.DrawString("동력커브", myFont, myBrush, PosX, PosY)    ' 축동력 곡선
                End If
            Case 13
                If PRTMode Then
                    graphic.DrawString("④", myFont, myBrush, PosX, PosY)
                Else
                    graphic.DrawString("송풍기효율", myFont, myBrush, PosX, PosY)
                End If

            Case 14
                ' System curve names are right-aligned so that they end at the label point.
                graphic.DrawString("설계시스템저항곡선", myFont, myBrush, PosX - graphic.MeasureString("설계시스템저항곡선", myFont).Width, PosY)

            Case 15
                graphic.DrawString("측정결과시스템저항곡선", myFont, myBrush, PosX - graphic.MeasureString("측정결과시스템저항곡선", myFont).Width, PosY)

            Case -1
        End Select
        ' Brush and font are created on each call and disposed here; the pen belongs to the
        ' caller.
        myBrush.Dispose()
        myFont.Dispose()
    End Sub

    ''' <summary>
    ''' Turns a mouse x in pixels into a flow and returns the curve values at that flow. When
    ''' VISIBLE, it also draws red crosshair lines on a fresh bitmap that replaces the picture box
    ''' image. Flow is (pX - 120 + OrgX) / ScaleX, so with OrgX 0 and ScaleX 2 a click at x 320
    ''' reads flow 100. The 120 matches the pressure column's right edge in the grids.
    ''' </summary>
    Function DrawCursor(Picture As PictureBox, pX As Double, cntGraphPoint As Integer,
        per_RPM As Double, ScaleX As Double, ScaleY As Double, OrgX As Double,
        VGraphData() As 베지어스플라인정보, GVar As GraphControlVar, Optional VISIBLE As Boolean = True, Optional 전압커브 As Boolean = False) As 베지어스플라인정보
        ' 마우스 커서로 풍량을 선택했을때
        ' 화면에 수직선을 그어준다.

        On Error GoTo EXIT_HAN
        DrawCursor = New 베지어스플라인정보
        Dim pY, pYY As Double
        Dim myPen As Pen
        Dim Graphic As Graphics
        ' Buffers hold cntGraphPoint points from index 1, with slot 0 left at 0 for getCurvePt.
        Dim TempCMM(cntGraphPoint) As Double
        Dim TempESP(cntGraphPoint) As Double
        Dim TempESP_EFF(cntGraphPoint) As Double
        Dim TempMMAQ(cntGraphPoint) As Double
        Dim TempMMAQ_EFF(cntGraphPoint) As Double
        Dim TempBKW(cntGraphPoint) As Double
        pY = 0 : pYY = 0

        myPen = New Pen(Color.Red)
        Dim MBITMAP As Bitmap
        ' A new blank bitmap of the picture box size replaces the old image, which is disposed, so
        ' each call starts from an empty image.
        MBITMAP = New Bitmap(Picture.Width, Picture.Height)
        Graphic = Graphics.FromImage(MBITMAP)
        Dim oldImage As Image = Picture.Image
        Picture.Image = MBITMAP
        If oldImage IsNot Nothing Then oldImage.Dispose()

        For ii As Integer = 0 To cntGraphPoint - 1
            TempCMM(ii + 1) = VGraphData(ii).풍량
            TempESP(ii + 1) = VGraphData(ii).정압
            TempESP_EFF(ii + 1) = VGraphData(ii).정압효율
            TempMMAQ(ii + 1) = VGraphData(ii).전압
            TempMMAQ_EFF(ii + 1) = VGraphData(ii).전압효율
            TempBKW(ii + 1) = VGraphData(ii).축동력
        Next

        pX = (pX - 120 + OrgX) / ScaleX
        DrawCursor.풍량 = pX
        ' Values outside the curve's flow range come back as -1 from getCurvePt.
        DrawCursor.정압 = getCurvePt(pX, TempCMM, TempESP)
        pYY = DrawCursor.정압
        DrawCursor.전압 = getCurvePt(pX, TempCMM, TempMMAQ)
        DrawCursor.전압효율 = getCurvePt(pX, TempCMM, TempMMAQ_EFF)
        DrawCursor.정압효율 = getCurvePt(pX, TempCMM, TempESP_EFF)
        DrawCursor.축동력 = getCurvePt(pX, TempCMM, TempBKW)
        ' With VISIBLE off, the values are returned without drawing; the jump still runs the
        ' cleanup below.
        If VISIBLE = False Then GoTo EXIT_HAN

        pX = CInt(120 - OrgX + (pX) * ScaleX)

        ' The horizontal line sits 40 px above the bottom, minus value × ScaleY × 정압배율. With 전압커브
        ' it follows 전압 instead of 정압.
        pYY = CInt(Picture.Height - 40 - (pYY * ScaleY) * GVar.정압배율)

        myPen.Width = 2
        If VISIBLE = True Then
            If 전압커브 Then
                pYY = DrawCursor.전압
                pYY = CInt(Picture.Height - 40 - (pYY * ScaleY) * GVar.정압배율)
            End If
            Graphic.DrawLine(myPen, CInt(pX), 0, CInt(pX), Picture.Height - 40)
            Graphic.DrawLine(myPen, 120, CInt(pYY), Picture.Width, CInt(pYY))

        End If
EXIT_HAN:
        ' The Graphics and pen are disposed on every path, including after an error; the bitmap
        ' remains as the picture box's image.
        If Graphic IsNot Nothing Then Graphic.Dispose()
        If myPen IsNot Nothing Then myPen.Dispose()
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine &
            "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly)
        End If
    End Function

End Module
