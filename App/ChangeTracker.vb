''' <summary>
''' Records each change that the tweak controls make, so that "revert changes" can undo them; each
''' change is also listed in the inspector's catalog.
''' </summary>
Public Class ChangeTracker
    Private Shared ReadOnly _undo As New List(Of Action)
    Private Shared _reverting As Boolean

    Public Shared Sub Record(ByVal name As String, ByVal oldValue As Object, ByVal newValue As Object, ByVal undo As Action)
        If _reverting Then Return
        _undo.Add(undo)
        InspectorHost.Add(String.Format("{0:g}" & vbTab & "{1}" & vbTab & "{2} -> {3}", Date.Now, name, oldValue, newValue))
    End Sub

    Public Shared Function HasChanges() As Boolean
        Return _undo.Count > 0
    End Function

    ''' <summary>Undoes the changes, the last first.</summary>
    Public Shared Sub Revert()
        _reverting = True
        Try
            For i As Integer = _undo.Count - 1 To 0 Step -1
                _undo(i)()
            Next
            _undo.Clear()
        Finally
            _reverting = False
        End Try
    End Sub

    Public Shared Sub Clear()
        _undo.Clear()
    End Sub
End Class

''' <summary>The inspector's catalog: a list of entries, loaded from and saved to a file.</summary>
Public Class CatalogStore
    Inherits UserControl

    Public Event ItemsChanged As EventHandler
    Private ReadOnly _list As New ListBox() With {.Dock = DockStyle.Fill, .IntegralHeight = False, .ForeColor = SystemColors.WindowText}

    Public Sub New()
        Controls.Add(_list)
    End Sub

    Public Sub AddItem(ByVal entry As String)
        _list.Items.Add(entry)
        RaiseEvent ItemsChanged(Me, EventArgs.Empty)
    End Sub

    Public Function GetItemCount() As Integer
        Return _list.Items.Count
    End Function

    Public Sub LoadCatalog(ByVal path As String)
        _list.Items.Clear()
        If IO.File.Exists(path) Then _list.Items.AddRange(IO.File.ReadAllLines(path))
        RaiseEvent ItemsChanged(Me, EventArgs.Empty)
    End Sub

    Public Sub SaveCatalog(ByVal path As String)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        IO.File.WriteAllLines(path, _list.Items.Cast(Of String)().ToArray())
    End Sub

    Public Sub ForceHandle()
        CreateHandle()
    End Sub
End Class

''' <summary>Holds the catalog that the main window shows in its inspector panel.</summary>
Public Class InspectorHost
    Private Shared _catalog As CatalogStore

    Public Shared Sub Register(ByVal catalog As CatalogStore)
        _catalog = catalog
    End Sub

    Public Shared Sub Add(ByVal entry As String)
        If _catalog IsNot Nothing Then _catalog.AddItem(entry)
    End Sub
End Class

''' <summary>The program's own registry key, open while the main window lives.</summary>
Public Class RegistryTools
    Public Shared Key As Microsoft.Win32.RegistryKey

    Public Shared Sub Initialize()
        Try
            Key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\" & Application.ProductName)
        Catch ex As Exception
            ErrorLogger.Log(ex)
        End Try
    End Sub

    Public Shared Sub Shutdown()
        If Key IsNot Nothing Then Key.Close()
        Key = Nothing
    End Sub
End Class

''' <summary>
''' The tool that another program asks this one to open: the type name written in a file of the
''' data folder. Each change of that file raises StatusChanged with the type as sender.
''' </summary>
Public Class RecentFile
    Public Shared Event StatusChanged As EventHandler
    Private Shared _watcher As IO.FileSystemWatcher

    Public Shared ReadOnly Property FilePath As String
        Get
            Return IO.Path.Combine(Paths.c(), "open.txt")
        End Get
    End Property

    Public Shared Sub Load()
        IO.Directory.CreateDirectory(Paths.c())
        _watcher = New IO.FileSystemWatcher(Paths.c(), IO.Path.GetFileName(FilePath))
        AddHandler _watcher.Changed, AddressOf OnChanged
        AddHandler _watcher.Created, AddressOf OnChanged
        _watcher.EnableRaisingEvents = True
    End Sub

    Private Shared Sub OnChanged(ByVal sender As Object, ByVal e As IO.FileSystemEventArgs)
        If AppState.f IsNot Nothing AndAlso AppState.f.InvokeRequired Then
            AppState.f.BeginInvoke(New IO.FileSystemEventHandler(AddressOf OnChanged), sender, e)
            Return
        End If
        Dim requested As Type = Nothing
        Try
            requested = GetType(RecentFile).Assembly.GetType(IO.File.ReadAllText(FilePath).Trim())
        Catch ex As IO.IOException
            ErrorLogger.Log(ex)
        End Try
        If requested IsNot Nothing Then RaiseEvent StatusChanged(requested, EventArgs.Empty)
    End Sub
End Class

''' <summary>Work done in the background once the main window shows.</summary>
Public Class StartupTasks
    Public Shared Sub Run()
        Try
            ErrorLogger.WriteLog(String.Format("{0} {1} on {2}", Application.ProductName, Application.ProductVersion, Environment.OSVersion))
            SettingsStore.Save()
        Catch ex As Exception
            ErrorLogger.Log(ex)
        End Try
    End Sub
End Class
