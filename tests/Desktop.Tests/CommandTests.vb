Public Class CommandTests
    Inherits DesktopTest

    <Fact>
    Public Sub EachCommandDocksItsPanelAndASecondClickKeepsIt()
        Using form As MainForm = NewMainForm()
            Dim panel As Panel = Field(Of Panel)(form, "panel1")
            For Each page As CommandPage In Field(Of RibbonControl)(form, "appMenuToolBar").Pages
                For Each command As CommandDefinition In page.Commands
                    page.RunCommand(command)
                    If command.GetInstance().RequiresRegistration Then
                        Assert.DoesNotContain(command.GetInstance(), panel.Controls.Cast(Of Control)())
                    Else
                        Assert.Same(command.GetInstance(), panel.Controls(0))
                        page.RunCommand(command)
                        Assert.Same(command.GetInstance(), panel.Controls(0))
                    End If
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ACommandThatNeedsRegistrationOffersTheOrderPageWhileUnregistered()
        Using form As MainForm = NewMainForm()
            Dim page As CommandPage = Field(Of CommandPage())(form, "_ribbonPageGroupCollection")(1)
            Answers.Enqueue(DialogResult.No)
            page.RunCommand(page.Commands(0))
            Assert.Equal(1, Asked.Count)
            Assert.False(Field(Of Panel)(form, "panel1").Controls.Contains(page.Commands(0).GetInstance()))
        End Using
    End Sub

    <Fact>
    Public Sub ARecentFileRequestOpensTheCommandOfItsType()
        Using form As MainForm = NewMainForm()
            IO.File.WriteAllText(RecentFile.FilePath, GetType(WindowsUpdateTweak).FullName)
            Dim until As Date = Date.Now.AddSeconds(5)
            Dim panel As Panel = Field(Of Panel)(form, "panel1")
            While Date.Now < until AndAlso Not (panel.Controls.Count = 1 AndAlso TypeOf CType(panel.Controls(0), CommandTarget).GetItems()(0) Is WindowsUpdateTweak)
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While
            Assert.IsType(Of WindowsUpdateTweak)(CType(panel.Controls(0), CommandTarget).GetItems()(0))
        End Using
    End Sub

    <Fact>
    Public Sub ATweakControlSetsItsTweakAndRevertRestoresIt()
        Using form As MainForm = NewMainForm()
            Dim tweak As New SecurityTweaks.FireWallEnabled()
            Dim box As CheckBox = CType(TweakControlFactory.CreateControl(tweak), CheckBox)
            Assert.Equal(tweak.Name, box.Text)
            Dim count As Integer = Field(Of CatalogStore)(form, "generalpreviewcontrol_Inspector").GetItemCount()
            box.Checked = True
            Assert.True(tweak.Value)
            Assert.True(ChangeTracker.HasChanges())
            Assert.Equal(count + 1, Field(Of CatalogStore)(form, "generalpreviewcontrol_Inspector").GetItemCount())
            Answers.Enqueue(DialogResult.Yes)
            Raise(form, "RevertChanges")
            Assert.False(tweak.Value)
            Assert.False(box.Checked)
            Assert.False(ChangeTracker.HasChanges())
        End Using
    End Sub

    <Fact>
    Public Sub ClosingWithChangesAsksAndNoRevertsCancelStays()
        Using form As MainForm = NewMainForm()
            Dim tweak As New SecurityTweaks.FireWallEnabled()
            CType(TweakControlFactory.CreateControl(tweak), CheckBox).Checked = True
            Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
            Answers.Enqueue(DialogResult.Cancel)
            Raise(form, "form1_FormClosing", closing)
            Assert.True(closing.Cancel)
            Assert.True(tweak.Value)
            Answers.Enqueue(DialogResult.No)
            Raise(form, "form1_FormClosing", New FormClosingEventArgs(CloseReason.UserClosing, False))
            Assert.False(tweak.Value)
            Assert.False(ChangeTracker.HasChanges())
        End Using
    End Sub

    <Fact>
    Public Sub RestartLogOffAndShutDownAreLoggedWhenTheProgramExits()
        SettingsStore.SetValue("_showExitReminder", Boolean.FalseString)
        Using form As MainForm = NewMainForm()
            AddHandler form.Shown, Sub() Raise(form, "LogOffUser")
            Application.Run(form)
        End Using
        Assert.Single(IO.File.ReadAllLines(Paths.GetLogPath()), Function(line) line.EndsWith("ExitWindowsEx LogOff"))
    End Sub

    <Fact>
    Public Sub TheSystemReportIsWrittenIntoTheReportFolder()
        Using form As MainForm = NewMainForm()
            Dim before As Integer = If(IO.Directory.Exists(Paths.ReportFolder), IO.Directory.GetFiles(Paths.ReportFolder).Length, 0)
            Answers.Enqueue(DialogResult.Yes)
            Raise(form, "CreateSystemInfo")
            Dim report As String = IO.Directory.GetFiles(Paths.ReportFolder).OrderBy(Function(f) IO.File.GetLastWriteTime(f)).Last()
            Assert.Equal(before + 1, IO.Directory.GetFiles(Paths.ReportFolder).Length)
            Assert.Contains(Environment.MachineName, IO.File.ReadAllText(report))
        End Using
    End Sub

    <Fact>
    Public Sub RegistrationRefusesEveryKeyAndTheTrialCountsFromTheFirstStart()
        Using form As MainForm = NewMainForm()
            WhenShown(Of Form)(Sub(dialog)
                                   For Each box As TextBox In dialog.Controls.OfType(Of TextBox)()
                                       box.Text = "any"
                                   Next
                                   dialog.Controls.OfType(Of Button)().First().PerformClick()
                                   dialog.Close()
                               End Sub)
            Assert.NotEqual(DialogResult.OK, DialogHelper.ShowRegisterDialog())
            Assert.Equal(1, Asked.Count)
            Assert.False(AppStartup.IsRegistered())
            Assert.InRange(AppStartup.TrialDaysLeft(), 1, AppStartup.TrialDays)
            Assert.Equal(BarItemVisibility.Always, Field(Of BarStaticItem)(form, "barStaticItem1").Visibility)
        End Using
    End Sub

    <Fact>
    Public Sub TheSettingsFormShowsTheStoredSettingsAndSavesWhatIsChanged()
        SettingsStore.SetValue("Probe", "1")
        Using form As MainForm = NewMainForm()
            WhenShown(Of SettingsForm)(Sub(settings)
                                           Dim grid As DataGridView = settings.Controls.OfType(Of DataGridView)().Single()
                                           grid.Rows.Cast(Of DataGridViewRow)().Single(Function(row) CStr(row.Cells(0).Value) = "Probe").Cells(1).Value = "2"
                                           settings.Controls.OfType(Of Button)().Single().PerformClick()
                                       End Sub)
            Raise(form, "ShowSettings")
        End Using
        ForgetSettings()
        Assert.Equal("2", SettingsStore.GetString("Probe"))
    End Sub

    <Fact>
    Public Sub TheSettingsFormLeavesOutTheTrialAndRegistrationAndAFutureStartAddsNoDays()
        SettingsStore.SetValue("TrialStart", Date.Today.AddDays(100).Ticks.ToString())
        SettingsStore.SetValue("RegistrationName", "any")
        SettingsStore.SetValue("RegistrationKey", "any")
        Using settings As New SettingsForm()
            Dim names = settings.Controls.OfType(Of DataGridView)().Single().Rows.Cast(Of DataGridViewRow)().Select(Function(row) CStr(row.Cells(0).Value))
            Assert.Empty(names.Intersect({"TrialStart", "RegistrationName", "RegistrationKey"}))
        End Using
        For Each start As String In {Date.Today.AddDays(100).Ticks.ToString(), "-5", Long.MaxValue.ToString()}
            SettingsStore.SetValue("TrialStart", start)
            Assert.Equal(0, AppStartup.TrialDaysLeft())
        Next
        SettingsStore.SetValue("TrialStart", Date.Today.Ticks.ToString())
    End Sub

    <Fact>
    Public Sub WindowSettingsAndTheCatalogAreSavedAtExitAndRestored()
        Using form As MainForm = NewMainForm()
            form.Size = New Size(700, 500)
            Field(Of CatalogStore)(form, "generalpreviewcontrol_Inspector").AddItem("entry")
            Raise(form, "form1_FormClosing", New FormClosingEventArgs(CloseReason.UserClosing, False))
            Raise(form, "form1_FormClosed", New FormClosedEventArgs(CloseReason.UserClosing))
        End Using
        ForgetSettings()
        Using form As MainForm = NewMainForm()
            Assert.Equal(New Size(700, 500), form.Size)
            Assert.Equal("entry", Field(Of CatalogStore)(form, "generalpreviewcontrol_Inspector").Controls.OfType(Of ListBox)().Single().Items.Cast(Of String)().Last())
        End Using
    End Sub

    <Fact>
    Public Sub TheRateFormShowsAtExitFromTheSecondStartWhileUnregistered()
        SettingsStore.SetValue("_showExitReminder", Boolean.TrueString)
        Using form As MainForm = NewMainForm()
            Raise(form, "MainForm_Shown", EventArgs.Empty)
            ' "No, thanks!" closes it and opens no rating page (whose opening, failing here, is logged).
            Dim logged As Integer = -1
            Dim lines As Func(Of Integer) = Function() If(IO.File.Exists(Paths.GetLogPath()), IO.File.ReadAllLines(Paths.GetLogPath()).Length, 0)
            WhenShown(Of SplashForm)(Sub(rate)
                                         Dim before As Integer = lines()
                                         Find(Of Button)(rate).Single(Function(b) b.Text = "No, thanks!").PerformClick()
                                         logged = lines() - before
                                     End Sub)
            Raise(form, "form1_FormClosing", New FormClosingEventArgs(CloseReason.UserClosing, False))
            Assert.Equal(0, logged)
        End Using
    End Sub
End Class
