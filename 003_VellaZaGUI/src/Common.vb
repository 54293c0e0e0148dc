''' <summary>
''' Helpers for laying out and styling forms.
''' </summary>
Public Class Common

    Private Const CS_DROPSHADOW As Integer = &H20000

    ''' <summary>
    ''' Moves a control into a container, keeping it where it showed on the form. Designer
    ''' positions are relative to the control's parent, so the container's offset from that
    ''' parent is taken away.
    ''' </summary>
    Public Shared Sub RepositionControl(ByVal Control As System.Windows.Forms.Control, ByVal Container As System.Windows.Forms.Control)
        Dim location As Point = Control.Location
        Dim walker As System.Windows.Forms.Control = Container
        Do While walker IsNot Nothing AndAlso walker IsNot Control.Parent
            location.Offset(-walker.Left, -walker.Top)
            walker = walker.Parent
        Loop
        Control.Parent = Container
        Control.Location = location
    End Sub

    ''' <summary>
    ''' Returns the create params with the drop-shadow class style added.
    ''' </summary>
    Public Shared Function GetCreateParamsForDropShadow(ByVal Params As CreateParams) As CreateParams
        Params.ClassStyle = Params.ClassStyle Or CS_DROPSHADOW
        Return Params
    End Function

End Class
