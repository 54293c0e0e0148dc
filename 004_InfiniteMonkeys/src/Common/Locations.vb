' Central paths used by the program; the settings file is built at type initialisation as Infinite
' Monkeys.xml inside Data, the user's application-data folder.
Namespace Common
Public Class Locations

#Region " Locations "

    Public Class Path
        Public Shared Application As String = System.Windows.Forms.Application.StartupPath
        Public Shared AppData As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData)
        ''' <summary>
        ''' The settings file path is derived from Data, so Data decides where settings are read and
        ''' written.
        ''' </summary>
        Public Shared Data As String = AppData
    End Class

#End Region

#Region " Files "

    Public Class File
        Public Shared Settings As String = System.IO.Path.Combine(Locations.Path.Data, "Infinite Monkeys.xml")
    End Class

#End Region

#Region " Web "

    Public Class Web
        Public Shared Website As String = "http://www.publisher.example"
    End Class

#End Region

End Class
End Namespace
