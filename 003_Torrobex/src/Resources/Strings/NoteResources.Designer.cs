namespace Torrobex.Resources.Strings {
    /// <summary>
    ///   A strongly-typed resource class, for looking up localized strings, etc.
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    public class NoteResources {
        
        private static global::System.Resources.ResourceManager resourceMan;
        
        private static global::System.Globalization.CultureInfo resourceCulture;
        
        [global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
        internal NoteResources() {
        }
        
        /// <summary>
        ///   Returns the cached ResourceManager instance used by this class.
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        public static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("Torrobex.Resources.Strings.NoteResources", typeof(NoteResources).Assembly);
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
        
        public static string Callback {
            get {
                return ResourceManager.GetString("Callback", resourceCulture);
            }
        }
        
        public static string ClientName {
            get {
                return ResourceManager.GetString("ClientName", resourceCulture);
            }
        }
        
        public static string CodeBody {
            get {
                return ResourceManager.GetString("CodeBody", resourceCulture);
            }
        }
        
        public static string CodeHeadline {
            get {
                return ResourceManager.GetString("CodeHeadline", resourceCulture);
            }
        }
        
        public static string HasReadMessages {
            get {
                return ResourceManager.GetString("HasReadMessages", resourceCulture);
            }
        }
        
        public static string InCallWith {
            get {
                return ResourceManager.GetString("InCallWith", resourceCulture);
            }
        }
        
        public static string LocationRequest {
            get {
                return ResourceManager.GetString("LocationRequest", resourceCulture);
            }
        }
        
        public static string MarkAsReaded {
            get {
                return ResourceManager.GetString("MarkAsReaded", resourceCulture);
            }
        }
        
        public static string MessageWritten {
            get {
                return ResourceManager.GetString("MessageWritten", resourceCulture);
            }
        }
        
        public static string Messageback {
            get {
                return ResourceManager.GetString("Messageback", resourceCulture);
            }
        }
        
        public static string MessagesReaded {
            get {
                return ResourceManager.GetString("MessagesReaded", resourceCulture);
            }
        }
        
        public static string MissedCall {
            get {
                return ResourceManager.GetString("MissedCall", resourceCulture);
            }
        }
        
        public static string NewMessages {
            get {
                return ResourceManager.GetString("NewMessages", resourceCulture);
            }
        }
        
        public static string NewPosts {
            get {
                return ResourceManager.GetString("NewPosts", resourceCulture);
            }
        }
        
        public static string PostWritten {
            get {
                return ResourceManager.GetString("PostWritten", resourceCulture);
            }
        }
        
        public static string SyncWithFriends {
            get {
                return ResourceManager.GetString("SyncWithFriends", resourceCulture);
            }
        }
        
        public static string Warning {
            get {
                return ResourceManager.GetString("Warning", resourceCulture);
            }
        }
    }
}
