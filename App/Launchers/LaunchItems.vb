Imports System.Globalization
Imports System.IO

Namespace Launchers
  ''' <summary>
  ''' Menu entry for a file-system compatibility setting. Name and description come from resources,
  ''' and Launch hands off to ToolCommands.
  ''' </summary>
  Public Class SystemToolItem
    Implements Launching.LaunchItemBase

#Region "Implements"

#Region "Properties"

    Public ReadOnly Property Name() As String Implements Launching.LaunchItemBase.Name
      Get
        Return ResourceStrings.Compatibility_LongFiles
      End Get
    End Property


#End Region

#Region "Methods"

    Public Sub Launch() Implements Launching.LaunchItemBase.Launch
      ToolCommands.NTFSLongFiles()
    End Sub


#End Region

#End Region

#Region "Properties"

    Public ReadOnly Property Description() As String Implements Launching.LaunchItemBase.Description
      Get
        Return ResourceStrings.Compatibility_LongFilesDescription
      End Get
    End Property


#End Region

  End Class

  ''' <summary>
  ''' Menu entry for a compatibility setting. Launch hands off to ToolCommands.NTFSAlternateStreams.
  ''' </summary>
  Public Class AdminToolItem
    Implements Launching.LaunchItemBase

#Region "Implements"

#Region "Properties"

    Public ReadOnly Property Name() As String Implements Launching.LaunchItemBase.Name
      Get
        Return ResourceStrings.Compatibility_NTFSStreams
      End Get
    End Property


#End Region

#Region "Methods"

    Public Sub Launch() Implements Launching.LaunchItemBase.Launch
      ToolCommands.NTFSAlternateStreams()
    End Sub


#End Region

#End Region

#Region "Properties"

    Public ReadOnly Property Description() As String Implements Launching.LaunchItemBase.Description
      Get
        Return ResourceStrings.Compatibility_NTFSStreamsDescription
      End Get
    End Property


#End Region

  End Class

  ''' <summary>
  ''' Menu entry for a compatibility setting. Launch hands off to ToolCommands.MFTZonePerc.
  ''' </summary>
  Public Class ShellCommandItem
    Implements Launching.LaunchItemBase

#Region "Implements"

#Region "Properties"

    Public ReadOnly Property Name() As String Implements Launching.LaunchItemBase.Name
      Get
        Return ResourceStrings.Compatibility_MFT
      End Get
    End Property


#End Region

#Region "Methods"

    Public Sub Launch() Implements Launching.LaunchItemBase.Launch
      ToolCommands.MFTZonePerc()
    End Sub


#End Region

#End Region

#Region "Properties"

    Public ReadOnly Property Description() As String Implements Launching.LaunchItemBase.Description
      Get
        Return ResourceStrings.Compatibility_MFTDescription
      End Get
    End Property


