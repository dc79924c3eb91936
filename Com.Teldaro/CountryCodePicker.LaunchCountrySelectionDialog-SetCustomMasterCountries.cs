/*
 * Exposes methods of a Java country-picker view to C# and lets C# subclasses override them, by
 * passing each call across JNI. Each Java method has three parts here. A public or protected C#
 * virtual packs its arguments into JniArgumentValue slots and invokes the Java method through the
 * shared _members.InstanceMethods table. A static n_ function, called from Java, turns raw JNI
 * handles into managed objects and calls that virtual, and a static Get...Handler method builds
 * and caches the delegate for the n_ function in a cb_ field. The Register attribute on each
 * virtual ties the three together by naming the Java method, its JNI signature and the handler
 * getter.
 */
using System;
using System.Text;

using Android.Runtime;
using Android.Content;
using Android.Views;
using Android.Widget;
using Android.Util;

using Java.Interop;

using Com.Teldaro;
using Core = Com.Teldaro;

namespace Com.Teldaro {
	public partial class CountryCodePicker : global::Android.Widget.RelativeLayout {
#pragma warning disable 0169

		/// <summary>
		/// Creates the callback delegate on first request and stores it in the static
		/// cb_launchCountrySelectionDialog field. Later requests return that same instance, and the
		/// static reference keeps it reachable while native code may still call it.
		/// JNINativeWrapper.CreateDelegate wraps n_LaunchCountrySelectionDialog so it can be
		/// entered from Java.
		/// </summary>
		static Delegate GetLaunchCountrySelectionDialogHandler ()
		{
			if (cb_launchCountrySelectionDialog == null)
				cb_launchCountrySelectionDialog = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_V) n_LaunchCountrySelectionDialog);
			return cb_launchCountrySelectionDialog;
		}

		/// <summary>
		/// Entry point when Java invokes launchCountrySelectionDialog on an object with a C# peer.
		/// jnienv is the calling thread's JNI environment and native__this is the Java object's
		/// handle. Because the call goes through the virtual method, a C# override runs instead of
		/// the base wrapper.
		/// </summary>
		static void n_LaunchCountrySelectionDialog (IntPtr jnienv, IntPtr native__this)
		{
			// GetObject finds or creates the managed peer for the handle. DoNotTransfer leaves
			// ownership of the reference with JNI, so nothing is deleted here. The ! only silences
			// the nullable warning and adds no runtime check.
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			__this.LaunchCountrySelectionDialog ();
		}

#pragma warning restore 0169

		/// <summary>
		/// In the JNI signature ()V, () means no arguments and V means a void return. The third
		/// argument names the handler getter above, which is how the runtime finds
		/// n_LaunchCountrySelectionDialog when a C# subclass overrides this method.
		/// </summary>
		[Register ("launchCountrySelectionDialog", "()V", "GetLaunchCountrySelectionDialogHandler")]
		public virtual unsafe void LaunchCountrySelectionDialog ()
		{
			// With no arguments, null is passed in place of an argument buffer. The
			// "name.signature" key is used to find the Java method, so it must match the Register
			// signature exactly. When this object is a C# subclass, the Java method is called
			// non-virtually. A base call from an override therefore reaches the Java code instead
			// of looping back into the override.
			_members.InstanceMethods.InvokeVirtualVoidMethod ("launchCountrySelectionDialog.()V", this, null);
		}

#pragma warning disable 0169

		/// <summary>
		/// The String overload has its own delegate, field and signature because both overloads
		/// share one Java name and only the signature tells them apart.
		/// </summary>
		static Delegate GetLaunchCountrySelectionDialog_Ljava_lang_String_Handler ()
		{
			if (cb_launchCountrySelectionDialog_Ljava_lang_String_ == null)
				cb_launchCountrySelectionDialog_Ljava_lang_String_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_LaunchCountrySelectionDialog_Ljava_lang_String_);
			return cb_launchCountrySelectionDialog_Ljava_lang_String_;
		}

		/// <summary>
		/// native_countryNameCode is a JNI local reference owned by the caller.
		/// </summary>
		static void n_LaunchCountrySelectionDialog_Ljava_lang_String_ (IntPtr jnienv, IntPtr native__this, IntPtr native_countryNameCode)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// GetString copies the characters into a managed string and leaves the reference for
			// the caller to release. A Java null arrives as IntPtr.Zero and comes out as a null
			// string despite the !.
			var countryNameCode = JNIEnv.GetString (native_countryNameCode, JniHandleOwnership.DoNotTransfer)!;
			__this.LaunchCountrySelectionDialog (countryNameCode);
		}

