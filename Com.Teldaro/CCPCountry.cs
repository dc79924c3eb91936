/*
 * Exposes the Java class com/teldaro/CCPCountry to .NET. Each constructor, property and method
 * packs its arguments into JNI values and forwards them to the Java member whose name and
 * descriptor are spelled in its __id string, looked up through the shared _members table. Instance
 * members go through InstanceMethods and static members through StaticMethods. Strings and lists
 * become Java local references before the call and are deleted in finally blocks, while returned
 * references are taken over with TransferLocalRef. The static n_ methods are reached through
 * lazily cached delegates named in the Register attributes, and they carry calls from Java back
 * into the virtual managed members, so Java calls can reach overrides in a managed subclass.
 */
using System;
using System.Collections.Generic;
using Android.Runtime;
using Java.Interop;

namespace Com.Teldaro
{
    /// <summary>
    /// The Java class com/teldaro/CCPCountry already exists, so no Java wrapper class is produced for
    /// this type. The name in Register must match the JNI name given to _members.
    /// </summary>
    [Register("com/teldaro/CCPCountry", DoNotGenerateAcw = true)]
    public class CCPCountry : Java.Lang.Object, Java.Lang.IComparable
    {
        /// <summary>
        /// Satisfies Java.Lang.IComparable by casting and handing off to the typed CompareTo
        /// overload further down, which calls the Java compareTo.
        /// </summary>
        public int CompareTo(Java.Lang.Object o)
        {
            // The C# cast throws InvalidCastException when o is a wrapper of another type. A null
            // o passes through as null and reaches Java as a null reference.
            return CompareTo((CCPCountry)o);
        }

        /// <summary>
        /// Wraps an existing Java instance, for example when GetObject in the static lookups must
        /// surface a Java reference as a CCPCountry. transfer says whether this wrapper takes
        /// ownership of javaReference.
        /// </summary>
        protected CCPCountry (IntPtr javaReference, JniHandleOwnership transfer) : base (javaReference, transfer)
        {
        }

        /// <summary>
        /// Creates a new Java object through the no-argument Java constructor; the base call with
        /// IntPtr.Zero leaves the handle empty so the body can fill it.
        /// </summary>
        [Register (".ctor", "()V", "")]
        public unsafe CCPCountry () : base (IntPtr.Zero, JniHandleOwnership.DoNotTransfer)
        {
            const string __id = "()V";

            // A handle already set means the Java object was created first and this managed
            // constructor is running for it, so a second Java object must not be made.
            if (((global::Java.Lang.Object) this).Handle != IntPtr.Zero)
                return;

            try {
                // Passing the runtime type rather than CCPCountry lets a managed subclass get an
                // instance of its own Java class; for CCPCountry itself the Java constructor runs
                // here directly.
                var __r = _members.InstanceMethods.StartCreateInstance (__id, ((object) this).GetType (), null);
                // TransferLocalRef makes the returned local reference the instance handle and
                // frees the local one, so nothing is left to delete here.
                SetHandle (__r.Handle, JniHandleOwnership.TransferLocalRef);
                // Must come after SetHandle, since it works on this instance's handle. With the
                // same signature it completes construction when StartCreateInstance only allocated
                // the object.
                _members.InstanceMethods.FinishCreateInstance (__id, this, null);
            } finally {
            }
        }

        /// <summary>
        /// Creates a Java object from the three strings and the int, in that order, matching the
        /// descriptor in __id.
        /// </summary>
        [Register (".ctor", "(Ljava/lang/String;Ljava/lang/String;Ljava/lang/String;I)V", "")]
        public unsafe CCPCountry (string nameCode, string phoneCode, string name, int flagResID) : base (IntPtr.Zero, JniHandleOwnership.DoNotTransfer)
        {
            const string __id = "(Ljava/lang/String;Ljava/lang/String;Ljava/lang/String;I)V";

            if (((global::Java.Lang.Object) this).Handle != IntPtr.Zero)
                return;

            // Each string becomes a Java local reference that must be released; the finally block
            // deletes all three whether or not construction succeeds.
            IntPtr native_nameCode = JNIEnv.NewString (nameCode);
            IntPtr native_phoneCode = JNIEnv.NewString (phoneCode);
            IntPtr native_name = JNIEnv.NewString (name);
            try {
                // Four slots, one per descriptor parameter: slot 0 is nameCode, 1 is phoneCode, 2
                // is name and 3 is flagResID. Because the three strings share one type, reordering
                // the slots without changing __id would silently send values to the wrong Java
                // parameters.
                JniArgumentValue* __args = stackalloc JniArgumentValue [4];
                __args [0] = new JniArgumentValue (native_nameCode);
                __args [1] = new JniArgumentValue (native_phoneCode);
                __args [2] = new JniArgumentValue (native_name);
                __args [3] = new JniArgumentValue (flagResID);
                // Same two-phase creation as the parameterless constructor, but the argument array
                // is passed to both calls.
                var __r = _members.InstanceMethods.StartCreateInstance (__id, ((object) this).GetType (), __args);
                SetHandle (__r.Handle, JniHandleOwnership.TransferLocalRef);
                _members.InstanceMethods.FinishCreateInstance (__id, this, __args);
            } finally {
                // Deleting the local references after the call is fine, because Java code that
                // kept the strings holds its own references to them.
                JNIEnv.DeleteLocalRef (native_nameCode);
                JNIEnv.DeleteLocalRef (native_phoneCode);
                JNIEnv.DeleteLocalRef (native_name);
            }
        }

