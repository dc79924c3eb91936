Namespace TimeBomb
    ''' <summary>A name and its value, as TreeNode holds them.</summary>
    <Serializable()>
    Public Class NamedValue
        Private ReadOnly _name, _value As String

        Public Sub New(ByVal name As String, ByVal value As String)
            _name = name
            _value = value
        End Sub

        Public Function a() As String
            Return _name
        End Function

        Public Function b() As String
            Return _value
        End Function
    End Class
End Namespace
