/*
 * Publishes constants of the Java enum GoogleMaterial.Icon to C# as static read-only properties,
 * one per Java static field, from gmd_rounded_corner to gmd_settings_voice. Every getter runs the
 * same three steps. It names the field by a constant key made of the Java field name and its JNI
 * type signature. It reads that static field through _members.StaticFields. It then wraps the
 * returned reference as a managed Icon. No state is kept on the C# side between reads, so each
 * access goes back to the Java class, and the [Register] names tie each property to its Java field
 * for the binding runtime.
 */
using Android.Runtime;
using System;
using Java.Lang;

namespace Com.Elretia.Typeface {
	// Metadata.xml XPath class reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial']"
	public sealed partial class GoogleMaterial : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
		// Metadata.xml XPath class reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']"
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_rounded_corner']"
			[Register ("gmd_rounded_corner")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRoundedCorner {
				// There is no setter, because a Java enum constant cannot be replaced. Nothing is
				// cached here, so every read of GmdRoundedCorner repeats the JNI field read below.
				get {
					// The key is the Java field name, a dot, then the field's JNI type signature.
					// Here gmd_rounded_corner is the name and
					// Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon; is
					// the type. L...; marks an object type and $ separates the nested Icon class
					// from GoogleMaterial.
					const string __id = "gmd_rounded_corner.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					// Reads the static field named by the key and yields a JNI local reference to
					// the enum constant, held in __v only until the wrap on the next line.
					var __v = _members.StaticFields.GetObjectValue (__id);
					// TransferLocalRef hands the local reference in __v to the managed wrapper,
					// which releases it. __v must not be used or deleted again after this call.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_router']"
			[Register ("gmd_router")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRouter {
				// [Register] binds this property to the Java field gmd_router, so the binding
				// runtime and this getter refer to the same constant.
				get {
					// The signature half of the key is the same for every property in this class,
					// because each field has the type GoogleMaterial$Icon. Only the part before
					// the dot, gmd_router, selects the field.
					const string __id = "gmd_router.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The result is typed as Icon through the generic argument, so callers get the
					// enum wrapper rather than a bare Java.Lang.Object.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_rowing']"
			[Register ("gmd_rowing")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRowing {
				// The C# name GmdRowing is the Java name gmd_rowing with the underscores dropped
				// and each word capitalised. The lookup itself uses only the key string below,
				// never the property name.
				get {
					// Because the lookup goes by this string, renaming the C# property leaves the
					// Java binding intact. Changing any character here, including case, points the
					// read at a different field or at none.
					const string __id = "gmd_rowing.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					// The read happens on every access. Code that reads GmdRowing in a loop pays
					// one JNI field read and one wrap per iteration.
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Transferring the local reference keeps repeated reads from piling up JNI
					// local references in the current frame, since each one is released once
					// wrapped.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_rss_feed']"
			[Register ("gmd_rss_feed")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRssFeed {
				// Getter for the Java constant gmd_rss_feed. The C# form GmdRssFeed keeps "Rss" as
				// one capitalised word, as the Java name gives no further split.
				get {
					// Split at the first dot, this key gives field gmd_rss_feed and type
					// ...GoogleMaterial$Icon;. JNI needs both the field name and the type to
					// resolve a static field.
					const string __id = "gmd_rss_feed.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// If the Java field held null, __v would carry a zero handle and GetObject
					// would produce null rather than a wrapper.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_rtt']"
			[Register ("gmd_rtt")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRtt {
				// A short Java name such as gmd_rtt still maps one to one: the C# property is
				// GmdRtt and the key begins with gmd_rtt.
				get {
					// Declared const, the key is a compile-time literal, so building it costs
					// nothing at run time.
					const string __id = "gmd_rtt.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The wrapper returned here stands for the single Java enum constant gmd_rtt.
					// Java enum constants are singletons, so every read refers to the same Java
					// object.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_rule']"
			[Register ("gmd_rule")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRule {
				// Reads the Java constant gmd_rule each time it is called. No field in the shown
				// code keeps the result.
				get {
					// The field name gmd_rule is also a prefix of gmd_rule_folder below. The dot
					// that follows it in the key marks where the name ends, so the two keys never
					// collide.
					const string __id = "gmd_rule.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Ownership of the local reference passes to the returned Icon here. That is
					// why the value in __v is not released by this getter itself.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_rule_folder']"
			[Register ("gmd_rule_folder")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRuleFolder {
				// Bound by [Register] to gmd_rule_folder, the Java constant that GmdRuleFolder
				// returns.
				get {
					// Split at the first dot, this key gives field gmd_rule_folder and type
					// Lcom/.../GoogleMaterial$Icon;, the same type string as every other key here.
					const string __id = "gmd_rule_folder.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The reference is wrapped and typed as Icon, which also implements IIcon, so
					// it can be handed to code expecting that interface.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_run_circle']"
			[Register ("gmd_run_circle")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRunCircle {
				// Getter for the Java enum constant gmd_run_circle. Its C# name is GmdRunCircle,
				// built from the three underscore-separated words.
				get {
					// Only gmd_run_circle differs from the neighbouring keys. Copying this line
					// for a new constant means changing just the part before the dot.
					const string __id = "gmd_run_circle.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					// GetObjectValue is the object-field read of the static-field accessor,
					// matching the L...; object signature in the key. A primitive signature would
					// need a different read.
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_rv_hookup']"
			[Register ("gmd_rv_hookup")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRvHookup {
				// Getter for gmd_rv_hookup, mapped to GmdRvHookup with each segment capitalised.
				get {
					// The key for gmd_rv_hookup keeps the Java spelling exactly. JNI field names
					// are case sensitive, so gmd_Rv_hookup would not match.
					const string __id = "gmd_rv_hookup.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Releasing the local reference through TransferLocalRef matters most on
					// threads that stay inside native code, where unreleased local references stay
					// alive until the frame ends.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_sanitizer']"
			[Register ("gmd_sanitizer")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSanitizer {
				// [Register] ties GmdSanitizer to the Java static field gmd_sanitizer of
				// GoogleMaterial$Icon.
				get {
					// The signature in this key names the Java class by its slash-separated path,
					// which is independent of the C# namespace Com.Elretia.Typeface this wrapper
					// lives in.
					const string __id = "gmd_sanitizer.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Each call builds or fetches a managed wrapper for the same Java constant, so
					// equality checks should compare through the Java side rather than assume the
					// same C# instance.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_satellite']"
			[Register ("gmd_satellite")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSatellite {
				// Returns the enum constant gmd_satellite, looked up fresh on every access.
				get {
					// Key for gmd_satellite: the field name, the dot, then the Icon object
					// signature.
					const string __id = "gmd_satellite.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The handle from __v is the only input to the wrap. After this line the local
					// reference belongs to the wrapper.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_save']"
			[Register ("gmd_save")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSave {
				// Getter for gmd_save. The shortest names still follow the same pattern as the
				// longer ones.
				get {
					// gmd_save is a prefix of gmd_saved_search and gmd_save_alt. The dot after it
					// in this key keeps the lookup exact.
					const string __id = "gmd_save.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns the gmd_save constant typed as Icon. A zero handle would give null
					// here.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_saved_search']"
			[Register ("gmd_saved_search")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSavedSearch {
				// Getter for gmd_saved_search, which appears here before gmd_save_alt. The order
				// of properties has no effect, since each is looked up by its own key.
				get {
					// The field name gmd_saved_search is separated from the type signature by the
					// first dot. The type part is identical to the other keys.
					const string __id = "gmd_saved_search.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Static read of gmd_saved_search. No instance is involved, so the call needs
					// no receiver object.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_save_alt']"
			[Register ("gmd_save_alt")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSaveAlt {
				// Getter for gmd_save_alt, exposed as GmdSaveAlt.
				get {
					// For gmd_save_alt the key reads gmd_save_alt.L...GoogleMaterial$Icon;.
					// Removing the trailing semicolon would break the signature, because JNI
					// object types end with it.
					const string __id = "gmd_save_alt.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The local reference is transferred and released once wrapped, leaving no JNI
					// reference behind from this call.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_scanner']"
			[Register ("gmd_scanner")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdScanner {
				// [Register] links GmdScanner to the Java field gmd_scanner.
				get {
					// The key names gmd_scanner and the same Icon signature as every field in this
					// enum.
					const string __id = "gmd_scanner.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns the constant as Icon. Each read yields a wrapper for the same Java
					// object.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_scatter_plot']"
			[Register ("gmd_scatter_plot")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdScatterPlot {
				// Getter for gmd_scatter_plot, exposed as GmdScatterPlot.
				get {
					// The key for gmd_scatter_plot uses $ in GoogleMaterial$Icon because Icon is
					// nested inside GoogleMaterial in Java. A dot or slash there would name a
					// different class.
					const string __id = "gmd_scatter_plot.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// TransferLocalRef rather than a non-transferring option, because the
					// reference from GetObjectValue is a fresh local reference that nothing else
					// will free.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_schedule']"
			[Register ("gmd_schedule")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSchedule {
				// Getter for the Java constant gmd_schedule, read anew on each access.
				get {
					// gmd_schedule is also a prefix of gmd_schedule_send. The dot that ends the
					// name here keeps the two keys apart.
					const string __id = "gmd_schedule.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps the gmd_schedule reference as Icon and gives up the local reference to
					// the wrapper.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_schedule_send']"
			[Register ("gmd_schedule_send")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdScheduleSend {
				// Getter for gmd_schedule_send, exposed as GmdScheduleSend.
				get {
					// Key for gmd_schedule_send. Only the part before the first dot changes from
					// property to property.
					const string __id = "gmd_schedule_send.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The returned Icon stands for gmd_schedule_send on the Java side. Calls on it
					// go through to that Java object.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_school']"
			[Register ("gmd_school")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSchool {
				// [Register] binds GmdSchool to the Java field gmd_school.
				get {
					// The key pairs gmd_school with the Icon type signature, which JNI needs to
					// resolve the static field.
					const string __id = "gmd_school.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns gmd_school as a managed Icon and releases the local reference
					// through the transfer.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_science']"
			[Register ("gmd_science")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdScience {
				// Getter for gmd_science, exposed as GmdScience.
				get {
					// Key for gmd_science, in the same name.signature form as its neighbours.
					const string __id = "gmd_science.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// A missing Java field would surface from the lookup on the previous line, not
					// here, since this line only wraps a handle it is given.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_score']"
			[Register ("gmd_score")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdScore {
				// Getter for the Java constant gmd_score.
				get {
					// gmd_score with the Icon signature. A typo in the name half would make the
					// lookup fail instead of returning a different icon.
					const string __id = "gmd_score.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps the gmd_score constant and takes over its local reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_screen_lock_landscape']"
			[Register ("gmd_screen_lock_landscape")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdScreenLockLandscape {
				// Getter for gmd_screen_lock_landscape, exposed as GmdScreenLockLandscape with
				// four capitalised words.
				get {
					// The key for gmd_screen_lock_landscape shares the prefix gmd_screen_lock_
					// with the next two keys. The full name up to the dot selects the field.
					const string __id = "gmd_screen_lock_landscape.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns the landscape-lock constant as Icon, transferring the local
					// reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_screen_lock_portrait']"
			[Register ("gmd_screen_lock_portrait")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdScreenLockPortrait {
				// Getter for gmd_screen_lock_portrait, bound by [Register] to that Java field.
				get {
					// Key for gmd_screen_lock_portrait. It differs from the landscape key only in
					// its last word.
					const string __id = "gmd_screen_lock_portrait.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// The wrap runs on every read. The getter holds no reference between calls.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_screen_lock_rotation']"
			[Register ("gmd_screen_lock_rotation")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdScreenLockRotation {
				// Getter for gmd_screen_lock_rotation, exposed as GmdScreenLockRotation.
				get {
					// Key for gmd_screen_lock_rotation, which is distinct from gmd_screen_rotation
					// below by the extra lock segment.
					const string __id = "gmd_screen_lock_rotation.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps the gmd_screen_lock_rotation constant and hands its local reference to
					// the wrapper.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_screen_rotation']"
			[Register ("gmd_screen_rotation")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdScreenRotation {
				// Getter for gmd_screen_rotation, exposed as GmdScreenRotation.
				get {
					// Key for gmd_screen_rotation. Dropping the lock segment from the previous key
					// gives this one, so the two must not be swapped when editing.
					const string __id = "gmd_screen_rotation.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns the constant as Icon, and the local reference is released by the
					// transfer.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_screen_search_desktop']"
			[Register ("gmd_screen_search_desktop")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdScreenSearchDesktop {
				// Getter for gmd_screen_search_desktop, exposed as GmdScreenSearchDesktop.
				get {
					// The key names gmd_screen_search_desktop together with the shared Icon
					// signature.
					const string __id = "gmd_screen_search_desktop.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Typed as Icon through the generic argument. The Java object is the enum
					// constant gmd_screen_search_desktop.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_screen_share']"
			[Register ("gmd_screen_share")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdScreenShare {
				// Getter for the Java constant gmd_screen_share.
				get {
					// Key for gmd_screen_share, in the name.signature form used throughout.
					const string __id = "gmd_screen_share.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps gmd_screen_share and transfers ownership of the local reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_sd']"
			[Register ("gmd_sd")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSd {
				// Getter for gmd_sd, the shortest name in this group. It is exposed as GmdSd.
				get {
					// gmd_sd is a prefix of gmd_sd_card and gmd_sd_storage. The dot right after it
					// in the key keeps this lookup on gmd_sd alone.
					const string __id = "gmd_sd.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns gmd_sd as an Icon wrapper, and the local reference goes with it.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_sd_card']"
			[Register ("gmd_sd_card")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSdCard {
				// Getter for gmd_sd_card, exposed as GmdSdCard.
				get {
					// Key for gmd_sd_card, which differs from gmd_sd by the _card segment before
					// the dot.
					const string __id = "gmd_sd_card.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps the gmd_sd_card reference and gives the wrapper ownership of it.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_sd_storage']"
			[Register ("gmd_sd_storage")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSdStorage {
				// Getter for gmd_sd_storage, bound by [Register] to that Java field.
				get {
					// Key for gmd_sd_storage with the shared Icon signature.
					const string __id = "gmd_sd_storage.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns gmd_sd_storage as Icon. A zero handle from a null field would give
					// null.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_search']"
			[Register ("gmd_search")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSearch {
				// Getter for the Java constant gmd_search.
				get {
					// gmd_search is a prefix of gmd_search_off. The dot after the name keeps this
					// key on gmd_search only.
					const string __id = "gmd_search.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps the gmd_search constant, taking over the local reference from __v.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_search_off']"
			[Register ("gmd_search_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSearchOff {
				// Getter for gmd_search_off, exposed as GmdSearchOff.
				get {
					// Key for gmd_search_off, formed as field name, dot, Icon signature.
					const string __id = "gmd_search_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns the constant, with the local reference released through the
					// transfer.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_security']"
			[Register ("gmd_security")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSecurity {
				// Getter for gmd_security, exposed as GmdSecurity.
				get {
					// Key for gmd_security. The type half matches every other key in this enum.
					const string __id = "gmd_security.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps gmd_security as Icon. Each read produces a wrapper for the same Java
					// constant.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_segment']"
			[Register ("gmd_segment")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSegment {
				// Getter for the Java constant gmd_segment.
				get {
					// Key for gmd_segment in the shared name.signature form.
					const string __id = "gmd_segment.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns gmd_segment as Icon and gives the local reference to the wrapper.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_select_all']"
			[Register ("gmd_select_all")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSelectAll {
				// Getter for gmd_select_all, exposed as GmdSelectAll.
				get {
					// Key for gmd_select_all. Only the name before the dot differs from
					// neighbouring keys.
					const string __id = "gmd_select_all.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps the gmd_select_all constant, transferring its local reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_self_improvement']"
			[Register ("gmd_self_improvement")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSelfImprovement {
				// Getter for gmd_self_improvement, exposed as GmdSelfImprovement.
				get {
					// Key for gmd_self_improvement with the Icon object signature.
					const string __id = "gmd_self_improvement.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns the gmd_self_improvement constant. The wrapper owns the reference
					// from here on.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_send']"
			[Register ("gmd_send")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSend {
				// Getter for gmd_send, read fresh on every access.
				get {
					// gmd_send is a prefix of gmd_send_and_archive and gmd_send_to_mobile. The dot
					// following it keeps the match exact.
					const string __id = "gmd_send.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps the gmd_send reference as Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_send_and_archive']"
			[Register ("gmd_send_and_archive")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSendAndArchive {
				// Getter for gmd_send_and_archive, exposed as GmdSendAndArchive. The word "and" is
				// capitalised like the others.
				get {
					// Key for gmd_send_and_archive, with the field name before the dot and the
					// shared Icon signature after it.
					const string __id = "gmd_send_and_archive.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns the constant, transferring the local reference so none remains after
					// the call.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_send_to_mobile']"
			[Register ("gmd_send_to_mobile")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSendToMobile {
				// Getter for gmd_send_to_mobile, exposed as GmdSendToMobile.
				get {
					// Key for gmd_send_to_mobile in the usual name.signature form.
					const string __id = "gmd_send_to_mobile.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps gmd_send_to_mobile and hands over its local reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_sensor_door']"
			[Register ("gmd_sensor_door")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSensorDoor {
				// Getter for gmd_sensor_door, bound by [Register] to that Java field.
				get {
					// Key for gmd_sensor_door. It differs from gmd_sensor_window only in the last
					// word.
					const string __id = "gmd_sensor_door.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns the gmd_sensor_door constant as Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_sensor_window']"
			[Register ("gmd_sensor_window")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSensorWindow {
				// Getter for gmd_sensor_window, exposed as GmdSensorWindow.
				get {
					// Key for gmd_sensor_window with the shared Icon signature.
					const string __id = "gmd_sensor_window.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps the reference and releases it through the wrapper.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_sentiment_dissatisfied']"
			[Register ("gmd_sentiment_dissatisfied")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSentimentDissatisfied {
				// Getter for gmd_sentiment_dissatisfied, the first of six sentiment constants
				// here.
				get {
					// Key for gmd_sentiment_dissatisfied. It must not be confused with
					// gmd_sentiment_very_dissatisfied, which adds the very segment.
					const string __id = "gmd_sentiment_dissatisfied.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns the constant as Icon, with the local reference transferred.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_sentiment_neutral']"
			[Register ("gmd_sentiment_neutral")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSentimentNeutral {
				// Getter for gmd_sentiment_neutral, exposed as GmdSentimentNeutral.
				get {
					// Key for gmd_sentiment_neutral in the name.signature form.
					const string __id = "gmd_sentiment_neutral.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps gmd_sentiment_neutral and takes over its local reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_sentiment_satisfied']"
			[Register ("gmd_sentiment_satisfied")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSentimentSatisfied {
				// Getter for gmd_sentiment_satisfied.
				get {
					// gmd_sentiment_satisfied is a prefix of gmd_sentiment_satisfied_alt. The dot
					// after it in this key separates the two.
					const string __id = "gmd_sentiment_satisfied.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns gmd_sentiment_satisfied as Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_sentiment_satisfied_alt']"
			[Register ("gmd_sentiment_satisfied_alt")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSentimentSatisfiedAlt {
				// Getter for gmd_sentiment_satisfied_alt, exposed as GmdSentimentSatisfiedAlt.
				get {
					// Key for gmd_sentiment_satisfied_alt with the shared Icon signature.
					const string __id = "gmd_sentiment_satisfied_alt.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps the constant and hands its local reference to the wrapper.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_sentiment_very_dissatisfied']"
			[Register ("gmd_sentiment_very_dissatisfied")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSentimentVeryDissatisfied {
				// Getter for gmd_sentiment_very_dissatisfied, exposed as
				// GmdSentimentVeryDissatisfied.
				get {
					// Key for gmd_sentiment_very_dissatisfied. The full name, including very, must
					// match the Java field exactly.
					const string __id = "gmd_sentiment_very_dissatisfied.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns the constant, releasing the local reference through the transfer.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_sentiment_very_satisfied']"
			[Register ("gmd_sentiment_very_satisfied")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSentimentVerySatisfied {
				// Getter for gmd_sentiment_very_satisfied, bound by [Register] to that Java field.
				get {
					// Key for gmd_sentiment_very_satisfied in the same name.signature form.
					const string __id = "gmd_sentiment_very_satisfied.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps gmd_sentiment_very_satisfied as Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_settings']"
			[Register ("gmd_settings")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSettings {
				// Getter for gmd_settings, the base of the settings constants that follow.
				get {
					// gmd_settings is a prefix of every gmd_settings_ key below. The dot ending
					// the name here keeps this lookup on gmd_settings itself.
					const string __id = "gmd_settings.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns gmd_settings as Icon, transferring the local reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_settings_applications']"
			[Register ("gmd_settings_applications")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSettingsApplications {
				// Getter for gmd_settings_applications, exposed as GmdSettingsApplications.
				get {
					// Key for gmd_settings_applications with the shared Icon signature.
					const string __id = "gmd_settings_applications.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps the constant. The wrapper owns the local reference afterwards.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_settings_backup_restore']"
			[Register ("gmd_settings_backup_restore")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSettingsBackupRestore {
				// Getter for gmd_settings_backup_restore, exposed as GmdSettingsBackupRestore.
				get {
					// Key for gmd_settings_backup_restore in name.signature form.
					const string __id = "gmd_settings_backup_restore.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns the constant as Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_settings_bluetooth']"
			[Register ("gmd_settings_bluetooth")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSettingsBluetooth {
				// Getter for gmd_settings_bluetooth.
				get {
					// Key for gmd_settings_bluetooth with the Icon object signature.
					const string __id = "gmd_settings_bluetooth.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps gmd_settings_bluetooth and transfers its reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_settings_brightness']"
			[Register ("gmd_settings_brightness")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSettingsBrightness {
				// Getter for gmd_settings_brightness, exposed as GmdSettingsBrightness.
				get {
					// Key for gmd_settings_brightness.
					const string __id = "gmd_settings_brightness.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns the constant, with the local reference handed to the wrapper.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_settings_cell']"
			[Register ("gmd_settings_cell")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSettingsCell {
				// Getter for gmd_settings_cell, bound by [Register] to that field.
				get {
					// Key for gmd_settings_cell in the usual form.
					const string __id = "gmd_settings_cell.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps gmd_settings_cell as Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_settings_display']"
			[Register ("gmd_settings_display")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSettingsDisplay {
				// Getter for gmd_settings_display, exposed as GmdSettingsDisplay.
				get {
					// Key for gmd_settings_display with the shared signature.
					const string __id = "gmd_settings_display.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns the constant and releases the local reference through the transfer.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_settings_ethernet']"
			[Register ("gmd_settings_ethernet")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSettingsEthernet {
				// Getter for gmd_settings_ethernet.
				get {
					// Key for gmd_settings_ethernet.
					const string __id = "gmd_settings_ethernet.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps gmd_settings_ethernet as Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_settings_input_antenna']"
			[Register ("gmd_settings_input_antenna")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSettingsInputAntenna {
				// Getter for gmd_settings_input_antenna, the first of five gmd_settings_input_
				// constants.
				get {
					// Key for gmd_settings_input_antenna. The shared gmd_settings_input_ prefix
					// means only the last word tells these five keys apart.
					const string __id = "gmd_settings_input_antenna.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns the constant as Icon, transferring the local reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_settings_input_component']"
			[Register ("gmd_settings_input_component")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSettingsInputComponent {
				// Getter for gmd_settings_input_component, exposed as GmdSettingsInputComponent.
				get {
					// Key for gmd_settings_input_component. It is close to
					// gmd_settings_input_composite below, so those two are easy to mix up when
					// editing.
					const string __id = "gmd_settings_input_component.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps the constant and gives the wrapper its local reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_settings_input_composite']"
			[Register ("gmd_settings_input_composite")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSettingsInputComposite {
				// Getter for gmd_settings_input_composite.
				get {
					// Key for gmd_settings_input_composite with the Icon signature.
					const string __id = "gmd_settings_input_composite.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns gmd_settings_input_composite as Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_settings_input_hdmi']"
			[Register ("gmd_settings_input_hdmi")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSettingsInputHdmi {
				// Getter for gmd_settings_input_hdmi, exposed as GmdSettingsInputHdmi.
				get {
					// Key for gmd_settings_input_hdmi, written in lower case as in Java.
					const string __id = "gmd_settings_input_hdmi.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps the constant, releasing the local reference through the wrapper.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_settings_input_svideo']"
			[Register ("gmd_settings_input_svideo")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSettingsInputSvideo {
				// Getter for gmd_settings_input_svideo. "svideo" is a single segment, so the C#
				// name ends in Svideo.
				get {
					// Key for gmd_settings_input_svideo in name.signature form.
					const string __id = "gmd_settings_input_svideo.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns the constant as Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_settings_overscan']"
			[Register ("gmd_settings_overscan")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSettingsOverscan {
				// Getter for gmd_settings_overscan, exposed as GmdSettingsOverscan.
				get {
					// Key for gmd_settings_overscan.
					const string __id = "gmd_settings_overscan.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps gmd_settings_overscan and transfers the local reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_settings_phone']"
			[Register ("gmd_settings_phone")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSettingsPhone {
				// Getter for gmd_settings_phone.
				get {
					// Key for gmd_settings_phone with the shared Icon signature.
					const string __id = "gmd_settings_phone.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns the constant as Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_settings_power']"
			[Register ("gmd_settings_power")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSettingsPower {
				// Getter for gmd_settings_power, bound by [Register] to that Java field.
				get {
					// Key for gmd_settings_power.
					const string __id = "gmd_settings_power.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps gmd_settings_power. The wrapper owns the reference afterwards.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_settings_remote']"
			[Register ("gmd_settings_remote")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSettingsRemote {
				// Getter for gmd_settings_remote, exposed as GmdSettingsRemote.
				get {
					// Key for gmd_settings_remote in the usual form.
					const string __id = "gmd_settings_remote.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns the constant as Icon, with the local reference transferred.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_settings_system_daydream']"
			[Register ("gmd_settings_system_daydream")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSettingsSystemDaydream {
				// Getter for gmd_settings_system_daydream, exposed as GmdSettingsSystemDaydream.
				get {
					// Key for gmd_settings_system_daydream with the Icon object signature.
					const string __id = "gmd_settings_system_daydream.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Wraps the constant and releases its local reference through the wrapper.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		
			// Metadata.xml XPath field reference: path="/api/package[@name='com.elretia.typeface']/class[@name='GoogleMaterial.Icon']/field[@name='gmd_settings_voice']"
			[Register ("gmd_settings_voice")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdSettingsVoice {
				// Getter for gmd_settings_voice, the last constant in this class. Like the rest,
				// it reads the Java field on every access.
				get {
					// Key for gmd_settings_voice. gmd_settings is its prefix, but the full name
					// before the dot selects this field alone.
					const string __id = "gmd_settings_voice.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;";
			
					var __v = _members.StaticFields.GetObjectValue (__id);
					// Returns gmd_settings_voice as Icon, and the local reference from __v is
					// released by the transfer as in every getter here.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		}
	}
}
