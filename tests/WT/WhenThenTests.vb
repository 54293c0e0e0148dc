Imports System.IO
Imports System.Net
Imports System.Reflection
Imports WT
Imports Xunit

''' <summary>
''' WT's jobs through its own forms and classes, with Main open as the program opens it. One class,
''' so that no two tests use Core.Settings at the same time.
''' </summary>
Public Class WhenThenTests
    Implements IDisposable

    ''' <summary>
    ''' Built and shown by the constructor, and closed by Dispose; xUnit makes a new instance of
    ''' this class for each test, so every test gets its own Main.
    ''' </summary>
    Private ReadOnly Main As WT.Forms.Main

    ''' <summary>
    ''' Every setting is reset to a fresh object before Main is made, so a test never starts from
    ''' what an earlier one left; Event None and Action Quickies give the start texts the first test
    ''' checks.
    ''' </summary>
    Public Sub New()
        Core.Settings.SelectedEventCategory = Enumerations.EventCategory.None
        Core.Settings.SelectedActionCategory = Enumerations.ActionCategory.Quickies
        Core.Settings.EventWindow = New Types.EventWindow
        Core.Settings.EventProcess = New Types.EventProcess
        Core.Settings.EventTime = New Types.EventTime
        Core.Settings.ActionQuickies = New Types.ActionQuickies
        Core.Settings.ActionExternal = New Types.ActionExternal
        Core.Settings.ActionWindowsSession = New Types.ActionWindowsSession
        Main = New WT.Forms.Main
        Main.Show()
        ' Lets pending window messages run, so Main is fully shown before the test touches its
        ' controls.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Close()
        Main.Dispose()
    End Sub

    ''' <summary>
    ''' Ticks Enable and waits until the engine has cleared it and given the links back.
    ''' </summary>
    Private Function RunEngine() As Boolean
        ' Success means the engine reached an end, either acting or aborting, since both clear
        ' Enable and give the links back; False means WaitFor gave up.
        Main.chkEnable.Checked = True
        Return WaitFor(Function() Not Main.chkEnable.Checked AndAlso Main.lnkEvent.Enabled)
    End Function

    Private Shared Sub ClickLink(ByVal link As LinkLabel)
        ' Calls the protected OnLinkClicked by name with the label's first link, standing in for a
        ' user's click.
        Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
    End Sub

    <Fact>
    Public Sub StartShowsTheVersionAndWhatIsSet()
        ' The version is the entry assembly's, the test runner's here.
        Assert.Equal("When Then v" & Application.ProductVersion.Substring(0, 4) & " Beta", Main.Text)
        ' A fresh ActionQuickies shows "Display a message.", the same action that later tests rely
        ' on to produce a message when nothing else is set.
        Assert.Equal("Ignoring all events ...", Main.lnkEvent.Text)
        Assert.Equal("Display a message.", Main.lnkAction.Text)
    End Sub

    <Fact>
    Public Sub LinksDescribeTheChosenEventAndAction()
        Core.Settings.SelectedEventCategory = Enumerations.EventCategory.Window
        Core.Settings.EventWindow.WindowText = "Notes"
        Core.Settings.EventWindow.WaitForItTo = Types.EventWindow.Event.ChangesSize
        ' Changing the settings alone leaves the link unchanged, so DisplayEvent is called to
        ' rebuild its text.
        Core.GUI.DisplayEvent()
        Assert.Equal("The 'Notes' window changes size ...", Main.lnkEvent.Text)
        Core.Settings.SelectedEventCategory = Enumerations.EventCategory.Process
        Core.GUI.DisplayEvent()
        ' The fresh EventProcess has no ProcessItem, which gives the placeholder text.
        Assert.Equal("<No process selected> ...", Main.lnkEvent.Text)
        Core.Settings.SelectedActionCategory = Enumerations.ActionCategory.WindowsSession
        Core.Settings.ActionWindowsSession.Action = Types.ActionWindowsSession.enumAction.Hibernate
        Core.GUI.DisplayAction()
        ' Force starts true in a fresh ActionWindowsSession, giving the "Forcefully" wording;
        ' clearing it below drops that word.
        Assert.Equal("Forcefully hibernate the computer.", Main.lnkAction.Text)
        Core.Settings.ActionWindowsSession.Force = False
        Core.GUI.DisplayAction()
        Assert.Equal("Hibernate the computer.", Main.lnkAction.Text)
    End Sub

    <Fact>
    Public Sub EventDialogRefusesAMissingWindowOrProcessAndOtherwiseSetsTheEvent()
        ' answers records, in order in Seen, the text of each message shown while it is in scope.
        Using answers As New DialogAnswerer(), dialog As New WT.Forms.AnEvent
            dialog.Show()
            ' The first Okay, with the first category and no window chosen, must be refused; the
            ' second, on Process with no process chosen, must be refused too.
            dialog.cmdOkay.PerformClick()
            dialog.lvwCategories.Items(1).Selected = True
            dialog.cmdOkay.PerformClick()
            ' Exactly one message per refused click, and the dialog stays open after each.
            Assert.Equal(2, answers.Seen.Count)
            Assert.StartsWith("No Window Selected: Please select a window", answers.Seen(0))
            Assert.Equal("Process: Please select a process before clicking Okay.", answers.Seen(1))
            dialog.lvwCategories.Items(2).Selected = True
            ' Selecting the third category switches the group box to Time; the leading space is
            ' part of its text.
            Assert.Equal(" Time", dialog.graCategory.TextString)
            dialog.radTime_TimeElapsed.Checked = True
            ' Elapsed time is held as a time of day: 90 seconds past midnight shows as 00h : 01m :
            ' 30s and later as 00:01:30.
            dialog.dateTimeElapsed.Value = Date.Today.AddSeconds(90)
            Assert.Equal("00h : 01m : 30s", dialog.dateTimeElapsed.Text)
            dialog.cmdOkay.PerformClick()
        End Using
        ' The accepted dialog has written the event to Core.Settings, and Main's link now
        ' describes the duration.
        Assert.Equal("00:01:30 has elapsed ...", Main.lnkEvent.Text)

        ' A target dropped on a child window is told by its top-level window's class.
        Dim title As String = "WT class " & Guid.NewGuid().ToString()
        ' The window is placed at +20+20, so screen point (30,30) falls inside it.
        Using other As Process = Process.Start("xmessage", "-geometry +20+20 -title """ & title & """ text")
            Assert.True(WaitFor(Function() VellaZa.Win32.User32.UnsafeNativeMethods.FindWindow(Nothing, title) <> IntPtr.Zero))
            ' WindowFromPoint gives the innermost window under the point, here a child, as the
            ' next assertion shows by finding its parent.
            Dim child As IntPtr = VellaZa.Win32.User32.UnsafeNativeMethods.WindowFromPoint(30, 30)
            Assert.NotEqual(IntPtr.Zero, VellaZa.Win32.User32.UnsafeNativeMethods.GetParent(child))
            ' The class comes from the top-level window above the child, not from the child
            ' itself.
            Assert.Equal("Xmessage", Core.Control.GetParentWindowClass(child))
            other.Kill()
        End Using
    End Sub

    <Fact>
    Public Sub ActionDialogRefusesAMissingFileAndKeepsWhatWasChosen()
        ' GetTempFileName creates a real empty file, so its path exists, while the same path with
        ' ".missing" added does not.
        Dim file As String = Path.GetTempFileName()
        Using answers As New DialogAnswerer(), dialog As New WT.Forms.Action
            dialog.Show()
            dialog.lvwCategories.Items(1).Selected = True
            dialog.txtExternal_File.Text = file & ".missing"
            dialog.cmdOkay.PerformClick()
            ' All holds every text seen, here just the one refusal.
            Assert.Equal("External File: The selected external file does not exist; please change it.", answers.All)
            dialog.txtExternal_File.Text = file
            dialog.cmdOkay.PerformClick()
        End Using
        ' The link shows only the file's name, without its directory.
        Assert.Equal("Launch external file '" & Path.GetFileName(file) & "'.", Main.lnkAction.Text)

        ' Set before the dialog opens, so the dialog must show it checked; choosing another
        ' category and accepting must leave it unchanged.
        Core.Settings.ActionQuickies.Action = Types.ActionQuickies.enumQuickie.QuitWhenThen
        Using dialog As New WT.Forms.Action
            dialog.Show()
            Assert.True(dialog.radQuickies_QuitWhenThen.Checked)
            dialog.lvwCategories.Items(2).Selected = True
            dialog.radWindowsSession_Restart.Checked = True
            dialog.chkWindowsSession_Force.Checked = False
            dialog.cmdOkay.PerformClick()
        End Using
        Assert.Equal("Restart the computer.", Main.lnkAction.Text)
        Assert.Equal(Types.ActionQuickies.enumQuickie.QuitWhenThen, Core.Settings.ActionQuickies.Action)
    End Sub

    <Fact>
    Public Sub EngineActsWhenAProcessExitsATimeElapsesOrAWindowCloses()
        ' DoNothing keeps the trigger from showing a message that nothing here would answer.
        Core.Settings.ActionQuickies.Action = Types.ActionQuickies.enumQuickie.DoNothing
        ' The engine waits on the live process, which ends by itself after two seconds.
        Using sleeper As Process = Process.Start("sleep", "2")
            Core.Settings.SelectedEventCategory = Enumerations.EventCategory.Process
            Core.Settings.EventProcess.ProcessItem = New Types.ProcessItem(sleeper)
            Assert.True(RunEngine())
            Assert.True(sleeper.HasExited)
            Assert.StartsWith("Event triggered at ", Main.tssGeneral.Text)
        End Using

        Core.Settings.SelectedEventCategory = Enumerations.EventCategory.Time
        Core.Settings.EventTime.WaitFor = Types.EventTime.Event.ElapsedTime
        ' Two seconds past midnight means a two-second wait; the range below allows for timer and
        ' start-up delay on either side.
        Core.Settings.EventTime.ElapsedTime = Date.Today.AddSeconds(2)
        Dim started As Date = Date.Now
        Assert.True(RunEngine())
        Assert.InRange((Date.Now - started).TotalSeconds, 1.9, 3.5)

        Core.Settings.ActionQuickies.Action = Types.ActionQuickies.enumQuickie.DisplayMessage
        Core.Settings.ActionQuickies.DisplayMessageText = "It closed."
        ' A unique title makes sure only this form matches the window event.
        Using target As New Form With {.Text = "WT target " & Guid.NewGuid().ToString()}, answers As New DialogAnswerer()
            target.Show()
            Application.DoEvents()
            Core.Settings.SelectedEventCategory = Enumerations.EventCategory.Window
            Core.Settings.SetWindow(target.Text)
            Main.chkEnable.Checked = True
            ' The links going disabled show that the wait has started.
            Assert.True(WaitFor(Function() Not Main.lnkEvent.Enabled))
            Assert.Equal("When Then is now waiting for the specified event.", Main.tssGeneral.Text)
            ' Closing the target fires the event, and the action shows DisplayMessageText after
            ' the "When Then: " prefix.
            target.Close()
            Assert.True(WaitFor(Function() Not Main.chkEnable.Checked AndAlso Main.lnkEvent.Enabled))
            Assert.Equal("When Then: It closed.", answers.All)
        End Using
    End Sub

    <Fact>
    Public Sub QuitClosesMainOnMainsOwnThread()
        ' Main hides its tray icon while closing, which hangs Mono on any other thread where a tray is shown.
        Core.Settings.SelectedEventCategory = Enumerations.EventCategory.Time
        Core.Settings.EventTime.WaitFor = Types.EventTime.Event.ElapsedTime
        Core.Settings.EventTime.ElapsedTime = Date.Today.AddSeconds(1)
        Core.Settings.ActionQuickies.Action = Types.ActionQuickies.enumQuickie.QuitWhenThen
        Dim closedOn As Threading.Thread = Nothing
        ' The handler records the thread Main is closing on.
        AddHandler Main.FormClosing, Sub() closedOn = Threading.Thread.CurrentThread
        Main.chkEnable.Checked = True
        Assert.True(WaitFor(Function() closedOn IsNot Nothing))
        ' The quit comes from the engine, yet Main must be closed on the test's thread, the one
        ' that made it.
        Assert.Same(Threading.Thread.CurrentThread, closedOn)
        ' Quitting also clears the shared reference to Main.
        Assert.Null(Common.Forms.Main)
    End Sub

    <Fact>
    Public Sub UntickingStopsTheWait()
        Core.Settings.SelectedEventCategory = Enumerations.EventCategory.Time
        Core.Settings.EventTime.WaitFor = Types.EventTime.Event.ElapsedTime
        Core.Settings.EventTime.ElapsedTime = Date.Today.AddSeconds(1)
        Main.chkEnable.Checked = True
        Assert.True(WaitFor(Function() Not Main.lnkEvent.Enabled))
        Main.chkEnable.Checked = False
        Assert.True(WaitFor(Function() Main.lnkEvent.Enabled))
        ' Waiting past the one-second target and pumping messages shows that the cancelled wait
        ' never acted.
        Threading.Thread.Sleep(1500)
        Application.DoEvents()
        Assert.Equal("When Then is remaining idle.", Main.tssGeneral.Text)

        ' Ticked again at once, only the newest wait acts.
        Using answers As New DialogAnswerer()
            ' Three quick toggles start two waits; the default Quickies message from the newest
            ' must appear once, and no second one within 1500 ms.
            Main.chkEnable.Checked = True
            Main.chkEnable.Checked = False
            Main.chkEnable.Checked = True
            Assert.True(WaitFor(Function() answers.Seen.Count > 0))
            Assert.False(WaitFor(Function() answers.Seen.Count > 1, 1500))
        End Using
    End Sub

    <Fact>
    Public Sub EnableWithoutItsWindowProcessOrAFutureTimeSaysSoAndClearsEnable()
        ' The ProcessItem is made while the process runs so it has a name, then the process is
        ' left to end.
        Dim sleeper As Process = Process.Start("sleep", "0.2")
        Dim ended As New Types.ProcessItem(sleeper)
        sleeper.WaitForExit()
        ' Each step changes only what the next refusal needs: the second case leaves ProcessItem
        ' unset, the third reuses Process with the ended item.
        Dim cases As New List(Of Action) From {
            Sub()
                Core.Settings.SelectedEventCategory = Enumerations.EventCategory.Window
                Core.Settings.EventWindow.WindowText = "No such window " & Guid.NewGuid().ToString()
            End Sub,
            Sub() Core.Settings.SelectedEventCategory = Enumerations.EventCategory.Process,
            Sub() Core.Settings.EventProcess.ProcessItem = ended,
            Sub()
                Core.Settings.SelectedEventCategory = Enumerations.EventCategory.Time
                Core.Settings.EventTime.TargetTime = Date.Now.AddMinutes(-1)
            End Sub}
        Using answers As New DialogAnswerer()
            For Each setUp As Action In cases
                setUp()
                ' Taken before each run, so the wait looks for this case's own message.
                Dim seen As Integer = answers.Seen.Count
                Assert.True(RunEngine())
                Assert.True(WaitFor(Function() answers.Seen.Count > seen))
            Next
            ' Seen keeps the order of cases, one refusal each.
            Assert.Equal({"Start: A window hasn't been selected or the selected one isn't open. Aborted.",
                          "Start: No process has been selected. Aborted.",
                          "Start: The '" & ended.Name & "' process isn't currently running. Aborted.",
                          "Start: The specified target date/time is in the past. Aborted."}, answers.Seen)
        End Using
        ' The status bar keeps the short form of the last refusal.
        Assert.Equal("Date/Time is in the past. Aborted.", Main.tssGeneral.Text)
    End Sub

    <Fact>
    Public Sub TheTrayMenuAndDoubleClickHideAndShowTheWindow()
        ' The item toggles the window and its text names the next action.
        Main.ctxSystray_ToggleWindow.PerformClick()
        Assert.False(Main.Visible)
        Assert.Equal("Show Window", Main.ctxSystray_ToggleWindow.Text)
        ' The tray icon's double-click is raised through its protected handler with a left button
        ' and two clicks.
        Raise(Main.NotifyIcon, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Assert.True(Main.Visible)
        Assert.Equal("Hide Window", Main.ctxSystray_ToggleWindow.Text)
    End Sub

    <Fact>
    Public Sub AboutLinksReachTheBrowserAndTheUpdateCheckAsksTheVersionService()
        ' Opened addresses are read back from this file, one per line.
        Dim log As String = BrowserLog()
        Dim port As Integer = New Uri(Loopback.Closed()).Port
        ' DefaultWebProxy is process-wide, so its value is kept to restore afterwards.
        Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
        Using about As New WT.Forms.About, answers As New DialogAnswerer(),
              service As Process = Process.Start(New ProcessStartInfo("mono", Repository("stubs/VersionService/bin/Debug/net48/VersionService.exe") & " " & port & " whenthen=0.61") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            about.Show()
            ClickLink(about.lnkWebsite)
            ClickLink(about.lnkTimelineWebsite)
            Raise(about.labInformation, "OnClick", EventArgs.Empty)
            Assert.True(WaitFor(Function() File.ReadAllLines(log).Length = 3))
            ' The three opens may land in any order, so the lines are sorted before comparing.
            Assert.Equal({"http://timeline.vendor.example", "http://www.vendor.example", "http://www.vendor.example/?id=donation"}, File.ReadAllLines(log).OrderBy(Function(line) line))

            ' The service stands where the vendor's address leads, as a proxy (see the README).
            Try
                WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
                ' Reading the first output line waits until the service is up before the check
                ' asks it.
                Assert.StartsWith("Version service on", service.StandardOutput.ReadLine())
                ClickLink(about.lnkCheckForUpdate)
            Finally
                ' Restored even if the check fails, so no later request goes through the service.
                WebRequest.DefaultWebProxy = proxy
                service.Kill()
            End Try
            ' The service reported 0.61, which the check compares with the 0.60 in use and reports
            ' as newer.
            Assert.Equal("Check for Update: A newer version (0.61) is available." & vbCrLf & "You have version 0.60.", answers.All)
        End Using
    End Sub

End Class
