/*
 * Exposes constants of the Java enum nested as Icon inside FontAwesome as static C# properties.
 * Each property reads one static field of that Java class through JNI and returns it as a managed
 * Icon wrapper. The Register attribute on each property names the Java field, and the string
 * passed to GetObjectValue repeats that name followed by the field's JNI type descriptor, so both
 * must match the Java class exactly. No getter caches anything: every read performs a fresh
 * static-field lookup and wrapper lookup. The getters share only the _members table, take no
 * arguments and can be read in any order.
 */
using Android.Runtime;
using Com.Elretia.Iconics.Typeface;
namespace Com.Elretia.Typeface
{
	public sealed partial class FontAwesome : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {
			/// <summary>
			/// The Register name is the Java field this property is bound to. Renaming the C#
			/// property only affects C# callers, but this string must stay equal to the Java field
			/// name and to the text before the dot in the GetObjectValue string.
			/// </summary>
			[Register ("faw_quote_right")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawQuoteRight {
				get {
					// The argument is the field name, a dot, then the JNI descriptor of the
					// field's type: L, the slash-separated Java class path, and a closing
					// semicolon, with $ marking Icon as nested in FontAwesome. The Java package
					// here differs from the C# namespace, so the descriptor must follow the Java
					// side. A mismatch in either the name or the descriptor compiles cleanly and
					// only fails when the field is looked up at run time.
					var __v = _members.StaticFields.GetObjectValue ("faw_quote_right.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					// TransferLocalRef hands the local JNI reference held in __v to GetObject,
					// which releases it after finding or creating the managed wrapper, so the
					// getter does not free it itself. If the reference stayed owned here, each
					// read would leave one local reference behind, which matters when a getter is
					// called in a loop on the same thread.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_quran. Each read crosses into the JVM, so code that needs the constant
			/// many times can keep the returned Icon in a local.
			/// </summary>
			[Register ("faw_quran")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawQuran {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_quran.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_radiation. faw_radiation_alt below is a separate Java field, and only the
			/// suffix in the Register name and the lookup string keeps the two getters apart.
			/// </summary>
			[Register ("faw_radiation")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRadiation {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_radiation.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_radiation_alt. The _alt suffix is part of the Java field name, so it
			/// appears unchanged in both strings, while the C# name turns it into Alt.
			/// </summary>
			[Register ("faw_radiation_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRadiationAlt {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_radiation_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_rainbow. There is no setter, so C# code can only read the Java constant
			/// and never replace it.
			/// </summary>
			[Register ("faw_rainbow")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRainbow {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_rainbow.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_random. Every read returns the value of this one fixed field.
			/// </summary>
			[Register ("faw_random")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRandom {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_random.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_receipt. The property is static, so it is read through the Icon type and
			/// needs no instance.
			/// </summary>
			[Register ("faw_receipt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawReceipt {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_receipt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_record_vinyl. Underscores in the Java name become PascalCase in
			/// FawRecordVinyl, while the lookup string keeps the underscores.
			/// </summary>
			[Register ("faw_record_vinyl")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRecordVinyl {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_record_vinyl.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_recycle. The lookup string begins with the same text as the Register name,
			/// and editing one without the other makes them disagree.
			/// </summary>
			[Register ("faw_recycle")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRecycle {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_recycle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_redo. This getter and faw_redo_alt below read two separate static fields.
			/// </summary>
			[Register ("faw_redo")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRedo {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_redo.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_redo_alt. Its descriptor is the same as every other one here because all
			/// of these fields have the same Icon type.
			/// </summary>
			[Register ("faw_redo_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRedoAlt {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_redo_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_registered. The result is typed as Icon, so it can be passed wherever the
			/// IIcon interface that Icon implements is expected.
			/// </summary>
			[Register ("faw_registered")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRegistered {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_registered.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_remove_format. It maps to FawRemoveFormat by the same
			/// underscore-to-PascalCase rule as the others.
			/// </summary>
			[Register ("faw_remove_format")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRemoveFormat {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_remove_format.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_reply. faw_reply_all below reads its own field, and neither getter depends
			/// on the other having been read first.
			/// </summary>
			[Register ("faw_reply")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawReply {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_reply.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_reply_all. As in every getter, __v is used only for its Handle and is then
			/// given up through TransferLocalRef.
			/// </summary>
			[Register ("faw_reply_all")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawReplyAll {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_reply_all.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_republican. The field is read afresh on each call, so there is no cached
			/// state to reset.
			/// </summary>
			[Register ("faw_republican")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRepublican {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_republican.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_restroom. GetObject is asked for Icon explicitly, so the wrapper comes
			/// back already typed as this nested class.
			/// </summary>
			[Register ("faw_restroom")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRestroom {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_restroom.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_retweet. The getter has no backing field in C#, so only the Java class
			/// holds the value.
			/// </summary>
			[Register ("faw_retweet")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRetweet {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_retweet.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_ribbon. Every lookup string in this class ends with the same descriptor,
			/// and only the part before the dot changes from one property to the next.
			/// </summary>
			[Register ("faw_ribbon")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRibbon {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_ribbon.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_ring. A property for another Java field needs a matching Register name,
			/// lookup string and C# name, following this pattern.
			/// </summary>
			[Register ("faw_ring")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRing {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_ring.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_road. A read touches only this one static field and leaves the other Icon
			/// fields unread.
			/// </summary>
			[Register ("faw_road")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRoad {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_road.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_robot. The field is resolved through the Java class when the property is
			/// read, so that class must be loadable at run time.
			/// </summary>
			[Register ("faw_robot")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRobot {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_robot.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_rocket. The lookup is by string, so a typo in this name compiles cleanly
			/// and only shows up on the first read.
			/// </summary>
			[Register ("faw_rocket")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRocket {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_rocket.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_route. The Register attribute and the lookup string must name the same
			/// field, and here both name faw_route.
			/// </summary>
			[Register ("faw_route")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRoute {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_route.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_rss. faw_rss_square below is a separate field with its own getter.
			/// </summary>
			[Register ("faw_rss")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRss {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_rss.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_rss_square. The _square suffix stays in the Java names and becomes Square
			/// in the C# name.
			/// </summary>
			[Register ("faw_rss_square")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRssSquare {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_rss_square.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_ruble_sign, one of several *_sign fields here. Each of those fields is
			/// read independently.
			/// </summary>
			[Register ("faw_ruble_sign")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRubleSign {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_ruble_sign.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_ruler. The three ruler fields that follow share its prefix, but each is a
			/// separate Java field with its own lookup.
			/// </summary>
			[Register ("faw_ruler")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRuler {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_ruler.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_ruler_combined. Like its neighbours it returns an Icon, so callers can
			/// treat all the ruler variants alike.
			/// </summary>
			[Register ("faw_ruler_combined")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRulerCombined {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_ruler_combined.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_ruler_horizontal. The lookup string uses the full Java name, including the
			/// _horizontal part.
			/// </summary>
			[Register ("faw_ruler_horizontal")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRulerHorizontal {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_ruler_horizontal.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_ruler_vertical, the last of the ruler group. Nothing in this getter refers
			/// to the other three.
			/// </summary>
			[Register ("faw_ruler_vertical")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRulerVertical {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_ruler_vertical.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_running. GetObjectValue receives this field name exactly as written.
			/// </summary>
			[Register ("faw_running")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRunning {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_running.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_rupee_sign. The _sign suffix maps to Sign in FawRupeeSign, as it does in
			/// FawRubleSign above.
			/// </summary>
			[Register ("faw_rupee_sign")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawRupeeSign {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_rupee_sign.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_sad_cry. faw_sad_tear follows as a separate field with its own lookup
			/// string.
			/// </summary>
			[Register ("faw_sad_cry")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSadCry {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_sad_cry.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_sad_tear. Its C# name keeps the Faw prefix, which every property here
			/// takes from the Java faw_ prefix.
			/// </summary>
			[Register ("faw_sad_tear")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSadTear {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_sad_tear.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_satellite. faw_satellite_dish is a separate field, so reading one never
			/// returns the other.
			/// </summary>
			[Register ("faw_satellite")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSatellite {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_satellite.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_satellite_dish. The two-part name maps to SatelliteDish in the C#
			/// property.
			/// </summary>
			[Register ("faw_satellite_dish")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSatelliteDish {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_satellite_dish.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_save. Icon derives from Java.Lang.Enum, so the returned wrapper is also a
			/// Java.Lang.Enum.
			/// </summary>
			[Register ("faw_save")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSave {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_save.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_school. The field is static, so the lookup targets the class and needs no
			/// Icon object to start from.
			/// </summary>
			[Register ("faw_school")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSchool {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_school.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_screwdriver. A single-word Java name maps to a single capitalised word
			/// after the Faw prefix.
			/// </summary>
			[Register ("faw_screwdriver")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawScrewdriver {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_screwdriver.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_scroll. The getter raises nothing of its own, so any failure comes from
			/// the JNI lookup or from creating the wrapper.
			/// </summary>
			[Register ("faw_scroll")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawScroll {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_scroll.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_sd_card. The short sd segment becomes Sd in FawSdCard, following the same
			/// underscore rule.
			/// </summary>
			[Register ("faw_sd_card")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSdCard {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_sd_card.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_search. Each of the four search_* fields after it has its own getter and
			/// lookup string.
			/// </summary>
			[Register ("faw_search")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSearch {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_search.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_search_dollar. Only the text before the dot in the lookup string tells it
			/// apart from faw_search.
			/// </summary>
			[Register ("faw_search_dollar")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSearchDollar {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_search_dollar.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_search_location. The local reference from the read is handed to GetObject,
			/// not released in the getter.
			/// </summary>
			[Register ("faw_search_location")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSearchLocation {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_search_location.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_search_minus. The matching faw_search_plus below reads a different field.
			/// </summary>
			[Register ("faw_search_minus")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSearchMinus {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_search_minus.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_search_plus, the last search variant. No getter in the group depends on
			/// another.
			/// </summary>
			[Register ("faw_search_plus")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSearchPlus {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_search_plus.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_seedling. Each property stands alone, so adding or removing one leaves the
			/// rest unchanged.
			/// </summary>
			[Register ("faw_seedling")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSeedling {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_seedling.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_server. The property type names Icon by its full global:: path, which
			/// keeps the type unambiguous next to the Java.Lang and Iconics namespaces.
			/// </summary>
			[Register ("faw_server")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawServer {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_server.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_shapes. The trailing s is part of the Java field name, so it appears in
			/// both strings.
			/// </summary>
			[Register ("faw_shapes")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawShapes {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_shapes.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_share. Three share variants follow, each tied to its own Java field.
			/// </summary>
			[Register ("faw_share")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawShare {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_share.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_share_alt. faw_share_alt_square below extends this name but is a different
			/// field.
			/// </summary>
			[Register ("faw_share_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawShareAlt {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_share_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_share_alt_square. The alt and square parts become AltSquare in the C#
			/// name.
			/// </summary>
			[Register ("faw_share_alt_square")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawShareAltSquare {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_share_alt_square.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_share_square. It differs from faw_share_alt_square only by the missing alt
			/// segment, so the two strings must be kept distinct.
			/// </summary>
			[Register ("faw_share_square")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawShareSquare {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_share_square.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_shekel_sign. It goes through the same read-and-wrap steps as every other
			/// getter here.
			/// </summary>
			[Register ("faw_shekel_sign")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawShekelSign {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_shekel_sign.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_shield_alt. faw_shield_virus below shares the shield prefix but is read
			/// from its own field.
			/// </summary>
			[Register ("faw_shield_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawShieldAlt {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_shield_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_shield_virus. Its descriptor matches all the others, and only the field
			/// name differs.
			/// </summary>
			[Register ("faw_shield_virus")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawShieldVirus {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_shield_virus.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_ship. faw_shipping_fast begins with the same text, but the JNI lookup
			/// matches whole field names, so the two cannot collide.
			/// </summary>
			[Register ("faw_ship")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawShip {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_ship.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_shipping_fast. It maps to FawShippingFast by the usual underscore rule.
			/// </summary>
			[Register ("faw_shipping_fast")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawShippingFast {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_shipping_fast.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_shoe_prints. The getter returns an Icon and takes no arguments, like every
			/// other one here.
			/// </summary>
			[Register ("faw_shoe_prints")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawShoePrints {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_shoe_prints.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_shopping_bag, the first of three shopping_* fields. Each of the three has
			/// its own lookup.
			/// </summary>
			[Register ("faw_shopping_bag")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawShoppingBag {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_shopping_bag.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_shopping_basket. Reading it has no effect on the other shopping getters.
			/// </summary>
			[Register ("faw_shopping_basket")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawShoppingBasket {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_shopping_basket.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_shopping_cart, the last of the shopping group.
			/// </summary>
			[Register ("faw_shopping_cart")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawShoppingCart {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_shopping_cart.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_shower. Like all the others, this getter returns whatever GetObject yields
			/// for the field's handle.
			/// </summary>
			[Register ("faw_shower")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawShower {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_shower.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_shuttle_van. The two-word Java name becomes ShuttleVan after the Faw
			/// prefix.
			/// </summary>
			[Register ("faw_shuttle_van")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawShuttleVan {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_shuttle_van.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_sign. faw_signal, faw_signature and the sign_* fields that follow begin
			/// with the same text but are matched as whole names.
			/// </summary>
			[Register ("faw_sign")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSign {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_sign.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_signal. It is a separate field from faw_sign despite the shared start.
			/// </summary>
			[Register ("faw_signal")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSignal {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_signal.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_signature. Nothing in the getter depends on where it sits among the sign
			/// fields.
			/// </summary>
			[Register ("faw_signature")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSignature {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_signature.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_sign_in_alt. The parts after sign map to InAlt in FawSignInAlt.
			/// </summary>
			[Register ("faw_sign_in_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSignInAlt {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_sign_in_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_sign_language. It reads its own static field and returns the wrapper
			/// GetObject gives for it.
			/// </summary>
			[Register ("faw_sign_language")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSignLanguage {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_sign_language.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_sign_out_alt. It pairs by name with faw_sign_in_alt but is read
			/// separately.
			/// </summary>
			[Register ("faw_sign_out_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSignOutAlt {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_sign_out_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Binds faw_sim_card. Like every getter in this class, it reads the field on each
			/// access and hands its local reference to GetObject.
			/// </summary>
			[Register ("faw_sim_card")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawSimCard {
				get {
					var __v = _members.StaticFields.GetObjectValue ("faw_sim_card.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		}
	}
}
