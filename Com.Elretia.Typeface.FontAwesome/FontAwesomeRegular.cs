/*
 * Gives .NET code access, through JNI, to a Java typeface object and to its nested Java enum of
 * icons, so managed code can read font metadata and icon constants that live on the Java side. A
 * FontAwesomeRegular is reached through the static Instance field read, because its only
 * constructor is internal. Each property or method makes a fresh JNI call through the class's
 * shared _members table and turns the returned reference into a .NET string, collection or
 * wrapper. The nested Icon enum works the same way against its own _members table. C# static
 * initialization builds each table before any member runs.
 */
using System;
using System.Collections.Generic;
using Android.Runtime;
using Java.Interop;

namespace Com.Elretia.Typeface
{
	/// <summary>
	/// Binds the managed type to the Java class named in the attribute, with packages separated by
	/// slashes. DoNotGenerateAcw=true marks it as a wrapper over an existing Java class rather than
	/// a managed type that needs its own Java-side peer. The class is sealed and implements
	/// ITypeface by forwarding every member to the Java object.
	/// </summary>
	[global::Android.Runtime.Register ("com/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular", DoNotGenerateAcw=true)]
	public sealed class FontAwesomeRegular : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
		/// <summary>
		/// Shared per-class JNI lookup table that resolves the Java class, its static fields and
		/// its instance methods by name and signature. Every member of the outer class goes through
		/// it. It is assigned once in the static constructor, and readonly keeps it from being
		/// replaced afterwards.
		/// </summary>
		static readonly JniPeerMembers _members;