#pragma warning restore 0169

		/// <summary>
		/// (Ljava/lang/String;)V means one java.lang.String argument and a void return. This
		/// signature is what separates this overload from the no-argument one.
		/// </summary>
		[Register ("launchCountrySelectionDialog", "(Ljava/lang/String;)V", "GetLaunchCountrySelectionDialog_Ljava_lang_String_Handler")]
		public virtual unsafe void LaunchCountrySelectionDialog (string? countryNameCode)
		{
			// NewString copies the managed string into a new Java string and returns a local
			// reference. A null countryNameCode gives IntPtr.Zero, so Java receives null.
			var native_countryNameCode = JNIEnv.NewString (countryNameCode);
			// The argument buffer lives on the stack, which is why the method is marked unsafe. It
			// holds one slot per Java parameter, in declaration order.
			var __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (native_countryNameCode);
			try {
				_members.InstanceMethods.InvokeVirtualVoidMethod ("launchCountrySelectionDialog.(Ljava/lang/String;)V", this, __args);
			} finally {
				// The local reference is deleted even when the Java call throws. Otherwise each
				// call would leave a reference in the thread's local reference table until control
				// returns to Java, and a long managed loop could overflow that table.
				JNIEnv.DeleteLocalRef (native_countryNameCode);
			}
		}

#pragma warning disable 0169

		/// <summary>
		/// Caches the delegate for the callback that carries a CCPCountry object.
		/// </summary>
		static Delegate GetOnUserTappedCountry_Lcom_teldaro_CCPCountry_Handler ()
		{
			if (cb_onUserTappedCountry_Lcom_teldaro_CCPCountry_ == null)
				cb_onUserTappedCountry_Lcom_teldaro_CCPCountry_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_OnUserTappedCountry_Lcom_teldaro_CCPCountry_);
			return cb_onUserTappedCountry_Lcom_teldaro_CCPCountry_;
		}

		/// <summary>
		/// This member is protected, so subclasses can override it but outside callers cannot
		/// invoke it. GetObject wraps the country handle in a managed CCPCountry, reusing the
		/// existing peer if one is registered for that Java object.
		/// </summary>
		static void n_OnUserTappedCountry_Lcom_teldaro_CCPCountry_ (IntPtr jnienv, IntPtr native__this, IntPtr native_CCPCountry)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			var CCPCountry = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CCPCountry> (native_CCPCountry, JniHandleOwnership.DoNotTransfer)!;
			__this.OnUserTappedCountry (CCPCountry);
		}

#pragma warning restore 0169

		/// <summary>
		/// (Lcom/teldaro/CCPCountry;)V means one object argument of Java class
		/// com.teldaro.CCPCountry and a void return.
		/// </summary>
		[Register ("onUserTappedCountry", "(Lcom/teldaro/CCPCountry;)V", "GetOnUserTappedCountry_Lcom_teldaro_CCPCountry_Handler")]
		protected virtual unsafe void OnUserTappedCountry (global::Com.Teldaro.CCPCountry? CCPCountry)
		{
			// Everything sits inside try, so the KeepAlive in finally runs even if building the
			// argument or the Java call throws.
			try {
				var __args = stackalloc JniArgumentValue [1];
				// A null country is sent as IntPtr.Zero, which Java sees as null. Otherwise the
				// peer's existing handle is passed as is and no new reference is created, so
				// nothing needs deleting afterwards.
				__args [0] = new JniArgumentValue ((CCPCountry == null) ? IntPtr.Zero : ((global::Java.Lang.Object) CCPCountry).Handle);
				_members.InstanceMethods.InvokeVirtualVoidMethod ("onUserTappedCountry.(Lcom/teldaro/CCPCountry;)V", this, __args);
			} finally {
				// Handle is only a raw pointer. Without KeepAlive, the wrapper could be collected
				// and finalized during the Java call, releasing the reference Java is still using.
				GC.KeepAlive (CCPCountry);
			}
		}

#pragma warning disable 0169

		/// <summary>
		/// Caches the delegate for the click-listener override callback.
		/// </summary>
		static Delegate GetOverrideClickListener_Landroid_view_View_OnClickListener_Handler ()
		{
			if (cb_overrideClickListener_Landroid_view_View_OnClickListener_ == null)
				cb_overrideClickListener_Landroid_view_View_OnClickListener_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_OverrideClickListener_Landroid_view_View_OnClickListener_);
			return cb_overrideClickListener_Landroid_view_View_OnClickListener_;
		}

		static void n_OverrideClickListener_Landroid_view_View_OnClickListener_ (IntPtr jnienv, IntPtr native__this, IntPtr native_clickListener)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// GetObject returns a managed object implementing IOnClickListener for the incoming
			// Java listener handle.
			var clickListener = global::Java.Lang.Object.GetObject<global::Android.Views.View.IOnClickListener> (native_clickListener, JniHandleOwnership.DoNotTransfer)!;
			__this.OverrideClickListener (clickListener);
		}

