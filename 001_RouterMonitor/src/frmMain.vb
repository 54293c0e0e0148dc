Partial Public Class frmMain

#Region "Form Event Handlers"

    ''' <summary>
    ''' Settings are loaded before the timers start, so the Minimised and PerformManualUpdate checks
    ''' and the first ticks see the stored values. tmrNetwork is not started here and the designer
    ''' leaves it disabled.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Apply the global form variable to this form.
        Common.Forms.frmMain = Me

        'Load all the settings.
        Common.Settings.Load()
        Common.Settings.Apply()

        ' Start the timers rolling.
        tmrUpdateStatus.Enabled = True
        tmrProcessNatList.Enabled = True

        'Start Minimised? Does the user want to start minimised? Yes? Ok, set the timer in motion ..
        If Common.Settings.Current.Minimised Then tmrStartMinimised.Enabled = True

        'Does the user want a manual refresh upon start capability? Yes? Ok, go ahead.
        If Common.Settings.Current.PerformManualUpdate Then cmdManualUpdate.PerformClick()

    End Sub

    ''' <summary>
    ''' Escape, the tray Exit item and the close box all end here, so settings are saved on each of
    ''' those paths.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        Common.Settings.Save()

        ' Stop the timers ..
        tmrUpdateStatus.Enabled = False
        tmrNetwork.Enabled = False
        tmrProcessNatList.Enabled = False
        tmrStartMinimised.Enabled = False
        ' Under Mono a tray icon still shown at exit hangs the process while it shuts down.
        icnNotify.Visible = False

    End Sub

    Private Sub cmdManualUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdManualUpdate.Click

        'We will perform a manual refresh ..
        Core.NatList.Read()

    End Sub

    Private Sub ctxLog_SaveToFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxLog_SaveToFile.Click

        'Variables.
        Dim List As String
        Dim Item As ListViewItem

        'Set the options for the save dialog box.
        dlgSave.Title = "Enter filename for this list ..."
        ' Whatever filter is picked, the saved name's extension is replaced with .txt, so
        ' report.log becomes report.txt.
        dlgSave.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"

        'Load the save dialog box.
        If dlgSave.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            'The user clicked OK. Begin processing ..
            'Header ...
            List = "PROTOCOL   LOCALHOST           REMOTEHOST          PORT                     AGE" + vbCrLf
            List += "===============================================================================" + vbCrLf

            'Actual view ...
            For Each Item In lvwLog.Items
                ' Each row is 11+20+20+17+11 = 79 characters, the same width as the header.
                ' Padding never truncates, so a longer value pushes the later columns right.
                List += Item.Text.PadLeft(8) + "   "
                List += Item.SubItems(1).Text.PadRight(20)
                List += Item.SubItems(2).Text.PadRight(20)
                List += Item.SubItems(3).Text.PadRight(17)
                List += Item.SubItems(4).Text.PadLeft(11) + vbCrLf
            Next

            'Tail ..
            If List.Length > 4 Then
                ' The header alone is longer than 4 characters, so this tail is always written,
                ' even for an empty list ("TOTAL 0"). Format gives 1234 as "1,234".
                List += vbCrLf + "   TOTAL   " + Format(lvwLog.Items.Count, "###,##0")
            End If

            'Now, write this to file.
            If VellaZa.File.Output.DataToFile(List, System.IO.Path.ChangeExtension(dlgSave.FileName, "txt")) = False Then
                MessageBox.Show("I was unable to saved the list. Please make sure you" + vbCrLf + "are saving to a disk that you have write permission for.", "Save to File", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        End If

    End Sub

#End Region

#Region "Status Update Events"

    'Public updates from other threads should be invoked to prevent cross-threading warnings in VB.Net.
    Public Delegate Sub delegateStatusHTTP(ByVal General As String, ByVal Network As String)
    Private SetStatus As New delegateStatusHTTP(AddressOf StatusHTTP)
    ''' <summary>
    ''' This sets the status labels directly, so it must run on the UI thread. Omitted arguments
    ''' blank the labels.
    ''' </summary>
    Public Sub StatusHTTP(Optional ByVal General As String = "", Optional ByVal Network As String = "")

        ' Update the General status box ..
        tssGeneral.Text = General
        tssHTTP.Text = Network

    End Sub

    ''' <summary>
    ''' These hold the last values copied from Common.GUI. A label is rewritten only when its global
    ''' value differs from this copy, so text set through StatusHTTP or NetworkStatus stays until
    ''' the global value next changes.
    ''' </summary>
    Dim _StatusGeneral As String = ""
    Dim _StatusNetwork As String = ""
    Dim _StatusUptime As String = ""

    Public Sub NetworkStatus(ByVal Text As String)

        'Update the HTTP / Network status box ..
        tssHTTP.Text = Text

    End Sub

#End Region

