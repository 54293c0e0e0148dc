' Part of the stand-in for the Glass library (see DesktopWindowManager.vb): lets the whole form be
' dragged by its body.

Imports Glass.Api.Constants
Imports Glass.Api.Enums

Public Class [Overrides]

    Private Shared Dragged As Form
    Private Shared Grab As Size

    ''' <summary>
    ''' Call from the form's WndProc after the base handler. A hit test on the form's body answers
    ''' "caption", so the window manager drags the whole form. Mono's X11 driver hit-tests no press
    ''' on the body and moves no window on a caption answer, so while the left button holds the
    ''' body the form is moved here, keeping the grabbed point under the mouse.
    ''' </summary>
    Public Shared Sub DragEntireForm(ByRef m As Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                If m.Result.ToInt32() = HitTest.Client Then m.Result = New IntPtr(HitTest.Caption)
            Case WM_LBUTTONDOWN
                Dragged = TryCast(Control.FromHandle(m.HWnd), Form)
                If Dragged IsNot Nothing Then Grab = New Size(Control.MousePosition - New Size(Dragged.Location))
            Case WM_MOUSEMOVE
                If Dragged IsNot Nothing AndAlso Dragged.Handle = m.HWnd AndAlso (m.WParam.ToInt32() And MK_LBUTTON) <> 0 Then
                    Dragged.Location = Control.MousePosition - Grab
                End If
            Case WM_LBUTTONUP
                Dragged = Nothing
        End Select
    End Sub

End Class