#pragma warning restore 0169

		/// <summary>
		/// View$OnClickListener is the JNI form of the nested interface View.OnClickListener.
		/// </summary>
		[Register ("overrideClickListener", "(Landroid/view/View$OnClickListener;)V", "GetOverrideClickListener_Landroid_view_View_OnClickListener_Handler")]
		public virtual unsafe void OverrideClickListener (global::Android.Views.View.IOnClickListener? clickListener)
		{
			try {
				var __args = stackalloc JniArgumentValue [1];
				// The cast to Java.Lang.Object means the listener must derive from it. A C# class
				// that only implements IOnClickListener throws InvalidCastException here, before
				// any Java call is made.
				__args [0] = new JniArgumentValue ((clickListener == null) ? IntPtr.Zero : ((global::Java.Lang.Object) clickListener).Handle);
				_members.InstanceMethods.InvokeVirtualVoidMethod ("overrideClickListener.(Landroid/view/View$OnClickListener;)V", this, __args);
			} finally {
				GC.KeepAlive (clickListener);
			}
		}

#pragma warning disable 0169

		/// <summary>
		/// Caches the delegate for the EditText registration callback.
		/// </summary>
		static Delegate GetRegisterCarrierNumberEditText_Landroid_widget_EditText_Handler ()
		{
			if (cb_registerCarrierNumberEditText_Landroid_widget_EditText_ == null)
				cb_registerCarrierNumberEditText_Landroid_widget_EditText_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_RegisterCarrierNumberEditText_Landroid_widget_EditText_);
			return cb_registerCarrierNumberEditText_Landroid_widget_EditText_;
		}

		static void n_RegisterCarrierNumberEditText_Landroid_widget_EditText_ (IntPtr jnienv, IntPtr native__this, IntPtr native_editTextCarrierNumber)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// The EditText reaches RegisterCarrierNumberEditText as a managed widget, so an
			// override receives the same type a C# caller passes.
			var editTextCarrierNumber = global::Java.Lang.Object.GetObject<global::Android.Widget.EditText> (native_editTextCarrierNumber, JniHandleOwnership.DoNotTransfer)!;
			__this.RegisterCarrierNumberEditText (editTextCarrierNumber);
		}

#pragma warning restore 0169

		[Register ("registerCarrierNumberEditText", "(Landroid/widget/EditText;)V", "GetRegisterCarrierNumberEditText_Landroid_widget_EditText_Handler")]
		public virtual unsafe void RegisterCarrierNumberEditText (global::Android.Widget.EditText? editTextCarrierNumber)
		{
			try {
				var __args = stackalloc JniArgumentValue [1];
				// The widget's own handle goes straight into the slot. The KeepAlive below keeps
				// its wrapper reachable until Java returns.
				__args [0] = new JniArgumentValue ((editTextCarrierNumber == null) ? IntPtr.Zero : ((global::Java.Lang.Object) editTextCarrierNumber).Handle);
				_members.InstanceMethods.InvokeVirtualVoidMethod ("registerCarrierNumberEditText.(Landroid/widget/EditText;)V", this, __args);
			} finally {
				GC.KeepAlive (editTextCarrierNumber);
			}
		}

#pragma warning disable 0169

		/// <summary>
		/// Caches the delegate for the no-argument reset callback. It uses the same delegate type
		/// as LaunchCountrySelectionDialog(), because both take nothing and return void.
		/// </summary>
		static Delegate GetResetToDefaultCountryHandler ()
		{
			if (cb_resetToDefaultCountry == null)
				cb_resetToDefaultCountry = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_V) n_ResetToDefaultCountry);
			return cb_resetToDefaultCountry;
		}

		static void n_ResetToDefaultCountry (IntPtr jnienv, IntPtr native__this)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			__this.ResetToDefaultCountry ();
		}

#pragma warning restore 0169

		[Register ("resetToDefaultCountry", "()V", "GetResetToDefaultCountryHandler")]
		public virtual unsafe void ResetToDefaultCountry ()
		{
			// As in LaunchCountrySelectionDialog(), there is nothing to marshal, so no stack
			// buffer, try block or cleanup is needed.
			_members.InstanceMethods.InvokeVirtualVoidMethod ("resetToDefaultCountry.()V", this, null);
		}

