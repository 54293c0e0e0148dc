' Describes a window to watch by its text, class and handle, plus which change to wait for;
' closing is the default. Only WindowText appears in the descriptions.
Namespace Types
Public Class EventWindow
	' Event name
	Public EventName As String = "Window"
	Public WindowText As String = ""
	Public WindowClass As String = ""
	''' <summary>
	''' Assigning Nothing to an IntPtr gives IntPtr.Zero, meaning no handle is recorded yet.
	''' </summary>
	Public WindowHandle As IntPtr = Nothing
	Public Enum [Event] As Integer
		Close
		Minimise
		Maximise
		Hidden
		ChangesTitle
		ChangesPosition
		ChangesSize
	End Enum : Public WaitForItTo As [Event] = [Event].Close
	Public CheckForValidWindowByHandle As Boolean = True
	Public Function GetDescription() As String
		Select Case Me.WaitForItTo
			Case [Event].Close
				Return "The '" & Me.WindowText & "' window closes"
			Case [Event].Minimise
				Return "The '" & Me.WindowText & "' window minimises"
			Case [Event].Maximise
				Return "The '" & Me.WindowText & "' window maximises"
			Case [Event].Hidden
				Return "The '" & Me.WindowText & "' window becomes hidden"
			Case [Event].ChangesTitle
				Return "The '" & Me.WindowText & "' window changes title"
			Case [Event].ChangesPosition
				Return "The '" & Me.WindowText & "' window changes position"
			Case [Event].ChangesSize
				Return "The '" & Me.WindowText & "' window changes size"
		End Select
		' Reached only for integer values outside the seven named members.
		Return "Unknown"
	End Function
End Class
End Namespace
