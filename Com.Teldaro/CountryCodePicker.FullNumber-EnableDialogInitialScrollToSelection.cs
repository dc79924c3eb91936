/*
 * Exposes a Java country-code picker view to managed code by forwarding each property and method
 * across JNI, and lets Java call back into managed overrides. Each public member builds a
 * "name.signature" key, packs any argument into a stack slot, and dispatches through the shared
 * _members table. Returned references are wrapped or copied, and their local references are
 * released. Each member also has a static Get…Handler that builds a delegate to an n_ method on
 * first request and caches it. The runtime uses that delegate when Java invokes the member on a
 * managed subclass, and the n_ method then resolves the managed peer and calls the virtual member.
 */
using System;
using System.CodeDom.Compiler;
using Android.Runtime;
using Android.Views;
using Android.Widget;
using Java.Interop;



namespace Com.Teldaro {
	public partial class CountryCodePicker : global::Android.Widget.RelativeLayout {
		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='getFullNumber' and count(parameter)=0]"
		public virtual unsafe string FullNumber {
			// The Register attribute ties this getter to the Java method name and JNI signature.
			// It also names the static handler the runtime asks for when Java must call a managed
			// override of this getter.
			[Register ("getFullNumber", "()Ljava/lang/String;", "GetGetFullNumberHandler")]
			get {
				// The key joins the Java method name and its JNI signature. The members table uses
				// it to look up and cache the Java method ID, so it must match the Java
				// declaration exactly.
				const string __id = "getFullNumber.()Ljava/lang/String;";

				// A null argument pointer is how a parameterless Java method is called. The result
				// is a local JNI reference to a Java string.
				var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null);
				// TransferLocalRef hands the local reference to GetString, which copies the
				// characters into a managed string and deletes the reference, so no local
				// reference outlives this getter.
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
			// The setter is bound separately, to a Java setter whose signature takes one String
			// and returns void.
			[Register ("setFullNumber", "(Ljava/lang/String;)V", "GetSetFullNumber_Ljava_lang_String_Handler")]
			set {
				// The managed string is copied into a new Java string whose local reference this
				// setter owns and must delete.
				var native_value = JNIEnv.NewString (value);
				try {
					// One argument slot is allocated on the stack, so the packed argument lives
					// only for this call and needs no heap allocation.
					JniArgumentValue* __args = stackalloc JniArgumentValue [1];
					__args [0] = new JniArgumentValue (native_value);
					// The virtual invoke dispatches on the Java object. When a managed subclass
					// overrides this property and calls base, the members table calls the Java
					// implementation non-virtually, so control does not loop back into the
					// override.
					_members.InstanceMethods.InvokeVirtualVoidMethod ("setFullNumber.(Ljava/lang/String;)V", this, __args);
				} finally {
					// Deleting the local reference in finally frees it even when the Java call
					// throws. Without it, repeated sets would keep adding to the calling thread's
					// local reference table.
					JNIEnv.DeleteLocalRef (native_value);
				}
			}
		}