#Region "List View"

    ''' <summary>
    ''' SubItems(1) is the LocalHost column and SubItems(2) the RemoteHost column, in the designer's
    ''' column order. Reordering the columns changes what is passed.
    ''' </summary>
    Private Sub CtxLog_DNSLookUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtxLog_DNSLookUp.Click

        'Was something selected?
        If lvwLog.SelectedItems.Count > 0 Then
            'Yes .. Show the frmIPDetails also, you should check if there is already a window open showing details ..
            Common.Forms.frmIPDetails = New frmIPDetails(lvwLog.SelectedItems(0).SubItems(1).Text, lvwLog.SelectedItems(0).SubItems(2).Text)
            Common.Forms.frmIPDetails.ShowDialog(Me)
        Else
            'No ..
            MessageBox.Show("Please select an entry from the list first.", "No Entry Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub lvwLog_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvwLog.KeyUp

        Select Case e.KeyCode
            Case Keys.F1
                ' Show Help ..
                If System.IO.File.Exists("ReadMe.txt") = True Then
                    ' The relative name is resolved against the current working directory, which
                    ' need not be the program's folder. The file opens in its associated program.
                    System.Diagnostics.Process.Start("ReadMe.txt")
                Else
                    MessageBox.Show("ReadMe.txt not found!", "Help", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            ' F5 refreshes only while the Manual Update button is enabled.
            Case Keys.F5
                ' Refresh ..
                If cmdManualUpdate.Enabled = True Then cmdManualUpdate.PerformClick()
            Case Keys.Escape
                ' Quit!
                Me.Close()
        End Select

    End Sub

    Private Sub lvwLog_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwLog.SelectedIndexChanged

        'Was something selected?
        If lvwLog.SelectedItems.Count > 0 Then
            ' SelectedIndexChanged also fires when the selection is cleared, hence the count
            ' check. Every new selection starts a resolve of the remote host.
            Core.DNS.Resolve(lvwLog.SelectedItems(0).SubItems(2).Text)
        End If

    End Sub

    Private Sub lvwLog_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwLog.DoubleClick

        CtxLog_DNSLookUp_Click(sender, e)

    End Sub

#End Region

#Region "Generic Timers"

    ''' <summary>
    ''' This polls every 150 ms. Comparing first avoids rewriting label text on every tick.
    ''' </summary>
    Private Sub tmrUpdateStatus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdateStatus.Tick

        ' Has the status General changed?
        If _StatusGeneral <> Common.GUI.StatusGeneral Then
            'Current version of the General status is not the same as the global variable. Replace.
            _StatusGeneral = Common.GUI.StatusGeneral
            tssGeneral.Text = _StatusGeneral
        End If

        ' Has the status Network changed?
        If _StatusNetwork <> Common.GUI.StatusNetwork Then
            'Current version of the Network status is not the same as the global variable. Replace.
            _StatusNetwork = Common.GUI.StatusNetwork
            tssHTTP.Text = _StatusNetwork
        End If

        ' Has the status Uptime changed?
        If _StatusUptime <> Common.GUI.StatusUptime Then
            'Current version of the Uptime status is not the same as the global variable. Replace.
            _StatusUptime = Common.GUI.StatusUptime
            labRouterUptime.Text = _StatusUptime
        End If

    End Sub

#End Region

#Region "Buttons"

    Private Sub cmdAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbout.Click

        frmAbout.ShowDialog(Me)

    End Sub

    Private Sub cmdSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSettings.Click

        frmSettings.ShowDialog(Me)

    End Sub

#End Region

#Region "Scheduled tasks"

    Private Sub tmrNetwork_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrNetwork.Tick

        'Let's read ..
        Core.NatList.Read()

    End Sub

    ''' <summary>
    ''' Reading and processing are split. This 250 ms tick calls Engine.Process only when the flag
    ''' is set, and clears the flag first, so each ready list is processed once.
    ''' </summary>
    Private Sub tmrProcessNatList_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrProcessNatList.Tick

        'Should we process it?
        If Core.NatList.ReadyForProcessing = True Then
            ' Processing is possible. Set the flag to no and go ahead ..
            Core.NatList.ReadyForProcessing = False
            Core.Engine.Process()
        End If

    End Sub

    ''' <summary>
    ''' Hiding runs from this 50 ms one-shot timer rather than in Load, because the form is shown
    ''' only after Load returns and would undo the hide. The timer is disabled first so it fires
    ''' once.
    ''' </summary>
    Private Sub tmrStartMinimised_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrStartMinimised.Tick

        'Set the timer state to disabled.
        tmrStartMinimised.Enabled = False

        'Now, go to the system tray
        ToggleWindowState()

    End Sub

#End Region

#Region "System Tray Functionality"

    Private Sub tssGeneral_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tssGeneral.DoubleClick

        MessageBox.Show(tssGeneral.Text, "Status", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub icnNotify_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles icnNotify.MouseDoubleClick

        'Show/Hide main window.
        ToggleWindowState()

    End Sub

    Private Sub ctxSystemMenu_ShowHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxSystemMenu_ShowHide.Click

        ToggleWindowState()

    End Sub

    Private Sub ctxSystemMenu_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxSystemMenu_Exit.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Visible alone decides the direction. The tray menu caption is kept naming the action the
    ''' next call will take.
    ''' </summary>
    Private Sub ToggleWindowState()

        'Make visible if currently not visible, vice versa.
        If Me.Visible = True Then
            'The window is visible in the taskbar. Minimise to system tray.
            Me.WindowState = FormWindowState.Minimized
            ctxSystemMenu_ShowHide.Text = "Show Window"
            Me.Visible = False
        Else
            'The window is not visible in the taskbar. Maximise to taskbar.
            Me.Visible = True
            Me.WindowState = FormWindowState.Normal
            ctxSystemMenu_ShowHide.Text = "Hide Window"
        End If

    End Sub

#End Region

#Region "Links"

    Private Sub lnkFilterHightlighting_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkFilterHightlighting.LinkClicked

        ' Each click opens a new, non-modal window; the global keeps only the newest one.
        Common.Forms.frmHighlighter = New frmHighlighter
        Common.Forms.frmHighlighter.Show()

    End Sub

    Private Sub lnkRouterReboot_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkRouterReboot.LinkClicked

        'You cannot do a reboot unless you enter the username and password for the router.
        'Username and/or password is blank?
        If Common.Settings.Current.Username.Length = 0 Or Common.Settings.Current.Password.Length = 0 Then
            'yes, please fill in settings.
            MessageBox.Show("You need to enter your router's username and password" + vbCrLf + "details in the Settings window before using this functionality.", "No Login Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            'no, lets reboot.
            lnkRouterReboot.Enabled = False
            ' Refresh repaints now, so the greyed link shows while Reboot runs on this thread. If
            ' Reboot throws, the link stays disabled.
            lnkRouterReboot.Refresh()

            'reboot.
            Core.RouterControl.Reboot()

            'Enable back click functionality.
            lnkRouterReboot.Enabled = True
        End If

    End Sub

#End Region

#Region "DNS Tools Menu"

    ''' <summary>
    ''' SubItems(2) is the RemoteHost column; its text is appended to the address as it stands.
    ''' </summary>
    Private Sub ctxLog_DNSTools_TraceRoute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxLog_DNSTools_TraceRoute.Click

        'Was something selected?
        If lvwLog.SelectedItems.Count > 0 Then
            'yes
            VellaZa.Network.Common.LaunchBrowser("http://www.dnsstuff.com:8080/tools/tracert.ch?ip=" + lvwLog.SelectedItems(0).SubItems(2).Text, "")
        End If

    End Sub

    Private Sub ctxLog_DNSTools_ReverseDNS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxLog_DNSTools_ReverseDNS.Click

        'Was something selected?
        If lvwLog.SelectedItems.Count > 0 Then
            'yes
            VellaZa.Network.Common.LaunchBrowser("http://www.dnsstuff.com:8080/tools/ptr.ch?ip=" + lvwLog.SelectedItems(0).SubItems(2).Text, "")
        End If

    End Sub

    Private Sub ctxLog_DNSTools_IPLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxLog_DNSTools_IPLocation.Click

        'Was something selected?
        If lvwLog.SelectedItems.Count > 0 Then
            'yes
            VellaZa.Network.Common.LaunchBrowser("http://www.dnsstuff.com:8080/tools/city.ch?ip=" + lvwLog.SelectedItems(0).SubItems(2).Text, "")
        End If

    End Sub

    Private Sub ctxLog_DNSTools_IPWhoIs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxLog_DNSTools_IPWhoIs.Click

        'Was something selected?
        If lvwLog.SelectedItems.Count > 0 Then
            'yes
            VellaZa.Network.Common.LaunchBrowser("http://www.dnsstuff.com:8080/tools/whois.ch?ip=" + lvwLog.SelectedItems(0).SubItems(2).Text, "")
        End If

    End Sub

    Private Sub ctxLog_DNSTools_IPInformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxLog_DNSTools_IPInformation.Click

        'Was something selected?
        If lvwLog.SelectedItems.Count > 0 Then
            'yes
            VellaZa.Network.Common.LaunchBrowser("http://www.dnsstuff.com:8080/tools/ipall.ch?domain=" + lvwLog.SelectedItems(0).SubItems(2).Text, "")
        End If

    End Sub

#End Region

#Region "Status"

    ''' <summary>
    ''' Items(0) is tssGeneral and Items(1) is tssHTTP, in the order they were added to the strip.
    ''' </summary>
    Private Sub stbStatus_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbStatus.DoubleClick

        MessageBox.Show("General: " + stbStatus.Items(0).Text + vbCrLf + "Network: " + stbStatus.Items(1).Text, "Status", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#End Region

End Class
