/*
 * Exposes a run of constants of the Java enum nested as Icon inside Ionicons as static C#
 * properties, covering the names from ion_clock through ion_ios_arrow_down. Each getter asks the
 * shared member table _members for a Java static field by its name and JNI type descriptor. It
 * takes the raw handle of the returned local reference and passes it to
 * Java.Lang.Object.GetObject, which gives back a managed Icon and takes over that reference.
 * Nothing is cached on the C# side, so every read crosses into the Java runtime. The getters share
 * no state other than _members and can be read in any order.
 */
using System;
using Android.Runtime;

namespace Com.Elretia.Typeface {
	public sealed partial class Ionicons : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {

	public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {

	/// <summary>
	/// Register maps this property to the Java static field ion_clock for the binding layer. The
	/// same Java name also appears as the prefix of the lookup string below, and the two must be
	/// edited together or the getter reads a different field from the one registered.
	/// </summary>
	[Register ("ion_clock")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonClock {
		// The property has only a getter because it mirrors a Java enum constant. It is static, so
		// callers need no Ionicons or Icon instance to read it.
		get {
			// The lookup string has two parts joined by a dot: the field name, then the JNI
			// descriptor of the field's type. In the descriptor, L opens a class name, slashes
			// separate package parts, $ marks Icon as nested in Ionicons, and ; closes it.
			// TransferLocalRef makes GetObject responsible for the local JNI reference that
			// GetObjectValue returned, so this getter never frees it itself.
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_clock.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// The Java name ion_close becomes IonClose: the underscores are dropped and each word is
	/// capitalised. Every property in this run follows that naming pattern.
	/// </summary>
	[Register ("ion_close")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonClose {
		get {
			// The type argument of GetObject fixes the managed wrapper type as Icon. The
			// descriptor names the Java type of the field. These two must describe the same class
			// for the wrapper to match the object.
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_close.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Multi-word names follow the same pattern. For example, ion_closed_captioning gives Ion +
	/// Closed + Captioning = IonClosedCaptioning.
	/// </summary>
	[Register ("ion_closed_captioning")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonClosedCaptioning {
		get {
			// Reading this property twice performs two separate JNI field reads. A caller that
			// uses the icon repeatedly can keep the returned value in a local variable instead of
			// re-reading the property.
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_closed_captioning.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Variant suffixes such as _circled keep their place at the end of the managed name. Here that
	/// yields IonCloseCircled next to IonClose.
	/// </summary>
	[Register ("ion_close_circled")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonCloseCircled {
		get {
			// If the field name or descriptor in this string does not match a static field on the
			// Java class, the field lookup fails at run time rather than at compile time. A
			// mismatch therefore only shows up when the property is first read.
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_close_circled.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// ion_close_round is a separate Java field from ion_close and ion_close_circled. Each variant
	/// gets its own property and its own lookup string.
	/// </summary>
	[Register ("ion_close_round")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonCloseRound {
		get {
			// Handle extracts the raw pointer from the JNI reference so that it can be passed to
			// GetObject, which works on pointers together with an ownership flag.
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_close_round.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Binds the Java constant ion_cloud. The Register value and the string prefix are identical,
	/// as in every property here.
	/// </summary>
	[Register ("ion_cloud")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonCloud {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_cloud.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// ion_code, ion_code_download and ion_code_working are three distinct constants. Their managed
	/// names differ only by the trailing word.
	/// </summary>
	[Register ("ion_code")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonCode {
		get {
			// If the Java field held null, the handle passed here would be zero, and GetObject
			// returns null for a zero handle instead of throwing. A caller could then receive a
			// null Icon.
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_code.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_code_download")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonCodeDownload {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_code_download.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Binds ion_code_working. Only the field name part of the string changes between properties;
	/// the descriptor after the dot is the same for all of them.
	/// </summary>
	[Register ("ion_code_working")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonCodeWorking {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_code_working.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Binds ion_coffee, following the same read-and-wrap steps as the properties above.
	/// </summary>
	[Register ("ion_coffee")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonCoffee {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_coffee.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_compass")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonCompass {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_compass.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Binds ion_compose. The descriptor after the dot must stay exactly as written, including the
	/// $ before Icon, for the JNI lookup to resolve the nested class.
	/// </summary>
	[Register ("ion_compose")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonCompose {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_compose.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// ion_connection_bars becomes IonConnectionBars by joining the three capitalised words.
	/// </summary>
	[Register ("ion_connection_bars")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonConnectionBars {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_connection_bars.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_contrast")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonContrast {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_contrast.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Binds ion_crop. The returned Icon derives from Java.Lang.Enum, so it is the same Java enum
	/// constant object whose name is ion_crop.
	/// </summary>
	[Register ("ion_crop")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonCrop {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_crop.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Binds ion_cube. Because Icon implements IIcon, the result can be passed wherever the iconics
	/// interface is expected, without a cast.
	/// </summary>
	[Register ("ion_cube")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonCube {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_cube.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_disc")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonDisc {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_disc.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// ion_document and ion_document_text are separate fields. The shorter name is not a prefix
	/// lookup, so each must be read through its own property.
	/// </summary>
	[Register ("ion_document")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonDocument {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_document.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_document_text")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonDocumentText {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_document_text.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Binds ion_drag with the same getter pattern.
	/// </summary>
	[Register ("ion_drag")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonDrag {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_drag.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Binds ion_earth. As with every getter here, the value comes from the Java side on each read
	/// and is not stored in a managed field.
	/// </summary>
	[Register ("ion_earth")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonEarth {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_earth.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_easel")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonEasel {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_easel.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Binds ion_edit.
	/// </summary>
	[Register ("ion_edit")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonEdit {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_edit.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_egg")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonEgg {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_egg.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_eject")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonEject {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_eject.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// ion_email and ion_email_unread map to IonEmail and IonEmailUnread.
	/// </summary>
	[Register ("ion_email")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonEmail {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_email.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_email_unread")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonEmailUnread {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_email_unread.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// ion_erlenmeyer_flask yields IonErlenmeyerFlask. Its _bubbles variant further down adds one
	/// more capitalised word.
	/// </summary>
	[Register ("ion_erlenmeyer_flask")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonErlenmeyerFlask {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_erlenmeyer_flask.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_erlenmeyer_flask_bubbles")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonErlenmeyerFlaskBubbles {
		get {
			// This is one of the longest field names in the run. The whole name,
			// ion_erlenmeyer_flask_bubbles, must appear before the dot exactly as the Java field
			// is spelled.
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_erlenmeyer_flask_bubbles.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Binds ion_eye. The ion_eye_disabled variant below follows it as a separate constant.
	/// </summary>
	[Register ("ion_eye")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonEye {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_eye.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_eye_disabled")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonEyeDisabled {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_eye_disabled.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_female")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonFemale {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_female.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Binds ion_filing.
	/// </summary>
	[Register ("ion_filing")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonFiling {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_filing.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_film_marker")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonFilmMarker {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_film_marker.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Binds ion_fireball, with the same lookup-and-wrap sequence as the others.
	/// </summary>
	[Register ("ion_fireball")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonFireball {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_fireball.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_flag")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonFlag {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_flag.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_flame")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonFlame {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_flame.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// ion_flash and ion_flash_off are separate constants. The _off suffix becomes Off in
	/// IonFlashOff.
	/// </summary>
	[Register ("ion_flash")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonFlash {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_flash.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_flash_off")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonFlashOff {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_flash_off.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_folder")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonFolder {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_folder.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// ion_fork and ion_fork_repo map to IonFork and IonForkRepo.
	/// </summary>
	[Register ("ion_fork")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonFork {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_fork.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_fork_repo")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonForkRepo {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_fork_repo.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_forward")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonForward {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_forward.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Binds ion_funnel.
	/// </summary>
	[Register ("ion_funnel")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonFunnel {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_funnel.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Single-letter suffixes are capitalised like words: ion_gear_a becomes IonGearA and
	/// ion_gear_b becomes IonGearB.
	/// </summary>
	[Register ("ion_gear_a")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonGearA {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_gear_a.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_gear_b")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonGearB {
		get {
			// Same string layout as above; only the field name before the dot differs from
			// IonGearA.
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_gear_b.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_grid")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonGrid {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_grid.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_hammer")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonHammer {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_hammer.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// ion_happy and ion_happy_outline are bound separately. The _outline suffix becomes Outline, a
	/// pattern repeated in the ion_ios_ entries.
	/// </summary>
	[Register ("ion_happy")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonHappy {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_happy.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_happy_outline")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonHappyOutline {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_happy_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_headphone")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonHeadphone {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_headphone.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Binds ion_heart. ion_heart_broken follows as IonHeartBroken.
	/// </summary>
	[Register ("ion_heart")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonHeart {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_heart.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_heart_broken")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonHeartBroken {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_heart_broken.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// ion_help, ion_help_buoy and ion_help_circled each read their own Java field through the same
	/// member table.
	/// </summary>
	[Register ("ion_help")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonHelp {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_help.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_help_buoy")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonHelpBuoy {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_help_buoy.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_help_circled")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonHelpCircled {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_help_circled.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_home")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonHome {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_home.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// ion_icecream has no internal underscore, so it yields IonIcecream with only the first letter
	/// of that word capitalised.
	/// </summary>
	[Register ("ion_icecream")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonIcecream {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_icecream.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_image")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonImage {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_image.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_images")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonImages {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_images.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Binds ion_information. The _circled variant follows as IonInformationCircled.
	/// </summary>
	[Register ("ion_information")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonInformation {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_information.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_information_circled")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonInformationCircled {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_information_circled.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Binds ion_ionic, whose name repeats the ion prefix as its own word, giving IonIonic.
	/// </summary>
	[Register ("ion_ionic")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonIonic {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ionic.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// The ion_ios_ names begin a group whose managed names start with IonIos. For example,
	/// ion_ios_alarm becomes IonIosAlarm.
	/// </summary>
	[Register ("ion_ios_alarm")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosAlarm {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_alarm.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_ios_alarm_outline")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosAlarmOutline {
		get {
			// Same steps as IonIosAlarm, reading the _outline field. Each filled and outline pair
			// is two independent Java constants.
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_alarm_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_ios_albums")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosAlbums {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_albums.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_ios_albums_outline")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosAlbumsOutline {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_albums_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// ion_ios_americanfootball keeps americanfootball as one word, so only its first letter is
	/// capitalised: IonIosAmericanfootball.
	/// </summary>
	[Register ("ion_ios_americanfootball")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosAmericanfootball {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_americanfootball.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_ios_americanfootball_outline")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosAmericanfootballOutline {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_americanfootball_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Binds ion_ios_analytics. The ion_ios_analytics_outline variant is bound right after it.
	/// </summary>
	[Register ("ion_ios_analytics")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosAnalytics {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_analytics.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	[Register ("ion_ios_analytics_outline")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosAnalyticsOutline {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_analytics_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// Binds ion_ios_arrow_back. Three underscores separate four words, giving IonIosArrowBack.
	/// </summary>
	[Register ("ion_ios_arrow_back")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosArrowBack {
		get {
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_arrow_back.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
	/// <summary>
	/// ion_ios_arrow_down is the last constant bound in this part of the class, mapped to
	/// IonIosArrowDown.
	/// </summary>
	[Register ("ion_ios_arrow_down")]
	public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosArrowDown {
		get {
			// The same read, unwrap and wrap sequence applies: static field value by name and
			// descriptor, its Handle, then GetObject with the local reference handed over.
			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_arrow_down.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
	
}
}
}
