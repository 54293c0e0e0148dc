' Settings dialog that loads the main settings into track bars and text boxes, lets the user edit
' them, and writes them back on Save. The priority track bar is live: every scroll writes the
' matching thread priority into the settings at once. KeptPriority holds the value to restore, and
' FormClosing writes it back whichever way the dialog closes. Save clamps the numeric fields,
' persists the settings, then has the engine rebuild its monkeys and the GUI redisplay them.
Imports VellaZa.GUI

Namespace Forms
Public Class Settings

    ''' <summary>
    ''' The priority the dialog opened with, or the one Save stored; FormClosing puts it back.
    ''' </summary>
    Private KeptPriority As ThreadPriorityLevel

    Private Sub Settings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Registers this instance globally while it is open; FormClosing clears it again.
        Common.Forms.Settings = Me
        ' Must be captured before the Scroll call below, because that call writes the track bar's
        ' priority into the settings.
        KeptPriority = Common.Settings.Main.MonkeyPriorities

        ' Monkey priorities
        Select Case Common.Settings.Main.MonkeyPriorities
            ' Maps the seven priority levels onto track bar positions 1 to 7. A value outside
            ' these cases leaves the track bar at its designer value.
            Case ThreadPriorityLevel.Idle
                trkMonkeyPriority.Value = 1
            Case ThreadPriorityLevel.Lowest
                trkMonkeyPriority.Value = 2
            Case ThreadPriorityLevel.BelowNormal
                trkMonkeyPriority.Value = 3
            Case ThreadPriorityLevel.Normal
                trkMonkeyPriority.Value = 4
            Case ThreadPriorityLevel.AboveNormal
                trkMonkeyPriority.Value = 5
            Case ThreadPriorityLevel.Highest
                trkMonkeyPriority.Value = 6
            Case ThreadPriorityLevel.TimeCritical
                trkMonkeyPriority.Value = 7
        End Select

        ' Number of monkeys
        trkTotalMonkeys.Value = Common.Settings.Main.TotalMonkeys

        ' Output directory
        txtOutputDirectory.Text = Common.Settings.Main.OutputDirectory

        ' The text boxes are not validated here; Save clamps them when it reads them back.
        txtBufferSize.Text = Common.Settings.Main.OutputSize.ToString
        txtTotalFiles.Text = Common.Settings.Main.TotalFiles.ToString

        ' The Scroll handlers are called by hand so the labels match the loaded values. The
        ' priority handler also rewrites the same priority into the settings.
        trkMonkeyPriority_Scroll(trkMonkeyPriority, Nothing)
        trkTotalMonkeys_Scroll(trkTotalMonkeys, Nothing)

    End Sub

    Private Sub Settings_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Common.Forms.Settings = Nothing
        ' On Cancel, Escape or the window's close button this undoes any priority the track bar
        ' wrote live; after Save it reapplies the saved value.
        Common.Settings.Main.MonkeyPriorities = KeptPriority

    End Sub

    Private Sub cmdOutputDirectory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOutputDirectory.Click

        dlgFolder.Description = "This is the directory the output files will be placed. Files are named after their respective monkey's name, followed by a number."
        ' Only an OK result touches the text box; nothing reaches the settings until Save.
        If (dlgFolder.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            txtOutputDirectory.Text = dlgFolder.SelectedPath
        End If

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        ' Save everything

        Common.Settings.Main.OutputDirectory = txtOutputDirectory.Text
        Common.Settings.Main.TotalMonkeys = trkTotalMonkeys.Value

        ' Oversized input is written back to the box as the cap. For example, "250000000" becomes
        ' "100000000" and is stored as 100000000.
        If Val(txtBufferSize.Text) > 100000000 Then txtBufferSize.Text = "100000000"
        Common.Settings.Main.OutputSize = Val(txtBufferSize.Text)
        ' Anything under 1024, including empty or non-numeric text (Val gives 0), falls back to
        ' 1048576. For example, "500" is stored as 1048576.
        If Common.Settings.Main.OutputSize < 1024 Then Common.Settings.Main.OutputSize = 1048576

        Common.Settings.Main.TotalFiles = Val(txtTotalFiles.Text)
        ' Zero, negative or unreadable counts become 10.
        If Common.Settings.Main.TotalFiles < 1 Then Common.Settings.Main.TotalFiles = 10

        ' Monkey Priorities
        Select Case trkMonkeyPriority.Value
            ' The inverse of the mapping in Settings_Load.
            Case 1
                Common.Settings.Main.MonkeyPriorities = ThreadPriorityLevel.Idle
            Case 2
                Common.Settings.Main.MonkeyPriorities = ThreadPriorityLevel.Lowest
            Case 3
                Common.Settings.Main.MonkeyPriorities = ThreadPriorityLevel.BelowNormal
            Case 4
                Common.Settings.Main.MonkeyPriorities = ThreadPriorityLevel.Normal
            Case 5
                Common.Settings.Main.MonkeyPriorities = ThreadPriorityLevel.AboveNormal
            Case 6
                Common.Settings.Main.MonkeyPriorities = ThreadPriorityLevel.Highest
            Case 7
                Common.Settings.Main.MonkeyPriorities = ThreadPriorityLevel.TimeCritical
        End Select

        ' Save and re-populate monkeys
        KeptPriority = Common.Settings.Main.MonkeyPriorities
        ' KeptPriority now holds the chosen value, so the FormClosing raised by Me.Close below
        ' keeps it instead of reverting.
        Common.Settings.Save()
        ' The monkeys are rebuilt from the new settings before the GUI is asked to show them.
        Core.Engine.PopulateMonkeys()
        Common.GUI.DisplayMonkeys()
        Me.Close()

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Only Save writes the other fields, so closing here discards them; FormClosing restores
        ' the priority.
        Me.Close()
    End Sub

    ''' <summary>
    ''' This writes the priority to the settings at once; closing without Save puts back the one
    ''' the dialog opened with.
    ''' </summary>
    Private Sub trkMonkeyPriority_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkMonkeyPriority.Scroll
        Select Case trkMonkeyPriority.Value
            Case 1
                labPriority.Text = "Idle"
                Common.Settings.Main.MonkeyPriorities = ThreadPriorityLevel.Idle
            Case 2
                labPriority.Text = "Low"
                Common.Settings.Main.MonkeyPriorities = ThreadPriorityLevel.Lowest
            Case 3
                labPriority.Text = "Below Normal"
                Common.Settings.Main.MonkeyPriorities = ThreadPriorityLevel.BelowNormal
            Case 4
                labPriority.Text = "Normal"
                Common.Settings.Main.MonkeyPriorities = ThreadPriorityLevel.Normal
            Case 5
                labPriority.Text = "Above Normal"
                Common.Settings.Main.MonkeyPriorities = ThreadPriorityLevel.AboveNormal
            Case 6
                labPriority.Text = "High"
                Common.Settings.Main.MonkeyPriorities = ThreadPriorityLevel.Highest
            Case 7
                labPriority.Text = "Time Critical"
                Common.Settings.Main.MonkeyPriorities = ThreadPriorityLevel.TimeCritical
        End Select
    End Sub

    Private Sub trkTotalMonkeys_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkTotalMonkeys.Scroll
        ' Picks the singular label when the track bar is at 1.
        If trkTotalMonkeys.Value = 1 Then
            labTotalMonkeys.Text = trkTotalMonkeys.Value.ToString() & " (thread)"
        Else
            labTotalMonkeys.Text = trkTotalMonkeys.Value.ToString() & " (threads)"
        End If
    End Sub

    Private Sub txtBufferSize_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBufferSize.KeyDown
        ' Key filtering for the numeric boxes is delegated to the IntegersOnly helper, which gets
        ' the KeyDown arguments.
        TextBox.IntegersOnly(txtBufferSize, e)
    End Sub

    Private Sub txtTotalFiles_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTotalFiles.KeyDown
        TextBox.IntegersOnly(txtTotalFiles, e)
    End Sub

    Private Sub txtOutputDirectory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutputDirectory.KeyDown
        ' Escape closes the dialog like Cancel, so unsaved edits are dropped and the priority is
        ' restored.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

End Class
End Namespace
