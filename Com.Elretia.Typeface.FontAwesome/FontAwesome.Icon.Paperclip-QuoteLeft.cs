/*
 * Exposes one run of constants from the Java FontAwesome Icon enum to C#. Each static property
 * reads one constant from its Java static field through JNI and wraps it as a managed Icon. A
 * getter builds a key from the field name, a dot and the JNI descriptor of the nested Icon class,
 * then passes it to _members.StaticFields.GetObjectValue. It hands the handle of the returned
 * reference to Java.Lang.Object.GetObject, transferring ownership of the local reference. All
 * getters share _members and keep no managed cache, so every read goes back to the Java side; they
 * need no call order and can be read in any sequence.
 */
using System;
using Android.Runtime;
using Com.Elretia.Iconics.Typeface;

namespace Com.Elretia.Typeface
{
	// Metadata.xml XPath class reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']"
	public sealed partial class FontAwesome : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
		// Metadata.xml XPath class reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']"
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_paperclip']"
			[Register ("faw_paperclip")]
			public static Icon FawPaperclip {
				// The getter runs on every read and has no backing field, so two reads of
				// FawPaperclip make two JNI lookups. Code that touches the same icon in a tight
				// loop can keep the result in a local instead.
				get {
					// The key is faw_paperclip, a dot, then
					// Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon; which is
					// the JNI descriptor of the nested class. L opens it, slashes replace package
					// dots, $ joins the outer and inner class names and the semicolon closes it.
					// The name before the dot must match the Register name and the Java field
					// exactly, or the read fails with an exception on first access rather than at
					// build time.
					var __v = _members.StaticFields.GetObjectValue ("faw_paperclip.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// __v holds a JNI local reference, and TransferLocalRef hands it to GetObject,
					// which releases it after finding or creating the managed Icon peer. That way
					// the getter leaves no local reference behind; without the transfer, each read
					// would leave one open.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_paper_plane']"
			[Register ("faw_paper_plane")]
			public static Icon FawPaperPlane {
				get {
					// Renaming the Java field faw_paper_plane means editing both this key and the
					// Register attribute above. The C# name FawPaperPlane plays no part in the JNI
					// lookup.
					var __v = _members.StaticFields.GetObjectValue ("faw_paper_plane.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_parachute_box']"
			[Register ("faw_parachute_box")]
			public static Icon FawParachuteBox {
				// The first read of any of these properties can trigger Java initialization of the
				// Icon enum class, because a JNI static field lookup initializes a class that is
				// not yet initialized. That runs the Java static initializer that builds the
				// constants, so a first access can cost more than later ones.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_parachute_box.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_paragraph']"
			[Register ("faw_paragraph")]
			public static Icon FawParagraph {
				get {
					// A single-word name keeps the key short: faw_paragraph, the dot, then the
					// Icon descriptor. The descriptor text is the same in every key here because
					// every field read has that declared type.
					var __v = _members.StaticFields.GetObjectValue ("faw_paragraph.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_parking']"
			[Register ("faw_parking")]
			public static Icon FawParking {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_parking.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// GetObject<Icon> expects a Java object of class FontAwesome$Icon, which is
					// the field type named in the key, so the result fits the managed Icon
					// wrapper.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_passport']"
			[Register ("faw_passport")]
			public static Icon FawPassport {
				// Icon is a Java enum, so the Java object behind faw_passport is the single
				// constant of that name. Repeated reads reach the same Java instance even though
				// each one performs its own lookup.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_passport.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_pastafarianism']"
			[Register ("faw_pastafarianism")]
			public static Icon FawPastafarianism {
				get {
					// The key is matched character for character against the Java field name and
					// type. A typo, such as a missing underscore or a changed letter case, shows
					// up only at run time when FawPastafarianism is first read.
					var __v = _members.StaticFields.GetObjectValue ("faw_pastafarianism.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_paste']"
			[Register ("faw_paste")]
			public static Icon FawPaste {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_paste.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// Ownership of the local reference passes to GetObject on this line, so __v
					// must not be used after it, because the handle it wraps is released once the
					// wrapper is obtained.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_pause']"
			[Register ("faw_pause")]
			public static Icon FawPause {
				// The getter takes no parameters and holds no lock. The only shared state it
				// touches is _members, which every property here uses for its static field reads.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_pause.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_pause_circle']"
			[Register ("faw_pause_circle")]
			public static Icon FawPauseCircle {
				get {
					// Worked mapping: faw_pause_circle splits into faw, pause and circle, and
					// capitalizing each part gives FawPauseCircle. The key keeps the original
					// snake_case form.
					var __v = _members.StaticFields.GetObjectValue ("faw_pause_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_paw']"
			[Register ("faw_paw")]
			public static Icon FawPaw {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_paw.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// The result is typed as Icon, which also implements IIcon, so FawPaw can be
					// passed wherever an IIcon is expected.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_peace']"
			[Register ("faw_peace")]
			public static Icon FawPeace {
				// Reads of FawPeace from several threads run independent lookups, since the getter
				// keeps nothing of its own between calls.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_peace.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_pen']"
			[Register ("faw_pen")]
			public static Icon FawPen {
				get {
					// faw_pen is a prefix of faw_pen_alt, faw_pen_fancy, faw_pen_nib and
					// faw_pen_square, but the name ends at the dot, so this key matches only the
					// field faw_pen.
					var __v = _members.StaticFields.GetObjectValue ("faw_pen.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_pencil_alt']"
			[Register ("faw_pencil_alt")]
			public static Icon FawPencilAlt {
				get {
					// The segments pencil and alt give FawPencilAlt, while the key keeps
					// faw_pencil_alt unchanged for the Java side.
					var __v = _members.StaticFields.GetObjectValue ("faw_pencil_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_pencil_ruler']"
			[Register ("faw_pencil_ruler")]
			public static Icon FawPencilRuler {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_pencil_ruler.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// GetObject either returns the managed Icon already bound to this Java object
					// or creates a new wrapper for it. Callers should not rely on the C# objects
					// from two reads being the same reference.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_pen_alt']"
			[Register ("faw_pen_alt")]
			public static Icon FawPenAlt {
				// FawPenAlt and FawPencilAlt differ only in the middle word. Both fields exist, so
				// swapping the two keys would quietly return the other icon instead of failing.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_pen_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_pen_fancy']"
			[Register ("faw_pen_fancy")]
			public static Icon FawPenFancy {
				get {
					// If the Java Icon class loaded at run time has no field faw_pen_fancy, this
					// lookup fails with an exception at the moment FawPenFancy is read, not when
					// the assembly loads.
					var __v = _members.StaticFields.GetObjectValue ("faw_pen_fancy.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_pen_nib']"
			[Register ("faw_pen_nib")]
			public static Icon FawPenNib {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_pen_nib.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// TransferLocalRef suits a reference returned fresh from a JNI call such as
					// GetObjectValue. A reference still owned by other code would need a different
					// ownership value.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_pen_square']"
			[Register ("faw_pen_square")]
			public static Icon FawPenSquare {
				// The property has only a getter, which matches a Java enum constant that is final
				// on the Java side, so C# code cannot assign to it.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_pen_square.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_people_arrows']"
			[Register ("faw_people_arrows")]
			public static Icon FawPeopleArrows {
				get {
					// The $ in the descriptor is the JNI spelling for a class nested in
					// FontAwesome. Writing a slash there instead would name a different class, and
					// the lookup would fail.
					var __v = _members.StaticFields.GetObjectValue ("faw_people_arrows.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_people_carry']"
			[Register ("faw_people_carry")]
			public static Icon FawPeopleCarry {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_people_carry.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// The handle passed here is the raw pointer inside the reference returned by
					// GetObjectValue. GetObject wraps it as Icon and takes over its lifetime.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_pepper_hot']"
			[Register ("faw_pepper_hot")]
			public static Icon FawPepperHot {
				// FawPepperHot is static, so it needs no FontAwesome or Icon instance, and the
				// read goes straight to the Java class through _members.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_pepper_hot.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_percent']"
			[Register ("faw_percent")]
			public static Icon FawPercent {
				get {
					// faw_percent and faw_percentage are separate fields. Because the key stops at
					// the dot, faw_percent never matches faw_percentage by prefix.
					var __v = _members.StaticFields.GetObjectValue ("faw_percent.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_percentage']"
			[Register ("faw_percentage")]
			public static Icon FawPercentage {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_percentage.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// Without the transfer, each read of FawPercentage would keep a JNI local
					// reference alive until the native frame ends, and the local reference table
					// has a limited size.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_person_booth']"
			[Register ("faw_person_booth")]
			public static Icon FawPersonBooth {
				// The two steps run in a fixed order, a field read and then the wrap, because the
				// handle the wrap needs exists only after the read.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_person_booth.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_phone']"
			[Register ("faw_phone")]
			public static Icon FawPhone {
				get {
					// Worked key: faw_phone, then a dot, then
					// Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon; where
					// the slashes stand for the dots of the package
					// com.elretia.iconics.typeface.library.fontawesome.
					var __v = _members.StaticFields.GetObjectValue ("faw_phone.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_phone_alt']"
			[Register ("faw_phone_alt")]
			public static Icon FawPhoneAlt {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_phone_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// Nothing is cached, so the next read of FawPhoneAlt repeats both the field
					// read and the wrap.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_phone_slash']"
			[Register ("faw_phone_slash")]
			public static Icon FawPhoneSlash {
				// The getter has no try block, so any exception from the JNI read passes straight
				// out of it, and a caller of FawPhoneSlash sees the lookup failure directly.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_phone_slash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_phone_square']"
			[Register ("faw_phone_square")]
			public static Icon FawPhoneSquare {
				get {
					// The read goes through StaticFields rather than InstanceFields because
					// faw_phone_square is a static member of the Java enum, so no object handle is
					// needed.
					var __v = _members.StaticFields.GetObjectValue ("faw_phone_square.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_phone_square_alt']"
			[Register ("faw_phone_square_alt")]
			public static Icon FawPhoneSquareAlt {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_phone_square_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// The longest name in the phone group follows the same rule: phone, square and
					// alt become FawPhoneSquareAlt, while the key keeps faw_phone_square_alt.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_phone_volume']"
			[Register ("faw_phone_volume")]
			public static Icon FawPhoneVolume {
				// Each call costs a JNI field read plus a peer lookup. Keep FawPhoneVolume in a
				// field if it is read for every frame or every list item.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_phone_volume.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_photo_video']"
			[Register ("faw_photo_video")]
			public static Icon FawPhotoVideo {
				get {
					// The key is a string literal, so the C# compiler cannot check it. Only a
					// run-time read of FawPhotoVideo shows whether faw_photo_video exists on the
					// Java class.
					var __v = _members.StaticFields.GetObjectValue ("faw_photo_video.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_piggy_bank']"
			[Register ("faw_piggy_bank")]
			public static Icon FawPiggyBank {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_piggy_bank.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// After this line __v is no longer used, and its reference now belongs to
					// GetObject, which releases it once the Icon for FawPiggyBank is obtained.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_pills']"
			[Register ("faw_pills")]
			public static Icon FawPills {
				// FawPills has no setter and does not change the Java field, so reading it never
				// alters the enum constant.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_pills.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_pizza_slice']"
			[Register ("faw_pizza_slice")]
			public static Icon FawPizzaSlice {
				get {
					// The segments pizza and slice give FawPizzaSlice. The descriptor after the
					// dot is the same as in the other keys and names FontAwesome$Icon as the
					// field's type.
					var __v = _members.StaticFields.GetObjectValue ("faw_pizza_slice.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_place_of_worship']"
			[Register ("faw_place_of_worship")]
			public static Icon FawPlaceOfWorship {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_place_of_worship.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// A four-part name still maps one capital per segment, so faw_place_of_worship
					// becomes FawPlaceOfWorship, while the key keeps every underscore of the Java
					// field name.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_plane']"
			[Register ("faw_plane")]
			public static Icon FawPlane {
				// faw_plane heads a group with faw_plane_arrival, faw_plane_departure and
				// faw_plane_slash. Each getter reads only its own field, so they can be accessed
				// in any order.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_plane.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_plane_arrival']"
			[Register ("faw_plane_arrival")]
			public static Icon FawPlaneArrival {
				get {
					// Like every JNI object descriptor, the type part begins with L and ends with
					// a semicolon. Without the semicolon the signature is invalid and the field
					// cannot be resolved.
					var __v = _members.StaticFields.GetObjectValue ("faw_plane_arrival.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_plane_departure']"
			[Register ("faw_plane_departure")]
			public static Icon FawPlaneDeparture {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_plane_departure.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// GetObject returns the managed peer of the faw_plane_departure constant, and
					// because a Java enum constant is unique, the Java object it wraps is the same
					// on every read.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_plane_slash']"
			[Register ("faw_plane_slash")]
			public static Icon FawPlaneSlash {
				// A static field read has no receiver object, so this getter has no instance
				// handle to keep alive during the call.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_plane_slash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_play']"
			[Register ("faw_play")]
			public static Icon FawPlay {
				get {
					// faw_play is a prefix of faw_play_circle, and the dot right after the name
					// makes this key match only faw_play.
					var __v = _members.StaticFields.GetObjectValue ("faw_play.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_play_circle']"
			[Register ("faw_play_circle")]
			public static Icon FawPlayCircle {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_play_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// Icon derives from Java.Lang.Enum, so the returned object exposes the Java
					// name and ordinal of the enum constant; for this property the name is
					// faw_play_circle.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_plug']"
			[Register ("faw_plug")]
			public static Icon FawPlug {
				// The getter body is the whole of FawPlug's behavior: one read and one wrap, with
				// no branching on the value read.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_plug.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_plus']"
			[Register ("faw_plus")]
			public static Icon FawPlus {
				get {
					// This is the worked key for the shortest name in the plus group: faw_plus, a
					// dot, then the Icon descriptor. faw_plus_circle and faw_plus_square use the
					// same descriptor after longer names.
					var __v = _members.StaticFields.GetObjectValue ("faw_plus.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_plus_circle']"
			[Register ("faw_plus_circle")]
			public static Icon FawPlusCircle {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_plus_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// The Java ordinal of this constant comes from where it is declared in the
					// Java enum, not from its place among these C# properties. Ordinals must not
					// be derived from this listing.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_plus_square']"
			[Register ("faw_plus_square")]
			public static Icon FawPlusSquare {
				// No getter here depends on another, so reading FawPlusSquare before or after any
				// other property gives the same result.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_plus_square.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_podcast']"
			[Register ("faw_podcast")]
			public static Icon FawPodcast {
				get {
					// A one-word name gives FawPodcast, and the key faw_podcast with the
					// descriptor is matched exactly against the Java enum's static field.
					var __v = _members.StaticFields.GetObjectValue ("faw_podcast.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_poll']"
			[Register ("faw_poll")]
			public static Icon FawPoll {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_poll.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// The Icon returned for FawPoll is both a Java.Lang.Enum and an IIcon, so it
					// can be passed to code that takes either type.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_poll_h']"
			[Register ("faw_poll_h")]
			public static Icon FawPollH {
				// faw_poll_h shows the mapping with a one-letter segment: poll and h become PollH,
				// giving FawPollH.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_poll_h.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_poo']"
			[Register ("faw_poo")]
			public static Icon FawPoo {
				get {
					// faw_poo is a prefix of both faw_poop and faw_poo_storm. Ending the name at
					// the dot keeps this read on faw_poo alone.
					var __v = _members.StaticFields.GetObjectValue ("faw_poo.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_poop']"
			[Register ("faw_poop")]
			public static Icon FawPoop {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_poop.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// faw_poop and faw_poo differ by one letter and both fields exist, so a slip
					// in either key would return the other icon without raising an error.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_poo_storm']"
			[Register ("faw_poo_storm")]
			public static Icon FawPooStorm {
				// The segments poo and storm give FawPooStorm, while the key faw_poo_storm keeps
				// the underscore that the C# name drops.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_poo_storm.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_portrait']"
			[Register ("faw_portrait")]
			public static Icon FawPortrait {
				get {
					// GetObjectValue reads a reference-typed static field, which the L...;
					// descriptor marks. A field of primitive type would need a different typed
					// read.
					var __v = _members.StaticFields.GetObjectValue ("faw_portrait.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_pound_sign']"
			[Register ("faw_pound_sign")]
			public static Icon FawPoundSign {
				// FawPoundSign maps from faw_pound_sign, and because the read is static, it works
				// before any FontAwesome instance exists.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_pound_sign.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_power_off']"
			[Register ("faw_power_off")]
			public static Icon FawPowerOff {
				// Java finishes the static initializer of the enum class before another thread's
				// field read returns, so reading FawPowerOff from C# cannot see a partly built
				// enum.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_power_off.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_pray']"
			[Register ("faw_pray")]
			public static Icon FawPray {
				get {
					// faw_pray is a prefix of faw_praying_hands, and the dot right after the name
					// keeps the two keys apart.
					var __v = _members.StaticFields.GetObjectValue ("faw_pray.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_praying_hands']"
			[Register ("faw_praying_hands")]
			public static Icon FawPrayingHands {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_praying_hands.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// The Java name of the returned constant is faw_praying_hands, the same text
					// as the Register attribute and the part of the key before the dot.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_prescription']"
			[Register ("faw_prescription")]
			public static Icon FawPrescription {
				// Three getters start with faw_prescription. This one reads the shortest name, and
				// each of the others does its own independent read.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_prescription.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_prescription_bottle']"
			[Register ("faw_prescription_bottle")]
			public static Icon FawPrescriptionBottle {
				get {
					// Worked key: faw_prescription_bottle, then a dot and the Icon descriptor. The
					// segments prescription and bottle give FawPrescriptionBottle.
					var __v = _members.StaticFields.GetObjectValue ("faw_prescription_bottle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_prescription_bottle_alt']"
			[Register ("faw_prescription_bottle_alt")]
			public static Icon FawPrescriptionBottleAlt {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_prescription_bottle_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// A failed lookup for faw_prescription_bottle_alt throws before this line
					// runs, so GetObject receives a handle only after the field read has
					// completed.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_print']"
			[Register ("faw_print")]
			public static Icon FawPrint {
				// No property here precomputes or stores its result, so FawPrint costs the same
				// lookup as each of the others.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_print.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_procedures']"
			[Register ("faw_procedures")]
			public static Icon FawProcedures {
				get {
					// The literal is the only link between FawProcedures and the Java field, so a
					// search for faw_procedures finds both this key and the Register attribute
					// that must change with it.
					var __v = _members.StaticFields.GetObjectValue ("faw_procedures.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_project_diagram']"
			[Register ("faw_project_diagram")]
			public static Icon FawProjectDiagram {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_project_diagram.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// GetObject is generic over the wrapper type, and asking for Icon ties the
					// result to the nested class whose descriptor appears in the key.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_pump_medical']"
			[Register ("faw_pump_medical")]
			public static Icon FawPumpMedical {
				// faw_pump_medical and faw_pump_soap share the pump stem but differ after it, so
				// neither key is a prefix of the other.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_pump_medical.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_pump_soap']"
			[Register ("faw_pump_soap")]
			public static Icon FawPumpSoap {
				get {
					// The segments pump and soap give FawPumpSoap. The key must stay lowercase
					// because Java field names are case-sensitive.
					var __v = _members.StaticFields.GetObjectValue ("faw_pump_soap.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_puzzle_piece']"
			[Register ("faw_puzzle_piece")]
			public static Icon FawPuzzlePiece {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_puzzle_piece.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// With TransferLocalRef, the local reference from this read is released as
					// soon as the wrapper for FawPuzzlePiece is produced.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_qrcode']"
			[Register ("faw_qrcode")]
			public static Icon FawQrcode {
				// faw_qrcode has a single segment after the prefix, so only its first letter is
				// capitalized, giving FawQrcode rather than FawQrCode.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_qrcode.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_question']"
			[Register ("faw_question")]
			public static Icon FawQuestion {
				get {
					// faw_question is a prefix of faw_question_circle, and the dot right after the
					// name keeps this key on the shorter field.
					var __v = _members.StaticFields.GetObjectValue ("faw_question.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_question_circle']"
			[Register ("faw_question_circle")]
			public static Icon FawQuestionCircle {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_question_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// Java-side switch statements and EnumSet ordering use the constant's Java
					// ordinal, not its position in this listing.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_quidditch']"
			[Register ("faw_quidditch")]
			public static Icon FawQuidditch {
				// FawQuidditch holds no lock and keeps no state, so concurrent reads simply
				// perform independent lookups.
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_quidditch.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='FontAwesome']/class[@name='Icon']/field[@name='faw_quote_left']"
			[Register ("faw_quote_left")]
			public static Icon FawQuoteLeft {
				get {
					// Worked key for the final property: faw_quote_left, a dot, then
					// Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon; which
					// together form the name-and-signature string passed to GetObjectValue.
					var __v = _members.StaticFields.GetObjectValue ("faw_quote_left.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// The local reference for faw_quote_left moves to GetObject, which returns the
					// Icon peer to the caller.
					return global::Java.Lang.Object.GetObject<Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		}
	}
}
