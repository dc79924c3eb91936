/*
 * Exposes the Java enum constants of the nested Icon type to C# as static read-only properties,
 * one for each Java static field from ion_android_create to ion_android_unlock, in alphabetical
 * order of field name. Every getter takes the same path: it asks the shared _members accessor for
 * a static field by name and JNI type, takes the raw handle of the returned reference, and passes
 * it to Java.Lang.Object.GetObject to get a managed Icon. Icon derives from Java.Lang.Enum and
 * implements IIcon, and the outer Ionicons implements ITypeface. The getters keep no state of
 * their own and cache nothing, so every read crosses JNI again. They need no call order among
 * themselves.
 */
using System;
using Android.Runtime;
namespace Com.Elretia.Typeface
{
	public sealed partial class Ionicons : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface
	{
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon
		{

			/// <summary>
			/// The Register name is the Java field this property stands for, and the same string
			/// starts the lookup key in the getter. If one is changed without the other, the
			/// attribute names a field that the getter does not read.
			/// </summary>
			[Register ("ion_android_create")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidCreate {
				get {
					// The lookup key is the field name, a dot, then the JNI type descriptor. In
					// the descriptor, L...; wraps the Java class name written with slashes, and $
					// marks Icon as a class nested in Ionicons. The descriptor names the Java
					// package com.elretia.iconics.typeface.library.ionicons, not the C#
					// namespace. Moving or renaming the C# type leaves the key unchanged, but a
					// rename on the Java side has to be copied here by hand. If the key does not
					// match the loaded Java class, nothing fails at build time; the first access
					// throws a Java field-not-found error. TransferLocalRef hands the fresh local
					// reference to GetObject, which releases it after taking what it needs, so the
					// raw handle must not be used or freed after this call.
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_create.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Nothing is cached in a C# field, so each read of this property repeats the JNI
			/// static field read and the wrapper lookup. Code that uses one icon many times, for
			/// example while filling each row of a long list, can read it once into a local and
			/// reuse that.
			/// </summary>
			[Register ("ion_android_delete")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidDelete {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_delete.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The C# name comes from the Java field name by dropping the underscores and
			/// capitalizing each segment: ion_android_desktop splits into ion, android and desktop,
			/// which gives IonAndroidDesktop.
			/// </summary>
			[Register ("ion_android_desktop")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidDesktop {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_desktop.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_document")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidDocument {
				get {
					// Every getter here passes the same descriptor after the dot, and only the
					// field name before it changes. JNI matches a static field by both name and
					// type, so a field with the right name but another declared type would not
					// match this key.
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_document.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// ion_android_done is a prefix of the next field, ion_android_done_all. The lookup
			/// matches the whole name before the dot, though, so each of the two getters reaches
			/// only its own field.
			/// </summary>
			[Register ("ion_android_done")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidDone {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_done.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// With two segments after android, the name yields two capitalized parts:
			/// ion_android_done_all becomes IonAndroidDoneAll.
			/// </summary>
			[Register ("ion_android_done_all")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidDoneAll {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_done_all.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The result type is the nested Icon class, which implements IIcon, so the value
			/// returned here can be passed wherever an IIcon is expected without a cast.
			/// </summary>
			[Register ("ion_android_download")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidDownload {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_download.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// A Java enum constant field is assigned while its class initializes, and looking up a
			/// static field through JNI initializes the class if needed. The first read through any
			/// of these getters can therefore be the step that runs that initialization, after
			/// which the field holds the constant's instance.
			/// </summary>
			[Register ("ion_android_drafts")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidDrafts {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_drafts.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_exit")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidExit {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_exit.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The property has only a getter. Java enum constants are final fields, and nothing in
			/// this class offers a way to replace one from C#.
			/// </summary>
			[Register ("ion_android_expand")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidExpand {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_expand.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Favorite and FavoriteOutline below are separate Java fields read through separate
			/// keys. Nothing here links a filled icon to its outline form, so switching between the
			/// two is left to the caller.
			/// </summary>
			[Register ("ion_android_favorite")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidFavorite {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_favorite.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_favorite_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidFavoriteOutline {
				get {
					// The key for this getter starts with ion_android_favorite_outline. The dot
					// that follows separates the field name from its type descriptor, which is why
					// the field names here join their words with underscores and contain no dots.
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_favorite_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_film")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidFilm {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_film.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_folder")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidFolder {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_folder.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// ion_android_folder_open splits at its three underscores into four segments, ion,
			/// android, folder and open, which gives IonAndroidFolderOpen.
			/// </summary>
			[Register ("ion_android_folder_open")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidFolderOpen {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_folder_open.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Every field in this file begins with the ion_android prefix, so every C# property
			/// name here begins with IonAndroid.
			/// </summary>
			[Register ("ion_android_funnel")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidFunnel {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_funnel.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_globe")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidGlobe {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_globe.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_hand")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidHand {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_hand.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_hangout")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidHangout {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_hangout.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_happy")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidHappy {
				get {
					// happy and sad, further down, are two unrelated keys that nothing pairs.
					// Moving either getter within the class does not change what it returns,
					// because each reads its field by name.
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_happy.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_home")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidHome {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_home.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// GetObject is asked for the exact Icon type rather than IIcon or Java.Lang.Object, so
			/// the caller gets Icon's members without a cast.
			/// </summary>
			[Register ("ion_android_image")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidImage {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_image.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_laptop")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidLaptop {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_laptop.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_list")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidList {
				get {
					// IonAndroidList is only a property name. Like the rest, it returns a single
					// Icon and not a collection.
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_list.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_locate")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidLocate {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_locate.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_lock")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidLock {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_lock.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Each getter resolves its own key independently. If the loaded Java class has no
			/// field named ion_android_mail, only reads of this property fail, and the other
			/// getters in the class go on working.
			/// </summary>
			[Register ("ion_android_mail")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidMail {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_mail.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_map")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidMap {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_map.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_menu")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidMenu {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_menu.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The _off suffix makes a separate field, ion_android_microphone_off, and with it the
			/// name IonAndroidMicrophoneOff. That icon is in no way derived from
			/// IonAndroidMicrophone.
			/// </summary>
			[Register ("ion_android_microphone")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidMicrophone {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_microphone.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_microphone_off")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidMicrophoneOff {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_microphone_off.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_more_horizontal")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidMoreHorizontal {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_more_horizontal.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// more_horizontal and more_vertical differ only in their last segment, and the two
			/// getters are otherwise identical. A copied getter that gets the new property name but
			/// keeps the old key would compile, and it would return the horizontal icon under the
			/// vertical name.
			/// </summary>
			[Register ("ion_android_more_vertical")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidMoreVertical {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_more_vertical.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_navigate")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidNavigate {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_navigate.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_notifications")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidNotifications {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_notifications.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Three fields share the ion_android_notifications stem: the plain one, _none and
			/// _off. Each has its own key and getter, and there is no parameter for choosing a
			/// variant, so a caller picks one by choosing the property.
			/// </summary>
			[Register ("ion_android_notifications_none")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidNotificationsNone {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_notifications_none.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_notifications_off")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidNotificationsOff {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_notifications_off.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_open")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidOpen {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_open.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_options")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidOptions {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_options.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_people")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidPeople {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_people.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_person")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidPerson {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_person.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// ion_android_person_add is read as a field of its own. The getter does not build it
			/// from IonAndroidPerson plus a modifier, so an add variant exists only where a field
			/// with that exact name exists.
			/// </summary>
			[Register ("ion_android_person_add")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidPersonAdd {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_person_add.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_phone_landscape")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidPhoneLandscape {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_phone_landscape.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_phone_portrait")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidPhonePortrait {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_phone_portrait.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_pin")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidPin {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_pin.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_plane")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidPlane {
				get {
					// Each call makes a fresh JNI local reference and hands it straight to
					// GetObject within the same expression. As a result, no local reference
					// outlives the getter, even when many icons are read one after another.
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_plane.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// playstore has no underscore inside it, so it stays one segment and the C# name is
			/// IonAndroidPlaystore. Renaming the property to IonAndroidPlayStore would leave
			/// unchanged the field that the key reads.
			/// </summary>
			[Register ("ion_android_playstore")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidPlaystore {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_playstore.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_print")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidPrint {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_print.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_radio_button_off")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidRadioButtonOff {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_radio_button_off.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// ion_android_radio_button_on has five segments, ion, android, radio, button and on,
			/// which gives IonAndroidRadioButtonOn. Its off counterpart just above differs only in
			/// the last segment and in the key.
			/// </summary>
			[Register ("ion_android_radio_button_on")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidRadioButtonOn {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_radio_button_on.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_refresh")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidRefresh {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_refresh.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_remove")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidRemove {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_remove.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_remove_circle")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidRemoveCircle {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_remove_circle.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_restaurant")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidRestaurant {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_restaurant.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_sad")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidSad {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_sad.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_search")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidSearch {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_search.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_send")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidSend {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_send.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// When a key does not resolve, the exception comes out of the GetObjectValue call.
			/// GetObject never runs in that case, so no wrapper is created for a field that was not
			/// found.
			/// </summary>
			[Register ("ion_android_settings")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidSettings {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_settings.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_share")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidShare {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_share.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_share_alt")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidShareAlt {
				get {
					// The _alt suffix marks a separate field, ion_android_share_alt. Like every
					// variant here, it is reached only through its own key, and IonAndroidShare is
					// not involved.
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_share_alt.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_star")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidStar {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_star.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_star_half")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidStarHalf {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_star_half.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// star, star_half and star_outline are three fields with three keys. A rating display
			/// that mixes them has to choose among the three properties itself, because nothing
			/// here maps a number to a star form.
			/// </summary>
			[Register ("ion_android_star_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidStarOutline {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_star_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_stopwatch")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidStopwatch {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_stopwatch.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_subway")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidSubway {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_subway.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_sunny")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidSunny {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_sunny.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_sync")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidSync {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_sync.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// textsms has no underscore inside it, so it stays one segment and yields
			/// IonAndroidTextsms. Only an underscore in the field name starts a new capitalized
			/// part.
			/// </summary>
			[Register ("ion_android_textsms")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidTextsms {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_textsms.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_time")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidTime {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_time.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_android_train")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidTrain {
				get {
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_train.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Lock and Unlock are separate fields with separate keys. Neither one is computed from
			/// the other.
			/// </summary>
			[Register ("ion_android_unlock")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidUnlock {
				get {
					// A new icon follows the same pattern: a Register name equal to the Java
					// field, a property name built from that field's segments, and a key that
					// repeats the Register name before the shared descriptor.
					return global::Java.Lang.Object.GetObject<Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_android_unlock.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		}
	}
}