#End Region

  End Class

  ''' <summary>
  ''' Menu entry that lets the user pick an image file and opens it with an external command.
  ''' </summary>
  Public Class OpenFileItem
    Implements Launching.LaunchItemBase

#Region "Implements"

#Region "Constructors"

    ''' <summary>
    ''' path is the folder the dialog starts in. filter is inserted into the imageFilter resource to
    ''' form the dialog's filter string.
    ''' </summary>
    Public Sub New(path As String, filter As String)
      [_initialPath] = path
      [_filter] = filter
    End Sub

#End Region

#Region "Fields"

    Private [_initialPath] As String
    Private [_filter] As String

#End Region

#Region "Properties"

    Public ReadOnly Property Name() As String Implements Launching.LaunchItemBase.Name
      Get
        Return ResourceStrings.ImageFileDropDownList
      End Get
    End Property


#End Region

#Region "Methods"

    ''' <summary>
    ''' Every failure, including a cancelled or failed open, surfaces as one exception whose message
    ''' is ErrorImageFile followed by the cause's message. Cancelling the dialog does nothing.
    ''' </summary>
    Public Sub Launch() Implements Launching.LaunchItemBase.Launch
      Try
        ' Show the file selection dialog
        Dim ofd As New OpenFileDialog()
        ofd.CheckFileExists = True
        ' imageFilter must contain a {0} placeholder and yield a valid "description|pattern"
        ' filter once formatted, or setting Filter throws.
        ofd.Filter = String.Format(ResourceStrings.imageFilter, [_filter])
        ofd.InitialDirectory = [_initialPath]

        If ofd.ShowDialog() = DialogResult.OK Then
          Dim fileName As [String] = ofd.FileName

          ' CheckFileExists covers the dialog itself. This check catches a file removed between
          ' closing the dialog and launching.
          If Not File.Exists(fileName) Then
            Throw New Exception([String].Format(ResourceStrings.ErrorOpen, fileName))
          End If

          ' Wait is True, so the calling thread blocks until the started process exits. The file
          ' name is joined between the prefix and suffix unchanged, so those resources must supply
          ' any quoting a path with spaces needs.
          Shell(ResourceStrings.OpenFileCommandPrefix & fileName & ResourceStrings.OpenFileCommandSuffix, AppWinStyle.NormalFocus, True)
        End If
      Catch ex As Exception
        ' Only the message text is passed on; the caught exception is not attached as
        ' InnerException.
        Throw New Exception(ResourceStrings.ErrorImageFile + ex.Message)
      End Try
    End Sub


#End Region

#End Region

#Region "Properties"

    Public ReadOnly Property Description() As String Implements Launching.LaunchItemBase.Description
      Get
        Return ResourceStrings.ImageFileDescription
      End Get
    End Property


#End Region

  End Class


    ''' <summary>
    ''' One launchable external program found on this machine. Items are built only through
    ''' TryCreateItem, which also loads the icon.
    ''' </summary>
    Public Class ProgramItem
        Implements Launching.LaunchItemBase, Launching.ILaunchItem

#Region "Implements"

        Public Sub New(name As String, hint As String, binary As String, args As String, is64bit As Boolean)
            [_name] = name
            Me._description = hint
            _binary = binary
            _arguments = args
            _is64Bit = is64bit
        End Sub

        Private [_name] As String
        Private _description As String
        Private _binary As String
        Private _arguments As String
        Private _is64Bit As Boolean
        Private _icon As Drawing.Icon

        Public ReadOnly Property Name As String Implements Launching.LaunchItemBase.Name
            Get
                Return [_name]
            End Get
        End Property

        ''' <summary>
        ''' Start failures are reported through ErrorHandler.ShowException and not rethrown, so
        ''' callers need no handler of their own.
        ''' </summary>
        Public Sub Launch() Implements Launching.LaunchItemBase.Launch
            Try
                ' When _is64Bit is set, the NativeToolLauncher program is started with _arguments
                ' instead of _binary. For those items the arguments must name what to run, and
                ' _binary only serves the existence check, the icon and the error text.
                If Not _is64Bit Then
                    Process.Start(_binary, _arguments)
                Else
                    Process.Start(ResourceStrings.NativeToolLauncher, _arguments)
                End If
            Catch ex As Exception
                DiskEngine.ErrorHandler.ShowException(New Exception([String].Format(ResourceStrings.ExceptionRunBinary, _binary, _arguments, ex)))
            End Try
        End Sub

        Public ReadOnly Property Description As String Implements Launching.LaunchItemBase.Description, Launching.ILaunchItem.Description
            Get
                Return _description
            End Get
        End Property

#End Region

#Region "Properties"

        Public ReadOnly Property Icon As Drawing.Icon Implements Launching.ILaunchItem.Icon
            Get
                Return Me._icon
            End Get
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' The system folder the lists look in: Windows' own. It is empty under Mono on Linux, where the
        ''' lists find nothing.
        ''' </summary>
        Friend Shared SystemFolder As String = Environment.SystemDirectory

        ''' <summary>
        ''' Builds the system tool list from entries that exist on this machine, sorted by name.
        ''' Array order here has no effect on the result.
        ''' </summary>
        Public Shared Function GetWindowsTools() As Launching.ILaunchItem()
            Dim dir As String
            ' Environment.SystemDirectory has no trailing separator, so every file resource
            ' appended to it must begin with one.
            dir = SystemFolder
            ' The parent of the System folder. Entries built on it sit one level above the system
            ' directory.
            Dim sysDir As String = If(dir = "", dir, IO.Directory.GetParent(dir).ToString())
            Dim progFilesDir As String = Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles).ToString()
            ' Each missing file yields Nothing here; FillCompatWindows removes those before
            ' sorting.
            Dim list As List(Of Launching.ILaunchItem) = New List(Of Launching.ILaunchItem)(New Launching.ILaunchItem() { _
                TryCreateItem(dir & ResourceStrings.NtfsInfoFile, ResourceStrings.RunExternalNtfsInfo, ResourceStrings.EmptyText, ResourceStrings.RunExternalNtfsInfoHintText, False), _
                TryCreateItem(dir & ResourceStrings.FsutilFile, ResourceStrings.RunExternalFsutil, ResourceStrings.FsutilArguments, ResourceStrings.RunExternalFsutilHintText, False), _
                TryCreateItem(sysDir & ResourceStrings.NtbackupFile, ResourceStrings.RunExternalNtbackup, ResourceStrings.NtbackupArguments, ResourceStrings.RunExternalNtBackupHintText, False), _
                TryCreateItem(dir & ResourceStrings.RegistryEditor32File, ResourceStrings.RunExternalRegistryEditor32, ResourceStrings.RegistryEditor32Arguments, ResourceStrings.RunExternalRegistryEditor32HintText, False), _
                TryCreateItem(dir & ResourceStrings.Defrag9xFile, ResourceStrings.RunExternalDefrag9x, ResourceStrings.EmptyText, ResourceStrings.RunExternalDefrag9xHintText, False), _
                TryCreateItem(sysDir & ResourceStrings.DefragFile, ResourceStrings.RunExternalDefrag, ResourceStrings.EmptyText, ResourceStrings.RunExternalDefragHintText, False), _
                TryCreateItem(dir & ResourceStrings.Mem9xFile, ResourceStrings.RunExternalMem9x, ResourceStrings.EmptyText, ResourceStrings.RunExternalMem9xHintText, False), _
                TryCreateItem(dir & ResourceStrings.Msinfo9xFile, ResourceStrings.RunExternalMsinfo9x, ResourceStrings.EmptyText, ResourceStrings.RunExternalMsinfo9xHintText, False), _
                TryCreateItem(dir & ResourceStrings.Msinfo32File, ResourceStrings.RunExternalMsinfo32, ResourceStrings.EmptyText, ResourceStrings.RunExternalMsinfo32HintText, False), _
                TryCreateItem(dir & ResourceStrings.Sfc32File, ResourceStrings.RunExternalSfc32, ResourceStrings.EmptyText, ResourceStrings.RunExternalSfc32HintText, False), _
                TryCreateItem(dir & ResourceStrings.RegistryEditorFile, ResourceStrings.RunExternalRegistryEditor, ResourceStrings.EmptyText, ResourceStrings.RunExternalRegistryEditorHintText, False), _
                TryCreateItem(dir & ResourceStrings.ResourceMonitorFile, ResourceStrings.RunExternalResourceMonitor, ResourceStrings.EmptyText, ResourceStrings.RunExternalResourceMonitorHintText, False), _
                TryCreateItem(dir & ResourceStrings.WindowsMgmtConsoleFile, ResourceStrings.RunExternalWindowsMgmtConsole, ResourceStrings.EmptyText, ResourceStrings.RunExternalWindowsMgmtConsoleHintText, False), _
                TryCreateItem(dir & ResourceStrings.PerformanceFile, ResourceStrings.RunExternalPerformance, ResourceStrings.EmptyText, ResourceStrings.RunExternalPerformanceHintText, False), _
                TryCreateItem(dir & ResourceStrings.SigverifFile, ResourceStrings.RunExternalSigverif, ResourceStrings.EmptyText, ResourceStrings.RunExternalSigverifHintText, False), _
                TryCreateItem(dir & ResourceStrings.VerifierFile, ResourceStrings.RunExternalVerifier, ResourceStrings.EmptyText, ResourceStrings.RunExternalVerifierHintText, False), _
                TryCreateItem(dir & ResourceStrings.DxdiagFile, ResourceStrings.RunExternalDxdiag, ResourceStrings.EmptyText, ResourceStrings.RunExternalDxdiagHintText, False), _
                TryCreateItem(dir & ResourceStrings.TaskSchedulerFile, ResourceStrings.RunExternalTaskScheduler, ResourceStrings.EmptyText, ResourceStrings.EmptyText, True), _
                TryCreateItem(dir & ResourceStrings.StickyNotesFile, ResourceStrings.RunExternalStickyNotes, ResourceStrings.StickyNotesArguments, ResourceStrings.EmptyText, True)})
            FillCompatWindows(list)
            Return list.ToArray()
        End Function

        ''' <summary>
        ''' Same pattern as GetWindowsTools: probe each path, drop what is missing, sort by name.
        ''' </summary>
        Public Shared Function GetLegacyTools() As Launching.ILaunchItem()
            Dim dir As String
            dir = SystemFolder
            ' The first entry is looked up under Program Files rather than the system directory.
            Dim list As List(Of Launching.ILaunchItem) = New List(Of Launching.ILaunchItem)(New Launching.ILaunchItem() { _
                TryCreateItem(Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles) & ResourceStrings.WmeRecoverFile, ResourceStrings.RunExternalWMErecover, ResourceStrings.EmptyText, ResourceStrings.RunExternalWMErecoverHintText, False), _
                TryCreateItem(dir & ResourceStrings.TelephonCplFile, ResourceStrings.RunExternalTelephonCpl, ResourceStrings.EmptyText, ResourceStrings.RunExternalTelephonCplHintText, False), _
                TryCreateItem(dir & ResourceStrings.DeskCplFile, ResourceStrings.RunExternalDeskCpl, ResourceStrings.EmptyText, ResourceStrings.RunExternalDeskCplHintText, False), _
                TryCreateItem(dir & ResourceStrings.XpsReaderFile, ResourceStrings.RunExternalXMSreader, ResourceStrings.EmptyText, ResourceStrings.RunExternalXMSreaderHintText, False), _
                TryCreateItem(dir & ResourceStrings.MagnifierFile, ResourceStrings.RunExternalMagnifer, ResourceStrings.EmptyText, ResourceStrings.RunExternalMagniferHintText, False), _
                TryCreateItem(dir & ResourceStrings.RemoteDesktopFile, ResourceStrings.RunExternalRemoteDesktop, ResourceStrings.EmptyText, ResourceStrings.RunExternalRemoteDesktopHintText, False), _
                TryCreateItem(dir & ResourceStrings.QuartzDllFile, ResourceStrings.RunExternalQuartzdll, ResourceStrings.EmptyText, ResourceStrings.RunExternalQuartzdllHintText, False), _
                TryCreateItem(dir & ResourceStrings.WinImpHWCfgFile, ResourceStrings.RunExternalwinImpHWCfg, ResourceStrings.EmptyText, ResourceStrings.RunExternalwinImpHWCfgHintText, False), _
                TryCreateItem(dir & ResourceStrings.SystemPropertiesFile, ResourceStrings.RunExternalSystemProperties, ResourceStrings.EmptyText, ResourceStrings.RunExternalSystemPropertiesHintText, False), _
                TryCreateItem(dir & ResourceStrings.MobilityFile, ResourceStrings.RunExternalMobility, ResourceStrings.EmptyText, ResourceStrings.RunExternalMobilityHintText, False), _
                TryCreateItem(dir & ResourceStrings.TimeDateFile, ResourceStrings.RunExternalTimeDate, ResourceStrings.EmptyText, ResourceStrings.RunExternalTimeDateHintText, False), _
                TryCreateItem(dir & ResourceStrings.DisplaySwitchFile, ResourceStrings.RunExternalDisplaySwitch, ResourceStrings.EmptyText, ResourceStrings.RunExternalDisplaySwitchHintText, False), _
                TryCreateItem(dir & ResourceStrings.OskFile, ResourceStrings.RunExternalOSK, ResourceStrings.EmptyText, ResourceStrings.RunExternalOSKHintText, False)})
            FillCompatWindows(list)
            Return list.ToArray()
        End Function

        ''' <summary>
        ''' Entries flagged True here run through NativeToolLauncher with their Arguments resource,
        ''' not through the probed file.
        ''' </summary>
        Public Shared Function GetAdminTools() As Launching.ILaunchItem()
            Dim dir As String
            dir = SystemFolder
            Dim list As List(Of Launching.ILaunchItem) = New List(Of Launching.ILaunchItem)(New Launching.ILaunchItem() { _
                TryCreateItem(dir & ResourceStrings.AdminTool01File, ResourceStrings.AdminTool01Name, ResourceStrings.EmptyText, ResourceStrings.AdminTool01Hint, False), _
                TryCreateItem(dir & ResourceStrings.AdminTool02File, ResourceStrings.AdminTool02Name, ResourceStrings.EmptyText, ResourceStrings.AdminTool02Hint, False), _
                TryCreateItem(dir & ResourceStrings.AdminTool03File, ResourceStrings.AdminTool03Name, ResourceStrings.EmptyText, ResourceStrings.AdminTool03Hint, False), _
                TryCreateItem(dir & ResourceStrings.AdminTool04File, ResourceStrings.AdminTool04Name, ResourceStrings.AdminTool04Arguments, ResourceStrings.EmptyText, True), _
                TryCreateItem(dir & ResourceStrings.AdminTool05File, ResourceStrings.AdminTool05Name, ResourceStrings.AdminTool05Arguments, ResourceStrings.EmptyText, True), _
                TryCreateItem(dir & ResourceStrings.AdminTool06File, ResourceStrings.AdminTool06Name, ResourceStrings.EmptyText, ResourceStrings.AdminTool06Hint, False), _
                TryCreateItem(dir & ResourceStrings.AdminTool07File, ResourceStrings.AdminTool07Name, ResourceStrings.AdminTool07Arguments, ResourceStrings.EmptyText, True), _
                TryCreateItem(dir & ResourceStrings.AdminTool08File, ResourceStrings.AdminTool08Name, ResourceStrings.EmptyText, ResourceStrings.AdminTool08Hint, False), _
                TryCreateItem(dir & ResourceStrings.AdminTool09File, ResourceStrings.AdminTool09Name, ResourceStrings.AdminTool09Arguments, ResourceStrings.AdminTool09Hint, True), _
                TryCreateItem(dir & ResourceStrings.AdminTool10File, ResourceStrings.AdminTool10Name, ResourceStrings.AdminTool10Arguments, ResourceStrings.EmptyText, True), _
                TryCreateItem(dir & ResourceStrings.AdminTool11File, ResourceStrings.AdminTool11Name, ResourceStrings.AdminTool11Arguments, ResourceStrings.EmptyText, True), _
                TryCreateItem(dir & ResourceStrings.AdminTool12File, ResourceStrings.AdminTool12Name, ResourceStrings.AdminTool12Arguments, ResourceStrings.EmptyText, True)})
            FillCompatWindows(list)
            Return list.ToArray()
        End Function

        ''' <summary>
        ''' Mixes Program Files and system directory paths. Entries flagged True start through
        ''' NativeToolLauncher.
        ''' </summary>
        Public Shared Function GetOptionalTools() As Launching.ILaunchItem()
            Dim dir As String
            dir = SystemFolder
            Dim progFilesDir As String = Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles).ToString()
            Dim list As List(Of Launching.ILaunchItem) = New List(Of Launching.ILaunchItem)(New Launching.ILaunchItem() { _
                TryCreateItem(progFilesDir & ResourceStrings.OptionalTool01File, ResourceStrings.OptionalTool01Name, ResourceStrings.OptionalTool01Arguments, ResourceStrings.OptionalTool01Hint, False), _
                TryCreateItem(dir & ResourceStrings.OptionalTool02File, ResourceStrings.OptionalTool02Name, ResourceStrings.EmptyText, ResourceStrings.OptionalTool02Hint, False), _
                TryCreateItem(dir & ResourceStrings.OptionalTool03File, ResourceStrings.OptionalTool03Name, ResourceStrings.EmptyText, ResourceStrings.OptionalTool03Hint, False), _
                TryCreateItem(dir & ResourceStrings.OptionalTool04File, ResourceStrings.OptionalTool04Name, ResourceStrings.EmptyText, ResourceStrings.OptionalTool04Hint, False), _
                TryCreateItem(dir & ResourceStrings.OptionalTool05File, ResourceStrings.OptionalTool05Name, ResourceStrings.EmptyText, ResourceStrings.OptionalTool05Hint, False), _
                TryCreateItem(progFilesDir & ResourceStrings.OptionalTool06File, ResourceStrings.OptionalTool06Name, ResourceStrings.EmptyText, ResourceStrings.OptionalTool06Hint, False), _
                TryCreateItem(dir & ResourceStrings.OptionalTool07File, ResourceStrings.OptionalTool07Name, ResourceStrings.EmptyText, ResourceStrings.OptionalTool07Hint, False), _
                TryCreateItem(dir & ResourceStrings.OptionalTool08File, ResourceStrings.OptionalTool08Name, ResourceStrings.EmptyText, ResourceStrings.OptionalTool08Hint, False), _
                TryCreateItem(dir & ResourceStrings.OptionalTool09File, ResourceStrings.OptionalTool09Name, ResourceStrings.EmptyText, ResourceStrings.OptionalTool09Hint, False), _
                TryCreateItem(dir & ResourceStrings.OptionalTool10File, ResourceStrings.OptionalTool10Name, ResourceStrings.OptionalTool10Arguments, ResourceStrings.EmptyText, True), _
                TryCreateItem(dir & ResourceStrings.OptionalTool11File, ResourceStrings.OptionalTool11Name, ResourceStrings.OptionalTool11Arguments, ResourceStrings.EmptyText, True), _
                TryCreateItem(dir & ResourceStrings.OptionalTool12File, ResourceStrings.OptionalTool12Name, ResourceStrings.OptionalTool12Arguments, ResourceStrings.EmptyText, True), _
                TryCreateItem(dir & ResourceStrings.OptionalTool13File, ResourceStrings.OptionalTool13Name, ResourceStrings.OptionalTool13Arguments, ResourceStrings.EmptyText, True), _
                TryCreateItem(dir & ResourceStrings.OptionalTool14File, ResourceStrings.OptionalTool14Name, ResourceStrings.OptionalTool14Arguments, ResourceStrings.EmptyText, True), _
                TryCreateItem(dir & ResourceStrings.OptionalTool15File, ResourceStrings.OptionalTool15Name, ResourceStrings.OptionalTool15Arguments, ResourceStrings.EmptyText, True), _
                TryCreateItem(dir & ResourceStrings.OptionalTool16File, ResourceStrings.OptionalTool16Name, ResourceStrings.OptionalTool16Arguments, ResourceStrings.EmptyText, True)})
            FillCompatWindows(list)
            Return list.ToArray()
        End Function

        ''' <summary>
        ''' All entries start their probed file directly. Two of them are looked up under Program
        ''' Files.
        ''' </summary>
        Public Shared Function GetNetworkTools() As Launching.ILaunchItem()
            Dim dir As String
            dir = SystemFolder
            Dim progFilesDir As String = Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles).ToString()
            Dim list As List(Of Launching.ILaunchItem) = New List(Of Launching.ILaunchItem)(New Launching.ILaunchItem() { _
                TryCreateItem(dir & ResourceStrings.NetworkTool01File, ResourceStrings.NetworkTool01Name, ResourceStrings.EmptyText, ResourceStrings.NetworkTool01Hint, False), _
                TryCreateItem(dir & ResourceStrings.NetworkTool02File, ResourceStrings.NetworkTool02Name, ResourceStrings.EmptyText, ResourceStrings.NetworkTool02Hint, False), _
                TryCreateItem(dir & ResourceStrings.NetworkTool03File, ResourceStrings.NetworkTool03Name, ResourceStrings.EmptyText, ResourceStrings.NetworkTool03Hint, False), _
                TryCreateItem(dir & ResourceStrings.NetworkTool04File, ResourceStrings.NetworkTool04Name, ResourceStrings.EmptyText, ResourceStrings.NetworkTool04Hint, False), _
                TryCreateItem(progFilesDir & ResourceStrings.NetworkTool05File, ResourceStrings.NetworkTool05Name, ResourceStrings.EmptyText, ResourceStrings.NetworkTool05Hint, False), _
                TryCreateItem(progFilesDir & ResourceStrings.NetworkTool06File, ResourceStrings.NetworkTool06Name, ResourceStrings.EmptyText, ResourceStrings.NetworkTool06Hint, False), _
                TryCreateItem(dir & ResourceStrings.NetworkTool07File, ResourceStrings.NetworkTool07Name, ResourceStrings.EmptyText, ResourceStrings.NetworkTool07Hint, False), _
                TryCreateItem(dir & ResourceStrings.NetworkTool08File, ResourceStrings.NetworkTool08Name, ResourceStrings.EmptyText, ResourceStrings.NetworkTool08Hint, False), _
                TryCreateItem(dir & ResourceStrings.NetworkTool09File, ResourceStrings.NetworkTool09Name, ResourceStrings.EmptyText, ResourceStrings.NetworkTool09Hint, False), _
                TryCreateItem(dir & ResourceStrings.NetworkTool10File, ResourceStrings.NetworkTool10Name, ResourceStrings.EmptyText, ResourceStrings.NetworkTool10Hint, False), _
                TryCreateItem(dir & ResourceStrings.NetworkTool11File, ResourceStrings.NetworkTool11Name, ResourceStrings.EmptyText, ResourceStrings.NetworkTool11Hint, False), _
                TryCreateItem(dir & ResourceStrings.NetworkTool12File, ResourceStrings.NetworkTool12Name, ResourceStrings.EmptyText, ResourceStrings.NetworkTool12Hint, False), _
                TryCreateItem(dir & ResourceStrings.NetworkTool13File, ResourceStrings.NetworkTool13Name, ResourceStrings.EmptyText, ResourceStrings.NetworkTool13Hint, False), _
                TryCreateItem(dir & ResourceStrings.NetworkTool14File, ResourceStrings.NetworkTool14Name, ResourceStrings.EmptyText, ResourceStrings.NetworkTool14Hint, False), _
                TryCreateItem(dir & ResourceStrings.NetworkTool15File, ResourceStrings.NetworkTool15Name, ResourceStrings.EmptyText, ResourceStrings.NetworkTool15Hint, False), _
                TryCreateItem(dir & ResourceStrings.NetworkTool16File, ResourceStrings.NetworkTool16Name, ResourceStrings.EmptyText, ResourceStrings.NetworkTool16Hint, False), _
                TryCreateItem(dir & ResourceStrings.NetworkTool17File, ResourceStrings.NetworkTool17Name, ResourceStrings.EmptyText, ResourceStrings.NetworkTool17Hint, False), _
                TryCreateItem(dir & ResourceStrings.NetworkTool18File, ResourceStrings.NetworkTool18Name, ResourceStrings.EmptyText, ResourceStrings.NetworkTool18Hint, False)})
            FillCompatWindows(list)
            Return list.ToArray()
        End Function

        ''' <summary>
        ''' Returns Nothing when path does not exist, so every caller must remove Nothing entries
        ''' before use. Existence is checked once, here; a file deleted later fails only at Launch.
        ''' </summary>
        Public Shared Function TryCreateItem(path As String, name As String, args As String, hint As String, is64Bit As Boolean) As Launching.ILaunchItem
            If IO.File.Exists(path) Then
                Dim item As ProgramItem = New ProgramItem(name, hint, path, args, is64Bit)
                ' The icon is read once at creation and kept for the item's lifetime.
                item._icon = Launching.ExtractIcon(path, Launching.IconSize.Small, Nothing)
                Return item
            Else
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' Must run before the sort, because the comparer dereferences each item and would fail on
        ''' Nothing.
        ''' </summary>
        Private Shared Sub FillCompatWindows(list As List(Of Launching.ILaunchItem))
            Dim i As Integer = 0
            ' The index advances only when nothing was removed, so adjacent Nothing entries are
            ' not skipped. Example: [A, Nothing, Nothing, B] keeps i at 1 through two removals and
            ' ends as [A, B].
            While i < list.Count
                If list(i) Is Nothing Then
                    list.RemoveAt(i)
                Else
                    i += 1
                End If
            End While

            ' List.Sort is not stable, so items with equal names may come out in either order.
            list.Sort(New ItemNameComparer())
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Orders launch items by Name, case-insensitively, using the current culture. The resulting
    ''' order can differ between UI languages.
    ''' </summary>
    Friend Class ItemNameComparer
        Implements IComparer(Of Launching.ILaunchItem)

        Public Function Compare(x As Launching.ILaunchItem, y As Launching.ILaunchItem) As Integer Implements IComparer(Of Launching.ILaunchItem).Compare
            ' Each item must also implement Launching.LaunchItemBase, or DirectCast throws
            ' InvalidCastException. A Nothing item throws NullReferenceException when its Name is
            ' read.
            Return StringComparer.Create(CultureInfo.CurrentCulture, True).Compare(DirectCast(x, Launching.LaunchItemBase).Name, DirectCast(y, Launching.LaunchItemBase).Name)
        End Function
    End Class

End Namespace
