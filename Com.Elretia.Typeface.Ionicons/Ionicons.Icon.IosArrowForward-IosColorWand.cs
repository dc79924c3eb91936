/*
 * Exposes Java enum constants of the nested Ionicons$Icon class to C# as static read-only
 * properties, each of which reads one Java static field by name over JNI every time it is
 * accessed. Every getter follows the same path. A JNI field key, written as the field name, a dot
 * and the JVM type signature, goes to `_members.StaticFields.GetObjectValue`. The Handle of the
 * returned reference is then wrapped by `Java.Lang.Object.GetObject` with `TransferLocalRef`. The
 * getters cache nothing, and each `Register` name must match the field name inside its key,
 * because the key is a plain string that is only checked at run time.
 */
using System;
using Android.Runtime;

namespace Com.Elretia.Typeface
{
	public sealed partial class Ionicons : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {

		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {

			/// <summary>
			/// The Register name binds this property to the Java field ion_ios_arrow_forward. The
			/// C# name is the same words in PascalCase with the underscores dropped, so
			/// ion_ios_arrow_forward becomes IonIosArrowForward, and later properties follow the
			/// same rule.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_arrow_forward")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosArrowForward {
				// Traced: the key splits at its first dot into the field name
				// ion_ios_arrow_forward and the type signature
				// Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;. JNI writes an
				// object type in the L...; form, and the $ marks Icon as a class nested inside
				// Ionicons.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_arrow_forward.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// The Java package in the signature, com/elretia/iconics/typeface/library/ionicons,
			/// differs from this C# namespace Com.Elretia.Typeface. When editing a key, follow the
			/// Java class path, not the C# namespace.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_arrow_left")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosArrowLeft {
				// TransferLocalRef hands the local reference returned by GetObjectValue to the new
				// wrapper. This getter therefore must not release that reference itself.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_arrow_left.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// ion_ios_arrow_right and ion_ios_arrow_forward are separate Java fields, each read
			/// through its own key. None of these getters maps one name onto another.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_arrow_right")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosArrowRight {
				// Nothing is stored between calls, so each read performs the JNI field access
				// again. Code that reads one icon many times in a loop can keep the returned value
				// in a local.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_arrow_right.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// The thin-arrow variants are Java fields of their own, read with their own keys. They
			/// are not derived from the plain arrow constants above.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_arrow_thin_down")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosArrowThinDown {
				// A typo in the field-name part of this key still compiles. It fails at run time
				// when this property is read, because JNI resolves the field by name only at that
				// point.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_arrow_thin_down.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Between getters, only the text before the dot changes. The signature after it is the
			/// same in all 69 properties here, since every field has type Ionicons$Icon.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_arrow_thin_left")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosArrowThinLeft {
				// To add an icon, copy one attribute-and-property pair and change the Java field
				// name in both places, keeping the signature suffix exactly as written.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_arrow_thin_left.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Icon derives from Java.Lang.Enum, so these fields hold Java enum constants, and
			/// every read reaches the same Java object. Compare results with Equals instead of
			/// relying on C# reference identity between wrappers.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_arrow_thin_right")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosArrowThinRight {
				// The static field is read from the Java class of Icon, so that class must be
				// loadable in the running app before this getter can succeed.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_arrow_thin_right.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// The Register string holds only the bare field name. The type signature appears only
			/// in the lookup key on the next lines.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_arrow_thin_up")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosArrowThinUp {
				// Same pattern as the other getters: the field name ion_ios_arrow_thin_up before
				// the dot, and the shared Ionicons$Icon signature after it.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_arrow_thin_up.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// If this attribute's name and the key's field name ever differ, the property reads
			/// whatever field the key names, not the one the attribute advertises.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_arrow_up")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosArrowUp {
				// GetObject converts the raw JNI handle into a typed Icon wrapper. The generic
				// argument must match the signature's class, or the cast would not describe the
				// Java object.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_arrow_up.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// ion_ios_at is one of the shortest keys here, yet it still needs the full signature
			/// suffix, because JNI identifies a field by both its name and its type.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_at")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosAt {
				// The returned reference is a local one. TransferLocalRef makes the wrapper
				// responsible for it, which keeps repeated reads from piling up unreleased local
				// references.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_at.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// The _outline suffix marks a separate Java field. Its C# name appends Outline, giving
			/// IonIosAtOutline.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_at_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosAtOutline {
				// Apart from the key text, this getter is identical to IonIosAt. Both properties
				// are independent and do not depend on each other's call order.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_at_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// This lookup is keyed on the Java field name ion_ios_barcode only. The C# property
			/// name plays no part in the lookup.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_barcode")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBarcode {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_barcode.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Outline pairs like this one sit directly after their base icon in this file. The
			/// order has no effect on behavior, because every getter runs on its own.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_barcode_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBarcodeOutline {
				// The key repeats the field name from the attribute, ion_ios_barcode_outline,
				// followed by the common signature.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_barcode_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Each property is static, so it can be read without creating an Icon or Ionicons
			/// instance. The value comes only from the Java class's static field.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_baseball")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBaseball {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_baseball.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// The attribute line and the key below must change together when this entry is
			/// renamed.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_baseball_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBaseballOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_baseball_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// ion_ios_basketball follows the same attribute-and-getter shape as every other entry
			/// in this part of the class.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_basketball")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBasketball {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_basketball.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Multi-word names keep each underscore-separated word capitalised in C#:
			/// basketball_outline becomes BasketballOutline.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_basketball_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBasketballOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_basketball_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Bound to the Java field ion_ios_bell. Its outline counterpart follows as its own
			/// property.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_bell")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBell {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_bell.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Reading IonIosBellOutline never touches the ion_ios_bell field; the key names only
			/// ion_ios_bell_outline.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_bell_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBellOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_bell_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Bound to the Java field ion_ios_body.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_body")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBody {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_body.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// ion_ios_body_outline is read by its own JNI field lookup, like every outline variant
			/// here.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_body_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBodyOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_body_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Bound to the Java field ion_ios_bolt. The getter below returns a fresh managed view
			/// of that Java constant on each call.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_bolt")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBolt {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_bolt.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_bolt_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBoltOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_bolt_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Bound to the Java field ion_ios_book. The book entries here run book, bookmarks,
			/// bookmarks_outline, book_outline, and since each getter stands alone, that order
			/// changes nothing.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_book")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBook {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_book.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// ion_ios_bookmarks is its own field. It is not the book icon with a suffix, so its
			/// key spells out the full name.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_bookmarks")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBookmarks {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_bookmarks.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_bookmarks_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBookmarksOutline {
				// Traced: for IonIosBookmarksOutline the text before the dot is
				// ion_ios_bookmarks_outline, which matches the attribute two lines above.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_bookmarks_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// The C# name IonIosBookOutline comes from ion_ios_book_outline by the same
			/// capitalisation rule, even though it follows the bookmarks entries.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_book_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBookOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_book_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Bound to the Java field ion_ios_box.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_box")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBox {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_box.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_box_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBoxOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_box_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Bound to the Java field ion_ios_briefcase. Its outline variant follows immediately.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_briefcase")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBriefcase {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_briefcase.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_briefcase_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBriefcaseOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_briefcase_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// ion_ios_browsers keeps its plural form in both the Java field and the C# name
			/// IonIosBrowsers.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_browsers")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBrowsers {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_browsers.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_browsers_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosBrowsersOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_browsers_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Bound to the Java field ion_ios_calculator.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_calculator")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCalculator {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_calculator.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_calculator_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCalculatorOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_calculator_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Bound to the Java field ion_ios_calendar.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_calendar")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCalendar {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_calendar.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_calendar_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCalendarOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_calendar_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Bound to the Java field ion_ios_camera. Like every getter here, it does no null
			/// check on the looked-up reference before wrapping it.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_camera")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCamera {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_camera.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_camera_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCameraOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_camera_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Bound to the Java field ion_ios_cart.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_cart")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCart {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_cart.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_cart_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCartOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_cart_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// ion_ios_chatboxes and ion_ios_chatbubble below are unrelated fields, each with its
			/// own key.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_chatboxes")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosChatboxes {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_chatboxes.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_chatboxes_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosChatboxesOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_chatboxes_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Bound to the Java field ion_ios_chatbubble.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_chatbubble")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosChatbubble {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_chatbubble.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_chatbubble_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosChatbubbleOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_chatbubble_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// The checkmark group has three separate fields: ion_ios_checkmark,
			/// ion_ios_checkmark_empty and ion_ios_checkmark_outline.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_checkmark")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCheckmark {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_checkmark.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// The _empty suffix becomes Empty in the C# name, the same way _outline becomes
			/// Outline.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_checkmark_empty")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCheckmarkEmpty {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_checkmark_empty.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_checkmark_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCheckmarkOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_checkmark_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Bound to the Java field ion_ios_circle_filled. Both circle entries carry a suffix,
			/// and neither has a bare ion_ios_circle counterpart in this file.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_circle_filled")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCircleFilled {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_circle_filled.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// ion_ios_circle_outline is the second circle field; its getter below reads it through
			/// its own key.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_circle_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCircleOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_circle_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Bound to the Java field ion_ios_clock.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_clock")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosClock {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_clock.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_clock_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosClockOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_clock_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// The close group repeats the checkmark pattern with three fields: ion_ios_close,
			/// ion_ios_close_empty and ion_ios_close_outline.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_close")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosClose {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_close.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_close_empty")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCloseEmpty {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_close_empty.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_close_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCloseOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_close_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Bound to the Java field ion_ios_cloud. The cloudy entries that follow are separate
			/// fields, not variants derived from this one.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_cloud")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCloud {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_cloud.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_cloudy")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCloudy {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_cloudy.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Traced: ion_ios_cloudy_night splits into the words cloudy and night, giving the C#
			/// name IonIosCloudyNight.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_cloudy_night")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCloudyNight {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_cloudy_night.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// A three-part name plus suffix: ion_ios_cloudy_night_outline becomes
			/// IonIosCloudyNightOutline.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_cloudy_night_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCloudyNightOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_cloudy_night_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_cloudy_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCloudyOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_cloudy_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Bound to the Java field ion_ios_cloud_download. It appears after the cloudy entries
			/// even though it shares the cloud prefix, and the order has no effect.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_cloud_download")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCloudDownload {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_cloud_download.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_cloud_download_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCloudDownloadOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_cloud_download_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// ion_ios_cloud_outline is the outline form of the plain cloud field. It is read
			/// independently of IonIosCloud.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_cloud_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCloudOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_cloud_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Bound to the Java field ion_ios_cloud_upload. Its outline variant follows as its own
			/// property.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_cloud_upload")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCloudUpload {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_cloud_upload.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_cloud_upload_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCloudUploadOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_cloud_upload_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Bound to the Java field ion_ios_cog.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_cog")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCog {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_cog.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_cog_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCogOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_cog_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// ion_ios_color_filter becomes IonIosColorFilter, with color and filter capitalised as
			/// separate words.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_color_filter")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosColorFilter {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_color_filter.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("ion_ios_color_filter_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosColorFilterOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_color_filter_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Bound to the Java field ion_ios_color_wand, the last icon in this part of the class.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_color_wand")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosColorWand {
				// Like the rest, this getter reads the static field ion_ios_color_wand by key and
				// wraps it as an Icon. Adding entries after it only needs more pairs of the same
				// shape inside this nested class.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_color_wand.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
		}
	}
}
