/*
 * Exposes the constants of the Java enum GoogleMaterial$Icon to C# as static read-only properties,
 * one per Java static field from gmd_drive_folder_upload through gmd_facebook. Every getter
 * follows the same path: it asks the _members accessor for the static field named in its lookup
 * string, takes the JNI handle of the returned reference, and passes it to
 * Java.Lang.Object.GetObject, which returns a managed Icon wrapper. Nothing is stored on the C#
 * side, so each read goes into the Java runtime again. The properties need no call order and share
 * no state other than _members.
 */
using System;
using Android.Runtime;

namespace Com.Elretia.Typeface {
	public sealed partial class GoogleMaterial : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {

			/// <summary>
			/// The Register name is the Java field name that the binding links to this property. It
			/// must match the text before the first dot in the getter's lookup string, or the
			/// attribute and the field actually read would name different fields.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_drive_folder_upload")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdDriveFolderUpload {
				// The getter computes its value on every access and does not cache it. For
				// example, reading GmdDriveFolderUpload three times in a loop makes three separate
				// JNI static field reads, so a caller that needs the icon often can keep the
				// returned Icon in a local variable.
				get {
					// The lookup string splits at the first dot into two parts: the field name
					// gmd_drive_folder_upload and the field's JNI type signature. In the
					// signature, the leading L and the trailing semicolon mark a class type, and
					// the $ separates the nested Icon class from its outer GoogleMaterial class.
					// TransferLocalRef gives GetObject ownership of the local reference, so this
					// code does not release the handle itself.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_drive_folder_upload.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Only this attribute and the lookup string link the Java field name to the C#
			/// property name; no code derives one from the other. gmd_dry becomes GmdDry by
			/// removing the underscores and capitalising each word, and a new entry has to follow
			/// that pattern by hand.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_dry")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdDry {
				get {
					// If the field name or the signature here does not match a field of the loaded
					// Java Icon class, the JNI field lookup fails. The resulting Java error
					// reaches the caller as an exception from this getter, not as a null return.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_dry.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_dry_cleaning shows the multi-word case: its three underscore-separated words
			/// become GmdDryCleaning.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_dry_cleaning")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdDryCleaning {
				get {
					// The signature part after the dot is the same in every lookup string in this
					// class, because each field holds an Icon. Only the field name before the dot
					// changes from one getter to the next.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_dry_cleaning.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// GmdDuo returns a value typed as Icon, so it can be passed without a cast wherever
			/// the IIcon interface that Icon implements is expected.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_duo")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdDuo {
				get {
					// The field belongs to a Java enum, so every read of gmd_duo refers to the
					// same Java constant object. Identity on the Java side therefore stays the
					// same across calls, even though each call goes through GetObject again.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_duo.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_dvr")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdDvr {
				get {
					// gmd_dvr keeps its three-letter word as a single capitalised word, giving
					// GmdDvr rather than an all-capitals form. Callers see only the C# name; the
					// Java side is reached only through the strings in this accessor.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_dvr.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_dynamic_feed")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdDynamicFeed {
				get {
					// The Handle of the reference returned by GetObjectValue is used straight away
					// and never kept in a field. As a result, no JNI reference from this
					// expression lasts beyond it, apart from what GetObject takes ownership of.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_dynamic_feed.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_dynamic_form")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdDynamicForm {
				get {
					// gmd_dynamic_form and gmd_dynamic_feed share a prefix but are separate
					// fields. A getter copied from a neighbouring one must have both its Register
					// text and its lookup string edited, or it will return the neighbour's icon
					// without any error.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_dynamic_form.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_east")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEast {
				get {
					// Under JNI rules, looking up a static field first initialises the Java Icon
					// class if that has not happened yet. So the first access to any of these
					// properties, for example GmdEast, can take longer than later ones.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_east.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_eco")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEco {
				get {
					// Short names such as gmd_eco keep the gmd_ prefix in both the Register
					// attribute and the lookup string; the prefix becomes Gmd in the property
					// name.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_eco.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_edit")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEdit {
				get {
					// GmdEdit, GmdEditAttributes, GmdEditLocation, GmdEditOff and GmdEditRoad each
					// read their own Java field. Nothing here connects them, so a variant such as
					// gmd_edit_off is not built from gmd_edit at runtime.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_edit.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_edit_attributes")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEditAttributes {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_edit_attributes.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_edit_location")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEditLocation {
				get {
					// gmd_edit_location is resolved only when this getter runs; the C# compiler
					// treats the lookup string as plain text. A misspelling therefore compiles
					// without error and shows up only on the first read.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_edit_location.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_edit_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEditOff {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_edit_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_edit_road")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEditRoad {
				get {
					// The property has no setter. The underlying Java field is an enum constant,
					// and this binding offers no way to assign it from C#.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_edit_road.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_eject")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEject {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_eject.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_elderly")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdElderly {
				get {
					// These getters take no input, so the only possible failures are the JNI field
					// read and the creation of the wrapper; there is no argument to check.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_elderly.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_electrical_services")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdElectricalServices {
				get {
					// gmd_electrical_services and gmd_electric_bike differ by only a few letters
					// in their field names. The two getters must keep those letters exactly as
					// they are, because the lookup is an exact name match.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_electrical_services.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_electric_bike")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdElectricBike {
				get {
					// The gmd_electric_ group (bike, car, moped, rickshaw, scooter) differs only
					// in the word after the prefix. A typo in that word inside the lookup string
					// cannot be caught at compile time.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_electric_bike.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_electric_car")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdElectricCar {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_electric_car.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_electric_moped")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdElectricMoped {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_electric_moped.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_electric_rickshaw")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdElectricRickshaw {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_electric_rickshaw.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_electric_scooter")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdElectricScooter {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_electric_scooter.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_elevator")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdElevator {
				get {
					// GmdElevator shows that the order of properties in this listing does not
					// affect which field each one reads, because every lookup goes by name.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_elevator.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_email")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEmail {
				get {
					// The getter returns a fresh Java.Lang.Object-based wrapper for the reference.
					// Callers compare icons through the returned objects, not through any C#-side
					// enum value, since the type is a class bound to Java.Lang.Enum.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_email.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_emoji_emotions")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEmojiEmotions {
				get {
					// There are nine gmd_emoji_ fields, from emotions to transportation, and all
					// are named the same way. For example, gmd_emoji_food_beverage becomes
					// GmdEmojiFoodBeverage, with every word after the prefix capitalised.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_emoji_emotions.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_emoji_events")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEmojiEvents {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_emoji_events.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_emoji_flags")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEmojiFlags {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_emoji_flags.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_emoji_food_beverage")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEmojiFoodBeverage {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_emoji_food_beverage.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_emoji_nature")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEmojiNature {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_emoji_nature.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_emoji_objects")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEmojiObjects {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_emoji_objects.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_emoji_people")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEmojiPeople {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_emoji_people.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_emoji_symbols")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEmojiSymbols {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_emoji_symbols.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_emoji_transportation")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEmojiTransportation {
				get {
					// gmd_emoji_transportation is the last of the emoji entries. Like the others,
					// it resolves its field on every call rather than once for the group.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_emoji_transportation.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_engineering")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEngineering {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_engineering.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_enhanced_encryption")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEnhancedEncryption {
				get {
					// gmd_enhanced_encryption and gmd_enhance_photo_translate are different words,
					// enhanced and enhance. Each property's string has to keep its own form for
					// the field to be found.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_enhanced_encryption.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_enhance_photo_translate")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEnhancePhotoTranslate {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_enhance_photo_translate.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_equalizer")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEqualizer {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_equalizer.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_error")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdError {
				get {
					// Despite its name, GmdError has nothing to do with error handling. It returns
					// an Icon like every other getter here, and failures while reading it still
					// arrive as exceptions, never as this value.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_error.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_error_outline")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdErrorOutline {
				get {
					// gmd_error_outline is a separate field from gmd_error. The suffix is part of
					// the Java field name, not a style option applied to the same icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_error_outline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_escalator")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEscalator {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_escalator.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_escalator_warning")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEscalatorWarning {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_escalator_warning.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_euro")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEuro {
				get {
					// GmdEuro and GmdEuroSymbol read two distinct fields, gmd_euro and
					// gmd_euro_symbol. Changing one lookup string does not affect the other
					// property.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_euro.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_euro_symbol")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEuroSymbol {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_euro_symbol.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_event")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEvent {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_event.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_event_available")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEventAvailable {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_event_available.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_event_busy")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEventBusy {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_event_busy.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_event_note")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEventNote {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_event_note.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_event_seat")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEventSeat {
				get {
					// The five gmd_event entries each name their own field. A new variant added to
					// the Java enum is not visible here until a matching property with its own
					// Register name and lookup string is written.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_event_seat.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_ev_station")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdEvStation {
				get {
					// gmd_ev_station becomes GmdEvStation: the two-letter word ev is capitalised
					// as Ev, the same rule used for longer words.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_ev_station.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_exit_to_app")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdExitToApp {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_exit_to_app.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_expand")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdExpand {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_expand.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_expand_less")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdExpandLess {
				get {
					// gmd_expand_less and gmd_expand_more name two separate fields alongside
					// gmd_expand. The C# names differ only in their last word, so a mistake is
					// easy to miss when reading.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_expand_less.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_expand_more")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdExpandMore {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_expand_more.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_explicit")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdExplicit {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_explicit.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_explore")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdExplore {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_explore.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_explore_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdExploreOff {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_explore_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_exposure")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdExposure {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_exposure.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_exposure_minus_1")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdExposureMinus1 {
				get {
					// A trailing number is kept as it is: gmd_exposure_minus_1 becomes
					// GmdExposureMinus1, with no separator between the word and the digit in the
					// C# name.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_exposure_minus_1.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_exposure_minus_2")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdExposureMinus2 {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_exposure_minus_2.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_exposure_neg_1")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdExposureNeg1 {
				get {
					// gmd_exposure_neg_1 is a different Java field from gmd_exposure_minus_1. Each
					// property reads only the field named in its own string, whatever the names
					// suggest.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_exposure_neg_1.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_exposure_neg_2")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdExposureNeg2 {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_exposure_neg_2.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_exposure_plus_1")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdExposurePlus1 {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_exposure_plus_1.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_exposure_plus_2")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdExposurePlus2 {
				get {
					// gmd_exposure_plus_2 follows the same digit rule, giving GmdExposurePlus2.
					// Editing the digit in the lookup string without also editing the Register
					// name would leave the attribute and the read field out of step.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_exposure_plus_2.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_exposure_zero")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdExposureZero {
				get {
					// gmd_exposure_zero spells its number as a word, so its C# name,
					// GmdExposureZero, contains no digit, unlike the neighbouring exposure
					// entries.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_exposure_zero.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_extension")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdExtension {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_extension.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_face")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFace {
				get {
					// gmd_face and gmd_facebook share a prefix, but each lookup is an exact
					// field-name match, so one is never returned in place of the other.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_face.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_facebook")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdFacebook {
				get {
					// gmd_facebook is the last field in this listing. Its getter works like all
					// the others: look up the field, take its handle, transfer the local reference
					// to GetObject, and return the Icon wrapper.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue ("gmd_facebook.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		}
	}
}
