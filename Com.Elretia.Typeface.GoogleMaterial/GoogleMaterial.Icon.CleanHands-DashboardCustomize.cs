/*
 * Exposes constants of a Java enum, nested in a Java typeface class, as read-only static C#
 * properties, so managed code can pass a specific glyph to any API that takes an IIcon. Every
 * getter follows the same three steps. It builds a key from the Java field name and the field's
 * JNI type signature, reads that static field through the class-level _members accessor, and wraps
 * the returned local JNI reference in a managed Icon. Nothing is stored on the C# side, so each
 * property access is a fresh JNI field read. The Register string and the key string of each
 * property must name the same Java field for the binding to resolve.
 */
using Android.Runtime;

namespace Com.Elretia.Typeface {
	public sealed partial class GoogleMaterial : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {

			/// <summary>
			/// The Register attribute records the Java member name, gmd_clean_hands, that this
			/// property stands for. The managed name GmdCleanHands matches it with the underscores
			/// dropped and each word capitalised, so renaming the C# property does not change which
			/// Java field is read.
			/// </summary>
			[Register ("gmd_clean_hands")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCleanHands {
				// Only a getter exists because Java enum constants are static final fields with
				// nothing to write. Callers therefore get a value that behaves much like a C# enum
				// member.
				get {
					// The key is the Java field name, a dot, then the field's JNI type signature.
					// In the signature, L opens an object type, slashes separate package segments,
					// $ marks Icon as nested inside GoogleMaterial, and the trailing semicolon
					// closes the type. A typo in either half fails at run time, not at compile
					// time.
					const string __id = "gmd_clean_hands.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					// GetObjectValue performs the JNI static field read and yields a local
					// reference to the Java enum object. Under JNI rules, resolving a static field
					// forces class initialisation, so the first read of any of these fields makes
					// the JVM initialise the Icon class if it has not done so already.
					var __v = _members.StaticFields.GetObjectValue (__id);
					// GetObject maps the raw handle to a managed Icon peer, reusing a wrapper
					// already registered for that Java object and creating one otherwise.
					// TransferLocalRef gives ownership of the local reference to that call, which
					// releases it, so __v must not be deleted or disposed again here.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_clear and gmd_clear_all are distinct Java fields. Their shared prefix means
			/// nothing to the lookup, which compares the whole field name exactly.
			/// </summary>
			[Register ("gmd_clear")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdClear {
				get {
					// Across the properties here, only the text before the dot changes. The
					// signature half names the same enum type every time, because each field read
					// holds an Icon constant.
					const string __id = "gmd_clear.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					// _members resolves the key to a field on the Icon class itself, not on the
					// outer GoogleMaterial class. The key must therefore match a field declared on
					// GoogleMaterial$Icon.
					var __v = _members.StaticFields.GetObjectValue (__id);
					// If the Java field held null, the handle would be zero and GetObject would
					// return null instead of throwing. Callers that cannot rule this out should
					// test the result before use.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// GmdClearAll shows the naming rule applied to two underscores: gmd_clear_all becomes
			/// Gmd, Clear and All joined. The Java side keeps the lower-case underscored form, and
			/// that form must appear unchanged in both the attribute and the key.
			/// </summary>
			[Register ("gmd_clear_all")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdClearAll {
				get {
					// Field lookup is case sensitive. Writing GMD_CLEAR_ALL or Gmd_clear_all in
					// this key would name a field the Java class does not have, and the getter
					// would fail with a field lookup error on first use.
					const string __id = "gmd_clear_all.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The global:: prefixes force name resolution from the root namespace. Inside
					// Com.Elretia.Typeface, a bare Java or Android could otherwise bind to a
					// nested namespace of the same name and resolve to the wrong thing.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// GmdClose and GmdCloseFullscreen read unrelated fields. Neither getter calls the
			/// other, and each makes its own complete JNI round trip.
			/// </summary>
			[Register ("gmd_close")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdClose {
				get {
					// Because __id is a const, the string is fixed at compile time and no
					// concatenation happens per call. The same key is passed unchanged to the
					// field accessor on every read.
					const string __id = "gmd_close.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The generic argument Icon matches the field type named in the key's
					// signature. The peer GetObject builds or finds is therefore of the type this
					// property declares.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_closed_caption, gmd_closed_caption_disabled and gmd_closed_caption_off are three
			/// separate Java fields behind three separate properties. None is an alias for another
			/// on the C# side.
			/// </summary>
			[Register ("gmd_closed_caption")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdClosedCaption {
				get {
					// Results are not cached. Reading GmdClosedCaption repeatedly in a tight loop
					// repeats the JNI call and the peer lookup each time; keeping the result in a
					// local variable avoids that cost.
					const string __id = "gmd_closed_caption.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_closed_caption_disabled")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdClosedCaptionDisabled {
				get {
					// The Java suffix _disabled appears as Disabled in the C# name. The key keeps
					// the suffix verbatim, so the two spellings can never be swapped for each
					// other.
					const string __id = "gmd_closed_caption_disabled.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_closed_caption_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdClosedCaptionOff {
				get {
					const string __id = "gmd_closed_caption_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_close_fullscreen")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCloseFullscreen {
				get {
					// The full key for this property is gmd_close_fullscreen, a dot, then
					// Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;.
					// That is the JVM name of the enum, which differs from the C# namespace
					// Com.Elretia.Typeface; the key must use the JVM form.
					const string __id = "gmd_close_fullscreen.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_cloud through gmd_cloud_upload form a run of seven properties built identically.
			/// Adding another constant means repeating this shape, with the new Java field name in
			/// both the attribute and the key.
			/// </summary>
			[Register ("gmd_cloud")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCloud {
				get {
					const string __id = "gmd_cloud.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					// TransferLocalRef rather than DoNotTransfer matters here. With DoNotTransfer,
					// the local reference from the field read would stay alive until the
					// surrounding JNI frame ends, and many reads on one thread could fill the
					// local reference table.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_cloud_circle")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCloudCircle {
				get {
					const string __id = "gmd_cloud_circle.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The return type is the concrete Icon. It can be passed wherever IIcon or
					// Java.Lang.Enum is expected without conversion, because Icon implements the
					// first and derives from the second.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_cloud_done")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCloudDone {
				get {
					// Failures surface as exceptions from the getter itself. That can be a missing
					// field when the key is resolved, or an error raised during the class
					// initialisation triggered on first access. No fallback icon is returned.
					const string __id = "gmd_cloud_done.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_cloud_download")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCloudDownload {
				get {
					// Calling Name() on the returned object yields gmd_cloud_download, because a
					// Java enum constant's name is the name of the static field read here.
					const string __id = "gmd_cloud_download.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_cloud_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCloudOff {
				get {
					// Ordinal() on the result reflects the constant's position in the Java enum
					// declaration, not its position among these properties. Code must not derive
					// ordinals from the order of the getters.
					const string __id = "gmd_cloud_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_cloud_queue")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCloudQueue {
				get {
					// __v is a struct holding the local reference, and only its Handle is passed
					// on. After GetObject takes ownership, __v still holds the released handle, so
					// it must not be used after this line.
					const string __id = "gmd_cloud_queue.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_cloud_upload")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCloudUpload {
				get {
					const string __id = "gmd_cloud_upload.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_code")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCode {
				get {
					// JNI resolves a field by both name and signature. A field named gmd_code with
					// any type other than the Icon type in this key would not match.
					const string __id = "gmd_code.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_collections")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCollections {
				get {
					// Because the key contains the full field name, GmdCollections and
					// GmdCollectionsBookmark each resolve their own field. Reading one never reads
					// the other.
					const string __id = "gmd_collections.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_collections_bookmark")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCollectionsBookmark {
				get {
					const string __id = "gmd_collections_bookmark.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_colorize")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdColorize {
				get {
					// gmd_colorize and gmd_color_lens become GmdColorize and GmdColorLens. The
					// underscore in color_lens produces the capital L, while colorize has no
					// underscore and stays one word.
					const string __id = "gmd_colorize.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_color_lens")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdColorLens {
				get {
					const string __id = "gmd_color_lens.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_comment")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdComment {
				get {
					// Each read does two pieces of work: a static field read and a peer lookup.
					// Neither step creates a Java object, because the enum constant already exists
					// in the JVM once the class is initialised.
					const string __id = "gmd_comment.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_comment_bank")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCommentBank {
				get {
					const string __id = "gmd_comment_bank.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_commute")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCommute {
				get {
					// The property is static and needs no Icon instance. Within these getters,
					// Icon values come only from Java field reads like this one.
					const string __id = "gmd_commute.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_compare")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCompare {
				get {
					const string __id = "gmd_compare.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_compare_arrows")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCompareArrows {
				get {
					const string __id = "gmd_compare_arrows.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_compass_calibration")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCompassCalibration {
				get {
					const string __id = "gmd_compass_calibration.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_compress")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCompress {
				get {
					const string __id = "gmd_compress.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_computer")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdComputer {
				get {
					const string __id = "gmd_computer.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_confirmation_num")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdConfirmationNum {
				get {
					// GmdConfirmationNum and GmdConfirmationNumber read two distinct fields. The
					// shorter name is not treated as a prefix of the longer during lookup, because
					// JNI compares whole names.
					const string __id = "gmd_confirmation_num.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_confirmation_number")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdConfirmationNumber {
				get {
					const string __id = "gmd_confirmation_number.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_connected_tv")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdConnectedTv {
				get {
					// gmd_connected_tv becomes GmdConnectedTv. The rule capitalises only the first
					// letter of each word, so tv becomes Tv, not TV.
					const string __id = "gmd_connected_tv.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_connect_without_contact")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdConnectWithoutContact {
				get {
					const string __id = "gmd_connect_without_contact.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_construction")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdConstruction {
				get {
					const string __id = "gmd_construction.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_contactless")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdContactless {
				get {
					const string __id = "gmd_contactless.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_contacts")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdContacts {
				get {
					// gmd_contacts ends in s, while gmd_contact_mail and its neighbours use
					// contact followed by an underscore. Dropping or adding that s in a key would
					// point at a field that is not there.
					const string __id = "gmd_contacts.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_contact_mail")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdContactMail {
				get {
					const string __id = "gmd_contact_mail.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_contact_page")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdContactPage {
				get {
					const string __id = "gmd_contact_page.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_contact_phone")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdContactPhone {
				get {
					const string __id = "gmd_contact_phone.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_contact_support")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdContactSupport {
				get {
					const string __id = "gmd_contact_support.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_content_copy")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdContentCopy {
				get {
					const string __id = "gmd_content_copy.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_content_cut")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdContentCut {
				get {
					const string __id = "gmd_content_cut.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_content_paste")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdContentPaste {
				get {
					// GetObject may hand back a wrapper already held elsewhere. Disposing a
					// returned Icon such as GmdContentPaste can therefore affect other holders of
					// that same wrapper.
					const string __id = "gmd_content_paste.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_control_camera")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdControlCamera {
				get {
					const string __id = "gmd_control_camera.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_control_point")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdControlPoint {
				get {
					const string __id = "gmd_control_point.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_control_point_duplicate")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdControlPointDuplicate {
				get {
					// duplicate is part of the Java field name only. GmdControlPointDuplicate
					// reads the separate field gmd_control_point_duplicate and returns an Icon
					// wrapper just as GmdControlPoint does.
					const string __id = "gmd_control_point_duplicate.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_copyright")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCopyright {
				get {
					const string __id = "gmd_copyright.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_coronavirus")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCoronavirus {
				get {
					const string __id = "gmd_coronavirus.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_corporate_fare")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCorporateFare {
				get {
					const string __id = "gmd_corporate_fare.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_countertops")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCountertops {
				get {
					const string __id = "gmd_countertops.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_create")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCreate {
				get {
					const string __id = "gmd_create.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_create_new_folder")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCreateNewFolder {
				get {
					// Three words after the prefix give GmdCreateNewFolder. Both underscores in
					// gmd_create_new_folder must survive in the key for the field to resolve.
					const string __id = "gmd_create_new_folder.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_credit_card")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCreditCard {
				get {
					const string __id = "gmd_credit_card.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_crop")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCrop {
				get {
					const string __id = "gmd_crop.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_crop_16_9")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCrop169 {
				get {
					// The C# name GmdCrop169 loses the separator between 16 and 9, so the property
					// name alone does not show where the digits split. The key keeps
					// gmd_crop_16_9, and that string, not the property name, decides which field
					// is read.
					const string __id = "gmd_crop_16_9.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_crop_3_2")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCrop32 {
				get {
					// The same digit merging turns gmd_crop_3_2 into GmdCrop32. When matching
					// these crop properties against Java names, read the Register value rather
					// than splitting the C# name.
					const string __id = "gmd_crop_3_2.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_crop_5_4")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCrop54 {
				get {
					const string __id = "gmd_crop_5_4.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_crop_7_5")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCrop75 {
				get {
					const string __id = "gmd_crop_7_5.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_crop_din")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCropDin {
				get {
					const string __id = "gmd_crop_din.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_crop_free")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCropFree {
				get {
					const string __id = "gmd_crop_free.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_crop_landscape")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCropLandscape {
				get {
					const string __id = "gmd_crop_landscape.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_crop_original")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCropOriginal {
				get {
					const string __id = "gmd_crop_original.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_crop_portrait")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCropPortrait {
				get {
					const string __id = "gmd_crop_portrait.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_crop_rotate")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCropRotate {
				get {
					const string __id = "gmd_crop_rotate.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_crop_square")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdCropSquare {
				get {
					const string __id = "gmd_crop_square.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_dangerous")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdDangerous {
				get {
					const string __id = "gmd_dangerous.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					// Storing a getter result in a field and reusing it is possible, because a
					// Java enum constant's static final field does not change once class
					// initialisation has run.
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_dashboard")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdDashboard {
				get {
					const string __id = "gmd_dashboard.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("gmd_dashboard_customize")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdDashboardCustomize {
				get {
					// This last key is gmd_dashboard_customize, a dot, then the Icon signature.
					// Like every key here, it must stay in step with the Register value above it.
					const string __id = "gmd_dashboard_customize.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returning the wrapper ends the getter. The Java constant stays reachable
					// through its static field, so a later read of GmdDashboardCustomize can
					// obtain it again even after this wrapper is released.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}
		}
		
	}
}
