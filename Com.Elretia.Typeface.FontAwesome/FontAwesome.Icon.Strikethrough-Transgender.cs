/*
 * Exposes one stretch of the Java Icon enum's constants, faw_strikethrough through
 * faw_transgender, as static C# properties on the nested Icon class. Every getter takes the same
 * path: the shared _members object reads a static Java field over JNI, keyed by the field name and
 * its type descriptor. Java.Lang.Object.GetObject then turns the resulting local reference into a
 * managed Icon and takes ownership of that reference. Nothing is cached in C#, so each property
 * read is a fresh JNI lookup. The properties do not depend on each other and can be read in any
 * order; each one works only if its Register name and key string name a field the Java class
 * really has.
 */
namespace Com.Elretia.Typeface {
	public sealed partial class FontAwesome : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
		public /* final */ sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {

			/// <summary>
			/// The Register attribute records faw_strikethrough as the Java field this property
			/// stands for. It holds only the bare name, while the type information lives in the
			/// getter's key string, so both names must be changed together if the Java constant is
			/// renamed.
			/// </summary>
			[global::Android.Runtime.Register ("faw_strikethrough")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStrikethrough {
				// There is no backing field, so every read of this getter crosses into the JVM
				// again; code that uses one icon many times, for example inside a drawing loop,
				// can keep the returned Icon in a local variable instead.
				get {
					// The key is the field name, a dot, then the JNI field descriptor: L, the
					// slash-separated Java class path, a $ that marks Icon as nested inside
					// FontAwesome, and a closing semicolon. GetObjectValue returns a local
					// reference, and its Handle goes to GetObject. TransferLocalRef hands
					// ownership of that reference to GetObject, which releases it, so the handle
					// must not be used after this call.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_strikethrough.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The C# name comes from the Java name by splitting at underscores and capitalising
			/// each part, so faw plus stroopwafel gives FawStroopwafel; no letters are added or
			/// expanded along the way.
			/// </summary>
			[global::Android.Runtime.Register ("faw_stroopwafel")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawStroopwafel {
				// The getter is static and needs neither a FontAwesome nor an Icon instance, so it
				// can be read before any typeface object exists on the managed side.
				get {
					// Reading a static field through JNI makes the JVM initialise the Java Icon
					// class first if that has not happened yet, so the first icon property read in
					// a process can cost more than later ones.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_stroopwafel.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Register strings use the Java spelling, underscores included, so searching this file
			/// for a Java constant such as faw_subscript finds both its attribute and its key
			/// string.
			/// </summary>
			[global::Android.Runtime.Register ("faw_subscript")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSubscript {
				get {
					// A key that names no existing field, or carries a wrong descriptor, still
					// compiles without complaint; the mismatch shows only when this getter runs
					// and the JNI lookup fails.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_subscript.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Java enum constants are static final fields, so faw_subway refers to the same Java
			/// object on every read; only the managed wrapper around it is produced or found again
			/// by GetObject.
			/// </summary>
			[global::Android.Runtime.Register ("faw_subway")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSubway {
				get {
					// Whether two reads return the same managed object is decided inside GetObject
					// rather than by this getter, so code that compares icons by managed reference
					// identity depends on GetObject's handling of peers, not on anything here.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_subway.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Because Icon is sealed, every non-null value these getters return has the managed
			/// type Icon exactly, never a subclass.
			/// </summary>
			[global::Android.Runtime.Register ("faw_suitcase")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSuitcase {
				get {
					// The generic argument to GetObject fixes the managed type as Icon, and the
					// descriptor in the key names the Java type FontAwesome$Icon, so both halves
					// of this expression describe the same class and must stay in step.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_suitcase.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Multi-word Java names keep every part: faw_suitcase_rolling splits into faw,
			/// suitcase and rolling, which capitalise to FawSuitcaseRolling.
			/// </summary>
			[global::Android.Runtime.Register ("faw_suitcase_rolling")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSuitcaseRolling {
				get {
					// The descriptor's package path,
					// com/elretia/iconics/typeface/library/fontawesome, belongs to the Java side
					// and does not have to follow the C# namespace Com.Elretia.Typeface; the
					// lookup uses only the path written in this string.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_suitcase_rolling.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Short names follow the same form: the key for faw_sun is faw_sun, a dot, and the
			/// descriptor that every property in this file shares.
			/// </summary>
			[global::Android.Runtime.Register ("faw_sun")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSun {
				get {
					// If the Java field were null, the handle from GetObjectValue would be zero
					// and GetObject would return null rather than throw, so the property type
					// alone does not promise a non-null Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_sun.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The value returned is an Icon, which is both a Java.Lang.Enum and an IIcon, so it
			/// can be handed to code typed against either; as a Java enum constant it also carries
			/// its constant's name and ordinal.
			/// </summary>
			[global::Android.Runtime.Register ("faw_superscript")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSuperscript {
				get {
					// TransferLocalRef fits here because GetObjectValue hands back a fresh local
					// reference that no other code holds; letting GetObject release it keeps
					// repeated reads from piling up local references in the current JNI frame.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_superscript.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The order of properties in this file has no effect on lookup, because each getter
			/// resolves its constant by name alone, so a new constant can be inserted at any
			/// position.
			/// </summary>
			[global::Android.Runtime.Register ("faw_surprise")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSurprise {
				get {
					// Nothing in the getter catches exceptions, so a failure during the field read
					// or the wrapping step reaches whoever read the property.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_surprise.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Renaming the C# property leaves lookups working, since the attribute and the key use
			/// the Java name. Renaming the Java field without editing both strings here breaks only
			/// this property, and only when it is read.
			/// </summary>
			[global::Android.Runtime.Register ("faw_swatchbook")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSwatchbook {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_swatchbook.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// JNI matches field names exactly, so faw_swimmer and faw_swimming_pool are two
			/// unrelated lookups even though they share a prefix; a key cut short at faw_swim would
			/// match neither of them.
			/// </summary>
			[global::Android.Runtime.Register ("faw_swimmer")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSwimmer {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_swimmer.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_swimming_pool")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSwimmingPool {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_swimming_pool.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_synagogue")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSynagogue {
				get {
					// Every getter goes through the same _members object for the read, so that
					// object is the one piece of state all properties in this file share.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_synagogue.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_sync")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSync {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_sync.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The _alt suffix is just part of the Java field name: faw_sync and faw_sync_alt are
			/// two separate constants, and the suffix becomes Alt in FawSyncAlt rather than
			/// selecting a variant of FawSync.
			/// </summary>
			[global::Android.Runtime.Register ("faw_sync_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSyncAlt {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_sync_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Each C# name must be unique within the whole partial Icon class, since a duplicate
			/// property name fails to compile. Two properties may still read the same Java field
			/// without any error.
			/// </summary>
			[global::Android.Runtime.Register ("faw_syringe")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSyringe {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_syringe.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Each property body is identical apart from the Java name, which appears twice, in
			/// the attribute and at the start of the key; when a block is copied, both occurrences
			/// and the C# name need editing.
			/// </summary>
			[global::Android.Runtime.Register ("faw_table")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTable {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_table.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_tablet")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTablet {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tablet.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// faw_tablets differs from faw_tablet only in its final letter, and JNI lookup
			/// compares the whole name, so dropping the s here would quietly return the other
			/// constant instead of failing.
			/// </summary>
			[global::Android.Runtime.Register ("faw_tablets")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTablets {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tablets.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_tablet_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTabletAlt {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tablet_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The three-part name faw_table_tennis maps to FawTableTennis; each capital in the C#
			/// name marks where an underscore stood in the Java name.
			/// </summary>
			[global::Android.Runtime.Register ("faw_table_tennis")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTableTennis {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_table_tennis.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_tachometer_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTachometerAlt {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tachometer_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_tag")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTag {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tag.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Like the tablet pair, FawTag and FawTags return different constants although their
			/// keys differ only by one letter before the dot.
			/// </summary>
			[global::Android.Runtime.Register ("faw_tags")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTags {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tags.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_tape")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTape {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tape.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_tasks")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTasks {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tasks.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_taxi")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTaxi {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_taxi.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_teeth")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTeeth {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_teeth.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_teeth_open")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTeethOpen {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_teeth_open.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_temperature_high")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTemperatureHigh {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_temperature_high.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_temperature_low")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTemperatureLow {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_temperature_low.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_tenge")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTenge {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tenge.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_terminal")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTerminal {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_terminal.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_text_height")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTextHeight {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_text_height.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_text_width")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTextWidth {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_text_width.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Two-letter parts are left as they stand: faw_th becomes FawTh, and the same th part
			/// reappears in faw_th_large and faw_th_list further down.
			/// </summary>
			[global::Android.Runtime.Register ("faw_th")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTh {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_th.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_theater_masks")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTheaterMasks {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_theater_masks.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The thermometer constants that follow are separate fields as far as this code goes;
			/// no getter derives one from another or from faw_thermometer.
			/// </summary>
			[global::Android.Runtime.Register ("faw_thermometer")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawThermometer {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_thermometer.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_thermometer_empty")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawThermometerEmpty {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_thermometer_empty.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_thermometer_full")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawThermometerFull {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_thermometer_full.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_thermometer_half")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawThermometerHalf {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_thermometer_half.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_thermometer_quarter")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawThermometerQuarter {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_thermometer_quarter.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// faw_thermometer_three_quarters splits into four parts after faw and yields
			/// FawThermometerThreeQuarters. It has the longest key in this file but is built the
			/// same way as the others.
			/// </summary>
			[global::Android.Runtime.Register ("faw_thermometer_three_quarters")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawThermometerThreeQuarters {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_thermometer_three_quarters.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_thumbs_down")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawThumbsDown {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_thumbs_down.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_thumbs_up")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawThumbsUp {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_thumbs_up.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_thumbtack")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawThumbtack {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_thumbtack.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_th_large")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawThLarge {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_th_large.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_th_list")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawThList {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_th_list.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_ticket_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTicketAlt {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_ticket_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_times")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTimes {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_times.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_times_circle")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTimesCircle {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_times_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_tint")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTint {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tint.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_tint_slash")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTintSlash {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tint_slash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_tired")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTired {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tired.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// FawToggleOff and FawToggleOn are separate constants; switching between them means
			/// reading the other property, because no state in this class tracks which one is
			/// current.
			/// </summary>
			[global::Android.Runtime.Register ("faw_toggle_off")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawToggleOff {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_toggle_off.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_toggle_on")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawToggleOn {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_toggle_on.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_toilet")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawToilet {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_toilet.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_toilet_paper")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawToiletPaper {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_toilet_paper.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// faw_toilet_paper_slash has faw_toilet and faw_toilet_paper as prefixes, but because
			/// lookup is exact, each of the three keys reaches only its own field.
			/// </summary>
			[global::Android.Runtime.Register ("faw_toilet_paper_slash")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawToiletPaperSlash {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_toilet_paper_slash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_toolbox")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawToolbox {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_toolbox.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_tools")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTools {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tools.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_tooth")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTooth {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tooth.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_torah")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTorah {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_torah.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_torii_gate")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawToriiGate {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_torii_gate.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_tractor")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTractor {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tractor.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_trademark")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTrademark {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_trademark.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_traffic_light")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTrafficLight {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_traffic_light.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_trailer")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTrailer {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_trailer.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_train")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTrain {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_train.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_tram")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTram {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tram.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Like every constant here, the Java object behind faw_transgender lives as long as
			/// the Java Icon class stays loaded; disposing the managed wrapper releases only the
			/// wrapper's own reference, not the enum constant.
			/// </summary>
			[global::Android.Runtime.Register ("faw_transgender")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTransgender {
				get {
					// The field read and the wrapping happen in one expression, so no code runs
					// between them that could throw and leave the local reference unreleased.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_transgender.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}
		}
	}
}
