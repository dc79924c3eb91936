/*
 * Exposes a Java typeface object and its nested icon enum to .NET, and answers each query by
 * calling into the Java side through JNI. A static member table, built once in the static
 * constructor, resolves every field and method by a "name.signature" key. Each property getter
 * invokes the matching Java getter on the wrapped object and turns the returned local reference
 * into a .NET string, collection, number or peer object. GetIcon also passes a string argument.
 * The nested Icon class reads its enum constants from static Java fields in the same way.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using Android.Runtime;
using Java.Interop;

namespace Com.Elretia.Typeface {

	[Register ("com/elretia/iconics/typeface/library/fontawesome/FontAwesome", DoNotGenerateAcw = true)]
	public sealed partial class FontAwesome : Java.Lang.Object, Com.Elretia.Iconics.Typeface.ITypeface {
		/// <summary>
		/// Shared by every member of the outer class; each lookup key passed to it must match a
		/// real Java field or method name plus its JNI signature, or the lookup fails at run time.
		/// </summary>
		static readonly JniPeerMembers _members;

		/// <summary>
		/// Reads the Java class's static INSTANCE field on every access rather than caching it, so
		/// the object always reflects whatever the Java side currently holds there.
		/// </summary>
		[Register ("INSTANCE")]
		public static FontAwesome Instance {
			get {
				// Key format is field name, a dot, then the JNI type signature of the field, here
				// an object of this same Java class.
				const string __id = "INSTANCE.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome;";
				var __v = _members.StaticFields.GetObjectValue (__id);
				// TransferLocalRef hands the local reference to the runtime, which releases it;
				// GetObject reuses a managed peer already bound to that Java object or builds one
				// through the (IntPtr, JniHandleOwnership) constructor below.
				return global::Java.Lang.Object.GetObject<FontAwesome> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		/// <summary>
		/// Raw handle of the Java class reference held by the member table, exposed to other code
		/// in this assembly.
		/// </summary>
		internal static IntPtr class_ref {
			get { return _members.JniPeerType.PeerReference.Handle; }
		}

		/// <summary>
		/// Hands the binding runtime this class's member table so inherited Java.Lang.Object
		/// machinery resolves members against the same Java class.
		/// </summary>
		[DebuggerBrowsable (DebuggerBrowsableState.Never)]
		[EditorBrowsable (EditorBrowsableState.Never)]
		public override JniPeerMembers JniPeerMembers {
			get { return _members; }
		}

		/// <summary>
		/// Java class the runtime compares against when dispatching calls on this peer; it comes
		/// from the same member table, so it cannot drift from the registered class name.
		/// </summary>
		[DebuggerBrowsable (DebuggerBrowsableState.Never)]
		[EditorBrowsable (EditorBrowsableState.Never)]
		protected override IntPtr ThresholdClass {
			get { return _members.JniPeerType.PeerReference.Handle; }
		}

		/// <summary>
		/// Managed counterpart of ThresholdClass, taken from the type given to the member table in
		/// the static constructor.
		/// </summary>
		[DebuggerBrowsable (DebuggerBrowsableState.Never)]
		[EditorBrowsable (EditorBrowsableState.Never)]
		protected override Type ThresholdType {
			get { return _members.ManagedPeerType; }
		}

		/// <summary>
		/// Used when wrapping an existing Java object, for example by GetObject in Instance;
		/// transfer says whether this peer takes over the passed reference.
		/// </summary>
		internal FontAwesome (IntPtr javaReference, JniHandleOwnership transfer) : base (javaReference, transfer)
		{
		}

		/// <summary>
		/// Runs before any static or instance member is touched, so _members is always set by the
		/// time a getter uses it.
		/// </summary>
		static FontAwesome ()
		{
			// The class path must match the Java class exactly, and the type argument ties lookups
			// back to this managed type.
			_members = new XAPeerMembers ("com/elretia/iconics/typeface/library/fontawesome/FontAwesome", typeof (FontAwesome));
		}

		public unsafe string Author {
			[Register ("getAuthor", "()Ljava/lang/String;", "")]
			get {
				const string __id = "getAuthor.()Ljava/lang/String;";
				// Passing null means the Java method takes no arguments; the call dispatches
				// through the Java object's own getAuthor implementation.
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				// Converts the returned java.lang.String to a .NET string and releases the local
				// reference in the same step.
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		/// <summary>
		/// Returns a dictionary keyed by string with Java Character values, built from the
		/// java.util.Map that getCharacters returns.
		/// </summary>
		public unsafe IDictionary<string, Java.Lang.Character> Characters {
			[Register ("getCharacters", "()Ljava/util/Map;", "")]
			get {
				const string __id = "getCharacters.()Ljava/util/Map;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				// FromJniHandle wraps the Map handle as an IDictionary and takes ownership of the
				// local reference.
				return JavaDictionary<string, Java.Lang.Character>.FromJniHandle (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		public unsafe string Description {
			[Register ("getDescription", "()Ljava/lang/String;", "")]
			get {
				const string __id = "getDescription.()Ljava/lang/String;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		public unsafe string FontName {
			[Register ("getFontName", "()Ljava/lang/String;", "")]
			get {
				const string __id = "getFontName.()Ljava/lang/String;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		/// <summary>
		/// An int result comes back as a plain value, so unlike the string getters there is no
		/// reference to convert or release.
		/// </summary>
		public unsafe int FontRes {
			[Register ("getFontRes", "()I", "")]
			get {
				// "()I" is the JNI signature for a method with no parameters returning int.
				const string __id = "getFontRes.()I";
				var __rm = _members.InstanceMethods.InvokeAbstractInt32Method (__id, this, null);
				return __rm;
			}
		}

		/// <summary>
		/// Returns the Java getIconCount result as is; nothing here checks it against the size of
		/// Icons or Characters.
		/// </summary>
		public unsafe int IconCount {
			[Register ("getIconCount", "()I", "")]
			get {
				const string __id = "getIconCount.()I";
				var __rm = _members.InstanceMethods.InvokeAbstractInt32Method (__id, this, null);
				return __rm;
			}
		}

		/// <summary>
		/// Returns the Java getIcons list wrapped as an IList of strings.
		/// </summary>
		public unsafe IList<string> Icons {
			[Register ("getIcons", "()Ljava/util/List;", "")]
			get {
				const string __id = "getIcons.()Ljava/util/List;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				// FromJniHandle takes over the local reference to the returned java.util.List.
				return JavaList<string>.FromJniHandle (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		public unsafe string License {
			[Register ("getLicense", "()Ljava/lang/String;", "")]
			get {
				const string __id = "getLicense.()Ljava/lang/String;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		public unsafe string LicenseUrl {
			[Register ("getLicenseUrl", "()Ljava/lang/String;", "")]
			get {
				const string __id = "getLicenseUrl.()Ljava/lang/String;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		public unsafe string MappingPrefix {
			[Register ("getMappingPrefix", "()Ljava/lang/String;", "")]
			get {
				const string __id = "getMappingPrefix.()Ljava/lang/String;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		/// <summary>
		/// Returns the Android Typeface object that the Java getRawTypeface method gives back, as a
		/// managed peer.
		/// </summary>
		public unsafe Android.Graphics.Typeface RawTypeface {
			[Register ("getRawTypeface", "()Landroid/graphics/Typeface;", "")]
			get {
				const string __id = "getRawTypeface.()Landroid/graphics/Typeface;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				// Same peer lookup as in Instance, applied to the returned
				// android.graphics.Typeface reference.
				return global::Java.Lang.Object.GetObject<Android.Graphics.Typeface> (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		public unsafe string Url {
			[Register ("getUrl", "()Ljava/lang/String;", "")]
			get {
				const string __id = "getUrl.()Ljava/lang/String;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		public unsafe string Version {
			[Register ("getVersion", "()Ljava/lang/String;", "")]
			get {
				const string __id = "getVersion.()Ljava/lang/String;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		/// <summary>
		/// Looks up a single icon by its string key through the Java getIcon method and returns the
		/// result as an IIcon peer.
		/// </summary>
		[Register ("getIcon", "(Ljava/lang/String;)Lcom/elretia/iconics/typeface/IIcon;", "")]
		public unsafe Com.Elretia.Iconics.Typeface.IIcon GetIcon (string key)
		{
			const string __id = "getIcon.(Ljava/lang/String;)Lcom/elretia/iconics/typeface/IIcon;";
			// Creates a Java string holding the key as a local reference; it has to outlive the
			// call, and the finally block releases it.
			IntPtr native_key = JNIEnv.NewString (key);
			try {
				// One stack-allocated argument slot, matching the single String parameter in the
				// JNI signature; it lives only for this call.
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				__args [0] = new JniArgumentValue (native_key);
				// Any Java exception raised here still passes through the finally block, so
				// native_key is released on both success and failure.
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, __args);
				return global::Java.Lang.Object.GetObject<Com.Elretia.Iconics.Typeface.IIcon> (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			} finally {
				// Frees the local reference for the key so repeated lookups do not build up local
				// references on the JNI frame.
				JNIEnv.DeleteLocalRef (native_key);
			}
		}

		[Register ("com/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon", DoNotGenerateAcw = true)]
		public sealed partial class Icon : Java.Lang.Enum, Com.Elretia.Iconics.Typeface.IIcon {
			/// <summary>
			/// The nested class's own member table, separate from the outer field of the same name;
			/// GetIconField reads enum constants through it.
			/// </summary>
			static readonly JniPeerMembers _members;

			/// <summary>
			/// A plain managed auto-property stored on this peer only; setting it does not change
			/// anything on the Java enum constant.
			/// </summary>
			public string Name { get; set; }

			/// <summary>
			/// Shared reader behind every constant property: it appends the nested enum's type
			/// signature to the given field name and wraps the static field value as an Icon peer.
			/// </summary>
			static Icon GetIconField (string fieldName)
			{
				// For example, fieldName "faw_ad" gives the key
				// "faw_ad.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;",
				// that is, field name, dot, then the enum's JNI type.
				var __v = _members.StaticFields.GetObjectValue (fieldName + ".Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
				return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}

			/// <summary>
			/// Each constant property reads its Java static field anew on every get; the string
			/// passed in must equal the Register name or the field lookup fails.
			/// </summary>
			[Register ("faw_ad")]
			public static Icon FawAd {
				get { return GetIconField ("faw_ad"); }
			}

			[Register ("faw_address_book")]
			public static Icon FawAddressBook {
				get { return GetIconField ("faw_address_book"); }
			}

			[Register ("faw_address_card")]
			public static Icon FawAddressCard {
				get { return GetIconField ("faw_address_card"); }
			}

			[Register ("faw_adjust")]
			public static Icon FawAdjust {
				get { return GetIconField ("faw_adjust"); }
			}

			[Register ("faw_air_freshener")]
			public static Icon FawAirFreshener {
				get { return GetIconField ("faw_air_freshener"); }
			}

			[Register ("faw_align_center")]
			public static Icon FawAlignCenter {
				get { return GetIconField ("faw_align_center"); }
			}

			[Register ("faw_align_justify")]
			public static Icon FawAlignJustify {
				get { return GetIconField ("faw_align_justify"); }
			}

			[Register ("faw_align_left")]
			public static Icon FawAlignLeft {
				get { return GetIconField ("faw_align_left"); }
			}

			[Register ("faw_align_right")]
			public static Icon FawAlignRight {
				get { return GetIconField ("faw_align_right"); }
			}

			[Register ("faw_allergies")]
			public static Icon FawAllergies {
				get { return GetIconField ("faw_allergies"); }
			}

			[Register ("faw_ambulance")]
			public static Icon FawAmbulance {
				get { return GetIconField ("faw_ambulance"); }
			}

			/// <summary>
			/// Long field names go through the same path; only the exact text passed to
			/// GetIconField matters for the lookup.
			/// </summary>
			[Register ("faw_american_sign_language_interpreting")]
			public static Icon FawAmericanSignLanguageInterpreting {
				get { return GetIconField ("faw_american_sign_language_interpreting"); }
			}

			[Register ("faw_anchor")]
			public static Icon FawAnchor {
				get { return GetIconField ("faw_anchor"); }
			}

			[Register ("faw_angle_double_down")]
			public static Icon FawAngleDoubleDown {
				get { return GetIconField ("faw_angle_double_down"); }
			}

			[Register ("faw_angle_double_left")]
			public static Icon FawAngleDoubleLeft {
				get { return GetIconField ("faw_angle_double_left"); }
			}

			[Register ("faw_angle_double_right")]
			public static Icon FawAngleDoubleRight {
				get { return GetIconField ("faw_angle_double_right"); }
			}

			[Register ("faw_angle_double_up")]
			public static Icon FawAngleDoubleUp {
				get { return GetIconField ("faw_angle_double_up"); }
			}

			[Register ("faw_angle_down")]
			public static Icon FawAngleDown {
				get { return GetIconField ("faw_angle_down"); }
			}

			[Register ("faw_angle_left")]
			public static Icon FawAngleLeft {
				get { return GetIconField ("faw_angle_left"); }
			}

			[Register ("faw_angle_right")]
			public static Icon FawAngleRight {
				get { return GetIconField ("faw_angle_right"); }
			}

			[Register ("faw_angle_up")]
			public static Icon FawAngleUp {
				get { return GetIconField ("faw_angle_up"); }
			}

			[Register ("faw_angry")]
			public static Icon FawAngry {
				get { return GetIconField ("faw_angry"); }
			}

			[Register ("faw_ankh")]
			public static Icon FawAnkh {
				get { return GetIconField ("faw_ankh"); }
			}

			[Register ("faw_apple_alt")]
			public static Icon FawAppleAlt {
				get { return GetIconField ("faw_apple_alt"); }
			}

			[Register ("faw_archive")]
			public static Icon FawArchive {
				get { return GetIconField ("faw_archive"); }
			}

			[Register ("faw_archway")]
			public static Icon FawArchway {
				get { return GetIconField ("faw_archway"); }
			}

			[Register ("faw_arrows_alt")]
			public static Icon FawArrowsAlt {
				get { return GetIconField ("faw_arrows_alt"); }
			}

			[Register ("faw_arrows_alt_h")]
			public static Icon FawArrowsAltH {
				get { return GetIconField ("faw_arrows_alt_h"); }
			}

			[Register ("faw_arrows_alt_v")]
			public static Icon FawArrowsAltV {
				get { return GetIconField ("faw_arrows_alt_v"); }
			}

			[Register ("faw_arrow_alt_circle_down")]
			public static Icon FawArrowAltCircleDown {
				get { return GetIconField ("faw_arrow_alt_circle_down"); }
			}

			[Register ("faw_arrow_alt_circle_left")]
			public static Icon FawArrowAltCircleLeft {
				get { return GetIconField ("faw_arrow_alt_circle_left"); }
			}

			[Register ("faw_arrow_alt_circle_right")]
			public static Icon FawArrowAltCircleRight {
				get { return GetIconField ("faw_arrow_alt_circle_right"); }
			}

			[Register ("faw_arrow_alt_circle_up")]
			public static Icon FawArrowAltCircleUp {
				get { return GetIconField ("faw_arrow_alt_circle_up"); }
			}

			[Register ("faw_arrow_circle_down")]
			public static Icon FawArrowCircleDown {
				get { return GetIconField ("faw_arrow_circle_down"); }
			}

			[Register ("faw_arrow_circle_left")]
			public static Icon FawArrowCircleLeft {
				get { return GetIconField ("faw_arrow_circle_left"); }
			}

			[Register ("faw_arrow_circle_right")]
			public static Icon FawArrowCircleRight {
				get { return GetIconField ("faw_arrow_circle_right"); }
			}

			[Register ("faw_arrow_circle_up")]
			public static Icon FawArrowCircleUp {
				get { return GetIconField ("faw_arrow_circle_up"); }
			}

			[Register ("faw_arrow_down")]
			public static Icon FawArrowDown {
				get { return GetIconField ("faw_arrow_down"); }
			}

			[Register ("faw_arrow_left")]
			public static Icon FawArrowLeft {
				get { return GetIconField ("faw_arrow_left"); }
			}

			[Register ("faw_arrow_right")]
			public static Icon FawArrowRight {
				get { return GetIconField ("faw_arrow_right"); }
			}

			[Register ("faw_arrow_up")]
			public static Icon FawArrowUp {
				get { return GetIconField ("faw_arrow_up"); }
			}

			[Register ("faw_assistive_listening_systems")]
			public static Icon FawAssistiveListeningSystems {
				get { return GetIconField ("faw_assistive_listening_systems"); }
			}

			[Register ("faw_asterisk")]
			public static Icon FawAsterisk {
				get { return GetIconField ("faw_asterisk"); }
			}

			[Register ("faw_at")]
			public static Icon FawAt {
				get { return GetIconField ("faw_at"); }
			}

			[Register ("faw_atlas")]
			public static Icon FawAtlas {
				get { return GetIconField ("faw_atlas"); }
			}

			[Register ("faw_atom")]
			public static Icon FawAtom {
				get { return GetIconField ("faw_atom"); }
			}

			[Register ("faw_audio_description")]
			public static Icon FawAudioDescription {
				get { return GetIconField ("faw_audio_description"); }
			}

			[Register ("faw_award")]
			public static Icon FawAward {
				get { return GetIconField ("faw_award"); }
			}

			[Register ("faw_baby")]
			public static Icon FawBaby {
				get { return GetIconField ("faw_baby"); }
			}

			[Register ("faw_baby_carriage")]
			public static Icon FawBabyCarriage {
				get { return GetIconField ("faw_baby_carriage"); }
			}

			/// <summary>
			/// Last constant shown here; a new one needs a Register name and a GetIconField
			/// argument that both match the Java enum's field exactly.
			/// </summary>
			[Register ("faw_backspace")]
			public static Icon FawBackspace {
				get { return GetIconField ("faw_backspace"); }
			}
		}
	}
}
