' Turns the downloaded NAT table lines held by NatList into rows of the main form's log list.
' Process holds the lock on NatList.Lines for the whole pass, so the downloader cannot clear or
' refill the list mid-read. A "curr time" line updates CurrentTime and the uptime status. Each
' numbered entry line is scanned for protocol, addresses, port and last use, and becomes one row.
' The row count goes to the status bar.
Imports System.Text.RegularExpressions
Imports RouterMonitor.Common

Namespace Core
Public Class Engine

    ''' <summary>
    ''' Reset to 0 at the start of each Process call, then set from the last "curr time : " line
    ''' read.
    ''' </summary>
    Public Shared CurrentTime As Integer = 0           'in seconds (link in natlist.txt)

    Public Shared Sub Process()

        ' Never assigned before the loop, so it starts at 0. After that it holds the last_use
        ' value of the most recent entry, and uptime is measured against it.
        Dim LastReclaimTime As Integer

        Dim Protocol As String
        Dim Source As String
        Dim Destination As String
        Dim I As Integer
        Dim Port As Integer
        Dim SourcePort As Integer
        Dim S As String
        ' Entry lines start with digits followed by ") ", for example "3) ". The digit run may be
        ' empty.
        Dim Regex_Header As New Regex("^[0-9]*\) ")
        Dim Regex_Comment As Regex
        Dim Regex_Protocol As Regex
        Dim Regex_Source As Regex
        Dim Regex_Destination As Regex
        Dim Regex_LastUse As Regex
        Dim Match As Match

        Regex_Comment = New Regex("curr time : ")
        Regex_Protocol = New Regex("[TCP|UDP|ICMP]")
        Regex_Source = New Regex("\b\d{1,3}\.\d{1,3}\.\d{1,3}\.\d{1,3}:[0-9]*\b")
        ' Unlike the source pattern, this one needs a trailing comma, which ends up on the port
        ' part after the split.
        Regex_Destination = New Regex("\b\d{1,3}\.\d{1,3}\.\d{1,3}\.\d{1,3}:[0-9]*,")
        Regex_LastUse = New Regex("last_use:")

        ' These fields and Port are set once, not per entry, so an entry missing a field is listed
        ' with the previous entry's value.
        Protocol = "???"
        Destination = "???"
        Source = "???"
        Port = 0
        I = 0

        'UI
        Dim SelectedIndex As Integer = -1
        If frmMain.lvwLog.SelectedItems.Count > 0 Then
            SelectedIndex = frmMain.lvwLog.SelectedItems(0).Index
        End If
        ' Paired with EndUpdate after the loop so the list redraws once rather than once per added
        ' row.
        frmMain.lvwLog.BeginUpdate()
        frmMain.lvwLog.Items.Clear()

        CurrentTime = 0

        'LOCK (anything read blocks)
        SyncLock (NatList.Lines)

            For Each S In NatList.Lines

                Match = Regex_Comment.Match(S)
                If Match.Success = True Then

                    Dim CommentParts() As String
                    CommentParts = S.Split(":")
                    ' Takes the text after the first colon. Val reads its leading number and gives
                    ' 0 when there is none.
                    CurrentTime = Val(CommentParts(1).Trim())

                    ' Hours leaves out whole days, so 90061 seconds shows as 01:01:01.
                    Dim Uptime As TimeSpan = TimeSpan.FromSeconds(CurrentTime - LastReclaimTime)
                    Common.GUI.StatusUptime = _
                        Format(Uptime.Hours, "00") & ":" & _
                        Format(Uptime.Minutes, "00") & ":" & _
                        Format(Uptime.Seconds, "00")

                End If

                If Regex_Header.Match(S).Success = True Then

                    'protocol
                    Match = Regex_Protocol.Match(S)
                    If Match.Success Then
                        If Match.Value = "T" Then Protocol = "TCP"
                        If Match.Value = "U" Then Protocol = "UDP"
                        If Match.Value = "I" Then Protocol = "ICMP"
                    End If

                    'sources
                    Match = Regex_Source.Match(S)
                    If Match.Success Then
                        Dim SourceParts() As String
                        SourceParts = Match.Value.Split(":")
                        Source = SourceParts(0)
                        ' The port part may be empty, and then Port keeps its previous value.
                        If Integer.TryParse(SourceParts(1), SourcePort) Then
                            Port = SourcePort
                        End If
                    End If

                    'destination
                    Match = Regex_Destination.Match(S)
                    If Match.Success Then
                        Dim DestinationParts() As String
                        DestinationParts = Match.Value.Split(":")
                        Destination = DestinationParts(0)
                        'NOTE the port is not currently read
                    End If

                    'answered
                    Match = Regex_LastUse.Match(S)
                    If Match.Success Then

                        Dim LastUseStr As String = ""
                        Dim LastUseChar As String = ""

                        ' Collects the characters after "last_use:" until a space, CR, LF or the
                        ' end of the line. For "last_use:1234 x" this gives "1234"; an empty run
                        ' becomes 0 through Val.
                        For Counter As Integer = 0 To S.Length - Match.Index
                            If Match.Index + Match.Length + Counter >= S.Length Then Exit For
                            LastUseChar = S.Substring(Match.Index + Match.Length + Counter, 1)
                            If LastUseChar = ControlChars.Lf Then Exit For
                            If LastUseChar = ControlChars.Cr Then Exit For
                            If LastUseChar = " " Then Exit For
                            LastUseStr = LastUseStr & LastUseChar
                        Next

                        LastReclaimTime = Val(LastUseStr)

                    End If

                    I += 1
                    ' Adds a row for every header line, even when no field was found on it.
                    GUI.AddLogItem(Protocol, Destination, Source, Port, LastReclaimTime)
                End If


            Next
        End SyncLock

        frmMain.lvwLog.EndUpdate()
        GUI.StatusGeneral = "There are " & I.ToString & " connections listed."

    End Sub

End Class
End Namespace
