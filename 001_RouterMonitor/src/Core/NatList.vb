' Downloads the router's NAT list as text and keeps its lines in the shared Lines list, which
' Engine.Process reads under the same lock. Read clears the list and runs the download on a
' separate foreground thread. Test runs it on the caller's thread with the Testing flag set, so a
' successful result skips the status text and ReadyForProcessing. Both paths go through doRead.
Imports System.IO
Imports System.Threading
Imports System.Net
Imports System.Text
Imports RouterMonitor.Common

Namespace Core
Public Class NatList
    ''' <summary>
    ''' Shared with Engine.Process; every change to it is made inside SyncLock on this list.
    ''' </summary>
    Public Shared Lines As New List(Of String)(1024)
    Private Shared Thread As Thread
    ''' <summary>
    ''' Set to True only by a successful download started through Read; nothing here sets it back.
    ''' </summary>
    Public Shared ReadyForProcessing As Boolean = False
    Private Shared Testing As Boolean = False
    Private Shared TestResult As Boolean = False

    Public Shared Sub Read()

        GUI.StatusNetwork = "Downloading.."
        SyncLock Lines
            Lines.Clear()
        End SyncLock
        Thread = New Threading.Thread(New ThreadStart(AddressOf doRead))
        Thread.Name = "NatList Downloader"
        Thread.Priority = ThreadPriority.BelowNormal
        ' As a foreground thread, it keeps the process running until the download finishes.
        Thread.IsBackground = False
        Thread.Start()

    End Sub

    ''' <summary>
    ''' Runs the download on the caller's thread and reports whether any line came back. Status text
    ''' and ReadyForProcessing are left alone unless the request, response or read fails.
    ''' </summary>
    Public Shared Function Test() As Boolean

        Testing = True
        TestResult = False

        doRead()

        Testing = False
        Return TestResult

    End Function

    Private Shared Sub doRead()

        Dim Stream As Stream
        Dim Encoding As Encoding
        Dim Reader As StreamReader
        Dim Buffer As Char()
        Dim StrBuilder As StringBuilder
        Dim CharCount As Integer
        Dim strLines() As String

        'request stream
        Dim WebRequest As WebRequest = Nothing
        Try
            WebRequest = WebRequest.Create(Locations.Router.NatList)
        Catch ex As Exception
            GUI.StatusNetwork = "Failed."
            Exit Sub
        End Try

        'response stream
        Dim WebResponse As WebResponse = Nothing
        Try
            WebResponse = WebRequest.GetResponse()
        Catch ex As Exception
            ' Drops the standard prefix of the web error message so only the server's status text
            ' is shown.
            GUI.StatusGeneral = "Error downloading " & Settings.Current.NatList & ": " & ex.Message.Replace("The remote server returned an error: ", "")
            GUI.StatusNetwork = "Failed: Not Found"
            Exit Sub
        End Try

        'raw stream
        Stream = WebResponse.GetResponseStream

        'set the encoding for the above stream
        Encoding = Encoding.GetEncoding("utf-8")

        'wrapper around the binary stream and the text encoding
        Reader = New StreamReader(Stream, Encoding)

        'store stream data
        Buffer = New Char(1024) {}
        StrBuilder = New StringBuilder()
        Try
            CharCount = Reader.Read(Buffer, 0, 1024)

            'Clear and read lines in to memory
            SyncLock Lines
                ' Cleared here as well as in Read, so that Test, which skips Read, also starts
                ' empty. A failure before this point leaves the list untouched.
                Lines.Clear()
            End SyncLock
            While CharCount > 0
                StrBuilder.Append(Buffer, 0, CharCount)
                CharCount = Reader.Read(Buffer, 0, 1024)
            End While
        Catch ex As Exception
            ' The connection dropped while the list was being read.
            GUI.StatusGeneral = "Error downloading " & Settings.Current.NatList & ": " & ex.Message
            GUI.StatusNetwork = "Failed."
            Exit Sub
        Finally
            ' Also runs on the Exit Sub path above, so the reader and response are closed after a
            ' failed read.
            Reader.Close()
            WebResponse.Close()
        End Try

        'Process lines
        If StrBuilder.Length > 0 Then
            ' Splitting on LF and trimming removes CR. Text "a", CR LF, "b", CR LF stores "a", "b"
            ' and an empty last line.
            strLines = StrBuilder.ToString.Split(ControlChars.Lf)
            SyncLock Lines
                For Each s As String In strLines
                    Lines.Add(s.Trim)
                Next
            End SyncLock
        End If

        ' Any received character yields at least one line, so this branch fails only when nothing
        ' was read.
        If Lines.Count > 0 Then
            TestResult = True
            If Testing = False Then
                GUI.StatusNetwork = "Downloaded."
                ReadyForProcessing = True
            End If
        Else
            TestResult = False
            If Testing = False Then
                GUI.StatusGeneral = "NATLIST.TXT was not found on your router."
                GUI.StatusNetwork = "Not found."
            End If
        End If

    End Sub

    Public Shared Function Exists(ByVal Filename As String) As Boolean

    End Function

End Class
End Namespace
