' Holds a session action and a Force flag that defaults to true. GetDescription combines the two
' into one sentence.
Namespace Types
Public Class ActionWindowsSession
	Public Enum enumAction As Integer
		LogOff
		Restart
		PowerOff
		Shutdown
		Suspend
		Hibernate
	End Enum
	Public Action As Types.ActionWindowsSession.enumAction = enumAction.Shutdown
	Public Force As Boolean = True
	Public Function GetDescription() As String
		Dim Description As String = ""
		Select Case Action
			Case Types.ActionWindowsSession.enumAction.LogOff
				Description = "Log the current user out of this Windows session."
			Case Types.ActionWindowsSession.enumAction.Restart
				Description = "Restart the computer."
			Case Types.ActionWindowsSession.enumAction.PowerOff
				Description = "Power off the computer."
			Case Types.ActionWindowsSession.enumAction.Shutdown
				Description = "Shutdown the computer."
			Case Types.ActionWindowsSession.enumAction.Suspend
				Description = "Suspend the computer."
			Case Types.ActionWindowsSession.enumAction.Hibernate
				Description = "Hibernate the computer."
			Case Else
				' Unnamed values return here, before the Force step, so "Unknown" never gets a
				' prefix.
				Return "Unknown"
		End Select
		If Force Then
			' Lowercases the first letter after the prefix, so "Restart the computer." becomes
			' "Forcefully restart the computer."
			Description = "Forcefully " & Description.Substring(0, 1).ToLower & Description.Substring(1)
		End If
		Return Description
	End Function
End Class
End Namespace
