' Holds a built-in action choice, which defaults to showing a message, along with the text to
' display.
Namespace Types
Public Class ActionQuickies
	Public Enum enumQuickie As Integer
		DoNothing
		DisplayMessage
		QuitWhenThen
	End Enum
	Public Action As Types.ActionQuickies.enumQuickie = enumQuickie.DisplayMessage
	Public DisplayMessageText As String = "Your selected Event has been triggered."
	Public Function GetDescription() As String
		Select Case Action
			Case Types.ActionQuickies.enumQuickie.DoNothing
				Return "Don't do anything."
			Case Types.ActionQuickies.enumQuickie.DisplayMessage
				Return "Display a message."
			Case Types.ActionQuickies.enumQuickie.QuitWhenThen
				Return "Quit When Then."
		End Select
		' Reached only when Action holds an integer outside the three named members.
		Return "Unknown"
	End Function
End Class
End Namespace
