Namespace Types
''' <summary>
''' The user's settings. Common.Settings stores them as XML; the defaults are the ones the
''' Settings dialog shows at first.
''' </summary>
Public Class Settings

    Public OutputDirectory As String = ""
    Public TotalMonkeys As Integer = 3
    Public OutputSize As Integer = 1048576
    Public TotalFiles As Integer = 10
    Public MonkeyPriorities As ThreadPriorityLevel = ThreadPriorityLevel.Normal

End Class
End Namespace
