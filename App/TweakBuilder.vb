''' <summary>
''' Builds the program's tweak catalogue as five pages of command definitions; each definition pairs
''' a builder delegate with text arguments and, in four cases, a tweak type. BuildPages is the entry
''' point: it calls AppStartup.FillProgramLister, constructs the pages in a fixed order and reports
''' rising progress values to the supplied AppContext between steps. The private builders are
''' referenced only through AddressOf, so none of them runs during BuildPages; each runs when its
''' delegate is invoked, and every run creates fresh tweak objects and controls. A builder wraps one
''' or two standalone tweak nodes, or several TweakCategory groups of controls made by
''' TweakControlFactory.CreateControl, and one mixes both kinds. A public Catalog field holds a
''' single CatalogStore for the module.
''' </summary>
Friend Module TweakBuilder

    ''' <summary>
    ''' Returns the five pages in the order general, settings, security, performance, interface, so
    ''' callers that pick a page by index depend on that order. The source argument is used only to
    ''' report progress, which climbs 10, 20, 30, 50, 60 and never goes above 60 here. Because every
    ''' CommandDefinition receives a delegate rather than a built target, no tweak object or control
    ''' is created by this method. An exception from FillProgramLister or any constructor
    ''' propagates, and then no array is returned.
    ''' </summary>
    Public Function BuildPages(ByVal source As AppContext) As CommandPage()

        ' Runs before any CommandDefinition exists, so whatever it prepares is in place before the
        ' first page is constructed.
        AppStartup.FillProgramLister()
        ' Sent only after FillProgramLister returns; if that call is slow the caller sees no
        ' progress at all until it finishes, and if it throws no progress is reported.
        source.ReportProgress(10)

        ' Eight definitions. Four of them pass a GetType argument, and in each case the type named
        ' is the exact class its builder constructs: BuildWindowsUpdateTarget creates
        ' WindowsUpdateTweak, BuildBrowserTarget creates BrowserOptionTweak, and so on. If the
        ' class a builder creates is changed, the GetType in the same entry has to change with it
        ' to keep the pair matching.
        Dim generalPage As New CommandPage("", New CommandDefinition() {
            New CommandDefinition(AddressOf BuildMiscTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildExplorerTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildRegistryTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildWindowsUpdateTarget, GetType(WindowsUpdateTweak), "", "", ""),
            New CommandDefinition(AddressOf BuildBrowserTarget, GetType(BrowserOptionTweak), "", "", ""),
            New CommandDefinition(AddressOf BuildPrivacyTarget, GetType(PrivacyOptionTweak), "", "", ""),
            New CommandDefinition(AddressOf BuildDialogTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildFeatureTarget, GetType(FeatureOptionTweak), "", "", "")})

        ' Covers only the construction of generalPage's definitions; since no builder has run yet,
        ' this step is cheap.
        source.ReportProgress(20)

        ' Second call, placed between the 20 and 30 reports; it completes before the settings and
        ' security pages are constructed.
        AppStartup.FillProgramLister()

        source.ReportProgress(30)

        ' Three definitions, none with a type argument; all three builders pass True to
        ' CommandTarget and hold only TweakCategory groups.
        Dim settingsPage As New CommandPage("", New CommandDefinition() {
            New CommandDefinition(AddressOf BuildGeneralTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildShellTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildWindowsTarget, "", "", "")})

        ' Eight definitions, all using the overload without a type argument. Two of them, the
        ' program list and program groups builders, fill their categories from ProgramLauncherList
        ' when invoked rather than from fixed control arrays.
        Dim securityPage As New CommandPage("", New CommandDefinition() {
            New CommandDefinition(AddressOf BuildSecurityTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildCoreTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildControlPanelOptionsTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildControlPanelItemsTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildToolTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildProgramListTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildProgramGroupsTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildAccessTarget, "", "", "")})

        ' This value covers both settingsPage and securityPage, so it is the only step that rises
        ' by 20 instead of 10.
        source.ReportProgress(50)

        ' Six definitions, none with a type argument; two of their builders put two standalone
        ' nodes in one target.
        Dim performancePage As New CommandPage("", New CommandDefinition() {
            New CommandDefinition(AddressOf BuildSystemTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildTimingTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildDiskTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildFileSystemTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildTrayTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildIdleTarget, "", "", "")})

        ' Ten definitions, the largest page; the last three builders each wrap a single node and
        ' pass True, while the first seven build TweakCategory groups.
        Dim interfacePage As New CommandPage("", New CommandDefinition() {
            New CommandDefinition(AddressOf BuildStartMenuTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildDesktopTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildTaskbarTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildMediaPlayerTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildErrorReportingTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildInternetExplorerTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildInternetOptionsTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildMailTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildLegacyTarget, "", "", ""),
            New CommandDefinition(AddressOf BuildLegacyLauncherTarget, "", "", "")})

        ' The last report, sent after all five pages exist but before they are returned; no report
        ' follows the Return.
        source.ReportProgress(60)

        ' The array order matches construction order; reordering it changes the index at which
        ' each page reaches the caller.
        Return New CommandPage() {generalPage, settingsPage, securityPage, performancePage, interfacePage}

    End Function

    ''' <summary>
    ''' Uses the CommandTarget overload that takes only the node array. The other overload adds a
    ''' leading Boolean; three builders pass False (Registry, Browser and Dialog, all on the general
    ''' page) and many others pass True, with the meaning defined by CommandTarget itself.
    ''' </summary>
    Private Function BuildMiscTarget() As CommandTarget
        ' One MiscOptionTweak is created per invocation, so calling the delegate twice yields two
        ' independent nodes.
        Return New CommandTarget(New TweakNode() {New MiscOptionTweak()})
    End Function

    ''' <summary>
    ''' Same single-node shape as BuildMiscTarget, with no Boolean argument.
    ''' </summary>
    Private Function BuildExplorerTarget() As CommandTarget
        ' A new ExplorerOptionTweak is created on every call; no instance is cached in the module.
        Return New CommandTarget(New TweakNode() {New ExplorerOptionTweak()})
    End Function

    ''' <summary>
    ''' One of the three builders that pass False to CommandTarget; Browser and Dialog are the other
    ''' two.
    ''' </summary>
    Private Function BuildRegistryTarget() As CommandTarget
        Return New CommandTarget(False, New TweakNode() {New RegistryOptionTweak()})
    End Function

    ''' <summary>
    ''' Its definition in BuildPages carries GetType(WindowsUpdateTweak), which must stay the class
    ''' constructed here.
    ''' </summary>
    Private Function BuildWindowsUpdateTarget() As CommandTarget
        ' Unlike the other three type-paired builders, this one omits the Boolean: Browser passes
        ' False, while Privacy and Feature pass True.
        Return New CommandTarget(New TweakNode() {New WindowsUpdateTweak()})
    End Function

    ''' <summary>
    ''' Paired with GetType(BrowserOptionTweak) in BuildPages, and one of the three builders that
    ''' pass False.
    ''' </summary>
    Private Function BuildBrowserTarget() As CommandTarget
        Return New CommandTarget(False, New TweakNode() {New BrowserOptionTweak()})
    End Function

    ''' <summary>
    ''' Paired with GetType(PrivacyOptionTweak) in BuildPages; passes True.
    ''' </summary>
    Private Function BuildPrivacyTarget() As CommandTarget
        Return New CommandTarget(True, New TweakNode() {New PrivacyOptionTweak()})
    End Function

    ''' <summary>
    ''' Passes False like the Registry and Browser builders, but its definition in BuildPages
    ''' carries no type argument.
    ''' </summary>
    Private Function BuildDialogTarget() As CommandTarget
        Return New CommandTarget(False, New TweakNode() {New DialogOptionTweak()})
    End Function

    ''' <summary>
    ''' Paired with GetType(FeatureOptionTweak) in BuildPages; passes True, the same as
    ''' BuildPrivacyTarget.
    ''' </summary>
    Private Function BuildFeatureTarget() As CommandTarget
        Return New CommandTarget(True, New TweakNode() {New FeatureOptionTweak()})
    End Function

    ''' <summary>
    ''' Three categories holding 7, 7 and 4 controls, 18 in all. GeneralTweak1 to 14 run in sequence
    ''' across the first two groups, and the four interval classes form the third.
    ''' </summary>
    Private Function BuildGeneralTarget() As CommandTarget
        ' The third category is built with the overload that takes a leading number, and the same
        ' 150 is also passed to each of its four CreateControl calls. These five values agree;
        ' change them together to keep the category and its controls matching. The first two
        ' categories and their controls use the overloads without a number.
        Return New CommandTarget(True, New TweakNode() {
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New GeneralTweak1()),
                TweakControlFactory.CreateControl(New GeneralTweak2()),
                TweakControlFactory.CreateControl(New GeneralTweak3()),
                TweakControlFactory.CreateControl(New GeneralTweak4()),
                TweakControlFactory.CreateControl(New GeneralTweak5()),
                TweakControlFactory.CreateControl(New GeneralTweak6()),
                TweakControlFactory.CreateControl(New GeneralTweak7())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New GeneralTweak8()),
                TweakControlFactory.CreateControl(New GeneralTweak9()),
                TweakControlFactory.CreateControl(New GeneralTweak10()),
                TweakControlFactory.CreateControl(New GeneralTweak11()),
                TweakControlFactory.CreateControl(New GeneralTweak12()),
                TweakControlFactory.CreateControl(New GeneralTweak13()),
                TweakControlFactory.CreateControl(New GeneralTweak14())}),
            New TweakCategory(150, "", New Control() {
                TweakControlFactory.CreateControl(New GeneralInterval1(), 150),
                TweakControlFactory.CreateControl(New GeneralInterval2(), 150),
                TweakControlFactory.CreateControl(New GeneralInterval3(), 150),
                TweakControlFactory.CreateControl(New GeneralInterval4(), 150)})})
    End Function

    ''' <summary>
    ''' Four categories holding 10, 4, 10 and 3 controls, 27 in all, with ShellTweak1 to 27 numbered
    ''' in sequence across the groups. Moving a class to a different group therefore changes only
    ''' its category, not its number.
    ''' </summary>
    Private Function BuildShellTarget() As CommandTarget
        ' Passes True, like the other two builders on the settings page; every control comes from
        ' the single-argument CreateControl overload.
        Return New CommandTarget(True, New TweakNode() {
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New ShellTweak1()),
                TweakControlFactory.CreateControl(New ShellTweak2()),
                TweakControlFactory.CreateControl(New ShellTweak3()),
                TweakControlFactory.CreateControl(New ShellTweak4()),
                TweakControlFactory.CreateControl(New ShellTweak5()),
                TweakControlFactory.CreateControl(New ShellTweak6()),
                TweakControlFactory.CreateControl(New ShellTweak7()),
                TweakControlFactory.CreateControl(New ShellTweak8()),
                TweakControlFactory.CreateControl(New ShellTweak9()),
                TweakControlFactory.CreateControl(New ShellTweak10())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New ShellTweak11()),
                TweakControlFactory.CreateControl(New ShellTweak12()),
                TweakControlFactory.CreateControl(New ShellTweak13()),
                TweakControlFactory.CreateControl(New ShellTweak14())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New ShellTweak15()),
                TweakControlFactory.CreateControl(New ShellTweak16()),
                TweakControlFactory.CreateControl(New ShellTweak17()),
                TweakControlFactory.CreateControl(New ShellTweak18()),
                TweakControlFactory.CreateControl(New ShellTweak19()),
                TweakControlFactory.CreateControl(New ShellTweak20()),
                TweakControlFactory.CreateControl(New ShellTweak21()),
                TweakControlFactory.CreateControl(New ShellTweak22()),
                TweakControlFactory.CreateControl(New ShellTweak23()),
                TweakControlFactory.CreateControl(New ShellTweak24())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New ShellTweak25()),
                TweakControlFactory.CreateControl(New ShellTweak26()),
                TweakControlFactory.CreateControl(New ShellTweak27())})})
    End Function

    ''' <summary>
    ''' Two categories of 9 and 16 controls, covering WindowsTweak1 to 25 in sequence.
    ''' </summary>
    Private Function BuildWindowsTarget() As CommandTarget
        ' WindowsTweak22 from the second group is also created in BuildDesktopTarget; because each
        ' builder uses New, the two controls wrap separate instances.
        Return New CommandTarget(True, New TweakNode() {
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New WindowsTweak1()),
                TweakControlFactory.CreateControl(New WindowsTweak2()),
                TweakControlFactory.CreateControl(New WindowsTweak3()),
                TweakControlFactory.CreateControl(New WindowsTweak4()),
                TweakControlFactory.CreateControl(New WindowsTweak5()),
                TweakControlFactory.CreateControl(New WindowsTweak6()),
                TweakControlFactory.CreateControl(New WindowsTweak7()),
                TweakControlFactory.CreateControl(New WindowsTweak8()),
                TweakControlFactory.CreateControl(New WindowsTweak9())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New WindowsTweak10()),
                TweakControlFactory.CreateControl(New WindowsTweak11()),
                TweakControlFactory.CreateControl(New WindowsTweak12()),
                TweakControlFactory.CreateControl(New WindowsTweak13()),
                TweakControlFactory.CreateControl(New WindowsTweak14()),
                TweakControlFactory.CreateControl(New WindowsTweak15()),
                TweakControlFactory.CreateControl(New WindowsTweak16()),
                TweakControlFactory.CreateControl(New WindowsTweak17()),
                TweakControlFactory.CreateControl(New WindowsTweak18()),
                TweakControlFactory.CreateControl(New WindowsTweak19()),
                TweakControlFactory.CreateControl(New WindowsTweak20()),
                TweakControlFactory.CreateControl(New WindowsTweak21()),
                TweakControlFactory.CreateControl(New WindowsTweak22()),
                TweakControlFactory.CreateControl(New WindowsTweak23()),
                TweakControlFactory.CreateControl(New WindowsTweak24()),
                TweakControlFactory.CreateControl(New WindowsTweak25())})})
    End Function

    ''' <summary>
    ''' Five categories with 4, 5, 4, 5 and 4 controls, 22 in all. The first four take their classes
    ''' from SecurityTweaks, and the last takes its four from MailTweakers.
    ''' </summary>
    Private Function BuildSecurityTarget() As CommandTarget
        ' Omits the Boolean argument, as the other category-based builders on this page do, except
        ' the two launcher-list builders.
        Return New CommandTarget(New TweakNode() {
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New SecurityTweaks.FireWallExceptionsDisabled()),
                TweakControlFactory.CreateControl(New SecurityTweaks.FireWallEnabled()),
                TweakControlFactory.CreateControl(New SecurityTweaks.FireWallNotificationsEnabled()),
                TweakControlFactory.CreateControl(New SecurityTweaks.FireWallPanell())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New SecurityTweaks.IEEnableAutoComplete()),
                TweakControlFactory.CreateControl(New SecurityTweaks.IEAskToSavePasswords()),
                TweakControlFactory.CreateControl(New SecurityTweaks.IESugestFormItems()),
                TweakControlFactory.CreateControl(New SecurityTweaks.IESugestFormPassword()),
                TweakControlFactory.CreateControl(New SecurityTweaks.IEClearPasswordCash())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New SecurityTweaks.AllowAllUpdateFeatures()),
                TweakControlFactory.CreateControl(New SecurityTweaks.AutomaticUpdate()),
                TweakControlFactory.CreateControl(New SecurityTweaks.DisableUpdateDeviceDriver()),
                TweakControlFactory.CreateControl(New SecurityTweaks.InstallUpdatesOnShutdown())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New SecurityTweaks.DisableRegistryTools()),
                TweakControlFactory.CreateControl(New SecurityTweaks.DisableSystemRestore()),
                TweakControlFactory.CreateControl(New SecurityTweaks.DisableWindowsHotkeys()),
                TweakControlFactory.CreateControl(New SecurityTweaks.IEEnablePopupBlocker()),
                TweakControlFactory.CreateControl(New SecurityTweaks.ResetWordSettings())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New MailTweakers.AccountChanes()),
                TweakControlFactory.CreateControl(New MailTweakers.HttpInWindowsMail()),
                TweakControlFactory.CreateControl(New MailTweakers.WinMailBlockExeAtach()),
                TweakControlFactory.CreateControl(New MailTweakers.WinMailSplashScreen())})})
    End Function

    ''' <summary>
    ''' Single-node target with no Boolean, between the security and control panel builders on the
    ''' security page.
    ''' </summary>
    Private Function BuildCoreTarget() As CommandTarget
        Return New CommandTarget(New TweakNode() {New CoreOptionTweak()})
    End Function

    ''' <summary>
    ''' Four categories of 8, 9, 3 and 4 controls, 24 in all, every one a ControlPanelTweaks class.
    ''' </summary>
    Private Function BuildControlPanelOptionsTarget() As CommandTarget
        ' The first group uses Disable and HideAddPrograms classes, while
        ' BuildControlPanelItemsTarget uses a separate HideAddRemovePrograms class, so the two
        ' builders never share an instance.
        Return New CommandTarget(New TweakNode() {
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New ControlPanelTweaks.DisableAddRemovePrograms()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.DisableAddPrograms()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.DisableChangeRemovePrograms()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.DisableSupportInformation()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.DisableWindowsComponentsWizard()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideAddProgramsFromCDROM()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideAddProgramsFromMicrosoft()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideAddProgramsFromNetwork())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New ControlPanelTweaks.DenyAccessToDisplay()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.DisableAnimationSettings()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.DisableColourScheme()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.DisableFontSize()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideDisplayAppearance()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideDisplayBackGround()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideDisplayDisplaySettings()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideDisplayScreenSaver()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideDisplayThemes())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New ControlPanelTweaks.VistaTurnOnOEM()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.VistaTurnOnPerfomanceCenter()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.VistaTurnOnPerfomanceProblems())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideAdministrative()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideGeographicLocation()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideSelectLanguage()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideUserLocale())})})
    End Function

    ''' <summary>
    ''' A single category of 22 controls, all ControlPanelTweaks classes whose names begin with
    ''' Hide.
    ''' </summary>
    Private Function BuildControlPanelItemsTarget() As CommandTarget
        ' Because all 22 controls sit in one TweakCategory, inserting an entry shifts the position
        ' of every control after it within that group.
        Return New CommandTarget(New TweakNode() {
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideAddHardware()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideAddRemovePrograms()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideDesktop()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideDisplay()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideGameControlers()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideInrenet()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideISCSIIndicator()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideMouseAndKeyboards()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideNetworkConnections()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideODBC()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HidePeopleNearMe()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HidePowerManagement()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideRegionalAndLanguageOptions()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideSecurityCenter()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideSoundAndAudio()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideSystemProperties()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideTabletPC()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideTelephony()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideTimeAndDate()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideWindowsEventsReporting()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideWindowsFirewall()),
                TweakControlFactory.CreateControl(New ControlPanelTweaks.HideWirelessLink())})})
    End Function

    ''' <summary>
    ''' Single-node target with no Boolean argument.
    ''' </summary>
    Private Function BuildToolTarget() As CommandTarget
        Return New CommandTarget(New TweakNode() {New ToolOptionTweak()})
    End Function

    ''' <summary>
    ''' Two categories, each filled by one CreateControl call on what a ProgramLauncherList getter
    ''' returns, instead of a literal Control array. The getters run when this delegate is invoked,
    ''' not when BuildPages runs, so the controls reflect the launcher lists as they stand at that
    ''' moment.
    ''' </summary>
    Private Function BuildProgramListTarget() As CommandTarget
        ' Passes True; the TweakCategory and CreateControl overloads used here differ from the
        ' array-based ones in the other builders.
        Return New CommandTarget(True, New TweakNode() {
            New TweakCategory("", TweakControlFactory.CreateControl(ProgramLauncherList.GetToolLaunchers())),
            New TweakCategory("", TweakControlFactory.CreateControl(ProgramLauncherList.GetAdminLaunchers()))})
    End Function

    ''' <summary>
    ''' Three categories, built the same way as BuildProgramListTarget but from the panel, setting
    ''' and utility launcher getters.
    ''' </summary>
    Private Function BuildProgramGroupsTarget() As CommandTarget
        ' Each getter is called once per invocation, in the order panel, setting, utility, which
        ' is also the order of the categories.
        Return New CommandTarget(True, New TweakNode() {
            New TweakCategory("", TweakControlFactory.CreateControl(ProgramLauncherList.GetPanelLaunchers())),
            New TweakCategory("", TweakControlFactory.CreateControl(ProgramLauncherList.GetSettingLaunchers())),
            New TweakCategory("", TweakControlFactory.CreateControl(ProgramLauncherList.GetUtilityLaunchers()))})
    End Function

    ''' <summary>
    ''' Single-node target passing True; the last definition on the security page.
    ''' </summary>
    Private Function BuildAccessTarget() As CommandTarget
        Return New CommandTarget(True, New TweakNode() {New AccessOptionTweak()})
    End Function

    ''' <summary>
    ''' Two standalone nodes in one target, SystemOptionTweak first and PerformanceOptionTweak
    ''' second; array order decides their order within the target.
    ''' </summary>
    Private Function BuildSystemTarget() As CommandTarget
        Return New CommandTarget(New TweakNode() {New SystemOptionTweak(), New PerformanceOptionTweak()})
    End Function

    ''' <summary>
    ''' Two categories: six TimingTweak classes, then TimingTweak7 followed by three interval
    ''' classes.
    ''' </summary>
    Private Function BuildTimingTarget() As CommandTarget
        ' The three interval controls each get 200 from CreateControl, but TimingTweak7 gets no
        ' number and the category uses the overload without one. In BuildGeneralTarget, by
        ' contrast, the category and all its controls share the same 150.
        Return New CommandTarget(New TweakNode() {
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New TimingTweak1()),
                TweakControlFactory.CreateControl(New TimingTweak2()),
                TweakControlFactory.CreateControl(New TimingTweak3()),
                TweakControlFactory.CreateControl(New TimingTweak4()),
                TweakControlFactory.CreateControl(New TimingTweak5()),
                TweakControlFactory.CreateControl(New TimingTweak6())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New TimingTweak7()),
                TweakControlFactory.CreateControl(New TimingInterval1(), 200),
                TweakControlFactory.CreateControl(New TimingInterval2(), 200),
                TweakControlFactory.CreateControl(New TimingInterval3(), 200)})})
    End Function

    ''' <summary>
    ''' Two standalone nodes, AdvancedOptionTweak before DiskOptionTweak, with no Boolean argument,
    ''' the same shape as BuildSystemTarget.
    ''' </summary>
    Private Function BuildDiskTarget() As CommandTarget
        Return New CommandTarget(New TweakNode() {New AdvancedOptionTweak(), New DiskOptionTweak()})
    End Function

    ''' <summary>
    ''' One category of six controls, all SecurityTweaks classes, even though this builder sits on
    ''' the performance page.
    ''' </summary>
    Private Function BuildFileSystemTarget() As CommandTarget
        ' Passes True, unlike the Timing and Disk builders before it on this page.
        Return New CommandTarget(True, New TweakNode() {
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New SecurityTweaks.Disable83NameCreationOnNTFS()),
                TweakControlFactory.CreateControl(New SecurityTweaks.DisableNTFSLastAccessTimeStamp()),
                TweakControlFactory.CreateControl(New SecurityTweaks.DisableWindowsFileProtection()),
                TweakControlFactory.CreateControl(New SecurityTweaks.HDBootDefrag()),
                TweakControlFactory.CreateControl(New SecurityTweaks.HDClearPagefileOnShutdown()),
                TweakControlFactory.CreateControl(New SecurityTweaks.OptimizeHardDriveWhenIdle())})})
    End Function

    ''' <summary>
    ''' Single-node target passing True.
    ''' </summary>
    Private Function BuildTrayTarget() As CommandTarget
        Return New CommandTarget(True, New TweakNode() {New TrayOptionTweak()})
    End Function

    ''' <summary>
    ''' Single-node target passing True; the last definition on the performance page.
    ''' </summary>
    Private Function BuildIdleTarget() As CommandTarget
        Return New CommandTarget(True, New TweakNode() {New IdleOptionTweak()})
    End Function

    ''' <summary>
    ''' Three categories of 27, 5 and 1 controls. The last group holds only ResortStartMenu, so it
    ''' is a category with a single control.
    ''' </summary>
    Private Function BuildStartMenuTarget() As CommandTarget
        ' Every control is a StartMenuTweaks class created with the single-argument CreateControl
        ' overload; no Boolean is passed.
        Return New CommandTarget(New TweakNode() {
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New StartMenuTweaks.HideMuzicFolder()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.HideControlPanel()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.CascadeControlPanel()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.HideHelpPanel()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.HidePrinter()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.HideMyComputer()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.HideRun()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.HideShutdown()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.HideLogoff()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.ClearRecentItemsOnExit()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.DisableInteligentMenu()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.DisableStartMenuBaloons()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.DisableStartButtonBaloons()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.DisableStartMenuSubfolders()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.DisableDragAndContextMenu()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.HidePictures()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.RemoveUserFolder()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.RemoveFrequentPorgams()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.RemovePinnedPorgams()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.RemoveAllPorgams()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.EnableStartMenuScroll()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.HideFavourites()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.HideNetworkFolder()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.HideMyDocuments()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.HideGames()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.HighlightNewPrograms()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.ShowAdminTools())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New StartMenuTweaks.DontSearchCommunications()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.RemoveSearchComputer()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.DontSearchFiles()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.DontSearchFavHistory()),
                TweakControlFactory.CreateControl(New StartMenuTweaks.DontSearchPrograms())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New StartMenuTweaks.ResortStartMenu())})})
    End Function

    ''' <summary>
    ''' Three categories of 11, 8 and 9 controls. The middle group interleaves three
    ''' DesktopShortcutTweak classes with five Desktop classes, and the last group mixes
    ''' DesktopTweaks classes with WindowsTweak22 in sixth place.
    ''' </summary>
    Private Function BuildDesktopTarget() As CommandTarget
        ' WindowsTweak22 here is a new instance, separate from the one BuildWindowsTarget creates,
        ' so each control has its own instance.
        Return New CommandTarget(New TweakNode() {
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New DesktopTweaks.ShowMyCompOnDesktop()),
                TweakControlFactory.CreateControl(New DesktopTweaks.RestoreMyDocuments()),
                TweakControlFactory.CreateControl(New DesktopTweaks.RestoreMyNetworkPlaces()),
                TweakControlFactory.CreateControl(New DesktopTweaks.EnableRecycleBin()),
                TweakControlFactory.CreateControl(New DesktopTweaks.ShowIEToDesktop()),
                TweakControlFactory.CreateControl(New DesktopTweaks.RemoveSharedDocuments()),
                TweakControlFactory.CreateControl(New DesktopTweaks.HideAllItems()),
                TweakControlFactory.CreateControl(New DesktopTweaks.NoBandCustomize()),
                TweakControlFactory.CreateControl(New DesktopTweaks.DisablePropertiesMyComputer()),
                TweakControlFactory.CreateControl(New DesktopTweaks.NoPropertiesMyDocuments()),
                TweakControlFactory.CreateControl(New DesktopTweaks.NoPropertiesRecycleBin())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New DesktopShortcutTweak1()),
                TweakControlFactory.CreateControl(New Desktop.CreateLockComputer()),
                TweakControlFactory.CreateControl(New Desktop.CreateLogOff()),
                TweakControlFactory.CreateControl(New Desktop.CreateRestart()),
                TweakControlFactory.CreateControl(New DesktopShortcutTweak2()),
                TweakControlFactory.CreateControl(New DesktopShortcutTweak3()),
                TweakControlFactory.CreateControl(New Desktop.CreateShutdown()),
                TweakControlFactory.CreateControl(New Desktop.CreateSystemProperties())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New DesktopTweaks.DeActivateDesktopInfoTip()),
                TweakControlFactory.CreateControl(New DesktopTweaks.DeactivateTaskbarBalloonInfo()),
                TweakControlFactory.CreateControl(New DesktopTweaks.DisableDeskCleanUp()),
                TweakControlFactory.CreateControl(New DesktopTweaks.MoveWindowsFiled()),
                TweakControlFactory.CreateControl(New DesktopTweaks.NoRightClick()),
                TweakControlFactory.CreateControl(New WindowsTweak22()),
                TweakControlFactory.CreateControl(New DesktopTweaks.RemoveFoundNewHardwareBalloon()),
                TweakControlFactory.CreateControl(New DesktopTweaks.RemovePrefixToShortcut()),
                TweakControlFactory.CreateControl(New DesktopTweaks.Window3dEffect())})})
    End Function

    ''' <summary>
    ''' Two categories of 9 and 6 controls, 15 in all. The first group puts
    ''' SecurityTweaks.DisableTaskbarContextMenu second, between TaskbarTweak1 and TaskbarTweak2.
    ''' </summary>
    Private Function BuildTaskbarTarget() As CommandTarget
        ' TaskbarTweak1 to 14 run in sequence apart from that one inserted SecurityTweaks control.
        Return New CommandTarget(New TweakNode() {
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New TaskbarTweak1()),
                TweakControlFactory.CreateControl(New SecurityTweaks.DisableTaskbarContextMenu()),
                TweakControlFactory.CreateControl(New TaskbarTweak2()),
                TweakControlFactory.CreateControl(New TaskbarTweak3()),
                TweakControlFactory.CreateControl(New TaskbarTweak4()),
                TweakControlFactory.CreateControl(New TaskbarTweak5()),
                TweakControlFactory.CreateControl(New TaskbarTweak6()),
                TweakControlFactory.CreateControl(New TaskbarTweak7()),
                TweakControlFactory.CreateControl(New TaskbarTweak8())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New TaskbarTweak9()),
                TweakControlFactory.CreateControl(New TaskbarTweak10()),
                TweakControlFactory.CreateControl(New TaskbarTweak11()),
                TweakControlFactory.CreateControl(New TaskbarTweak12()),
                TweakControlFactory.CreateControl(New TaskbarTweak13()),
                TweakControlFactory.CreateControl(New TaskbarTweak14())})})
    End Function

    ''' <summary>
    ''' Three categories of 12, 6 and 3 controls, drawn from MediaPTweakers, then its Backups group,
    ''' then its ExplorerIntegration group.
    ''' </summary>
    Private Function BuildMediaPlayerTarget() As CommandTarget
        ' Omits the Boolean argument; all 21 controls come from the single-argument CreateControl
        ' overload.
        Return New CommandTarget(New TweakNode() {
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New MediaPTweakers.DisableCodecDownload()),
                TweakControlFactory.CreateControl(New MediaPTweakers.DisableDVDDataRetrieval()),
                TweakControlFactory.CreateControl(New MediaPTweakers.DisableMPAutorupdate()),
                TweakControlFactory.CreateControl(New MediaPTweakers.DisableMusicFileDataRetrieval()),
                TweakControlFactory.CreateControl(New MediaPTweakers.DisableRadioPresetRetrieval()),
                TweakControlFactory.CreateControl(New MediaPTweakers.DisableRecentList()),
                TweakControlFactory.CreateControl(New MediaPTweakers.DisableScriptExec()),
                TweakControlFactory.CreateControl(New MediaPTweakers.HideAnchorWindows()),
                TweakControlFactory.CreateControl(New MediaPTweakers.HideNetworkTab()),
                TweakControlFactory.CreateControl(New MediaPTweakers.HidePrivacyTab()),
                TweakControlFactory.CreateControl(New MediaPTweakers.HideSecurityTab()),
                TweakControlFactory.CreateControl(New MediaPTweakers.LeaveScreensaverEnabled())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New MediaPTweakers.Backups.DisableBackupRestore()),
                TweakControlFactory.CreateControl(New MediaPTweakers.Backups.DisableBackupTab()),
                TweakControlFactory.CreateControl(New MediaPTweakers.Backups.DisableBackupToCDDV()),
                TweakControlFactory.CreateControl(New MediaPTweakers.Backups.DisableBackupToDisks()),
                TweakControlFactory.CreateControl(New MediaPTweakers.Backups.DisableBackupToNetwork()),
                TweakControlFactory.CreateControl(New MediaPTweakers.Backups.DisableRestoreTab())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New MediaPTweakers.ExplorerIntegration.DisableMPThumbnails()),
                TweakControlFactory.CreateControl(New MediaPTweakers.ExplorerIntegration.DisableNetworkThumbnails()),
                TweakControlFactory.CreateControl(New MediaPTweakers.ExplorerIntegration.DisableMPMenuBar())})})
    End Function

    ''' <summary>
    ''' One category of six WindowsErrorReports controls.
    ''' </summary>
    Private Function BuildErrorReportingTarget() As CommandTarget
        ' No Boolean argument; the six controls appear in the order written, with
        ' DisableErrorReporting first.
        Return New CommandTarget(New TweakNode() {
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New WindowsErrorReports.DisableErrorReporting()),
                TweakControlFactory.CreateControl(New WindowsErrorReports.ShowErrorReportingWindow()),
                TweakControlFactory.CreateControl(New WindowsErrorReports.AutoCloseNonRespondingApps()),
                TweakControlFactory.CreateControl(New WindowsErrorReports.IncludeKernelReport()),
                TweakControlFactory.CreateControl(New WindowsErrorReports.IncludeWinAppReport()),
                TweakControlFactory.CreateControl(New WindowsErrorReports.IncludeMicrosoftAppReport())})})
    End Function

    ''' <summary>
    ''' Two categories of 18 and 13 controls, followed by a standalone BrowserLauncherTweak as the
    ''' third node. This is the only builder that mixes TweakCategory groups and a standalone node
    ''' in one array.
    ''' </summary>
    Private Function BuildInternetExplorerTarget() As CommandTarget
        ' BrowserLauncherTweak is last in the node array, after both categories; moving it changes
        ' its position among the target's nodes.
        Return New CommandTarget(New TweakNode() {
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableBrowserToolbarCustomizations()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableChangesBrowserBar()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableChangingToolbarSettings()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableCloseIE()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableDownloadDirectory()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DownloadDirLocation()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableForwardBackward()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableFullScreenView()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableHtmlSource()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableIESearch()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableIEUpdates()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableResetToDefault()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableScriptDebuger()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.HideAddressBar()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.HideToolbar()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.LaunchBrowserInNewProcess()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.LockToolbar()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.PromtIEDownload())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ResortFavorites()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableFavorites()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableFileNew()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableIEFileOpen()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableIERightClick()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableOpenInNewWindow()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableSaveAs()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableToolsIEMenu()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.RemoveFeedback()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.RemoveMails()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.RemoveNetscape()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.RemoveTipOfTheDay()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.RemoveTour())}),
            New BrowserLauncherTweak()})
    End Function

    ''' <summary>
    ''' Two categories of 11 and 25 controls, all InternetExplorerTweaks classes, the same source as
    ''' BuildInternetExplorerTarget.
    ''' </summary>
    Private Function BuildInternetOptionsTarget() As CommandTarget
        ' Passes True, whereas BuildInternetExplorerTarget omits the Boolean even though both draw
        ' on the same tweak group.
        Return New CommandTarget(True, New TweakNode() {
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableAccessubilityOptions()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableAutoCompleteForms()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableInternetConnectionWizard()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.DisableResetWebSettingsButton()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.HideAdvancedTabIE()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.HideConnectionsTabIE()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.HideContentTabIE()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.HideGeneralTabIE()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.HidePrivacyTabIE()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.HideProgramsTabIE()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.HideSecurityTabIE())}),
            New TweakCategory("", New Control() {
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitAddSiteZone()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitAdvancedSettings()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitAutomaticConfiguration()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitCalendarContacts()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitColor()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitConnectionSettings()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitConnectionWizard()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitDefaultBrowserCheck()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitFont()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitHistorySettings()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitHomePageSettings()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitLanguages()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitLinks()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitMessaging()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitPasswordSaveDialog()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitPersonalCertificate()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitPrivacySettings()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitProfiles()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitProxySettings()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitPublisherCertificate()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitRating()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitSecurityCertificates()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitSiteCertificate()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitTempFilesIE()),
                TweakControlFactory.CreateControl(New InternetExplorerTweaks.ProhibitTemporaryFiles())})})
    End Function

    ''' <summary>
    ''' Single-node target passing True, like the two builders that follow it.
    ''' </summary>
    Private Function BuildMailTarget() As CommandTarget
        Return New CommandTarget(True, New TweakNode() {New MailOptionTweak()})
    End Function

    ''' <summary>
    ''' Single-node target passing True.
    ''' </summary>
    Private Function BuildLegacyTarget() As CommandTarget
        Return New CommandTarget(True, New TweakNode() {New LegacyOptionTweak()})
    End Function

    ''' <summary>
    ''' Single-node target passing True; the last definition on the interface page and the last
    ''' builder referenced by BuildPages.
    ''' </summary>
    Private Function BuildLegacyLauncherTarget() As CommandTarget
        Return New CommandTarget(True, New TweakNode() {New LegacyLauncherTweak()})
    End Function

    ''' <summary>
    ''' One CatalogStore, created when the module is initialized and shared by all code that reads
    ''' TweakBuilder.Catalog. Because the field is Public and not ReadOnly, any caller can replace
    ''' the instance, and later readers then see the replacement.
    ''' </summary>
    Public Catalog As New CatalogStore()

End Module
