Module Hardware_Monitor

    ''' <summary>
    ''' Has no body, so calling it changes no state.
    ''' </summary>
    Public Sub Hardware_Initial()

    End Sub

End Module
