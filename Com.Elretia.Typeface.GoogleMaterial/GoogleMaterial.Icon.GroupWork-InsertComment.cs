/*
 * Exposes one alphabetical run of constants of the nested Java enum Icon as static C# properties,
 * each of which fetches its constant from the Java side on every read. Each getter passes a
 * "field.descriptor" string to the class's static-field accessor, which finds the Java static
 * field and returns a local JNI reference. Java.Lang.Object.GetObject then wraps that reference as
 * a managed Icon and, because of TransferLocalRef, takes over the reference so it is released once
 * wrapped. The getters hold no state of their own and can be called in any order; whichever runs
 * first makes the Java Icon enum class initialize.
 */
using System;
using Android.Runtime;
using Com.Elretia.Iconics;
using Com.Elretia.Iconics.Typeface;
using Java.Interop;

namespace Com.Elretia.Typeface {
	/// <java-name>
	/// com/elretia/iconics/typeface/library/googlematerial/GoogleMaterial
	/// </java-name>
	public sealed partial class GoogleMaterial : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
		/// <java-name>
		/// com/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon
		/// </java-name>
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {
			/// <java-name>
			/// gmd_group_work
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_group_work")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGroupWork {
				// The getter has no backing field, so every read of this property repeats the Java
				// lookup instead of returning a wrapper kept from an earlier read.
				get {
					// The text before the dot, gmd_group_work, is the Java field name, and the
					// rest is the JNI type descriptor: L opens a class name, slashes separate
					// packages, $ marks the nested Icon class and the semicolon closes it. The
					// accessor returns a local reference whose raw Handle GetObject wraps as a
					// managed Icon; TransferLocalRef makes GetObject release that reference after
					// wrapping.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_group_work.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_g_translate
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_g_translate")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdGTranslate {
				// The Register attribute binds this property to the Java field gmd_g_translate;
				// the managed name is the field name in Pascal case, so the lone g becomes G.
				get {
					// Reading a static field of the enum makes the Java Icon class initialize if
					// it has not yet, which builds all of its constants, so the first read of any
					// of these properties can cost more than later ones.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_g_translate.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_hail
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_hail")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHail {
				get {
					// If the descriptor disagreed with the field's declared type or the name were
					// misspelled, the JNI lookup would fail and raise an exception at this read,
					// not at build time, so the string must match the Java field exactly.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_hail.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_handyman
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_handyman")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHandyman {
				get {
					// Java enum constants are single instances held in static final fields, so
					// every read here refers to the same Java object even though the lookup runs
					// again.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_handyman.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_hardware
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_hardware")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHardware {
				get {
					// Without TransferLocalRef the local reference would stay alive until the
					// calling native frame ends; JNI local reference tables are bounded, so many
					// reads in a loop could fill them.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_hardware.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_hd
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_hd")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHd {
				get {
					// Short names use the same encoding: field gmd_hd, then the descriptor
					// Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;
					// after the dot.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_hd.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_hdr_enhanced_select
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_hdr_enhanced_select")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHdrEnhancedSelect {
				get {
					// Multi-word names map by capitalizing each underscore-separated part, so
					// gmd_hdr_enhanced_select becomes GmdHdrEnhancedSelect, while the string here
					// must keep the underscored Java form.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_hdr_enhanced_select.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_hdr_off
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_hdr_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHdrOff {
				get {
					// The generic argument of GetObject sets the managed wrapper type; it names
					// the same Icon class as the descriptor, so the returned object is an Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_hdr_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_hdr_on
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_hdr_on")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHdrOn {
				get {
					// Only the field name differs from the neighbouring getters; renaming the
					// property leaves the lookup unchanged, but editing the string changes which
					// Java constant is read.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_hdr_on.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_hdr_strong
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_hdr_strong")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHdrStrong {
				get {
					// Handle takes the raw pointer out of the reference the accessor returns, and
					// TransferLocalRef passes responsibility for freeing it to GetObject.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_hdr_strong.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_hdr_weak
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_hdr_weak")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHdrWeak {
				get {
					// Same lookup as the other HDR getters, reading the static field gmd_hdr_weak.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_hdr_weak.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_headset
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_headset")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHeadset {
				get {
					// Field gmd_headset; the managed property name and the Register value must
					// stay paired for the binding to map this member to that Java field.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_headset.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_headset_mic
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_headset_mic")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHeadsetMic {
				get {
					// Reads gmd_headset_mic; the three-part name becomes GmdHeadsetMic by
					// capitalizing each part.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_headset_mic.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_headset_off
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_headset_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHeadsetOff {
				get {
					// Reads gmd_headset_off through the same accessor, with the same ownership
					// transfer of the local reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_headset_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_healing
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_healing")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHealing {
				get {
					// Reads gmd_healing; a failed lookup here throws rather than returning a
					// default icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_healing.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_hearing
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_hearing")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHearing {
				get {
					// Reads gmd_hearing; the value returned is the wrapper for the single Java
					// constant of that name.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_hearing.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_hearing_disabled
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_hearing_disabled")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHearingDisabled {
				// Like every getter in this run, this one has no setter, so the constant can only
				// be read from C#.
				get {
					// Reads gmd_hearing_disabled; every call asks the Java side again, so code
					// that uses the icon often can keep the result in a local variable.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_hearing_disabled.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_height
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_height")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHeight {
				get {
					// Reads gmd_height; the descriptor part after the dot is identical in every
					// getter here because all fields share the Icon type.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_height.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_help
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_help")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHelp {
				get {
					// Reads gmd_help; the dot is the only one in the string, since the descriptor
					// uses slashes and $ rather than dots for package and nesting.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_help.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_help_center
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_help_center")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHelpCenter {
				get {
					// Reads gmd_help_center; GetObject receives a handle it owns and frees it once
					// the managed wrapper exists.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_help_center.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_help_outline
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_help_outline")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHelpOutline {
				get {
					// Reads gmd_help_outline, the underscored Java spelling of GmdHelpOutline.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_help_outline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_highlight
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_highlight")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHighlight {
				get {
					// Reads gmd_highlight; the first read of any getter in this class triggers
					// Java class initialization, later reads do not.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_highlight.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_highlight_alt
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_highlight_alt")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHighlightAlt {
				get {
					// Reads gmd_highlight_alt with the same field-name-dot-descriptor string
					// shape.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_highlight_alt.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_highlight_off
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_highlight_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHighlightOff {
				get {
					// Reads gmd_highlight_off; editing only the part after the dot would make the
					// JNI field lookup fail.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_highlight_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_highlight_remove
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_highlight_remove")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHighlightRemove {
				get {
					// Reads gmd_highlight_remove; the local reference is consumed by GetObject and
					// must not be used again.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_highlight_remove.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_high_quality
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_high_quality")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHighQuality {
				get {
					// Reads gmd_high_quality; the managed name is GmdHighQuality, following the
					// per-word capitalization.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_high_quality.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_history
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_history")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHistory {
				get {
					// Reads gmd_history; each read performs a JNI field lookup and creates one
					// local reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_history.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_history_edu
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_history_edu")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHistoryEdu {
				get {
					// Reads gmd_history_edu via the enum's static field.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_history_edu.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_history_toggle_off
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_history_toggle_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHistoryToggleOff {
				get {
					// Reads gmd_history_toggle_off; four underscore parts map to four capitalized
					// words in GmdHistoryToggleOff.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_history_toggle_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_home
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_home")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHome {
				get {
					// Reads gmd_home; the wrapper returned stands for the same Java constant on
					// each call.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_home.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_home_filled
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_home_filled")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHomeFilled {
				get {
					// Reads gmd_home_filled through the shared static-field accessor.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_home_filled.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_home_repair_service
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_home_repair_service")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHomeRepairService {
				get {
					// Reads gmd_home_repair_service; the string must match the Java field name
					// character for character.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_home_repair_service.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_home_work
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_home_work")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHomeWork {
				get {
					// Reads gmd_home_work, transferring the local reference to GetObject.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_home_work.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_horizontal_distribute
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_horizontal_distribute")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHorizontalDistribute {
				get {
					// Reads gmd_horizontal_distribute; the Register value above and the string
					// here name the same field.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_horizontal_distribute.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_horizontal_rule
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_horizontal_rule")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHorizontalRule {
				// The property is static, so it is read on the type, as
				// GoogleMaterial.Icon.GmdHorizontalRule, with no instance needed.
				get {
					// Reads gmd_horizontal_rule and wraps the result as an Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_horizontal_rule.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_horizontal_split
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_horizontal_split")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHorizontalSplit {
				get {
					// Reads gmd_horizontal_split; a wrong field name throws at this call.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_horizontal_split.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_hotel
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_hotel")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHotel {
				get {
					// Reads gmd_hotel through the same lookup-then-wrap sequence.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_hotel.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_hot_tub
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_hot_tub")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHotTub {
				get {
					// Reads gmd_hot_tub; the two-letter word hot becomes Hot and tub becomes Tub
					// in GmdHotTub.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_hot_tub.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_hourglass_bottom
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_hourglass_bottom")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHourglassBottom {
				get {
					// Reads gmd_hourglass_bottom; the hourglass getters differ only in the final
					// word of the field name.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_hourglass_bottom.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_hourglass_disabled
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_hourglass_disabled")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHourglassDisabled {
				get {
					// Reads gmd_hourglass_disabled with the local reference handed over to
					// GetObject.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_hourglass_disabled.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_hourglass_empty
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_hourglass_empty")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHourglassEmpty {
				get {
					// Reads gmd_hourglass_empty from the Java enum.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_hourglass_empty.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_hourglass_full
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_hourglass_full")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHourglassFull {
				get {
					// Reads gmd_hourglass_full from the Java enum.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_hourglass_full.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_hourglass_top
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_hourglass_top")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHourglassTop {
				get {
					// Reads gmd_hourglass_top; like the others, it caches nothing between calls.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_hourglass_top.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_house
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_house")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHouse {
				get {
					// Reads gmd_house; this field and gmd_house_siding below are separate
					// constants despite the shared prefix.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_house.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_house_siding
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_house_siding")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHouseSiding {
				get {
					// Reads gmd_house_siding with the same ownership transfer.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_house_siding.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_how_to_reg
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_how_to_reg")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHowToReg {
				get {
					// Reads gmd_how_to_reg; each of the four underscore parts becomes one
					// capitalized word in GmdHowToReg.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_how_to_reg.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_how_to_vote
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_how_to_vote")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHowToVote {
				get {
					// Reads gmd_how_to_vote through the shared accessor.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_how_to_vote.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_http
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_http")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHttp {
				get {
					// Reads gmd_http; the descriptor is the same Icon class signature used
					// throughout.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_http.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_https
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_https")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHttps {
				get {
					// Reads gmd_https, a different field from gmd_http above, so the trailing s
					// matters for the lookup.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_https.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_hvac
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_hvac")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdHvac {
				get {
					// Reads gmd_hvac and wraps the returned reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_hvac.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_icecream
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_icecream")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdIcecream {
				// Single-word field names keep one capital after Gmd, so gmd_icecream becomes
				// GmdIcecream rather than two words.
				get {
					// Reads gmd_icecream; the string keeps the all-lowercase Java spelling.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_icecream.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_image
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_image")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdImage {
				get {
					// Reads gmd_image; the getters that follow share this prefix but each reads
					// its own field.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_image.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_imagesearch_roller
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_imagesearch_roller")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdImagesearchRoller {
				get {
					// Reads gmd_imagesearch_roller; imagesearch is one part of the Java name,
					// hence GmdImagesearchRoller with a lowercase s.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_imagesearch_roller.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_image_aspect_ratio
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_image_aspect_ratio")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdImageAspectRatio {
				get {
					// Reads gmd_image_aspect_ratio, whose four parts give GmdImageAspectRatio.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_image_aspect_ratio.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_image_not_supported
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_image_not_supported")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdImageNotSupported {
				get {
					// Reads gmd_image_not_supported with the local reference consumed by
					// GetObject.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_image_not_supported.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_image_search
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_image_search")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdImageSearch {
				get {
					// Reads gmd_image_search, a different field from gmd_imagesearch_roller
					// because the underscore is part of the name.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_image_search.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_important_devices
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_important_devices")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdImportantDevices {
				get {
					// Reads gmd_important_devices through the static-field accessor.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_important_devices.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_import_contacts
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_import_contacts")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdImportContacts {
				get {
					// Reads gmd_import_contacts; a typo in the string fails only when this getter
					// runs.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_import_contacts.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_import_export
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_import_export")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdImportExport {
				get {
					// Reads gmd_import_export and wraps it as an Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_import_export.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_inbox
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_inbox")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdInbox {
				get {
					// Reads gmd_inbox; the same Java constant comes back on every call.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_inbox.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_indeterminate_check_box
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_indeterminate_check_box")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdIndeterminateCheckBox {
				get {
					// Reads gmd_indeterminate_check_box; check and box are separate parts, giving
					// CheckBox in the managed name.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_indeterminate_check_box.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_info
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_info")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdInfo {
				get {
					// Reads gmd_info from the Java enum.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_info.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_info_outline
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_info_outline")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdInfoOutline {
				get {
					// Reads gmd_info_outline with the usual transfer of the local reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_info_outline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_input
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_input")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdInput {
				get {
					// Reads gmd_input through the shared lookup.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_input.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_insert_chart
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_insert_chart")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdInsertChart {
				get {
					// Reads gmd_insert_chart; the next getter reads the separate field
					// gmd_insert_chart_outlined.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_insert_chart.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_insert_chart_outlined
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_insert_chart_outlined")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdInsertChartOutlined {
				get {
					// Reads gmd_insert_chart_outlined, wrapping the reference as an Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_insert_chart_outlined.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <java-name>
			/// gmd_insert_comment
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_insert_comment")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdInsertComment {
				// Last getter of this run; it works the same way as every other property in the
				// class body.
				get {
					// Reads gmd_insert_comment: the accessor finds the static field named before
					// the dot with the descriptor after it, and GetObject wraps the returned local
					// reference and then releases it.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_insert_comment.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		}
	}
}
