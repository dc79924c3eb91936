''' <summary>A text report of what the program reads of this machine.</summary>
Public Class SystemInfoReport
    Private ReadOnly _fileName As String

    ''' <param name="fileName">The report file; a blank name puts it in Paths.ReportFolder.</param>
    Public Sub New(ByVal fileName As String)
        _fileName = If(String.IsNullOrEmpty(fileName), IO.Path.Combine(Paths.ReportFolder, Paths.ReportName), fileName)
    End Sub

    Public Sub Save()
        Dim text As New Text.StringBuilder()
        text.AppendLine(String.Format("{0} {1}, {2:u}", Application.ProductName, Application.ProductVersion, Date.Now))
        text.AppendLine("Machine: " & Environment.MachineName)
        text.AppendLine("User: " & Environment.UserName)
        text.AppendLine("Operating system: " & Environment.OSVersion.ToString())
        text.AppendLine("64-bit: " & Environment.Is64BitOperatingSystem.ToString())
        text.AppendLine("Processors: " & Environment.ProcessorCount.ToString())
        text.AppendLine("Runtime: " & Environment.Version.ToString())
        text.AppendLine("System folder: " & Environment.SystemDirectory)
        text.AppendLine("Drives:")
        For Each drive As IO.DriveInfo In IO.DriveInfo.GetDrives()
            If drive.IsReady Then
                text.AppendLine(String.Format("  {0} {1} {2:N0} of {3:N0} bytes free", drive.Name, drive.DriveFormat, drive.AvailableFreeSpace, drive.TotalSize))
            End If
        Next
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(_fileName))
        IO.File.WriteAllText(_fileName, text.ToString())
    End Sub
End Class

''' <summary>The settings form: the program's stored settings, to see and change, but for the licence check's own.</summary>
Public Class SettingsForm
    Inherits Form

    Private ReadOnly _grid As New DataGridView() With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .RowHeadersVisible = False,
        .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

    Public Sub New()
        Text = "Settings"
        Size = New Size(480, 360)
        StartPosition = FormStartPosition.CenterParent
        _grid.Columns.Add("Name", "Name")
        _grid.Columns.Add("Value", "Value")
        _grid.Columns(0).ReadOnly = True
        For Each name As String In SettingsStore.Names().Except(AppStartup.CheckKeys)
            _grid.Rows.Add(name, SettingsStore.GetString(name))
        Next
        Dim ok As New Button() With {.Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
        AddHandler ok.Click, AddressOf SaveSettings
        Controls.Add(_grid)
        Controls.Add(ok)
        AcceptButton = ok
    End Sub

    Private Sub SaveSettings(ByVal sender As Object, ByVal e As EventArgs)
        For Each row As DataGridViewRow In _grid.Rows
            SettingsStore.SetValue(CStr(row.Cells(0).Value), CStr(row.Cells(1).Value))
        Next
        SettingsStore.Save()
    End Sub
End Class
