/*
 * Exposes a run of constants of the Java enum GoogleMaterial$Icon to C# as static read-only
 * properties of the nested managed Icon class, one property per Java enum field. Every getter
 * takes the same path: it asks the shared _members static-field accessor for a Java field named by
 * an encoded "name.signature" string. It then passes the handle of the returned JNI reference to
 * Java.Lang.Object.GetObject, which yields a managed Icon and takes over the local reference.
 * Nothing is stored here, so each read crosses JNI again and needs the Java enum class to be
 * loadable at that moment.
 */
using Android.Runtime;
using Com.Elretia.Iconics.Typeface;
using Java.Interop;
using Java.Lang;
using System;

namespace Com.Elretia.Typeface
{
    public sealed partial class GoogleMaterial : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface
    {
        public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon
        {
        	/// <summary>
        	/// The Register attribute ties this managed property to the Java field
        	/// gmd_face_retouching_natural. That name must match the text before the dot in the
        	/// lookup string below, or the binding metadata and the runtime lookup would point at
        	/// different fields.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_face_retouching_natural")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFaceRetouchingNatural { 
        		get {
        			// The encoded member splits at the dot into the Java field name and its JNI
        			// type descriptor. In the descriptor, L...; marks an object type, slashes
        			// separate package segments, and $ separates the outer GoogleMaterial class
        			// from the nested Icon enum. It must follow the Java package, not the C#
        			// namespace Com.Elretia.Typeface.
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_face_retouching_natural.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// In this file each managed name is the Java field name with the underscores removed
        	/// and each segment capitalised, so gmd_fact_check becomes GmdFactCheck. The attribute
        	/// keeps the exact Java spelling.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_fact_check")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFactCheck { 
        		get {
        			// TransferLocalRef hands the local reference from GetObjectValue over to
        			// GetObject, which releases it once the managed wrapper is resolved. Without
        			// that transfer, each read would leave a JNI local reference behind, and many
        			// reads on one thread could fill the local reference table.
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_fact_check.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// A Java enum constant is a single object, so every read of this property reaches the
        	/// same Java instance, even though each call performs a fresh JNI field read.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_family_restroom")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFamilyRestroom { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_family_restroom.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// gmd_fastfood is a single segment, so its managed name keeps a lower-case f in
        	/// GmdFastfood. The next property, gmd_fast_forward, has two segments and becomes
        	/// GmdFastForward. The casing follows the Java underscores, not English word breaks.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_fastfood")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFastfood { 
        		get {
        			// The field name string is not checked by the compiler. A misspelt name such
        			// as gmd_fast_food would still build and would only fail when this getter is
        			// first read at run time.
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_fastfood.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_fast_forward")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFastForward { 
        		get {
        			// Each getter is independent: reading GmdFastForward does not touch
        			// GmdFastRewind or any other field, so properties can be read in any order and
        			// none needs another to be read first.
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_fast_forward.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// Properties of a sealed partial class share one member namespace across every part,
        	/// so a new icon added here must not reuse a managed name already declared in another
        	/// part of Icon.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_fast_rewind")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFastRewind { 
        		get {
        			// The returned value is typed as Icon, and Icon implements IIcon, so callers
        			// can pass it straight to code that expects the IIcon interface without a
        			// cast.
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_fast_rewind.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// Adding an icon means copying this shape and changing three things together: the
        	/// Register name, the property name, and the field name before the dot in the lookup
        	/// string. The descriptor after the dot stays as it is.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_favorite")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFavorite { 
        		get {
        			// GetObject is generic over Icon, so the raw handle is turned into that exact
        			// managed type rather than into a plain Java.Lang.Object that callers would
        			// have to cast.
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_favorite.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// gmd_favorite_border and gmd_favorite_outline below are separate Java fields, each
        	/// looked up by its own name. Nothing in this getter relates one to the other.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_favorite_border")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFavoriteBorder { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_favorite_border.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// The outline variant differs from the border variant only in the last segment, so a
        	/// slip in that one word of the string silently selects the other icon instead of
        	/// failing.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_favorite_outline")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFavoriteOutline { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_favorite_outline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// gmd_featured_play_list has three segments after the prefix, each capitalised to give
        	/// GmdFeaturedPlayList. "PlayList" is capitalised in the middle because the Java name
        	/// splits it with an underscore.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_featured_play_list")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFeaturedPlayList { 
        		get {
        			// Every lookup string in this file ends with the same descriptor. If the Java
        			// enum moved to another package or class, every string here would need the
        			// same edit, or all lookups would fail at run time.
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_featured_play_list.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_featured_video")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFeaturedVideo { 
        		get {
        			// The static field is read on every access, so a caller that needs this icon
        			// inside a drawing loop pays one JNI round trip per read. Keeping the returned
        			// Icon in a local variable avoids the repeated lookup.
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_featured_video.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_feedback")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFeedback { 
        		get {
        			// When the JNI reference handed back has a zero handle, GetObject returns null
        			// instead of an Icon, so the property type alone does not promise a non-null
        			// result.
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_feedback.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// The getter has no backing field in the managed class; the Java enum class itself
        	/// holds the constant, which keeps the Java and C# sides from drifting apart in value.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_fence")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFence { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_fence.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// The names here are only identifiers for Java fields. The getter attaches no meaning
        	/// to the words in them; it only matches the string exactly, case included.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_festival")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFestival { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_festival.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// Four fiber entries follow (dvr, manual_record, new, pin) and then smart_record, each
        	/// a distinct Java field. They share the fiber prefix only by name, not by any grouping
        	/// in the code.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_fiber_dvr")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFiberDvr { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_fiber_dvr.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_fiber_manual_record")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFiberManualRecord { 
        		get {
        			// gmd_fiber_manual_record becomes GmdFiberManualRecord. All three segments
        			// after the prefix are capitalised, matching the rule used for every other
        			// property in this file.
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_fiber_manual_record.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_fiber_new")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFiberNew { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_fiber_new.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_fiber_pin")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFiberPin { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_fiber_pin.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_fiber_smart_record")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFiberSmartRecord { 
        		get {
        			// gmd_fiber_smart_record is read the same way as gmd_fiber_manual_record. The
        			// two differ only in the middle segment of the field name, and the descriptor
        			// is identical.
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_fiber_smart_record.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_file_copy")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFileCopy { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_file_copy.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// gmd_file_download and gmd_file_download_done are separate fields. Dropping _done
        	/// from the later string would still compile and would quietly return the plain
        	/// download icon.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_file_download")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFileDownload { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_file_download.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_file_download_done")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFileDownloadDone { 
        		get {
        			// This string carries the longer name gmd_file_download_done. The shared
        			// prefix with the previous property does not matter to the lookup, because the
        			// whole name before the dot must match.
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_file_download_done.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_file_present")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilePresent { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_file_present.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_file_upload")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFileUpload { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_file_upload.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// gmd_filter is the base name, and the numbered fields gmd_filter_1 to gmd_filter_9
        	/// that follow are separate constants, not offsets from this one. Each is found by its
        	/// full name.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_filter")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilter { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// A digit segment stays as it is when the managed name is formed, so gmd_filter_1
        	/// becomes GmdFilter1. That makes the managed names easy to confuse with the base
        	/// GmdFilter at a glance.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_filter_1")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilter1 { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_1.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_filter_2")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilter2 { 
        		get {
        			// The number in GmdFilter2 is part of the field name only. No arithmetic on it
        			// takes place, so reading GmdFilter2 never depends on GmdFilter1 having been
        			// read.
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_2.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_filter_3")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilter3 { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_3.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_filter_4")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilter4 { 
        		get {
        			// GmdFilter4 follows the same encoding as its neighbours. The one character 4
        			// in the field name is the only thing that separates this lookup from the
        			// other numbered filter lookups.
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_4.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_filter_5")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilter5 { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_5.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_filter_6")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilter6 { 
        		get {
        			// For gmd_filter_6, the digit appears twice: in the Register name and before
        			// the dot in the lookup string. Both must change together when a property is
        			// copied from a neighbour.
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_6.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_filter_7")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilter7 { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_7.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_filter_8")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilter8 { 
        		get {
        			// Copy-and-edit mistakes in this numbered run are not caught at compile time.
        			// Leaving "gmd_filter_7" in the string under the GmdFilter8 name would
        			// silently return the seventh filter icon.
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_8.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_filter_9")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilter9 { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_9.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// gmd_filter_9_plus has a digit segment followed by a word segment, which gives
        	/// GmdFilter9Plus. It is a separate field from gmd_filter_9 above, not a modifier
        	/// applied to it.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_filter_9_plus")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilter9Plus { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_9_plus.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_filter_alt")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilterAlt { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_alt.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// gmd_filter_b_and_w splits into the single letters b and w around "and", so each
        	/// becomes its own capitalised segment in GmdFilterBAndW. The Java field keeps the
        	/// lower-case underscored form.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_filter_b_and_w")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilterBAndW { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_b_and_w.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_filter_center_focus")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilterCenterFocus { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_center_focus.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// Each call goes through the same _members accessor, so every property of Icon, in
        	/// this part or any other, depends on that shared member table being set up for the
        	/// GoogleMaterial$Icon Java class.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_filter_drama")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilterDrama { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_drama.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_filter_frames")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilterFrames { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_frames.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_filter_hdr")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilterHdr { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_hdr.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// gmd_filter_list and gmd_filter_list_alt below are two separate fields. The alt
        	/// variant is not derived from this one; each is read by its own full name.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_filter_list")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilterList { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_list.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// Adding _alt to the name gives a different Java field, and GmdFilterListAlt follows
        	/// the capitalisation rule, with Alt as its own segment.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_filter_list_alt")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilterListAlt { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_list_alt.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// Like every getter here, this one returns a wrapper for whatever the Java field holds
        	/// at the moment of the read. The C# side keeps no copy that could go stale.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_filter_none")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilterNone { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_none.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_filter_tilt_shift")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilterTiltShift { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_tilt_shift.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_filter_vintage")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFilterVintage { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_filter_vintage.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// gmd_find_in_page has three segments, and the short word "in" still gets a capital I,
        	/// giving GmdFindInPage. Capitalisation is applied to every segment whatever its
        	/// length.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_find_in_page")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFindInPage { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_find_in_page.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_find_replace")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFindReplace { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_find_replace.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_fingerprint")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFingerprint { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_fingerprint.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// The order of properties in the class has no effect on behaviour. gmd_fireplace sits
        	/// before gmd_fire_extinguisher even though the underscore splits the latter into fire
        	/// and extinguisher.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_fireplace")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFireplace { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_fireplace.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// gmd_fire_extinguisher and gmd_fire_hydrant both start with a fire segment, which
        	/// sets them apart in the managed names (GmdFire...) from GmdFireplace, whose name has
        	/// no underscore at that point.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_fire_extinguisher")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFireExtinguisher { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_fire_extinguisher.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_fire_hydrant")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFireHydrant { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_fire_hydrant.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_first_page")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFirstPage { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_first_page.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_fitness_center")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFitnessCenter { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_fitness_center.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// gmd_fit_screen comes after gmd_fitness_center here. As with the fire entries, the
        	/// position of a property in the file does not change how or when its field is read.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_fit_screen")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFitScreen { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_fit_screen.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_flag")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFlag { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_flag.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// A Java field missing from the enum is not noticed while building. It only shows up
        	/// when the getter runs, because the lookup string is resolved against the Java class
        	/// at that moment.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_flaky")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFlaky { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_flaky.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_flare")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFlare { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_flare.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// gmd_flash_auto, gmd_flash_off and gmd_flash_on are three independent constants. They
        	/// are neither states of one object nor toggled by reading them; each read just returns
        	/// its own enum value.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_flash_auto")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFlashAuto { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_flash_auto.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_flash_off")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFlashOff { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_flash_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_flash_on")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFlashOn { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_flash_on.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// gmd_flight, gmd_flight_land and gmd_flight_takeoff follow the same base-plus-suffix
        	/// pattern as the filter and file entries. Each suffix gives a distinct field with its
        	/// own lookup.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_flight")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFlight { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_flight.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_flight_land")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFlightLand { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_flight_land.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_flight_takeoff")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFlightTakeoff { 
        		get {
        			// "takeoff" is a single segment in the Java name, so the managed name is
        			// GmdFlightTakeoff, with a lower-case o after the capital T.
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_flight_takeoff.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_flip")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFlip { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_flip.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	/// <summary>
        	/// The words android and ios appear only inside these icon field names. The getters
        	/// below run the same JNI lookup on any platform the binding runs on.
        	/// </summary>
        	[global::Android.Runtime.Register("gmd_flip_camera_android")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFlipCameraAndroid { 
        		get {
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_flip_camera_android.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}

        	[global::Android.Runtime.Register("gmd_flip_camera_ios")]
        	public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFlipCameraIos { 
        		get {
        			// The last property follows the same shape as every other one in this file:
        			// Register name, matching field name before the dot, the shared descriptor,
        			// and a local reference handed over to GetObject.
        			return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_flip_camera_ios.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        		}
        	}
        }
    }
}
