''' <summary>
''' Answers the modal dialogs (message boxes included) that the code under test opens on this
''' thread: each one's title and text is recorded in Seen, then it is closed with Answer.
''' </summary>
Public Class DialogAnswerer
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Public Answer As DialogResult
    Private ReadOnly Known As New HashSet(Of Form)
    Private WithEvents Poll As New Timer With {.Interval = 50}

    Public Sub New(Optional ByVal Answer As DialogResult = DialogResult.OK)
        Me.Answer = Answer
        For Each f As Form In Application.OpenForms
            Known.Add(f)
        Next
        Poll.Start()
    End Sub

    Private Sub Poll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Poll.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Known.Contains(f) OrElse Not f.Modal OrElse Not f.Visible Then Continue For
            Known.Add(f)
            ' A message box keeps its text in a field of Mono's own; other dialogs are forms of the program.
            Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Seen.Add(f.Text & ": " & If(field Is Nothing, "", CStr(field.GetValue(f))))
            f.DialogResult = Answer
        Next
    End Sub

    ''' <summary>
    ''' All that was seen, in one string, for Assert.Contains.
    ''' </summary>
    Public ReadOnly Property All() As String
        Get
            Return String.Join(vbLf, Seen)
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Poll.Dispose()
    End Sub

End Class
