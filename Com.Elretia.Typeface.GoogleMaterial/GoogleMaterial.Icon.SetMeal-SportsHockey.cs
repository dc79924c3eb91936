/*
 * Exposes Java enum constants of the Icon type as static C# properties, so managed code can name
 * an icon without making JNI calls itself. Each getter passes a fixed string to the static-field
 * reader held in _members: the Java field name, a dot, then the field's JNI type descriptor. The
 * reader fetches the constant and returns a local JNI reference. Java.Lang.Object.GetObject turns
 * that reference into a managed Icon and takes ownership of it. The getters share no state, and
 * the properties can be read in any order.
 */
using System;
using Android.Runtime;

namespace Com.Elretia.Typeface {
	public sealed partial class GoogleMaterial : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
				
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {
			
			/// <summary>
			/// The attribute records the Java field this property binds, gmd_set_meal. The first
			/// segment of the string in the getter repeats that name, so the two must stay equal
			/// whenever either is edited.
			/// </summary>
			[Register ("gmd_set_meal")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSetMeal {
				// The getter reads the Java static field again on every call and keeps no field of
				// its own. Code that uses one icon many times can hold the returned Icon in a
				// local variable.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_set_meal.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_share")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdShare {
				// The encoded string splits at its first dot. gmd_share is the field name, and
				// Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon; is the
				// field's type descriptor: L, the slash-separated class name, then a closing
				// semicolon.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_share.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_shield")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdShield {
				// The $ in the descriptor marks Icon as nested inside GoogleMaterial on the Java
				// side, matching the nesting of the managed classes. Without it the descriptor
				// would name a different, top-level class, and the field lookup would not match.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_shield.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_shop")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdShop {
				// TransferLocalRef hands the local reference from GetObjectValue to GetObject,
				// which releases it after wrapping. The getter therefore must not delete the
				// reference itself. An ownership value that does not transfer would leave one
				// local reference alive per read.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_shop.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_shopping_bag")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdShoppingBag {
				// Icon derives from Java.Lang.Enum, so gmd_shopping_bag names a Java enum
				// constant. The JVM holds exactly one instance per constant, so two reads of this
				// property refer to the same Java object.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_shopping_bag.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_shopping_basket")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdShoppingBasket {
				// The generic argument tells GetObject which managed peer type to build for the
				// handle. It matches the class in the descriptor, so the result needs no cast
				// before being used as an IIcon.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_shopping_basket.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_shopping_cart")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdShoppingCart {
				// A spelling slip in the field name, such as gmd_shoping_cart, still compiles
				// because the name is only a string. The mismatch surfaces as a Java field-lookup
				// error the first time this getter runs.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_shopping_cart.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_shop_two")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdShopTwo {
				// Name mapping traced: gmd_shop_two splits at underscores into gmd, shop and two.
				// Each piece is capitalised and the pieces are joined, giving GmdShopTwo. Every
				// property in this list follows the same mapping.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_shop_two.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_short_text")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdShortText {
				// The property has no setter, matching a final Java enum constant, so callers can
				// only read it.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_short_text.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_show_chart")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdShowChart {
				// If the Java field held null, the handle would be zero and GetObject would return
				// null rather than throw. An initialised enum constant is not null, so in practice
				// callers get an Icon.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_show_chart.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_shuffle")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdShuffle {
				// The first read of any static field of the Java Icon class makes the JVM
				// initialise that class if it has not been already. That creates all of its enum
				// constants at once; later reads only fetch the stored field.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_shuffle.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_shuffle_on")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdShuffleOn {
				// gmd_shuffle_on and gmd_shuffle are separate Java fields with separate getters.
				// The lookup matches the whole name before the dot exactly, so the shared prefix
				// has no effect.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_shuffle_on.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_shutter_speed")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdShutterSpeed {
				// Handle is the raw local reference pointer that GetObject expects. The reference
				// lives only until GetObject takes and releases it, so it must not be stored or
				// reused after this expression.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_shutter_speed.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_sick")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSick {
				// Every getter returns the same managed type even though each reads a different
				// field. A method that takes an Icon or an IIcon can therefore accept any of them
				// interchangeably.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sick.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_signal_cellular_0_bar")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSignalCellular0Bar {
				// Digits in a field name stay as written: the 0 in gmd_signal_cellular_0_bar
				// becomes the 0 in GmdSignalCellular0Bar. This is a legal C# identifier because
				// the digit does not start it.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_signal_cellular_0_bar.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_signal_cellular_4_bar")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSignalCellular4Bar {
				// JNI matches the field name and the descriptor as exact, case-sensitive strings.
				// gmd_signal_cellular_4_bar must keep its lower case even though the property name
				// is capitalised.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_signal_cellular_4_bar.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_signal_cellular_alt")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSignalCellularAlt {
				// The getter body is a single expression with no try block. Any exception raised
				// while reading the field reaches the caller of the property instead of becoming a
				// null result.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_signal_cellular_alt.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_signal_cellular_connected_no_internet_4_bar")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSignalCellularConnectedNoInternet4Bar {
				// Longest name in the list, traced:
				// gmd_signal_cellular_connected_no_internet_4_bar splits into eight segments, gmd
				// through bar. Their capitalised join is the 40-character name
				// GmdSignalCellularConnectedNoInternet4Bar.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_signal_cellular_connected_no_internet_4_bar.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_signal_cellular_no_sim")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSignalCellularNoSim {
				// JNI resolves a static field by its name and descriptor together. A field named
				// gmd_signal_cellular_no_sim of any type other than Icon would not match this
				// lookup.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_signal_cellular_no_sim.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_signal_cellular_null")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSignalCellularNull {
				// gmd_signal_cellular_null is an ordinary constant name. The word null in it has
				// no effect on the lookup, and the getter returns an Icon for it like any other.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_signal_cellular_null.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_signal_cellular_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSignalCellularOff {
				// Adding a constant takes three edits that must agree: the Register name, the
				// field-name segment of the encoded string, and a Java field with that name and
				// type in the Java Icon class.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_signal_cellular_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_signal_wifi_0_bar")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSignalWifi0Bar {
				// The descriptor after the dot is identical in every getter in this list. Only the
				// field-name segment differs from one property to the next.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_signal_wifi_0_bar.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_signal_wifi_4_bar")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSignalWifi4Bar {
				// Only the _lock suffix separates gmd_signal_wifi_4_bar from
				// gmd_signal_wifi_4_bar_lock below. JNI matches whole names, so neither lookup can
				// pick up the other field.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_signal_wifi_4_bar.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_signal_wifi_4_bar_lock")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSignalWifi4BarLock {
				// The result can be used as an IIcon because the class declaration implements that
				// interface. The getter does no conversion and returns the concrete nested type.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_signal_wifi_4_bar_lock.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_signal_wifi_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSignalWifiOff {
				// GetObjectValue returns a JniObjectReference struct. The getter reads its Handle
				// at once and keeps no copy of the struct, so nothing in the property needs
				// disposing.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_signal_wifi_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_sim_card")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSimCard {
				// gmd_sim_card and gmd_signal_cellular_no_sim above both read Icon fields. The
				// code gives the names no meaning beyond the lookup; which one to use is decided
				// by the caller.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sim_card.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_sim_card_alert")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSimCardAlert {
				// gmd_sim_card_alert is a separate Java field, not a variant of gmd_sim_card.
				// Removing either getter leaves the other untouched, because the properties share
				// nothing beyond the static-field reader.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sim_card_alert.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_single_bed")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSingleBed {
				// Each read costs one JNI field read plus the peer lookup in GetObject. Code that
				// reads many icons, for example to build a menu, pays that cost once per property
				// read.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_single_bed.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_skip_next")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSkipNext {
				// Renaming this property in C# does not affect the Java binding, because only the
				// strings name the Java field. Changing the strings instead requires a matching
				// Java field, or the getter fails.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_skip_next.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_skip_previous")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSkipPrevious {
				// gmd_skip_previous pairs with gmd_skip_next by name only. The code keeps no link
				// between them, and each getter resolves its own field independently.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_skip_previous.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_slideshow")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSlideshow {
				// The property is static, so it is read through the type, as
				// GoogleMaterial.Icon.GmdSlideshow. No GoogleMaterial or Icon instance has to
				// exist first.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_slideshow.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_slow_motion_video")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSlowMotionVideo {
				// The global:: prefix on each type name forces lookup from the root namespace. A
				// type called Java or Com in a consuming namespace therefore cannot capture these
				// references.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_slow_motion_video.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_smartphone")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSmartphone {
				// gmd_smartphone and gmd_smart_button below differ in underscores. The mapping
				// turns them into GmdSmartphone and GmdSmartButton, so the case of p and B is the
				// only managed-side sign of where the underscore was.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_smartphone.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_smart_button")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSmartButton {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_smart_button.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_smoke_free")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSmokeFree {
				// If the Java Icon class or this field is absent, the lookup throws at the first
				// read. The getter has no fallback value, so it never creates an Icon on the
				// managed side.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_smoke_free.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_smoking_rooms")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSmokingRooms {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_smoking_rooms.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_sms")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSms {
				// gmd_sms is the shortest field name here and maps to GmdSms. Short names use the
				// same name-dot-descriptor format, with no padding.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sms.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_sms_failed")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSmsFailed {
				// The returned Icon wraps a Java reference. Passing it back into Java calls uses
				// that reference, so Java code receives the same enum constant.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sms_failed.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_snippet_folder")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSnippetFolder {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_snippet_folder.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_snooze")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSnooze {
				// With the transfer flag, the handed-over reference counts as consumed even when
				// GetObject reuses an existing peer. Repeated reads therefore do not pile up local
				// references.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_snooze.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_soap")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSoap {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_soap.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_sort")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSort {
				// A getter's position in this list has no effect at run time; each property is
				// resolved by name when read. New constants can be added anywhere without changing
				// the others.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sort.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_sort_by_alpha")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSortByAlpha {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sort_by_alpha.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_source")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSource {
				// gmd_source is read with the object form of the static-field reader because its
				// type is a class reference. A primitive field would need a differently typed
				// reader and no GetObject wrapping.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_source.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_south")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSouth {
				// gmd_south, gmd_south_east and gmd_south_west each have their own getter. Their
				// strings share the gmd_south prefix and the descriptor, and lookup still matches
				// each full name exactly.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_south.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_south_east")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSouthEast {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_south_east.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_south_west")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSouthWest {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_south_west.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_spa")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSpa {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_spa.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_space_bar")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSpaceBar {
				// An Icon obtained here can be kept in fields or collections like any managed
				// object. It stays usable after the getter releases its local reference, because
				// the peer holds its own reference to the Java constant.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_space_bar.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_speaker")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSpeaker {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_speaker.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_speaker_group")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSpeakerGroup {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_speaker_group.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_speaker_notes")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSpeakerNotes {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_speaker_notes.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_speaker_notes_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSpeakerNotesOff {
				// The _off suffix marks a separate constant with its own field. Nothing here
				// toggles between gmd_speaker_notes and this one; switching icons means reading
				// the other property.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_speaker_notes_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_speaker_phone")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSpeakerPhone {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_speaker_phone.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_speed")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSpeed {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_speed.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_spellcheck")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSpellcheck {
				// gmd_spellcheck is one word in the Java name, so the mapping gives GmdSpellcheck
				// with a lower-case c. A name like gmd_spell_check would map to GmdSpellCheck
				// instead.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_spellcheck.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_sports")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSports {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sports.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_sports_bar")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSportsBar {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sports_bar.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_sports_baseball")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSportsBaseball {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sports_baseball.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_sports_basketball")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSportsBasketball {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sports_basketball.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_sports_cricket")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSportsCricket {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sports_cricket.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_sports_esports")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSportsEsports {
				// gmd_sports_esports has the segments sports and esports. Only the first letter of
				// each segment is capitalised, giving GmdSportsEsports rather than
				// GmdSportsESports.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sports_esports.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_sports_football")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSportsFootball {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sports_football.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_sports_golf")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSportsGolf {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sports_golf.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_sports_handball")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSportsHandball {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sports_handball.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
			
			[Register ("gmd_sports_hockey")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSportsHockey {
				// gmd_sports_hockey is the last constant in this list. A constant added after it
				// uses the same two-string form, with its Register name and field-name segment
				// kept equal.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_sports_hockey.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
		}
	}
}
