''' <summary>
''' The About form shows the product version and links to the website and donation pages. On load it
''' reparents the logo and labels onto the centre gradient panel, shifting each by that panel's
''' origin so they keep their on-screen positions. A timer then repaints the frame gradients and
''' corner patches with a colour whose blue part sweeps up and down. Closing the form stops the
''' timer and clears the shared reference in Common.Forms.About.
''' </summary>
Public Class About

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Reparent onto graCentre so the transparent backgrounds show its gradient.
        picLogo.Parent = graCentre
        labDisclaimer.Parent = graCentre
        labDonate.Parent = graCentre
        lnkWebsite.Parent = graCentre

        ' Designer positions are relative to the form. After reparenting, subtract graCentre's
        ' origin, e.g. picLogo (55,51) - (44,44) = (11,7).
        picLogo.Location = New Point(picLogo.Left - graCentre.Left, picLogo.Top - graCentre.Top)
        labDisclaimer.Location = New Point(labDisclaimer.Left - graCentre.Left, labDisclaimer.Top - graCentre.Top)
        labDonate.Location = New Point(labDonate.Left - graCentre.Left, labDonate.Top - graCentre.Top)
        lnkWebsite.Location = New Point(lnkWebsite.Left - graCentre.Left, lnkWebsite.Top - graCentre.Top)

        graTop.TextString = "SnoopFS v" & Application.ProductVersion.Substring(0, 4) & " Beta"

        tmrUpdateColours.Enabled = True
    End Sub

    Private Sub About_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stop ticks before the panels are disposed.
        tmrUpdateColours.Enabled = False
        ' This shared reference no longer points at the closing form.
        Common.Forms.About = Nothing
    End Sub

    Private Sub lnkWebsite_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkWebsite.LinkClicked
        VellaZa.Network.Common.LaunchBrowser(Common.Locations.Web.Website, "")
    End Sub

    Private Sub labDonate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles labDonate.Click
        VellaZa.Network.Common.LaunchBrowser(Common.Locations.Web.Donation, "")
    End Sub

    ''' <summary>
    ''' The PayPal picture and the donate label both open the same donation address.
    ''' </summary>
    Private Sub picPayPal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPayPal.Click
        VellaZa.Network.Common.LaunchBrowser(Common.Locations.Web.Donation, "")
    End Sub


    ''' <summary>
    ''' Each gradient gets only one end set, so the animated colour blends into each panel's fixed
    ''' other end.
    ''' </summary>
    Private Sub UpdateColours(ByVal Colour As Color)
        graTop.LeftColor = Colour
        graRight.RightColor = Colour
        graBottom.RightColor = Colour
        GradientPanel2.LeftColor = Colour
        labTopLeftColourPatch.BackColor = Colour
        labBottomRightColourPatch.BackColor = Colour
    End Sub

    ''' <summary>
    ''' _Blue starts at 216; _BlueDir 0 means rising and 1 means falling.
    ''' </summary>
    Public _Blue As Integer = 216
    Public _BlueDir As Integer = 0
    Private Sub tmrUpdateColours_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdateColours.Tick
        ' The colour is drawn before stepping, so the first tick shows 216 and blue stays between
        ' 40 and 255 inclusive.
        UpdateColours(System.Drawing.Color.FromArgb(236, 233, _Blue))

        If _BlueDir = 0 Then
            _Blue += 1
        Else
            _Blue -= 1
        End If

        ' Step is 1, so _Blue always hits 40 and 255 exactly and bounces between them, keeping
        ' FromArgb in range.
        If _Blue = 40 Then
            _BlueDir = 0
        ElseIf _Blue >= 255 Then
            _BlueDir = 1
        End If
    End Sub
End Class
