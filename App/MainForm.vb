' Hosts the main window, which builds the ribbon pages from TweakBuilder at construction, wires
' each page's CommandExecuted event to ActivateTool, opens the first page's first command, and
' restores window and inspector layout from SettingsStore. Tools are shown one at a time by
' clearing panel1 and docking the chosen command's instance into it, and _lastTabSelected stops
' the current tool from being rebuilt. On first show the registration state is checked and startup
' work is queued to the thread pool. The closing handler confirms unsaved changes, writes the
' layout back and notifies the shell of association changes, and the inspector catalog is saved on
' close or through ISaveable.Save.
Imports System.IO
Imports System.ComponentModel
Imports System.Threading
Imports System.Runtime.InteropServices
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports EnhanceMyVista.Interfaces
Imports EnhanceMyVista.UIComponents.TweakComponents.DailyTools.Base

Public Class MainForm
  Implements ISaveable

  ''' <summary>
  ''' Shell change-notification values passed to SHChangeNotify when closing: an association-changed
  ''' event with no item pointers, so both item arguments are IntPtr.Zero.
  ''' </summary>
  Private Const SHCNE_ASSOCCHANGED As UInteger = &H8000000UI
  Private Const SHCNF_IDLIST As UInteger = 0UI

  ''' <summary>
  ''' Filled in InitializeData, where index 0 must exist and hold at least one command because the
  ''' first command of the first page is run straight away.
  ''' </summary>
  Private _ribbonPageGroupCollection As CommandPage()
  ''' <summary>
  ''' Shared flag that stays False until the form is first shown and the stored value is read, so
  ''' the exit reminder cannot appear before then.
  ''' </summary>
  Private Shared _showExitReminder As Boolean
  ''' <summary>
  ''' The command whose tool currently fills panel1, compared by reference in ActivateTool.
  ''' </summary>
  Private _lastTabSelected As CommandDefinition
  Private ReadOnly _mediator As AppContext

  <DllImport("shell32.dll", EntryPoint:="SHChangeNotify", CharSet:=CharSet.Auto)>
  Public Shared Sub SHChangeNotify(ByVal eventId As UInteger, ByVal flags As UInteger, ByVal item1 As IntPtr, ByVal item2 As IntPtr)
  End Sub

  ''' <summary>
  ''' Flipped on every timer tick while unregistered, so the status item's glyph alternates between
  ''' two images.
  ''' </summary>
  Private _mouseElapsed As Boolean = True

  ''' <summary>
  ''' InitializeData has to run after InitializeComponent, because it uses the designer-created
  ''' controls, and after _mediator is set, because it builds pages and reports progress through it.
  ''' </summary>
  Public Sub New(ByVal _mediator As AppContext)
    InitializeComponent()
    Me._mediator = _mediator
    InitializeData()
    appMenuToolBar.ApplicationIcon = New Bitmap(ImageLoader.Load(""))
    barButtonItem10.Visibility = BarItemVisibility.Never
    HelpButton = False
    ' Starts the timer that drives TickTimer.
    _timer.Enabled = True
  End Sub

  Private Sub InitializeData()
    ' Skin
    barAndDockingController1.LookAndFeel.SkinName = ""

    ' The handler is attached before LoadCatalog, so any ItemsChanged raised during loading
    ' already updates the panel caption.
    AddHandler generalpreviewcontrol_Inspector.ItemsChanged, AddressOf OnCatalogItemsChanged
    generalpreviewcontrol_Inspector.LoadCatalog(Paths.GetCatalogPath())
    InspectorHost.Register(generalpreviewcontrol_Inspector)

    dockPanel_Inspector.HideImmediately()
    Me.Text = String.Format("", "", "", "", "")

    RegistryTools.Initialize()

    AddHandler AppStartup.RegistrationChanged, AddressOf ShowSystemInfoHeaderToolBar

    ' Removes the designer pages so that only the built pages appear.
    appMenuToolBar.Pages.Clear()

    _ribbonPageGroupCollection = TweakBuilder.BuildPages(_mediator)
    For Each ribbonPage As CommandPage In _ribbonPageGroupCollection
      appMenuToolBar.Pages.Add(ribbonPage)
      ' Each page's buttons are also added to the ribbon's item collection, and ActivateTool scans
      ' that collection to set the pressed state.
      appMenuToolBar.Items.AddRange(ribbonPage.Buttons.ToArray())
    Next

    For Each ribbonPage As CommandPage In _ribbonPageGroupCollection
      AddHandler ribbonPage.CommandExecuted, AddressOf OnCommandExecuted
    Next

    ' Runs after the CommandExecuted handlers are attached, and throws if the page array or the
    ' first page's command list is empty.
    _ribbonPageGroupCollection(0).RunCommand(_ribbonPageGroupCollection(0).Commands(0))
    _mediator.ReportProgress(90)

    panel1.BackColor = Paths.PanelBackColor
    AddHandler Shown, AddressOf MainForm_Shown
    AddHandler FormClosed, AddressOf form1_FormClosed
    ' Window state is restored before the form is first shown; LoadInspector later restores the
    ' dock panel separately.
    LoadWindowSettings()
    ShowSystemInfoHeaderToolBar()

    ribbonStatusBar1.AutoSize = False
    ribbonStatusBar1.Height = 50

    RecentFile.Load()
    LoadInspector()
    AddHandler RecentFile.StatusChanged, AddressOf OpenCommandByType
    _mediator.ReportProgress(100)
  End Sub

#Region "Inspector caption"

  ''' <summary>
  ''' The caption has separate texts for zero and one item; for two or more, the count is formatted
  ''' into it.
  ''' </summary>
  Private Sub OnCatalogItemsChanged(ByVal sender As Object, ByVal e As EventArgs)
    Dim count As Integer = generalpreviewcontrol_Inspector.GetItemCount()
    Select Case count
      Case 0
        dockPanel_Inspector.Text = ""
      Case 1
        dockPanel_Inspector.Text = ""
      Case Else
        dockPanel_Inspector.Text = String.Format("", count)
    End Select
  End Sub

#End Region

#Region "Open a tool by its type"

  ''' <summary>
  ''' Expects sender to be a Type and finds the first command on any page whose ValueType is that
  ''' Type. When activation succeeds it starts the tool's first item if that item implements
  ''' IRunable and the tool is enabled, then selects the page. The search stops at the first match
  ''' even if activation fails.
  ''' </summary>
  Private Sub OpenCommandByType(ByVal sender As Object, ByVal e As EventArgs)
    Dim commandType As Type = CType(sender, Type)

    For Each page As CommandPage In _ribbonPageGroupCollection
      For Each command As CommandDefinition In page.Commands
        If command.ValueType Is commandType Then
          If ActivateTool(command) Then
            ' Lets the newly docked tool process pending messages before it is started.
            Application.DoEvents()
            ' Indexing with (0) assumes the tool exposes at least one item.
            Dim runable = TryCast(command.GetInstance().GetItems()(0), IRunable)
            If runable IsNot Nothing AndAlso command.GetInstance().Enabled Then
              runable.StartRun()
            End If
            appMenuToolBar.SelectedPage = page
          End If
          Return
        End If
      Next
    Next
  End Sub

#End Region

#Region "Load the inspector"

  Private Sub LoadInspector()
    Try
      ' Keys are built from member names, for example "dockPanel_InspectorWidth", and the size
      ' defaults to 930 by 170.
      Dim panelWidth As Integer = SettingsStore.GetInt(NameOf(dockPanel_Inspector) & NameOf(Width), 930)
      Dim panelHeight As Integer = SettingsStore.GetInt(NameOf(dockPanel_Inspector) & NameOf(Height), 170)
      dockPanel_Inspector.Size = New Size(panelWidth, panelHeight)

      ' Reads the integer visibility written by SaveWindowSettings; 1 restores AutoHide, while 0
      ' or any other value shows the panel.
      Dim isVisible As Integer = SettingsStore.GetInt(NameOf(dockPanel_Inspector), 0)

      If isVisible = 0 Then
        dockPanel_Inspector.Visibility = DockVisibility.Visible
      ElseIf isVisible = 1 Then
        dockPanel_Inspector.Visibility = DockVisibility.AutoHide
      Else
        dockPanel_Inspector.Visibility = DockVisibility.Visible
      End If

    Catch ex As Exception
      ErrorLogger.Log(ex)
    End Try
  End Sub

#End Region

#Region "Show the registration items"

  Private Sub ShowSystemInfoHeaderToolBar(ByVal sender As Object, ByVal e As EventArgs)
    ShowSystemInfoHeaderToolBar()
  End Sub

  ''' <summary>
  ''' The registration button and status item are visible only while the app is unregistered; this
  ''' method also runs through the RegistrationChanged wrapper above.
  ''' </summary>
  Private Sub ShowSystemInfoHeaderToolBar()
    If Not AppStartup.IsRegistered() Then
      barButtonItem11.Visibility = BarItemVisibility.Always
      barStaticItem1.Visibility = BarItemVisibility.Always
    Else
      barButtonItem11.Visibility = BarItemVisibility.Never
      barStaticItem1.Visibility = BarItemVisibility.Never
    End If
  End Sub

#End Region

#Region "Shown event of the application"

  Private Sub MainForm_Shown(ByVal sender As Object, ByVal e As EventArgs)
    Try
      ' Creates the inspector's handle even though its dock panel was hidden during construction.
      If Not generalpreviewcontrol_Inspector.IsHandleCreated Then
        generalpreviewcontrol_Inspector.ForceHandle()
      End If

      ' Stops here without queuing startup work when registration has caused the form to close.
      If CloseIfNotRegistered() Then
        Return
      End If

      _showExitReminder = SettingsStore.GetBool(NameOf(_showExitReminder))
      SettingsStore.SetValue(NameOf(_showExitReminder), Boolean.TrueString)

      ThreadPool.QueueUserWorkItem(AddressOf RunStartupWork)
      Activate()
    Finally
      ' Closes the splash on every path, including the early return and exceptions.
      _mediator.CloseSplash()
    End Try
  End Sub

  ''' <summary>
  ''' Returns False at once if the app is registered or any trial days remain. Otherwise it closes
  ''' the app and returns True unless the user accepts the first prompt and then finishes the
  ''' register dialog with OK.
  ''' </summary>
  Private Function CloseIfNotRegistered() As Boolean
    If AppStartup.IsRegistered() OrElse AppStartup.TrialDaysLeft() > 0 Then
      Return False
    End If

    If ErrorLogger.Ask("") <> DialogResult.Yes Then
      Close()
      Application.Exit()
      Return True
    End If

    If DialogHelper.ShowRegisterDialog() = DialogResult.OK Then
      Return False
    End If

    Close()
    Application.Exit()
    Return True
  End Function

