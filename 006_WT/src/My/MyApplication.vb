' On startup, routes unhandled exceptions from UI threads and from the whole application domain to
' a handler that submits reports to the exception-report address.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim createdNew As Boolean
            Dim exceptionHandler As New Pique.PiqueExceptionHandler(Global.WT.Common.Locations.Web.ExceptionSubmission, System.Windows.Forms.Application.ProductName, System.Windows.Forms.Application.ProductVersion, "vendor.example")

            ' ThreadException covers exceptions raised on the Windows Forms message loop.
            ' UnhandledException covers those on other threads.
            AddHandler System.Windows.Forms.Application.ThreadException, AddressOf exceptionHandler.OnThreadException
            AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf exceptionHandler.OnThreadExceptionAppDomain

            Dim instanceMutex As New System.Threading.Mutex(True, "GARVIRIO_WHENTHEN", createdNew)
        End Sub

    End Class

End Namespace
