Public Class TextBox

    ''' <summary>
    ''' Makes a textbox accept only integer numbers
    ''' </summary>
    ''' <param name="TextBox">the textbox</param>
    ''' <param name="e">the KeyDown event's arguments</param>
    Public Shared Sub IntegersOnly(ByRef TextBox As System.Windows.Forms.TextBox, ByRef e As System.Windows.Forms.KeyEventArgs)

        ' Call this from the KeyDown handler: setting SuppressKeyPress there stops the character
        ' from reaching the textbox.
        Select Case e.KeyCode
            Case Keys.NumPad0, Keys.NumPad1, Keys.NumPad2, Keys.NumPad3, Keys.NumPad4, Keys.NumPad5, Keys.NumPad6, Keys.NumPad7, Keys.NumPad8, Keys.NumPad9
                e.SuppressKeyPress = False
            Case Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5, Keys.D6, Keys.D7, Keys.D8, Keys.D9
                ' With Shift held, these keys type the symbols above the digits.
                e.SuppressKeyPress = e.Shift

            Case Keys.Delete, Keys.Back, Keys.Escape, Keys.Left, Keys.Right, Keys.Up, Keys.Down, Keys.Home, Keys.End
                e.SuppressKeyPress = False

            ' Minus and decimal-point keys fall here too, so only non-negative whole numbers can
            ' be typed.
            Case Else
                e.SuppressKeyPress = True
        End Select

    End Sub

End Class
