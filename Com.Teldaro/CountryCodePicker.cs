/*
 * Exposes the Java view class com/teldaro/CountryCodePicker to managed code as a RelativeLayout
 * subclass and routes calls both ways over JNI. Managed property accessors look up a Java method
 * by a name-plus-signature key in the shared _members table, invoke it virtually, and convert Java
 * strings and objects into managed ones. Calls from Java come in through the static n_ methods.
 * Each one finds the managed wrapper for the Java this pointer and forwards to the matching
 * virtual property, so a managed override of that property still runs. The Get...Handler methods
 * build those callback delegates on first use and cache them in the static cb_ fields, which the
 * Register attributes name as strings.
 */
using Android.Runtime;
using Android.Widget;
using System;
using Java.Lang;
using Java.Interop;
using Android.Content;
using Android.Util;

namespace Com.Teldaro {
    /// <java-name>
    /// com/teldaro/CountryCodePicker
    /// </java-name>
    [Register ("com/teldaro/CountryCodePicker", DoNotGenerateAcw=true)]
    public partial class CountryCodePicker : global::Android.Widget.RelativeLayout {
        static Delegate cb_getCcpDialogShowFlag;
		static Delegate cb_setCcpDialogShowFlag_Z;
		static Delegate cb_getCcpDialogShowNameCode;
		static Delegate cb_setCcpDialogShowNameCode_Z;
		static Delegate cb_getCcpDialogShowTitle;
		static Delegate cb_setCcpDialogShowTitle_Z;
		static Delegate cb_getContentColor;
		static Delegate cb_setContentColor_I;
		static Delegate cb_getDefaultCountryCode;
		static Delegate cb_getDefaultCountryCodeAsInt;
		static Delegate cb_getDefaultCountryCodeWithPlus;
		static Delegate cb_getDefaultCountryName;
		static Delegate cb_getDefaultCountryNameCode;
		static Delegate cb_getDialogEventsListener;
		static Delegate cb_getFormattedFullNumber;
		static Delegate cb_getFullNumber;
		static Delegate cb_setFullNumber_Ljava_lang_String_;
		static Delegate cb_getFullNumberWithPlus;
		static Delegate cb_getHolder;
		static Delegate cb_getImageViewFlag;
		static Delegate cb_setImageViewFlag_Landroid_widget_ImageView_;
		static Delegate cb_isDialogInitialScrollToSelectionEnabled;
		static Delegate cb_isShowCloseIcon;
		static Delegate cb_isValidFullNumber;
		static Delegate cb_getLanguageToApply;
		static Delegate cb_isSearchAllowed;
		static Delegate cb_setSearchAllowed_Z;
		static Delegate cb_getSelectedCountryCode;
		static Delegate cb_getSelectedCountryCodeAsInt;
		static Delegate cb_getSelectedCountryCodeWithPlus;
		static Delegate cb_getSelectedCountryEnglishName;
		static Delegate cb_getSelectedCountryName;
		static Delegate cb_getSelectedCountryNameCode;
		static Delegate cb_getTextView_selectedCountry;
		static Delegate cb_setTextView_selectedCountry_Landroid_widget_TextView_;
		static Delegate cb_changeDefaultLanguage_Lcom_teldaro_CountryCodePicker_Language_;
		static Delegate cb_deregisterCarrierNumberEditText;
		static Delegate cb_detectLocaleCountry_Z;
		static Delegate cb_detectNetworkCountry_Z;
		static Delegate cb_detectSIMCountry_Z;
		static Delegate cb_enableDialogInitialScrollToSelection_Z;
		static Delegate cb_launchCountrySelectionDialog;
		static Delegate cb_launchCountrySelectionDialog_Ljava_lang_String_;
		static Delegate cb_onUserTappedCountry_Lcom_teldaro_CCPCountry_;
		static Delegate cb_overrideClickListener_Landroid_view_View_OnClickListener_;
		static Delegate cb_registerCarrierNumberEditText_Landroid_widget_EditText_;
		static Delegate cb_resetToDefaultCountry;
		static Delegate cb_setArrowColor_I;
		static Delegate cb_setArrowSize_I;
		static Delegate cb_setAutoDetectedCountry_Z;
		static Delegate cb_setAutoDetectionFailureListener_Lcom_teldaro_CountryCodePicker_FailureListener_;
		static Delegate cb_setCcpClickable_Z;
		static Delegate cb_setCcpDialogShowPhoneCode_Z;
		static Delegate cb_setCountryAutoDetectionPref_Lcom_teldaro_CountryCodePicker_AutoDetectionPref_;
		static Delegate cb_setCountryForNameCode_Ljava_lang_String_;
		static Delegate cb_setCountryForPhoneCode_I;
		static Delegate cb_setCountryPreference_Ljava_lang_String_;
		static Delegate cb_setCurrentTextGravity_Lcom_teldaro_CountryCodePicker_TextGravity_;
		static Delegate cb_setCustomDialogTextProvider_Lcom_teldaro_CountryCodePicker_CustomDialogTextProvider_;
		static Delegate cb_setCustomMasterCountries_Ljava_lang_String_;
		static Delegate cb_setDefaultCountryUsingNameCode_Ljava_lang_String_;
		static Delegate cb_setDefaultCountryUsingPhoneCode_I;
		static Delegate cb_setDetectCountryWithAreaCode_Z;
		static Delegate cb_setDialogBackgroundColor_I;
		static Delegate cb_setDialogEventsListener_Lcom_teldaro_CountryCodePicker_DialogEventsListener_;
		static Delegate cb_setDialogKeyboardAutoPopup_Z;
		static Delegate cb_setDialogSearchEditTextTintColor_I;
		static Delegate cb_setDialogTextColor_I;
		static Delegate cb_setDialogTypeFace_Landroid_graphics_Typeface_;
		static Delegate cb_setDialogTypeFace_Landroid_graphics_Typeface_I;
		static Delegate cb_setExcludedCountries_Ljava_lang_String_;
		static Delegate cb_setFastScrollerBubbleColor_I;
		static Delegate cb_setFastScrollerBubbleTextAppearance_I;
		static Delegate cb_setFastScrollerHandleColor_I;
		static Delegate cb_setFlagBorderColor_I;
		static Delegate cb_setFlagSize_I;
		static Delegate cb_setHintExampleNumberEnabled_Z;
		static Delegate cb_setHintExampleNumberType_Lcom_teldaro_CountryCodePicker_PhoneNumberType_;
		static Delegate cb_setNumberAutoFormattingEnabled_Z;
		static Delegate cb_setOnCountryChangeListener_Lcom_teldaro_CountryCodePicker_OnCountryChangeListener_;

