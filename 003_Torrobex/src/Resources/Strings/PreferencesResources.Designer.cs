namespace Torrobex.Resources.Strings {
    /// <summary>
    ///   A strongly-typed resource class, for looking up localized strings, etc.
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    public class PreferencesResources {
        
        private static global::System.Resources.ResourceManager resourceMan;
        
        private static global::System.Globalization.CultureInfo resourceCulture;
        
        [global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
        internal PreferencesResources() {
        }
        
        /// <summary>
        ///   Returns the cached ResourceManager instance used by this class.
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        public static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("Torrobex.Resources.Strings.PreferencesResources", typeof(PreferencesResources).Assembly);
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
        
        public static string AllowShare {
            get {
                return ResourceManager.GetString("AllowShare", resourceCulture);
            }
        }
        
        public static string AppLock {
            get {
                return ResourceManager.GetString("AppLock", resourceCulture);
            }
        }
        
        public static string AppLockAuth {
            get {
                return ResourceManager.GetString("AppLockAuth", resourceCulture);
            }
        }
        
        public static string AppLockFailed {
            get {
                return ResourceManager.GetString("AppLockFailed", resourceCulture);
            }
        }
        
        public static string CHATDATAUSAGE_audio {
            get {
                return ResourceManager.GetString("CHATDATAUSAGE_audio", resourceCulture);
            }
        }
        
        public static string CHATDATAUSAGE_files {
            get {
                return ResourceManager.GetString("CHATDATAUSAGE_files", resourceCulture);
            }
        }
        
        public static string CHATDATAUSAGE_images {
            get {
                return ResourceManager.GetString("CHATDATAUSAGE_images", resourceCulture);
            }
        }
        
        public static string CHATDATAUSAGE_video {
            get {
                return ResourceManager.GetString("CHATDATAUSAGE_video", resourceCulture);
            }
        }
        
        public static string CallNotifications {
            get {
                return ResourceManager.GetString("CallNotifications", resourceCulture);
            }
        }
        
        public static string CallNotificationsSum {
            get {
                return ResourceManager.GetString("CallNotificationsSum", resourceCulture);
            }
        }
        
        public static string ConnectDesktop {
            get {
                return ResourceManager.GetString("ConnectDesktop", resourceCulture);
            }
        }
        
        public static string Coverimage {
            get {
                return ResourceManager.GetString("Coverimage", resourceCulture);
            }
        }
        
        public static string CreateNewShortcuts {
            get {
                return ResourceManager.GetString("CreateNewShortcuts", resourceCulture);
            }
        }
        
        public static string DatausageAllmedia {
            get {
                return ResourceManager.GetString("DatausageAllmedia", resourceCulture);
            }
        }
        
        public static string DatausageNomedia {
            get {
                return ResourceManager.GetString("DatausageNomedia", resourceCulture);
            }
        }
        
        public static string DesktopPassword {
            get {
                return ResourceManager.GetString("DesktopPassword", resourceCulture);
            }
        }
        
        public static string HandleSettings {
            get {
                return ResourceManager.GetString("HandleSettings", resourceCulture);
            }
        }
        
        public static string HeaderCalls {
            get {
                return ResourceManager.GetString("HeaderCalls", resourceCulture);
            }
        }
        
        public static string HeaderCommon {
            get {
                return ResourceManager.GetString("HeaderCommon", resourceCulture);
            }
        }
        
        public static string HeaderConversations {
            get {
                return ResourceManager.GetString("HeaderConversations", resourceCulture);
            }
        }
        
        public static string HeaderHelp {
            get {
                return ResourceManager.GetString("HeaderHelp", resourceCulture);
            }
        }
        
        public static string HeaderNotifications {
            get {
                return ResourceManager.GetString("HeaderNotifications", resourceCulture);
            }
        }
        
        public static string HeaderProfile {
            get {
                return ResourceManager.GetString("HeaderProfile", resourceCulture);
            }
        }
        
        public static string HeaderSecurity {
            get {
                return ResourceManager.GetString("HeaderSecurity", resourceCulture);
            }
        }
        
        public static string InviteNotifications {
            get {
                return ResourceManager.GetString("InviteNotifications", resourceCulture);
            }
        }
        
        public static string InviteNotificationsSum {
            get {
                return ResourceManager.GetString("InviteNotificationsSum", resourceCulture);
            }
        }
        
        public static string KeepAlive {
            get {
                return ResourceManager.GetString("KeepAlive", resourceCulture);
            }
        }
        
        public static string MessageNotifications {
            get {
                return ResourceManager.GetString("MessageNotifications", resourceCulture);
            }
        }
        
        public static string MessageNotificationsSum {
            get {
                return ResourceManager.GetString("MessageNotificationsSum", resourceCulture);
            }
        }
        
        public static string PostsNotifications {
            get {
                return ResourceManager.GetString("PostsNotifications", resourceCulture);
            }
        }
        
        public static string PostsNotificationsSum {
            get {
                return ResourceManager.GetString("PostsNotificationsSum", resourceCulture);
            }
        }
        
        public static string Profileimage {
            get {
                return ResourceManager.GetString("Profileimage", resourceCulture);
            }
        }
        
        public static string Profilename {
            get {
                return ResourceManager.GetString("Profilename", resourceCulture);
            }
        }
        
        public static string ProgressNotifications {
            get {
                return ResourceManager.GetString("ProgressNotifications", resourceCulture);
            }
        }
        
        public static string ReadedNotifications {
            get {
                return ResourceManager.GetString("ReadedNotifications", resourceCulture);
            }
        }
        
        public static string ReadedNotificationsSum {
            get {
                return ResourceManager.GetString("ReadedNotificationsSum", resourceCulture);
            }
        }
        
        public static string Synchronization {
            get {
                return ResourceManager.GetString("Synchronization", resourceCulture);
            }
        }
        
        public static string WarningNotifications {
            get {
                return ResourceManager.GetString("WarningNotifications", resourceCulture);
            }
        }
        
        public static string WarningNotificationsSum {
            get {
                return ResourceManager.GetString("WarningNotificationsSum", resourceCulture);
            }
        }
    }
}
