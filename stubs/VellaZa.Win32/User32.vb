' Stand-in for the VellaZa.Win32 wrapper of Windows' user32, over the X server through libX11:
' handles are X window ids, a window's text is its WM_NAME and its class the class part of WM_CLASS.
Public Class User32

    Public Class UnsafeNativeMethods

        ''' <summary>
        ''' The window whose WM_NAME is windowName (and whose class is className, when given), searched
        ''' from the root's children down, since a window manager or Mono may put it below a frame.
        ''' </summary>
        Public Shared Function FindWindow(ByVal className As String, ByVal windowName As String) As IntPtr
            Return Query(Function(d)
                             Dim level As New List(Of IntPtr)(Children(d, XDefaultRootWindow(d), Nothing))
                             Do While level.Count > 0
                                 Dim below As New List(Of IntPtr)
                                 For Each w In level
                                     If StringProperty(d, w, "WM_NAME") = windowName AndAlso (className Is Nothing OrElse WindowClass(d, w) = className) Then Return w
                                     below.AddRange(Children(d, w, Nothing))
                                 Next
                                 level = below
                             Loop
                             Return IntPtr.Zero
                         End Function, IntPtr.Zero)
        End Function

        ''' <summary>
        ''' The window's parent, zero for a top-level window: a child of the root, or one that a
        ''' window manager has framed (it carries WM_STATE).
        ''' </summary>
        Public Shared Function GetParent(ByVal handle As IntPtr) As IntPtr
            Return OnWindow(handle, Function(d)
                                        Dim parent As IntPtr
                                        Children(d, handle, parent)
                                        If parent = XDefaultRootWindow(d) OrElse Longs(d, handle, "WM_STATE").Length > 0 Then Return IntPtr.Zero
                                        Return parent
                                    End Function, IntPtr.Zero)
        End Function

        Public Shared Function IsWindow(ByVal handle As IntPtr) As Boolean
            Return OnWindow(handle, Function(d) True, False)
        End Function

        ''' <summary>
        ''' Minimised: WM_STATE says IconicState (3).
        ''' </summary>
        Public Shared Function IsIconic(ByVal handle As IntPtr) As Boolean
            Return OnWindow(handle, Function(d)
                                        Dim state = Longs(d, handle, "WM_STATE")
                                        Return state.Length > 0 AndAlso state(0) = 3
                                    End Function, False)
        End Function

        ''' <summary>
        ''' Maximised: _NET_WM_STATE holds both _NET_WM_STATE_MAXIMIZED_VERT and _HORZ.
        ''' </summary>
        Public Shared Function IsZoomed(ByVal handle As IntPtr) As Boolean
            Return OnWindow(handle, Function(d)
                                        Dim state = Longs(d, handle, "_NET_WM_STATE")
                                        Return state.Contains(CLng(XInternAtom(d, "_NET_WM_STATE_MAXIMIZED_VERT", 0))) AndAlso state.Contains(CLng(XInternAtom(d, "_NET_WM_STATE_MAXIMIZED_HORZ", 0)))
                                    End Function, False)
        End Function

        Public Shared Function IsWindowVisible(ByVal handle As IntPtr) As Boolean
            Return OnWindow(handle, Function(d)
                                        Dim a As XWindowAttributes
                                        Return XGetWindowAttributes(d, handle, a) <> 0 AndAlso a.MapState = IsViewable
                                    End Function, False)
        End Function

        ''' <summary>
        ''' The deepest mapped window under the screen point, zero where only the root is.
        ''' </summary>
        Public Shared Function WindowFromPoint(ByVal x As Integer, ByVal y As Integer) As IntPtr
            Return Query(Function(d)
                             Dim root = XDefaultRootWindow(d), w = root, child As IntPtr, cx, cy As Integer
                             Do While XTranslateCoordinates(d, root, w, x, y, cx, cy, child) <> 0 AndAlso child <> IntPtr.Zero
                                 w = child
                             Loop
                             Return If(w = root, IntPtr.Zero, w)
                         End Function, IntPtr.Zero)
        End Function

    End Class

    ''' <summary>
    ''' The window's screen bounds, its border included; empty for a window that doesn't exist.
    ''' </summary>
    Public Shared Function GetWindowRect(ByVal handle As IntPtr) As Rectangle
        Return OnWindow(handle, Function(d)
                                    Dim a As XWindowAttributes, x, y As Integer, child As IntPtr
                                    If XGetWindowAttributes(d, handle, a) = 0 Then Return Rectangle.Empty
                                    XTranslateCoordinates(d, handle, XDefaultRootWindow(d), 0, 0, x, y, child)
                                    Return New Rectangle(x - a.BorderWidth, y - a.BorderWidth, a.Width + 2 * a.BorderWidth, a.Height + 2 * a.BorderWidth)
                                End Function, Rectangle.Empty)
    End Function

    Public Shared Function WindowText(ByVal handle As IntPtr) As String
        Return OnWindow(handle, Function(d) StringProperty(d, handle, "WM_NAME"), "")
    End Function

    Public Shared Function ClassName(ByVal handle As IntPtr) As String
        Return OnWindow(handle, Function(d) WindowClass(d, handle), "")
    End Function

