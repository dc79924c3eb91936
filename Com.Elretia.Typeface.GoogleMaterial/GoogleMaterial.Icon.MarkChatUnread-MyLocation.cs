/*
 * Exposes the constants of the nested Java enum Icon as static C# properties, each reading one
 * Java static field through JNI and wrapping the result as a managed Icon. Every getter takes the
 * same three steps: a constant field id that gives the Java field name and its type descriptor, a
 * static-field read through the shared _members accessor, and a conversion of the returned local
 * reference into a managed peer. No value is cached in C#, so every property read performs a fresh
 * JNI field read. The only state the getters share is _members.
 */
using Android.Runtime;

namespace Com.Elretia.Typeface {

	public sealed partial class GoogleMaterial : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {

		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {
			/// <summary>
			/// Register ties this property to the Java field gmd_mark_chat_unread. That name must
			/// equal the text before the dot in __id, or the attribute and the actual lookup would
			/// point at different Java members.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_mark_chat_unread")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMarkChatUnread {
				// The getter has no backing field and goes to the Java side on each call, so a
				// caller that reads the same icon in a loop pays one JNI round trip per read.
				get {
					// The id splits at the first dot into the Java field name gmd_mark_chat_unread
					// and the JNI type descriptor of that field. In the descriptor, L opens a
					// class name written with slashes, the dollar sign marks Icon as nested inside
					// GoogleMaterial, and the semicolon ends it. Both parts must match the Java
					// field exactly or the lookup fails.
					const string __id = "gmd_mark_chat_unread.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					// Returns a local JNI reference to the enum constant. Java enum constants are
					// single instances, so every read yields a reference to the same Java object.
					var __v = _members.StaticFields.GetObjectValue (__id);
					// TransferLocalRef hands ownership of the local reference to GetObject, which
					// releases it, so __v must not be used or deleted after this line. GetObject
					// reuses a registered managed peer for the Java object when one exists and
					// otherwise creates one.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The Pascal-case property name is built from the underscore-separated Java name, so
			/// gmd_mark_email_read becomes GmdMarkEmailRead. Only the Java name in Register and
			/// __id affects the lookup.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_mark_email_read")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMarkEmailRead {
				get {
					const string __id = "gmd_mark_email_read.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_mark_email_unread differs from the previous field only in its last segment. A
			/// copied getter that keeps the old attribute or __id would return the wrong icon or
			/// fail the lookup.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_mark_email_unread")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMarkEmailUnread {
				get {
					const string __id = "gmd_mark_email_unread.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_masks has a single word after the prefix, giving GmdMasks. The descriptor after
			/// the dot is the same in every getter because all these fields share the Icon type.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_masks")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMasks {
				get {
					const string __id = "gmd_masks.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_maximize is read on each access rather than at class load, so the Java enum
			/// class must be reachable through JNI whenever this property is used.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_maximize")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMaximize {
				get {
					const string __id = "gmd_maximize.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Reading gmd_mediation returns a typed Icon. The generic argument to GetObject sets
			/// the managed wrapper type, matching the Icon class named in the descriptor.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_mediation")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMediation {
				get {
					const string __id = "gmd_mediation.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_medical_services has two words after the prefix, mapped segment by segment to
			/// MedicalServices in the property name.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_medical_services")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMedicalServices {
				get {
					const string __id = "gmd_medical_services.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// For gmd_meeting_room, __id is a compile-time literal, so building the field id costs
			/// nothing per call; the JNI read on the next line is the costly step.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_meeting_room")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMeetingRoom {
				get {
					const string __id = "gmd_meeting_room.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_memory keeps the read-then-wrap order. Wrapping must come after the read because
			/// GetObject needs the handle that the read produces.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_memory")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMemory {
				get {
					const string __id = "gmd_memory.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_menu is a prefix of the next two field names, but the lookup matches whole
			/// names, so gmd_menu never resolves to gmd_menu_book or gmd_menu_open.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_menu")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMenu {
				get {
					const string __id = "gmd_menu.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// For gmd_menu_book, __v holds a JNI reference value, not a managed object. Only its
			/// Handle is passed on, and the reference is not touched again in this getter.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_menu_book")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMenuBook {
				get {
					const string __id = "gmd_menu_book.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_menu_open maps to GmdMenuOpen. The attribute string and the text before the dot
			/// in __id both carry the Java name and must be kept equal when editing.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_menu_open")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMenuOpen {
				get {
					const string __id = "gmd_menu_open.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// For gmd_merge_type, Icon implements IIcon, so the value returned here can be passed
			/// wherever that interface is expected without further conversion.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_merge_type")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMergeType {
				get {
					const string __id = "gmd_merge_type.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Two reads of gmd_message give the same Java constant, and the managed wrapper is
			/// shared whenever GetObject finds a registered peer for it.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_message")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMessage {
				get {
					const string __id = "gmd_message.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_messenger and gmd_messenger_outline are distinct Java fields. The _outline
			/// suffix is part of the field name, not a modifier applied by this code.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_messenger")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMessenger {
				get {
					const string __id = "gmd_messenger.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The three-segment name gmd_messenger_outline becomes GmdMessengerOutline. The getter
			/// does nothing with the name beyond passing it to the JNI lookup.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_messenger_outline")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMessengerOutline {
				get {
					const string __id = "gmd_messenger_outline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_mic starts a group of fields that share the mic prefix. Each of them still has
			/// its own getter with its own full field id.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_mic")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMic {
				get {
					const string __id = "gmd_mic.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_microwave is unrelated to the mic_ fields despite the shared letters, because
			/// the lookup compares the entire name up to the dot.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_microwave")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMicrowave {
				get {
					const string __id = "gmd_microwave.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_mic_external_off becomes GmdMicExternalOff, with one capitalised part for each
			/// underscore-separated segment after the prefix.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_mic_external_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMicExternalOff {
				get {
					const string __id = "gmd_mic_external_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_mic_external_on pairs with the previous field and differs from it in one
			/// segment, so the attribute and __id here must both end in _on.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_mic_external_on")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMicExternalOn {
				get {
					const string __id = "gmd_mic_external_on.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// In gmd_mic_none, none is just part of the field name. The getter treats it like any
			/// other field.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_mic_none")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMicNone {
				get {
					const string __id = "gmd_mic_none.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Like every getter here, gmd_mic_off has no exception handling, so a failed JNI field
			/// lookup propagates to the caller of the property.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_mic_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMicOff {
				get {
					const string __id = "gmd_mic_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// For gmd_military_tech, the ownership transfer in the return line covers only the
			/// local reference. The Java enum constant itself stays reachable through its static
			/// field.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_military_tech")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMilitaryTech {
				get {
					const string __id = "gmd_military_tech.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_minimize and gmd_maximize read separate fields, and neither getter depends on
			/// the other.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_minimize")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMinimize {
				get {
					const string __id = "gmd_minimize.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_miscellaneous_services keeps the same id layout of name, dot and descriptor. The
			/// longer name only means a longer string to match.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_miscellaneous_services")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMiscellaneousServices {
				get {
					const string __id = "gmd_miscellaneous_services.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_missed_video_call has three segments after the prefix, giving
			/// GmdMissedVideoCall.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_missed_video_call")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMissedVideoCall {
				get {
					const string __id = "gmd_missed_video_call.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_mms maps to GmdMms. A short name keeps only its first letter capitalised in the
			/// property name.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_mms")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMms {
				get {
					const string __id = "gmd_mms.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_mobile_friendly is read through the same _members accessor as every other
			/// getter, so all of them share that one accessor.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_mobile_friendly")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMobileFriendly {
				get {
					const string __id = "gmd_mobile_friendly.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_mobile_off is a static property that takes no instance, so it can be read before
			/// any Icon object has been obtained.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_mobile_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMobileOff {
				get {
					const string __id = "gmd_mobile_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_mobile_screen_share becomes GmdMobileScreenShare. The descriptor after the dot
			/// stays the same because the field type, not the field name, determines it.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_mobile_screen_share")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMobileScreenShare {
				get {
					const string __id = "gmd_mobile_screen_share.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The getter for gmd_model_training does not store the returned Icon, so any caching a
			/// caller wants must be done by that caller.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_model_training")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdModelTraining {
				get {
					const string __id = "gmd_model_training.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_mode_comment and gmd_mode_edit below share the mode prefix, yet they are
			/// separate Java fields with separate lookups.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_mode_comment")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdModeComment {
				get {
					const string __id = "gmd_mode_comment.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_mode_edit maps to GmdModeEdit. The static field read happens before wrapping,
			/// and wrapping consumes the local reference that the read produced.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_mode_edit")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdModeEdit {
				get {
					const string __id = "gmd_mode_edit.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The gmd_monetization_on result is typed as Icon, matching the class named between L
			/// and the semicolon in the descriptor.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_monetization_on")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMonetizationOn {
				get {
					const string __id = "gmd_monetization_on.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_money and gmd_money_off come next, and full-name matching keeps gmd_money from
			/// returning the _off variant.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_money")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMoney {
				get {
					const string __id = "gmd_money.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The __id for gmd_money_off differs from the previous one only by the _off segment
			/// before the dot.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_money_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMoneyOff {
				get {
					const string __id = "gmd_money_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// For gmd_monitor, as for every getter in this class, the text after the dot is
			/// unchanged, so only the part before it needs changing when a field is added.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_monitor")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMonitor {
				get {
					const string __id = "gmd_monitor.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_monochrome_photos becomes GmdMonochromePhotos. As elsewhere, Register carries
			/// exactly the text that comes before the dot in __id.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_monochrome_photos")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMonochromePhotos {
				get {
					const string __id = "gmd_monochrome_photos.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// Each access to gmd_mood does one field read and one wrap, with no lock. Concurrent
			/// reads from several threads each get their own JNI local reference.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_mood")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMood {
				get {
					const string __id = "gmd_mood.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// In gmd_mood_bad the suffix is part of the Java name, and it maps to Bad in the
			/// property name.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_mood_bad")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMoodBad {
				get {
					const string __id = "gmd_mood_bad.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_moped has a getter but no setter, so the property is read-only from C#, matching
			/// a Java enum constant that cannot be reassigned.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_moped")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMoped {
				get {
					const string __id = "gmd_moped.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_more is a prefix of gmd_more_horiz, gmd_more_time and gmd_more_vert. Each of the
			/// four has its own exact field id.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_more")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMore {
				get {
					const string __id = "gmd_more.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_more_horiz maps to GmdMoreHoriz, keeping the shortened segment as written.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_more_horiz")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMoreHoriz {
				get {
					const string __id = "gmd_more_horiz.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// For gmd_more_time, reading through _members.StaticFields keeps the JNI field-id
			/// resolution inside that accessor rather than in each getter.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_more_time")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMoreTime {
				get {
					const string __id = "gmd_more_time.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_more_vert pairs with gmd_more_horiz, and their ids differ only in the last
			/// segment before the dot.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_more_vert")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMoreVert {
				get {
					const string __id = "gmd_more_vert.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_motion_photos_off starts a run of four fields that share motion_photos. The
			/// final segment alone tells them apart.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_motion_photos_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMotionPhotosOff {
				get {
					const string __id = "gmd_motion_photos_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_motion_photos_on becomes GmdMotionPhotosOn and is read and wrapped like its
			/// neighbours.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_motion_photos_on")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMotionPhotosOn {
				get {
					const string __id = "gmd_motion_photos_on.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_motion_photos_pause and gmd_motion_photos_paused differ by one letter, so a typo
			/// in either id would return the other icon instead of failing.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_motion_photos_pause")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMotionPhotosPause {
				get {
					const string __id = "gmd_motion_photos_pause.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// When editing the getter for gmd_motion_photos_paused, check that both the attribute
			/// and __id end in paused, as with the previous getter.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_motion_photos_paused")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMotionPhotosPaused {
				get {
					const string __id = "gmd_motion_photos_paused.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_motorcycle is read with the same two calls. The Handle passed to GetObject is
			/// the raw JNI pointer of the local reference.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_motorcycle")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMotorcycle {
				get {
					const string __id = "gmd_motorcycle.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_mouse maps to GmdMouse, since a single-segment name needs only the prefix and
			/// one capitalised word.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_mouse")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMouse {
				get {
					const string __id = "gmd_mouse.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_move_to_inbox has three segments, including the short word to, and each is
			/// capitalised: GmdMoveToInbox.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_move_to_inbox")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMoveToInbox {
				get {
					const string __id = "gmd_move_to_inbox.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_movie is a prefix of the next two field names. Exact matching keeps the three
			/// lookups apart.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_movie")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMovie {
				get {
					const string __id = "gmd_movie.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_movie_creation becomes GmdMovieCreation and is read and wrapped the same way.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_movie_creation")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMovieCreation {
				get {
					const string __id = "gmd_movie_creation.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// For gmd_movie_filter, the wrapper takes over the local reference, so the getter
			/// leaves no JNI local reference for the caller to release.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_movie_filter")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMovieFilter {
				get {
					const string __id = "gmd_movie_filter.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_mp maps to GmdMp. The name is used exactly as it stands in both the property and
			/// the field id.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_mp")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMp {
				get {
					const string __id = "gmd_mp.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_multiline_chart becomes GmdMultilineChart. Multiline is one segment in the Java
			/// name, so it gets one capital letter.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_multiline_chart")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMultilineChart {
				get {
					const string __id = "gmd_multiline_chart.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_multiple_stop reads its own field. Adding an icon means adding a getter with a
			/// new attribute and __id, and no other list in this code needs updating.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_multiple_stop")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMultipleStop {
				get {
					const string __id = "gmd_multiple_stop.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_multitrack_audio becomes GmdMultitrackAudio, again with one capital per segment.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_multitrack_audio")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMultitrackAudio {
				get {
					const string __id = "gmd_multitrack_audio.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The gmd_museum constant lives on the Java side, and the C# property reaches it only
			/// when the property is read.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_museum")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMuseum {
				get {
					const string __id = "gmd_museum.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_music_note opens three fields that share the music prefix, each matched by its
			/// full name.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_music_note")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMusicNote {
				get {
					const string __id = "gmd_music_note.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// In gmd_music_off the _off suffix is part of the Java field name, just as it is for
			/// the mic and mobile fields.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_music_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMusicOff {
				get {
					const string __id = "gmd_music_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_music_video becomes GmdMusicVideo through the same segment-by-segment mapping.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_music_video")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMusicVideo {
				get {
					const string __id = "gmd_music_video.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_my_library_add begins three fields that share my_library, and only the last
			/// segment differs among them.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_my_library_add")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMyLibraryAdd {
				get {
					const string __id = "gmd_my_library_add.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_my_library_books maps to GmdMyLibraryBooks, and its __id must keep the full
			/// three-segment name before the dot.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_my_library_books")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMyLibraryBooks {
				get {
					const string __id = "gmd_my_library_books.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// The wrapped gmd_my_library_music value is returned directly with no null check, so
			/// whatever GetObject yields reaches the caller.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_my_library_music")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMyLibraryMusic {
				get {
					const string __id = "gmd_my_library_music.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
			/// <summary>
			/// gmd_my_location is the last field read in this class. It uses the same
			/// name-plus-descriptor id, JNI read and ownership transfer as the first getter.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_my_location")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdMyLocation {
				get {
					const string __id = "gmd_my_location.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		}
	}
}