        /// <summary>
        /// Virtual so a managed subclass can override it; Java calls to getEnglishName on such a
        /// subclass come back through n_GetEnglishName into the override.
        /// </summary>
        public virtual unsafe string EnglishName
        {
            [Register("getEnglishName", "()Ljava/lang/String;", "GetGetEnglishNameHandler")]
            get {
                // Key for _members: the Java method name, a dot, then its JNI descriptor. The
                // method ID is resolved by this key.
                const string __id = "getEnglishName.()Ljava/lang/String;";
            
                try {
                    // InvokeVirtualObjectMethod calls virtually when this is exactly CCPCountry
                    // and non-virtually for a subclass. For example, base.EnglishName inside an
                    // override reaches the Java getter instead of looping back through
                    // n_GetEnglishName into the override again.
                    var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null);
                    // Converts the returned java.lang.String to a .NET string and releases the
                    // local reference.
                    return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
                } finally {
                }
            }
            // This setter follows the pattern used by every string setter here: make a local
            // string reference, pass it as the single argument, and delete it in finally.
            [Register("setEnglishName", "(Ljava/lang/String;)V", "GetSetEnglishName_Ljava_lang_String_Handler")]
            set {
                const string __id = "setEnglishName.(Ljava/lang/String;)V";
                IntPtr native_englishName = JNIEnv.NewString (value);
                try {
                    JniArgumentValue* __args = stackalloc JniArgumentValue [1];
                    __args [0] = new JniArgumentValue (native_englishName);
                    _members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
                } finally {
                    // Runs even if the Java setter throws, so a failed call does not leak the
                    // local reference.
                    JNIEnv.DeleteLocalRef (native_englishName);
                }
            }
        }

        /// <summary>
        /// Only a getter is bound, so there is neither a setter nor a setter handler for this
        /// property.
        /// </summary>
        public virtual unsafe int FlagID
        {
            [Register("getFlagID", "()I", "GetGetFlagIDHandler")]
            get {
                const string __id = "getFlagID.()I";
            
                try {
                    // An int comes back as a plain value, so there is no reference to convert or
                    // release.
                    return _members.InstanceMethods.InvokeVirtualInt32Method (__id, this, null);
                } finally {
                }
            }
        }

        /// <summary>
        /// Static, with an empty connector in Register, so no handler exists and Java cannot
        /// dispatch this member to managed overrides. Calls go through StaticMethods with no
        /// instance.
        /// </summary>
        public static unsafe IList<CCPCountry> LibraryMasterCountriesEnglish
        {
            [Register("getLibraryMasterCountriesEnglish", "()Ljava/util/List;", "")]
            get {
                const string __id = "getLibraryMasterCountriesEnglish.()Ljava/util/List;";
            
                try {
                    var __rm = _members.StaticMethods.InvokeObjectMethod (__id, null);
            // FromJniHandle takes ownership of the returned local reference and exposes the
            // java.util.List as an IList of CCPCountry wrappers.
            return JavaList<CCPCountry>.FromJniHandle (__rm.Handle, JniHandleOwnership.TransferLocalRef);
                } finally {
                }
            }
        }

        /// <summary>
        /// Same pattern as LibraryMasterCountriesEnglish, calling the Java
        /// getLoadedLibraryMaterList getter instead.
        /// </summary>
        public static unsafe IList<CCPCountry> LoadedLibraryMaterList
        {
            [Register("getLoadedLibraryMaterList", "()Ljava/util/List;", "")]
            get {
                const string __id = "getLoadedLibraryMaterList.()Ljava/util/List;";
            
                try {
                    var __rm = _members.StaticMethods.InvokeObjectMethod (__id, null);
            return JavaList<CCPCountry>.FromJniHandle (__rm.Handle, JniHandleOwnership.TransferLocalRef);
                } finally {
                }
            }
        }