#pragma warning disable 0169

		/// <summary>
		/// Caches the delegate for the callback that carries an int colour value.
		/// </summary>
		static Delegate GetSetArrowColor_IHandler ()
		{
			if (cb_setArrowColor_I == null)
				cb_setArrowColor_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPI_V) n_SetArrowColor_I);
			return cb_setArrowColor_I;
		}

		/// <summary>
		/// Primitive arguments need no conversion. arrowColor arrives as a plain int and is passed
		/// straight on, with no GetObject or GetString step.
		/// </summary>
		static void n_SetArrowColor_I (IntPtr jnienv, IntPtr native__this, int arrowColor)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			__this.SetArrowColor (arrowColor);
		}

#pragma warning restore 0169

		/// <summary>
		/// (I)V means one Java int argument and a void return.
		/// </summary>
		[Register ("setArrowColor", "(I)V", "GetSetArrowColor_IHandler")]
		public virtual unsafe void SetArrowColor (int arrowColor)
		{
			var __args = stackalloc JniArgumentValue [1];
			// An int is copied by value into the slot, so no reference is created and nothing has
			// to be freed or kept alive. That is why this method has no try/finally.
			__args [0] = new JniArgumentValue (arrowColor);
			_members.InstanceMethods.InvokeVirtualVoidMethod ("setArrowColor.(I)V", this, __args);
		}

#pragma warning disable 0169

		/// <summary>
		/// Caches the delegate for the arrow-size callback, which has the same delegate type as the
		/// colour one.
		/// </summary>
		static Delegate GetSetArrowSize_IHandler ()
		{
			if (cb_setArrowSize_I == null)
				cb_setArrowSize_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPI_V) n_SetArrowSize_I);
			return cb_setArrowSize_I;
		}

		static void n_SetArrowSize_I (IntPtr jnienv, IntPtr native__this, int arrowSize)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// The size is forwarded unchanged to the virtual, so an override sees exactly the int
			// Java passed.
			__this.SetArrowSize (arrowSize);
		}

#pragma warning restore 0169

		[Register ("setArrowSize", "(I)V", "GetSetArrowSize_IHandler")]
		public virtual unsafe void SetArrowSize (int arrowSize)
		{
			var __args = stackalloc JniArgumentValue [1];
			// No range check happens on this side, so any int, including zero or a negative
			// number, reaches Java unchanged.
			__args [0] = new JniArgumentValue (arrowSize);
			_members.InstanceMethods.InvokeVirtualVoidMethod ("setArrowSize.(I)V", this, __args);
		}

#pragma warning disable 0169

		/// <summary>
		/// Caches the delegate for the callback that carries a boolean flag.
		/// </summary>
		static Delegate GetSetAutoDetectedCountry_ZHandler ()
		{
			if (cb_setAutoDetectedCountry_Z == null)
				cb_setAutoDetectedCountry_Z = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPZ_V) n_SetAutoDetectedCountry_Z);
			return cb_setAutoDetectedCountry_Z;
		}

		/// <summary>
		/// In this callback the JNI boolean arrives already typed as a C# bool.
		/// </summary>
		static void n_SetAutoDetectedCountry_Z (IntPtr jnienv, IntPtr native__this, bool loadDefaultWhenFails)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			__this.SetAutoDetectedCountry (loadDefaultWhenFails);
		}

#pragma warning restore 0169

		/// <summary>
		/// (Z)V means one boolean argument and a void return; Z is JNI's code for boolean.
		/// </summary>
		[Register ("setAutoDetectedCountry", "(Z)V", "GetSetAutoDetectedCountry_ZHandler")]
		public virtual unsafe void SetAutoDetectedCountry (bool loadDefaultWhenFails)
		{
			var __args = stackalloc JniArgumentValue [1];
			// JniArgumentValue's bool constructor stores the flag as a JNI boolean, and like an
			// int it needs no cleanup.
			__args [0] = new JniArgumentValue (loadDefaultWhenFails);
			_members.InstanceMethods.InvokeVirtualVoidMethod ("setAutoDetectedCountry.(Z)V", this, __args);
		}