#Region "X server"
    ' One connection of this library's own, opened on first use ($DISPLAY) and shared by every thread
    ' under Gate; without a display every answer is that of a dead window.
    Private Shared ReadOnly Gate As New Object
    Private Shared connection As IntPtr

    ' A request naming a window that is gone raises an X error, and Xlib's default handler ends the
    ' process; Mono's WinForms sets its own handler for the whole process, which one set here would replace.
    ' Instead no request ever names a dead window: the server is grabbed (other clients, which could
    ' destroy windows, wait), the id is looked for among the root's descendants with XQueryTree,
    ' which can't fail on windows just listed, and only then is the window itself asked.
    Private Shared Function Query(Of T)(ByVal ask As Func(Of IntPtr, T), ByVal dead As T) As T
        SyncLock Gate
            If connection = IntPtr.Zero Then connection = XOpenDisplay(IntPtr.Zero)
            If connection = IntPtr.Zero Then Return dead
            XGrabServer(connection)
            Try
                Return ask(connection)
            Finally
                XUngrabServer(connection)
                XFlush(connection)
            End Try
        End SyncLock
    End Function

    Private Shared Function OnWindow(Of T)(ByVal handle As IntPtr, ByVal ask As Func(Of IntPtr, T), ByVal dead As T) As T
        Return Query(Function(d) If(Exists(d, handle), ask(d), dead), dead)
    End Function

    Private Shared Function Exists(ByVal d As IntPtr, ByVal handle As IntPtr) As Boolean
        If handle = IntPtr.Zero Then Return False
        Dim pending As New Stack(Of IntPtr)
        pending.Push(XDefaultRootWindow(d))
        Do While pending.Count > 0
            Dim w = pending.Pop()
            If w = handle Then Return True
            For Each c In Children(d, w, Nothing)
                pending.Push(c)
            Next
        Loop
        Return False
    End Function

    ' The children of w, topmost first.
    Private Shared Function Children(ByVal d As IntPtr, ByVal w As IntPtr, ByRef parent As IntPtr) As IntPtr()
        Dim root, list As IntPtr, count As Integer
        If XQueryTree(d, w, root, parent, list, count) = 0 Then Return New IntPtr() {}
        Dim result(count - 1) As IntPtr
        For i = 0 To count - 1
            result(count - 1 - i) = Marshal.ReadIntPtr(list, i * IntPtr.Size)
        Next
        If list <> IntPtr.Zero Then XFree(list)
        Return result
    End Function

    ' A property's raw items; Xlib hands 32-bit items back as C longs.
    Private Shared Function Read(ByVal d As IntPtr, ByVal w As IntPtr, ByVal name As String, ByRef type As IntPtr, ByRef format As Integer) As Byte()
        Dim count, after, data As IntPtr
        If XGetWindowProperty(d, w, XInternAtom(d, name, 0), IntPtr.Zero, New IntPtr(65536), 0, IntPtr.Zero, type, format, count, after, data) <> 0 OrElse data = IntPtr.Zero Then Return New Byte() {}
        Dim bytes(CInt(count) * If(format = 32, IntPtr.Size, format \ 8) - 1) As Byte
        Marshal.Copy(data, bytes, 0, bytes.Length)
        XFree(data)
        Return bytes
    End Function

    Private Shared Function StringProperty(ByVal d As IntPtr, ByVal w As IntPtr, ByVal name As String) As String
        Dim type As IntPtr, format As Integer
        Dim bytes = Read(d, w, name, type, format)
        If type = XInternAtom(d, "UTF8_STRING", 0) Then Return System.Text.Encoding.UTF8.GetString(bytes).TrimEnd(ChrW(0))
        Return System.Text.Encoding.GetEncoding(28591).GetString(bytes).TrimEnd(ChrW(0))
    End Function

    Private Shared Function Longs(ByVal d As IntPtr, ByVal w As IntPtr, ByVal name As String) As Long()
        Dim type As IntPtr, format As Integer
        Dim bytes = Read(d, w, name, type, format)
        If format <> 32 Then Return New Long() {}
        Return Enumerable.Range(0, bytes.Length \ IntPtr.Size).Select(Function(i) If(IntPtr.Size = 8, BitConverter.ToInt64(bytes, i * 8), BitConverter.ToInt32(bytes, i * 4))).ToArray()
    End Function

    ' WM_CLASS holds the instance name, then the class name.
    Private Shared Function WindowClass(ByVal d As IntPtr, ByVal w As IntPtr) As String
        Dim parts = StringProperty(d, w, "WM_CLASS").Split(ChrW(0))
        Return If(parts.Length > 1, parts(1), "")
    End Function

    Private Const IsViewable As Integer = 2

    <StructLayout(LayoutKind.Sequential)>
    Private Structure XWindowAttributes
        Public X, Y, Width, Height, BorderWidth, Depth As Integer
        Public Visual, Root As IntPtr
        Public [Class], BitGravity, WinGravity, BackingStore As Integer
        Public BackingPlanes, BackingPixel As IntPtr
        Public SaveUnder As Integer
        Public Colormap As IntPtr
        Public MapInstalled, MapState As Integer
        Public AllEventMasks, YourEventMask, DoNotPropagateMask As IntPtr
        Public OverrideRedirect As Integer
        Public Screen As IntPtr
    End Structure

    Private Declare Function XOpenDisplay Lib "libX11" (ByVal name As IntPtr) As IntPtr
    Private Declare Function XDefaultRootWindow Lib "libX11" (ByVal d As IntPtr) As IntPtr
    Private Declare Function XGrabServer Lib "libX11" (ByVal d As IntPtr) As Integer
    Private Declare Function XUngrabServer Lib "libX11" (ByVal d As IntPtr) As Integer
    Private Declare Function XFlush Lib "libX11" (ByVal d As IntPtr) As Integer
    Private Declare Function XFree Lib "libX11" (ByVal data As IntPtr) As Integer
    Private Declare Function XInternAtom Lib "libX11" (ByVal d As IntPtr, ByVal name As String, ByVal onlyIfExists As Integer) As IntPtr
    Private Declare Function XQueryTree Lib "libX11" (ByVal d As IntPtr, ByVal w As IntPtr, ByRef root As IntPtr, ByRef parent As IntPtr, ByRef children As IntPtr, ByRef count As Integer) As Integer
    Private Declare Function XGetWindowAttributes Lib "libX11" (ByVal d As IntPtr, ByVal w As IntPtr, ByRef attributes As XWindowAttributes) As Integer
    Private Declare Function XTranslateCoordinates Lib "libX11" (ByVal d As IntPtr, ByVal source As IntPtr, ByVal target As IntPtr, ByVal x As Integer, ByVal y As Integer, ByRef targetX As Integer, ByRef targetY As Integer, ByRef child As IntPtr) As Integer
    Private Declare Function XGetWindowProperty Lib "libX11" (ByVal d As IntPtr, ByVal w As IntPtr, ByVal [property] As IntPtr, ByVal offset As IntPtr, ByVal length As IntPtr, ByVal delete As Integer, ByVal type As IntPtr, ByRef actualType As IntPtr, ByRef actualFormat As Integer, ByRef count As IntPtr, ByRef bytesAfter As IntPtr, ByRef data As IntPtr) As Integer
#End Region

End Class
