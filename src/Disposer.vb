''' <summary>
''' Reached as Utils.Disposer and as a bare Disposer (module members are promoted).
''' </summary>
Public Module Utils
    ''' <summary>
    ''' Disposes groups of objects. The Shared DisposeAll calls dispose at once and return a chain,
    ''' so DisposeAll(a, b).DisposeAll(list) disposes both groups. An instance owns what is Added to
    ''' it until its own DisposeAll.
    ''' </summary>
    Public Class Disposer
        Implements IDisposer

        Private ReadOnly _Items As New List(Of IDisposable)
        Private _IsDisposed As Boolean

        Public Function Add(Of T As IDisposable)(ByVal Item As T) As T Implements IDisposer.Add
            _Items.Add(Item)
            Return Item
        End Function

        Public Sub Exchange(Of T As IDisposable)(ByRef Old As T, ByVal [New] As T) Implements IDisposer.Exchange
            If Old IsNot Nothing Then
                _Items.Remove(Old)
                Old.Dispose()
            End If
            Old = Add([New])
        End Sub

        Private Sub DisposeItems() Implements IDisposer.DisposeAll
            DisposeAll(_Items)
            _Items.Clear()
            _IsDisposed = True
        End Sub

        Public ReadOnly Property IsDisposed() As Boolean Implements IDisposer.IsDisposed
            Get
                Return _IsDisposed
            End Get
        End Property

        Public Shared Function DisposeAll(ByVal ParamArray Items() As IDisposable) As DisposeChain
            Return New DisposeChain().DisposeAll(Items)
        End Function

        Public Shared Function DisposeAll(ByVal Items As IEnumerable(Of IDisposable)) As DisposeChain
            Return New DisposeChain().DisposeAll(Items)
        End Function

        ''' <summary>
        ''' Instance form of DisposeAll, so a chained call is evaluated after the first.
        ''' </summary>
        Public Class DisposeChain
            Public Function DisposeAll(ByVal ParamArray Items() As IDisposable) As DisposeChain
                Return DisposeAll(CType(Items, IEnumerable(Of IDisposable)))
            End Function

            Public Function DisposeAll(ByVal Items As IEnumerable(Of IDisposable)) As DisposeChain
                For Each Item As IDisposable In Items
                    If Item IsNot Nothing Then Item.Dispose()
                Next
                Return Me
            End Function
        End Class
    End Class
End Module
