/*
 * Exposes a run of constants of the Java enum Icon, nested in the GoogleMaterial peer, as static
 * read-only C# properties on the managed Icon class, which derives from Java.Lang.Enum and
 * implements IIcon. Each getter builds a lookup key from one Java field name plus the JNI type
 * descriptor of Icon. It passes that key to the shared _members static-field accessor to read the
 * field through JNI, then wraps the returned local reference in a typed managed Icon. The getters
 * keep no state of their own and cache nothing, so every property read goes back to the Java
 * runtime. They do not depend on each other and may be called in any order.
 */
using Android.Runtime;

namespace Com.Elretia.Typeface {
	public sealed partial class GoogleMaterial : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {
			/// <summary>
			/// The Register attribute links this C# property to the Java static field
			/// gmd_local_atm. The name in the attribute and the text before the dot in __id must
			/// stay the same, or the two disagree about which field this property stands for.
			/// </summary>
			[Register ("gmd_local_atm")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalAtm {
				// Only a getter is declared, because the value comes from a Java enum constant; C#
				// callers can read it but have no way to replace it.
				get {
					// The key is the Java field name, a dot, then the field's JNI type descriptor:
					// L, the slash-separated class name, and a closing semicolon. The $ marks Icon
					// as a class nested inside GoogleMaterial.
					const string __id = "gmd_local_atm.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					// GetObjectValue finds the static field named by the key and reads it through
					// JNI. It returns a JNI object reference, not a managed object, which is why
					// the next line has to wrap it.
					var __v = _members.StaticFields.GetObjectValue (__id);
					// TransferLocalRef gives the local reference held in __v to the new wrapper,
					// which then owns it and releases it. So the getter does not dispose __v, and
					// __v must not be used after this call.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// This follows the same three steps as the property above. Only the field name
			/// differs, and it has to be changed in both the attribute and the key.
			/// </summary>
			[Register ("gmd_local_attraction")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalAttraction {
				get {
					// The text after the dot is the same in every getter here, because every field
					// read has the type Icon. Only the field name before the dot varies from one
					// getter to the next.
					const string __id = "gmd_local_attraction.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					// The field is looked up by string at run time. A misspelled name here still
					// compiles, and fails only when this getter is first read.
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Because Icon is a Java enum, the field holds a constant that Java creates
					// once when the class loads. Repeated reads reach that same Java object, even
					// though each read fetches a fresh local reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_local_bar")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalBar {
				get {
					// The Java package named in this descriptor is not the C# namespace
					// Com.Elretia.Typeface. The key has to follow the Java class, so renaming the
					// C# namespace leaves every key unchanged.
					const string __id = "gmd_local_bar.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					// _members is the only state these getters share; each call passes it nothing
					// but the key string.
					var __v = _members.StaticFields.GetObjectValue (__id);
					// GetObject is generic over Icon, so callers receive a typed wrapper and need
					// no cast.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The Java name gmd_local_cafe becomes the C# name GmdLocalCafe: underscores are
			/// dropped, each word is capitalized, and the prefix gmd turns into Gmd.
			/// </summary>
			[Register ("gmd_local_cafe")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalCafe {
				get {
					const string __id = "gmd_local_cafe.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The getter passes the raw handle from __v to the wrapper; __v is not touched
					// afterwards, which lets ownership move cleanly.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// A name of four words maps the same way: gmd_local_car_wash becomes GmdLocalCarWash.
			/// </summary>
			[Register ("gmd_local_car_wash")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalCarWash {
				get {
					const string __id = "gmd_local_car_wash.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					// Nothing is stored between calls, so each access makes one JNI field read. A
					// caller that needs the value many times can keep the Icon it gets back.
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The Java name goes into both the attribute and the key. The C# identifier
			/// GmdLocalConvenienceStore only has to be a valid and unique property name.
			/// </summary>
			[Register ("gmd_local_convenience_store")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalConvenienceStore {
				get {
					// The key is a const, so the string is fixed at compile time and nothing is
					// concatenated at run time.
					const string __id = "gmd_local_convenience_store.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Adding another constant means copying this block, then changing the attribute, the
			/// key prefix and the property name together.
			/// </summary>
			[Register ("gmd_local_dining")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalDining {
				get {
					const string __id = "gmd_local_dining.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					// The field read happens on each access, not when the class is loaded, so no
					// JNI work runs until some code reads this property.
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_local_drink is looked up by its own name, separately from gmd_local_dining
			/// above; the order of properties in this file has no effect on any lookup.
			/// </summary>
			[Register ("gmd_local_drink")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalDrink {
				get {
					const string __id = "gmd_local_drink.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The result carries the type GoogleMaterial.Icon, which also implements
					// IIcon, so it can be passed wherever that interface is expected.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// A name of five words maps the same way: gmd_local_fire_department becomes
			/// GmdLocalFireDepartment.
			/// </summary>
			[Register ("gmd_local_fire_department")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalFireDepartment {
				get {
					const string __id = "gmd_local_fire_department.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Ownership of the local reference passes here, as in every getter, so none of
					// them leaves a JNI local reference for the caller to free.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_local_florist")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalFlorist {
				get {
					const string __id = "gmd_local_florist.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The prefix gmd is kept as Gmd in every C# name, so all these properties sort and
			/// group together in IntelliSense.
			/// </summary>
			[Register ("gmd_local_gas_station")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalGasStation {
				get {
					const string __id = "gmd_local_gas_station.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					// The key must match the Java field exactly, including case and underscores;
					// gmd_local_gas_station and gmd_localgas_station would be different fields.
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_local_grocery_store")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalGroceryStore {
				get {
					const string __id = "gmd_local_grocery_store.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Each property reaches one distinct Java field; no two getters in this file share a
			/// key.
			/// </summary>
			[Register ("gmd_local_hospital")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalHospital {
				get {
					const string __id = "gmd_local_hospital.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					// If the Java enum drops this constant, this line still compiles, but the read
					// fails at run time when the field cannot be found.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_local_hotel")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalHotel {
				get {
					const string __id = "gmd_local_hotel.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_local_laundry_service becomes GmdLocalLaundryService; the second word is
			/// capitalized even though the Java name is all lower case.
			/// </summary>
			[Register ("gmd_local_laundry_service")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalLaundryService {
				get {
					const string __id = "gmd_local_laundry_service.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// This property and the others run on whatever thread reads them; the getter itself
			/// does no locking.
			/// </summary>
			[Register ("gmd_local_library")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalLibrary {
				get {
					const string __id = "gmd_local_library.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The attribute name gmd_local_mall must stay in step with the key below. A change to
			/// only one of them leaves the metadata and the actual lookup pointing at different
			/// fields.
			/// </summary>
			[Register ("gmd_local_mall")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalMall {
				get {
					const string __id = "gmd_local_mall.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The wrapper class is Icon itself, not a base type, because GetObject is given the
			/// most specific type the field holds.
			/// </summary>
			[Register ("gmd_local_movies")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalMovies {
				get {
					const string __id = "gmd_local_movies.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_local_offer follows the usual mapping, to GmdLocalOffer.
			/// </summary>
			[Register ("gmd_local_offer")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalOffer {
				get {
					const string __id = "gmd_local_offer.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// A getter with this shape exists for every constant exposed here; keeping the shape
			/// identical lets any one of them be checked against the others.
			/// </summary>
			[Register ("gmd_local_parking")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalParking {
				get {
					const string __id = "gmd_local_parking.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The key below and the attribute above carry the same name, gmd_local_pharmacy.
			/// </summary>
			[Register ("gmd_local_pharmacy")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalPharmacy {
				get {
					const string __id = "gmd_local_pharmacy.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The field is read straight from the enum class, so a C# caller sees the same
			/// constant that Java code using this enum sees.
			/// </summary>
			[Register ("gmd_local_phone")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalPhone {
				get {
					const string __id = "gmd_local_phone.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_local_pizza maps to GmdLocalPizza.
			/// </summary>
			[Register ("gmd_local_pizza")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalPizza {
				get {
					const string __id = "gmd_local_pizza.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_local_play is a separate field from gmd_local_playlist-style names, because
			/// lookup matches the whole name, not a prefix.
			/// </summary>
			[Register ("gmd_local_play")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalPlay {
				get {
					const string __id = "gmd_local_play.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_local_police maps to GmdLocalPolice.
			/// </summary>
			[Register ("gmd_local_police")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalPolice {
				get {
					const string __id = "gmd_local_police.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_local_post_office becomes GmdLocalPostOffice, with each of its four words
			/// capitalized.
			/// </summary>
			[Register ("gmd_local_post_office")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalPostOffice {
				get {
					const string __id = "gmd_local_post_office.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_local_printshop and gmd_local_print_shop below are two different Java fields.
			/// They get two C# properties that differ only in the case of S: GmdLocalPrintshop and
			/// GmdLocalPrintShop.
			/// </summary>
			[Register ("gmd_local_printshop")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalPrintshop {
				get {
					// The key has no underscore between print and shop; it reads a different field
					// from the key two properties down.
					const string __id = "gmd_local_printshop.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Because C# names are case sensitive, GmdLocalPrintShop does not clash with
			/// GmdLocalPrintshop above. Taking out either block leaves the other one working.
			/// </summary>
			[Register ("gmd_local_print_shop")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalPrintShop {
				get {
					// The underscore in this key is what picks gmd_local_print_shop rather than
					// gmd_local_printshop.
					const string __id = "gmd_local_print_shop.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_local_restaurant maps to GmdLocalRestaurant.
			/// </summary>
			[Register ("gmd_local_restaurant")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalRestaurant {
				get {
					const string __id = "gmd_local_restaurant.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_local_see maps to GmdLocalSee.
			/// </summary>
			[Register ("gmd_local_see")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalSee {
				get {
					const string __id = "gmd_local_see.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_local_shipping maps to GmdLocalShipping.
			/// </summary>
			[Register ("gmd_local_shipping")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalShipping {
				get {
					const string __id = "gmd_local_shipping.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_local_taxi is the last of the gmd_local_ names here; the gmd_location_ names
			/// that follow map the same way.
			/// </summary>
			[Register ("gmd_local_taxi")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocalTaxi {
				get {
					const string __id = "gmd_local_taxi.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_location_city becomes GmdLocationCity.
			/// </summary>
			[Register ("gmd_location_city")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocationCity {
				get {
					const string __id = "gmd_location_city.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_location_disabled becomes GmdLocationDisabled.
			/// </summary>
			[Register ("gmd_location_disabled")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocationDisabled {
				get {
					const string __id = "gmd_location_disabled.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_location_history becomes GmdLocationHistory.
			/// </summary>
			[Register ("gmd_location_history")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocationHistory {
				get {
					const string __id = "gmd_location_history.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_location_off and gmd_location_on below are separate constants with separate
			/// fields and getters.
			/// </summary>
			[Register ("gmd_location_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocationOff {
				get {
					const string __id = "gmd_location_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_location_on becomes GmdLocationOn.
			/// </summary>
			[Register ("gmd_location_on")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocationOn {
				get {
					const string __id = "gmd_location_on.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_location_pin becomes GmdLocationPin.
			/// </summary>
			[Register ("gmd_location_pin")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocationPin {
				get {
					const string __id = "gmd_location_pin.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_location_searching becomes GmdLocationSearching.
			/// </summary>
			[Register ("gmd_location_searching")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLocationSearching {
				get {
					const string __id = "gmd_location_searching.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// A name of two words maps to GmdLock. The longer names gmd_lock_clock, gmd_lock_open
			/// and gmd_lock_outline that follow are distinct fields, not variants of this one.
			/// </summary>
			[Register ("gmd_lock")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLock {
				get {
					const string __id = "gmd_lock.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_lock_clock becomes GmdLockClock.
			/// </summary>
			[Register ("gmd_lock_clock")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLockClock {
				get {
					const string __id = "gmd_lock_clock.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_lock_open becomes GmdLockOpen.
			/// </summary>
			[Register ("gmd_lock_open")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLockOpen {
				get {
					const string __id = "gmd_lock_open.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_lock_outline becomes GmdLockOutline.
			/// </summary>
			[Register ("gmd_lock_outline")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLockOutline {
				get {
					const string __id = "gmd_lock_outline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_login becomes GmdLogin.
			/// </summary>
			[Register ("gmd_login")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLogin {
				get {
					const string __id = "gmd_login.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_logout becomes GmdLogout.
			/// </summary>
			[Register ("gmd_logout")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLogout {
				get {
					const string __id = "gmd_logout.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_looks becomes GmdLooks.
			/// </summary>
			[Register ("gmd_looks")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLooks {
				get {
					const string __id = "gmd_looks.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// A digit word stays a digit: gmd_looks_3 becomes GmdLooks3, while gmd_looks_one
			/// further down becomes GmdLooksOne. They are different fields.
			/// </summary>
			[Register ("gmd_looks_3")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLooks3 {
				get {
					// The digit 3 is part of the Java field name and must appear exactly as
					// written in the key.
					const string __id = "gmd_looks_3.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_looks_4 becomes GmdLooks4.
			/// </summary>
			[Register ("gmd_looks_4")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLooks4 {
				get {
					const string __id = "gmd_looks_4.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_looks_5 becomes GmdLooks5.
			/// </summary>
			[Register ("gmd_looks_5")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLooks5 {
				get {
					const string __id = "gmd_looks_5.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_looks_6 becomes GmdLooks6.
			/// </summary>
			[Register ("gmd_looks_6")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLooks6 {
				get {
					const string __id = "gmd_looks_6.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_looks_one becomes GmdLooksOne.
			/// </summary>
			[Register ("gmd_looks_one")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLooksOne {
				get {
					const string __id = "gmd_looks_one.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_looks_two becomes GmdLooksTwo.
			/// </summary>
			[Register ("gmd_looks_two")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLooksTwo {
				get {
					const string __id = "gmd_looks_two.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_loop becomes GmdLoop.
			/// </summary>
			[Register ("gmd_loop")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLoop {
				get {
					const string __id = "gmd_loop.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_loupe becomes GmdLoupe.
			/// </summary>
			[Register ("gmd_loupe")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLoupe {
				get {
					const string __id = "gmd_loupe.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_low_priority becomes GmdLowPriority.
			/// </summary>
			[Register ("gmd_low_priority")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLowPriority {
				get {
					const string __id = "gmd_low_priority.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_loyalty becomes GmdLoyalty.
			/// </summary>
			[Register ("gmd_loyalty")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLoyalty {
				get {
					const string __id = "gmd_loyalty.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_luggage becomes GmdLuggage.
			/// </summary>
			[Register ("gmd_luggage")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLuggage {
				get {
					const string __id = "gmd_luggage.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_lunch_dining becomes GmdLunchDining.
			/// </summary>
			[Register ("gmd_lunch_dining")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdLunchDining {
				get {
					const string __id = "gmd_lunch_dining.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_mail becomes GmdMail.
			/// </summary>
			[Register ("gmd_mail")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMail {
				get {
					const string __id = "gmd_mail.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_mail_outline becomes GmdMailOutline.
			/// </summary>
			[Register ("gmd_mail_outline")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMailOutline {
				get {
					const string __id = "gmd_mail_outline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_map becomes GmdMap.
			/// </summary>
			[Register ("gmd_map")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMap {
				get {
					const string __id = "gmd_map.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_maps_ugc becomes GmdMapsUgc, with only the first letter of the last word
			/// capitalized.
			/// </summary>
			[Register ("gmd_maps_ugc")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMapsUgc {
				get {
					const string __id = "gmd_maps_ugc.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_margin becomes GmdMargin.
			/// </summary>
			[Register ("gmd_margin")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMargin {
				get {
					const string __id = "gmd_margin.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_markunread, with no underscore, maps to GmdMarkunread. It is a separate field
			/// from gmd_mark_as_unread below.
			/// </summary>
			[Register ("gmd_markunread")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMarkunread {
				get {
					const string __id = "gmd_markunread.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_markunread_mailbox becomes GmdMarkunreadMailbox, keeping markunread as a single
			/// word.
			/// </summary>
			[Register ("gmd_markunread_mailbox")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMarkunreadMailbox {
				get {
					const string __id = "gmd_markunread_mailbox.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_mark_as_unread becomes GmdMarkAsUnread; its name does not collide with
			/// GmdMarkunread above.
			/// </summary>
			[Register ("gmd_mark_as_unread")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMarkAsUnread {
				get {
					const string __id = "gmd_mark_as_unread.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_mark_chat_read becomes GmdMarkChatRead.
			/// </summary>
			[Register ("gmd_mark_chat_read")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMarkChatRead {
				get {
					const string __id = "gmd_mark_chat_read.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					// As in every getter above, the returned Icon owns the local reference that
					// was read just before, so nothing is left for the caller to release.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}
		}
	}
}
