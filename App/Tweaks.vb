''' <summary>
''' The tweaks that TweakBuilder names: each shows its class name and holds its value.
''' </summary>
Public MustInherit Class BooleanTweak
    Inherits F.BooleanOptionBase
    Implements IBooleanTweaker

    Public Overridable ReadOnly Property Name As String Implements IBooleanTweaker.Name
        Get
            Return Me.GetType().Name
        End Get
    End Property

    Public Overridable ReadOnly Property Description As String Implements IBooleanTweaker.Description
        Get
            Return String.Empty
        End Get
    End Property

    Public Property Value As Boolean Implements IBooleanTweaker.Value
End Class

''' <summary>A desktop shortcut that a tweak puts in place.</summary>
Public MustInherit Class ShortcutTweak
    Implements IProgramsLauncher

    Public ReadOnly Property Name As String Implements IProgramsLauncher.Name
        Get
            Return Me.GetType().Name
        End Get
    End Property

    Public ReadOnly Property Description As String Implements IProgramsLauncher.Description
        Get
            Return String.Empty
        End Get
    End Property
End Class

Public Class AccessOptionTweak : Inherits TweakNode : End Class
Public Class AdvancedOptionTweak : Inherits TweakNode : End Class
Public Class BrowserLauncherTweak : Inherits TweakNode : End Class
Public Class BrowserOptionTweak : Inherits TweakNode : End Class
Public Class CoreOptionTweak : Inherits TweakNode : End Class
Public Class DesktopShortcutTweak1 : Inherits ShortcutTweak : End Class
Public Class DesktopShortcutTweak2 : Inherits ShortcutTweak : End Class
Public Class DesktopShortcutTweak3 : Inherits ShortcutTweak : End Class
Public Class DialogOptionTweak : Inherits TweakNode : End Class
Public Class DiskOptionTweak : Inherits TweakNode : End Class
Public Class ExplorerOptionTweak : Inherits TweakNode : End Class
Public Class FeatureOptionTweak : Inherits TweakNode : End Class
Public Class GeneralInterval1 : Inherits App.Options.RangeOptionItem : End Class
Public Class GeneralInterval2 : Inherits App.Options.RangeOptionItem : End Class
Public Class GeneralInterval3 : Inherits App.Options.RangeOptionItem : End Class
Public Class GeneralInterval4 : Inherits App.Options.RangeOptionItem : End Class
Public Class GeneralTweak1 : Inherits BooleanTweak : End Class
Public Class GeneralTweak2 : Inherits BooleanTweak : End Class
Public Class GeneralTweak3 : Inherits BooleanTweak : End Class
Public Class GeneralTweak4 : Inherits BooleanTweak : End Class
Public Class GeneralTweak5 : Inherits BooleanTweak : End Class
Public Class GeneralTweak6 : Inherits BooleanTweak : End Class
Public Class GeneralTweak7 : Inherits BooleanTweak : End Class
Public Class GeneralTweak8 : Inherits BooleanTweak : End Class
Public Class GeneralTweak9 : Inherits BooleanTweak : End Class
Public Class GeneralTweak10 : Inherits BooleanTweak : End Class
Public Class GeneralTweak11 : Inherits BooleanTweak : End Class
Public Class GeneralTweak12 : Inherits BooleanTweak : End Class
Public Class GeneralTweak13 : Inherits BooleanTweak : End Class
Public Class GeneralTweak14 : Inherits BooleanTweak : End Class
Public Class IdleOptionTweak : Inherits TweakNode : End Class
Public Class LegacyLauncherTweak : Inherits TweakNode : End Class
Public Class LegacyOptionTweak : Inherits TweakNode : End Class
Public Class MailOptionTweak : Inherits TweakNode : End Class
Public Class MiscOptionTweak : Inherits TweakNode : End Class
Public Class PerformanceOptionTweak : Inherits TweakNode : End Class
Public Class PrivacyOptionTweak : Inherits TweakNode : End Class
Public Class RegistryOptionTweak : Inherits TweakNode : End Class
Public Class ShellTweak1 : Inherits BooleanTweak : End Class
Public Class ShellTweak2 : Inherits BooleanTweak : End Class
Public Class ShellTweak3 : Inherits BooleanTweak : End Class
Public Class ShellTweak4 : Inherits BooleanTweak : End Class
Public Class ShellTweak5 : Inherits BooleanTweak : End Class
Public Class ShellTweak6 : Inherits BooleanTweak : End Class
Public Class ShellTweak7 : Inherits BooleanTweak : End Class
Public Class ShellTweak8 : Inherits BooleanTweak : End Class
Public Class ShellTweak9 : Inherits BooleanTweak : End Class
Public Class ShellTweak10 : Inherits BooleanTweak : End Class
Public Class ShellTweak11 : Inherits BooleanTweak : End Class
Public Class ShellTweak12 : Inherits BooleanTweak : End Class
Public Class ShellTweak13 : Inherits BooleanTweak : End Class
Public Class ShellTweak14 : Inherits BooleanTweak : End Class
Public Class ShellTweak15 : Inherits BooleanTweak : End Class
Public Class ShellTweak16 : Inherits BooleanTweak : End Class
Public Class ShellTweak17 : Inherits BooleanTweak : End Class
Public Class ShellTweak18 : Inherits BooleanTweak : End Class
Public Class ShellTweak19 : Inherits BooleanTweak : End Class
Public Class ShellTweak20 : Inherits BooleanTweak : End Class
Public Class ShellTweak21 : Inherits BooleanTweak : End Class
Public Class ShellTweak22 : Inherits BooleanTweak : End Class
Public Class ShellTweak23 : Inherits BooleanTweak : End Class
Public Class ShellTweak24 : Inherits BooleanTweak : End Class
Public Class ShellTweak25 : Inherits BooleanTweak : End Class
Public Class ShellTweak26 : Inherits BooleanTweak : End Class
Public Class ShellTweak27 : Inherits BooleanTweak : End Class
Public Class SystemOptionTweak : Inherits TweakNode : End Class
Public Class TaskbarTweak1 : Inherits BooleanTweak : End Class
Public Class TaskbarTweak2 : Inherits BooleanTweak : End Class
Public Class TaskbarTweak3 : Inherits BooleanTweak : End Class
Public Class TaskbarTweak4 : Inherits BooleanTweak : End Class
Public Class TaskbarTweak5 : Inherits BooleanTweak : End Class
Public Class TaskbarTweak6 : Inherits BooleanTweak : End Class
Public Class TaskbarTweak7 : Inherits BooleanTweak : End Class
Public Class TaskbarTweak8 : Inherits BooleanTweak : End Class
Public Class TaskbarTweak9 : Inherits BooleanTweak : End Class
Public Class TaskbarTweak10 : Inherits BooleanTweak : End Class
Public Class TaskbarTweak11 : Inherits BooleanTweak : End Class
Public Class TaskbarTweak12 : Inherits BooleanTweak : End Class
Public Class TaskbarTweak13 : Inherits BooleanTweak : End Class
Public Class TaskbarTweak14 : Inherits BooleanTweak : End Class
Public Class TimingInterval1 : Inherits App.Options.RangeOptionItem : End Class
Public Class TimingInterval2 : Inherits App.Options.RangeOptionItem : End Class
Public Class TimingInterval3 : Inherits App.Options.RangeOptionItem : End Class
Public Class TimingTweak1 : Inherits BooleanTweak : End Class
Public Class TimingTweak2 : Inherits BooleanTweak : End Class
Public Class TimingTweak3 : Inherits BooleanTweak : End Class
Public Class TimingTweak4 : Inherits BooleanTweak : End Class
Public Class TimingTweak5 : Inherits BooleanTweak : End Class
Public Class TimingTweak6 : Inherits BooleanTweak : End Class
Public Class TimingTweak7 : Inherits BooleanTweak : End Class
Public Class ToolOptionTweak : Inherits TweakNode : End Class
Public Class TrayOptionTweak : Inherits TweakNode : End Class
Public Class WindowsTweak1 : Inherits BooleanTweak : End Class
Public Class WindowsTweak2 : Inherits BooleanTweak : End Class
Public Class WindowsTweak3 : Inherits BooleanTweak : End Class
Public Class WindowsTweak4 : Inherits BooleanTweak : End Class
Public Class WindowsTweak5 : Inherits BooleanTweak : End Class
Public Class WindowsTweak6 : Inherits BooleanTweak : End Class
Public Class WindowsTweak7 : Inherits BooleanTweak : End Class
Public Class WindowsTweak8 : Inherits BooleanTweak : End Class
Public Class WindowsTweak9 : Inherits BooleanTweak : End Class
Public Class WindowsTweak10 : Inherits BooleanTweak : End Class
Public Class WindowsTweak11 : Inherits BooleanTweak : End Class
Public Class WindowsTweak12 : Inherits BooleanTweak : End Class
Public Class WindowsTweak13 : Inherits BooleanTweak : End Class
Public Class WindowsTweak14 : Inherits BooleanTweak : End Class
Public Class WindowsTweak15 : Inherits BooleanTweak : End Class
Public Class WindowsTweak16 : Inherits BooleanTweak : End Class
Public Class WindowsTweak17 : Inherits BooleanTweak : End Class
Public Class WindowsTweak18 : Inherits BooleanTweak : End Class
Public Class WindowsTweak19 : Inherits BooleanTweak : End Class
Public Class WindowsTweak20 : Inherits BooleanTweak : End Class
Public Class WindowsTweak21 : Inherits BooleanTweak : End Class
Public Class WindowsTweak22 : Inherits BooleanTweak : End Class
Public Class WindowsTweak23 : Inherits BooleanTweak : End Class
Public Class WindowsTweak24 : Inherits BooleanTweak : End Class
Public Class WindowsTweak25 : Inherits BooleanTweak : End Class
Public Class WindowsUpdateTweak : Inherits TweakNode : End Class

