/*
 * Connects the nested Java-side types of a country-code picker widget to .NET. The implementor
 * classes are Java-visible objects whose listener callbacks become calls on public .NET
 * EventHandler fields, passing the sender captured at construction. The invoker classes wrap an
 * existing Java listener so that .NET code can call its single method through JNI. Java-to-.NET
 * calls enter through the static n_ callbacks, and .NET-to-Java calls go through cached method
 * IDs. Each invoker keeps a global reference to the wrapped object's class until Dispose releases
 * it. Language exposes the Java enum's constants and accessors by looking up static fields and
 * invoking methods through its JniPeerMembers.
 */
using System;
using Android.Runtime;
using Java.Interop;

namespace Com.Teldaro {
	// Metadata.xml XPath class reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker']"
	public partial class CountryCodePicker : global::Android.Widget.RelativeLayout {
	
		/// <summary>
		/// Java object that receives the three dialog callbacks and forwards each one to its own
		/// handler field. The JNI name in Register must match the name passed to
		/// StartCreateInstance in the constructor, because that name selects which Java class gets
		/// instantiated for this peer.
		/// </summary>
		[Register ("mono/com/teldaro/CountryCodePicker_DialogEventsListenerImplementor")]
		internal sealed class IDialogEventsListenerImplementor : global::Java.Lang.Object, global::Com.Teldaro.CountryCodePicker.IDialogEventsListener {
			/// <summary>
			/// Set once in the constructor and passed unchanged as the first argument to every
			/// handler raised by this instance.
			/// </summary>
			object sender;
			/// <summary>
			/// Each event has its own public delegate field, so one callback can be subscribed
			/// without the others; a null field means that callback is silently ignored.
			/// </summary>
			public System.EventHandler<global::Com.Teldaro.CountryCodePicker.CcpDialogCancelEventArgs> OnCcpDialogCancelHandler;
			public System.EventHandler<global::Com.Teldaro.CountryCodePicker.CcpDialogDismissEventArgs> OnCcpDialogDismissHandler;
			public System.EventHandler<global::Com.Teldaro.CountryCodePicker.CcpDialogOpenEventArgs> OnCcpDialogOpenHandler;
			/// <summary>
			/// Construction takes two steps: StartCreateInstance creates the Java object with its
			/// no-argument constructor ("()V"), and TransferLocalRef hands the resulting local
			/// reference to the base class, which then owns it.
			/// </summary>
			public IDialogEventsListenerImplementor (object sender) :
				base (
					global::Android.Runtime.JNIEnv.StartCreateInstance ("mono/com/teldaro/CountryCodePicker_DialogEventsListenerImplementor", "()V"),
					JniHandleOwnership.TransferLocalRef)
			{
				// Completes the Java-side construction only after the managed peer exists, so the
				// Java object is bound to this instance before sender is stored.
				global::Android.Runtime.JNIEnv.FinishCreateInstance (((global::Java.Lang.Object) this).Handle, "()V");
				this.sender = sender;
			}

			public void OnCcpDialogCancel (global::Android.Content.IDialogInterface p0)
			{
				// Reads the field into a local before the null test, so a handler removed between
				// the test and the call cannot cause a call through null.
				var __h = OnCcpDialogCancelHandler;
				if (__h != null)
					__h (sender, new global::Com.Teldaro.CountryCodePicker.CcpDialogCancelEventArgs (p0));
			}

			/// <summary>
			/// Same pattern as the cancel callback, but raises the dismiss handler with dismiss
			/// event args that wrap the dialog interface.
			/// </summary>
			public void OnCcpDialogDismiss (global::Android.Content.IDialogInterface p0)
			{
				var __h = OnCcpDialogDismissHandler;
				if (__h != null)
					__h (sender, new global::Com.Teldaro.CountryCodePicker.CcpDialogDismissEventArgs (p0));
			}

			/// <summary>
			/// Unlike cancel and dismiss, this callback receives a Dialog rather than an
			/// IDialogInterface and wraps it in the open event args.
			/// </summary>
			public void OnCcpDialogOpen (global::Android.App.Dialog p0)
			{
				var __h = OnCcpDialogOpenHandler;
				if (__h != null)
					__h (sender, new global::Com.Teldaro.CountryCodePicker.CcpDialogOpenEventArgs (p0));
			}

