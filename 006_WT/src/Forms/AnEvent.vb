Imports WT.Enumerations

Namespace Forms
''' <summary>
''' Dialog that edits the window, process and time event settings in WT.Core.Settings. Okay writes
''' all three categories back, not only the one selected.
''' </summary>
Public Class AnEvent
    Private UserFired As Boolean                                            ' Has the user done this?
    Private DraggingTarget As Boolean                                           ' Is the user currently dragging the target?
    Private CursorTarget As System.Windows.Forms.Cursor                         ' Object which stores the mouse cursor to use when dragging the target
    Private Rnd As New Random                                                   ' Random number
    Private IsLogoOn As Boolean = False                                         ' Is the logo switched on or off??
    Private iconCache As New VellaZa.Win32.Shell32.SystemIconManager(16, 16)    ' Used to store icon in. sets the icon size to 16 x 16.

    Private Sub AnEvent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registered globally while open and cleared again in FormClosing.
        WT.Common.Forms.Event = Me

        ' Reparent
        picLogo.Parent = Me.graTop
        labTitle.Parent = Me.graTop
        labBody.Parent = Me.graTop

        'Fill the categories listview
        PopulateCategories()

        ' Add settings for window event
        Me.cboWindow_WaitForItTo.Items.Add("Close")
        ' The item order is the stored value, since WaitForItTo saves SelectedIndex. Inserting or
        ' reordering items changes the meaning of saved settings.
        Me.cboWindow_WaitForItTo.Items.Add("Minimise")
        Me.cboWindow_WaitForItTo.Items.Add("Maximise")
        Me.cboWindow_WaitForItTo.Items.Add("Become hidden")
        Me.cboWindow_WaitForItTo.Items.Add("Change title")
        Me.cboWindow_WaitForItTo.Items.Add("Change position")
        Me.cboWindow_WaitForItTo.Items.Add("Change size")
        Me.cboWindow_WaitForItTo.SelectedIndex = 0

        ' Add options for process events
        Me.cboProcess_WaitForItTo.Items.Add("Exit")
        ' Same rule as the window list: index 0 is Exit, index 1 is not responding.
        Me.cboProcess_WaitForItTo.Items.Add("Stop Responding to GUI Events")
        Me.cboProcess_WaitForItTo.SelectedIndex = 0

        ' Add settings for process events
        cboProcess_Process.Items.Clear()
        cboProcess_Process.Items.Add("Click Refresh to list the currently running processes ----->")
        cboProcess_Process.SelectedIndex = 0
        cboProcess_Process.Enabled = False

        ' Generate cursor
        Using TargetBitmap As New System.Drawing.Bitmap(Me.picTargetCursor.Image)
            CursorTarget = New System.Windows.Forms.Cursor(TargetBitmap.GetHicon)
        End Using

        ' Populate ...
        Me.lvwCategories.Items.Item(0).Selected = True
        ' The handler uses neither argument, so it is called directly to show the first panel.
        Me.lvwCategories_SelectedIndexChanged(Nothing, Nothing)

        ' ... and display
        DisplaySettings()

        ' Display the lightbulb
        Me.tmrLogo.Enabled = True

        ' A user has fired this!
        UserFired = True

    End Sub

    Private Sub AnEvent_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Kill logo timer
        Me.tmrLogo.Enabled = False

        ' Remove reference
        WT.Common.Forms.Event = Nothing
    End Sub

    Private Sub lnkWindow_Target_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkWindow_Target.LinkClicked
        ' Show windows
        WT.Common.Forms.WindowList = New WindowList
        WT.Common.Forms.WindowList.ShowDialog(Me)
    End Sub

    Private Sub cmdOkay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOkay.Click
        ' If the event category is window and the target is empty then return

        If WT.Core.Settings.SelectedEventCategory = EventCategory.Window Then
            ' A zero handle means no window has been dropped on yet.
            If WT.Core.Settings.EventWindow.WindowHandle.Equals(IntPtr.Zero) Then
                Windows.Forms.MessageBox.Show("Please select a window to monitor by dragging and" & vbCrLf & "dropping the circular target icon onto the window" & vbCrLf & "you would like to act upon.", "No Window Selected", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        If WT.Core.Settings.SelectedEventCategory = EventCategory.Process Then
            ' Make sure cboProcess_Process HAS an item!
            If TypeOf (Me.cboProcess_Process.SelectedItem) Is WT.Types.ProcessItem = False Or Me.cboProcess_Process.SelectedItem Is Nothing Then
                Windows.Forms.MessageBox.Show("Please select a process before clicking Okay.", "Process", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        If Not Me.cboProcess_Process.SelectedItem Is Nothing Then
            ' The placeholder entry ends with "->". This keeps it from being stored as the event's
            ' process item.
            If Not Me.cboProcess_Process.SelectedItem.ToString.EndsWith("->") Then
                WT.Core.Settings.EventProcess.ProcessItem = Me.cboProcess_Process.SelectedItem
            End If
        End If
        ' All categories are saved whatever category is selected.
        WT.Core.Settings.EventWindow.WaitForItTo = cboWindow_WaitForItTo.SelectedIndex


        WT.Core.Settings.EventProcess.WaitForItTo = cboProcess_WaitForItTo.SelectedIndex

        ' Set reference settings
        WT.Core.Settings.EventTime.TargetTime = Me.dateTime.Value
        WT.Core.Settings.EventTime.ElapsedTime = Me.dateTimeElapsed.Value

        If Me.radTime_TargetTime.Checked Then
            WT.Core.Settings.EventTime.WaitFor = Types.EventTime.Event.TargetTime
        Else
            WT.Core.Settings.EventTime.WaitFor = Types.EventTime.Event.ElapsedTime
        End If

        ' Display
        WT.Core.GUI.DisplayEvent()

        ' Exit
        Me.Close()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub lvwCategories_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwCategories.SelectedIndexChanged
        Dim _listviewItem As ListViewItem
        Dim _text As String
        Dim _etw As Types.EventWindow, _etp As Types.EventProcess, _ett As Types.EventTime

        If Me.lvwCategories.SelectedItems.Count = 0 Then Exit Sub

        _listviewItem = Me.lvwCategories.SelectedItems.Item(0)

        _text = "Unknown"

        ' TypeName gives the class name without namespace. These strings must match the types
        ' created in AddCategory.
        Select Case TypeName(_listviewItem.Tag)
            Case "EventWindow"
                _etw = _listviewItem.Tag
                _text = _etw.EventName
                Me.panWindow.BringToFront()
                WT.Core.Settings.SelectedEventCategory = EventCategory.Window

            Case "EventProcess"
                _etp = _listviewItem.Tag
                _text = _etp.EventName
                Me.panProcess.BringToFront()
                WT.Core.Settings.SelectedEventCategory = EventCategory.Process

            Case "EventTime"
                _ett = _listviewItem.Tag
                _text = _ett.EventName
                Me.panTime.BringToFront()
                WT.Core.Settings.SelectedEventCategory = EventCategory.Time

        End Select

        ' The leading space matches the designer's " Window" text.
        graCategory.TextString = " " & _text

    End Sub

    Private Sub picWindow_Target_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picWindow_Target.MouseDown
        DraggingTarget = True
        Me.Cursor = CursorTarget
    End Sub

    Private Sub picWindow_Target_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picWindow_Target.MouseMove
        Dim h As IntPtr, p As IntPtr

        If DraggingTarget Then
            ' WindowFromPoint takes screen coordinates and can return a child control. The parent
            ' handle is highlighted instead, when one exists.
            p = VellaZa.Win32.User32.UnsafeNativeMethods.WindowFromPoint(Windows.Forms.Cursor.Position.X, Windows.Forms.Cursor.Position.Y)
            h = WT.Core.Control.GetParentWindowHandle(p)

            ' If the parent handle is returned as nothing then there is no parent; the handle
            ' is therefore the handle to item under the cursor.
            If h.Equals(IntPtr.Zero) Then h = p

            ' Highlight the current window
            WT.Core.Control.HighlightWindow(h, False)
        End If
    End Sub

    Private Sub picWindow_Target_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picWindow_Target.MouseUp
        Dim p As IntPtr
        Dim _name As String

        ' Cleared first so that the MouseMove highlighting stops even if the drop is rejected
        ' below.
        DraggingTarget = False
        p = VellaZa.Win32.User32.UnsafeNativeMethods.WindowFromPoint(Windows.Forms.Cursor.Position.X, Windows.Forms.Cursor.Position.Y)
        WT.Core.Control.HighlightWindow(p, True)
        Me.Cursor = Windows.Forms.Cursors.Default

        If Not p.Equals(IntPtr.Zero) Then
            _name = WT.Core.Control.GetParentWindowText(p)

            ' If the window is minimised, has no title and no class then 
            ' selecting it will display When Then.
            If _name.Length = 0 Then
                _name = VellaZa.Win32.User32.WindowText(p)
            End If

            ' A title match alone is not enough. Other applications may share the title, so the
            ' class check decides.
            If _name = Me.Text Or _name = WT.Common.Forms.Main.Text Then
                ' Do not allow this form or the main form to be selected if
                ' its class begins with windowsforms, as in .NET applications,
                ' or if the class is empty, as in minimised system
                ' applications.
                If WT.Core.Control.GetParentWindowClass(p).ToLower.StartsWith("windowsforms") Or WT.Core.Control.GetParentWindowClass(p) = "" Then
                    Windows.Forms.MessageBox.Show("You cannot select a When Then window.", "Target Window", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If


            ' The window is stored by its text, not by the handle p.
            WT.Core.Settings.SetWindow(_name)
            Me.DisplayEventWindow()
        End If
    End Sub

    Private Sub cmdTimeReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTimeReset.Click
        Me.dateTime.Value = Date.Now
    End Sub

    Private Sub cmdProcess_RefreshProcessList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProcess_RefreshProcessList.Click
        ' Clear 
        If TypeOf (Me.cboProcess_Process.SelectedItem) Is String Then
            ' The placeholder is the only String the list holds. It is unselected before the list
            ' is rebuilt.
            Me.cboProcess_Process.SelectedIndex = -1
        End If

        ' Disable button
        Me.cmdProcess_RefreshProcessList.Enabled = False
        ' Repaints the disabled button now, because PopulateProcesses blocks the UI thread until
        ' the list is built.
        Me.cmdProcess_RefreshProcessList.Refresh()

        ' Enable combo
        Me.cboProcess_Process.Enabled = True

        ' Populate the processes
        PopulateProcesses()

        ' Enable button and drop down combo
        Me.cmdProcess_RefreshProcessList.Enabled = True
        ' Opens the list so the user can pick straight away.
        Me.cboProcess_Process.DroppedDown = True
    End Sub

    Private Sub cboProcess_Process_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProcess_Process.SelectedIndexChanged
        Dim info As String, company As String, intImageIndex As Integer = 0, Item As WT.Types.ProcessItem

        ' We are only interested if the user has actually done this!
        If UserFired = False Then Exit Sub

        ' Make sure something is actually selected!!
        If Me.cboProcess_Process.SelectedItem Is Nothing Then Exit Sub

        ' Get the selected process item
        Item = Me.cboProcess_Process.SelectedItem

        ' Fill in some defaults
        info = "<no description>"
        company = "<no company>"

        ' Get icon
        Try
            ' Dummy retrieve large icon
            iconCache.GetSelectedIcon(Item.Process.MainModule.FileName)

            ' Get small icon
            intImageIndex = iconCache.GetSelectedIcon(Item.Process.MainModule.FileName)
            ' MainModule can throw when access is denied. The icon is then cleared rather than
            ' left showing the previous process.
            Me.picProcess_Icon.Image = iconCache.ImageList.Images.Item(intImageIndex)
        Catch ex As Exception
            Me.picProcess_Icon.Image = Nothing
        End Try


        ' Get process
        Try
            ' Each lookup has its own Try, so a failure here keeps the default text for this field
            ' only.
            If Not Item.Process.MainModule.FileVersionInfo.CompanyName Is Nothing Then
                If Item.Process.MainModule.FileVersionInfo.CompanyName.Length > 0 Then
                    company = Item.Process.MainModule.FileVersionInfo.CompanyName
                End If
            End If
        Catch ex As Exception
        End Try

        ' Get info
        Try
            If Not Item.Process.MainModule.FileVersionInfo.FileDescription Is Nothing Then
                If Item.Process.MainModule.FileVersionInfo.FileDescription.Length > 0 Then
                    info = Item.Process.MainModule.FileVersionInfo.FileDescription
                End If
            End If
        Catch ex As Exception
        End Try

        ' Set label
        Me.labProcess_Information.Text = company & vbCrLf & info
    End Sub

#Region " Display & Populate "

    Public Sub DisplayEventWindow()
        Me.lnkWindow_Target.Text = WT.Core.Settings.EventWindow.WindowText
    End Sub

    Private Sub PopulateCategories()
        ' Item 0 is selected on load, so the first category added becomes the default.
        Me.AddCategory("Window", "window.png")
        Me.AddCategory("Process", "gear.png")
        Me.AddCategory("Time", "clock.png")
    End Sub

    Private Sub AddCategory(ByVal Text As String, ByVal IconKey As String)
        Dim _lvi As New ListViewItem(Text)

        _lvi.ImageKey = IconKey
        ' The Text values must match those passed in PopulateCategories, or the item gets no Tag
        ' and the category shows "Unknown".
        Select Case Text
            Case "Window"
                _lvi.Tag = New WT.Types.EventWindow
            Case "Process"
                _lvi.Tag = New WT.Types.EventProcess
            Case "Time"
                _lvi.Tag = New WT.Types.EventTime
        End Select

        Me.lvwCategories.Items.Add(_lvi)

    End Sub

    Private Sub PopulateProcesses()
        Dim _processes As Process() = System.Diagnostics.Process.GetProcesses
        Dim _process As Process

        ' Clear everything
        Me.cboProcess_Process.Items.Clear()

        For Each _process In _processes
            Try
                ' Only display processes that have modules and are
                ' not whenthen.exe, the process name of WT.
                If _process.Modules.Count > 0 Then
                    If _process.MainModule.ModuleName.ToLower <> "whenthen.exe" Then
                        Me.cboProcess_Process.Items.Add(New WT.Types.ProcessItem(_process))
                    End If
                End If
            Catch ex As Exception
                ' We really do not want to halt the entire 
                ' process list if we experience any kind
                ' of error.
            End Try
        Next

        ' Turning Sorted on sorts the items already added by their ToString text. Turning it off
        ' again leaves that order but stops keeping the list sorted.
        Me.cboProcess_Process.Sorted = True
        Me.cboProcess_Process.Sorted = False
    End Sub

    Private Sub DisplaySettings()
        Me.cboWindow_WaitForItTo.SelectedIndex = WT.Core.Settings.EventWindow.WaitForItTo
        Me.cboProcess_WaitForItTo.SelectedIndex = WT.Core.Settings.EventProcess.WaitForItTo
        Me.dateTime.Value = WT.Core.Settings.EventTime.TargetTime
        Me.dateTimeElapsed.Value = WT.Core.Settings.EventTime.ElapsedTime
    End Sub

    Private Sub tmrLogo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLogo.Tick
        If Me.IsLogoOn = False Then
            Me.picLogo.Image = Me.picLogoOn.Image
        Else
            Me.picLogo.Image = Me.picLogoOff.Image
        End If
        IsLogoOn = Not IsLogoOn

        ' Random.Next excludes the upper bound, so the next flicker comes after 25 to 999 ms. Only
        ' the first tick waits the designer's 2000 ms.
        Me.tmrLogo.Interval = Rnd.Next(25, 1000)
    End Sub

#End Region


End Class
End Namespace
