Imports System.Drawing.Drawing2D

''' <summary>
''' A curve through support points, drawn with its pen on its control while Visible: straight
''' segments here, a cubic or Bezier spline in the derived classes. It works in pixels on a
''' control, and in data units with no control attached.
''' </summary>
Public Class Polygon
    Implements IDisposable

    ''' <summary>
    ''' The line as drawn; GetPointOnCurve reads it.
    ''' </summary>
    Protected CurvePoints As PointF() = New PointF() {}

    Private _Owner As System.Windows.Forms.Control
    Private _Pen As Pen = Pens.Black
    Private _Visible As Boolean

    ''' <summary>
    ''' Attaches the curve to Target; with no argument it keeps the current control.
    ''' </summary>
    Public Function Control(Optional ByVal Target As System.Windows.Forms.Control = Nothing) As Polygon
        If Target IsNot Nothing AndAlso Target IsNot _Owner Then
            Invalidate()
            If _Owner IsNot Nothing Then RemoveHandler _Owner.Paint, AddressOf Owner_Paint
            _Owner = Target
            AddHandler _Owner.Paint, AddressOf Owner_Paint
            Invalidate()
        End If
        Return Me
    End Function

    ''' <summary>
    ''' The pen stays the caller's (system pens such as Pens.Yellow must not be disposed).
    ''' </summary>
    Public Function Pen(ByVal Value As Pen) As Polygon
        _Pen = Value
        Invalidate()
        Return Me
    End Function

    Public Property Visible() As Boolean
        Get
            Return _Visible
        End Get
        Set(ByVal Value As Boolean)
            If _Visible = Value Then Exit Property
            _Visible = Value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Replaces the support points and repaints. An empty array clears the curve.
    ''' </summary>
    Public Sub UpdatePath(ByVal Points As PointF())
        CurvePoints = MakeCurve(If(Points, New PointF() {}))
        Invalidate()
    End Sub

    Protected Overridable Function MakeCurve(ByVal Points As PointF()) As PointF()
        Return CType(Points.Clone(), PointF())
    End Function

    ''' <summary>
    ''' The point of the line at X, interpolated on the first segment that spans X; no value when
    ''' X lies outside the line.
    ''' </summary>
    Public Function GetPointOnCurve(ByVal X As Double) As PointF?
        For I As Integer = 1 To CurvePoints.Length - 1
            Dim A As PointF = CurvePoints(I - 1), B As PointF = CurvePoints(I)
            If (X >= A.X And X <= B.X) Or (X <= A.X And X >= B.X) Then
                If A.X = B.X Then Return A
                Return New PointF(CSng(X), CSng(A.Y + (B.Y - A.Y) * (X - A.X) / (B.X - A.X)))
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Repaints the control now.
    ''' </summary>
    Public Sub REDRAW()
        If _Owner IsNot Nothing AndAlso Not _Owner.IsDisposed Then _Owner.Refresh()
    End Sub

    Private Sub Invalidate()
        If _Owner IsNot Nothing AndAlso Not _Owner.IsDisposed Then _Owner.Invalidate()
    End Sub

    Private Sub Owner_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        If _Visible And CurvePoints.Length > 1 Then
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            e.Graphics.DrawLines(_Pen, CurvePoints)
        End If
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Invalidate()
        If _Owner IsNot Nothing Then RemoveHandler _Owner.Paint, AddressOf Owner_Paint
        _Owner = Nothing
        CurvePoints = New PointF() {}
    End Sub
End Class

''' <summary>
''' Interpolating cubic spline y(x) through points ascending in X: the program's natural spline
''' (Graph_Calulation.getCurvePt), sampled SAMPLES times per interval.
''' </summary>
Public Class CubicSpline
    Inherits Polygon

    Private Const SAMPLES As Integer = 16

    Protected Overrides Function MakeCurve(ByVal Points As PointF()) As PointF()
        If Points.Length < 2 Then Return MyBase.MakeCurve(Points)
        ' getCurvePt takes index 0 as padding, the points from index 1.
        Dim X(Points.Length) As Double, Y(Points.Length) As Double
        For I As Integer = 0 To Points.Length - 1
            X(I + 1) = Points(I).X
            Y(I + 1) = Points(I).Y
        Next
        Dim Curve As New List(Of PointF)
        For I As Integer = 0 To Points.Length - 2
            If Points(I + 1).X = Points(I).X Then
                Curve.Add(Points(I))
                Continue For
            End If
            For K As Integer = 0 To SAMPLES - 1
                Dim V As Double = Points(I).X + (Points(I + 1).X - Points(I).X) * K / SAMPLES
                Curve.Add(New PointF(CSng(V), CSng(getCurvePt(V, X, Y))))
            Next
        Next
        Curve.Add(Points(Points.Length - 1))
        Return Curve.ToArray()
    End Function
End Class

''' <summary>
''' Smooth Bezier spline through the points in their order (cardinal spline, tension 0.5: each
''' tangent is parallel to the chord of its neighbours). DrawPath holds the Bezier segments; the
''' drawn line samples each segment SAMPLES times.
''' </summary>
Public Class Mod_Spline
    Inherits Polygon

    Private Const SAMPLES As Integer = 16
    Private _DrawPath As New GraphicsPath

    Public Function DrawPath() As GraphicsPath
        Return _DrawPath
    End Function

    Protected Overrides Function MakeCurve(ByVal Points As PointF()) As PointF()
        _DrawPath.Reset()
        If Points.Length < 2 Then Return MyBase.MakeCurve(Points)
        Dim N As Integer = Points.Length - 1
        Dim Bezier(3 * N) As PointF
        For I As Integer = 0 To N - 1
            Dim Prev As PointF = Points(Math.Max(I - 1, 0)), [Next] As PointF = Points(Math.Min(I + 2, N))
            Bezier(3 * I) = Points(I)
            Bezier(3 * I + 1) = New PointF(Points(I).X + (Points(I + 1).X - Prev.X) / 6, Points(I).Y + (Points(I + 1).Y - Prev.Y) / 6)
            Bezier(3 * I + 2) = New PointF(Points(I + 1).X - ([Next].X - Points(I).X) / 6, Points(I + 1).Y - ([Next].Y - Points(I).Y) / 6)
        Next
        Bezier(3 * N) = Points(N)
        _DrawPath.AddBeziers(Bezier)

        Dim Curve As New List(Of PointF)
        For I As Integer = 0 To N - 1
            Dim P0 As PointF = Bezier(3 * I), P1 As PointF = Bezier(3 * I + 1), P2 As PointF = Bezier(3 * I + 2), P3 As PointF = Bezier(3 * I + 3)
            For K As Integer = 0 To SAMPLES - 1
                Dim T As Double = K / SAMPLES, S As Double = 1 - T
                Curve.Add(New PointF(CSng(S * S * S * P0.X + 3 * S * S * T * P1.X + 3 * S * T * T * P2.X + T * T * T * P3.X),
                                     CSng(S * S * S * P0.Y + 3 * S * S * T * P1.Y + 3 * S * T * T * P2.Y + T * T * T * P3.Y)))
            Next
        Next
        Curve.Add(Points(N))
        Return Curve.ToArray()
    End Function

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        _DrawPath.Dispose()
    End Sub
End Class
