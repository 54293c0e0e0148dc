''' <summary>
''' Main window. On load it registers itself in Common.Forms.Main, then loads settings before
''' populating and displaying the monkeys.
''' </summary>
Public Class Main

    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' assign this form to the static Common module
        Common.Forms.Main = Me
        ' reposition controls
        VellaZa.GUI.Common.RepositionControl(picAbout, graBottom)
        VellaZa.GUI.Common.RepositionControl(picSettings, graBottom)
        VellaZa.GUI.Common.RepositionControl(lnkAbout, graBottom)
        VellaZa.GUI.Common.RepositionControl(lnkSettings, graBottom)
        VellaZa.GUI.Common.RepositionControl(cmdStart, graBottom)
        VellaZa.GUI.Common.RepositionControl(cmdStop, graBottom)
        ' load settings
        Common.Settings.Load()
        ' populate monkeys
        Core.Engine.PopulateMonkeys()
        ' display them
        Common.GUI.DisplayMonkeys()
    End Sub

    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    ''' <summary>
    ''' The checks run in order, and each failure returns before Core.Engine.Start. The
    ''' empty-directory test comes first, so IsWritable is never asked about an empty path.
    ''' </summary>
    Private Sub cmdStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStart.Click
        ' check we have some monkeys to work with
        If Core.Engine.List.Count = 0 Then
            MessageBox.Show("Please use the Settings window to specify" & vbCrLf & "the number of monkeys to use.", "No Monkeys", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' check we have an output directory specified
        If Common.Settings.Main.OutputDirectory.Length = 0 Then
            MessageBox.Show("Please use the Settings window to specify the" & vbCrLf & "output directory for the monkeys.", "No Output Directory", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' check the output directory is writable
        If VellaZa.IO.Path.IsWritable(Common.Settings.Main.OutputDirectory) = False Then
            MessageBox.Show("The selected output directory is not writable!" & vbCrLf & "    Directory: " & Common.Settings.Main.OutputDirectory, "Output Directory", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' make sure UI is responsive
        Application.DoEvents()
        ' start execution
        Core.Engine.Start()
    End Sub

    ''' <summary>
    ''' cmdStop is created disabled, so this handler only runs once something enables the button.
    ''' </summary>
    Private Sub cmdStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStop.Click
        ' make sure UI is responsive
        Application.DoEvents()
        ' stop execution
        Core.Engine.Stop()
    End Sub

    ''' <summary>
    ''' Only the first selected item is shown, and its Tag must hold a Types.Monkey.
    ''' </summary>
    Private Sub lvwMonkeys_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwMonkeys.DoubleClick
        ' check we have an item selected
        If lvwMonkeys.SelectedItems.Count = 0 Then Exit Sub
        ' get handle to selected Monkey record
        Dim Monkey As Types.Monkey = lvwMonkeys.SelectedItems(0).Tag
        ' display info about the selected monkey
        MessageBox.Show("Name: " & Monkey.Name & vbCrLf & _
                        "Status: " & Monkey.Status & vbCrLf & _
                        "Progress: " & Monkey.Progress, "Monkey", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub lnkAbout_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAbout.LinkClicked
        If MessageBox.Show("Infinite Monkeys v" & Application.ProductVersion.Substring(0, 4) & " by Alex Sample" & vbCrLf & vbCrLf & "Visit the author's site at http://www.author-site.example?", "About", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            VellaZa.Network.Common.LaunchBrowser(Common.Locations.Web.Website, "")
        End If
    End Sub

    Private Sub lnkSettings_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSettings.LinkClicked
        ' A new Settings form is made on every click and stored in Common.Forms.Settings.
        ' ShowDialog blocks until it closes; its FormClosing clears that reference, so it is
        ' disposed through its own.
        Common.Forms.Settings = New Forms.Settings
        Using Dialog As Forms.Settings = Common.Forms.Settings
            Dialog.ShowDialog(Me)
        End Using
    End Sub

End Class
