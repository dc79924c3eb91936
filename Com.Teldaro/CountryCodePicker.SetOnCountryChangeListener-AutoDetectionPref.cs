/*
 * Exposes the Java CountryCodePicker view's setters to managed code and routes calls made from
 * Java back into managed overrides. Each managed Set/Show/Use method packs its arguments into a
 * stack-allocated JNI argument array and invokes the Java method through the shared _members
 * table, keyed by a name-plus-signature id. Each static n_ method goes the other way: it resolves
 * the Java receiver and arguments to managed objects and calls the virtual managed method, and its
 * Get...Handler creates and caches the delegate once. The C# events wrap the Java listener
 * setters: a first subscription creates an implementor and registers it, and removing the last
 * handler clears the Java listener. The nested AutoDetectionPref class reads its Java enum
 * constants as static fields.
 */
using System;
using System.Runtime.CompilerServices;
using Android.Runtime;
using Java.Interop;

namespace Com.Teldaro
{
	// Metadata.xml XPath class reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']"
	public partial class CountryCodePicker : global::Android.Widget.RelativeLayout {
		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='setOnCountryChangeListener' and count(parameter)=1 and parameter[1][@type='com.teldaro.CountryCodePicker.OnCountryChangeListener']]"
		[global::Android.Runtime.Register ("setOnCountryChangeListener", "(Lcom/teldaro/CountryCodePicker$OnCountryChangeListener;)V", "GetSetOnCountryChangeListener_Lcom_teldaro_CountryCodePicker_OnCountryChangeListener_Handler")]
		public virtual unsafe void SetOnCountryChangeListener (global::Com.Teldaro.CountryCodePicker.IOnCountryChangeListener? onCountryChangeListener)
		{
			// The id joins the Java method name to its JNI signature: one object argument of the
			// listener type and a void return. _members uses this exact string to look up the
			// method, so both halves must match the Java declaration.
			const string __id = "setOnCountryChangeListener.(Lcom/teldaro/CountryCodePicker$OnCountryChangeListener;)V";
			// The try/finally makes the KeepAlive below run even when the Java call throws.
			try {
				// The one-slot argument array lives on the stack for the duration of this call
				// only, so nothing has to be freed afterwards.
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				// A null listener becomes a zero handle, which Java receives as null and which
				// clears the listener. Any other listener is cast to Java.Lang.Object so that its
				// Handle, the reference to its Java peer, can be passed; an implementation that is
				// not a Java.Lang.Object makes this cast throw.
				__args [0] = new JniArgumentValue ((onCountryChangeListener == null) ? IntPtr.Zero : ((global::Java.Lang.Object) onCountryChangeListener).Handle);
				// Calls setOnCountryChangeListener on this instance's Java peer with the prepared
				// argument.
				_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
			} finally {
				// Keeps the managed listener reachable until the Java call has returned. Without
				// it, the collector could reclaim the peer while its handle is still in use as an
				// argument.
				GC.KeepAlive (onCountryChangeListener);
			}
		}

