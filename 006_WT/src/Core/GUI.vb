' Builds the text of the two links above the Event and Action tabs from the selected categories,
' using each settings object's own description. Both routines write Forms.Main directly, without a
' null check or Invoke, so they must run on the main form's thread after Main is assigned.
Namespace Core
Public Class GUI


    '------------------------------------------------------------------------------
    ' Set the text of the hyperlink above the Event tab.
    '------------------------------------------------------------------------------
    Public Shared Sub DisplayEvent()
        ' Stays "[unknown]" when the category matches no case.
        Dim EventText As String = "[unknown]"

        Select Case Settings.SelectedEventCategory
            Case Enumerations.EventCategory.None

                EventText = "Ignoring all events"

            Case Enumerations.EventCategory.Window

                EventText = Settings.EventWindow.GetDescription

            Case Enumerations.EventCategory.Process

                EventText = Settings.EventProcess.GetDescription

            Case Enumerations.EventCategory.Time

                EventText = Settings.EventTime.GetDescription
        End Select

        ' The event text always gets " ..." appended, for example "Ignoring all events ...".
        Common.Forms.Main.lnkEvent.Text = EventText & " ..."
    End Sub

    '------------------------------------------------------------------------------
    ' Set the text of the hyperlink above the Action tab.
    '------------------------------------------------------------------------------
    Public Shared Sub DisplayAction()
        Dim ActionText As String = "[unknown]"

        Select Case Settings.SelectedActionCategory
            Case Enumerations.ActionCategory.None

                ActionText = "Don't do anything."

            Case Enumerations.ActionCategory.Quickies

                ActionText = Settings.ActionQuickies.GetDescription

            Case Enumerations.ActionCategory.External

                ActionText = Settings.ActionExternal.GetDescription

            Case Enumerations.ActionCategory.Email

                ActionText = Settings.ActionEmail.GetDescription

            Case Enumerations.ActionCategory.WindowsSession

                ActionText = Settings.ActionWindowsSession.GetDescription

        End Select

        ' The action text is shown without a suffix, unlike the event link.
        Common.Forms.Main.lnkAction.Text = ActionText
    End Sub
End Class
End Namespace
