/*
 * Exposes a run of constants of a Java icon enum as static read-only C# properties on the nested
 * managed Icon type. Icon derives from Java.Lang.Enum and implements IIcon, inside GoogleMaterial,
 * which implements ITypeface. Every getter passes an encoded "name.descriptor" string to the
 * StaticFields accessor of the shared _members object, which reads that Java static field through
 * JNI. The getter then turns the returned reference into a managed Icon with GetObject. The
 * getters keep no managed cache and need no setup call first, since a JNI static-field read
 * initializes the Java class if it has not been initialized yet.
 */
using System;
using Android.Runtime;
using Java.Interop;


namespace Com.Elretia.Typeface {
	public sealed partial class GoogleMaterial : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {

		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {

			/// <summary>
			/// The Register name ties this property to the Java field gmd_nat in the binding's
			/// metadata. The run-time lookup below uses its own string literal and never reads this
			/// attribute, so a rename of the Java field must be made in both places or the two will
			/// disagree.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_nat")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNat {
				// Only a getter is declared, so C# code has no way to assign the Java field; Java
				// enum constants are public static final fields in any case.
				get {
					// The encoded member splits at its dot into the field name "gmd_nat" and a JNI
					// type descriptor. In that descriptor, L starts an object type, slashes
					// separate package parts, $ marks Icon as a class nested in GoogleMaterial,
					// and the closing semicolon ends the type. Every getter uses this same
					// descriptor because every field has the same declared type.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_nat.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The lookup is an exact, case-sensitive match on both the field name and its declared
			/// type. A literal such as "gmd_Nature", or a descriptor naming another class, makes
			/// the field-ID lookup fail, and the getter throws instead of returning a value.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_nature")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNature {
				get {
					// GetObjectValue returns a JNI local reference. TransferLocalRef tells
					// GetObject to take over that reference and release it once the wrapper is set
					// up, so repeated reads do not pile up local references in the current JNI
					// frame.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_nature.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_nature_people and gmd_nature are separate fields. The match covers the whole
			/// name and never a prefix, so each field needs its own getter and its own literal.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_nature_people")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNaturePeople {
				get {
					// If the Java field held null, Handle would be zero, and GetObject returns
					// null for a zero handle. Enum constants are assigned by the Java class
					// initializer, which is why callers normally get a non-null Icon here.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_nature_people.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The first JNI read of any static field makes the VM initialize the Java class. That
			/// initializer creates every constant of the enum at once, so whichever getter runs
			/// first pays that cost and later getters do not.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_navigate_before")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNavigateBefore {
				get {
					// Each call crosses into the Java VM and does a fresh field read. A caller
					// that needs the same icon many times, such as while binding list rows, can
					// keep the returned object in a variable instead of calling the getter again.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_navigate_before.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// A Java enum constant is one object for the life of its class, so two reads of this
			/// property refer to the same Java instance. Whether they also give the same managed
			/// object depends on how GetObject finds an existing peer for the handle.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_navigate_next")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNavigateNext {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_navigate_next.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Managed names are the registered Java name in PascalCase with underscores dropped,
			/// for example "gmd_navigation" becomes GmdNavigation. Only the strings in the
			/// attribute and the getter reach the Java side. The C# name can change without
			/// affecting the lookup, though callers then need updating.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_navigation")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNavigation {
				get {
					// The return type is the concrete Icon, so a caller can use both the Java Enum
					// members and the IIcon members on the result without a cast.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_navigation.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// To add a constant, copy one block and change three things together: the Register
			/// name, the C# property name, and the part of the literal before the dot. The
			/// descriptor after the dot stays the same for every constant of this enum.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_near_me")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNearMe {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_near_me.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// For example, this literal reads "gmd_near_me_disabled" followed by the shared
			/// descriptor. Swapping it with the literal of GmdNearMe would compile and run without
			/// error, but would return the other icon. Nothing checks that the property name and
			/// the field name agree.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_near_me_disabled")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNearMeDisabled {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_near_me_disabled.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The returned Icon holds its own reference, created by GetObject, so it stays valid
			/// after the getter returns and across JNI frames. The local reference it was made from
			/// does not stay valid.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_network_cell")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNetworkCell {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_network_cell.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_network_check")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNetworkCheck {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_network_check.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// GetObject&lt;Icon&gt; needs a Java object that is an instance of the Java Icon
			/// class. A field declared with this descriptor can only hold such an object, which is
			/// what keeps the typed wrap valid.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_network_locked")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNetworkLocked {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_network_locked.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_network_wifi")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNetworkWifi {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_network_wifi.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// DoNotTransfer would leave each local reference alive until the JNI frame ends, and
			/// TransferGlobalRef would describe the wrong kind of reference. TransferLocalRef is
			/// the value that matches what GetObjectValue returns.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_new_releases")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNewReleases {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_new_releases.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_next_plan")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNextPlan {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_next_plan.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Calling Name() on the result gives the Java constant's name. For an enum constant
			/// this equals the field name in the literal, here gmd_next_week.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_next_week")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNextWeek {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_next_week.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Short names such as gmd_nfc still carry the gmd_ prefix in both the attribute and
			/// the literal. The prefix is part of the Java field name and is not something the
			/// binding adds.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_nfc")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNfc {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_nfc.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_nightlife")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNightlife {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_nightlife.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_nightlight_round")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNightlightRound {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_nightlight_round.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_nights_stay")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNightsStay {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_nights_stay.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_night_shelter")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNightShelter {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_night_shelter.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The three north getters differ only after "gmd_north". Each one reads its own field,
			/// and a missing gmd_north_east would fail on its own rather than fall back to
			/// gmd_north.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_north")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNorth {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_north.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_north_east")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNorthEast {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_north_east.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_north_west")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNorthWest {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_north_west.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_note")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNote {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_note.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_notes")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNotes {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_notes.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_note_add")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNoteAdd {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_note_add.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The seven getters from here through GmdNotificationImportant differ only by suffix.
			/// Each suffix is part of the exact field name, so none of them falls back to
			/// gmd_notifications if its own field is absent.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_notifications")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNotifications {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_notifications.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_notifications_active")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNotificationsActive {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_notifications_active.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_notifications_none")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNotificationsNone {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_notifications_none.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_notifications_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNotificationsOff {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_notifications_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_notifications_on")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNotificationsOn {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_notifications_on.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_notifications_paused")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNotificationsPaused {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_notifications_paused.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_notification_important")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNotificationImportant {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_notification_important.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The not_ names share the prefix "gmd_not" with gmd_notes and gmd_notifications. Only
			/// the characters that follow tell them apart, and the field match treats the
			/// underscore as an ordinary character.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_not_accessible")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNotAccessible {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_not_accessible.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_not_interested")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNotInterested {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_not_interested.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_not_listed_location")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNotListedLocation {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_not_listed_location.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_not_started")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNotStarted {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_not_started.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_now_wallpaper")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNowWallpaper {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_now_wallpaper.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_now_widgets")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNowWidgets {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_now_widgets.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// These are static properties of Icon, not of GoogleMaterial, so callers write
			/// GoogleMaterial.Icon.GmdNoBackpack. This getter starts a run of fourteen no_ names
			/// that ends at GmdNoTransfer.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_no_backpack")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNoBackpack {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_no_backpack.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_no_cell")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNoCell {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_no_cell.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_no_drinks")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNoDrinks {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_no_drinks.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_no_encryption")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNoEncryption {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_no_encryption.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_no_flash")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNoFlash {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_no_flash.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_no_food")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNoFood {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_no_food.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_no_luggage")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNoLuggage {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_no_luggage.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_no_meals")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNoMeals {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_no_meals.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_no_meals_ouline")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNoMealsOuline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_no_meals_ouline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_no_meeting_room")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNoMeetingRoom {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_no_meeting_room.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_no_photography")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNoPhotography {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_no_photography.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_no_sim")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNoSim {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_no_sim.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_no_stroller")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNoStroller {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_no_stroller.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_no_transfer")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdNoTransfer {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_no_transfer.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Icon is sealed, so no managed subclass of it can exist, and the object GetObject
			/// returns is typed exactly as this property declares.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_offline_bolt")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdOfflineBolt {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_offline_bolt.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_offline_pin")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdOfflinePin {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_offline_pin.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_offline_share")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdOfflineShare {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_offline_share.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_ondemand_video maps to GmdOndemandVideo. Capitals appear only where the Java
			/// name has an underscore, so "ondemand" stays one word in the C# name.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_ondemand_video")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdOndemandVideo {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_ondemand_video.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_online_prediction")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdOnlinePrediction {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_online_prediction.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// No getter has argument checks or branches. Any outcome other than a returned Icon,
			/// whether a null field, a missing field or a Java exception raised during the read,
			/// comes from GetObjectValue or GetObject.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_opacity")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdOpacity {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_opacity.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Each of the four open_ getters is independent. Calling GmdOpenInNew does not read or
			/// cache gmd_open_in_browser or any other field, apart from the class initialization
			/// that the first read of any field triggers.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_open_in_browser")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdOpenInBrowser {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_open_in_browser.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_open_in_full")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdOpenInFull {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_open_in_full.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_open_in_new")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdOpenInNew {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_open_in_new.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_open_with")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdOpenWith {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_open_with.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The Register string is metadata attached to the property. It does not run when the
			/// getter is called, and the getter never consults it.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_outbond")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdOutbond {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_outbond.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_outbox")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdOutbox {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_outbox.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_outdoor_grill")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdOutdoorGrill {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_outdoor_grill.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_outgoing_mail")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdOutgoingMail {
				get {
					// Order inside the expression matters. GetObjectValue runs first, and its
					// Handle is read before GetObject takes ownership. Reading Handle after the
					// transfer would use a reference that GetObject may already have deleted.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_outgoing_mail.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		}
	}
}
