' Runs the wait-then-act cycle. Start sets Enabled and launches a worker thread that validates the
' chosen event, polls for it every 400 ms, and calls PerformAction once it fires. All
' configuration is read live from the shared Settings fields. Every UI change goes through
' Common.GUI, so it is marshalled to the main form's thread. Stop only clears Enabled; the worker
' notices on its next poll and exits without acting. A worker replaced by a later Start finds it
' is no longer EventThread and ends quietly.
Namespace Core
Public Class Engine

    ''' <summary>
    ''' Holds the newest worker. Older workers compare themselves with it to learn they have been
    ''' superseded.
    ''' </summary>
    Private Shared EventThread As Threading.Thread
    ''' <summary>
    ''' Written by Start and Stop, and by the worker on a failed check. The worker reads it on each
    ''' poll, so a Stop can take up to one sleep to be seen.
    ''' </summary>
    Private Shared Enabled As Boolean = False

    Public Shared Sub Start()
        Enabled = True

        ' The window is looked up again by its saved title, so a window reopened since it was
        ' picked is found under its new handle.
        If Settings.SelectedEventCategory = Enumerations.EventCategory.Window Then
            Settings.SetWindow(Settings.EventWindow.WindowText)
        End If

        ' All validation and message boxes happen on the worker, so Start returns to its caller at
        ' once.
        EventThread = New Threading.Thread(New System.Threading.ThreadStart(AddressOf WaitForEvent))
        EventThread.Start()
    End Sub

    Public Shared Sub [Stop]()
        Enabled = False
    End Sub

    Private Shared Sub WaitForEvent()
        Dim Triggered As Boolean = False
        Dim WindowLocation As Drawing.Rectangle
        Dim WindowText As String = ""

        Dim TimeEventStarted As DateTime = DateTime.Now

        If Settings.SelectedEventCategory = Enumerations.EventCategory.Window Then
            ' Each failed check clears Enabled and unticks the Enable box before the links are
            ' disabled, so there is nothing to restore.
            If Control.IsWindowValid() = False Then
                Enabled = False
                Common.GUI.Mode(False)
                Common.GUI.Status("A window hasn't been selected or the selected one isn't open. Aborted.")
                MessageBox.Show("A window hasn't been selected or the selected one isn't open. Aborted.", "Start", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        If Settings.SelectedEventCategory = Enumerations.EventCategory.Process Then
            If Settings.EventProcess.ProcessItem Is Nothing Then
                Enabled = False
                Common.GUI.Mode(False)
                Common.GUI.Status("No process has been selected.")
                MessageBox.Show("No process has been selected. Aborted.", "Start", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf Settings.EventProcess.ProcessItem.Process.HasExited = True Then
                Enabled = False
                Common.GUI.Mode(False)
                Common.GUI.Status("The '" & Settings.EventProcess.ProcessItem.Name & "' process isn't currently running.")
                MessageBox.Show("The '" & Settings.EventProcess.ProcessItem.Name & "' process isn't currently running. Aborted.", "Start", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        If Settings.SelectedEventCategory = Enumerations.EventCategory.Time Then
            If Settings.EventTime.WaitFor = Types.EventTime.Event.TargetTime Then
                ' A target at or before now is refused. For example, a target one second in the
                ' past gives Compare -1 and aborts.
                If Date.Compare(Settings.EventTime.TargetTime, Date.Now) <= 0 Then
                    Enabled = False
                    Common.GUI.Mode(False)
                    Common.GUI.Status("Date/Time is in the past. Aborted.")
                    MessageBox.Show("The specified target date/time is in the past. Aborted.", "Start", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
        End If

        ' The event and action links stay disabled for the whole wait and are re-enabled after the
        ' loop.
        Common.GUI.LinksMode(False)

        If Settings.SelectedEventCategory = Enumerations.EventCategory.Window Then
            ' The baseline title and rectangle are taken once here. The title, position and size
            ' cases compare against them on every poll.
            WindowText = Control.GetParentWindowText(Control.GetWindowHandle)
            WindowLocation = Control.GetWindowRectangle(Control.GetWindowHandle)
        End If

        ' A Start after Stop hands the wait to a new thread; this one then ends without acting.
        While (Enabled = True) AndAlso (Triggered = False) AndAlso (EventThread Is Threading.Thread.CurrentThread)
            If Settings.SelectedEventCategory = Enumerations.EventCategory.Window Then
                Select Case Settings.EventWindow.WaitForItTo
                    Case Types.EventWindow.Event.Close

                        ' Close fires once the handle no longer passes the same validity check
                        ' that was made before the loop.
                        Triggered = Not Control.IsWindowValid()

                    Case Types.EventWindow.Event.Minimise

                        Triggered = VellaZa.Win32.User32.UnsafeNativeMethods.IsIconic(Control.GetWindowHandle)

                    Case Types.EventWindow.Event.Maximise

                        Triggered = VellaZa.Win32.User32.UnsafeNativeMethods.IsZoomed(Control.GetWindowHandle)

                    Case Types.EventWindow.Event.Hidden

                        Triggered = Not (VellaZa.Win32.User32.UnsafeNativeMethods.IsWindowVisible(Control.GetWindowHandle))

                    Case Types.EventWindow.Event.ChangesTitle

                        Triggered = Control.GetParentWindowText(Control.GetWindowHandle) <> WindowText

                    Case Types.EventWindow.Event.ChangesPosition

                        Dim NewWindowLocation As Drawing.Rectangle = Control.GetWindowRectangle(Control.GetWindowHandle)

                        ' Only the top-left corner is compared. A window going from
                        ' (100,100,800,600) to (120,100,800,600) triggers here, while a resize
                        ' that keeps that corner does not.
                        Triggered = (WindowLocation.Left <> NewWindowLocation.Left) Or (WindowLocation.Top <> NewWindowLocation.Top)

                    Case Types.EventWindow.Event.ChangesSize

                        Dim NewWindowLocation As Drawing.Rectangle = Control.GetWindowRectangle(Control.GetWindowHandle)

                        Triggered = (WindowLocation.Width <> NewWindowLocation.Width) Or (WindowLocation.Height <> NewWindowLocation.Height)

                End Select
            End If

            If Settings.SelectedEventCategory = Enumerations.EventCategory.Process Then
                Select Case Settings.EventProcess.WaitForItTo
                    Case Types.EventProcess.Event.Exit

                        ' HasExited is re-queried on each poll, so an exit is seen within one
                        ' poll.
                        Triggered = Settings.EventProcess.ProcessItem.Process.HasExited

                    Case Types.EventProcess.Event.GuiStopsResponding

                        ' The process object keeps its last Responding answer until Refresh.
                        Settings.EventProcess.ProcessItem.Process.Refresh()
                        Triggered = Not (Settings.EventProcess.ProcessItem.Process.Responding)

                End Select
            End If

            If Settings.SelectedEventCategory = Enumerations.EventCategory.Time Then
                Select Case Settings.EventTime.WaitFor
                    Case Types.EventTime.Event.ElapsedTime

                        Dim ElapsedTime As TimeSpan = DateTime.Now.Subtract(TimeEventStarted)

                        ' The configured hour, minute and second must all equal the elapsed span's
                        ' components at the same poll. For example, a setting of 0:01:30 matches
                        ' at 90.2 s elapsed, with Hours 0, Minutes 1 and Seconds 30. Each second
                        ' gets two or three polls.
                        If (Settings.EventTime.ElapsedTime.Hour = ElapsedTime.Hours) AndAlso (Settings.EventTime.ElapsedTime.Minute = ElapsedTime.Minutes) AndAlso (Settings.EventTime.ElapsedTime.Second = ElapsedTime.Seconds) Then
                            Triggered = True
                        End If

                    Case Types.EventTime.Event.TargetTime
                        ' Fires on the first poll at or after the target.
                        If DateTime.Compare(DateTime.Now, Settings.EventTime.TargetTime) >= 0 Then
                            Triggered = True
                        End If
                End Select
            End If

            ' The poll interval sets how quickly an event, a Stop or a supersession is noticed.
            Threading.Thread.Sleep(400)
        End While

        ' A superseded worker also skips LinksMode, which leaves the link state to the newer
        ' worker.
        If EventThread IsNot Threading.Thread.CurrentThread Then Exit Sub

        ' Enabled still True means the loop ended by triggering. After a Stop it is False, so the
        ' action is skipped but the links are still restored.
        If Enabled = True Then
            PerformAction()

            ' Each part is padded to two digits; for example, 9:05:03 becomes 09:05:03.
            Common.GUI.Status("Event triggered at " & Format(DateTime.Now.Hour, "00") & ":" & Format(DateTime.Now.Minute, "00") & ":" & Format(DateTime.Now.Second, "00") & ".")
            ' Unticks the Enable box, so a triggered event does not keep waiting.
            Common.GUI.Mode(False)
        End If

        Common.GUI.LinksMode(True)
    End Sub

    '------------------------------------------------------------------------------
    ' Set the action
    '------------------------------------------------------------------------------
    Public Shared Sub PerformAction()
        ' Called from the worker thread, so a blocking action delays the status update and mode
        ' reset that follow it.
        If Settings.SelectedActionCategory = Enumerations.ActionCategory.Quickies Then
            If Settings.ActionQuickies.Action = Types.ActionQuickies.enumQuickie.DoNothing Then
                Exit Sub
            End If

            If Settings.ActionQuickies.Action = Types.ActionQuickies.enumQuickie.DisplayMessage Then
                ' The modal box blocks the worker until it is dismissed.
                MessageBox.Show(Settings.ActionQuickies.DisplayMessageText, "When Then", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            If Settings.ActionQuickies.Action = Types.ActionQuickies.enumQuickie.QuitWhenThen Then
                ' Exit closes the forms, which ends the application because shutdown follows the
                ' main form closing. It runs on Main's thread, which owns the forms and the tray icon.
                If Common.Forms.Main IsNot Nothing AndAlso Common.Forms.Main.InvokeRequired Then
                    Common.Forms.Main.Invoke(New MethodInvoker(AddressOf Application.Exit))
                Else
                    Application.Exit()
                End If
                Exit Sub
            End If

        ElseIf Settings.SelectedActionCategory = Enumerations.ActionCategory.External Then
            Try
                ' Launches through the shell, so documents open in their associated program. A
                ' failure is reported, and the run still counts as triggered.
                Process.Start(Settings.ActionExternal.Filename)
            Catch ex As Exception
                MessageBox.Show("Error launching external file." & ControlChars.NewLine & "    File: " & Settings.ActionExternal.Filename & ControlChars.NewLine & "    Error: " & ex.Message, "Action Triggered - External", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        ElseIf Settings.SelectedActionCategory = Enumerations.ActionCategory.WindowsSession Then
            ' Each session choice passes the matching restart option together with the Force
            ' setting.
            Select Case Settings.ActionWindowsSession.Action
                Case Types.ActionWindowsSession.enumAction.LogOff

                    WT.Utility.WindowsController.ExitWindows(WT.Utility.RestartOptions.LogOff, Settings.ActionWindowsSession.Force)

                Case Types.ActionWindowsSession.enumAction.Restart

                    WT.Utility.WindowsController.ExitWindows(WT.Utility.RestartOptions.Reboot, Settings.ActionWindowsSession.Force)

                Case Types.ActionWindowsSession.enumAction.PowerOff

                    WT.Utility.WindowsController.ExitWindows(WT.Utility.RestartOptions.PowerOff, Settings.ActionWindowsSession.Force)

                Case Types.ActionWindowsSession.enumAction.Shutdown

                    WT.Utility.WindowsController.ExitWindows(WT.Utility.RestartOptions.ShutDown, Settings.ActionWindowsSession.Force)

                Case Types.ActionWindowsSession.enumAction.Suspend

                    WT.Utility.WindowsController.ExitWindows(WT.Utility.RestartOptions.Suspend, Settings.ActionWindowsSession.Force)

                Case Types.ActionWindowsSession.enumAction.Hibernate

                    WT.Utility.WindowsController.ExitWindows(WT.Utility.RestartOptions.Hibernate, Settings.ActionWindowsSession.Force)

            End Select
        End If
    End Sub
End Class
End Namespace