        /// <summary>
        /// Same get and set pattern as EnglishName, bound to getName and setName; Java calls come
        /// back through n_GetName and n_SetName_Ljava_lang_String_.
        /// </summary>
        public virtual unsafe string Name
        {
            [Register("getName", "()Ljava/lang/String;", "GetGetNameHandler")]
            get {
                const string __id = "getName.()Ljava/lang/String;";
            
                try {
                    var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null);
                    return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
                } finally {
                }
            }
            [Register("setName", "(Ljava/lang/String;)V", "GetSetName_Ljava_lang_String_Handler")]
            set {
                const string __id = "setName.(Ljava/lang/String;)V";
                IntPtr native_name = JNIEnv.NewString (value);
                try {
                    JniArgumentValue* __args = stackalloc JniArgumentValue [1];
                    __args [0] = new JniArgumentValue (native_name);
                    _members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
                } finally {
                    JNIEnv.DeleteLocalRef (native_name);
                }
            }
        }

        /// <summary>
        /// Same pattern as EnglishName, bound to getNameCode and setNameCode.
        /// </summary>
        public virtual unsafe string NameCode
        {
            [Register("getNameCode", "()Ljava/lang/String;", "GetGetNameCodeHandler")]
            get {
                const string __id = "getNameCode.()Ljava/lang/String;";
            
                try {
                    var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null);
                    return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
                } finally {
                }
            }
            [Register("setNameCode", "(Ljava/lang/String;)V", "GetSetNameCode_Ljava_lang_String_Handler")]
            set {
                const string __id = "setNameCode.(Ljava/lang/String;)V";
                IntPtr native_nameCode = JNIEnv.NewString (value);
                try {
                    JniArgumentValue* __args = stackalloc JniArgumentValue [1];
                    __args [0] = new JniArgumentValue (native_nameCode);
                    _members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
                } finally {
                    JNIEnv.DeleteLocalRef (native_nameCode);
                }
            }
        }

        /// <summary>
        /// Same pattern as EnglishName, bound to getPhoneCode and setPhoneCode.
        /// </summary>
        public virtual unsafe string PhoneCode
        {
            [Register("getPhoneCode", "()Ljava/lang/String;", "GetGetPhoneCodeHandler")]
            get {
                const string __id = "getPhoneCode.()Ljava/lang/String;";
            
                try {
                    var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null);
                    return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
                } finally {
                }
            }
            [Register("setPhoneCode", "(Ljava/lang/String;)V", "GetSetPhoneCode_Ljava_lang_String_Handler")]
            set {
                const string __id = "setPhoneCode.(Ljava/lang/String;)V";
                IntPtr native_phoneCode = JNIEnv.NewString (value);
                try {
                    JniArgumentValue* __args = stackalloc JniArgumentValue [1];
                    __args [0] = new JniArgumentValue (native_phoneCode);
                    _members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
                } finally {
                    JNIEnv.DeleteLocalRef (native_phoneCode);
                }
            }
        }

        /// <summary>
        /// Typed comparison forwarded to the Java compareTo; the sign and meaning of the result
        /// come from the Java implementation.
        /// </summary>
        [Register("compareTo", "(Lcom/teldaro/CCPCountry;)I", "GetCompareTo_Lcom_teldaro_CCPCountry_Handler")]
        public virtual unsafe int CompareTo(global::Com.Teldaro.CCPCountry o)
        {
            const string __id = "compareTo.(Lcom/teldaro/CCPCountry;)I";
            
            try {
                JniArgumentValue* __args = stackalloc JniArgumentValue [1];
                // A null argument is passed as IntPtr.Zero, which Java sees as null.
                __args [0] = new JniArgumentValue ((o == null) ? IntPtr.Zero : ((global::Java.Lang.Object) o).Handle);
                return _members.InstanceMethods.InvokeVirtualInt32Method (__id, this, __args);
            } finally {
                // Keeps the wrapper of o reachable until the Java call has returned, so the handle
                // placed in __args cannot be released by the garbage collector mid-call.
                GC.KeepAlive (o);
            }
        }

        /// <summary>
        /// Static lookup that takes a context, a language, a list and a code string in the
        /// descriptor's order, and returns a CCPCountry wrapper.
        /// </summary>
        [Register("getCountryForCode", "(Landroid/content/Context;Lcom/teldaro/CountryCodePicker$Language;Ljava/util/List;Ljava/lang/String;)Lcom/teldaro/CCPCountry;", "")]
        public static unsafe global::Com.Teldaro.CCPCountry GetCountryForCode(global::Android.Content.Context context, global::Com.Teldaro.CountryCodePicker.Language language, IList<global::Com.Teldaro.CCPCountry> preferredCountries, string code)
        {
            const string __id = "getCountryForCode.(Landroid/content/Context;Lcom/teldaro/CountryCodePicker$Language;Ljava/util/List;Ljava/lang/String;)Lcom/teldaro/CCPCountry;";
            // Converts the managed list into a Java list local reference before the call; it is
            // deleted in finally along with the code string.
            IntPtr native_preferredCountries = JavaList<CCPCountry>.ToLocalJniHandle (preferredCountries);
            IntPtr native_code = JNIEnv.NewString (code);
            try {
                JniArgumentValue* __args = stackalloc JniArgumentValue [4];
                __args [0] = new JniArgumentValue ((context == null) ? IntPtr.Zero : ((global::Java.Lang.Object) context).Handle);
                // Objects are passed by their existing handles rather than new references, so only
                // the list and string references need deleting afterwards.
                __args [1] = new JniArgumentValue ((language == null) ? IntPtr.Zero : ((global::Java.Lang.Object) language).Handle);
                __args [2] = new JniArgumentValue (native_preferredCountries);
                __args [3] = new JniArgumentValue (native_code);
                var __rm = _members.StaticMethods.InvokeObjectMethod (__id, __args);
                // GetObject returns the managed wrapper for the returned Java object, reusing one
                // if it already exists, and takes over the local reference. A Java null gives
                // null.
                return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CCPCountry> (__rm.Handle, JniHandleOwnership.TransferLocalRef);
            } finally {
                JNIEnv.DeleteLocalRef (native_preferredCountries);
                JNIEnv.DeleteLocalRef (native_code);
                GC.KeepAlive (context);
                GC.KeepAlive (language);
                // All three managed arguments are kept reachable until the Java call has finished,
                // since their handles, or the list built from them, were in use by Java.
                GC.KeepAlive (preferredCountries);
            }
        }

        /// <summary>
        /// Same shape as GetCountryForCode without the list: context and language are passed by
        /// handle, and nameCode as a local string reference deleted in finally.
        /// </summary>
        [Register("getCountryForNameCodeFromLibraryMasterList", "(Landroid/content/Context;Lcom/teldaro/CountryCodePicker$Language;Ljava/lang/String;)Lcom/teldaro/CCPCountry;", "")]
        public static unsafe global::Com.Teldaro.CCPCountry GetCountryForNameCodeFromLibraryMasterList(global::Android.Content.Context context, global::Com.Teldaro.CountryCodePicker.Language language, string nameCode)
        {
            const string __id = "getCountryForNameCodeFromLibraryMasterList.(Landroid/content/Context;Lcom/teldaro/CountryCodePicker$Language;Ljava/lang/String;)Lcom/teldaro/CCPCountry;";
            IntPtr native_nameCode = JNIEnv.NewString (nameCode);
            try {
                JniArgumentValue* __args = stackalloc JniArgumentValue [3];
                __args [0] = new JniArgumentValue ((context == null) ? IntPtr.Zero : ((global::Java.Lang.Object) context).Handle);
                __args [1] = new JniArgumentValue ((language == null) ? IntPtr.Zero : ((global::Java.Lang.Object) language).Handle);
                __args [2] = new JniArgumentValue (native_nameCode);
                var __rm = _members.StaticMethods.InvokeObjectMethod (__id, __args);
                return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CCPCountry> (__rm.Handle, JniHandleOwnership.TransferLocalRef);
            } finally {
                JNIEnv.DeleteLocalRef (native_nameCode);
                GC.KeepAlive (context);
                GC.KeepAlive (language);
            }
        }

        /// <summary>
        /// Same shape as the name-code lookup, passing fullNumber as the string argument to the
        /// Java getCountryForNumber.
        /// </summary>
        [Register("getCountryForNumber", "(Landroid/content/Context;Lcom/teldaro/CountryCodePicker$Language;Ljava/lang/String;)Lcom/teldaro/CCPCountry;", "")]
        public static unsafe global::Com.Teldaro.CCPCountry GetCountryForNumber(global::Android.Content.Context context, global::Com.Teldaro.CountryCodePicker.Language language, string fullNumber)
        {
            const string __id = "getCountryForNumber.(Landroid/content/Context;Lcom/teldaro/CountryCodePicker$Language;Ljava/lang/String;)Lcom/teldaro/CCPCountry;";
            IntPtr native_fullNumber = JNIEnv.NewString (fullNumber);
            try {
                JniArgumentValue* __args = stackalloc JniArgumentValue [3];
                __args [0] = new JniArgumentValue ((context == null) ? IntPtr.Zero : ((global::Java.Lang.Object) context).Handle);
                __args [1] = new JniArgumentValue ((language == null) ? IntPtr.Zero : ((global::Java.Lang.Object) language).Handle);
                __args [2] = new JniArgumentValue (native_fullNumber);
                var __rm = _members.StaticMethods.InvokeObjectMethod (__id, __args);
                return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CCPCountry> (__rm.Handle, JniHandleOwnership.TransferLocalRef);
            } finally {
                JNIEnv.DeleteLocalRef (native_fullNumber);
                GC.KeepAlive (context);
                GC.KeepAlive (language);
            }
        }

        /// <summary>
        /// Returns the Java string converted to .NET. Only context and language are passed, so
        /// nothing needs deleting afterwards, just the two KeepAlive calls.
        /// </summary>
        [Register("getDialogTitle", "(Landroid/content/Context;Lcom/teldaro/CountryCodePicker$Language;)Ljava/lang/String;", "")]
        public static unsafe string GetDialogTitle(global::Android.Content.Context context, global::Com.Teldaro.CountryCodePicker.Language language)
        {
            const string __id = "getDialogTitle.(Landroid/content/Context;Lcom/teldaro/CountryCodePicker$Language;)Ljava/lang/String;";
            
            try {
                JniArgumentValue* __args = stackalloc JniArgumentValue [2];
                __args [0] = new JniArgumentValue ((context == null) ? IntPtr.Zero : ((global::Java.Lang.Object) context).Handle);
                __args [1] = new JniArgumentValue ((language == null) ? IntPtr.Zero : ((global::Java.Lang.Object) language).Handle);
                var __rm = _members.StaticMethods.InvokeObjectMethod (__id, __args);
                return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
            } finally {
                GC.KeepAlive (context);
                GC.KeepAlive (language);
            }
        }

        /// <summary>
        /// Like the static list properties, except that the Java getter takes a context and a
        /// language first.
        /// </summary>
        [Register("getLibraryMasterCountryList", "(Landroid/content/Context;Lcom/teldaro/CountryCodePicker$Language;)Ljava/util/List;", "")]
        public static unsafe IList<global::Com.Teldaro.CCPCountry> GetLibraryMasterCountryList(global::Android.Content.Context context, global::Com.Teldaro.CountryCodePicker.Language language)
        {
            const string __id = "getLibraryMasterCountryList.(Landroid/content/Context;Lcom/teldaro/CountryCodePicker$Language;)Ljava/util/List;";
            
            try {
                JniArgumentValue* __args = stackalloc JniArgumentValue [2];
                __args [0] = new JniArgumentValue ((context == null) ? IntPtr.Zero : ((global::Java.Lang.Object) context).Handle);
                __args [1] = new JniArgumentValue ((language == null) ? IntPtr.Zero : ((global::Java.Lang.Object) language).Handle);
                var __rm = _members.StaticMethods.InvokeObjectMethod (__id, __args);
                return JavaList<global::Com.Teldaro.CCPCountry>.FromJniHandle (__rm.Handle, JniHandleOwnership.TransferLocalRef);
            } finally {
                GC.KeepAlive (context);
                GC.KeepAlive (language);
            }
        }

        /// <summary>
        /// Same pattern as GetDialogTitle, calling getNoResultFoundAckMessage.
        /// </summary>
        [Register("getNoResultFoundAckMessage", "(Landroid/content/Context;Lcom/teldaro/CountryCodePicker$Language;)Ljava/lang/String;", "")]
        public static unsafe string GetNoResultFoundAckMessage(global::Android.Content.Context context, global::Com.Teldaro.CountryCodePicker.Language language)
        {
            const string __id = "getNoResultFoundAckMessage.(Landroid/content/Context;Lcom/teldaro/CountryCodePicker$Language;)Ljava/lang/String;";
            
            try {
                JniArgumentValue* __args = stackalloc JniArgumentValue [2];
                __args [0] = new JniArgumentValue ((context == null) ? IntPtr.Zero : ((global::Java.Lang.Object) context).Handle);
                __args [1] = new JniArgumentValue ((language == null) ? IntPtr.Zero : ((global::Java.Lang.Object) language).Handle);
                var __rm = _members.StaticMethods.InvokeObjectMethod (__id, __args);
                return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
            } finally {
                GC.KeepAlive (context);
                GC.KeepAlive (language);
            }
        }

        /// <summary>
        /// Same pattern as GetDialogTitle, calling getSearchHintMessage.
        /// </summary>
        [Register("getSearchHintMessage", "(Landroid/content/Context;Lcom/teldaro/CountryCodePicker$Language;)Ljava/lang/String;", "")]
        public static unsafe string GetSearchHintMessage(global::Android.Content.Context context, global::Com.Teldaro.CountryCodePicker.Language language)
        {
            const string __id = "getSearchHintMessage.(Landroid/content/Context;Lcom/teldaro/CountryCodePicker$Language;)Ljava/lang/String;";
            
            try {
                JniArgumentValue* __args = stackalloc JniArgumentValue [2];
                __args [0] = new JniArgumentValue ((context == null) ? IntPtr.Zero : ((global::Java.Lang.Object) context).Handle);
                __args [1] = new JniArgumentValue ((language == null) ? IntPtr.Zero : ((global::Java.Lang.Object) language).Handle);
                var __rm = _members.StaticMethods.InvokeObjectMethod (__id, __args);
                return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
            } finally {
                GC.KeepAlive (context);
                GC.KeepAlive (language);
            }
        }

        /// <summary>
        /// Calls the Java log method with no arguments. It is virtual, and Java calls on a managed
        /// subclass come back through n_Log.
        /// </summary>
        [Register("log", "()V", "GetLogHandler")]
        public virtual unsafe void Log()
        {
            const string __id = "log.()V";
            
            try {
                _members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, null);
            } finally {
            }
        }

        /// <summary>
        /// Passes one string to the static Java setDialogTitle; the local reference is deleted in
        /// finally.
        /// </summary>
        [Register("setDialogTitle", "(Ljava/lang/String;)V", "")]
        public static unsafe void SetDialogTitle(string dialogTitle)
        {
            const string __id = "setDialogTitle.(Ljava/lang/String;)V";
            IntPtr native_dialogTitle = JNIEnv.NewString (dialogTitle);
            try {
                JniArgumentValue* __args = stackalloc JniArgumentValue [1];
                __args [0] = new JniArgumentValue (native_dialogTitle);
                _members.StaticMethods.InvokeVoidMethod (__id, __args);
            } finally {
                JNIEnv.DeleteLocalRef (native_dialogTitle);
            }
        }

        /// <summary>
        /// Same pattern as SetDialogTitle, calling setNoResultFoundAckMessage.
        /// </summary>
        [Register("setNoResultFoundAckMessage", "(Ljava/lang/String;)V", "")]
        public static unsafe void SetNoResultFoundAckMessage(string noResultFoundAckMessage)
        {
            const string __id = "setNoResultFoundAckMessage.(Ljava/lang/String;)V";
            IntPtr native_noResultFoundAckMessage = JNIEnv.NewString (noResultFoundAckMessage);
            try {
                JniArgumentValue* __args = stackalloc JniArgumentValue [1];
                __args [0] = new JniArgumentValue (native_noResultFoundAckMessage);
                _members.StaticMethods.InvokeVoidMethod (__id, __args);
            } finally {
                JNIEnv.DeleteLocalRef (native_noResultFoundAckMessage);
            }
        }

        /// <summary>
        /// Same pattern as SetDialogTitle, calling setSearchHintMessage.
        /// </summary>
        [Register("setSearchHintMessage", "(Ljava/lang/String;)V", "")]
        public static unsafe void SetSearchHintMessage(string searchHintMessage)
        {
            const string __id = "setSearchHintMessage.(Ljava/lang/String;)V";
            IntPtr native_searchHintMessage = JNIEnv.NewString (searchHintMessage);
            try {
                JniArgumentValue* __args = stackalloc JniArgumentValue [1];
                __args [0] = new JniArgumentValue (native_searchHintMessage);
                _members.StaticMethods.InvokeVoidMethod (__id, __args);
            } finally {
                JNIEnv.DeleteLocalRef (native_searchHintMessage);
            }
        }

        /// <summary>
        /// Hides the inherited class_ref, so code in this assembly gets the com/teldaro/CCPCountry
        /// class instead of the base Java class.
        /// </summary>
        internal static new IntPtr class_ref {
            get {
                // The class reference held by _members, so it always matches the JNI name
                // CCPCountry is registered under.
                return _members.JniPeerType.PeerReference.Handle;
            }
        }

        [global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
        [global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
        public override global::Java.Interop.JniPeerMembers JniPeerMembers {
            get {
                return _members;
            }
        }

        /// <summary>
        /// The Java class here and the managed type below describe this binding level; both are
        /// read from _members so they agree with each other.
        /// </summary>
        [global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
        [global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
        protected override IntPtr ThresholdClass {
            get { return _members.JniPeerType.PeerReference.Handle; }
        }

        [global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
        [global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
        protected override global::System.Type ThresholdType {
            get { return _members.ManagedPeerType; }
        }

        /// <summary>
        /// One table per class, created once when the type is initialized. It resolves the method
        /// IDs named by the __id strings.
        /// </summary>
        static readonly global::Java.Interop.JniPeerMembers _members = new XAPeerMembers ("com/teldaro/CCPCountry", typeof (CCPCountry));

        /// <summary>
        /// Cached delegate for the getEnglishName callback; it stays null until
        /// GetGetEnglishNameHandler first runs.
        /// </summary>
        static global::System.Delegate cb_getEnglishName;
#pragma warning disable 0169
        /// <summary>
        /// Named by the third Register argument on the getter, the runtime calls this when it
        /// registers native methods for a managed subclass. The delegate is made once and then
        /// reused. CreateDelegate wraps n_GetEnglishName with the runtime's handling of managed
        /// exceptions.
        /// </summary>
        static Delegate GetGetEnglishNameHandler () {
            if (cb_getEnglishName == null)
                cb_getEnglishName = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_L) n_GetEnglishName);
            return cb_getEnglishName;
        }

        /// <summary>
        /// Entry point when Java calls getEnglishName on such an object: it finds the managed
        /// wrapper, reads the virtual property and returns a new Java string.
        /// </summary>
        static IntPtr n_GetEnglishName (IntPtr jnienv, IntPtr native__this)
        {
            // DoNotTransfer, because native__this belongs to the Java caller and must not be
            // released here.
            global::Com.Teldaro.CCPCountry __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CCPCountry> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            // The new local reference becomes the return value, and Java takes it over.
            return JNIEnv.NewString (__this.EnglishName);
        }
#pragma warning restore 0169

        /// <summary>
        /// Cached delegate for the setEnglishName callback, created on first request.
        /// </summary>
        static Delegate cb_setEnglishName_Ljava_lang_String_;
#pragma warning disable 0169
        static Delegate GetSetEnglishName_Ljava_lang_String_Handler () {
            if (cb_setEnglishName_Ljava_lang_String_ == null)
                cb_setEnglishName_Ljava_lang_String_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetEnglishName_Ljava_lang_String_);
            return cb_setEnglishName_Ljava_lang_String_;
        }

        /// <summary>
        /// Java-to-managed path for setEnglishName: the string is converted without taking
        /// ownership, then assigned through the virtual setter so an override runs.
        /// </summary>
        static void n_SetEnglishName_Ljava_lang_String_ (IntPtr jnienv, IntPtr native__this, IntPtr native_englishName)
        {
            global::Com.Teldaro.CCPCountry __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CCPCountry> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            string value = JNIEnv.GetString (native_englishName, JniHandleOwnership.DoNotTransfer);
            __this.EnglishName = value;
        }
#pragma warning restore 0169

        /// <summary>
        /// Same lazy delegate caching, here for the getFlagID callback.
        /// </summary>
        static Delegate cb_getFlagID;
#pragma warning disable 0169
        static Delegate GetGetFlagIDHandler () {
            if (cb_getFlagID == null)
                cb_getFlagID = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_I) n_GetFlagID);
            return cb_getFlagID;
        }

        /// <summary>
        /// The int from the virtual FlagID getter is returned to Java unchanged.
        /// </summary>
        static int n_GetFlagID (IntPtr jnienv, IntPtr native__this)
        {
            global::Com.Teldaro.CCPCountry __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CCPCountry> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            return __this.FlagID;
        }
#pragma warning restore 0169

        /// <summary>
        /// The pairs for getName, setName, getNameCode, setNameCode, getPhoneCode and setPhoneCode
        /// repeat the EnglishName callbacks, each forwarding to the matching virtual property.
        /// </summary>
        static Delegate cb_getName;
#pragma warning disable 0169
        static Delegate GetGetNameHandler () {
            if (cb_getName == null)
                cb_getName = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_L) n_GetName);
            return cb_getName;
        }

        static IntPtr n_GetName (IntPtr jnienv, IntPtr native__this)
        {
            global::Com.Teldaro.CCPCountry __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CCPCountry> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            return JNIEnv.NewString (__this.Name);
        }
