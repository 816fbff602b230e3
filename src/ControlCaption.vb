''' <summary>
''' The user-manual caption of the curve screens. The screens only create it and dispose it with
''' the form.
''' </summary>
Public Class ControlCaption
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
