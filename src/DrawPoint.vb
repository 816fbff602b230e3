''' <summary>
''' A point drawn as a circle on its picture box: the support points the user adds and drags, and the
''' pointer that slides along a curve. Without a control it only keeps its location, as a PointF.
''' It paints itself in the control's Paint event, on top of Image and BackgroundImage.
''' </summary>
Public Class DrawPoint
    Implements IDisposable

    Public Event LocationChanged As EventHandlerEx(Of DrawPoint)
    Public Event VisibleChanged As EventHandler

    ''' <summary>
    ''' The centre in pixels of the control (or in the caller's units when no control is attached).
    ''' </summary>
    Public _Location As PointF
    ''' <summary>
    ''' The centre in data units (flow, pressure or shaft power); the owning form sets it.
    ''' </summary>
    Public LogicalPT As PointF
    ''' <summary>
    ''' Flow and shaft power at this point; the owning form sets it.
    ''' </summary>
    Public SHAFT_PT As PointF

    Private _Owner As System.Windows.Forms.Control
    Private _Pen As Pen
    Private _HighLightColor As Color
    Private _Radius As Integer = 5
    Private _HighLight As Boolean
    Private _Visible As Boolean

    Public Sub New()
        Me.New(Color.Red)
    End Sub

    ''' <summary>
    ''' HighLightColor fills the circle while the point is highlighted.
    ''' </summary>
    Public Sub New(ByVal HighLightColor As Color)
        _HighLightColor = HighLightColor
    End Sub

    Public Function Control(ByVal Target As System.Windows.Forms.Control) As DrawPoint
        Invalidate()
        If _Owner IsNot Nothing Then RemoveHandler _Owner.Paint, AddressOf Owner_Paint
        _Owner = Target
        If _Owner IsNot Nothing Then AddHandler _Owner.Paint, AddressOf Owner_Paint
        Invalidate()
        Return Me
    End Function

    ''' <summary>
    ''' The point owns this pen and disposes it when it is replaced or the point is disposed.
    ''' </summary>
    Public Function CreatePen(ByVal PenColor As Color, ByVal Width As Single) As DrawPoint
        If _Pen IsNot Nothing Then _Pen.Dispose()
        _Pen = New Pen(PenColor, Width)
        Invalidate()
        Return Me
    End Function

    Public Function Radius(ByVal Value As Integer) As DrawPoint
        Invalidate()
        _Radius = Value
        Invalidate()
        Return Me
    End Function

    Public Function HighLight(ByVal Value As Boolean) As DrawPoint
        If _HighLight <> Value Then
            _HighLight = Value
            Invalidate()
        End If
        Return Me
    End Function

    ''' <summary>
    ''' Highlights the point when Pt lies within its radius and clears the highlight otherwise.
    ''' </summary>
    Public Function TryHighLight(ByVal Pt As Point) As Boolean
        Dim DX As Double = Pt.X - _Location.X
        Dim DY As Double = Pt.Y - _Location.Y
        HighLight(DX * DX + DY * DY <= _Radius * _Radius)
        Return _HighLight
    End Function

    Public Function Location() As PointF
        Return _Location
    End Function

    Public Function Location(ByVal Value As PointF) As DrawPoint
        If Value <> _Location Then
            Invalidate()
            _Location = Value
            Invalidate()
            RaiseEvent LocationChanged(Me)
        End If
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
            RaiseEvent VisibleChanged(Me, EventArgs.Empty)
        End Set
    End Property

    ''' <summary>
    ''' Repaints only the area of the circle, pen width included.
    ''' </summary>
    Private Sub Invalidate()
        If _Owner Is Nothing OrElse _Owner.IsDisposed Then Exit Sub
        Dim R As Integer = _Radius + CInt(If(_Pen Is Nothing, 1, _Pen.Width)) + 2
        _Owner.Invalidate(New Rectangle(CInt(_Location.X) - R, CInt(_Location.Y) - R, 2 * R + 1, 2 * R + 1))
    End Sub

    Private Sub Owner_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        If Not _Visible Then Exit Sub
        Dim Circle As New RectangleF(_Location.X - _Radius, _Location.Y - _Radius, 2 * _Radius, 2 * _Radius)
        If _HighLight Then
            Using Fill As New SolidBrush(_HighLightColor)
                e.Graphics.FillEllipse(Fill, Circle)
            End Using
        End If
        e.Graphics.DrawEllipse(If(_Pen, Pens.Black), Circle)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Control(Nothing)
        If _Pen IsNot Nothing Then _Pen.Dispose()
        _Pen = Nothing
    End Sub
End Class
