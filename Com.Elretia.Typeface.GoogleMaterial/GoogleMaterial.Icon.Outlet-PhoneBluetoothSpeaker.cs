/*
 * Exposes one alphabetical run of the Java Icon enum's constants, from gmd_outlet to
 * gmd_phone_bluetooth_speaker, as read-only static C# properties. Each property passes its Java
 * field name to GetStaticIcon. GetStaticIcon appends the shared JNI type signature, reads the
 * static field through the class's _members, and wraps the returned reference in a managed Icon.
 * Nothing here caches a value, so each property read makes a new JNI field lookup. The string in
 * each Register attribute and getter must match the Java enum constant exactly for the lookup to
 * find the field.
 */
using System;
using Android.Runtime;

namespace Com.Elretia.Typeface {
	public sealed partial class GoogleMaterial : Java.Lang.Object, Com.Elretia.Iconics.Typeface.ITypeface {

		public sealed partial class Icon : Java.Lang.Enum, Com.Elretia.Iconics.Typeface.IIcon {

			/// <summary>
			/// The leading dot separates the field name from its signature in the "name.signature"
			/// form that the static field lookup takes. The rest is a JNI object type descriptor:
			/// L, the slash-separated class path, then a semicolon, with $ marking Icon as nested
			/// inside GoogleMaterial. Example: "gmd_pause" becomes
			/// "gmd_pause.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;".
			/// </summary>
			const string IconFieldSignature = ".Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";

			/// <summary>
			/// Turns a Java field name into the managed Icon held in that static field. fieldName
			/// must be the bare Java constant name with no signature of its own, because
			/// IconFieldSignature supplies it.
			/// </summary>
			static Icon GetStaticIcon (string fieldName)
			{
				// The field read yields a JNI object reference and only its raw handle is passed
				// on. TransferLocalRef hands ownership of that local reference to GetObject, so
				// this method does not release it itself.
				return Java.Lang.Object.GetObject<Icon> (_members.StaticFields.GetObjectValue (fieldName + IconFieldSignature).Handle, JniHandleOwnership.TransferLocalRef);
			}