		/// <summary>
		/// Returns the delegate the runtime binds to the Java getFullNumberWithPlus callback for a
		/// managed subclass. The delegate is built on the first request and kept in a static field
		/// for reuse.
		/// </summary>
		static Delegate GetGetFullNumberWithPlusHandler ()
		{
			// CreateDelegate wraps n_GetFullNumberWithPlus so that a managed exception thrown
			// during the callback is handed back to Java rather than escaping across the native
			// boundary.
			if (cb_getFullNumberWithPlus == null)
				cb_getFullNumberWithPlus = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr>) n_GetFullNumberWithPlus);
			return cb_getFullNumberWithPlus;
		}

		/// <summary>
		/// Java calls this entry point with its environment pointer and the handle of the Java
		/// object. It resolves the managed peer and reads the managed property, so a managed
		/// override takes effect.
		/// </summary>
		static IntPtr n_GetFullNumberWithPlus (IntPtr jnienv, IntPtr native__this)
		{
			// DoNotTransfer leaves the incoming reference owned by the JNI caller; the lookup
			// returns the managed peer for that Java object.
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// The managed result is converted into a new Java string, and its local reference is
			// returned to Java.
			return JNIEnv.NewString (__this.FullNumberWithPlus);
		}

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='getFullNumberWithPlus' and count(parameter)=0]"
		public virtual unsafe string FullNumberWithPlus {
			// Only a getter is registered, so this property has no setter.
			[Register ("getFullNumberWithPlus", "()Ljava/lang/String;", "GetGetFullNumberWithPlusHandler")]
			get {
				const string __id = "getFullNumberWithPlus.()Ljava/lang/String;";

				var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null);
				// The returned local reference is copied and released in the same way as for
				// FullNumber.
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		/// <summary>
		/// Caches the callback delegate for getHolder, which the runtime uses when Java calls
		/// getHolder on a managed subclass.
		/// </summary>
		static Delegate GetGetHolderHandler ()
		{
			if (cb_getHolder == null)
				cb_getHolder = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr>) n_GetHolder);
			return cb_getHolder;
		}

		static IntPtr n_GetHolder (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// ToLocalJniHandle produces a new local reference to the Java object behind the
			// returned managed wrapper, and that reference is what Java receives.
			return JNIEnv.ToLocalJniHandle (__this.Holder);
		}

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='getHolder' and count(parameter)=0]"
		public virtual unsafe global::Android.Widget.RelativeLayout Holder {
			// The signature declares a RelativeLayout return, so the value surfaces as the Android
			// RelativeLayout wrapper type.
			[Register ("getHolder", "()Landroid/widget/RelativeLayout;", "GetGetHolderHandler")]
			get {
				const string __id = "getHolder.()Landroid/widget/RelativeLayout;";

				var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null);
				// GetObject takes ownership of the returned local reference and yields a managed
				// wrapper for the Java layout.
				return global::Java.Lang.Object.GetObject<global::Android.Widget.RelativeLayout> (__rm.Handle, JniHandleOwnership.TransferLocalRef)!;
			}
		}

#pragma warning disable 0169
		/// <summary>
		/// Handler for the getImageViewFlag callback, built once and cached like the other
		/// handlers.
		/// </summary>
		static Delegate GetGetImageViewFlagHandler ()
		{
			if (cb_getImageViewFlag == null)
				cb_getImageViewFlag = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr>) n_GetImageViewFlag);
			return cb_getImageViewFlag;
		}

		static IntPtr n_GetImageViewFlag (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// The flag view is handed back to Java as a fresh local reference.
			return JNIEnv.ToLocalJniHandle (__this.ImageViewFlag);
		}
#pragma warning restore 0169

