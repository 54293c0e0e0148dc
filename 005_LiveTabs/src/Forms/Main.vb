' On load the form publishes itself through Common.Forms.Main. It then either applies glass, fills
' the window list and starts a refresh timer, or disables its controls and shows an error. The add
' button passes the selected combo item to Core.Tabs.Add, and closing stops the timer and closes
' every tab. Window messages go to the base handler before the glass drag helper.
Imports Glass

Namespace Forms

Public Class Main

    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Must come before any Core call below, because Core.Windows and Core.Tabs reach the combo
        ' box and form controls only through this shared field.
        Common.Forms.Main = Me ' Make lookup from anywhere possible.

        ' First, check for Vista user-level
        If Glass.DesktopWindowManager.CanUseGlass Then

            ' Create glass, and away we go
            Glass.DesktopWindowManager.CreateGlassSheet(Me)

            ' Get the windows list
            Core.Windows.GetWindowsList()

            ' Initiate timer to auto-update
            tmrWindowsList.Enabled = True

        Else

            ' Disable any functionality/warn user they're not running vista or higher
            cboWindowList.Enabled = False
            cmdAddTab.Enabled = False
            cmdRemoveTab.Enabled = False

            MessageBox.Show("Sorry, but Live Tabs requires Windows Vista to function.", "Vista not Detected", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Stopped first so no refresh tick touches the combo box once closing has begun.
        tmrWindowsList.Enabled = False
        Core.Tabs.Clear()

    End Sub

    Private Sub cmdAddTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddTab.Click

        ' An index of -1 means nothing is selected; the items are tabProcess objects added by
        ' Core.Windows.GetWindowsList.
        If cboWindowList.SelectedIndex > -1 Then

            Dim oProcess As Types.tabProcess = cboWindowList.SelectedItem
            Core.Tabs.Add(oProcess)

        End If

    End Sub

    Private Sub cmdRemoveTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveTab.Click


    End Sub

    Private Sub ctxTab_Resize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctxTab_Resize.Click

    End Sub

    Private Sub tmrWindowsList_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrWindowsList.Tick

        ' Usually returns at once, since the list is rebuilt only when the process count has
        ' changed.
        Core.Windows.GetWindowsList()

    End Sub

    Private Sub cmdAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAbout.Click

        If MessageBox.Show("Live Tabs PROTOTYPE by Sam Example" & vbCrLf & "Visit http://www.author-site.example ?", "About", _
                            MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            VellaZa.Network.Common.LaunchBrowser("http://www.author-site.example", "")

        End If

    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        MyBase.WndProc(m)

        ' Allow dragging of form
        Glass.Overrides.DragEntireForm(m)

    End Sub

End Class

End Namespace
