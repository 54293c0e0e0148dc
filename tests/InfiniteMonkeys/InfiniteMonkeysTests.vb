Imports InfiniteMonkeys
Imports Xunit

''' <summary>
''' Infinite Monkeys' jobs through its own window and dialog, then the rules they rest on. The
''' settings file is moved into the test's own folder, away from the user's.
''' </summary>
Public Class InfiniteMonkeysTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh folder under the temporary path for each test, since xUnit makes a new instance of
    ''' the class for every test. It holds the settings file and any monkeys' output, and Dispose
    ''' deletes it with all it contains.
    ''' </summary>
    Private ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    ''' <summary>
    ''' The form that the latest Open created, or Nothing when the test never opened one. Open and
    ''' Dispose dispose it, so no window outlives its test.
    ''' </summary>
    Private Window As Main

    ''' <summary>
    ''' Settings, Main and Engine hold shared state that outlives a test. Each test therefore starts
    ''' with the settings path inside its own folder, default settings in memory and a running count
    ''' of zero.
    ''' </summary>
    Public Sub New()
        IO.Directory.CreateDirectory(Folder)
        ' The "config" folder doesn't exist yet, as with a new user.
        Common.Locations.File.Settings = IO.Path.Combine(Folder, "config", "Infinite Monkeys.xml")
        Common.Settings.Main = New Types.Settings
        Core.Engine.TotalRunning = 0
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Window IsNot Nothing Then Window.Dispose()
        IO.Directory.Delete(Folder, True)
    End Sub

    ''' <summary>
    ''' Saves these settings, then opens the window as at a start, from the file.
    ''' </summary>
    Private Sub Open(ByVal Monkeys As Integer, ByVal Size As Integer, ByVal Files As Integer, ByVal Output As String)
        ' The settings go to the file and memory is reset to defaults. The values the window shows
        ' must then have come back through loading the file, as at a program start.
        Common.Settings.Main = New Types.Settings With {.TotalMonkeys = Monkeys, .OutputSize = Size, .TotalFiles = Files, .OutputDirectory = Output}
        Common.Settings.Save()
        Common.Settings.Main = New Types.Settings
        ' A test may call Open several times (the refusal test calls it once per case), so the
        ' previous window is disposed first.
        If Window IsNot Nothing Then Window.Dispose()
        Window = New Main()
        Window.Show()
    End Sub

    Private Shared Sub Click(ByVal Link As LinkLabel)
        ' LinkLabel has no PerformClick, so the click is raised through the protected handler with
        ' the label's first link.
        Raise(Link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Link.Links(0)))
    End Sub

    ''' <summary>
    ''' Clicks the Settings link and runs Act on the dialog once it shows. Returns whether Act
    ''' closed the dialog; otherwise it is closed here.
    ''' </summary>
    Private Function InSettings(ByVal Act As Action(Of Forms.Settings)) As Boolean
        ' Clicking Settings opens a modal dialog, so the click at the end does not return until
        ' the dialog closes, and the timer ticks inside that dialog's message loop. The first tick
        ' that finds the dialog visible runs Act. A later tick that still finds it open closes it
        ' and marks it forced, which makes the result False. An exception from Act is kept and
        ' thrown after the dialog has returned, so a failed assertion inside Act fails the test.
        Dim acted As Boolean = False, forced As Boolean = False, failure As Exception = Nothing
        Using poll As New Timer With {.Interval = 300}
            AddHandler poll.Tick, Sub()
                                      Dim dialog As Forms.Settings = Common.Forms.Settings
                                      If dialog Is Nothing OrElse Not dialog.Visible Then Return
                                      If acted Then
                                          forced = True
                                          dialog.Close()
                                          Return
                                      End If
                                      acted = True
                                      Try
                                          ' The answerer is made after the dialog opened, so it
                                          ' counts the dialog as already known and closes only the
                                          ' message boxes that Act's steps raise.
                                          Using answers As New DialogAnswerer()
                                              Act(dialog)
                                          End Using
                                      Catch ex As Exception
                                          failure = ex
                                      End Try
                                  End Sub
            ' Started before the click, because the click blocks until the dialog closes.
            poll.Start()
            Click(Window.lnkSettings)
        End Using
        If failure IsNot Nothing Then Throw New Exception("In the dialog", failure)
        Return acted AndAlso Not forced
    End Function

    <Fact>
    Public Sub WindowListsTheMonkeysOfTheSettingsWaiting()
        ' Four monkeys in the saved settings give four rows with four different names, each one
        ' waiting.
        Open(4, 2048, 1, Folder)
        Dim rows = Window.lvwMonkeys.Items.Cast(Of ListViewItem)()
        Assert.Equal(4, rows.Select(Function(row) row.Text).Distinct().Count())
        Assert.All(rows, Sub(row) Assert.Equal("Waiting.", row.SubItems(1).Text))
    End Sub

    <Fact>
    Public Sub SettingsDialogShowsChangesAndSavesTheSettings()
        Open(3, 2048, 5, Folder)
        Dim output As String = IO.Path.Combine(Folder, "out")
        Dim shown As String = "", letter As Boolean, digit As Boolean
        ' The dialog first shows the values loaded from the file. A letter key in the files box is
        ' suppressed while a digit in the size box is not. Then new values are typed and saved.
        Assert.True(InSettings(Sub(dialog)
                                   shown = dialog.txtOutputDirectory.Text & "|" & dialog.txtBufferSize.Text & "|" & dialog.txtTotalFiles.Text & "|" & dialog.labTotalMonkeys.Text & "|" & dialog.labPriority.Text
                                   Dim typed As New KeyEventArgs(Keys.A)
                                   Raise(dialog.txtTotalFiles, "OnKeyDown", typed)
                                   letter = typed.SuppressKeyPress
                                   typed = New KeyEventArgs(Keys.D7)
                                   Raise(dialog.txtBufferSize, "OnKeyDown", typed)
                                   digit = typed.SuppressKeyPress
                                   dialog.txtOutputDirectory.Text = output
                                   dialog.trkTotalMonkeys.Value = 2
                                   dialog.trkMonkeyPriority.Value = 6
                                   dialog.txtBufferSize.Text = "4096"
                                   dialog.txtTotalFiles.Text = "2"
                                   dialog.cmdSave.PerformClick()
                               End Sub))
        ' A monkey count of 3 shows as "3 (threads)", and the default priority shows as Normal.
        Assert.Equal(Folder & "|2048|5|3 (threads)|Normal", shown)
        Assert.True(letter)
        Assert.False(digit)
        ' Saving with two monkeys rebuilds the window's list at once.
        Assert.Equal(2, Window.lvwMonkeys.Items.Count)

        ' Loaded again at the next start.
        Common.Settings.Main = New Types.Settings
        ' Loading again into fresh defaults proves that Save wrote the file; the priority bar set
        ' to 6 comes back as Highest.
        Common.Settings.Load()
        Dim saved As Types.Settings = Common.Settings.Main
        Assert.Equal({output, "2", "4096", "2", "Highest"}, {saved.OutputDirectory, saved.TotalMonkeys.ToString, saved.OutputSize.ToString, saved.TotalFiles.ToString, saved.MonkeyPriorities.ToString})

        ' Cancel, and Escape in the folder box, close without saving.
        Dim file As String = IO.File.ReadAllText(Common.Locations.File.Settings)
        ' Both ways of closing must leave the file exactly as it was and keep the output folder
        ' saved above in memory.
        Assert.True(InSettings(Sub(dialog)
                                   dialog.txtOutputDirectory.Text = Folder
                                   dialog.cmdCancel.PerformClick()
                               End Sub))
        Assert.True(InSettings(Sub(dialog)
                                   dialog.txtOutputDirectory.Text = Folder
                                   Raise(dialog.txtOutputDirectory, "OnKeyDown", New KeyEventArgs(Keys.Escape))
                               End Sub))
        Assert.Equal(file, IO.File.ReadAllText(Common.Locations.File.Settings))
        Assert.Equal(output, Common.Settings.Main.OutputDirectory)
    End Sub

    <Fact>
    Public Sub StartRefusesWithoutMonkeysFolderOrWritableFolder()
        Dim missing As String = IO.Path.Combine(Folder, "missing")
        ' Each tuple is a monkey count, an output folder and the start of the expected message: no
        ' monkeys, an empty folder, and a folder that doesn't exist.
        For Each refusal In {(0, Folder, "No Monkeys: "), (2, "", "No Output Directory: "), (2, missing, "Output Directory: The selected output directory is not writable!")}
            Open(refusal.Item1, 2048, 1, refusal.Item2)
            Using answers As New DialogAnswerer()
                Window.cmdStart.PerformClick()
                Assert.StartsWith(refusal.Item3, answers.All)
            End Using
            ' A refused start leaves Start enabled and no monkey running.
            Assert.True(Window.cmdStart.Enabled)
            Assert.Equal(0, Core.Engine.TotalRunning)
        Next
        ' The settings file sits in the config subfolder, which GetFiles doesn't list, so an empty
        ' result means no refused start wrote output.
        Assert.Empty(IO.Directory.GetFiles(Folder))
    End Sub

    <Fact>
    Public Sub MonkeysTypeTheirFilesAndStartComesBack()
        Open(2, 2048, 3, Folder)
        ' Start disables itself and enables Stop at once; the run is then awaited for up to 20
        ' seconds while messages are pumped.
        Window.cmdStart.PerformClick()
        Assert.False(Window.cmdStart.Enabled)
        Assert.True(Window.cmdStop.Enabled)
        Assert.True(WaitFor(Function() Window.cmdStart.Enabled, 20000))

        Assert.False(Window.cmdStop.Enabled)
        Assert.Equal(0, Core.Engine.TotalRunning)
        Dim files() As String = IO.Directory.GetFiles(Folder, "*.txt")
        ' Two monkeys with three files each write six files, each named by its monkey and a number
        ' from 1 to 3.
        Assert.Equal(6, files.Length)
        For Each row As ListViewItem In Window.lvwMonkeys.Items
            Assert.Equal("Finished.", row.SubItems(1).Text)
            Assert.Equal("3 of 3", row.SubItems(2).Text)
            For n As Integer = 1 To 3
                Dim typed() As Byte = IO.File.ReadAllBytes(IO.Path.Combine(Folder, row.Text & " " & n & ".txt"))
                Assert.Equal(2048, typed.Length)
                ' Each file holds exactly the 2048 bytes set, all of them printable ASCII from
                ' space to tilde.
                Assert.All(typed, Sub(b) Assert.InRange(b, CByte(32), CByte(126)))
            Next
        Next
        ' Two different files must differ, so the typing is not the same text in every file.
        Assert.NotEqual(IO.File.ReadAllBytes(files(0)), IO.File.ReadAllBytes(files(1)))
    End Sub

    <Fact>
    Public Sub StopEndsTheRunAndTheBufferIsCapped()
        ' A long run of 1000 files of 1048576 bytes each, so Stop comes while the monkeys are
        ' typing.
        Open(2, 1048576, 1000, Folder)
        ' Past the dialog's own cap, the engine caps the size itself.
        Common.Settings.Main.OutputSize = 250000000
        Window.cmdStart.PerformClick()
        ' The 250000000 set in memory after loading reaches the engine, which gives each monkey
        ' 100000000.
        Assert.All(Core.Engine.List, Sub(monkey) Assert.Equal(100000000, monkey.BufferSize))
        Window.cmdStop.PerformClick()
        ' Stop re-enables Start at once while the monkeys wind down on their own threads, so the
        ' test waits for the running count to reach zero.
        Assert.True(Window.cmdStart.Enabled)
        Assert.False(Window.cmdStop.Enabled)
        Assert.True(WaitFor(Function() Core.Engine.TotalRunning = 0, 20000))
        Assert.All(Core.Engine.List, Sub(monkey) Assert.Equal("Stopped.", monkey.Status))
        ' A stopped run may leave up to one file per monkey.
        Assert.InRange(IO.Directory.GetFiles(Folder, "*.txt").Length, 0, 2)
    End Sub

    <Fact>
    Public Sub DoubleClickShowsTheMonkey()
        Open(2, 2048, 1, Folder)
        ' Selecting the second row and raising the double-click shows a message box titled Monkey.
        ' It holds the name, status and progress of the second monkey in the engine's list.
        Window.lvwMonkeys.Items(1).Selected = True
        Using answers As New DialogAnswerer()
            Raise(Window.lvwMonkeys, "OnDoubleClick", EventArgs.Empty)
            Assert.Equal("Monkey: Name: " & Core.Engine.List(1).Name & vbCrLf & "Status: Waiting." & vbCrLf & "Progress: 0", answers.All)
        End Using
    End Sub

    <Fact>
    Public Sub AboutHandsTheWebsiteToTheBrowserOnYes()
        Open(1, 2048, 1, Folder)
        Dim log As String = BrowserLog()
        ' The first About click is answered No, which must hand nothing to the browser; the
        ' second, answered Yes, must hand over the website.
        Using answers As New DialogAnswerer(DialogResult.No)
            Click(Window.lnkAbout)
            answers.Answer = DialogResult.Yes
            Click(Window.lnkAbout)
            Assert.Equal(2, answers.Seen.Count)
            Assert.StartsWith("About: Infinite Monkeys v", answers.Seen(1))
        End Using
        Assert.True(WaitFor(Function() IO.File.ReadAllText(log).Length > 0))
        ' The browser script runs in its own process, so its log is awaited. A single line holding
        ' the website shows that only the Yes answer launched it.
        Assert.Equal(Common.Locations.Web.Website & vbLf, IO.File.ReadAllText(log))
    End Sub

    <Fact>
    Public Sub SaveFallsBackForSizesAndCountsOutOfRange()
        Open(1, 2048, 5, Folder)
        ' 250000000 is beyond the dialog's range and falls back to 100000000; an empty file count
        ' falls back to 10.
        InSettings(Sub(dialog)
                       dialog.txtBufferSize.Text = "250000000"
                       dialog.txtTotalFiles.Text = ""
                       dialog.cmdSave.PerformClick()
                   End Sub)
        Assert.Equal(100000000, Common.Settings.Main.OutputSize)
        Assert.Equal(10, Common.Settings.Main.TotalFiles)
        InSettings(Sub(dialog)
                       ' 512 is below the range and falls back to 1048576; a count of 3 is kept.
                       dialog.txtBufferSize.Text = "512"
                       dialog.txtTotalFiles.Text = "3"
                       dialog.cmdSave.PerformClick()
                   End Sub)
        Assert.Equal(1048576, Common.Settings.Main.OutputSize)
        Assert.Equal(3, Common.Settings.Main.TotalFiles)
    End Sub

    <Fact>
    Public Sub LoadKeepsTheDefaultsWithoutAFileAndTheSettingsWithABrokenOne()
        ' The config folder doesn't exist yet, so Load finds no file and the defaults stay.
        Common.Settings.Load()
        Dim first As Types.Settings = Common.Settings.Main
        Assert.Equal({"", "3", "1048576", "10", "Normal"}, {first.OutputDirectory, first.TotalMonkeys.ToString, first.OutputSize.ToString, first.TotalFiles.ToString, first.MonkeyPriorities.ToString})
        first.TotalMonkeys = 7
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Common.Locations.File.Settings))
        ' Given cut-off XML, Load must keep the same settings object in place rather than replace
        ' it.
        IO.File.WriteAllText(Common.Locations.File.Settings, "<Settings><TotalMonkeys>x")
        Common.Settings.Load()
        Assert.Same(first, Common.Settings.Main)
    End Sub

    <Fact>
    Public Sub UniqueNamesSkipTakenNamesAndFallBackToNumbers()
        Common.Settings.Main.TotalMonkeys = 100
        ' A hundred monkeys all get distinct names.
        Core.Engine.PopulateMonkeys()
        Assert.Equal(100, Core.Engine.List.Select(Function(monkey) monkey.Name).Distinct().Count())
        Core.Engine.ClearMonkeys()
        ' Every distinct name from 20000 random draws is taken, so GetUniqueName has to fall back
        ' to a name made only of digits.
        For Each name As String In Enumerable.Range(0, 20000).Select(Function(i) Types.Monkey.GetRandomName()).Distinct()
            Core.Engine.AddMonkey(name)
        Next
        Assert.Matches("^[0-9]+$", Core.Engine.GetUniqueName())
        ' Engine.List is shared, so the monkeys are cleared for the next test.
        Core.Engine.ClearMonkeys()
    End Sub

    <Fact>
    Public Sub MonkeysThatCannotWriteFailAndStillCountThemselvesOut()
        Dim output As String = IO.Path.Combine(Folder, "out")
        IO.Directory.CreateDirectory(output)
        Open(2, 2048, 3, output)
        Window.cmdStart.PerformClick()
        ' The monkeys wait for the window's thread before typing.
        IO.Directory.Delete(output)
        Assert.True(WaitFor(Function() Window.cmdStart.Enabled, 20000))
        ' Each failed monkey still lowers the running count, so the count returns to zero and
        ' Start comes back.
        Assert.Equal(0, Core.Engine.TotalRunning)
        Assert.All(Core.Engine.List, Sub(monkey) Assert.Equal("Failed.", monkey.Status))
    End Sub

End Class
