Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Moving these into the gradient panel lets their transparent backgrounds show the
        ' gradient. Their locations stay the same because the panel sits at 0,0.
        picLogo.Parent = graMain
        labApplicationName.Parent = graMain
        labApplicationVersion.Parent = graMain
        labDisclaimer.Parent = graMain
        lnkWebsite.Parent = graMain

        labApplicationVersion.Text = Application.ProductVersion & " Beta"

    End Sub

    Private Sub lnkWebsite_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkWebsite.LinkClicked
        ' Opens the link with the project's browser launcher, as the other parts' About links do.
        VellaZa.Network.Common.LaunchBrowser("http://www.routermonitor.example", "")
    End Sub

End Class
