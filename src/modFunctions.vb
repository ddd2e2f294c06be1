Module modFunctions

    Public strProgramDataFolder As String

    ''' <summary>
    ''' Ends the program at once.
    ''' </summary>
    Public Sub KillApp()
        End
    End Sub

End Module
