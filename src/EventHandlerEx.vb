''' <summary>
''' Callback signature that passes only a typed sender, with no event-arguments object.
''' </summary>
Public Delegate Sub EventHandlerEx(Of T0)(Sender As T0)
