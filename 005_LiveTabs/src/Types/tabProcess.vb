' Wraps a Process so that lists show its main window title.
Namespace Types
Public Class tabProcess
    Public Sub New()
    End Sub
    Public Sub New(ByVal process As Process)
        UnderlyingProcess = process
    End Sub

    Friend UnderlyingProcess As Process
    Public Overrides Function ToString() As String
        ' An instance built without a process shows the placeholder text.
        If UnderlyingProcess IsNot Nothing Then
            Return UnderlyingProcess.MainWindowTitle
        End If
        Return "(doesn't exist)"
    End Function
End Class
End Namespace
