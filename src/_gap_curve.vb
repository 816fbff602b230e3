' TEMPORARY declaration skeleton (curve framework area); replaced by the real classes.
Public Class DrawPoint
    Public Event LocationChanged As EventHandlerEx(Of DrawPoint)
    Public Event VisibleChanged As EventHandler
End Class
Public Class Polygon
End Class
Public Class Mod_Spline
    Inherits Polygon
End Class
Public Class CubicSpline
    Inherits Polygon
End Class
Public Class ControlCaption
End Class