		/// <summary>
		/// Caches the callback delegate for setPhoneNumberValidityChangeListener. It stays null
		/// until the handler below is first asked for it.
		/// </summary>
		static Delegate? cb_setPhoneNumberValidityChangeListener_Lcom_teldaro_CountryCodePicker_PhoneNumberValidityChangeListener_;
#pragma warning disable 0169
		/// <summary>
		/// This is the handler named in the Register attribute on
		/// SetPhoneNumberValidityChangeListener. On its first call it wraps
		/// n_SetPhoneNumberValidityChangeListener... in a delegate that native code can invoke;
		/// later calls return the same cached instance.
		/// </summary>
		static Delegate GetSetPhoneNumberValidityChangeListener_Lcom_teldaro_CountryCodePicker_PhoneNumberValidityChangeListener_Handler ()
		{
			if (cb_setPhoneNumberValidityChangeListener_Lcom_teldaro_CountryCodePicker_PhoneNumberValidityChangeListener_ == null)
				cb_setPhoneNumberValidityChangeListener_Lcom_teldaro_CountryCodePicker_PhoneNumberValidityChangeListener_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetPhoneNumberValidityChangeListener_Lcom_teldaro_CountryCodePicker_PhoneNumberValidityChangeListener_);
			return cb_setPhoneNumberValidityChangeListener_Lcom_teldaro_CountryCodePicker_PhoneNumberValidityChangeListener_;
		}

		/// <summary>
		/// Entry point for calls from Java. jnienv is the JNI environment, native__this is the Java
		/// object receiving the call, and the last argument is the Java listener reference.
		/// </summary>
		static void n_SetPhoneNumberValidityChangeListener_Lcom_teldaro_CountryCodePicker_PhoneNumberValidityChangeListener_ (IntPtr jnienv, IntPtr native__this, IntPtr native_phoneNumberValidityChangeListener)
		{
			// DoNotTransfer leaves ownership of the incoming reference with the caller. GetObject
			// returns the managed peer for this Java object, and the ! asserts that the result is
			// non-null.
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// A null Java reference resolves to a null managed listener, so a clear made on the
			// Java side reaches the managed method as null.
			global::Com.Teldaro.CountryCodePicker.IPhoneNumberValidityChangeListener? phoneNumberValidityChangeListener = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.IPhoneNumberValidityChangeListener> (native_phoneNumberValidityChangeListener, JniHandleOwnership.DoNotTransfer);
			// Dispatches through the virtual managed method, so a managed subclass override
			// receives calls that originate in Java.
			__this.SetPhoneNumberValidityChangeListener (phoneNumberValidityChangeListener);
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='setPhoneNumberValidityChangeListener' and count(parameter)=1 and parameter[1][@type='com.teldaro.CountryCodePicker.PhoneNumberValidityChangeListener']]"
		[global::Android.Runtime.Register ("setPhoneNumberValidityChangeListener", "(Lcom/teldaro/CountryCodePicker$PhoneNumberValidityChangeListener;)V", "GetSetPhoneNumberValidityChangeListener_Lcom_teldaro_CountryCodePicker_PhoneNumberValidityChangeListener_Handler")]
		public virtual unsafe void SetPhoneNumberValidityChangeListener (global::Com.Teldaro.CountryCodePicker.IPhoneNumberValidityChangeListener? phoneNumberValidityChangeListener)
		{
			// The signature takes one PhoneNumberValidityChangeListener object and returns void.
			const string __id = "setPhoneNumberValidityChangeListener.(Lcom/teldaro/CountryCodePicker$PhoneNumberValidityChangeListener;)V";
			// The finally block guarantees the listener stays reachable even if the Java call
			// fails.
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				// Passing null sends a zero handle, which clears the Java listener. A non-null
				// listener must be a Java.Lang.Object for the cast to succeed.
				__args [0] = new JniArgumentValue ((phoneNumberValidityChangeListener == null) ? IntPtr.Zero : ((global::Java.Lang.Object) phoneNumberValidityChangeListener).Handle);
				// Runs the Java setter on this picker's peer.
				_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
			} finally {
				// Holds the listener alive until after the call, so its handle stays valid while
				// Java reads it.
				GC.KeepAlive (phoneNumberValidityChangeListener);
			}
		}

		/// <summary>
		/// Cached delegate for Java-originated setShowFastScroller calls. It is created lazily by
		/// GetSetShowFastScroller_ZHandler.
		/// </summary>
		static Delegate? cb_setShowFastScroller_Z;
#pragma warning disable 0169
		/// <summary>
		/// Builds the delegate around n_SetShowFastScroller_Z on the first request and reuses it on
		/// every later request.
		/// </summary>
		static Delegate GetSetShowFastScroller_ZHandler ()
		{
			if (cb_setShowFastScroller_Z == null)
				cb_setShowFastScroller_Z = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPZ_V) n_SetShowFastScroller_Z);
			return cb_setShowFastScroller_Z;
		}

		/// <summary>
		/// The flag arrives from Java already as a managed bool; only the receiver needs resolving.
		/// </summary>
		static void n_SetShowFastScroller_Z (IntPtr jnienv, IntPtr native__this, bool showFastScroller)
		{
			// Looks up the managed picker for the Java object without taking over its reference.
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// Forwards the flag to the virtual managed method.
			__this.SetShowFastScroller (showFastScroller);
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='setShowFastScroller' and count(parameter)=1 and parameter[1][@type='boolean']]"
		[global::Android.Runtime.Register ("setShowFastScroller", "(Z)V", "GetSetShowFastScroller_ZHandler")]
		public virtual unsafe void SetShowFastScroller (bool showFastScroller)
		{
			// The JNI signature (Z)V means a single boolean argument and a void return.
			const string __id = "setShowFastScroller.(Z)V";
			// A bool argument holds no object reference, so unlike the listener and typeface
			// setters this method needs no try/finally or KeepAlive.
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			// Stores the boolean in the only argument slot.
			__args [0] = new JniArgumentValue (showFastScroller);
			// Invokes setShowFastScroller on the Java peer.
			_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
		}

		/// <summary>
		/// Cached delegate for callbacks into SetShowPhoneCode. It is null until the first request.
		/// </summary>
		static Delegate? cb_setShowPhoneCode_Z;
#pragma warning disable 0169
		/// <summary>
		/// Creates the callback delegate for n_SetShowPhoneCode_Z once and then returns the cached
		/// instance.
		/// </summary>
		static Delegate GetSetShowPhoneCode_ZHandler ()
		{
			if (cb_setShowPhoneCode_Z == null)
				cb_setShowPhoneCode_Z = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPZ_V) n_SetShowPhoneCode_Z);
			return cb_setShowPhoneCode_Z;
		}

		/// <summary>
		/// Receives setShowPhoneCode calls from Java with the flag already converted to bool.
		/// </summary>
		static void n_SetShowPhoneCode_Z (IntPtr jnienv, IntPtr native__this, bool showPhoneCode)
		{
			// Resolves native__this to its managed peer without taking ownership of the reference.
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// Forwards to the managed virtual method so that overrides see the call.
			__this.SetShowPhoneCode (showPhoneCode);
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='setShowPhoneCode' and count(parameter)=1 and parameter[1][@type='boolean']]"
		[global::Android.Runtime.Register ("setShowPhoneCode", "(Z)V", "GetSetShowPhoneCode_ZHandler")]
		public virtual unsafe void SetShowPhoneCode (bool showPhoneCode)
		{
			// setShowPhoneCode takes one boolean and returns void.
			const string __id = "setShowPhoneCode.(Z)V";
			// A single stack slot is enough for the one argument.
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (showPhoneCode);
			// Calls the Java setter on this instance.
			_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
		}

		/// <summary>
		/// Cached delegate for setTextSize callbacks from Java.
		/// </summary>
		static Delegate? cb_setTextSize_I;
