/*
 * Exposes a range of Java enum constants as static C# properties and reads each constant from the
 * Java side through JNI when it is accessed. Each getter builds a lookup string made of a field
 * name, a dot and a JNI type descriptor. It reads that static field through the shared _members
 * table and wraps the returned local reference as a managed Icon. No getter keeps state of its
 * own. The properties can be read in any order and any number of times, because each one resolves
 * its constant by name alone.
 */
namespace Com.Elretia.Typeface {
	
	public sealed  partial class FontAwesome : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {

		public sealed  partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {

			/// <summary>
			/// The Register name gives the Java field this property binds to. The getter repeats
			/// that name before the dot in its lookup string. If one is renamed without the other,
			/// the attribute and the field actually read point at different constants, and nothing
			/// at compile time reports it.
			/// </summary>
			[global::Android.Runtime.Register ("faw_calendar_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCalendarAlt {
				// Trace of the lookup string: "faw_calendar_alt.Lcom/.../FontAwesome$Icon;" splits
				// at its single dot into the field name faw_calendar_alt and a descriptor. In the
				// descriptor, L...; marks an object type, slashes separate package segments and $
				// separates the outer class FontAwesome from its nested class Icon. GetObjectValue
				// reads that field, and the Handle of the result is what GetObject wraps as an
				// Icon.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_calendar_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Each property is a self-contained pair of attribute and getter. Adding another
			/// constant means copying such a pair and changing the field name in both the Register
			/// attribute and the lookup string. The descriptor text after the dot stays exactly as
			/// it is.
			/// </summary>
			[global::Android.Runtime.Register ("faw_calendar_check")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCalendarCheck {
				// The signature names the Java package
				// com/elretia/iconics/typeface/library/fontawesome, not the C# namespace. The two
				// differ, so editing the namespace must leave this string alone.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_calendar_check.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// The C# name is a PascalCase rendering of the Java field name, so faw_calendar_day
			/// becomes FawCalendarDay. At run time only the Register name and the lookup string tie
			/// the property to Java, and the C# identifier takes no part in the field lookup.
			/// </summary>
			[global::Android.Runtime.Register ("faw_calendar_day")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCalendarDay {
				// JniHandleOwnership.TransferLocalRef hands the local reference to GetObject,
				// which takes over responsibility for releasing it. Releasing that same reference
				// again after this call would release it twice.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_calendar_day.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_calendar_minus")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCalendarMinus {
				// Nothing here caches the value. Each read of FawCalendarMinus performs a fresh
				// JNI static-field read and a fresh wrap. A caller that needs the constant
				// repeatedly, for example inside a loop, can keep the returned Icon in a local
				// variable instead of rereading the property.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_calendar_minus.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// The descriptor names FontAwesome$Icon, so the field holds an instance of that Java
			/// enum class, which matches the generic argument Icon given to GetObject. Changing the
			/// descriptor or the type argument without the other would ask GetObject to wrap an
			/// object as a type it does not have.
			/// </summary>
			[global::Android.Runtime.Register ("faw_calendar_plus")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCalendarPlus {
				// The compiler does not check a misspelt field name in this string. The mismatch
				// only appears at run time, when the static field lookup for that name fails on
				// the first access to the property.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_calendar_plus.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Icon derives from Java.Lang.Enum and implements IIcon. The values returned by these
			/// getters are therefore Java enum constants that can be passed wherever an IIcon is
			/// expected, without any conversion.
			/// </summary>
			[global::Android.Runtime.Register ("faw_calendar_times")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCalendarTimes {
				// The property has only a getter. Java enum constants are fixed static final
				// fields, and nothing on the C# side offers a way to assign them.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_calendar_times.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Underscores in multi-word names such as faw_calendar_week stay in both the Register
			/// name and the lookup string. Only the C# identifier drops them and capitalises each
			/// word.
			/// </summary>
			[global::Android.Runtime.Register ("faw_calendar_week")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCalendarWeek {
				// .Handle turns the object reference returned by GetObjectValue into the raw
				// handle that GetObject takes. The ownership flag passed alongside tells GetObject
				// that this handle is a local reference it now owns.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_calendar_week.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_camera")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCamera {
				// Between any two getters in this class, only the field name before the dot
				// differs. For example, faw_camera here and faw_camera_retro below share the same
				// descriptor after the dot.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_camera.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// Names that share a prefix, such as faw_camera and faw_camera_retro, are separate
			/// fields. The dot right after the name ends it, so the lookup for faw_camera can never
			/// resolve to faw_camera_retro.
			/// </summary>
			[global::Android.Runtime.Register ("faw_camera_retro")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCameraRetro {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_camera_retro.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_campground")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCampground {
				// A static field read needs no Icon instance, because _members resolves the field
				// against the Java class itself. That is why this property, like the others here,
				// is declared static.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_campground.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_candy_cane")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCandyCane {
				// If the Java class has not been initialized yet, a JNI static field access makes
				// the JVM initialize it first, and that is when the enum constants are created.
				// The C# side needs no separate setup call before the first read.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_candy_cane.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_cannabis")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCannabis {
				// The name faw_cannabis has no inner underscore, so its C# form is simply Faw plus
				// Cannabis. The lookup string still takes the full name, dot, descriptor form.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_cannabis.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_capsules")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCapsules {
				// The global:: prefixes make every type name resolve from the root namespace. This
				// code sits inside Com.Elretia.Typeface, where a nested namespace called Java or
				// Android would otherwise take precedence over the platform types.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_capsules.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_car")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCar {
				// faw_car is the shortest name in this range. Its lookup string still carries the
				// full descriptor, because JNI identifies a field by its name together with its
				// type.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_car.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_caravan")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCaravan {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_caravan.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_caret_down")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCaretDown {
				// The caret directions follow one identical pattern. A copy that kept
				// faw_caret_down inside FawCaretLeft would compile and quietly return the down
				// constant from the left property, so check the name in both places when editing.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_caret_down.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_caret_left")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCaretLeft {
				// FawCaretLeft reads the Java field faw_caret_left, matching its Register
				// attribute one line above. Both strings have to be edited together.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_caret_left.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_caret_right")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCaretRight {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_caret_right.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_caret_square_down")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCaretSquareDown {
				// A three-word name maps each underscore-separated word to its own capitalised
				// segment: faw_caret_square_down becomes Faw + Caret + Square + Down. The lookup
				// string keeps the underscores exactly as the Java field spells them.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_caret_square_down.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_caret_square_left")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCaretSquareLeft {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_caret_square_left.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_caret_square_right")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCaretSquareRight {
				// The square-caret group changes only the final word of the field name. The
				// descriptor and the ownership flag are identical to those of every other getter
				// in the class.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_caret_square_right.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_caret_square_up")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCaretSquareUp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_caret_square_up.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_caret_up")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCaretUp {
				// The shortest caret name still carries the complete descriptor. Dropping the
				// trailing semicolon of an L...; type would make the descriptor invalid, and the
				// lookup would then fail at run time.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_caret_up.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_carrot")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCarrot {
				// The value returned is the Java constant held in the faw_carrot field. Whatever
				// the C# property is called, the Java side decides which object is handed back.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_carrot.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_cart_arrow_down")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCartArrowDown {
				// faw_cart_arrow_down and faw_caret_down differ by a single letter in their names.
				// Only exact string equality selects the field, so similar-looking entries need
				// care when copied.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_cart_arrow_down.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_cart_plus")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCartPlus {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_cart_plus.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			/// <summary>
			/// This constant follows faw_cart_plus, so the properties are not strictly sorted by
			/// Java name. Finding a constant by its position in this list is unreliable, and
			/// searching by its name is the way to locate it.
			/// </summary>
			[global::Android.Runtime.Register ("faw_car_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCarAlt {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_car_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_car_battery")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCarBattery {
				// The lookup string ties FawCarBattery to the field faw_car_battery. Removing this
				// property breaks its C# callers at compile time but leaves the Java enum
				// unchanged.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_car_battery.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_car_crash")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCarCrash {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_car_crash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_car_side")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCarSide {
				// Every getter passes the same generic argument and the same ownership flag, so
				// the field name is the only per-property input to the lookup.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_car_side.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_cash_register")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCashRegister {
				// faw_cash_register maps to FawCashRegister by dropping the underscores and
				// capitalising each word. The Java field name itself keeps its underscores and
				// lowercase letters.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_cash_register.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_cat")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCat {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_cat.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_certificate")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCertificate {
				// A constant exists only if the Java enum declares a field with this exact name. A
				// property cannot create a constant from C#, it can only read one that Java
				// already holds.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_certificate.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chair")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChair {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chair.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chalkboard")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChalkboard {
				// The C# name FawChalkboard and the Java name faw_chalkboard differ only in case
				// and prefix style. The binding matches on the Java string, never on the C#
				// identifier.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chalkboard.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chalkboard_teacher")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChalkboardTeacher {
				// faw_chalkboard_teacher extends faw_chalkboard. As with other shared prefixes,
				// the exact name before the dot keeps the two lookups separate.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chalkboard_teacher.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_charging_station")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChargingStation {
				// Each read wraps the field value afresh, and the wrapper takes ownership of the
				// local reference that this call produced. The ownership of the Java constant
				// itself does not move.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_charging_station.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chart_area")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChartArea {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chart_area.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chart_bar")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChartBar {
				// The chart group differs only in the final word of the field name. The descriptor
				// after the dot again names FontAwesome$Icon, because every constant in this enum
				// shares that one type.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chart_bar.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chart_line")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChartLine {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chart_line.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chart_pie")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChartPie {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chart_pie.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_check")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCheck {
				// faw_check is the base name of the group that follows. faw_check_circle,
				// faw_check_double and faw_check_square are independent fields, not variants
				// derived from this one.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_check.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_check_circle")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCheckCircle {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_check_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_check_double")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCheckDouble {
				// Every string in this class contains exactly one dot, because the descriptor
				// separates packages with slashes. That single dot is therefore an unambiguous
				// boundary between the field name and its type.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_check_double.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_check_square")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCheckSquare {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_check_square.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_cheese")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCheese {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_cheese.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chess")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChess {
				// faw_chess resolves to its own constant, separate from the five faw_chess_ pieces
				// below. A lookup compares the whole name before the dot, never a prefix of it.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chess.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chess_bishop")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChessBishop {
				// Trace for FawChessBishop: the name is faw_chess_bishop and the descriptor is the
				// shared FontAwesome$Icon one. The handle that comes back is wrapped as an Icon
				// under TransferLocalRef.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chess_bishop.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chess_board")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChessBoard {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chess_board.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chess_king")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChessKing {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chess_king.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chess_knight")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChessKnight {
				// The Register value and the string before the dot both read faw_chess_knight.
				// Matching these two strings is the rule that every property in this class keeps.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chess_knight.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chess_pawn")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChessPawn {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chess_pawn.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chess_queen")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChessQueen {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chess_queen.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chess_rook")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChessRook {
				// Reading FawChessRook has no effect on the other properties. _members is only
				// used to read the field, and this getter writes nothing back into it.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chess_rook.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chevron_circle_down")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChevronCircleDown {
				// The chevron-circle group nests three words after the prefix. The C# name
				// FawChevronCircleDown capitalises each of them, while the lookup string keeps the
				// Java spelling unchanged.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chevron_circle_down.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chevron_circle_left")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChevronCircleLeft {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chevron_circle_left.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chevron_circle_right")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChevronCircleRight {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chevron_circle_right.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chevron_circle_up")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChevronCircleUp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chevron_circle_up.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chevron_down")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChevronDown {
				// faw_chevron_down and faw_chevron_circle_down are separate fields. Leaving out
				// the middle word in either string would read the other constant without raising
				// any error.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chevron_down.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chevron_left")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChevronLeft {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chevron_left.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chevron_right")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChevronRight {
				// Like the getters around it, this one calls GetObjectValue and then GetObject.
				// The read has to happen first, because its result supplies the handle that
				// GetObject wraps.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chevron_right.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_chevron_up")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChevronUp {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_chevron_up.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_child")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChild {
				// faw_child is a single-word name. Its C# form, FawChild, and its lookup string
				// follow the same pattern as every longer name in the class.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_child.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_church")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawChurch {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_church.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_circle")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCircle {
				// faw_circle is also the prefix of faw_circle_notch below. The exact-name rule
				// keeps the two lookups apart.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_circle_notch")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCircleNotch {
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_circle_notch.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_city")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCity {
				// The handle read from the field is wrapped at once, inside the same expression.
				// The local reference is never stored in a variable here, so its ownership passes
				// straight to GetObject.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_city.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_clinic_medical")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawClinicMedical {
				// faw_clinic_medical becomes FawClinicMedical by capitalising each
				// underscore-separated word. The lookup string spells the field exactly as the
				// Java enum declares it.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_clinic_medical.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_clipboard")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawClipboard {
				// faw_clipboard is the base of the two clipboard names that follow. Each one reads
				// its own field, because the name before the dot has to match in full.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_clipboard.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_clipboard_check")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawClipboardCheck {
				// FawClipboardCheck reads faw_clipboard_check, matching the Register attribute
				// above it. Changing either string on its own points the property at a different
				// constant or at none.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_clipboard_check.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
			[global::Android.Runtime.Register ("faw_clipboard_list")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawClipboardList {
				// This is the last property in the range. Its lookup string has the same name,
				// dot, descriptor shape as every getter above, and its ownership flag is likewise
				// TransferLocalRef.
				get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_clipboard_list.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
			}
		}
	}
}
