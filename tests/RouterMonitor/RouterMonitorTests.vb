Imports Xunit
Imports RouterMonitor.Common
Imports RouterMonitor.Core

''' <summary>
''' Settings.xml is a temporary file, and the router address points at loopback before any test runs.
''' </summary>
Public Class RouterMonitorTests

    ''' <summary>
    ''' Runs once before the first test of the class. The settings file goes to a random temporary
    ''' path, and the router address to a loopback port where nothing listens, so a download attempt
    ''' fails at once.
    ''' </summary>
    Shared Sub New()
        Locations.File.SettingsXML = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".xml")
        PointAt(Loopback.Closed())
    End Sub

    ''' <summary>
    ''' Replaces the current settings with new ones or the ones given, and keeps only the host and
    ''' port of the address as IP. Applying them makes the router locations and the update timer
    ''' follow.
    ''' </summary>
    Private Shared Sub PointAt(ByVal Address As String, Optional ByVal Current As SettingClasses = Nothing)
        Settings.Current = If(Current, New SettingClasses())
        Settings.Current.IP = New Uri(Address).Authority
        Settings.Apply()
    End Sub

    ''' <summary>
    ''' This thread's frmMain, the default instance the program's code fills.
    ''' </summary>
    Private Shared Function Main() As RouterMonitor.frmMain
        ' My.Forms keeps one default instance and makes a new one after that instance is disposed.
        Return RouterMonitor.My.MyProject.Forms.frmMain
    End Function

    ''' <summary>
    ''' The same, shown, so that its buttons and list answer; with no Settings.xml its Load keeps the settings.
    ''' </summary>
    Private Shared Function Shown() As RouterMonitor.frmMain
        ' With the file deleted, the form's Load finds nothing to load and keeps the settings
        ' PointAt put in place.
        IO.File.Delete(Locations.File.SettingsXML)
        Main().Show()
        Return Main()
    End Function

    Private Shared Function Rows() As String()
        ' Each row becomes its cells joined by bars, so one array compares whole rows.
        Return Main().lvwLog.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray()
    End Function

    Private Shared Sub SetLines(ByVal ParamArray Lines() As String)
        ' Lines is swapped under its own lock, so other code that locks it sees the list either
        ' before or after the swap.
        SyncLock NatList.Lines
            NatList.Lines.Clear()
            NatList.Lines.AddRange(Lines)
        End SyncLock
    End Sub

    <Fact>
    Public Sub ProcessListsEachEntryWithItsServiceAndAgeAndTheUptime()
        PointAt(Loopback.Closed())
        ' Ages are the current time less the last use: 3725 − 3605 = 120 seconds shows as 02:00,
        ' 3725 − 3725 as 00:00, and 3725 − 3000 = 725 as 12:05. The trailing x and the empty line
        ' are ignored, so three rows result.
        SetLines("curr time : 3725", "1) TCP 203.0.113.5:80 10.0.0.2:51234, last_use:3605", "2) UDP 198.51.100.7:53 10.0.0.2:40000, last_use:3725 x", "3) ICMP 198.51.100.8:0 10.0.0.3:0, last_use:3000", "")
        Engine.Process()
        Assert.Equal({" TCP|10.0.0.2|203.0.113.5|80 (http)|02:00", " UDP|10.0.0.2|198.51.100.7|53 (domain)|00:00", " ICMP|10.0.0.3|198.51.100.8|0 (Unknown)|12:05"}, Rows())
        ' The current time is the router's uptime: 3725 seconds is 1 hour, 2 minutes and 5
        ' seconds.
        Assert.Equal("01:02:05", GUI.StatusUptime)
        Assert.Equal("There are 3 connections listed.", GUI.StatusGeneral)

        ' Without the time line the age is unknown; an entry without a protocol keeps the one before.
        SetLines("1) UDP 203.0.113.5:443 10.0.0.2:5000, last_use:9", "2) 203.0.113.6:22 10.0.0.4:6000, last_use:9")
        Engine.Process()
        ' Both rows show Unknown for the age, the second, with no protocol, repeats UDP from the
        ' first, and each port carries its service name.
        Assert.Equal({" UDP|10.0.0.2|203.0.113.5|443 (https)|Unknown", " UDP|10.0.0.4|203.0.113.6|22 (ssh)|Unknown"}, Rows())
        Assert.Equal(0, Engine.CurrentTime)
    End Sub

    <Fact>
    Public Sub ManualUpdateDownloadsTheListAndReportsAMissingFileOrAnUnreachableRouter()
        ' A router that serves the list only at NATLIST.TXT and answers 404 for anything else.
        Using router As New Loopback(Sub(c)
                                         If c.Request.RawUrl = "/NATLIST.TXT" Then Loopback.Reply(c, "curr time : 5" & vbCrLf & "1) TCP 203.0.113.5:80 10.0.0.2:5000, last_use:1" & vbCrLf) Else c.Response.StatusCode = 404
                                     End Sub)
            PointAt(router.Address)
            ' Cleared first, so the wait below ends only when this download is ready.
            NatList.ReadyForProcessing = False
            Shown().cmdManualUpdate.PerformClick()
            WaitFor(Function() NatList.ReadyForProcessing)
            ' The CRLF that ends the body leaves an empty last line.
            Assert.Equal({"curr time : 5", "1) TCP 203.0.113.5:80 10.0.0.2:5000, last_use:1", ""}, NatList.Lines)
            Assert.Equal("Downloaded.", GUI.StatusNetwork)
            Assert.True(NatList.Test())

            ' Any other list name gets 404. Read downloads in the background, so the status is
            ' awaited until it leaves Downloading.
            Settings.Current.NatList = "missing.txt"
            Settings.Apply()
            NatList.Read()
            WaitFor(Function() GUI.StatusNetwork <> "Downloading..")
            Assert.Equal("Failed: Not Found", GUI.StatusNetwork)
            Assert.Equal("Error downloading missing.txt: (404) Not Found.", GUI.StatusGeneral)
            Assert.False(NatList.Test())
        End Using

        ' A router that drops the connection partway through the list.
        Dim dropping As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        dropping.Start()
        ' A server that reads the request, sends headers promising 1000 bytes with only one line
        ' of body, then waits and closes.
        Dim drop As New Threading.Thread(Sub()
                                             Using s As Net.Sockets.Socket = dropping.AcceptSocket()
                                                 s.Receive(New Byte(4095) {})
                                                 s.Send(Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Length: 1000" & vbCrLf & vbCrLf & "curr time : 5" & vbCrLf))
                                                 Threading.Thread.Sleep(200)
                                                 ' A linger time of zero makes the close at End Using
                                                 ' reset the connection, so the client sees the
                                                 ' transfer cut short.
                                                 s.LingerState = New Net.Sockets.LingerOption(True, 0)
                                             End Using
                                         End Sub)
        drop.Start()
        PointAt("http://" & dropping.LocalEndpoint.ToString() & "/")
        ' Test fails on the cut-off transfer, and the network status shows Failed.
        Assert.False(NatList.Test())
        Assert.Equal("Failed.", GUI.StatusNetwork)
        dropping.Stop()
        PointAt(Loopback.Closed())
        ' Cleared so that the message checked next must come from this call to a port where
        ' nothing listens.
        GUI.StatusGeneral = ""
        Assert.False(NatList.Test())
        Assert.StartsWith("Error downloading NATLIST.TXT: ", GUI.StatusGeneral)
    End Sub

    <Fact>
    Public Sub SelectingARowResolvesItsRemoteAddress()
        PointAt(Loopback.Closed())
        ' One row whose remote address is loopback.
        SetLines("curr time : 10", "1) TCP 127.0.0.1:80 127.0.0.1:5000, last_use:1")
        Engine.Process()
        GUI.StatusGeneral = ""
        ' Selecting a row starts the lookup of its remote address, which reports in the general
        ' status; the wait ends when the status is set again.
        Shown().lvwLog.Items(0).Selected = True
        WaitFor(Function() GUI.StatusGeneral.Length > 0)
        Assert.Equal("The selected IP resolves to localhost.", GUI.StatusGeneral)
    End Sub

    <Fact>
    Public Sub DNSLookupShowsTheDetailsOfTheRowOrAsksForOne()
        ' The details window fills its list on its own. The wait is for the Summary row, after
        ' which every row is read into a dictionary by its name.
        Using details As New RouterMonitor.frmIPDetails("127.0.0.1", "127.0.0.1")
            details.Show()
            WaitFor(Function() details.lvwDetails.Items.Cast(Of ListViewItem).Any(Function(i) i.Text = "Summary"))
            Dim Values As New Dictionary(Of String, String)
            For Each Row As ListViewItem In details.lvwDetails.Items
                Values(Row.Text) = Row.SubItems(1).Text
            Next
            Assert.Equal("localhost is currently connected to localhost.", Values("Summary"))
            Assert.Equal("True", Values("Is Loopback?"))
            Assert.Equal("This is not an IPv6 address.", Values("IPv6 Protocol"))
        End Using

        ' With the log empty, DNS lookup asks for a row in a message box.
        Main().lvwLog.Items.Clear()
        Using answers As New DialogAnswerer()
            Main().CtxLog_DNSLookUp.PerformClick()
            Assert.Equal("No Entry Selected: Please select an entry from the list first.", answers.All)
        End Using
    End Sub

    <Fact>
    Public Sub GeographyNamesTheCountryOfAHostNamesEnding()
        ' Lower-case country endings are known, while an upper-case ending, a name with no dot,
        ' and a trailing dot all give Unknown.
        Assert.Equal("United Kingdom", Geography.BaseOnEndingOfHostName("host.example.co.uk"))
        Assert.Equal("Italy", Geography.BaseOnEndingOfHostName("a.it"))
        Assert.Equal("Unknown", Geography.BaseOnEndingOfHostName("host.example.UK"))
        Assert.Equal("Unknown", Geography.BaseOnEndingOfHostName("localhost"))
        Assert.Equal("Unknown", Geography.BaseOnEndingOfHostName("host.uk."))
    End Sub

    <Fact>
    Public Sub SaveToFileWritesTheHeaderTheRowsAndTheTotalAsText()
        PointAt(Loopback.Closed())
        SetLines("curr time : 130", "1) TCP 203.0.113.5:80 10.0.0.2:5000, last_use:10")
        Engine.Process()
        Dim Name As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        ' The name is given ending in .log, while the file read below ends in .txt.
        Main().dlgSave.FileName = Name & ".log"
        ' The file dialog is answered with its own Save button, which keeps the name given.
        Dim Answer As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler Answer.Tick, Sub()
                                    Dim Dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
                                    Dim Buttons = If(Dialog Is Nothing, {}, Dialog.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.Cast(Of Control).Concat({c})))
                                    Dim Save = Buttons.OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Save")
                                    If Save IsNot Nothing Then Answer.Stop() : Save.PerformClick()
                                End Sub
        Main().ctxLog_SaveToFile.PerformClick()
        Answer.Dispose()
        ' The age is 130 − 10 = 120 seconds, shown as 02:00. The text is the header line, 79
        ' equals signs, the row, a blank line and then the total count.
        Assert.Equal("PROTOCOL   LOCALHOST           REMOTEHOST          PORT                     AGE" & vbCrLf & New String("="c, 79) & vbCrLf &
                     "     TCP   10.0.0.2            203.0.113.5         80 (http)              02:00" & vbCrLf & vbCrLf & "   TOTAL   1", IO.File.ReadAllText(Name & ".txt"))
    End Sub

    <Fact>
    Public Sub FiltersHighlightMatchesRaiseOnePopupAtATimeAndInvalidConnectionsCanBeHidden()
        ' Local, remote and port filters with wildcards, a popup for the port filter only, and
        ' invalid connections hidden.
        PointAt(Loopback.Closed(), New SettingClasses With {.LocalHostFilter = "10.0.0.*", .RemoteHostFilter = "198.51.*", .PortFilter = "443 (*", .PortFilterPopup = True, .HideInvalidConnections = True})
        Main().lvwLog.Items.Clear()
        ' Rows one to four match the local, remote, port and port filter in turn, and the fifth
        ' matches none. The last two, with an all-zero remote address or port 0, are hidden, which
        ' leaves five rows.
        GUI.AddLogItem("TCP", "10.0.0.2", "203.0.113.5", 80, 0)
        GUI.AddLogItem("TCP", "10.1.0.2", "198.51.100.7", 80, 0)
        GUI.AddLogItem("TCP", "10.1.0.2", "203.0.113.5", 443, 0)
        GUI.AddLogItem("TCP", "10.1.0.2", "203.0.113.6", 443, 0)
        GUI.AddLogItem("TCP", "10.1.0.2", "203.0.113.5", 22, 0)
        GUI.AddLogItem("TCP", "10.0.0.2", "0.0.0.0", 80, 0)
        GUI.AddLogItem("UDP", "10.0.0.2", "203.0.113.5", 0, 0)
        ' Matched rows get the light sky-blue background.
        Assert.Equal({True, True, True, True, False}, Main().lvwLog.Items.Cast(Of ListViewItem).Select(Function(i) i.BackColor = Color.LightSkyBlue))
        ' The popup names the remote host of the first port match, the third row, so the second
        ' 443 row did not replace it.
        Dim Popup As RouterMonitor.frmPopup = Forms.frmPopup
        Assert.Equal("Port Filter Matched", Popup.labTitle.Text)
        Assert.Contains("Remote: 203.0.113.5", Popup.labBody.Text)
        Assert.True(Popup.tmrAutoClose.Enabled)
        ' Closing the popup clears Forms.frmPopup.
        Popup.Close()
        Assert.Null(Forms.frmPopup)

        ' With hiding off, the all-zero address with port 443 is listed as the sixth row and
        ' raises a new popup.
        Settings.Current.HideInvalidConnections = False
        GUI.AddLogItem("TCP", "10.0.0.2", "0.0.0.0", 443, 0)
        Assert.Equal(6, Main().lvwLog.Items.Count)
        Assert.NotSame(Popup, Forms.frmPopup)
        Forms.frmPopup.Close()
    End Sub

    <Fact>
    Public Sub FilterHighlightingSavesTheFilters()
        PointAt(Loopback.Closed())
        Forms.frmMain = Main()
        Using window As New RouterMonitor.frmHighlighter()
            window.Show()
            window.txtRemoteHostFilter.Text = "203.0.113.*"
            window.chkRemoteHostFilterPopup.Checked = True
            window.cmdSave.PerformClick()
        End Using
        ' Fresh settings loaded from the file prove that the highlighter's Save wrote the remote
        ' filter and its popup choice.
        Settings.Current = New SettingClasses()
        Settings.Load()
        Assert.Equal("203.0.113.*", Settings.Current.RemoteHostFilter)
        Assert.True(Settings.Current.RemoteHostFilterPopup)
    End Sub

    <Fact>
    Public Sub RebootSendsTheLoginAndShowsTheRoutersAnswer()
        ' The header the router must receive: Basic, then the base64 of the user and password
        ' joined by a colon, in UTF-8.
        Dim Expected As String = "Basic " & Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("admin:secret"))
        Dim Restarts As Integer = 0
        ' Only a restart request with that header counts; anything else gets 401.
        Using router As New Loopback(Sub(c) If c.Request.RawUrl = "/restart.cgi" AndAlso c.Request.Headers("Authorization") = Expected Then Restarts += 1 Else c.Response.StatusCode = 401)
            PointAt(router.Address, New SettingClasses With {.Username = "admin", .Password = "secret"})
            ' Saved and loaded once, so the login used below has passed through the settings file.
            Settings.Save()
            Settings.Load()
            Using answers As New DialogAnswerer()
                ' The reboot link sends the login. On success no message shows and the link is
                ' enabled again.
                Raise(Main().lnkRouterReboot, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
                Assert.Equal(1, Restarts)
                Assert.Empty(answers.Seen)
                Assert.True(Main().lnkRouterReboot.Enabled)

                ' A wrong password gets 401 from the router, shown in a message, and no restart is
                ' counted.
                Settings.Current.Password = "wrong"
                RouterControl.Reboot()
                Assert.Equal(1, Restarts)
                Assert.Contains("(401) Unauthorized", answers.All)

                ' With no password nothing is sent, and the message that asks for login details is
                ' the second of the test.
                Settings.Current.Password = ""
                Raise(Main().lnkRouterReboot, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
                Assert.StartsWith("No Login Information: You need to enter", answers.Seen.Last())
                Assert.Equal(2, answers.Seen.Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SettingsAreSavedLoadedAppliedAndTested()
        Using router As New Loopback(Sub(c) Loopback.Reply(c, "curr time : 1"))
            ' The password holds a non-ASCII letter and the update rate is 3 seconds.
            PointAt(router.Address, New SettingClasses With {.Username = "user", .Password = "pässword", .UpdateRate = 3, .PortFilter = "80*"})
            Dim Address As String = Settings.Current.IP
            Settings.Save()
            ' The saved file must not hold the password as plain text, yet loading gives it back.
            Assert.DoesNotContain("pässword", IO.File.ReadAllText(Locations.File.SettingsXML))
            Settings.Current = New SettingClasses()
            Settings.Load()
            Assert.Equal({Address, "user", "pässword", "80*"}, {Settings.Current.IP, Settings.Current.Username, Settings.Current.Password, Settings.Current.PortFilter})
            ' Login is the router's root and the list is NATLIST.TXT under it; an update rate of 3
            ' becomes a 3000 ms timer.
            Assert.Equal("http://" & Address & "/", Locations.Router.Login)
            Settings.Apply()
            Assert.Equal("http://" & Address & "/NATLIST.TXT", Locations.Router.NatList)
            Assert.True(Main().tmrNetwork.Enabled)
            Assert.Equal(3000, Main().tmrNetwork.Interval)

            ' A damaged file leaves the settings as they were.
            IO.File.WriteAllText(Locations.File.SettingsXML, "<SettingClasses><IP>")
            ' The cut-off XML fails to load, and the address stays as it was.
            Settings.Load()
            Assert.Equal(Address, Settings.Current.IP)
            ' A rate of 0 turns the update timer off.
            Settings.Current.UpdateRate = 0
            Settings.Apply()
            Assert.False(Main().tmrNetwork.Enabled)

            Using window As New RouterMonitor.frmSettings(), answers As New DialogAnswerer()
                window.Show()
                ' Test reports success while the router answers. Once the router is disposed the
                ' address refuses, and Test reports failure.
                window.cmdTest.PerformClick()
                Assert.StartsWith("Test: Success", answers.All)
                router.Dispose()
                window.cmdTest.PerformClick()
                Assert.StartsWith("Test: Failure", answers.Seen.Last())
            End Using

            ' The window edits a copy: Cancel drops the edit, Save keeps it.
            For Each Save As Boolean In {False, True}
                Using window As New RouterMonitor.frmSettings()
                    window.Show()
                    ' The settings window edits a copy through its property grid, so only Save
                    ' copies the edit back.
                    CType(window.prpSettings.SelectedObject, SettingClasses).Username = "edited"
                    If Save Then window.cmdSave.PerformClick() Else window.cmdCancel.PerformClick()
                End Using
                Assert.Equal(If(Save, "edited", "user"), Settings.Current.Username)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndTheDisclaimer()
        Using about As New RouterMonitor.frmAbout()
            about.Show()
            Assert.EndsWith(" Beta", about.labApplicationVersion.Text)
            Assert.NotEmpty(about.labDisclaimer.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DNSToolsHandTheSelectedRowsRemoteHostAndTheWebsiteLinkItsAddressToTheBrowser()
        ' The browser log is set before any tool can launch.
        Dim log As String = BrowserLog()
        PointAt(Loopback.Closed())
        SetLines("curr time : 10", "1) TCP 127.0.0.1:80 127.0.0.1:5000, last_use:1")
        Engine.Process()
        Dim Window As RouterMonitor.frmMain = Shown()
        Dim Tools() As ToolStripMenuItem = {Window.ctxLog_DNSTools_TraceRoute, Window.ctxLog_DNSTools_ReverseDNS, Window.ctxLog_DNSTools_IPLocation, Window.ctxLog_DNSTools_IPWhoIs, Window.ctxLog_DNSTools_IPInformation}
        ' With no row selected nothing is opened; these start first, so a leak would be in the log below.
        Window.lvwLog.SelectedItems.Clear()
        ' With no row selected, each tool must open nothing; a launch here would add a line to the
        ' log.
        Array.ForEach(Tools, Sub(t) t.PerformClick())
        Window.lvwLog.Items(0).Selected = True
        ' With the row selected, each of the five tools hands the row's remote host to the
        ' browser, and the website link on the about window makes a sixth line.
        Array.ForEach(Tools, Sub(t) t.PerformClick())
        Using about As New RouterMonitor.frmAbout()
            about.Show()
            Raise(about.lnkWebsite, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(about.lnkWebsite.Links(0)))
        End Using
        ' Launches finish in any order, so the log is awaited until it has six lines and is
        ' compared sorted.
        Assert.True(WaitFor(Function() IO.File.ReadAllLines(log).Length >= 6))
        Assert.Equal({"http://www.dnsstuff.com:8080/tools/city.ch?ip=127.0.0.1", "http://www.dnsstuff.com:8080/tools/ipall.ch?domain=127.0.0.1", "http://www.dnsstuff.com:8080/tools/ptr.ch?ip=127.0.0.1",
                      "http://www.dnsstuff.com:8080/tools/tracert.ch?ip=127.0.0.1", "http://www.dnsstuff.com:8080/tools/whois.ch?ip=127.0.0.1", "http://www.routermonitor.example"}, IO.File.ReadAllLines(log).OrderBy(Function(l) l))
    End Sub

    <Fact>
    Public Sub StartsMinimisedWithAManualUpdateThenTheTrayShowsItAndTheKeysWork()
        ' Closing disposes the default instance, so Main() below makes a new one whose Load reads
        ' the saved settings.
        Main().Close()
        ' Minimised, with a manual update at start, against a port where nothing listens.
        PointAt(Loopback.Closed(), New SettingClasses With {.Minimised = True, .PerformManualUpdate = True})
        Settings.Save()
        GUI.StatusNetwork = ""
        Dim Window As RouterMonitor.frmMain = Main()
        ' Shown directly rather than through Shown(), so the settings file is kept and loaded.
        Window.Show()
        ' The form hides itself once loaded, and the manual update at start ends in failure.
        WaitFor(Function() Not Window.Visible AndAlso GUI.StatusNetwork = "Failed: Not Found")
        Assert.False(Window.Visible)
        Assert.Equal("Show Window", Window.ctxSystemMenu_ShowHide.Text)
        ' The tray menu item toggles the window's visibility and its own text.
        Window.ctxSystemMenu_ShowHide.PerformClick()
        Assert.True(Window.Visible)
        Assert.Equal("Hide Window", Window.ctxSystemMenu_ShowHide.Text)

        Using answers As New DialogAnswerer()
            ' F1 in the list looks for ReadMe.txt, and a double-click on the status bar shows both
            ' status texts in a message.
            Raise(Window.lvwLog, "OnKeyUp", New KeyEventArgs(Keys.F1))
            Window.tssGeneral.Text = "one"
            Window.tssHTTP.Text = "two"
            Raise(Window.stbStatus, "OnDoubleClick", EventArgs.Empty)
            Assert.Equal({"Help: ReadMe.txt not found!", "Status: General: one" & vbCrLf & "Network: two"}, answers.Seen)
        End Using

        ' The file is deleted so that the Load below reads only what closing writes.
        IO.File.Delete(Locations.File.SettingsXML)
        ' Escape in the list closes and disposes the form. Closing saves the settings again, so
        ' Minimised comes back from the new file.
        Raise(Window.lvwLog, "OnKeyUp", New KeyEventArgs(Keys.Escape))
        Assert.True(Window.IsDisposed)
        Settings.Current = New SettingClasses()
        Settings.Load()
        Assert.True(Settings.Current.Minimised)
    End Sub

End Class
