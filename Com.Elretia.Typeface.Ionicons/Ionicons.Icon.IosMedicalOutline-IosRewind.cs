/*
 * Exposes Java enum constants of the nested Ionicons$Icon type to C# as static read-only
 * properties, one per icon field from ion_ios_medical_outline through ion_ios_rewind. Every getter
 * takes the same path: the Register attribute ties the property to a Java static field name, the
 * string passed to StaticFields.GetObjectValue joins that field name to its JNI type descriptor,
 * and the returned handle is turned into a managed Icon by Java.Lang.Object.GetObject. The getters
 * keep no state of their own and only read through the shared _members table, so they can be
 * called in any order. Nothing is cached here, so each access reads the Java field again.
 */
using Android.Runtime;

namespace Com.Elretia.Typeface {
	public sealed partial class Ionicons : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {
			/// <summary>
			/// The Register value must equal the Java static field name exactly. It is also the
			/// text before the dot in the lookup string below, so renaming an icon means changing
			/// both together.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_medical_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosMedicalOutline {
				// Only a getter exists because a Java enum constant is a fixed static field with
				// nothing to write back.
				get {
					// The lookup string splits at the dot into two halves.
					// "ion_ios_medical_outline" is the field name. The rest is the JNI type
					// descriptor: L opens a class type, slashes separate package parts, $ marks
					// Icon as nested inside Ionicons, and the semicolon closes it. The descriptor
					// must match the declared Java type of the field, or the field lookup fails.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_medical_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The property name is the field name with underscores dropped and each part
			/// capitalised, so ion_ios_medkit becomes IonIosMedkit.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_medkit")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosMedkit {
				get {
					// TransferLocalRef hands the local JNI reference from the field read to the
					// managed wrapper, which then owns it. The caller must not release the handle
					// itself.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_medkit.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The plain and _outline variants are separate Java constants with separate fields.
			/// IonIosMedkitOutline therefore returns a different Icon from IonIosMedkit, even
			/// though the two getters differ only in the name string.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_medkit_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosMedkitOutline {
				get {
					// The descriptor follows the Java package path, which differs from the C#
					// namespace Com.Elretia.Typeface. When copying this pattern, take the path
					// from the Java class, not from the namespace above.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_medkit_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Adding an icon means keeping three pieces in step: the Register value, the field
			/// name at the start of the lookup string, and the property type Icon.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_mic")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosMic {
				get {
					// Each read of IonIosMic crosses into Java again. Code that uses the same icon
					// many times can keep the returned Icon in a local variable instead of calling
					// the getter repeatedly.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_mic.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_mic_off maps to IonIosMicOff: every underscore-separated word is
			/// capitalised, so "off" becomes "Off".
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_mic_off")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosMicOff {
				get {
					// Because the Java side is an enum, every read of this field refers to the
					// same Java constant. GetObject wraps that handle as a managed Icon of the
					// type named in its generic argument.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_mic_off.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Worked example: "ion_ios_mic_outline.L...Ionicons$Icon;" splits into the field
			/// "ion_ios_mic_outline" and the Icon descriptor. The same Register value gives the
			/// property IonIosMicOutline.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_mic_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosMicOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_mic_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_minus, ion_ios_minus_empty and ion_ios_minus_outline are three distinct
			/// fields.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_minus")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosMinus {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_minus.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The _empty suffix, like _outline, is part of the Java field name and is kept
			/// verbatim in both the Register value and the lookup string.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_minus_empty")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosMinusEmpty {
				get {
					// The generic argument of GetObject sets the managed type of the result. It
					// must be Icon to agree with both the property type and the Java class named
					// in the descriptor.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_minus_empty.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_minus_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosMinusOutline {
				get {
					// Icon extends Java.Lang.Enum and implements IIcon, so this result can be
					// passed wherever an IIcon is expected without a cast.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_minus_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Only the field-name half differs from getter to getter. The descriptor after the dot
			/// is identical in every lookup because all these fields share one Java type.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_monitor")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosMonitor {
				get {
					// _members.StaticFields reads static fields of the registered Java class.
					// GetObjectValue returns an object reference, and .Handle extracts the raw JNI
					// handle that GetObject takes.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_monitor.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_monitor_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosMonitorOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_monitor_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_moon keeps its single word, so the property is IonIosMoon. Its outline twin
			/// adds one more capitalised part.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_moon")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosMoon {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_moon.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_moon_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosMoonOutline {
				get {
					// The field name and the property name differ only in casing and underscores.
					// A search for the Register value finds the property from the Java name.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_moon_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The order of these properties has no effect at runtime. Each getter stands alone, so
			/// a new icon can go anywhere in the class as long as its names agree.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_more")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosMore {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_more.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_more_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosMoreOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_more_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_musical_note and ion_ios_musical_notes differ by one letter. Dropping the
			/// "s" from the lookup string would bind the property to the other, existing constant
			/// without any error, so check singular and plural carefully.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_musical_note")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosMusicalNote {
				get {
					// Worked example: ion_ios_musical_note becomes IonIosMusicalNote, three
					// capitalised parts after the ion_ios prefix is itself capitalised.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_musical_note.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_musical_notes")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosMusicalNotes {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_musical_notes.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_navigate and ion_ios_navigate_outline follow the usual pairing of a base
			/// field and an outline field.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_navigate")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosNavigate {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_navigate.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_navigate_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosNavigateOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_navigate_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The property type, the generic argument and the descriptor class all name the same
			/// Icon type. A mismatch in any one of them breaks this getter.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_nutrition")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosNutrition {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_nutrition.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_nutrition_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosNutritionOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_nutrition_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_paper, ion_ios_paperplane and ion_ios_paper_outline are three separate
			/// fields. The prefix shared by "paper" and "paperplane" does not make them related in
			/// code.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_paper")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPaper {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_paper.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// "paperplane" is one word in the Java name, so the property is IonIosPaperplane with
			/// a lower-case second p. Only underscores start a new capital letter.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_paperplane")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPaperplane {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_paperplane.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_paperplane_outline becomes IonIosPaperplaneOutline. Its only capital after
			/// Paperplane comes from the underscore before "outline".
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_paperplane_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPaperplaneOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_paperplane_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// IonIosPaperOutline and IonIosPaperplaneOutline read alike, but each lookup string
			/// names its own field. Keep each string paired with its own Register value.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_paper_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPaperOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_paper_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// "partlysunny" has no underscore, so the property is IonIosPartlysunny rather than
			/// two capitalised words.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_partlysunny")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPartlysunny {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_partlysunny.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_partlysunny_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPartlysunnyOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_partlysunny_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_pause is read like every other constant here: a field read, then a handle
			/// wrapped as Icon.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_pause")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPause {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_pause.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_pause_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPauseOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_pause_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_paw and its outline twin are two constants. Code that switches between the
			/// two styles picks between the two properties.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_paw")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPaw {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_paw.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_paw_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPawOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_paw_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_people and ion_ios_person are separate fields with separate outline variants
			/// below.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_people")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPeople {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_people.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_people_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPeopleOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_people_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_person")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPerson {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_person.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// "personadd" is one word in the field name, so the property is IonIosPersonadd, not
			/// IonIosPersonAdd.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_personadd")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPersonadd {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_personadd.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_personadd_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPersonaddOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_personadd_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_person_outline follows ion_ios_personadd_outline in this class. Their order
			/// here does not matter to lookups.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_person_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPersonOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_person_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Worked example: "ion_ios_photos.L...;" splits into the field name ion_ios_photos and
			/// the shared Icon descriptor, and gives the property IonIosPhotos.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_photos")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPhotos {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_photos.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_photos_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPhotosOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_photos_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_pie and ion_ios_pint each come with an outline variant, giving four
			/// independent getters.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_pie")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPie {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_pie.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_pie_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPieOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_pie_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_pint")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPint {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_pint.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_pint_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPintOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_pint_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_play is read fresh on each call. Comparing two results should compare the
			/// Java objects rather than assume one managed instance.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_play")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPlay {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_play.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_play_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPlayOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_play_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_plus, ion_ios_plus_empty and ion_ios_plus_outline mirror the three minus
			/// fields: one base name with two suffixed variants.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_plus")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPlus {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_plus.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_plus_empty")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPlusEmpty {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_plus_empty.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_plus_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPlusOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_plus_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_pricetag and ion_ios_pricetags are singular and plural fields. As with the
			/// musical notes, a lost "s" would silently pick the other icon.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_pricetag")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPricetag {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_pricetag.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_pricetags")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPricetags {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_pricetags.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_pricetags_outline becomes IonIosPricetagsOutline. "pricetags" stays one word
			/// because it has no underscore.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_pricetags_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPricetagsOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_pricetags_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_pricetag_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPricetagOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_pricetag_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_printer and its outline twin differ only in the suffix on the field name.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_printer")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPrinter {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_printer.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_printer_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPrinterOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_printer_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_pulse_strong uses a _strong suffix rather than _outline. Like every suffix
			/// here, it is copied verbatim from the Java field name.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_pulse")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPulse {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_pulse.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_pulse_strong")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosPulseStrong {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_pulse_strong.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_rainy is paired with ion_ios_rainy_outline, read through the same static
			/// field table.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_rainy")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosRainy {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_rainy.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_rainy_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosRainyOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_rainy_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_recording and its outline variant are two more independent getters with no
			/// shared state between them.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_recording")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosRecording {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_recording.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_recording_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosRecordingOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_recording_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_redo pairs with ion_ios_redo_outline. Each getter resolves its own field by
			/// name on every call.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_redo")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosRedo {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_redo.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_redo_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosRedoOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_redo_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_refresh")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosRefresh {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_refresh.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_refresh_empty sits between the base and outline refresh fields, a three-way
			/// group like minus and plus.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_refresh_empty")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosRefreshEmpty {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_refresh_empty.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_refresh_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosRefreshOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_refresh_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_reload has no outline twin in this class. Not every icon comes in pairs, so
			/// the set of properties follows the Java fields that actually exist.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_reload")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosReload {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_reload.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_reverse_camera has two words after the prefix, so the property is
			/// IonIosReverseCamera.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_reverse_camera")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosReverseCamera {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_reverse_camera.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[global::Android.Runtime.Register ("ion_ios_reverse_camera_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosReverseCameraOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_reverse_camera_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_rewind ends this group. Its getter uses the same field name, descriptor and
			/// TransferLocalRef ownership as every getter above.
			/// </summary>
			[global::Android.Runtime.Register ("ion_ios_rewind")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosRewind {
				get {
					// The handle returned here is owned by the new wrapper once GetObject returns,
					// exactly as in the other getters.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_rewind.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		}
	}
}
