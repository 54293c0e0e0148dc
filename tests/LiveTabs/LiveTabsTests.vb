Imports System.Reflection
Imports Xunit
Imports LiveTabs

''' <summary>
''' The six jobs of LiveTabs, each on the main form opened as the program opens it.
''' </summary>
Public Class LiveTabsTests

    ''' <summary>
    ''' The program's own main form, shown: Main_Load fills the window list and starts its timer.
    ''' </summary>
    Private Shared Function Open() As Forms.Main
        ' As at a fresh start, where no process count has been seen yet.
        GetType(Core.Windows).GetField("TotalProcesses", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, 0)
        ' The project's default instance of the form. Showing it runs Main_Load, and DoEvents lets
        ' the messages that follow the show run before the test acts.
        Dim main As Forms.Main = Global.LiveTabs.My.MyProject.Forms.Main
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>
    ''' One click at the given point, with no wheel movement.
    ''' </summary>
    Private Shared Function Mouse(ByVal button As MouseButtons, ByVal x As Integer, ByVal y As Integer) As MouseEventArgs
        Return New MouseEventArgs(button, 1, x, y, 0)
    End Function

    <Fact>
    Public Sub TheWindowListFillsAndKeepsItsSelectionEachSecond()
        Dim main As Forms.Main = Open()
        Try
            Dim list As ComboBox = main.cboWindowList
            ' The list holds more than one entry, each a tabProcess.
            Assert.True(list.Items.Count > 1)
            Assert.All(list.Items.Cast(Of Object), Sub(item) Assert.IsType(Of Types.tabProcess)(item))
            list.SelectedIndex = 1
            Dim first As Object = list.Items(0)
            ' One process more: the timer's next tick rebuilds the list.
            Using extra As Process = Process.Start("sleep", "30")
                ' Another process that ended meanwhile may even the count out; ending this one changes it again.
                If Not WaitFor(Function() list.Items(0) IsNot first, 3000) Then extra.Kill()
                ' A second wait, with the default ten seconds, covers the case where the kill was
                ' needed to change the count.
                WaitFor(Function() list.Items(0) IsNot first)
                If Not extra.HasExited Then extra.Kill()
            End Using
            ' The rebuilt list holds new objects yet keeps the second entry selected.
            Assert.NotSame(first, list.Items(0))
            Assert.Equal(1, list.SelectedIndex)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AddPutsATabForTheSelectedWindowWithItsThumbnailRegistered()
        Dim main As Forms.Main = Open()
        Try
            ' With nothing selected, Add must not create a tab.
            main.cboWindowList.SelectedIndex = -1
            main.cmdAddTab.PerformClick()
            Assert.Empty(Core.Tabs.List)

            main.cboWindowList.SelectedIndex = 0
            Dim selected As Object = main.cboWindowList.SelectedItem
            ' Adding the same entry twice gives two tabs. Each has its own thumbnail, registered
            ' for the main window's handle and shown in a 150 by 150 box on the form.
            main.cmdAddTab.PerformClick()
            main.cmdAddTab.PerformClick()
            Assert.Equal(2, Core.Tabs.List.Count)
            Assert.NotEqual(Core.Tabs.List(0).HandleThumb, Core.Tabs.List(1).HandleThumb)
            For Each tab As Types.Tab In Core.Tabs.List
                Assert.Same(selected, tab.tabProcess)
                Assert.Same(main, tab.PictureBox.Parent)
                Assert.Equal(New Size(150, 150), tab.PictureBox.Size)
                Assert.Equal(main.Handle, Glass.DesktopWindowManager.Thumbnails(tab.HandleThumb).Destination)
            Next
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ATabDragsWithTheLeftButtonAndStaysWhereItIsDropped()
        Dim main As Forms.Main = Open()
        Try
            Core.Tabs.Add(main.cboWindowList.Items(0))
            Dim box As PictureBox = Core.Tabs.List(0).PictureBox
            ' A drag with the right button must not move the box.
            Raise(box, "OnMouseDown", Mouse(MouseButtons.Right, 10, 10))
            Raise(box, "OnMouseMove", Mouse(MouseButtons.Right, 50, 50))
            Assert.Equal(Point.Empty, box.Location)

            ' The press at (10, 20) is the grab point. The move to (60, 50) is 50 right and 30
            ' down, which takes the box to (50, 30). In the moved box, (20, 30) is 10 and 10 from
            ' the grab point, so the box ends at (60, 40).
            Raise(box, "OnMouseDown", Mouse(MouseButtons.Left, 10, 20))
            Assert.Equal(Cursors.SizeAll, box.Cursor)
            Raise(box, "OnMouseMove", Mouse(MouseButtons.Left, 60, 50))
            ' The box has moved under the mouse, so the next point is in its new place.
            Raise(box, "OnMouseMove", Mouse(MouseButtons.Left, 20, 30))
            Raise(box, "OnMouseUp", Mouse(MouseButtons.Left, 20, 30))
            ' Once the button is up, a move with no button leaves the box where it was dropped.
            Raise(box, "OnMouseMove", Mouse(MouseButtons.None, 90, 90))
            Assert.Equal(New Point(60, 40), box.Location)
            Assert.Equal(Cursors.Default, box.Cursor)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClosingTheWindowUnregistersEveryTabsThumbnail()
        Dim main As Forms.Main = Open()
        ' Two tabs from the first two entries, both thumbnails registered before the close.
        Core.Tabs.Add(main.cboWindowList.Items(0))
        Core.Tabs.Add(main.cboWindowList.Items(1))
        Dim thumbnails As List(Of IntPtr) = Core.Tabs.List.Select(Function(tab) tab.HandleThumb).ToList()
        Assert.All(thumbnails, Sub(handle) Assert.True(Glass.DesktopWindowManager.Thumbnails.ContainsKey(handle)))
        ' Closing the form is the act here, so there is no Finally. The close must empty the tab
        ' list and unregister each thumbnail.
        main.Close()
        Assert.Empty(Core.Tabs.List)
        Assert.All(thumbnails, Sub(handle) Assert.False(Glass.DesktopWindowManager.Thumbnails.ContainsKey(handle)))
    End Sub

    <Fact>
    Public Sub AboutAsksAndYesHandsTheAddressToTheBrowser()
        ' The browser variables are set before the form opens.
        Dim log As String = BrowserLog()
        Dim main As Forms.Main = Open()
        Try
            Using answers As New DialogAnswerer(DialogResult.Yes)
                main.cmdAbout.PerformClick()
                Assert.StartsWith("About: Live Tabs PROTOTYPE", answers.All)
            End Using
            WaitFor(Function() IO.File.ReadAllText(log).Length > 0)
            ' Trim drops the line end that the browser script writes.
            Assert.Equal("http://www.author-site.example", IO.File.ReadAllText(log).Trim())
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DraggingTheBodyMovesTheWindow()
        Dim main As Forms.Main = Open()
        Try
            Dim start As Point = main.Location
            ' The cursor is placed on the form's body and the mouse messages go straight to
            ' WndProc. The window must follow the cursor's move of (40, 30) while the button is
            ' held, and ignore the later move of (50, 50) after the button is released.
            Cursor.Position = main.PointToScreen(New Point(300, 100))
            Raise(main, "WndProc", Message.Create(main.Handle, &H201, IntPtr.Zero, IntPtr.Zero)) ' WM_LBUTTONDOWN
            Cursor.Position += New Size(40, 30)
            Raise(main, "WndProc", Message.Create(main.Handle, &H200, New IntPtr(1), IntPtr.Zero)) ' WM_MOUSEMOVE, left held
            Raise(main, "WndProc", Message.Create(main.Handle, &H202, IntPtr.Zero, IntPtr.Zero)) ' WM_LBUTTONUP
            Cursor.Position += New Size(50, 50)
            Raise(main, "WndProc", Message.Create(main.Handle, &H200, IntPtr.Zero, IntPtr.Zero))
            Assert.Equal(start + New Size(40, 30), main.Location)
        Finally
            main.Close()
        End Try
    End Sub

End Class
