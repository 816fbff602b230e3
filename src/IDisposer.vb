''' <summary>
''' Contract for collecting disposables, replacing one held by reference, and disposing everything
''' together.
''' </summary>
Public Interface IDisposer
    Function Add(Of T As IDisposable)(Item As T) As T
    Sub Exchange(Of T As IDisposable)(ByRef Old As T, [New] As T)
    Sub DisposeAll()
    ReadOnly Property IsDisposed As Boolean
End Interface
