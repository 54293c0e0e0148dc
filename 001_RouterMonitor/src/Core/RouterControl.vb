' Asks the router to restart by requesting restart.cgi under the login location with the saved
' credentials, and shows any non-empty response as an error.
Imports VellaZa
Imports RouterMonitor.Common

Namespace Core
Public Class RouterControl

    Public Shared Sub Reboot()
        Dim Response As String
        Response = Network.HTTP.TouchUrlUsingCredentials(Locations.Router.Login & "restart.cgi", Settings.Current.Username, Settings.Current.Password)
        If Response.Length > 0 Then
            MessageBox.Show(Response, "Reboot Router", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class
End Namespace
