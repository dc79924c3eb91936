Public Class LauncherTests
    Inherits DesktopTest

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
            DirectCast(list.Items(0).Tag, Launching.LaunchItemBase).Launch()
            WaitFor(Function() File.Exists(Path.Combine(folder, "ran")))
        Finally
            Launchers.ProgramItem.SystemFolder = Environment.SystemDirectory
            cache.SetValue(Nothing, Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub DiskCommandRunsTheNtfsCommandsStartsTheFileChosenAndAnalysesAFolder()
        Dim folder As String = ToolFolder("/tool")
        File.WriteAllBytes(Path.Combine(folder, "big"), New Byte(4096) {})
        Using form As MainForm = ShowMainForm()
            Dim buttons As List(Of Button) = Find(Of Button)(OpenCommand(Of AdvancedOptionTweak)(form))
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

            Dim disk As DiskOptionTweak = OpenCommand(Of DiskOptionTweak)(form)
            Find(Of ComboBox)(disk)(0).Text = folder
            Find(Of Button)(disk)(0).PerformClick()
            WaitFor(Function() Find(Of Label)(disk).Any(Function(label) label.Text = "3 / 4"))
        End Using
    End Sub

    <Fact>
    Public Sub DiskStartPressedAgainWhileRunningLeavesTheNewRunRunning()
        Dim runner As Launchers.DefragmentationRunner = Launchers.DefragmentationRunner.GetInstance()
        Dim started, finished As Integer
        Dim firstFinished As New Threading.ManualResetEventSlim(), releaseFirst As New Threading.ManualResetEventSlim(), releaseSecond As New Threading.ManualResetEventSlim()
        ' The first run is held after its job until Start is pressed again, the second one before its job.
        Dim before As EventHandler(Of Launchers.ItemEventArgs) = Sub(sender, e)
                                                                     If Threading.Interlocked.Increment(started) = 2 Then releaseSecond.Wait()
                                                                 End Sub
        Dim after As EventHandler(Of Launchers.ItemEventArgs) = Sub(sender, e)
                                                                    If Threading.Interlocked.Increment(finished) = 1 Then firstFinished.Set() : releaseFirst.Wait()
                                                                End Sub
        runner.AddBeforeItem(before)
        runner.AddAfterItem(after)
        Try
            Using form As MainForm = ShowMainForm()
                Dim disk As DiskOptionTweak = OpenCommand(Of DiskOptionTweak)(form)
                Find(Of ComboBox)(disk)(0).Text = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
                Find(Of Button)(disk)(0).PerformClick()
                Assert.True(firstFinished.Wait(20000))
                Find(Of Button)(disk)(0).PerformClick()
                WaitFor(Function() started = 2)
                releaseFirst.Set()
                Threading.Thread.Sleep(500)
                Assert.True(runner.IsRunning())
            End Using
        Finally
            releaseFirst.Set()
            releaseSecond.Set()
            WaitFor(Function() Not runner.IsRunning())
            runner.RemoveBeforeItem(before)
            runner.RemoveAfterItem(after)
        End Try
    End Sub

    <Fact>
    Public Sub SystemCommandHoldsTheOptionChosenUntilReverted()
        Using form As MainForm = NewMainForm()
            Dim box As ComboBox = Find(Of ComboBox)(OpenCommand(Of PerformanceOptionTweak)(form))(0)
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
        End Using
    End Sub
End Class
