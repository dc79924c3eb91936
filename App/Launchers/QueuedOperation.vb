Namespace Launchers
  ''' <summary>One job of the DefragmentationRunner's queue: a disk engine operation on a target.</summary>
  Public Class QueuedOperation
    Public Sub New(ByVal target As String, ByVal operationId As Integer)
      Me.Target = target
      Me.OperationId = operationId
    End Sub

    Public ReadOnly Property Target As String
    Public ReadOnly Property OperationId As Integer
    Public Property Results As Object
    Public Property Data As Object
  End Class

  ''' <summary>What a cluster of the disk map holds.</summary>
  Public Enum ClusterColor
    Empty
    Allocated
  End Enum

  Public Class ClearScreenEventArgs : Inherits EventArgs
    Public Sub New(ByVal message As String)
    End Sub
  End Class

  Public Class StatusEventArgs : Inherits EventArgs
    Public Sub New(ByVal status As DiskEngine.OperationStatus)
      Me.Status = status
    End Sub
    Public ReadOnly Property Status As DiskEngine.OperationStatus
  End Class

  Public Class DebugEventArgs : Inherits EventArgs
    Public Sub New(ByVal level As Integer, ByVal item As DiskEngine.OperationItem, ByVal message As String)
    End Sub
  End Class

  Public Class ClusterEventArgs : Inherits EventArgs
    Public Sub New(ByVal clusterStart As ULong, ByVal clusterEnd As ULong, ByVal color As ClusterColor)
    End Sub
  End Class

  Public Class AnalyzeEventArgs : Inherits EventArgs
    Public Sub New(ByVal status As DiskEngine.OperationStatus, ByVal item As DiskEngine.OperationItem)
    End Sub
  End Class

  Public Class MoveEventArgs : Inherits EventArgs
    Public Sub New(ByVal clusters As ULong, ByVal fromLocation As ULong, ByVal toLocation As ULong)
    End Sub
  End Class

  Public Class ItemEventArgs : Inherits EventArgs
    Public Sub New(ByVal job As QueuedOperation)
    End Sub
  End Class
End Namespace
