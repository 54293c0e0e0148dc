Imports System.Net

''' <summary>
''' A one-request-at-a-time HTTP listener on 127.0.0.1 for the tests: Respond decides each answer.
''' </summary>
Public Class Loopback
    Implements IDisposable

    Public ReadOnly Address As String
    Private ReadOnly Listener As New HttpListener()

    Public Sub New(ByVal Respond As Action(Of HttpListenerContext))
        Address = Closed()
        Listener.Prefixes.Add(Address)
        Listener.Start()
        Dim serve As New Threading.Thread(
            Sub()
                Try
                    Do
                        Dim context As HttpListenerContext = Listener.GetContext()
                        Respond(context)
                        context.Response.Close()
                    Loop
                Catch ex As Exception
                    ' The listener was stopped.
                End Try
            End Sub)
        serve.IsBackground = True
        serve.Start()
    End Sub

    ''' <summary>
    ''' Writes a plain-text body.
    ''' </summary>
    Public Shared Sub Reply(ByVal Context As HttpListenerContext, ByVal Body As String)
        Dim bytes() As Byte = Text.Encoding.UTF8.GetBytes(Body)
        Context.Response.OutputStream.Write(bytes, 0, bytes.Length)
    End Sub

    ''' <summary>
    ''' A loopback address where nothing listens.
    ''' </summary>
    Public Shared Function Closed() As String
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Return "http://127.0.0.1:" & port & "/"
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Listener.Close()
    End Sub

End Class
