Imports System.Threading

Namespace Launchers
  ''' <summary>
  ''' Runs a list of queued disk jobs one after another on a thread-pool thread. It republishes the
  ''' base class callbacks as events. Only one list runs at a time.
  ''' </summary>
  Public Class DefragmentationRunner
    Inherits DiskEngine.DiskOperationBase

    Public Sub New()
    End Sub

#Region "Properties"

    Public Function GetStatus() As DiskEngine.OperationStatus
      Return _statusData
    End Function
    Private _statusData As DiskEngine.OperationStatus

    Public Function GetCurrentText() As String
      Return _path
    End Function
    Private _path As String

    Public Function IsRunning() As Boolean
      Return _isEngineBusy
    End Function
    Private _isEngineBusy As Boolean

    ''' <summary>
    ''' Created lazily on first call. Every caller gets the same runner and shares its events and
    ''' state.
    ''' </summary>
    Public Shared Function GetInstance() As DefragmentationRunner
      If m_instance Is Nothing Then
        m_instance = New DefragmentationRunner()
      End If
      Return m_instance
    End Function
    Private Shared m_instance As DefragmentationRunner

#End Region

#Region "Events"

    ''' <summary>
    ''' Raised on the worker thread once the list ends, whether it ran out or was stopped, but not
    ''' for a list that Start replaced. Handlers that touch controls must marshal to the UI thread.
    ''' </summary>
    Private Event Completed As EventHandler

    Public Sub AddCompleted(handler As EventHandler)
      AddHandler Completed, handler
    End Sub

    Public Sub RemoveCompleted(handler As EventHandler)
      RemoveHandler Completed, handler
    End Sub

    Private Event ScreenCleared As EventHandler(Of ClearScreenEventArgs)

    Public Sub AddScreenCleared(handler As EventHandler(Of ClearScreenEventArgs))
      AddHandler ScreenCleared, handler
    End Sub

    Public Sub RemoveScreenCleared(handler As EventHandler(Of ClearScreenEventArgs))
      RemoveHandler ScreenCleared, handler
    End Sub

    Protected Overrides Sub OnClearScreen(message As String, list As Object())
      RaiseEvent ScreenCleared(Me, New ClearScreenEventArgs(message))
    End Sub

    Private Event StatusChanged As EventHandler(Of StatusEventArgs)

    Public Sub AddStatusChanged(handler As EventHandler(Of StatusEventArgs))
      AddHandler StatusChanged, handler
    End Sub

    Public Sub RemoveStatusChanged(handler As EventHandler(Of StatusEventArgs))
      RemoveHandler StatusChanged, handler
    End Sub

    ''' <summary>
    ''' Stored before raising, so a handler that calls GetStatus already sees this update.
    ''' </summary>
    Protected Overrides Sub OnShowStatus(data As DiskEngine.OperationStatus)
      _statusData = data
      RaiseEvent StatusChanged(Me, New StatusEventArgs(data))
    End Sub

    Private Event DebugMessage As EventHandler(Of DebugEventArgs)

    Public Sub AddDebugMessage(handler As EventHandler(Of DebugEventArgs))
      AddHandler DebugMessage, handler
    End Sub

    Public Sub RemoveDebugMessage(handler As EventHandler(Of DebugEventArgs))
      RemoveHandler DebugMessage, handler
    End Sub

    ''' <summary>
    ''' item must not be Nothing. Its path becomes the text GetCurrentText returns.
    ''' </summary>
    Protected Overrides Sub OnShowDebug(level As Integer, item As DiskEngine.OperationItem, message As String, list As Object())
      _path = item.GetPath()

      RaiseEvent DebugMessage(Me, New DebugEventArgs(level, item, message))
    End Sub

    Private Event ClusterDrawn As EventHandler(Of ClusterEventArgs)

    Public Sub AddClusterDrawn(handler As EventHandler(Of ClusterEventArgs))
      AddHandler ClusterDrawn, handler
    End Sub

    Public Sub RemoveClusterDrawn(handler As EventHandler(Of ClusterEventArgs))
      RemoveHandler ClusterDrawn, handler
    End Sub

    ''' <summary>
    ''' The integer is cast without a check. A value with no ClusterColor member reaches handlers as
    ''' an unnamed enum value.
    ''' </summary>
    Protected Overrides Sub OnDrawCluster(clusterStart As ULong, clusterEnd As ULong, Color As Integer)
      RaiseEvent ClusterDrawn(Me, New ClusterEventArgs(clusterStart, clusterEnd, CType(Color, ClusterColor)))
    End Sub

    Private Event AnalyzeProgress As EventHandler(Of AnalyzeEventArgs)

    Public Sub AddAnalyzeProgress(handler As EventHandler(Of AnalyzeEventArgs))
      AddHandler AnalyzeProgress, handler
    End Sub

    Public Sub RemoveAnalyzeProgress(handler As EventHandler(Of AnalyzeEventArgs))
      RemoveHandler AnalyzeProgress, handler
    End Sub

    ''' <summary>
    ''' Only the first status seen since Start is kept here, and later analyse reports do not
    ''' replace it. OnShowStatus, by contrast, always overwrites it.
    ''' </summary>
    Protected Overrides Sub OnShowAnalyze(data As DiskEngine.OperationStatus, item As DiskEngine.OperationItem)
      If _statusData Is Nothing Then
        _statusData = data
      End If
      _path = item.GetPath()

      RaiseEvent AnalyzeProgress(Me, New AnalyzeEventArgs(data, item))
    End Sub

    Private Event MoveReported As EventHandler(Of MoveEventArgs)

    Public Sub AddMoveReported(handler As EventHandler(Of MoveEventArgs))
      AddHandler MoveReported, handler
    End Sub

    Public Sub RemoveMoveReported(handler As EventHandler(Of MoveEventArgs))
      RemoveHandler MoveReported, handler
    End Sub

    Protected Overrides Sub OnShowMove(item As String, clusters As ULong, fromLocation As ULong, toLocation As ULong, fromVcn As ULong)
      _path = item

      RaiseEvent MoveReported(Me, New MoveEventArgs(clusters, fromLocation, toLocation))
    End Sub

    Private Event BeforeItem As EventHandler(Of ItemEventArgs)

    Public Sub AddBeforeItem(handler As EventHandler(Of ItemEventArgs))
      AddHandler BeforeItem, handler
    End Sub

    Public Sub RemoveBeforeItem(handler As EventHandler(Of ItemEventArgs))
      RemoveHandler BeforeItem, handler
    End Sub

    Private Event AfterItem As EventHandler(Of ItemEventArgs)

    Public Sub AddAfterItem(handler As EventHandler(Of ItemEventArgs))
      AddHandler AfterItem, handler
    End Sub

    Public Sub RemoveAfterItem(handler As EventHandler(Of ItemEventArgs))
      RemoveHandler AfterItem, handler
    End Sub

