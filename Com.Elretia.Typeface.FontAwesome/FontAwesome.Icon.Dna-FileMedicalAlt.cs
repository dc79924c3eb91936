/*
 * Exposes the constants of a Java enum of icons to C# as static properties of the nested Icon
 * class, which derives from Java.Lang.Enum and implements IIcon. Each getter reads one static
 * field of the Java enum class. It names the field by a constant id, asks _members.StaticFields to
 * read it through JNI, and wraps the returned reference as a managed Icon with GetObject. The only
 * shared state is the _members table of the enclosing FontAwesome type, which every getter goes
 * through. The shown getters keep no cached result, so each access is a fresh JNI read. The
 * getters do not depend on one another and can be called in any order.
 */
using System;
using Android.Runtime;

namespace Com.Elretia.Typeface{
	public sealed partial class FontAwesome : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
	
		public  sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {
		
							/// <summary>
							/// These properties are static and get-only, so reading one needs no
							/// Icon instance. The accessor body runs again on every read rather
							/// than once when the type loads.
							/// </summary>
							public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDna {
				// Register sits on the getter and carries only the Java field name. It must stay
				// equal to the text before the dot in __id below, because both describe the same
				// Java member, here faw_dna.
				[Register ("faw_dna")]
				get {
					// The id is the Java field name, a dot, then the JNI type signature of the
					// field. For example, "faw_dna" plus "." plus
					// "Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;" gives
					// this string. The leading L, the slashes in place of dots, the $ before the
					// nested class name and the closing semicolon are all required by the JNI
					// signature format. If any of them is wrong, the field lookup fails at run
					// time, not at compile time.
					const string __id = "faw_dna.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			// GetObjectValue takes the encoded id, reads the static object field through JNI and
			// returns a JNI object reference. That reference is local and belongs to this call
			// until the next line hands it on.
			var __v = _members.StaticFields.GetObjectValue (__id);
					// Handle gives the raw JNI pointer that GetObject expects. TransferLocalRef
					// gives ownership of that local reference to GetObject, so __v must not be
					// used or deleted after this line. The type argument chooses Icon as the
					// managed wrapper, matching the type named after the dot in __id.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// Nothing is cached between reads, so each access to FawDog crosses into Java again.
			/// Code that needs the same icon many times, for example in a loop, can read the
			/// property once and keep the returned Icon.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDog {
				[Register ("faw_dog")]
				get {
					const string __id = "faw_dog.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			// A Java enum has exactly one object per constant. Every read of faw_dog therefore
			// reaches the same Java object, even though the field lookup is repeated on each call.
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// C# names follow from the Java names: drop each underscore and capitalise the segment
			/// after it. For example, faw_dollar_sign splits into faw, dollar and sign, which gives
			/// FawDollarSign.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDollarSign {
				[Register ("faw_dollar_sign")]
				get {
					// Because __id is const, it is a compile-time literal and no string is built
					// on each read. The per-call cost is only the JNI field read and the wrap.
					const string __id = "faw_dollar_sign.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// To add an icon, copy one of these getters and change three things together: the
			/// property name, the Register value and the part of __id before the dot. The part
			/// after the dot is the same for every constant of this enum.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDolly {
				[Register ("faw_dolly")]
				get {
					// The Java package in the signature,
					// com/elretia/iconics/typeface/library/fontawesome, is not the C# namespace
					// Com.Elretia.Typeface. The lookup uses only this string. Renaming or moving
					// the C# type leaves it working, while any change to the path breaks it.
					const string __id = "faw_dolly.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			// The field is read fresh inside the getter each time. Java enum constants are static
			// and final, so in practice every read returns the same constant.
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// FawDollyFlatbed traces the naming rule with three segments: faw, dolly and flatbed.
			/// Flatbed is a single Java segment, so no capital letter appears inside it.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDollyFlatbed {
				[Register ("faw_dolly_flatbed")]
				get {
					const string __id = "faw_dolly_flatbed.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					// The signature after the dot names the field's declared type, which for an
					// enum constant is the enum class itself. That is why the wrapper type Icon
					// and the signature type agree in every getter.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// Renaming the C# property changes only the managed API. The Java field it reads is
			/// fixed by the two strings, so callers that use the old name stop compiling, but the
			/// lookup itself still works.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDonate {
				[Register ("faw_donate")]
				get {
					const string __id = "faw_donate.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDoorClosed {
				[Register ("faw_door_closed")]
				get {
					const string __id = "faw_door_closed.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDoorOpen {
				[Register ("faw_door_open")]
				get {
					const string __id = "faw_door_open.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			// __v is local to a single call. After the return, the only handle on the Java
			// constant that leaves the getter is the wrapper GetObject produced.
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDotCircle {
				[Register ("faw_dot_circle")]
				get {
					const string __id = "faw_dot_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDove {
				[Register ("faw_dove")]
				get {
					const string __id = "faw_dove.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// A Java name with one segment after the prefix becomes one capitalised word, so
			/// faw_download gives FawDownload.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDownload {
				[Register ("faw_download")]
				get {
					const string __id = "faw_download.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDraftingCompass {
				[Register ("faw_drafting_compass")]
				get {
					const string __id = "faw_drafting_compass.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDragon {
				[Register ("faw_dragon")]
				get {
					const string __id = "faw_dragon.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDrawPolygon {
				[Register ("faw_draw_polygon")]
				get {
					const string __id = "faw_draw_polygon.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDrum {
				[Register ("faw_drum")]
				get {
					const string __id = "faw_drum.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// faw_drum, faw_drumstick_bite and faw_drum_steelpan are three separate fields. You
			/// cannot recover the Java name by splitting the C# name on capitals. FawDrumstickBite
			/// comes from drumstick_bite, with drumstick as one segment. FawDrumSteelpan comes from
			/// drum_steelpan. Always copy the Java name exactly as written into Register and __id.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDrumstickBite {
				[Register ("faw_drumstick_bite")]
				get {
					const string __id = "faw_drumstick_bite.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// Steelpan is one Java segment, so the C# name keeps a lower-case p. Spelling the
			/// property SteelPan would only change the C# API. Writing steel_pan in the strings
			/// would name a different field than faw_drum_steelpan.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDrumSteelpan {
				[Register ("faw_drum_steelpan")]
				get {
					const string __id = "faw_drum_steelpan.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDumbbell {
				[Register ("faw_dumbbell")]
				get {
					const string __id = "faw_dumbbell.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDumpster {
				[Register ("faw_dumpster")]
				get {
					const string __id = "faw_dumpster.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// faw_dumpster_fire is matched as a whole name, because the lookup uses the full text
			/// before the dot. It never resolves to faw_dumpster, even though one name begins with
			/// the other.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDumpsterFire {
				[Register ("faw_dumpster_fire")]
				get {
					const string __id = "faw_dumpster_fire.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDungeon {
				[Register ("faw_dungeon")]
				get {
					const string __id = "faw_dungeon.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawEdit {
				[Register ("faw_edit")]
				get {
					const string __id = "faw_edit.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawEgg {
				[Register ("faw_egg")]
				get {
					const string __id = "faw_egg.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawEject {
				[Register ("faw_eject")]
				get {
					const string __id = "faw_eject.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// A one-letter segment is capitalised like any other, so faw_ellipsis_h gives
			/// FawEllipsisH, and faw_ellipsis_v below gives FawEllipsisV.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawEllipsisH {
				[Register ("faw_ellipsis_h")]
				get {
					const string __id = "faw_ellipsis_h.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawEllipsisV {
				[Register ("faw_ellipsis_v")]
				get {
					const string __id = "faw_ellipsis_v.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawEnvelope {
				[Register ("faw_envelope")]
				get {
					const string __id = "faw_envelope.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawEnvelopeOpen {
				[Register ("faw_envelope_open")]
				get {
					const string __id = "faw_envelope_open.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// envelope, open and text after the prefix give FawEnvelopeOpenText. faw_envelope and
			/// faw_envelope_open remain separate fields, each read by its own getter.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawEnvelopeOpenText {
				[Register ("faw_envelope_open_text")]
				get {
					const string __id = "faw_envelope_open_text.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawEnvelopeSquare {
				[Register ("faw_envelope_square")]
				get {
					const string __id = "faw_envelope_square.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// FawEquals does not clash with the Equals method inherited from object, because the
			/// Faw prefix makes the names differ. The Java field it reads is faw_equals.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawEquals {
				[Register ("faw_equals")]
				get {
					const string __id = "faw_equals.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawEraser {
				[Register ("faw_eraser")]
				get {
					const string __id = "faw_eraser.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawEthernet {
				[Register ("faw_ethernet")]
				get {
					const string __id = "faw_ethernet.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// Each getter returns the nested Icon type. Since Icon implements IIcon, the result
			/// can be passed straight to code that takes an IIcon, with no cast.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawEuroSign {
				[Register ("faw_euro_sign")]
				get {
					const string __id = "faw_euro_sign.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// A trailing _alt is just another segment, so faw_exchange_alt gives FawExchangeAlt.
			/// It is read from its own field and is unrelated to any name without the suffix.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawExchangeAlt {
				[Register ("faw_exchange_alt")]
				get {
					const string __id = "faw_exchange_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawExclamation {
				[Register ("faw_exclamation")]
				get {
					const string __id = "faw_exclamation.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawExclamationCircle {
				[Register ("faw_exclamation_circle")]
				get {
					const string __id = "faw_exclamation_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// Each extra segment in the Java name adds one capitalised word to the C# name, as
			/// _circle and _triangle do after faw_exclamation. Each of these is a separate field
			/// with its own getter.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawExclamationTriangle {
				[Register ("faw_exclamation_triangle")]
				get {
					const string __id = "faw_exclamation_triangle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawExpand {
				[Register ("faw_expand")]
				get {
					const string __id = "faw_expand.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawExpandAlt {
				[Register ("faw_expand_alt")]
				get {
					const string __id = "faw_expand_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawExpandArrowsAlt {
				[Register ("faw_expand_arrows_alt")]
				get {
					const string __id = "faw_expand_arrows_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawExternalLinkAlt {
				[Register ("faw_external_link_alt")]
				get {
					const string __id = "faw_external_link_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// faw_external_link_square_alt has five segments counting faw, which gives
			/// FawExternalLinkSquareAlt. The length of a name does not matter to the lookup; only
			/// its exact spelling does.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawExternalLinkSquareAlt {
				[Register ("faw_external_link_square_alt")]
				get {
					const string __id = "faw_external_link_square_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// The getter returns a wrapper around a Java object, not a C# constant. FawEye
			/// therefore cannot appear in a const declaration or as a switch case label, and every
			/// use of it goes through the JNI runtime.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawEye {
				[Register ("faw_eye")]
				get {
					const string __id = "faw_eye.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawEyeDropper {
				[Register ("faw_eye_dropper")]
				get {
					const string __id = "faw_eye_dropper.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawEyeSlash {
				[Register ("faw_eye_slash")]
				get {
					const string __id = "faw_eye_slash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFan {
				[Register ("faw_fan")]
				get {
					const string __id = "faw_fan.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// These getter bodies differ only in their three names. A slip in one string affects
			/// only that icon, so after editing, check each icon you changed on its own.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFastBackward {
				[Register ("faw_fast_backward")]
				get {
					const string __id = "faw_fast_backward.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFastForward {
				[Register ("faw_fast_forward")]
				get {
					const string __id = "faw_fast_forward.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFaucet {
				[Register ("faw_faucet")]
				get {
					const string __id = "faw_faucet.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFax {
				[Register ("faw_fax")]
				get {
					const string __id = "faw_fax.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFeather {
				[Register ("faw_feather")]
				get {
					const string __id = "faw_feather.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFeatherAlt {
				[Register ("faw_feather_alt")]
				get {
					const string __id = "faw_feather_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFemale {
				[Register ("faw_female")]
				get {
					const string __id = "faw_female.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFighterJet {
				[Register ("faw_fighter_jet")]
				get {
					const string __id = "faw_fighter_jet.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// faw_file is read from its own field. The faw_file_ getters below each name their
			/// full field, so none of them depends on this one or falls back to it.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFile {
				[Register ("faw_file")]
				get {
					const string __id = "faw_file.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFileAlt {
				[Register ("faw_file_alt")]
				get {
					const string __id = "faw_file_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFileArchive {
				[Register ("faw_file_archive")]
				get {
					const string __id = "faw_file_archive.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFileAudio {
				[Register ("faw_file_audio")]
				get {
					const string __id = "faw_file_audio.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFileCode {
				[Register ("faw_file_code")]
				get {
					const string __id = "faw_file_code.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFileContract {
				[Register ("faw_file_contract")]
				get {
					const string __id = "faw_file_contract.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// csv is one lower-case Java segment, so the C# name is FawFileCsv. The property
			/// spelling could be chosen freely, but both strings must keep csv in lower case,
			/// because JNI field names are case-sensitive.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFileCsv {
				[Register ("faw_file_csv")]
				get {
					// In this id, the text before the dot is exactly the Register value
					// faw_file_csv. The text after it is the same enum signature every getter here
					// uses.
					const string __id = "faw_file_csv.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFileDownload {
				[Register ("faw_file_download")]
				get {
					const string __id = "faw_file_download.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFileExcel {
				[Register ("faw_file_excel")]
				get {
					const string __id = "faw_file_excel.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFileExport {
				[Register ("faw_file_export")]
				get {
					const string __id = "faw_file_export.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFileImage {
				[Register ("faw_file_image")]
				get {
					const string __id = "faw_file_image.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFileImport {
				[Register ("faw_file_import")]
				get {
					const string __id = "faw_file_import.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFileInvoice {
				[Register ("faw_file_invoice")]
				get {
					const string __id = "faw_file_invoice.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// faw_file_invoice_dollar extends faw_file_invoice by one segment. Because the id
			/// holds the full name, the two getters read two different constants.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFileInvoiceDollar {
				[Register ("faw_file_invoice_dollar")]
				get {
					const string __id = "faw_file_invoice_dollar.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFileMedical {
				[Register ("faw_file_medical")]
				get {
					const string __id = "faw_file_medical.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
			
			/// <summary>
			/// faw_file_medical_alt gives FawFileMedicalAlt through four segments. Like every
			/// getter here, it goes through _members.StaticFields, so the enclosing type's _members
			/// must be set before the first read.
			/// </summary>
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFileMedicalAlt {
				[Register ("faw_file_medical_alt")]
				get {
					// As in every getter, the part of this id before the dot must match the
					// Register value above character for character.
					const string __id = "faw_file_medical_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
			var __v = _members.StaticFields.GetObjectValue (__id);
					// The wrap step is the same as in the other getters. The reference read on the
					// line above passes to GetObject and is not touched again here.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
			}
			}
		
		}
	}
}
