' Part of the stand-in for the Glass library (see DesktopWindowManager.vb): the window messages,
' hit-test answers and thumbnail record that the stand-in uses.

Namespace Api.Constants

    Public Module Messages
        Public Const WM_NCHITTEST As Integer = &H84
        Public Const WM_MOUSEMOVE As Integer = &H200
        Public Const WM_LBUTTONDOWN As Integer = &H201
        Public Const WM_LBUTTONUP As Integer = &H202
        Public Const MK_LBUTTON As Integer = &H1
    End Module

End Namespace

Namespace Api.Enums

    ''' <summary>
    ''' Answers to WM_NCHITTEST.
    ''' </summary>
    Public Enum HitTest
        Client = 1
        Caption = 2
    End Enum

End Namespace

Namespace Api.Structures

    ''' <summary>
    ''' A registered thumbnail: the window shown, the window it is shown on, and where.
    ''' </summary>
    Public Structure ThumbnailProperties
        Public Source As IntPtr
        Public Destination As IntPtr
        Public Rectangle As Rectangle
        Public Visible As Boolean
    End Structure

End Namespace
