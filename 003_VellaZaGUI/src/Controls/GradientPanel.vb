Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Namespace Global.VellaZa.Controls

    ''' <summary>
    ''' A panel painted with a gradient, optional top and bottom border lines, an image, a line of
    ''' text in a chosen alignment, and a title over a body of text.
    ''' </summary>
    Public Class GradientPanel
        Inherits Panel

        Private _LeftColor As Color = SystemColors.ControlLightLight
        Private _RightColor As Color = SystemColors.Control
        Private _GradientDirection As LinearGradientMode = LinearGradientMode.Horizontal
        Private _BorderColor As Color = Color.Black
        Private _BorderHighlight As Color = SystemColors.ControlDark
        Private _BorderLowlight As Color = SystemColors.ControlLightLight
        Private _DisplayTopBorder As Boolean
        Private _DisplayBottomBorder As Boolean
        Private _Image As Image
        Private _ImageOffsetX As Integer = 14
        Private _ImageOffsetY As Integer = 11
        Private _HAlignment As StringAlignment = StringAlignment.Center
        Private _VAlignment As StringAlignment = StringAlignment.Center
        Private _TextString As String = ""
        Private _TextColor As Color = Color.Black
        Private _Text3D As Boolean
        Private _TextRenderingHint As TextRenderingHint = TextRenderingHint.SystemDefault
        Private _Title As String = ""
        Private _Body As String = ""
        Private _TitleBodyOffsetX As Integer = 74
        Private _TitleBodyOffsetY As Integer = 10

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        End Sub

        Public Property LeftColor() As Color
            Get
                Return _LeftColor
            End Get
            Set(ByVal Value As Color)
                _LeftColor = Value
                Invalidate()
            End Set
        End Property

        Public Property RightColor() As Color
            Get
                Return _RightColor
            End Get
            Set(ByVal Value As Color)
                _RightColor = Value
                Invalidate()
            End Set
        End Property

        Public Property GradientDirection() As LinearGradientMode
            Get
                Return _GradientDirection
            End Get
            Set(ByVal Value As LinearGradientMode)
                _GradientDirection = Value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' The outer line of each border shown.
        ''' </summary>
        Public Property BorderColor() As Color
            Get
                Return _BorderColor
            End Get
            Set(ByVal Value As Color)
                _BorderColor = Value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' The line just inside the bottom border.
        ''' </summary>
        Public Property BorderHighlight() As Color
            Get
                Return _BorderHighlight
            End Get
            Set(ByVal Value As Color)
                _BorderHighlight = Value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' The line just inside the top border.
        ''' </summary>
        Public Property BorderLowlight() As Color
            Get
                Return _BorderLowlight
            End Get
            Set(ByVal Value As Color)
                _BorderLowlight = Value
                Invalidate()
            End Set
        End Property

        Public Property DisplayTopBorder() As Boolean
            Get
                Return _DisplayTopBorder
            End Get
            Set(ByVal Value As Boolean)
                _DisplayTopBorder = Value
                Invalidate()
            End Set
        End Property

        Public Property DisplayBottomBorder() As Boolean
            Get
                Return _DisplayBottomBorder
            End Get
            Set(ByVal Value As Boolean)
                _DisplayBottomBorder = Value
                Invalidate()
            End Set
        End Property

        Public Property Image() As Image
            Get
                Return _Image
            End Get
            Set(ByVal Value As Image)
                _Image = Value
                Invalidate()
            End Set
        End Property

        Public Property ImageOffsetX() As Integer
            Get
                Return _ImageOffsetX
            End Get
            Set(ByVal Value As Integer)
                _ImageOffsetX = Value
                Invalidate()
            End Set
        End Property

        Public Property ImageOffsetY() As Integer
            Get
                Return _ImageOffsetY
            End Get
            Set(ByVal Value As Integer)
                _ImageOffsetY = Value
                Invalidate()
            End Set
        End Property

        Public Property HAlignment() As StringAlignment
            Get
                Return _HAlignment
            End Get
            Set(ByVal Value As StringAlignment)
                _HAlignment = Value
                Invalidate()
            End Set
        End Property

        Public Property VAlignment() As StringAlignment
            Get
                Return _VAlignment
            End Get
            Set(ByVal Value As StringAlignment)
                _VAlignment = Value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' The line of text drawn in HAlignment and VAlignment.
        ''' </summary>
        Public Property TextString() As String
            Get
                Return _TextString
            End Get
            Set(ByVal Value As String)
                _TextString = Value
                Invalidate()
            End Set
        End Property

        Public Property TextColor() As Color
            Get
                Return _TextColor
            End Get
            Set(ByVal Value As Color)
                _TextColor = Value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Draws a light copy of the text one pixel down and right, so the text stands out.
        ''' </summary>
        Public Property Text3D() As Boolean
            Get
                Return _Text3D
            End Get
            Set(ByVal Value As Boolean)
                _Text3D = Value
                Invalidate()
            End Set
        End Property

        Public Property TextRenderingHint() As TextRenderingHint
            Get
                Return _TextRenderingHint
            End Get
            Set(ByVal Value As TextRenderingHint)
                _TextRenderingHint = Value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Bold text at TitleBodyOffsetX, TitleBodyOffsetY, with Body below it.
        ''' </summary>
        Public Property Title() As String
            Get
                Return _Title
            End Get
            Set(ByVal Value As String)
                _Title = Value
                Invalidate()
            End Set
        End Property

        Public Property Body() As String
            Get
                Return _Body
            End Get
            Set(ByVal Value As String)
                _Body = Value
                Invalidate()
            End Set
        End Property

        Public Property TitleBodyOffsetX() As Integer
            Get
                Return _TitleBodyOffsetX
            End Get
            Set(ByVal Value As Integer)
                _TitleBodyOffsetX = Value
                Invalidate()
            End Set
        End Property

        Public Property TitleBodyOffsetY() As Integer
            Get
                Return _TitleBodyOffsetY
            End Get
            Set(ByVal Value As Integer)
                _TitleBodyOffsetY = Value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            Dim area As Rectangle = ClientRectangle
            If area.Width <= 0 OrElse area.Height <= 0 Then Return
            Using brush As New LinearGradientBrush(area, _LeftColor, _RightColor, _GradientDirection)
                e.Graphics.FillRectangle(brush, area)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim right As Integer = ClientSize.Width - 1
            Dim bottom As Integer = ClientSize.Height - 1

            If _DisplayTopBorder Then
                Using outer As New Pen(_BorderColor), inner As New Pen(_BorderLowlight)
                    g.DrawLine(outer, 0, 0, right, 0)
                    g.DrawLine(inner, 0, 1, right, 1)
                End Using
            End If
            If _DisplayBottomBorder Then
                Using outer As New Pen(_BorderColor), inner As New Pen(_BorderHighlight)
                    g.DrawLine(inner, 0, bottom - 1, right, bottom - 1)
                    g.DrawLine(outer, 0, bottom, right, bottom)
                End Using
            End If

            If _Image IsNot Nothing Then g.DrawImage(_Image, _ImageOffsetX, _ImageOffsetY, _Image.Width, _Image.Height)

            g.TextRenderingHint = _TextRenderingHint
            If Not String.IsNullOrEmpty(_TextString) Then
                Using format As New StringFormat(), brush As New SolidBrush(_TextColor)
                    format.Alignment = _HAlignment
                    format.LineAlignment = _VAlignment
                    If _Text3D Then
                        Using shadow As New SolidBrush(_BorderLowlight)
                            g.DrawString(_TextString, Font, shadow, New RectangleF(1, 1, ClientSize.Width, ClientSize.Height), format)
                        End Using
                    End If
                    g.DrawString(_TextString, Font, brush, New RectangleF(0, 0, ClientSize.Width, ClientSize.Height), format)
                End Using
            End If

            Dim top As Single = _TitleBodyOffsetY
            Using brush As New SolidBrush(_TextColor)
                If Not String.IsNullOrEmpty(_Title) Then
                    Using bold As New Font(Font, FontStyle.Bold)
                        g.DrawString(_Title, bold, brush, _TitleBodyOffsetX, top)
                        top += bold.GetHeight(g) + 2
                    End Using
                End If
                If Not String.IsNullOrEmpty(_Body) Then
                    g.DrawString(_Body, Font, brush, New RectangleF(_TitleBodyOffsetX, top, Math.Max(1, ClientSize.Width - _TitleBodyOffsetX - 8), Math.Max(1, ClientSize.Height - top)))
                End If
            End Using

            MyBase.OnPaint(e)
        End Sub

    End Class

End Namespace
