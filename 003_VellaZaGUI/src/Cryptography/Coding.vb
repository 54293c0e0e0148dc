Namespace Global.VellaZa.Cryptography

    Public Class Coding

        Public Shared Function Base64Encode(ByVal Text As String) As String
            Return Convert.ToBase64String(Global.System.Text.Encoding.UTF8.GetBytes(Text))
        End Function

        ''' <summary>
        ''' Decodes Base64 text; text that isn't Base64 is returned as it is.
        ''' </summary>
        Public Shared Function Base64Decode(ByVal Text As String) As String
            Try
                Return Global.System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(Text))
            Catch ex As FormatException
                Return Text
            End Try
        End Function

    End Class

End Namespace
