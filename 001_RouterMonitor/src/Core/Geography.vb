' Maps a hostname's last dot-separated label to a country name. It returns "Unknown" when there is
' no dot, when the label is not in the list, or when extracting the label fails.
Namespace Core
Public Class Geography

    Public Shared Function BaseOnEndingOfHostName(ByVal Hostname As String) As String

        Dim Country As String = "Unknown"
        Dim Ending As String = ""
        Dim I As Integer = 0

        If Hostname.IndexOf("."c) <> -1 Then
            Try
                ' Collects the final label's characters last-first, for example "az" from
                ' "mail.host.za", before they are reversed.
                For I = Hostname.Length - 1 To 0 Step -1
                    If Hostname.Substring(I, 1) = "." Then Exit For
                    Ending = Ending & Hostname.Substring(I, 1)
                Next
                Ending = VellaZa.[String].General.Reverse(Ending)
            Catch ex As Exception
                Ending = "dummy"
            End Try
        End If

        ' Matching is case-sensitive, so "ZA" falls through to "Unknown". A trailing dot leaves
        ' Ending empty and gives the same result.
        Select Case Ending
            Case "ar" : Country = "Argentina"
            Case "au" : Country = "Australia"
            Case "ca" : Country = "Canada"
            Case "dk" : Country = "Denmark"
            Case "es" : Country = "Spain"
            Case "eg" : Country = "Egypt"
            Case "ie" : Country = "Ireland"
            Case "it" : Country = "Italy"
            Case "se" : Country = "Sweden"
            Case "si" : Country = "Slovenia"
            Case "uk", "gb" : Country = "United Kingdom"
            Case "us" : Country = "United States"
            Case "za" : Country = "South Africa"
        End Select

        Return Country

    End Function

End Class
End Namespace
