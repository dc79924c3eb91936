/*
 * Exposes the Java static fields of the nested Java class FontAwesome$Icon, from faw_backward
 * through faw_calendar, as read-only C# static properties on the nested Icon type. Each getter
 * builds a lookup key from the Java field name and the field's JNI type descriptor, and reads the
 * field through _members.StaticFields. It then wraps the returned JNI reference in a managed Icon
 * with GetObject. No getter keeps its result, so every property read crosses JNI again. The
 * getters are independent and need no call order. The only state they share is _members, and
 * reading any of these static fields lets the Java runtime initialise the Icon class first if it
 * has not run yet.
 */
using System;
using Android.Runtime;
using Java.Interop;
using Android.Content;
using Android.Graphics;

namespace Com.Elretia.Typeface {
	public sealed partial class FontAwesome : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {

		// Metadata.xml XPath class reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']"
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_backward']"
			[Register ("faw_backward")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBackward {
				// FawBackward is the C# name for the Java field faw_backward. The faw prefix and
				// each underscore-separated word are capitalised and joined. The Register string
				// and the text in the lookup key decide which field is read, and the property name
				// does not.
				get {
					// The argument to GetObjectValue is the Java field name, a dot, then the
					// field's JNI type descriptor. Here that is "faw_backward" followed by
					// "Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;". The
					// lookup is by string at run time, so a typo or a renamed Java constant still
					// compiles and only fails when this getter is first read.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_backward.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bacon']"
			[Register ("faw_bacon")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBacon {
				// This is a static property with only a getter. Callers read
				// FontAwesome.Icon.FawBacon without an instance, and C# code has no way to assign
				// a new value to it.
				get {
					// JniHandleOwnership.TransferLocalRef hands the local reference returned by
					// GetObjectValue over to GetObject, which releases it once the managed wrapper
					// exists. Do not keep the raw Handle or use it after this call.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bacon.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bacteria']"
			[Register ("faw_bacteria")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBacteria {
				// Each read of FawBacteria repeats the whole JNI round trip: a static field read
				// plus a peer lookup. Code that reads it many times in a loop can hold the value
				// in a local variable.
				get {
					// The type argument Icon, the property type and the class named in the
					// descriptor must all name the same type. If one of them changes without the
					// others, the getter fails when it runs.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bacteria.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bacterium']"
			[Register ("faw_bacterium")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBacterium {
				// faw_bacterium and faw_bacteria are separate Java fields with separate keys. The
				// two getters differ only in the text before the dot, so swapping those names
				// would quietly return the other icon.
				get {
					// The key has exactly one dot, because neither faw_bacterium nor the
					// slash-separated descriptor contains one. That dot is what separates the
					// field name from its type.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bacterium.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bahai']"
			[Register ("faw_bahai")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBahai {
				// Icon derives from Java.Lang.Enum, so the returned object also answers the Java
				// enum methods such as Name() and Ordinal(). If faw_bahai is a declared enum
				// constant, Name() returns that exact string.
				get {
					// A Java enum constant is a single object for the life of its class, so
					// repeated reads wrap the same Java instance. Compare results with Equals
					// rather than expecting two reads to give one C# reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bahai.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_balance_scale']"
			[Register ("faw_balance_scale")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBalanceScale {
				// FawBalanceScale shares its leading words with FawBalanceScaleLeft and
				// FawBalanceScaleRight below. JNI matches a field name whole, so faw_balance_scale
				// never resolves to either of the longer fields.
				get {
					// The $ in the descriptor marks Icon as a class nested inside the Java
					// FontAwesome class. The descriptor names the Java package, not the C#
					// namespace Com.Elretia.Typeface. Moving the C# type leaves this string
					// unchanged, but any rename on the Java side has to be repeated here by hand.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_balance_scale.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_balance_scale_left']"
			[Register ("faw_balance_scale_left")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBalanceScaleLeft {
				// Worked name example: faw_balance_scale_left splits into faw, balance, scale and
				// left. These become Faw, Balance, Scale and Left and join to FawBalanceScaleLeft,
				// while the Java side keeps its underscores.
				get {
					// From getter to getter only the text before the dot changes. The descriptor
					// after the dot is the same for every property here, because each one returns
					// an Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_balance_scale_left.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_balance_scale_right']"
			[Register ("faw_balance_scale_right")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBalanceScaleRight {
				// Each icon here has three parts that stay in step: the XPath comment, the
				// Register attribute carrying the Java name, and a getter whose key repeats that
				// name. Adding another icon means writing all three.
				get {
					// The Register value faw_balance_scale_right must equal the text before the
					// dot in this key. The key string is what the getter actually passes to the
					// JNI lookup.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_balance_scale_right.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_ban']"
			[Register ("faw_ban")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBan {
				// FawBan has a single-word Java name, so it gets only the Faw prefix and one
				// capitalised word.
				get {
					// GetObjectValue returns a JNI object reference to the static field's current
					// value. Its Handle is the raw pointer that GetObject uses to find or create
					// the managed peer.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_ban.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_band_aid']"
			[Register ("faw_band_aid")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBandAid {
				// faw_band_aid gives FawBandAid: the underscore between band and aid is dropped
				// and aid is capitalised, so the C# name keeps no trace of the separator.
				get {
					// Reading a static field makes Java initialise the Icon class first if its
					// static initialiser has not yet run. The first Icon property read in a
					// process can therefore cost more than later reads.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_band_aid.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_barcode']"
			[Register ("faw_barcode")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBarcode {
				// barcode is one Java word, so FawBarcode keeps a lowercase c. Capitals come only
				// from underscore boundaries.
				get {
					// Without TransferLocalRef, the local reference from GetObjectValue would
					// outlive this getter. JNI local reference tables have a limited capacity, so
					// many reads on one thread before control returns to Java could fill them.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_barcode.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bars']"
			[Register ("faw_bars")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBars {
				// FawBars and FawBarcode start with the same letters yet read separate fields. The
				// exact Java name in each key keeps them apart.
				get {
					// The key is a plain string literal. Any edit must keep the exact JNI form: an
					// L, the slash-separated class path, and a closing semicolon, with no spaces.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bars.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_baseball_ball']"
			[Register ("faw_baseball_ball")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBaseballBall {
				// faw_baseball_ball has three parts, so FawBaseballBall has three capitals. The b
				// in the middle of baseball stays lowercase because no underscore comes before it.
				get {
					// If the Java field held null, the Handle would be zero, and GetObject returns
					// null for a zero handle. In that case this property would read as null rather
					// than throwing.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_baseball_ball.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_basketball_ball']"
			[Register ("faw_basketball_ball")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBasketballBall {
				// FawBasketballBall and FawBaseballBall differ only in their middle word. Both end
				// in Ball because both Java names end in _ball.
				get {
					// Every getter here reads through the same _members.StaticFields accessor, and
					// none of them assigns any field of Icon. The getters therefore do not affect
					// one another.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_basketball_ball.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bath']"
			[Register ("faw_bath")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBath {
				// FawBath takes no argument and has no branch. It returns whatever faw_bath refers
				// to at the moment of the call.
				get {
					// The result is a managed peer for a Java object. That Java object stays
					// reachable through the static field, so dropping a wrapper does not remove
					// the icon from the Java class.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bath.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_battery_empty']"
			[Register ("faw_battery_empty")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBatteryEmpty {
				// The five battery properties, Empty, Full, Half, Quarter and ThreeQuarters, each
				// read their own field. None is derived from another, so each key must name its
				// field exactly.
				get {
					// When copying this line for another icon, replace only faw_battery_empty, up
					// to but not including the dot, and leave the descriptor as it is.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_battery_empty.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_battery_full']"
			[Register ("faw_battery_full")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBatteryFull {
				// The order of reads has no effect. Reading FawBatteryFull before or after any
				// other property here gives the same result.
				get {
					// The JniObjectReference returned by GetObjectValue is never stored in a
					// variable. The only release of its local reference is the one GetObject
					// performs under TransferLocalRef.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_battery_full.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_battery_half']"
			[Register ("faw_battery_half")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBatteryHalf {
				// The JNI local reference created here is valid only on the calling thread and
				// only until it is released. Here it is passed to GetObject within the same
				// expression.
				get {
					// Key example: the field name faw_battery_half, a dot, then the Icon
					// descriptor.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_battery_half.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_battery_quarter']"
			[Register ("faw_battery_quarter")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBatteryQuarter {
				// faw_battery_quarter maps to FawBatteryQuarter by the same capitalise-and-join
				// rule as the other battery entries.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_battery_quarter.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_battery_three_quarters']"
			[Register ("faw_battery_three_quarters")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBatteryThreeQuarters {
				// The four underscore-separated parts faw, battery, three and quarters give four
				// capitals in FawBatteryThreeQuarters.
				get {
					// Length changes nothing in the lookup. The whole name
					// faw_battery_three_quarters must appear here exactly as in the Register
					// attribute above.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_battery_three_quarters.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bed']"
			[Register ("faw_bed")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBed {
				// FawBed and FawBeer sit next to each other, but each getter names only its own
				// Java field. Apart from _members they share nothing.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bed.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_beer']"
			[Register ("faw_beer")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBeer {
				get {
					// The value is read at call time, so the getter reports whatever object
					// faw_beer refers to when it runs.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_beer.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bell']"
			[Register ("faw_bell")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBell {
				// faw_bell and faw_bell_slash are matched whole. FawBell never picks up the
				// faw_bell_slash field.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bell.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bell_slash']"
			[Register ("faw_bell_slash")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBellSlash {
				get {
					// The key for this getter is faw_bell_slash, then a dot, then the Icon
					// descriptor. The Register attribute above carries the same faw_bell_slash
					// string.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bell_slash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bezier_curve']"
			[Register ("faw_bezier_curve")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBezierCurve {
				// bezier_curve becomes BezierCurve, and the Faw prefix in front gives
				// FawBezierCurve.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bezier_curve.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bible']"
			[Register ("faw_bible")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBible {
				// The getter catches nothing. If the JNI field read or the wrapping fails, the
				// resulting exception passes straight to whoever read FawBible.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bible.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bicycle']"
			[Register ("faw_bicycle")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBicycle {
				// FawBicycle and FawBiking below read separate Java fields. In each case the
				// string in the key, not the C# property name, decides what is read.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bicycle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_biking']"
			[Register ("faw_biking")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBiking {
				// faw_biking has a single word after the prefix, so FawBiking is just Faw plus
				// Biking.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_biking.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_binoculars']"
			[Register ("faw_binoculars")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBinoculars {
				// A static property can be read before any Icon value has been obtained. It needs
				// only the Java class, which this read brings into use.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_binoculars.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_biohazard']"
			[Register ("faw_biohazard")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBiohazard {
				// The getter returns a value typed as Icon. Because Icon implements IIcon, callers
				// can pass that value wherever an IIcon is expected.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_biohazard.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_birthday_cake']"
			[Register ("faw_birthday_cake")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBirthdayCake {
				// For faw_birthday_cake, birthday stays one word and cake gets its own capital,
				// giving FawBirthdayCake.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_birthday_cake.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_blender']"
			[Register ("faw_blender")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBlender {
				// FawBlender and FawBlenderPhone share a leading word but read separate fields.
				// JNI does no prefix matching between them.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_blender.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_blender_phone']"
			[Register ("faw_blender_phone")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBlenderPhone {
				get {
					// faw_blender_phone is the text before the dot here, and it must match the
					// Register attribute above exactly.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_blender_phone.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_blind']"
			[Register ("faw_blind")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBlind {
				// FawBlind repeats the shared pattern: a static field read, then a wrap into Icon
				// with ownership of the local reference handed over.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_blind.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_blog']"
			[Register ("faw_blog")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBlog {
				// faw_blog maps to FawBlog, and nothing beyond the field name differs from the
				// neighbouring getters.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_blog.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bold']"
			[Register ("faw_bold")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBold {
				// FawBold and FawBolt differ by a single letter in both the C# and the Java name.
				// A one-character slip in the key would read the other field without any error.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bold.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bolt']"
			[Register ("faw_bolt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBolt {
				// faw_bolt is read fresh on every access, because the getter keeps no cached Icon.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bolt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bomb']"
			[Register ("faw_bomb")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBomb {
				// FawBomb needs no setup call before use. Reading it is enough to reach the Java
				// field.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bomb.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bone']"
			[Register ("faw_bone")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBone {
				// FawBone and FawBong below differ by one letter. Each key must carry its own
				// exact Java name.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bone.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bong']"
			[Register ("faw_bong")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBong {
				// Reading faw_bong happens on the calling thread, and the local reference stays on
				// that thread until GetObject releases it.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bong.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_book']"
			[Register ("faw_book")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBook {
				// faw_book is a separate field from faw_bookmark and from the faw_book_ entries
				// below. The exact name in the key is what separates them.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_book.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bookmark']"
			[Register ("faw_bookmark")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBookmark {
				// faw_bookmark comes before faw_book_dead here. Where a getter sits has no effect,
				// since each key names its own field.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bookmark.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_book_dead']"
			[Register ("faw_book_dead")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBookDead {
				// faw_book_dead becomes FawBookDead: both underscores go and Book and Dead each
				// get a capital.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_book_dead.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_book_medical']"
			[Register ("faw_book_medical")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBookMedical {
				// FawBookMedical follows the same three-part layout of comment, Register attribute
				// and getter with a matching key.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_book_medical.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_book_open']"
			[Register ("faw_book_open")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBookOpen {
				// faw_book_open gives FawBookOpen, and the descriptor after the dot is unchanged
				// from every other getter.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_book_open.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_book_reader']"
			[Register ("faw_book_reader")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBookReader {
				// FawBookReader reads faw_book_reader. Nothing in the getter depends on the other
				// book entries.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_book_reader.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_border_all']"
			[Register ("faw_border_all")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBorderAll {
				// The three border properties, All, None and Style, read three independent Java
				// fields through the same accessor.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_border_all.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_border_none']"
			[Register ("faw_border_none")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBorderNone {
				// faw_border_none is a field name, not a null value. The getter still returns
				// whatever object that field refers to.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_border_none.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_border_style']"
			[Register ("faw_border_style")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBorderStyle {
				// faw_border_style maps to FawBorderStyle by capitalising border and style.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_border_style.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bowling_ball']"
			[Register ("faw_bowling_ball")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBowlingBall {
				// faw_bowling_ball ends in _ball like the baseball and basketball entries, and it
				// is read through its own key.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bowling_ball.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_box']"
			[Register ("faw_box")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBox {
				// faw_box, faw_boxes, faw_box_open and faw_box_tissue are four distinct fields.
				// Each must be matched in full, because box is a prefix of all the others.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_box.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_boxes']"
			[Register ("faw_boxes")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBoxes {
				// FawBoxes is the plural field name taken as one word, so it has no extra capital.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_boxes.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_box_open']"
			[Register ("faw_box_open")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBoxOpen {
				// faw_box_open gives FawBoxOpen. Removing the underscore is what puts Box and Open
				// side by side.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_box_open.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_box_tissue']"
			[Register ("faw_box_tissue")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBoxTissue {
				// FawBoxTissue reads faw_box_tissue on every access and returns a new wrapper
				// reference or an existing one from GetObject.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_box_tissue.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_braille']"
			[Register ("faw_braille")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBraille {
				// FawBraille is a single-word name, so the mapping is simply Faw plus Braille.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_braille.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_brain']"
			[Register ("faw_brain")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBrain {
				// faw_brain and faw_braille share four letters but are matched whole, so each
				// getter reaches only its own field.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_brain.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bread_slice']"
			[Register ("faw_bread_slice")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBreadSlice {
				// faw_bread_slice becomes FawBreadSlice, with two capitals after the prefix.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bread_slice.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_briefcase']"
			[Register ("faw_briefcase")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBriefcase {
				// FawBriefcase and FawBriefcaseMedical below read separate fields. The shorter
				// name never matches the longer field.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_briefcase.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_briefcase_medical']"
			[Register ("faw_briefcase_medical")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBriefcaseMedical {
				// For faw_briefcase_medical, briefcase stays one word, so the C# name is
				// FawBriefcaseMedical.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_briefcase_medical.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_broadcast_tower']"
			[Register ("faw_broadcast_tower")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBroadcastTower {
				// faw_broadcast_tower maps to FawBroadcastTower, and its key repeats the Register
				// string before the dot.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_broadcast_tower.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_broom']"
			[Register ("faw_broom")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBroom {
				// FawBroom is read on demand like every property here. No static constructor in
				// this code fills it in ahead of time.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_broom.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_brush']"
			[Register ("faw_brush")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBrush {
				// faw_brush is the only text that differs in this key from the one just above.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_brush.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bug']"
			[Register ("faw_bug")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBug {
				// FawBug has a single-word name, and its getter has no branch: a field read, then
				// a wrap.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bug.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_building']"
			[Register ("faw_building")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBuilding {
				// faw_building becomes FawBuilding, and the type in the descriptor stays Icon.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_building.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bullhorn']"
			[Register ("faw_bullhorn")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBullhorn {
				// FawBullhorn and FawBullseye share a prefix but name separate Java fields with
				// separate keys.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bullhorn.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bullseye']"
			[Register ("faw_bullseye")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBullseye {
				// faw_bullseye is one word after the prefix, so FawBullseye carries one capital
				// after Faw.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bullseye.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_burn']"
			[Register ("faw_burn")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBurn {
				// FawBurn reads its field through _members.StaticFields, just as every other
				// getter here does.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_burn.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bus']"
			[Register ("faw_bus")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBus {
				// faw_bus, faw_business_time and faw_bus_alt are three separate fields. faw_bus is
				// a prefix of the other two names but matches only its own field.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bus.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_business_time']"
			[Register ("faw_business_time")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBusinessTime {
				// faw_business_time gives FawBusinessTime. business is one word, so its s stays
				// lowercase.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_business_time.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_bus_alt']"
			[Register ("faw_bus_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawBusAlt {
				// faw_bus_alt gives FawBusAlt. The alt part is capitalised like any other word.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_bus_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_calculator']"
			[Register ("faw_calculator")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCalculator {
				// FawCalculator and FawCalendar share leading letters but read different fields.
				// As with all the keys here, the full name before the dot decides which one.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_calculator.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.iconics.typeface.library.fontawesome']/class[@name='Icon']/field[@name='faw_calendar']"
			[Register ("faw_calendar")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCalendar {
				// FawCalendar is the last property declared on Icon here. It uses the same key
				// layout and the same ownership handover as the getters above it.
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_calendar.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		}
	}
}
