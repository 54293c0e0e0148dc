' Updates controls on the main form from any thread. Each routine returns silently while
' Forms.Main is Nothing. When called off the form's thread, it re-invokes itself through a
' delegate with Invoke, which blocks the caller until the UI thread has applied the change.
Namespace Common
Public Class GUI

    Public Shared Sub Status(ByVal Text As String)
        If Forms.Main Is Nothing Then Exit Sub

        ' The thread check is made on the status strip, and the text item is then written on that
        ' same form thread.
        If Forms.Main.stbStatus.InvokeRequired = True Then
            Dim CallBack As New StatusCallBack(AddressOf Status)
            Forms.Main.stbStatus.Invoke(CallBack, New Object() {Text})
        Else
            Forms.Main.tssGeneral.Text = Text
        End If
    End Sub

    Public Shared Sub Mode(ByVal Enable As Boolean)
        If Forms.Main Is Nothing Then Exit Sub

        If Forms.Main.InvokeRequired = True Then
            Dim CallBack As New ModeCallBack(AddressOf Mode)
            Forms.Main.Invoke(CallBack, New Object() {Enable})
        Else
            ' UserFired is False while Checked is assigned, so code reading it in the
            ' CheckedChanged raised by this assignment sees False.
            Forms.Main.UserFired = False
            Forms.Main.chkEnable.Checked = Enable
            Forms.Main.UserFired = True
        End If
    End Sub

    Public Shared Sub LinksMode(ByVal Enable As Boolean)
        If Forms.Main Is Nothing Then Exit Sub

        If Forms.Main.InvokeRequired = True Then
            Dim CallBack As New ModeCallBack(AddressOf LinksMode)
            Forms.Main.Invoke(CallBack, New Object() {Enable})
        Else
            Forms.Main.lnkEvent.Enabled = Enable
            Forms.Main.lnkAction.Enabled = Enable
        End If
    End Sub

    Private Delegate Sub StatusCallBack(ByVal Text As String)
    Private Delegate Sub ModeCallBack(ByVal Enable As Boolean)
    Private Delegate Sub LinksModeCallBack(ByVal Enable As Boolean)

End Class
End Namespace
