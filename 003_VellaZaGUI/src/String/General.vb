Namespace Global.VellaZa.[String]

    Public Class General

        ''' <summary>
        ''' Returns Text with its characters in reverse order, so "abc" gives "cba".
        ''' </summary>
        Public Shared Function Reverse(ByVal Text As String) As String
            Return StrReverse(Text)
        End Function

    End Class

End Namespace
