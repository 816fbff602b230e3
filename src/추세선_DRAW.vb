' Draws one Bezier curve whose control points are chart points, sampled at 99 parameter values and
' joined by line segments. The point-taking constructor drops points that step back in X.
' DRWA_CURVE then passes their interleaved coordinates to Bezier2D, which sums Bernstein terms
' from a factorial table built at construction. With 카다로그_DWG_ set, the drawn vertices also go to
' _GS_Dwg_Module as a polyline.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Public Class 추세선_DRAW
    ''' <summary>
    ''' Holds interleaved X,Y values; DRWA_CURVE and PointDraw append to it and it is never cleared.
    ''' </summary>
    Dim ptList As New List(Of Double)

    Protected Graph_Panel As System.Windows.Forms.PictureBox
    Dim px As Pen = New Pen(Brushes.Red)
    Dim newpx As Pen = New Pen(Brushes.Black)

    Dim GRAPH As System.Drawing.Graphics
    ''' <summary>
    ''' Sizes the factorial table when a constructor runs; a Bezier with more than MAX_PT+1 control
    ''' points makes factorial throw.
    ''' </summary>
    Public MAX_PT As Integer = 60
    Sub New(ByVal GRAPH As Graphics)

        Me.GRAPH = GRAPH
        CreateFactorialTable()

    End Sub
    Sub New(ByVal GRAPH As Graphics, ByVal PT() As PointF, ByVal PEN As Pen)

        Me.GRAPH = GRAPH
        CreateFactorialTable()
        newpx = PEN

        Dim BB As Integer
        Dim cht As Integer
        Dim PTNEW() As PointF
        ReDim PTNEW(PT.GetUpperBound(0))
        cht = 0
        PTNEW(0) = PT(0)
        For BB = 1 To PT.GetUpperBound(0)
            ' A point is kept unless its X is more than 3 px left of the preceding input point,
            ' e.g. X 50 after 60 is dropped, 58 after 60 is kept.
            If PT(BB - 1).X <= PT(BB).X + 3 Then
                cht = cht + 1
                PTNEW(cht) = PT(BB)
            End If
        Next
        ReDim PT(cht)


        For BB = 0 To PT.GetUpperBound(0)
            PT(BB) = PTNEW(BB)
        Next
        DRWA_CURVE(PT)
    End Sub

    Sub New()
        CreateFactorialTable()
    End Sub
    Private FactorialLookup As Double()

    Private Function factorial(n As Integer) As Double

        If n < 0 Then
            Throw New Exception("n is less than 0")
        End If
        If n > MAX_PT Then
            Throw New Exception("n is greater than " & MAX_PT)
        End If

        Return FactorialLookup(n)
    End Function


    Private Sub CreateFactorialTable()

        Dim number As Double()

        ReDim number(MAX_PT)
        number(0) = 1
        For i = 1 To MAX_PT
            number(i) = number(i - 1) * i
        Next i

        FactorialLookup = number
    End Sub


    ''' <summary>
    ''' Binomial coefficient n!/(i!(n-i)!) as a Double, e.g. Ni(4,2)=24/(2*2)=6.
    ''' </summary>
    Private Function Ni(ByVal n As Integer, ByVal i As Integer) As Double
        Dim a As Double = factorial(n)
        Dim b As Double = factorial(i)
        Dim c As Double = factorial(n - i)

        Ni = a / (b * c)
    End Function
    Private Function Bernstein(ByVal n As Integer, ByVal i As Integer, ByVal t As Double) As Double
        Dim ti, nt As Double
        ' Pins the 0^0 cases at the curve's two ends to 1, so the first and last control points
        ' get full weight there.
        If t = 0 AndAlso i = 0 Then
            ti = 1
        Else
            ti = t ^ i
        End If

        If n = i AndAlso t = 1 Then
            nt = 1
        Else
            nt = (1 - t) ^ (n - i)
        End If


        Bernstein = Ni(n, i) * ti * nt

    End Function

    Public Sub Bezier2D(ByVal b() As Double, ByVal cpts As Integer, ByRef p() As Double)
        Dim i As Integer, j As Integer, k As Integer
        Dim npts As Integer
        Dim icount As Integer
        Dim t As Double
        Dim step__1 As Double

        ' b holds X,Y pairs, so npts is the control point count; p needs 2*(cpts-1) slots.
        npts = b.Length / 2
        icount = 0
        t = 0
        step__1 = 1.0 / (cpts - 1)

        ' Gives cpts-1 samples at t=k/(cpts-1), k=0..cpts-2; with cpts=100 the last t is 98/99, so
        ' t=1 is never sampled.
        For i = 1 To cpts - 1
            If 1.0 - t < 0.000005 Then t = 1.0
            j = 0
            p(icount) = 0
            p(icount + 1) = 0
            For k = 0 To npts - 1
                Dim basis As Double = Bernstein(npts - 1, k, t)
                p(icount) += basis * b(j)
                p(icount + 1) += basis * b(j + 1)
                j = j + 2
            Next
            icount += 2
            t += step__1

        Next

    End Sub

    Private Sub PointDraw(ByVal PT As PointF)
        ptList.Add(PT.X)
        ptList.Add(PT.Y)
        GRAPH.DrawRectangle(px, New Rectangle(PT.X, PT.Y, 1, 1))
    End Sub

    Private Sub DRWA_CURVE(ByVal PT() As PointF)
        Dim aa As Integer
        Dim controlPts() As Double
        Dim RTVILL() As Double
        Dim DraWINGPRO() As String, DWPT() As PointF
        Dim PTX() As String, PTY() As String
        ReDim controlPts((PT.GetUpperBound(0) + 1) * 2 - 1)
        For aa = 0 To PT.GetUpperBound(0)
            Me.ptList.Add(PT(aa).X)
            Me.ptList.Add(PT(aa).Y)
        Next

        ptList.CopyTo(controlPts, 0)

        ReDim RTVILL(200)
        Bezier2D(controlPts, 100, RTVILL)
        ReDim DraWINGPRO(1)
        DraWINGPRO(0) = "" : DraWINGPRO(1) = ""
        ' Bezier2D leaves index 198 at zero, so the loop stops there at the latest, or earlier at
        ' any sample with a zero coordinate.
        For aa = 2 To 199 Step 2
            If RTVILL(aa) = 0 Or RTVILL(aa + 1) = 0 Then Exit For
            GRAPH.DrawLine(newpx, CSng(RTVILL(aa)), CSng(RTVILL(aa + 1)), CSng(RTVILL(aa - 2)), CSng(RTVILL(aa - 1)))
            If 카다로그_DWG_ = True Then

                If aa = 2 Then
                    DraWINGPRO(0) = CSng(RTVILL(aa - 2))
                    DraWINGPRO(1) = CSng(RTVILL(aa - 1))
                End If
                If DraWINGPRO(0) <> "" Then DraWINGPRO(0) += ";" : DraWINGPRO(1) += ";"

                DraWINGPRO(0) &= CSng(RTVILL(aa))
                DraWINGPRO(1) &= CSng(RTVILL(aa + 1))
            End If
            Application.DoEvents()
        Next
        ' Closes the curve from the last drawn sample to the last control point.
        GRAPH.DrawLine(newpx, PT(PT.GetUpperBound(0)).X, PT(PT.GetUpperBound(0)).Y, CSng(RTVILL(aa - 2)), CSng(RTVILL(aa - 1)))
        If 카다로그_DWG_ = True Then
            If DraWINGPRO(0) <> "" Then DraWINGPRO(0) += ";" : DraWINGPRO(1) += ";"
            DraWINGPRO(0) &= PT(PT.GetUpperBound(0)).X
            DraWINGPRO(1) &= PT(PT.GetUpperBound(0)).Y
        End If
        ' The semicolon-joined strings are split back into PointF values, starting with the first
        ' sample and ending with the endpoint.
        If 카다로그_DWG_ = True Then
            PTX = DraWINGPRO(0).Split(";")
            PTY = DraWINGPRO(1).Split(";")
            ReDim DWPT(PTX.GetUpperBound(0))
            For aa = 0 To DWPT.GetUpperBound(0)
                DWPT(aa).X = PTX(aa)
                DWPT(aa).Y = PTY(aa)
            Next

            Call _GS_Dwg_Module.DWG_P_LINE_WRITE(DWPT, newpx.Color, "Continuous", True)
        End If
    End Sub

End Class
