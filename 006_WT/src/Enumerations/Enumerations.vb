' Two integer-backed enums, each starting with None at zero, that categorise events and actions.
Namespace Enumerations
Public Enum EventCategory As Integer
	None
	Window
	Time
	Process
End Enum
Public Enum ActionCategory As Integer
	None
	Quickies
	External
	Email
	WindowsSession
End Enum
End Namespace
