' Waits for a chosen process to exit or for its GUI to stop responding. The description names the
' process, or reports that none is selected.
Namespace Types
Public Class EventProcess
	Public EventName As String = "Process"
	Public ProcessItem As ProcessItem
	Public Enum [Event] As Integer
		[Exit]
		GuiStopsResponding
	End Enum : Public WaitForItTo As [Event] = [Event].Exit
	Public Function GetDescription() As String
		If Me.ProcessItem Is Nothing Then Return "<No process selected>"
		Select Case Me.WaitForItTo
			Case [Event].Exit
				Return "The '" & Me.ProcessItem.Name & "' process exits"
			Case [Event].GuiStopsResponding
				Return "The '" & Me.ProcessItem.Name & "' GUI stops responding"
		End Select
		Return "Unknown"
	End Function
End Class
End Namespace