#pragma warning disable 0169
		/// <summary>
		/// Lazily wraps n_SetTextSize_I and returns the same delegate on every call after the
		/// first.
		/// </summary>
		static Delegate GetSetTextSize_IHandler ()
		{
			if (cb_setTextSize_I == null)
				cb_setTextSize_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPI_V) n_SetTextSize_I);
			return cb_setTextSize_I;
		}

		/// <summary>
		/// textSize is passed unchanged as an int. Its unit and range are interpreted on the Java
		/// side.
		/// </summary>
		static void n_SetTextSize_I (IntPtr jnienv, IntPtr native__this, int textSize)
		{
			// Maps the Java receiver back to the managed picker.
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// Hands the value to the managed virtual method.
			__this.SetTextSize (textSize);
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='setTextSize' and count(parameter)=1 and parameter[1][@type='int']]"
		[global::Android.Runtime.Register ("setTextSize", "(I)V", "GetSetTextSize_IHandler")]
		public virtual unsafe void SetTextSize (int textSize)
		{
			// (I)V means one int argument and no return value.
			const string __id = "setTextSize.(I)V";
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			// The int is copied into the argument slot without conversion.
			__args [0] = new JniArgumentValue (textSize);
			// Performs the Java setTextSize call.
			_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
		}

		/// <summary>
		/// Cached delegate for the one-argument setTypeFace overload.
		/// </summary>
		static Delegate? cb_setTypeFace_Landroid_graphics_Typeface_;
#pragma warning disable 0169
		/// <summary>
		/// Creates the delegate for n_SetTypeFace_Landroid_graphics_Typeface_ on first use and
		/// caches it.
		/// </summary>
		static Delegate GetSetTypeFace_Landroid_graphics_Typeface_Handler ()
		{
			if (cb_setTypeFace_Landroid_graphics_Typeface_ == null)
				cb_setTypeFace_Landroid_graphics_Typeface_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetTypeFace_Landroid_graphics_Typeface_);
			return cb_setTypeFace_Landroid_graphics_Typeface_;
		}

		/// <summary>
		/// native_typeFace is a Java Typeface reference that may be null.
		/// </summary>
		static void n_SetTypeFace_Landroid_graphics_Typeface_ (IntPtr jnienv, IntPtr native__this, IntPtr native_typeFace)
		{
			// Looks up the managed picker for the receiving Java object.
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// Wraps the Java Typeface in a managed Typeface without taking ownership; a null
			// reference yields null.
			global::Android.Graphics.Typeface? typeFace = global::Java.Lang.Object.GetObject<global::Android.Graphics.Typeface> (native_typeFace, JniHandleOwnership.DoNotTransfer);
			// Calls the one-argument managed overload.
			__this.SetTypeFace (typeFace);
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='setTypeFace' and count(parameter)=1 and parameter[1][@type='android.graphics.Typeface']]"
		[global::Android.Runtime.Register ("setTypeFace", "(Landroid/graphics/Typeface;)V", "GetSetTypeFace_Landroid_graphics_Typeface_Handler")]
		public virtual unsafe void SetTypeFace (global::Android.Graphics.Typeface? typeFace)
		{
			// The signature takes one android.graphics.Typeface object and returns void.
			const string __id = "setTypeFace.(Landroid/graphics/Typeface;)V";
			// try/finally because an object argument has to be kept alive across the call.
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				// A null typeface is sent as a zero handle, which Java receives as null. Otherwise
				// the Typeface's Java handle is sent.
				__args [0] = new JniArgumentValue ((typeFace == null) ? IntPtr.Zero : ((global::Java.Lang.Object) typeFace).Handle);
				// Invokes the one-argument setTypeFace on the Java peer.
				_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
			} finally {
				// Keeps the Typeface wrapper reachable until Java has finished with its handle.
				GC.KeepAlive (typeFace);
			}
		}

		/// <summary>
		/// The two-argument overload has its own cache field because its JNI signature differs from
		/// the one-argument overload.
		/// </summary>
		static Delegate? cb_setTypeFace_Landroid_graphics_Typeface_I;
