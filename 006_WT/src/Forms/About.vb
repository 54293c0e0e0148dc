' Shows the About dialog with the program version and links to web pages. On load it moves the
' logo, labels and website link inside the graBkg control so they draw on top of it. On closing it
' clears the shared reference in Common.Forms.About. Each link or label click opens a browser at
' an address from Common.Locations.Web, and the update link checks for a newer version.
Imports VellaZa.Network
Imports System.Windows.Forms

Namespace Forms
Public Class About
    Private ThisVersion As String = "0.60"
    
    Private Sub About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        labVersion.Text = "When Then v" & Application.ProductVersion.Substring(0, 4) & " Beta"

        ' Making graBkg the parent places each control inside it, so the control is drawn over
        ' graBkg and not beside it on the form.
        picLogo.Parent = graBkg
        labVersion.Parent = graBkg
        labDisclaimer.Parent = graBkg
        labInformation.Parent = graBkg
        labAuthor.Parent = graBkg

        lnkWebsite.Parent = graBkg
    End Sub

    Private Sub About_FormClosing(ByVal sender As Object, _
                                  ByVal e As FormClosingEventArgs) _
                                  Handles MyBase.FormClosing

        ' Clears the shared reference when the dialog closes.
        Common.Forms.About = Nothing
    End Sub

#Region " Weblinks "
    Private Sub lnkWebsite_LinkClicked(ByVal sender As System.Object, _
                                       ByVal e As LinkLabelLinkClickedEventArgs) _
                                       Handles lnkWebsite.LinkClicked

        VellaZa.Network.Common.LaunchBrowser(Common.Locations.Web.Website, "")
    End Sub
    Private Sub labInformation_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles labInformation.Click

        VellaZa.Network.Common.LaunchBrowser(Common.Locations.Web.Donation, "")
    End Sub

    Private Sub lnkTimelineWebsite_LinkClicked(ByVal sender As System.Object, _
                                               ByVal e As LinkLabelLinkClickedEventArgs) _
                                               Handles lnkTimelineWebsite.LinkClicked

        VellaZa.Network.Common.LaunchBrowser(Common.Locations.Web.Timeline, "")
    End Sub
    Private Sub lnkCheckForUpdate_LinkClicked(ByVal sender As System.Object, _
                                              ByVal e As LinkLabelLinkClickedEventArgs) _
                                              Handles lnkCheckForUpdate.LinkClicked

        ' The check uses the fixed ThisVersion field, not the ProductVersion shown in the label,
        ' so the two must be kept the same by hand.
        VellaZa.Network.Common.IsNewVersionAvailable("whenthen", ThisVersion, "")
    End Sub

#End Region

End Class
End Namespace
