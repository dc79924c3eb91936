/*
 * Exposes the static fields of the Java class
 * com.elretia.iconics.typeface.library.ionicons.Ionicons$Icon to C# as read-only static
 * properties, one per Java field, each of type Ionicons.Icon. Every getter follows the same path.
 * It asks _members.StaticFields to read the Java static field named by a "name.descriptor" key,
 * takes the raw JNI handle from the returned reference, and passes that handle to GetObject, which
 * returns a managed Icon wrapper. No state is kept on the C# side, so each read crosses into the
 * Java VM again. The properties do not depend on one another and can be read in any order.
 */
using Android.Runtime;
using Java.Interop;

namespace Com.Elretia.Typeface {
	partial class Ionicons
	{
		partial class Icon
		{
			/// <summary>
			/// The Register attribute ties this managed property to the Java member
			/// ion_ios_rewind_outline for the Android binding runtime. That string must equal the
			/// field name at the start of the lookup key below; otherwise the metadata and the
			/// value actually read would refer to different Java fields.
			/// </summary>
			[Register ("ion_ios_rewind_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosRewindOutline {
				// The getter has no backing field, so nothing is cached. Each access does a fresh
				// JNI static-field read and a wrapper lookup, so a caller that reads the same icon
				// in a tight loop can keep the returned object in a local instead.
				get {
					// Read this line from the inside out. GetObjectValue looks up the static field
					// by the key and returns a JNI object reference, Handle takes its raw pointer,
					// and GetObject turns that pointer into a managed Icon. TransferLocalRef tells
					// GetObject to take ownership of the local reference and release it, so
					// repeated reads do not pile up JNI local references on the calling thread.
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_rewind_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The managed name comes from the Java field name by dropping the underscores and
			/// capitalising each part, so ion_ios_rose becomes Ion + Ios + Rose, giving IonIosRose.
			/// Only the string arguments matter for the lookup, so a renamed property would still
			/// read the same field.
			/// </summary>
			[Register ("ion_ios_rose")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosRose {
				get {
					// The key has two parts around the dot. ion_ios_rose is the Java field name,
					// and Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon; is its JNI
					// type descriptor. In that descriptor, L and ; bracket a class name written
					// with slashes, and $ marks Icon as nested inside Ionicons.
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_rose.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Outline variants are separate Java fields, so ion_ios_rose_outline needs its own
			/// block with its own key. Nothing here derives the outline value from ion_ios_rose by
			/// adding a suffix.
			/// </summary>
			[Register ("ion_ios_rose_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosRoseOutline {
				get {
					// The descriptor must exactly match the declared Java type of the field. A
					// field of another type or a misspelt descriptor makes the lookup fail when
					// the property is read, not when the code is compiled, because the C# compiler
					// sees the key only as an ordinary string.
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_rose_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_search")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosSearch {
				get {
					// GetObject<Icon> gives the wrapper the static type Icon. If the Java field
					// holds null, the handle is zero and the result is null rather than a wrapper,
					// so callers that may see an unset field should check before use.
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_search.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Strong variants such as ion_ios_search_strong follow the same rule as outline
			/// variants. The whole suffix is part of both the Register name and the lookup key, and
			/// the property name gains the matching capitalised word, here Strong.
			/// </summary>
			[Register ("ion_ios_search_strong")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosSearchStrong {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_search_strong.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// No Icon instance is needed, because the field is read through _members, which every
			/// getter here uses. A change to how _members is set up therefore affects every icon
			/// property at once.
			/// </summary>
			[Register ("ion_ios_settings")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosSettings {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_settings.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_settings_strong")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosSettingsStrong {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_settings_strong.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// To add an icon, copy one block and change exactly three strings together: the
			/// Register name, the property name, and the field name before the dot in the key. The
			/// descriptor after the dot is identical in every block here and stays as it is.
			/// </summary>
			[Register ("ion_ios_shuffle")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosShuffle {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_shuffle.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_shuffle_strong")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosShuffleStrong {
				get {
					// Tracing IonIosShuffleStrong: the key names the field ion_ios_shuffle_strong
					// of type Ionicons$Icon. The returned reference's Handle is a local JNI
					// pointer, and GetObject wraps it and frees that local reference as part of
					// the wrap.
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_shuffle_strong.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_skipbackward is a single word in the Java name, so the property is
			/// IonIosSkipbackward with a lower-case b. The property's letter case does not affect
			/// the lookup, but renaming the property would break any C# callers that use the
			/// current name.
			/// </summary>
			[Register ("ion_ios_skipbackward")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosSkipbackward {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_skipbackward.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_skipbackward_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosSkipbackwardOutline {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_skipbackward_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_skipforward")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosSkipforward {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_skipforward.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_skipforward_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosSkipforwardOutline {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_skipforward_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Single-word icons such as ion_ios_snowy follow the same three-string pattern as the
			/// longer names; nothing in the getter depends on how many parts the name has.
			/// </summary>
			[Register ("ion_ios_snowy")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosSnowy {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_snowy.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_speedometer")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosSpeedometer {
				get {
					// Nothing here catches an exception from the lookup, for example when the
					// running Java class has no field of this name, so it propagates out of the
					// getter unchanged.
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_speedometer.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_speedometer_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosSpeedometerOutline {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_speedometer_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_star")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosStar {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_star.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_star_half is a third variant beside the filled and outline stars. Each
			/// variant is read on its own, and reading one never touches the other fields.
			/// </summary>
			[Register ("ion_ios_star_half")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosStarHalf {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_star_half.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_star_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosStarOutline {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_star_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_stopwatch")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosStopwatch {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_stopwatch.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_stopwatch_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosStopwatchOutline {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_stopwatch_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_sunny")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosSunny {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_sunny.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_sunny_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosSunnyOutline {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_sunny_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_telephone and its outline twin are two lookups of two distinct fields. The
			/// getters share only the calls on _members and GetObject, so a mistake in one key
			/// affects only its own property.
			/// </summary>
			[Register ("ion_ios_telephone")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosTelephone {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_telephone.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_telephone_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosTelephoneOutline {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_telephone_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_tennisball")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosTennisball {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_tennisball.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_tennisball_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosTennisballOutline {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_tennisball_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_thunderstorm")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosThunderstorm {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_thunderstorm.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_thunderstorm_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosThunderstormOutline {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_thunderstorm_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_time")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosTime {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_time.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_timer")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosTimer {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_timer.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_timer_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosTimerOutline {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_timer_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The blocks are not in plain character order, since ion_ios_time_outline comes after
			/// ion_ios_timer. This is harmless because each lookup is by name, and a new block can
			/// go anywhere inside Icon.
			/// </summary>
			[Register ("ion_ios_time_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosTimeOutline {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_time_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_toggle")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosToggle {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_toggle.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_toggle_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosToggleOutline {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_toggle_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_trash")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosTrash {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_trash.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_trash_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosTrashOutline {
				get {
					// Because the handle is passed with TransferLocalRef, the pointer from Handle
					// belongs to GetObject after this call. Keeping that pointer in a variable for
					// later reuse would leave it pointing at a released reference.
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_trash_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_undo")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosUndo {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_undo.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_undo_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosUndoOutline {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_undo_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_unlocked")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosUnlocked {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_unlocked.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_unlocked_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosUnlockedOutline {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_unlocked_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_upload")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosUpload {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_upload.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_upload_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosUploadOutline {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_upload_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_videocam")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosVideocam {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_videocam.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_videocam_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosVideocamOutline {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_videocam_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_ios_volume_high and ion_ios_volume_low differ only in the last word. A slip in
			/// that word would make both properties read the same field with no compile-time
			/// warning, since both keys are ordinary strings.
			/// </summary>
			[Register ("ion_ios_volume_high")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosVolumeHigh {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_volume_high.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_volume_low")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosVolumeLow {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_volume_low.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_wineglass")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosWineglass {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_wineglass.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_wineglass_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosWineglassOutline {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_wineglass_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_world")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosWorld {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_world.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ios_world_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosWorldOutline {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ios_world_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// From here the names no longer start with ion_ios. That prefix is part of each Java
			/// field name, so ion_ipad maps to IonIpad and is read through the same class
			/// descriptor as the ion_ios icons.
			/// </summary>
			[Register ("ion_ipad")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIpad {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ipad.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_iphone")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIphone {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_iphone.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_ipod")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonIpod {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_ipod.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_jet")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonJet {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_jet.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_key")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonKey {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_key.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_knife")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonKnife {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_knife.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_laptop")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonLaptop {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_laptop.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_leaf")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonLeaf {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_leaf.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_levels")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonLevels {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_levels.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Each property is a get-only static, so callers cannot assign an icon through it; the
			/// object behind a name can only change on the Java side.
			/// </summary>
			[Register ("ion_lightbulb")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonLightbulb {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_lightbulb.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_link")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonLink {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_link.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_load_a to ion_load_d are four separate fields whose names differ only in the
			/// final letter. That letter is upper-cased in the property name, so ion_load_a gives
			/// IonLoadA.
			/// </summary>
			[Register ("ion_load_a")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonLoadA {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_load_a.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_load_b")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonLoadB {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_load_b.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_load_c")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonLoadC {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_load_c.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_load_d")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonLoadD {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_load_d.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_location")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonLocation {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_location.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			[Register ("ion_locked")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonLocked {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_locked.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_locked comes before ion_lock_combination, though plain character order would put
			/// the underscore first. The position has no effect on which field is read.
			/// </summary>
			[Register ("ion_lock_combination")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonLockCombination {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_lock_combination.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// ion_log_in splits into the words Ion, Log and In, giving IonLogIn. The Register name
			/// keeps the underscores because it must match the Java field exactly.
			/// </summary>
			[Register ("ion_log_in")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonLogIn {
				get {
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_log_in.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// IonLogOut follows the pattern unchanged: the Register name, property name and key
			/// prefix all come from ion_log_out, and the Ionicons$Icon descriptor is the same as in
			/// every other block.
			/// </summary>
			[Register ("ion_log_out")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonLogOut {
				get {
					// As in every getter here, the Java field is read at the moment of access, so
					// if the Java side ever assigns a different object to ion_log_out, later reads
					// return the new one.
					return GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue ("ion_log_out.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		}
	}
}
