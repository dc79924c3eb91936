namespace Torrobex.Resources.Strings {
    /// <summary>
    ///   A strongly-typed resource class, for looking up localized strings, etc.
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    public class ProfilesResources {
        
        private static global::System.Resources.ResourceManager resourceMan;
        
        private static global::System.Globalization.CultureInfo resourceCulture;
        
        [global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
        internal ProfilesResources() {
        }
        
        /// <summary>
        ///   Returns the cached ResourceManager instance used by this class.
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        public static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("Torrobex.Resources.Strings.ProfilesResources", typeof(ProfilesResources).Assembly);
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
        
        public static string AboutTab {
            get {
                return ResourceManager.GetString("AboutTab", resourceCulture);
            }
        }
        
        public static string AcceptInvite {
            get {
                return ResourceManager.GetString("AcceptInvite", resourceCulture);
            }
        }
        
        public static string AccountExists {
            get {
                return ResourceManager.GetString("AccountExists", resourceCulture);
            }
        }
        
        public static string Address {
            get {
                return ResourceManager.GetString("Address", resourceCulture);
            }
        }
        
        public static string AlreadyFriends {
            get {
                return ResourceManager.GetString("AlreadyFriends", resourceCulture);
            }
        }
        
        public static string AttentionBackup {
            get {
                return ResourceManager.GetString("AttentionBackup", resourceCulture);
            }
        }
        
        public static string Away {
            get {
                return ResourceManager.GetString("Away", resourceCulture);
            }
        }
        
        public static string Birthday {
            get {
                return ResourceManager.GetString("Birthday", resourceCulture);
            }
        }
        
        public static string BroadcastAlreadyExist {
            get {
                return ResourceManager.GetString("BroadcastAlreadyExist", resourceCulture);
            }
        }
        
        public static string ChatsTab {
            get {
                return ResourceManager.GetString("ChatsTab", resourceCulture);
            }
        }
        
        public static string DeleteGroup {
            get {
                return ResourceManager.GetString("DeleteGroup", resourceCulture);
            }
        }
        
        public static string EMailCodeSent {
            get {
                return ResourceManager.GetString("EMailCodeSent", resourceCulture);
            }
        }
        
        public static string Email {
            get {
                return ResourceManager.GetString("Email", resourceCulture);
            }
        }
        
        public static string EmptyFeedback {
            get {
                return ResourceManager.GetString("EmptyFeedback", resourceCulture);
            }
        }
        
        public static string EmptyInput {
            get {
                return ResourceManager.GetString("EmptyInput", resourceCulture);
            }
        }
        
        public static string EnterPassword {
            get {
                return ResourceManager.GetString("EnterPassword", resourceCulture);
            }
        }
        
        public static string FailedInvite {
            get {
                return ResourceManager.GetString("FailedInvite", resourceCulture);
            }
        }
        
        public static string FeedbackNotSended {
            get {
                return ResourceManager.GetString("FeedbackNotSended", resourceCulture);
            }
        }
        
        public static string FeedbackSent {
            get {
                return ResourceManager.GetString("FeedbackSent", resourceCulture);
            }
        }
        
        public static string Followers {
            get {
                return ResourceManager.GetString("Followers", resourceCulture);
            }
        }
        
        public static string Following {
            get {
                return ResourceManager.GetString("Following", resourceCulture);
            }
        }
        
        public static string FriendsTab {
            get {
                return ResourceManager.GetString("FriendsTab", resourceCulture);
            }
        }
        
        public static string GroupAlreadyExist {
            get {
                return ResourceManager.GetString("GroupAlreadyExist", resourceCulture);
            }
        }
        
        public static string GroupInputHint {
            get {
                return ResourceManager.GetString("GroupInputHint", resourceCulture);
            }
        }
        
        public static string GroupPicture {
            get {
                return ResourceManager.GetString("GroupPicture", resourceCulture);
            }
        }
        
        public static string Hobbys {
            get {
                return ResourceManager.GetString("Hobbys", resourceCulture);
            }
        }
        
        public static string Homepage {
            get {
                return ResourceManager.GetString("Homepage", resourceCulture);
            }
        }
        
        public static string InvalidMail {
            get {
                return ResourceManager.GetString("InvalidMail", resourceCulture);
            }
        }
        
        public static string InviteExists {
            get {
                return ResourceManager.GetString("InviteExists", resourceCulture);
            }
        }
        
        public static string InviteFrom {
            get {
                return ResourceManager.GetString("InviteFrom", resourceCulture);
            }
        }
        
        public static string InviteSaved {
            get {
                return ResourceManager.GetString("InviteSaved", resourceCulture);
            }
        }
        
        public static string InviteSended {
            get {
                return ResourceManager.GetString("InviteSended", resourceCulture);
            }
        }
        
        public static string InviteTo {
            get {
                return ResourceManager.GetString("InviteTo", resourceCulture);
            }
        }
        
        public static string LoadInvite {
            get {
                return ResourceManager.GetString("LoadInvite", resourceCulture);
            }
        }
        
        public static string Location {
            get {
                return ResourceManager.GetString("Location", resourceCulture);
            }
        }
        
        public static string LocationDesktop {
            get {
                return ResourceManager.GetString("LocationDesktop", resourceCulture);
            }
        }
        
        public static string LocationNotAllowed {
            get {
                return ResourceManager.GetString("LocationNotAllowed", resourceCulture);
            }
        }
        
        public static string LocationNotAvailable {
            get {
                return ResourceManager.GetString("LocationNotAvailable", resourceCulture);
            }
        }
        
        public static string LoginAnon {
            get {
                return ResourceManager.GetString("LoginAnon", resourceCulture);
            }
        }
        
        public static string LoginMail {
            get {
                return ResourceManager.GetString("LoginMail", resourceCulture);
            }
        }
        
        public static string MailHint {
            get {
                return ResourceManager.GetString("MailHint", resourceCulture);
            }
        }
        
        public static string More {
            get {
                return ResourceManager.GetString("More", resourceCulture);
            }
        }
        
        public static string MoreTab {
            get {
                return ResourceManager.GetString("MoreTab", resourceCulture);
            }
        }
        
        public static string Music {
            get {
                return ResourceManager.GetString("Music", resourceCulture);
            }
        }
        
        public static string NearbyTab {
            get {
                return ResourceManager.GetString("NearbyTab", resourceCulture);
            }
        }
        
        public static string Next {
            get {
                return ResourceManager.GetString("Next", resourceCulture);
            }
        }
        
        public static string NextToYou {
            get {
                return ResourceManager.GetString("NextToYou", resourceCulture);
            }
        }
        
        public static string NoGroupName {
            get {
                return ResourceManager.GetString("NoGroupName", resourceCulture);
            }
        }
        
        public static string NotSpecified {
            get {
                return ResourceManager.GetString("NotSpecified", resourceCulture);
            }
        }
        
        public static string NothingFound {
            get {
                return ResourceManager.GetString("NothingFound", resourceCulture);
            }
        }
        
        public static string OnlyVisibleForFriends {
            get {
                return ResourceManager.GetString("OnlyVisibleForFriends", resourceCulture);
            }
        }
        
        public static string PassHint {
            get {
                return ResourceManager.GetString("PassHint", resourceCulture);
            }
        }
        
        public static string Phone1 {
            get {
                return ResourceManager.GetString("Phone1", resourceCulture);
            }
        }
        
        public static string Phone2 {
            get {
                return ResourceManager.GetString("Phone2", resourceCulture);
            }
        }
        
        public static string ProfileSettings {
            get {
                return ResourceManager.GetString("ProfileSettings", resourceCulture);
            }
        }
        
        public static string RemoveFromGroup {
            get {
                return ResourceManager.GetString("RemoveFromGroup", resourceCulture);
            }
        }
        
        public static string RequestFriendship {
            get {
                return ResourceManager.GetString("RequestFriendship", resourceCulture);
            }
        }
        
        public static string Resend {
            get {
                return ResourceManager.GetString("Resend", resourceCulture);
            }
        }
        
        public static string SavingGroup {
            get {
                return ResourceManager.GetString("SavingGroup", resourceCulture);
            }
        }
        
        public static string SearchFriends {
            get {
                return ResourceManager.GetString("SearchFriends", resourceCulture);
            }
        }
        
        public static string SearchLocation {
            get {
                return ResourceManager.GetString("SearchLocation", resourceCulture);
            }
        }
        
        public static string SelectMembers {
            get {
                return ResourceManager.GetString("SelectMembers", resourceCulture);
            }
        }
        
        public static string SendMailFailed {
            get {
                return ResourceManager.GetString("SendMailFailed", resourceCulture);
            }
        }
        
        public static string SendPhoneFailed {
            get {
                return ResourceManager.GetString("SendPhoneFailed", resourceCulture);
            }
        }
        
        public static string SendPhoneVerification {
            get {
                return ResourceManager.GetString("SendPhoneVerification", resourceCulture);
            }
        }
        
        public static string SendVerificationMail {
            get {
                return ResourceManager.GetString("SendVerificationMail", resourceCulture);
            }
        }
        
        public static string ShareLocation {
            get {
                return ResourceManager.GetString("ShareLocation", resourceCulture);
            }
        }
        
        public static string ThisAndThat {
            get {
                return ResourceManager.GetString("ThisAndThat", resourceCulture);
            }
        }
        
        public static string TimelineTab {
            get {
                return ResourceManager.GetString("TimelineTab", resourceCulture);
            }
        }
        
        public static string VerificationCode {
            get {
                return ResourceManager.GetString("VerificationCode", resourceCulture);
            }
        }
        
        public static string VerificationFailed {
            get {
                return ResourceManager.GetString("VerificationFailed", resourceCulture);
            }
        }
        
        public static string VerificationPasswordFailed {
            get {
                return ResourceManager.GetString("VerificationPasswordFailed", resourceCulture);
            }
        }
        
        public static string VerificationSucceeded {
            get {
                return ResourceManager.GetString("VerificationSucceeded", resourceCulture);
            }
        }
        
        public static string VerifyAuth {
            get {
                return ResourceManager.GetString("VerifyAuth", resourceCulture);
            }
        }
        
        public static string WaitConfirm {
            get {
                return ResourceManager.GetString("WaitConfirm", resourceCulture);
            }
        }
    }
}