#pragma warning restore 0169

        static Delegate cb_setName_Ljava_lang_String_;
#pragma warning disable 0169
        static Delegate GetSetName_Ljava_lang_String_Handler () {
            if (cb_setName_Ljava_lang_String_ == null)
                cb_setName_Ljava_lang_String_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetName_Ljava_lang_String_);
            return cb_setName_Ljava_lang_String_;
        }

        static void n_SetName_Ljava_lang_String_ (IntPtr jnienv, IntPtr native__this, IntPtr native_name)
        {
            global::Com.Teldaro.CCPCountry __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CCPCountry> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            string value = JNIEnv.GetString (native_name, JniHandleOwnership.DoNotTransfer);
            __this.Name = value;
        }
#pragma warning restore 0169

        static Delegate cb_getNameCode;
#pragma warning disable 0169
        static Delegate GetGetNameCodeHandler () {
            if (cb_getNameCode == null)
                cb_getNameCode = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_L) n_GetNameCode);
            return cb_getNameCode;
        }

        static IntPtr n_GetNameCode (IntPtr jnienv, IntPtr native__this)
        {
            global::Com.Teldaro.CCPCountry __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CCPCountry> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            return JNIEnv.NewString (__this.NameCode);
        }
#pragma warning restore 0169

        static Delegate cb_setNameCode_Ljava_lang_String_;
