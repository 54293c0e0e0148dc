' Holds the shared configuration that the engine polls and the GUI describes. There is one
' settings object per event and action kind, and the Selected category fields choose which one is
' used. The defaults are no event and the Quickies action.
Namespace Core
Public Class Settings

    'Shared Properties
    Public Shared SelectedEventCategory As Enumerations.EventCategory = Enumerations.EventCategory.None
    Public Shared SelectedActionCategory As Enumerations.ActionCategory = Enumerations.ActionCategory.Quickies

    Public Shared EventWindow As New Types.EventWindow
    Public Shared EventProcess As New Types.EventProcess
    Public Shared EventTime As New Types.EventTime

    Public Shared ActionQuickies As New Types.ActionQuickies
    Public Shared ActionExternal As New Types.ActionExternal
    Public Shared ActionEmail As New Types.ActionEmail
    Public Shared ActionWindowsSession As New Types.ActionWindowsSession


    Public Shared Sub SetWindow(ByVal WindowText As String)
        ' FindWindow with no class name finds a top-level window by exact title. The stored text
        ' and class are then read back from that handle, so they reflect the window actually
        ' found.
        EventWindow.WindowHandle = VellaZa.Win32.User32.UnsafeNativeMethods.FindWindow(Nothing, WindowText)
        EventWindow.WindowText = VellaZa.Win32.User32.WindowText(EventWindow.WindowHandle)
        EventWindow.WindowClass = VellaZa.Win32.User32.ClassName(EventWindow.WindowHandle)
    End Sub
End Class
End Namespace
