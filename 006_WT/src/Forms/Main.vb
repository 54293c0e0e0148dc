' The main window of a trigger tool: it lets the user start and stop the engine, shows the current
' event and action, and can hide itself in the system tray. Load stores the form in the shared
' WT.Common.Forms holder and sets UserFired last, so the checkbox handler only drives the engine
' after setup. Closing stops the engine before clearing that shared reference. Minimizing, tray
' double-clicks and the tray menu all go through ToggleWindow, which keeps the form's visibility
' and the menu label in step.
Namespace Forms
Public Class Main
    ''' <summary>
    ''' Stays False until Load ends, so checkbox changes made before then do not start or stop the
    ''' engine.
    ''' </summary>
    Public UserFired As Boolean

    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "When Then v" & Application.ProductVersion.Substring(0, 4) & " Beta"

        WT.Common.Forms.Main = Me

        picLogo.Parent = graTop
        labTitle.Parent = graTop
        labBody.Parent = graTop

        WT.Core.GUI.DisplayEvent()
        WT.Core.GUI.DisplayAction()

        UserFired = True
    End Sub

    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        WT.Core.Engine.Stop()
        ' Under Mono a tray icon still shown at exit hangs the process while it shuts down.
        NotifyIcon.Visible = False
        WT.Common.Forms.Main = Nothing
    End Sub

    Private Sub Main_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' The form is still visible when minimized, so ToggleWindow takes its hide branch and the
        ' window goes to the tray.
        If WindowState = FormWindowState.Minimized Then
            ToggleWindow()
        End If
    End Sub

    Private Sub lnkEvent_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkEvent.LinkClicked
        ' Each click builds a new dialog and stores it in the shared holder. ShowDialog(Me) makes
        ' this form the owner and blocks until the dialog closes.
        WT.Common.Forms.Event = New AnEvent
        WT.Common.Forms.Event.ShowDialog(Me)
    End Sub

    Private Sub lnkAction_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAction.LinkClicked
        WT.Common.Forms.Action = New Action
        WT.Common.Forms.Action.ShowDialog(Me)
    End Sub

    Private Sub chkEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnable.CheckedChanged
        If UserFired = False Then Exit Sub

        If chkEnable.Checked = True Then
            WT.Core.Engine.Start()
            tssGeneral.Text = "When Then is now waiting for the specified event."
        Else
            WT.Core.Engine.Stop()
            tssGeneral.Text = "When Then is remaining idle."
        End If
    End Sub

    Private Sub tssAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tssAbout.Click
        WT.Common.Forms.About = New About
        WT.Common.Forms.About.ShowDialog(Me)
    End Sub

    Private Sub NotifyIcon_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon.MouseDoubleClick
        ToggleWindow()
    End Sub

    Private Sub ctxSystray_ToggleWindow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctxSystray_ToggleWindow.Click
        ToggleWindow()
    End Sub

    Private Sub ctxSystray_About_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctxSystray_About.Click
        WT.Common.Forms.About = New About
        WT.Common.Forms.About.StartPosition = FormStartPosition.CenterScreen ' center screen because when launching the window from the systray the main window (which possess the about window) location is unknown/messed up
        WT.Common.Forms.About.ShowDialog()
    End Sub

    Private Sub ctxSystray_ExitApplication_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctxSystray_ExitApplication.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The tray menu text always names the opposite of the current state.
    ''' </summary>
    Private Sub ToggleWindow()
        If Me.Visible = True Then
            Me.Hide()
            ctxSystray_ToggleWindow.Text = "Show Window"
        Else
            Me.Show()
            ctxSystray_ToggleWindow.Text = "Hide Window"
            If WindowState = FormWindowState.Minimized Then WindowState = FormWindowState.Normal ' de-minimize window if minimised
        End If
    End Sub

End Class
End Namespace