Namespace ControlPanelTweaks
    Public Class DisableAddPrograms : Inherits BooleanTweak : End Class
    Public Class DisableAddRemovePrograms : Inherits BooleanTweak : End Class
    Public Class DisableChangeRemovePrograms : Inherits BooleanTweak : End Class
    Public Class DisableSupportInformation : Inherits BooleanTweak : End Class
    Public Class DisableWindowsComponentsWizard : Inherits BooleanTweak : End Class
    Public Class HideAddProgramsFromCDROM : Inherits BooleanTweak : End Class
    Public Class HideAddProgramsFromMicrosoft : Inherits BooleanTweak : End Class
    Public Class HideAddProgramsFromNetwork : Inherits BooleanTweak : End Class
    Public Class VistaTurnOnOEM : Inherits BooleanTweak : End Class
End Namespace

Namespace InternetExplorerTweaks
    Public Class DisableAccessubilityOptions : Inherits BooleanTweak : End Class
    Public Class DisableAutoCompleteForms : Inherits BooleanTweak : End Class
    Public Class DisableBrowserToolbarCustomizations : Inherits BooleanTweak : End Class
    Public Class DisableChangesBrowserBar : Inherits BooleanTweak : End Class
    Public Class DisableChangingToolbarSettings : Inherits BooleanTweak : End Class
    Public Class DisableCloseIE : Inherits BooleanTweak : End Class
    Public Class DisableDownloadDirectory : Inherits BooleanTweak : End Class
    Public Class DisableFavorites : Inherits BooleanTweak : End Class
    Public Class DisableFileNew : Inherits BooleanTweak : End Class
    Public Class DisableForwardBackward : Inherits BooleanTweak : End Class
    Public Class DisableFullScreenView : Inherits BooleanTweak : End Class
    Public Class DisableHtmlSource : Inherits BooleanTweak : End Class
    Public Class DisableIEFileOpen : Inherits BooleanTweak : End Class
    Public Class DisableIERightClick : Inherits BooleanTweak : End Class
    Public Class DisableIESearch : Inherits BooleanTweak : End Class
    Public Class DisableIEUpdates : Inherits BooleanTweak : End Class
    Public Class DisableInternetConnectionWizard : Inherits BooleanTweak : End Class
    Public Class DisableOpenInNewWindow : Inherits BooleanTweak : End Class
    Public Class DisableResetToDefault : Inherits BooleanTweak : End Class
    Public Class DisableResetWebSettingsButton : Inherits BooleanTweak : End Class
    Public Class DisableSaveAs : Inherits BooleanTweak : End Class
    Public Class DisableScriptDebuger : Inherits BooleanTweak : End Class
    Public Class DisableToolsIEMenu : Inherits BooleanTweak : End Class
    Public Class DownloadDirLocation : Inherits BooleanTweak : End Class
    Public Class HideAddressBar : Inherits BooleanTweak : End Class
    Public Class HideAdvancedTabIE : Inherits BooleanTweak : End Class
    Public Class HideConnectionsTabIE : Inherits BooleanTweak : End Class
    Public Class HideContentTabIE : Inherits BooleanTweak : End Class
    Public Class HideGeneralTabIE : Inherits BooleanTweak : End Class
    Public Class HidePrivacyTabIE : Inherits BooleanTweak : End Class
    Public Class HideProgramsTabIE : Inherits BooleanTweak : End Class
    Public Class HideSecurityTabIE : Inherits BooleanTweak : End Class
    Public Class HideToolbar : Inherits BooleanTweak : End Class
    Public Class LaunchBrowserInNewProcess : Inherits BooleanTweak : End Class
    Public Class LockToolbar : Inherits BooleanTweak : End Class
    Public Class ProhibitAddSiteZone : Inherits BooleanTweak : End Class
    Public Class ProhibitAdvancedSettings : Inherits BooleanTweak : End Class
    Public Class ProhibitAutomaticConfiguration : Inherits BooleanTweak : End Class
    Public Class ProhibitCalendarContacts : Inherits BooleanTweak : End Class
    Public Class ProhibitColor : Inherits BooleanTweak : End Class
    Public Class ProhibitConnectionSettings : Inherits BooleanTweak : End Class
    Public Class ProhibitConnectionWizard : Inherits BooleanTweak : End Class
    Public Class ProhibitDefaultBrowserCheck : Inherits BooleanTweak : End Class
    Public Class ProhibitFont : Inherits BooleanTweak : End Class
    Public Class ProhibitHistorySettings : Inherits BooleanTweak : End Class
    Public Class ProhibitHomePageSettings : Inherits BooleanTweak : End Class
    Public Class ProhibitLanguages : Inherits BooleanTweak : End Class
    Public Class ProhibitLinks : Inherits BooleanTweak : End Class
    Public Class ProhibitMessaging : Inherits BooleanTweak : End Class
    Public Class ProhibitPasswordSaveDialog : Inherits BooleanTweak : End Class
    Public Class ProhibitPersonalCertificate : Inherits BooleanTweak : End Class
    Public Class ProhibitPrivacySettings : Inherits BooleanTweak : End Class
    Public Class ProhibitProfiles : Inherits BooleanTweak : End Class
    Public Class ProhibitProxySettings : Inherits BooleanTweak : End Class
    Public Class ProhibitPublisherCertificate : Inherits BooleanTweak : End Class
    Public Class ProhibitRating : Inherits BooleanTweak : End Class
    Public Class ProhibitSecurityCertificates : Inherits BooleanTweak : End Class
    Public Class ProhibitSiteCertificate : Inherits BooleanTweak : End Class
    Public Class ProhibitTempFilesIE : Inherits BooleanTweak : End Class
    Public Class ProhibitTemporaryFiles : Inherits BooleanTweak : End Class
    Public Class PromtIEDownload : Inherits BooleanTweak : End Class
    Public Class RemoveFeedback : Inherits BooleanTweak : End Class
    Public Class RemoveMails : Inherits BooleanTweak : End Class
    Public Class RemoveNetscape : Inherits BooleanTweak : End Class
    Public Class RemoveTipOfTheDay : Inherits BooleanTweak : End Class
    Public Class RemoveTour : Inherits BooleanTweak : End Class
    Public Class ResortFavorites : Inherits BooleanTweak : End Class
