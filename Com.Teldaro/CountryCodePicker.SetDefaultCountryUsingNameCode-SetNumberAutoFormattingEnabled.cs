/*
 * Forwards a group of CountryCodePicker setters from .NET to the Java view over JNI, and routes
 * calls made on the Java side back into the same managed methods. Each public setter packs its
 * arguments into a stack buffer of JniArgumentValue and invokes the Java method by name and JNI
 * signature through _members.InstanceMethods. String arguments become Java string local references
 * that are deleted after the call, and object arguments are passed by handle and kept alive until
 * the call returns. Each Register attribute names a static handler getter that builds and caches a
 * delegate to an n_ callback on first request. That callback resolves the managed peer of the Java
 * object, converts the raw arguments and calls the virtual setter, so an override in a managed
 * subclass is reached from Java.
 */
using System;
using Android.Runtime;
using Java.Interop;

namespace Com.Teldaro {

	/// <summary>
	///     <para>A Country Code Picker View that could be use to view and select country codes</para>
	/// </summary>
	/// <java-name>
	/// com/teldaro/CountryCodePicker
	/// </java-name>
	public partial class CountryCodePicker : global::Android.Widget.RelativeLayout {
		/// <java-name>
		/// setDefaultCountryUsingNameCode
		/// </java-name>
		[Register ("setDefaultCountryUsingNameCode", "(Ljava/lang/String;)V", "GetSetDefaultCountryUsingNameCode_Ljava_lang_String_Handler")]
		public virtual unsafe void SetDefaultCountryUsingNameCode (string defaultCountryNameCode)
		{
			// Creates a Java string holding a copy of the managed text and returns a local
			// reference to it, which this method owns and must release itself.
			IntPtr native_defaultCountryNameCode = JNIEnv.NewString (defaultCountryNameCode);
			try {
				// A single stack slot is enough because the Java method takes exactly one
				// argument; stackalloc keeps this call free of heap allocation, and the buffer is
				// gone once the method returns.
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				__args [0] = new JniArgumentValue (native_defaultCountryNameCode);
				// The key joins the Java method name and its descriptor, "(Ljava/lang/String;)V"
				// meaning one String in and void out. If either part disagrees with the Java
				// class, the method cannot be found when the call is made. The virtual invoke lets
				// a Java subclass override take effect.
				_members.InstanceMethods.InvokeVirtualVoidMethod ("setDefaultCountryUsingNameCode.(Ljava/lang/String;)V", this, __args);
			} finally {
				// Runs even when the Java call throws, so the local reference is always released;
				// repeated calls without this would keep filling the thread's local reference
				// table.
				JNIEnv.DeleteLocalRef (native_defaultCountryNameCode);
			}
		}

		/// <summary>
		/// Named by the Register attribute above. It builds the delegate only on the first request
		/// and returns the same cached instance afterwards, so every instance shares one delegate
		/// for this method.
		/// </summary>
		static Delegate GetSetDefaultCountryUsingNameCode_Ljava_lang_String_Handler ()
		{
			// The cast fixes the delegate type to the callback's shape: environment pointer,
			// object handle, one reference argument and no return value.
			// JNINativeWrapper.CreateDelegate wraps the static callback before it is cached.
			if (cb_setDefaultCountryUsingNameCode_Ljava_lang_String_ == null)
				cb_setDefaultCountryUsingNameCode_Ljava_lang_String_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetDefaultCountryUsingNameCode_Ljava_lang_String_);
			return cb_setDefaultCountryUsingNameCode_Ljava_lang_String_;
		}

		/// <summary>
		/// Entry point when Java code calls setDefaultCountryUsingNameCode on an object that has a
		/// managed peer; it turns raw JNI values back into managed ones and dispatches to the
		/// virtual setter.
		/// </summary>
		static void n_SetDefaultCountryUsingNameCode_Ljava_lang_String_ (IntPtr jnienv, IntPtr native__this, IntPtr native_defaultCountryNameCode)
		{
			// DoNotTransfer leaves the handle owned by the Java caller, so this lookup neither
			// frees it nor takes over its lifetime.
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			// Copies the Java string into a managed string. The reference still belongs to the
			// caller, so it is not deleted here.
			string defaultCountryNameCode = JNIEnv.GetString (native_defaultCountryNameCode, JniHandleOwnership.DoNotTransfer);
			// The call is virtual, so a managed subclass override runs instead of looping straight
			// back into Java.
			__this.SetDefaultCountryUsingNameCode (defaultCountryNameCode);
		}

