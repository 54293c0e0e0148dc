' Wraps a Process and caches its main module name for display.
Namespace Types
Public Class ProcessItem
	Public Name As String = ""
	Private _process As System.Diagnostics.Process
	Public Property Process() As System.Diagnostics.Process
		Get
			Return _process
		End Get
		Set(ByVal value As System.Diagnostics.Process)
			_process = value
			' Name is filled in on assignment, so the value must not be Nothing and must allow its
			' main module to be read.
			Me.Name = value.MainModule.ModuleName
		End Set
	End Property
	Public Sub New()
	End Sub
	Public Sub New(ByVal process As System.Diagnostics.Process)
		Me.Process = process
	End Sub
	Public Overrides Function ToString() As String
		If Me.Process IsNot Nothing Then Return Me.Name
		Return ""
	End Function
End Class
End Namespace
