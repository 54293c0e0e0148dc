' Holds the SMTP connection and message settings for an email action; its description shows only
' the subject and host.
Namespace Types
Public Class ActionEmail
	Public SmtpHost As String = ""
	Public SmtpPort As Integer = 25
	Public SmtpUser As String = ""
	Public SmtpPass As String = ""
	Public EmailSubject As String = ""
	Public EmailBody As String = ""
	Public Function GetDescription() As String
		Return "Send email '" & Me.EmailSubject & "' via '" & Me.SmtpHost & "'."
	End Function
End Class
End Namespace