#pragma warning disable 0169
		/// <summary>
		/// Handler for the setter callback. Its delegate takes three pointers: the environment, the
		/// target object and the ImageView argument.
		/// </summary>
		static Delegate GetSetImageViewFlag_Landroid_widget_ImageView_Handler ()
		{
			if (cb_setImageViewFlag_Landroid_widget_ImageView_ == null)
				cb_setImageViewFlag_Landroid_widget_ImageView_ = JNINativeWrapper.CreateDelegate ((Action<IntPtr, IntPtr, IntPtr>) n_SetImageViewFlag_Landroid_widget_ImageView_);
			return cb_setImageViewFlag_Landroid_widget_ImageView_;
		}

		/// <summary>
		/// Called when Java invokes setImageViewFlag on a managed subclass; both incoming handles
		/// stay owned by the JNI caller.
		/// </summary>
		static void n_SetImageViewFlag_Landroid_widget_ImageView_ (IntPtr jnienv, IntPtr native__this, IntPtr native_imageViewFlag)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// A zero handle yields a null ImageView, which the managed setter below receives
			// unchanged.
			global::Android.Widget.ImageView? imageViewFlag = global::Java.Lang.Object.GetObject<global::Android.Widget.ImageView> (native_imageViewFlag, JniHandleOwnership.DoNotTransfer);
			// Assigning through the virtual property routes the value to any managed override.
			__this.ImageViewFlag = imageViewFlag;
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='getImageViewFlag' and count(parameter)=0]"
		public virtual unsafe global::Android.Widget.ImageView ImageViewFlag {
			[Register ("getImageViewFlag", "()Landroid/widget/ImageView;", "GetGetImageViewFlagHandler")]
			get {
				const string __id = "getImageViewFlag.()Landroid/widget/ImageView;";

				var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null);
				// The image view reference returned by Java is wrapped, and its local reference is
				// released.
				return global::Java.Lang.Object.GetObject<global::Android.Widget.ImageView> (__rm.Handle, JniHandleOwnership.TransferLocalRef)!;
			}
			[Register ("setImageViewFlag", "(Landroid/widget/ImageView;)V", "GetSetImageViewFlag_Landroid_widget_ImageView_Handler")]
			set {
				try {
					JniArgumentValue* __args = stackalloc JniArgumentValue [1];
					// A null value is passed as a zero handle, which Java receives as null.
					// Otherwise the wrapper's existing handle is passed without creating a new
					// reference.
					__args [0] = new JniArgumentValue ((value == null) ? IntPtr.Zero : ((global::Java.Lang.Object) value).Handle);
					_members.InstanceMethods.InvokeVirtualVoidMethod ("setImageViewFlag.(Landroid/widget/ImageView;)V", this, __args);
				} finally {
					// KeepAlive keeps the managed wrapper reachable until the Java call has
					// returned. If it were collected earlier, the handle in the argument slot
					// could be released while Java still used it.
					GC.KeepAlive (value);
				}
			}
		}

		/// <summary>
		/// Caches the delegate for this boolean callback. The delegate returns bool, matching the
		/// Java Z return type.
		/// </summary>
		static Delegate GetIsDialogInitialScrollToSelectionEnabledHandler ()
		{
			if (cb_isDialogInitialScrollToSelectionEnabled == null)
				cb_isDialogInitialScrollToSelectionEnabled = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, bool>) n_IsDialogInitialScrollToSelectionEnabled);
			return cb_isDialogInitialScrollToSelectionEnabled;
		}

		static bool n_IsDialogInitialScrollToSelectionEnabled (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// The value of the managed property goes straight back to Java; booleans need no
			// reference handling.
			return __this.IsDialogInitialScrollToSelectionEnabled;
		}

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='isDialogInitialScrollToSelectionEnabled' and count(parameter)=0]"
		public virtual unsafe bool IsDialogInitialScrollToSelectionEnabled {
			// The Java name starts with "is", so the getter binds to
			// isDialogInitialScrollToSelectionEnabled with signature ()Z.
			[Register ("isDialogInitialScrollToSelectionEnabled", "()Z", "GetIsDialogInitialScrollToSelectionEnabledHandler")]
			get {
				const string __id = "isDialogInitialScrollToSelectionEnabled.()Z";

				// The Java boolean returned by the call is already a managed bool, so it is
				// returned with no conversion or cleanup.
				var __rm = _members.InstanceMethods.InvokeVirtualBooleanMethod (__id, this, null);
				return __rm;
			}
		}

		/// <summary>
		/// Handler for isShowCloseIcon, cached in its own static field.
		/// </summary>
		static Delegate GetIsShowCloseIconHandler ()
		{
			if (cb_isShowCloseIcon == null)
				cb_isShowCloseIcon = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, bool>) n_IsShowCloseIcon);
			return cb_isShowCloseIcon;
		}

		/// <summary>
		/// Reads the protected property through the managed peer, so Java sees a subclass override
		/// if there is one.
		/// </summary>
		static bool n_IsShowCloseIcon (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			return __this.IsShowCloseIcon;
		}

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='isShowCloseIcon' and count(parameter)=0]"
		protected virtual unsafe bool IsShowCloseIcon {
			// The property is protected, so in managed code only this class and its subclasses can
			// read it. Java still reaches it through the registered handler.
			[Register ("isShowCloseIcon", "()Z", "GetIsShowCloseIconHandler")]
			get {
				const string __id = "isShowCloseIcon.()Z";

				var __rm = _members.InstanceMethods.InvokeVirtualBooleanMethod (__id, this, null);
				return __rm;
			}
		}

		/// <summary>
		/// Caches the delegate for the isValidFullNumber callback.
		/// </summary>
		static Delegate GetIsValidFullNumberHandler ()
		{
			if (cb_isValidFullNumber == null)
				cb_isValidFullNumber = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, bool>) n_IsValidFullNumber);
			return cb_isValidFullNumber;
		}

		static bool n_IsValidFullNumber (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			return __this.IsValidFullNumber;
		}

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='isValidFullNumber' and count(parameter)=0]"
		public virtual unsafe bool IsValidFullNumber {
			[Register ("isValidFullNumber", "()Z", "GetIsValidFullNumberHandler")]
			get {
				const string __id = "isValidFullNumber.()Z";

				// Each read makes a new Java call and returns its boolean result; nothing is
				// cached on the managed side.
				var __rm = _members.InstanceMethods.InvokeVirtualBooleanMethod (__id, this, null);
				return __rm;
			}
		}

		/// <summary>
		/// Handler for getLanguageToApply. Its delegate returns a pointer because the Java method
		/// returns an object.
		/// </summary>
		static Delegate GetGetLanguageToApplyHandler ()
		{
			if (cb_getLanguageToApply == null)
				cb_getLanguageToApply = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr>) n_GetLanguageToApply);
			return cb_getLanguageToApply;
		}

		static IntPtr n_GetLanguageToApply (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// The managed Language value is returned to Java as a new local reference to its
			// underlying Java object.
			return JNIEnv.ToLocalJniHandle (__this.LanguageToApply);
		}

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='getLanguageToApply' and count(parameter)=0]"
		public virtual unsafe global::Com.Teldaro.CountryCodePicker.Language LanguageToApply {
			// The return type is the Java class Language nested in the picker, written with a
			// dollar sign in the JNI signature.
			[Register ("getLanguageToApply", "()Lcom/teldaro/CountryCodePicker$Language;", "GetGetLanguageToApplyHandler")]
			get {
				const string __id = "getLanguageToApply.()Lcom/teldaro/CountryCodePicker$Language;";

				var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null);
				// The reference is wrapped as the managed Language type and then released.
				return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.Language> (__rm.Handle, JniHandleOwnership.TransferLocalRef)!;
			}
		}

		/// <summary>
		/// SearchAllowed has both a getter and a setter callback, each with its own handler and
		/// cached delegate.
		/// </summary>
		static Delegate GetIsSearchAllowedHandler ()
		{
			if (cb_isSearchAllowed == null)
				cb_isSearchAllowed = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, bool>) n_IsSearchAllowed);
			return cb_isSearchAllowed;
		}

		static bool n_IsSearchAllowed (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			return __this.SearchAllowed;
		}

		/// <summary>
		/// Handler for the setter; the delegate's third parameter carries the Java boolean
		/// argument.
		/// </summary>
		static Delegate GetSetSearchAllowed_ZHandler ()
		{
			if (cb_setSearchAllowed_Z == null)
				cb_setSearchAllowed_Z = JNINativeWrapper.CreateDelegate ((Action<IntPtr, IntPtr, bool>) n_SetSearchAllowed_Z);
			return cb_setSearchAllowed_Z;
		}

		static void n_SetSearchAllowed_Z (IntPtr jnienv, IntPtr native__this, bool searchAllowed)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// The incoming flag is assigned through the virtual setter, so a managed override
			// receives it.
			__this.SearchAllowed = searchAllowed;
		}

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='isSearchAllowed' and count(parameter)=0]"
		public virtual unsafe bool SearchAllowed {
			// The managed property name drops the Java "is" prefix, but the getter still binds to
			// isSearchAllowed.
			[Register ("isSearchAllowed", "()Z", "GetIsSearchAllowedHandler")]
			get {
				const string __id = "isSearchAllowed.()Z";

				var __rm = _members.InstanceMethods.InvokeVirtualBooleanMethod (__id, this, null);
				return __rm;
			}
			[Register ("setSearchAllowed", "(Z)V", "GetSetSearchAllowed_ZHandler")]
			set {
				// A boolean argument holds no reference, so this setter needs no try/finally or
				// KeepAlive, unlike the setters that take references.
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				__args [0] = new JniArgumentValue (value);
				_members.InstanceMethods.InvokeVirtualVoidMethod ("setSearchAllowed.(Z)V", this, __args);
			}
		}

		static Delegate GetGetSelectedCountryCodeHandler ()
		{
			if (cb_getSelectedCountryCode == null)
				cb_getSelectedCountryCode = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr>) n_GetSelectedCountryCode);
			return cb_getSelectedCountryCode;
		}

		static IntPtr n_GetSelectedCountryCode (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// Returns the managed code string to Java as a new Java string.
			return JNIEnv.NewString (__this.SelectedCountryCode);
		}

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='getSelectedCountryCode' and count(parameter)=0]"
		public virtual unsafe string SelectedCountryCode {
			[Register ("getSelectedCountryCode", "()Ljava/lang/String;", "GetGetSelectedCountryCodeHandler")]
			get {
				const string __id = "getSelectedCountryCode.()Ljava/lang/String;";

				// The code is fetched as a Java string; SelectedCountryCodeAsInt reads it through
				// a separate Java method as an int.
				var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null);
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		static Delegate GetGetSelectedCountryCodeAsIntHandler ()
		{
			if (cb_getSelectedCountryCodeAsInt == null)
				cb_getSelectedCountryCodeAsInt = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, int>) n_GetSelectedCountryCodeAsInt);
			return cb_getSelectedCountryCodeAsInt;
		}

		static int n_GetSelectedCountryCodeAsInt (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			return __this.SelectedCountryCodeAsInt;
		}

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='getSelectedCountryCodeAsInt' and count(parameter)=0]"
		public virtual unsafe int SelectedCountryCodeAsInt {
			[Register ("getSelectedCountryCodeAsInt", "()I", "GetGetSelectedCountryCodeAsIntHandler")]
			get {
				const string __id = "getSelectedCountryCodeAsInt.()I";

				// The Java int is returned directly as a 32-bit managed int, with no reference to
				// release.
				var __rm = _members.InstanceMethods.InvokeVirtualInt32Method (__id, this, null);
				return __rm;
			}
		}

		static Delegate GetGetSelectedCountryCodeWithPlusHandler ()
		{
			if (cb_getSelectedCountryCodeWithPlus == null)
				cb_getSelectedCountryCodeWithPlus = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr>) n_GetSelectedCountryCodeWithPlus);
			return cb_getSelectedCountryCodeWithPlus;
		}

		static IntPtr n_GetSelectedCountryCodeWithPlus (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			return JNIEnv.NewString (__this.SelectedCountryCodeWithPlus);
		}

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='getSelectedCountryCodeWithPlus' and count(parameter)=0]"
		public virtual unsafe string SelectedCountryCodeWithPlus {
			[Register ("getSelectedCountryCodeWithPlus", "()Ljava/lang/String;", "GetGetSelectedCountryCodeWithPlusHandler")]
			get {
				const string __id = "getSelectedCountryCodeWithPlus.()Ljava/lang/String;";

				// Each read is a new JNI call; the returned Java string is copied into a managed
				// string and its local reference deleted.
				var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null);
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		static Delegate GetGetSelectedCountryEnglishNameHandler ()
		{
			if (cb_getSelectedCountryEnglishName == null)
				cb_getSelectedCountryEnglishName = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr>) n_GetSelectedCountryEnglishName);
			return cb_getSelectedCountryEnglishName;
		}

		static IntPtr n_GetSelectedCountryEnglishName (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			return JNIEnv.NewString (__this.SelectedCountryEnglishName);
		}

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='getSelectedCountryEnglishName' and count(parameter)=0]"
		public virtual unsafe string SelectedCountryEnglishName {
			[Register ("getSelectedCountryEnglishName", "()Ljava/lang/String;", "GetGetSelectedCountryEnglishNameHandler")]
			get {
				const string __id = "getSelectedCountryEnglishName.()Ljava/lang/String;";

				var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null);
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		static Delegate GetGetSelectedCountryNameHandler ()
		{
			if (cb_getSelectedCountryName == null)
				cb_getSelectedCountryName = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr>) n_GetSelectedCountryName);
			return cb_getSelectedCountryName;
		}

		static IntPtr n_GetSelectedCountryName (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			return JNIEnv.NewString (__this.SelectedCountryName);
		}

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='getSelectedCountryName' and count(parameter)=0]"
		public virtual unsafe string SelectedCountryName {
			[Register ("getSelectedCountryName", "()Ljava/lang/String;", "GetGetSelectedCountryNameHandler")]
			get {
				const string __id = "getSelectedCountryName.()Ljava/lang/String;";

				var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null);
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		static Delegate GetGetSelectedCountryNameCodeHandler ()
		{
			if (cb_getSelectedCountryNameCode == null)
				cb_getSelectedCountryNameCode = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr>) n_GetSelectedCountryNameCode);
			return cb_getSelectedCountryNameCode;
		}

		static IntPtr n_GetSelectedCountryNameCode (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			return JNIEnv.NewString (__this.SelectedCountryNameCode);
		}

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='getSelectedCountryNameCode' and count(parameter)=0]"
		public virtual unsafe string SelectedCountryNameCode {
			[Register ("getSelectedCountryNameCode", "()Ljava/lang/String;", "GetGetSelectedCountryNameCodeHandler")]
			get {
				const string __id = "getSelectedCountryNameCode.()Ljava/lang/String;";

				// The three name getters differ only in the Java method they call.
				var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null);
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

#pragma warning disable 0169
		/// <summary>
		/// Handler for getTextView_selectedCountry; the member name keeps the Java underscore as it
		/// stands.
		/// </summary>
		static Delegate GetGetTextView_selectedCountryHandler ()
		{
			if (cb_getTextView_selectedCountry == null)
				cb_getTextView_selectedCountry = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr>) n_GetTextView_selectedCountry);
			return cb_getTextView_selectedCountry;
		}

		static IntPtr n_GetTextView_selectedCountry (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			return JNIEnv.ToLocalJniHandle (__this.TextView_selectedCountry);
		}
