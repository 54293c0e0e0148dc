' Keeps the main window's monkey list view and start and stop buttons in step with the engine.
' DisplayMonkeys fills one row per engine monkey and stores that monkey in the row's Tag.
' MonkeyStatus later finds the row by that Tag and rewrites its status and progress columns. It
' moves itself onto the UI thread when called from another thread, and it needs Common.Forms.Main
' set first.
Imports InfiniteMonkeys.Types

Namespace Common
Public Class GUI

    Private Delegate Sub MonkeyStatusCallBack(ByVal Monkey As Monkey)

    Public Shared Sub MonkeyStatus(ByVal Monkey As Monkey)

        If (Common.Forms.Main.lvwMonkeys.InvokeRequired) Then

            ' Re-enters this same method on the list view's thread; Invoke waits until that call
            ' finishes.
            Common.Forms.Main.lvwMonkeys.Invoke(New MonkeyStatusCallBack(AddressOf MonkeyStatus), New Object() {Monkey})

        Else

            For Each item As ListViewItem In Common.Forms.Main.lvwMonkeys.Items

                ' Is compares references, so only the row made for this exact monkey instance is
                ' updated.
                If (item.Tag Is Monkey) Then
                    item.SubItems(2).Text = Monkey.Progress.ToString & " of " & Monkey.TotalFiles.ToString
                    item.SubItems(1).Text = Monkey.Status
                End If

            Next

            ' Once no monkey is counted as running, the buttons return to their idle state.
            If (Core.Engine.TotalRunning = 0) Then
                InterfaceState(False)
            End If

        End If

    End Sub

    Public Shared Sub DisplayMonkeys()

        Common.Forms.Main.lvwMonkeys.Items.Clear()

        Dim li As ListViewItem

        For Each Monkey As Monkey In Core.Engine.List

            li = New ListViewItem(Monkey.Name)

            ' Column 1 holds the status and column 2 the progress, matching the sub-item indexes
            ' MonkeyStatus writes.
            li.SubItems.Add("Waiting.")
            li.SubItems.Add("-")

            li.Tag = Monkey

            Common.Forms.Main.lvwMonkeys.Items.Add(li)

        Next

    End Sub

    Public Shared Sub InterfaceState(ByVal Running As Boolean)

        If (Running) Then

            Common.Forms.Main.cmdStart.Enabled = False
            Common.Forms.Main.cmdStop.Enabled = True

        Else

            Common.Forms.Main.cmdStart.Enabled = True
            Common.Forms.Main.cmdStop.Enabled = False

        End If

    End Sub

End Class
End Namespace
