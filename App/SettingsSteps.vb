''' <summary>An item of the Common Problems page: a switch with its name in three parts.</summary>
Public Class SetupItem
    Implements IBooleanTweaker

    Private ReadOnly _name, _kind, _detail As String

    Public Sub New(ByVal name As String, ByVal kind As String, ByVal detail As String)
        _name = name
        _kind = kind
        _detail = detail
    End Sub

    Public Function GetName() As String
        Return _name
    End Function

    Public Function GetKind() As String
        Return _kind
    End Function

    Public Function GetDetail() As String
        Return _detail
    End Function

    Public ReadOnly Property Name As String Implements IBooleanTweaker.Name
        Get
            Return _name
        End Get
    End Property

    Public ReadOnly Property Description As String Implements IBooleanTweaker.Description
        Get
            Return _detail
        End Get
    End Property

    Public Property Value As Boolean Implements IBooleanTweaker.Value
End Class

''' <summary>
''' A fix of the Common Problems page: its one item is its own switch, named after its class, which
''' holds its value.
''' </summary>
Public MustInherit Class StepHandler
    Inherits ItemLoader(Of SetupItem)

    Private ReadOnly _item As SetupItem

    Public Sub New()
        _item = New SetupItem(Me.GetType().Name, String.Empty, String.Empty)
    End Sub

    Public Overrides ReadOnly Property Text As String
        Get
            Return Me.GetType().Name
        End Get
    End Property

    Public Overrides Function Load() As List(Of SetupItem)
        Return New List(Of SetupItem) From {_item}
    End Function

    Public Overrides Function IsChecked(ByVal item As SetupItem) As Boolean
        Return item.Value
    End Function
End Class

Public Class FirstStepHandler : Inherits StepHandler : End Class
Public Class SecondStepHandler : Inherits StepHandler : End Class
Public Class ThirdStepHandler : Inherits StepHandler : End Class
Public Class FourthStepHandler : Inherits StepHandler : End Class
Public Class FifthStepHandler : Inherits StepHandler : End Class
Public Class SixthStepHandler : Inherits StepHandler : End Class
Public Class SeventhStepHandler : Inherits StepHandler : End Class