		/// <java-name>
		/// setDefaultCountryUsingPhoneCode
		/// </java-name>
		[Register ("setDefaultCountryUsingPhoneCode", "(I)V", "GetSetDefaultCountryUsingPhoneCode_IHandler")]
		public virtual unsafe void SetDefaultCountryUsingPhoneCode (int defaultCountryCode)
		{
			// An int is passed by value, so there is no reference to free and no try/finally is
			// needed, unlike the string and object setters.
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (defaultCountryCode);
			// The descriptor "(I)V" means one Java int and a void return. It must match the single
			// int placed in the buffer above.
			_members.InstanceMethods.InvokeVirtualVoidMethod ("setDefaultCountryUsingPhoneCode.(I)V", this, __args);
		}

		/// <summary>
		/// Lazily creates and caches the delegate that Java uses to reach
		/// n_SetDefaultCountryUsingPhoneCode_I.
		/// </summary>
		static Delegate GetSetDefaultCountryUsingPhoneCode_IHandler ()
		{
			if (cb_setDefaultCountryUsingPhoneCode_I == null)
				cb_setDefaultCountryUsingPhoneCode_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPI_V) n_SetDefaultCountryUsingPhoneCode_I);
			return cb_setDefaultCountryUsingPhoneCode_I;
		}

		/// <summary>
		/// The int needs no conversion. Only the target object is resolved before the virtual
		/// setter is called.
		/// </summary>
		static void n_SetDefaultCountryUsingPhoneCode_I (IntPtr jnienv, IntPtr native__this, int defaultCountryCode)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			__this.SetDefaultCountryUsingPhoneCode (defaultCountryCode);
		}

		/// <java-name>
		/// setDetectCountryWithAreaCode
		/// </java-name>
		[Register ("setDetectCountryWithAreaCode", "(Z)V", "GetSetDetectCountryWithAreaCode_ZHandler")]
		public virtual unsafe void SetDetectCountryWithAreaCode (bool detectCountryWithAreaCode)
		{
			// A bool is passed by value, so no JNI reference is created or freed here.
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (detectCountryWithAreaCode);
			// "(Z)V" is the JNI descriptor for one boolean argument and a void return.
			_members.InstanceMethods.InvokeVirtualVoidMethod ("setDetectCountryWithAreaCode.(Z)V", this, __args);
		}

		/// <summary>
		/// Same lazy caching pattern as the other handler getters; the delegate type matches the
		/// boolean parameter of n_SetDetectCountryWithAreaCode_Z.
		/// </summary>
		static Delegate GetSetDetectCountryWithAreaCode_ZHandler ()
		{
			if (cb_setDetectCountryWithAreaCode_Z == null)
				cb_setDetectCountryWithAreaCode_Z = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPZ_V) n_SetDetectCountryWithAreaCode_Z);
			return cb_setDetectCountryWithAreaCode_Z;
		}

		/// <summary>
		/// Receives the flag from the Java side and forwards it unchanged to the virtual managed
		/// setter.
		/// </summary>
		static void n_SetDetectCountryWithAreaCode_Z (IntPtr jnienv, IntPtr native__this, bool detectCountryWithAreaCode)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			__this.SetDetectCountryWithAreaCode (detectCountryWithAreaCode);
		}

		/// <java-name>
		/// setDialogBackgroundColor
		/// </java-name>
		[Register ("setDialogBackgroundColor", "(I)V", "GetSetDialogBackgroundColor_IHandler")]
		public virtual unsafe void SetDialogBackgroundColor (int dialogBackgroundColor)
		{
			// The color arrives as a plain int and is forwarded to the Java side without any
			// change.
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (dialogBackgroundColor);
			// Dispatches to setDialogBackgroundColor with the "(I)V" signature, so the argument
			// must stay a single int.
			_members.InstanceMethods.InvokeVirtualVoidMethod ("setDialogBackgroundColor.(I)V", this, __args);
		}

		/// <summary>
		/// Caches the delegate for n_SetDialogBackgroundColor_I on first use.
		/// </summary>
		static Delegate GetSetDialogBackgroundColor_IHandler ()
		{
			if (cb_setDialogBackgroundColor_I == null)
				cb_setDialogBackgroundColor_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPI_V) n_SetDialogBackgroundColor_I);
			return cb_setDialogBackgroundColor_I;
		}

		/// <summary>
		/// Resolves the managed peer for the Java object and passes the int color through.
		/// </summary>
		static void n_SetDialogBackgroundColor_I (IntPtr jnienv, IntPtr native__this, int dialogBackgroundColor)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			__this.SetDialogBackgroundColor (dialogBackgroundColor);
		}

		/// <java-name>
		/// setDialogEventsListener
		/// </java-name>
		[Register ("setDialogEventsListener", "(Lcom/teldaro/CountryCodePicker$DialogEventsListener;)V", "GetSetDialogEventsListener_Lcom_teldaro_CountryCodePicker_DialogEventsListener_Handler")]
		public virtual unsafe void SetDialogEventsListener (global::Com.Teldaro.CountryCodePicker.IDialogEventsListener dialogEventsListener)
		{
			// The try/finally exists only to keep the listener reachable during the call; nothing
			// here is allocated that needs freeing.
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				// A null listener becomes IntPtr.Zero, which Java receives as null; otherwise the
				// handle of the listener's Java object is passed. The cast assumes a non-null
				// listener is a Java.Lang.Object.
				__args [0] = new JniArgumentValue (dialogEventsListener == null ? IntPtr.Zero : ((global::Java.Lang.Object) dialogEventsListener).Handle);
				// The descriptor names the nested Java type DialogEventsListener with $ between
				// the outer and inner class names.
				_members.InstanceMethods.InvokeVirtualVoidMethod ("setDialogEventsListener.(Lcom/teldaro/CountryCodePicker$DialogEventsListener;)V", this, __args);
			} finally {
				// Keeps the managed listener reachable until the Java call has returned, so its
				// handle cannot be released while Java is still using it.
				GC.KeepAlive (dialogEventsListener);
			}
		}

		/// <summary>
		/// Builds the delegate for the listener callback once and reuses it for every later
		/// request.
		/// </summary>
		static Delegate GetSetDialogEventsListener_Lcom_teldaro_CountryCodePicker_DialogEventsListener_Handler ()
		{
			if (cb_setDialogEventsListener_Lcom_teldaro_CountryCodePicker_DialogEventsListener_ == null)
				cb_setDialogEventsListener_Lcom_teldaro_CountryCodePicker_DialogEventsListener_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetDialogEventsListener_Lcom_teldaro_CountryCodePicker_DialogEventsListener_);
			return cb_setDialogEventsListener_Lcom_teldaro_CountryCodePicker_DialogEventsListener_;
		}

		/// <summary>
		/// Called when Java sets the dialog events listener on an object that has a managed peer.
		/// </summary>
		static void n_SetDialogEventsListener_Lcom_teldaro_CountryCodePicker_DialogEventsListener_ (IntPtr jnienv, IntPtr native__this, IntPtr native_dialogEventsListener)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			// Gets the managed wrapper for the Java listener object as the listener interface,
			// without taking ownership of the caller's reference.
			var dialogEventsListener = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.IDialogEventsListener> (native_dialogEventsListener, JniHandleOwnership.DoNotTransfer);
			__this.SetDialogEventsListener (dialogEventsListener);
		}

		/// <java-name>
		/// setDialogKeyboardAutoPopup
		/// </java-name>
		[Register ("setDialogKeyboardAutoPopup", "(Z)V", "GetSetDialogKeyboardAutoPopup_ZHandler")]
		public virtual unsafe void SetDialogKeyboardAutoPopup (bool dialogKeyboardAutoPopup)
		{
			// Boolean flag forwarded by value; no references are involved.
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (dialogKeyboardAutoPopup);
			// Invokes setDialogKeyboardAutoPopup with "(Z)V", one boolean and a void return.
			_members.InstanceMethods.InvokeVirtualVoidMethod ("setDialogKeyboardAutoPopup.(Z)V", this, __args);
		}

		/// <summary>
		/// Lazily caches the delegate for n_SetDialogKeyboardAutoPopup_Z.
		/// </summary>
		static Delegate GetSetDialogKeyboardAutoPopup_ZHandler ()
		{
			if (cb_setDialogKeyboardAutoPopup_Z == null)
				cb_setDialogKeyboardAutoPopup_Z = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPZ_V) n_SetDialogKeyboardAutoPopup_Z);
			return cb_setDialogKeyboardAutoPopup_Z;
		}

		/// <summary>
		/// Forwards the boolean from Java to the virtual managed setter of the resolved peer.
		/// </summary>
		static void n_SetDialogKeyboardAutoPopup_Z (IntPtr jnienv, IntPtr native__this, bool dialogKeyboardAutoPopup)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			__this.SetDialogKeyboardAutoPopup (dialogKeyboardAutoPopup);
		}

		/// <java-name>
		/// setDialogSearchEditTextTintColor
		/// </java-name>
		[Register ("setDialogSearchEditTextTintColor", "(I)V", "GetSetDialogSearchEditTextTintColor_IHandler")]
		public virtual unsafe void SetDialogSearchEditTextTintColor (int dialogSearchEditTextTintColor)
		{
			// The tint color is carried as a raw int in the single argument slot.
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (dialogSearchEditTextTintColor);
			_members.InstanceMethods.InvokeVirtualVoidMethod ("setDialogSearchEditTextTintColor.(I)V", this, __args);
		}

		/// <summary>
		/// Creates and caches the delegate for n_SetDialogSearchEditTextTintColor_I on first
		/// request.
		/// </summary>
		static Delegate GetSetDialogSearchEditTextTintColor_IHandler ()
		{
			if (cb_setDialogSearchEditTextTintColor_I == null)
				cb_setDialogSearchEditTextTintColor_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPI_V) n_SetDialogSearchEditTextTintColor_I);
			return cb_setDialogSearchEditTextTintColor_I;
		}

		/// <summary>
		/// Resolves the peer and forwards the int tint color to the virtual setter.
		/// </summary>
		static void n_SetDialogSearchEditTextTintColor_I (IntPtr jnienv, IntPtr native__this, int dialogSearchEditTextTintColor)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			__this.SetDialogSearchEditTextTintColor (dialogSearchEditTextTintColor);
		}

		/// <java-name>
		/// setDialogTextColor
		/// </java-name>
		[Register ("setDialogTextColor", "(I)V", "GetSetDialogTextColor_IHandler")]
		public virtual unsafe void SetDialogTextColor (int dialogTextColor)
		{
			// Text color passed as one int value, with no conversion.
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (dialogTextColor);
			_members.InstanceMethods.InvokeVirtualVoidMethod ("setDialogTextColor.(I)V", this, __args);
		}

		/// <summary>
		/// Lazy, cached delegate for the text color callback.
		/// </summary>
		static Delegate GetSetDialogTextColor_IHandler ()
		{
			if (cb_setDialogTextColor_I == null)
				cb_setDialogTextColor_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPI_V) n_SetDialogTextColor_I);
			return cb_setDialogTextColor_I;
		}

		/// <summary>
		/// Callback from Java that forwards the int color to the managed setter.
		/// </summary>
		static void n_SetDialogTextColor_I (IntPtr jnienv, IntPtr native__this, int dialogTextColor)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			__this.SetDialogTextColor (dialogTextColor);
		}

		/// <java-name>
		/// setDialogTypeFace
		/// </java-name>
		[Register ("setDialogTypeFace", "(Landroid/graphics/Typeface;)V", "GetSetDialogTypeFace_Landroid_graphics_Typeface_Handler")]
		public virtual unsafe void SetDialogTypeFace (global::Android.Graphics.Typeface typeFace)
		{
			// Unlike the string setters, nothing is created here; the finally only keeps the
			// typeface alive.
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				// A null typeface becomes IntPtr.Zero, which Java sees as null; otherwise its Java
				// handle is passed.
				__args [0] = new JniArgumentValue (typeFace == null ? IntPtr.Zero : ((global::Java.Lang.Object) typeFace).Handle);
				_members.InstanceMethods.InvokeVirtualVoidMethod ("setDialogTypeFace.(Landroid/graphics/Typeface;)V", this, __args);
			} finally {
				// Keeps the managed Typeface reachable until Java has finished with its handle.
				GC.KeepAlive (typeFace);
			}
		}

		/// <summary>
		/// Caches the delegate for the one-argument typeface callback; the two-argument overload
		/// uses a separate cached delegate and callback.
		/// </summary>
		static Delegate GetSetDialogTypeFace_Landroid_graphics_Typeface_Handler ()
		{
			if (cb_setDialogTypeFace_Landroid_graphics_Typeface_ == null)
				cb_setDialogTypeFace_Landroid_graphics_Typeface_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetDialogTypeFace_Landroid_graphics_Typeface_);
			return cb_setDialogTypeFace_Landroid_graphics_Typeface_;
		}

		/// <summary>
		/// Resolves both the view and the typeface from their handles, leaving ownership with the
		/// Java caller.
		/// </summary>
		static void n_SetDialogTypeFace_Landroid_graphics_Typeface_ (IntPtr jnienv, IntPtr native__this, IntPtr native_typeFace)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			var typeFace = global::Java.Lang.Object.GetObject<global::Android.Graphics.Typeface> (native_typeFace, JniHandleOwnership.DoNotTransfer);
			__this.SetDialogTypeFace (typeFace);
		}

		/// <java-name>
		/// setDialogTypeFace
		/// </java-name>
		/// <java-doc>
		///  <para>Set the dialog typeface, dialogTypeFace could be used to override the selected typeface</para>
		///  <para>@param typeFace</para>
		///  <para>@param style</para>
		/// </java-doc>
		[Register ("setDialogTypeFace", "(Landroid/graphics/Typeface;I)V", "GetSetDialogTypeFace_Landroid_graphics_Typeface_IHandler")]
		public virtual unsafe void SetDialogTypeFace (global::Android.Graphics.Typeface typeFace, int style)
		{
			// Overload carrying a style int alongside the typeface; both go into a two-slot stack
			// buffer.
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [2];
				// Slot 0 must hold the typeface and slot 1 the style, in the order given by the
				// descriptor "(Landroid/graphics/Typeface;I)V".
				__args [0] = new JniArgumentValue (typeFace == null ? IntPtr.Zero : ((global::Java.Lang.Object) typeFace).Handle);
				__args [1] = new JniArgumentValue (style);
				// The full signature tells this overload apart from the one-argument
				// setDialogTypeFace that shares the same Java name.
				_members.InstanceMethods.InvokeVirtualVoidMethod ("setDialogTypeFace.(Landroid/graphics/Typeface;I)V", this, __args);
			} finally {
				// Only the typeface needs keeping alive; the style is a plain int already copied
				// into the buffer.
				GC.KeepAlive (typeFace);
			}
		}

		/// <summary>
		/// The delegate type here has an extra int parameter, matching
		/// n_SetDialogTypeFace_Landroid_graphics_Typeface_I.
		/// </summary>
		static Delegate GetSetDialogTypeFace_Landroid_graphics_Typeface_IHandler ()
		{
			if (cb_setDialogTypeFace_Landroid_graphics_Typeface_I == null)
				cb_setDialogTypeFace_Landroid_graphics_Typeface_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPLI_V) n_SetDialogTypeFace_Landroid_graphics_Typeface_I);
			return cb_setDialogTypeFace_Landroid_graphics_Typeface_I;
		}

		/// <summary>
		/// Converts the typeface handle and passes the style through, then calls the two-argument
		/// virtual overload.
		/// </summary>
		static void n_SetDialogTypeFace_Landroid_graphics_Typeface_I (IntPtr jnienv, IntPtr native__this, IntPtr native_typeFace, int style)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			var typeFace = global::Java.Lang.Object.GetObject<global::Android.Graphics.Typeface> (native_typeFace, JniHandleOwnership.DoNotTransfer);
			__this.SetDialogTypeFace (typeFace, style);
		}

		/// <java-name>
		/// setExcludedCountries
		/// </java-name>
		[Register ("setExcludedCountries", "(Ljava/lang/String;)V", "GetSetExcludedCountries_Ljava_lang_String_Handler")]
		public virtual unsafe void SetExcludedCountries (string excludedCountries)
		{
			// The excluded-countries text is copied into a new Java string local reference,
			// released in the finally below.
			IntPtr native_excludedCountries = JNIEnv.NewString (excludedCountries);
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				__args [0] = new JniArgumentValue (native_excludedCountries);
				// Calls setExcludedCountries with one String argument; any parsing of the text
				// happens on the Java side.
				_members.InstanceMethods.InvokeVirtualVoidMethod ("setExcludedCountries.(Ljava/lang/String;)V", this, __args);
			} finally {
				// Releases the local reference even if the Java call throws.
				JNIEnv.DeleteLocalRef (native_excludedCountries);
			}
		}

		/// <summary>
		/// Lazily builds and caches the delegate for the excluded-countries callback.
		/// </summary>
		static Delegate GetSetExcludedCountries_Ljava_lang_String_Handler ()
		{
			if (cb_setExcludedCountries_Ljava_lang_String_ == null)
				cb_setExcludedCountries_Ljava_lang_String_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetExcludedCountries_Ljava_lang_String_);
			return cb_setExcludedCountries_Ljava_lang_String_;
		}

		/// <summary>
		/// Converts the Java string to managed text and forwards it to the virtual setter.
		/// </summary>
		static void n_SetExcludedCountries_Ljava_lang_String_ (IntPtr jnienv, IntPtr native__this, IntPtr native_excludedCountries)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			// The string reference stays owned by the Java caller; only its managed copy is used
			// afterward.
			string excludedCountries = JNIEnv.GetString (native_excludedCountries, JniHandleOwnership.DoNotTransfer);
			__this.SetExcludedCountries (excludedCountries);
		}

		/// <java-name>
		/// setFastScrollerBubbleColor
		/// </java-name>
		[Register ("setFastScrollerBubbleColor", "(I)V", "GetSetFastScrollerBubbleColor_IHandler")]
		public virtual unsafe void SetFastScrollerBubbleColor (int fastScrollerBubbleColor)
		{
			// The bubble color is passed through as a single int.
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (fastScrollerBubbleColor);
			_members.InstanceMethods.InvokeVirtualVoidMethod ("setFastScrollerBubbleColor.(I)V", this, __args);
		}

		/// <summary>
		/// Caches the delegate for n_SetFastScrollerBubbleColor_I.
		/// </summary>
		static Delegate GetSetFastScrollerBubbleColor_IHandler ()
		{
			if (cb_setFastScrollerBubbleColor_I == null)
				cb_setFastScrollerBubbleColor_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPI_V) n_SetFastScrollerBubbleColor_I);
			return cb_setFastScrollerBubbleColor_I;
		}

		/// <summary>
		/// Forwards the int from Java to the virtual managed setter.
		/// </summary>
		static void n_SetFastScrollerBubbleColor_I (IntPtr jnienv, IntPtr native__this, int fastScrollerBubbleColor)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			__this.SetFastScrollerBubbleColor (fastScrollerBubbleColor);
		}

		/// <java-name>
		/// setFastScrollerBubbleTextAppearance
		/// </java-name>
		[Register ("setFastScrollerBubbleTextAppearance", "(I)V", "GetSetFastScrollerBubbleTextAppearance_IHandler")]
		public virtual unsafe void SetFastScrollerBubbleTextAppearance (int fastScrollerBubbleTextAppearance)
		{
			// The text appearance is passed as a single int, unchanged.
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (fastScrollerBubbleTextAppearance);
			_members.InstanceMethods.InvokeVirtualVoidMethod ("setFastScrollerBubbleTextAppearance.(I)V", this, __args);
		}

		/// <summary>
		/// Lazily creates the delegate for the text appearance callback and caches it.
		/// </summary>
		static Delegate GetSetFastScrollerBubbleTextAppearance_IHandler ()
		{
			if (cb_setFastScrollerBubbleTextAppearance_I == null)
				cb_setFastScrollerBubbleTextAppearance_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPI_V) n_SetFastScrollerBubbleTextAppearance_I);
			return cb_setFastScrollerBubbleTextAppearance_I;
		}

		/// <summary>
		/// Resolves the peer and forwards the int argument.
		/// </summary>
		static void n_SetFastScrollerBubbleTextAppearance_I (IntPtr jnienv, IntPtr native__this, int fastScrollerBubbleTextAppearance)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			__this.SetFastScrollerBubbleTextAppearance (fastScrollerBubbleTextAppearance);
		}

		/// <java-name>
		/// setFastScrollerHandleColor
		/// </java-name>
		[Register ("setFastScrollerHandleColor", "(I)V", "GetSetFastScrollerHandleColor_IHandler")]
		public virtual unsafe void SetFastScrollerHandleColor (int fastScrollerHandleColor)
		{
			// The handle color travels as a plain int value.
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (fastScrollerHandleColor);
			_members.InstanceMethods.InvokeVirtualVoidMethod ("setFastScrollerHandleColor.(I)V", this, __args);
		}

		/// <summary>
		/// Cached delegate for n_SetFastScrollerHandleColor_I.
		/// </summary>
		static Delegate GetSetFastScrollerHandleColor_IHandler ()
		{
			if (cb_setFastScrollerHandleColor_I == null)
				cb_setFastScrollerHandleColor_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPI_V) n_SetFastScrollerHandleColor_I);
			return cb_setFastScrollerHandleColor_I;
		}

		/// <summary>
		/// Callback that passes the int color to the managed setter.
		/// </summary>
		static void n_SetFastScrollerHandleColor_I (IntPtr jnienv, IntPtr native__this, int fastScrollerHandleColor)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			__this.SetFastScrollerHandleColor (fastScrollerHandleColor);
		}

		/// <java-name>
		/// setFlagBorderColor
		/// </java-name>
		[Register ("setFlagBorderColor", "(I)V", "GetSetFlagBorderColor_IHandler")]
		public virtual unsafe void SetFlagBorderColor (int borderFlagColor)
		{
			// The border color int is forwarded under the parameter name borderFlagColor.
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (borderFlagColor);
			_members.InstanceMethods.InvokeVirtualVoidMethod ("setFlagBorderColor.(I)V", this, __args);
		}

		/// <summary>
		/// Builds the delegate for the flag border callback once and reuses it.
		/// </summary>
		static Delegate GetSetFlagBorderColor_IHandler ()
		{
			if (cb_setFlagBorderColor_I == null)
				cb_setFlagBorderColor_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPI_V) n_SetFlagBorderColor_I);
			return cb_setFlagBorderColor_I;
		}

		/// <summary>
		/// Resolves the view and calls its virtual SetFlagBorderColor.
		/// </summary>
		static void n_SetFlagBorderColor_I (IntPtr jnienv, IntPtr native__this, int borderFlagColor)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			__this.SetFlagBorderColor (borderFlagColor);
		}

		/// <java-name>
		/// setFlagSize
		/// </java-name>
		[Register ("setFlagSize", "(I)V", "GetSetFlagSize_IHandler")]
		public virtual unsafe void SetFlagSize (int flagSize)
		{
			// The flag size is passed as one int, with no range check here.
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (flagSize);
			_members.InstanceMethods.InvokeVirtualVoidMethod ("setFlagSize.(I)V", this, __args);
		}

		/// <summary>
		/// Caches the delegate for n_SetFlagSize_I.
		/// </summary>
		static Delegate GetSetFlagSize_IHandler ()
		{
			if (cb_setFlagSize_I == null)
				cb_setFlagSize_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPI_V) n_SetFlagSize_I);
			return cb_setFlagSize_I;
		}

		/// <summary>
		/// Forwards the int size from Java to the managed setter.
		/// </summary>
		static void n_SetFlagSize_I (IntPtr jnienv, IntPtr native__this, int flagSize)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			__this.SetFlagSize (flagSize);
		}

		/// <java-name>
		/// setHintExampleNumberEnabled
		/// </java-name>
		[Register ("setHintExampleNumberEnabled", "(Z)V", "GetSetHintExampleNumberEnabled_ZHandler")]
		public virtual unsafe void SetHintExampleNumberEnabled (bool hintExampleNumberEnabled)
		{
			// Boolean passed by value; "(Z)V" below must stay in step with it.
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (hintExampleNumberEnabled);
			_members.InstanceMethods.InvokeVirtualVoidMethod ("setHintExampleNumberEnabled.(Z)V", this, __args);
		}

		/// <summary>
		/// Lazily caches the delegate for the example-number hint flag callback.
		/// </summary>
		static Delegate GetSetHintExampleNumberEnabled_ZHandler ()
		{
			if (cb_setHintExampleNumberEnabled_Z == null)
				cb_setHintExampleNumberEnabled_Z = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPZ_V) n_SetHintExampleNumberEnabled_Z);
			return cb_setHintExampleNumberEnabled_Z;
		}

		/// <summary>
		/// Passes the boolean from Java through to the virtual setter.
		/// </summary>
		static void n_SetHintExampleNumberEnabled_Z (IntPtr jnienv, IntPtr native__this, bool hintExampleNumberEnabled)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			__this.SetHintExampleNumberEnabled (hintExampleNumberEnabled);
		}

		/// <java-name>
		/// setHintExampleNumberType
		/// </java-name>
		[Register ("setHintExampleNumberType", "(Lcom/teldaro/CountryCodePicker$PhoneNumberType;)V", "GetSetHintExampleNumberType_Lcom_teldaro_CountryCodePicker_PhoneNumberType_Handler")]
		public virtual unsafe void SetHintExampleNumberType (global::Com.Teldaro.CountryCodePicker.PhoneNumberType hintExampleNumberType)
		{
			// PhoneNumberType is a Java object, so it is passed by handle and kept alive like the
			// other object arguments.
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				// A null type becomes IntPtr.Zero, so Java receives null.
				__args [0] = new JniArgumentValue (hintExampleNumberType == null ? IntPtr.Zero : ((global::Java.Lang.Object) hintExampleNumberType).Handle);
				_members.InstanceMethods.InvokeVirtualVoidMethod ("setHintExampleNumberType.(Lcom/teldaro/CountryCodePicker$PhoneNumberType;)V", this, __args);
			} finally {
				// Keeps the PhoneNumberType wrapper reachable until the Java call returns.
				GC.KeepAlive (hintExampleNumberType);
			}
		}

		/// <summary>
		/// Caches the delegate whose single reference parameter carries the PhoneNumberType handle.
		/// </summary>
		static Delegate GetSetHintExampleNumberType_Lcom_teldaro_CountryCodePicker_PhoneNumberType_Handler ()
		{
			if (cb_setHintExampleNumberType_Lcom_teldaro_CountryCodePicker_PhoneNumberType_ == null)
				cb_setHintExampleNumberType_Lcom_teldaro_CountryCodePicker_PhoneNumberType_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetHintExampleNumberType_Lcom_teldaro_CountryCodePicker_PhoneNumberType_);
			return cb_setHintExampleNumberType_Lcom_teldaro_CountryCodePicker_PhoneNumberType_;
		}

		/// <summary>
		/// Wraps the incoming handle as the managed PhoneNumberType, without taking ownership,
		/// before calling the setter.
		/// </summary>
		static void n_SetHintExampleNumberType_Lcom_teldaro_CountryCodePicker_PhoneNumberType_ (IntPtr jnienv, IntPtr native__this, IntPtr native_hintExampleNumberType)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			var hintExampleNumberType = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.PhoneNumberType> (native_hintExampleNumberType, JniHandleOwnership.DoNotTransfer);
			__this.SetHintExampleNumberType (hintExampleNumberType);
		}

		/// <java-name>
		/// setNumberAutoFormattingEnabled
		/// </java-name>
		[Register ("setNumberAutoFormattingEnabled", "(Z)V", "GetSetNumberAutoFormattingEnabled_ZHandler")]
		public virtual unsafe void SetNumberAutoFormattingEnabled (bool numberAutoFormattingEnabled)
		{
			// The auto-formatting flag is passed as a boolean value.
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (numberAutoFormattingEnabled);
			_members.InstanceMethods.InvokeVirtualVoidMethod ("setNumberAutoFormattingEnabled.(Z)V", this, __args);
		}

		/// <summary>
		/// Creates and caches the delegate for n_SetNumberAutoFormattingEnabled_Z.
		/// </summary>
		static Delegate GetSetNumberAutoFormattingEnabled_ZHandler ()
		{
			if (cb_setNumberAutoFormattingEnabled_Z == null)
				cb_setNumberAutoFormattingEnabled_Z = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPZ_V) n_SetNumberAutoFormattingEnabled_Z);
			return cb_setNumberAutoFormattingEnabled_Z;
		}

		/// <summary>
		/// Forwards the boolean to the virtual managed setter of the resolved peer.
		/// </summary>
		static void n_SetNumberAutoFormattingEnabled_Z (IntPtr jnienv, IntPtr native__this, bool numberAutoFormattingEnabled)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			__this.SetNumberAutoFormattingEnabled (numberAutoFormattingEnabled);
		}

		/// <summary>
		/// Same lazy caching as the other getters; the delegate's reference parameter carries the
		/// country change listener handle.
		/// </summary>
		static Delegate GetSetOnCountryChangeListener_Lcom_teldaro_CountryCodePicker_OnCountryChangeListener_Handler ()
		{
			if (cb_setOnCountryChangeListener_Lcom_teldaro_CountryCodePicker_OnCountryChangeListener_ == null)
				cb_setOnCountryChangeListener_Lcom_teldaro_CountryCodePicker_OnCountryChangeListener_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetOnCountryChangeListener_Lcom_teldaro_CountryCodePicker_OnCountryChangeListener_);
			return cb_setOnCountryChangeListener_Lcom_teldaro_CountryCodePicker_OnCountryChangeListener_;
		}

		/// <summary>
		/// Called from Java with the view handle and the listener handle; both are resolved before
		/// dispatch.
		/// </summary>
		static void n_SetOnCountryChangeListener_Lcom_teldaro_CountryCodePicker_OnCountryChangeListener_ (IntPtr jnienv, IntPtr native__this, IntPtr native_onCountryChangeListener)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer);
			// Gets the managed wrapper for the Java listener as IOnCountryChangeListener, leaving
			// ownership with the Java caller.
			var onCountryChangeListener = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.IOnCountryChangeListener> (native_onCountryChangeListener, JniHandleOwnership.DoNotTransfer);
			// The virtual call lets a managed subclass override of SetOnCountryChangeListener run
			// when Java sets the listener.
			__this.SetOnCountryChangeListener (onCountryChangeListener);
		}

	}
}