			/// <summary>
			/// Returns true only when all three handler fields are null; for example, with just
			/// OnCcpDialogOpenHandler set it returns false.
			/// </summary>
			internal static bool __IsEmpty (IDialogEventsListenerImplementor value)
			{
				return value.OnCcpDialogCancelHandler == null && value.OnCcpDialogDismissHandler == null && value.OnCcpDialogOpenHandler == null;
			}
		}

		// Metadata.xml XPath interface reference: path="/api/package[@name='com.teldaro']/interface[@name='CountryCodePicker.FailureListener']"
		[Register ("com/teldaro/CountryCodePicker$FailureListener", DoNotGenerateAcw=true)]
		internal class IFailureListenerInvoker : global::Java.Lang.Object, IFailureListener {
			/// <summary>
			/// Resolves JNI class and member lookups by the Java interface name; java_class_ref
			/// reads the interface class from it, and Validate checks against that class.
			/// </summary>
			static readonly JniPeerMembers _members = new XAPeerMembers ("com/teldaro/CountryCodePicker$FailureListener", typeof (IFailureListenerInvoker));

			/// <summary>
			/// This is the interface's class, which Validate uses for its type check. It differs
			/// from the per-instance class_ref, which holds the concrete class of the wrapped
			/// object.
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
				// Returns the per-instance class_ref, so it is only meaningful between
				// construction and Dispose; after Dispose it is IntPtr.Zero.
				get { return class_ref; }
			}

			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override global::System.Type ThresholdType {
				// The managed type registered with _members, here IFailureListenerInvoker.
				get { return _members.ManagedPeerType; }
			}

			/// <summary>
			/// Global reference to the runtime class of the wrapped Java object. The constructor
			/// creates it, Dispose deletes it, and OnCountryAutoDetectionFailed uses it to look up
			/// the method ID.
			/// </summary>
			IntPtr class_ref;

			/// <summary>
			/// Returns a managed peer implementing IFailureListener for the given JNI handle,
			/// following the ownership rule given by transfer.
			/// </summary>
			public static IFailureListener GetObject (IntPtr handle, JniHandleOwnership transfer)
			{
				return global::Java.Lang.Object.GetObject<IFailureListener> (handle, transfer);
			}

			/// <summary>
			/// Runs inside the base-constructor argument, so a handle whose object does not
			/// implement the Java interface throws InvalidCastException, naming its actual class,
			/// before any wrapper state is set up.
			/// </summary>
			static IntPtr Validate (IntPtr handle)
			{
				if (!JNIEnv.IsInstanceOf (handle, java_class_ref))
					throw new InvalidCastException (string.Format ("Unable to convert instance of type '{0}' to type '{1}'.",
							JNIEnv.GetClassNameFromInstance (handle), "com.teldaro.CountryCodePicker.FailureListener"));
				return handle;
			}

			/// <summary>
			/// Deletes the global class reference only if one is held, then zeroes it, so a
			/// repeated Dispose cannot delete it twice; base.Dispose runs last.
			/// </summary>
			protected override void Dispose (bool disposing)
			{
				if (this.class_ref != IntPtr.Zero)
					JNIEnv.DeleteGlobalRef (this.class_ref);
				this.class_ref = IntPtr.Zero;
				base.Dispose (disposing);
			}

			/// <summary>
			/// Validate filters the handle before the base class takes it over with the given
			/// ownership.
			/// </summary>
			public IFailureListenerInvoker (IntPtr handle, JniHandleOwnership transfer) : base (Validate (handle), transfer)
			{
				// GetObjectClass yields a local reference, which is only valid within the current
				// JNI call frame. It is therefore promoted to a global reference for the wrapper's
				// lifetime, and the local reference is deleted right away.
				IntPtr local_ref = JNIEnv.GetObjectClass (((global::Java.Lang.Object) this).Handle);
				this.class_ref = JNIEnv.NewGlobalRef (local_ref);
				JNIEnv.DeleteLocalRef (local_ref);
			}

