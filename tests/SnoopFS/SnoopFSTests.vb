Imports System.IO
Imports System.Reflection
Imports SnoopFS.Forms
Imports Xunit

''' <summary>
''' The SnoopFS window and its engine, on a temporary folder watched like a drive. One class, so the
''' engine's shared watchers and settings are never used by two tests at once.
''' </summary>
Public Class SnoopFSTests
    Implements IDisposable

    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Window As Main

    ''' <summary>
    ''' Order matters: the folder exists before anything watches it, the settings are reset to
    ''' defaults so a filter flipped by one test doesn't carry into the next, and the engine is
    ''' started before the window is built and shown.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Folder)
        Common.Settings.Main = New Common.Settings.MainSettings
        Core.Engine.Start()
        Window = New Main
        Window.Show()
    End Sub

    ''' <summary>
    ''' Watching stops before the folder and everything in it are deleted; the window is closed only
    ''' if the test hasn't already disposed it, as the Exit test does.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Core.Engine.StopByDriveName(Folder)
        If Not Window.IsDisposed Then Window.Close()
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>
    ''' Finds the first history row whose second column, the full path, ends with the name, or
    ''' Nothing when there is none; the match is by suffix, so "first.txt" would also match a row
    ''' for "notfirst.txt".
    ''' </summary>
    Private Function Row(ByVal name As String) As ListViewItem
        Return Window.lvwHistory.Items.Cast(Of ListViewItem).FirstOrDefault(Function(i) i.SubItems(1).Text.EndsWith(name))
    End Function

    ''' <summary>
    ''' Polls until a row for the name shows up and returns False if the wait runs out first.
    ''' </summary>
    Private Function Logged(ByVal name As String) As Boolean
        Return WaitFor(Function() Row(name) IsNot Nothing)
    End Function

    ''' <summary>
    ''' Writes the file, and shortly after a visible one, so that once the second is logged the
    ''' first has had its chance.
    ''' </summary>
    Private Function LeftOut(ByVal name As String) As Boolean
        ' A random name has no leading dot, so the hidden filter never drops the marker.
        Dim marker As String = Path.GetRandomFileName()
        File.WriteAllText(Path.Combine(Folder, name), "x")
        File.WriteAllText(Path.Combine(Folder, marker), "x")
        ' The marker must be logged, or the test fails here instead of wrongly reporting the first
        ' file as left out.
        Assert.True(Logged(marker))
        ' The predicate never holds, so this call only lets 300 more go by for a late event about
        ' the first file.
        WaitFor(Function() False, 300)
        Return Row(name) Is Nothing
    End Function

    <Fact>
    Public Sub StartListsTheReadyDrivesCheckedAndLogsOneThatCantBeWatched()
        ' The menu holds the "Monitor Drives" heading and one more item, then one item per ready
        ' drive; each drive item must start checked.
        Dim ready = DriveInfo.GetDrives().Where(Function(d) d.IsReady).ToList()
        Dim items = Window.ctxDrives.Items
        Assert.Equal(ready.Count + 2, items.Count)
        Assert.Equal("Monitor Drives", items(0).Text)
        Assert.All(items.Cast(Of ToolStripItem).Skip(2), Sub(i) Assert.True(CType(i, ToolStripMenuItem).Checked))
        ' "/" throws when watched here: the program goes on with an Error row.
        Assert.Contains(Window.lvwHistory.Items.Cast(Of ListViewItem), Function(i) i.Text = "Error" AndAlso i.SubItems(1).Text.StartsWith("The / drive can't be watched"))
    End Sub

    <Fact>
    Public Sub CreatedRenamedAndDeletedFilesAreLoggedNewestFirst()
        ' The temporary folder is passed as a drive name, so the engine watches it the way it
        ' watches a drive root.
        Core.Engine.StartByDriveName(Folder)
        Dim first As String = Path.Combine(Folder, "first.txt")
        File.WriteAllText(first, "one")
        Assert.True(Logged("first.txt"))
        ' A rename is logged under the new name.
        File.Move(first, Path.Combine(Folder, "second.txt"))
        Assert.True(Logged("second.txt"))
        File.Delete(Path.Combine(Folder, "second.txt"))
        ' The newest row is at the top.
        Assert.True(WaitFor(Function() Window.lvwHistory.Items(0).Text = "Deleted" AndAlso Window.lvwHistory.Items(0).SubItems(1).Text.EndsWith("second.txt")))
        ' The labels repeat the latest event: its type, and the full path of the item.
        Assert.Equal("Deleted", Window.labType.Text)
        Assert.Equal(Path.Combine(Folder, "second.txt"), Window.labItem.Text)
    End Sub

    <Fact>
    Public Sub ADrivesMenuItemStopsAndStartsIt()
        ' The root item is found by the DriveInfo in its Tag; the ?. skips items whose Tag is
        ' Nothing.
        Dim root As ToolStripMenuItem = Window.ctxDrives.Items.Cast(Of ToolStripItem).OfType(Of ToolStripMenuItem).First(Function(i) CType(i.Tag, DriveInfo)?.Name = "/")
        Dim errors As Func(Of Integer) = Function() Window.lvwHistory.Items.Cast(Of ListViewItem).Count(Function(i) i.Text = "Error")
        ' Clicking unchecks and stops the drive, and clicking again checks and restarts it.
        root.PerformClick()
        Assert.False(root.Checked)
        root.PerformClick()
        Assert.True(root.Checked)
        ' "/" can't be watched, so the start at launch and the restart each add an Error row, two
        ' in all.
        Assert.Equal(2, errors())
        ' While this is in scope, dialog text is collected in answers instead of waiting on a
        ' user.
        Using answers As New DialogAnswerer()
            Window.ctxDrives.Items(0).PerformClick()
            Assert.Contains("Monitor Drives: These are the drives", answers.All)
        End Using

        Core.Engine.StartByDriveName(Folder)
        File.WriteAllText(Path.Combine(Folder, "on.txt"), "x")
        Assert.True(Logged("on.txt"))
        ' Once stopped, a new file must not be logged within the wait.
        Core.Engine.StopByDriveName(Folder)
        File.WriteAllText(Path.Combine(Folder, "off.txt"), "x")
        WaitFor(Function() False, 700)
        Assert.Null(Row("off.txt"))
    End Sub

    <Fact>
    Public Sub PauseStopsLoggingAndResumeStartsIt()
        Core.Engine.StartByDriveName(Folder)
        ' One button toggles; its first click pauses and reports it in the type label.
        Window.cmdPauseResume.PerformClick()
        Assert.Equal("Paused", Window.labType.Text)
        File.WriteAllText(Path.Combine(Folder, "paused.txt"), "x")
        WaitFor(Function() False, 700)
        Assert.Null(Row("paused.txt"))
        Window.cmdPauseResume.PerformClick()
        Assert.Equal("Resumed", Window.labType.Text)
        File.WriteAllText(Path.Combine(Folder, "resumed.txt"), "x")
        Assert.True(Logged("resumed.txt"))
    End Sub

    <Fact>
    Public Sub QuickFiltersFlipAndLeaveOutWhatTheyFilter()
        ' These are the defaults restored by the constructor: hidden and system filters on, the
        ' common-folders filter off.
        Assert.True(Window.ctxQuickFilters_Hidden.Checked AndAlso Window.ctxQuickFilters_System.Checked)
        Assert.False(Window.ctxQuickFilters_Common.Checked)
        Core.Engine.StartByDriveName(Folder)
        ' A name starting with a dot counts as hidden, so it is left out while the hidden filter
        ' is on.
        Assert.True(LeftOut(".hidden1"))

        ' One click changes both the stored setting and the menu check mark.
        Window.ctxQuickFilters_Hidden.PerformClick()
        Assert.False(Common.Settings.Main.QuickFilters.Hidden)
        Assert.False(Window.ctxQuickFilters_Hidden.Checked)
        File.WriteAllText(Path.Combine(Folder, ".hidden2"), "x")
        Assert.True(Logged(".hidden2"))

        ' The temporary folder is one of the system's busy folders.
        Window.ctxQuickFilters_Common.PerformClick()
        Assert.True(Window.ctxQuickFilters_Common.Checked)
        File.WriteAllText(Path.Combine(Folder, "busy.txt"), "x")
        WaitFor(Function() False, 700)
        Assert.Null(Row("busy.txt"))
    End Sub

    <Fact>
    Public Sub HistoryButtonAndDoubleClicksCollapseAndOpenTheWindow()
        ' 22 is the collapsed height and 285 the open one; the button and each double-click toggle
        ' between them.
        Window.cmdHistory.PerformClick()
        Assert.Equal(22, Window.Height)
        ' Raise is given the name of the control's protected event method, so the event fires as
        ' if the user had double-clicked.
        Raise(Window.labType, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(285, Window.Height)
        Raise(Window.graBkg, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(22, Window.Height)
        Raise(Window.labItem, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(285, Window.Height)
    End Sub

    <Fact>
    Public Sub DraggingThePanelMovesTheWindowAndTheSizerWidensIt()
        Dim place As Point = Window.Location
        Dim width As Integer = Window.Width
        ' Press at (5,100) and move to (25,90): the offset is +20 in x and -10 in y, and the
        ' window moves by exactly that.
        Raise(Window.graLeft, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 100, 0))
        Raise(Window.graLeft, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 25, 90, 0))
        Assert.Equal(New Point(place.X + 20, place.Y - 10), Window.Location)
        ' Press at x 1 and move to x 41 on the right sizer: the width grows by 40.
        Raise(Window.labSizerRight, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 50, 0))
        Raise(Window.labSizerRight, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 41, 50, 0))
        Assert.Equal(width + 40, Window.Width)
    End Sub

    <Fact>
    Public Sub ARowIsShownAndLaunchedOrItsErrorIsShown()
        Dim script As String = Path.Combine(Folder, "run.sh")
        Dim ran As String = Path.Combine(Folder, "ran")
        ' The script writes the "ran" file when it runs, so the file appearing proves the launch;
        ' chmod makes it executable.
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ran > '" & ran & "'" & vbLf)
        Process.Start("chmod", "+x """ & script & """").WaitForExit()
        ' A row added this way goes to the top, at index 0, which is then selected.
        Common.GUI.UpdateHistory("Created", script)
        Window.lvwHistory.Items(0).Selected = True
        Using answers As New DialogAnswerer()
            Raise(Window.lvwHistory, "OnDoubleClick", EventArgs.Empty)
            ' The double-click dialog shows the event type in capitals and the path.
            Assert.Contains("Selected Item: CREATED", answers.All)
            Assert.Contains(script, answers.All)
            Window.ctxHistory_LaunchItem.PerformClick()
            Assert.True(WaitFor(Function() File.Exists(ran)))

            ' A path that doesn't exist can't be launched, so an error dialog is expected.
            Common.GUI.UpdateHistory("Deleted", Path.Combine(Folder, "gone.txt"))
            Window.lvwHistory.Items(0).Selected = True
            Window.ctxHistory_LaunchItem.PerformClick()
            Assert.Contains("Launch Item: Error launching item", answers.All)
        End Using
    End Sub

    <Fact>
    Public Sub SettingsAndAboutOpenCloseAndAboutsLinksReachTheBrowser()
        Using answers As New DialogAnswerer()
            Window.cmdSettings.PerformClick()
            Window.cmdAbout.PerformClick()
            ' Each button opens one dialog, and Seen records them in the order they appeared.
            Assert.Equal({"Settings: ", "About: "}, answers.Seen)
        End Using
        Using settings As New Settings
            settings.Show()
            ' The property grid edits the shared settings object itself.
            Assert.Same(Common.Settings.Main, settings.prpSettings.SelectedObject)
            settings.cmdClose.PerformClick()
            Assert.True(settings.IsDisposed)
        End Using

        ' Addresses handed to the browser are written to this file, one per line.
        Dim log As String = BrowserLog()
        Using about As New About
            about.Show()
            Dim colour As Color = about.graTop.LeftColor
            ' The top panel's left colour changes on its own after Show.
            Assert.True(WaitFor(Function() about.graTop.LeftColor <> colour))
            Raise(about.lnkWebsite, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(about.lnkWebsite.Links(0)))
            Raise(about.picPayPal, "OnClick", EventArgs.Empty)
            Assert.True(WaitFor(Function() File.Exists(log) AndAlso File.ReadAllLines(log).Length = 2))
            ' Both launches may finish in either order, so the lines are sorted by length before
            ' comparing.
            Assert.Equal({Common.Locations.Web.Website, Common.Locations.Web.Donation}, File.ReadAllLines(log).OrderBy(Function(l) l.Length))
        End Using
    End Sub

    <Fact>
    Public Sub TrayHidesAndShowsTheWindowAndExitCloses()
        ' The toggle hides the window, and a double-click on the tray icon shows it again.
        Window.ctxSystray_ToggleWindow.PerformClick()
        Assert.False(Window.Visible)
        Raise(Window.NotifyIcon, "OnDoubleClick", EventArgs.Empty)
        Assert.True(Window.Visible)
        ' Exit disposes the window, clears the shared form reference and hides the tray icon.
        Window.ctxSystray_Exit.PerformClick()
        Assert.True(Window.IsDisposed)
        Assert.Null(Common.Forms.Main)
        Assert.False(Window.NotifyIcon.Visible)
    End Sub

End Class
