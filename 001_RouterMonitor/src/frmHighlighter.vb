''' <summary>
''' A popup for editing the three highlight filters (local host, remote host, port) and their popup
''' check boxes. Load places it beside the main form, builds a gradient brush for painting, and
''' fills the controls from the current settings. Save writes the controls back, persists the
''' settings and closes the form. Losing focus, deactivation, Escape and the help link also close
''' it, and unsaved edits are dropped. The brush lives from Load until FormClosed.
''' </summary>
Public Class frmHighlighter

    ''' <summary>
    ''' Sized to the form as it was when Load ran; OnPaint fills with it and FormClosed disposes it.
    ''' </summary>
    Private GradientBrush As Drawing2D.LinearGradientBrush

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Return VellaZa.GUI.Common.GetCreateParamsForDropShadow(MyBase.CreateParams)
        End Get
    End Property

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)

        ' The fill comes first so that the edge lines drawn after it sit on top.
        e.Graphics.FillRectangle(GradientBrush, 0, 0, Me.Width, Me.Height)

        ' White on the left and top and black on the right and bottom give a raised bevel. Width -
        ' 1 and Height - 1 are the last visible pixel column and row.
        e.Graphics.DrawLine(Pens.White, 0, Me.Height - 1, 0, 0)
        e.Graphics.DrawLine(Pens.White, 0, 0, Me.Width - 1, 0)
        e.Graphics.DrawLine(Pens.Black, Me.Width - 1, 1, Me.Width - 1, Me.Height - 1)
        e.Graphics.DrawLine(Pens.Black, 0, Me.Height - 1, Me.Width - 1, Me.Height - 1)

    End Sub

    Private Sub frmHighlighter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' For example, if the main form is at X=100 with width 400, this form opens at X=501, 35
        ' pixels below the main form's top.
        Me.Location = New Point(Common.Forms.frmMain.Location.X + Common.Forms.frmMain.Width + 1, Common.Forms.frmMain.Location.Y + 35)
        GradientBrush = New System.Drawing.Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), SystemColors.Control, SystemColors.ControlDark, Drawing2D.LinearGradientMode.ForwardDiagonal)

        txtLocalHostFilter.Text = Common.Settings.Current.LocalHostFilter
        txtRemoteHostFilter.Text = Common.Settings.Current.RemoteHostFilter
        txtPortFilter.Text = Common.Settings.Current.PortFilter
        chkLocalHostFilterPopup.Checked = Common.Settings.Current.LocalHostFilterPopup
        chkRemoteHostFilterPopup.Checked = Common.Settings.Current.RemoteHostFilterPopup
        chkPortFilterPopup.Checked = Common.Settings.Current.PortFilterPopup

    End Sub

    Private Sub frmHighlighter_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Release the brush made in Load.
        GradientBrush.Dispose()
    End Sub

    ''' <summary>
    ''' Closing on any loss of focus makes the form act as a transient popup.
    ''' </summary>
    Private Sub frmHighlighter_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        Me.Close()
    End Sub

    Private Sub frmHighlighter_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Common.Settings.Current.LocalHostFilter = txtLocalHostFilter.Text
        Common.Settings.Current.RemoteHostFilter = txtRemoteHostFilter.Text
        Common.Settings.Current.PortFilter = txtPortFilter.Text
        Common.Settings.Current.LocalHostFilterPopup = chkLocalHostFilterPopup.Checked
        Common.Settings.Current.RemoteHostFilterPopup = chkRemoteHostFilterPopup.Checked
        Common.Settings.Current.PortFilterPopup = chkPortFilterPopup.Checked

        ' Persisting only after all six values are assigned means the saved settings hold the full
        ' set.
        Common.Settings.Save()
        Me.Close()
    End Sub

    Private Sub lnkCodes_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCodes.LinkClicked
        Dim msg As String = ""
        msg += "The filtering system can use wildcards to provide further" & vbCrLf
        msg += "flexibility for highlighting; use any of the codes below." & vbCrLf & vbCrLf
        msg += "?" & vbTab & "Matches any single character." & vbCrLf
        msg += "*" & vbTab & "Matches zero or more characters." & vbCrLf
        msg += "#" & vbTab & "Matches any single digit." & vbCrLf
        msg += "[charlist]" & vbTab & "Matches any single character in charlist." & vbCrLf
        msg += "[!charlist]" & vbTab & "Matches any single character not in charlist." & vbCrLf
        ' The form closes before the message box opens, because deactivation would close it
        ' anyway.
        Me.Close()
        MessageBox.Show(msg, "Codes", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub txtLocalHostFilter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLocalHostFilter.KeyUp
        Select Case e.KeyCode
            Case Keys.F1 'Show help
                ' The event args are passed as Nothing, and the link handler does not read them.
                ' F1 and Escape are handled only in the local host box.
                lnkCodes_LinkClicked(sender, Nothing)
                e.Handled = True
            Case Keys.Escape 'Close the form
                Me.Close()
                e.Handled = True
        End Select
    End Sub

End Class
