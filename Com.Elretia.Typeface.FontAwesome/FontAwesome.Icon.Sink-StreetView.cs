/*
 * Gives C# code typed access to a run of constants of a Java enum: the nested Icon type, which
 * extends Java.Lang.Enum and implements IIcon, inside a FontAwesome wrapper that implements
 * ITypeface. Each static property reads one Java static field through _members.StaticFields, using
 * a key made of the field name joined to its JNI type descriptor, and wraps the returned reference
 * with Java.Lang.Object.GetObject. Nothing is cached on the managed side, so every get makes a
 * fresh call into the Java runtime. The properties share no state beyond _members and can be read
 * in any order. Each Register attribute and its key string must keep naming the same Java field.
 */
namespace Com.Elretia.Typeface {
	
	
	public sealed partial class FontAwesome : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
		
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {
			/// <MemberUrl>https://fontawesome.com/icons/sink</MemberUrl>
			[global::Android.Runtime.Register("faw_sink")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSink {
				// The key before the dot, faw_sink, is the Java field name, and the text after it
				// is the JNI descriptor of the field's type. The lookup therefore finds only a
				// static field with that exact name and type Icon.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sink.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sitemap</MemberUrl>
			[global::Android.Runtime.Register("faw_sitemap")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSitemap {
				// GetObjectValue yields a JNI local reference. TransferLocalRef hands that
				// reference to GetObject, which releases it after producing the managed wrapper,
				// so no local reference outlives this getter.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sitemap.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/skating</MemberUrl>
			[global::Android.Runtime.Register("faw_skating")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSkating {
				// The dollar sign in FontAwesome$Icon is how JNI writes a nested class. This read
				// therefore targets the Icon class nested in the Java FontAwesome class, not a
				// top-level class.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_skating.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/skiing</MemberUrl>
			[global::Android.Runtime.Register("faw_skiing")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSkiing {
				// The first static read of any Icon field makes the Java runtime initialize the
				// Icon class if it has not been initialized yet. That initialization builds all of
				// its enum constants, faw_skiing among them.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_skiing.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/skiing-nordic</MemberUrl>
			[global::Android.Runtime.Register("faw_skiing_nordic")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSkiingNordic {
				// Java field faw_skiing_nordic maps to property FawSkiingNordic by dropping each
				// underscore and capitalizing the next letter: faw, skiing and nordic become Faw,
				// Skiing and Nordic.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_skiing_nordic.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/skull</MemberUrl>
			[global::Android.Runtime.Register("faw_skull")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSkull {
				// No managed field stores the result, so reading FawSkull twice makes two JNI
				// reads. A caller drawing many icons in a loop can keep the returned Icon in a
				// local variable instead.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_skull.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/skull-crossbones</MemberUrl>
			[global::Android.Runtime.Register("faw_skull_crossbones")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSkullCrossbones {
				// The Register value faw_skull_crossbones and the name in the key string repeat
				// the same Java field name. Changing one without the other would leave them
				// pointing at different fields.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_skull_crossbones.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/slash</MemberUrl>
			[global::Android.Runtime.Register("faw_slash")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSlash {
				// If the static field held null, the handle would be zero and GetObject would
				// return null. For an enum constant field, Java sets the value during class
				// initialization.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_slash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sleigh</MemberUrl>
			[global::Android.Runtime.Register("faw_sleigh")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSleigh {
				// The getter returns the wrapper typed as FontAwesome.Icon, so it can be passed
				// wherever IIcon or Java.Lang.Enum is accepted without a cast.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sleigh.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sliders-h</MemberUrl>
			[global::Android.Runtime.Register("faw_sliders_h")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSlidersH {
				// In faw_sliders_h, the trailing single letter becomes its own capitalized
				// segment, giving FawSlidersH. The key string keeps the Java spelling
				// faw_sliders_h unchanged.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sliders_h.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/smile</MemberUrl>
			[global::Android.Runtime.Register("faw_smile")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSmile {
				// Only the text before the first dot differs between these getters. The descriptor
				// part is identical in each because every field read here has type Icon.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_smile.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/smile-beam</MemberUrl>
			[global::Android.Runtime.Register("faw_smile_beam")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSmileBeam {
				// faw_smile_beam is read from the Java class on each call. The wrapper always
				// refers to the same Java enum constant, since a Java enum has one instance per
				// constant.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_smile_beam.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/smile-wink</MemberUrl>
			[global::Android.Runtime.Register("faw_smile_wink")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSmileWink {
				// This getter keeps no state of its own between calls. The only shared object it
				// touches is _members, which every property here uses.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_smile_wink.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/smog</MemberUrl>
			[global::Android.Runtime.Register("faw_smog")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSmog {
				// The Handle property unwraps the JNI reference to the raw pointer that GetObject
				// expects. The ownership flag, not the pointer, tells GetObject who must free it.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_smog.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/smoking</MemberUrl>
			[global::Android.Runtime.Register("faw_smoking")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSmoking {
				// As a Java.Lang.Enum subclass, the returned FawSmoking object carries the Java
				// constant's name and ordinal. Java fixes both when the Icon class is initialized.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_smoking.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/smoking-ban</MemberUrl>
			[global::Android.Runtime.Register("faw_smoking_ban")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSmokingBan {
				// faw_smoking_ban follows the same name mapping: three underscore-separated parts
				// give FawSmokingBan. The key spells the field exactly as Java does, in lowercase
				// with underscores.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_smoking_ban.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sms</MemberUrl>
			[global::Android.Runtime.Register("faw_sms")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSms {
				// A three-letter segment such as sms is capitalized only at its first letter, so
				// faw_sms becomes FawSms rather than an all-capital form.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sms.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/snowboarding</MemberUrl>
			[global::Android.Runtime.Register("faw_snowboarding")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSnowboarding {
				// The static property has no setter. Java enum constant fields are final, so this
				// value is exposed as read-only.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_snowboarding.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/snowflake</MemberUrl>
			[global::Android.Runtime.Register("faw_snowflake")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSnowflake {
				// The read goes through _members.StaticFields rather than through an instance,
				// because the Java field is static and needs no Icon object to reach it.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_snowflake.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/snowman</MemberUrl>
			[global::Android.Runtime.Register("faw_snowman")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSnowman {
				// Data flow fixes the order of steps inside the getter. The field value must be
				// read before its Handle exists, and GetObject needs that handle to find or build
				// the wrapper.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_snowman.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/snowplow</MemberUrl>
			[global::Android.Runtime.Register("faw_snowplow")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSnowplow {
				// The key for this property is faw_snowplow, then a dot, then a descriptor that
				// starts with L and ends with a semicolon, which is the JNI form for an object
				// type.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_snowplow.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/soap</MemberUrl>
			[global::Android.Runtime.Register("faw_soap")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSoap {
				// If faw_soap were removed from the Java enum, the name lookup in GetObjectValue
				// would find no field. This getter depends on the Java side keeping that exact
				// constant.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_soap.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/socks</MemberUrl>
			[global::Android.Runtime.Register("faw_socks")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSocks {
				// The getter passes no arguments to Java, and the whole request is the key string.
				// FawSocks therefore differs from its neighbours only in the field name faw_socks.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_socks.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/solar-panel</MemberUrl>
			[global::Android.Runtime.Register("faw_solar_panel")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSolarPanel {
				// faw_solar_panel maps to FawSolarPanel: the segments faw, solar and panel each
				// gain a capital first letter, and the underscores disappear.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_solar_panel.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sort</MemberUrl>
			[global::Android.Runtime.Register("faw_sort")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSort {
				// FawSort begins a group of sort fields. Each one that follows is a separate Java
				// constant with its own static field and its own getter.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sort.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sort-alpha-down</MemberUrl>
			[global::Android.Runtime.Register("faw_sort_alpha_down")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSortAlphaDown {
				// The four segments faw, sort, alpha and down join into FawSortAlphaDown. The key
				// string keeps them joined by underscores as faw_sort_alpha_down.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sort_alpha_down.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sort-alpha-down-alt</MemberUrl>
			[global::Android.Runtime.Register("faw_sort_alpha_down_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSortAlphaDownAlt {
				// Adding the alt segment gives a distinct Java field, faw_sort_alpha_down_alt, and
				// a distinct property, FawSortAlphaDownAlt. The two getters never share a result.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sort_alpha_down_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sort-alpha-up</MemberUrl>
			[global::Android.Runtime.Register("faw_sort_alpha_up")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSortAlphaUp {
				// Swapping down for up changes only the last segment of the field name. The
				// descriptor and the call sequence are the same as in FawSortAlphaDown.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sort_alpha_up.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sort-alpha-up-alt</MemberUrl>
			[global::Android.Runtime.Register("faw_sort_alpha_up_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSortAlphaUpAlt {
				// The five segments faw, sort, alpha, up and alt map to FawSortAlphaUpAlt. The key
				// keeps the Java spelling faw_sort_alpha_up_alt.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sort_alpha_up_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sort-amount-down</MemberUrl>
			[global::Android.Runtime.Register("faw_sort_amount_down")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSortAmountDown {
				// Here amount replaces alpha in the field name faw_sort_amount_down. This getter
				// reads a different Java constant from FawSortAlphaDown even though the code has
				// the same shape.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sort_amount_down.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sort-amount-down-alt</MemberUrl>
			[global::Android.Runtime.Register("faw_sort_amount_down_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSortAmountDownAlt {
				// The Java field faw_sort_amount_down_alt is found by exact string match. A typo
				// in any of its five segments would leave the lookup without a field to return.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sort_amount_down_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sort-amount-up</MemberUrl>
			[global::Android.Runtime.Register("faw_sort_amount_up")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSortAmountUp {
				// FawSortAmountUp mirrors FawSortAmountDown with up in place of down. GetObject
				// releases the local reference under TransferLocalRef here as well.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sort_amount_up.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sort-amount-up-alt</MemberUrl>
			[global::Android.Runtime.Register("faw_sort_amount_up_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSortAmountUpAlt {
				// The returned Icon is an enum constant, so its ordinal and name come from Java.
				// The C# property name FawSortAmountUpAlt is not visible to Java.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sort_amount_up_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sort-down</MemberUrl>
			[global::Android.Runtime.Register("faw_sort_down")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSortDown {
				// faw_sort_down has three segments and maps to FawSortDown. It is a separate Java
				// field from faw_sort_amount_down despite the words they share.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sort_down.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sort-numeric-down</MemberUrl>
			[global::Android.Runtime.Register("faw_sort_numeric_down")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSortNumericDown {
				// numeric is the third segment of faw_sort_numeric_down, giving
				// FawSortNumericDown. The descriptor after the dot stays the same Icon type
				// descriptor.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sort_numeric_down.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sort-numeric-down-alt</MemberUrl>
			[global::Android.Runtime.Register("faw_sort_numeric_down_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSortNumericDownAlt {
				// Nothing here checks the value before wrapping it. Whatever GetObjectValue
				// returns for faw_sort_numeric_down_alt goes straight to GetObject.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sort_numeric_down_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sort-numeric-up</MemberUrl>
			[global::Android.Runtime.Register("faw_sort_numeric_up")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSortNumericUp {
				// FawSortNumericUp reads faw_sort_numeric_up. The C# and Java names differ only by
				// the underscore-to-capital mapping, so each side is easy to find from the other.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sort_numeric_up.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sort-numeric-up-alt</MemberUrl>
			[global::Android.Runtime.Register("faw_sort_numeric_up_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSortNumericUpAlt {
				// faw_sort_numeric_up_alt is a separate constant with its own field, and like the
				// other alt fields here it is read on demand rather than stored.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sort_numeric_up_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sort-up</MemberUrl>
			[global::Android.Runtime.Register("faw_sort_up")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSortUp {
				// faw_sort_up is the last sort field here. Its property FawSortUp uses the same
				// three steps as FawSort: read the value, take the handle, then get the wrapper.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sort_up.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/spa</MemberUrl>
			[global::Android.Runtime.Register("faw_spa")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSpa {
				// The short name faw_spa still needs the full descriptor in the key, because the
				// field lookup uses name and type together.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_spa.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/space-shuttle</MemberUrl>
			[global::Android.Runtime.Register("faw_space_shuttle")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSpaceShuttle {
				// faw_space_shuttle maps to FawSpaceShuttle: the two words after the faw segment
				// are each capitalized, and the underscores are removed.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_space_shuttle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/spell-check</MemberUrl>
			[global::Android.Runtime.Register("faw_spell_check")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSpellCheck {
				// faw_spell_check maps to FawSpellCheck. The generic argument to GetObject fixes
				// the wrapper type as FontAwesome.Icon, so no cast is needed at the call site.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_spell_check.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/spider</MemberUrl>
			[global::Android.Runtime.Register("faw_spider")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSpider {
				// The property is static, so code reads it as FontAwesome.Icon.FawSpider with no
				// Icon or FontAwesome instance needed.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_spider.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/spinner</MemberUrl>
			[global::Android.Runtime.Register("faw_spinner")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSpinner {
				// The Register attribute on FawSpinner records the Java field name faw_spinner.
				// The key string inside the getter is what the runtime read actually uses.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_spinner.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/splotch</MemberUrl>
			[global::Android.Runtime.Register("faw_splotch")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSplotch {
				// faw_splotch has a single word after faw, so the property becomes FawSplotch with
				// only two capitals.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_splotch.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/spray-can</MemberUrl>
			[global::Android.Runtime.Register("faw_spray_can")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSprayCan {
				// faw_spray_can maps to FawSprayCan. The read returns a Java enum constant, so
				// repeated calls yield wrappers for the same Java object.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_spray_can.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/square</MemberUrl>
			[global::Android.Runtime.Register("faw_square")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSquare {
				// FawSquare begins another group of related fields. As in the sort group, each
				// variant that follows is a separate constant read through its own key.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_square.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/square-full</MemberUrl>
			[global::Android.Runtime.Register("faw_square_full")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSquareFull {
				// faw_square_full differs from faw_square by one segment. The two keys are looked
				// up independently, so each depends only on its own Java field existing.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_square_full.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/square-root-alt</MemberUrl>
			[global::Android.Runtime.Register("faw_square_root_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSquareRootAlt {
				// The four segments faw, square, root and alt give FawSquareRootAlt. The alt
				// segment is kept as a word and capitalized like the others.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_square_root_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/stamp</MemberUrl>
			[global::Android.Runtime.Register("faw_stamp")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStamp {
				// FawStamp reads faw_stamp with one static-field read and one GetObject call.
				// There is no further validation or conversion.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_stamp.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/star</MemberUrl>
			[global::Android.Runtime.Register("faw_star")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStar {
				// FawStar begins the star group that follows. The order of getters in the file has
				// no effect on which field each one reads.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_star.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/star-and-crescent</MemberUrl>
			[global::Android.Runtime.Register("faw_star_and_crescent")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStarAndCrescent {
				// faw_star_and_crescent keeps its connecting word as a segment, so the property is
				// FawStarAndCrescent, with and capitalized as And.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_star_and_crescent.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/star-half</MemberUrl>
			[global::Android.Runtime.Register("faw_star_half")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStarHalf {
				// faw_star_half maps to FawStarHalf. The JNI descriptor names the nested Icon
				// class, which matches the declared return type.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_star_half.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/star-half-alt</MemberUrl>
			[global::Android.Runtime.Register("faw_star_half_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStarHalfAlt {
				// faw_star_half_alt gives FawStarHalfAlt. Reading it never touches faw_star_half,
				// since each getter carries its own full key.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_star_half_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/star-of-david</MemberUrl>
			[global::Android.Runtime.Register("faw_star_of_david")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStarOfDavid {
				// faw_star_of_david becomes FawStarOfDavid. The small word of is capitalized as Of
				// under the same segment rule used throughout.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_star_of_david.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/star-of-life</MemberUrl>
			[global::Android.Runtime.Register("faw_star_of_life")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStarOfLife {
				// faw_star_of_life maps to FawStarOfLife. The getter performs the same read as
				// FawStarOfDavid, with only the final segment of the key changed.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_star_of_life.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/step-backward</MemberUrl>
			[global::Android.Runtime.Register("faw_step_backward")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStepBackward {
				// faw_step_backward maps to FawStepBackward. The getter does not store the
				// constant, so every access makes a fresh JNI read.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_step_backward.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/step-forward</MemberUrl>
			[global::Android.Runtime.Register("faw_step_forward")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStepForward {
				// faw_step_forward is read by name and type. The returned Icon is also an IIcon,
				// the interface named in the Icon declaration, so it can be stored in IIcon-typed
				// variables.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_step_forward.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/stethoscope</MemberUrl>
			[global::Android.Runtime.Register("faw_stethoscope")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStethoscope {
				// faw_stethoscope maps to FawStethoscope. The key is a plain string, so the
				// compiler cannot check it against the Java class, and a mismatch shows up only
				// when this getter runs.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_stethoscope.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/sticky-note</MemberUrl>
			[global::Android.Runtime.Register("faw_sticky_note")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStickyNote {
				// faw_sticky_note becomes FawStickyNote. GetObject finds or creates the wrapper
				// from the handle and uses the generic argument to choose the Icon type.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_sticky_note.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/stop</MemberUrl>
			[global::Android.Runtime.Register("faw_stop")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStop {
				// FawStop reads faw_stop. FawStop, FawStopwatch, FawStopwatch20 and FawStopCircle
				// each use their own key despite the shared prefix.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_stop.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/stopwatch</MemberUrl>
			[global::Android.Runtime.Register("faw_stopwatch")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStopwatch {
				// faw_stopwatch maps to FawStopwatch as one word. There is no separator between
				// stop and watch because the Java name has none.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_stopwatch.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/stopwatch-20</MemberUrl>
			[global::Android.Runtime.Register("faw_stopwatch_20")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStopwatch20 {
				// The digits in faw_stopwatch_20 form their own segment, so the mapping yields
				// FawStopwatch20: the underscore is dropped and the 20 is kept as written.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_stopwatch_20.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/stop-circle</MemberUrl>
			[global::Android.Runtime.Register("faw_stop_circle")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStopCircle {
				// faw_stop_circle maps to FawStopCircle. Its position after the stopwatch getters
				// has no effect, because each property resolves only its own field.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_stop_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/store</MemberUrl>
			[global::Android.Runtime.Register("faw_store")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStore {
				// FawStore reads faw_store and returns a managed view of the Java constant. The
				// local reference used to reach it is released under TransferLocalRef.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_store.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/store-alt</MemberUrl>
			[global::Android.Runtime.Register("faw_store_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStoreAlt {
				// faw_store_alt maps to FawStoreAlt. As in every getter in the file, the key joins
				// the field name and the descriptor with a single dot.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_store_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/store-alt-slash</MemberUrl>
			[global::Android.Runtime.Register("faw_store_alt_slash")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStoreAltSlash {
				// The four segments faw, store, alt and slash map to FawStoreAltSlash. The next
				// getter's field, faw_store_slash, leaves out alt.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_store_alt_slash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/store-slash</MemberUrl>
			[global::Android.Runtime.Register("faw_store_slash")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStoreSlash {
				// faw_store_slash maps to FawStoreSlash and is a different field from
				// faw_store_alt_slash. Matching on the whole name keeps the two apart.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_store_slash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/stream</MemberUrl>
			[global::Android.Runtime.Register("faw_stream")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStream {
				// faw_stream maps to FawStream. The getter has no error handling of its own, so
				// any exception raised by the field read reaches the caller unchanged.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_stream.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <MemberUrl>https://fontawesome.com/icons/street-view</MemberUrl>
			[global::Android.Runtime.Register("faw_street_view")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStreetView {
				// faw_street_view maps to FawStreetView and is the last getter here. Adding a
				// constant means adding a property whose Register value and key follow the same
				// form.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_street_view.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
		}
	}
}
