' Shared slots for the open main and settings forms, so any code can reach their controls.
Namespace Common
Public Class Forms
    Public Shared Main As InfiniteMonkeys.Main = Nothing
    Public Shared Settings As InfiniteMonkeys.Forms.Settings = Nothing
End Class
End Namespace
