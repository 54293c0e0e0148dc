' Holds one shared reference for each application window, so any code can reach those forms; each
' field is Nothing until assigned.
Namespace Common
Public Class Forms

    Public Shared Main As WT.Forms.Main = Nothing
    Public Shared [Event] As WT.Forms.AnEvent = Nothing
    Public Shared Action As WT.Forms.Action = Nothing
    Public Shared WindowList As WT.Forms.WindowList = Nothing
    Public Shared EmailAccounts As WT.Forms.EmailAccounts = Nothing
    Public Shared About As WT.Forms.About = Nothing

End Class
End Namespace
