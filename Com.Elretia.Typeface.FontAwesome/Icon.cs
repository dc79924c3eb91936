/*
 * Exposes a Java class's icon constants and accessors to .NET through JNI. Each static icon
 * property reads a Java static field by its name and type descriptor, and wraps the returned local
 * reference in a managed `Icon`. Instance properties call Java getters for the icon's character,
 * formatted name and typeface. `ValueOf` and `Values` call the class's static lookup methods. All
 * members share `_members`, which the static constructor builds before any of them can run, and
 * which ties every call to one Java class.
 */
using System;
using Android.Runtime;
using Java.Interop;

namespace Com.Elretia.Typeface {
	public sealed partial class FontAwesome {
		public sealed partial class Icon {
			/// <summary>
			/// The Java field name given to `Register` is snake case, and the managed name is its
			/// Pascal-case form, so `faw_volume_down` becomes `FawVolumeDown`.
			/// </summary>
			[Register ("faw_volume_down")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVolumeDown {
				get {
					// The id is the Java field name, a dot, then the field's JNI type descriptor.
					// `L...;` names an object type, and `$` marks `Icon` as a class nested in
					// `FontAwesome`, so the field must hold an instance of this same class.
					const string __id = "faw_volume_down.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					// No value is cached here, so every read of this property crosses JNI again
					// and returns a new local reference to the field's current value.
					var __v = _members.StaticFields.GetObjectValue (__id);
					// `TransferLocalRef` hands the local reference to the wrapper, which then owns
					// its release. The trailing `!` only silences the compiler's nullable warning;
					// no runtime check is made.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// Same read-and-wrap pattern as `FawVolumeDown`, with only the field name in the id
			/// and attribute changed; the two must stay in step, or the lookup targets a field that
			/// may not exist.
			/// </summary>
			[Register ("faw_volume_mute")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVolumeMute {
				get {
					const string __id = "faw_volume_mute.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// Reads the `faw_volume_off` static field and wraps it, following the same id format
			/// of field name plus type descriptor.
			/// </summary>
			[Register ("faw_volume_off")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVolumeOff {
				get {
					const string __id = "faw_volume_off.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[Register ("faw_volume_up")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVolumeUp {
				get {
					const string __id = "faw_volume_up.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// `faw_vote_yea` maps to `FawVoteYea`: each underscore-separated word is capitalized
			/// and the underscores are dropped.
			/// </summary>
			[Register ("faw_vote_yea")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVoteYea {
				get {
					const string __id = "faw_vote_yea.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// Reads `faw_vr_cardboard`; the short segment `vr` still becomes its own capitalized
			/// word, giving `FawVrCardboard`.
			/// </summary>
			[Register ("faw_vr_cardboard")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVrCardboard {
				get {
					const string __id = "faw_vr_cardboard.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// Reads `faw_walking`; a single word after the prefix yields a two-part managed name,
			/// `FawWalking`.
			/// </summary>
			[Register ("faw_walking")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawWalking {
				get {
					const string __id = "faw_walking.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[Register ("faw_wallet")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawWallet {
				get {
					const string __id = "faw_wallet.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[Register ("faw_warehouse")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawWarehouse {
				get {
					const string __id = "faw_warehouse.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[Register ("faw_water")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawWater {
				get {
					const string __id = "faw_water.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[Register ("faw_wave_square")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawWaveSquare {
				get {
					const string __id = "faw_wave_square.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[Register ("faw_weight")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawWeight {
				get {
					const string __id = "faw_weight.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// Reads `faw_weight_hanging`, which is a different field from `faw_weight` above, so
			/// each getter's id must name its own field exactly.
			/// </summary>
			[Register ("faw_weight_hanging")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawWeightHanging {
				get {
					const string __id = "faw_weight_hanging.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[Register ("faw_wheelchair")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawWheelchair {
				get {
					const string __id = "faw_wheelchair.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[Register ("faw_wifi")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawWifi {
				get {
					const string __id = "faw_wifi.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[Register ("faw_wind")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawWind {
				get {
					const string __id = "faw_wind.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// The three window properties below and this one differ only in the final word of the
			/// field name, so copy-edits here must update both the attribute and the id string.
			/// </summary>
			[Register ("faw_window_close")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawWindowClose {
				get {
					const string __id = "faw_window_close.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[Register ("faw_window_maximize")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawWindowMaximize {
				get {
					const string __id = "faw_window_maximize.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[Register ("faw_window_minimize")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawWindowMinimize {
				get {
					const string __id = "faw_window_minimize.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[Register ("faw_window_restore")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawWindowRestore {
				get {
					const string __id = "faw_window_restore.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[Register ("faw_wine_bottle")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawWineBottle {
				get {
					const string __id = "faw_wine_bottle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[Register ("faw_wine_glass")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawWineGlass {
				get {
					const string __id = "faw_wine_glass.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// `faw_wine_glass_alt` and `faw_wine_glass` are separate fields; the `_alt` suffix
			/// carries into the managed name as `Alt`.
			/// </summary>
			[Register ("faw_wine_glass_alt")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawWineGlassAlt {
				get {
					const string __id = "faw_wine_glass_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[Register ("faw_won_sign")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawWonSign {
				get {
					const string __id = "faw_won_sign.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[Register ("faw_wrench")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawWrench {
				get {
					const string __id = "faw_wrench.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// `faw_x_ray` shows the naming rule on a one-letter segment: `x` becomes `X`, giving
			/// `FawXRay`.
			/// </summary>
			[Register ("faw_x_ray")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawXRay {
				get {
					const string __id = "faw_x_ray.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[Register ("faw_yen_sign")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawYenSign {
				get {
					const string __id = "faw_yen_sign.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// Reads `faw_yin_yang`, the last icon field in this class.
			/// </summary>
			[Register ("faw_yin_yang")]
			public static global::Com.Elretia.Typeface.FontAwesome.Icon FawYinYang {
				get {
					const string __id = "faw_yin_yang.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
					var __v = _members.StaticFields.GetObjectValue (__id);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// Gives the raw JNI handle of the Java class, the same value `ThresholdClass` returns,
			/// for code in the assembly that needs the class reference directly.
			/// </summary>
			internal static IntPtr class_ref {
				get { return _members.JniPeerType.PeerReference.Handle; }
			}

			/// <summary>
			/// Returns the shared `_members`, so base-class machinery resolves fields and methods
			/// against this Java class rather than a parent's. The attributes hide it from the
			/// debugger and from IntelliSense.
			/// </summary>
			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			public override global::Java.Interop.JniPeerMembers JniPeerMembers {
				get { return _members; }
			}

			/// <summary>
			/// Supplies the Java class handle that the binding base uses as this type's reference
			/// point when deciding how to look up and dispatch calls.
			/// </summary>
			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override IntPtr ThresholdClass {
				get { return _members.JniPeerType.PeerReference.Handle; }
			}

			/// <summary>
			/// Pairs with `ThresholdClass`, returning the managed type registered with `_members`,
			/// which is `Icon`.
			/// </summary>
			[global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
			[global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
			protected override global::System.Type ThresholdType {
				get { return _members.ManagedPeerType; }
			}

			/// <summary>
			/// Builds a wrapper around an existing Java reference; `transfer` says whether the
			/// wrapper takes over that handle. No constructor here creates a new Java object, so
			/// instances only come from JNI results such as those wrapped above.
			/// </summary>
			internal Icon (IntPtr javaReference, JniHandleOwnership transfer) : base (javaReference, transfer)
			{
			}

			/// <summary>
			/// Runs once before the first use of any static member, so every field getter,
			/// `ValueOf` and `Values` can rely on `_members` being set.
			/// </summary>
			static Icon ()
			{
				// The first argument is the JNI binary class name, with slashes for packages and
				// `$` for the nested class; it must match the Java class exactly or lookups fail.
				_members = new XAPeerMembers ("com/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon", typeof (Icon));
			}

			/// <summary>
			/// Calls the Java `getCharacter` method, whose descriptor `()C` means no arguments and
			/// a `char` result, which maps directly to C# `char` with no conversion step.
			/// </summary>
			public unsafe char Character {
				[Register ("getCharacter", "()C", "")]
				get {
					const string __id = "getCharacter.()C";

					// The abstract-invoke form dispatches virtually on the Java side, so the
					// object's actual runtime class decides which implementation runs. `null` is
					// passed because the method takes no arguments.
					var __rm = _members.InstanceMethods.InvokeAbstractCharMethod (__id, this, null);
					return __rm;
				}
			}

			/// <summary>
			/// Calls `getFormattedName`, which takes no arguments and returns a Java `String`; the
			/// property is declared nullable to allow for a null string.
			/// </summary>
			public unsafe string? FormattedName {
				[Register ("getFormattedName", "()Ljava/lang/String;", "")]
				get {
					const string __id = "getFormattedName.()Ljava/lang/String;";

					var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
					// Converts the returned Java string to a managed string. `TransferLocalRef`
					// makes this call responsible for releasing the local reference once the text
					// is copied.
					return Android.Runtime.JNIEnv.GetString (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Calls `getTypeface` and returns the result as the `ITypeface` interface, not a
			/// concrete class, since the Java method's return type is the interface named in its
			/// descriptor.
			/// </summary>
			public unsafe global::Com.Elretia.Iconics.Typeface.ITypeface? Typeface {
				[Register ("getTypeface", "()Lcom/elretia/iconics/typeface/ITypeface;", "")]
				get {
					const string __id = "getTypeface.()Lcom/elretia/iconics/typeface/ITypeface;";

					var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
					// Wraps the returned reference as an `ITypeface`; the result is declared
					// nullable, so callers should handle a missing typeface.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Iconics.Typeface.ITypeface> (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Looks up an icon by name through the Java static method `valueOf`, converting the
			/// managed string to a Java string first.
			/// </summary>
			[Register ("valueOf", "(Ljava/lang/String;)Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;", "")]
			public static unsafe global::Com.Elretia.Typeface.FontAwesome.Icon ValueOf (string? value)
			{
				// Creates a JNI local reference to a new Java string holding `value`; it must be
				// freed explicitly, which the `finally` block does.
				var native_value = Android.Runtime.JNIEnv.NewString (value);
				const string __id = "valueOf.(Ljava/lang/String;)Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				try {
					// Allocates space for exactly one argument on the stack; it lives only while
					// this call runs, which is why the method is marked `unsafe`.
					var __args = stackalloc JniArgumentValue [1];
					__args [0] = new JniArgumentValue (native_value);
					// Calls the static method with the single string argument; the returned local
					// reference is wrapped as an `Icon` on the next line.
					var __rm = _members.StaticMethods.InvokeObjectMethod (__id, __args);
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (__rm.Handle, JniHandleOwnership.TransferLocalRef);
				} finally {
					// Runs whether the call returns or throws, so the temporary Java string is
					// released on both paths and local references do not pile up in the JNI frame.
					Android.Runtime.JNIEnv.DeleteLocalRef (native_value);
				}
			}

			/// <summary>
			/// Calls the Java static method `values`, whose descriptor `()[L...;` means no
			/// arguments and an array of `Icon` objects.
			/// </summary>
			[Register ("values", "()[Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;", "")]
			public static unsafe global::Com.Elretia.Typeface.FontAwesome.Icon[] Values ()
			{
				const string __id = "values.()[Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;";
				var __rm = _members.StaticMethods.InvokeObjectMethod (__id, null);
				// `GetArray` reads the Java array into a managed array whose elements are `Icon`
				// wrappers. `TransferLocalRef` lets it release the array's local reference, and
				// the cast gives the `Icon[]` return type.
				return (global::Com.Elretia.Typeface.FontAwesome.Icon[]) Android.Runtime.JNIEnv.GetArray (__rm.Handle, JniHandleOwnership.TransferLocalRef, typeof (global::Com.Elretia.Typeface.FontAwesome.Icon));
			}
		}
	}
}