End Namespace

Namespace MailTweakers
    Public Class AccountChanes : Inherits BooleanTweak : End Class
    Public Class HttpInWindowsMail : Inherits BooleanTweak : End Class
    Public Class WinMailBlockExeAtach : Inherits BooleanTweak : End Class
    Public Class WinMailSplashScreen : Inherits BooleanTweak : End Class
End Namespace

Namespace MediaPTweakers
    Public Class DisableCodecDownload : Inherits BooleanTweak : End Class
    Public Class DisableDVDDataRetrieval : Inherits BooleanTweak : End Class
    Public Class DisableMPAutorupdate : Inherits BooleanTweak : End Class
    Public Class DisableMusicFileDataRetrieval : Inherits BooleanTweak : End Class
    Public Class DisableRadioPresetRetrieval : Inherits BooleanTweak : End Class
    Public Class DisableRecentList : Inherits BooleanTweak : End Class
    Public Class DisableScriptExec : Inherits BooleanTweak : End Class
    Public Class HideAnchorWindows : Inherits BooleanTweak : End Class
    Public Class HideNetworkTab : Inherits BooleanTweak : End Class
    Public Class HidePrivacyTab : Inherits BooleanTweak : End Class
    Public Class HideSecurityTab : Inherits BooleanTweak : End Class
    Public Class LeaveScreensaverEnabled : Inherits BooleanTweak : End Class