			/// <summary>
			/// Every property below follows this pattern, with the same Java name in Register and
			/// in the getter. Because each access repeats the JNI lookup, a caller that uses an
			/// icon often can keep the returned object instead of rereading the property.
			/// </summary>
			[Register ("gmd_outlet")] public static Icon GmdOutlet => GetStaticIcon ("gmd_outlet");
			[Register ("gmd_outlined_flag")] public static Icon GmdOutlinedFlag => GetStaticIcon ("gmd_outlined_flag");
			[Register ("gmd_padding")] public static Icon GmdPadding => GetStaticIcon ("gmd_padding");
			[Register ("gmd_pages")] public static Icon GmdPages => GetStaticIcon ("gmd_pages");
			[Register ("gmd_pageview")] public static Icon GmdPageview => GetStaticIcon ("gmd_pageview");
			[Register ("gmd_palette")] public static Icon GmdPalette => GetStaticIcon ("gmd_palette");
			[Register ("gmd_panorama")] public static Icon GmdPanorama => GetStaticIcon ("gmd_panorama");
			/// <summary>
			/// GmdPanoramaFisheye and GmdPanoramaFishEye differ only by letter case and an
			/// underscore in their Java names, yet they are separate fields, each found by its own
			/// exact string.
			/// </summary>
			[Register ("gmd_panorama_fisheye")] public static Icon GmdPanoramaFisheye => GetStaticIcon ("gmd_panorama_fisheye");
			[Register ("gmd_panorama_fish_eye")] public static Icon GmdPanoramaFishEye => GetStaticIcon ("gmd_panorama_fish_eye");
			[Register ("gmd_panorama_horizontal")] public static Icon GmdPanoramaHorizontal => GetStaticIcon ("gmd_panorama_horizontal");
			[Register ("gmd_panorama_horizontal_select")] public static Icon GmdPanoramaHorizontalSelect => GetStaticIcon ("gmd_panorama_horizontal_select");
			[Register ("gmd_panorama_photosphere")] public static Icon GmdPanoramaPhotosphere => GetStaticIcon ("gmd_panorama_photosphere");
			[Register ("gmd_panorama_photosphere_select")] public static Icon GmdPanoramaPhotosphereSelect => GetStaticIcon ("gmd_panorama_photosphere_select");
			[Register ("gmd_panorama_vertical")] public static Icon GmdPanoramaVertical => GetStaticIcon ("gmd_panorama_vertical");
			[Register ("gmd_panorama_vertical_select")] public static Icon GmdPanoramaVerticalSelect => GetStaticIcon ("gmd_panorama_vertical_select");
			[Register ("gmd_panorama_wide_angle")] public static Icon GmdPanoramaWideAngle => GetStaticIcon ("gmd_panorama_wide_angle");
			[Register ("gmd_panorama_wide_angle_select")] public static Icon GmdPanoramaWideAngleSelect => GetStaticIcon ("gmd_panorama_wide_angle_select");
			[Register ("gmd_pan_tool")] public static Icon GmdPanTool => GetStaticIcon ("gmd_pan_tool");
			[Register ("gmd_park")] public static Icon GmdPark => GetStaticIcon ("gmd_park");
			[Register ("gmd_party_mode")] public static Icon GmdPartyMode => GetStaticIcon ("gmd_party_mode");
			[Register ("gmd_pause")] public static Icon GmdPause => GetStaticIcon ("gmd_pause");
			[Register ("gmd_pause_circle_filled")] public static Icon GmdPauseCircleFilled => GetStaticIcon ("gmd_pause_circle_filled");
			[Register ("gmd_pause_circle_outline")] public static Icon GmdPauseCircleOutline => GetStaticIcon ("gmd_pause_circle_outline");
			[Register ("gmd_pause_presentation")] public static Icon GmdPausePresentation => GetStaticIcon ("gmd_pause_presentation");
			[Register ("gmd_payment")] public static Icon GmdPayment => GetStaticIcon ("gmd_payment");
			[Register ("gmd_payments")] public static Icon GmdPayments => GetStaticIcon ("gmd_payments");
			[Register ("gmd_pedal_bike")] public static Icon GmdPedalBike => GetStaticIcon ("gmd_pedal_bike");
			[Register ("gmd_pending")] public static Icon GmdPending => GetStaticIcon ("gmd_pending");
			[Register ("gmd_pending_actions")] public static Icon GmdPendingActions => GetStaticIcon ("gmd_pending_actions");
			[Register ("gmd_people")] public static Icon GmdPeople => GetStaticIcon ("gmd_people");
			[Register ("gmd_people_alt")] public static Icon GmdPeopleAlt => GetStaticIcon ("gmd_people_alt");
			[Register ("gmd_people_outline")] public static Icon GmdPeopleOutline => GetStaticIcon ("gmd_people_outline");
			[Register ("gmd_perm_camera_mic")] public static Icon GmdPermCameraMic => GetStaticIcon ("gmd_perm_camera_mic");
			[Register ("gmd_perm_contact_cal")] public static Icon GmdPermContactCal => GetStaticIcon ("gmd_perm_contact_cal");
			[Register ("gmd_perm_contact_calendar")] public static Icon GmdPermContactCalendar => GetStaticIcon ("gmd_perm_contact_calendar");
			[Register ("gmd_perm_data_setting")] public static Icon GmdPermDataSetting => GetStaticIcon ("gmd_perm_data_setting");
			[Register ("gmd_perm_device_info")] public static Icon GmdPermDeviceInfo => GetStaticIcon ("gmd_perm_device_info");
			/// <summary>
			/// gmd_perm_device_info and gmd_perm_device_information are distinct Java fields, like
			/// the cal and calendar pair above, so such look-alike names must keep their own lookup
			/// strings.
			/// </summary>
			[Register ("gmd_perm_device_information")] public static Icon GmdPermDeviceInformation => GetStaticIcon ("gmd_perm_device_information");
			[Register ("gmd_perm_identity")] public static Icon GmdPermIdentity => GetStaticIcon ("gmd_perm_identity");
			[Register ("gmd_perm_media")] public static Icon GmdPermMedia => GetStaticIcon ("gmd_perm_media");
			[Register ("gmd_perm_phone_msg")] public static Icon GmdPermPhoneMsg => GetStaticIcon ("gmd_perm_phone_msg");
			[Register ("gmd_perm_scan_wifi")] public static Icon GmdPermScanWifi => GetStaticIcon ("gmd_perm_scan_wifi");
			[Register ("gmd_person")] public static Icon GmdPerson => GetStaticIcon ("gmd_person");
			[Register ("gmd_personal_video")] public static Icon GmdPersonalVideo => GetStaticIcon ("gmd_personal_video");
			[Register ("gmd_person_add")] public static Icon GmdPersonAdd => GetStaticIcon ("gmd_person_add");
			[Register ("gmd_person_add_alt")] public static Icon GmdPersonAddAlt => GetStaticIcon ("gmd_person_add_alt");
			/// <summary>
			/// Digits in the Java name carry into the managed name, so gmd_person_add_alt_1 maps to
			/// GmdPersonAddAlt1 while gmd_person_add_alt maps to GmdPersonAddAlt.
			/// </summary>
			[Register ("gmd_person_add_alt_1")] public static Icon GmdPersonAddAlt1 => GetStaticIcon ("gmd_person_add_alt_1");
			[Register ("gmd_person_add_disabled")] public static Icon GmdPersonAddDisabled => GetStaticIcon ("gmd_person_add_disabled");
			[Register ("gmd_person_outline")] public static Icon GmdPersonOutline => GetStaticIcon ("gmd_person_outline");
			[Register ("gmd_person_pin")] public static Icon GmdPersonPin => GetStaticIcon ("gmd_person_pin");
			[Register ("gmd_person_pin_circle")] public static Icon GmdPersonPinCircle => GetStaticIcon ("gmd_person_pin_circle");
			[Register ("gmd_person_remove")] public static Icon GmdPersonRemove => GetStaticIcon ("gmd_person_remove");
			[Register ("gmd_person_remove_alt_1")] public static Icon GmdPersonRemoveAlt1 => GetStaticIcon ("gmd_person_remove_alt_1");
			[Register ("gmd_person_search")] public static Icon GmdPersonSearch => GetStaticIcon ("gmd_person_search");
			[Register ("gmd_pest_control")] public static Icon GmdPestControl => GetStaticIcon ("gmd_pest_control");
			[Register ("gmd_pest_control_rodent")] public static Icon GmdPestControlRodent => GetStaticIcon ("gmd_pest_control_rodent");
			[Register ("gmd_pets")] public static Icon GmdPets => GetStaticIcon ("gmd_pets");
			[Register ("gmd_phone")] public static Icon GmdPhone => GetStaticIcon ("gmd_phone");
			[Register ("gmd_phonelink")] public static Icon GmdPhonelink => GetStaticIcon ("gmd_phonelink");
			[Register ("gmd_phonelink_erase")] public static Icon GmdPhonelinkErase => GetStaticIcon ("gmd_phonelink_erase");
			[Register ("gmd_phonelink_lock")] public static Icon GmdPhonelinkLock => GetStaticIcon ("gmd_phonelink_lock");
			[Register ("gmd_phonelink_off")] public static Icon GmdPhonelinkOff => GetStaticIcon ("gmd_phonelink_off");
			[Register ("gmd_phonelink_ring")] public static Icon GmdPhonelinkRing => GetStaticIcon ("gmd_phonelink_ring");
			[Register ("gmd_phonelink_setup")] public static Icon GmdPhonelinkSetup => GetStaticIcon ("gmd_phonelink_setup");
			[Register ("gmd_phone_android")] public static Icon GmdPhoneAndroid => GetStaticIcon ("gmd_phone_android");
			/// <summary>
			/// Like the rest, this getter builds "gmd_phone_bluetooth_speaker" plus the signature
			/// and returns a newly wrapped reference on every read.
			/// </summary>
			[Register ("gmd_phone_bluetooth_speaker")] public static Icon GmdPhoneBluetoothSpeaker => GetStaticIcon ("gmd_phone_bluetooth_speaker");
		}
	}
}
