/*
 * Exposes the Java listener and provider interfaces, and the PhoneNumberType and TextGravity enums
 * nested in com.teldaro.CountryCodePicker, to C# through JNI. When Java hands a
 * PhoneNumberValidityChangeListener object to managed code,
 * IPhoneNumberValidityChangeListenerInvoker wraps it and forwards OnValidityChanged across JNI to
 * that object. When Java calls onValidityChanged on an object implemented in C#, the Register
 * connector leads to GetOnValidityChanged_ZHandler, whose delegate runs n_OnValidityChanged_Z.
 * IPhoneNumberValidityChangeListenerImplementor works the other way: it is a Java object that
 * raises a C# EventHandler with PhoneNumberValidityChangeEventArgs. The enum classes read their
 * constants, valueOf and values from the Java class on every request.
 */
using System;
using Android.Runtime;
using Java.Interop;

namespace Com.Teldaro {

	public partial class CountryCodePicker : global::Android.Widget.RelativeLayout {

		/// <summary>
		/// Maps the Java nested interface to C#; the third Register argument names the invoker type
		/// that wraps Java objects implementing it. Every method takes a Language and a string and
		/// returns a nullable string.
		/// </summary>
		[global::Android.Runtime.Register ("com/teldaro/CountryCodePicker$CustomDialogTextProvider", "", "Com.Teldaro.CountryCodePicker/ICustomDialogTextProviderInvoker")]
		public interface ICustomDialogTextProvider : global::Android.Runtime.IJavaObject, global::Java.Interop.IJavaPeerable {

			/// <summary>
			/// Each Register attribute gives the Java method name, its JNI signature, and the
			/// handler method and type, in assembly Lib35, that bind Java calls to a managed
			/// implementation.
			/// </summary>
			[global::Android.Runtime.Register ("getCCPDialogNoResultACK", "(Lcom/teldaro/CountryCodePicker$Language;Ljava/lang/String;)Ljava/lang/String;", "GetGetCCPDialogNoResultACK_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_Handler:Com.Teldaro.CountryCodePicker/ICustomDialogTextProviderInvoker, Lib35")]
			string? GetCCPDialogNoResultACK (global::Com.Teldaro.CountryCodePicker.Language? p0, string? p1);

			[global::Android.Runtime.Register ("getCCPDialogSearchHintText", "(Lcom/teldaro/CountryCodePicker$Language;Ljava/lang/String;)Ljava/lang/String;", "GetGetCCPDialogSearchHintText_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_Handler:Com.Teldaro.CountryCodePicker/ICustomDialogTextProviderInvoker, Lib35")]
			string? GetCCPDialogSearchHintText (global::Com.Teldaro.CountryCodePicker.Language? p0, string? p1);

			[global::Android.Runtime.Register ("getCCPDialogTitle", "(Lcom/teldaro/CountryCodePicker$Language;Ljava/lang/String;)Ljava/lang/String;", "GetGetCCPDialogTitle_Lcom_teldaro_CountryCodePicker_Language_Ljava_lang_String_Handler:Com.Teldaro.CountryCodePicker/ICustomDialogTextProviderInvoker, Lib35")]
			string? GetCCPDialogTitle (global::Com.Teldaro.CountryCodePicker.Language? p0, string? p1);

		}

		/// <summary>
		/// Open receives a Dialog, while cancel and dismiss receive a DialogInterface.
		/// </summary>
		[global::Android.Runtime.Register ("com/teldaro/CountryCodePicker$DialogEventsListener", "", "Com.Teldaro.CountryCodePicker/IDialogEventsListenerInvoker")]
		public interface IDialogEventsListener : global::Android.Runtime.IJavaObject, global::Java.Interop.IJavaPeerable {

			[global::Android.Runtime.Register ("onCcpDialogCancel", "(Landroid/content/DialogInterface;)V", "GetOnCcpDialogCancel_Landroid_content_DialogInterface_Handler:Com.Teldaro.CountryCodePicker/IDialogEventsListenerInvoker, Lib35")]
			void OnCcpDialogCancel (global::Android.Content.IDialogInterface? p0);

