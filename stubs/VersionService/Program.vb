' Stand-in for the vendor's version service, which can't be reached from here: a small HTTP server
' on 127.0.0.1 that answers a product's latest version, as plain text, from the PRODUCT=VERSION
' pairs it is given when it starts. It answers requests sent to it as a proxy too (an absolute
' address in the request line), so a program reaches it unchanged with http_proxy pointing here.
'
'   mono VersionService.exe PORT PRODUCT=VERSION [PRODUCT=VERSION ...]
'   GET /?id=PRODUCT&view=version gives VERSION; any other request gives 404.

Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Module Program

    Private ReadOnly Latest As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Function Main(ByVal args() As String) As Integer
        Dim port As Integer
        If args.Length < 2 OrElse Not Integer.TryParse(args(0), port) OrElse args.Skip(1).Any(Function(a) Not a.Contains("=")) Then
            Console.Error.WriteLine("usage: VersionService PORT PRODUCT=VERSION [PRODUCT=VERSION ...]")
            Return 2
        End If
        For Each pair As String In args.Skip(1)
            Latest(pair.Substring(0, pair.IndexOf("="c))) = pair.Substring(pair.IndexOf("="c) + 1)
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("Version service on http://127.0.0.1:" & port & "/")
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Serve(client.GetStream())
                Catch ex As IOException
                    ' The client went away.
                End Try
            End Using
        Loop
    End Function

    Private Sub Serve(ByVal stream As NetworkStream)
        Dim reader As New StreamReader(stream, Text.Encoding.ASCII)
        ' "GET /?id=whenthen&view=version HTTP/1.1", or through a proxy "GET http://host/?id=... HTTP/1.1"
        Dim request() As String = If(reader.ReadLine(), "").Split(" "c)
        Do While Not String.IsNullOrEmpty(reader.ReadLine())
        Loop
        Dim target As String = If(request.Length > 1, request(1), "")
        Dim query As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        If target.Contains("?") Then
            For Each pair As String In target.Substring(target.IndexOf("?"c) + 1).Split("&"c)
                Dim parts() As String = pair.Split("="c)
                query(Uri.UnescapeDataString(parts(0))) = If(parts.Length > 1, Uri.UnescapeDataString(parts(1)), "")
            Next
        End If
        Dim version As String = Nothing
        Dim found As Boolean = request(0) = "GET" AndAlso query.ContainsKey("id") AndAlso query.ContainsKey("view") AndAlso query("view") = "version" AndAlso Latest.TryGetValue(query("id"), version)
        Console.WriteLine(String.Join(" ", request) & " -> " & If(found, version, "404"))
        Dim body() As Byte = Text.Encoding.ASCII.GetBytes(If(found, version, "Not found"))
        Dim head() As Byte = Text.Encoding.ASCII.GetBytes(If(found, "HTTP/1.1 200 OK", "HTTP/1.1 404 Not Found") & vbCrLf &
            "Content-Type: text/plain" & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(body, 0, body.Length)
    End Sub

End Module