		/// <summary>
		/// Reads the Java static field INSTANCE on every access; nothing is cached on the managed
		/// side. The lookup key joins the field name and the JNI type descriptor with a dot:
		/// "INSTANCE.Lcom/.../FontAwesomeRegular;", where L...; denotes a reference to that class.
		/// TransferLocalRef hands the field's local reference to the wrapper, so the caller does
		/// not release it.
		/// </summary>
		[global::Android.Runtime.Register ("INSTANCE")]
		public static global::Com.Elretia.Typeface.FontAwesomeRegular Instance {
			get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular> (_members.StaticFields.GetObjectValue ("INSTANCE.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular;").Handle, JniHandleOwnership.TransferLocalRef); }
		}

		/// <summary>
		/// Exposes the raw JNI class handle held by _members for use inside this assembly. The
		/// handle belongs to the peer type, so callers must not delete it.
		/// </summary>
		internal static IntPtr class_ref {
			get { return _members.JniPeerType.PeerReference.Handle; }
		}

		/// <summary>
		/// The base Java.Lang.Object reads this override to find the lookup table for this class's
		/// Java members. It is hidden from the debugger and from editor completion because it
		/// serves the interop layer rather than callers.
		/// </summary>
		[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
		[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
		public override global::Java.Interop.JniPeerMembers JniPeerMembers {
			get { return _members; }
		}

		/// <summary>
		/// Reports the Java class handle that the base class treats as this binding's own class
		/// when it resolves member calls. It returns the same handle as class_ref.
		/// </summary>
		[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
		[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
		protected override IntPtr ThresholdClass {
			get { return _members.JniPeerType.PeerReference.Handle; }
		}

		/// <summary>
		/// Reports the managed type paired with the Java class above, taken from _members, so the
		/// base class can compare it with the runtime type of the instance.
		/// </summary>
		[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
		[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
		protected override global::System.Type ThresholdType {
			get { return _members.ManagedPeerType; }
		}

		/// <summary>
		/// Wraps an existing Java reference. The transfer value says whether the wrapper takes over
		/// the handle or makes its own reference to it. Being internal, it is the only way
		/// instances come into existence, so managed callers get a FontAwesomeRegular from Instance
		/// or from Java-returned values, not with new.
		/// </summary>
		internal FontAwesomeRegular (IntPtr javaReference, JniHandleOwnership transfer) : base (javaReference, transfer) {}

		/// <summary>
		/// Calls the Java getter getAuthor on every read.
		/// </summary>
		public unsafe string Author {
			[Register ("getAuthor", "()Ljava/lang/String;", "")]
			get {
				// The id joins the Java method name and its JNI signature: "()" means no
				// parameters, and Ljava/lang/String; means it returns a java.lang.String. The
				// lookup needs both parts to match.
				const string __id = "getAuthor.()Ljava/lang/String;";
				try {
					// The abstract-invoke path dispatches virtually on this Java object, so
					// whichever implementation the Java instance carries is the one that runs. A
					// null argument pointer means the method takes no arguments.
					var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
					// Converts the Java string to a .NET string. TransferLocalRef makes the
					// conversion release the local JNI reference it was handed.
					return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
				}
			}
		}

		/// <summary>
		/// Returns the Java Map from getCharacters, viewed as an IDictionary keyed by string with
		/// boxed Java.Lang.Character values.
		/// </summary>
		public unsafe global::System.Collections.Generic.IDictionary<string, global::Java.Lang.Character> Characters {
			[Register ("getCharacters", "()Ljava/util/Map;", "")]
			get {
				// The signature "()Ljava/util/Map;" has no parameters and returns a java.util.Map.
				// The generic key and value types are applied only on the managed side.
				const string __id = "getCharacters.()Ljava/util/Map;";
				try {
					var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
					// FromJniHandle wraps the returned Map reference as a JavaDictionary and,
					// under TransferLocalRef, takes charge of the local reference, so nothing here
					// deletes it.
					return global::Android.Runtime.JavaDictionary<string, global::Java.Lang.Character>.FromJniHandle (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
				}
			}
		}

		/// <summary>
		/// Each read makes a JNI call to getDescription and converts the result. Repeated reads
		/// cost a call each, so hold the value in a local if it is needed in a loop.
		/// </summary>
		public unsafe string Description {
			[Register ("getDescription", "()Ljava/lang/String;", "")]
			get {
				// "()Ljava/lang/String;" is the JNI form of a method that takes no arguments and
				// returns String. The same form is used by every string getter in this class.
				const string __id = "getDescription.()Ljava/lang/String;";
				try {
					var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
					return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
				}
			}
		}

		/// <summary>
		/// Forwards to the Java getter getFontName and returns its result as a .NET string, with
		/// the same conversion and reference handling as Author.
		/// </summary>
		public unsafe string FontName {
			[Register ("getFontName", "()Ljava/lang/String;", "")]
			get {
				// Method name and signature are looked up together. If either is renamed on the
				// Java side, the lookup fails at the first read rather than when the class loads.
				const string __id = "getFontName.()Ljava/lang/String;";
				try {
					var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
					return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
				}
			}
		}

		/// <summary>
		/// Returns the int from the Java getter getFontRes.
		/// </summary>
		public unsafe int FontRes {
			[Register ("getFontRes", "()I", "")]
			get {
				// "()I" means no arguments and an int result. Primitives cross JNI by value, so
				// there is no reference to release.
				const string __id = "getFontRes.()I";
				try {
					// The Int32 invoke variant returns the Java int directly as a C# int, which is
					// why the value is passed back unchanged.
					var __rm = _members.InstanceMethods.InvokeAbstractInt32Method (__id, this, null);
					return __rm;
				} finally {
				}
			}
		}

		/// <summary>
		/// Looks up one icon by its string key through the Java getIcon method and returns it as an
		/// IIcon wrapper.
		/// </summary>
		[Register ("getIcon", "(Ljava/lang/String;)Lcom/elretia/iconics/typeface/IIcon;", "")]
		public unsafe global::Com.Elretia.Iconics.Typeface.IIcon GetIcon (string key)
		{
			// The signature takes one java.lang.String and returns a reference of the Java
			// interface type com/elretia/iconics/typeface/IIcon.
			const string __id = "getIcon.(Ljava/lang/String;)Lcom/elretia/iconics/typeface/IIcon;";
			// Turns the managed key into a new Java string local reference. The finally block
			// below releases it after the call.
			IntPtr native_key = JNIEnv.NewString (key);
			try {
				// Reserves room for exactly one JNI argument on the stack, matching the one String
				// parameter in the signature, so no heap allocation is made for the call.
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				__args [0] = new JniArgumentValue (native_key);
				// Virtual dispatch on this Java object with the single key argument.
				var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, __args);
				// Wraps the returned reference as the managed IIcon interface. TransferLocalRef
				// passes the local reference to the wrapper.
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Iconics.Typeface.IIcon> (__rm.Handle, JniHandleOwnership.TransferLocalRef);
			} finally {
				// Deletes the key string's local reference whether the call returned or threw.
				// Without it, each call would hold one more JNI local reference until the current
				// native frame ends.
				JNIEnv.DeleteLocalRef (native_key);
			}
		}

		/// <summary>
		/// Calls the Java getIconCount on every read and returns its int.
		/// </summary>
		public unsafe int IconCount {
			[Register ("getIconCount", "()I", "")]
			get {
				// The "()I" signature is shared with getFontRes: no parameters, one int result.
				const string __id = "getIconCount.()I";
				try {
					var __rm = _members.InstanceMethods.InvokeAbstractInt32Method (__id, this, null);
					return __rm;
				} finally {
				}
			}
		}

		/// <summary>
		/// Returns the Java List from getIcons, viewed as an IList of strings.
		/// </summary>
		public unsafe global::System.Collections.Generic.IList<string> Icons {
			[Register ("getIcons", "()Ljava/util/List;", "")]
			get {
				// "()Ljava/util/List;" is a no-argument method returning java.util.List. The
				// element type string is fixed only on the managed side.
				const string __id = "getIcons.()Ljava/util/List;";
				try {
					var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
					// JavaList<string>.FromJniHandle wraps the returned List reference and takes
					// charge of the local reference under TransferLocalRef.
					return global::Android.Runtime.JavaList<string>.FromJniHandle (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
				}
			}
		}

		/// <summary>
		/// Forwards to the Java getter getLicense; the result is a .NET string.
		/// </summary>
		public unsafe string License {
			[Register ("getLicense", "()Ljava/lang/String;", "")]
			get {
				// The string-returning signature again, paired here with the name getLicense.
				const string __id = "getLicense.()Ljava/lang/String;";
				try {
					var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
					return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
				}
			}
		}

		/// <summary>
		/// Forwards to the Java getter getLicenseUrl. The value is returned as a plain string, not
		/// a Uri, so callers parse it themselves.
		/// </summary>
		public unsafe string LicenseUrl {
			[Register ("getLicenseUrl", "()Ljava/lang/String;", "")]
			get {
				// The Java method name is getLicenseUrl, in that casing; the lookup is
				// case-sensitive.
				const string __id = "getLicenseUrl.()Ljava/lang/String;";
				try {
					var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
					return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
				}
			}
		}

		/// <summary>
		/// Forwards to the Java getter getMappingPrefix and returns the converted string.
		/// </summary>
		public unsafe string MappingPrefix {
			[Register ("getMappingPrefix", "()Ljava/lang/String;", "")]
			get {
				// Name getMappingPrefix, no parameters, String result.
				const string __id = "getMappingPrefix.()Ljava/lang/String;";
				try {
					var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
					return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
				}
			}
		}

		/// <summary>
		/// Returns the Android Typeface object from getRawTypeface, wrapped as
		/// Android.Graphics.Typeface.
		/// </summary>
		public unsafe global::Android.Graphics.Typeface RawTypeface {
			[Register ("getRawTypeface", "()Landroid/graphics/Typeface;", "")]
			get {
				// The return descriptor Landroid/graphics/Typeface; is the platform Typeface
				// class, so the managed wrapper type is the platform binding for it.
				const string __id = "getRawTypeface.()Landroid/graphics/Typeface;";
				try {
					var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
					// GetObject builds the managed Typeface wrapper for the returned reference,
					// taking over the local reference through TransferLocalRef.
					return global::Java.Lang.Object.GetObject<global::Android.Graphics.Typeface> (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
				}
			}
		}

		/// <summary>
		/// Forwards to the Java getter getUrl, with the same call and conversion steps as the other
		/// string properties.
		/// </summary>
		public unsafe string Url {
			[Register ("getUrl", "()Ljava/lang/String;", "")]
			get {
				// Name getUrl, no parameters, String result.
				const string __id = "getUrl.()Ljava/lang/String;";
				try {
					var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
					return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
				}
			}
		}

		/// <summary>
		/// Forwards to the Java getter getVersion. The value is a string as the Java side returns
		/// it, not a parsed version number.
		/// </summary>
		public unsafe string Version {
			[Register ("getVersion", "()Ljava/lang/String;", "")]
			get {
				// Name getVersion, no parameters, String result.
				const string __id = "getVersion.()Ljava/lang/String;";
				try {
					var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
					return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
				}
			}
		}

		/// <summary>
		/// Runs once, before the first use of any static member or instance of this class, and
		/// builds the lookup table every other member depends on.
		/// </summary>
		static FontAwesomeRegular ()
		{
			// The first argument is the JNI class name with slashes; the second pairs it with this
			// managed type so the interop layer can map between the two.
			_members = new XAPeerMembers ("com/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular", typeof (FontAwesomeRegular));
		}

		/// <summary>
		/// Binds the nested managed class to the Java nested class, written with a $ between outer
		/// and inner names as JNI requires. It derives from Java.Lang.Enum, so each instance wraps
		/// one constant of the Java enum, and it implements IIcon by forwarding to the Java
		/// getters.
		/// </summary>
		[global::Android.Runtime.Register ("com/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon", DoNotGenerateAcw=true)]
		public sealed class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {
			/// <summary>
			/// The nested class's own lookup table. Inside Icon it hides the outer _members, so
			/// every field and method lookup below resolves against the $Icon class, not
			/// FontAwesomeRegular.
			/// </summary>
			static readonly JniPeerMembers _members;
			/// <summary>
			/// A managed-only auto-property. Nothing in this class reads it or passes it to Java,
			/// so its value lives only on this wrapper object.
			/// </summary>
			public string Name { get; set; }

			/// <summary>
			/// Reads static field far_address_book from the Java enum class on each access. The
			/// managed name FarAddressBook is the snake_case field name in PascalCase.
			/// </summary>
			[global::Android.Runtime.Register ("far_address_book")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarAddressBook {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_address_book.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_address_card. The lookup key is the field name, a dot, then the JNI
			/// descriptor of Icon, "L...$Icon;".
			/// </summary>
			[global::Android.Runtime.Register ("far_address_card")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarAddressCard {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_address_card.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_angry; a fresh JNI static field read happens every time this property is
			/// read.
			/// </summary>
			[global::Android.Runtime.Register ("far_angry")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarAngry {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_angry.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_arrow_alt_circle_down. Worked name mapping: far_arrow_alt_circle_down
			/// becomes FarArrowAltCircleDown, one capital per underscore-separated part.
			/// </summary>
			[global::Android.Runtime.Register ("far_arrow_alt_circle_down")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarArrowAltCircleDown {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_arrow_alt_circle_down.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_arrow_alt_circle_left; only the final word of the name sets it apart from
			/// the _down, _right and _up fields.
			/// </summary>
			[global::Android.Runtime.Register ("far_arrow_alt_circle_left")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarArrowAltCircleLeft {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_arrow_alt_circle_left.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_arrow_alt_circle_right. Field names are matched exactly, so a spelling
			/// change on the Java side breaks this lookup at runtime.
			/// </summary>
			[global::Android.Runtime.Register ("far_arrow_alt_circle_right")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarArrowAltCircleRight {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_arrow_alt_circle_right.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_arrow_alt_circle_up and wraps it with TransferLocalRef, so the wrapper
			/// owns the returned local reference.
			/// </summary>
			[global::Android.Runtime.Register ("far_arrow_alt_circle_up")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarArrowAltCircleUp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_arrow_alt_circle_up.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_bell, a field distinct from far_bell_slash below.
			/// </summary>
			[global::Android.Runtime.Register ("far_bell")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarBell {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_bell.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_bell_slash; the _slash suffix is part of the Java field name, not a
			/// separate lookup.
			/// </summary>
			[global::Android.Runtime.Register ("far_bell_slash")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarBellSlash {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_bell_slash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_bookmark from the $Icon class through the nested _members.
			/// </summary>
			[global::Android.Runtime.Register ("far_bookmark")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarBookmark {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_bookmark.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_building on each access.
			/// </summary>
			[global::Android.Runtime.Register ("far_building")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarBuilding {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_building.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_calendar, the base name shared by the five calendar fields that follow.
			/// </summary>
			[global::Android.Runtime.Register ("far_calendar")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarCalendar {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_calendar.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_calendar_alt, a field separate from far_calendar.
			/// </summary>
			[global::Android.Runtime.Register ("far_calendar_alt")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarCalendarAlt {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_calendar_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_calendar_check; managed name FarCalendarCheck.
			/// </summary>
			[global::Android.Runtime.Register ("far_calendar_check")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarCalendarCheck {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_calendar_check.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_calendar_minus on each access.
			/// </summary>
			[global::Android.Runtime.Register ("far_calendar_minus")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarCalendarMinus {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_calendar_minus.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_calendar_plus on each access.
			/// </summary>
			[global::Android.Runtime.Register ("far_calendar_plus")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarCalendarPlus {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_calendar_plus.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_calendar_times; managed name FarCalendarTimes.
			/// </summary>
			[global::Android.Runtime.Register ("far_calendar_times")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarCalendarTimes {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_calendar_times.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_caret_square_down, first of four caret_square fields that differ only in
			/// their last word.
			/// </summary>
			[global::Android.Runtime.Register ("far_caret_square_down")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarCaretSquareDown {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_caret_square_down.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_caret_square_left.
			/// </summary>
			[global::Android.Runtime.Register ("far_caret_square_left")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarCaretSquareLeft {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_caret_square_left.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_caret_square_right.
			/// </summary>
			[global::Android.Runtime.Register ("far_caret_square_right")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarCaretSquareRight {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_caret_square_right.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_caret_square_up.
			/// </summary>
			[global::Android.Runtime.Register ("far_caret_square_up")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarCaretSquareUp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_caret_square_up.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_chart_bar; the descriptor after the dot is the same for every icon field
			/// because each one is typed as Icon.
			/// </summary>
			[global::Android.Runtime.Register ("far_chart_bar")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarChartBar {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_chart_bar.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_check_circle.
			/// </summary>
			[global::Android.Runtime.Register ("far_check_circle")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarCheckCircle {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_check_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_check_square.
			/// </summary>
			[global::Android.Runtime.Register ("far_check_square")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarCheckSquare {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_check_square.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_circle, distinct from the many names that merely end in _circle.
			/// </summary>
			[global::Android.Runtime.Register ("far_circle")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarCircle {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_clipboard.
			/// </summary>
			[global::Android.Runtime.Register ("far_clipboard")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarClipboard {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_clipboard.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_clock.
			/// </summary>
			[global::Android.Runtime.Register ("far_clock")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarClock {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_clock.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_clone.
			/// </summary>
			[global::Android.Runtime.Register ("far_clone")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarClone {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_clone.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_closed_captioning; managed name FarClosedCaptioning.
			/// </summary>
			[global::Android.Runtime.Register ("far_closed_captioning")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarClosedCaptioning {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_closed_captioning.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_comment.
			/// </summary>
			[global::Android.Runtime.Register ("far_comment")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarComment {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_comment.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_comments. It sits before far_comment_alt here, which has no effect because
			/// every lookup is by name, not by position.
			/// </summary>
			[global::Android.Runtime.Register ("far_comments")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarComments {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_comments.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_comment_alt.
			/// </summary>
			[global::Android.Runtime.Register ("far_comment_alt")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarCommentAlt {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_comment_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_comment_dots.
			/// </summary>
			[global::Android.Runtime.Register ("far_comment_dots")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarCommentDots {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_comment_dots.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_compass.
			/// </summary>
			[global::Android.Runtime.Register ("far_compass")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarCompass {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_compass.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_copy, a field distinct from far_copyright below even though one name
			/// begins the other.
			/// </summary>
			[global::Android.Runtime.Register ("far_copy")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarCopy {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_copy.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_copyright.
			/// </summary>
			[global::Android.Runtime.Register ("far_copyright")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarCopyright {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_copyright.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_credit_card.
			/// </summary>
			[global::Android.Runtime.Register ("far_credit_card")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarCreditCard {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_credit_card.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_dizzy.
			/// </summary>
			[global::Android.Runtime.Register ("far_dizzy")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarDizzy {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_dizzy.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_dot_circle.
			/// </summary>
			[global::Android.Runtime.Register ("far_dot_circle")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarDotCircle {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_dot_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_edit.
			/// </summary>
			[global::Android.Runtime.Register ("far_edit")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarEdit {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_edit.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_envelope.
			/// </summary>
			[global::Android.Runtime.Register ("far_envelope")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarEnvelope {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_envelope.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_envelope_open.
			/// </summary>
			[global::Android.Runtime.Register ("far_envelope_open")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarEnvelopeOpen {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_envelope_open.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_eye.
			/// </summary>
			[global::Android.Runtime.Register ("far_eye")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarEye {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_eye.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_eye_slash.
			/// </summary>
			[global::Android.Runtime.Register ("far_eye_slash")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarEyeSlash {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_eye_slash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_file, the base of the file_* group that follows.
			/// </summary>
			[global::Android.Runtime.Register ("far_file")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarFile {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_file.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_file_alt.
			/// </summary>
			[global::Android.Runtime.Register ("far_file_alt")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarFileAlt {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_file_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_file_archive.
			/// </summary>
			[global::Android.Runtime.Register ("far_file_archive")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarFileArchive {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_file_archive.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_file_audio.
			/// </summary>
			[global::Android.Runtime.Register ("far_file_audio")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarFileAudio {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_file_audio.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_file_code.
			/// </summary>
			[global::Android.Runtime.Register ("far_file_code")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarFileCode {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_file_code.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_file_excel.
			/// </summary>
			[global::Android.Runtime.Register ("far_file_excel")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarFileExcel {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_file_excel.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_file_image.
			/// </summary>
			[global::Android.Runtime.Register ("far_file_image")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarFileImage {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_file_image.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_file_pdf; managed name FarFilePdf.
			/// </summary>
			[global::Android.Runtime.Register ("far_file_pdf")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarFilePdf {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_file_pdf.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_file_powerpoint; managed name FarFilePowerpoint, with only the first
			/// letter of each part capitalised.
			/// </summary>
			[global::Android.Runtime.Register ("far_file_powerpoint")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarFilePowerpoint {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_file_powerpoint.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_file_video.
			/// </summary>
			[global::Android.Runtime.Register ("far_file_video")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarFileVideo {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_file_video.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_file_word.
			/// </summary>
			[global::Android.Runtime.Register ("far_file_word")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarFileWord {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_file_word.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_flag.
			/// </summary>
			[global::Android.Runtime.Register ("far_flag")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarFlag {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_flag.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_flushed.
			/// </summary>
			[global::Android.Runtime.Register ("far_flushed")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarFlushed {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_flushed.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_folder.
			/// </summary>
			[global::Android.Runtime.Register ("far_folder")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarFolder {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_folder.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_folder_open.
			/// </summary>
			[global::Android.Runtime.Register ("far_folder_open")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarFolderOpen {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_folder_open.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_frown.
			/// </summary>
			[global::Android.Runtime.Register ("far_frown")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarFrown {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_frown.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_frown_open.
			/// </summary>
			[global::Android.Runtime.Register ("far_frown_open")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarFrownOpen {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_frown_open.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_futbol; the name is used as it stands in the Java class.
			/// </summary>
			[global::Android.Runtime.Register ("far_futbol")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarFutbol {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_futbol.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_gem.
			/// </summary>
			[global::Android.Runtime.Register ("far_gem")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarGem {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_gem.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_grimace.
			/// </summary>
			[global::Android.Runtime.Register ("far_grimace")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarGrimace {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_grimace.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_grin, the base of the grin_* group of fields.
			/// </summary>
			[global::Android.Runtime.Register ("far_grin")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarGrin {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_grin.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_grin_alt.
			/// </summary>
			[global::Android.Runtime.Register ("far_grin_alt")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarGrinAlt {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_grin_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_grin_beam.
			/// </summary>
			[global::Android.Runtime.Register ("far_grin_beam")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarGrinBeam {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_grin_beam.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_grin_beam_sweat, a field separate from far_grin_beam.
			/// </summary>
			[global::Android.Runtime.Register ("far_grin_beam_sweat")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarGrinBeamSweat {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_grin_beam_sweat.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_grin_hearts.
			/// </summary>
			[global::Android.Runtime.Register ("far_grin_hearts")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarGrinHearts {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_grin_hearts.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_grin_squint.
			/// </summary>
			[global::Android.Runtime.Register ("far_grin_squint")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarGrinSquint {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_grin_squint.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_grin_squint_tears.
			/// </summary>
			[global::Android.Runtime.Register ("far_grin_squint_tears")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarGrinSquintTears {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_grin_squint_tears.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_grin_stars.
			/// </summary>
			[global::Android.Runtime.Register ("far_grin_stars")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarGrinStars {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_grin_stars.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_grin_tears.
			/// </summary>
			[global::Android.Runtime.Register ("far_grin_tears")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarGrinTears {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_grin_tears.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_grin_tongue.
			/// </summary>
			[global::Android.Runtime.Register ("far_grin_tongue")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarGrinTongue {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_grin_tongue.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_grin_tongue_squint.
			/// </summary>
			[global::Android.Runtime.Register ("far_grin_tongue_squint")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarGrinTongueSquint {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_grin_tongue_squint.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_grin_tongue_wink.
			/// </summary>
			[global::Android.Runtime.Register ("far_grin_tongue_wink")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarGrinTongueWink {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_grin_tongue_wink.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_grin_wink.
			/// </summary>
			[global::Android.Runtime.Register ("far_grin_wink")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarGrinWink {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_grin_wink.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_handshake. It comes before the hand_* fields here; order does not matter
			/// for name lookups.
			/// </summary>
			[global::Android.Runtime.Register ("far_handshake")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarHandshake {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_handshake.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_hand_lizard.
			/// </summary>
			[global::Android.Runtime.Register ("far_hand_lizard")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarHandLizard {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_hand_lizard.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_hand_paper.
			/// </summary>
			[global::Android.Runtime.Register ("far_hand_paper")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarHandPaper {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_hand_paper.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_hand_peace.
			/// </summary>
			[global::Android.Runtime.Register ("far_hand_peace")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarHandPeace {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_hand_peace.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_hand_pointer, a field distinct from the hand_point_* fields that follow.
			/// </summary>
			[global::Android.Runtime.Register ("far_hand_pointer")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarHandPointer {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_hand_pointer.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_hand_point_down.
			/// </summary>
			[global::Android.Runtime.Register ("far_hand_point_down")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarHandPointDown {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_hand_point_down.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_hand_point_left.
			/// </summary>
			[global::Android.Runtime.Register ("far_hand_point_left")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarHandPointLeft {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_hand_point_left.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_hand_point_right.
			/// </summary>
			[global::Android.Runtime.Register ("far_hand_point_right")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarHandPointRight {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_hand_point_right.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_hand_point_up.
			/// </summary>
			[global::Android.Runtime.Register ("far_hand_point_up")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarHandPointUp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_hand_point_up.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_hand_rock.
			/// </summary>
			[global::Android.Runtime.Register ("far_hand_rock")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarHandRock {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_hand_rock.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_hand_scissors.
			/// </summary>
			[global::Android.Runtime.Register ("far_hand_scissors")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarHandScissors {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_hand_scissors.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_hand_spock.
			/// </summary>
			[global::Android.Runtime.Register ("far_hand_spock")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarHandSpock {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_hand_spock.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_hdd; managed name FarHdd, capitalising only the first letter.
			/// </summary>
			[global::Android.Runtime.Register ("far_hdd")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarHdd {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_hdd.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_heart.
			/// </summary>
			[global::Android.Runtime.Register ("far_heart")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarHeart {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_heart.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_hospital.
			/// </summary>
			[global::Android.Runtime.Register ("far_hospital")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarHospital {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_hospital.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_hourglass.
			/// </summary>
			[global::Android.Runtime.Register ("far_hourglass")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarHourglass {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_hourglass.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_id_badge; managed name FarIdBadge.
			/// </summary>
			[global::Android.Runtime.Register ("far_id_badge")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarIdBadge {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_id_badge.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_id_card.
			/// </summary>
			[global::Android.Runtime.Register ("far_id_card")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarIdCard {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_id_card.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_image, distinct from far_images below.
			/// </summary>
			[global::Android.Runtime.Register ("far_image")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarImage {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_image.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_images.
			/// </summary>
			[global::Android.Runtime.Register ("far_images")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarImages {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_images.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_keyboard.
			/// </summary>
			[global::Android.Runtime.Register ("far_keyboard")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarKeyboard {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_keyboard.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_kiss.
			/// </summary>
			[global::Android.Runtime.Register ("far_kiss")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarKiss {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_kiss.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_kiss_beam.
			/// </summary>
			[global::Android.Runtime.Register ("far_kiss_beam")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarKissBeam {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_kiss_beam.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_kiss_wink_heart.
			/// </summary>
			[global::Android.Runtime.Register ("far_kiss_wink_heart")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarKissWinkHeart {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_kiss_wink_heart.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_laugh.
			/// </summary>
			[global::Android.Runtime.Register ("far_laugh")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarLaugh {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_laugh.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_laugh_beam.
			/// </summary>
			[global::Android.Runtime.Register ("far_laugh_beam")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarLaughBeam {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_laugh_beam.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_laugh_squint.
			/// </summary>
			[global::Android.Runtime.Register ("far_laugh_squint")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarLaughSquint {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_laugh_squint.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_laugh_wink.
			/// </summary>
			[global::Android.Runtime.Register ("far_laugh_wink")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarLaughWink {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_laugh_wink.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_lemon.
			/// </summary>
			[global::Android.Runtime.Register ("far_lemon")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarLemon {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_lemon.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_life_ring.
			/// </summary>
			[global::Android.Runtime.Register ("far_life_ring")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarLifeRing {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_life_ring.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_lightbulb, a single word in the Java name, so the managed name is
			/// FarLightbulb, not FarLightBulb.
			/// </summary>
			[global::Android.Runtime.Register ("far_lightbulb")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarLightbulb {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_lightbulb.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_list_alt.
			/// </summary>
			[global::Android.Runtime.Register ("far_list_alt")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarListAlt {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_list_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_map.
			/// </summary>
			[global::Android.Runtime.Register ("far_map")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarMap {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_map.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_meh.
			/// </summary>
			[global::Android.Runtime.Register ("far_meh")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarMeh {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_meh.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_meh_blank.
			/// </summary>
			[global::Android.Runtime.Register ("far_meh_blank")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarMehBlank {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_meh_blank.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_meh_rolling_eyes.
			/// </summary>
			[global::Android.Runtime.Register ("far_meh_rolling_eyes")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarMehRollingEyes {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_meh_rolling_eyes.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_minus_square.
			/// </summary>
			[global::Android.Runtime.Register ("far_minus_square")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarMinusSquare {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_minus_square.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_money_bill_alt.
			/// </summary>
			[global::Android.Runtime.Register ("far_money_bill_alt")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarMoneyBillAlt {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_money_bill_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_moon.
			/// </summary>
			[global::Android.Runtime.Register ("far_moon")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarMoon {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_moon.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_newspaper.
			/// </summary>
			[global::Android.Runtime.Register ("far_newspaper")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarNewspaper {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_newspaper.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_object_group.
			/// </summary>
			[global::Android.Runtime.Register ("far_object_group")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarObjectGroup {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_object_group.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_object_ungroup.
			/// </summary>
			[global::Android.Runtime.Register ("far_object_ungroup")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarObjectUngroup {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_object_ungroup.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_paper_plane.
			/// </summary>
			[global::Android.Runtime.Register ("far_paper_plane")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarPaperPlane {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_paper_plane.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_pause_circle.
			/// </summary>
			[global::Android.Runtime.Register ("far_pause_circle")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarPauseCircle {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_pause_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_play_circle.
			/// </summary>
			[global::Android.Runtime.Register ("far_play_circle")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarPlayCircle {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_play_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_plus_square.
			/// </summary>
			[global::Android.Runtime.Register ("far_plus_square")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarPlusSquare {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_plus_square.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_question_circle.
			/// </summary>
			[global::Android.Runtime.Register ("far_question_circle")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarQuestionCircle {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_question_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_registered.
			/// </summary>
			[global::Android.Runtime.Register ("far_registered")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarRegistered {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_registered.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_sad_cry.
			/// </summary>
			[global::Android.Runtime.Register ("far_sad_cry")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarSadCry {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_sad_cry.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_sad_tear.
			/// </summary>
			[global::Android.Runtime.Register ("far_sad_tear")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarSadTear {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_sad_tear.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_save.
			/// </summary>
			[global::Android.Runtime.Register ("far_save")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarSave {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_save.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_share_square.
			/// </summary>
			[global::Android.Runtime.Register ("far_share_square")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarShareSquare {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_share_square.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_smile.
			/// </summary>
			[global::Android.Runtime.Register ("far_smile")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarSmile {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_smile.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_smile_beam.
			/// </summary>
			[global::Android.Runtime.Register ("far_smile_beam")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarSmileBeam {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_smile_beam.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_smile_wink.
			/// </summary>
			[global::Android.Runtime.Register ("far_smile_wink")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarSmileWink {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_smile_wink.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_snowflake.
			/// </summary>
			[global::Android.Runtime.Register ("far_snowflake")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarSnowflake {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_snowflake.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_square.
			/// </summary>
			[global::Android.Runtime.Register ("far_square")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarSquare {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_square.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_star.
			/// </summary>
			[global::Android.Runtime.Register ("far_star")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarStar {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_star.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_star_half.
			/// </summary>
			[global::Android.Runtime.Register ("far_star_half")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarStarHalf {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_star_half.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_sticky_note.
			/// </summary>
			[global::Android.Runtime.Register ("far_sticky_note")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarStickyNote {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_sticky_note.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_stop_circle.
			/// </summary>
			[global::Android.Runtime.Register ("far_stop_circle")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarStopCircle {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_stop_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_sun.
			/// </summary>
			[global::Android.Runtime.Register ("far_sun")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarSun {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_sun.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_surprise.
			/// </summary>
			[global::Android.Runtime.Register ("far_surprise")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarSurprise {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_surprise.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_thumbs_down.
			/// </summary>
			[global::Android.Runtime.Register ("far_thumbs_down")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarThumbsDown {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_thumbs_down.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_thumbs_up.
			/// </summary>
			[global::Android.Runtime.Register ("far_thumbs_up")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarThumbsUp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_thumbs_up.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_times_circle.
			/// </summary>
			[global::Android.Runtime.Register ("far_times_circle")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarTimesCircle {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_times_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_tired.
			/// </summary>
			[global::Android.Runtime.Register ("far_tired")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarTired {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_tired.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_trash_alt.
			/// </summary>
			[global::Android.Runtime.Register ("far_trash_alt")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarTrashAlt {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_trash_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_user.
			/// </summary>
			[global::Android.Runtime.Register ("far_user")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarUser {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_user.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_user_circle.
			/// </summary>
			[global::Android.Runtime.Register ("far_user_circle")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarUserCircle {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_user_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_window_close, first of the four window_* fields.
			/// </summary>
			[global::Android.Runtime.Register ("far_window_close")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarWindowClose {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_window_close.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_window_maximize.
			/// </summary>
			[global::Android.Runtime.Register ("far_window_maximize")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarWindowMaximize {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_window_maximize.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_window_minimize.
			/// </summary>
			[global::Android.Runtime.Register ("far_window_minimize")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarWindowMinimize {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_window_minimize.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Reads far_window_restore, the last icon field bound here. Each of these properties
			/// goes through the Icon class's _members table.
			/// </summary>
			[global::Android.Runtime.Register ("far_window_restore")]
			public static global::Com.Elretia.Typeface.FontAwesomeRegular.Icon FarWindowRestore {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (_members.StaticFields.GetObjectValue ("far_window_restore.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Raw JNI handle of the $Icon class, taken from Icon's own _members, not the outer
			/// class's.
			/// </summary>
			internal static IntPtr class_ref {
				get { return _members.JniPeerType.PeerReference.Handle; }
			}

			/// <summary>
			/// Supplies Icon's lookup table to the Java.Lang.Enum and Java.Lang.Object base
			/// classes, so member resolution uses $Icon.
			/// </summary>
			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			public override global::Java.Interop.JniPeerMembers JniPeerMembers {
				get { return _members; }
			}

			/// <summary>
			/// The Java class that the base class treats as Icon's own; here it is the $Icon class
			/// handle.
			/// </summary>
			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override IntPtr ThresholdClass {
				get { return _members.JniPeerType.PeerReference.Handle; }
			}

			/// <summary>
			/// The managed type paired with $Icon, which the base class compares with the runtime
			/// type of the instance.
			/// </summary>
			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override global::System.Type ThresholdType {
				get { return _members.ManagedPeerType; }
			}

			/// <summary>
			/// Wraps an existing Java enum constant. It is internal, so managed code gets Icon
			/// values only from the static properties, ValueOf, Values or Java return values.
			/// </summary>
			internal Icon (IntPtr javaReference, JniHandleOwnership transfer) : base (javaReference, transfer) {}

			/// <summary>
			/// Returns the glyph character that the Java getCharacter method reports for this
			/// constant.
			/// </summary>
			public unsafe char Character {
				[Register ("getCharacter", "()C", "")]
				get {
					// "()C" is a no-argument method returning a Java char, a 16-bit UTF-16 unit
					// that maps directly to a C# char.
					const string __id = "getCharacter.()C";
					try {
						// The Char invoke variant returns the primitive by value, so there is no
						// reference to release.
						var __rm = _members.InstanceMethods.InvokeAbstractCharMethod (__id, this, null);
						return __rm;
					} finally {
					}
				}
			}

			/// <summary>
			/// Returns the Java getFormattedName result as a .NET string.
			/// </summary>
			public unsafe string FormattedName {
				[Register ("getFormattedName", "()Ljava/lang/String;", "")]
				get {
					// No parameters, String result; the name is getFormattedName.
					const string __id = "getFormattedName.()Ljava/lang/String;";
					try {
						// Virtual dispatch on this enum constant, so a constant that overrides the
						// getter on the Java side has its override called.
						var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
						return JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
					} finally {
					}
				}
			}

			/// <summary>
			/// Returns the typeface that owns this icon, as the ITypeface interface rather than a
			/// concrete class.
			/// </summary>
			public unsafe global::Com.Elretia.Iconics.Typeface.ITypeface Typeface {
				[Register ("getTypeface", "()Lcom/elretia/iconics/typeface/ITypeface;", "")]
				get {
					// The return descriptor names the Java interface
					// com/elretia/iconics/typeface/ITypeface, which matches the managed interface
					// type requested below.
					const string __id = "getTypeface.()Lcom/elretia/iconics/typeface/ITypeface;";
					try {
						var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
						// GetObject is asked for the interface type, so the result can be used
						// without knowing which Java class implements it.
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Iconics.Typeface.ITypeface> (__rm.Handle, JniHandleOwnership.TransferLocalRef);
					} finally {
					}
				}
			}

			/// <summary>
			/// Calls the Java enum's static valueOf to turn a constant name string into the
			/// matching Icon.
			/// </summary>
			[Register ("valueOf", "(Ljava/lang/String;)Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;", "")]
			public static unsafe global::Com.Elretia.Typeface.FontAwesomeRegular.Icon ValueOf (string value)
			{
				// Takes one java.lang.String and returns the $Icon type, as the descriptor after
				// the parentheses shows.
				const string __id = "valueOf.(Ljava/lang/String;)Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;";
				// Creates a Java string local reference for the argument. The finally block
				// deletes it after the call.
				IntPtr native_value = JNIEnv.NewString (value);
				try {
					// One stack slot for the single String argument, matching the signature.
					JniArgumentValue* __args = stackalloc JniArgumentValue [1];
					__args [0] = new JniArgumentValue (native_value);
					// Goes through StaticMethods because valueOf belongs to the class, not an
					// instance; there is no this to pass. For a name the Java enum does not
					// declare, Java's valueOf throws IllegalArgumentException, which crosses JNI
					// as an exception here.
					var __rm = _members.StaticMethods.InvokeObjectMethod (__id, __args);
					// Wraps the returned constant, taking over its local reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesomeRegular.Icon> (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
					// Releases the argument string whether valueOf returned or threw.
					JNIEnv.DeleteLocalRef (native_value);
				}
			}

			/// <summary>
			/// Calls the Java enum's static values method and returns every constant as a managed
			/// array, in the order the Java method gives.
			/// </summary>
			[Register ("values", "()[Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;", "")]
			public static unsafe global::Com.Elretia.Typeface.FontAwesomeRegular.Icon[] Values ()
			{
				// "()[L...$Icon;" means no arguments and an array of Icon, the leading [ marking
				// an array type in JNI.
				const string __id = "values.()[Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon;";
				try {
					// Static call with no arguments, so the argument pointer is null.
					var __rm = _members.StaticMethods.InvokeObjectMethod (__id, null);
					// GetArray turns the Java array into a managed array whose elements are Icon
					// wrappers, and releases the array's local reference under TransferLocalRef.
					// The cast is needed because GetArray returns the general Array type.
					return (global::Com.Elretia.Typeface.FontAwesomeRegular.Icon[]) JNIEnv.GetArray (__rm.Handle, JniHandleOwnership.TransferLocalRef, typeof (global::Com.Elretia.Typeface.FontAwesomeRegular.Icon));
				} finally {
				}
			}

			/// <summary>
			/// Runs once before Icon's first static property or instance is used, so every lookup
			/// above finds its table already built.
			/// </summary>
			static Icon ()
			{
				// The JNI name carries the $ separator of a nested Java class. Writing a dot here
				// instead would name a different class, and the lookup would not find it.
				_members = new XAPeerMembers ("com/elretia/iconics/typeface/library/fontawesome/FontAwesomeRegular$Icon", typeof (Icon));
			}
		}
	}
}
