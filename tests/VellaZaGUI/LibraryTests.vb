Imports System.Net
Imports Xunit

Public Class FileTests

    <Fact>
    Public Sub IsWritableAndDataToFileAnswerForFoldersThatCanAndCannotBeWritten()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Dim missing As String = IO.Path.Combine(folder, "missing")
        ' An existing folder is writable and a missing one isn't; the empty folder afterwards
        ' shows the check leaves no file behind.
        Assert.True(VellaZa.IO.Path.IsWritable(folder))
        Assert.False(VellaZa.IO.Path.IsWritable(missing))
        Assert.Empty(IO.Directory.GetFiles(folder))

        Dim target As String = IO.Path.Combine(folder, "list.txt")
        ' The text is written exactly, CRLF included, and True is returned; a missing folder gives
        ' False instead of an exception.
        Assert.True(VellaZa.File.Output.DataToFile("one" & vbCrLf & "two", target))
        Assert.Equal("one" & vbCrLf & "two", IO.File.ReadAllText(target))
        Assert.False(VellaZa.File.Output.DataToFile("x", IO.Path.Combine(missing, "list.txt")))
    End Sub

    <Fact>
    Public Sub Base64RoundTripsAndLeavesPlainTextAsItIs()
        ' A non-ASCII character checks that the round trip keeps it intact.
        Dim encoded As String = VellaZa.Cryptography.Coding.Base64Encode("pässword:1")
        Assert.NotEqual("pässword:1", encoded)
        Assert.Equal("pässword:1", VellaZa.Cryptography.Coding.Base64Decode(encoded))
        ' "admin" is five characters, which isn't valid Base64, so it comes back unchanged.
        Assert.Equal("admin", VellaZa.Cryptography.Coding.Base64Decode("admin"))
        Assert.Equal("ti.oc.a", VellaZa.[String].General.Reverse("a.co.it"))
    End Sub

End Class

Public Class NetworkTests

    <Fact>
    Public Sub ResolvePortNamesKnownPortsFromTheServicesFile()
        ' Ports are named by their service entries, and a port with no entry gives "Unknown".
        Assert.Equal("http", VellaZa.Network.Common.ResolvePort(80))
        Assert.Equal("ssh", VellaZa.Network.Common.ResolvePort(22))
        Assert.Equal("Unknown", VellaZa.Network.Common.ResolvePort(64999))
    End Sub

    <Fact>
    Public Sub TouchUrlUsingCredentialsSendsBasicCredentials()
        ' This is the standard Basic header, "Basic " followed by the Base64 of UTF-8
        ' "user:password".
        Dim expected As String = "Basic " & Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("admin:secret"))
        ' The stub answers 200 only when the header matches exactly, and 401 otherwise.
        Using router As New Loopback(Sub(c) c.Response.StatusCode = If(c.Request.Headers("Authorization") = expected, 200, 401))
            ' Success gives an empty string; a failure gives text naming the status, and an
            ' address with nothing listening also gives non-empty text.
            Assert.Equal("", VellaZa.Network.HTTP.TouchUrlUsingCredentials(router.Address & "restart.cgi", "admin", "secret"))
            Assert.Contains("401", VellaZa.Network.HTTP.TouchUrlUsingCredentials(router.Address & "restart.cgi", "admin", "wrong"))
        End Using
        Assert.NotEqual("", VellaZa.Network.HTTP.TouchUrlUsingCredentials(Loopback.Closed(), "admin", "secret"))
    End Sub

    <Fact>
    Public Sub IsNewVersionAvailableComparesWithTheServiceAndSaysSo()
        ' The handler reads this variable on each request, so changing it changes the next reply.
        Dim latest As String = "0.61"
        Dim asked As String = ""
        Using service As New Loopback(Sub(c)
                                          asked = c.Request.RawUrl
                                          Loopback.Reply(c, latest & vbCrLf)
                                      End Sub)
            Using answers As New DialogAnswerer()
                ' True when the service's version is higher; the check URL is requested as given,
                ' path and query included.
                Assert.True(VellaZa.Network.Common.IsNewVersionAvailable("whenthen", "0.60", service.Address & "?id=whenthen&view=version"))
                Assert.Equal("/?id=whenthen&view=version", asked)
                latest = "0.60"
                Assert.False(VellaZa.Network.Common.IsNewVersionAvailable("whenthen", "0.60", service.Address))
                Assert.False(VellaZa.Network.Common.IsNewVersionAvailable("whenthen", "0.60", Loopback.Closed()))
                ' Three dialogs come in order: one naming the newer version, one saying this is
                ' the latest, and one for the failed request.
                Assert.Equal(3, answers.Seen.Count)
                Assert.Contains("newer version (0.61)", answers.Seen(0))
                Assert.Contains("latest version", answers.Seen(1))
                Assert.Contains("failed", answers.Seen(2))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub LaunchBrowserHandsTheAddressToTheBrowser()
        Dim log As String = BrowserLog()
        ' The address reaches the browser unchanged; Trim drops the line ending from the log.
        VellaZa.Network.Common.LaunchBrowser("http://www.vendor.example/?id=donation", "")
        WaitFor(Function() IO.File.ReadAllText(log).Length > 0)
        Assert.Equal("http://www.vendor.example/?id=donation", IO.File.ReadAllText(log).Trim())
    End Sub

