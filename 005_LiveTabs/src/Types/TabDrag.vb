Namespace Types
Partial Public Class Tab
#Region "Drag"
	' Drag
	Private Sub PictureBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
		' only while held down
		If mouseDown Then
			' keep the point where it was grabbed under the mouse
			PictureBox.Left += e.X - mouseStartX
			PictureBox.Top += e.Y - mouseStartY
		End If
	End Sub

	' Click up
	Private Sub PictureBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
		' left click
		If e.Button = Windows.Forms.MouseButtons.Left Then
			' up
			mouseDown = False
			' change cursor back
			PictureBox.Cursor = Cursors.Default
		End If
	End Sub
#End Region
End Class
End Namespace
