/*
 * Exposes a run of named icon constants from a Java class to C#, each as a public static read-only
 * property on the nested Icon type of the partial FontAwesome class. Every getter does the same
 * two steps. It asks _members.StaticFields for a Java static field, using one key string that
 * holds the field name and its JNI type signature. It then passes the returned local reference to
 * Java.Lang.Object.GetObject, which yields the managed Icon wrapper. Nothing is cached on the
 * managed side, so each read crosses into the Java runtime again, and no getter calls another, so
 * they can be read in any order.
 */
namespace Com.Elretia.Typeface {
	partial class FontAwesome {
		public sealed partial class Icon {
			/// <summary>
			/// The Register name must equal the text before the dot in the getter's key string,
			/// because both name the same Java static field, faw_file_pdf.
			/// </summary>
			[global::Android.Runtime.Register ("faw_file_pdf")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFilePdf {
				get {
					// The key splits at the dot into the field name faw_file_pdf and the JNI
					// signature after it, where L and the closing semicolon mark an object type
					// and the dollar sign marks the nested Icon class.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_file_pdf.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_file_powerpoint")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFilePowerpoint {
				get {
					// TransferLocalRef hands ownership of the local JNI reference to GetObject,
					// which releases it once the wrapper is found or built, so the getter must not
					// use that handle afterwards.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_file_powerpoint.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_file_prescription")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFilePrescription {
				get {
					// If the Java field holds null, the handle is zero and GetObject returns null,
					// so callers of FawFilePrescription should be ready for a null Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_file_prescription.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_file_signature")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFileSignature {
				get {
					// Each read of FawFileSignature performs a fresh JNI static-field fetch, so
					// callers that use the icon repeatedly can keep the returned object in a
					// local.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_file_signature.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_file_upload")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFileUpload {
				get {
					// If the name or signature in the key does not match a static field on the
					// Java class, the lookup throws rather than returning null, so a typo here
					// only shows when the property is first read.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_file_upload.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_file_video")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFileVideo {
				get {
					// The generic argument fixes the managed wrapper type, so GetObject returns
					// Icon rather than a plain Java.Lang.Object and callers of FawFileVideo need
					// no cast.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_file_video.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_file_word")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFileWord {
				get {
					// Field IDs resolved through _members.StaticFields are kept after first use,
					// so later reads of FawFileWord skip the name lookup and only fetch the
					// field's value.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_file_word.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_fill")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFill {
				get {
					// FawFill is the Pascal-case form of faw_fill, but the key string, not the
					// property name, decides which Java field is read.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_fill.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_fill_drip")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFillDrip {
				get {
					// GetObject may hand back a managed peer already registered for the same Java
					// object, so do not rely either way on whether two reads of FawFillDrip yield
					// the same wrapper instance.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_fill_drip.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_film")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFilm {
				get {
					// There is no setter, and the Java field is only read here, so this property
					// cannot change which object faw_film holds.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_film.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_filter")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFilter {
				get {
					// The signature part of the key uses the Java package path with slashes, which
					// differs from the C# namespace Com.Elretia.Typeface, and only the Java path
					// resolves.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_filter.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_fingerprint")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFingerprint {
				get {
					// No Icon instance is needed before reading FawFingerprint. Looking up a
					// static field ID through JNI initializes the Java class if it has not been
					// initialized yet.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_fingerprint.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_fire")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFire {
				get {
					// Because class initialization happens on the first static field lookup, the
					// first of these getters to be read may be slower than later ones.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_fire.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_fire_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFireAlt {
				get {
					// FawFireAlt and FawFire read separate fields, faw_fire_alt and faw_fire. The
					// suffix is part of the Java field name, so the two keys must stay distinct.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_fire_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_fire_extinguisher")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFireExtinguisher {
				get {
					// The returned wrapper holds its own global reference, apart from the released
					// local one, so the Icon stays usable after this getter returns.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_fire_extinguisher.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_first_aid")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFirstAid {
				get {
					// To add an icon property, copy this pattern exactly: the Register name, the
					// Pascal-case property name, and a key made of the same field name, a dot and
					// the unchanged Icon signature.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_first_aid.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_fish")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFish {
				get {
					// .Handle unwraps the object reference returned by GetObjectValue into the raw
					// pointer that GetObject takes. Ownership of that reference still passes
					// according to the TransferLocalRef flag.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_fish.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_fist_raised")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFistRaised {
				get {
					// A Java exception raised during the field read surfaces as a managed
					// exception from this getter, so reading FawFistRaised can throw.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_fist_raised.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_flag")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFlag {
				get {
					// The key and the Register name both use faw_flag, so renaming the Java field
					// means changing both strings together.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_flag.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_flag_checkered")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFlagCheckered {
				get {
					// The underscore-separated Java name maps to FawFlagCheckered by dropping the
					// underscores and capitalizing each part. Apply the reverse mapping when
					// adding a property.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_flag_checkered.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_flag_usa")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFlagUsa {
				get {
					// Only the managed name changes case, as usa becomes Usa. The key keeps the
					// lowercase Java spelling, since JNI field lookup is case-sensitive.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_flag_usa.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_flask")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFlask {
				get {
					// The reference goes straight from the field read into GetObject with no local
					// variable, so only one call owns it at a time.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_flask.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_flushed")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFlushed {
				get {
					// The signature shows that the field's declared Java type is the Icon class
					// itself, and GetObject wraps it as the matching managed Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_flushed.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_folder")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFolder {
				get {
					// faw_folder is a prefix of faw_folder_minus, faw_folder_open and
					// faw_folder_plus, but JNI matches whole names, so each key selects exactly
					// one field.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_folder.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_folder_minus")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFolderMinus {
				get {
					// JNI compares the signature after the dot with the field's declared type, so
					// a field with the right name but another type fails the lookup.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_folder_minus.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_folder_open")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFolderOpen {
				get {
					// Reading this property and FawFolder in turn makes two separate JNI fetches.
					// Read order does not matter, because the getters share nothing except cached
					// field IDs.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_folder_open.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_folder_plus")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFolderPlus {
				get {
					// Same pattern as its neighbours; the key differs only in the field name
					// faw_folder_plus.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_folder_plus.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_font")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFont {
				get {
					// The Register attribute ties FawFont back to the Java field faw_font for the
					// binding runtime. The lookup in this getter does not use it and relies on the
					// key string alone.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_font.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_font_awesome_logo_full")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFontAwesomeLogoFull {
				get {
					// Longer names follow the same rule: faw_font_awesome_logo_full becomes
					// FawFontAwesomeLogoFull, with every underscore-separated part capitalized.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_font_awesome_logo_full.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_football_ball")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFootballBall {
				get {
					// Each getter stands alone, so removing FawFootballBall affects no other
					// property.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_football_ball.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_forward")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawForward {
				get {
					// The key is a compile-time constant, so building it costs nothing at read
					// time. The cost of a read is the JNI call and the wrapping.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_forward.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_frog")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFrog {
				get {
					// The getter takes no input, so its result depends only on the current value
					// of the Java field faw_frog.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_frog.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_frown")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFrown {
				get {
					// If Java code assigns a new object to faw_frown, the next read returns that
					// object, since the managed side keeps no copy of the earlier one.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_frown.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_frown_open")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFrownOpen {
				get {
					// This getter reads faw_frown_open, a separate field from the one FawFrown
					// reads. Swapping the two keys would swap the icons the two properties return,
					// with no error raised.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_frown_open.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_funnel_dollar")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFunnelDollar {
				get {
					// The L prefix and trailing semicolon in the signature are required JNI syntax
					// for an object type. Dropping either makes the lookup fail on the first read.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_funnel_dollar.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_futbol")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawFutbol {
				get {
					// FawFutbol and FawFootballBall read two different fields. Nothing here ties
					// them together, so each returns whatever its own Java field holds.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_futbol.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_gamepad")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGamepad {
				get {
					// Callers get an Icon wrapper whose calls go to the Java object. The getter
					// adds no behaviour of its own.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_gamepad.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_gas_pump")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGasPump {
				get {
					// The two parts gas and pump map to GasPump, and the leading faw becomes Faw,
					// a prefix shared by every property in this run.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_gas_pump.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_gavel")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGavel {
				get {
					// The reference passed to GetObject is local to the current JNI frame. Because
					// TransferLocalRef releases it, repeated reads do not pile up local
					// references.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_gavel.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_gem")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGem {
				get {
					// Same two-step read as above, for the field faw_gem.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_gem.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_genderless")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGenderless {
				get {
					// The property is public and static, so any code can read it without a
					// FontAwesome instance. The class nesting only sets its full name,
					// FontAwesome.Icon.FawGenderless.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_genderless.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_ghost")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGhost {
				get {
					// Inside the signature, FontAwesome$Icon is the binary name of a nested Java
					// class. Writing a dot in place of the dollar sign would not resolve.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_ghost.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_gift")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGift {
				get {
					// FawGift and FawGifts differ by one letter in both their names and their
					// keys. The trailing s is part of the field name faw_gifts that the next
					// getter reads.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_gift.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_gifts")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGifts {
				get {
					// This getter reads faw_gifts, not faw_gift. Comparing the key text with the
					// Register name confirms the pairing.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_gifts.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_glasses")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGlasses {
				get {
					// The properties are not in strict alphabetical order, since faw_glasses comes
					// before faw_glass_cheers. When editing, search by name rather than by
					// position.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_glasses.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_glass_cheers")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGlassCheers {
				get {
					// Although it sits after FawGlasses, this getter reads faw_glass_cheers.
					// Position in the file has no effect on which field a property reads.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_glass_cheers.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_glass_martini")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGlassMartini {
				get {
					// The getter returns GetObject's result unchanged, with no null check or
					// conversion, so whatever the wrapper lookup yields reaches the caller.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_glass_martini.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_glass_martini_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGlassMartiniAlt {
				get {
					// This name adds the part alt to the name FawGlassMartini reads. The part maps
					// to Alt in the managed name, as in FawFireAlt and FawGrinAlt.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_glass_martini_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_glass_whiskey")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGlassWhiskey {
				get {
					// Each getter is a single return statement, and it changes no managed state
					// apart from the peer lookup inside GetObject.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_glass_whiskey.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_globe")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGlobe {
				get {
					// faw_globe is followed by four properties whose names add a region part. All
					// five read separate Java fields.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_globe.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_globe_africa")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGlobeAfrica {
				get {
					// The part africa becomes Africa in the managed name, while the key keeps the
					// Java spelling.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_globe_africa.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_globe_americas")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGlobeAmericas {
				get {
					// One read makes one JNI call for the value plus one wrapping step. The globe
					// properties are not batched together.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_globe_americas.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_globe_asia")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGlobeAsia {
				get {
					// Same read as the other globe properties, for the field faw_globe_asia.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_globe_asia.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_globe_europe")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGlobeEurope {
				get {
					// Last of the globe group. Like the others, it returns the Java field's
					// current object each time it is read.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_globe_europe.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_golf_ball")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGolfBall {
				get {
					// The Register string and the key prefix are both faw_golf_ball. Keeping them
					// in step is the only invariant this getter needs.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_golf_ball.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_gopuram")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGopuram {
				get {
					// A single part after faw, here gopuram, maps to one capitalized word in
					// FawGopuram.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_gopuram.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_graduation_cap")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGraduationCap {
				get {
					// GetObjectValue reads a static field, so no Icon instance is passed, and the
					// value belongs to the Java class rather than to any object.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_graduation_cap.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_greater_than")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGreaterThan {
				get {
					// Parts that form a phrase, greater and than, are joined with no separator in
					// FawGreaterThan, while the key keeps the underscores.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_greater_than.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_greater_than_equal")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGreaterThanEqual {
				get {
					// This key shares the prefix faw_greater_than with the property above but
					// names a separate field, since JNI does not match on prefixes.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_greater_than_equal.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_grimace")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGrimace {
				get {
					// Same two-step read, for the field faw_grimace.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_grimace.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_grin")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGrin {
				get {
					// faw_grin heads eleven properties, FawGrin through FawGrinTongueSquint, and
					// each reads its own field named faw_grin plus a suffix.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_grin.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_grin_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGrinAlt {
				get {
					// The suffix alt maps to Alt, giving FawGrinAlt for the field faw_grin_alt.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_grin_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_grin_beam")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGrinBeam {
				get {
					// This getter reads faw_grin_beam. The next property reads a field whose name
					// extends this one.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_grin_beam.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_grin_beam_sweat")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGrinBeamSweat {
				get {
					// The three parts after faw are grin, beam and sweat, so the managed name adds
					// Sweat to FawGrinBeam. The two keys differ only in that suffix.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_grin_beam_sweat.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_grin_hearts")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGrinHearts {
				get {
					// Same two-step read, for the field faw_grin_hearts.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_grin_hearts.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_grin_squint")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGrinSquint {
				get {
					// This getter reads faw_grin_squint. The next property's key adds the part
					// tears to this name.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_grin_squint.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_grin_squint_tears")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGrinSquintTears {
				get {
					// The parts squint and tears are joined as SquintTears, and the key keeps
					// faw_grin_squint_tears with its underscores.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_grin_squint_tears.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_grin_stars")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGrinStars {
				get {
					// Same two-step read, for the field faw_grin_stars.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_grin_stars.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_grin_tears")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGrinTears {
				get {
					// This key has no squint part, so the getter reads faw_grin_tears, not the
					// field FawGrinSquintTears reads.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_grin_tears.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_grin_tongue")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGrinTongue {
				get {
					// This getter reads faw_grin_tongue. The next property's key adds squint to
					// this name.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_grin_tongue.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("faw_grin_tongue_squint")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawGrinTongueSquint {
				get {
					// This is the last property in this part of Icon. A property added after it
					// must go inside the same class braces to become a member of FontAwesome.Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_grin_tongue_squint.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}
		}
	}
}
