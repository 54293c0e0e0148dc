Imports System.Threading

Namespace Types
''' <summary>
''' A monkey at a typewriter: a worker thread that types TotalFiles files of BufferSize random
''' characters into Directory, each named after the monkey followed by a number.
''' </summary>
Public Class Monkey

    Private Shared ReadOnly FirstNames() As String = {"Bubbles", "Bonzo", "Coco", "Kiki", "Mojo", "Bobo", "Zippy", "Banjo", "Pippin", "Mango", "Peanut", "Bongo", "Cheeky", "Jojo", "Nutmeg", "Toto"}
    Private Shared ReadOnly LastNames() As String = {"Banana", "Longtail", "Treetop", "Quill", "Inkwell", "Sonnet", "Ribbon", "Carriage", "Keystroke", "Platen", "Vine", "Jungle", "Fumble", "Scribble", "Margin", "Typebar"}
    ''' <summary>
    ''' Picks the names, and the seed of each monkey's own generator, so that monkeys started in
    ''' the same instant don't type the same text.
    ''' </summary>
    Private Shared ReadOnly Picker As New Random()

    Public Name As String
    Public Directory As String = ""
    Public BufferSize As Integer
    Public TotalFiles As Integer
    ''' <summary>
    ''' The files written so far in this run.
    ''' </summary>
    Public Progress As Integer = 0
    Public Status As String = "Waiting."

    Private Cancel As CancellationTokenSource

    Public Sub New(ByVal Name As String)
        Me.Name = Name
    End Sub

    Public Shared Function GetRandomName() As String
        SyncLock Picker
            Return FirstNames(Picker.Next(FirstNames.Length)) & " " & LastNames(Picker.Next(LastNames.Length))
        End SyncLock
    End Function

    ''' <summary>
    ''' Sets the monkey typing on a background thread at the priority from the settings, so that
    ''' closing the window ends the program.
    ''' </summary>
    Public Sub Start()
        Cancel = New CancellationTokenSource()
        Progress = 0

        Dim worker As New Thread(AddressOf Type)
        worker.IsBackground = True
        Select Case Common.Settings.Main.MonkeyPriorities
            Case ThreadPriorityLevel.Idle, ThreadPriorityLevel.Lowest
                worker.Priority = ThreadPriority.Lowest
            Case ThreadPriorityLevel.BelowNormal
                worker.Priority = ThreadPriority.BelowNormal
            Case ThreadPriorityLevel.AboveNormal
                worker.Priority = ThreadPriority.AboveNormal
            Case ThreadPriorityLevel.Highest, ThreadPriorityLevel.TimeCritical
                worker.Priority = ThreadPriority.Highest
        End Select
        worker.Start(Cancel.Token)
    End Sub

    ''' <summary>
    ''' Ends the typing after the file in hand.
    ''' </summary>
    Public Sub [Stop]()
        If Cancel IsNot Nothing Then Cancel.Cancel()
    End Sub

    Private Sub Type(ByVal Token As Object)
        Dim stopped As CancellationToken = Token
        Dim keys As Random
        SyncLock Picker
            keys = New Random(Picker.Next())
        End SyncLock

        ' The first report waits for the window's thread, so Engine.Start has counted every
        ' monkey before any of them counts itself out.
        Status = "Typing."
        Common.GUI.MonkeyStatus(Me)

        Try
            Dim buffer(BufferSize - 1) As Byte
            While Progress < TotalFiles AndAlso Not stopped.IsCancellationRequested
                ' Printable characters, space to tilde.
                For i As Integer = 0 To buffer.Length - 1
                    buffer(i) = CByte(keys.Next(32, 127))
                Next
                System.IO.File.WriteAllBytes(System.IO.Path.Combine(Directory, Name & " " & (Progress + 1).ToString & ".txt"), buffer)
                Progress += 1
                Common.GUI.MonkeyStatus(Me)
            End While
            Status = If(stopped.IsCancellationRequested, "Stopped.", "Finished.")
        Catch exception As Exception
            Status = "Failed."
        End Try

        Interlocked.Decrement(Core.Engine.TotalRunning)
        Common.GUI.MonkeyStatus(Me)
    End Sub

End Class
End Namespace