#pragma warning disable 0169
		/// <summary>
		/// Returns the cached delegate for n_SetTypeFace_Landroid_graphics_Typeface_I, creating it
		/// on the first call.
		/// </summary>
		static Delegate GetSetTypeFace_Landroid_graphics_Typeface_IHandler ()
		{
			if (cb_setTypeFace_Landroid_graphics_Typeface_I == null)
				cb_setTypeFace_Landroid_graphics_Typeface_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPLI_V) n_SetTypeFace_Landroid_graphics_Typeface_I);
			return cb_setTypeFace_Landroid_graphics_Typeface_I;
		}

		/// <summary>
		/// Receives both the Typeface reference and the int style from Java.
		/// </summary>
		static void n_SetTypeFace_Landroid_graphics_Typeface_I (IntPtr jnienv, IntPtr native__this, IntPtr native_typeFace, int style)
		{
			// Resolves the Java receiver to the managed picker.
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// Converts the typeface reference to a managed wrapper, or to null, leaving the
			// reference owned by the caller.
			global::Android.Graphics.Typeface? typeFace = global::Java.Lang.Object.GetObject<global::Android.Graphics.Typeface> (native_typeFace, JniHandleOwnership.DoNotTransfer);
			// Chooses the two-argument managed overload, matching the Java call.
			__this.SetTypeFace (typeFace, style);
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='setTypeFace' and count(parameter)=2 and parameter[1][@type='android.graphics.Typeface'] and parameter[2][@type='int']]"
		[global::Android.Runtime.Register ("setTypeFace", "(Landroid/graphics/Typeface;I)V", "GetSetTypeFace_Landroid_graphics_Typeface_IHandler")]
		public virtual unsafe void SetTypeFace (global::Android.Graphics.Typeface? typeFace, int style)
		{
			// The signature takes a Typeface followed by an int and returns void. The argument
			// array below must follow this order.
			const string __id = "setTypeFace.(Landroid/graphics/Typeface;I)V";
			try {
				// Two slots are needed here, one per parameter.
				JniArgumentValue* __args = stackalloc JniArgumentValue [2];
				// Slot 0 carries the typeface handle, or zero for null.
				__args [0] = new JniArgumentValue ((typeFace == null) ? IntPtr.Zero : ((global::Java.Lang.Object) typeFace).Handle);
				// Slot 1 carries the style unchanged. Its valid values are decided on the Java
				// side.
				__args [1] = new JniArgumentValue (style);
				// Calls the two-argument setTypeFace on the Java peer.
				_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
			} finally {
				// Keeps the typeface alive through the call. The style is a plain int and needs
				// nothing similar.
				GC.KeepAlive (typeFace);
			}
		}

		/// <summary>
		/// Cached delegate for Java calls to showArrow.
		/// </summary>
		static Delegate? cb_showArrow_Z;
#pragma warning disable 0169
		/// <summary>
		/// Creates the showArrow callback delegate once and reuses it afterwards.
		/// </summary>
		static Delegate GetShowArrow_ZHandler ()
		{
			if (cb_showArrow_Z == null)
				cb_showArrow_Z = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPZ_V) n_ShowArrow_Z);
			return cb_showArrow_Z;
		}

		/// <summary>
		/// Called from Java with the arrow flag as a managed bool.
		/// </summary>
		static void n_ShowArrow_Z (IntPtr jnienv, IntPtr native__this, bool showArrow)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// Forwards to the managed ShowArrow so that overrides run.
			__this.ShowArrow (showArrow);
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='showArrow' and count(parameter)=1 and parameter[1][@type='boolean']]"
		[global::Android.Runtime.Register ("showArrow", "(Z)V", "GetShowArrow_ZHandler")]
		public virtual unsafe void ShowArrow (bool showArrow)
		{
			// showArrow has the signature (Z)V: one boolean and a void return.
			const string __id = "showArrow.(Z)V";
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (showArrow);
			// Invokes showArrow on the Java peer with the single flag.
			_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
		}

		/// <summary>
		/// Cached delegate for showCloseIcon callbacks.
		/// </summary>
		static Delegate? cb_showCloseIcon_Z;
#pragma warning disable 0169
		/// <summary>
		/// Wraps n_ShowCloseIcon_Z on the first request and then returns the cached delegate.
		/// </summary>
		static Delegate GetShowCloseIcon_ZHandler ()
		{
			if (cb_showCloseIcon_Z == null)
				cb_showCloseIcon_Z = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPZ_V) n_ShowCloseIcon_Z);
			return cb_showCloseIcon_Z;
		}

		/// <summary>
		/// Java-to-managed entry point for showCloseIcon.
		/// </summary>
		static void n_ShowCloseIcon_Z (IntPtr jnienv, IntPtr native__this, bool showCloseIcon)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// Calls the virtual managed ShowCloseIcon.
			__this.ShowCloseIcon (showCloseIcon);
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='showCloseIcon' and count(parameter)=1 and parameter[1][@type='boolean']]"
		[global::Android.Runtime.Register ("showCloseIcon", "(Z)V", "GetShowCloseIcon_ZHandler")]
		public virtual unsafe void ShowCloseIcon (bool showCloseIcon)
		{
			// Name-plus-signature key for the showCloseIcon lookup.
			const string __id = "showCloseIcon.(Z)V";
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (showCloseIcon);
			// Forwards the flag to the Java method.
			_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
		}

		/// <summary>
		/// Cached delegate for showFlag callbacks.
		/// </summary>
		static Delegate? cb_showFlag_Z;