#pragma warning disable 0169

		/// <summary>
		/// Caches the delegate for the failure-listener callback.
		/// </summary>
		static Delegate GetSetAutoDetectionFailureListener_Lcom_teldaro_CountryCodePicker_FailureListener_Handler ()
		{
			if (cb_setAutoDetectionFailureListener_Lcom_teldaro_CountryCodePicker_FailureListener_ == null)
				cb_setAutoDetectionFailureListener_Lcom_teldaro_CountryCodePicker_FailureListener_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetAutoDetectionFailureListener_Lcom_teldaro_CountryCodePicker_FailureListener_);
			return cb_setAutoDetectionFailureListener_Lcom_teldaro_CountryCodePicker_FailureListener_;
		}

		static void n_SetAutoDetectionFailureListener_Lcom_teldaro_CountryCodePicker_FailureListener_ (IntPtr jnienv, IntPtr native__this, IntPtr native_failureListener)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// The handle refers to a Java object implementing CountryCodePicker$FailureListener
			// and is wrapped as IFailureListener.
			var failureListener = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.IFailureListener> (native_failureListener, JniHandleOwnership.DoNotTransfer)!;
			__this.SetAutoDetectionFailureListener (failureListener);
		}

#pragma warning restore 0169

		[Register ("setAutoDetectionFailureListener", "(Lcom/teldaro/CountryCodePicker$FailureListener;)V", "GetSetAutoDetectionFailureListener_Lcom_teldaro_CountryCodePicker_FailureListener_Handler")]
		public virtual unsafe void SetAutoDetectionFailureListener (global::Com.Teldaro.CountryCodePicker.IFailureListener? failureListener)
		{
			try {
				var __args = stackalloc JniArgumentValue [1];
				// A null listener becomes IntPtr.Zero. As with the click listener, a non-null
				// listener must be a Java.Lang.Object or the cast throws.
				__args [0] = new JniArgumentValue ((failureListener == null) ? IntPtr.Zero : ((global::Java.Lang.Object) failureListener).Handle);
				_members.InstanceMethods.InvokeVirtualVoidMethod ("setAutoDetectionFailureListener.(Lcom/teldaro/CountryCodePicker$FailureListener;)V", this, __args);
			} finally {
				GC.KeepAlive (failureListener);
			}
		}

#pragma warning disable 0169

		/// <summary>
		/// Caches the delegate for the clickable-flag callback.
		/// </summary>
		static Delegate GetSetCcpClickable_ZHandler ()
		{
			if (cb_setCcpClickable_Z == null)
				cb_setCcpClickable_Z = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPZ_V) n_SetCcpClickable_Z);
			return cb_setCcpClickable_Z;
		}

		static void n_SetCcpClickable_Z (IntPtr jnienv, IntPtr native__this, bool ccpClickable)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// The flag is forwarded to the virtual, so an override can intercept changes made from
			// Java.
			__this.SetCcpClickable (ccpClickable);
		}

#pragma warning restore 0169

		[Register ("setCcpClickable", "(Z)V", "GetSetCcpClickable_ZHandler")]
		public virtual unsafe void SetCcpClickable (bool ccpClickable)
		{
			var __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (ccpClickable);
			// The flag is passed by value, so no reference is created and nothing needs releasing.
			_members.InstanceMethods.InvokeVirtualVoidMethod ("setCcpClickable.(Z)V", this, __args);
		}

#pragma warning disable 0169

		/// <summary>
		/// Caches the delegate for the callback that sets whether phone codes show in the dialog.
		/// </summary>
		static Delegate GetSetCcpDialogShowPhoneCode_ZHandler ()
		{
			if (cb_setCcpDialogShowPhoneCode_Z == null)
				cb_setCcpDialogShowPhoneCode_Z = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPZ_V) n_SetCcpDialogShowPhoneCode_Z);
			return cb_setCcpDialogShowPhoneCode_Z;
		}

		static void n_SetCcpDialogShowPhoneCode_Z (IntPtr jnienv, IntPtr native__this, bool ccpDialogShowPhoneCode)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			__this.SetCcpDialogShowPhoneCode (ccpDialogShowPhoneCode);
		}

#pragma warning restore 0169

		[Register ("setCcpDialogShowPhoneCode", "(Z)V", "GetSetCcpDialogShowPhoneCode_ZHandler")]
		public virtual unsafe void SetCcpDialogShowPhoneCode (bool ccpDialogShowPhoneCode)
		{
			var __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (ccpDialogShowPhoneCode);
			// Same marshaling as SetCcpClickable: one boolean slot and no cleanup.
			_members.InstanceMethods.InvokeVirtualVoidMethod ("setCcpDialogShowPhoneCode.(Z)V", this, __args);
		}

