' Lets the user pick a running process's main window as the event's target. Loading the form
' clicks Refresh, which rebuilds the list from every process that has a titled main window other
' than the main form's, and stores each Process in its item's Tag. Double-clicking clicks Select,
' which saves the selected window's parent text to settings, refreshes the event display and
' closes the form. Closing clears the shared form reference.
Imports System.Windows.Forms
Imports VellaZa.Win32.Shell32

Namespace Forms
Public Class WindowList

	Private Sub WindowList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.cmdRefresh.PerformClick()
	End Sub

	Private Sub WindowList_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		Common.Forms.WindowList = Nothing
	End Sub

#Region "Refresh Window List"
	Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
		Dim Icons As New SystemIconManager(16, 16)
		Me.lvwWindows.SmallImageList = Icons.ImageList
		Me.lvwWindows.Items.Clear()
		For Each theProcess As Process In Process.GetProcesses
			If theProcess.MainWindowTitle.Length > 0 AndAlso Not theProcess.MainWindowTitle = Common.Forms.Main.Text Then
				Dim theListViewItem As New ListViewItem(theProcess.MainWindowTitle)
				theListViewItem.Tag = theProcess
				Try
					' Reading MainModule can throw for some processes; such items are still added,
					' just without an icon.
					theListViewItem.ImageIndex = Icons.GetSelectedIcon(theProcess.MainModule.FileName)
				Catch ex As Exception
					' Do nothing
				End Try
				Me.lvwWindows.Items.Add(theListViewItem)
			End If
		Next
	End Sub
#End Region

	Private Sub lvwWindows_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwWindows.DoubleClick
		Me.cmdSelect.PerformClick()
	End Sub

	Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
		If Me.lvwWindows.SelectedItems.Count = 0 Then Return
		Dim theProcess As Process = CType(Me.lvwWindows.SelectedItems(0).Tag, Process)
		Dim windowText As String = Core.Control.GetParentWindowText(theProcess.MainWindowHandle)
		Core.Settings.SetWindow(windowText)
		Core.GUI.DisplayEvent()
		Common.Forms.Event.DisplayEventWindow()
		Me.Close()
	End Sub
End Class
End Namespace
