/*
 * Exposes a run of constants of a Java enum to C#: each static, read-only property reads one named
 * static field of the Java Icon enum over JNI and wraps the returned reference as a managed Icon.
 * Icon derives from Java.Lang.Enum and implements IIcon. It is nested in an outer partial class
 * that derives from Java.Lang.Object and implements ITypeface. The properties share only the
 * _members static-field accessor, keep no state between calls and need no call order.
 */
namespace Com.Elretia.Typeface {
	using Android.Runtime;

	/// <summary>
	/// <para>Iconics Typeface Google-Material library</para>
	/// </summary>
	/// <java-name>
	/// com/elretia/iconics/typeface/library/googlematerial/GoogleMaterial
	/// </java-name>
	public sealed partial class GoogleMaterial : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {

		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {
			/// <java-name>
			/// gmd_backup
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_backup")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBackup {
				// Runs on every read, because the property has only a getter and no backing field.
				// Nothing is cached, so each access repeats the JNI field read. JNI initializes a
				// class when one of its static field IDs is first looked up. So the first read of
				// any of these properties can run the Java enum's static initializer, which
				// creates all of its constants at once.
				get {
					// The string holds the Java field name, a dot, then the field's JNI type
					// signature. Here it splits at the first dot into "gmd_backup" and
					// "Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;".
					// The name must match the Java field exactly, and the signature must name the
					// nested Java type with "$" and end with ";". If either is off, the static
					// field lookup fails at runtime, not at build time.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_backup.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_backup_table
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_backup_table")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBackupTable {
				get {
					// GetObjectValue hands back a new JNI local reference.
					// JniHandleOwnership.TransferLocalRef gives that reference to GetObject, which
					// takes ownership and releases it after wrapping, so the getter must not
					// delete it itself. Passing DoNotTransfer instead would leave one local
					// reference behind per read, and local references are a limited per-thread
					// resource. For gmd_backup_table the flow is: read the field, take .Handle,
					// wrap it as Icon, then let GetObject drop the local reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_backup_table.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_badge
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_badge")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBadge {
				get {
					// .Handle takes the raw pointer out of the returned reference. If the Java
					// field held null the handle would be zero, and GetObject returns null for a
					// zero handle. So this property yields null only when the Java side stores
					// null in gmd_badge.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_badge.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_bakery_dining
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_bakery_dining")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBakeryDining {
				get {
					// The C# name is built from the Java name by dropping the underscores and
					// capitalizing each part: gmd_bakery_dining becomes Gmd + Bakery + Dining =
					// GmdBakeryDining. Only the string passed to GetObjectValue decides which
					// field is read. Renaming the property changes the C# API but not the lookup.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_bakery_dining.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_ballot
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_ballot")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBallot {
				get {
					// Each read crosses from managed code into the Java VM and then produces a
					// managed wrapper. A caller that reads GmdBallot many times, for example in a
					// loop, gets the same Java constant each time but pays the JNI cost on every
					// access. Keeping the result in a local variable avoids that.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_ballot.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_bar_chart
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_bar_chart")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBarChart {
				get {
					// The type argument to GetObject and the class named in the lookup string must
					// describe the same type. The generic argument picks the managed wrapper type,
					// while the signature picks which Java field is read, so a change to one needs
					// the same change to the other.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_bar_chart.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_batch_prediction
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_batch_prediction")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBatchPrediction {
				get {
					// The lookup string for gmd_batch_prediction is the 20-character field name,
					// one dot, then the signature. A Java field name cannot hold a dot and a JNI
					// class signature uses slashes instead, so that first dot is the only possible
					// split point.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_batch_prediction.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_bathtub
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_bathtub")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBathtub {
				get {
					// The Java name gmd_bathtub appears three times for this property: in the
					// java-name doc tag, in the Register attribute and in the lookup string.
					// Register tells the Android binding which Java member the property stands
					// for, and the lookup string drives the actual read. A rename must touch all
					// three to keep them in step.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_bathtub.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_battery_alert
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_battery_alert")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBatteryAlert {
				get {
					// Names that share a prefix stay distinct because the lookup compares the full
					// field name. gmd_battery_alert does not match gmd_battery or
					// gmd_battery_alerts, so each battery property here reads its own constant.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_battery_alert.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_battery_charging_full
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_battery_charging_full")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBatteryChargingFull {
				get {
					// A field name absent from the loaded Java enum makes the JNI lookup raise an
					// error, which surfaces as an exception thrown out of this getter. There is no
					// fallback value. A caller reading GmdBatteryChargingFull against a Java class
					// without gmd_battery_charging_full gets an exception, not null.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_battery_charging_full.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_battery_full
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_battery_full")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBatteryFull {
				get {
					// The property is static on the nested type, so reading it needs neither an
					// Icon instance nor an outer-class instance. Callers reach it through the
					// outer class name, then Icon, then GmdBatteryFull.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_battery_full.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_battery_std
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_battery_std")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBatteryStd {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_battery_std.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_battery_unknown
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_battery_unknown")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBatteryUnknown {
				get {
					// The value behind gmd_battery_unknown is a Java enum constant, so it is a
					// single Java object for as long as the class stays loaded. Every read returns
					// a reference to that same Java object, which makes equality on the Java side
					// a matter of identity.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_battery_unknown.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_beach_access
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_beach_access")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBeachAccess {
				get {
					// The getter keeps no state of its own, so concurrent reads of GmdBeachAccess
					// from several threads each do their own field read and release their own
					// local reference. A local reference is valid only on the thread that created
					// it, which is why each read makes and drops its own reference instead of
					// sharing one.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_beach_access.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_bedtime
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_bedtime")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBedtime {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_bedtime.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_beenhere
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_beenhere")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBeenhere {
				get {
					// Single-word Java names follow the same rule: gmd_beenhere becomes
					// GmdBeenhere. There is no inner capital, because the Java name has no
					// underscore inside that word.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_beenhere.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_bento
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_bento")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBento {
				get {
					// JNI identifies a static field by both its name and its type signature, so
					// the name alone would not be enough for the lookup. For gmd_bento the type is
					// the enum's own class, as it is for every constant of a Java enum.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_bento.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_bike_scooter
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_bike_scooter")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBikeScooter {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_bike_scooter.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_biotech
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_biotech")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBiotech {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_biotech.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_block
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_block")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBlock {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_block.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_block_flipped
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_block_flipped")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBlockFlipped {
				get {
					// gmd_block_flipped and gmd_block are separate fields. Nothing here derives
					// one name from another, so each variant needs its own getter with its own
					// full lookup string.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_block_flipped.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_bluetooth
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_bluetooth")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBluetooth {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_bluetooth.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_bluetooth_audio
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_bluetooth_audio")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBluetoothAudio {
				get {
					// Static fields of object type come back through GetObjectValue as a reference
					// with a Handle. The StaticFields accessor reads primitive fields through
					// separate typed methods instead, so this value never arrives as a plain
					// number.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_bluetooth_audio.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_bluetooth_connected
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_bluetooth_connected")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBluetoothConnected {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_bluetooth_connected.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_bluetooth_disabled
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_bluetooth_disabled")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBluetoothDisabled {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_bluetooth_disabled.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_bluetooth_searching
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_bluetooth_searching")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBluetoothSearching {
				get {
					// The five Bluetooth properties differ only in the field name. Copying one to
					// add another means changing the property name, the Register value, the
					// java-name tag and the lookup string. A copied string left unchanged would
					// quietly return the constant of the property it came from, with no error.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_bluetooth_searching.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_blur_circular
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_blur_circular")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBlurCircular {
				get {
					// The getter takes no input, so there is nothing to validate. Its result
					// depends only on the constant lookup string and on which Java Icon class is
					// loaded at runtime.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_blur_circular.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_blur_linear
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_blur_linear")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBlurLinear {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_blur_linear.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_blur_off
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_blur_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBlurOff {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_blur_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_blur_on
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_blur_on")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBlurOn {
				get {
					// gmd_blur_on and gmd_blur_off name two separate constants, and the getters
					// express no relation between them. Switching from one to the other is up to
					// the caller, who reads both properties.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_blur_on.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_bolt
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_bolt")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBolt {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_bolt.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_book
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_book")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBook {
				get {
					// GmdBook is public on a public nested type, so code outside this assembly can
					// read it directly. Removing or renaming the property breaks those callers at
					// compile time, even when the Java field is unchanged.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_book.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_bookmark
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_bookmark")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBookmark {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_bookmark.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_bookmarks
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_bookmarks")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBookmarks {
				get {
					// Declaration order does not affect behavior. gmd_bookmarks sits before
					// gmd_bookmark_border, but each getter reads its field by name. Properties can
					// be added or reordered freely as long as each C# name stays unique within
					// Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_bookmarks.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_bookmark_border
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_bookmark_border")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBookmarkBorder {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_bookmark_border.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_bookmark_outline
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_bookmark_outline")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBookmarkOutline {
				get {
					// gmd_bookmark_outline and gmd_bookmark_border are distinct Java fields that
					// are read independently. Whether they resolve to similar constants is decided
					// by the Java enum, not by anything in this getter.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_bookmark_outline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_book_online
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_book_online")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBookOnline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_book_online.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_border_all
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_border_all")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBorderAll {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_border_all.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_border_bottom
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_border_bottom")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBorderBottom {
				get {
					// Icon implements IIcon, so the result of this property can go wherever an
					// IIcon is expected without a further cast.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_border_bottom.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_border_clear
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_border_clear")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBorderClear {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_border_clear.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_border_color
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_border_color")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBorderColor {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_border_color.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_border_horizontal
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_border_horizontal")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBorderHorizontal {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_border_horizontal.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_border_inner
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_border_inner")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBorderInner {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_border_inner.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_border_left
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_border_left")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBorderLeft {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_border_left.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_border_outer
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_border_outer")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBorderOuter {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_border_outer.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_border_right
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_border_right")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBorderRight {
				get {
					// GetObject receives the handle in the same expression as the read, before any
					// other JNI call in this getter. The local reference therefore lives only for
					// this one statement.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_border_right.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_border_style
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_border_style")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBorderStyle {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_border_style.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_border_top
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_border_top")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBorderTop {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_border_top.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_border_vertical
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_border_vertical")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBorderVertical {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_border_vertical.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_branding_watermark
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_branding_watermark")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBrandingWatermark {
				get {
					// In the Java name, underscores mark word breaks for the C# name only. The
					// lookup string keeps gmd_branding_watermark with its underscores, because JNI
					// matches the Java field name exactly.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_branding_watermark.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_breakfast_dining
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_breakfast_dining")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBreakfastDining {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_breakfast_dining.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_brightness_1
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_brightness_1")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBrightness1 {
				get {
					// Digits carry over unchanged: gmd_brightness_1 becomes GmdBrightness1, with
					// the underscore before the digit dropped like the others. The seven numbered
					// properties, 1 through 7, differ only in that last digit. A typo there
					// therefore reads a different, valid constant instead of failing.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_brightness_1.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_brightness_2
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_brightness_2")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBrightness2 {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_brightness_2.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_brightness_3
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_brightness_3")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBrightness3 {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_brightness_3.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_brightness_4
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_brightness_4")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBrightness4 {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_brightness_4.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_brightness_5
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_brightness_5")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBrightness5 {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_brightness_5.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_brightness_6
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_brightness_6")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBrightness6 {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_brightness_6.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_brightness_7
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_brightness_7")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBrightness7 {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_brightness_7.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_brightness_auto
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_brightness_auto")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBrightnessAuto {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_brightness_auto.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_brightness_high
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_brightness_high")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBrightnessHigh {
				get {
					// gmd_brightness_high, gmd_brightness_low and gmd_brightness_medium are three
					// independent constants. The getters impose no ordering between them, so any
					// ranking is up to the caller.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_brightness_high.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_brightness_low
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_brightness_low")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBrightnessLow {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_brightness_low.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_brightness_medium
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_brightness_medium")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBrightnessMedium {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_brightness_medium.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_broken_image
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_broken_image")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBrokenImage {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_broken_image.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_browser_not_supported
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_browser_not_supported")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBrowserNotSupported {
				get {
					// Longer names follow the same rule word by word: gmd_browser_not_supported
					// yields Gmd + Browser + Not + Supported, that is GmdBrowserNotSupported.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_browser_not_supported.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_brunch_dining
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_brunch_dining")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBrunchDining {
				get {
					// The result is wrapped as Icon, which extends Java.Lang.Enum, so the members
					// it inherits from that base act on the same Java constant that was read here.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_brunch_dining.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_brush
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_brush")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBrush {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_brush.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <java-name>
			/// gmd_bubble_chart
			/// </java-name>
			[global::Android.Runtime.Register ("gmd_bubble_chart")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdBubbleChart {
				get {
					// This is the last accessor in Icon. A new property placed after it must go
					// before the two closing braces below, which end Icon and then the outer
					// class, so that it becomes a member of Icon rather than of the outer class.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_bubble_chart.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		}
	}
}
