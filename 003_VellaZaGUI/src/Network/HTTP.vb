Namespace Global.VellaZa.Network

    Public Class HTTP

        ''' <summary>
        ''' Requests the address with HTTP Basic credentials. Returns "" on success and the
        ''' error's text otherwise.
        ''' </summary>
        Public Shared Function TouchUrlUsingCredentials(ByVal Url As String, ByVal Username As String, ByVal Password As String) As String
            Try
                Using client As New Global.System.Net.WebClient()
                    client.Headers(Global.System.Net.HttpRequestHeader.Authorization) = "Basic " & Convert.ToBase64String(Global.System.Text.Encoding.UTF8.GetBytes(Username & ":" & Password))
                    client.DownloadString(Url)
                End Using
                Return ""
            Catch ex As Exception
                Return ex.Message
            End Try
        End Function

    End Class

End Namespace
