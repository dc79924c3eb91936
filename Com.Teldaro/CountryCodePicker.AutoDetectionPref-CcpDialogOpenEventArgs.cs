/*
 * Wraps a Java country code picker's nested types so C# code can use them through JNI. The enum
 * wrapper reads Java enum constants by static field name and calls Java's static lookup methods.
 * Two invoker classes let C# call methods on Java objects that implement the dialog text provider
 * and dialog events listener interfaces. Three event-args classes each hold the dialog object
 * passed with a dialog event. Java-to-C# calls enter through the static n_ methods, which wrap raw
 * handles and forward them to the managed interface. C#-to-Java calls turn strings into local
 * references and look up method IDs on first use.
 */
#pragma warning disable 1591

using System;
using Android.Runtime;
using Java.Interop;

namespace Com.Teldaro {
	// Metadata.xml XPath class reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']"
	public partial class CountryCodePicker : global::Android.Widget.RelativeLayout {
		public sealed partial class AutoDetectionPref : global::Java.Lang.Enum {
			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.AutoDetectionPref']/field[@name='SIM_LOCALE_NETWORK']"
			[Register ("SIM_LOCALE_NETWORK")]
			public static global::Com.Teldaro.CountryCodePicker.AutoDetectionPref SimLocaleNetwork {
				get {
					// Each read asks JNI for the static field named by the key
					// "FIELD.type-signature" and wraps the returned local reference with
					// TransferLocalRef, so the wrapper takes over and later frees that reference.
					// The null-forgiving operator assumes the Java field is set. The field name in
					// the key must match the Java constant exactly, or the lookup fails at run
					// time.
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.AutoDetectionPref> (_members.StaticFields.GetObjectValue ("SIM_LOCALE_NETWORK.Lcom/teldaro/CountryCodePicker$AutoDetectionPref;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.AutoDetectionPref']/field[@name='NETWORK_SIM_LOCALE']"
			[Register ("NETWORK_SIM_LOCALE")]
			public static global::Com.Teldaro.CountryCodePicker.AutoDetectionPref NetworkSimLocale {
				get {
					// Works like SimLocaleNetwork, with this constant's field name in the key.
					// Each constant differs from the others only in that name.
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.AutoDetectionPref> (_members.StaticFields.GetObjectValue ("NETWORK_SIM_LOCALE.Lcom/teldaro/CountryCodePicker$AutoDetectionPref;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.AutoDetectionPref']/field[@name='SIM_NETWORK_LOCALE']"
			[Register ("SIM_NETWORK_LOCALE")]
			public static global::Com.Teldaro.CountryCodePicker.AutoDetectionPref SimNetworkLocale {
				get {
					// The property name is the Java constant name in Pascal case, with the
					// underscores dropped.
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.AutoDetectionPref> (_members.StaticFields.GetObjectValue ("SIM_NETWORK_LOCALE.Lcom/teldaro/CountryCodePicker$AutoDetectionPref;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.AutoDetectionPref']/field[@name='SIM_LOCALE']"
			[Register ("SIM_LOCALE")]
			public static global::Com.Teldaro.CountryCodePicker.AutoDetectionPref SimLocale {
				get {
					// Every getter goes back to JNI on each read; none of them keeps a managed
					// field of its own.
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.AutoDetectionPref> (_members.StaticFields.GetObjectValue ("SIM_LOCALE.Lcom/teldaro/CountryCodePicker$AutoDetectionPref;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.AutoDetectionPref']/field[@name='NETWORK_SIM']"
			[Register ("NETWORK_SIM")]
			public static global::Com.Teldaro.CountryCodePicker.AutoDetectionPref NetworkSim {
				get {
					// The type signature after the dot is the JNI form of the nested class, with $
					// joining the outer and inner class names.
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.AutoDetectionPref> (_members.StaticFields.GetObjectValue ("NETWORK_SIM.Lcom/teldaro/CountryCodePicker$AutoDetectionPref;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.AutoDetectionPref']/field[@name='SIM_ONLY']"
			[Register ("SIM_ONLY")]
			public static global::Com.Teldaro.CountryCodePicker.AutoDetectionPref SimOnly {
				get {
					// Same lookup as the other constants, keyed on the SIM_ONLY field.
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.AutoDetectionPref> (_members.StaticFields.GetObjectValue ("SIM_ONLY.Lcom/teldaro/CountryCodePicker$AutoDetectionPref;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.AutoDetectionPref']/field[@name='SIM_NETWORK']"
			[Register ("SIM_NETWORK")]
			public static global::Com.Teldaro.CountryCodePicker.AutoDetectionPref SimNetwork {
				get {
					// Same lookup as the other constants, keyed on the SIM_NETWORK field.
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.AutoDetectionPref> (_members.StaticFields.GetObjectValue ("SIM_NETWORK.Lcom/teldaro/CountryCodePicker$AutoDetectionPref;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.AutoDetectionPref']/field[@name='NETWORK_LOCALE_SIM']"
			[Register ("NETWORK_LOCALE_SIM")]
			public static global::Com.Teldaro.CountryCodePicker.AutoDetectionPref NetworkLocaleSim {
				get {
					// Same lookup as the other constants, keyed on the NETWORK_LOCALE_SIM field.
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.AutoDetectionPref> (_members.StaticFields.GetObjectValue ("NETWORK_LOCALE_SIM.Lcom/teldaro/CountryCodePicker$AutoDetectionPref;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.AutoDetectionPref']/field[@name='NETWORK_ONLY']"
			[Register ("NETWORK_ONLY")]
			public static global::Com.Teldaro.CountryCodePicker.AutoDetectionPref NetworkOnly {
				get {
					// Same lookup as the other constants, keyed on the NETWORK_ONLY field.
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.AutoDetectionPref> (_members.StaticFields.GetObjectValue ("NETWORK_ONLY.Lcom/teldaro/CountryCodePicker$AutoDetectionPref;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// Every static field read and static method call in this enum resolves through this
			/// one member table, keyed by the JNI class name. If the Java class is renamed or
			/// moved, this string and every member key above must change together.
			/// </summary>
			static readonly JniPeerMembers _members = new XAPeerMembers ("com/teldaro/CountryCodePicker$AutoDetectionPref", typeof (AutoDetectionPref));

			/// <summary>
			/// Hides the base member with new and returns this enum's own Java class handle,
			/// resolved through _members.
			/// </summary>
			internal static new IntPtr class_ref {
				get {
					return _members.JniPeerType.PeerReference.Handle;
				}
			}

			/// <summary>
			/// Tells the runtime to use this type's member table when it resolves calls on
			/// instances of this class.
			/// </summary>
			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			public override global::Java.Interop.JniPeerMembers JniPeerMembers {
				get { return _members; }
			}

			/// <summary>
			/// Both threshold members point at this enum's class, so member lookups on an instance
			/// never fall back to a base class.
			/// </summary>
			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override IntPtr ThresholdClass {
				get { return _members.JniPeerType.PeerReference.Handle; }
			}

			/// <summary>
			/// Pairs with ThresholdClass: this is the managed type the runtime matches against that
			/// Java class.
			/// </summary>
			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override global::System.Type ThresholdType {
				get { return _members.ManagedPeerType; }
			}

			/// <summary>
			/// Builds a wrapper around an existing Java enum instance. transfer says whether the
			/// wrapper takes over the handle, as with TransferLocalRef in the getters.
			/// </summary>
			internal AutoDetectionPref (IntPtr javaReference, JniHandleOwnership transfer) : base (javaReference, transfer)
			{
			}

			// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.AutoDetectionPref']/method[@name='getPrefForValue' and count(parameter)=1 and parameter[1][@type='java.lang.String']]"
			[Register ("getPrefForValue", "(Ljava/lang/String;)Lcom/teldaro/CountryCodePicker$AutoDetectionPref;", "")]
			public static unsafe global::Com.Teldaro.CountryCodePicker.AutoDetectionPref GetPrefForValue (string value)
			{
				// The managed string is copied into a new Java string local reference, which is
				// the single argument to the Java method.
				IntPtr native_value = global::Android.Runtime.JNIEnv.NewString (value);
				// The finally block frees the Java string even when the Java call throws and the
				// exception reaches managed code, so no local reference piles up.
				try {
					// One argument slot on the stack; it lives only for the length of this call.
					JniArgumentValue* __args = stackalloc JniArgumentValue [1];
					__args [0] = new JniArgumentValue (native_value);
					// The key joins the Java method name and its JNI signature with a dot, the
					// same way the Register attribute above describes it.
					var __rm = _members.StaticMethods.InvokeObjectMethod ("getPrefForValue.(Ljava/lang/String;)Lcom/teldaro/CountryCodePicker$AutoDetectionPref;", __args);
					// Takes over the returned local reference, as the field getters do.
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.AutoDetectionPref> (__rm.Handle, Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				} finally {
					global::Android.Runtime.JNIEnv.DeleteLocalRef (native_value);
				}
			}

			// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.AutoDetectionPref']/method[@name='valueOf' and count(parameter)=1 and parameter[1][@type='java.lang.String']]"
			[Register ("valueOf", "(Ljava/lang/String;)Lcom/teldaro/CountryCodePicker$AutoDetectionPref;", "")]
			public static unsafe global::Com.Teldaro.CountryCodePicker.AutoDetectionPref ValueOf (string name)
			{
				// Same marshalling as GetPrefForValue, but it calls Java's implicit enum valueOf.
				// That method matches the declared constant name, so passing "SIM_ONLY" returns
				// the same constant as the SimOnly property.
				IntPtr native_name = global::Android.Runtime.JNIEnv.NewString (name);
				// The try/finally frees the Java string whether valueOf returns or throws.
				try {
					JniArgumentValue* __args = stackalloc JniArgumentValue [1];
					__args [0] = new JniArgumentValue (native_name);
					// With Java enum semantics, a name that matches no constant makes Java throw,
					// and that exception comes back out of this call.
					var __rm = _members.StaticMethods.InvokeObjectMethod ("valueOf.(Ljava/lang/String;)Lcom/teldaro/CountryCodePicker$AutoDetectionPref;", __args);
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.AutoDetectionPref> (__rm.Handle, Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				} finally {
					// Frees the Java string made for the name once the call ends.
					global::Android.Runtime.JNIEnv.DeleteLocalRef (native_name);
				}
			}

			// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.AutoDetectionPref']/method[@name='values' and count(parameter)=0]"
			[Register ("values", "()[Lcom/teldaro/CountryCodePicker$AutoDetectionPref;", "")]
			public static unsafe global::Com.Teldaro.CountryCodePicker.AutoDetectionPref[] Values ()
			{
				// values takes no arguments, so null is passed in place of an argument array.
				// GetArray turns the returned Java array into a managed array of wrappers and
				// takes over the array's local reference. Java enums return a new array in
				// declaration order on each call, so changing the result array does not affect the
				// enum.
				return (global::Com.Teldaro.CountryCodePicker.AutoDetectionPref[]) global::Android.Runtime.JNIEnv.GetArray (_members.StaticMethods.InvokeObjectMethod ("values.()[Lcom/teldaro/CountryCodePicker$AutoDetectionPref;", null).Handle, Android.Runtime.JniHandleOwnership.TransferLocalRef, typeof (global::Com.Teldaro.CountryCodePicker.AutoDetectionPref));
			}
		}

		/// <summary>
		/// Ties this class to the Java interface name. DoNotGenerateAcw stops any Java-side class
		/// from being made for it, because it only wraps Java objects that already implement the
		/// interface.
		/// </summary>
		[global::Android.Runtime.Register ("com/teldaro/CountryCodePicker$CustomDialogTextProvider", DoNotGenerateAcw=true)]
		internal class ICustomDialogTextProviderInvoker : global::Java.Lang.Object, ICustomDialogTextProvider {

			/// <summary>
			/// Keyed on the interface's JNI name. It supplies the interface class that Validate
			/// checks instances against.
			/// </summary>
			static readonly JniPeerMembers _members = new XAPeerMembers ("com/teldaro/CountryCodePicker$CustomDialogTextProvider", typeof (ICustomDialogTextProviderInvoker));

			/// <summary>
			/// A global reference to the wrapped object's actual runtime class. The constructor
			/// sets it and Dispose frees it, and every method ID is looked up against it rather
			/// than against the interface.
			/// </summary>
			IntPtr class_ref;

			/// <summary>
			/// The interface class itself, used only for the type check in Validate.
			/// </summary>
			static IntPtr java_class_ref {
				get { return _members.JniPeerType.PeerReference.Handle; }
			}

			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			public override global::Java.Interop.JniPeerMembers JniPeerMembers {
				get { return _members; }
			}

			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override IntPtr ThresholdClass {
				// Returns the instance's concrete class, unlike the enum wrapper, which returns
				// its declared class.
				get { return class_ref; }
			}

			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override global::System.Type ThresholdType {
				get { return _members.ManagedPeerType; }
			}

			/// <summary>
			/// Maps a raw handle to the managed interface. The runtime may return an existing
			/// managed peer or build an invoker, according to its own rules.
			/// </summary>
			public static ICustomDialogTextProvider? GetObject (IntPtr handle, JniHandleOwnership transfer)
			{
				return global::Java.Lang.Object.GetObject<ICustomDialogTextProvider> (handle, transfer);
			}

			/// <summary>
			/// Runs as the base constructor's argument, so a handle that does not implement the
			/// interface throws InvalidCastException before any wrapper state exists. The message
			/// gives the object's real Java class name.
			/// </summary>
			static IntPtr Validate (IntPtr handle)
			{
				if (!JNIEnv.IsInstanceOf (handle, java_class_ref))
					throw new InvalidCastException (string.Format ("Unable to convert instance of type '{0}' to type '{1}'.",
							JNIEnv.GetClassNameFromInstance (handle), "com.teldaro.CountryCodePicker.CustomDialogTextProvider"));
				return handle;
			}

			/// <summary>
			/// Frees the class global reference at most once. Zeroing it means a second Dispose
			/// skips the delete, and only then does the base class release the object handle.
			/// </summary>
			protected override void Dispose (bool disposing)
			{
				if (this.class_ref != IntPtr.Zero)
					JNIEnv.DeleteGlobalRef (this.class_ref);
				this.class_ref = IntPtr.Zero;
				base.Dispose (disposing);
			}

			/// <summary>
			/// Validate runs first through the base call, so Handle is already a checked instance
			/// when the body reads its class.
			/// </summary>
			public ICustomDialogTextProviderInvoker (IntPtr handle, JniHandleOwnership transfer) : base (Validate (handle), transfer)
			{
				// GetObjectClass returns a local reference, which is only valid during the current
				// native call.
				IntPtr local_ref = JNIEnv.GetObjectClass (Handle);
				// Turning it into a global reference keeps the class usable by later method calls.
				// The temporary local reference is freed right after.
				this.class_ref = JNIEnv.NewGlobalRef (local_ref);
				JNIEnv.DeleteLocalRef (local_ref);
			}

			/// <summary>
			/// Caches the delegate built on first request, so later requests return the same
			/// delegate.
			/// </summary>
			static Delegate? cb_getCCPDialogNoResultACK_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_;
#pragma warning disable 0169
			/// <summary>
			/// Builds the callback lazily. The cast names its shape: two pointers (JNI env and
			/// this), two object arguments, and an object result.
			/// </summary>
			static Delegate GetGetCCPDialogNoResultACK_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_Handler ()
			{
				if (cb_getCCPDialogNoResultACK_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_ == null)
					cb_getCCPDialogNoResultACK_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPLL_L) n_GetCCPDialogNoResultACK_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_);
				return cb_getCCPDialogNoResultACK_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_;
			}

			/// <summary>
			/// Called from Java. this and both arguments are wrapped with DoNotTransfer because
			/// Java still owns those references. The managed result becomes a new Java string
			/// returned to the caller.
			/// </summary>
			static IntPtr n_GetCCPDialogNoResultACK_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_ (IntPtr jnienv, IntPtr native__this, IntPtr native_p0, IntPtr native_p1)
			{
				global::Com.Teldaro.CountryCodePicker.ICustomDialogTextProvider __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.ICustomDialogTextProvider> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
				// The language argument may be null, so it is wrapped without the null-forgiving
				// operator.
				global::Com.Teldaro.CountryCodePicker.Language? p0 = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.Language> (native_p0, JniHandleOwnership.DoNotTransfer);
				string? p1 = JNIEnv.GetString (native_p1, JniHandleOwnership.DoNotTransfer);
				// Calls the managed implementation and turns its result into a Java string for the
				// Java caller.
				return JNIEnv.NewString (__this.GetCCPDialogNoResultACK (p0, p1));
			}
#pragma warning restore 0169

			/// <summary>
			/// The method ID for this instance, 0 until the first call. It is looked up once
			/// against class_ref and reused afterward.
			/// </summary>
			IntPtr id_getCCPDialogNoResultACK_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_;
			/// <summary>
			/// Turns p1 into a Java string and passes p0 by its wrapper handle. It calls the Java
			/// method and reads the result with TransferLocalRef, which frees the returned
			/// reference. It then deletes the p1 string. For example, GetCCPDialogTitle(lang, "x")
			/// makes exactly one Java string for "x" and frees it before returning.
			/// </summary>
			public unsafe string? GetCCPDialogNoResultACK (global::Com.Teldaro.CountryCodePicker.Language? p0, string? p1)
			{
				// The name and signature must match the Java interface method exactly, or
				// GetMethodID fails.
				if (id_getCCPDialogNoResultACK_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_ == IntPtr.Zero)
					id_getCCPDialogNoResultACK_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_ = JNIEnv.GetMethodID (class_ref, "getCCPDialogNoResultACK", "(Lcom/teldaro/CountryCodePicker$Language;Ljava/lang/String;)Ljava/lang/String;");
				IntPtr native_p1 = JNIEnv.NewString (p1);
				JValue* __args = stackalloc JValue [2];
				__args [0] = new JValue (p0);
				__args [1] = new JValue (native_p1);
				var __rm = JNIEnv.CallObjectMethod  (Handle, id_getCCPDialogNoResultACK_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_, __args);
				// The string is read before native_p1 is deleted. Deleting the argument does not
				// touch the result, which has already been copied.
				var __rsval = JNIEnv.GetString (__rm, JniHandleOwnership.TransferLocalRef);
				JNIEnv.DeleteLocalRef (native_p1);
				return __rsval;
			}

			/// <summary>
			/// Delegate cache for the search-hint callback, filled on first request.
			/// </summary>
			static Delegate? cb_getCCPDialogSearchHintText_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_;
#pragma warning disable 0169
			/// <summary>
			/// Same lazy creation and marshalling shape as the no-result handler: two objects in,
			/// one object out.
			/// </summary>
			static Delegate GetGetCCPDialogSearchHintText_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_Handler ()
			{
				if (cb_getCCPDialogSearchHintText_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_ == null)
					cb_getCCPDialogSearchHintText_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPLL_L) n_GetCCPDialogSearchHintText_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_);
				return cb_getCCPDialogSearchHintText_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_;
			}

			/// <summary>
			/// Same argument wrapping as the no-result callback, forwarding to
			/// GetCCPDialogSearchHintText.
			/// </summary>
			static IntPtr n_GetCCPDialogSearchHintText_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_ (IntPtr jnienv, IntPtr native__this, IntPtr native_p0, IntPtr native_p1)
			{
				global::Com.Teldaro.CountryCodePicker.ICustomDialogTextProvider __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.ICustomDialogTextProvider> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
				global::Com.Teldaro.CountryCodePicker.Language? p0 = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.Language> (native_p0, JniHandleOwnership.DoNotTransfer);
				string? p1 = JNIEnv.GetString (native_p1, JniHandleOwnership.DoNotTransfer);
				return JNIEnv.NewString (__this.GetCCPDialogSearchHintText (p0, p1));
			}
#pragma warning restore 0169

			/// <summary>
			/// Method ID for the search-hint call, cached for this instance.
			/// </summary>
			IntPtr id_getCCPDialogSearchHintText_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_;
			/// <summary>
			/// Same marshalling steps as GetCCPDialogNoResultACK. Only the Java method name in the
			/// lookup differs.
			/// </summary>
			public unsafe string? GetCCPDialogSearchHintText (global::Com.Teldaro.CountryCodePicker.Language? p0, string? p1)
			{
				if (id_getCCPDialogSearchHintText_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_ == IntPtr.Zero)
					id_getCCPDialogSearchHintText_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_ = JNIEnv.GetMethodID (class_ref, "getCCPDialogSearchHintText", "(Lcom/teldaro/CountryCodePicker$Language;Ljava/lang/String;)Ljava/lang/String;");
				IntPtr native_p1 = JNIEnv.NewString (p1);
				JValue* __args = stackalloc JValue [2];
				__args [0] = new JValue (p0);
				__args [1] = new JValue (native_p1);
				var __rm = JNIEnv.CallObjectMethod  (Handle, id_getCCPDialogSearchHintText_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_, __args);
				var __rsval = JNIEnv.GetString (__rm, JniHandleOwnership.TransferLocalRef);
				JNIEnv.DeleteLocalRef (native_p1);
				return __rsval;
			}

			/// <summary>
			/// Delegate cache for the title callback, filled on first request.
			/// </summary>
			static Delegate? cb_getCCPDialogTitle_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_;
#pragma warning disable 0169
			/// <summary>
			/// Builds the title callback on first request and returns the cached delegate after
			/// that.
			/// </summary>
			static Delegate GetGetCCPDialogTitle_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_Handler ()
			{
				if (cb_getCCPDialogTitle_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_ == null)
					cb_getCCPDialogTitle_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPLL_L) n_GetCCPDialogTitle_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_);
				return cb_getCCPDialogTitle_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_;
			}

			/// <summary>
			/// Same argument wrapping as the other text callbacks, forwarding to GetCCPDialogTitle.
			/// </summary>
			static IntPtr n_GetCCPDialogTitle_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_ (IntPtr jnienv, IntPtr native__this, IntPtr native_p0, IntPtr native_p1)
			{
				global::Com.Teldaro.CountryCodePicker.ICustomDialogTextProvider __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.ICustomDialogTextProvider> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
				global::Com.Teldaro.CountryCodePicker.Language? p0 = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.Language> (native_p0, JniHandleOwnership.DoNotTransfer);
				string? p1 = JNIEnv.GetString (native_p1, JniHandleOwnership.DoNotTransfer);
				return JNIEnv.NewString (__this.GetCCPDialogTitle (p0, p1));
			}
#pragma warning restore 0169

			/// <summary>
			/// Method ID for the title call, cached for this instance.
			/// </summary>
			IntPtr id_getCCPDialogTitle_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_;
			/// <summary>
			/// Same steps as the other two text methods: one Java string made for p1 and freed, and
			/// the result read with TransferLocalRef.
			/// </summary>
			public unsafe string? GetCCPDialogTitle (global::Com.Teldaro.CountryCodePicker.Language? p0, string? p1)
			{
				if (id_getCCPDialogTitle_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_ == IntPtr.Zero)
					id_getCCPDialogTitle_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_ = JNIEnv.GetMethodID (class_ref, "getCCPDialogTitle", "(Lcom/teldaro/CountryCodePicker$Language;Ljava/lang/String;)Ljava/lang/String;");
				IntPtr native_p1 = JNIEnv.NewString (p1);
				JValue* __args = stackalloc JValue [2];
				__args [0] = new JValue (p0);
				__args [1] = new JValue (native_p1);
				var __rm = JNIEnv.CallObjectMethod  (Handle, id_getCCPDialogTitle_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_, __args);
				var __rsval = JNIEnv.GetString (__rm, JniHandleOwnership.TransferLocalRef);
				JNIEnv.DeleteLocalRef (native_p1);
				return __rsval;
			}

		}

		/// <summary>
		/// Wraps a Java object that implements the dialog events listener. It follows the same
		/// validation, class-reference and method-ID caching pattern as the text provider invoker.
		/// </summary>
		[global::Android.Runtime.Register ("com/teldaro/CountryCodePicker$DialogEventsListener", DoNotGenerateAcw=true)]
		internal class IDialogEventsListenerInvoker : global::Java.Lang.Object, IDialogEventsListener {

			/// <summary>
			/// Keyed on the listener interface's JNI name. It supplies the class that Validate
			/// checks against.
			/// </summary>
			static readonly JniPeerMembers _members = new XAPeerMembers ("com/teldaro/CountryCodePicker$DialogEventsListener", typeof (IDialogEventsListenerInvoker));

			/// <summary>
			/// Global reference to the listener object's concrete class. The constructor sets it
			/// and Dispose frees it.
			/// </summary>
			IntPtr class_ref;

			static IntPtr java_class_ref {
				get { return _members.JniPeerType.PeerReference.Handle; }
			}

			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			public override global::Java.Interop.JniPeerMembers JniPeerMembers {
				get { return _members; }
			}

			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override IntPtr ThresholdClass {
				// Member lookups use the listener object's real class.
				get { return class_ref; }
			}

			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override global::System.Type ThresholdType {
				get { return _members.ManagedPeerType; }
			}

			/// <summary>
			/// Maps a raw handle to the managed listener interface.
			/// </summary>
			public static IDialogEventsListener? GetObject (IntPtr handle, JniHandleOwnership transfer)
			{
				return global::Java.Lang.Object.GetObject<IDialogEventsListener> (handle, transfer);
			}

			/// <summary>
			/// Rejects handles whose Java object does not implement the listener interface, before
			/// the base constructor runs.
			/// </summary>
			static IntPtr Validate (IntPtr handle)
			{
				if (!JNIEnv.IsInstanceOf (handle, java_class_ref))
					throw new InvalidCastException (string.Format ("Unable to convert instance of type '{0}' to type '{1}'.",
							JNIEnv.GetClassNameFromInstance (handle), "com.teldaro.CountryCodePicker.DialogEventsListener"));
				return handle;
			}

			/// <summary>
			/// Same single-release order as the text provider invoker: the class reference is
			/// deleted and zeroed first, then the base disposes the object.
			/// </summary>
			protected override void Dispose (bool disposing)
			{
				if (this.class_ref != IntPtr.Zero)
					JNIEnv.DeleteGlobalRef (this.class_ref);
				this.class_ref = IntPtr.Zero;
				base.Dispose (disposing);
			}

			/// <summary>
			/// Saves a global reference to the listener's class so method IDs can be found on later
			/// calls.
			/// </summary>
			public IDialogEventsListenerInvoker (IntPtr handle, JniHandleOwnership transfer) : base (Validate (handle), transfer)
			{
				IntPtr local_ref = JNIEnv.GetObjectClass (Handle);
				this.class_ref = JNIEnv.NewGlobalRef (local_ref);
				JNIEnv.DeleteLocalRef (local_ref);
			}

			/// <summary>
			/// Delegate cache for the cancel callback.
			/// </summary>
			static Delegate? cb_onCcpDialogCancel_Landroid_content_DialogInterface_;
#pragma warning disable 0169
			/// <summary>
			/// The cast names a callback with env, this and one object argument that returns void.
			/// </summary>
			static Delegate GetOnCcpDialogCancel_Landroid_content_DialogInterface_Handler ()
			{
				if (cb_onCcpDialogCancel_Landroid_content_DialogInterface_ == null)
					cb_onCcpDialogCancel_Landroid_content_DialogInterface_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_OnCcpDialogCancel_Landroid_content_DialogInterface_);
				return cb_onCcpDialogCancel_Landroid_content_DialogInterface_;
			}

			/// <summary>
			/// Called from Java with the dialog interface. Nothing is returned, so no Java
			/// reference is made on the way out.
			/// </summary>
			static void n_OnCcpDialogCancel_Landroid_content_DialogInterface_ (IntPtr jnienv, IntPtr native__this, IntPtr native_p0)
			{
				global::Com.Teldaro.CountryCodePicker.IDialogEventsListener __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.IDialogEventsListener> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
				global::Android.Content.IDialogInterface? p0 = global::Java.Lang.Object.GetObject<global::Android.Content.IDialogInterface> (native_p0, JniHandleOwnership.DoNotTransfer);
				__this.OnCcpDialogCancel (p0);
			}
#pragma warning restore 0169

			IntPtr id_onCcpDialogCancel_Landroid_content_DialogInterface_;
			/// <summary>
			/// Creates no local references, because the only argument is an existing Java object
			/// passed by its wrapper handle. That leaves nothing to free after the call.
			/// </summary>
			public unsafe void OnCcpDialogCancel (global::Android.Content.IDialogInterface? p0)
			{
				// The signature takes an android.content.DialogInterface and returns void.
				if (id_onCcpDialogCancel_Landroid_content_DialogInterface_ == IntPtr.Zero)
					id_onCcpDialogCancel_Landroid_content_DialogInterface_ = JNIEnv.GetMethodID (class_ref, "onCcpDialogCancel", "(Landroid/content/DialogInterface;)V");
				JValue* __args = stackalloc JValue [1];
				__args [0] = new JValue (p0);
				JNIEnv.CallVoidMethod  (Handle, id_onCcpDialogCancel_Landroid_content_DialogInterface_, __args);
			}

			/// <summary>
			/// Delegate cache for the dismiss callback.
			/// </summary>
			static Delegate? cb_onCcpDialogDismiss_Landroid_content_DialogInterface_;
#pragma warning disable 0169
			/// <summary>
			/// Same void, single-object callback shape as cancel.
			/// </summary>
			static Delegate GetOnCcpDialogDismiss_Landroid_content_DialogInterface_Handler ()
			{
				if (cb_onCcpDialogDismiss_Landroid_content_DialogInterface_ == null)
					cb_onCcpDialogDismiss_Landroid_content_DialogInterface_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_OnCcpDialogDismiss_Landroid_content_DialogInterface_);
				return cb_onCcpDialogDismiss_Landroid_content_DialogInterface_;
			}

			/// <summary>
			/// Same wrapping as the cancel callback, forwarding to OnCcpDialogDismiss.
			/// </summary>
			static void n_OnCcpDialogDismiss_Landroid_content_DialogInterface_ (IntPtr jnienv, IntPtr native__this, IntPtr native_p0)
			{
				global::Com.Teldaro.CountryCodePicker.IDialogEventsListener __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.IDialogEventsListener> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
				global::Android.Content.IDialogInterface? p0 = global::Java.Lang.Object.GetObject<global::Android.Content.IDialogInterface> (native_p0, JniHandleOwnership.DoNotTransfer);
				__this.OnCcpDialogDismiss (p0);
			}
#pragma warning restore 0169

			/// <summary>
			/// Method ID for dismiss, looked up on first call against the instance's class.
			/// </summary>
			IntPtr id_onCcpDialogDismiss_Landroid_content_DialogInterface_;
			/// <summary>
			/// Same call steps as OnCcpDialogCancel, aimed at the Java dismiss method.
			/// </summary>
			public unsafe void OnCcpDialogDismiss (global::Android.Content.IDialogInterface? p0)
			{
				if (id_onCcpDialogDismiss_Landroid_content_DialogInterface_ == IntPtr.Zero)
					id_onCcpDialogDismiss_Landroid_content_DialogInterface_ = JNIEnv.GetMethodID (class_ref, "onCcpDialogDismiss", "(Landroid/content/DialogInterface;)V");
				JValue* __args = stackalloc JValue [1];
				__args [0] = new JValue (p0);
				JNIEnv.CallVoidMethod  (Handle, id_onCcpDialogDismiss_Landroid_content_DialogInterface_, __args);
			}

			/// <summary>
			/// Delegate cache for the open callback.
			/// </summary>
			static Delegate? cb_onCcpDialogOpen_Landroid_app_Dialog_;
#pragma warning disable 0169
			/// <summary>
			/// Builds the open callback lazily, with the same single-object void shape as the other
			/// listener callbacks.
			/// </summary>
			static Delegate GetOnCcpDialogOpen_Landroid_app_Dialog_Handler ()
			{
				if (cb_onCcpDialogOpen_Landroid_app_Dialog_ == null)
					cb_onCcpDialogOpen_Landroid_app_Dialog_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_OnCcpDialogOpen_Landroid_app_Dialog_);
				return cb_onCcpDialogOpen_Landroid_app_Dialog_;
			}

			/// <summary>
			/// Unlike cancel and dismiss, the argument is wrapped as an android.app.Dialog rather
			/// than the DialogInterface interface.
			/// </summary>
			static void n_OnCcpDialogOpen_Landroid_app_Dialog_ (IntPtr jnienv, IntPtr native__this, IntPtr native_p0)
			{
				global::Com.Teldaro.CountryCodePicker.IDialogEventsListener __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.IDialogEventsListener> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
				global::Android.App.Dialog? p0 = global::Java.Lang.Object.GetObject<global::Android.App.Dialog> (native_p0, JniHandleOwnership.DoNotTransfer);
				__this.OnCcpDialogOpen (p0);
			}
#pragma warning restore 0169

			/// <summary>
			/// Method ID for open, cached for this instance.
			/// </summary>
			IntPtr id_onCcpDialogOpen_Landroid_app_Dialog_;
			/// <summary>
			/// The Java signature takes android.app.Dialog, so the method ID lookup uses that type.
			/// The call itself works like the other listener methods.
			/// </summary>
			public unsafe void OnCcpDialogOpen (global::Android.App.Dialog? p0)
			{
				if (id_onCcpDialogOpen_Landroid_app_Dialog_ == IntPtr.Zero)
					id_onCcpDialogOpen_Landroid_app_Dialog_ = JNIEnv.GetMethodID (class_ref, "onCcpDialogOpen", "(Landroid/app/Dialog;)V");
				JValue* __args = stackalloc JValue [1];
				__args [0] = new JValue (p0);
				JNIEnv.CallVoidMethod  (Handle, id_onCcpDialogOpen_Landroid_app_Dialog_, __args);
			}

		}

		public partial class CcpDialogCancelEventArgs : global::System.EventArgs {

			/// <summary>
			/// Keeps the dialog interface from a cancel event as given; null is accepted.
			/// </summary>
			public CcpDialogCancelEventArgs (global::Android.Content.IDialogInterface? p0)
			{
				this.p0 = p0;
			}

			/// <summary>
			/// Private holder for the cancel event's dialog; nothing in this class reads it.
			/// </summary>
			global::Android.Content.IDialogInterface? p0;
		}

		public partial class CcpDialogDismissEventArgs : global::System.EventArgs {

			/// <summary>
			/// Keeps the dialog interface from a dismiss event as given; null is accepted.
			/// </summary>
			public CcpDialogDismissEventArgs (global::Android.Content.IDialogInterface? p0)
			{
				this.p0 = p0;
			}

			/// <summary>
			/// Private holder for the dismiss event's dialog; nothing in this class reads it.
			/// </summary>
			global::Android.Content.IDialogInterface? p0;
		}

		public partial class CcpDialogOpenEventArgs : global::System.EventArgs {

			/// <summary>
			/// Keeps the Dialog from an open event, the concrete dialog rather than the interface
			/// the other two event-args classes hold.
			/// </summary>
			public CcpDialogOpenEventArgs (global::Android.App.Dialog? p0)
			{
				this.p0 = p0;
			}

			/// <summary>
			/// Private holder for the opened dialog; nothing in this class reads it.
			/// </summary>
			global::Android.App.Dialog? p0;
		}
	}
}

#pragma warning restore 1591
