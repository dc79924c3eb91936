''' <summary>The Disk command's advanced part: the disk engine's NTFS settings and the image-file opener.</summary>
Partial Public Class AdvancedOptionTweak
    Public Sub New()
        Controls.Add(New TweakCategory("", New Control() {
            TweakControlFactory.CreateControl(New Launchers.SystemToolItem()),
            TweakControlFactory.CreateControl(New Launchers.AdminToolItem()),
            TweakControlFactory.CreateControl(New Launchers.ShellCommandItem()),
            TweakControlFactory.CreateControl(New Launchers.OpenFileItem("", ""))}))
    End Sub
End Class

''' <summary>The Disk command's disk part: the disk engine's runner on a drive or folder.</summary>
Partial Public Class DiskOptionTweak
    Private ReadOnly _runner As Launchers.DefragmentationRunner = Launchers.DefragmentationRunner.GetInstance()
    Private ReadOnly _target As New ComboBox() With {.Width = 200}
    Private ReadOnly _status As New Label() With {.AutoSize = True}
    Private ReadOnly _timer As New Timer() With {.Interval = 250, .Enabled = True}
    Private _last As String

    Public Sub New()
        _target.Items.AddRange(IO.DriveInfo.GetDrives().Select(Function(drive) drive.Name).ToArray())
        Dim start As New Button() With {.Text = "Start"}
        Dim [stop] As New Button() With {.Text = "Stop"}
        AddHandler start.Click, Sub() _runner.Start(New Launchers.QueuedOperation(_target.Text, 0))
        AddHandler [stop].Click, Sub() _runner.Stop(True)
        ' The runner reports from its worker thread: the timer shows its state on this one.
        _runner.AddStatusChanged(Sub(sender, e) _last = e.Status.Items & " / " & e.Status.Clusters)
        AddHandler _timer.Tick, Sub() _status.Text = If(_runner.IsRunning(), _runner.GetCurrentText(), _last)
        Controls.Add(New TweakCategory("", New Control() {_target, start, [stop], _status}))
    End Sub
End Class
