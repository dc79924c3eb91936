/*
 * Exposes a run of Java enum constants of the nested FontAwesome$Icon class as static C#
 * properties, from faw_magic through faw_pallet. Every getter follows the same three steps. It
 * builds a JNI field id from the constant's name and the Icon type signature, reads that static
 * field through the class's _members peer table, and wraps the returned reference as a managed
 * Icon. Nothing is cached, so every property read performs a fresh JNI field read. Lookup is by
 * name, so the properties share no state with one another and can be read in any order.
 */
using System;
using Android.Runtime;

namespace Com.Elretia.Typeface {
public sealed partial class FontAwesome : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
	public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {
		/// <summary>
		/// The Register name must equal the Java field name exactly, because the same text begins
		/// __id below. FawMagic is only the managed spelling: the underscores are dropped and each
		/// word is capitalised.
		/// </summary>
		[global::Android.Runtime.Register ("faw_magic")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMagic {
			get {
				// The id joins field name and JNI type with a dot, for example "faw_magic" + "." +
				// "Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;". Here L
				// and ; bracket an object type, slashes separate the Java package, and $ marks
				// Icon as nested inside FontAwesome.
				const string __id = "faw_magic.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				// Reads the static field named by the id. If the name or signature matches no
				// field in the Java class, the read fails at run time instead of yielding a
				// default value.
				var __o = _members.StaticFields.GetObjectValue (__id);
				// TransferLocalRef hands ownership of the JNI local reference to GetObject, so
				// this getter does not delete it afterwards. The result is typed as Icon, which
				// also satisfies IIcon wherever an icon is expected.
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Only the field-name part differs from the block above. Adding a constant means copying a
		/// block and changing the Register text and the start of __id together, since the two must
		/// agree.
		/// </summary>
		[global::Android.Runtime.Register ("faw_magnet")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMagnet {
			get {
				// Because __id is a const string, the id is fixed when compiled and no string is
				// built on each property read.
				const string __id = "faw_magnet.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Multi-word Java names such as faw_mail_bulk keep their underscores in both Register and
		/// __id. Only the C# property name, FawMailBulk, is joined up.
		/// </summary>
		[global::Android.Runtime.Register ("faw_mail_bulk")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMailBulk {
			get {
				const string __id = "faw_mail_bulk.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				// A static field read needs no Icon instance. If the Java class is not yet
				// initialised, JNI initialises it on the first static field lookup, which can
				// happen inside any of these getters.
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Looked up by the name faw_male. Its position in this file has no effect on which Java
		/// constant is returned.
		/// </summary>
		[global::Android.Runtime.Register ("faw_male")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMale {
			get {
				const string __id = "faw_male.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				// The getter stores nothing. A caller that needs the value many times in a loop
				// can keep it in a local to avoid repeated JNI reads.
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// A single-word name maps directly: faw_map becomes FawMap.
		/// </summary>
		[global::Android.Runtime.Register ("faw_map")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMap {
			get {
				const string __id = "faw_map.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// With faw_map_marked, each underscore-separated part is capitalised, giving FawMapMarked.
		/// </summary>
		[global::Android.Runtime.Register ("faw_map_marked")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMapMarked {
			get {
				const string __id = "faw_map_marked.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				// The returned wrapper is built from the handle of the field value read just
				// above. The handle is not kept after the getter returns.
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Four segments, faw_map_marked_alt, join to FawMapMarkedAlt. Register and __id must still
		/// use the underscored Java spelling.
		/// </summary>
		[global::Android.Runtime.Register ("faw_map_marked_alt")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMapMarkedAlt {
			get {
				const string __id = "faw_map_marked_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Reads the Java constant faw_map_marker through the same type signature as every other
		/// block here.
		/// </summary>
		[global::Android.Runtime.Register ("faw_map_marker")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMapMarker {
			get {
				const string __id = "faw_map_marker.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// faw_map_marker_alt differs from faw_map_marked_alt by one letter. Both the Register text
		/// and __id must be spelled exactly, or the wrong field or no field is read.
		/// </summary>
		[global::Android.Runtime.Register ("faw_map_marker_alt")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMapMarkerAlt {
			get {
				const string __id = "faw_map_marker_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps the Java field faw_map_pin to FawMapPin.
		/// </summary>
		[global::Android.Runtime.Register ("faw_map_pin")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMapPin {
			get {
				const string __id = "faw_map_pin.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_map_signs to FawMapSigns; the plural s stays lower case because it is part of
		/// the word.
		/// </summary>
		[global::Android.Runtime.Register ("faw_map_signs")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMapSigns {
			get {
				const string __id = "faw_map_signs.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// faw_marker is a separate Java field from faw_map_marker, so the two properties return
		/// different constants.
		/// </summary>
		[global::Android.Runtime.Register ("faw_marker")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMarker {
			get {
				const string __id = "faw_marker.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				// As in each block, the lookup combines the field name with the full Icon
				// signature. A constant of another type with the same name would not match.
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_mars to FawMars.
		/// </summary>
		[global::Android.Runtime.Register ("faw_mars")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMars {
			get {
				const string __id = "faw_mars.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_mars_double to FawMarsDouble.
		/// </summary>
		[global::Android.Runtime.Register ("faw_mars_double")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMarsDouble {
			get {
				const string __id = "faw_mars_double.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_mars_stroke to FawMarsStroke, the base of the two variants that follow.
		/// </summary>
		[global::Android.Runtime.Register ("faw_mars_stroke")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMarsStroke {
			get {
				const string __id = "faw_mars_stroke.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// A one-letter segment is capitalised like any other: faw_mars_stroke_h becomes
		/// FawMarsStrokeH.
		/// </summary>
		[global::Android.Runtime.Register ("faw_mars_stroke_h")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMarsStrokeH {
			get {
				const string __id = "faw_mars_stroke_h.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Likewise, faw_mars_stroke_v becomes FawMarsStrokeV. Only the final letter distinguishes
		/// it from the block above.
		/// </summary>
		[global::Android.Runtime.Register ("faw_mars_stroke_v")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMarsStrokeV {
			get {
				const string __id = "faw_mars_stroke_v.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_mask to FawMask.
		/// </summary>
		[global::Android.Runtime.Register ("faw_mask")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMask {
			get {
				const string __id = "faw_mask.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_medal to FawMedal.
		/// </summary>
		[global::Android.Runtime.Register ("faw_medal")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMedal {
			get {
				const string __id = "faw_medal.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// faw_medkit is one segment, so the property is FawMedkit with a lower-case k.
		/// </summary>
		[global::Android.Runtime.Register ("faw_medkit")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMedkit {
			get {
				const string __id = "faw_medkit.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_meh to FawMeh, the base of the two variants below.
		/// </summary>
		[global::Android.Runtime.Register ("faw_meh")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMeh {
			get {
				const string __id = "faw_meh.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_meh_blank to FawMehBlank.
		/// </summary>
		[global::Android.Runtime.Register ("faw_meh_blank")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMehBlank {
			get {
				const string __id = "faw_meh_blank.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_meh_rolling_eyes to FawMehRollingEyes, capitalising all four segments.
		/// </summary>
		[global::Android.Runtime.Register ("faw_meh_rolling_eyes")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMehRollingEyes {
			get {
				const string __id = "faw_meh_rolling_eyes.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_memory to FawMemory.
		/// </summary>
		[global::Android.Runtime.Register ("faw_memory")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMemory {
			get {
				// The package path in the signature,
				// com/elretia/iconics/typeface/library/fontawesome, differs from the C# namespace.
				// The JNI lookup uses only the Java path written here.
				const string __id = "faw_memory.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_menorah to FawMenorah.
		/// </summary>
		[global::Android.Runtime.Register ("faw_menorah")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMenorah {
			get {
				const string __id = "faw_menorah.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_mercury to FawMercury.
		/// </summary>
		[global::Android.Runtime.Register ("faw_mercury")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMercury {
			get {
				const string __id = "faw_mercury.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_meteor to FawMeteor.
		/// </summary>
		[global::Android.Runtime.Register ("faw_meteor")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMeteor {
			get {
				const string __id = "faw_meteor.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_microchip to FawMicrochip.
		/// </summary>
		[global::Android.Runtime.Register ("faw_microchip")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMicrochip {
			get {
				const string __id = "faw_microchip.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_microphone to FawMicrophone, the base of three related names below.
		/// </summary>
		[global::Android.Runtime.Register ("faw_microphone")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMicrophone {
			get {
				const string __id = "faw_microphone.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_microphone_alt to FawMicrophoneAlt.
		/// </summary>
		[global::Android.Runtime.Register ("faw_microphone_alt")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMicrophoneAlt {
			get {
				const string __id = "faw_microphone_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// faw_microphone_alt_slash joins to FawMicrophoneAltSlash. The segment order must match
		/// the Java field, so alt_slash cannot be written as slash_alt.
		/// </summary>
		[global::Android.Runtime.Register ("faw_microphone_alt_slash")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMicrophoneAltSlash {
			get {
				const string __id = "faw_microphone_alt_slash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// faw_microphone_slash is a distinct field from faw_microphone_alt_slash and returns a
		/// different constant.
		/// </summary>
		[global::Android.Runtime.Register ("faw_microphone_slash")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMicrophoneSlash {
			get {
				const string __id = "faw_microphone_slash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_microscope to FawMicroscope.
		/// </summary>
		[global::Android.Runtime.Register ("faw_microscope")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMicroscope {
			get {
				const string __id = "faw_microscope.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_minus to FawMinus.
		/// </summary>
		[global::Android.Runtime.Register ("faw_minus")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMinus {
			get {
				const string __id = "faw_minus.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				// Each block reads the field anew, so two reads of FawMinus each cross JNI once.
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_minus_circle to FawMinusCircle.
		/// </summary>
		[global::Android.Runtime.Register ("faw_minus_circle")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMinusCircle {
			get {
				const string __id = "faw_minus_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_minus_square to FawMinusSquare.
		/// </summary>
		[global::Android.Runtime.Register ("faw_minus_square")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMinusSquare {
			get {
				const string __id = "faw_minus_square.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_mitten to FawMitten.
		/// </summary>
		[global::Android.Runtime.Register ("faw_mitten")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMitten {
			get {
				const string __id = "faw_mitten.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_mobile to FawMobile.
		/// </summary>
		[global::Android.Runtime.Register ("faw_mobile")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMobile {
			get {
				const string __id = "faw_mobile.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_mobile_alt to FawMobileAlt.
		/// </summary>
		[global::Android.Runtime.Register ("faw_mobile_alt")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMobileAlt {
			get {
				const string __id = "faw_mobile_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_money_bill to FawMoneyBill, the base of the bill variants below.
		/// </summary>
		[global::Android.Runtime.Register ("faw_money_bill")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMoneyBill {
			get {
				const string __id = "faw_money_bill.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_money_bill_alt to FawMoneyBillAlt.
		/// </summary>
		[global::Android.Runtime.Register ("faw_money_bill_alt")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMoneyBillAlt {
			get {
				const string __id = "faw_money_bill_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_money_bill_wave to FawMoneyBillWave.
		/// </summary>
		[global::Android.Runtime.Register ("faw_money_bill_wave")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMoneyBillWave {
			get {
				const string __id = "faw_money_bill_wave.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Five segments, faw_money_bill_wave_alt, join to FawMoneyBillWaveAlt. The longer the
		/// name, the more care is needed to keep Register and __id identical.
		/// </summary>
		[global::Android.Runtime.Register ("faw_money_bill_wave_alt")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMoneyBillWaveAlt {
			get {
				const string __id = "faw_money_bill_wave_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_money_check to FawMoneyCheck.
		/// </summary>
		[global::Android.Runtime.Register ("faw_money_check")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMoneyCheck {
			get {
				const string __id = "faw_money_check.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_money_check_alt to FawMoneyCheckAlt.
		/// </summary>
		[global::Android.Runtime.Register ("faw_money_check_alt")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMoneyCheckAlt {
			get {
				const string __id = "faw_money_check_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_monument to FawMonument.
		/// </summary>
		[global::Android.Runtime.Register ("faw_monument")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMonument {
			get {
				const string __id = "faw_monument.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_moon to FawMoon.
		/// </summary>
		[global::Android.Runtime.Register ("faw_moon")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMoon {
			get {
				const string __id = "faw_moon.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_mortar_pestle to FawMortarPestle.
		/// </summary>
		[global::Android.Runtime.Register ("faw_mortar_pestle")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMortarPestle {
			get {
				const string __id = "faw_mortar_pestle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_mosque to FawMosque.
		/// </summary>
		[global::Android.Runtime.Register ("faw_mosque")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMosque {
			get {
				const string __id = "faw_mosque.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_motorcycle to FawMotorcycle.
		/// </summary>
		[global::Android.Runtime.Register ("faw_motorcycle")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMotorcycle {
			get {
				const string __id = "faw_motorcycle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_mountain to FawMountain.
		/// </summary>
		[global::Android.Runtime.Register ("faw_mountain")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMountain {
			get {
				const string __id = "faw_mountain.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_mouse to FawMouse.
		/// </summary>
		[global::Android.Runtime.Register ("faw_mouse")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMouse {
			get {
				const string __id = "faw_mouse.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_mouse_pointer to FawMousePointer.
		/// </summary>
		[global::Android.Runtime.Register ("faw_mouse_pointer")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMousePointer {
			get {
				const string __id = "faw_mouse_pointer.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_mug_hot to FawMugHot.
		/// </summary>
		[global::Android.Runtime.Register ("faw_mug_hot")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMugHot {
			get {
				const string __id = "faw_mug_hot.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_music to FawMusic.
		/// </summary>
		[global::Android.Runtime.Register ("faw_music")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawMusic {
			get {
				const string __id = "faw_music.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_network_wired to FawNetworkWired.
		/// </summary>
		[global::Android.Runtime.Register ("faw_network_wired")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawNetworkWired {
			get {
				const string __id = "faw_network_wired.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_neuter to FawNeuter.
		/// </summary>
		[global::Android.Runtime.Register ("faw_neuter")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawNeuter {
			get {
				const string __id = "faw_neuter.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_newspaper to FawNewspaper.
		/// </summary>
		[global::Android.Runtime.Register ("faw_newspaper")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawNewspaper {
			get {
				const string __id = "faw_newspaper.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_notes_medical to FawNotesMedical.
		/// </summary>
		[global::Android.Runtime.Register ("faw_notes_medical")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawNotesMedical {
			get {
				const string __id = "faw_notes_medical.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_not_equal to FawNotEqual. The lookup is by exact name, so placing it after
		/// faw_notes_medical has no effect on which constant it reads.
		/// </summary>
		[global::Android.Runtime.Register ("faw_not_equal")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawNotEqual {
			get {
				const string __id = "faw_not_equal.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_object_group to FawObjectGroup.
		/// </summary>
		[global::Android.Runtime.Register ("faw_object_group")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawObjectGroup {
			get {
				const string __id = "faw_object_group.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// faw_object_ungroup becomes FawObjectUngroup. Ungroup is one segment, so its g stays
		/// lower case.
		/// </summary>
		[global::Android.Runtime.Register ("faw_object_ungroup")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawObjectUngroup {
			get {
				const string __id = "faw_object_ungroup.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_oil_can to FawOilCan.
		/// </summary>
		[global::Android.Runtime.Register ("faw_oil_can")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawOilCan {
			get {
				const string __id = "faw_oil_can.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// A two-letter segment is handled like any other: faw_om becomes FawOm.
		/// </summary>
		[global::Android.Runtime.Register ("faw_om")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawOm {
			get {
				const string __id = "faw_om.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_otter to FawOtter.
		/// </summary>
		[global::Android.Runtime.Register ("faw_otter")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawOtter {
			get {
				const string __id = "faw_otter.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_outdent to FawOutdent.
		/// </summary>
		[global::Android.Runtime.Register ("faw_outdent")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawOutdent {
			get {
				const string __id = "faw_outdent.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_pager to FawPager.
		/// </summary>
		[global::Android.Runtime.Register ("faw_pager")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawPager {
			get {
				const string __id = "faw_pager.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_paint_brush to FawPaintBrush.
		/// </summary>
		[global::Android.Runtime.Register ("faw_paint_brush")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawPaintBrush {
			get {
				const string __id = "faw_paint_brush.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_paint_roller to FawPaintRoller.
		/// </summary>
		[global::Android.Runtime.Register ("faw_paint_roller")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawPaintRoller {
			get {
				const string __id = "faw_paint_roller.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// faw_palette and faw_pallet below are separate fields whose names differ by only a few
		/// letters. Each getter must name its own field exactly.
		/// </summary>
		[global::Android.Runtime.Register ("faw_palette")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawPalette {
			get {
				const string __id = "faw_palette.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
		/// <summary>
		/// Maps faw_pallet to FawPallet, the last constant read here. Like the others, it reads the
		/// Icon-typed static field and wraps it with TransferLocalRef ownership.
		/// </summary>
		[global::Android.Runtime.Register ("faw_pallet")] public static global::Com.Elretia.Typeface.FontAwesome.Icon FawPallet {
			get {
				const string __id = "faw_pallet.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				// The whole JNI id is matched, so a typo in either the field name or the signature
				// makes this read fail at run time.
				var __o = _members.StaticFields.GetObjectValue (__id);
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(__o.Handle, JniHandleOwnership.TransferLocalRef);
			}
		}
	}
}
}
