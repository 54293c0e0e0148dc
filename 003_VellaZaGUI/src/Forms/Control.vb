Namespace Global.VellaZa.Forms

    ''' <summary>
    ''' Moving and sizing a borderless form by dragging the controls on it with the left button.
    ''' </summary>
    Public Class Control

        ''' <summary>
        ''' Call from MouseDown: returns the point where the control was grabbed.
        ''' </summary>
        Public Shared Function FormInitialiseMouseDown(ByVal e As MouseEventArgs) As Point
            Return e.Location
        End Function

        ''' <summary>
        ''' Call from MouseMove: moves the form by the distance the mouse went from the grab point.
        ''' </summary>
        Public Shared Sub FormDragMouseMove(ByVal Offset As Point, ByVal sender As Object, ByVal e As MouseEventArgs)
            If e.Button <> MouseButtons.Left Then Return
            Dim form As System.Windows.Forms.Form = CType(sender, System.Windows.Forms.Control).FindForm()
            form.Location = New Point(form.Left + e.X - Offset.X, form.Top + e.Y - Offset.Y)
        End Sub

        ''' <summary>
        ''' Call from a horizontal sizer's MouseMove: changes the form's height.
        ''' </summary>
        Public Shared Sub FormSizeHorizontalMouseMove(ByVal Offset As Point, ByVal sender As Object, ByVal e As MouseEventArgs)
            If e.Button <> MouseButtons.Left Then Return
            Dim form As System.Windows.Forms.Form = CType(sender, System.Windows.Forms.Control).FindForm()
            form.Height += e.Y - Offset.Y
        End Sub

        ''' <summary>
        ''' Call from a vertical sizer's MouseMove: changes the form's width.
        ''' </summary>
        Public Shared Sub FormSizeVerticalMouseMove(ByVal Offset As Point, ByVal sender As Object, ByVal e As MouseEventArgs)
            If e.Button <> MouseButtons.Left Then Return
            Dim form As System.Windows.Forms.Form = CType(sender, System.Windows.Forms.Control).FindForm()
            form.Width += e.X - Offset.X
        End Sub

    End Class

End Namespace
