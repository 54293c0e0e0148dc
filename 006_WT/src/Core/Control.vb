' Finds and marks windows on screen through Win32 calls. HighlightWindow draws an inverted frame
' over a window's screen rectangle and records that handle in a shared field, so the next call can
' undo the frame. Three helpers climb GetParent up to the top-level ancestor and report its
' handle, class name or rectangle. The last pair finds the configured event window, either from a
' stored handle or by looking up its title, and checks that it still exists.
Imports System.Windows.Forms

Namespace Core
Public Class Control

    ''' <summary>
    ''' Shared by all callers; holds the window whose frame is currently drawn, or zero when none
    ''' is. Because the frame is drawn by inversion, this field is the only record of which frame
    ''' must be redrawn to erase it.
    ''' </summary>
    Public Shared LastHightlightHandle As IntPtr = IntPtr.Zero
    Public Shared Sub HighlightWindow(ByVal Handle As IntPtr, Optional ByVal RemoveHighlight As Boolean = False)
        Dim WindowRectangle As Rectangle = VellaZa.Win32.User32.GetWindowRect(Handle)
        ' Drawing the same inverted frame a second time over the last window cancels the first
        ' one; after that the record is cleared. The passed handle is ignored on this path.
        If RemoveHighlight Then
            ControlPaint.DrawReversibleFrame(VellaZa.Win32.User32.GetWindowRect(LastHightlightHandle), Color.Black, FrameStyle.Thick)
            LastHightlightHandle = IntPtr.Zero
            Return
        End If
        ' Passing the same handle again draws nothing, because a second inversion would erase the
        ' frame. Moving to a new handle first erases the old frame and then draws the new one.
        If LastHightlightHandle.Equals(Handle) = False Then
            If LastHightlightHandle.Equals(IntPtr.Zero) = False Then
                ControlPaint.DrawReversibleFrame(VellaZa.Win32.User32.GetWindowRect(LastHightlightHandle), Color.Black, FrameStyle.Thick)
            End If
            ControlPaint.DrawReversibleFrame(WindowRectangle, Color.Black, FrameStyle.Thick)
        End If
        LastHightlightHandle = Handle
    End Sub

    Public Shared Function GetParentWindowText(ByVal Handle As IntPtr) As String
        Dim p As IntPtr = Handle
        Dim pp As IntPtr
        Dim parentText As String = ""
        ' Walks GetParent up to the top-level window and returns that window's text. A handle with
        ' no parent yields its own text.
        Do
            pp = VellaZa.Win32.User32.UnsafeNativeMethods.GetParent(p)
            If pp <> IntPtr.Zero Then
                parentText = VellaZa.Win32.User32.WindowText(pp)
            Else
                parentText = VellaZa.Win32.User32.WindowText(p)
            End If
            p = pp
        Loop Until pp = IntPtr.Zero
        Return parentText
    End Function
    Public Shared Function GetParentWindowHandle(ByVal Handle As IntPtr) As IntPtr
        Dim p As IntPtr = Handle
        Dim pp As IntPtr
        ' Stops when GetParent returns zero. p moves up only on a nonzero parent, so it ends at
        ' the top-level ancestor, or at the original handle if that had no parent.
        Do
            pp = VellaZa.Win32.User32.UnsafeNativeMethods.GetParent(p)
            If pp <> IntPtr.Zero Then
                p = pp
            End If
        Loop Until pp = IntPtr.Zero
        Return p
    End Function
    Public Shared Function GetParentWindowClass(ByVal Handle As IntPtr) As String
        Dim p As IntPtr = Handle
        Dim pp As IntPtr
        Dim parentClass As String = ""
        ' Same climb as GetParentWindowText, but reading class names instead of window text.
        Do
            pp = VellaZa.Win32.User32.UnsafeNativeMethods.GetParent(p)
            If pp <> IntPtr.Zero Then
                parentClass = VellaZa.Win32.User32.ClassName(pp)
            Else
                parentClass = VellaZa.Win32.User32.ClassName(p)
            End If
            p = pp
        Loop Until pp = IntPtr.Zero
        Return parentClass
    End Function

    Public Shared Function GetWindowRectangle(ByVal Handle As IntPtr) As Rectangle
        Dim p As IntPtr = Handle
        Dim pp As IntPtr
        Dim LastRectangle As Rectangle
        ' Same climb again, keeping the screen rectangle of the top-level window.
        Do
            pp = VellaZa.Win32.User32.UnsafeNativeMethods.GetParent(p)
            If pp <> IntPtr.Zero Then
                LastRectangle = VellaZa.Win32.User32.GetWindowRect(pp)
            Else
                LastRectangle = VellaZa.Win32.User32.GetWindowRect(p)
            End If
            p = pp
        Loop Until pp = IntPtr.Zero
        Return LastRectangle
    End Function

    Public Shared Function IsWindowValid() As Boolean
        ' With handle checking on, valid means the stored handle still names an existing window.
        ' Otherwise any nonzero result from the title lookup counts as valid.
        If Settings.EventWindow.CheckForValidWindowByHandle Then
            Return VellaZa.Win32.User32.UnsafeNativeMethods.IsWindow(GetWindowHandle)
        End If
        Return GetWindowHandle.Equals(IntPtr.Zero) = False
    End Function
    Public Shared Function GetWindowHandle() As IntPtr
        If Settings.EventWindow.CheckForValidWindowByHandle Then
            Return Settings.EventWindow.WindowHandle
        End If
        ' Passing Nothing as the class makes FindWindow match on the title alone. It returns zero
        ' when no top-level window has that text, which IsWindowValid then reports as invalid.
        Return VellaZa.Win32.User32.UnsafeNativeMethods.FindWindow(Nothing, Settings.EventWindow.WindowText)
    End Function

End Class
End Namespace
