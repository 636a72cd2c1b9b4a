''' <summary>
''' Exposes Hardware_Initial, whose empty body means calling it has no effect.
''' </summary>
Module Hardware_Monitor
    Public Sub Hardware_Initial()


    End Sub

End Module
