/*
 * Makes the constants of a Java icon enum usable from C#: each static property reads one Java
 * static field over JNI and wraps the result as a managed Icon. Instance properties call the Java
 * getters for the character, formatted name and typeface, and ValueOf and Values forward to the
 * enum's Java static methods. Every call goes through the single _members object built in the
 * static constructor, which also supplies the class handle and managed type that the base
 * Java.Lang.Object machinery reads. No result is cached on the managed side, so each access
 * crosses into Java. Each JNI local reference returned is passed on with TransferLocalRef, so the
 * wrapping helper releases it.
 */
using System;
using System.Text;
using Android.Runtime;
using Java.Interop;

namespace Com.Elretia.Typeface {
	public sealed partial class Ionicons
	{

		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_social_windows_outline']"
			[Register ("ion_social_windows_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialWindowsOutline {
				// There is no backing field and no cache here: every read performs a fresh JNI
				// static field lookup, so a caller reading the same constant many times in a hot
				// loop can keep it in a local instead.
				get {
					// The id string is the Java field name, a dot, then the field's JNI type
					// descriptor: "ion_social_windows_outline" + "." +
					// "Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;". Both halves
					// must match the Java field exactly, and a mismatch is not caught at build
					// time.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_social_windows_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_social_wordpress']"
			[Register ("ion_social_wordpress")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialWordpress {
				get {
					// TransferLocalRef hands the local reference produced by the field read over
					// to GetObject, which releases it once the managed peer is found or made.
					// Calling this getter repeatedly therefore does not pile up JNI local
					// references on the calling thread.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_social_wordpress.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_social_wordpress_outline']"
			[Register ("ion_social_wordpress_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialWordpressOutline {
				get {
					// GetObject returns the managed peer already registered for this Java object
					// when one exists. Otherwise it builds a new one through Icon's internal
					// (IntPtr, JniHandleOwnership) constructor.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_social_wordpress_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_social_yahoo']"
			[Register ("ion_social_yahoo")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialYahoo {
				get {
					// Had the Java field held null, the handle passed on would be IntPtr.Zero and
					// GetObject would return null rather than throw, so the getter's result is
					// only as non-null as the Java field.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_social_yahoo.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_social_yahoo_outline']"
			[Register ("ion_social_yahoo_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialYahooOutline {
				get {
					// The descriptor after the dot is the same in every getter of this class,
					// because each field has the enum's own type. Only the field name before the
					// dot differs from one constant to the next.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_social_yahoo_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_social_yen']"
			[Register ("ion_social_yen")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialYen {
				get {
					// The C# name is the Java name in PascalCase with underscores dropped, e.g.
					// "ion_social_yen" becomes IonSocialYen. The C# property may be renamed
					// freely, but the Register value and the id string must keep the Java
					// spelling.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_social_yen.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_social_yen_outline']"
			[Register ("ion_social_yen_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialYenOutline {
				get {
					// The outline variant is a separate Java field with its own name, not a flag
					// on IonSocialYen, so the two reads return two different Java objects.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_social_yen_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_social_youtube']"
			[Register ("ion_social_youtube")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialYoutube {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_social_youtube.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_social_youtube_outline']"
			[Register ("ion_social_youtube_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialYoutubeOutline {
				get {
					// The handle taken from GetObjectValue is used only to build the wrapper.
					// After GetObject returns, the raw handle must not be reused, because
					// ownership was transferred.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_social_youtube_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_soup_can']"
			[Register ("ion_soup_can")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSoupCan {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_soup_can.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_soup_can_outline']"
			[Register ("ion_soup_can_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSoupCanOutline {
				get {
					// Adding a constant means copying one of these blocks and changing all three
					// Java-side names together: the Register value, the part of the id before the
					// dot, and the Metadata comment path.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_soup_can_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_speakerphone']"
			[Register ("ion_speakerphone")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSpeakerphone {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_speakerphone.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_speedometer']"
			[Register ("ion_speedometer")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSpeedometer {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_speedometer.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_spoon']"
			[Register ("ion_spoon")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSpoon {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_spoon.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_star']"
			[Register ("ion_star")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonStar {
				get {
					// This returns the same Java constant that ValueOf("ion_star") yields. Both
					// reach the Java enum, one through the static field and one through the static
					// valueOf method.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_star.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_stats_bars']"
			[Register ("ion_stats_bars")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonStatsBars {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_stats_bars.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_steam']"
			[Register ("ion_steam")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSteam {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_steam.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_stop']"
			[Register ("ion_stop")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonStop {
				get {
					// Java field names are case-sensitive, so "ion_stop" here cannot be written
					// "Ion_Stop" in the id string. The lookup matches the exact characters.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_stop.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_thermometer']"
			[Register ("ion_thermometer")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonThermometer {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_thermometer.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_thumbsdown']"
			[Register ("ion_thumbsdown")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonThumbsdown {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_thumbsdown.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_thumbsup']"
			[Register ("ion_thumbsup")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonThumbsup {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_thumbsup.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_toggle']"
			[Register ("ion_toggle")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonToggle {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_toggle.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_toggle_filled']"
			[Register ("ion_toggle_filled")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonToggleFilled {
				get {
					// The suffix "_filled" belongs to the Java field name and is kept verbatim in
					// both the Register value and the id string.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_toggle_filled.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_transgender']"
			[Register ("ion_transgender")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonTransgender {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_transgender.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_trash_a']"
			[Register ("ion_trash_a")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonTrashA {
				get {
					// The "_a" and "_b" suffixes on this and the next constant are part of the
					// Java names and are carried over as A and B in the C# names. Nothing else
					// distinguishes the two getters.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_trash_a.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_trash_b']"
			[Register ("ion_trash_b")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonTrashB {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_trash_b.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_trophy']"
			[Register ("ion_trophy")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonTrophy {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_trophy.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_tshirt']"
			[Register ("ion_tshirt")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonTshirt {
				get {
					// Like the other getters, this one runs under whatever thread calls it. The
					// JNI access needs that thread to be usable from Java, as for any binding
					// call.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_tshirt.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_tshirt_outline']"
			[Register ("ion_tshirt_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonTshirtOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_tshirt_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_umbrella']"
			[Register ("ion_umbrella")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonUmbrella {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_umbrella.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_university']"
			[Register ("ion_university")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonUniversity {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_university.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_unlocked']"
			[Register ("ion_unlocked")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonUnlocked {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_unlocked.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_upload']"
			[Register ("ion_upload")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonUpload {
				get {
					// A read can fail at run time if the Java class lacks this field. The failure
					// then surfaces when the property is first read, not when the assembly loads.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_upload.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_usb']"
			[Register ("ion_usb")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonUsb {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_usb.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_videocamera']"
			[Register ("ion_videocamera")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonVideocamera {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_videocamera.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_volume_high']"
			[Register ("ion_volume_high")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonVolumeHigh {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_volume_high.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_volume_low']"
			[Register ("ion_volume_low")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonVolumeLow {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_volume_low.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_volume_medium']"
			[Register ("ion_volume_medium")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonVolumeMedium {
				get {
					// The volume constants (high, low, medium, mute) are independent fields. Their
					// order in this file is alphabetical and says nothing about their Java
					// ordinal.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_volume_medium.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_volume_mute']"
			[Register ("ion_volume_mute")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonVolumeMute {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_volume_mute.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_wand']"
			[Register ("ion_wand")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonWand {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_wand.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_waterdrop']"
			[Register ("ion_waterdrop")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonWaterdrop {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_waterdrop.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_wifi']"
			[Register ("ion_wifi")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonWifi {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_wifi.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_wineglass']"
			[Register ("ion_wineglass")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonWineglass {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_wineglass.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_woman']"
			[Register ("ion_woman")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonWoman {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_woman.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_wrench']"
			[Register ("ion_wrench")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonWrench {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_wrench.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ion_xbox']"
			[Register ("ion_xbox")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonXbox {
				get {
					// Values() asks Java for the constants, so its result does not depend on which
					// static properties are declared here. A constant present in Java but missing
					// as a property is still returned there.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_xbox.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Returns the raw JNI class handle held by _members, the same value as ThresholdClass.
			/// The reference is owned by _members, so callers must not delete it.
			/// </summary>
			internal static IntPtr class_ref {
				get {
					// PeerReference is resolved from the class name given in the static
					// constructor. This handle is therefore only valid if that name matches the
					// Java class.
					return _members.JniPeerType.PeerReference.Handle;
				}
			}

			/// <summary>
			/// These attributes hide the member from debugger views and IDE completion. They do not
			/// change behavior at run time.
			/// </summary>
			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			public override global::Java.Interop.JniPeerMembers JniPeerMembers {
				// Gives the base Java.Lang.Object code the same _members used by the getters here.
				// Base-class calls then resolve method and field ids against this Java class.
				get { return _members; }
			}

			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override IntPtr ThresholdClass {
				// The base type reads this class handle together with ThresholdType when deciding
				// how to dispatch calls on this object.
				get { return _members.JniPeerType.PeerReference.Handle; }
			}

			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override global::System.Type ThresholdType {
				// ManagedPeerType is the typeof(Icon) passed to XAPeerMembers in the static
				// constructor. Because Icon is sealed, an instance's runtime type always equals
				// this value.
				get { return _members.ManagedPeerType; }
			}

			/// <summary>
			/// The runtime calls this to wrap an existing Java object. The transfer argument says
			/// whether the wrapper takes over, copies or leaves the passed reference, and the
			/// constructor does no work of its own beyond the base call.
			/// </summary>
			internal Icon (IntPtr javaReference, JniHandleOwnership transfer) : base (javaReference, transfer)
			{
			}

			// Metadata.xml XPath method reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/method[@name='getCharacter' and count(parameter)=0]"
			public unsafe char Character {
				// The JNI signature "()C" means no arguments and a Java char return. A Java char
				// is a 16-bit UTF-16 code unit, which maps one-to-one onto C# char.
				[Register ("getCharacter", "()C", "")]
				get {
					// The id joins the Java method name and its signature with a dot. It is the
					// key _members uses to look up the method id.
					const string __id = "getCharacter.()C";
					// "Abstract" here means the call is always dispatched virtually on the Java
					// object, so the Java class's own getCharacter override runs. The null
					// argument pointer matches the empty parameter list.
					char __ret = _members.InstanceMethods.InvokeAbstractCharMethod (__id, this, null);
					// A char is a value type, so no JNI reference is returned and there is nothing
					// to release here.
					return __ret;
				}
			}

			// Metadata.xml XPath method reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/method[@name='getFormattedName' and count(parameter)=0]"
			public unsafe string FormattedName {
				// The signature "()Ljava/lang/String;" says no arguments and a java.lang.String
				// result. The id on the next line must repeat it exactly.
				[Register ("getFormattedName", "()Ljava/lang/String;", "")]
				get {
					const string __id = "getFormattedName.()Ljava/lang/String;";
					// The result is a JNI local reference to a Java string, not yet a .NET string.
					// It is converted on the next line.
					var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
					// JNIEnv.GetString copies the Java characters into a new .NET string and,
					// because of TransferLocalRef, releases the local reference. A null Java
					// result gives a null C# string.
					return Android.Runtime.JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath method reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/method[@name='getTypeface' and count(parameter)=0]"
			public unsafe global::Com.Elretia.Iconics.Typeface.ITypeface Typeface {
				// The return type is the ITypeface interface from the iconics typeface package, as
				// its descriptor states. The Java object may be of any class implementing it.
				[Register ("getTypeface", "()Lcom/elretia/iconics/typeface/ITypeface;", "")]
				get {
					const string __id = "getTypeface.()Lcom/elretia/iconics/typeface/ITypeface;";
					// As with the other instance getters, the call dispatches virtually. Its local
					// reference result is handed straight to GetObject below.
					var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
					// Because the target type is an interface, GetObject returns either an
					// existing managed peer for that Java object or a wrapper that implements
					// ITypeface. The local reference is released either way.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Iconics.Typeface.ITypeface> (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath method reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/method[@name='valueOf' and count(parameter)=1 and parameter[1][@type='java.lang.String']]"
			[Register ("valueOf", "(Ljava/lang/String;)Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;", "")]
			public static unsafe global::Com.Elretia.Typeface.Ionicons.Icon ValueOf (string p0)
			{
				// The return descriptor names the Java enum class itself, matching the type of
				// every static field read above.
				const string __id = "valueOf.(Ljava/lang/String;)Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
				// The managed string is copied into a new Java string local reference. It has to
				// stay alive until the Java call returns, which is why its release is in the
				// finally block below.
				var native_p0 = JNIEnv.NewString (p0);
				// The try starts after NewString so the finally only releases a reference that was
				// actually created.
				try {
					// One argument slot is allocated on the stack for the single String parameter.
					// The stackalloc is why the method is marked unsafe.
					JniArgumentValue* __args = stackalloc JniArgumentValue [1];
					__args [0] = new JniArgumentValue (native_p0);
					// Java's valueOf needs the exact constant name, e.g. "ion_star" returns the
					// IonStar constant while "IonStar" does not match. An unmatched name makes
					// Java throw IllegalArgumentException, and a null name makes it throw
					// NullPointerException, which reach the caller as exceptions.
					var __rm = _members.StaticMethods.InvokeObjectMethod (__id, __args);
					// The enum constant comes back as a local reference, which GetObject wraps and
					// releases. The result refers to the same Java object as the matching static
					// property.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
					// Runs on success and on exception, so the Java copy of p0 is always released.
					// This prevents local reference build-up when callers loop over many names.
					JNIEnv.DeleteLocalRef (native_p0);
				}
			}

			// Metadata.xml XPath method reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/method[@name='values' and count(parameter)=0]"
			[Register ("values", "()[Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;", "")]
			public static unsafe global::Com.Elretia.Typeface.Ionicons.Icon[] Values ()
			{
				// Java's values() returns a new array on every call, in declaration order.
				// Reordering or changing that array on the C# side therefore never affects the
				// Java enum.
				const string __id = "values.()[Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
				// A static call with no arguments, so a null argument pointer is passed. The
				// result is a local reference to a Java array.
				var __rm = _members.StaticMethods.InvokeObjectMethod (__id, null);
				// JNIEnv.GetArray copies each element into a new managed Icon[] of the same
				// length, wrapping every element as an Icon peer. It also releases the array's
				// local reference, so the returned array is an ordinary C# array unrelated to the
				// Java one.
				return (global::Com.Elretia.Typeface.Ionicons.Icon[]) JNIEnv.GetArray (__rm.Handle, JniHandleOwnership.TransferLocalRef, typeof (global::Com.Elretia.Typeface.Ionicons.Icon));
			}

			/// <summary>
			/// The second argument ties _members to the managed type Icon. That is the value
			/// ThresholdType later returns through ManagedPeerType, so changing it would break the
			/// base class's dispatch checks.
			/// </summary>
			static Icon ()
			{
				// This runs once, before any member of Icon is touched, so every static and
				// instance call below can rely on _members. The string must be the JNI binary name
				// of the Java class, with '/' between packages and '$' before the nested class
				// name. It names the com/elretia/iconics/typeface/library/ionicons package, not
				// the C# namespace, so renaming the C# side must leave it alone. A wrong name
				// fails only when a member is first used, not at build time.
				_members = new XAPeerMembers ("com/elretia/iconics/typeface/library/ionicons/Ionicons$Icon", typeof (global::Com.Elretia.Typeface.Ionicons.Icon));
			}

		}
	}
}
