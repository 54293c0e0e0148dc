Namespace Global.VellaZa.Network

    Public Class Common

        ''' <summary>
        ''' The vendor's version service; {0} is the product.
        ''' </summary>
        Private Const VersionAddress As String = "http://software.vendor.example/?id={0}&view=version"

        Private Shared Services As Dictionary(Of Integer, String)

        ''' <summary>
        ''' Opens the address in the given browser, or in the default one where Browser is empty.
        ''' </summary>
        Public Shared Sub LaunchBrowser(ByVal Address As String, ByVal Browser As String)
            If Browser.Length > 0 Then
                Process.Start(Browser, Address)
            ElseIf Environment.OSVersion.Platform = PlatformID.Unix Then
                ' Mono's Process.Start can't open an address; xdg-open hands it to the desktop's browser.
                Process.Start("xdg-open", Address)
            Else
                Process.Start(Address)
            End If
        End Sub

        ''' <summary>
        ''' Asks the version service for the product's latest version, tells the user whether a
        ''' newer one than CurrentVersion exists (or that the check failed), and returns whether
        ''' one does. An empty Address means the vendor's own service.
        ''' </summary>
        Public Shared Function IsNewVersionAvailable(ByVal Product As String, ByVal CurrentVersion As String, ByVal Address As String) As Boolean
            If Address.Length = 0 Then Address = String.Format(VersionAddress, Product)
            Dim latest As String
            Try
                Using client As New Global.System.Net.WebClient()
                    latest = client.DownloadString(Address).Trim()
                End Using
                If New Version(latest) > New Version(CurrentVersion) Then
                    MessageBox.Show("A newer version (" & latest & ") is available." & vbCrLf & "You have version " & CurrentVersion & ".", "Check for Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return True
                End If
            Catch ex As Exception
                MessageBox.Show("The check for a new version failed." & vbCrLf & ex.Message, "Check for Update", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End Try
            MessageBox.Show("You have the latest version (" & CurrentVersion & ").", "Check for Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Function

        ''' <summary>
        ''' The service name of a port, from the system's services file; "Unknown" for a port
        ''' it doesn't list.
        ''' </summary>
        Public Shared Function ResolvePort(ByVal Port As Integer) As String
            If Services Is Nothing Then Services = ReadServices()
            Dim name As String = Nothing
            If Services.TryGetValue(Port, name) Then Return name
            Return "Unknown"
        End Function

        Private Shared Function ReadServices() As Dictionary(Of Integer, String)
            Dim list As New Dictionary(Of Integer, String)
            Dim file As String = "/etc/services"
            If Environment.OSVersion.Platform <> PlatformID.Unix Then file = Global.System.IO.Path.Combine(Environment.SystemDirectory, "drivers\etc\services")
            If Not Global.System.IO.File.Exists(file) Then Return list
            ' Each line reads "name port/protocol [aliases] [# comment]"; the first name for a port wins.
            For Each line As String In Global.System.IO.File.ReadAllLines(file)
                Dim fields() As String = line.Split("#"c)(0).Split(New Char() {" "c, vbTab(0)}, StringSplitOptions.RemoveEmptyEntries)
                Dim port As Integer
                If fields.Length >= 2 AndAlso Integer.TryParse(fields(1).Split("/"c)(0), port) AndAlso Not list.ContainsKey(port) Then
                    list.Add(port, fields(0))
                End If
            Next
            Return list
        End Function

    End Class

End Namespace