			[global::Android.Runtime.Register ("onCcpDialogDismiss", "(Landroid/content/DialogInterface;)V", "GetOnCcpDialogDismiss_Landroid_content_DialogInterface_Handler:Com.Teldaro.CountryCodePicker/IDialogEventsListenerInvoker, Lib35")]
			void OnCcpDialogDismiss (global::Android.Content.IDialogInterface? p0);

			[global::Android.Runtime.Register ("onCcpDialogOpen", "(Landroid/app/Dialog;)V", "GetOnCcpDialogOpen_Landroid_app_Dialog_Handler:Com.Teldaro.CountryCodePicker/IDialogEventsListenerInvoker, Lib35")]
			void OnCcpDialogOpen (global::Android.App.Dialog? p0);

		}

		/// <summary>
		/// The callback takes no arguments, so an implementation is told only that auto-detection
		/// failed, with no detail.
		/// </summary>
		[global::Android.Runtime.Register ("com/teldaro/CountryCodePicker$FailureListener", "", "Com.Teldaro.CountryCodePicker/IFailureListenerInvoker")]
		public interface IFailureListener : global::Android.Runtime.IJavaObject, global::Java.Interop.IJavaPeerable {

			[global::Android.Runtime.Register ("onCountryAutoDetectionFailed", "()V", "GetOnCountryAutoDetectionFailedHandler:Com.Teldaro.CountryCodePicker/IFailureListenerInvoker, Lib35")]
			void OnCountryAutoDetectionFailed ();

		}

		/// <summary>
		/// The callback takes no arguments, so no country value arrives with it.
		/// </summary>
		[global::Android.Runtime.Register ("com/teldaro/CountryCodePicker$OnCountryChangeListener", "", "Com.Teldaro.CountryCodePicker/IOnCountryChangeListenerInvoker")]
		public interface IOnCountryChangeListener : global::Android.Runtime.IJavaObject, global::Java.Interop.IJavaPeerable {

			[global::Android.Runtime.Register ("onCountrySelected", "()V", "GetOnCountrySelectedHandler:Com.Teldaro.CountryCodePicker/IOnCountryChangeListenerInvoker, Lib35")]
			void OnCountrySelected ();

		}

		/// <summary>
		/// The single boolean passes the validity state; the JNI signature (Z)V means a boolean in
		/// and void out.
		/// </summary>
		[global::Android.Runtime.Register ("com/teldaro/CountryCodePicker$PhoneNumberValidityChangeListener", "", "Com.Teldaro.CountryCodePicker/IPhoneNumberValidityChangeListenerInvoker")]
		public interface IPhoneNumberValidityChangeListener : global::Android.Runtime.IJavaObject, global::Java.Interop.IJavaPeerable {

			[global::Android.Runtime.Register ("onValidityChanged", "(Z)V", "GetOnValidityChanged_ZHandler:Com.Teldaro.CountryCodePicker/IPhoneNumberValidityChangeListenerInvoker, Lib35")]
			void OnValidityChanged (bool p0);

		}

		/// <summary>
		/// Managed proxy for a Java object that implements PhoneNumberValidityChangeListener; calls
		/// made on it in C# are forwarded through JNI to that Java object.
		/// </summary>
		[global::Android.Runtime.Register ("com/teldaro/CountryCodePicker$PhoneNumberValidityChangeListener", DoNotGenerateAcw=true)]
		internal class IPhoneNumberValidityChangeListenerInvoker : global::Java.Lang.Object, IPhoneNumberValidityChangeListener {
			/// <summary>
			/// Peer-member table keyed by the interface's JNI name; it resolves the interface class
			/// itself, which Validate checks against.
			/// </summary>
			static readonly JniPeerMembers _members = new XAPeerMembers ("com/teldaro/CountryCodePicker$PhoneNumberValidityChangeListener", typeof (IPhoneNumberValidityChangeListenerInvoker));

