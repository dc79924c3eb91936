''' <summary>
''' The licence and trial check: every key is refused, and the trial counts from the first start,
''' kept in the program's settings.
''' </summary>
Public Class AppStartup
    Public Const TrialDays As Integer = 30
    Private Const TrialStartKey As String = "TrialStart"
    Private Const NameKey As String = "RegistrationName"
    Private Const KeyKey As String = "RegistrationKey"
    ''' <summary>The settings that only this check reads and writes.</summary>
    Public Shared ReadOnly CheckKeys As String() = {TrialStartKey, NameKey, KeyKey}

    Public Shared Event RegistrationChanged As EventHandler

    Public Shared Function IsRegistered() As Boolean
        Return IsValidKey(SettingsStore.GetString(NameKey), SettingsStore.GetString(KeyKey))
    End Function

    Public Shared Function HasFullAccess() As Boolean
        Return IsRegistered()
    End Function

    Public Shared Function TrialDaysLeft() As Integer
        Dim started As Long
        If SettingsStore.GetString(TrialStartKey) Is Nothing Then
            started = Date.Today.Ticks
            SettingsStore.SetValue(TrialStartKey, started.ToString())
            SettingsStore.Save()
        ElseIf Not Long.TryParse(SettingsStore.GetString(TrialStartKey), started) OrElse started < 0 OrElse started > Date.Now.Ticks Then
            Return 0
        End If
        Return Math.Max(0, TrialDays - (Date.Today - New Date(started)).Days)
    End Function

    ''' <summary>Stores the key and tells the program, if the key is valid.</summary>
    Public Shared Function Register(ByVal name As String, ByVal key As String) As Boolean
        If Not IsValidKey(name, key) Then Return False
        SettingsStore.SetValue(NameKey, name)
        SettingsStore.SetValue(KeyKey, key)
        SettingsStore.Save()
        RaiseEvent RegistrationChanged(Nothing, EventArgs.Empty)
        Return True
    End Function

    Private Shared Function IsValidKey(ByVal name As String, ByVal key As String) As Boolean
        Return False
    End Function

    Public Shared Sub FillProgramLister()
        ProgramLauncherList.Fill()
    End Sub
End Class

''' <summary>The program's settings, kept as name=value lines in its data folder.</summary>
Public Class SettingsStore
    Private Shared _values As Dictionary(Of String, String)

    Public Shared ReadOnly Property FilePath As String
        Get
            Return IO.Path.Combine(Paths.c(), "settings.ini")
        End Get
    End Property

    Private Shared Function Values() As Dictionary(Of String, String)
        If _values Is Nothing Then
            _values = New Dictionary(Of String, String)
            If IO.File.Exists(FilePath) Then
                For Each line As String In IO.File.ReadAllLines(FilePath)
                    Dim split As Integer = line.IndexOf("="c)
                    If split >= 0 Then _values(line.Substring(0, split)) = line.Substring(split + 1)
                Next
            End If
        End If
        Return _values
    End Function

    Public Shared Function GetString(ByVal name As String) As String
        Dim value As String = Nothing
        Values().TryGetValue(name, value)
        Return value
    End Function

    Public Shared Function Names() As String()
        Return Values().Keys.ToArray()
    End Function

    Public Shared Function GetInt(ByVal name As String, ByVal defaultValue As Integer) As Integer
        Dim value As Integer
        Return If(Integer.TryParse(GetString(name), value), value, defaultValue)
    End Function

    Public Shared Function GetBool(ByVal name As String) As Boolean
        Dim value As Boolean
        Return Boolean.TryParse(GetString(name), value) AndAlso value
    End Function

    Public Shared Sub SetValue(ByVal name As String, ByVal value As String)
        Values()(name) = value
    End Sub

    Public Shared Sub Save()
        IO.Directory.CreateDirectory(Paths.c())
        IO.File.WriteAllLines(FilePath, Values().Select(Function(pair) pair.Key & "=" & pair.Value).ToArray())
    End Sub
End Class

''' <summary>The registration dialog: it takes a name and a key, and refuses every key.</summary>
Public Class DialogHelper
    Public Shared Function ShowRegisterDialog() As DialogResult
        Using form As New Form() With {.Text = "Register", .FormBorderStyle = FormBorderStyle.FixedDialog, .Size = New Size(360, 170),
                .StartPosition = FormStartPosition.CenterParent, .MaximizeBox = False, .MinimizeBox = False}
            Dim nameBox As New TextBox() With {.Location = New Point(90, 12), .Width = 240}
            Dim keyBox As New TextBox() With {.Location = New Point(90, 42), .Width = 240}
            Dim ok As New Button() With {.Text = "OK", .Location = New Point(174, 90)}
            Dim cancel As New Button() With {.Text = "Cancel", .Location = New Point(255, 90), .DialogResult = DialogResult.Cancel}
            form.Controls.AddRange(New Control() {New Label() With {.Text = "Name", .Location = New Point(12, 15), .AutoSize = True}, nameBox,
                New Label() With {.Text = "Key", .Location = New Point(12, 45), .AutoSize = True}, keyBox, ok, cancel})
            form.CancelButton = cancel
            AddHandler ok.Click, Sub()
                                     If AppStartup.Register(nameBox.Text, keyBox.Text) Then
                                         form.DialogResult = DialogResult.OK
                                     Else
                                         ErrorLogger.ShowMessage("The key is not valid.", "")
                                     End If
                                 End Sub
            Return form.ShowDialog(AppState.f)
        End Using
    End Function
End Class

''' <summary>Restart, log off or shut down when the program ends.</summary>
Public Class PowerManager
    Public Enum ExitAction
        None
        Restart
        LogOff
        Shutdown
    End Enum

    Private Shared _action As ExitAction

    Public Shared Sub SetExitAction(ByVal action As ExitAction)
        If _action = ExitAction.None Then AddHandler Application.ApplicationExit, AddressOf OnApplicationExit
        _action = action
    End Sub

    Private Shared Sub OnApplicationExit(ByVal sender As Object, ByVal e As EventArgs)
        RemoveHandler Application.ApplicationExit, AddressOf OnApplicationExit
        NativeMethods.ExitWindowsEx(CInt(_action), 0)
    End Sub
End Class
