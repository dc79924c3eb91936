Public Class LauncherTests
    Inherits DesktopTest

    Private Shared Function Find(Of T As Control)(ByVal root As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each child As Control In root.Controls
            If TypeOf child Is T Then found.Add(DirectCast(child, T))
            found.AddRange(Find(Of T)(child))
        Next
        Return found
    End Function

    ''' <summary>A folder holding a shell script, named by fileKey, that writes its arguments to "ran".</summary>
    Private Shared Function ToolFolder(ByVal fileKey As String) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        File.WriteAllText(folder & fileKey, "#!/bin/sh" & vbLf & "echo ""$@"" > " & Path.Combine(folder, "ran") & vbLf)
        Process.Start("chmod", "+x " & folder & fileKey).WaitForExit()
        Return folder
    End Function

    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        Dim until As Date = Date.Now.AddSeconds(20)
        While Not done() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(done())
    End Sub

    <Fact>
    Public Sub ProgramListStartsAToolFoundInTheSystemFolder()
        Dim folder As String = ToolFolder(ResourceStrings.FsutilFile)
        Dim cache As FieldInfo = GetType(ProgramLauncherList).GetField("_tool", BindingFlags.NonPublic Or BindingFlags.Static)
        Launchers.ProgramItem.SystemFolder = folder
        cache.SetValue(Nothing, Nothing)
        Try
            Dim programList As CommandTarget = TweakBuilder.BuildPages(New AppContext())(2).Commands(5).GetInstance()
            Dim list As ListView = Find(Of ListView)(programList)(0)
            Assert.Equal(1, list.Items.Count)
            DirectCast(list.Items(0).Tag, G.LaunchItemBase).Launch()
            WaitFor(Function() File.Exists(Path.Combine(folder, "ran")))
        Finally
            Launchers.ProgramItem.SystemFolder = Environment.SystemDirectory
            cache.SetValue(Nothing, Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub DiskCommandRunsTheNtfsCommandsAndStartsTheFileChosen()
        Dim folder As String = ToolFolder("/tool")
        Using form As New Form()
            form.Controls.Add(New AdvancedOptionTweak())
            form.Show()
            Dim buttons As List(Of Button) = Find(Of Button)(form)
            ToolCommands.Requested.Clear()
            For i As Integer = 0 To 2
                buttons(i).PerformClick()
            Next
            Assert.Equal(New String() {"NTFSLongFiles", "NTFSAlternateStreams", "MFTZonePerc"}, ToolCommands.Requested)

            ' The file dialog: its file name is typed and accepted as a person would.
            Dim timer As New Windows.Forms.Timer() With {.Interval = 500}
            AddHandler timer.Tick, Sub()
                                       Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault()
                                       If dialog Is Nothing OrElse dialog Is form Then Return
                                       timer.Stop()
                                       Find(Of ComboBox)(dialog).First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = folder & "/tool"
                                       dialog.AcceptButton.PerformClick()
                                   End Sub
            timer.Start()
            buttons(3).PerformClick()
            WaitFor(Function() File.Exists(Path.Combine(folder, "ran")))
        End Using
    End Sub

    <Fact>
    Public Sub DiskCommandAnalysesTheFolderItIsGiven()
        Dim folder As String = ToolFolder("/tool")
        File.WriteAllBytes(Path.Combine(folder, "big"), New Byte(4096) {})
        Using form As New Form()
            form.Controls.Add(New DiskOptionTweak())
            form.Show()
            Find(Of ComboBox)(form)(0).Text = folder
            Find(Of Button)(form)(0).PerformClick()
            WaitFor(Function() Find(Of Label)(form).Any(Function(label) label.Text = "2 / 3"))
        End Using
    End Sub

    <Fact>
    Public Sub StopEndsTheJobAtHandAndSkipsTheRestOfTheQueue()
        Dim runner As Launchers.DefragmentationRunner = Launchers.DefragmentationRunner.GetInstance()
        Dim analysed, finished As Integer
        Dim completed As New Threading.ManualResetEvent(False)
        Dim stopAtOnce As EventHandler(Of Launchers.ItemEventArgs) = Sub(sender, e) runner.Stop(False)
        Dim analyse As EventHandler(Of Launchers.AnalyzeEventArgs) = Sub(sender, e) analysed += 1
        Dim after As EventHandler(Of Launchers.ItemEventArgs) = Sub(sender, e) finished += 1
        Dim done As EventHandler = Sub(sender, e) completed.Set()
        runner.AddBeforeItem(stopAtOnce)
        runner.AddAnalyzeProgress(analyse)
        runner.AddAfterItem(after)
        runner.AddCompleted(done)
        Try
            Dim folder As String = ToolFolder("/tool")
            runner.Start(New Launchers.QueuedOperation(folder, 1), New Launchers.QueuedOperation(folder, 1))
            Assert.True(completed.WaitOne(20000))
        Finally
            runner.RemoveBeforeItem(stopAtOnce)
            runner.RemoveAnalyzeProgress(analyse)
            runner.RemoveAfterItem(after)
            runner.RemoveCompleted(done)
        End Try
        Assert.Equal(0, analysed)
        Assert.Equal(1, finished)
    End Sub

    <Fact>
    Public Sub PerformanceCommandHoldsTheOptionChosenUntilReverted()
        Dim box As ComboBox = Find(Of ComboBox)(New PerformanceOptionTweak())(0)
        Dim catalog As New CatalogStore()
        Dim saved As String = Path.GetTempFileName()
        InspectorHost.Register(catalog)
        Assert.Equal(5, box.Items.Count)
        box.SelectedIndex = 3
        box.SelectedIndex = 1
        ChangeTracker.Revert()
        Assert.Equal(-1, box.SelectedIndex)
        catalog.SaveCatalog(saved)
        Assert.EndsWith("SelectTweaker" & vbTab & "3 -> 1", File.ReadAllLines(saved)(1))
    End Sub
End Class