			/// <summary>
			/// Handle of the interface class, not of the wrapped object's concrete class; within
			/// this class it is used only by the instance check in Validate.
			/// </summary>
			static IntPtr java_class_ref {
				get { return _members.JniPeerType.PeerReference.Handle; }
			}

			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			public override global::Java.Interop.JniPeerMembers JniPeerMembers {
				get { return _members; }
			}

			/// <summary>
			/// Reports class_ref, the concrete class captured by the constructor; it is IntPtr.Zero
			/// after Dispose.
			/// </summary>
			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override IntPtr ThresholdClass {
				get { return class_ref; }
			}

			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override global::System.Type ThresholdType {
				get { return _members.ManagedPeerType; }
			}

			/// <summary>
			/// Global reference to the wrapped object's runtime class, owned by this instance:
			/// created in the constructor and released in Dispose. OnValidityChanged looks up its
			/// method ID on this class.
			/// </summary>
			IntPtr class_ref;

			/// <summary>
			/// Returns the managed peer for a Java handle, wrapping it or reusing an existing one;
			/// transfer says whether this call takes ownership of the reference. The ! only
			/// silences the nullable warning, so a null result is not checked here.
			/// </summary>
			public static IPhoneNumberValidityChangeListener GetObject (IntPtr handle, JniHandleOwnership transfer)
			{
				return global::Java.Lang.Object.GetObject<IPhoneNumberValidityChangeListener> (handle, transfer)!;
			}

			/// <summary>
			/// Runs before the base constructor stores the handle, so an object that does not
			/// implement the interface is rejected with an InvalidCastException naming both types.
			/// </summary>
			static IntPtr Validate (IntPtr handle)
			{
				if (!JNIEnv.IsInstanceOf (handle, java_class_ref))
					throw new InvalidCastException (string.Format ("Unable to convert instance of type '{0}' to type '{1}'.",
							JNIEnv.GetClassNameFromInstance (handle), "com.teldaro.CountryCodePicker.PhoneNumberValidityChangeListener"));
				return handle;
			}

			/// <summary>
			/// Releases the class global reference before the base class releases the object
			/// handle; zeroing it keeps a second Dispose from deleting the same reference twice.
			/// </summary>
			protected override void Dispose (bool disposing)
			{
				if (this.class_ref != IntPtr.Zero)
					JNIEnv.DeleteGlobalRef (this.class_ref);
				this.class_ref = IntPtr.Zero;
				base.Dispose (disposing);
			}

			/// <summary>
			/// Validate runs inside the base call, so the handle is checked before this peer takes
			/// it over.
			/// </summary>
			public IPhoneNumberValidityChangeListenerInvoker (IntPtr handle, JniHandleOwnership transfer) : base (Validate (handle), transfer)
			{
				// GetObjectClass returns a local reference that is valid only for the current JNI
				// frame. Promoting it to a global reference lets class_ref outlive this
				// constructor, and the local reference is deleted at once so it does not occupy
				// the local-reference table.
				IntPtr local_ref = JNIEnv.GetObjectClass (Handle);
				class_ref = JNIEnv.NewGlobalRef (local_ref);
				JNIEnv.DeleteLocalRef (local_ref);
			}

			/// <summary>
			/// Cached delegate shared by all instances, built on the first request.
			/// </summary>
			static Delegate? cb_onValidityChanged_Z;
#pragma warning disable 0169
			/// <summary>
			/// Named by the Register attribute on
			/// IPhoneNumberValidityChangeListener.OnValidityChanged; returns a delegate of shape
			/// _JniMarshal_PPZ_V (env, object, boolean, returning void) that wraps
			/// n_OnValidityChanged_Z.
			/// </summary>
			static Delegate GetOnValidityChanged_ZHandler ()
			{
				if (cb_onValidityChanged_Z == null)
					cb_onValidityChanged_Z = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPZ_V) n_OnValidityChanged_Z);
				return cb_onValidityChanged_Z;
			}

