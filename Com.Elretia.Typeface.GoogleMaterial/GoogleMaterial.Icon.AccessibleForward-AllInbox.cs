/*
 * Exposes constants of the Java enum GoogleMaterial$Icon as static C# properties on the managed
 * peer class Icon, which sits inside GoogleMaterial; GoogleMaterial implements ITypeface and Icon
 * implements IIcon. Each getter reads one static field through the JNI member table _members,
 * using a key made of the field name, a dot, and the field's JNI type descriptor. GetObject then
 * wraps the returned handle as a typed Icon peer and takes ownership of the local reference. No
 * state is kept between calls and no call order is needed: every read goes back to the JVM by
 * field name. The Register attributes tie each property to its Java field name for the binding.
 */
using System;
using Android.Runtime;

namespace Com.Elretia.Typeface {
	// Metadata.xml XPath class reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial']"
	public sealed partial class GoogleMaterial : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
		// Metadata.xml XPath class reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']"
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {
			
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_accessible_forward']"
			[Register ("gmd_accessible_forward")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAccessibleForward {
				// The part of the key before the dot is the Java field name and the part after it
				// is the JNI descriptor; both must match the Java class exactly, or the field
				// lookup fails at run time.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_accessible_forward.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_access_alarm']"
			[Register ("gmd_access_alarm")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAccessAlarm {
				// In a JNI descriptor, "L", a slash-separated class path and a closing semicolon
				// mark a reference type. Here it names the Icon enum, so the field is read as an
				// object rather than a primitive.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_access_alarm.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_access_alarms']"
			[Register ("gmd_access_alarms")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAccessAlarms {
				// The "$" in GoogleMaterial$Icon is the JVM binary name for a nested class,
				// matching how Icon sits inside GoogleMaterial in C#. A dot in its place would
				// name a different class.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_access_alarms.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_access_time']"
			[Register ("gmd_access_time")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAccessTime {
				// Handle is the raw JNI reference taken from the value that GetObjectValue
				// returns. GetObject wraps it as a managed Icon, so callers never handle the raw
				// pointer themselves.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_access_time.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_account_balance']"
			[Register ("gmd_account_balance")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAccountBalance {
				// TransferLocalRef hands the local JNI reference to GetObject, which becomes
				// responsible for releasing it. For that reason no separate delete of the
				// reference follows the call.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_account_balance.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_account_balance_wallet']"
			[Register ("gmd_account_balance_wallet")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAccountBalanceWallet {
				// gmd_account_balance_wallet is a separate field from gmd_account_balance. The
				// lookup matches the whole name up to the dot, so the shared prefix never makes
				// one property return the other's constant.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_account_balance_wallet.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_account_box']"
			[Register ("gmd_account_box")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAccountBox {
				// Nothing is cached. Each read of GmdAccountBox repeats the JNI field lookup and
				// the wrapping, so code that uses the icon many times in a loop can keep the
				// result in a local.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_account_box.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_account_circle']"
			[Register ("gmd_account_circle")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAccountCircle {
				// Java enum constants are unique per loaded class. Every read of this property
				// therefore refers to the same Java object, even though a wrapper is obtained on
				// each call.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_account_circle.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_account_tree']"
			[Register ("gmd_account_tree")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAccountTree {
				// The generic argument of GetObject sets the managed type of the result. It has to
				// agree with the class in the descriptor, since the constant is typed
				// GoogleMaterial$Icon on the Java side.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_account_tree.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_ac_unit']"
			[Register ("gmd_ac_unit")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAcUnit {
				// Property names come from the Register names split at underscores and
				// capitalised, so gmd_ac_unit becomes GmdAcUnit. Renaming the C# property does not
				// affect the Java lookup, which uses only the string.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_ac_unit.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_adb']"
			[Register ("gmd_adb")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAdb {
				// Only the string inside GetObjectValue drives the lookup. The Register attribute
				// and the property name GmdAdb serve the binding's mapping, so a change to one
				// should be mirrored in the other two to stay consistent.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_adb.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add']"
			[Register ("gmd_add")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAdd {
				// Reading a static field through JNI makes the JVM initialise the Icon class first
				// if that has not happened yet. The very first icon property read may therefore
				// cost more than later ones.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_addchart']"
			[Register ("gmd_addchart")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddchart {
				// gmd_addchart and gmd_add_chart further down are two different Java fields. Their
				// C# names, GmdAddchart and GmdAddChart, differ only in letter case, which C#
				// treats as distinct identifiers.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_addchart.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_alarm']"
			[Register ("gmd_add_alarm")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddAlarm {
				// The descriptor uses slashes, not dots, so the single dot in the key cleanly
				// separates the field name gmd_add_alarm from its type.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_alarm.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_alert']"
			[Register ("gmd_add_alert")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddAlert {
				// The property is static, so no Icon instance is needed to reach it. The getter
				// goes through the static field table, matching the Java field's static modifier.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_alert.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_a_photo']"
			[Register ("gmd_add_a_photo")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddAPhoto {
				// gmd_add_a_photo maps to GmdAddAPhoto. The one-letter segment "a" is capitalised
				// like every other segment, which is why two capitals sit side by side in the
				// property name.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_a_photo.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_box']"
			[Register ("gmd_add_box")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddBox {
				// Icon's declaration makes the result implement IIcon, so it can be passed
				// wherever an IIcon is expected without a cast.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_box.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_business']"
			[Register ("gmd_add_business")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddBusiness {
				// Because Icon derives from Java.Lang.Enum, the value is a peer of a Java enum
				// constant. Identity on the Java side, not a number stored in C#, is what tells
				// one icon from another.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_business.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_call']"
			[Register ("gmd_add_call")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddCall {
				// Property getters take no arguments, so there is no null or range input to check.
				// The only point of failure is the JNI lookup of gmd_add_call itself.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_call.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_chart']"
			[Register ("gmd_add_chart")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddChart {
				// gmd_add_chart is looked up by its underscored name. Mixing it up with
				// gmd_addchart in the key string would return the other constant rather than fail,
				// since both fields are named in this class.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_chart.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_circle']"
			[Register ("gmd_add_circle")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddCircle {
				// gmd_add_circle and gmd_add_circle_outline are independent fields. The key ends
				// the field name at the dot, so the shorter name cannot match the longer one.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_circle.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_circle_outline']"
			[Register ("gmd_add_circle_outline")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddCircleOutline {
				// The whole key, field name and descriptor, is a compile-time literal. A typo in
				// either half still compiles and only shows up as a failed lookup when this getter
				// first runs.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_circle_outline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_comment']"
			[Register ("gmd_add_comment")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddComment {
				// Each read yields a fresh local JNI reference that GetObject consumes. Because
				// ownership moves with TransferLocalRef, repeated reads do not pile up local
				// references in the calling frame.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_comment.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_ic_call']"
			[Register ("gmd_add_ic_call")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddIcCall {
				// gmd_add_ic_call keeps its "ic" segment as written and becomes GmdAddIcCall. The
				// segment is carried over literally and has no meaning to the lookup.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_ic_call.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_link']"
			[Register ("gmd_add_link")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddLink {
				// The property has no setter, which matches a Java enum constant being final, so
				// callers cannot rebind GmdAddLink to another icon.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_link.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_location']"
			[Register ("gmd_add_location")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddLocation {
				// The same descriptor string appears in every getter because every constant has
				// the enclosing enum's type. Only the field name before the dot changes from one
				// property to the next.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_location.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_location_alt']"
			[Register ("gmd_add_location_alt")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddLocationAlt {
				// gmd_add_location_alt extends gmd_add_location by one segment. They resolve to
				// separate enum constants, and the C# names GmdAddLocation and GmdAddLocationAlt
				// keep that split.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_location_alt.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_moderator']"
			[Register ("gmd_add_moderator")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddModerator {
				// The getter runs three steps in order: read the static field, take its raw
				// handle, then wrap it. The wrap must come last because it consumes the reference
				// that the read produced.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_moderator.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_photo_alternate']"
			[Register ("gmd_add_photo_alternate")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddPhotoAlternate {
				// GmdAddPhotoAlternate is resolved on each access, not when Icon's managed type
				// loads. A field that cannot be resolved would therefore surface only at the first
				// read of this property.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_photo_alternate.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_road']"
			[Register ("gmd_add_road")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddRoad {
				// The returned wrapper is typed as the nested GoogleMaterial.Icon and fully
				// qualified with global::, so no same-named type in a nearer namespace can capture
				// the reference.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_road.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_shopping_cart']"
			[Register ("gmd_add_shopping_cart")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddShoppingCart {
				// GmdAddShoppingCart mirrors gmd_add_shopping_cart. Its three underscores become
				// three segment boundaries, each segment capitalised, with no other change to the
				// letters.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_shopping_cart.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_task']"
			[Register ("gmd_add_task")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddTask {
				// The member table resolves the key to a JNI field ID, which JNI requires before
				// any static field can be read. The field value is then fetched with that ID.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_task.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_to_drive']"
			[Register ("gmd_add_to_drive")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddToDrive {
				// The value is the enum constant itself. The Java type holds whatever data the
				// constant carries, and nothing about it is computed in C# by this getter.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_to_drive.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_to_home_screen']"
			[Register ("gmd_add_to_home_screen")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddToHomeScreen {
				// gmd_add_to_home_screen has four segments after the prefix, giving
				// GmdAddToHomeScreen. The Java name keeps the lowercase underscored form, so the
				// key cannot be built from the property name by plain concatenation.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_to_home_screen.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_to_photos']"
			[Register ("gmd_add_to_photos")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddToPhotos {
				// GetObject is called statically on Java.Lang.Object. It is the standard route
				// from a JNI handle to a typed managed peer, here requesting GoogleMaterial.Icon.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_to_photos.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_add_to_queue']"
			[Register ("gmd_add_to_queue")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAddToQueue {
				// The Register string gmd_add_to_queue equals the field name inside the key.
				// Keeping the two equal lets the binding and the run-time lookup refer to the same
				// Java field.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_add_to_queue.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_adjust']"
			[Register ("gmd_adjust")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAdjust {
				// gmd_adjust is a single-word field, so its property is the prefix plus one
				// capitalised word. The lookup works exactly as it does for the multi-segment
				// names.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_adjust.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_admin_panel_settings']"
			[Register ("gmd_admin_panel_settings")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAdminPanelSettings {
				// The lookup cost does not grow with how many icon properties exist, because each
				// getter names its own field directly rather than scanning the enum's values.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_admin_panel_settings.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_ad_units']"
			[Register ("gmd_ad_units")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAdUnits {
				// gmd_ad_units sits after gmd_admin_panel_settings here. The order of properties
				// in the class has no effect at run time, since every getter looks up its field by
				// name.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_ad_units.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_agriculture']"
			[Register ("gmd_agriculture")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAgriculture {
				// If gmd_agriculture cannot be resolved, GetObjectValue yields no handle to pass
				// on, so GetObject is never reached and no partly built Icon wrapper comes back.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_agriculture.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_airline_seat_flat']"
			[Register ("gmd_airline_seat_flat")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAirlineSeatFlat {
				// The airline_seat group starting here shares a long common prefix. Each key still
				// spells out the full field name, because the JNI lookup has no notion of prefixes
				// or groups.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_airline_seat_flat.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_airline_seat_flat_angled']"
			[Register ("gmd_airline_seat_flat_angled")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAirlineSeatFlatAngled {
				// gmd_airline_seat_flat_angled differs from gmd_airline_seat_flat only by a
				// trailing segment. The dot right after the field name keeps the shorter name from
				// matching here.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_airline_seat_flat_angled.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_airline_seat_individual_suite']"
			[Register ("gmd_airline_seat_individual_suite")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAirlineSeatIndividualSuite {
				// The property is public and static, so any code referencing this assembly can
				// read it as GoogleMaterial.Icon.GmdAirlineSeatIndividualSuite.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_airline_seat_individual_suite.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_airline_seat_legroom_extra']"
			[Register ("gmd_airline_seat_legroom_extra")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAirlineSeatLegroomExtra {
				// Three legroom variants start here: extra, normal and reduced. Each is a distinct
				// constant reached through its own getter, and none is derived from another in
				// this code.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_airline_seat_legroom_extra.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_airline_seat_legroom_normal']"
			[Register ("gmd_airline_seat_legroom_normal")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAirlineSeatLegroomNormal {
				// GmdAirlineSeatLegroomNormal reads a different static field from the extra and
				// reduced variants beside it. Changing one key string changes only that property's
				// result.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_airline_seat_legroom_normal.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_airline_seat_legroom_reduced']"
			[Register ("gmd_airline_seat_legroom_reduced")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAirlineSeatLegroomReduced {
				// Java holds a single instance of gmd_airline_seat_legroom_reduced, so two reads
				// of this property compared on the Java side refer to one and the same object.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_airline_seat_legroom_reduced.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_airline_seat_recline_extra']"
			[Register ("gmd_airline_seat_recline_extra")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAirlineSeatReclineExtra {
				// The getter passes the handle straight to GetObject, so what it returns is
				// exactly the constant stored in the Java field gmd_airline_seat_recline_extra.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_airline_seat_recline_extra.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_airline_seat_recline_normal']"
			[Register ("gmd_airline_seat_recline_normal")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAirlineSeatReclineNormal {
				// GmdAirlineSeatReclineNormal follows the same read, handle and wrap path. Because
				// a Java enum constant's field is final, the object it refers to does not change
				// while the process runs.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_airline_seat_recline_normal.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_airplanemode_active']"
			[Register ("gmd_airplanemode_active")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAirplanemodeActive {
				// Four airplanemode constants follow. Java keeps "airplanemode" as one segment, so
				// the property is GmdAirplanemodeActive with a lowercase m, not
				// GmdAirplaneModeActive.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_airplanemode_active.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_airplanemode_inactive']"
			[Register ("gmd_airplanemode_inactive")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAirplanemodeInactive {
				// The lowercase "mode" in GmdAirplanemodeInactive comes straight from the Java
				// field having no underscore there. Adding one to the key would name a different
				// field.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_airplanemode_inactive.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_airplanemode_off']"
			[Register ("gmd_airplanemode_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAirplanemodeOff {
				// gmd_airplanemode_off is resolved at call time. The Icon class named in the
				// descriptor must be reachable through JNI for the key to resolve.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_airplanemode_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_airplanemode_on']"
			[Register ("gmd_airplanemode_on")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAirplanemodeOn {
				// gmd_airplanemode_on and gmd_airplanemode_off have opposite names but are
				// unrelated constants as far as this code goes. Nothing here links them or toggles
				// between them.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_airplanemode_on.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_airplay']"
			[Register ("gmd_airplay")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAirplay {
				// gmd_airplay is one lowercase word in Java, so the property is GmdAirplay. The
				// casing of the C# name never feeds into the lookup; only the literal field name
				// does.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_airplay.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_airport_shuttle']"
			[Register ("gmd_airport_shuttle")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAirportShuttle {
				// The getter does nothing besides the lookup and the wrap: no conversion or
				// fallback. Any error therefore comes directly from the JNI layer or from
				// GetObject.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_airport_shuttle.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_alarm']"
			[Register ("gmd_alarm")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAlarm {
				// gmd_alarm is the base name of three variants that follow. Ending the field name
				// at the dot keeps it from being confused with gmd_alarm_add, gmd_alarm_off or
				// gmd_alarm_on.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_alarm.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_alarm_add']"
			[Register ("gmd_alarm_add")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAlarmAdd {
				// GmdAlarmAdd puts alarm before add, unlike GmdAddAlarm in the add group above.
				// The two are separate fields, and neither getter can stand in for the other.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_alarm_add.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_alarm_off']"
			[Register ("gmd_alarm_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAlarmOff {
				// gmd_alarm_off is read directly from its static field. With no parameters to
				// validate, the only question is whether the named field resolves.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_alarm_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_alarm_on']"
			[Register ("gmd_alarm_on")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAlarmOn {
				// GmdAlarmOn maps one to one to gmd_alarm_on. Adding a new icon means adding a
				// property in this same shape, with the Register name, the key's field name and
				// the property name kept in step.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_alarm_on.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_album']"
			[Register ("gmd_album")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAlbum {
				// The descriptor after the dot is the field's type, not the class that owns it.
				// The two coincide here because Java enum constants are typed as their own enum.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_album.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_align_horizontal_center']"
			[Register ("gmd_align_horizontal_center")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAlignHorizontalCenter {
				// The six align_ constants from here on come in horizontal and vertical groups of
				// three. Each getter stands alone, so the groups exist only in the names, not in
				// any shared code path.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_align_horizontal_center.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_align_horizontal_left']"
			[Register ("gmd_align_horizontal_left")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAlignHorizontalLeft {
				// Each read of GmdAlignHorizontalLeft asks the member table for the field again,
				// so the result reflects the Java field at call time. For a final enum constant
				// that is always the same object.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_align_horizontal_left.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_align_horizontal_right']"
			[Register ("gmd_align_horizontal_right")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAlignHorizontalRight {
				// gmd_align_horizontal_right completes the horizontal trio. Putting another
				// constant's name in this key would still compile and run, returning the wrong
				// icon with no error.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_align_horizontal_right.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_align_vertical_bottom']"
			[Register ("gmd_align_vertical_bottom")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAlignVerticalBottom {
				// GmdAlignVerticalBottom begins the vertical trio. The descriptor half of the key
				// is unchanged, since only the Java field name, not its type, varies between these
				// constants.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_align_vertical_bottom.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_align_vertical_center']"
			[Register ("gmd_align_vertical_center")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAlignVerticalCenter {
				// gmd_align_vertical_center differs from gmd_align_horizontal_center in one
				// segment, and that segment alone decides which Java field the key resolves to.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_align_vertical_center.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_align_vertical_top']"
			[Register ("gmd_align_vertical_top")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAlignVerticalTop {
				// GmdAlignVerticalTop is reached through the static field table of _members. An
				// instance field table would not find it, because enum constants are static
				// members of their class.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_align_vertical_top.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.googlematerial']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_all_inbox']"
			[Register ("gmd_all_inbox")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdAllInbox {
				// GmdAllInbox closes the list. As with every getter above, one call costs one
				// static field read across JNI plus the work GetObject does to produce the Icon
				// peer.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_all_inbox.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
		}
	}
}
