' Runs the main window of a drive monitor. Its labels, background and left panel drag the window,
' and two sizer labels resize it. Each gesture saves an offset on mouse down in a shared field,
' and VellaZa.Forms.Control helpers use that offset on each mouse move. On load the form registers
' itself in Common.Forms, moves controls onto their panels and builds the drives menu, clicking
' each ready drive so Core.Engine starts watching it. Buttons and menus expand or collapse the
' history list, pause or resume capture, flip quick filter settings and open modal dialogs.
' Closing stops the engine and clears the shared form reference.
Imports System.IO

Public Class Main

    '********************************************************************************
    'Configuration
    '********************************************************************************

    Private DragMouseOffset, SizeMouseOffset As Point
    ''' <summary>
    ''' Starts True, so the first cmdHistory click takes the collapse branch (height 22) and then
    ''' flips the flag; every later click alternates.
    ''' </summary>
    Private ShowingHistory As Boolean = True
    ''' <summary>
    ''' Starts False, so the first pause click stops the engine and the second starts it again.
    ''' </summary>
    Private CapturePaused As Boolean = False

    '********************************************************************************
    'Form
    '********************************************************************************

    Private Sub Main_Load(ByVal sender As System.Object, _
                          ByVal e As System.EventArgs) Handles MyBase.Load

        'Fix references so that labels still reside on the form
        Common.Forms.Main = Me
        ' Parenting these controls to graBkg and graLeft draws them over those panels, and their
        ' Left and Top now count from the panel's corner instead of the form's.
        labType.Parent = graBkg
        labItem.Parent = graBkg
        cmdPauseResume.Parent = graBkg
        ' Raises the button above the labels now sharing graBkg, so a label does not cover it.
        cmdPauseResume.BringToFront()
        cmdHistory.Parent = graLeft
        cmdDrives.Parent = graLeft
        cmdQuickFilters.Parent = graLeft
        cmdSettings.Parent = graLeft
        cmdAbout.Parent = graLeft
        cmdQuit.Parent = graLeft

        'List drives on system
        Me.ListDrives()

    End Sub

    ''' <summary>
    ''' Gives the filename column all the list width except 79 pixels. For example, a 400-pixel list
    ''' gets a 321-pixel column.
    ''' </summary>
    Private Sub Main_Resize(ByVal sender As Object, _
                            ByVal e As System.EventArgs) Handles Me.Resize

        ' Adjust the history list so that it fills the window
        ' properly.
        colFilename.Width = lvwHistory.Width - 79

    End Sub

    ''' <summary>
    ''' The engine is stopped first so capture ends before the form drops its shared reference and
    ''' tray icon.
    ''' </summary>
    Private Sub Main_FormClosing(ByVal sender As Object, _
                                 ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Tidy up and exit
        Core.Engine.Stop()
        ' Under Mono a tray icon still shown at exit hangs the process while it shuts down.
        NotifyIcon.Visible = False
        ' Clears the reference set at the start of Main_Load so Common.Forms.Main no longer points
        ' at this closing form.
        Common.Forms.Main = Nothing

    End Sub

    '********************************************************************************
    'Drag handlers
    '********************************************************************************

    'Item label

    Private Sub labItem_DoubleClick(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles labItem.DoubleClick

        ' PerformClick runs cmdHistory_Click, so a double-click toggles the history panel exactly
        ' as the button does.
        cmdHistory.PerformClick()

    End Sub

    ''' <summary>
    ''' Each drag starts here: the helper turns the press position into an offset that the matching
    ''' MouseMove handler uses to place the form.
    ''' </summary>
    Private Sub labItem_MouseDown(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.MouseEventArgs) Handles labItem.MouseDown

        ' DragMouseOffset is shared by all four drag sources; each new press overwrites it, so
        ' only the current gesture's offset is used.
        DragMouseOffset = VellaZa.Forms.Control.FormInitialiseMouseDown(e)

    End Sub

    Private Sub labItem_MouseMove(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.MouseEventArgs) Handles labItem.MouseMove

        ' Passes the saved offset, the label and the mouse event to the helper, which moves the
        ' form.
        VellaZa.Forms.Control.FormDragMouseMove(DragMouseOffset, sender, e)

    End Sub

    'Type Label

    Private Sub labType_MouseDown(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.MouseEventArgs) Handles labType.MouseDown

        ' Same offset capture as the item label, so both labels drag the window in the same way.
        DragMouseOffset = VellaZa.Forms.Control.FormInitialiseMouseDown(e)

    End Sub

    Private Sub labType_MouseMove(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.MouseEventArgs) Handles labType.MouseMove

        VellaZa.Forms.Control.FormDragMouseMove(DragMouseOffset, sender, e)

    End Sub

    'Background

    Private Sub graBkg_MouseDown(ByVal sender As Object, _
                                 ByVal e As System.Windows.Forms.MouseEventArgs) Handles graBkg.MouseDown

        ' Background presses share the same offset field as the labels.
        DragMouseOffset = VellaZa.Forms.Control.FormInitialiseMouseDown(e)

    End Sub

    Private Sub graBkg_MouseMove(ByVal sender As Object, _
                                 ByVal e As System.Windows.Forms.MouseEventArgs) Handles graBkg.MouseMove

        VellaZa.Forms.Control.FormDragMouseMove(DragMouseOffset, sender, e)

    End Sub

    'Left Panel

    Private Sub graLeft_MouseDown(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.MouseEventArgs) Handles graLeft.MouseDown

        ' The left panel holds the buttons but its empty area still drags the window.
        DragMouseOffset = VellaZa.Forms.Control.FormInitialiseMouseDown(e)

    End Sub

    Private Sub graLeft_MouseMove(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.MouseEventArgs) Handles graLeft.MouseMove

        VellaZa.Forms.Control.FormDragMouseMove(DragMouseOffset, sender, e)

    End Sub

    '********************************************************************************
    'Sizing handlers
    '********************************************************************************

    'Sizing Label (Bottom)

    Private Sub labSizerBottom_MouseDown(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.MouseEventArgs) Handles labSizerBottom.MouseDown

        ' SizeMouseOffset is kept apart from DragMouseOffset so a resize gesture never reuses a
        ' drag offset.
        SizeMouseOffset = VellaZa.Forms.Control.FormInitialiseMouseDown(e)

    End Sub

    Private Sub labSizerBottom_MouseMove(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.MouseEventArgs) Handles labSizerBottom.MouseMove

        ' The bottom sizer's moves go to the FormSizeHorizontalMouseMove helper with the offset
        ' saved at press time.
        VellaZa.Forms.Control.FormSizeHorizontalMouseMove(SizeMouseOffset, sender, e)

    End Sub

    'Sizing Label (Right)

    Private Sub labSizerRight_MouseDown(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.MouseEventArgs) Handles labSizerRight.MouseDown

        ' Captures the press offset for the right-hand sizer, which is visible only while history
        ' is expanded.
        SizeMouseOffset = VellaZa.Forms.Control.FormInitialiseMouseDown(e)

    End Sub

    Private Sub labSizerRight_MouseMove(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.MouseEventArgs) Handles labSizerRight.MouseMove

        ' The right sizer's moves go to the FormSizeVerticalMouseMove helper.
        VellaZa.Forms.Control.FormSizeVerticalMouseMove(SizeMouseOffset, sender, e)

    End Sub

    '********************************************************************************
    'Drives
    '********************************************************************************

    Private Sub ListDrives()

        ' Drives are enumerated once at load; drives attached later get no menu item.
        Dim drives As DriveInfo() = DriveInfo.GetDrives()
        ' The bold header item only opens an explanation, so its handler is attached with
        ' AddHandler instead of Handles.
        Dim drivesCtl As ToolStripMenuItem = CType(ctxDrives.Items.Add("Monitor Drives"), ToolStripMenuItem)
        Dim driveCtl As ToolStripMenuItem = Nothing

        'Set font and icon
        drivesCtl.Font = New Font(Me.Font, FontStyle.Bold)
        drivesCtl.Image = My.Resources.question_and_answer

        'Add separator
        ctxDrives.Items.Add("-")

        'Add click event
        AddHandler drivesCtl.Click, AddressOf ctxMonitorDrives_MonitorDrives_Click

        'List drives
        For Each drive As DriveInfo In drives
            ' Only drives ready at load get an item. Each new item is clicked once, which starts
            ' monitoring and sets its check mark.
            If drive.IsReady Then
                ' Create menu item
                driveCtl = CType(ctxDrives.Items.Add(drive.Name & " " & drive.VolumeLabel), ToolStripMenuItem)
                ' The DriveInfo travels in Tag so MonitorDriveSelected can recover the drive name
                ' from the clicked item.
                driveCtl.Tag = drive

                ' Add event handler to monitor drive
                AddHandler driveCtl.Click, AddressOf MonitorDriveSelected

                ' Start off monitoring drive
                driveCtl.PerformClick()
            End If
        Next

    End Sub

    ''' <summary>
    ''' Toggles monitoring for one drive, and the check mark shows whether the engine is watching
    ''' it. For example, an unchecked ready drive is started and then becomes checked.
    ''' </summary>
    Private Sub MonitorDriveSelected(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim driveCtl As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim drive As DriveInfo = CType(driveCtl.Tag, DriveInfo)

        ' Readiness is tested only when turning monitoring on; an unchecked drive that is not
        ' ready reports an error and keeps its state. A checked drive can always be stopped.
        If Not driveCtl.Checked AndAlso Not drive.IsReady Then
            Common.GUI.UpdateHistory("Error", "The " & drive.Name & " drive is not yet ready.")
            Exit Sub
        End If

        ' Check whether in STOP or START mode
        If driveCtl.Checked Then
            ' Stops by drive name, the same name later passed to StartByDriveName.
            Core.Engine.StopByDriveName(drive.Name)
        Else
            Core.Engine.StartByDriveName(drive.Name)
        End If

        ' Show current start / stop state
        driveCtl.Checked = Not driveCtl.Checked

    End Sub

    '********************************************************************************
    'Button handlers
    '********************************************************************************

    Private Sub cmdHistory_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles cmdHistory.Click

        'Show history
        If Not ShowingHistory Then

            ' The image and height change together: 285 pixels shows the history list and 22
            ' leaves only the title strip.
            cmdHistory.Image = My.Resources.arrow_up_green
            Me.Size = New Size(Me.Width, 285)

            cmdPauseResume.Left -= 2    'Unknown why, it moves 2 px to the right, so offset it here
            ' The right sizer is shown only in the expanded state.
            labSizerRight.Visible = True

        Else

            cmdHistory.Image = My.Resources.arrow_down_green
            Me.Size = New Size(Me.Width, 22)

            cmdPauseResume.Left += 2    'Unknown why, it moves 2 px to the right, so offset it here
            ' Hiding the sizer in the collapsed state leaves only the bottom sizer available.
            labSizerRight.Visible = False

        End If

        'Update state
        ShowingHistory = Not ShowingHistory

    End Sub

    ''' <summary>
    ''' A new About form is created on each click and shown modally with this form as owner, so the
    ''' main window waits until it closes.
    ''' </summary>
    Private Sub cmdAbout_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles cmdAbout.Click

        'Display about window
        Common.Forms.About = New About
        Common.Forms.About.ShowDialog(Me)

    End Sub

    Private Sub cmdQuit_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles cmdQuit.Click

        Me.Close()

    End Sub

    Private Sub cmdPauseResume_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) Handles cmdPauseResume.Click

        ' Stop and Start act on the whole engine and leave the drive check marks unchanged, so
        ' paused drives still look checked.
        If Not CapturePaused Then
            cmdPauseResume.Image = My.Resources.media_pause
            labType.Text = "Paused"
            Core.Engine.Stop()
        Else
            cmdPauseResume.Image = My.Resources.media_play
            labType.Text = "Resumed"
            Core.Engine.Start()
        End If

        ' The flag flips after the engine call, so the next click takes the other branch.
        CapturePaused = Not CapturePaused

    End Sub

    Private Sub cmdDrives_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles cmdDrives.Click

        ' Opens the drives menu against the button's right edge, level with its top, and unfolds
        ' it to the right.
        ctxDrives.Show(cmdDrives, New Point(cmdDrives.Width, 0), ToolStripDropDownDirection.Right)

    End Sub

    Private Sub lvwHistory_DoubleClick(sender As System.Object, _
                                       e As System.EventArgs) Handles lvwHistory.DoubleClick

        ' The guard avoids indexing an empty selection. The message shows the first selected row's
        ' text in upper case, then its second column indented on the next line.
        If lvwHistory.SelectedItems.Count > 0 Then
            MessageBox.Show(lvwHistory.SelectedItems(0).Text.ToUpper & vbCrLf & _
                                 "    " & lvwHistory.SelectedItems(0).SubItems(1).Text, _
                            "Selected Item", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


    End Sub

    '********************************************************************************
    'Menu Item Handlers
    '********************************************************************************

    Private Sub ctxHistory_LaunchItem_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) Handles ctxHistory_LaunchItem.Click

        ' With nothing selected there is no path to launch.
        If lvwHistory.SelectedItems.Count = 0 Then Exit Sub

        Try
            ' Opens the second column's text through the shell, so the system's default handler
            ' for that item is used.
            System.Diagnostics.Process.Start(lvwHistory.SelectedItems(0).SubItems(1).Text)
        Catch Ex As Exception
            ' Any launch failure is shown as a warning instead of escaping the handler.
            MessageBox.Show("Error launching item: " & Ex.Message, "Launch Item", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' Attached at run time in ListDrives, because the header item does not exist at design time.
    ''' </summary>
    Private Sub ctxMonitorDrives_MonitorDrives_Click(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs)

        MessageBox.Show("These are the drives that were in the 'ready' state" & vbCrLf & _
                        "when SnoopFS started. A drive with a checkmark" & vbCrLf & _
                        "next to it will be monitored.", "Monitor Drives", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub ctxQuickFilters_QuickFilters_Click(ByVal sender As Object, _
                                                     ByVal e As System.EventArgs) Handles ctxQuickFilters_QuickFilters.Click

        ' Only explains the quick filters menu; no setting changes here.
        MessageBox.Show("This menu provides a quick and easy way of enabling or disabling" & vbCrLf & _
                        "certain filters to control what type of files are logged." & vbCrLf & _
                        vbCrLf & _
                        "Please note that the Common filter is used to preventing the" & vbCrLf & _
                        "logging of 'noise'; that is, files that are in Windows that can" & vbCrLf & _
                        "be accessed an enormous amount of times, thus clogging up the" & vbCrLf & _
                        "logging of more interesting items.", "Quick Filters", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub ctxQuickFilters_Common_Click(ByVal sender As Object, _
                                             ByVal e As System.EventArgs) Handles ctxQuickFilters_Common.Click

        ' Flips the setting first, then copies it to the check mark, so the menu shows the
        ' setting's value instead of toggling on its own.
        Common.Settings.Main.QuickFilters.Common = Not Common.Settings.Main.QuickFilters.Common
        ctxQuickFilters_Common.Checked = Common.Settings.Main.QuickFilters.Common

    End Sub

    Private Sub ctxQuickFilters_Compressed_Click(ByVal sender As Object, _
                                                 ByVal e As System.EventArgs) Handles ctxQuickFilters_Compressed.Click

        ' Same pattern for the compressed filter: the setting leads and the check mark follows.
        Common.Settings.Main.QuickFilters.Compressed = Not Common.Settings.Main.QuickFilters.Compressed
        ctxQuickFilters_Compressed.Checked = Common.Settings.Main.QuickFilters.Compressed

    End Sub

    Private Sub ctxQuickFilters_Encrypted_Click(ByVal sender As Object, _
                                                ByVal e As System.EventArgs) Handles ctxQuickFilters_Encrypted.Click

        ' Same pattern for the encrypted filter.
        Common.Settings.Main.QuickFilters.Encrypted = Not Common.Settings.Main.QuickFilters.Encrypted
        ctxQuickFilters_Encrypted.Checked = Common.Settings.Main.QuickFilters.Encrypted

    End Sub

    Private Sub ctxQuickFilters_System_Click(ByVal sender As Object, _
                                             ByVal e As System.EventArgs) Handles ctxQuickFilters_System.Click

        ' Same pattern for the system filter.
        Common.Settings.Main.QuickFilters.System = Not Common.Settings.Main.QuickFilters.System
        ctxQuickFilters_System.Checked = Common.Settings.Main.QuickFilters.System

    End Sub

    Private Sub ctxQuickFilters_HiddenFiles_Click(ByVal sender As Object, _
                                                  ByVal e As System.EventArgs) Handles ctxQuickFilters_Hidden.Click

        ' Same pattern for the hidden filter; the handler name differs from the control name
        ' ctxQuickFilters_Hidden.
        Common.Settings.Main.QuickFilters.Hidden = Not Common.Settings.Main.QuickFilters.Hidden
        ctxQuickFilters_Hidden.Checked = Common.Settings.Main.QuickFilters.Hidden

    End Sub

    Private Sub cmdQuickFilters_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdQuickFilters.Click

        ' Opens the quick filters menu against the button's right edge, one pixel down, unfolding
        ' to the right.
        ctxQuickFilters.Show(cmdQuickFilters, New Point(cmdQuickFilters.Width, 1), ToolStripDropDownDirection.Right)

    End Sub

    '********************************************************************************
    'Button Handlers for Settings
    '********************************************************************************

    Private Sub cmdSettings_Click(sender As System.Object, e As System.EventArgs) Handles cmdSettings.Click

        ' A new Settings form is created on each click and shown modally with this form as owner.
        Common.Forms.Settings = New Settings
        Common.Forms.Settings.ShowDialog(Me)

    End Sub

    '********************************************************************************
    'Label Handlers
    '********************************************************************************

    Private Sub labType_DoubleClick(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles labType.DoubleClick

        cmdHistory.PerformClick()

    End Sub

    Private Sub graBkg_DoubleClick(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles graBkg.DoubleClick

        cmdHistory.PerformClick()

    End Sub

    '********************************************************************************
    'System Tray 
    '********************************************************************************

    Private Sub ctxSystray_ToggleWindow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctxSystray_ToggleWindow.Click

        ' Hiding minimizes first, then hides. Showing reverses the order: the form must be visible
        ' before it is restored to Normal and brought to the front.
        If Visible Then
            Me.WindowState = FormWindowState.Minimized
            Me.Hide()
        Else
            Me.Show()
            Me.WindowState = FormWindowState.Normal
            Me.BringToFront()
        End If

    End Sub

    Private Sub ctxSystray_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctxSystray_Exit.Click

        ' Exiting goes through Close, so Main_FormClosing still stops the engine and hides the
        ' tray icon.
        Me.Close()

    End Sub

    Private Sub NotifyIcon_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon.DoubleClick

        ' Double-clicking the tray icon reuses the menu item's handler, so both take the same show
        ' or hide path.
        ctxSystray_ToggleWindow.PerformClick()

    End Sub

End Class
