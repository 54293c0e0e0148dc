Namespace Global.VellaZa.Controls

    ''' <summary>
    ''' A separator line with an optional text on it.
    ''' </summary>
    Public Class Seperator
        Inherits Control

        ''' <summary>
        ''' Where TextString stands on the line; Horizontal: the line alone, across the whole width.
        ''' </summary>
        Public Enum ENum_Alignment
            Left
            Center
            Right
            Horizontal
        End Enum

        ''' <summary>
        ''' EtchedCenter: an etched line through the middle; Horizontal: an etched line along
        ''' the top; Line: a single line through the middle.
        ''' </summary>
        Public Enum ENum_Style
            EtchedCenter
            Horizontal
            Line
        End Enum

        Private _Alignment As ENum_Alignment = ENum_Alignment.Left
        Private _Style As ENum_Style = ENum_Style.EtchedCenter
        Private _TextString As String = ""

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        End Sub

        Public Property Alignment() As ENum_Alignment
            Get
                Return _Alignment
            End Get
            Set(ByVal Value As ENum_Alignment)
                _Alignment = Value
                Invalidate()
            End Set
        End Property

        Public Property Style() As ENum_Style
            Get
                Return _Style
            End Get
            Set(ByVal Value As ENum_Style)
                _Style = Value
                Invalidate()
            End Set
        End Property

        Public Property TextString() As String
            Get
                Return _TextString
            End Get
            Set(ByVal Value As String)
                _TextString = Value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim width As Integer = ClientSize.Width
            Dim y As Integer = If(_Style = ENum_Style.Horizontal, 0, ClientSize.Height \ 2)
            ' The line leaves a gap for the text, on the side the alignment names.
            Dim parts() As Point = {New Point(0, width)}
            If Not String.IsNullOrEmpty(_TextString) AndAlso _Alignment <> ENum_Alignment.Horizontal Then
                Dim textWidth As Integer = CInt(Math.Ceiling(g.MeasureString(_TextString, Font).Width))
                Dim gapStart As Integer
                Select Case _Alignment
                    Case ENum_Alignment.Left : gapStart = 0
                    Case ENum_Alignment.Center : gapStart = (width - textWidth) \ 2
                    Case ENum_Alignment.Right : gapStart = width - textWidth
                End Select
                parts = {New Point(0, gapStart - 2), New Point(gapStart + textWidth + 2, width)}
                Using brush As New SolidBrush(ForeColor)
                    g.DrawString(_TextString, Font, brush, gapStart, (ClientSize.Height - Font.Height) \ 2)
                End Using
            End If
            For Each part As Point In parts
                If part.Y <= part.X Then Continue For
                g.DrawLine(SystemPens.ControlDark, part.X, y, part.Y, y)
                If _Style <> ENum_Style.Line Then g.DrawLine(SystemPens.ControlLightLight, part.X, y + 1, part.Y, y + 1)
            Next
            MyBase.OnPaint(e)
        End Sub

    End Class

End Namespace
