' On startup, registers a Pique exception handler for unhandled exceptions on Windows Forms UI
' threads, giving it the submission address, product name and version.
Imports Pique

Namespace My
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim oPique As New PiqueExceptionHandler(RouterMonitor.Common.Locations.Web.PiqueSubmission, My.Application.Info.ProductName, My.Application.Info.Version.ToString(), "Northwind Labs")
            AddHandler System.Windows.Forms.Application.ThreadException, AddressOf oPique.OnThreadException
        End Sub

    End Class
End Namespace
