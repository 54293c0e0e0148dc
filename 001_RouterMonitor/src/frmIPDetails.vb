' Shows DNS details for a local and a remote IP address in a list view and can copy them to the
' clipboard as text. The constructor stores both addresses, Load starts a timer, and the first
' tick turns the timer off and runs GetDetails, which adds rows through AddItem. CopyToClipboard
' later reads those same rows back. Closing the form clears the shared reference to it held in
' Common.Forms.
Imports System.Net, System.Net.Sockets


Public Class frmIPDetails

    Private LocalHost As String = ""
    Private RemoteHost As String = ""


    ''' <summary>
    ''' Both addresses are only stored here; nothing is resolved until the timer fires after Load.
    ''' </summary>
    Public Sub New(ByVal Local As String, ByVal Remote As String)
        Me.InitializeComponent()
        Me.LocalHost = Local
        Me.RemoteHost = Remote
    End Sub


    Private Sub frmIPDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lookup is deferred to a timer tick so the form can appear before the DNS calls block
        ' it.
        Me.tmrGetDetails.Enabled = True
    End Sub

    Private Sub frmIPDetails_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Common.Forms.frmIPDetails = Nothing
    End Sub

    Private Sub lvwDetails_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwDetails.DoubleClick
        ' Blank separator rows have an empty name, so double-clicking one shows nothing.
        If Me.lvwDetails.SelectedItems.Count > 0 AndAlso Me.lvwDetails.SelectedItems(0).Text.Length > 0 Then
            MessageBox.Show(Me.lvwDetails.SelectedItems(0).Text & ": " & Me.lvwDetails.SelectedItems(0).SubItems(1).Text, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub cmdCopyToClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyToClipboard.Click
        Me.CopyToClipboard()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub GetDetails()
        Dim Local As New IPHostEntry, RemoteDNS As New IPHostEntry, Counter As Integer = 0

        Me.AddItem("Please wait..", "Resolving IP address: " & Me.RemoteHost & " ...")
        Application.DoEvents()
        Me.lvwDetails.Refresh()

        Try
            Local = Dns.GetHostEntry(Me.LocalHost)
            Me.lvwDetails.Items.Clear()
            Me.AddItem("Local Details", "", , True)
            Me.AddItem("IP Address", Me.LocalHost)
            Me.AddItem("HostName", Local.HostName)
        Catch ex As Exception
            Me.lvwDetails.Items.Clear()
            Me.AddItem("Basic Details", "", , True)
            Me.AddItem("IP Address", Me.LocalHost)
            Me.AddItem("Error Encountered", "The above specified local IP address cannot be resolved.", True)
        End Try
        Me.AddItem("", "")

        ' If the remote lookup fails, Exit Sub skips the address list and the summary, leaving
        ' only the basic error rows.
        Try
            RemoteDNS = Dns.GetHostEntry(Me.RemoteHost)
        Catch ex As Exception
            Me.AddItem("Basic Details", "", , True)
            Me.AddItem("IP Address", Me.RemoteHost)
            Me.AddItem("Error Encountered", "The above specified remote IP address cannot be resolved.", True)
            Exit Sub
        End Try
        Me.AddItem("Remote Details", "", , True)
        Me.AddItem("IP Address", Me.RemoteHost)
        Me.AddItem("HostName", RemoteDNS.HostName)
        ' The remote host name is passed on to build this row's value.
        Me.AddItem("Geographical Location", Core.Geography.BaseOnEndingOfHostName(RemoteDNS.HostName))
        Me.AddItem("", "")

        Me.AddItem("Address List", "", , True)
        For Each IP As IPAddress In RemoteDNS.AddressList
            ' Counter puts a blank row between addresses but not before the first one.
            If Counter > 0 Then
                Me.AddItem("", "")
            End If
            Counter += 1
            Me.AddItem("Address", IP.ToString)
            Me.AddItem("Address Family", IP.AddressFamily.ToString)
            Me.AddItem("Is Loopback?", IPAddress.IsLoopback(IP).ToString)
            ' Example: InterNetwork (2) And InterNetworkV6 (23) gives 2, which is not 23, so an
            ' IPv4 address is reported as not IPv6.
            If (IP.AddressFamily And AddressFamily.InterNetworkV6) = AddressFamily.InterNetworkV6 Then
                Me.AddItem("IPv6 Protocol", "This is an IPv6 address.")
            Else
                Me.AddItem("IPv6 Protocol", "This is not an IPv6 address.")
            End If
        Next
        Me.AddItem("", "")

        Me.AddItem("Summary", Local.HostName & " is currently connected to " & RemoteDNS.HostName & ".")
    End Sub

    ''' <summary>
    ''' Header rows are white bold text on blue, and error rows are shaded. If both flags are set,
    ''' the header colour wins because it is applied last. UseItemStyleForSubItems makes the value
    ''' column use the same style.
    ''' </summary>
    Private Sub AddItem(ByVal Name As String, ByVal Value As String, Optional ByVal IsError As Boolean = False, Optional ByVal IsHeader As Boolean = False)
        Dim Item As New ListViewItem(Name)
        Item.SubItems.Add(Value)
        If IsError Then
            Item.BackColor = Color.MistyRose
            Item.UseItemStyleForSubItems = True
        End If
        If IsHeader Then
            Item.BackColor = Color.DodgerBlue
            Item.ForeColor = Color.White
            Item.Font = New System.Drawing.Font(Item.Font, FontStyle.Bold)
            Item.UseItemStyleForSubItems = True
        End If
        Me.lvwDetails.Items.Add(Item)
    End Sub

    Private Sub tmrGetDetails_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrGetDetails.Tick
        ' The timer is disabled before the lookup so GetDetails runs once per form.
        Me.tmrGetDetails.Enabled = False
        Me.GetDetails()
    End Sub

    Private Sub lvwDetails_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvwDetails.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub ctxContext_CopyToClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxContext_CopyToClipboard.Click
        Me.CopyToClipboard()
    End Sub

    ''' <summary>
    ''' Rows with a value become an indented "Name: Value" line. Rows without one are headers and
    ''' are upper-cased, so "Remote Details" becomes "REMOTE DETAILS". Blank rows become empty
    ''' lines.
    ''' </summary>
    Private Sub CopyToClipboard()
        Dim CopyText As String = ""

        For Each Item As ListViewItem In Me.lvwDetails.Items
            If Item.Text.Length > 0 Then
                If Item.SubItems(1).Text.Length > 0 Then
                    CopyText &= "    " & Item.Text & ": " & Item.SubItems(1).Text
                Else
                    CopyText &= Item.Text.ToUpper
                End If
            End If
            CopyText &= ControlChars.NewLine
        Next
        ' A clipboard failure is shown as a warning instead of ending the handler with an
        ' exception.
        Try
            Clipboard.SetText(CopyText, TextDataFormat.Text)
        Catch ex As Exception
            MessageBox.Show("Unable to copy to clipboard: " & ex.Message & ".", "Copy to Clipboard", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
End Class