End Class

Public Class ControlTests

    <Fact>
    Public Sub RepositionControlKeepsTheControlWhereItShowed()
        Using form As New Form()
            ' Panel at (44,44), picture at (55,51), both on the form: once the picture moves into
            ' the panel, (55-44, 51-44) = (11,7) keeps it where it showed.
            Dim panel As New Panel With {.Location = New Point(44, 44), .Size = New Size(200, 100)}
            Dim picture As New PictureBox With {.Location = New Point(55, 51)}
            form.Controls.AddRange({panel, picture})
            VellaZa.GUI.Common.RepositionControl(picture, panel)
            Assert.Same(panel, picture.Parent)
            Assert.Equal(New Point(11, 7), picture.Location)
        End Using
    End Sub

    <Fact>
    Public Sub DraggingMovesAndSizesTheForm()
        Using form As New Form With {.StartPosition = FormStartPosition.Manual, .Location = New Point(100, 100), .Size = New Size(300, 200)}
            Dim strip As New Label()
            form.Controls.Add(strip)
            ' A press at (10,10) gives the offset that the later moves are measured from.
            Dim offset As Point = VellaZa.Forms.Control.FormInitialiseMouseDown(New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
            ' A move at (15,30) with the left button shifts the form by (5,20) to (105,120); the
            ' next move, with no button held, leaves it there.
            VellaZa.Forms.Control.FormDragMouseMove(offset, strip, New MouseEventArgs(MouseButtons.Left, 0, 15, 30, 0))
            VellaZa.Forms.Control.FormDragMouseMove(offset, strip, New MouseEventArgs(MouseButtons.None, 0, 90, 90, 0))
            Assert.Equal(New Point(105, 120), form.Location)
            ' Together the two size moves take the form from 300×200 to 320×240.
            VellaZa.Forms.Control.FormSizeHorizontalMouseMove(offset, strip, New MouseEventArgs(MouseButtons.Left, 0, 10, 50, 0))
            VellaZa.Forms.Control.FormSizeVerticalMouseMove(offset, strip, New MouseEventArgs(MouseButtons.Left, 0, 30, 10, 0))
            Assert.Equal(New Size(320, 240), form.Size)
        End Using
    End Sub

    <Fact>
    Public Sub GradientPanelPaintsItsColoursAndRepaintsOnAChange()
        Using panel As New VellaZa.Controls.GradientPanel With {.Size = New Size(100, 20), .LeftColor = Color.Red, .RightColor = Color.Blue, .DisplayBottomBorder = True, .BorderColor = Color.Lime}
            Using shot As New Bitmap(100, 20)
                panel.DrawToBitmap(shot, New Rectangle(0, 0, 100, 20))
                ' The sample is taken at the left edge with some tolerance, since the gradient
                ' starts there from near-pure red.
                Dim left As Color = shot.GetPixel(0, 5)
                Assert.True(left.R > 240 AndAlso left.G < 15 AndAlso left.B < 15, left.ToString())
                ' The bottom row, y 19, is the border and must be exactly lime.
                Assert.Equal(Color.Lime.ToArgb(), shot.GetPixel(50, 19).ToArgb())
                ' Changing a colour must take effect on the next draw, now yellow at the left
                ' edge.
                panel.LeftColor = Color.Yellow
                panel.DrawToBitmap(shot, New Rectangle(0, 0, 100, 20))
                left = shot.GetPixel(0, 5)
                Assert.True(left.R > 240 AndAlso left.G > 240 AndAlso left.B < 15, left.ToString())
            End Using
        End Using
    End Sub

End Class
