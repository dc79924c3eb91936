<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Builds the main window as the program does, and reaches its parts.</summary>
Public MustInherit Class DesktopTest
    Implements IDisposable

    Protected ReadOnly Answers As New Queue(Of DialogResult)
    Protected ReadOnly Asked As New List(Of String)
    Private ReadOnly _prompt As Func(Of String, MessageBoxButtons, MessageBoxIcon, DialogResult) = ErrorLogger.Prompt

    ''' <summary>The program's data folder goes to a folder of the tests' own.</summary>
    Shared Sub New()
        Dim home As String = IO.Path.Combine(IO.Path.GetTempPath(), "Desktop.Tests-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", home)
        ' The file dialog opens on the desktop folder, which a machine with no desktop lacks.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", IO.Directory.CreateDirectory(home).FullName)
    End Sub

    Protected Sub New()
        ErrorLogger.Prompt = Function(text, buttons, icon)
                                 Asked.Add(text)
                                 Return If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
                             End Function
        ChangeTracker.Clear()
    End Sub

    ''' <summary>The next start reads the settings file again.</summary>
    Protected Shared Sub ForgetSettings()
        GetType(SettingsStore).GetField("_values", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
    End Sub

    Protected Shared Function NewMainForm() As MainForm
        Dim context As New AppContext()
        Dim form As New MainForm(context)
        AppState.f = form
        Return form
    End Function

    ''' <summary>The main window shown on the screen, with no reminder at its exit.</summary>
    Protected Shared Function ShowMainForm() As MainForm
        SettingsStore.SetValue("_showExitReminder", Boolean.FalseString)
        Dim form As MainForm = NewMainForm()
        form.Show()
        Return form
    End Function

    Protected Shared Function Field(Of T)(ByVal target As Object, ByVal name As String) As T
        ' A WithEvents field is a property over a field named with an underscore.
        Dim member = target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
        If member Is Nothing Then member = target.GetType().GetField("_" & name, BindingFlags.NonPublic Or BindingFlags.Instance)
        Return CType(member.GetValue(target), T)
    End Function

    Protected Shared Function Find(Of T As Control)(ByVal root As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each child As Control In root.Controls
            If TypeOf child Is T Then found.Add(DirectCast(child, T))
            found.AddRange(Find(Of T)(child))
        Next
        Return found
    End Function

    ''' <summary>Runs the ribbon command whose panel holds a T, as its button does, and gives that T as docked.</summary>
    Protected Shared Function OpenCommand(Of T As Control)(ByVal form As MainForm) As T
        For Each page As CommandPage In Field(Of RibbonControl)(form, "appMenuToolBar").Pages
            Dim command As CommandDefinition = page.Commands.FirstOrDefault(Function(c) Find(Of T)(c.GetInstance()).Count > 0)
            If command Is Nothing Then Continue For
            page.RunCommand(command)
            Return Find(Of T)(Field(Of Panel)(form, "panel1")).Single()
        Next
        Return Nothing
    End Function

    ''' <summary>Calls a handler of the main window, as its ribbon item or event does.</summary>
    Protected Shared Sub Raise(ByVal form As MainForm, ByVal handler As String, Optional ByVal e As Object = Nothing)
        GetType(MainForm).GetMethods(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).
            First(Function(m) m.Name = handler AndAlso (e Is Nothing OrElse m.GetParameters()(1).ParameterType Is e.GetType())).
            Invoke(form, New Object() {Nothing, e})
    End Sub

    ''' <summary>Acts on the first open form of type T as soon as it shows.</summary>
    Protected Shared Sub WhenShown(Of T As Form)(ByVal act As Action(Of T))
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim shown As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   If shown Is Nothing Then Return
                                   timer.Dispose()
                                   act(shown)
                               End Sub
        timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ErrorLogger.Prompt = _prompt
    End Sub
End Class
