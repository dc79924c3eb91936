/*
 * Exposes a run of the Java enum GoogleMaterial$Icon's constants, from gmd_bug_report through
 * gmd_cleaning_services, as static read-only properties on the nested Icon binding class. Each
 * getter reads the matching static field over JNI through the shared _members.StaticFields
 * accessor. The lookup key joins the Java field name and the JNI type descriptor with a dot.
 * GetObject then wraps the returned local reference as a managed Icon. No state is kept here,
 * every read goes back to the Java class, and the properties do not depend on one another, so they
 * can be read in any order.
 */
using System;
using Android.Runtime;

namespace Com.Elretia.Typeface
{
	public sealed partial class GoogleMaterial : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {

			/// <summary>
			/// Register names the Java field this property stands for. The getter does not read the
			/// attribute but repeats the same name in its lookup key, so the two must change
			/// together.
			/// </summary>
			[Register ("gmd_bug_report")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdBugReport {
				// The key splits at its single dot into the field name gmd_bug_report and the JNI
				// type descriptor. Neither part contains a dot, so the split cannot be ambiguous.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_bug_report.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// The property name is the Java name in PascalCase without underscores, so gmd_build
			/// becomes GmdBuild. Only the Register name and the key take part in finding the field.
			/// </summary>
			[Register ("gmd_build")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdBuild {
				// In the descriptor, L opens a reference type, slashes separate package segments,
				// $ marks Icon as nested inside GoogleMaterial, and the semicolon ends it. It must
				// name the field's declared type exactly.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_build.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Field lookup matches the whole name, so gmd_build_circle and gmd_build stay separate
			/// even though one is a prefix of the other.
			/// </summary>
			[Register ("gmd_build_circle")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdBuildCircle {
				// TransferLocalRef passes the local reference from GetObjectValue into GetObject,
				// which takes it over and releases it. Deleting it again afterwards would release
				// it twice.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_build_circle.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_burst_mode")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdBurstMode {
				// Nothing is cached: each read of GmdBurstMode repeats the JNI field read and the
				// wrap. A caller using an icon inside a tight loop can hold it in a local instead.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_burst_mode.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_business")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdBusiness {
				// If the Java field held null, Handle would be zero and GetObject would return
				// null instead of a wrapper.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_business.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_business_center")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdBusinessCenter {
				// The first static field access on the Java class makes JNI initialise that class
				// if needed. The first icon read may therefore also run the enum's static
				// initialiser and take longer than later reads.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_business_center.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Properties can sit in any order because each names its own field. A new icon can be
			/// inserted anywhere without touching its neighbours.
			/// </summary>
			[Register ("gmd_bus_alert")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdBusAlert {
				// A misspelt field name here is not caught when compiling. The lookup fails at
				// runtime, and only when this particular getter is read.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_bus_alert.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_cached")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCached {
				// The type argument Icon makes GetObject return the binding type directly, so
				// callers need no cast from Java.Lang.Object.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_cached.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Adding an icon means copying one block and changing three things in step: the
			/// Register name, the property name and the field-name prefix of the key.
			/// </summary>
			[Register ("gmd_cake")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCake {
				// Every key shares the same descriptor. Renaming the Java enum or moving it to
				// another package means editing each of these strings rather than one shared
				// value.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_cake.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// Only a getter exists, since the value comes from a static field of the Java enum and
			/// these properties just expose what the Java side defines.
			/// </summary>
			[Register ("gmd_calculate")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCalculate {
				// Renaming the property GmdCalculate alone leaves the lookup untouched, because
				// gmd_calculate in the key, not the C# name, selects the field.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_calculate.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_calendar_today")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCalendarToday {
				// gmd_calendar_today and gmd_calendar_view_day share a prefix but are distinct
				// fields, and each getter reads only its own.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_calendar_today.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_calendar_view_day")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCalendarViewDay {
				// The Handle is a raw JNI local reference, valid only on the calling thread and
				// only until released. That is why it goes straight into GetObject rather than
				// being stored.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_calendar_view_day.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			/// <summary>
			/// gmd_call begins a group whose names extend it, such as gmd_call_end and
			/// gmd_call_made.
			/// </summary>
			[Register ("gmd_call")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCall {
				// The field is static on the Java class, so GmdCall can be read without any
				// instance of Icon or GoogleMaterial.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_call.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_call_end")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCallEnd {
				// Two reads of GmdCallEnd make two JNI reads, yet both reach the same Java object,
				// since a Java enum constant is a single instance.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_call_end.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_call_made")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCallMade {
				// For gmd_call_made the field name is 13 characters, so the key is those 13, one
				// dot, then the descriptor that every key here repeats.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_call_made.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_call_merge")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCallMerge {
				// Once GetObject has taken the reference, the Handle of the value from
				// GetObjectValue must not be used again after this expression.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_call_merge.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_call_missed")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCallMissed {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_call_missed.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_call_missed_outgoing")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCallMissedOutgoing {
				// gmd_call_missed_outgoing extends gmd_call_missed, which extends gmd_call. These
				// are three separate fields and three separate getters, with no lookup shared
				// between them.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_call_missed_outgoing.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_call_received")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCallReceived {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_call_received.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_call_split")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCallSplit {
				// Each read runs on the caller's thread with its own local reference, so no
				// reference is shared between threads that read GmdCallSplit at the same time.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_call_split.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_call_to_action")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCallToAction {
				// gmd_call_to_action keeps its full Java name in both the attribute and the key.
				// Only the property name drops the underscores.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_call_to_action.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_camera")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCamera {
				// gmd_camera starts another prefix group that runs through gmd_camera_roll.
				// Getters in a group share no code, so changing one leaves the rest as they are.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_camera.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_camera_alt")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCameraAlt {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_camera_alt.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_camera_enhance")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCameraEnhance {
				// The only thing the getters have in common is the _members.StaticFields accessor.
				// No getter reads or writes anything another one depends on.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_camera_enhance.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_camera_front")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCameraFront {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_camera_front.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_camera_rear")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCameraRear {
				// Removing a property here does not remove the Java field. The constant stays
				// readable from Java, and only this managed accessor goes away.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_camera_rear.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_camera_roll")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCameraRoll {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_camera_roll.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_campaign")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCampaign {
				// If the Java enum dropped gmd_campaign, this getter would still compile and would
				// fail only when read, so such a change surfaces at runtime.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_campaign.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_cancel")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCancel {
				// GetObjectValue returns the field's value as a reference, and .Handle extracts
				// its raw pointer form, which is the input GetObject expects.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_cancel.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_cancel_presentation")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCancelPresentation {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_cancel_presentation.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_cancel_schedule_send")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCancelScheduleSend {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_cancel_schedule_send.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_card_giftcard")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCardGiftcard {
				// gmd_card_giftcard keeps giftcard as one word, so the property is
				// GmdCardGiftcard, not GmdCardGiftCard. Capitals follow the underscores only.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_card_giftcard.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_card_membership")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCardMembership {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_card_membership.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_card_travel")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCardTravel {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_card_travel.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_carpenter")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCarpenter {
				// gmd_carpenter sits before gmd_car_rental here, but since lookup is by name, this
				// order has no effect on which field any getter reads.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_carpenter.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_car_rental")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCarRental {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_car_rental.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_car_repair")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCarRepair {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_car_repair.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_cases")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCases {
				// gmd_cases and gmd_casino are unrelated fields despite their similar names. A
				// slip between them would return the wrong icon without any error, since both
				// fields exist.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_cases.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_casino")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCasino {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_casino.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_cast")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCast {
				// gmd_cast_for_education holds three underscores. Each one marks a word break that
				// the property name GmdCastForEducation turns into a capital.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_cast.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_cast_connected")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCastConnected {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_cast_connected.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_cast_for_education")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCastForEducation {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_cast_for_education.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_category")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCategory {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_category.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_celebration")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCelebration {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_celebration.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_cell_wifi")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCellWifi {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_cell_wifi.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_center_focus_strong")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCenterFocusStrong {
				// gmd_center_focus_strong and gmd_center_focus_weak differ only in the last word.
				// Copying one block to make the other requires changing both the attribute and the
				// key.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_center_focus_strong.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_center_focus_weak")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCenterFocusWeak {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_center_focus_weak.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_change_history")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdChangeHistory {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_change_history.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_charging_station")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdChargingStation {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_charging_station.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_chat")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdChat {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_chat.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_chat_bubble")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdChatBubble {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_chat_bubble.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_chat_bubble_outline")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdChatBubbleOutline {
				// gmd_chat_bubble_outline is gmd_chat_bubble plus a suffix. When adding a variant
				// like this, the suffix has to appear in the attribute and the key alike.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_chat_bubble_outline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_check")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCheck {
				// gmd_check, gmd_checkroom and gmd_check_box begin with the same letters, yet
				// checkroom is one word and its own field, apart from the check_ group.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_check.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_checkroom")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCheckroom {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_checkroom.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_check_box")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCheckBox {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_check_box.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_check_box_outline_blank")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCheckBoxOutlineBlank {
				// gmd_check_box_outline_blank is 27 characters, the longest name in this run, and
				// still follows the same rule: whole name, one dot, shared descriptor.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_check_box_outline_blank.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_check_circle")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCheckCircle {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_check_circle.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_check_circle_outline")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCheckCircleOutline {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_check_circle_outline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_chevron_left")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdChevronLeft {
				// gmd_chevron_left and gmd_chevron_right are a mirrored pair. Swapping their keys
				// would swap the icons returned without any runtime error, since both fields
				// exist.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_chevron_left.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_chevron_right")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdChevronRight {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_chevron_right.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_child_care")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdChildCare {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_child_care.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_child_friendly")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdChildFriendly {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_child_friendly.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_chrome_reader_mode")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdChromeReaderMode {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_chrome_reader_mode.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_circle")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCircle {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_circle.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_circle_notifications")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCircleNotifications {
				// Every property here returns Icon, so each result can be passed wherever the
				// IIcon interface that the class implements is expected.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_circle_notifications.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_class")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdClass {
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_class.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_cleaning_services")]
			public static Com.Elretia.Typeface.GoogleMaterial.Icon GmdCleaningServices {
				// gmd_cleaning_services closes this run. Any icon added after it follows the same
				// block shape, with its own Register name and its own key.
				get { return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_cleaning_services.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
		}
	}
}
