' Dialog form whose Save and Cancel buttons both end it by closing the window, which raises the
' FormClosing event handled in this class.
Namespace Forms
Public Class EmailAccounts

    Private Sub EmailAccounts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub EmailAccounts_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    ''' <summary>
    ''' Save and Cancel end the form the same way, so any work tied to closing happens in
    ''' FormClosing for both.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class
End Namespace
