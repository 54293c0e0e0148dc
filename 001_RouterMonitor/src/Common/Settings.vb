Namespace Common
''' <summary>
''' Handles all settings within the program.
''' </summary>
Public Class Settings
    ''' <summary>
    ''' This starts with the field defaults, and Load replaces it only when the whole file
    ''' deserialises.
    ''' </summary>
    Public Shared Current As New RouterMonitor.Common.SettingClasses

    ''' <summary>
    ''' Loads settings from the settings file.
    ''' </summary>
    Public Shared Sub Load()
        'Check if settings file exists.
        If Not System.IO.File.Exists(Locations.File.SettingsXML) Then Exit Sub

        'Create an XmlTextReader to read the XML settings file.
        Dim Reader As New System.Xml.XmlTextReader(Locations.File.SettingsXML)
        ' With no resolver, any DTD or external entity named in the file is not fetched.
        Reader.XmlResolver = Nothing
        Dim Serialiser As New System.Xml.Serialization.XmlSerializer(GetType(SettingClasses))

        ' On any failure, Current and Locations.Router.Login keep their previous values.
        Try
            'Deserialise the file.
            Current = Serialiser.Deserialize(Reader)

            'Update the router's login address.
            Locations.Router.Login = "http://" & Current.IP & "/"
        Catch ex As Exception
            'If some error occurs, then skip the load.
        Finally
            'Close the reader anyway.
            If Reader IsNot Nothing Then Reader.Close()
        End Try
    End Sub  'Load

    ''' <summary>
    ''' Saves the settings to file.
    ''' </summary>
    Public Shared Sub Save()
        'Create an XmlTextWriter to write the settings file.
        Dim Writer As New System.Xml.XmlTextWriter(Locations.File.SettingsXML, System.Text.Encoding.UTF8)
        Dim Serialiser As New System.Xml.Serialization.XmlSerializer(GetType(SettingClasses))

        'Set the writer's formatting options.
        Writer.Formatting = System.Xml.Formatting.Indented
        Writer.Indentation = 1
        Writer.IndentChar = vbTab

        'Begin writing settings to file.
        Try
            ' XmlSerializer writes every public field and every public read/write property. Most
            ' values therefore appear twice in the file, once under the underscored field and once
            ' under the property name.
            Serialiser.Serialize(Writer, Current)
        Catch ex As Exception
            MessageBox.Show("Error saving settings: " & ex.Message, "Save Settings", _
            MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        'Write the buffer and close.
        Writer.Flush()
        Writer.Close()
    End Sub  'Save

    ''' <summary>
    ''' Applies all settings.
    ''' </summary>
    Public Shared Sub Apply()
        ' Only IP and NatList are refreshed here. Login is set in Load.
        Locations.Router.IP = Current.IP
        Locations.Router.NatList = "http://" & Current.IP & "/" & Current.NatList

        If Current.UpdateRate > 0 Then
            ' This converts seconds to milliseconds, so 5 becomes 5000. Values above 2147483
            ' overflow Integer.
            My.Forms.frmMain.tmrNetwork.Interval = Current.UpdateRate * 1000
            My.Forms.frmMain.tmrNetwork.Enabled = True
        Else
            ' A zero or negative rate turns automatic refresh off.
            My.Forms.frmMain.tmrNetwork.Enabled = False
        End If
    End Sub  'Apply
End Class

