' Stores the path of a file to launch; its description shows only the file name.
Namespace Types
Public Class ActionExternal
	' External Executable Filename
	Public Filename As String = ""
	Public Function GetDescription() As String
		Return "Launch external file '" & System.IO.Path.GetFileName(Filename) & "'."
	End Function
End Class
End Namespace