		/// <summary>
		/// This hides the base class_ref. It yields the JNI class handle for
		/// com/teldaro/CountryCodePicker rather than the RelativeLayout class.
		/// </summary>
		internal static new IntPtr class_ref {
			get {
				// Taken from the JniPeerType held by _members, so it is the same handle that
				// ThresholdClass returns.
				return _members.JniPeerType.PeerReference.Handle;
			}
		}
		/// <summary>
		/// Hidden from the debugger and from ordinary completion. Returning this class's own member
		/// table lets lookups made through JniPeerMembers resolve against
		/// com/teldaro/CountryCodePicker and not the base layout class.
		/// </summary>
		[global::System.Diagnostics.DebuggerBrowsableAttribute (global::System.Diagnostics.DebuggerBrowsableState.Never)]
		[global::System.ComponentModel.EditorBrowsableAttribute (global::System.ComponentModel.EditorBrowsableState.Advanced)]
		public override global::Java.Interop.JniPeerMembers JniPeerMembers {
			get {
				return _members;
			}
		}

		[global::System.Diagnostics.DebuggerBrowsableAttribute (global::System.Diagnostics.DebuggerBrowsableState.Never)]
		[global::System.ComponentModel.EditorBrowsableAttribute (global::System.ComponentModel.EditorBrowsableState.Advanced)]
		protected override IntPtr ThresholdClass {
			// Like ThresholdType below, this reads from _members, so the Java class handle and the
			// managed peer type always describe the same binding.
			get {
				return _members.JniPeerType.PeerReference.Handle;
			}
		}