#pragma warning disable 0169

		/// <summary>
		/// Caches the delegate for the auto-detection preference callback.
		/// </summary>
		static Delegate GetSetCountryAutoDetectionPref_Lcom_teldaro_CountryCodePicker_AutoDetectionPref_Handler ()
		{
			if (cb_setCountryAutoDetectionPref_Lcom_teldaro_CountryCodePicker_AutoDetectionPref_ == null)
				cb_setCountryAutoDetectionPref_Lcom_teldaro_CountryCodePicker_AutoDetectionPref_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetCountryAutoDetectionPref_Lcom_teldaro_CountryCodePicker_AutoDetectionPref_);
			return cb_setCountryAutoDetectionPref_Lcom_teldaro_CountryCodePicker_AutoDetectionPref_;
		}

		static void n_SetCountryAutoDetectionPref_Lcom_teldaro_CountryCodePicker_AutoDetectionPref_ (IntPtr jnienv, IntPtr native__this, IntPtr native_selectedAutoDetectionPref)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// AutoDetectionPref is a Java object type, not a C# enum, so it travels as an object
			// handle and GetObject wraps it, like a listener.
			var selectedAutoDetectionPref = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.AutoDetectionPref> (native_selectedAutoDetectionPref, JniHandleOwnership.DoNotTransfer)!;
			__this.SetCountryAutoDetectionPref (selectedAutoDetectionPref);
		}

#pragma warning restore 0169

		[Register ("setCountryAutoDetectionPref", "(Lcom/teldaro/CountryCodePicker$AutoDetectionPref;)V", "GetSetCountryAutoDetectionPref_Lcom_teldaro_CountryCodePicker_AutoDetectionPref_Handler")]
		public virtual unsafe void SetCountryAutoDetectionPref (global::Com.Teldaro.CountryCodePicker.AutoDetectionPref? selectedAutoDetectionPref)
		{
			try {
				var __args = stackalloc JniArgumentValue [1];
				// A null preference is sent as Java null. This side places no limit on which
				// AutoDetectionPref instance is passed.
				__args [0] = new JniArgumentValue ((selectedAutoDetectionPref == null) ? IntPtr.Zero : ((global::Java.Lang.Object) selectedAutoDetectionPref).Handle);
				_members.InstanceMethods.InvokeVirtualVoidMethod ("setCountryAutoDetectionPref.(Lcom/teldaro/CountryCodePicker$AutoDetectionPref;)V", this, __args);
			} finally {
				GC.KeepAlive (selectedAutoDetectionPref);
			}
		}

#pragma warning disable 0169

		/// <summary>
		/// Caches the delegate for the callback that selects a country by name code.
		/// </summary>
		static Delegate GetSetCountryForNameCode_Ljava_lang_String_Handler ()
		{
			if (cb_setCountryForNameCode_Ljava_lang_String_ == null)
				cb_setCountryForNameCode_Ljava_lang_String_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetCountryForNameCode_Ljava_lang_String_);
			return cb_setCountryForNameCode_Ljava_lang_String_;
		}

		static void n_SetCountryForNameCode_Ljava_lang_String_ (IntPtr jnienv, IntPtr native__this, IntPtr native_countryNameCode)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// Same string handling as the String overload of LaunchCountrySelectionDialog: the
			// Java string is copied into managed memory and the caller keeps its reference.
			var countryNameCode = JNIEnv.GetString (native_countryNameCode, JniHandleOwnership.DoNotTransfer)!;
			__this.SetCountryForNameCode (countryNameCode);
		}

#pragma warning restore 0169

		[Register ("setCountryForNameCode", "(Ljava/lang/String;)V", "GetSetCountryForNameCode_Ljava_lang_String_Handler")]
		public virtual unsafe void SetCountryForNameCode (string? countryNameCode)
		{
			// Each call creates a new local reference, deleted in finally below. Passing the same
			// code twice creates two separate Java strings.
			var native_countryNameCode = JNIEnv.NewString (countryNameCode);
			var __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (native_countryNameCode);
			try {
				_members.InstanceMethods.InvokeVirtualVoidMethod ("setCountryForNameCode.(Ljava/lang/String;)V", this, __args);
			} finally {
				JNIEnv.DeleteLocalRef (native_countryNameCode);
			}
		}

#pragma warning disable 0169

		/// <summary>
		/// Caches the delegate for the callback that selects a country by numeric phone code.
		/// </summary>
		static Delegate GetSetCountryForPhoneCode_IHandler ()
		{
			if (cb_setCountryForPhoneCode_I == null)
				cb_setCountryForPhoneCode_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPI_V) n_SetCountryForPhoneCode_I);
			return cb_setCountryForPhoneCode_I;
		}

		static void n_SetCountryForPhoneCode_I (IntPtr jnienv, IntPtr native__this, int countryCode)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// The code is forwarded as a plain int, so an override receives exactly the number
			// Java sent.
			__this.SetCountryForPhoneCode (countryCode);
		}