			/// <summary>
			/// Entry point when Java calls onValidityChanged on an object backed by managed code.
			/// native__this is resolved to its managed peer without taking ownership of the
			/// reference, and the boolean is passed on unchanged.
			/// </summary>
			static void n_OnValidityChanged_Z (IntPtr jnienv, IntPtr native__this, bool p0)
			{
				global::Com.Teldaro.CountryCodePicker.IPhoneNumberValidityChangeListener __this = global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.IPhoneNumberValidityChangeListener> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
				__this.OnValidityChanged (p0);
			}
#pragma warning restore 0169

			/// <summary>
			/// Method ID cached per instance on the first call and looked up on class_ref, the
			/// class of this particular wrapped object.
			/// </summary>
			IntPtr id_onValidityChanged_Z;
			public unsafe void OnValidityChanged (bool p0)
			{
				if (id_onValidityChanged_Z == IntPtr.Zero)
					id_onValidityChanged_Z = JNIEnv.GetMethodID (class_ref, "onValidityChanged", "(Z)V");
				// One stack-allocated JValue holds the boolean argument for the (Z)V call, so no
				// heap allocation is needed.
				JValue* __args = stackalloc JValue [1];
				__args [0] = new JValue (p0);
				// Calls through the instance handle with the cached ID, so the Java object's own
				// implementation runs.
				JNIEnv.CallVoidMethod  (((global::Java.Lang.Object) this).Handle, id_onValidityChanged_Z, __args);
			}

		}

		/// <summary>
		/// Carries the boolean from OnValidityChanged to EventHandler subscribers, stored in the
		/// private field p0.
		/// </summary>
		public class PhoneNumberValidityChangeEventArgs : global::System.EventArgs
		{
			bool p0;

			public PhoneNumberValidityChangeEventArgs (bool p0)
			{
				this.p0 = p0;
			}
		}

		/// <summary>
		/// Java-side object that forwards onValidityChanged to a C# event, so a delegate can be
		/// passed where the Java API expects a PhoneNumberValidityChangeListener. The Register name
		/// is the Java class instantiated in the constructor.
		/// </summary>
		[global::Android.Runtime.Register ("mono/com/teldaro/CountryCodePicker_PhoneNumberValidityChangeListenerImplementor")]
		internal sealed class IPhoneNumberValidityChangeListenerImplementor : global::Java.Lang.Object, IPhoneNumberValidityChangeListener {

			object sender;

			/// <summary>
			/// Creates the Java instance through its no-argument constructor; the base constructor
			/// takes ownership of the local reference that StartCreateInstance returns.
			/// </summary>
			public IPhoneNumberValidityChangeListenerImplementor (object sender) : base (
				JNIEnv.StartCreateInstance ("mono/com/teldaro/CountryCodePicker_PhoneNumberValidityChangeListenerImplementor", "()V"),
				JniHandleOwnership.TransferLocalRef)
			{
				// Runs the Java ()V constructor on the handle created above, after the managed
				// peer holds that handle.
				JNIEnv.FinishCreateInstance (((global::Java.Lang.Object) this).Handle, "()V");
				this.sender = sender;
			}

			#pragma warning disable 0649
			/// <summary>
			/// Delegate chain invoked on each callback; null when nothing is subscribed.
			/// </summary>
			public global::System.EventHandler<global::Com.Teldaro.CountryCodePicker.PhoneNumberValidityChangeEventArgs>? Handler;
			#pragma warning restore 0649

			public void OnValidityChanged (bool p0)
			{
				// Copying the delegate to a local first means a concurrent unsubscribe cannot set
				// the field to null between the check and the call.
				global::System.EventHandler<global::Com.Teldaro.CountryCodePicker.PhoneNumberValidityChangeEventArgs>? handler = Handler;
				if (handler != null)
					handler (sender, new global::Com.Teldaro.CountryCodePicker.PhoneNumberValidityChangeEventArgs (p0));
			}

			/// <summary>
			/// Reports true when no subscriber remains, that is, when Handler is null.
			/// </summary>
			internal static bool __IsEmpty (global::Com.Teldaro.CountryCodePicker.IPhoneNumberValidityChangeListenerImplementor value)
			{
				return value.Handler == null;
			}
		}

		/// <summary>
		/// Managed mirror of the Java enum. Each constant is a Java object, so values come from the
		/// Java class rather than being defined here.
		/// </summary>
		[global::Android.Runtime.Register ("com/teldaro/CountryCodePicker$PhoneNumberType", DoNotGenerateAcw=true)]
		public sealed class PhoneNumberType : global::Java.Lang.Enum {

			[global::Android.Runtime.Register ("FIXED_LINE")]
			public static global::Com.Teldaro.CountryCodePicker.PhoneNumberType? FixedLine {
				get {
					// Reads the static field on every access, with nothing cached on the managed
					// side; the text after the dot is the JNI type descriptor of the constant.
					var __v = _members.StaticFields.GetObjectValue ("FIXED_LINE.Lcom/teldaro/CountryCodePicker$PhoneNumberType;");
					// TransferLocalRef hands the local reference from the field read to the
					// wrapper, which then releases it; every constant below follows the same
					// pattern.
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.PhoneNumberType> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("FIXED_LINE_OR_MOBILE")]
			public static global::Com.Teldaro.CountryCodePicker.PhoneNumberType? FixedLineOrMobile {
				get {
					var __v = _members.StaticFields.GetObjectValue ("FIXED_LINE_OR_MOBILE.Lcom/teldaro/CountryCodePicker$PhoneNumberType;");
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.PhoneNumberType> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("MOBILE")]
			public static global::Com.Teldaro.CountryCodePicker.PhoneNumberType? Mobile {
				get {
					var __v = _members.StaticFields.GetObjectValue ("MOBILE.Lcom/teldaro/CountryCodePicker$PhoneNumberType;");
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.PhoneNumberType> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("PAGER")]
			public static global::Com.Teldaro.CountryCodePicker.PhoneNumberType? Pager {
				get {
					var __v = _members.StaticFields.GetObjectValue ("PAGER.Lcom/teldaro/CountryCodePicker$PhoneNumberType;");
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.PhoneNumberType> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("PERSONAL_NUMBER")]
			public static global::Com.Teldaro.CountryCodePicker.PhoneNumberType? PersonalNumber {
				get {
					var __v = _members.StaticFields.GetObjectValue ("PERSONAL_NUMBER.Lcom/teldaro/CountryCodePicker$PhoneNumberType;");
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.PhoneNumberType> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("PREMIUM_RATE")]
			public static global::Com.Teldaro.CountryCodePicker.PhoneNumberType? PremiumRate {
				get {
					var __v = _members.StaticFields.GetObjectValue ("PREMIUM_RATE.Lcom/teldaro/CountryCodePicker$PhoneNumberType;");
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.PhoneNumberType> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("SHARED_COST")]
			public static global::Com.Teldaro.CountryCodePicker.PhoneNumberType? SharedCost {
				get {
					var __v = _members.StaticFields.GetObjectValue ("SHARED_COST.Lcom/teldaro/CountryCodePicker$PhoneNumberType;");
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.PhoneNumberType> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("TOLL_FREE")]
			public static global::Com.Teldaro.CountryCodePicker.PhoneNumberType? TollFree {
				get {
					var __v = _members.StaticFields.GetObjectValue ("TOLL_FREE.Lcom/teldaro/CountryCodePicker$PhoneNumberType;");
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.PhoneNumberType> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("UAN")]
			public static global::Com.Teldaro.CountryCodePicker.PhoneNumberType? Uan {
				get {
					var __v = _members.StaticFields.GetObjectValue ("UAN.Lcom/teldaro/CountryCodePicker$PhoneNumberType;");
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.PhoneNumberType> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("UNKNOWN")]
			public static global::Com.Teldaro.CountryCodePicker.PhoneNumberType? Unknown {
				get {
					var __v = _members.StaticFields.GetObjectValue ("UNKNOWN.Lcom/teldaro/CountryCodePicker$PhoneNumberType;");
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.PhoneNumberType> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("VOICEMAIL")]
			public static global::Com.Teldaro.CountryCodePicker.PhoneNumberType? Voicemail {
				get {
					var __v = _members.StaticFields.GetObjectValue ("VOICEMAIL.Lcom/teldaro/CountryCodePicker$PhoneNumberType;");
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.PhoneNumberType> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("VOIP")]
			public static global::Com.Teldaro.CountryCodePicker.PhoneNumberType? Voip {
				get {
					var __v = _members.StaticFields.GetObjectValue ("VOIP.Lcom/teldaro/CountryCodePicker$PhoneNumberType;");
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.PhoneNumberType> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// Handle of the Java enum class, resolved through _members.
			/// </summary>
			internal static IntPtr class_ref {
				get {
					return _members.JniPeerType.PeerReference.Handle;
				}
			}

			/// <summary>
			/// Binds the JNI class name to this type; all field and method access in the class goes
			/// through it.
			/// </summary>
			static readonly JniPeerMembers _members = new XAPeerMembers ("com/teldaro/CountryCodePicker$PhoneNumberType", typeof (PhoneNumberType));

			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			public override global::Java.Interop.JniPeerMembers? JniPeerMembers {
				get {
					return _members;
				}
			}

			/// <summary>
			/// For an enum the threshold class is the enum class itself, unlike the invoker above,
			/// which uses the wrapped object's runtime class.
			/// </summary>
			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override IntPtr ThresholdClass {
				get {
					return _members.JniPeerType.PeerReference.Handle;
				}
			}

			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override global::System.Type ThresholdType {
				get {
					return _members.ManagedPeerType;
				}
			}

			/// <summary>
			/// Used when wrapping an existing Java reference; with this constructor internal, C#
			/// callers outside the assembly cannot create new constants.
			/// </summary>
			internal PhoneNumberType (IntPtr javaReference, JniHandleOwnership transfer) : base (javaReference, transfer) {}

			/// <summary>
			/// Maps a constant name such as "MOBILE" to its instance by calling Java's static
			/// valueOf. The name must match exactly; an unknown name makes Java throw
			/// IllegalArgumentException.
			/// </summary>
			[global::Android.Runtime.Register ("valueOf", "(Ljava/lang/String;)Lcom/teldaro/CountryCodePicker$PhoneNumberType;", "")]
			public static unsafe global::Com.Teldaro.CountryCodePicker.PhoneNumberType? ValueOf (string? name)
			{
				// Creates a Java string as a local reference that this method owns and must
				// release.
				IntPtr native_name = JNIEnv.NewString (name);
				try {
					JniArgumentValue* __args = stackalloc JniArgumentValue [1];
					__args [0] = new JniArgumentValue (native_name);
					var __rm = _members.StaticMethods.InvokeObjectMethod ("valueOf.(Ljava/lang/String;)Lcom/teldaro/CountryCodePicker$PhoneNumberType;", __args);
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.PhoneNumberType> (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
					// Runs whether the call returns or throws, so the Java string is always
					// released.
					JNIEnv.DeleteLocalRef (native_name);
				}
			}

			/// <summary>
			/// Calls Java's values(), which returns a fresh array each time, in declaration order.
			/// </summary>
			[global::Android.Runtime.Register ("values", "()[Lcom/teldaro/CountryCodePicker$PhoneNumberType;", "")]
			public static unsafe global::Com.Teldaro.CountryCodePicker.PhoneNumberType[]? Values ()
			{
				var __rm = _members.StaticMethods.InvokeObjectMethod ("values.()[Lcom/teldaro/CountryCodePicker$PhoneNumberType;", null);
				// GetArray takes ownership of the returned local reference and wraps each element
				// as a PhoneNumberType.
				return (global::Com.Teldaro.CountryCodePicker.PhoneNumberType[]?) JNIEnv.GetArray (__rm.Handle, JniHandleOwnership.TransferLocalRef, typeof (global::Com.Teldaro.CountryCodePicker.PhoneNumberType));
			}
		}

		/// <summary>
		/// Follows the same pattern as PhoneNumberType, for the Java TextGravity enum.
		/// </summary>
		[global::Android.Runtime.Register ("com/teldaro/CountryCodePicker$TextGravity", DoNotGenerateAcw=true)]
		public sealed class TextGravity : global::Java.Lang.Enum {

			/// <summary>
			/// Properties are read live from Java; for example, Center reads the static field
			/// CENTER on each access.
			/// </summary>
			[global::Android.Runtime.Register ("CENTER")]
			public static global::Com.Teldaro.CountryCodePicker.TextGravity? Center {
				get {
					var __v = _members.StaticFields.GetObjectValue ("CENTER.Lcom/teldaro/CountryCodePicker$TextGravity;");
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.TextGravity> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("LEFT")]
			public static global::Com.Teldaro.CountryCodePicker.TextGravity? Left {
				get {
					var __v = _members.StaticFields.GetObjectValue ("LEFT.Lcom/teldaro/CountryCodePicker$TextGravity;");
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.TextGravity> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("RIGHT")]
			public static global::Com.Teldaro.CountryCodePicker.TextGravity? Right {
				get {
					var __v = _members.StaticFields.GetObjectValue ("RIGHT.Lcom/teldaro/CountryCodePicker$TextGravity;");
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.TextGravity> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			internal static IntPtr class_ref {
				get {
					return _members.JniPeerType.PeerReference.Handle;
				}
			}

			static readonly JniPeerMembers _members = new XAPeerMembers ("com/teldaro/CountryCodePicker$TextGravity", typeof (TextGravity));

			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			public override global::Java.Interop.JniPeerMembers? JniPeerMembers {
				get {
					return _members;
				}
			}

			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override IntPtr ThresholdClass {
				get {
					return _members.JniPeerType.PeerReference.Handle;
				}
			}

			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override global::System.Type ThresholdType {
				get {
					return _members.ManagedPeerType;
				}
			}

			internal TextGravity (IntPtr javaReference, JniHandleOwnership transfer) : base (javaReference, transfer) {}

			[global::Android.Runtime.Register ("valueOf", "(Ljava/lang/String;)Lcom/teldaro/CountryCodePicker$TextGravity;", "")]
			public static unsafe global::Com.Teldaro.CountryCodePicker.TextGravity? ValueOf (string? name)
			{
				// Same ownership rule as PhoneNumberType.ValueOf: the local Java string is deleted
				// in the finally block.
				IntPtr native_name = JNIEnv.NewString (name);
				try {
					JniArgumentValue* __args = stackalloc JniArgumentValue [1];
					__args [0] = new JniArgumentValue (native_name);
					var __rm = _members.StaticMethods.InvokeObjectMethod ("valueOf.(Ljava/lang/String;)Lcom/teldaro/CountryCodePicker$TextGravity;", __args);
					return global::Java.Lang.Object.GetObject<global::Com.Teldaro.CountryCodePicker.TextGravity> (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
					JNIEnv.DeleteLocalRef (native_name);
				}
			}

			/// <summary>
			/// Returns the Java constants as a new managed array in declaration order.
			/// </summary>
			[global::Android.Runtime.Register ("values", "()[Lcom/teldaro/CountryCodePicker$TextGravity;", "")]
			public static unsafe global::Com.Teldaro.CountryCodePicker.TextGravity[]? Values ()
			{
				var __rm = _members.StaticMethods.InvokeObjectMethod ("values.()[Lcom/teldaro/CountryCodePicker$TextGravity;", null);
				return (global::Com.Teldaro.CountryCodePicker.TextGravity[]?) JNIEnv.GetArray (__rm.Handle, JniHandleOwnership.TransferLocalRef, typeof (global::Com.Teldaro.CountryCodePicker.TextGravity));
			}
		}
	}
}