			/// <summary>
			/// Shared by all instances; it stays null until the first request for the handler.
			/// </summary>
			static Delegate cb_onCountryAutoDetectionFailed;
			/// <summary>
			/// Builds the JNI-callable delegate around n_OnCountryAutoDetectionFailed on first use
			/// and returns the same delegate on every later call.
			/// </summary>
			static Delegate GetOnCountryAutoDetectionFailedHandler ()
			{
				if (cb_onCountryAutoDetectionFailed == null)
					cb_onCountryAutoDetectionFailed = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_V) n_OnCountryAutoDetectionFailed);
				return cb_onCountryAutoDetectionFailed;
			}

			/// <summary>
			/// Entry point for calls from Java. It finds the managed object for the Java
			/// this-pointer and calls its interface method. DoNotTransfer is used because the
			/// reference belongs to the Java caller and must not be freed here.
			/// </summary>
			static void n_OnCountryAutoDetectionFailed (IntPtr jnienv, IntPtr native__this)
			{
				global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.IFailureListener> (jnienv, native__this, JniHandleOwnership.DoNotTransfer).OnCountryAutoDetectionFailed ();
			}

			/// <summary>
			/// Per-instance cache of the JNI method ID; IntPtr.Zero means it has not been looked up
			/// yet.
			/// </summary>
			IntPtr id_onCountryAutoDetectionFailed;
			public void OnCountryAutoDetectionFailed ()
			{
				// Looks the method up once, by name and void no-argument signature, on the
				// concrete class held in class_ref; later calls reuse the cached ID.
				if (id_onCountryAutoDetectionFailed == IntPtr.Zero)
					id_onCountryAutoDetectionFailed = JNIEnv.GetMethodID (class_ref, "onCountryAutoDetectionFailed", "()V");
				// Calls the Java method on the wrapped object; any handling of the failure happens
				// on the Java side.
				JNIEnv.CallVoidMethod (((global::Java.Lang.Object) this).Handle, id_onCountryAutoDetectionFailed);
			}

		}

		/// <summary>
		/// Java object for the failure callback, with a single handler field; it is built the same
		/// way as the dialog listener object above.
		/// </summary>
		[Register ("mono/com/teldaro/CountryCodePicker_FailureListenerImplementor")]
		internal sealed class IFailureListenerImplementor : global::Java.Lang.Object, global::Com.Teldaro.CountryCodePicker.IFailureListener {
			object sender;
			/// <summary>
			/// Raised with the stored sender and a new empty EventArgs; it stays null while nobody
			/// is subscribed.
			/// </summary>
			public EventHandler Handler;
			/// <summary>
			/// StartCreateInstance creates the Java object named in Register, and
			/// FinishCreateInstance then binds it to this managed instance before sender is stored.
			/// </summary>
			public IFailureListenerImplementor (object sender) :
				base (
					global::Android.Runtime.JNIEnv.StartCreateInstance ("mono/com/teldaro/CountryCodePicker_FailureListenerImplementor", "()V"),
					JniHandleOwnership.TransferLocalRef)
			{
				global::Android.Runtime.JNIEnv.FinishCreateInstance (((global::Java.Lang.Object) this).Handle, "()V");
				this.sender = sender;
			}

			public void OnCountryAutoDetectionFailed ()
			{
				// Local copy keeps the null check and the call consistent even if Handler is
				// changed concurrently.
				var __h = Handler;
				if (__h != null)
					__h (sender, new System.EventArgs ());
			}

			/// <summary>
			/// True exactly when Handler is null, because this type has no other subscriber field.
			/// </summary>
			internal static bool __IsEmpty (IFailureListenerImplementor value)
			{
				return value.Handler == null;
			}
		}

		// Metadata.xml XPath class reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']"
		[Register ("com/teldaro/CountryCodePicker$Language", DoNotGenerateAcw=true)]
		public sealed class Language : global::Java.Lang.Enum {
			/// <summary>
			/// Looks up the Java enum class by name. Every constant property, accessor and static
			/// method below goes through this object's StaticFields, InstanceMethods or
			/// StaticMethods.
			/// </summary>
			static readonly JniPeerMembers _members = new XAPeerMembers ("com/teldaro/CountryCodePicker$Language", typeof (Language));

			/// <summary>
			/// Unlike the invokers, whose class reference is per instance, this returns the enum
			/// class itself, shared by every Language value.
			/// </summary>
			internal static IntPtr class_ref {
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
				// Returns the enum class directly because Language is sealed, so every instance
				// has this exact Java class.
				get { return _members.JniPeerType.PeerReference.Handle; }
			}

			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override global::System.Type ThresholdType {
				get { return _members.ManagedPeerType; }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='AFRIKAANS']"
			[Register ("AFRIKAANS")]
			public static global::Com.Teldaro.CountryCodePicker.Language Afrikaans {
				// Each read of a constant property performs a new static-field lookup rather than
				// caching a value.
				get {
					// The field ID is the field name and its JNI type signature joined by a dot.
					// The returned local reference is handed to GetObject with TransferLocalRef,
					// so this call does not delete it itself.
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("AFRIKAANS.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='ARABIC']"
			[Register ("ARABIC")]
			public static global::Com.Teldaro.CountryCodePicker.Language Arabic {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("ARABIC.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='BENGALI']"
			[Register ("BENGALI")]
			public static global::Com.Teldaro.CountryCodePicker.Language Bengali {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("BENGALI.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='CHINESE_SIMPLIFIED']"
			[Register ("CHINESE_SIMPLIFIED")]
			public static global::Com.Teldaro.CountryCodePicker.Language ChineseSimplified {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("CHINESE_SIMPLIFIED.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='CHINESE_TRADITIONAL']"
			[Register ("CHINESE_TRADITIONAL")]
			public static global::Com.Teldaro.CountryCodePicker.Language ChineseTraditional {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("CHINESE_TRADITIONAL.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='CZECH']"
			[Register ("CZECH")]
			public static global::Com.Teldaro.CountryCodePicker.Language Czech {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("CZECH.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='DANISH']"
			[Register ("DANISH")]
			public static global::Com.Teldaro.CountryCodePicker.Language Danish {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("DANISH.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='DUTCH']"
			[Register ("DUTCH")]
			public static global::Com.Teldaro.CountryCodePicker.Language Dutch {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("DUTCH.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='ENGLISH']"
			[Register ("ENGLISH")]
			public static global::Com.Teldaro.CountryCodePicker.Language English {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("ENGLISH.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='FARSI']"
			[Register ("FARSI")]
			public static global::Com.Teldaro.CountryCodePicker.Language Farsi {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("FARSI.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='FRENCH']"
			[Register ("FRENCH")]
			public static global::Com.Teldaro.CountryCodePicker.Language French {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("FRENCH.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='GERMAN']"
			[Register ("GERMAN")]
			public static global::Com.Teldaro.CountryCodePicker.Language German {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("GERMAN.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='GREEK']"
			[Register ("GREEK")]
			public static global::Com.Teldaro.CountryCodePicker.Language Greek {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("GREEK.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='GUJARATI']"
			[Register ("GUJARATI")]
			public static global::Com.Teldaro.CountryCodePicker.Language Gujarati {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("GUJARATI.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='HEBREW']"
			[Register ("HEBREW")]
			public static global::Com.Teldaro.CountryCodePicker.Language Hebrew {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("HEBREW.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='HINDI']"
			[Register ("HINDI")]
			public static global::Com.Teldaro.CountryCodePicker.Language Hindi {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("HINDI.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='INDONESIA']"
			[Register ("INDONESIA")]
			public static global::Com.Teldaro.CountryCodePicker.Language Indonesia {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("INDONESIA.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='ITALIAN']"
			[Register ("ITALIAN")]
			public static global::Com.Teldaro.CountryCodePicker.Language Italian {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("ITALIAN.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='JAPANESE']"
			[Register ("JAPANESE")]
			public static global::Com.Teldaro.CountryCodePicker.Language Japanese {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("JAPANESE.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='KOREAN']"
			[Register ("KOREAN")]
			public static global::Com.Teldaro.CountryCodePicker.Language Korean {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("KOREAN.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='POLISH']"
			[Register ("POLISH")]
			public static global::Com.Teldaro.CountryCodePicker.Language Polish {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("POLISH.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='PORTUGUESE']"
			[Register ("PORTUGUESE")]
			public static global::Com.Teldaro.CountryCodePicker.Language Portuguese {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("PORTUGUESE.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='PUNJABI']"
			[Register ("PUNJABI")]
			public static global::Com.Teldaro.CountryCodePicker.Language Punjabi {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("PUNJABI.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='RUSSIAN']"
			[Register ("RUSSIAN")]
			public static global::Com.Teldaro.CountryCodePicker.Language Russian {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("RUSSIAN.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='SLOVAK']"
			[Register ("SLOVAK")]
			public static global::Com.Teldaro.CountryCodePicker.Language Slovak {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("SLOVAK.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='SPANISH']"
			[Register ("SPANISH")]
			public static global::Com.Teldaro.CountryCodePicker.Language Spanish {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("SPANISH.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='SWEDISH']"
			[Register ("SWEDISH")]
			public static global::Com.Teldaro.CountryCodePicker.Language Swedish {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("SWEDISH.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='TURKISH']"
			[Register ("TURKISH")]
			public static global::Com.Teldaro.CountryCodePicker.Language Turkish {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("TURKISH.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='UKRAINIAN']"
			[Register ("UKRAINIAN")]
			public static global::Com.Teldaro.CountryCodePicker.Language Ukrainian {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("UKRAINIAN.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='UZBEK']"
			[Register ("UZBEK")]
			public static global::Com.Teldaro.CountryCodePicker.Language Uzbek {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("UZBEK.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/field[@name='VIETNAMESE']"
			[Register ("VIETNAMESE")]
			public static global::Com.Teldaro.CountryCodePicker.Language Vietnamese {
				get {
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (_members.StaticFields.GetObjectValue ("VIETNAMESE.Lcom/teldaro/CountryCodePicker$Language;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Instances come only from wrapping an existing Java reference, through the constant
			/// properties, ValueOf or Values.
			/// </summary>
			internal Language (IntPtr javaReference, JniHandleOwnership transfer) : base (javaReference, transfer) {}
			// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/method[@name='getCode' and count(parameter)=0]"
			public unsafe string Code {

				// Reads the value through the Java getter getCode rather than a stored .NET field.
				[Register ("getCode", "()Ljava/lang/String;", "")]
				get {
					// Method ID string is the Java name and JNI signature joined by a dot, the
					// form _members uses to resolve the method.
					const string __id = "getCode.()Ljava/lang/String;";

					// Invokes the Java instance method on this object with no arguments.
					var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
					// Converts the returned Java string into a .NET string; TransferLocalRef frees
					// the local reference after the conversion.
					return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				}

				[Register ("setCode", "(Ljava/lang/String;)V", "")]
				set {
					const string __id = "setCode.(Ljava/lang/String;)V";
					// Creates a Java string from the .NET value as a local reference, which must
					// be released after the call.
					IntPtr native_value = JNIEnv.NewString (value);
					try {
						// A one-element argument array on the stack holds the string reference;
						// stackalloc is why the property is marked unsafe.
						var __args = stackalloc JniArgumentValue [1];
						__args [0] = new JniArgumentValue (native_value);
						_members.InstanceMethods.InvokeAbstractVoidMethod (__id, this, __args);
					} finally {
						// Runs even if the Java setter throws, so the local string reference is
						// released on every path.
						JNIEnv.DeleteLocalRef (native_value);
					}
				}
				
			}

			// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/method[@name='getCountry' and count(parameter)=0]"
			public unsafe string Country {

				// Same path as the Code getter, calling getCountry with the same signature.
				[Register ("getCountry", "()Ljava/lang/String;", "")]
				get {
					const string __id = "getCountry.()Ljava/lang/String;";

					var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
					return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				}

				[Register ("setCountry", "(Ljava/lang/String;)V", "")]
				set {
					const string __id = "setCountry.(Ljava/lang/String;)V";
					// Same path as the Code setter: wrap the string, pass it as the single
					// argument, then free it in finally.
					IntPtr native_value = JNIEnv.NewString (value);
					try {
						var __args = stackalloc JniArgumentValue [1];
						__args [0] = new JniArgumentValue (native_value);
						_members.InstanceMethods.InvokeAbstractVoidMethod (__id, this, __args);
					} finally {
						JNIEnv.DeleteLocalRef (native_value);
					}
				}
				
			}

			// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/method[@name='getScript' and count(parameter)=0]"
			public unsafe string Script {

				// Same path as the Code getter, calling getScript.
				[Register ("getScript", "()Ljava/lang/String;", "")]
				get {
					const string __id = "getScript.()Ljava/lang/String;";

					var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
					return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				}

				[Register ("setScript", "(Ljava/lang/String;)V", "")]
				set {
					const string __id = "setScript.(Ljava/lang/String;)V";
					// Same path as the Code setter, calling setScript.
					IntPtr native_value = JNIEnv.NewString (value);
					try {
						var __args = stackalloc JniArgumentValue [1];
						__args [0] = new JniArgumentValue (native_value);
						_members.InstanceMethods.InvokeAbstractVoidMethod (__id, this, __args);
					} finally {
						JNIEnv.DeleteLocalRef (native_value);
					}
				}
				
			}

			// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/method[@name='valueOf' and count(parameter)=1 and parameter[1][@type='java.lang.String']]"
			[Register ("valueOf", "(Ljava/lang/String;)Lcom/teldaro/CountryCodePicker$Language;", "")]
			public static unsafe global::Com.Teldaro.CountryCodePicker.Language ValueOf (string name)
			{
				// Calls the enum's static valueOf with the given name; Java's enum valueOf raises
				// an exception for a name that matches no constant.
				const string __id = "valueOf.(Ljava/lang/String;)Lcom/teldaro/CountryCodePicker$Language;";
				IntPtr native_name = JNIEnv.NewString (name);
				try {
					var __args = stackalloc JniArgumentValue [1];
					__args [0] = new JniArgumentValue (native_name);
					var __rm = _members.StaticMethods.InvokeObjectMethod (__id, __args);
					// Wraps the returned constant with TransferLocalRef; the argument string is
					// released in the finally block below.
					return global::Java.Lang.Object.GetObject<Com.Teldaro.CountryCodePicker.Language> (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
					JNIEnv.DeleteLocalRef (native_name);
				}
			}

			// Metadata.xml XPath method reference: path="/api/package[@name='com.teldaro']/class[@name='CountryCodePicker.Language']/method[@name='values' and count(parameter)=0]"
			[Register ("values", "()[Lcom/teldaro/CountryCodePicker$Language;", "")]
			public static unsafe global::Com.Teldaro.CountryCodePicker.Language[] Values ()
			{
				// Calls the enum's static values method, which returns the constants in
				// declaration order.
				const string __id = "values.()[Lcom/teldaro/CountryCodePicker$Language;";

				var __rm = _members.StaticMethods.InvokeObjectMethod (__id, null);
				// GetArray converts the Java array into a managed array of Language wrappers and
				// frees the local array reference through TransferLocalRef.
				return (global::Com.Teldaro.CountryCodePicker.Language[]) JNIEnv.GetArray (__rm.Handle, JniHandleOwnership.TransferLocalRef, typeof (global::Com.Teldaro.CountryCodePicker.Language));
			}

		}

		// Metadata.xml XPath interface reference: path="/api/package[@name='com.teldaro']/interface[@name='CountryCodePicker.OnCountryChangeListener']"
		[Register ("com/teldaro/CountryCodePicker$OnCountryChangeListener", DoNotGenerateAcw=true)]
		internal class IOnCountryChangeListenerInvoker : global::Java.Lang.Object, IOnCountryChangeListener {
			/// <summary>
			/// Same structure as the failure-listener invoker, bound to the country-change
			/// interface and its onCountrySelected method.
			/// </summary>
			static readonly JniPeerMembers _members = new XAPeerMembers ("com/teldaro/CountryCodePicker$OnCountryChangeListener", typeof (IOnCountryChangeListenerInvoker));

			static IntPtr java_class_ref {
				// Interface class, used only by Validate's instance-of check.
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
				// Depends on class_ref, which is set in the constructor and zeroed by Dispose.
				get { return class_ref; }
			}

			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override global::System.Type ThresholdType {
				get { return _members.ManagedPeerType; }
			}

			/// <summary>
			/// Global reference to the wrapped object's concrete class, used for the
			/// onCountrySelected method-ID lookup.
			/// </summary>
			IntPtr class_ref;

			/// <summary>
			/// Returns a managed IOnCountryChangeListener for the given JNI handle, following the
			/// ownership rule given by transfer.
			/// </summary>
			public static IOnCountryChangeListener GetObject (IntPtr handle, JniHandleOwnership transfer)
			{
				return global::Java.Lang.Object.GetObject<IOnCountryChangeListener> (handle, transfer);
			}

			/// <summary>
			/// Throws InvalidCastException, naming the actual class, when the handle's object does
			/// not implement OnCountryChangeListener; this check runs before the base class takes
			/// the handle.
			/// </summary>
			static IntPtr Validate (IntPtr handle)
			{
				if (!JNIEnv.IsInstanceOf (handle, java_class_ref))
					throw new InvalidCastException (string.Format ("Unable to convert instance of type '{0}' to type '{1}'.",
							JNIEnv.GetClassNameFromInstance (handle), "com.teldaro.CountryCodePicker.OnCountryChangeListener"));
				return handle;
			}

			/// <summary>
			/// Releases the global class reference once and zeroes it, so a second Dispose skips
			/// the delete, before disposing the base.
			/// </summary>
			protected override void Dispose (bool disposing)
			{
				if (this.class_ref != IntPtr.Zero)
					JNIEnv.DeleteGlobalRef (this.class_ref);
				this.class_ref = IntPtr.Zero;
				base.Dispose (disposing);
			}

			/// <summary>
			/// Promotes the object's class reference from local to global so it stays valid after
			/// this call returns, then drops the local reference.
			/// </summary>
			public IOnCountryChangeListenerInvoker (IntPtr handle, JniHandleOwnership transfer) : base (Validate (handle), transfer)
			{
				IntPtr local_ref = JNIEnv.GetObjectClass (((global::Java.Lang.Object) this).Handle);
				this.class_ref = JNIEnv.NewGlobalRef (local_ref);
				JNIEnv.DeleteLocalRef (local_ref);
			}

			/// <summary>
			/// Static cache shared by all instances, filled on first request.
			/// </summary>
			static Delegate cb_onCountrySelected;
			static Delegate GetOnCountrySelectedHandler ()
			{
				// Builds the JNI-callable delegate once around n_OnCountrySelected and reuses it
				// afterwards.
				if (cb_onCountrySelected == null)
					cb_onCountrySelected = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_V) n_OnCountrySelected);
				return cb_onCountrySelected;
			}

			/// <summary>
			/// Called from Java. It looks up the managed peer for the Java this-pointer without
			/// taking ownership of the caller's reference, then dispatches to OnCountrySelected.
			/// </summary>
			static void n_OnCountrySelected (IntPtr jnienv, IntPtr native__this)
			{
				global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.IOnCountryChangeListener> (jnienv, native__this, JniHandleOwnership.DoNotTransfer).OnCountrySelected ();
			}

			IntPtr id_onCountrySelected;
			public void OnCountrySelected ()
			{
				// Method ID is looked up once per instance with the void no-argument signature and
				// cached in id_onCountrySelected.
				if (id_onCountrySelected == IntPtr.Zero)
					id_onCountrySelected = JNIEnv.GetMethodID (class_ref, "onCountrySelected", "()V");
				// Calls onCountrySelected on the wrapped Java object.
				JNIEnv.CallVoidMethod (((global::Java.Lang.Object) this).Handle, id_onCountrySelected);
			}

		}

		/// <summary>
		/// Java object for country-selection callbacks; each callback raises Handler with the
		/// stored sender.
		/// </summary>
		[Register ("mono/com/teldaro/CountryCodePicker_OnCountryChangeListenerImplementor")]
		internal sealed class IOnCountryChangeListenerImplementor : global::Java.Lang.Object, global::Com.Teldaro.CountryCodePicker.IOnCountryChangeListener {
			object sender;
			/// <summary>
			/// Single subscriber field; while it is null, OnCountrySelected does nothing.
			/// </summary>
			public EventHandler Handler;
			/// <summary>
			/// Same two-step creation as the other implementors, using this class's registered JNI
			/// name.
			/// </summary>
			public IOnCountryChangeListenerImplementor (object sender) :
				base (
					global::Android.Runtime.JNIEnv.StartCreateInstance ("mono/com/teldaro/CountryCodePicker_OnCountryChangeListenerImplementor", "()V"),
					JniHandleOwnership.TransferLocalRef)
			{
				global::Android.Runtime.JNIEnv.FinishCreateInstance (((global::Java.Lang.Object) this).Handle, "()V");
				this.sender = sender;
			}

			public void OnCountrySelected ()
			{
				// Copies Handler to a local so the null test and the call see the same delegate.
				var __h = Handler;
				// The Java callback carries no data, so the event is raised with a new empty
				// EventArgs.
				if (__h != null)
					__h (sender, new System.EventArgs ());
			}

			/// <summary>
			/// True exactly when Handler is null.
			/// </summary>
			internal static bool __IsEmpty (IOnCountryChangeListenerImplementor value)
			{
				return value.Handler == null;
			}
		}
	}
}