#End Region

#Region "Close the application"

  Private Sub form1_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
    ' Releases the predefined registry root keys before the catalog is saved and RegistryTools is
    ' shut down.
    Microsoft.Win32.Registry.ClassesRoot.Close()
    Microsoft.Win32.Registry.CurrentUser.Close()
    Microsoft.Win32.Registry.LocalMachine.Close()
    Microsoft.Win32.Registry.Users.Close()
    Microsoft.Win32.Registry.CurrentConfig.Close()
    generalpreviewcontrol_Inspector.SaveCatalog(Paths.GetCatalogPath())
    UnselectedItems.Clear()
    RegistryTools.Shutdown()
  End Sub

#End Region

#Region "Set Active control in Left Content Panel and personalize the toolbar"

  Private Sub OnCommandExecuted(ByVal sender As Object, ByVal e As CommandEventArgs)
    Try
      ActivateTool(e.Command)
    Catch ex As Exception
      ErrorLogger.Report(ex)
    End Try
  End Sub

  'Set Active control in Left Content Panel and personalize the toolbar
  Private Function ActivateTool(ByVal tweak As CommandDefinition) As Boolean
    ' Returns False when the tool requires full access the user lacks (after offering the order
    ' page) or when any step throws. Returns True once the tool is shown, including when it was
    ' already the current one.
    Try
      If tweak.GetInstance().RequiresRegistration AndAlso Not AppStartup.HasFullAccess() Then
        If ErrorLogger.Ask("") = DialogResult.Yes Then
          OpenOrderPage()
        End If
        Return False
      End If

      ' Selecting the tool that is already shown skips clearing and reinitializing it.
      If _lastTabSelected Is tweak Then
        Return True
      End If

      _lastTabSelected = tweak
      For i As Integer = 0 To appMenuToolBar.Items.Count - 1
        Dim btn = TryCast(appMenuToolBar.Items.Item(i), BarButtonItem)
        If btn IsNot Nothing Then
          ' Each button carries its command in Tag, so only the button for this command stays
          ' pressed.
          btn.Down = btn.Tag Is tweak
        End If
      Next

      Application.DoEvents()
      ' Only one tool occupies panel1 at a time.
      panel1.Controls.Clear()

      tweak.GetInstance().Size = panel1.Size
      tweak.GetInstance().Location = New Point(0, 0)
      tweak.GetInstance().Dock = DockStyle.Fill
      panel1.Controls.Add(tweak.GetInstance())

      Application.DoEvents()

      ' Initialize and Preload are called only after the control has been added to panel1 and set
      ' to fill it.
      tweak.GetInstance().Initialize()
      tweak.GetInstance().Preload()

      Return True

    Catch exception As Exception
      ErrorLogger.Report(exception)
      Return False
    End Try
  End Function