End Namespace

Namespace SecurityTweaks
    Public Class AllowAllUpdateFeatures : Inherits BooleanTweak : End Class
    Public Class AutomaticUpdate : Inherits BooleanTweak : End Class
    Public Class DisableRegistryTools : Inherits BooleanTweak : End Class
    Public Class DisableSystemRestore : Inherits BooleanTweak : End Class
    Public Class DisableUpdateDeviceDriver : Inherits BooleanTweak : End Class
    Public Class DisableWindowsHotkeys : Inherits BooleanTweak : End Class
    Public Class FireWallEnabled : Inherits BooleanTweak : End Class
    Public Class FireWallExceptionsDisabled : Inherits BooleanTweak : End Class
    Public Class FireWallNotificationsEnabled : Inherits BooleanTweak : End Class
    Public Class FireWallPanell : Inherits BooleanTweak : End Class
    Public Class IEAskToSavePasswords : Inherits BooleanTweak : End Class
    Public Class IEClearPasswordCash : Inherits BooleanTweak : End Class
    Public Class IEEnableAutoComplete : Inherits BooleanTweak : End Class
    Public Class IEEnablePopupBlocker : Inherits BooleanTweak : End Class
    Public Class IESugestFormItems : Inherits BooleanTweak : End Class
    Public Class IESugestFormPassword : Inherits BooleanTweak : End Class
    Public Class InstallUpdatesOnShutdown : Inherits BooleanTweak : End Class
    Public Class ResetWordSettings : Inherits BooleanTweak : End Class
