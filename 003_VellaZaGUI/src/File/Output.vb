Namespace Global.VellaZa.File

    Public Class Output

        ''' <summary>
        ''' Writes the text to the file, replacing it; False where it can't be written.
        ''' </summary>
        Public Shared Function DataToFile(ByVal Data As String, ByVal FileName As String) As Boolean
            Try
                Global.System.IO.File.WriteAllText(FileName, Data)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

    End Class

End Namespace
