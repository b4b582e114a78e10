''' <summary>
''' Calling the public method synchronously raises the parameterless event to every subscribed
''' handler.
''' </summary>
Public Class Gun
    Public Event bj()

    Public Sub kbj()
        RaiseEvent bj()
    End Sub

End Class