#pragma warning disable 0169
        static Delegate GetSetNameCode_Ljava_lang_String_Handler () {
            if (cb_setNameCode_Ljava_lang_String_ == null)
                cb_setNameCode_Ljava_lang_String_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetNameCode_Ljava_lang_String_);
            return cb_setNameCode_Ljava_lang_String_;
        }

        static void n_SetNameCode_Ljava_lang_String_ (IntPtr jnienv, IntPtr native__this, IntPtr native_nameCode)
        {
            global::Com.Teldaro.CCPCountry __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CCPCountry> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            string value = JNIEnv.GetString (native_nameCode, JniHandleOwnership.DoNotTransfer);
            __this.NameCode = value;
        }
#pragma warning restore 0169

        static Delegate cb_getPhoneCode;
#pragma warning disable 0169
        static Delegate GetGetPhoneCodeHandler () {
            if (cb_getPhoneCode == null)
                cb_getPhoneCode = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_L) n_GetPhoneCode);
            return cb_getPhoneCode;
        }

        static IntPtr n_GetPhoneCode (IntPtr jnienv, IntPtr native__this)
        {
            global::Com.Teldaro.CCPCountry __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CCPCountry> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            return JNIEnv.NewString (__this.PhoneCode);
        }
#pragma warning restore 0169

        static Delegate cb_setPhoneCode_Ljava_lang_String_;