End Namespace

Namespace StartMenuTweaks
    Public Class CascadeControlPanel : Inherits BooleanTweak : End Class
    Public Class ClearRecentItemsOnExit : Inherits BooleanTweak : End Class
    Public Class DisableDragAndContextMenu : Inherits BooleanTweak : End Class
    Public Class DisableInteligentMenu : Inherits BooleanTweak : End Class
    Public Class DisableStartButtonBaloons : Inherits BooleanTweak : End Class
    Public Class DisableStartMenuBaloons : Inherits BooleanTweak : End Class
    Public Class DisableStartMenuSubfolders : Inherits BooleanTweak : End Class
    Public Class DontSearchCommunications : Inherits BooleanTweak : End Class
    Public Class DontSearchFavHistory : Inherits BooleanTweak : End Class
    Public Class DontSearchFiles : Inherits BooleanTweak : End Class
    Public Class DontSearchPrograms : Inherits BooleanTweak : End Class
    Public Class EnableStartMenuScroll : Inherits BooleanTweak : End Class
    Public Class HideControlPanel : Inherits BooleanTweak : End Class
    Public Class HideFavourites : Inherits BooleanTweak : End Class
    Public Class HideGames : Inherits BooleanTweak : End Class
    Public Class HideHelpPanel : Inherits BooleanTweak : End Class
    Public Class HideLogoff : Inherits BooleanTweak : End Class
    Public Class HideMuzicFolder : Inherits BooleanTweak : End Class
    Public Class HideMyComputer : Inherits BooleanTweak : End Class
    Public Class HideMyDocuments : Inherits BooleanTweak : End Class
    Public Class HideNetworkFolder : Inherits BooleanTweak : End Class
    Public Class HidePictures : Inherits BooleanTweak : End Class
    Public Class HidePrinter : Inherits BooleanTweak : End Class
    Public Class HideRun : Inherits BooleanTweak : End Class
    Public Class HideShutdown : Inherits BooleanTweak : End Class
    Public Class HighlightNewPrograms : Inherits BooleanTweak : End Class
    Public Class RemoveAllPorgams : Inherits BooleanTweak : End Class
    Public Class RemoveFrequentPorgams : Inherits BooleanTweak : End Class
    Public Class RemovePinnedPorgams : Inherits BooleanTweak : End Class
    Public Class RemoveSearchComputer : Inherits BooleanTweak : End Class
    Public Class RemoveUserFolder : Inherits BooleanTweak : End Class
    Public Class ResortStartMenu : Inherits BooleanTweak : End Class
    Public Class ShowAdminTools : Inherits BooleanTweak : End Class