#pragma warning restore 0169

#pragma warning disable 0169
		static Delegate GetSetTextView_selectedCountry_Landroid_widget_TextView_Handler ()
		{
			if (cb_setTextView_selectedCountry_Landroid_widget_TextView_ == null)
				cb_setTextView_selectedCountry_Landroid_widget_TextView_ = JNINativeWrapper.CreateDelegate ((Action<IntPtr, IntPtr, IntPtr>) n_SetTextView_selectedCountry_Landroid_widget_TextView_);
			return cb_setTextView_selectedCountry_Landroid_widget_TextView_;
		}

		static void n_SetTextView_selectedCountry_Landroid_widget_TextView_ (IntPtr jnienv, IntPtr native__this, IntPtr native_textView_selectedCountry)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// A zero handle becomes a null TextView, which is passed unchanged to the managed
			// setter.
			global::Android.Widget.TextView? textView_selectedCountry = global::Java.Lang.Object.GetObject<global::Android.Widget.TextView> (native_textView_selectedCountry, JniHandleOwnership.DoNotTransfer);
			__this.TextView_selectedCountry = textView_selectedCountry;
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='getTextView_selectedCountry' and count(parameter)=0]"
		public virtual unsafe global::Android.Widget.TextView TextView_selectedCountry {
			[Register ("getTextView_selectedCountry", "()Landroid/widget/TextView;", "GetGetTextView_selectedCountryHandler")]
			get {
				const string __id = "getTextView_selectedCountry.()Landroid/widget/TextView;";

				var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null);
				return global::Java.Lang.Object.GetObject<global::Android.Widget.TextView> (__rm.Handle, JniHandleOwnership.TransferLocalRef)!;
			}
			[Register ("setTextView_selectedCountry", "(Landroid/widget/TextView;)V", "GetSetTextView_selectedCountry_Landroid_widget_TextView_Handler")]
			set {
				try {
					JniArgumentValue* __args = stackalloc JniArgumentValue [1];
					// As with ImageViewFlag, null becomes a zero handle, and a non-null view
					// passes its existing handle.
					__args [0] = new JniArgumentValue ((value == null) ? IntPtr.Zero : ((global::Java.Lang.Object) value).Handle);
					_members.InstanceMethods.InvokeVirtualVoidMethod ("setTextView_selectedCountry.(Landroid/widget/TextView;)V", this, __args);
				} finally {
					// Keeps the TextView wrapper alive until Java has returned from the setter.
					GC.KeepAlive (value);
				}
			}
		}

		/// <summary>
		/// Handler for changeDefaultLanguage. Its delegate takes the environment, target and
		/// Language handles and returns nothing.
		/// </summary>
		static Delegate GetChangeDefaultLanguage_Lcom_teldaro_CountryCodePicker_Language_Handler ()
		{
			if (cb_changeDefaultLanguage_Lcom_teldaro_CountryCodePicker_Language_ == null)
				cb_changeDefaultLanguage_Lcom_teldaro_CountryCodePicker_Language_ = JNINativeWrapper.CreateDelegate ((Action<IntPtr, IntPtr, IntPtr>) n_ChangeDefaultLanguage_Lcom_teldaro_CountryCodePicker_Language_);
			return cb_changeDefaultLanguage_Lcom_teldaro_CountryCodePicker_Language_;
		}

		static void n_ChangeDefaultLanguage_Lcom_teldaro_CountryCodePicker_Language_ (IntPtr jnienv, IntPtr native__this, IntPtr native_language)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// A zero handle for the argument yields a null Language here.
			global::Com.Teldaro.CountryCodePicker.Language? language = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.Language> (native_language, JniHandleOwnership.DoNotTransfer);
			// The null-forgiving operator only silences nullable warnings. A null value is still
			// passed on, and ChangeDefaultLanguage forwards it to Java as null.
			__this.ChangeDefaultLanguage (language!);
		}

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='changeDefaultLanguage' and count(parameter)=1 and parameter[1][@type='com.teldaro.CountryCodePicker.Language']]"
		[Register ("changeDefaultLanguage", "(Lcom/teldaro/CountryCodePicker$Language;)V", "GetChangeDefaultLanguage_Lcom_teldaro_CountryCodePicker_Language_Handler")]
		public virtual unsafe void ChangeDefaultLanguage (global::Com.Teldaro.CountryCodePicker.Language? language)
		{
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				// A null language is sent as a zero handle, which Java receives as null.
				__args [0] = new JniArgumentValue ((language == null) ? IntPtr.Zero : ((global::Java.Lang.Object) language).Handle);
				_members.InstanceMethods.InvokeVirtualVoidMethod ("changeDefaultLanguage.(Lcom/teldaro/CountryCodePicker$Language;)V", this, __args);
			} finally {
				// The Language wrapper is kept reachable until the Java call returns, so its
				// handle stays valid during the call.
				GC.KeepAlive (language);
			}
		}

		/// <summary>
		/// Handler for the parameterless deregisterCarrierNumberEditText. The delegate is an Action
		/// because the Java method returns void.
		/// </summary>
		static Delegate GetDeregisterCarrierNumberEditTextHandler ()
		{
			if (cb_deregisterCarrierNumberEditText == null)
				cb_deregisterCarrierNumberEditText = JNINativeWrapper.CreateDelegate ((Action<IntPtr, IntPtr>) n_DeregisterCarrierNumberEditText);
			return cb_deregisterCarrierNumberEditText;
		}

		static void n_DeregisterCarrierNumberEditText (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// The call goes through the virtual method, so a managed override runs.
			__this.DeregisterCarrierNumberEditText ();
		}

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='deregisterCarrierNumberEditText' and count(parameter)=0]"
		[Register ("deregisterCarrierNumberEditText", "()V", "GetDeregisterCarrierNumberEditTextHandler")]
		public virtual unsafe void DeregisterCarrierNumberEditText ()
		{
			const string __id = "deregisterCarrierNumberEditText.()V";

			// No arguments are passed, so the argument pointer is null.
			_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, null);
		}

		/// <summary>
		/// Handler for detectLocaleCountry. Its delegate takes the boolean argument and returns the
		/// boolean result.
		/// </summary>
		static Delegate GetDetectLocaleCountry_ZHandler ()
		{
			if (cb_detectLocaleCountry_Z == null)
				cb_detectLocaleCountry_Z = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, bool, bool>) n_DetectLocaleCountry_Z);
			return cb_detectLocaleCountry_Z;
		}

		static bool n_DetectLocaleCountry_Z (IntPtr jnienv, IntPtr native__this, bool loadDefaultWhenFails)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// Both the flag from Java and the managed result pass through unchanged.
			return __this.DetectLocaleCountry (loadDefaultWhenFails);
		}

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='detectLocaleCountry' and count(parameter)=1 and parameter[1][@type='boolean']]"
		[Register ("detectLocaleCountry", "(Z)Z", "GetDetectLocaleCountry_ZHandler")]
		public virtual unsafe bool DetectLocaleCountry (bool loadDefaultWhenFails)
		{
			// The signature (Z)Z means one boolean goes in and one boolean comes out.
			const string __id = "detectLocaleCountry.(Z)Z";

			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (loadDefaultWhenFails);
			// The flag is sent to Java, and Java's boolean result is returned as it comes; this
			// wrapper adds no fallback of its own.
			var __rm = _members.InstanceMethods.InvokeVirtualBooleanMethod (__id, this, __args);
			return __rm;
		}

		/// <summary>
		/// Handler for detectNetworkCountry, with the same shape as the locale handler.
		/// </summary>
		static Delegate GetDetectNetworkCountry_ZHandler ()
		{
			if (cb_detectNetworkCountry_Z == null)
				cb_detectNetworkCountry_Z = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, bool, bool>) n_DetectNetworkCountry_Z);
			return cb_detectNetworkCountry_Z;
		}

		static bool n_DetectNetworkCountry_Z (IntPtr jnienv, IntPtr native__this, bool loadDefaultWhenFails)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			return __this.DetectNetworkCountry (loadDefaultWhenFails);
		}

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='detectNetworkCountry' and count(parameter)=1 and parameter[1][@type='boolean']]"
		[Register ("detectNetworkCountry", "(Z)Z", "GetDetectNetworkCountry_ZHandler")]
		public virtual unsafe bool DetectNetworkCountry (bool loadDefaultWhenFails)
		{
			const string __id = "detectNetworkCountry.(Z)Z";

			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (loadDefaultWhenFails);
			// Same call pattern as DetectLocaleCountry, with a different Java method key.
			var __rm = _members.InstanceMethods.InvokeVirtualBooleanMethod (__id, this, __args);
			return __rm;
		}

		/// <summary>
		/// Handler for detectSIMCountry.
		/// </summary>
		static Delegate GetDetectSIMCountry_ZHandler ()
		{
			if (cb_detectSIMCountry_Z == null)
				cb_detectSIMCountry_Z = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, bool, bool>) n_DetectSIMCountry_Z);
			return cb_detectSIMCountry_Z;
		}

		static bool n_DetectSIMCountry_Z (IntPtr jnienv, IntPtr native__this, bool loadDefaultWhenFails)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			return __this.DetectSIMCountry (loadDefaultWhenFails);
		}

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='detectSIMCountry' and count(parameter)=1 and parameter[1][@type='boolean']]"
		[Register ("detectSIMCountry", "(Z)Z", "GetDetectSIMCountry_ZHandler")]
		public virtual unsafe bool DetectSIMCountry (bool loadDefaultWhenFails)
		{
			const string __id = "detectSIMCountry.(Z)Z";

			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (loadDefaultWhenFails);
			// Returns Java's result for the SIM-based call; the flag is forwarded unchanged.
			var __rm = _members.InstanceMethods.InvokeVirtualBooleanMethod (__id, this, __args);
			return __rm;
		}

		/// <summary>
		/// Handler for enableDialogInitialScrollToSelection; the delegate takes the boolean and
		/// returns nothing.
		/// </summary>
		static Delegate GetEnableDialogInitialScrollToSelection_ZHandler ()
		{
			if (cb_enableDialogInitialScrollToSelection_Z == null)
				cb_enableDialogInitialScrollToSelection_Z = JNINativeWrapper.CreateDelegate ((Action<IntPtr, IntPtr, bool>) n_EnableDialogInitialScrollToSelection_Z);
			return cb_enableDialogInitialScrollToSelection_Z;
		}

		static void n_EnableDialogInitialScrollToSelection_Z (IntPtr jnienv, IntPtr native__this, bool initialScrollToSelection)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// The flag reaches any managed override first, and reaches Java only if that override
			// calls base.
			__this.EnableDialogInitialScrollToSelection (initialScrollToSelection);
		}

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='enableDialogInitialScrollToSelection' and count(parameter)=1 and parameter[1][@type='boolean']]"
		[Register ("enableDialogInitialScrollToSelection", "(Z)V", "GetEnableDialogInitialScrollToSelection_ZHandler")]
		public virtual unsafe void EnableDialogInitialScrollToSelection (bool initialScrollToSelection)
		{
			// Signature (Z)V means one boolean argument and a void result. The getter
			// IsDialogInitialScrollToSelectionEnabled binds to a separate Java method.
			const string __id = "enableDialogInitialScrollToSelection.(Z)V";

			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (initialScrollToSelection);
			_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
		}
	}
}
