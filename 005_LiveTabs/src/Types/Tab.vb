' Shows one tab as a 150-pixel transparent PictureBox that displays a live Desktop Window Manager
' thumbnail of another process's main window on the main form. The constructor that takes a
' process builds the picture box first, then registers the thumbnail over its bounds. Close
' releases that thumbnail through HandleThumb. A left mouse press starts a drag.
Imports Glass
Imports Glass.Api.Constants
Imports Glass.Api.Structures
Imports Glass.Api.Enums
Imports LiveTabs.Common

Namespace Types
Partial Public Class Tab
    ''' <summary>
    ''' This constructor sets up only the picture box and registers no thumbnail.
    ''' </summary>
    Public Sub New()
        SetupPictureBox()
    End Sub
    Public Sub New(tabProcess As tabProcess)
        ' Set Picture Box
        SetupPictureBox()

        Me.tabProcess = tabProcess

        ' Create new thumbnail for DWM
        Dim r As Rectangle = New Rectangle(PictureBox.Left, PictureBox.Top, PictureBox.Left + PictureBox.Width, PictureBox.Top + PictureBox.Height)

        ' The rectangle above reads PictureBox, so SetupPictureBox must run first; a fresh box at
        ' (0, 0) gives the rectangle (0, 0, 150, 150).
        ThumbProperties = DesktopWindowManager.CreateThumbnail(LiveTabs.Common.Forms.Main.Handle, Me.tabProcess.UnderlyingProcess.MainWindowHandle, HandleThumb, r)
    End Sub

    Private Sub SetupPictureBox()
        ' Set Picture Box
        PictureBox = New PictureBox()
        PictureBox.BackColor = Color.Transparent
        PictureBox.Width = 150
        PictureBox.Height = 150

        ' Set events
        AddHandler PictureBox.MouseDown, New MouseEventHandler(AddressOf PictureBox_MouseDown)
        AddHandler PictureBox.MouseMove, New MouseEventHandler(AddressOf PictureBox_MouseMove)
        AddHandler PictureBox.MouseUp, New MouseEventHandler(AddressOf PictureBox_MouseUp)

        ' Every tab shares the main form's one context menu.
        PictureBox.ContextMenuStrip = Forms.Main.ctxTab
    End Sub

    ''' <summary>
    ''' Frees the thumbnail
    ''' </summary>
    Friend Sub Close()
        ' Call this once per registered thumbnail.
        DesktopWindowManager.UnregisterThumbnail(HandleThumb)
    End Sub

    Public tabProcess As tabProcess

    Public SourceWindowTitle As String = ""
    Public SourceHandle As IntPtr

    Public Caption As String = ""
    Public HandleThumb As IntPtr
    Public ThumbProperties As ThumbnailProperties
    Public Destination As System.Drawing.Rectangle

#Region "Activate Drag Menu"
    ''' <summary>
    ''' Only a left press sets this and the start point.
    ''' </summary>
    Dim mouseDown As Boolean = False ' Click down flag
	Private mouseStartX As Integer = 0
	Private mouseStartY As Integer = 0

    ' Click down
	Private Sub PictureBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
		' left click
        If e.Button = Windows.Forms.MouseButtons.Left Then
			' down
			mouseDown = True
			' save the mouse location
			mouseStartX = e.X
			' Offsets are inside the box: a press at (20, 30) stores 20 and 30 wherever the box
			' sits.
			mouseStartY = e.Y
			' change cursor
			PictureBox.Cursor = Cursors.SizeAll
		End If
	End Sub
#End Region

    Public PictureBox As PictureBox
End Class
End Namespace
