Namespace Common
''' <summary>
''' Shared form references. Main is set in Main_Load and cleared when it closes; Common.GUI skips
''' its updates while Main is Nothing.
''' </summary>
Public Class Forms

    Public Shared Main As Global.SnoopFS.Forms.Main = Nothing
    Public Shared About As Global.SnoopFS.Forms.About = Nothing
    Public Shared Settings As Global.SnoopFS.Forms.Settings = Nothing

End Class
End Namespace
