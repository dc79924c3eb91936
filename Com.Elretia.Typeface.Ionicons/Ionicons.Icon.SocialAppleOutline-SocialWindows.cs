/*
 * Exposes a run of constants of the Java enum behind Ionicons.Icon as static C# properties, so
 * managed code can obtain each value by name and pass it wherever an IIcon is accepted. Every
 * getter follows the same two steps. It reads a Java static field through the shared _members
 * accessor, using a constant key made of the field name and the Icon type signature. It then wraps
 * the returned JNI reference in a managed Icon peer with GetObject. No property keeps a backing
 * field, so each read goes back into Java, and the getters can be read in any order because none
 * depends on another.
 */
using System;
using Android.Runtime;
using Com.Elretia.Iconics.Typeface;
using Java.Lang;
using Object = Java.Lang.Object;
using Enum = System.Enum;

namespace Com.Elretia.Typeface {
// Metadata.xml XPath class reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons']"
public sealed partial class Ionicons : Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
	// Metadata.xml XPath class reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']"
	public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon, global::Java.Interop.IJavaPeerable {
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_APPLE_OUTLINE']"
			[Register ("ion_social_apple_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialAppleOutline {
				// Being static, this getter needs no Icon instance. A Java static field is read
				// against the class alone, so the only state it touches is the class-wide _members
				// accessor that every getter below also uses.
				get {
					// The lookup key is the Java field name, a dot, then the field's JNI type
					// signature. This one splits into ion_social_apple_outline and
					// Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon; where L and
					// the semicolon bracket a class name, slashes separate packages, and $ marks
					// the nested class Icon inside Ionicons. Only this string reaches the lookup;
					// the Register attribute and the XPath comment above do not. Both parts must
					// therefore match the loaded Java class exactly, case included. A mismatch
					// still compiles and fails only when the property is first read, with the Java
					// field-not-found error surfaced as an exception.
					const string __id = "ion_social_apple_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					// GetObjectValue performs the JNI static object-field read and returns a local
					// reference to the stored Java object, not a managed object. A JNI local
					// reference belongs to the thread that created it, so the result goes straight
					// into GetObject on the same thread instead of being kept.
					var __v = _members.StaticFields.GetObjectValue (__id);
					// TransferLocalRef hands ownership of that local reference to GetObject, which
					// releases it once it has found or created the managed peer. Without the flag
					// the local reference would stay allocated, and many reads would keep adding
					// entries to the thread's limited JNI local reference table.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_BITCOIN']"
			[Register ("ion_social_bitcoin")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialBitcoin {
				// Nothing here stores the result, so each read of this property repeats the whole
				// field read and wrapping. A caller that needs the value many times can read it
				// once into a local variable.
				get {
					// As in every getter here, only the text before the first dot changes. The
					// Icon signature after it is identical in all keys, because every one of these
					// fields has the same declared type in the same Java class.
					const string __id = "ion_social_bitcoin.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					// The first read of any of these fields resolves the field on the Java class.
					// Under JNI rules, that step also runs the class's static initializer if it
					// has not run yet, and that initializer is where the enum constants are built.
					var __v = _members.StaticFields.GetObjectValue (__id);
					// GetObject first looks for a managed peer already registered for this Java
					// object and returns it. It builds a new Icon wrapper around the reference
					// only when no such peer exists.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_BITCOIN_OUTLINE']"
			[Register ("ion_social_bitcoin_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialBitcoinOutline {
				// The getter holds no lock and writes no field; both statements work only on
				// locals. Any state shared between threads lives inside _members, not in the
				// getter itself.
				get {
					const string __id = "ion_social_bitcoin_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					// The key is a compile-time constant, so building it allocates nothing on each
					// read. The per-read cost lies in the JNI work behind GetObjectValue and
					// GetObject.
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The generic argument fixes the result type to Icon, the nested enum type.
					// Callers can therefore pass the value wherever the IIcon interface declared
					// on Icon is expected, without a cast.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_BUFFER']"
			[Register ("ion_social_buffer")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialBuffer {
				// The order in which these properties are declared has no effect. Each getter
				// names its own field, and the enum value's ordinal comes from the Java class, not
				// from where the property sits here.
				get {
					// Because a Java field name cannot contain a dot, the first dot in this key
					// always marks where ion_social_buffer ends and the type signature begins.
					const string __id = "ion_social_buffer.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					// __v is the JniObjectReference struct returned by the read. Only its Handle,
					// the raw reference value, is passed on, and the struct itself is dropped when
					// the getter returns.
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Once GetObject owns the local reference, __v must not be used again, because
					// its Handle may already have been deleted by the time this call returns.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_BUFFER_OUTLINE']"
			[Register ("ion_social_buffer_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialBufferOutline {
				// Each outline getter differs from its plain counterpart only by the _outline
				// suffix in the key's name part. The signature, the accessor and the wrapping step
				// are the same.
				get {
					const string __id = "ion_social_buffer_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					// The read has to come before the wrapping. GetObject works from an existing
					// JNI reference and has no way to resolve a field from the key string.
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_CHROME']"
			[Register ("ion_social_chrome")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialChrome {
				// A Java enum constant is a single object within its class loader, so every read
				// of this property refers to the same Java object, even if the managed wrapper
				// returned differs from one read to the next.
				get {
					const string __id = "ion_social_chrome.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The returned value derives from Java.Lang.Enum, so Java-side members such as
					// the constant's name and ordinal are reached through that base type rather
					// than through anything declared with these properties.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_CHROME_OUTLINE']"
			[Register ("ion_social_chrome_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialChromeOutline {
				// To add another constant, copy one of these getters and change the Register name,
				// the property name and the key's name part together. Of the three, the key's name
				// part is the one that must equal the Java field name.
				get {
					const string __id = "ion_social_chrome_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					// If the field held null, __v.Handle would be zero and GetObject would return
					// null rather than throw, so the null case reaches the caller as a plain null
					// value.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_CODEPEN']"
			[Register ("ion_social_codepen")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialCodepen {
				// The getter takes no input from its caller; its only input is the constant key.
				// Any failure therefore comes from the Java side, such as a field or class that
				// cannot be resolved, never from caller data.
				get {
					const string __id = "ion_social_codepen.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					// GetObjectValue is used because the key names a field of reference type. A
					// field of a primitive type would need the matching typed read and a signature
					// letter for that primitive instead of an L…; class signature.
					var __v = _members.StaticFields.GetObjectValue (__id);
					// When a peer for this Java object already exists, GetObject returns that
					// instance and releases the transferred local reference. While that peer stays
					// alive, repeated reads therefore do not keep creating new wrappers.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_CODEPEN_OUTLINE']"
			[Register ("ion_social_codepen_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialCodepenOutline {
				get {
					// Only the name part separates this key from the previous getter's key. A copy
					// that kept the old name part would still compile and would quietly return the
					// plain constant instead of the outline one.
					const string __id = "ion_social_codepen_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_CSS3']"
			[Register ("ion_social_css3")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialCss3 {
				// Digits stay attached to the word before them when the Java name is turned into
				// the C# name. ion_social_css3 maps to IonSocialCss3, with no underscore or
				// capital letter inserted before the 3.
				get {
					// A JNI field name may contain digits anywhere after its first character, so
					// the 3 in this name part needs no escaping in the key.
					const string __id = "ion_social_css3.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_CSS3_OUTLINE']"
			[Register ("ion_social_css3_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialCss3Outline {
				get {
					// Worked size of this key: the name part ion_social_css3_outline is 23
					// characters, the dot adds 1 and the shared signature is 61, so GetObjectValue
					// receives an 85-character string.
					const string __id = "ion_social_css3_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_DESIGNERNEWS']"
			[Register ("ion_social_designernews")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialDesignernews {
				// Every getter here has the same shape. A change to how one of them reads its
				// field, such as a different ownership flag, has to be repeated in all of them, or
				// the properties would behave differently from one another.
				get {
					const string __id = "ion_social_designernews.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The managed Icon returned here holds its own reference to the Java object,
					// so the Java constant stays reachable for as long as the wrapper does,
					// independent of the local reference that was just released.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_DESIGNERNEWS_OUTLINE']"
			[Register ("ion_social_designernews_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialDesignernewsOutline {
				// The getter adds no try block around either call, so any exception from the field
				// read or from the wrapping reaches the caller unchanged.
				get {
					const string __id = "ion_social_designernews_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_DRIBBBLE']"
			[Register ("ion_social_dribbble")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialDribbble {
				// The only lasting side effect of reading any of these properties happens on the
				// first read, when the Java class is initialized. Later reads fetch the
				// already-built constant.
				get {
					const string __id = "ion_social_dribbble.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					// GetObject is called with the raw handle rather than the struct, which is why
					// the ownership mode has to be stated here explicitly instead of being carried
					// by __v.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_DRIBBBLE_OUTLINE']"
			[Register ("ion_social_dribbble_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialDribbbleOutline {
				get {
					const string __id = "ion_social_dribbble_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_DROPBOX']"
			[Register ("ion_social_dropbox")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialDropbox {
				// The getter returns whatever GetObject produces, with no further check of its
				// type or value, so the result's type rests entirely on the Icon signature in the
				// key.
				get {
					const string __id = "ion_social_dropbox.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					// A new Icon wrapper is created only the first time no live peer exists for
					// this Java object. After that, GetObject returns the peer it finds for the
					// same object.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_DROPBOX_OUTLINE']"
			[Register ("ion_social_dropbox_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialDropboxOutline {
				get {
					const string __id = "ion_social_dropbox_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_EURO']"
			[Register ("ion_social_euro")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialEuro {
				// ion_social_euro is spelled three ways for one constant: as the key's name part,
				// as the Register name and, without underscores and capitalised, as IonSocialEuro.
				// Renaming the constant means changing all three together.
				get {
					const string __id = "ion_social_euro.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The two statements cannot be merged around a reused handle. Once ownership
					// has been transferred, the local reference held in __v must be treated as
					// gone.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_EURO_OUTLINE']"
			[Register ("ion_social_euro_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialEuroOutline {
				get {
					// The name part here is ion_social_euro_outline. With the dot and the
					// 61-character signature, the key passed to GetObjectValue comes to 85
					// characters.
					const string __id = "ion_social_euro_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_FACEBOOK']"
			[Register ("ion_social_facebook")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialFacebook {
				// Like every property here, this one is read-only. The value of a Java enum
				// constant is fixed when the class initializes, so there is nothing a setter could
				// change.
				get {
					const string __id = "ion_social_facebook.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The ownership flag matters most when the property is read repeatedly from
					// one thread. With the reference released on each call, the JNI local table
					// does not fill up however often the property is read.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_FACEBOOK_OUTLINE']"
			[Register ("ion_social_facebook_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialFacebookOutline {
				get {
					const string __id = "ion_social_facebook_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_FOURSQUARE']"
			[Register ("ion_social_foursquare")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialFoursquare {
				// No lock is taken around the read. Whatever synchronization the field access
				// needs happens inside _members and the JNI call, not in this getter.
				get {
					const string __id = "ion_social_foursquare.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The result is cast to Icon by the generic argument. If the field held an
					// object of another type, the mismatch would show up here, at wrapping time,
					// rather than at the read.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_FOURSQUARE_OUTLINE']"
			[Register ("ion_social_foursquare_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialFoursquareOutline {
				get {
					const string __id = "ion_social_foursquare_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_FREEBSD_DEVIL']"
			[Register ("ion_social_freebsd_devil")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialFreebsdDevil {
				get {
					const string __id = "ion_social_freebsd_devil.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_GITHUB']"
			[Register ("ion_social_github")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialGithub {
				// Reading this property from different threads is handled per call: each call gets
				// its own local reference on its own thread, and nothing is shared between calls
				// apart from _members.
				get {
					const string __id = "ion_social_github.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_GITHUB_OUTLINE']"
			[Register ("ion_social_github_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialGithubOutline {
				// The outline key here differs from the one above only by the eight characters
				// _outline inserted before the dot. The signature that follows the dot is
				// unchanged.
				get {
					const string __id = "ion_social_github_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_GOOGLE']"
			[Register ("ion_social_google")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialGoogle {
				// The property type and the generic argument to GetObject are both Icon. They must
				// agree, so a getter returning a different wrapper type would also need a
				// different generic argument.
				get {
					const string __id = "ion_social_google.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_GOOGLEPLUS']"
			[Register ("ion_social_googleplus")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialGoogleplus {
				// This getter sits before the one whose name ends in _outline further down,
				// because the declarations follow the ordinal order of the upper-case Java names,
				// in which P (0x50) sorts before _ (0x5F). As with every property here, that order
				// has no effect on lookup.
				get {
					const string __id = "ion_social_googleplus.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_GOOGLEPLUS_OUTLINE']"
			[Register ("ion_social_googleplus_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialGoogleplusOutline {
				get {
					const string __id = "ion_social_googleplus_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_GOOGLE_OUTLINE']"
			[Register ("ion_social_google_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialGoogleOutline {
				// The name part ion_social_google_outline is longer than its neighbours only by
				// its suffix. Lookup cost does not depend on where a property is declared.
				get {
					const string __id = "ion_social_google_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_HACKERNEWS']"
			[Register ("ion_social_hackernews")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialHackernews {
				// The first read of any property here triggers the Java class initialization
				// described earlier. If that initializer fails, the failure is reported on
				// whichever property happens to be read first.
				get {
					const string __id = "ion_social_hackernews.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_HACKERNEWS_OUTLINE']"
			[Register ("ion_social_hackernews_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialHackernewsOutline {
				get {
					const string __id = "ion_social_hackernews_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_HTML5']"
			[Register ("ion_social_html5")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialHtml5 {
				// Digits stay inside the word in the C# name here too: ion_social_html5 becomes
				// IonSocialHtml5.
				get {
					const string __id = "ion_social_html5.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The handle passed on here is a local reference, not a global one, which is
					// why TransferLocalRef is the matching mode. A global reference would need a
					// different ownership value.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_HTML5_OUTLINE']"
			[Register ("ion_social_html5_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialHtml5Outline {
				// Reading this property never creates a new Java object. It only fetches an
				// existing enum constant and wraps it, so the Java side sees nothing but a field
				// read.
				get {
					const string __id = "ion_social_html5_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_INSTAGRAM']"
			[Register ("ion_social_instagram")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialInstagram {
				get {
					const string __id = "ion_social_instagram.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_INSTAGRAM_OUTLINE']"
			[Register ("ion_social_instagram_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialInstagramOutline {
				get {
					const string __id = "ion_social_instagram_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_JAVASCRIPT']"
			[Register ("ion_social_javascript")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialJavascript {
				// Each getter is independent. Reading one property has no effect on what another
				// returns, apart from the one-time class initialization shared by all of them.
				get {
					const string __id = "ion_social_javascript.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_JAVASCRIPT_OUTLINE']"
			[Register ("ion_social_javascript_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialJavascriptOutline {
				get {
					const string __id = "ion_social_javascript_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_LINKEDIN']"
			[Register ("ion_social_linkedin")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialLinkedin {
				// There is no fallback value. If the lookup fails, the getter returns nothing and
				// the exception propagates, so a caller that must not fail has to catch it.
				get {
					const string __id = "ion_social_linkedin.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_LINKEDIN_OUTLINE']"
			[Register ("ion_social_linkedin_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialLinkedinOutline {
				get {
					const string __id = "ion_social_linkedin_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_MARKDOWN']"
			[Register ("ion_social_markdown")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialMarkdown {
				// ion_social_markdown has no outline getter declared next to it. Each name part in
				// this run is looked up only if a matching key is written here, and no key is
				// derived from another.
				get {
					const string __id = "ion_social_markdown.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_NODEJS']"
			[Register ("ion_social_nodejs")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialNodejs {
				// The getter's result comes only from the Java field, so two properties whose keys
				// named the same field would return the same Java object, even though their C#
				// names differ.
				get {
					const string __id = "ion_social_nodejs.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_OCTOCAT']"
			[Register ("ion_social_octocat")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialOctocat {
				// Both calls run on the caller's thread, and the local reference never leaves it,
				// which keeps the JNI rule that a local reference is used only on the thread that
				// created it.
				get {
					const string __id = "ion_social_octocat.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_PINTEREST']"
			[Register ("ion_social_pinterest")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialPinterest {
				get {
					const string __id = "ion_social_pinterest.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_PINTEREST_OUTLINE']"
			[Register ("ion_social_pinterest_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialPinterestOutline {
				get {
					const string __id = "ion_social_pinterest_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_PYTHON']"
			[Register ("ion_social_python")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialPython {
				// The C# name here, IonSocialPython, is the key's name part with its underscores
				// removed and each word capitalised. A maintainer can rebuild the key from the
				// property name by reversing that mapping.
				get {
					const string __id = "ion_social_python.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_REDDIT']"
			[Register ("ion_social_reddit")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialReddit {
				get {
					const string __id = "ion_social_reddit.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_REDDIT_OUTLINE']"
			[Register ("ion_social_reddit_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialRedditOutline {
				get {
					const string __id = "ion_social_reddit_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_RSS']"
			[Register ("ion_social_rss")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialRss {
				// The name part is ion_social_rss, 14 characters long. With the dot and the
				// 61-character signature, the key comes to 76 characters.
				get {
					const string __id = "ion_social_rss.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_RSS_OUTLINE']"
			[Register ("ion_social_rss_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialRssOutline {
				// ion_social_rss_outline contains three underscores. The C# name
				// IonSocialRssOutline drops all three and capitalises the letter after each one.
				get {
					const string __id = "ion_social_rss_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_SASS']"
			[Register ("ion_social_sass")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialSass {
				// As elsewhere, the only input is the constant key, so this property's result
				// cannot vary with caller state. It varies only with what the Java field holds,
				// which is fixed once the class has initialized.
				get {
					const string __id = "ion_social_sass.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_SKYPE']"
			[Register ("ion_social_skype")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialSkype {
				// Every read wraps, rather than copies, the Java enum constant. Identity on the
				// Java side is kept, so Java code that compares the object by reference sees the
				// same constant.
				get {
					const string __id = "ion_social_skype.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_SKYPE_OUTLINE']"
			[Register ("ion_social_skype_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialSkypeOutline {
				get {
					const string __id = "ion_social_skype_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_SNAPCHAT']"
			[Register ("ion_social_snapchat")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialSnapchat {
				get {
					const string __id = "ion_social_snapchat.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_SNAPCHAT_OUTLINE']"
			[Register ("ion_social_snapchat_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialSnapchatOutline {
				get {
					const string __id = "ion_social_snapchat_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_TUMBLR']"
			[Register ("ion_social_tumblr")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialTumblr {
				get {
					const string __id = "ion_social_tumblr.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_TUMBLR_OUTLINE']"
			[Register ("ion_social_tumblr_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialTumblrOutline {
				get {
					const string __id = "ion_social_tumblr_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_TUX']"
			[Register ("ion_social_tux")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialTux {
				// The read returns a reference whose lifetime is bound to the current thread, and
				// the wrap that follows turns it into a peer that can be kept and used beyond this
				// call.
				get {
					const string __id = "ion_social_tux.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_TWITCH']"
			[Register ("ion_social_twitch")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialTwitch {
				get {
					const string __id = "ion_social_twitch.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_TWITCH_OUTLINE']"
			[Register ("ion_social_twitch_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialTwitchOutline {
				get {
					const string __id = "ion_social_twitch_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_TWITTER']"
			[Register ("ion_social_twitter")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialTwitter {
				// No conversion is applied to the value between the read and the wrap. The Java
				// object is passed through exactly as the field holds it.
				get {
					const string __id = "ion_social_twitter.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_TWITTER_OUTLINE']"
			[Register ("ion_social_twitter_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialTwitterOutline {
				get {
					const string __id = "ion_social_twitter_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_USD']"
			[Register ("ion_social_usd")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialUsd {
				// ion_social_usd is 14 characters, so this key is 14 + 1 + 61 = 76 characters, the
				// same length as the key for ion_social_rss above.
				get {
					const string __id = "ion_social_usd.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_USD_OUTLINE']"
			[Register ("ion_social_usd_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialUsdOutline {
				// This outline key adds _outline to ion_social_usd, giving a 22-character name
				// part and an 84-character key.
				get {
					const string __id = "ion_social_usd_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_VIMEO']"
			[Register ("ion_social_vimeo")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialVimeo {
				// Keeping the getter body to a read followed by a wrap means the only place to
				// change lookup behaviour for every constant is the shared _members accessor, not
				// the individual properties.
				get {
					const string __id = "ion_social_vimeo.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_VIMEO_OUTLINE']"
			[Register ("ion_social_vimeo_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialVimeoOutline {
				get {
					const string __id = "ion_social_vimeo_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_WHATSAPP']"
			[Register ("ion_social_whatsapp")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialWhatsapp {
				// The value returned here can be used wherever IIcon is accepted, because the
				// interface is declared on Icon itself and needs no adapter.
				get {
					const string __id = "ion_social_whatsapp.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_WHATSAPP_OUTLINE']"
			[Register ("ion_social_whatsapp_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialWhatsappOutline {
				get {
					const string __id = "ion_social_whatsapp_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
	
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='Ionicons.Icon']/field[@name='ION_SOCIAL_WINDOWS']"
			[Register ("ion_social_windows")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonSocialWindows {
				// This is the last getter in the run. Like the others, it depends on no earlier
				// property having been read and can be called first.
				get {
					const string __id = "ion_social_windows.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
	
					// As in every getter, GetObjectValue returns a local reference that ownership
					// transfer on the next line releases.
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The returned Icon is a managed peer of the Java enum constant, so it can be
					// stored in fields and passed to other threads, unlike the local reference it
					// was built from.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		}
	}
}
