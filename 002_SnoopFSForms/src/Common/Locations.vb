Namespace Common
Public Class Locations

    '------------------------------------------------------------------------------
    ' Web
    '------------------------------------------------------------------------------
    Public Class Web
        Public Shared Website As String = "http://www.author-site.example"
        Public Shared Donation As String = "http://www.author-site.example/?id=donation"
    End Class

End Class
End Namespace