#pragma warning disable 0169
		/// <summary>
		/// Builds the showFlag delegate lazily and returns the cached copy on later calls.
		/// </summary>
		static Delegate GetShowFlag_ZHandler ()
		{
			if (cb_showFlag_Z == null)
				cb_showFlag_Z = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPZ_V) n_ShowFlag_Z);
			return cb_showFlag_Z;
		}

		/// <summary>
		/// Receives showFlag calls made on the Java side.
		/// </summary>
		static void n_ShowFlag_Z (IntPtr jnienv, IntPtr native__this, bool showFlag)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// Dispatches to the managed ShowFlag.
			__this.ShowFlag (showFlag);
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='showFlag' and count(parameter)=1 and parameter[1][@type='boolean']]"
		[global::Android.Runtime.Register ("showFlag", "(Z)V", "GetShowFlag_ZHandler")]
		public virtual unsafe void ShowFlag (bool showFlag)
		{
			// showFlag takes one boolean and returns void.
			const string __id = "showFlag.(Z)V";
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (showFlag);
			// Runs showFlag on the Java peer.
			_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
		}

		/// <summary>
		/// Cached delegate for showFullName callbacks.
		/// </summary>
		static Delegate? cb_showFullName_Z;
#pragma warning disable 0169
		/// <summary>
		/// Creates the showFullName delegate on first use.
		/// </summary>
		static Delegate GetShowFullName_ZHandler ()
		{
			if (cb_showFullName_Z == null)
				cb_showFullName_Z = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPZ_V) n_ShowFullName_Z);
			return cb_showFullName_Z;
		}

		/// <summary>
		/// Entry point from Java for showFullName.
		/// </summary>
		static void n_ShowFullName_Z (IntPtr jnienv, IntPtr native__this, bool showFullName)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// Forwards the flag to the managed virtual method.
			__this.ShowFullName (showFullName);
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='showFullName' and count(parameter)=1 and parameter[1][@type='boolean']]"
		[global::Android.Runtime.Register ("showFullName", "(Z)V", "GetShowFullName_ZHandler")]
		public virtual unsafe void ShowFullName (bool showFullName)
		{
			// Lookup key for the Java showFullName(boolean) method.
			const string __id = "showFullName.(Z)V";
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (showFullName);
			// Invokes showFullName on the Java peer.
			_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
		}

		/// <summary>
		/// Cached delegate for showNameCode callbacks.
		/// </summary>
		static Delegate? cb_showNameCode_Z;
#pragma warning disable 0169
		/// <summary>
		/// Returns the showNameCode delegate, creating it only when the field is still null.
		/// </summary>
		static Delegate GetShowNameCode_ZHandler ()
		{
			if (cb_showNameCode_Z == null)
				cb_showNameCode_Z = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPZ_V) n_ShowNameCode_Z);
			return cb_showNameCode_Z;
		}

		/// <summary>
		/// Receives showNameCode calls from Java.
		/// </summary>
		static void n_ShowNameCode_Z (IntPtr jnienv, IntPtr native__this, bool showNameCode)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// Dispatches to the managed ShowNameCode.
			__this.ShowNameCode (showNameCode);
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='showNameCode' and count(parameter)=1 and parameter[1][@type='boolean']]"
		[global::Android.Runtime.Register ("showNameCode", "(Z)V", "GetShowNameCode_ZHandler")]
		public virtual unsafe void ShowNameCode (bool showNameCode)
		{
			// Lookup key for showNameCode(boolean).
			const string __id = "showNameCode.(Z)V";
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (showNameCode);
			// Calls showNameCode on the Java peer.
			_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
		}

		/// <summary>
		/// Cached delegate for useFlagEmoji callbacks.
		/// </summary>
		static Delegate? cb_useFlagEmoji_Z;
