Namespace SeriousBit
    ''' <summary>The program's folders.</summary>
    Public Class Str
        Public Class Folders
            ''' <summary>The start of the names of the files that keep saved objects.</summary>
            Public Shared ReadOnly Property SavedObjects As String
                Get
                    Return IO.Path.Combine(Paths.c(), "SavedObjects")
                End Get
            End Property
        End Class
    End Class

    ''' <summary>Turns a serializable object into text and back.</summary>
    Public NotInheritable Class Which
        Public Overloads Shared Function ToString(ByVal value As Object) As String
            Using stream As New IO.MemoryStream()
                Dim formatter As New BinaryFormatter()
                formatter.Serialize(stream, value)
                Return Convert.ToBase64String(stream.ToArray())
            End Using
        End Function

        Public Shared Function FromString(ByVal text As String) As Object
            Using stream As New IO.MemoryStream(Convert.FromBase64String(text))
                Return New BinaryFormatter().Deserialize(stream)
            End Using
        End Function
    End Class

    Public Class report
        Public Shared Sub CriticalError(ByVal ex As Exception)
            ErrorLogger.Log(ex)
        End Sub
    End Class
End Namespace
