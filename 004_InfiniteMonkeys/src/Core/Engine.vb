' Holds the shared list of monkeys and drives them as a group. PopulateMonkeys rebuilds the list
' from the monkey count in the settings, giving each a unique name and the output directory. Start
' copies output size and file count onto each monkey, starts it and adds it to TotalRunning, while
' Stop tells each monkey to stop. Both switch the GUI buttons first.
Namespace Core
Public Class Engine

    Public Shared List As New List(Of Types.Monkey)
    Public Shared TotalRunning As Integer = 0

    Public Shared Sub AddMonkey(ByVal Name As String)
        List.Add(New Types.Monkey(Name))
    End Sub

    Public Shared Sub AddMonkey(ByVal Monkey As Types.Monkey)
        List.Add(Monkey)
    End Sub

    Public Shared Sub ClearMonkeys()
        List.Clear()
    End Sub

    Public Shared Sub Start()
        Common.GUI.InterfaceState(True)

        For Each Monkey As Types.Monkey In List

            Monkey.BufferSize = Common.Settings.Main.OutputSize
            Monkey.TotalFiles = Common.Settings.Main.TotalFiles

            ' The buffer is capped here, so a setting of 250,000,000 gives each monkey a buffer of
            ' 100,000,000.
            If (Monkey.BufferSize > 100000000) Then Monkey.BufferSize = 100000000

            Monkey.Start()
            ' Each started monkey adds one, so three monkeys raise the count by three.
            TotalRunning += 1

        Next
    End Sub

    Public Shared Sub [Stop]()
        Common.GUI.InterfaceState(False)

        For Each Monkey As Types.Monkey In List
            Monkey.Stop()
        Next
    End Sub

    ' To be used only during generation.
    Public Shared Function GetUniqueName() As String
        Dim name As String = ""
        Dim exists As Boolean = False

        Dim found As Boolean = False
        Dim tries As Integer = 0

        While Not (found)
            ' The first 10,000 attempts use random monkey names; after that, numbers from 0 to 98
            ' are tried, because the upper bound of Next is exclusive.
            If (tries < 10000) Then
                name = Types.Monkey.GetRandomName()
            Else
                Dim r As New Random()
                name = r.Next(0, 99).ToString
            End If

            For Each Monkey As Types.Monkey In List
                If (name = Monkey.Name) Then exists = True
            Next

            If Not (exists) Then found = True
            ' Resets the flag so the next attempt starts clean.
            exists = False

            tries += 1
        End While

        Return name
    End Function

    Public Shared Sub PopulateMonkeys()
        List.Clear()

        For x As Integer = 1 To Common.Settings.Main.TotalMonkeys

            ' Names are checked against List as it grows, so each new monkey avoids the names
            ' already added in this loop.
            Dim Monkey As New Types.Monkey(GetUniqueName)
            Monkey.Directory = Common.Settings.Main.OutputDirectory

            AddMonkey(Monkey)

        Next
    End Sub

End Class
End Namespace