#pragma warning disable 0169
        static Delegate GetSetPhoneCode_Ljava_lang_String_Handler () {
            if (cb_setPhoneCode_Ljava_lang_String_ == null)
                cb_setPhoneCode_Ljava_lang_String_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetPhoneCode_Ljava_lang_String_);
            return cb_setPhoneCode_Ljava_lang_String_;
        }

        static void n_SetPhoneCode_Ljava_lang_String_ (IntPtr jnienv, IntPtr native__this, IntPtr native_phoneCode)
        {
            global::Com.Teldaro.CCPCountry __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CCPCountry> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            string value = JNIEnv.GetString (native_phoneCode, JniHandleOwnership.DoNotTransfer);
            __this.PhoneCode = value;
        }
#pragma warning restore 0169

        /// <summary>
        /// Cached delegate for the compareTo callback.
        /// </summary>
        static Delegate cb_compareTo_Lcom_teldaro_CCPCountry_;
#pragma warning disable 0169
        static Delegate GetCompareTo_Lcom_teldaro_CCPCountry_Handler () {
            if (cb_compareTo_Lcom_teldaro_CCPCountry_ == null)
                cb_compareTo_Lcom_teldaro_CCPCountry_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_I) n_CompareTo_Lcom_teldaro_CCPCountry_);
            return cb_compareTo_Lcom_teldaro_CCPCountry_;
        }

        /// <summary>
        /// Java-to-managed path for compareTo. Both references belong to the Java caller, so
        /// neither is transferred.
        /// </summary>
        static int n_CompareTo_Lcom_teldaro_CCPCountry_ (IntPtr jnienv, IntPtr native__this, IntPtr native_o)
        {
            global::Com.Teldaro.CCPCountry __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CCPCountry> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            // A null native_o maps to a null wrapper, which the typed CompareTo passes back to
            // Java as null.
            global::Com.Teldaro.CCPCountry o = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CCPCountry> (native_o, JniHandleOwnership.DoNotTransfer);
            // Calls the virtual overload, so a subclass override decides the result;
            // base.CompareTo inside that override reaches the Java compareTo non-virtually.
            int __ret = __this.CompareTo (o);
            return __ret;
        }
#pragma warning restore 0169

        /// <summary>
        /// Cached delegate for the log callback.
        /// </summary>
        static Delegate cb_log;
#pragma warning disable 0169
        static Delegate GetLogHandler () {
            if (cb_log == null)
                cb_log = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_V) n_Log);
            return cb_log;
        }

        /// <summary>
        /// Java-to-managed path for log, forwarding to the virtual Log so an override runs.
        /// </summary>
        static void n_Log (IntPtr jnienv, IntPtr native__this)
        {
            global::Com.Teldaro.CCPCountry __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CCPCountry> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            __this.Log ();
        }
#pragma warning restore 0169
    }
}
