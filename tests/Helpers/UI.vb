Imports System.Reflection

''' <summary>
''' Helpers that the tests of every part share.
''' </summary>
Public Module UI

    ''' <summary>
    ''' Pumps the window messages until the condition holds or the time is up; returns the condition.
    ''' </summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal ms As Integer = 10000) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do Until condition() OrElse watch.ElapsedMilliseconds > ms
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return condition()
    End Function

    ''' <summary>
    ''' Calls a control's protected On... method, as the control does when the user acts on it.
    ''' </summary>
    Public Sub Raise(ByVal target As Object, ByVal method As String, ParamArray args() As Object)
        Dim types() As Type = args.Select(Function(a) a.GetType()).ToArray()
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        ' WndProc takes its message ByRef.
        Dim found As MethodInfo = If(target.GetType().GetMethod(method, flags, Nothing, types, Nothing), target.GetType().GetMethod(method, flags, Nothing, types.Select(Function(t) t.MakeByRefType()).ToArray(), Nothing))
        found.Invoke(target, args)
    End Sub

    ''' <summary>
    ''' Points LaunchBrowser at the browser stand-in (stubs/browser) with a new, empty log, and
    ''' returns the log's path.
    ''' </summary>
    Public Function BrowserLog() As String
        Dim log As String = IO.Path.GetTempFileName()
        Environment.SetEnvironmentVariable("BROWSER_LOG", log)
        Environment.SetEnvironmentVariable("BROWSER", Repository("stubs/browser/browser.sh"))
        Return log
    End Function

    ''' <summary>
    ''' The full path of a file in the repository, from the tests' build folder.
    ''' </summary>
    Public Function Repository(ByVal path As String) As String
        Return IO.Path.GetFullPath(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(UI).Assembly.Location), "../../../..", path))
    End Function

End Module