#End Region

#Region "Exit the application"

  Private Sub form1_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
    ' The reminder dialog shows the remaining trial days, and only when the flag read on first
    ' show is set and the app is unregistered.
    If _showExitReminder AndAlso Not AppStartup.IsRegistered() Then
      Dim form As New SplashForm(String.Format("", AppStartup.TrialDaysLeft()))
      form.ShowDialog()
    End If

    ' Cancel stops the close; No reverts and clears the tracked changes; Yes keeps them and lets
    ' closing continue.
    If ChangeTracker.HasChanges() Then
      Dim answer As DialogResult = ErrorLogger.Ask("", MessageBoxButtons.YesNoCancel)
      If answer = DialogResult.Cancel Then
        e.Cancel = True
        Return
      End If
      If answer = DialogResult.No Then
        ChangeTracker.Revert()
        ChangeTracker.Clear()
      End If
    End If

    ' Reached only when closing was not cancelled, so a cancelled close stores no layout.
    SaveWindowSettings()
    ' Update our files
    SHChangeNotify(SHCNE_ASSOCCHANGED, SHCNF_IDLIST, IntPtr.Zero, IntPtr.Zero)
  End Sub

#End Region

#Region "Save the window settings"

  Private Sub SaveWindowSettings()
    ' Bounds are saved only in the Normal state, so a maximized window does not overwrite them. A
    ' minimized state is never written, which leaves the previously stored state in place.
    If WindowState = FormWindowState.Normal Then
      SettingsStore.SetValue(NameOf(Left), Location.X.ToString())
      SettingsStore.SetValue(NameOf(Top), Location.Y.ToString())
      SettingsStore.SetValue(NameOf(Width), Width.ToString())
      SettingsStore.SetValue(NameOf(Height), Height.ToString())
    End If

    If WindowState <> FormWindowState.Minimized Then
      SettingsStore.SetValue(NameOf(WindowState), CInt(WindowState).ToString())
    End If

    ' Stored as the integer value of the enum, which LoadInspector reads back.
    SettingsStore.SetValue(NameOf(dockPanel_Inspector), CInt(dockPanel_Inspector.Visibility).ToString())
    SettingsStore.SetValue(NameOf(dockPanel_Inspector) & NameOf(Width), dockPanel_Inspector.Size.Width.ToString())
    SettingsStore.SetValue(NameOf(dockPanel_Inspector) & NameOf(Height), dockPanel_Inspector.Size.Height.ToString())
    SettingsStore.Save()
  End Sub

  Private Sub LoadWindowSettings()
    Try
      ' Restore the last saved state.
      WindowState = CType(SettingsStore.GetInt(NameOf(WindowState), 0), FormWindowState)

      If WindowState = FormWindowState.Normal Then
        ' Size and position apply only in the Normal state, with defaults of 938 by 663 at (50,
        ' 50).
        Width = SettingsStore.GetInt(NameOf(Width), 938)
        Height = SettingsStore.GetInt(NameOf(Height), 663)
        Location = New Point(SettingsStore.GetInt(NameOf(Left), 50), SettingsStore.GetInt(NameOf(Top), 50))
      End If

    Catch ex As Exception
      ErrorLogger.Log(ex)
    End Try
  End Sub