		[global::System.Diagnostics.DebuggerBrowsableAttribute (global::System.Diagnostics.DebuggerBrowsableState.Never)]
		[global::System.ComponentModel.EditorBrowsableAttribute (global::System.ComponentModel.EditorBrowsableState.Advanced)]
		protected override global::System.Type ThresholdType {
			get {
				return _members.ManagedPeerType;
			}
		}

		/// <summary>
		/// Wraps a Java object that already exists instead of creating one. transfer says whether
		/// this wrapper takes over the reference passed in, and the base constructor receives both
		/// values unchanged.
		/// </summary>
		protected CountryCodePicker (IntPtr javaReference, JniHandleOwnership transfer) : base (javaReference, transfer) {}

		[Register (".ctor", "(Landroid/content/Context;)V", "")]
		public unsafe CountryCodePicker (global::Android.Content.Context context)
			: base (IntPtr.Zero, JniHandleOwnership.DoNotTransfer)
		{
			// A non-zero Handle means a Java object is already bound to this wrapper. Creating
			// another one would leave two Java objects for one wrapper, so the constructor returns
			// without doing anything.
			if (Handle != IntPtr.Zero)
				return;

			try {
				// The argument array lives on the stack, which is why the constructor is unsafe. A
				// null context is sent to Java as IntPtr.Zero, a Java null.
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				__args [0] = new JniArgumentValue ((context == null) ? IntPtr.Zero : ((global::Java.Lang.Object) context).Handle);
				// StartCreateInstance gets the runtime type, which may be a managed subclass, and
				// returns the new Java reference. SetHandle binds that reference to this wrapper
				// and takes over the local reference. Only then is FinishCreateInstance called
				// with this, so the wrapper already has its handle when the finishing step runs.
				var __r = _members.InstanceMethods.StartCreateInstance ("(Landroid/content/Context;)V", GetType (), __args);
				SetHandle (__r.Handle, JniHandleOwnership.TransferLocalRef);
				_members.InstanceMethods.FinishCreateInstance ("(Landroid/content/Context;)V", this, __args);
			} finally {
				// Only the raw handle of context was copied into __args. Keeping the managed
				// object reachable until here stops the GC from collecting it while the JNI calls
				// still use that handle.
				GC.KeepAlive (context);
			}
		}

		/// <summary>
		/// Same sequence as the one-argument constructor, with the layout attribute set as a second
		/// argument. Either argument may be null and is then passed as a Java null.
		/// </summary>
		[Register (".ctor", "(Landroid/content/Context;Landroid/util/AttributeSet;)V", "")]
		public unsafe CountryCodePicker (global::Android.Content.Context context, global::Android.Util.IAttributeSet attrs)
			: base (IntPtr.Zero, JniHandleOwnership.DoNotTransfer)
		{
			if (Handle != IntPtr.Zero)
				return;

			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [2];
				__args [0] = new JniArgumentValue ((context == null) ? IntPtr.Zero : ((global::Java.Lang.Object) context).Handle);
				__args [1] = new JniArgumentValue ((attrs == null) ? IntPtr.Zero : ((global::Java.Lang.Object) attrs).Handle);
				var __r = _members.InstanceMethods.StartCreateInstance ("(Landroid/content/Context;Landroid/util/AttributeSet;)V", GetType (), __args);
				SetHandle (__r.Handle, JniHandleOwnership.TransferLocalRef);
				_members.InstanceMethods.FinishCreateInstance ("(Landroid/content/Context;Landroid/util/AttributeSet;)V", this, __args);
			} finally {
				GC.KeepAlive (context);
				GC.KeepAlive (attrs);
			}
		}

