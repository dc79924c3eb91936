' Starts the application once per machine session. A named mutex and a process-name check both
' stop a second copy. Startup then sets up rendering and skins, builds the AppContext, and hooks
' UI-thread exception logging. It probes write access under LocalMachine and sets the Vista flag.
' After showing the splash, it trims an oversized log before running MainForm until it closes.
Imports System.IO
Imports System.Threading
Imports Microsoft.Win32
Imports EnhanceMyVista.Interfaces
Imports DevExpress.Skins

''' <summary>
''' Dette er app'ens hovedmetodeindgangspunkt.
''' </summary>
Friend Module Program
    ''' <summary>
    ''' Den primære indgang for programmet.
    ''' </summary>
    <STAThread()> _
    Friend Sub Main()
        Dim context As AppContext = Nothing
        Dim instance As Boolean
        ' instance is True only when this call created the mutex. A second copy sees False and
        ' shows the message box instead. The Using holds the mutex for the life of the message
        ' loop.
        Using mutex As New Mutex(True, String.Format("", ""), instance)
            If instance Then
                ' This must run before any window is created, which is why it precedes building
                ' the context.
                Application.SetCompatibleTextRenderingDefault(False)
                Application.EnableVisualStyles()
                SkinManager.EnableFormSkins()
                DevExpress.UserSkins.OfficeSkins.Register()
                context = New AppContext()
                Try
                    If Not Directory.Exists(Paths.c()) Then
                        Directory.CreateDirectory(Paths.c())
                    End If

                    AddHandler Application.ThreadException, AddressOf Application_ThreadException
                    ErrorLogger.WriteLog("")
                    Dim processes As Process() = Process.GetProcessesByName(Process.GetCurrentProcess().ProcessName)
                    ' Even when this copy owns the mutex, Main returns early if another process
                    ' with the same executable name is running.
                    If processes.Length > 1 Then Return

                    Try
                        ' Creating a key and writing a value under LocalMachine needs elevated
                        ' rights. On failure, answering Yes to the warning ends Main, and any
                        ' other answer continues startup.
                        Using ServiceKey As RegistryKey = Registry.LocalMachine.CreateSubKey("")
                            ServiceKey.SetValue("", "")
                            ServiceKey.DeleteValue("", True)
                        End Using
                    Catch
                        If ErrorLogger.AskWarning(String.Format("", "")) = DialogResult.Yes Then Return
                    End Try

                    VistaOnlyAttribute.IsOnVista = OsChecker.IsVista() OrElse OsChecker.IsWindows7()
                    context.ShowSplash()
                    ' DoEvents lets the splash paint before the remaining startup work runs on
                    ' this thread.
                    Application.DoEvents()

                    ' 5242880 is 5 × 1024 × 1024 bytes. A 6,000,000-byte log is deleted at
                    ' startup, while a 5,000,000-byte one is kept.
                    If File.Exists(Paths.GetLogPath()) AndAlso New FileInfo(Paths.GetLogPath()).Length > 5242880L Then
                        File.Delete(Paths.GetLogPath())
                    End If

                    Try
                        ' Any failure reading this key, including a missing key, is only logged,
                        ' and startup goes on.
                        Dim settingsKey As RegistryKey = Registry.LocalMachine.OpenSubKey("")
                        If settingsKey.GetValue("") = 4 Then
                            Shell("", AppWinStyle.Hide, False, 1000)
                            Shell("", AppWinStyle.Hide, False, 1000)
                        End If
                    Catch ex As System.Exception
                        ErrorLogger.Log(ex)
                    End Try
                Catch ex As System.Exception
                    ErrorLogger.ShowError(ex)
                End Try

                Try
                    Dim mainWindow As New MainForm(context)
                    AppState.f = mainWindow
                    ' Run blocks until the main window closes, so the log line after it runs only
                    ' on a normal close.
                    Application.Run(mainWindow)
                    ErrorLogger.WriteLog("")
                Catch ex As System.Exception
                    ErrorLogger.WriteLog(ex)
                    Application.Exit()
                End Try
            Else
                MessageBox.Show("", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Using
    End Sub

    Private Sub Application_ThreadException(ByVal sender As Object, ByVal e As ThreadExceptionEventArgs)
        ErrorLogger.WriteLog(e.Exception)
    End Sub


End Module
