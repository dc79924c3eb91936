/*
 * Exposes constants of the Java icon enum to managed code as static read-only properties on the
 * nested Icon binding class. Every getter follows one path. It asks _members.StaticFields for the
 * value of a Java static field, named by a string that joins the field name and its JNI type
 * signature. It then takes the raw handle of the returned reference and passes it to GetObject,
 * which builds the managed Icon and takes over the local reference. No state is kept between
 * calls, so each read fetches the field value again, and the properties can be read in any order.
 */
using Android.Runtime;

namespace Com.Elretia.Typeface {
	public sealed partial class GoogleMaterial : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
		/// <summary>
		/// <para>Enum icon, used to define them.</para>
		/// </summary>
		/// <java-name>
		/// com/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon
		/// </java-name>
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {

			/// <summary>
			/// The Register attribute ties this managed property to the Java field gmd_tty so the
			/// binding can map one name to the other. The string must match the Java field name
			/// exactly, including underscores and case.
			/// </summary>
			[Register ("gmd_tty")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdTty {
				// The key passed to GetObjectValue splits at the first dot into the Java field
				// name (gmd_tty) and its JNI type signature. In the signature, L starts an object
				// type, slashes separate package segments, $ joins the nested Icon class to
				// GoogleMaterial, and the closing semicolon ends the type. If either part does not
				// match the Java side, the lookup fails at run time, not at compile time.
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_tty.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Each property name comes from its Java name by dropping the underscores and
			/// capitalising each segment, so gmd_tune becomes Gmd + Tune = GmdTune.
			/// </summary>
			[Register ("gmd_tune")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdTune {
				// GetObjectValue yields a JNI object reference, and .Handle takes the raw pointer
				// from it for GetObject. JniHandleOwnership.TransferLocalRef tells GetObject that
				// this local reference now belongs to it, so the getter must not use or delete the
				// handle afterwards.
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_tune.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// A name with three segments follows the same rule: gmd_turned_in becomes Gmd + Turned
			/// + In = GmdTurnedIn.
			/// </summary>
			[Register ("gmd_turned_in")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdTurnedIn {
				// Nothing is cached in a managed field, so each read makes a new JNI call. A
				// caller that needs the same icon many times can keep the returned Icon in a local
				// variable.
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_turned_in.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// gmd_turned_in_not differs from gmd_turned_in only by its last segment. The key
			/// string below decides which field is read, while the Register name only labels the
			/// property, so an edit made to one and not the other leaves them disagreeing.
			/// </summary>
			[Register ("gmd_turned_in_not")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdTurnedInNot {
				// The generic argument to GetObject and the class named in the signature are the
				// same Java class, GoogleMaterial$Icon, so the wrapper GetObject creates has the
				// type the field is declared to hold.
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_turned_in_not.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Short segments are only capitalised at their first letter, so gmd_tv becomes GmdTv.
			/// </summary>
			[Register ("gmd_tv")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdTv {
				// If the Java field holds null, the returned reference has a zero handle, and
				// GetObject turns a zero handle into null, so the getter then returns null instead
				// of throwing.
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_tv.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// gmd_tv_off is a separate Java field from gmd_tv, and each getter reads only its own
			/// field, so the two properties do not share an object through this code.
			/// </summary>
			[Register ("gmd_tv_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdTvOff {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_tv_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// gmd_two_wheeler becomes GmdTwoWheeler: gmd, two and wheeler each get a capital first
			/// letter, and the underscores are dropped.
			/// </summary>
			[Register ("gmd_two_wheeler")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdTwoWheeler {
				// The getter uses only static members, so it can be called without any managed
				// Icon or GoogleMaterial instance existing first.
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_two_wheeler.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// The properties do not depend on each other, and their order in the class has no
			/// effect. A new constant can go anywhere, as long as its Register name and key string
			/// agree.
			/// </summary>
			[Register ("gmd_umbrella")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdUmbrella {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_umbrella.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// gmd_unarchive has one segment after the prefix, which gives GmdUnarchive.
			/// </summary>
			[Register ("gmd_unarchive")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdUnarchive {
				// The signature after the dot is the same for every property in this class,
				// because each field read here has the same enum type. Only the field name before
				// the dot changes from one getter to the next.
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_unarchive.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_undo")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdUndo {
				// A JNI local reference stays valid only until the native frame that created it
				// returns. For that reason the handle goes straight into GetObject and is never
				// stored.
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_undo.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// gmd_unfold_less and gmd_unfold_more differ only in their final segment. A slip that
			/// turns one key into the other returns the other icon without any error.
			/// </summary>
			[Register ("gmd_unfold_less")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdUnfoldLess {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_unfold_less.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_unfold_more")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdUnfoldMore {
				// The getter neither checks nor converts the handle itself. Any conversion to a
				// managed Icon happens inside GetObject.
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_unfold_more.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_unpublished")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdUnpublished {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_unpublished.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_unsubscribe")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdUnsubscribe {
				// The result type is the nested Icon class, which extends Java.Lang.Enum and
				// implements IIcon, so the value can be passed wherever either of those types is
				// expected.
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_unsubscribe.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_update")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdUpdate {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_update.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// gmd_update_disabled shares the gmd_update prefix but is a separate lookup, because
			/// the whole name before the dot must match one field. It becomes GmdUpdateDisabled.
			/// </summary>
			[Register ("gmd_update_disabled")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdUpdateDisabled {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_update_disabled.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_upgrade")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdUpgrade {
				// The getter reads the object the Java static field already holds. No Java object
				// is constructed here.
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_upgrade.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// gmd_upload_file becomes GmdUploadFile by the same segment rule.
			/// </summary>
			[Register ("gmd_upload_file")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdUploadFile {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_upload_file.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Acronyms are not upper-cased: gmd_usb becomes GmdUsb, not GmdUSB, because only the
			/// first letter of each segment is capitalised.
			/// </summary>
			[Register ("gmd_usb")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdUsb {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_usb.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_verified")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVerified {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_verified.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Adding a constant means copying this pattern with three edits that must agree: the
			/// Register name, the property name, and the field-name part of the key string.
			/// </summary>
			[Register ("gmd_verified_user")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVerifiedUser {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_verified_user.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// The three vertical_align constants differ only in their last segment (bottom,
			/// center, top), which gives GmdVerticalAlignBottom, GmdVerticalAlignCenter and
			/// GmdVerticalAlignTop.
			/// </summary>
			[Register ("gmd_vertical_align_bottom")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVerticalAlignBottom {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_vertical_align_bottom.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_vertical_align_center")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVerticalAlignCenter {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_vertical_align_center.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_vertical_align_top")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVerticalAlignTop {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_vertical_align_top.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_vertical_distribute")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVerticalDistribute {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_vertical_distribute.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_vertical_split")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVerticalSplit {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_vertical_split.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_vibration")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVibration {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_vibration.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// gmd_videocam is a single segment, so GmdVideocam keeps a lower-case c.
			/// </summary>
			[Register ("gmd_videocam")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVideocam {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_videocam.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_videocam_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVideocamOff {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_videocam_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// videogame is one segment in gmd_videogame_asset, which gives GmdVideogameAsset. In
			/// gmd_video_call, video and call are separate segments, which gives GmdVideoCall.
			/// </summary>
			[Register ("gmd_videogame_asset")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVideogameAsset {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_videogame_asset.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_video_call")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVideoCall {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_video_call.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_video_collection")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVideoCollection {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_video_collection.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_video_label")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVideoLabel {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_video_label.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_video_library")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVideoLibrary {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_video_library.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_video_settings")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVideoSettings {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_video_settings.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_view_agenda")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdViewAgenda {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_view_agenda.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_view_array")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdViewArray {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_view_array.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_view_carousel")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdViewCarousel {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_view_carousel.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_view_column")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdViewColumn {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_view_column.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// gmd_view_comfortable, gmd_view_comfy and gmd_view_compact are three separate Java
			/// fields, and each getter's key must name its own field.
			/// </summary>
			[Register ("gmd_view_comfortable")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdViewComfortable {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_view_comfortable.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_view_comfy")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdViewComfy {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_view_comfy.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_view_compact")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdViewCompact {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_view_compact.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_view_day")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdViewDay {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_view_day.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_view_headline")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdViewHeadline {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_view_headline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// gmd_view_in_ar ends in two short segments: Gmd + View + In + Ar = GmdViewInAr.
			/// </summary>
			[Register ("gmd_view_in_ar")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdViewInAr {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_view_in_ar.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_view_list")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdViewList {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_view_list.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_view_module")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdViewModule {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_view_module.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_view_quilt")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdViewQuilt {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_view_quilt.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_view_sidebar")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdViewSidebar {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_view_sidebar.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_view_stream")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdViewStream {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_view_stream.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_view_week")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdViewWeek {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_view_week.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_vignette")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVignette {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_vignette.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_visibility")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVisibility {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_visibility.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_visibility_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVisibilityOff {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_visibility_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// gmd_voicemail has one segment (GmdVoicemail), while gmd_voice_chat has two
			/// (GmdVoiceChat). The segment breaks in the Java name, not English word breaks, decide
			/// where the capitals go.
			/// </summary>
			[Register ("gmd_voicemail")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVoicemail {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_voicemail.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_voice_chat")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVoiceChat {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_voice_chat.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// gmd_voice_over_off has three segments after the prefix (voice, over, off), which
			/// gives GmdVoiceOverOff.
			/// </summary>
			[Register ("gmd_voice_over_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVoiceOverOff {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_voice_over_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// The four volume constants (down, mute, off, up) differ only in their final segment,
			/// so each key string must keep that segment intact to reach its own field.
			/// </summary>
			[Register ("gmd_volume_down")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVolumeDown {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_volume_down.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_volume_mute")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVolumeMute {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_volume_mute.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_volume_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVolumeOff {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_volume_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_volume_up")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVolumeUp {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_volume_up.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// gmd_volunteer_activism becomes GmdVolunteerActivism by the same segment rule.
			/// </summary>
			[Register ("gmd_volunteer_activism")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVolunteerActivism {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_volunteer_activism.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// As with usb, the acronym stays lower-case after its first letter, so gmd_vpn_key
			/// becomes GmdVpnKey and gmd_vpn_lock becomes GmdVpnLock.
			/// </summary>
			[Register ("gmd_vpn_key")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVpnKey {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_vpn_key.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_vpn_lock")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdVpnLock {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_vpn_lock.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// The three wallet constants share the gmd_wallet_ prefix and the same signature. Only
			/// the final segment (giftcard, membership, travel) selects the field.
			/// </summary>
			[Register ("gmd_wallet_giftcard")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdWalletGiftcard {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_wallet_giftcard.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_wallet_membership")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdWalletMembership {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_wallet_membership.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_wallet_travel")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdWalletTravel {
				// This getter works like every other one in the class. It reads the field named
				// before the dot, with the shared signature, and passes the handle and its
				// ownership to GetObject.
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_wallet_travel.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
		}
	}
}
