Namespace Common
''' <summary>
''' Handles specific functions of the GUI.
''' </summary>
Public Class GUI
    Public Shared StatusGeneral As String = ""
    Public Shared StatusNetwork As String = ""
    Public Shared StatusUptime As String = ""

    Delegate Sub deleNetworkStatus(ByVal Text As String)

    ''' <summary>
    ''' Adds a simple header item to the log.
    ''' </summary>
    Public Shared Sub AddLogHeader(ByVal Text As String)
        Dim lstHeader As New System.Windows.Forms.ListViewItem(Text)

        lstHeader.BackColor = System.Drawing.Color.DodgerBlue
        lstHeader.ForeColor = System.Drawing.Color.Black

        ' This adds to frmMain's ListView directly, so it must run on the UI thread.
        My.Forms.frmMain.lvwLog.Items.Add(lstHeader)
    End Sub

    ''' <summary>
    ''' Adds a connection entry to the log.
    ''' </summary>
    Public Shared Sub AddLogItem(ByVal Protocol As String, ByVal LocalHost As String, ByVal RemoteHost As String, ByVal Port As Integer, ByVal Age As Integer)
        'If the setting is enabled to hide invalid connections, AND the remote host is 0.0.0.0 or the port is 0, ignore the connection.
        If Settings.Current.HideInvalidConnections AndAlso (RemoteHost = "0.0.0.0" Or Port = 0) Then Exit Sub

        'Create the listview item.
        Dim lstPort As New System.Windows.Forms.ListViewItem(" " & Protocol)

        'The age of this connection.
        Dim Time As String = ""

        'Format the age of the connection if the router's uptime is known...
        If Core.Engine.CurrentTime > 0 Then
            Try
                ' The age is CurrentTime minus Age, so CurrentTime 1000 and Age 880 give 120
                ' seconds, shown as "02:00".
                Dim ConnAge As TimeSpan = TimeSpan.FromSeconds(Core.Engine.CurrentTime - Age)

                ' Whole minutes and seconds are shown, so 3725 seconds reads "62:05".
                Time = Format(Int(ConnAge.TotalMinutes), "00") & ":" & Format(ConnAge.Seconds, "00")
            Catch ex As Exception
                Time = "Error"
            End Try
        Else
            Time = "Unknown"
        End If

        'Setup the subitems of the listview item.
        lstPort.ImageIndex = 4
        lstPort.StateImageIndex = 4
        lstPort.SubItems.Add(LocalHost)
        lstPort.SubItems.Add(RemoteHost)
        lstPort.SubItems.Add(Port.ToString() & " (" & VellaZa.Network.Common.ResolvePort(Port) & ")")
        lstPort.SubItems.Add(Time)

        'If the localhost matches the filter, set the BackColour to light blue.
        If Settings.Current.LocalHostFilter.Length > 0 AndAlso LocalHost Like Settings.Current.LocalHostFilter Then
            lstPort.BackColor = Drawing.Color.LightSkyBlue
            'If we're to show a popup, then do it.
            If Settings.Current.LocalHostFilterPopup Then
                ' ShowPopup does nothing while a popup is still referenced, so a second match in
                ' the same refresh raises no popup of its own.
                ShowPopup("LocalHost Filter Matched", "A connection has matched with your localhost filter." & vbNewLine & vbNewLine & _
                "    Local: " & LocalHost & vbNewLine & _
                "    Remote: " & RemoteHost & vbNewLine & _
                "    Port: " & Port.ToString())
            End If
        End If
        'If the RemoteHost matches the filter, set the BackColour to light blue.
        If Settings.Current.RemoteHostFilter.Length > 0 AndAlso RemoteHost Like Settings.Current.RemoteHostFilter Then
            lstPort.BackColor = Drawing.Color.LightSkyBlue
            'If we're to show a popup, then do it.
            If Settings.Current.RemoteHostFilterPopup Then
                ShowPopup("RemoteHost Filter Matched", "A connection has matched with your remotehost filter." & vbNewLine & vbNewLine & _
                "    Local: " & LocalHost & vbNewLine & _
                "    Remote: " & RemoteHost & vbNewLine & _
                "    Port: " & Port.ToString())
            End If
        End If
        'If the port matches either the number or name, set the BackColour to light blue.
        If Settings.Current.PortFilter.Length > 0 AndAlso Port.ToString() & " (" & VellaZa.Network.Common.ResolvePort(Port) & ")" Like Settings.Current.PortFilter Then
            lstPort.BackColor = Drawing.Color.LightSkyBlue
            'If we're to show a popup, then do it.
            If Settings.Current.PortFilterPopup Then
                ShowPopup("Port Filter Matched", "A connection has matched with your port filter." & vbNewLine & vbNewLine & _
                "    Local: " & LocalHost & vbNewLine & _
                "    Remote: " & RemoteHost & vbNewLine & _
                "    Port: " & Port.ToString())
            End If
        End If

        My.Forms.frmMain.lvwLog.Items.Add(lstPort)
    End Sub  'AddLogItem

    Public Shared Sub ShowPopup(ByVal Title As String, ByVal Body As String)
        ' Only one popup can exist at a time. Forms.frmPopup must be set back to Nothing before
        ' another popup can appear.
        If Forms.frmPopup Is Nothing Then
            Forms.frmPopup = New frmPopup(Title, Body)
            Forms.frmPopup.Show()
        End If
    End Sub
End Class
End Namespace
