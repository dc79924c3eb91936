''' <summary>
''' Describes one command by name, caption, hint and an optional value type, and creates its
''' CommandTarget lazily through the Factory delegate. The first GetInstance call invokes the
''' factory and caches the result, so later calls return that same object. If the factory returns
''' Nothing, the next call invokes it again.
''' </summary>
Friend Class CommandDefinition
    Private _instance As CommandTarget

    Public Property Factory As ResultFactory
    Public Property ValueType As Type
    Public Property Name As String
    Public Property Caption As String
    Public Property Hint As String

    Public Sub New(ByVal FactoryMethod As ResultFactory, ByVal Name As String, ByVal Caption As String, ByVal Hint As String)
        Me.Factory = FactoryMethod
        Me.Name = Name
        Me.Caption = Caption
        Me.Hint = Hint
    End Sub

    Public Sub New(ByVal FactoryMethod As ResultFactory, ByVal ValueType As Type, ByVal Name As String, ByVal Caption As String, ByVal Hint As String)
        Me.New(FactoryMethod, Name, Caption, Hint)
        Me.ValueType = ValueType
    End Sub

    Public Function GetInstance() As CommandTarget
        If _instance IsNot Nothing Then
            Return _instance
        End If
        _instance = Factory.Invoke()
        Return _instance
    End Function
End Class
