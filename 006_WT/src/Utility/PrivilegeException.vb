' A plain Exception subclass with parameterless and message constructors.
Namespace Utility
Public Class PrivilegeException
	Inherits Exception
	Public Sub New()
		MyBase.New()
	End Sub
	Public Sub New(ByVal message As String)
		MyBase.New(message)
	End Sub
End Class
End Namespace
