' Loads and saves the program's settings as XML, keeping them in the shared Main object that the
' rest of the code reads. Load replaces Main only when the file exists and deserialises; otherwise
' Main keeps its defaults. Save writes Main back as tab-indented UTF-8 XML and reports any
' serialisation error in a message box.
Namespace Common
Public Class Settings

#Region " Variables "

    Public Shared Main As New InfiniteMonkeys.Types.Settings

#End Region

#Region " Settings Load "

    Public Shared Sub Load()

        ' If the existence check itself throws, loading carries on and the reader still tries to
        ' open the file.
        Try : If Not (My.Computer.FileSystem.FileExists(Locations.File.Settings)) Then Exit Sub
        Catch exception As Exception : End Try

        Dim reader As New System.Xml.XmlTextReader(Locations.File.Settings)
        ' With no resolver, external resources referenced by the document are not fetched.
        reader.XmlResolver = Nothing
        Dim Serialiser As New System.Xml.Serialization.XmlSerializer(GetType(InfiniteMonkeys.Types.Settings))

        Try
            ' A failed parse is swallowed, so Main keeps whatever it held before.
            Main = DirectCast(Serialiser.Deserialize(reader), InfiniteMonkeys.Types.Settings)
        Catch exception As Exception
        Finally : If reader IsNot Nothing Then reader.Close()
        End Try

    End Sub

#End Region

#Region " Save "

    Public Shared Sub Save()

        ' A new user has no application-data folder yet under Mono, so it is made first.
        System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(Locations.File.Settings))

        ' Constructing the writer creates or truncates the file, so an existing settings file is
        ' emptied before serialisation starts.
        Dim writer As New System.Xml.XmlTextWriter(Locations.File.Settings, System.Text.Encoding.UTF8)
        Dim Serialiser As New System.Xml.Serialization.XmlSerializer(GetType(InfiniteMonkeys.Types.Settings))

        ' Setup formatting and indentation.
        writer.Formatting = System.Xml.Formatting.Indented
        writer.Indentation = 1
        writer.IndentChar = ControlChars.Tab

        ' Now write:
        Try : Serialiser.Serialize(writer, Main)
        Catch exception As Exception
            MessageBox.Show( _
                "There was an error while trying to settings." & ControlChars.NewLine & _
                ControlChars.Tab & exception.Message, _
                "Save Settings Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error _
            )
        End Try

        ' Close writer.
        writer.Flush()
        writer.Close()

    End Sub

#End Region

End Class
End Namespace
