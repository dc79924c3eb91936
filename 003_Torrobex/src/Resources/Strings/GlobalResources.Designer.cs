namespace Torrobex.Resources.Strings {
    /// <summary>
    ///   A strongly-typed resource class, for looking up localized strings, etc.
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    public class GlobalResources {
        
        private static global::System.Resources.ResourceManager resourceMan;
        
        private static global::System.Globalization.CultureInfo resourceCulture;
        
        [global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
        internal GlobalResources() {
        }
        
        /// <summary>
        ///   Returns the cached ResourceManager instance used by this class.
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        public static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("Torrobex.Resources.Strings.GlobalResources", typeof(GlobalResources).Assembly);
                    resourceMan = temp;
                }
                return resourceMan;
            }
        }
        
        /// <summary>
        ///   Overrides the current thread's CurrentUICulture property for all
        ///   resource lookups using this strongly typed resource class.
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        public static global::System.Globalization.CultureInfo Culture {
            get {
                return resourceCulture;
            }
            set {
                resourceCulture = value;
            }
        }
        
        public static string AcceptInvite {
            get {
                return ResourceManager.GetString("AcceptInvite", resourceCulture);
            }
        }
        
        public static string AcceptedInvites {
            get {
                return ResourceManager.GetString("AcceptedInvites", resourceCulture);
            }
        }
        
        public static string Active {
            get {
                return ResourceManager.GetString("Active", resourceCulture);
            }
        }
        
        public static string AddBbutton {
            get {
                return ResourceManager.GetString("AddBbutton", resourceCulture);
            }
        }
        
        public static string AllImages {
            get {
                return ResourceManager.GetString("AllImages", resourceCulture);
            }
        }
        
        public static string AllVideos {
            get {
                return ResourceManager.GetString("AllVideos", resourceCulture);
            }
        }
        
        public static string Answer {
            get {
                return ResourceManager.GetString("Answer", resourceCulture);
            }
        }
        
        public static string AppHasRestrictions {
            get {
                return ResourceManager.GetString("AppHasRestrictions", resourceCulture);
            }
        }
        
        public static string Audio {
            get {
                return ResourceManager.GetString("Audio", resourceCulture);
            }
        }
        
        public static string AudioCallNotSupported {
            get {
                return ResourceManager.GetString("AudioCallNotSupported", resourceCulture);
            }
        }
        
        public static string AudioTab {
            get {
                return ResourceManager.GetString("AudioTab", resourceCulture);
            }
        }
        
        public static string Audios {
            get {
                return ResourceManager.GetString("Audios", resourceCulture);
            }
        }
        
        public static string AuthError {
            get {
                return ResourceManager.GetString("AuthError", resourceCulture);
            }
        }
        
        public static string AuthFailed {
            get {
                return ResourceManager.GetString("AuthFailed", resourceCulture);
            }
        }
        
        public static string AuthThisUser {
            get {
                return ResourceManager.GetString("AuthThisUser", resourceCulture);
            }
        }
        
        public static string Calling {
            get {
                return ResourceManager.GetString("Calling", resourceCulture);
            }
        }
        
        public static string Cancel {
            get {
                return ResourceManager.GetString("Cancel", resourceCulture);
            }
        }
        
        public static string ChangeOnlineState1 {
            get {
                return ResourceManager.GetString("ChangeOnlineState1", resourceCulture);
            }
        }
        
        public static string ChangeOnlineState2 {
            get {
                return ResourceManager.GetString("ChangeOnlineState2", resourceCulture);
            }
        }
        
        public static string CommingSoon {
            get {
                return ResourceManager.GetString("CommingSoon", resourceCulture);
            }
        }
        
        public static string ConnectMe {
            get {
                return ResourceManager.GetString("ConnectMe", resourceCulture);
            }
        }
        
        public static string Connected {
            get {
                return ResourceManager.GetString("Connected", resourceCulture);
            }
        }
        
        public static string Connecting {
            get {
                return ResourceManager.GetString("Connecting", resourceCulture);
            }
        }
        
        public static string Copied {
            get {
                return ResourceManager.GetString("Copied", resourceCulture);
            }
        }
        
        public static string Current {
            get {
                return ResourceManager.GetString("Current", resourceCulture);
            }
        }
        
        public static string DeleteChat {
            get {
                return ResourceManager.GetString("DeleteChat", resourceCulture);
            }
        }
        
        public static string DeleteComplete {
            get {
                return ResourceManager.GetString("DeleteComplete", resourceCulture);
            }
        }
        
        public static string DeleteCompleteAccount {
            get {
                return ResourceManager.GetString("DeleteCompleteAccount", resourceCulture);
            }
        }
        
        public static string DeleteDesktop {
            get {
                return ResourceManager.GetString("DeleteDesktop", resourceCulture);
            }
        }
        
        public static string DeleteFriend {
            get {
                return ResourceManager.GetString("DeleteFriend", resourceCulture);
            }
        }
        
        public static string DeleteLogs {
            get {
                return ResourceManager.GetString("DeleteLogs", resourceCulture);
            }
        }
        
        public static string DeleteMessages {
            get {
                return ResourceManager.GetString("DeleteMessages", resourceCulture);
            }
        }
        
        public static string DeletePost {
            get {
                return ResourceManager.GetString("DeletePost", resourceCulture);
            }
        }
        
        public static string DeletePosts {
            get {
                return ResourceManager.GetString("DeletePosts", resourceCulture);
            }
        }
        
        public static string DenyInvite {
            get {
                return ResourceManager.GetString("DenyInvite", resourceCulture);
            }
        }
        
        public static string Desktops {
            get {
                return ResourceManager.GetString("Desktops", resourceCulture);
            }
        }
        
        public static string DeviceChanged {
            get {
                return ResourceManager.GetString("DeviceChanged", resourceCulture);
            }
        }
        
        public static string DisableAdblocker {
            get {
                return ResourceManager.GetString("DisableAdblocker", resourceCulture);
            }
        }
        
        public static string DisableAutoControl {
            get {
                return ResourceManager.GetString("DisableAutoControl", resourceCulture);
            }
        }
        
        public static string DisableClean {
            get {
                return ResourceManager.GetString("DisableClean", resourceCulture);
            }
        }
        
        public static string DoubleOptIn {
            get {
                return ResourceManager.GetString("DoubleOptIn", resourceCulture);
            }
        }
        
        public static string Download {
            get {
                return ResourceManager.GetString("Download", resourceCulture);
            }
        }
        
        public static string DownloadFrom {
            get {
                return ResourceManager.GetString("DownloadFrom", resourceCulture);
            }
        }
        
        public static string EditUsers {
            get {
                return ResourceManager.GetString("EditUsers", resourceCulture);
            }
        }
        
        public static string EmptyChat {
            get {
                return ResourceManager.GetString("EmptyChat", resourceCulture);
            }
        }
        
        public static string EmptyPosts {
            get {
                return ResourceManager.GetString("EmptyPosts", resourceCulture);
            }
        }
        
        public static string EnableBackOrStart {
            get {
                return ResourceManager.GetString("EnableBackOrStart", resourceCulture);
            }
        }
        
        public static string Endless {
            get {
                return ResourceManager.GetString("Endless", resourceCulture);
            }
        }
        
        public static string EnterPassword {
            get {
                return ResourceManager.GetString("EnterPassword", resourceCulture);
            }
        }
        
        public static string Error {
            get {
                return ResourceManager.GetString("Error", resourceCulture);
            }
        }
        
        public static string ExtraSettings {
            get {
                return ResourceManager.GetString("ExtraSettings", resourceCulture);
            }
        }
        
        public static string Feedback {
            get {
                return ResourceManager.GetString("Feedback", resourceCulture);
            }
        }
        
        public static string FeedbackDescription {
            get {
                return ResourceManager.GetString("FeedbackDescription", resourceCulture);
            }
        }
        
        public static string File {
            get {
                return ResourceManager.GetString("File", resourceCulture);
            }
        }
        
        public static string FileTab {
            get {
                return ResourceManager.GetString("FileTab", resourceCulture);
            }
        }
        
        public static string Files {
            get {
                return ResourceManager.GetString("Files", resourceCulture);
            }
        }
        
        public static string GDPRMustOnline {
            get {
                return ResourceManager.GetString("GDPRMustOnline", resourceCulture);
            }
        }
        
        public static string GenerateCode {
            get {
                return ResourceManager.GetString("GenerateCode", resourceCulture);
            }
        }
        
        public static string GoogleNotInstalled {
            get {
                return ResourceManager.GetString("GoogleNotInstalled", resourceCulture);
            }
        }
        
        public static string GotoSettings {
            get {
                return ResourceManager.GetString("GotoSettings", resourceCulture);
            }
        }
        
        public static string GroupDeleted {
            get {
                return ResourceManager.GetString("GroupDeleted", resourceCulture);
            }
        }
        
        public static string Image {
            get {
                return ResourceManager.GetString("Image", resourceCulture);
            }
        }
        
        public static string ImageCount {
            get {
                return ResourceManager.GetString("ImageCount", resourceCulture);
            }
        }
        
        public static string Incoming {
            get {
                return ResourceManager.GetString("Incoming", resourceCulture);
            }
        }
        
        public static string IncomingAudiocall {
            get {
                return ResourceManager.GetString("IncomingAudiocall", resourceCulture);
            }
        }
        
        public static string IncomingVideocall {
            get {
                return ResourceManager.GetString("IncomingVideocall", resourceCulture);
            }
        }
        
        public static string InviteAFriend {
            get {
                return ResourceManager.GetString("InviteAFriend", resourceCulture);
            }
        }
        
        public static string Invites {
            get {
                return ResourceManager.GetString("Invites", resourceCulture);
            }
        }
        
        public static string IsBackgroundRestricted {
            get {
                return ResourceManager.GetString("IsBackgroundRestricted", resourceCulture);
            }
        }
        
        public static string IsDataRestricted {
            get {
                return ResourceManager.GetString("IsDataRestricted", resourceCulture);
            }
        }
        
        public static string KeepDatas {
            get {
                return ResourceManager.GetString("KeepDatas", resourceCulture);
            }
        }
        
        public static string LastMonth {
            get {
                return ResourceManager.GetString("LastMonth", resourceCulture);
            }
        }
        
        public static string LastSeen {
            get {
                return ResourceManager.GetString("LastSeen", resourceCulture);
            }
        }
        
        public static string Licenses {
            get {
                return ResourceManager.GetString("Licenses", resourceCulture);
            }
        }
        
        public static string Lifetime {
            get {
                return ResourceManager.GetString("Lifetime", resourceCulture);
            }
        }
        
        public static string Location {
            get {
                return ResourceManager.GetString("Location", resourceCulture);
            }
        }
        
        public static string ManufacturerSettingsNotNeeded {
            get {
                return ResourceManager.GetString("ManufacturerSettingsNotNeeded", resourceCulture);
            }
        }
        
        public static string MarkAllAsReaded {
            get {
                return ResourceManager.GetString("MarkAllAsReaded", resourceCulture);
            }
        }
        
        public static string Medias {
            get {
                return ResourceManager.GetString("Medias", resourceCulture);
            }
        }
        
        public static string MediasNotFound {
            get {
                return ResourceManager.GetString("MediasNotFound", resourceCulture);
            }
        }
        
        public static string MediumNotExists {
            get {
                return ResourceManager.GetString("MediumNotExists", resourceCulture);
            }
        }
        
        public static string MissedCallMessage {
            get {
                return ResourceManager.GetString("MissedCallMessage", resourceCulture);
            }
        }
        
        public static string NewDesktop {
            get {
                return ResourceManager.GetString("NewDesktop", resourceCulture);
            }
        }
        
        public static string NewGroupCreated {
            get {
                return ResourceManager.GetString("NewGroupCreated", resourceCulture);
            }
        }
        
        public static string News {
            get {
                return ResourceManager.GetString("News", resourceCulture);
            }
        }
        
        public static string No {
            get {
                return ResourceManager.GetString("No", resourceCulture);
            }
        }
        
        public static string NoAnswer {
            get {
                return ResourceManager.GetString("NoAnswer", resourceCulture);
            }
        }
        
        public static string NoCameraApp {
            get {
                return ResourceManager.GetString("NoCameraApp", resourceCulture);
            }
        }
        
        public static string NoGroupMember {
            get {
                return ResourceManager.GetString("NoGroupMember", resourceCulture);
            }
        }
        
        public static string NoInvites {
            get {
                return ResourceManager.GetString("NoInvites", resourceCulture);
            }
        }
        
        public static string NoLongerActive {
            get {
                return ResourceManager.GetString("NoLongerActive", resourceCulture);
            }
        }
        
        public static string NoLongerInGroup {
            get {
                return ResourceManager.GetString("NoLongerInGroup", resourceCulture);
            }
        }
        
        public static string NoMapsApp {
            get {
                return ResourceManager.GetString("NoMapsApp", resourceCulture);
            }
        }
        
        public static string NoNetwork {
            get {
                return ResourceManager.GetString("NoNetwork", resourceCulture);
            }
        }
        
        public static string NoPostWritten {
            get {
                return ResourceManager.GetString("NoPostWritten", resourceCulture);
            }
        }
        
        public static string NoRegistrationNeeded {
            get {
                return ResourceManager.GetString("NoRegistrationNeeded", resourceCulture);
            }
        }
        
        public static string NoUpdateAvailable {
            get {
                return ResourceManager.GetString("NoUpdateAvailable", resourceCulture);
            }
        }
        
        public static string NotAcceptedInvites {
            get {
                return ResourceManager.GetString("NotAcceptedInvites", resourceCulture);
            }
        }
        
        public static string NotInFriendlist {
            get {
                return ResourceManager.GetString("NotInFriendlist", resourceCulture);
            }
        }
        
        public static string NotInTheEU {
            get {
                return ResourceManager.GetString("NotInTheEU", resourceCulture);
            }
        }
        
        public static string NotShowAgain {
            get {
                return ResourceManager.GetString("NotShowAgain", resourceCulture);
            }
        }
        
        public static string Offline {
            get {
                return ResourceManager.GetString("Offline", resourceCulture);
            }
        }
        
        public static string Ok {
            get {
                return ResourceManager.GetString("Ok", resourceCulture);
            }
        }
        
        public static string Online {
            get {
                return ResourceManager.GetString("Online", resourceCulture);
            }
        }
        
        public static string Outgoing {
            get {
                return ResourceManager.GetString("Outgoing", resourceCulture);
            }
        }
        
        public static string Page {
            get {
                return ResourceManager.GetString("Page", resourceCulture);
            }
        }
        
        public static string PermissionCamera {
            get {
                return ResourceManager.GetString("PermissionCamera", resourceCulture);
            }
        }
        
        public static string PermissionDisk {
            get {
                return ResourceManager.GetString("PermissionDisk", resourceCulture);
            }
        }
        
        public static string PermissionLocation {
            get {
                return ResourceManager.GetString("PermissionLocation", resourceCulture);
            }
        }
        
        public static string PermissionLocationBackground {
            get {
                return ResourceManager.GetString("PermissionLocationBackground", resourceCulture);
            }
        }
        
        public static string PermissionLocationCalc {
            get {
                return ResourceManager.GetString("PermissionLocationCalc", resourceCulture);
            }
        }
        
        public static string PermissionMicrophone {
            get {
                return ResourceManager.GetString("PermissionMicrophone", resourceCulture);
            }
        }
        
        public static string PermissionOverlay {
            get {
                return ResourceManager.GetString("PermissionOverlay", resourceCulture);
            }
        }
        
        public static string PermissionVideo {
            get {
                return ResourceManager.GetString("PermissionVideo", resourceCulture);
            }
        }
        
        public static string PictureTab {
            get {
                return ResourceManager.GetString("PictureTab", resourceCulture);
            }
        }
        
        public static string Pictures {
            get {
                return ResourceManager.GetString("Pictures", resourceCulture);
            }
        }
        
        public static string PleaseConnect {
            get {
                return ResourceManager.GetString("PleaseConnect", resourceCulture);
            }
        }
        
        public static string PleaseRestart {
            get {
                return ResourceManager.GetString("PleaseRestart", resourceCulture);
            }
        }
        
        public static string PopupReject {
            get {
                return ResourceManager.GetString("PopupReject", resourceCulture);
            }
        }
        
        public static string PostError {
            get {
                return ResourceManager.GetString("PostError", resourceCulture);
            }
        }
        
        public static string PowerWarning {
            get {
                return ResourceManager.GetString("PowerWarning", resourceCulture);
            }
        }
        
        public static string PrepareInvite {
            get {
                return ResourceManager.GetString("PrepareInvite", resourceCulture);
            }
        }
        
        public static string Quality {
            get {
                return ResourceManager.GetString("Quality", resourceCulture);
            }
        }
        
        public static string QualityFull {
            get {
                return ResourceManager.GetString("QualityFull", resourceCulture);
            }
        }
        
        public static string QualityHigh {
            get {
                return ResourceManager.GetString("QualityHigh", resourceCulture);
            }
        }
        
        public static string QualityLow {
            get {
                return ResourceManager.GetString("QualityLow", resourceCulture);
            }
        }
        
        public static string QualityMedium {
            get {
                return ResourceManager.GetString("QualityMedium", resourceCulture);
            }
        }
        
        public static string RateThisApp {
            get {
                return ResourceManager.GetString("RateThisApp", resourceCulture);
            }
        }
        
        public static string RecentInvites {
            get {
                return ResourceManager.GetString("RecentInvites", resourceCulture);
            }
        }
        
        public static string RejectedCall {
            get {
                return ResourceManager.GetString("RejectedCall", resourceCulture);
            }
        }
        
        public static string RestartAppAfterChangeSettings {
            get {
                return ResourceManager.GetString("RestartAppAfterChangeSettings", resourceCulture);
            }
        }
        
        public static string Save {
            get {
                return ResourceManager.GetString("Save", resourceCulture);
            }
        }
        
        public static string Saved {
            get {
                return ResourceManager.GetString("Saved", resourceCulture);
            }
        }
        
        public static string SearchMinimum {
            get {
                return ResourceManager.GetString("SearchMinimum", resourceCulture);
            }
        }
        
        public static string SelectedItems {
            get {
                return ResourceManager.GetString("SelectedItems", resourceCulture);
            }
        }
        
        public static string Self {
            get {
                return ResourceManager.GetString("Self", resourceCulture);
            }
        }
        
        public static string SelfCall {
            get {
                return ResourceManager.GetString("SelfCall", resourceCulture);
            }
        }
        
        public static string SelfOffline {
            get {
                return ResourceManager.GetString("SelfOffline", resourceCulture);
            }
        }
        
        public static string Send {
            get {
                return ResourceManager.GetString("Send", resourceCulture);
            }
        }
        
        public static string SendInfo {
            get {
                return ResourceManager.GetString("SendInfo", resourceCulture);
            }
        }
        
        public static string SendSuccess {
            get {
                return ResourceManager.GetString("SendSuccess", resourceCulture);
            }
        }
        
        public static string SettingsOpenError {
            get {
                return ResourceManager.GetString("SettingsOpenError", resourceCulture);
            }
        }
        
        public static string ShareWith {
            get {
                return ResourceManager.GetString("ShareWith", resourceCulture);
            }
        }
        
        public static string ShowDemoModeOff {
            get {
                return ResourceManager.GetString("ShowDemoModeOff", resourceCulture);
            }
        }
        
        public static string ShowDemoModeOn {
            get {
                return ResourceManager.GetString("ShowDemoModeOn", resourceCulture);
            }
        }
        
        public static string ShowWarnings {
            get {
                return ResourceManager.GetString("ShowWarnings", resourceCulture);
            }
        }
        
        public static string Size {
            get {
                return ResourceManager.GetString("Size", resourceCulture);
            }
        }
        
        public static string State {
            get {
                return ResourceManager.GetString("State", resourceCulture);
            }
        }
        
        public static string StateInputHint {
            get {
                return ResourceManager.GetString("StateInputHint", resourceCulture);
            }
        }
        
        public static string StatusConnected {
            get {
                return ResourceManager.GetString("StatusConnected", resourceCulture);
            }
        }
        
        public static string StatusDefault {
            get {
                return ResourceManager.GetString("StatusDefault", resourceCulture);
            }
        }
        
        public static string StatusReady {
            get {
                return ResourceManager.GetString("StatusReady", resourceCulture);
            }
        }
        
        public static string SuccessfullCallAudio {
            get {
                return ResourceManager.GetString("SuccessfullCallAudio", resourceCulture);
            }
        }
        
        public static string SuccessfullCallVideo {
            get {
                return ResourceManager.GetString("SuccessfullCallVideo", resourceCulture);
            }
        }
        
        public static string Talking {
            get {
                return ResourceManager.GetString("Talking", resourceCulture);
            }
        }
        
        public static string TapToSelect {
            get {
                return ResourceManager.GetString("TapToSelect", resourceCulture);
            }
        }
        
        public static string TermsPrivacy {
            get {
                return ResourceManager.GetString("TermsPrivacy", resourceCulture);
            }
        }
        
        public static string TheCodeIs {
            get {
                return ResourceManager.GetString("TheCodeIs", resourceCulture);
            }
        }
        
        public static string ThisMonth {
            get {
                return ResourceManager.GetString("ThisMonth", resourceCulture);
            }
        }
        
        public static string ThisWeek {
            get {
                return ResourceManager.GetString("ThisWeek", resourceCulture);
            }
        }
        
        public static string ToOldVersion {
            get {
                return ResourceManager.GetString("ToOldVersion", resourceCulture);
            }
        }
        
        public static string TryAgain {
            get {
                return ResourceManager.GetString("TryAgain", resourceCulture);
            }
        }
        
        public static string UnknownUser {
            get {
                return ResourceManager.GetString("UnknownUser", resourceCulture);
            }
        }
        
        public static string UnsupportedFormat {
            get {
                return ResourceManager.GetString("UnsupportedFormat", resourceCulture);
            }
        }
        
        public static string UpdateFailed {
            get {
                return ResourceManager.GetString("UpdateFailed", resourceCulture);
            }
        }
        
        public static string Upload {
            get {
                return ResourceManager.GetString("Upload", resourceCulture);
            }
        }
        
        public static string UploadTo {
            get {
                return ResourceManager.GetString("UploadTo", resourceCulture);
            }
        }
        
        public static string UserAddedToGroup {
            get {
                return ResourceManager.GetString("UserAddedToGroup", resourceCulture);
            }
        }
        
        public static string UsersOnline {
            get {
                return ResourceManager.GetString("UsersOnline", resourceCulture);
            }
        }
        
        public static string ValidUntil {
            get {
                return ResourceManager.GetString("ValidUntil", resourceCulture);
            }
        }
        
        public static string Version {
            get {
                return ResourceManager.GetString("Version", resourceCulture);
            }
        }
        
        public static string Video {
            get {
                return ResourceManager.GetString("Video", resourceCulture);
            }
        }
        
        public static string VideoCallNotSupported {
            get {
                return ResourceManager.GetString("VideoCallNotSupported", resourceCulture);
            }
        }
        
        public static string VideoTab {
            get {
                return ResourceManager.GetString("VideoTab", resourceCulture);
            }
        }
        
        public static string Videos {
            get {
                return ResourceManager.GetString("Videos", resourceCulture);
            }
        }
        
        public static string Warnings {
            get {
                return ResourceManager.GetString("Warnings", resourceCulture);
            }
        }
        
        public static string Yes {
            get {
                return ResourceManager.GetString("Yes", resourceCulture);
            }
        }
        
        public static string Yesterday {
            get {
                return ResourceManager.GetString("Yesterday", resourceCulture);
            }
        }
        
        public static string You {
            get {
                return ResourceManager.GetString("You", resourceCulture);
            }
        }
    }
}
