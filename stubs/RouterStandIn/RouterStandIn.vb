' Stand-in for the router, a device that can't be had here. It listens on 127.0.0.1 only and serves
' the two addresses RouterMonitor asks for:
'   /NATLIST.TXT  the connection list, built on each request from this machine's IPv4 connections in
'                 /proc/net/tcp and /proc/net/udp and from the stand-in's uptime;
'   /restart.cgi  a restart for the HTTP Basic credentials the stand-in was started with (401 for any
'                 others); it starts the uptime again.
' Start: mono RouterStandIn.exe <port> <username> <password>

Imports System.Net
Imports System.Text

Module RouterStandIn

    Private ReadOnly Uptime As Stopwatch = Stopwatch.StartNew()

    ''' <summary>
    ''' For each connection (protocol, local and remote address), its state and queues as last read,
    ''' and the uptime in seconds at which they last changed: the list's last_use.
    ''' </summary>
    Private ReadOnly LastUse As New Dictionary(Of String, KeyValuePair(Of String, Integer))

    Sub Main(ByVal args() As String)
        If args.Length < 3 Then
            Console.Error.WriteLine("Usage: mono RouterStandIn.exe <port> <username> <password>")
            Environment.Exit(2)
        End If
        Dim Credentials As String = "Basic " & Convert.ToBase64String(Encoding.UTF8.GetBytes(args(1) & ":" & args(2)))
        Dim Listener As New HttpListener()
        Listener.Prefixes.Add("http://127.0.0.1:" & CInt(args(0)) & "/")
        Listener.Start()
        Console.WriteLine("Router stand-in listening on http://127.0.0.1:" & CInt(args(0)) & "/")
        Do
            Dim Context As HttpListenerContext = Listener.GetContext()
            Dim Body As String = ""
            Select Case Context.Request.Url.AbsolutePath
                Case "/NATLIST.TXT"
                    Body = NatList()
                Case "/restart.cgi"
                    If Context.Request.Headers("Authorization") = Credentials Then
                        SyncLock LastUse
                            Uptime.Restart()
                            LastUse.Clear()
                        End SyncLock
                        Body = "Restarting."
                        Console.WriteLine("Restarted.")
                    Else
                        Context.Response.StatusCode = 401
                        Context.Response.AddHeader("WWW-Authenticate", "Basic realm=""Router""")
                    End If
                Case Else
                    Context.Response.StatusCode = 404
            End Select
            Dim Bytes() As Byte = Encoding.UTF8.GetBytes(Body)
            Context.Response.OutputStream.Write(Bytes, 0, Bytes.Length)
            Context.Response.Close()
        Loop
    End Sub

    ''' <summary>
    ''' "curr time : &lt;uptime&gt;", then one numbered line a connection:
    ''' "N) TCP &lt;remote&gt;:&lt;port&gt; &lt;local&gt;:&lt;port&gt;, last_use:&lt;uptime&gt;".
    ''' </summary>
    Public Function NatList() As String
        Dim List As New StringBuilder()
        Dim Seen As New HashSet(Of String)
        SyncLock LastUse
            Dim Now As Integer = CInt(Math.Floor(Uptime.Elapsed.TotalSeconds))
            List.Append("curr time : " & Now & vbLf)
            For Each Protocol As String In New String() {"tcp", "udp"}
                For Each Line As String In IO.File.ReadAllLines("/proc/net/" & Protocol).Skip(1)
                    ' "sl local_address rem_address st tx_queue:rx_queue ...", addresses in hex.
                    Dim Fields() As String = Line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                    If Fields.Length < 5 Then Continue For
                    Dim Key As String = Protocol & " " & Fields(1) & " " & Fields(2)
                    Dim State As String = Fields(3) & " " & Fields(4)
                    Dim Last As KeyValuePair(Of String, Integer)
                    If Not LastUse.TryGetValue(Key, Last) OrElse Last.Key <> State Then
                        Last = New KeyValuePair(Of String, Integer)(State, Now)
                        LastUse(Key) = Last
                    End If
                    Seen.Add(Key)
                    List.Append(Seen.Count & ") " & Protocol.ToUpper() & " " & Address(Fields(2)) & " " & Address(Fields(1)) & ", last_use:" & Last.Value & vbLf)
                Next
            Next
            For Each Gone As String In LastUse.Keys.Where(Function(k) Not Seen.Contains(k)).ToList()
                LastUse.Remove(Gone)
            Next
        End SyncLock
        Return List.ToString()
    End Function

    ''' <summary>
    ''' "0100007F:1F90" (the address's bytes in host order, little-endian here, then the port) gives
    ''' "127.0.0.1:8080".
    ''' </summary>
    Private Function Address(ByVal Hex As String) As String
        Dim Parts() As String = Hex.Split(":"c)
        Dim Octets(3) As String
        For I As Integer = 0 To 3
            Octets(I) = Convert.ToInt32(Parts(0).Substring(6 - 2 * I, 2), 16).ToString()
        Next
        Return String.Join(".", Octets) & ":" & Convert.ToInt32(Parts(1), 16)
    End Function

End Module
