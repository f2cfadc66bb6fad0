''' <summary>
''' Appends each message as a line to log.txt beside the program.
''' </summary>
Public Class clsLog
    Public Enum Level
        FATAL
    End Enum

    Private logFile As String = Application.StartupPath & "\log.txt"

    Public Sub addlog(message As String, level As Level, source As String)
        IO.File.AppendAllText(logFile, Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & level.ToString & " " & source & " " & message & vbCrLf)
    End Sub
End Class
