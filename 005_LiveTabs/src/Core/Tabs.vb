Imports LiveTabs.Common

Namespace Core

Public Class Tabs

    Friend Shared List As New List(Of Types.Tab)

    Friend Shared Sub Add(ByVal tabProcess As Types.tabProcess)

        Dim oNewTab As New Types.Tab(tabProcess)

        ' Add to collection
        Common.Forms.Main.Controls.Add(oNewTab.PictureBox)
        ' The picture box goes onto the form before the tab is stored, so every listed tab has its
        ' control shown.
        List.Add(oNewTab)

    End Sub

    Friend Shared Sub Remove()

    End Sub

    Friend Shared Sub Clear()

        ' Loop through all tabs and close
        For Each Tab As Types.Tab In List
            ' Each tab is closed before the list is emptied, because List.Clear alone would only
            ' drop the references.
            Tab.Close()
        Next

        ' Clear tab storage
        List.Clear()

    End Sub

End Class

End Namespace
