/*
 * Exposes constants of the nested Java Icon enum as C# static properties; each getter reads one
 * static Java field through JNI and wraps the result as a managed Icon. Every getter takes the
 * same three steps. It builds a constant field id from the Java field name and its JNI type
 * descriptor. It then fetches the field's value as a local reference from the shared _members
 * table, and hands that reference to Java.Lang.Object.GetObject with TransferLocalRef so the
 * wrapper takes ownership of it. Nothing is cached, so every read repeats the lookup, and the
 * getters share no state beyond _members and need no particular call order.
 */
using System;

using Android.Runtime;
using Java.Interop;

namespace Com.Elretia.Typeface {
	public sealed partial class GoogleMaterial : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {

		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {

			/// <summary>
			/// The Register name must equal the Java field name that opens __id below. The binding
			/// tooling uses it to tie this managed property to that Java member, so renaming one
			/// side without the other leaves them out of step.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_flip_to_back")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFlipToBack {
				// Each read runs a fresh JNI static-field lookup and a fresh peer lookup, and
				// nothing is stored in a managed field. Callers that read this in a tight loop can
				// keep the returned Icon in a local instead.
				get {
					// The id joins the Java field name and its JNI type descriptor with a dot.
					// Here the name is gmd_flip_to_back, and the descriptor after the dot gives
					// the field's declared type, the Icon class nested in GoogleMaterial.
					const string __id = "gmd_flip_to_back.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					// GetObjectValue resolves the static field from that encoded id and returns
					// its current value as a JNI local reference. That reference is valid only on
					// the calling thread and only until it is released.
					var __v = _members.StaticFields.GetObjectValue (__id);
					// TransferLocalRef passes ownership of the local reference to GetObject, which
					// releases it after finding or creating the managed Icon peer. Without the
					// transfer the reference would stay open, since this getter has no cleanup
					// step of its own.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Only the Register name and the field name at the start of __id differ from the
			/// getter above, and both must read gmd_flip_to_front for the pair to stay consistent.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_flip_to_front")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFlipToFront {
				get {
					// JNI descriptor rules apply here: L opens a class type, slashes replace the
					// package dots, $ separates the nested Icon from its outer class, and the
					// closing semicolon ends the type. Dropping or altering any of these makes the
					// field lookup fail when the getter runs.
					const string __id = "gmd_flip_to_front.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The generic argument fixes the managed type of the wrapper. It matches the
					// field's declared Java type given in the descriptor above, so the handle and
					// the requested wrapper type agree.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Managed names follow the Java names throughout these getters: the words split by
			/// underscores are capitalized and joined, so gmd_folder becomes GmdFolder.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_folder")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFolder {
				get {
					const string __id = "gmd_folder.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					// GetObject may return a managed peer that already exists for the same Java
					// object instead of creating a new wrapper. Reading this property twice
					// therefore need not allocate two distinct managed objects.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_folder_open shares its prefix with gmd_folder, yet it is a separate Java field.
			/// The lookup matches the whole name, never a prefix, so these two getters cannot
			/// resolve to each other's value.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_folder_open")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFolderOpen {
				get {
					// Java field names are case-sensitive, so the text before the dot has to keep
					// the exact lowercase spelling of the Java field. The C# capitalization of the
					// property has no bearing on it.
					const string __id = "gmd_folder_open.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// To add an icon, copy one block and change three spots together: the Register text,
			/// the property name and the name before the dot in __id. For example, a field gmd_x
			/// would need Register("gmd_x"), a property GmdX and an id of gmd_x followed by the
			/// shared Icon descriptor.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_folder_shared")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFolderShared {
				get {
					// Renaming only the C# property changes the managed API alone. Callers then
					// fail to compile, but the JNI lookup is unaffected because it depends solely
					// on __id.
					const string __id = "gmd_folder_shared.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Being static, this property reads the field straight from the Java class. No Icon or
			/// GoogleMaterial instance has to exist before it is called.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_folder_special")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFolderSpecial {
				get {
					const string __id = "gmd_folder_special.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					// __v holds only the raw reference, and just its Handle is passed on. Once the
					// ownership transfer happens, __v must not be used again, because the
					// reference it names belongs to GetObject.
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Multi-word names map word by word: follow, the and signs each gain a capital letter
			/// and are joined after Gmd, which gives GmdFollowTheSigns.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_follow_the_signs")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFollowTheSigns {
				get {
					const string __id = "gmd_follow_the_signs.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Java enum constants are single objects for the life of their class. Repeated
					// reads of this property therefore reach the same Java object, even though the
					// getter looks it up every time.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_font_download")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFontDownload {
				get {
					const string __id = "gmd_font_download.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// No caller input reaches this lookup. The only inputs are the constant id and the
			/// _members table, so the result depends solely on what the Java field holds when it is
			/// read.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_food_bank")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFoodBank {
				get {
					const string __id = "gmd_food_bank.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The four align getters that start here are separate fields sharing a prefix. Each
			/// one resolves its own field, and none derives its value from another.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_format_align_center")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatAlignCenter {
				get {
					const string __id = "gmd_format_align_center.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_format_align_justify")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatAlignJustify {
				get {
					// A typo in this id, such as a dropped letter in justify, still compiles
					// because C# treats the string as opaque. It only shows up when this getter
					// runs and the field cannot be found.
					const string __id = "gmd_format_align_justify.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_format_align_left")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatAlignLeft {
				get {
					const string __id = "gmd_format_align_left.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_format_align_right")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatAlignRight {
				get {
					const string __id = "gmd_format_align_right.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The Register attribute is metadata for the Android binding tooling and plays no part
			/// in the lookup this getter performs. At run time only the __id string selects the
			/// field.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_format_bold")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatBold {
				get {
					const string __id = "gmd_format_bold.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_format_clear")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatClear {
				get {
					const string __id = "gmd_format_clear.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The three color getters that start here share one shape. When editing them, change
			/// the Register text and the prefix of __id together, since those are the two places
			/// that hold the Java name.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_format_color_fill")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatColorFill {
				get {
					const string __id = "gmd_format_color_fill.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_format_color_reset")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatColorReset {
				get {
					const string __id = "gmd_format_color_reset.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_format_color_text")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatColorText {
				get {
					const string __id = "gmd_format_color_text.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Decrease and increase are distinct fields. Swapping the ids between these two
			/// getters would still compile and run but return the opposite icon, so each pairing
			/// has to be checked by eye.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_format_indent_decrease")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatIndentDecrease {
				get {
					const string __id = "gmd_format_indent_decrease.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_format_indent_increase")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatIndentIncrease {
				get {
					const string __id = "gmd_format_indent_increase.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_format_italic")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatItalic {
				get {
					const string __id = "gmd_format_italic.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The getter body never inspects the field value before wrapping it. Whatever the
			/// static field holds at the moment of the call is passed to GetObject unchanged.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_format_line_spacing")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatLineSpacing {
				get {
					const string __id = "gmd_format_line_spacing.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_format_list_bulleted")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatListBulleted {
				get {
					const string __id = "gmd_format_list_bulleted.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_format_list_numbered")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatListNumbered {
				get {
					const string __id = "gmd_format_list_numbered.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Trace for this getter: the Java name gmd_format_list_numbered_rtl gives the managed
			/// name GmdFormatListNumberedRtl. The id is that Java name, a dot and the shared Icon
			/// descriptor, and only the leading name changes from getter to getter.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_format_list_numbered_rtl")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatListNumberedRtl {
				get {
					const string __id = "gmd_format_list_numbered_rtl.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_format_paint")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatPaint {
				get {
					// As in every getter here, the descriptor after the dot is identical. Only the
					// field name before the dot differs between ids.
					const string __id = "gmd_format_paint.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_format_quote")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatQuote {
				get {
					const string __id = "gmd_format_quote.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_format_shapes")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatShapes {
				get {
					const string __id = "gmd_format_shapes.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_format_size")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatSize {
				get {
					const string __id = "gmd_format_size.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_format_strikethrough")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatStrikethrough {
				get {
					const string __id = "gmd_format_strikethrough.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Single-letter words convert like longer ones: l_to_r becomes LToR, which gives
			/// GmdFormatTextdirectionLToR. The Java name keeps its all-lowercase form inside __id.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_format_textdirection_l_to_r")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatTextdirectionLToR {
				get {
					const string __id = "gmd_format_textdirection_l_to_r.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_format_textdirection_r_to_l")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatTextdirectionRToL {
				get {
					const string __id = "gmd_format_textdirection_r_to_l.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_format_underline and the next getter's gmd_format_underlined differ by one
			/// trailing letter. Because the lookup matches the whole name exactly, each getter
			/// reaches only its own field.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_format_underline")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatUnderline {
				get {
					const string __id = "gmd_format_underline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_format_underlined")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFormatUnderlined {
				get {
					const string __id = "gmd_format_underlined.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_forum")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdForum {
				get {
					const string __id = "gmd_forum.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// There is only a get accessor and no setter. Callers can read the Java field through
			/// this property but cannot replace it.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_forward")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdForward {
				get {
					const string __id = "gmd_forward.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Digits in the Java name stay in place in the managed name, as in GmdForward10. The
			/// Gmd prefix keeps the C# identifier from starting with a digit.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_forward_10")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdForward10 {
				get {
					const string __id = "gmd_forward_10.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_forward_30")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdForward30 {
				get {
					const string __id = "gmd_forward_30.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// GmdForward5 follows GmdForward30 here. The order of these getters has no effect,
			/// since each one resolves its own field independently of its neighbors.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_forward_5")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdForward5 {
				get {
					const string __id = "gmd_forward_5.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_forward_to_inbox")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdForwardToInbox {
				get {
					const string __id = "gmd_forward_to_inbox.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The ownership flag and the handle travel together. GetObject is the last
					// code to touch this local reference, so no step after the return needs to
					// release anything.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_foundation")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFoundation {
				get {
					const string __id = "gmd_foundation.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_free_breakfast")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFreeBreakfast {
				get {
					const string __id = "gmd_free_breakfast.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Like the rest, this getter has no try or finally of its own. If the field lookup
			/// fails, control leaves before GetObject runs, so no local reference is handed on.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_fullscreen")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFullscreen {
				get {
					const string __id = "gmd_fullscreen.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_fullscreen_exit")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFullscreenExit {
				get {
					const string __id = "gmd_fullscreen_exit.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_functions")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFunctions {
				get {
					const string __id = "gmd_functions.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_gamepad")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGamepad {
				get {
					// gamepad and games are separate fields, and each getter carries its own full
					// id. No lookup is shared or reused between the two.
					const string __id = "gmd_gamepad.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_games")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGames {
				get {
					const string __id = "gmd_games.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_gavel")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGavel {
				get {
					const string __id = "gmd_gavel.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_gesture")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGesture {
				get {
					const string __id = "gmd_gesture.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The Java name begins with get, but this is still a property named GmdGetApp rather
			/// than a method. Reading it runs the same field read as every other getter here.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_get_app")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGetApp {
				get {
					const string __id = "gmd_get_app.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_gif")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGif {
				get {
					const string __id = "gmd_gif.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_golf_course")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGolfCourse {
				get {
					const string __id = "gmd_golf_course.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The three gps getters that start here are independent reads. Reading one has no
			/// effect on the values the others return.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_gps_fixed")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGpsFixed {
				get {
					const string __id = "gmd_gps_fixed.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_gps_not_fixed")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGpsNotFixed {
				get {
					const string __id = "gmd_gps_not_fixed.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_gps_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGpsOff {
				get {
					const string __id = "gmd_gps_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_grade")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGrade {
				get {
					const string __id = "gmd_grade.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_gradient")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGradient {
				get {
					const string __id = "gmd_gradient.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_grading follows gmd_gradient and is looked up by its full name, so the shared
			/// letters with gmd_grade and gmd_gradient play no part.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_grading")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGrading {
				get {
					const string __id = "gmd_grading.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_grain")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGrain {
				get {
					const string __id = "gmd_grain.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_graphic_eq")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGraphicEq {
				get {
					const string __id = "gmd_graphic_eq.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_grass")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGrass {
				get {
					const string __id = "gmd_grass.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The grid getters that start here follow the same three steps. Each JNI reference
			/// lives only for the length of the call that fetched it.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_grid_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGridOff {
				get {
					const string __id = "gmd_grid_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_grid_on")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGridOn {
				get {
					const string __id = "gmd_grid_on.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_grid_view")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGridView {
				get {
					const string __id = "gmd_grid_view.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("gmd_group")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGroup {
				get {
					const string __id = "gmd_group.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_groups sits between gmd_group and gmd_group_add, and the order of declaration
			/// does not matter. Each property is bound to its field only through its own Register
			/// text and __id.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_groups")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGroups {
				get {
					const string __id = "gmd_groups.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The last getter keeps the same rules as all the others: the Register text and the
			/// name before the dot must both read gmd_group_add, and the descriptor must stay
			/// unchanged for the field to resolve.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_group_add")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGroupAdd {
				get {
					const string __id = "gmd_group_add.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The local reference is transferred here as in every getter, so the managed
					// Icon returned to the caller is the only holder of this read's result.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		}
	}
}
