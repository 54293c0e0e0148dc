''' <summary>
''' Lets the user edit the program settings in a property grid that holds a copy of the current
''' settings, then save them, discard them by closing, or run a router connection test. Save makes
''' the copy the current settings before saving, applying and reloading them. Test swaps the copy in
''' only while its result is shown, then restores the previous settings and the network timer state.
''' </summary>
Public Class frmSettings

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid edits a copy, which Save makes the current settings and Cancel drops.
        prpSettings.SelectedObject = Common.Settings.Current.Clone()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' The grid's object is the clone made on load, so edits become current only here.
        Common.Settings.Current = prpSettings.SelectedObject
        Common.Settings.Save()
        Common.Settings.Apply()
        Common.Settings.Load()
        Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    Private Sub cmdTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTest.Click
        ' The timer state is kept so it can be put back after the test.
        Dim PrevState As Boolean = frmMain.tmrNetwork.Enabled
        Dim Result As Boolean

        Result = RouterMonitor.Core.NatList.Test()

        Dim OldSettings As Common.SettingClasses = Common.Settings.Current
        Common.Settings.Current = prpSettings.SelectedObject

        If Result = True Then
            MessageBox.Show("Router Monitor successfully connected to your router" & vbCrLf & "and downloaded the connection information file.", "Test: Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Router Monitor was not able to connect to your router" & vbCrLf & "and download the connection information file.", "Test: Failure", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        frmMain.tmrNetwork.Enabled = PrevState
        ' The saved settings are put back, so testing never commits the grid's edits.
        Common.Settings.Current = OldSettings
    End Sub
End Class
