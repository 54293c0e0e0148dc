Namespace Common
Public Class Locations
    Public Class Web
        Public Shared PiqueSubmission As String = "http://www.app-reports.example/application_data/pique/submit.php"
    End Class

    Public Class File
        ''' <summary>
        ''' Both settings paths are built from Path.Application, so the files sit beside the
        ''' executable and are fixed when this class is first used.
        ''' </summary>
        Public Shared Settings As String = System.IO.Path.Combine(Locations.Path.Application, "Settings.ini")
        Public Shared SettingsXML As String = System.IO.Path.Combine(Locations.Path.Application, "Settings.xml")
    End Class

    Public Class Path
        ''' <summary>
        ''' Read once, when Path is first touched.
        ''' </summary>
        Public Shared Application As String = System.Windows.Forms.Application.StartupPath
    End Class

    Public Class Router
        Public Shared IP As String = "http://192.168.0.1"
        Public Shared NatList As String = System.IO.Path.Combine(IP, "NATLIST.TXT").Replace("\", "/")
        Public Shared Login As String = ""
    End Class
End Class

Public Class Forms
    ''' <summary>
    ''' Each shared field holds one form reference that any code can reach.
    ''' </summary>
    Public Shared frmMain As frmMain
    Public Shared frmIPDetails As frmIPDetails
    Public Shared frmHighlighter As frmHighlighter
    Public Shared frmPopup As frmPopup
    Public Shared frmAbout As frmAbout
End Class
End Namespace
