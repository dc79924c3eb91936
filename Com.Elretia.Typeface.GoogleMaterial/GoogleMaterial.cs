/*
 * Exposes a Java icon-font typeface object and its icon enum to C# by forwarding every bound
 * property and method over JNI. GoogleMaterial wraps the Java object stored in the static field
 * INSTANCE. Each getter looks up a Java method by name and JNI signature through the shared
 * _members table, invokes it on the wrapped object, and turns the returned local reference into a
 * managed string, collection or wrapper. GetIcon is the one call that passes an argument, so it
 * alone must create and free a Java string. The nested Icon type reads Java enum constants from
 * static fields. Nothing is cached here, so every access crosses JNI again.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using Android.Runtime;
using Java.Interop;

namespace Com.Elretia.Typeface
{
	[global::Android.Runtime.Register ("com/elretia/iconics/typeface/library/googlematerial/GoogleMaterial", DoNotGenerateAcw=true)]
	public sealed unsafe partial class GoogleMaterial : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
		/// <summary>
		/// Lookup table for the Java class, keyed by the slash-separated class name. Every field
		/// read and method call on GoogleMaterial resolves its JNI ID through this object, so the
		/// class string must match the Java class exactly or every lookup fails at run time.
		/// </summary>
		static readonly JniPeerMembers _members = new XAPeerMembers ("com/elretia/iconics/typeface/library/googlematerial/GoogleMaterial", typeof (GoogleMaterial));

		/// <summary>
		/// The Register name ties this property to the Java static field INSTANCE. The getter reads
		/// that field on each access instead of holding a managed copy.
		/// </summary>
		[Register ("INSTANCE")]
		public static global::Com.Elretia.Typeface.GoogleMaterial Instance {
			// The key is the field name, a dot, and the field's JNI type descriptor ("L" + class
			// path + ";"). TransferLocalRef hands the local reference to GetObject, which takes
			// over releasing it, so this line must not free it again.
			get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial> (_members.StaticFields.GetObjectValue ("INSTANCE.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial;").Handle, JniHandleOwnership.TransferLocalRef); }
		}

		/// <summary>
		/// The new modifier hides the base class's class_ref. Code inside this assembly that asks
		/// for the class handle therefore gets GoogleMaterial's Java class rather than
		/// java.lang.Object's.
		/// </summary>
		internal static new IntPtr class_ref {
			// Resolved from _members, so it names the same Java class as every member lookup
			// below.
			get { return _members.JniPeerType.PeerReference.Handle; }
		}

		/// <summary>
		/// Hidden from the debugger and from IntelliSense because it is runtime plumbing, not part
		/// of the typeface API.
		/// </summary>
		[DebuggerBrowsable (DebuggerBrowsableState.Never)]
		[EditorBrowsable (EditorBrowsableState.Never)]
		public override global::Java.Interop.JniPeerMembers JniPeerMembers {
			// Returning the static table makes the base Java.Lang.Object use this class's field
			// and method IDs for calls on this instance.
			get { return _members; }
		}

		/// <summary>
		/// Kept out of tooling views like JniPeerMembers above.
		/// </summary>
		[DebuggerBrowsable (DebuggerBrowsableState.Never)]
		[EditorBrowsable (EditorBrowsableState.Never)]
		protected override IntPtr ThresholdClass {
			// Gives the same Java class handle as class_ref, so the base class compares against
			// this binding's own Java class.
			get { return _members.JniPeerType.PeerReference.Handle; }
		}

		/// <summary>
		/// Hidden from tooling like the two overrides above.
		/// </summary>
		[DebuggerBrowsable (DebuggerBrowsableState.Never)]
		[EditorBrowsable (EditorBrowsableState.Never)]
		protected override global::System.Type ThresholdType {
			get { return _members.ManagedPeerType; }
		}

		/// <summary>
		/// This is the constructor the runtime uses to wrap an existing Java reference; the
		/// transfer argument says who owns and releases the handle. It is internal, so code outside
		/// this assembly gets instances through Instance or from objects Java returns.
		/// </summary>
		internal GoogleMaterial (IntPtr javaReference, JniHandleOwnership transfer) : base (javaReference, transfer) {}

		/// <summary>
		/// Each string property from here on follows the same pattern: invoke a no-argument Java
		/// getter, then convert the returned java.lang.String.
		/// </summary>
		public string Author {
			[Register ("getAuthor", "()Ljava/lang/String;", "")]
			get {
				// The ID is method name, a dot, and the JNI signature. "()Ljava/lang/String;"
				// reads as no parameters, returning a String. A wrong signature would make the
				// method lookup fail at run time.
				const string __id = "getAuthor.()Ljava/lang/String;";
				// The "Abstract" invoke dispatches virtually on the wrapped object, so the Java
				// object's own implementation of the interface method runs. A null argument
				// pointer means no arguments.
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				// GetString builds a managed string from the Java string. TransferLocalRef lets it
				// release the local reference, so repeated reads do not fill the JNI local
				// reference table.
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		/// <summary>
		/// Backed by the Java getCharacters method, which returns a java.util.Map. It surfaces here
		/// as a dictionary keyed by string with java.lang.Character values.
		/// </summary>
		public System.Collections.Generic.IDictionary<string, global::Java.Lang.Character> Characters {
			[Register ("getCharacters", "()Ljava/util/Map;", "")]
			get {
				const string __id = "getCharacters.()Ljava/util/Map;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				// FromJniHandle wraps the returned map handle and takes ownership of the local
				// reference through TransferLocalRef.
				return global::Android.Runtime.JavaDictionary<string, global::Java.Lang.Character>.FromJniHandle (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		/// <summary>
		/// Same no-argument String getter pattern as Author, bound to getDescription.
		/// </summary>
		public string Description {
			[Register ("getDescription", "()Ljava/lang/String;", "")]
			get {
				const string __id = "getDescription.()Ljava/lang/String;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		/// <summary>
		/// Same String getter pattern, bound to getFontName.
		/// </summary>
		public string FontName {
			[Register ("getFontName", "()Ljava/lang/String;", "")]
			get {
				const string __id = "getFontName.()Ljava/lang/String;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		/// <summary>
		/// The int getters return a primitive, so there is no Java reference to convert or release.
		/// </summary>
		public int FontRes {
			[Register ("getFontRes", "()I", "")]
			get {
				// "()I" is the JNI signature for no parameters returning int.
				const string __id = "getFontRes.()I";
				// InvokeAbstractInt32Method returns the Java int value directly as a C# int.
				var __rm = _members.InstanceMethods.InvokeAbstractInt32Method (__id, this, null);
				return __rm;
			}
		}

		/// <summary>
		/// The only bound method that takes an argument. The key is handed to Java getIcon, and the
		/// result is wrapped as the IIcon interface, not as the concrete Icon enum.
		/// </summary>
		[Register ("getIcon", "(Ljava/lang/String;)Lcom/elretia/iconics/typeface/IIcon;", "")]
		public unsafe global::Com.Elretia.Iconics.Typeface.IIcon GetIcon (string key)
		{
			// The signature "(Ljava/lang/String;)Lcom/elretia/iconics/typeface/IIcon;" declares
			// one String parameter and an IIcon return type.
			const string __id = "getIcon.(Ljava/lang/String;)Lcom/elretia/iconics/typeface/IIcon;";
			// The managed key must become a Java string before it can be passed, which creates a
			// local reference this method owns.
			IntPtr native_key = JNIEnv.NewString (key);
			// The try starts right after the string is created, so the finally block frees it
			// whether the call returns or throws.
			try {
				// JNI arguments go in a contiguous array. A single stack slot is enough for the
				// one parameter, and it lives only until this method returns.
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				// Slot 0 carries the Java string handle in the position that matches the String
				// parameter in the signature.
				__args [0] = new JniArgumentValue (native_key);
				// Passing the argument array instead of null is what separates this call from the
				// no-argument getters.
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, __args);
				// GetObject takes ownership of the returned local reference and gives back a
				// managed IIcon for it.
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Iconics.Typeface.IIcon> (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			} finally {
				JNIEnv.DeleteLocalRef (native_key);
			}
		}

		/// <summary>
		/// Same int getter pattern as FontRes, bound to getIconCount.
		/// </summary>
		public int IconCount {
			[Register ("getIconCount", "()I", "")]
			get {
				const string __id = "getIconCount.()I";
				var __rm = _members.InstanceMethods.InvokeAbstractInt32Method (__id, this, null);
				return __rm;
			}
		}

		/// <summary>
		/// Backed by Java getIcons, which returns a java.util.List. It surfaces as a list of
		/// strings.
		/// </summary>
		public System.Collections.Generic.IList<string> Icons {
			[Register ("getIcons", "()Ljava/util/List;", "")]
			get {
				const string __id = "getIcons.()Ljava/util/List;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				// FromJniHandle wraps the list handle and, through TransferLocalRef, takes over
				// releasing the local reference.
				return global::Android.Runtime.JavaList<string>.FromJniHandle (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		/// <summary>
		/// Same String getter pattern, bound to getLicense.
		/// </summary>
		public string License {
			[Register ("getLicense", "()Ljava/lang/String;", "")]
			get {
				const string __id = "getLicense.()Ljava/lang/String;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		/// <summary>
		/// Same String getter pattern, bound to getLicenseUrl.
		/// </summary>
		public string LicenseUrl {
			[Register ("getLicenseUrl", "()Ljava/lang/String;", "")]
			get {
				const string __id = "getLicenseUrl.()Ljava/lang/String;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		/// <summary>
		/// Same String getter pattern, bound to getMappingPrefix.
		/// </summary>
		public string MappingPrefix {
			[Register ("getMappingPrefix", "()Ljava/lang/String;", "")]
			get {
				const string __id = "getMappingPrefix.()Ljava/lang/String;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		/// <summary>
		/// Returns the Java Typeface object behind the font as an Android.Graphics.Typeface
		/// wrapper, not as a string.
		/// </summary>
		public global::Android.Graphics.Typeface RawTypeface {
			[Register ("getRawTypeface", "()Landroid/graphics/Typeface;", "")]
			get {
				// The return descriptor "Landroid/graphics/Typeface;" must name the Android
				// Typeface class for the method lookup to match.
				const string __id = "getRawTypeface.()Landroid/graphics/Typeface;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				// GetObject wraps the returned handle as a Typeface and takes ownership of the
				// local reference.
				return global::Java.Lang.Object.GetObject<global::Android.Graphics.Typeface> (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		/// <summary>
		/// Same String getter pattern, bound to getUrl.
		/// </summary>
		public string Url {
			[Register ("getUrl", "()Ljava/lang/String;", "")]
			get {
				const string __id = "getUrl.()Ljava/lang/String;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		/// <summary>
		/// Same String getter pattern, bound to getVersion.
		/// </summary>
		public string Version {
			[Register ("getVersion", "()Ljava/lang/String;", "")]
			get {
				const string __id = "getVersion.()Ljava/lang/String;";
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
				return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}

		[global::Android.Runtime.Register ("com/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon", DoNotGenerateAcw=true)]
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {
			/// <summary>
			/// Icon declares its own _members for the nested Java class, whose name ends in
			/// "$Icon". Inside Icon this field hides the outer GoogleMaterial._members, so every
			/// field read below resolves against the enum class and not the typeface class.
			/// </summary>
			static readonly JniPeerMembers _members = new XAPeerMembers ("com/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon", typeof (Icon));

			/// <summary>
			/// A plain auto-property with no Register attribute and no JNI call. Its value lives
			/// only in this managed wrapper and is never read from or written to the Java enum.
			/// </summary>
			public string Name { get; set; }
			/// <summary>
			/// Every static property from here on reads the enum constant whose Java field name
			/// matches its Register name. The C# name drops the underscores and capitalises each
			/// segment: "gmd_10k" becomes Gmd10k.
			/// </summary>
			[Register ("gmd_10k")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd10k {
				// Each access reads the static field again and wraps it; GetObject takes ownership
				// of the local reference through TransferLocalRef.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_10k.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_10mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd10mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_10mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_11mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd11mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_11mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_12mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd12mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_12mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_13mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd13mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_13mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_14mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd14mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_14mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_15mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd15mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_15mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_16mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd16mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_16mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_17mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd17mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_17mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_18mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd18mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_18mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_19mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd19mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_19mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// The order of these properties does not matter, because each one looks up its
			/// constant purely by field name. Gmd1k sits after Gmd19mp without changing either
			/// lookup.
			/// </summary>
			[Register ("gmd_1k")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd1k {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_1k.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// "gmd_1k_plus" maps to Gmd1kPlus: the segments "1k" and "plus" are joined and "plus"
			/// is capitalised.
			/// </summary>
			[Register ("gmd_1k_plus")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd1kPlus {
				// The field key must spell the Java name exactly, underscores included, even
				// though the C# property name drops them.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_1k_plus.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_20mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd20mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_20mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_21mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd21mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_21mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_22mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd22mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_22mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_23mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd23mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_23mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_24mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd24mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_24mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_2k")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd2k {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_2k.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_2k_plus")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd2kPlus {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_2k_plus.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_2mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd2mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_2mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// A name segment of digits alone stays as it is: "gmd_360" becomes Gmd360.
			/// </summary>
			[Register ("gmd_360")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd360 {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_360.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// "gmd_3d_rotation" becomes Gmd3dRotation; only the first letter of each segment after
			/// "gmd" is capitalised.
			/// </summary>
			[Register ("gmd_3d_rotation")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd3dRotation {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_3d_rotation.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_3k")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd3k {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_3k.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_3k_plus")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd3kPlus {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_3k_plus.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_3mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd3mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_3mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_4k")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd4k {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_4k.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_4k_plus")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd4kPlus {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_4k_plus.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_4mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd4mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_4mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_5g")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd5g {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_5g.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_5k")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd5k {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_5k.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_5k_plus")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd5kPlus {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_5k_plus.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_5mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd5mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_5mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_6k")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd6k {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_6k.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_6k_plus")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd6kPlus {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_6k_plus.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_6mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd6mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_6mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// "gmd_6_ft_apart" keeps all four segments, giving Gmd6FtApart. The lookup string
			/// keeps the underscores.
			/// </summary>
			[Register ("gmd_6_ft_apart")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd6FtApart {
				// Same read-and-wrap step as every other constant. Only the field name in the key
				// changes.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_6_ft_apart.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_7k")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd7k {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_7k.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_7k_plus")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd7kPlus {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_7k_plus.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_7mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd7mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_7mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_8k")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd8k {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_8k.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_8k_plus")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd8kPlus {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_8k_plus.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_8mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd8mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_8mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_9k")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd9k {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_9k.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_9k_plus")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd9kPlus {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_9k_plus.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_9mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon Gmd9mp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_9mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// The first purely alphabetic constant name. It maps the same way: "gmd_accessibility"
			/// becomes GmdAccessibility.
			/// </summary>
			[Register ("gmd_accessibility")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAccessibility {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_accessibility.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// "gmd_accessibility_new" becomes GmdAccessibilityNew. It is a separate Java field
			/// from gmd_accessibility, so each property returns its own constant.
			/// </summary>
			[Register ("gmd_accessibility_new")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAccessibilityNew {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_accessibility_new.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_accessible")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAccessible {
				// The descriptor after the dot names the nested enum class with "$", which is how
				// JNI spells an inner class. It has to match the type of the Java field for the
				// read to succeed.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_accessible.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
		}

	}
}
