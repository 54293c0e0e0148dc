Namespace Common
Public Class GUI

    Private Delegate Sub UpdateHistoryCallBack(ByVal Type As String, ByVal Filename As String)

    ''' <summary>
    ''' Adds a row (Type, Filename) at the top of the history list and shows it in labType and
    ''' labItem. The engine's watchers call this from their own threads, so it passes itself to the
    ''' window's thread first.
    ''' </summary>
    Public Shared Sub UpdateHistory(ByVal Type As String, ByVal Filename As String)

        Dim Main As Global.SnoopFS.Forms.Main = Common.Forms.Main
        If Main Is Nothing OrElse Main.IsDisposed Then Exit Sub

        If Main.lvwHistory.InvokeRequired Then
            Main.lvwHistory.BeginInvoke(New UpdateHistoryCallBack(AddressOf UpdateHistory), New Object() {Type, Filename})
            Exit Sub
        End If

        Dim li As New ListViewItem(Type)
        li.SubItems.Add(Filename)
        li.ToolTipText = Filename
        Main.lvwHistory.Items.Insert(0, li)

        Main.labType.Text = Type
        Main.labItem.Text = Filename

    End Sub

End Class
End Namespace
