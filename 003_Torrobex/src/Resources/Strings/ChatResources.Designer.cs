namespace Torrobex.Resources.Strings {
    /// <summary>
    ///   A strongly-typed resource class, for looking up localized strings, etc.
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    public class ChatResources {
        
        private static global::System.Resources.ResourceManager resourceMan;
        
        private static global::System.Globalization.CultureInfo resourceCulture;
        
        [global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
        internal ChatResources() {
        }
        
        /// <summary>
        ///   Returns the cached ResourceManager instance used by this class.
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        public static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("Torrobex.Resources.Strings.ChatResources", typeof(ChatResources).Assembly);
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
        
        public static string ChatInputHint {
            get {
                return ResourceManager.GetString("ChatInputHint", resourceCulture);
            }
        }
        
        public static string DesktopMessage {
            get {
                return ResourceManager.GetString("DesktopMessage", resourceCulture);
            }
        }
        
        public static string DesktopOn {
            get {
                return ResourceManager.GetString("DesktopOn", resourceCulture);
            }
        }
        
        public static string Edited {
            get {
                return ResourceManager.GetString("Edited", resourceCulture);
            }
        }
        
        public static string ErrorRecordingAudio {
            get {
                return ResourceManager.GetString("ErrorRecordingAudio", resourceCulture);
            }
        }
        
        public static string ForwardTo {
            get {
                return ResourceManager.GetString("ForwardTo", resourceCulture);
            }
        }
        
        public static string HoldDownToRecord {
            get {
                return ResourceManager.GetString("HoldDownToRecord", resourceCulture);
            }
        }
        
        public static string MaxImagesToSend {
            get {
                return ResourceManager.GetString("MaxImagesToSend", resourceCulture);
            }
        }
        
        public static string MessageCannotShare {
            get {
                return ResourceManager.GetString("MessageCannotShare", resourceCulture);
            }
        }
        
        public static string MessageNotExisting {
            get {
                return ResourceManager.GetString("MessageNotExisting", resourceCulture);
            }
        }
        
        public static string MessagesDeleted {
            get {
                return ResourceManager.GetString("MessagesDeleted", resourceCulture);
            }
        }
        
        public static string NotAllMessagesCanShared {
            get {
                return ResourceManager.GetString("NotAllMessagesCanShared", resourceCulture);
            }
        }
        
        public static string Readed {
            get {
                return ResourceManager.GetString("Readed", resourceCulture);
            }
        }
        
        public static string Sent {
            get {
                return ResourceManager.GetString("Sent", resourceCulture);
            }
        }
        
        public static string Shared {
            get {
                return ResourceManager.GetString("Shared", resourceCulture);
            }
        }
        
        public static string Writing {
            get {
                return ResourceManager.GetString("Writing", resourceCulture);
            }
        }
        
        public static string Written {
            get {
                return ResourceManager.GetString("Written", resourceCulture);
            }
        }
    }
}