#pragma warning disable 0169
		/// <summary>
		/// Creates the useFlagEmoji delegate once and returns it afterwards.
		/// </summary>
		static Delegate GetUseFlagEmoji_ZHandler ()
		{
			if (cb_useFlagEmoji_Z == null)
				cb_useFlagEmoji_Z = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPZ_V) n_UseFlagEmoji_Z);
			return cb_useFlagEmoji_Z;
		}

		/// <summary>
		/// Java-to-managed entry point for useFlagEmoji.
		/// </summary>
		static void n_UseFlagEmoji_Z (IntPtr jnienv, IntPtr native__this, bool useFlagEmoji)
		{
			global::Com.Teldaro.CountryCodePicker __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// Passes the flag on to the managed virtual UseFlagEmoji.
			__this.UseFlagEmoji (useFlagEmoji);
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']/method[@name='useFlagEmoji' and count(parameter)=1 and parameter[1][@type='boolean']]"
		[global::Android.Runtime.Register ("useFlagEmoji", "(Z)V", "GetUseFlagEmoji_ZHandler")]
		public virtual unsafe void UseFlagEmoji (bool useFlagEmoji)
		{
			// useFlagEmoji takes one boolean and returns void.
			const string __id = "useFlagEmoji.(Z)V";
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (useFlagEmoji);
			// Invokes useFlagEmoji on the Java peer.
			_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
		}

		/// <summary>
		/// Holds the current failure-listener implementor through a weak reference. EventHelper
		/// reads it to reuse one implementor across every AutoDetectionFailure subscription instead
		/// of registering a new Java listener each time.
		/// </summary>
		WeakReference? weak_implementor_SetAutoDetectionFailureListener;

		/// <summary>
		/// Surfaces the Java failure listener as a C# event. Handlers receive plain EventHandler
		/// arguments.
		/// </summary>
		public event EventHandler? AutoDetectionFailure {
			add {
				// When the weak reference holds no live implementor, EventHelper creates one with
				// __CreateIFailureListenerImplementor, stores it, and registers it through
				// SetAutoDetectionFailureListener. It then appends value to the implementor's
				// Handler. Later subscriptions therefore only add to the existing implementor.
				global::Java.Interop.EventHelper.AddEventHandler<global::Com.Teldaro.CountryCodePicker.IFailureListener, global::Com.Teldaro.CountryCodePicker.IFailureListenerImplementor> (
						ref weak_implementor_SetAutoDetectionFailureListener,
						__CreateIFailureListenerImplementor,
						SetAutoDetectionFailureListener,
						__h => __h.Handler += value);
			}
			remove {
				// Removes value from the implementor's Handler. Once __IsEmpty reports the
				// implementor empty, SetAutoDetectionFailureListener(null) clears the Java-side
				// listener.
				global::Java.Interop.EventHelper.RemoveEventHandler<global::Com.Teldaro.CountryCodePicker.IFailureListener, global::Com.Teldaro.CountryCodePicker.IFailureListenerImplementor>(
						ref weak_implementor_SetAutoDetectionFailureListener,
						global::Com.Teldaro.CountryCodePicker.IFailureListenerImplementor.__IsEmpty,
						__v => SetAutoDetectionFailureListener (null),
						__h => __h.Handler -= value);
			}
		}

		/// <summary>
		/// Factory passed to EventHelper. It builds the failure-listener implementor and gives it
		/// this picker.
		/// </summary>
		global::Com.Teldaro.CountryCodePicker.IFailureListenerImplementor __CreateIFailureListenerImplementor ()
		{
			return new global::Com.Teldaro.CountryCodePicker.IFailureListenerImplementor (this);
		}

		/// <summary>
		/// A single weak reference is shared by CcpDialogCancel, CcpDialogDismiss and
		/// CcpDialogOpen, so all three events attach to one IDialogEventsListenerImplementor
		/// registered through one SetDialogEventsListener call.
		/// </summary>
		WeakReference? weak_implementor_SetDialogEventsListener;

		/// <summary>
		/// The cancel event subscribes through OnCcpDialogCancelHandler on the shared dialog
		/// implementor.
		/// </summary>
		public event EventHandler<global::Com.Teldaro.CountryCodePicker.CcpDialogCancelEventArgs>? CcpDialogCancel {
			add {
				// The first dialog subscription of any of the three kinds creates and registers
				// the shared implementor. Later ones, of any kind, reuse it and only add their
				// handler.
				global::Java.Interop.EventHelper.AddEventHandler<global::Com.Teldaro.CountryCodePicker.IDialogEventsListener, global::Com.Teldaro.CountryCodePicker.IDialogEventsListenerImplementor> (
						ref weak_implementor_SetDialogEventsListener,
						__CreateIDialogEventsListenerImplementor,
						SetDialogEventsListener,
						__h => __h.OnCcpDialogCancelHandler += value);
			}
			remove {
				// Removes the cancel handler. The shared Java listener is cleared only once
				// __IsEmpty reports the shared implementor empty.
				global::Java.Interop.EventHelper.RemoveEventHandler<global::Com.Teldaro.CountryCodePicker.IDialogEventsListener, global::Com.Teldaro.CountryCodePicker.IDialogEventsListenerImplementor>(
						ref weak_implementor_SetDialogEventsListener,
						global::Com.Teldaro.CountryCodePicker.IDialogEventsListenerImplementor.__IsEmpty,
						__v => SetDialogEventsListener (null),
						__h => __h.OnCcpDialogCancelHandler -= value);
			}
		}

		/// <summary>
		/// The dismiss event uses the same implementor as the cancel and open events, through
		/// OnCcpDialogDismissHandler.
		/// </summary>
		public event EventHandler<global::Com.Teldaro.CountryCodePicker.CcpDialogDismissEventArgs>? CcpDialogDismiss {
			add {
				// Reuses the shared dialog implementor when it is alive; otherwise creates it and
				// registers it before adding the dismiss handler.
				global::Java.Interop.EventHelper.AddEventHandler<global::Com.Teldaro.CountryCodePicker.IDialogEventsListener, global::Com.Teldaro.CountryCodePicker.IDialogEventsListenerImplementor> (
						ref weak_implementor_SetDialogEventsListener,
						__CreateIDialogEventsListenerImplementor,
						SetDialogEventsListener,
						__h => __h.OnCcpDialogDismissHandler += value);
			}
			remove {
				// Detaches the dismiss handler and unregisters the Java listener once __IsEmpty
				// reports the implementor empty.
				global::Java.Interop.EventHelper.RemoveEventHandler<global::Com.Teldaro.CountryCodePicker.IDialogEventsListener, global::Com.Teldaro.CountryCodePicker.IDialogEventsListenerImplementor>(
						ref weak_implementor_SetDialogEventsListener,
						global::Com.Teldaro.CountryCodePicker.IDialogEventsListenerImplementor.__IsEmpty,
						__v => SetDialogEventsListener (null),
						__h => __h.OnCcpDialogDismissHandler -= value);
			}
		}

		/// <summary>
		/// The open event completes the trio sharing weak_implementor_SetDialogEventsListener.
		/// </summary>
		public event EventHandler<global::Com.Teldaro.CountryCodePicker.CcpDialogOpenEventArgs>? CcpDialogOpen {
			add {
				// Adds to OnCcpDialogOpenHandler, creating and registering the shared implementor
				// first if none is alive.
				global::Java.Interop.EventHelper.AddEventHandler<global::Com.Teldaro.CountryCodePicker.IDialogEventsListener, global::Com.Teldaro.CountryCodePicker.IDialogEventsListenerImplementor> (
						ref weak_implementor_SetDialogEventsListener,
						__CreateIDialogEventsListenerImplementor,
						SetDialogEventsListener,
						__h => __h.OnCcpDialogOpenHandler += value);
			}
			remove {
				// Removes the open handler. The Java listener is set to null only once __IsEmpty
				// reports the implementor empty.
				global::Java.Interop.EventHelper.RemoveEventHandler<global::Com.Teldaro.CountryCodePicker.IDialogEventsListener, global::Com.Teldaro.CountryCodePicker.IDialogEventsListenerImplementor>(
						ref weak_implementor_SetDialogEventsListener,
						global::Com.Teldaro.CountryCodePicker.IDialogEventsListenerImplementor.__IsEmpty,
						__v => SetDialogEventsListener (null),
						__h => __h.OnCcpDialogOpenHandler -= value);
			}
		}

		/// <summary>
		/// Factory for the shared dialog-events implementor, which is given this picker.
		/// </summary>
		global::Com.Teldaro.CountryCodePicker.IDialogEventsListenerImplementor __CreateIDialogEventsListenerImplementor ()
		{
			return new global::Com.Teldaro.CountryCodePicker.IDialogEventsListenerImplementor (this);
		}

		/// <summary>
		/// Weak reference to the implementor behind CountryChange. It is filled on the first
		/// subscription.
		/// </summary>
		WeakReference? weak_implementor_SetOnCountryChangeListener;

		/// <summary>
		/// For example, two handlers added in turn lead to one SetOnCountryChangeListener call with
		/// a new implementor and then a second append to its Handler. Removing both leads to
		/// SetOnCountryChangeListener(null) once __IsEmpty reports the implementor empty.
		/// </summary>
		public event EventHandler? CountryChange {
			add {
				// Creates and registers the implementor only when no live one is stored, then
				// appends value to its Handler.
				global::Java.Interop.EventHelper.AddEventHandler<global::Com.Teldaro.CountryCodePicker.IOnCountryChangeListener, global::Com.Teldaro.CountryCodePicker.IOnCountryChangeListenerImplementor> (
						ref weak_implementor_SetOnCountryChangeListener,
						__CreateIOnCountryChangeListenerImplementor,
						SetOnCountryChangeListener,
						__h => __h.Handler += value);
			}
			remove {
				// Takes value off the Handler and clears the Java listener once the implementor
				// reports empty.
				global::Java.Interop.EventHelper.RemoveEventHandler<global::Com.Teldaro.CountryCodePicker.IOnCountryChangeListener, global::Com.Teldaro.CountryCodePicker.IOnCountryChangeListenerImplementor>(
						ref weak_implementor_SetOnCountryChangeListener,
						global::Com.Teldaro.CountryCodePicker.IOnCountryChangeListenerImplementor.__IsEmpty,
						__v => SetOnCountryChangeListener (null),
						__h => __h.Handler -= value);
			}
		}

		/// <summary>
		/// Factory that builds the country-change implementor for this picker.
		/// </summary>
		global::Com.Teldaro.CountryCodePicker.IOnCountryChangeListenerImplementor __CreateIOnCountryChangeListenerImplementor ()
		{
			return new global::Com.Teldaro.CountryCodePicker.IOnCountryChangeListenerImplementor (this);
		}

		/// <summary>
		/// Weak reference to the implementor behind PhoneNumberValidityChange.
		/// </summary>
		WeakReference? weak_implementor_SetPhoneNumberValidityChangeListener;

		/// <summary>
		/// Handlers receive PhoneNumberValidityChangeEventArgs, supplied through the implementor's
		/// Handler.
		/// </summary>
		public event EventHandler<global::Com.Teldaro.CountryCodePicker.PhoneNumberValidityChangeEventArgs>? PhoneNumberValidityChange {
			add {
				// A first subscription registers a new implementor through
				// SetPhoneNumberValidityChangeListener; later ones only add to its Handler.
				global::Java.Interop.EventHelper.AddEventHandler<global::Com.Teldaro.CountryCodePicker.IPhoneNumberValidityChangeListener, global::Com.Teldaro.CountryCodePicker.IPhoneNumberValidityChangeListenerImplementor> (
						ref weak_implementor_SetPhoneNumberValidityChangeListener,
						__CreateIPhoneNumberValidityChangeListenerImplementor,
						SetPhoneNumberValidityChangeListener,
						__h => __h.Handler += value);
			}
			remove {
				// Unsubscribing removes value. When __IsEmpty then reports the implementor empty,
				// SetPhoneNumberValidityChangeListener(null) detaches it on the Java side.
				global::Java.Interop.EventHelper.RemoveEventHandler<global::Com.Teldaro.CountryCodePicker.IPhoneNumberValidityChangeListener, global::Com.Teldaro.CountryCodePicker.IPhoneNumberValidityChangeListenerImplementor>(
						ref weak_implementor_SetPhoneNumberValidityChangeListener,
						global::Com.Teldaro.CountryCodePicker.IPhoneNumberValidityChangeListenerImplementor.__IsEmpty,
						__v => SetPhoneNumberValidityChangeListener (null),
						__h => __h.Handler -= value);
			}
		}

		/// <summary>
		/// Factory for the validity-change implementor, constructed with this picker.
		/// </summary>
		global::Com.Teldaro.CountryCodePicker.IPhoneNumberValidityChangeListenerImplementor __CreateIPhoneNumberValidityChangeListenerImplementor ()
		{
			return new global::Com.Teldaro.CountryCodePicker.IPhoneNumberValidityChangeListenerImplementor (this);
		}
		/// <summary>
		/// Binds the JNI class com/teldaro/CountryCodePicker to this managed type. Every instance
		/// method above resolves its Java method id through this single static table, using the id
		/// strings.
		/// </summary>
		static readonly JniPeerMembers _members = new XAPeerMembers ("com/teldaro/CountryCodePicker", typeof (CountryCodePicker));

		[global::Android.Runtime.Register ("com/teldaro/CountryCodePicker$AutoDetectionPref", DoNotGenerateAcw=true)]
		public sealed partial class AutoDetectionPref : global::Java.Lang.Enum {

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.AutoDetectionPref']/field[@name='LOCALE_NETWORK']"
			[Register ("LOCALE_NETWORK")]
			public static global::Com.Teldaro.CountryCodePicker.AutoDetectionPref LocaleNetwork {
				get {
					// Each read fetches the static field LOCALE_NETWORK again by name and type
					// signature. TransferLocalRef gives the returned local reference to GetObject,
					// which takes ownership of it, and the ! asserts that the constant is
					// non-null.
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.AutoDetectionPref> (_members.StaticFields.GetObjectValue ("LOCALE_NETWORK.Lcom/teldaro/CountryCodePicker$AutoDetectionPref;").Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.AutoDetectionPref']/field[@name='LOCALE_NETWORK_SIM']"
			[Register ("LOCALE_NETWORK_SIM")]
			public static global::Com.Teldaro.CountryCodePicker.AutoDetectionPref LocaleNetworkSim {
				get {
					// Reads LOCALE_NETWORK_SIM on every access; nothing is cached here. The
					// managed wrapper takes over the local reference.
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.AutoDetectionPref> (_members.StaticFields.GetObjectValue ("LOCALE_NETWORK_SIM.Lcom/teldaro/CountryCodePicker$AutoDetectionPref;").Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.AutoDetectionPref']/field[@name='LOCALE_ONLY']"
			[Register ("LOCALE_ONLY")]
			public static global::Com.Teldaro.CountryCodePicker.AutoDetectionPref LocaleOnly {
				get {
					// Same lookup for LOCALE_ONLY. The field's type signature must name
					// AutoDetectionPref for the lookup to match.
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.AutoDetectionPref> (_members.StaticFields.GetObjectValue ("LOCALE_ONLY.Lcom/teldaro/CountryCodePicker$AutoDetectionPref;").Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.AutoDetectionPref']/field[@name='LOCALE_SIM']"
			[Register ("LOCALE_SIM")]
			public static global::Com.Teldaro.CountryCodePicker.AutoDetectionPref LocaleSim {
				get {
					// Fetches LOCALE_SIM and wraps it, transferring ownership of the local
					// reference.
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.AutoDetectionPref> (_members.StaticFields.GetObjectValue ("LOCALE_SIM.Lcom/teldaro/CountryCodePicker$AutoDetectionPref;").Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.AutoDetectionPref']/field[@name='LOCALE_SIM_NETWORK']"
			[Register ("LOCALE_SIM_NETWORK")]
			public static global::Com.Teldaro.CountryCodePicker.AutoDetectionPref LocaleSimNetwork {
				get {
					// Fetches LOCALE_SIM_NETWORK in the same way as the other constants.
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.AutoDetectionPref> (_members.StaticFields.GetObjectValue ("LOCALE_SIM_NETWORK.Lcom/teldaro/CountryCodePicker$AutoDetectionPref;").Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.AutoDetectionPref']/field[@name='NETWORK_LOCALE']"
			[Register ("NETWORK_LOCALE")]
			public static global::Com.Teldaro.CountryCodePicker.AutoDetectionPref NetworkLocale {
				get {
					// Fetches NETWORK_LOCALE, the last of the six constants exposed here, by field
					// name and signature.
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.AutoDetectionPref> (_members.StaticFields.GetObjectValue ("NETWORK_LOCALE.Lcom/teldaro/CountryCodePicker$AutoDetectionPref;").Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
		} // Com.Teldaro.CountryCodePicker.AutoDetectionPref
	}
}