''' <summary>
''' XmlSerializer ignores this attribute. What it needs is a public class with a parameterless
''' constructor.
''' </summary>
<Serializable()> _
Public Class SettingClasses
    ''' <summary>
    ''' The mode is saved by member name, so renaming DLink makes Load fail on older files and keep
    ''' the defaults.
    ''' </summary>
    Public Enum ENumMode
        DLink = 0
    End Enum

    Public _IP As String = "192.168.0.1"
    Public _Username As String = "admin"
    Public _Password As String = ""
    Public _Port As Integer = 80
    Public _NatList As String = "NATLIST.TXT"
    ''' <summary>
    ''' A value of 0 leaves automatic refresh off until a rate is set.
    ''' </summary>
    Public _UpdateRate As Integer = 0
    Public _ResolveIPs As Boolean = False
    Public _HideInvalidConnections As Boolean = False
    Public _PerformManualUpdate As Boolean = False
    Public _Minimised As Boolean = False
    ''' <summary>
    ''' There is no initialiser, so this starts at 0, which is DLink.
    ''' </summary>
    Public _Mode As ENumMode
    Public _LocalHostFilter As String = ""
    Public _RemoteHostFilter As String = ""
    Public _PortFilter As String = ""
    Public _LocalHostFilterPopup As Boolean = False
    Public _RemoteHostFilterPopup As Boolean = False
    Public _PortFilterPopup As Boolean = False

    ''' <summary>
    ''' XmlSerializer omits the IP element when it equals this default. The value still arrives
    ''' through _IP.
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(String), "192.168.0.1")> _
    <System.ComponentModel.Category("Network")> _
    <System.ComponentModel.Description("The IP address of your router. Router Monitor will connect to this address to download the connection information. Do not include the HTTP:// prefix.")> _
    Public Property IP() As String
        Get
            Return _IP
        End Get
        Set(ByVal Value As String)
            _IP = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets/Sets the username for the router.
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(String), "admin")> _
    <System.ComponentModel.Category("Network")> _
    <System.ComponentModel.Description("Enter your router's username login here if you would like to make use of Router Monitor's advanced features.")> _
    Public Property Username() As String
        Get
            ' The file holds both _Username as stored and Username as this getter returns it. On
            ' load, whichever element is applied last wins.
            Return VellaZa.Cryptography.Coding.Base64Decode(_Username)
        End Get
        Set(ByVal Value As String)
            _Username = VellaZa.Cryptography.Coding.Base64Encode(Value)
        End Set
    End Property

    ''' <summary>
    ''' Gets/Sets the password for the router.
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(String), "")> _
    <System.ComponentModel.Category("Network")> _
    <System.ComponentModel.Description("Enter your router's password login here if you would like to make use of Router Monitor's advanced features.")> _
    Public Property Password() As String
        Get
            Return VellaZa.Cryptography.Coding.Base64Decode(_Password)
        End Get
        Set(ByVal Value As String)
            _Password = VellaZa.Cryptography.Coding.Base64Encode(Value)
        End Set
    End Property

    ''' <summary>
    ''' XmlSerializer calls this before writing Password: the file keeps only _Password, and a
    ''' Password element in a file is still read.
    ''' </summary>
    Public Function ShouldSerializePassword() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' A copy for the settings window to edit, so that Cancel leaves these settings as they were.
    ''' </summary>
    Public Function Clone() As SettingClasses
        Return DirectCast(MemberwiseClone(), SettingClasses)
    End Function

    ''' <summary>
    ''' Neither Apply nor Load puts this port into a URL.
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(Integer), "80")> _
    <System.ComponentModel.Category("Network")> _
    <System.ComponentModel.Description("The port of your router. This is the port Router Monitor will use to connect to your router with to download the connection information. Default port is 80.")> _
    Public Property Port() As Integer
        Get
            Return _Port
        End Get
        Set(ByVal Value As Integer)
            _Port = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets/Sets the location of the natlist file.
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(String), "NATLIST.TXT")> _
    <System.ComponentModel.Category("Network")> _
    <System.ComponentModel.Description("The filename of the file on your router that contains the connection information. Default for the DLink router is NATLIST.TXT.")> _
    Public Property NatList() As String
        Get
            Return _NatList
        End Get
        Set(ByVal value As String)
            ' Apply joins this to the IP with "/", so a leading "/" gives a double slash.
            _NatList = value
        End Set
    End Property

    ''' <summary>
    ''' Gets/Sets the rate at which to update the connection list.
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(Integer), "5")> _
    <System.ComponentModel.Description("How often to update the connections list. Set to 0 (zero) to disable automatic updating. Value is specified in seconds. Default is 0.")> _
    <System.ComponentModel.Category("Network")> _
    Public Property UpdateRate() As Integer
        Get
            Return _UpdateRate
        End Get
        Set(ByVal Value As Integer)
            _UpdateRate = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets whether or not to automatically resolve remote IP addresses.
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(Boolean), "False")> _
    <System.ComponentModel.Category("Main Display")> _
    <System.ComponentModel.Description("Set to True if you would like the remotehost IP addresses in the main list resolved automatically. Not currently implemented.")> _
    Public ReadOnly Property ResolveIPs() As Boolean
        Get
            ' Because this property is read-only, XmlSerializer skips it, and the value is saved
            ' and loaded only through _ResolveIPs.
            Return _ResolveIPs
        End Get
    End Property

    ''' <summary>
    ''' Gets/Sets whether or not to hide invalid connections.
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(Boolean), "False")> _
    <System.ComponentModel.Category("Main Display")> _
    <System.ComponentModel.Description("Set to True if you would like any entries with an invalid IP address (0.0.0.0) or port (0) to be hidden from the main display. Default is False.")> _
    Public Property HideInvalidConnections() As Boolean
        Get
            Return _HideInvalidConnections
        End Get
        Set(ByVal Value As Boolean)
            _HideInvalidConnections = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets/Sets whether or not to perform a manual update on startup.
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(Boolean), "False")> _
    <System.ComponentModel.Category("Startup")> _
    <System.ComponentModel.Description("Set to True if you would like Router Monitor to perform a single manual update when it starts.")> _
    Public Property PerformManualUpdate() As Boolean
        Get
            Return _PerformManualUpdate
        End Get
        Set(ByVal Value As Boolean)
            _PerformManualUpdate = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets/Sets whether or not Router Monitor will start minimised.
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(Boolean), "False")> _
    <System.ComponentModel.Category("Startup")> _
    <System.ComponentModel.Description("Set to True if you would like Router Monitor's window to start hidden in the system tray. Double-click the tray icon or right-click -> Show Window to show it again.")> _
    Public Property Minimised() As Boolean
        Get
            Return _Minimised
        End Get
        Set(ByVal Value As Boolean)
            _Minimised = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets/Sets the router mode.
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(ENumMode), "DLink")> _
    <System.ComponentModel.Category("Network")> _
    <System.ComponentModel.Description("Select which router you are using. Each router employs a different method for storing realtime connection information; Router Monitor needs to adapt to that method.")> _
    Public Property Mode() As ENumMode
        Get
            Return _Mode
        End Get
        Set(ByVal Value As ENumMode)
            _Mode = Value
        End Set
    End Property

    ''' <summary>
    ''' This hides the property from a PropertyGrid only. XmlSerializer still saves it.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property LocalHostFilter() As String
        Get
            Return _LocalHostFilter
        End Get
        Set(ByVal Value As String)
            _LocalHostFilter = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property RemoteHostFilter() As String
        Get
            Return _RemoteHostFilter
        End Get
        Set(ByVal Value As String)
            _RemoteHostFilter = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property PortFilter() As String
        Get
            Return _PortFilter
        End Get
        Set(ByVal Value As String)
            _PortFilter = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property LocalHostFilterPopup() As Boolean
        Get
            Return _LocalHostFilterPopup
        End Get
        Set(ByVal Value As Boolean)
            _LocalHostFilterPopup = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property RemoteHostFilterPopup() As Boolean
        Get
            Return _RemoteHostFilterPopup
        End Get
        Set(ByVal Value As Boolean)
            _RemoteHostFilterPopup = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property PortFilterPopup() As Boolean
        Get
            Return _PortFilterPopup
        End Get
        Set(ByVal Value As Boolean)
            _PortFilterPopup = Value
        End Set
    End Property
End Class
End Namespace
