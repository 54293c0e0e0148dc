' Stand-in for the Glass library, which wraps Windows' Desktop Window Manager, a compositor this
' machine lacks. Glass can always be used here; the thumbnails it hands out are kept in a real
' register (a new handle for each, with its source and destination window) until they are
' unregistered. It draws nothing: no glass sheet and no live picture of the source window.

Imports Glass.Api.Structures

Public Class DesktopWindowManager

    ''' <summary>
    ''' The registered thumbnails by handle.
    ''' </summary>
    Public Shared ReadOnly Thumbnails As New Dictionary(Of IntPtr, ThumbnailProperties)

    Private Shared LastHandle As Integer = 0

    ''' <summary>
    ''' The stand-in is the compositor, so it is always there.
    ''' </summary>
    Public Shared ReadOnly Property CanUseGlass() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Would extend the glass frame over the whole form; draws nothing.
    ''' </summary>
    Public Shared Sub CreateGlassSheet(ByVal Form As Form)
    End Sub

    ''' <summary>
    ''' Registers a thumbnail of the source window shown in Rectangle of the destination window and
    ''' hands out its new handle.
    ''' </summary>
    Public Shared Function CreateThumbnail(ByVal DestinationHandle As IntPtr, ByVal SourceHandle As IntPtr, ByRef ThumbnailHandle As IntPtr, ByVal Rectangle As Rectangle) As ThumbnailProperties
        LastHandle += 1
        ThumbnailHandle = New IntPtr(LastHandle)
        Dim properties As New ThumbnailProperties With {.Source = SourceHandle, .Destination = DestinationHandle, .Rectangle = Rectangle, .Visible = True}
        Thumbnails.Add(ThumbnailHandle, properties)
        Return properties
    End Function

    ''' <summary>
    ''' Removes the thumbnail from the register; False when the handle is not registered.
    ''' </summary>
    Public Shared Function UnregisterThumbnail(ByVal ThumbnailHandle As IntPtr) As Boolean
        Return Thumbnails.Remove(ThumbnailHandle)
    End Function

End Class
