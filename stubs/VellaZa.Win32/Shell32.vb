' Stand-in for the VellaZa.Win32 wrapper of Windows' shell32: file icons come from System.Drawing.
Public Class Shell32

    ''' <summary>
    ''' Holds one icon per file, at the size given, in ImageList.
    ''' </summary>
    Public Class SystemIconManager
        Public ReadOnly ImageList As New ImageList
        Private ReadOnly indexes As New Dictionary(Of String, Integer)

        Public Sub New(ByVal width As Integer, ByVal height As Integer)
            ImageList.ColorDepth = ColorDepth.Depth32Bit
            ImageList.ImageSize = New Size(width, height)
        End Sub

        ''' <summary>
        ''' The index in ImageList of the file's icon, added on the first call for that file.
        ''' </summary>
        Public Function GetSelectedIcon(ByVal fileName As String) As Integer
            Dim index As Integer
            If indexes.TryGetValue(fileName, index) Then Return index
            Dim icon As Icon = Nothing
            Try
                icon = Icon.ExtractAssociatedIcon(fileName)
            Catch ex As Exception
            End Try
            If icon Is Nothing Then
                ImageList.Images.Add(New Bitmap(ImageList.ImageSize.Width, ImageList.ImageSize.Height))
            Else
                ImageList.Images.Add(icon)
            End If
            index = ImageList.Images.Count - 1
            indexes.Add(fileName, index)
            Return index
        End Function
    End Class

End Class
