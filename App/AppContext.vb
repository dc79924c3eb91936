''' <summary>
''' Start-up context: shows the splash while the main window is built and reports the progress.
''' </summary>
Public Class AppContext
    Private _splash As Form
    Private _progress As ProgressBar

    Public Sub ShowSplash()
        _splash = New Form() With {.FormBorderStyle = FormBorderStyle.None, .StartPosition = FormStartPosition.CenterScreen,
            .Size = New Size(420, 140), .ShowInTaskbar = False, .BackColor = Paths.PanelBackColor}
        _progress = New ProgressBar() With {.Dock = DockStyle.Bottom, .Height = 12}
        _splash.Controls.Add(New Label() With {.Text = Application.ProductName, .Dock = DockStyle.Fill,
            .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font(FontFamily.GenericSansSerif, 16.0F)})
        _splash.Controls.Add(_progress)
        _splash.Show()
        _splash.Refresh()
    End Sub

    Public Sub ReportProgress(ByVal percent As Integer)
        If _progress Is Nothing Then Return
        _progress.Value = Math.Max(0, Math.Min(100, percent))
        _splash.Refresh()
    End Sub

    Public Sub CloseSplash()
        If _splash Is Nothing Then Return
        _splash.Close()
        _splash = Nothing
        _progress = Nothing
    End Sub
End Class

''' <summary>
''' The program's own files: its data folder, log, catalog and reports.
''' </summary>
Public Class Paths
    Public Shared ReadOnly PanelBackColor As Color = Color.WhiteSmoke

    ''' <summary>The program's data folder.</summary>
    Public Shared Function c() As String
        Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), Application.ProductName)
    End Function

    ''' <summary>The log file.</summary>
    Public Shared Function GetLogPath() As String
        Return IO.Path.Combine(c(), Application.ProductName & ".log")
    End Function

    Public Shared Function GetCatalogPath() As String
        Return IO.Path.Combine(c(), Application.ProductName & ".catalog")
    End Function

    Public Shared ReadOnly Property ReportFolder As String
        Get
            Return IO.Path.Combine(c(), "Reports")
        End Get
    End Property

    Public Shared ReadOnly Property ReportName As String
        Get
            Return String.Format("SystemInfo-{0:yyyyMMdd-HHmmss}.txt", Date.Now)
        End Get
    End Property
End Class

''' <summary>
''' Logs to the program's log file and asks or tells the user through message boxes.
''' </summary>
Public Class ErrorLogger
    ''' <summary>Shows a message box and gives the user's answer.</summary>
    Public Shared Prompt As Func(Of String, MessageBoxButtons, MessageBoxIcon, DialogResult) =
        Function(text, buttons, icon) MessageBox.Show(text, Application.ProductName, buttons, icon)

    ''' <summary>Asks a Yes/No question with a warning.</summary>
    Public Shared Function AskWarning(ByVal message As String) As DialogResult
        Return Prompt(message, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
    End Function

    Public Shared Sub ShowError(ByVal ex As Exception)
        Log(ex)
        Prompt(ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Public Shared Sub ShowError(ByVal message As String)
        WriteLog(message)
        Prompt(message, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Public Shared Sub WriteLog(ByVal message As String)
        Try
            IO.Directory.CreateDirectory(Paths.c())
            IO.File.AppendAllText(Paths.GetLogPath(), String.Format("{0:u} {1}{2}", Date.Now, message, Environment.NewLine))
        Catch
        End Try
    End Sub

    Public Shared Sub WriteLog(ByVal ex As Exception)
        Log(ex)
    End Sub

    Public Shared Sub Log(ByVal ex As Exception)
        WriteLog(ex.ToString())
    End Sub

    Public Shared Sub Report(ByVal ex As Exception)
        ShowError(ex)
    End Sub

    Public Shared Sub CustomErrorHandler(ByVal ex As Exception)
        Log(ex)
    End Sub

    Public Shared Function Ask(ByVal question As String, Optional ByVal buttons As MessageBoxButtons = MessageBoxButtons.YesNo) As DialogResult
        Return Prompt(question, buttons, MessageBoxIcon.Question)
    End Function

    Public Shared Sub ShowMessage(ByVal message As String, ByVal caption As String)
        Prompt(message & If(String.IsNullOrEmpty(caption), "", Environment.NewLine & caption), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class

''' <summary>Which Windows the program runs on.</summary>
Public Class OsChecker
    ''' <summary>Windows 7 or later of the NT 6 line.</summary>
    Public Shared Function IsWindows7() As Boolean
        Dim os = Environment.OSVersion
        Return os.Platform = PlatformID.Win32NT AndAlso os.Version.Major = 6 AndAlso os.Version.Minor >= 1
    End Function

    ''' <summary>Windows Vista.</summary>
    Public Shared Function IsVista() As Boolean
        Dim os = Environment.OSVersion
        Return os.Platform = PlatformID.Win32NT AndAlso os.Version.Major = 6 AndAlso os.Version.Minor = 0
    End Function
End Class

<AttributeUsage(AttributeTargets.Class)>
Public Class VistaOnlyAttribute
    Inherits Attribute
    Public Shared IsOnVista As Boolean
End Class

''' <summary>The main window, and work run behind a progress window.</summary>
Public Class AppState
    Public Shared f As Form

    Public Shared Sub RunWithProgress(ByVal owner As Form, ByVal caption As String, ByVal work As MethodInvoker)
        Dim failure As Exception = Nothing
        Using progress As New Form() With {.Text = caption, .Size = New Size(360, 90), .FormBorderStyle = FormBorderStyle.FixedDialog,
                .StartPosition = FormStartPosition.CenterScreen, .ControlBox = False, .ShowInTaskbar = False}
            progress.Controls.Add(New ProgressBar() With {.Dock = DockStyle.Fill, .Style = ProgressBarStyle.Marquee})
            AddHandler progress.Shown, Sub()
                                           Dim worker As New Threading.Thread(Sub()
                                                                                  Try
                                                                                      work()
                                                                                  Catch ex As Exception
                                                                                      failure = ex
                                                                                  End Try
                                                                                  progress.BeginInvoke(New MethodInvoker(AddressOf progress.Close))
                                                                              End Sub)
                                           worker.Start()
                                       End Sub
            progress.ShowDialog(owner)
        End Using
        If failure IsNot Nothing Then ErrorLogger.Report(failure)
    End Sub
End Class

''' <summary>Each of the program's pictures is a blank placeholder.</summary>
Public Class ImageLoader
    Public Shared Function Load(ByVal name As String) As Image
        Return New Bitmap(16, 16)
    End Function

    Public Shared Function LoadIcon(ByVal name As String) As Icon
        Using blank As New Bitmap(32, 32)
            Return Icon.FromHandle(blank.GetHicon())
        End Using
    End Function
End Class
