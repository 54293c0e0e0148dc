Namespace Global.VellaZa.IO

    Public Class Path

        ''' <summary>
        ''' Whether a file can be created in the folder: one is written there and removed again.
        ''' </summary>
        Public Shared Function IsWritable(ByVal Folder As String) As Boolean
            Dim probe As String = Global.System.IO.Path.Combine(Folder, Global.System.IO.Path.GetRandomFileName())
            If Not Global.VellaZa.File.Output.DataToFile("", probe) Then Return False
            Global.System.IO.File.Delete(probe)
            Return True
        End Function

    End Class

End Namespace