#End Region

#Region "Methods"

    Private _jobList As QueuedOperation()

    ''' <summary>
    ''' While idle, this clears the previous run's text and status and queues the new list. While
    ''' busy, a new list replaces the running one only when the running list's first job has
    ''' OperationId 0; otherwise the call does nothing.
    ''' </summary>
    Public Sub Start(ParamArray jobList As QueuedOperation())
      If Not _isEngineBusy Then
        _path = Nothing
        _statusData = Nothing
        _jobList = jobList
        _isEngineBusy = True
        ThreadPool.QueueUserWorkItem(AddressOf JobWorker)
      Else
        If _jobList IsNot Nothing AndAlso CInt(_jobList(0).OperationId) = 0 Then
          ' Stop clears the busy flag, so the recursive Start takes the idle branch.
          [Stop](True)
          Start(jobList)
        End If
      End If
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread, so BeforeItem, AfterItem and Completed fire there. param is
    ''' unused; it only matches the WaitCallback signature.
    ''' </summary>
    Private Sub JobWorker(param As [Object])
      Dim jobs As QueuedOperation() = _jobList
      For Each job As QueuedOperation In jobs
        RaiseEvent BeforeItem(Me, New ItemEventArgs(job))
        MyBase.RunOperation(job.Target, CInt(job.OperationId), job.Results, job.Data)

        RaiseEvent AfterItem(Me, New ItemEventArgs(job))

        ' Stop takes effect between jobs: once the current job returns, the remaining ones are
        ' skipped, as they are once Start has replaced this list.
        If Not _isEngineBusy OrElse _jobList IsNot jobs Then
          Exit For
        End If
      Next
      ' A replaced list leaves the busy flag, the state and Completed to the list that replaced it.
      If _jobList IsNot jobs Then Return
      ' State is cleared before Completed, so handlers see the runner idle with no status or text.
      _isEngineBusy = False
      _path = Nothing
      _statusData = Nothing
      RaiseEvent Completed(Me, EventArgs.Empty)

    End Sub

    ''' <summary>
    ''' Does nothing when idle. The flag is cleared before StopOperation so the worker loop exits
    ''' after the current job.
    ''' </summary>
    Public Sub [Stop](showWarning As Boolean)
      If _isEngineBusy Then
        _isEngineBusy = False
        MyBase.StopOperation(showWarning)
      End If
    End Sub

#End Region

  End Class


End Namespace
