Imports LiveTabs.Common

Namespace Core

Public Class Windows

    ''' <summary>
    ''' This holds the process count at the last rebuild. Starting at 0 forces the first call to
    ''' build the list.
    ''' </summary>
    Private Shared TotalProcesses As Integer = 0

    ''' <summary>
    ''' The list is rebuilt only when the process count differs from the last rebuild. The selection
    ''' is kept by index and clamped to the new length, so index 7 with 5 items becomes 4.
    ''' </summary>
    Friend Shared Sub GetWindowsList()

        ' Reset total
        Dim ListIndex As Integer = 0

        ' Return/exit if no new process found
        If TotalProcesses = Process.GetProcesses.Length Then Exit Sub

        ' Update total process counter
        TotalProcesses = Process.GetProcesses.Length

        ' Save position and restore
        ListIndex = Common.Forms.Main.cboWindowList.SelectedIndex: If ListIndex < 0 Then ListIndex = 0

        ' Clear the existing list
        Common.Forms.Main.cboWindowList.Items.Clear()

        ' Processes without a main window title are left out.
        For Each Process As Process In Process.GetProcesses

            ' Make sure we only add real processes with titles
            If Process.MainWindowTitle.Length > 0 Then

                ' Create a tab process and fill the combo box with it
                Common.Forms.Main.cboWindowList.Items.Add(New Types.tabProcess(Process))

            End If

        Next

        ' Restore position
        If Common.Forms.Main.cboWindowList.Items.Count > 0 Then Common.Forms.Main.cboWindowList.SelectedIndex = Math.Min(ListIndex, Common.Forms.Main.cboWindowList.Items.Count - 1)

    End Sub

End Class

End Namespace
