/*
 * Exposes a run of constants of a Java enum, from the sports icons through the system-update ones,
 * as static C# properties on the bound Icon class. Every getter follows one path. It asks the
 * shared _members table to read a static Java field named by an encoded "name.descriptor" string,
 * then takes the handle of the returned local JNI reference. That handle goes to
 * Java.Lang.Object.GetObject, which wraps it as an Icon and takes ownership of the reference. No
 * getter caches its result, so each read crosses JNI again, and the Register attribute and the
 * field string both carry the Java name and must stay in step.
 */
using System;
using Android.Runtime;
using Java.Interop;

namespace Com.Elretia.Typeface
{
	public partial class GoogleMaterial
	{
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {
			/// <summary>
			/// The Register name is the Java-side field this property stands for; the binding layer
			/// matches members by it, so it must equal the text before the dot in the getter's
			/// lookup string.
			/// </summary>
			[Register ("gmd_sports_kabaddi")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSportsKabaddi {
				// Worked trace for this getter: the string splits at its only dot into the field
				// name gmd_sports_kabaddi and the descriptor
				// Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;. In
				// that descriptor, L opens a class type, slashes separate package parts, $ marks
				// Icon as nested in GoogleMaterial, and the semicolon closes it. GetObjectValue
				// returns a local reference, and TransferLocalRef tells GetObject to take it over,
				// so nothing here deletes it by hand.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sports_kabaddi.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Naming rule seen across this class: the Java field gmd_sports_mma becomes
			/// GmdSportsMma by capitalizing each underscore-separated word and dropping the
			/// underscores. Renaming the C# property only affects C# callers, but changing the
			/// Register name or the field string breaks the link to Java.
			/// </summary>
			[Register ("gmd_sports_mma")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSportsMma {
				// Because the descriptor names GoogleMaterial$Icon, the fetched Java object has
				// the class the generic argument asks for, which is what lets GetObject<Icon>
				// produce this type. A descriptor naming another class would make the field lookup
				// fail, since JNI resolves a static field by both name and type.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sports_mma.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_sports_motorsports")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSportsMotorsports {
				// The property body stores nothing: every read repeats the static-field lookup and
				// wraps a fresh local reference. Code that reads the same icon in a tight loop can
				// keep the returned Icon in a local instead.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sports_motorsports.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_sports_rugby")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSportsRugby {
				// Java enum constants are created once when their class initializes and are held
				// in static final fields. Every read of GmdSportsRugby therefore reaches the same
				// Java object, even though each read goes through JNI anew.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sports_rugby.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// This Register name and the gmd_sports_soccer prefix in the getter's string are two
			/// copies of one name; editing only one leaves the binding metadata and the runtime
			/// lookup pointing at different fields.
			/// </summary>
			[Register ("gmd_sports_soccer")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSportsSoccer {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sports_soccer.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_sports_tennis")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSportsTennis {
				// If the Java library has no static field gmd_sports_tennis of exactly this type,
				// the failed lookup surfaces as an exception thrown from this getter at the moment
				// it is read.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sports_tennis.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_sports_volleyball")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSportsVolleyball {
				// The reference from GetObjectValue is a local one that occupies a slot in the
				// calling thread's local-reference table. Passing TransferLocalRef hands it to
				// GetObject to release or promote, so the getter leaves no local reference behind.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sports_volleyball.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_square_foot")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSquareFoot {
				// Only .Handle is taken from the JniObjectReference that GetObjectValue returns;
				// the struct itself is not kept, and ownership of the handle moves into GetObject
				// through the TransferLocalRef flag.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_square_foot.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_stacked_bar_chart")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStackedBarChart {
				// GmdStackedBarChart and GmdStackedLineChart differ only in the field name. The
				// descriptor after the dot is the same for every icon in this class, because every
				// one of these fields holds an Icon.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_stacked_bar_chart.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_stacked_line_chart")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStackedLineChart {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_stacked_line_chart.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_stairs")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStairs {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_stairs.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_star")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStar {
				// GmdStar and GmdStars read the distinct Java fields gmd_star and gmd_stars. The
				// trailing s is part of the field name and must be kept exactly, since JNI matches
				// field names character for character.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_star.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_stars")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStars {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_stars.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Member order here does not follow the byte order of the Java names: gmd_stars comes
			/// before gmd_star_border, although underscore sorts before s. No lookup relies on
			/// position; each getter finds its field by name alone.
			/// </summary>
			[Register ("gmd_star_border")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStarBorder {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_star_border.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_star_half")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStarHalf {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_star_half.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_star_outline")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStarOutline {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_star_outline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_star_rate")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStarRate {
				// Returning the wrapper typed as Icon also gives callers the IIcon interface this
				// class implements, so the value can go wherever an IIcon is accepted without a
				// cast.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_star_rate.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_stay_current_landscape")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStayCurrentLandscape {
				// The four gmd_stay_* getters that start here repeat the same two steps, static
				// field read and then wrapping; only the field name before the dot changes among
				// them.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_stay_current_landscape.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_stay_current_portrait")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStayCurrentPortrait {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_stay_current_portrait.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_stay_primary_landscape")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStayPrimaryLandscape {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_stay_primary_landscape.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_stay_primary_portrait")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStayPrimaryPortrait {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_stay_primary_portrait.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_sticky_note_2")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStickyNote2 {
				// Digits stay in place when names are mapped: gmd_sticky_note_2 becomes
				// GmdStickyNote2, with the 2 treated as its own underscore-separated word that has
				// nothing to capitalize.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sticky_note_2.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_stop")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStop {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_stop.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_stop_circle")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStopCircle {
				// No getter here constructs an Icon; each only wraps a constant that the Java side
				// already holds in a static field.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_stop_circle.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_stop_screen_share")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStopScreenShare {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_stop_screen_share.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_storage")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStorage {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_storage.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// gmd_store, gmd_storefront and gmd_store_mall_directory are three separate fields.
			/// Prefix similarity plays no part, since JNI matches the full text before the dot.
			/// </summary>
			[Register ("gmd_store")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStore {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_store.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_storefront")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStorefront {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_storefront.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_store_mall_directory")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStoreMallDirectory {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_store_mall_directory.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_straighten")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStraighten {
				// Being static, the getter needs no Icon instance and reaches the field through
				// the class-level _members table alone.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_straighten.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_stream")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStream {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_stream.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_streetview")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStreetview {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_streetview.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_strikethrough_s")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStrikethroughS {
				// The final s in gmd_strikethrough_s is a separate word in the Java name, which is
				// why the C# name ends in a capital S.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_strikethrough_s.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_stroller")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStroller {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_stroller.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_style")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdStyle {
				// GetObject<Icon> ties the Java enum constant to a managed peer that the caller
				// holds. The Java constant itself stays reachable through its static field whether
				// or not that wrapper is kept.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_style.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_subdirectory_arrow_left")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSubdirectoryArrowLeft {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_subdirectory_arrow_left.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_subdirectory_arrow_right")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSubdirectoryArrowRight {
				// The left and right variants each need their own field string. A getter copied
				// from its neighbour without editing the text before the dot returns the wrong
				// icon with no error, because both fields exist and share a type.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_subdirectory_arrow_right.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_subject")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSubject {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_subject.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_subscript")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSubscript {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_subscript.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// gmd_subscript and gmd_subscriptions differ only by a suffix, so the same copy hazard
			/// applies here. A swapped name still resolves, and the mistake shows only in which
			/// constant comes back.
			/// </summary>
			[Register ("gmd_subscriptions")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSubscriptions {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_subscriptions.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_subtitles")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSubtitles {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_subtitles.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_subtitles_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSubtitlesOff {
				// The lookup string and the ownership flag are constants, so this getter keeps no
				// mutable state of its own and behaves the same on every call.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_subtitles_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_subway")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSubway {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_subway.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_superscript")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSuperscript {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_superscript.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_supervised_user_circle")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSupervisedUserCircle {
				// gmd_supervised_user_circle and gmd_supervisor_account look alike but are
				// unrelated fields; the C# names GmdSupervisedUserCircle and GmdSupervisorAccount
				// follow mechanically from each.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_supervised_user_circle.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_supervisor_account")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSupervisorAccount {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_supervisor_account.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_support")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSupport {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_support.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_support_agent")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSupportAgent {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_support_agent.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_surround_sound")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSurroundSound {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_surround_sound.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_swap_calls")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSwapCalls {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_swap_calls.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_swap_horiz")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSwapHoriz {
				// Abbreviated Java names are kept as they are, so gmd_swap_horiz gives
				// GmdSwapHoriz; the mapping never expands words, and gmd_swap_horizontal_circle is
				// a distinct field.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_swap_horiz.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_swap_horizontal_circle")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSwapHorizontalCircle {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_swap_horizontal_circle.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_swap_vert")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSwapVert {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_swap_vert.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_swap_vertical_circle")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSwapVerticalCircle {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_swap_vertical_circle.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_swap_vert_circle")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSwapVertCircle {
				// gmd_swap_vert_circle and gmd_swap_vertical_circle both exist as separate fields,
				// so the exact spelling in the lookup string decides which constant is returned.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_swap_vert_circle.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_swipe")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSwipe {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_swipe.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_switch_account")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSwitchAccount {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_switch_account.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_switch_camera")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSwitchCamera {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_switch_camera.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_switch_left")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSwitchLeft {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_switch_left.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_switch_right")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSwitchRight {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_switch_right.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_switch_video")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSwitchVideo {
				// The generic argument, the descriptor's class and the property type all name the
				// same Icon class. Changing any one of them on its own breaks either the field
				// lookup or the conversion in GetObject.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_switch_video.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_sync")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSync {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sync.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_sync_alt")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSyncAlt {
				// Within the gmd_sync group, each of the four getters resolves its own field; none
				// of them derives its value from GmdSync.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sync_alt.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_sync_disabled")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSyncDisabled {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sync_disabled.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_sync_problem")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSyncProblem {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sync_problem.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// gmd_system_update and gmd_system_update_alt close this run. Adding a constant means
			/// writing both a Register attribute and a getter whose field string carries the same
			/// name followed by the shared descriptor.
			/// </summary>
			[Register ("gmd_system_update")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSystemUpdate {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_system_update.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_system_update_alt")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSystemUpdateAlt {
				// The descriptor's package path
				// com/elretia/iconics/typeface/library/googlematerial does not mirror the C#
				// namespace Com.Elretia.Typeface; the two are tied only by these strings. Moving
				// the C# class to another namespace leaves the lookups unaffected, but a change to
				// the Java package requires editing every descriptor.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_system_update_alt.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
		}
	}
}
