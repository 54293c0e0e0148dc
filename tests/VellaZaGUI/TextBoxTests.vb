Imports Xunit

Public Class TextBoxTests

    <Fact>
    Public Sub IntegersOnlyLetsDigitsAndEditingKeysThroughOnly()
        Dim box As New System.Windows.Forms.TextBox()
        For Each key As Keys In {Keys.D0, Keys.D9, Keys.NumPad0, Keys.NumPad7, Keys.Back, Keys.Delete, Keys.Escape, Keys.Left, Keys.End, Keys.A, Keys.OemMinus, Keys.Subtract}
            Dim e As New KeyEventArgs(key)
            VellaZa.GUI.TextBox.IntegersOnly(box, e)
            ' Only the letter and the two minus keys count as refused, so a sign can't be typed;
            ' every other listed key must leave SuppressKeyPress false, and the key's name labels
            ' any failing case.
            Dim allowed As Boolean = Not (key = Keys.A OrElse key = Keys.OemMinus OrElse key = Keys.Subtract)
            Assert.True(e.SuppressKeyPress = Not allowed, key.ToString())
        Next
    End Sub

End Class