#End Region

#Region "Ribbon buttons"

  Private Sub ShowSettings(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    Dim form As New SettingsForm()
    form.ShowDialog()
  End Sub

  Private Sub CreateSystemInfo(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    If ErrorLogger.Ask("") = DialogResult.Yes Then
      AppState.RunWithProgress(Nothing, "", AddressOf WriteSystemReport)
      ErrorLogger.ShowMessage("", "")
    End If
  End Sub

  Private Sub RevertChanges(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    If ErrorLogger.Ask("") = DialogResult.Yes Then
      ChangeTracker.Revert()
    End If
  End Sub

  Private Sub CloseApplication(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    Close()
  End Sub

  Private Sub RestartComputer(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    ' Records the requested exit action, then closes the form.
    PowerManager.SetExitAction(PowerManager.ExitAction.Restart)
    Close()
  End Sub

  Private Sub LogOffUser(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    PowerManager.SetExitAction(PowerManager.ExitAction.LogOff)
    Close()
  End Sub

  Private Sub ShutDownComputer(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    PowerManager.SetExitAction(PowerManager.ExitAction.Shutdown)
    Close()
  End Sub

  Private Sub ShowRegistration(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    DialogHelper.ShowRegisterDialog()
  End Sub

  ''' <summary>
  ''' Tries a second target if the first launch throws, and shows a message only if both launches
  ''' fail.
  ''' </summary>
  Private Shared Sub OpenOrderPage()
    Try
      Process.Start("")
    Catch
      Try
        Process.Start("")
      Catch
        ErrorLogger.ShowMessage("", "")
      End Try
    End Try
  End Sub

#End Region

#Region "Tooltip"

  ''' <summary>
  ''' While unregistered, each tick alternates the glyph and refreshes the trial-days caption. Once
  ''' registered, the item is cleared and the timer stops.
  ''' </summary>
  Private Sub TickTimer(ByVal sender As Object, ByVal e As EventArgs)
    If Not AppStartup.IsRegistered() Then
      If _mouseElapsed Then
        barStaticItem1.Glyph = ImageLoader.Load("")
      Else
        barStaticItem1.Glyph = ImageLoader.Load("")
      End If
      barStaticItem1.Caption = String.Format("", AppStartup.TrialDaysLeft())
      _mouseElapsed = Not _mouseElapsed
    Else
      barStaticItem1.Glyph = Nothing
      barStaticItem1.Caption = Nothing

      _timer.Stop()
    End If
  End Sub

  Public Sub OpenRegistration(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    DialogHelper.ShowRegisterDialog()
  End Sub

#End Region

#Region "Save All"

  ''' <summary>
  ''' Writes the catalog to the same path used by the FormClosed handler.
  ''' </summary>
  Public Sub Save() Implements ISaveable.Save
    generalpreviewcontrol_Inspector.SaveCatalog(Paths.GetCatalogPath())
  End Sub

  Private Sub form1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)

  End Sub

#End Region

#Region "How to page"

  ''' <summary>
  ''' Two overloads share the same body so that both a cancelable event and a ribbon item click can
  ''' open the page, and the file is resolved relative to the executable's folder.
  ''' </summary>
  Private Sub openHowToPage(ByVal sender As Object, ByVal e As CancelEventArgs)
    Try
      Dim starupDirectory As String = Path.GetDirectoryName(Application.ExecutablePath)
      Dim fileName As String = String.Format("", starupDirectory)
      Process.Start(fileName)
    Catch exception As Exception
      ErrorLogger.Report(exception)
    End Try
  End Sub

  Private Sub openHowToPage(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    Try
      Dim starupDirectory As String = Path.GetDirectoryName(Application.ExecutablePath)
      Dim fileName As String = String.Format("", starupDirectory)
      Process.Start(fileName)
    Catch exception As Exception
      ErrorLogger.Report(exception)
    End Try
  End Sub

#End Region

#Region "Background work"

  ''' <summary>
  ''' Runs on a thread-pool thread queued from the first Shown event.
  ''' </summary>
  Private Shared Sub RunStartupWork(ByVal state As Object)
    StartupTasks.Run()
  End Sub

  ''' <summary>
  ''' Called through AppState.RunWithProgress from CreateSystemInfo, and builds its target from the
  ''' report folder and report name.
  ''' </summary>
  Private Shared Sub WriteSystemReport()
    Dim report As New SystemInfoReport(String.Format("", "", Paths.ReportFolder, Paths.ReportName))
    report.Save()
  End Sub

#End Region

End Class
