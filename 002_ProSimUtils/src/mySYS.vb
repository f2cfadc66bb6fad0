''' <summary>
''' What the whole program shares: its one log.
''' </summary>
Public Module mySYS
    Public log As New clsLog
End Module