#pragma warning restore 0169

		[Register ("setCountryForPhoneCode", "(I)V", "GetSetCountryForPhoneCode_IHandler")]
		public virtual unsafe void SetCountryForPhoneCode (int countryCode)
		{
			var __args = stackalloc JniArgumentValue [1];
			// countryCode is not validated here, so 0 or a negative number reaches Java unchanged.
			__args [0] = new JniArgumentValue (countryCode);
			_members.InstanceMethods.InvokeVirtualVoidMethod ("setCountryForPhoneCode.(I)V", this, __args);
		}

#pragma warning disable 0169

		/// <summary>
		/// Caches the delegate for the country-preference callback.
		/// </summary>
		static Delegate GetSetCountryPreference_Ljava_lang_String_Handler ()
		{
			if (cb_setCountryPreference_Ljava_lang_String_ == null)
				cb_setCountryPreference_Ljava_lang_String_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetCountryPreference_Ljava_lang_String_);
			return cb_setCountryPreference_Ljava_lang_String_;
		}

		static void n_SetCountryPreference_Ljava_lang_String_ (IntPtr jnienv, IntPtr native__this, IntPtr native_countryPreference)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// The preference string is copied out as a whole; any structure inside it is not
			// parsed on this side.
			var countryPreference = JNIEnv.GetString (native_countryPreference, JniHandleOwnership.DoNotTransfer)!;
			__this.SetCountryPreference (countryPreference);
		}

#pragma warning restore 0169

		[Register ("setCountryPreference", "(Ljava/lang/String;)V", "GetSetCountryPreference_Ljava_lang_String_Handler")]
		public virtual unsafe void SetCountryPreference (string? countryPreference)
		{
			// NewString runs before try because, if it throws, there is no reference to delete.
			// Once it succeeds, finally guarantees the delete.
			var native_countryPreference = JNIEnv.NewString (countryPreference);
			var __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (native_countryPreference);
			try {
				_members.InstanceMethods.InvokeVirtualVoidMethod ("setCountryPreference.(Ljava/lang/String;)V", this, __args);
			} finally {
				JNIEnv.DeleteLocalRef (native_countryPreference);
			}
		}

#pragma warning disable 0169

		/// <summary>
		/// Caches the delegate for the text-gravity callback.
		/// </summary>
		static Delegate GetSetCurrentTextGravity_Lcom_teldaro_CountryCodePicker_TextGravity_Handler ()
		{
			if (cb_setCurrentTextGravity_Lcom_teldaro_CountryCodePicker_TextGravity_ == null)
				cb_setCurrentTextGravity_Lcom_teldaro_CountryCodePicker_TextGravity_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetCurrentTextGravity_Lcom_teldaro_CountryCodePicker_TextGravity_);
			return cb_setCurrentTextGravity_Lcom_teldaro_CountryCodePicker_TextGravity_;
		}

		static void n_SetCurrentTextGravity_Lcom_teldaro_CountryCodePicker_TextGravity_ (IntPtr jnienv, IntPtr native__this, IntPtr native_textGravity)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// Like AutoDetectionPref, TextGravity is marshaled as a Java object handle, not as a
			// number.
			var textGravity = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.TextGravity> (native_textGravity, JniHandleOwnership.DoNotTransfer)!;
			__this.SetCurrentTextGravity (textGravity);
		}

#pragma warning restore 0169

		[Register ("setCurrentTextGravity", "(Lcom/teldaro/CountryCodePicker$TextGravity;)V", "GetSetCurrentTextGravity_Lcom_teldaro_CountryCodePicker_TextGravity_Handler")]
		public virtual unsafe void SetCurrentTextGravity (global::Com.Teldaro.CountryCodePicker.TextGravity? textGravity)
		{
			try {
				var __args = stackalloc JniArgumentValue [1];
				// A null gravity is sent as IntPtr.Zero. The wrapper stays alive through KeepAlive
				// below.
				__args [0] = new JniArgumentValue ((textGravity == null) ? IntPtr.Zero : ((global::Java.Lang.Object) textGravity).Handle);
				_members.InstanceMethods.InvokeVirtualVoidMethod ("setCurrentTextGravity.(Lcom/teldaro/CountryCodePicker$TextGravity;)V", this, __args);
			} finally {
				GC.KeepAlive (textGravity);
			}
		}

