''' <summary>A folder whose files CachePanel lists: the temporary files and the internet cache.</summary>
Public Class ItemSource
    Private ReadOnly _folder As String

    Public Sub New(ByVal folder As String)
        _folder = folder
    End Sub

    Public Shared Function GetAll() As ItemSource()
        Dim folders As String() = {Path.GetTempPath(), Environment.GetFolderPath(Environment.SpecialFolder.InternetCache)}
        Return folders.Where(Function(folder) folder <> String.Empty).Select(Function(folder) New ItemSource(folder)).ToArray()
    End Function

    Public Function GetName() As String
        Return Path.GetFileName(_folder.TrimEnd(Path.DirectorySeparatorChar))
    End Function

    Public Function GetDate() As String
        Return Directory.GetLastWriteTime(_folder).ToShortDateString()
    End Function

    ''' <summary>The folder, ending in a separator: CachePanel joins a name to it.</summary>
    Public Function Completed() As String
        Return _folder.TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
    End Function

    Public Function Exists() As Boolean
        Return Directory.Exists(_folder)
    End Function
End Class

''' <summary>The controls of one source's row in CachePanel; Report is Nothing where its folder is missing.</summary>
Public Class ItemRow
    Public ReadOnly Status As New OptionCheckEdit() With {.Checked = True}
    Public ReadOnly TaskName As New Label() With {.AutoEllipsis = True}
    Public ReadOnly FileSize As New Label()
    Public ReadOnly DownloadCount As New LauncherButton()
    Public ReadOnly LastResult As New LauncherButton()
    Public ReadOnly Report As ItemSource

    Public Sub New(ByVal source As ItemSource)
        If source.Exists() Then Report = source
    End Sub
End Class

''' <summary>A file and its size.</summary>
Public Class FileEntry
    Public ReadOnly DownloadPath As String
    Public ReadOnly FileSize As Long

    Public Sub New(ByVal path As String)
        DownloadPath = path
        FileSize = New FileInfo(path).Length
    End Sub
End Class

''' <summary>Lists the files of the folder that its text names a file in, with their sizes in MB.</summary>
Public Class TextProvider
    Inherits ItemLoader(Of FileEntry)

    Private ReadOnly _folder As String

    Public Sub New(ByVal text As String)
        _folder = Path.GetDirectoryName(text)
    End Sub

    Public Overrides ReadOnly Property Text As String
        Get
            Return _folder
        End Get
    End Property

    Public Overrides Function Load() As List(Of FileEntry)
        Dim entries As New List(Of FileEntry)
        For Each name As String In Directory.GetFiles(_folder)
            Try
                entries.Add(New FileEntry(name))
            Catch ex As FileNotFoundException
                ' The file went between the listing and the reading of its size: it is left out.
            End Try
        Next
        Return entries
    End Function

    Public Overrides Function Columns(ByVal item As FileEntry) As String()
        Return New String() {FormatNumber(item.FileSize / 1048576.0, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)}
    End Function

    Public Overrides Sub Remove(ByVal item As FileEntry)
        File.Delete(item.DownloadPath)
    End Sub
End Class
