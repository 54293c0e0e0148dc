Namespace Types
Public Class EventTime
	Public EventName As String = "Time"
	Public TargetTime As Date = Date.Now
	Public ElapsedTime As Date = Date.Today.AddHours(1)
	Public Enum [Event] As Integer
		TargetTime
		ElapsedTime
	End Enum : Public WaitFor As [Event]
	Public Function GetDescription() As String
		Select Case Me.WaitFor
			Case [Event].TargetTime
				Return "The date && time is " & Me.TargetTime.ToString
			Case [Event].ElapsedTime
				' Only the hours, minutes and seconds are shown, on a 24-hour clock, so any date part is dropped.
				Return Me.ElapsedTime.ToString("HH:mm:ss") & " has elapsed"
		End Select
		Return "Unknown"
	End Function
End Class
End Namespace