End Namespace

Namespace WindowsErrorReports
    Public Class AutoCloseNonRespondingApps : Inherits BooleanTweak : End Class
    Public Class DisableErrorReporting : Inherits BooleanTweak : End Class
    Public Class IncludeKernelReport : Inherits BooleanTweak : End Class
    Public Class IncludeMicrosoftAppReport : Inherits BooleanTweak : End Class
    Public Class IncludeWinAppReport : Inherits BooleanTweak : End Class
    Public Class ShowErrorReportingWindow : Inherits BooleanTweak : End Class
End Namespace

Namespace MediaPTweakers.Backups
    Public Class DisableBackupRestore : Inherits BooleanTweak : End Class
    Public Class DisableBackupTab : Inherits BooleanTweak : End Class
    Public Class DisableBackupToCDDV : Inherits BooleanTweak : End Class
    Public Class DisableBackupToDisks : Inherits BooleanTweak : End Class
    Public Class DisableBackupToNetwork : Inherits BooleanTweak : End Class
    Public Class DisableRestoreTab : Inherits BooleanTweak : End Class
End Namespace

Namespace MediaPTweakers.ExplorerIntegration
    Public Class DisableMPMenuBar : Inherits BooleanTweak : End Class
    Public Class DisableMPThumbnails : Inherits BooleanTweak : End Class
    Public Class DisableNetworkThumbnails : Inherits BooleanTweak : End Class
End Namespace
