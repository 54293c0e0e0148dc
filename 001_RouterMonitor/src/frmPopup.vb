Public Class frmPopup

#Region "Class Variables"

  Dim GradientTitle As Drawing2D.LinearGradientBrush
  Dim GradientBody As Drawing2D.LinearGradientBrush

  Dim PopupTitle As String = ""
  Dim PopupBody As String = ""

  Public Sub New(ByVal Title As String, ByVal Body As String)
    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    PopupTitle = Title
    PopupBody = Body

  End Sub

#End Region

#Region "Form Properties and Overrides"

  Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
    Get
      ' Implement the drop shadow around the form
      Return VellaZa.GUI.Common.GetCreateParamsForDropShadow(MyBase.CreateParams)
    End Get
  End Property

  Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
    MyBase.OnPaint(e)

    ' Draw the background
    e.Graphics.FillRectangle(GradientTitle, 0, 0, Me.Width, 23)
    ' The title band covers rows 0 to 22, and the body starts at row 23. Both brushes are created
    ' in Load, which runs before the first paint.
    e.Graphics.FillRectangle(GradientBody, 0, 23, Me.Width, Me.Height - 23)

    ' White top and left edges with black right and bottom edges give a raised border. Width - 1
    ' and Height - 1 are the last pixel row and column.
    e.Graphics.DrawLine(Pens.White, 0, Me.Height - 1, 0, 0)
    e.Graphics.DrawLine(Pens.White, 0, 0, Me.Width - 1, 0)
    e.Graphics.DrawLine(Pens.Black, Me.Width - 1, 1, Me.Width - 1, Me.Height - 1)
    e.Graphics.DrawLine(Pens.Black, 0, Me.Height - 1, Me.Width - 1, Me.Height - 1)

  End Sub

#End Region

#Region "Form Load/Unload Methods"

  Private Sub frmPopup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' All of the work here is just to position the form down in the lower right-hand corner
    ' of the screen.  That way it will always pop up in the lower right corner of the screen,
    ' just above the Windows Notification Area, where we expect it
    ' Requires System.Windows.Forms reference

    Dim newX As Integer, newY As Integer

    newX = Screen.PrimaryScreen.WorkingArea.Right - Me.Width - 7
    ' Margin of 7 px from the working area's right and bottom edges. Example: with a 1920x1040
    ' working area at (0, 0) and this 271x121 form, the form sits at (1642, 912).
    newY = Screen.PrimaryScreen.WorkingArea.Bottom - Me.Height - 7

    Me.Location = New Point(newX, newY)

    ' Set the form paint gradients
    GradientTitle = New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), SystemColors.Control, SystemColors.ControlDark, Drawing2D.LinearGradientMode.BackwardDiagonal)
    GradientBody = New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), SystemColors.Control, SystemColors.ControlDark, Drawing2D.LinearGradientMode.ForwardDiagonal)

    ' Finally, position the text on the screen
    Me.labTitle.Text = PopupTitle
    Me.labBody.Text = PopupBody

    ' The ten-second countdown starts only once the text is in place.
    Me.tmrAutoClose.Enabled = True

  End Sub

  Private Sub frmPopup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    ' Make sure everything is properly disabled before closing down the form
    Me.tmrAutoClose.Enabled = False
    ' All timers are stopped so that none ticks while the form is closing.
    Me.tmrBeginFade.Enabled = False
    Me.tmrFade.Enabled = False
    ' Release the paint gradients made in Load.
    GradientTitle.Dispose()
    GradientBody.Dispose()

    ' Set the global (non-existent) reference to nothing
    Common.Forms.frmPopup = Nothing

  End Sub

#End Region

#Region "Event-Driven Methods"

#Region "The close button"

  Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click
    Me.Close()
  End Sub

#End Region

  Private Sub labTitle_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles labTitle.MouseClick
    ' Only the left button closes the form, so a right click can still open the context menu on
    ' the label.
    If e.Button = Windows.Forms.MouseButtons.Left Then
      Me.Close()
    End If
  End Sub

  Private Sub labBody_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles labBody.MouseClick
    If e.Button = Windows.Forms.MouseButtons.Left Then
      Me.Close()
    End If
  End Sub

#Region "The context menu"

  Private Sub itmCopyToClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itmCopyToClipboard.Click
    Dim CopyText As String
    ' The copied text is the title, a line break, then the body indented by two spaces.
    CopyText = PopupTitle & vbCrLf & "  " & PopupBody

    ' Clipboard failures are shown in a message box rather than thrown out of the menu handler.
    Try
      Clipboard.SetText(CopyText)
    Catch Ex As Exception
      MessageBox.Show("Error copying alert text to clipboard: " & Ex.Message, "Copy to Clipboard", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Try

  End Sub

  Private Sub itmClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itmClose.Click
    Me.Close()
  End Sub

#End Region

  Private Sub tmrFade_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFade.Tick

  End Sub

  Private Sub tmrBeginFade_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBeginFade.Tick
    ' Disable the begin fade timer
    Me.tmrBeginFade.Enabled = False

    ' Enable the fade timer
    Me.tmrFade.Enabled = True
  End Sub

  Private Sub tmrAutoClose_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAutoClose.Tick
    ' The timer is stopped first so this tick fires only once.
    Me.tmrAutoClose.Enabled = False
    Me.Close()
  End Sub

#End Region

End Class
