' Gathers fixed locations: the folder the application started from, its data folder, and the web
' addresses of the vendor's services. The exception-report address is passed to the startup
' exception handler.
Namespace Common
Public Class Locations

    '------------------------------------------------------------------------------
    ' Paths
    '------------------------------------------------------------------------------
    Public Class Path
        ''' <summary>
        ''' This is the folder of the running executable.
        ''' </summary>
        Public Shared Application As String = System.Windows.Forms.Application.StartupPath
        ''' <summary>
        ''' Data depends on Application. Shared initializers run in declaration order, so
        ''' Application must stay above it or Combine would receive Nothing and throw.
        ''' </summary>
        Public Shared Data As String = System.IO.Path.Combine(Application, "Data")
    End Class

    '------------------------------------------------------------------------------
    ' Files
    '------------------------------------------------------------------------------
    Public Class File

    End Class

    '------------------------------------------------------------------------------
    ' Web
    '------------------------------------------------------------------------------
    Public Class Web
        Public Shared Website As String = "http://www.vendor.example"
        Public Shared Timeline As String = "http://timeline.vendor.example"
        Public Shared Donation As String = "http://www.vendor.example/?id=donation"
        ''' <summary>
        ''' The version-check address carries the product id and view in its query string.
        ''' </summary>
        Public Shared CheckForUpdate As String = "http://software.vendor.example/?id=whenthen&view=version"
        Public Shared ExceptionSubmission As String = "http://www.vendor.example/services/pique/submit.php"
    End Class

End Class
End Namespace
