''' <summary>
''' Drawing helpers of the curve screens.
''' </summary>
Public Module DrawingX
    ''' <summary>
    ''' Pt moved to the nearest point inside Bounds.
    ''' </summary>
    Public Function ClipIn(ByVal Pt As Point, ByVal Bounds As Rectangle) As Point
        Return New Point(Math.Max(Bounds.Left, Math.Min(Pt.X, Bounds.Right - 1)),
                         Math.Max(Bounds.Top, Math.Min(Pt.Y, Bounds.Bottom - 1)))
    End Function
End Module

''' <summary>
''' List helpers of the curve screens.
''' </summary>
Public Module CollectionX
    Public Sub Swap(Of T)(ByVal List As IList(Of T), ByVal I As Integer, ByVal J As Integer)
        Dim Item As T = List(I)
        List(I) = List(J)
        List(J) = Item
    End Sub
End Module

''' <summary>
''' A comparison as an IComparer, for List.BinarySearch. The DrawPoint overload serves calls whose
''' type cannot be inferred from a bare AddressOf.
''' </summary>
Public Module IComparableX
    Public Function ToComparer(Of T)(ByVal Comparison As Comparison(Of T)) As IComparer(Of T)
        Return Comparer(Of T).Create(Comparison)
    End Function

    Public Function ToComparer(ByVal Comparison As Comparison(Of DrawPoint)) As IComparer(Of DrawPoint)
        Return Comparer(Of DrawPoint).Create(Comparison)
    End Function
End Module
