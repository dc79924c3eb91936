' Stand-in for the native NTFS disk engine (Windows only): it walks the files of the folder it is given, lays their clusters one after another and raises the engine's callbacks; it moves nothing.
Namespace DiskEngine
    Public Class ErrorHandler
        Public Shared Sub ShowException(ByVal ex As Exception)
            ErrorLogger.ShowError(ex)
        End Sub
    End Class

    ''' <summary>Where an operation stands: its target, the files and the clusters seen so far.</summary>
    Public Class OperationStatus
        Public Sub New(ByVal target As String, ByVal items As Integer, ByVal clusters As ULong)
            Me.Target = target
            Me.Items = items
            Me.Clusters = clusters
        End Sub

        Public ReadOnly Property Target As String
        Public ReadOnly Property Items As Integer
        Public ReadOnly Property Clusters As ULong
    End Class

    Public Class OperationItem
        Private ReadOnly _path As String

        Public Sub New(ByVal path As String)
            _path = path
        End Sub

        Public Function GetPath() As String
            Return _path
        End Function
    End Class

    Public MustInherit Class DiskOperationBase
        Private Const ClusterSize As Long = 4096
        Private _stopping As Boolean

        Protected Overridable Sub OnClearScreen(ByVal message As String, ByVal list As Object())
        End Sub

        Protected Overridable Sub OnShowStatus(ByVal data As OperationStatus)
        End Sub

        Protected Overridable Sub OnShowDebug(ByVal level As Integer, ByVal item As OperationItem, ByVal message As String, ByVal list As Object())
        End Sub

        Protected Overridable Sub OnDrawCluster(ByVal clusterStart As ULong, ByVal clusterEnd As ULong, ByVal color As Integer)
        End Sub

        Protected Overridable Sub OnShowAnalyze(ByVal data As OperationStatus, ByVal item As OperationItem)
        End Sub

        Protected Overridable Sub OnShowMove(ByVal item As String, ByVal clusters As ULong, ByVal fromLocation As ULong, ByVal toLocation As ULong, ByVal fromVcn As ULong)
        End Sub

        ''' <summary>
        ''' Analyses target until it is done or stopped: each file is reported and its clusters drawn. The
        ''' files lie one after another here, so no operation finds one to move.
        ''' </summary>
        Protected Sub RunOperation(ByVal target As String, ByVal operationId As Integer, ByVal results As Object, ByVal data As Object)
            Dim items As Integer
            Dim clusters As ULong
            Dim folders As New Stack(Of String)()
            folders.Push(target)
            OnClearScreen(target, Nothing)
            Try
                While folders.Count > 0 AndAlso Not _stopping
                    Dim folder As String = folders.Pop()
                    Try
                        For Each path As String In IO.Directory.GetFiles(folder)
                            If _stopping Then Exit For
                            Dim item As New OperationItem(path)
                            Dim size As ULong = CULng(Math.Max(1L, (New IO.FileInfo(path).Length + ClusterSize - 1) \ ClusterSize))
                            items += 1
                            OnShowAnalyze(New OperationStatus(target, items, clusters), item)
                            OnDrawCluster(clusters, clusters + size - 1UL, 1)
                            clusters += size
                        Next
                        For Each child As String In IO.Directory.GetDirectories(folder)
                            If (IO.File.GetAttributes(child) And IO.FileAttributes.ReparsePoint) = 0 Then folders.Push(child)
                        Next
                    Catch ex As Exception
                        OnShowDebug(0, New OperationItem(folder), ex.Message, Nothing)
                    End Try
                End While
                OnShowStatus(New OperationStatus(target, items, clusters))
            Finally
                _stopping = False
            End Try
        End Sub

        ''' <summary>The running operation ends after the file at hand.</summary>
        Protected Sub StopOperation(ByVal showWarning As Boolean)
            _stopping = True
        End Sub
    End Class
End Namespace
