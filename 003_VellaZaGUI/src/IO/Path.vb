Namespace Global.VellaZa.IO

    Public Class Path

        ''' <summary>
        ''' Whether a file can be created in the folder.
        ''' </summary>
        Public Shared Function IsWritable(ByVal Folder As String) As Boolean
            Try
                Dim probe As String = Global.System.IO.Path.Combine(Folder, Global.System.IO.Path.GetRandomFileName())
                Global.System.IO.File.WriteAllText(probe, "")
                Global.System.IO.File.Delete(probe)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

    End Class

End Namespace
