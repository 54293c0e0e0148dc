' Looks up the host name for an IP address on a new thread and reports the result, or a failure,
' only through the shared general status text in GUI.
Imports System.Threading

Namespace Core
Public Class DNS
    Public Shared Thread As System.Threading.Thread

    Public Shared Sub Resolve(ByVal IP As String)
        Thread = New System.Threading.Thread(AddressOf doResolve)

        Thread.Name = "Resolve IP"
        Thread.Priority = ThreadPriority.BelowNormal

        ' As a foreground thread, an unfinished lookup keeps the process alive until it returns.
        Thread.IsBackground = False

        Thread.Start(IP)
    End Sub  'Resolve

    Private Shared Sub doResolve(ByVal IP As Object)
        Dim Result As System.Net.IPHostEntry

        Try
            Result = System.Net.Dns.GetHostEntry(IP)

            RouterMonitor.Common.GUI.StatusGeneral = "The selected IP resolves to " & Result.HostName & "."
        Catch ex As Exception
            RouterMonitor.Common.GUI.StatusGeneral = "Could not resolve the IP " & IP & "."
        End Try
    End Sub  'doResolve
End Class
End Namespace