#pragma warning disable 0169

		/// <summary>
		/// Caches the delegate for the custom dialog text provider callback.
		/// </summary>
		static Delegate GetSetCustomDialogTextProvider_Lcom_teldaro_CountryCodePicker_CustomDialogTextProvider_Handler ()
		{
			if (cb_setCustomDialogTextProvider_Lcom_teldaro_CountryCodePicker_CustomDialogTextProvider_ == null)
				cb_setCustomDialogTextProvider_Lcom_teldaro_CountryCodePicker_CustomDialogTextProvider_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetCustomDialogTextProvider_Lcom_teldaro_CountryCodePicker_CustomDialogTextProvider_);
			return cb_setCustomDialogTextProvider_Lcom_teldaro_CountryCodePicker_CustomDialogTextProvider_;
		}

		static void n_SetCustomDialogTextProvider_Lcom_teldaro_CountryCodePicker_CustomDialogTextProvider_ (IntPtr jnienv, IntPtr native__this, IntPtr native_customDialogTextProvider)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// The provider handle is wrapped as ICustomDialogTextProvider. A Java object already
			// backed by a C# implementation comes back as that same C# object.
			var customDialogTextProvider = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.ICustomDialogTextProvider> (native_customDialogTextProvider, JniHandleOwnership.DoNotTransfer)!;
			__this.SetCustomDialogTextProvider (customDialogTextProvider);
		}

#pragma warning restore 0169

		[Register ("setCustomDialogTextProvider", "(Lcom/teldaro/CountryCodePicker$CustomDialogTextProvider;)V", "GetSetCustomDialogTextProvider_Lcom_teldaro_CountryCodePicker_CustomDialogTextProvider_Handler")]
		public virtual unsafe void SetCustomDialogTextProvider (global::Com.Teldaro.CountryCodePicker.ICustomDialogTextProvider? customDialogTextProvider)
		{
			try {
				var __args = stackalloc JniArgumentValue [1];
				// The provider must derive from Java.Lang.Object for this cast to succeed. A null
				// provider becomes Java null.
				__args [0] = new JniArgumentValue ((customDialogTextProvider == null) ? IntPtr.Zero : ((global::Java.Lang.Object) customDialogTextProvider).Handle);
				_members.InstanceMethods.InvokeVirtualVoidMethod ("setCustomDialogTextProvider.(Lcom/teldaro/CountryCodePicker$CustomDialogTextProvider;)V", this, __args);
			} finally {
				GC.KeepAlive (customDialogTextProvider);
			}
		}

#pragma warning disable 0169

		/// <summary>
		/// Caches the delegate for the custom master-countries callback.
		/// </summary>
		static Delegate GetSetCustomMasterCountries_Ljava_lang_String_Handler ()
		{
			if (cb_setCustomMasterCountries_Ljava_lang_String_ == null)
				cb_setCustomMasterCountries_Ljava_lang_String_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetCustomMasterCountries_Ljava_lang_String_);
			return cb_setCustomMasterCountries_Ljava_lang_String_;
		}

		static void n_SetCustomMasterCountries_Ljava_lang_String_ (IntPtr jnienv, IntPtr native__this, IntPtr native_customMasterCountriesParam)
		{
			var __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// customMasterCountriesParam is read as a single string; any list it contains is not
			// split or checked on this side.
			var customMasterCountriesParam = JNIEnv.GetString (native_customMasterCountriesParam, JniHandleOwnership.DoNotTransfer)!;
			__this.SetCustomMasterCountries (customMasterCountriesParam);
		}

#pragma warning restore 0169

		[Register ("setCustomMasterCountries", "(Ljava/lang/String;)V", "GetSetCustomMasterCountries_Ljava_lang_String_Handler")]
		public virtual unsafe void SetCustomMasterCountries (string? customMasterCountriesParam)
		{
			// The whole string is copied to Java in one call. An empty string is sent as an empty
			// Java string, while null becomes Java null.
			var native_customMasterCountriesParam = JNIEnv.NewString (customMasterCountriesParam);
			var __args = stackalloc JniArgumentValue [1];
			__args [0] = new JniArgumentValue (native_customMasterCountriesParam);
			try {
				_members.InstanceMethods.InvokeVirtualVoidMethod ("setCustomMasterCountries.(Ljava/lang/String;)V", this, __args);
			} finally {
				// As in the other string methods, the delete runs in finally. If
				// setCustomMasterCountries throws in Java, the reference is still freed before the
				// exception surfaces in C#.
				JNIEnv.DeleteLocalRef (native_customMasterCountriesParam);
			}
		}
	}
}
