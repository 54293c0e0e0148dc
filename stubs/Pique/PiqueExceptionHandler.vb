' Stand-in for the Pique error-report library, whose submission server can't be had here.
' It shows the user the report it would have sent (product, version, the exception's message and
' stack) and sends nothing anywhere: the submission address is kept but never contacted.

Imports System.Threading

Public Class PiqueExceptionHandler

    Private ReadOnly SubmissionAddress As String
    Private ReadOnly Product As String
    Private ReadOnly Version As String
    Private ReadOnly Company As String

    Public Sub New(ByVal SubmissionAddress As String, ByVal Product As String, ByVal Version As String, ByVal Company As String)
        Me.SubmissionAddress = SubmissionAddress
        Me.Product = Product
        Me.Version = Version
        Me.Company = Company
    End Sub

    ''' <summary>
    ''' For Application.ThreadException.
    ''' </summary>
    Public Sub OnThreadException(ByVal sender As Object, ByVal e As ThreadExceptionEventArgs)
        ShowReport(e.Exception)
    End Sub

    ''' <summary>
    ''' For AppDomain.UnhandledException.
    ''' </summary>
    Public Sub OnThreadExceptionAppDomain(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
        ShowReport(TryCast(e.ExceptionObject, Exception))
    End Sub

    ''' <summary>
    ''' The report's text.
    ''' </summary>
    Private Function Report(ByVal ex As Exception) As String
        Return Product & " " & Version & " (" & Company & ")" & vbCrLf & vbCrLf &
            If(ex Is Nothing, "Unknown error.", ex.GetType().FullName & ": " & ex.Message & vbCrLf & vbCrLf & ex.StackTrace) & vbCrLf & vbCrLf &
            "This report was not sent."
    End Function

    Private Sub ShowReport(ByVal ex As Exception)
        MessageBox.Show(Report(ex), Product & " - Error Report", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

End Class