		/// <summary>
		/// Adds defStyleAttr to the two-argument form. It is copied by value into the third slot of
		/// __args.
		/// </summary>
		[Register (".ctor", "(Landroid/content/Context;Landroid/util/AttributeSet;I)V", "")]
		public unsafe CountryCodePicker (global::Android.Content.Context context, global::Android.Util.IAttributeSet attrs, int defStyleAttr)
			: base (IntPtr.Zero, JniHandleOwnership.DoNotTransfer)
		{
			if (Handle != IntPtr.Zero)
				return;

			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [3];
				__args [0] = new JniArgumentValue ((context == null) ? IntPtr.Zero : ((global::Java.Lang.Object) context).Handle);
				__args [1] = new JniArgumentValue ((attrs == null) ? IntPtr.Zero : ((global::Java.Lang.Object) attrs).Handle);
				__args [2] = new JniArgumentValue (defStyleAttr);
				var __r = _members.InstanceMethods.StartCreateInstance ("(Landroid/content/Context;Landroid/util/AttributeSet;I)V", GetType (), __args);
				SetHandle (__r.Handle, JniHandleOwnership.TransferLocalRef);
				_members.InstanceMethods.FinishCreateInstance ("(Landroid/content/Context;Landroid/util/AttributeSet;I)V", this, __args);
			} finally {
				// Only the two reference arguments need GC.KeepAlive. defStyleAttr is a plain int,
				// so there is no managed object that could be collected.
				GC.KeepAlive (context);
				GC.KeepAlive (attrs);
			}
		}

		/// <summary>
		/// The Register attribute on the CcpDialogShowFlag getter names this method as a string,
		/// and the runtime calls it to get the callback for getCcpDialogShowFlag.
		/// </summary>
		private static Delegate GetGetCcpDialogShowFlagHandler ()
		{
			// Builds the delegate once. The cast chooses the marshal type: PP stands for the
			// JNIEnv and this pointers, and the Z after the underscore for a boolean return.
			if (cb_getCcpDialogShowFlag == null)
				cb_getCcpDialogShowFlag = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_Z) n_GetCcpDialogShowFlag);
			return cb_getCcpDialogShowFlag;
		}

		/// <summary>
		/// Entry point from Java. GetObject finds or creates the managed wrapper for native__this.
		/// With DoNotTransfer it leaves the borrowed reference with its caller. Reading the virtual
		/// property then reaches any managed override.
		/// </summary>
		static bool n_GetCcpDialogShowFlag (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			return __this.CcpDialogShowFlag;
		}

		/// <summary>
		/// Marshal type PPZ_V: the two pointers plus one boolean argument, returning void. The
		/// result is cached in its own field, separate from the getter's.
		/// </summary>
		private static Delegate GetSetCcpDialogShowFlag_ZHandler ()
		{
			if (cb_setCcpDialogShowFlag_Z == null)
				cb_setCcpDialogShowFlag_Z = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPZ_V) n_SetCcpDialogShowFlag_Z);
			return cb_setCcpDialogShowFlag_Z;
		}

		static void n_SetCcpDialogShowFlag_Z (IntPtr jnienv, IntPtr native__this, bool ccpDialogShowFlag)
		{
			// Same wrapper lookup as the getter. The boolean reaches this method already
			// converted, so assigning it goes straight through the virtual setter.
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			__this.CcpDialogShowFlag = ccpDialogShowFlag;
		}

		/// <summary>
		/// Both accessors call Java virtually through _members. __id joins the Java method name and
		/// its JNI signature with a dot, and the member table uses that string as its lookup key.
		/// The empty finally blocks add no cleanup.
		/// </summary>
		public virtual unsafe bool CcpDialogShowFlag {
			[Register ("getCcpDialogShowFlag", "()Z", "GetGetCcpDialogShowFlagHandler")]
			get {
				const string __id = "getCcpDialogShowFlag.()Z";
				try {
					// InvokeVirtualBooleanMethod returns a managed bool directly, so no reference
					// needs releasing afterwards. null means no arguments.
					var __rm = _members.InstanceMethods.InvokeVirtualBooleanMethod (__id, this, null);
					return __rm;
				} finally {
				}
			}
			[Register ("setCcpDialogShowFlag", "(Z)V", "GetSetCcpDialogShowFlag_ZHandler")]
			set {
				const string __id = "setCcpDialogShowFlag.(Z)V";
				try {
					// A single slot holds the new value, which is wrapped as a JNI boolean before
					// the void Java setter is invoked.
					JniArgumentValue* __args = stackalloc JniArgumentValue [1];
					__args [0] = new JniArgumentValue (value);
					_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
				} finally {
				}
			}
		}

		/// <summary>
		/// Same lazy caching as the CcpDialogShowFlag handler, keyed to getCcpDialogShowNameCode.
		/// </summary>
		private static Delegate GetGetCcpDialogShowNameCodeHandler ()
		{
			if (cb_getCcpDialogShowNameCode == null)
				cb_getCcpDialogShowNameCode = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_Z) n_GetCcpDialogShowNameCode);
			return cb_getCcpDialogShowNameCode;
		}

		static bool n_GetCcpDialogShowNameCode (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			return __this.CcpDialogShowNameCode;
		}

		private static Delegate GetSetCcpDialogShowNameCode_ZHandler ()
		{
			if (cb_setCcpDialogShowNameCode_Z == null)
				cb_setCcpDialogShowNameCode_Z = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPZ_V) n_SetCcpDialogShowNameCode_Z);
			return cb_setCcpDialogShowNameCode_Z;
		}

		/// <summary>
		/// Forwards a Java call to setCcpDialogShowNameCode to the virtual managed setter.
		/// </summary>
		static void n_SetCcpDialogShowNameCode_Z (IntPtr jnienv, IntPtr native__this, bool ccpDialogShowNameCode)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			__this.CcpDialogShowNameCode = ccpDialogShowNameCode;
		}

		/// <summary>
		/// Same get/set routing as CcpDialogShowFlag, for the Java pair getCcpDialogShowNameCode
		/// and setCcpDialogShowNameCode.
		/// </summary>
		public virtual unsafe bool CcpDialogShowNameCode {
			[Register ("getCcpDialogShowNameCode", "()Z", "GetGetCcpDialogShowNameCodeHandler")]
			get {
				const string __id = "getCcpDialogShowNameCode.()Z";
				try {
					var __rm = _members.InstanceMethods.InvokeVirtualBooleanMethod (__id, this, null);
					return __rm;
				} finally {
				}
			}
			[Register ("setCcpDialogShowNameCode", "(Z)V", "GetSetCcpDialogShowNameCode_ZHandler")]
			set {
				const string __id = "setCcpDialogShowNameCode.(Z)V";
				try {
					JniArgumentValue* __args = stackalloc JniArgumentValue [1];
					__args [0] = new JniArgumentValue (value);
					_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
				} finally {
				}
			}
		}

		private static Delegate GetGetCcpDialogShowTitleHandler ()
		{
			if (cb_getCcpDialogShowTitle == null)
				cb_getCcpDialogShowTitle = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_Z) n_GetCcpDialogShowTitle);
			return cb_getCcpDialogShowTitle;
		}

		/// <summary>
		/// Java-to-managed path for getCcpDialogShowTitle. It returns the value of the virtual
		/// property, not a cached copy.
		/// </summary>
		static bool n_GetCcpDialogShowTitle (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			return __this.CcpDialogShowTitle;
		}

		private static Delegate GetSetCcpDialogShowTitle_ZHandler ()
		{
			if (cb_setCcpDialogShowTitle_Z == null)
				cb_setCcpDialogShowTitle_Z = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPZ_V) n_SetCcpDialogShowTitle_Z);
			return cb_setCcpDialogShowTitle_Z;
		}

		static void n_SetCcpDialogShowTitle_Z (IntPtr jnienv, IntPtr native__this, bool ccpDialogShowTitle)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			__this.CcpDialogShowTitle = ccpDialogShowTitle;
		}

		/// <summary>
		/// Boolean property bound to getCcpDialogShowTitle and setCcpDialogShowTitle. The Z in both
		/// signatures matches the bool type.
		/// </summary>
		public virtual unsafe bool CcpDialogShowTitle {
			[Register ("getCcpDialogShowTitle", "()Z", "GetGetCcpDialogShowTitleHandler")]
			get {
				const string __id = "getCcpDialogShowTitle.()Z";
				try {
					var __rm = _members.InstanceMethods.InvokeVirtualBooleanMethod (__id, this, null);
					return __rm;
				} finally {
				}
			}
			[Register ("setCcpDialogShowTitle", "(Z)V", "GetSetCcpDialogShowTitle_ZHandler")]
			set {
				const string __id = "setCcpDialogShowTitle.(Z)V";
				try {
					JniArgumentValue* __args = stackalloc JniArgumentValue [1];
					__args [0] = new JniArgumentValue (value);
					_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
				} finally {
				}
			}
		}

		private static Delegate GetGetContentColorHandler ()
		{
			if (cb_getContentColor == null)
				cb_getContentColor = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_I) n_GetContentColor);
			return cb_getContentColor;
		}

		static int n_GetContentColor (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			return __this.ContentColor;
		}

		private static Delegate GetSetContentColor_IHandler ()
		{
			if (cb_setContentColor_I == null)
				cb_setContentColor_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPI_V) n_SetContentColor_I);
			return cb_setContentColor_I;
		}

		/// <summary>
		/// contentColor arrives as a Java int and is passed to the setter unchanged.
		/// </summary>
		static void n_SetContentColor_I (IntPtr jnienv, IntPtr native__this, int contentColor)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			__this.ContentColor = contentColor;
		}

		/// <summary>
		/// Int property. Both accessors move the value as a plain 32-bit int, with no conversion.
		/// </summary>
		public virtual unsafe int ContentColor {
			[Register ("getContentColor", "()I", "GetGetContentColorHandler")]
			get {
				const string __id = "getContentColor.()I";
				try {
					var __rm = _members.InstanceMethods.InvokeVirtualInt32Method (__id, this, null);
					return __rm;
				} finally {
				}
			}
			[Register ("setContentColor", "(I)V", "GetSetContentColor_IHandler")]
			set {
				const string __id = "setContentColor.(I)V";
				try {
					JniArgumentValue* __args = stackalloc JniArgumentValue [1];
					__args [0] = new JniArgumentValue (value);
					_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
				} finally {
				}
			}
		}

		/// <summary>
		/// The L in _JniMarshal_PP_L marks an object return, so the callback hands back a JNI
		/// reference and not a primitive.
		/// </summary>
		private static Delegate GetGetDefaultCountryCodeHandler ()
		{
			if (cb_getDefaultCountryCode == null)
				cb_getDefaultCountryCode = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_L) n_GetDefaultCountryCode);
			return cb_getDefaultCountryCode;
		}

		static IntPtr n_GetDefaultCountryCode (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			// JNIEnv.NewString makes a new Java string from the managed value. Its handle is
			// returned to Java as the method's result.
			return JNIEnv.NewString (__this.DefaultCountryCode);
		}

		/// <summary>
		/// Read-only: only a getter is bound, so this property has no setter callback.
		/// </summary>
		public virtual unsafe string DefaultCountryCode {
			[Register ("getDefaultCountryCode", "()Ljava/lang/String;", "GetGetDefaultCountryCodeHandler")]
			get {
				const string __id = "getDefaultCountryCode.()Ljava/lang/String;";
				try {
					// InvokeVirtualObjectMethod returns a local reference to a java.lang.String.
					// GetString copies it into a managed string, and TransferLocalRef hands over
					// the reference so it is released instead of piling up.
					return JNIEnv.GetString (_members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null).Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
				}
			}
		}

		private static Delegate GetGetDefaultCountryCodeAsIntHandler ()
		{
			if (cb_getDefaultCountryCodeAsInt == null)
				cb_getDefaultCountryCodeAsInt = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_I) n_GetDefaultCountryCodeAsInt);
			return cb_getDefaultCountryCodeAsInt;
		}

		static int n_GetDefaultCountryCodeAsInt (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			return __this.DefaultCountryCodeAsInt;
		}

		/// <summary>
		/// Int form of the default code. It is read with InvokeVirtualInt32Method, so no string
		/// conversion or reference handling takes place.
		/// </summary>
		public virtual unsafe int DefaultCountryCodeAsInt {
			[Register ("getDefaultCountryCodeAsInt", "()I", "GetGetDefaultCountryCodeAsIntHandler")]
			get {
				const string __id = "getDefaultCountryCodeAsInt.()I";
				try {
					var __rm = _members.InstanceMethods.InvokeVirtualInt32Method (__id, this, null);
					return __rm;
				} finally {
				}
			}
		}

		private static Delegate GetGetDefaultCountryCodeWithPlusHandler ()
		{
			if (cb_getDefaultCountryCodeWithPlus == null)
				cb_getDefaultCountryCodeWithPlus = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_L) n_GetDefaultCountryCodeWithPlus);
			return cb_getDefaultCountryCodeWithPlus;
		}

		static IntPtr n_GetDefaultCountryCodeWithPlus (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			// Same string path as DefaultCountryCode: the managed value becomes a new Java string
			// for the caller.
			return JNIEnv.NewString (__this.DefaultCountryCodeWithPlus);
		}

		/// <summary>
		/// Read-only string property bound to getDefaultCountryCodeWithPlus, with the same
		/// local-reference handling as DefaultCountryCode.
		/// </summary>
		public virtual unsafe string DefaultCountryCodeWithPlus {
			[Register ("getDefaultCountryCodeWithPlus", "()Ljava/lang/String;", "GetGetDefaultCountryCodeWithPlusHandler")]
			get {
				const string __id = "getDefaultCountryCodeWithPlus.()Ljava/lang/String;";
				try {
					return JNIEnv.GetString (_members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null).Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
				}
			}
		}

		private static Delegate GetGetDefaultCountryNameHandler ()
		{
			if (cb_getDefaultCountryName == null)
				cb_getDefaultCountryName = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_L) n_GetDefaultCountryName);
			return cb_getDefaultCountryName;
		}

		static IntPtr n_GetDefaultCountryName (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			return JNIEnv.NewString (__this.DefaultCountryName);
		}

		/// <summary>
		/// Read-only string property. The getter copies the Java result into a managed string and
		/// releases the local reference.
		/// </summary>
		public virtual unsafe string DefaultCountryName {
			[Register ("getDefaultCountryName", "()Ljava/lang/String;", "GetGetDefaultCountryNameHandler")]
			get {
				const string __id = "getDefaultCountryName.()Ljava/lang/String;";
				try {
					return JNIEnv.GetString (_members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null).Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
				}
			}
		}

		private static Delegate GetGetDefaultCountryNameCodeHandler ()
		{
			if (cb_getDefaultCountryNameCode == null)
				cb_getDefaultCountryNameCode = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_L) n_GetDefaultCountryNameCode);
			return cb_getDefaultCountryNameCode;
		}

		static IntPtr n_GetDefaultCountryNameCode (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			return JNIEnv.NewString (__this.DefaultCountryNameCode);
		}

		/// <summary>
		/// Read-only string property bound to getDefaultCountryNameCode, with the same conversion
		/// as the other string getters.
		/// </summary>
		public virtual unsafe string DefaultCountryNameCode {
			[Register ("getDefaultCountryNameCode", "()Ljava/lang/String;", "GetGetDefaultCountryNameCodeHandler")]
			get {
				const string __id = "getDefaultCountryNameCode.()Ljava/lang/String;";
				try {
					return JNIEnv.GetString (_members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null).Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
				}
			}
		}

		private static Delegate GetGetDialogEventsListenerHandler ()
		{
			if (cb_getDialogEventsListener == null)
				cb_getDialogEventsListener = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_L) n_GetDialogEventsListener);
			return cb_getDialogEventsListener;
		}

		/// <summary>
		/// The listener is an object, not a string. ToLocalJniHandle gives Java a local reference
		/// to it, which may point to a managed implementation of the interface.
		/// </summary>
		static IntPtr n_GetDialogEventsListener (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			return JNIEnv.ToLocalJniHandle (__this.DialogEventsListener);
		}

		/// <summary>
		/// Protected, so only subclasses can read it, and there is no setter here. GetObject finds
		/// or creates a managed wrapper typed as IDialogEventsListener for the returned Java
		/// object. TransferLocalRef hands it the local reference.
		/// </summary>
		protected virtual unsafe global::Com.Teldaro.CountryCodePicker.IDialogEventsListener DialogEventsListener {
			[Register ("getDialogEventsListener", "()Lcom/teldaro/CountryCodePicker$DialogEventsListener;", "GetGetDialogEventsListenerHandler")]
			get {
				const string __id = "getDialogEventsListener.()Lcom/teldaro/CountryCodePicker$DialogEventsListener;";
				try {
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.IDialogEventsListener> (_members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null).Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
				}
			}
		}

		private static Delegate GetGetFormattedFullNumberHandler ()
		{
			if (cb_getFormattedFullNumber == null)
				cb_getFormattedFullNumber = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_L) n_GetFormattedFullNumber);
			return cb_getFormattedFullNumber;
		}

		static IntPtr n_GetFormattedFullNumber (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			// Converts the virtual FormattedFullNumber property to a new Java string for the
			// caller.
			return JNIEnv.NewString (__this.FormattedFullNumber);
		}

		/// <summary>
		/// Read-only string property bound to getFormattedFullNumber.
		/// </summary>
		public virtual unsafe string FormattedFullNumber {
			[Register ("getFormattedFullNumber", "()Ljava/lang/String;", "GetGetFormattedFullNumberHandler")]
			get {
				const string __id = "getFormattedFullNumber.()Ljava/lang/String;";
				try {
					return JNIEnv.GetString (_members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null).Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
				}
			}
		}

		private static Delegate GetGetFullNumberHandler ()
		{
			if (cb_getFullNumber == null)
				cb_getFullNumber = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_L) n_GetFullNumber);
			return cb_getFullNumber;
		}

		/// <summary>
		/// Getter half of the FullNumber pair. Unlike the default-country values, this one also has
		/// a setter callback below.
		/// </summary>
		static IntPtr n_GetFullNumber (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			return JNIEnv.NewString (__this.FullNumber);
		}

		/// <summary>
		/// Marshal type PPL_V: the two pointers plus one object reference argument, returning void.
		/// </summary>
		private static Delegate GetSetFullNumber_Ljava_lang_String_Handler ()
		{
			if (cb_setFullNumber_Ljava_lang_String_ == null)
				cb_setFullNumber_Ljava_lang_String_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetFullNumber_Ljava_lang_String_);
			return cb_setFullNumber_Ljava_lang_String_;
		}

		static void n_SetFullNumber_Ljava_lang_String_ (IntPtr jnienv, IntPtr native__this, IntPtr native_fullNumber)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			// native_fullNumber is borrowed from the Java caller. GetString copies it with
			// DoNotTransfer and does not release the reference, which is the opposite of the
			// TransferLocalRef used on returned values.
			string fullNumber = JNIEnv.GetString (native_fullNumber, JniHandleOwnership.DoNotTransfer);
			// Assigns through the FullNumber property, so a subclass override receives the
			// converted string.
			__this.FullNumber = fullNumber;
		}
	}
}
