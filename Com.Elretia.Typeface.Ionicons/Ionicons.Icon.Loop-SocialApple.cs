/*
 * Exposes constants of the Java enum Icon as static C# properties, so managed code can pick an
 * icon without holding any instance. Every getter takes the same three steps: a constant id names
 * a static Java field together with its JNI type signature, the shared _members lookup reads that
 * field through JNI and yields a raw object reference, and Java.Lang.Object.GetObject wraps that
 * reference in a managed Icon while taking over the local reference. The getters keep no cached
 * value of their own, so each access performs a fresh field read, and they can be called in any
 * order.
 */
using Android.Runtime;

namespace Com.Elretia.Typeface
{
	public sealed partial class Ionicons : Java.Lang.Object, Com.Elretia.Iconics.Typeface.ITypeface
	{
		public sealed partial class Icon : Java.Lang.Enum, Com.Elretia.Iconics.Typeface.IIcon
		{
			/// <summary>
			/// Register ties this property to the Java name ion_loop. That name has to match the
			/// field name that opens the id string below, because both refer to the same Java
			/// field.
			/// </summary>
			[Register ("ion_loop")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonLoop {
				// The getter has no backing field: each read goes to the Java side again rather
				// than returning a stored wrapper.
				get {
					// The id has two halves split at the dot. ion_loop is the Java field name, and
					// Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon; is its JNI
					// type signature, where L and ; bracket an object type and $ separates the
					// nested Icon class from Ionicons.
					const string __id = "ion_loop.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						// Reads the static field through JNI. The result is a raw object
						// reference, not yet a managed object, so it must pass through GetObject
						// before it can be returned.
						var __v = _members.StaticFields.GetObjectValue (__id);
						// TransferLocalRef hands the local reference to GetObject, which releases
						// it once the wrapper holds its own reference. Deleting __v again after
						// this call would release the same reference twice.
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// This block follows the same pattern as ion_loop; only the field name in Register and
			/// in the id changes. A new icon getter therefore means copying one block and changing
			/// both names together.
			/// </summary>
			[Register ("ion_magnet")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonMagnet {
				get {
					// Worked id: ion_magnet + "." +
					// Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon; asks for a
					// static field called ion_magnet whose declared type is the nested Icon class.
					const string __id = "ion_magnet.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Property names follow the Java names by dropping underscores and capitalising each
			/// part. ion_male becomes IonMale, and ion_mic_a further down becomes IonMicA.
			/// </summary>
			[Register ("ion_male")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonMale {
				get {
					// The signature names the Java package
					// com/elretia/iconics/typeface/library/ionicons, not the C# namespace
					// Com.Elretia.Typeface. Moving this class to another C# namespace therefore
					// leaves the id unchanged.
					const string __id = "ion_male.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						// Icon derives from Java.Lang.Enum, so the field holds an enum constant.
						// Java keeps one instance of each constant, so two reads of IonMale refer
						// to the same Java object even though each read goes through GetObject
						// again.
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_man")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonMan {
				get {
					// A mistyped field name here still compiles. The failure shows up only when
					// the getter runs and the JNI lookup cannot find the field.
					const string __id = "ion_man.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						// __v is a JNI object reference value, and its Handle is the raw pointer
						// that GetObject consumes on the next line. The read has to come before
						// the wrap, since there is nothing to wrap until the field has been
						// fetched.
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_map")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonMap {
				get {
					const string __id = "ion_map.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						// The lookup is static, so no Icon or Ionicons instance is needed before
						// calling it; the class itself owns the field being read.
						var __v = _members.StaticFields.GetObjectValue (__id);
						// The generic argument fixes the managed wrapper type to Icon. The field
						// type named in the id must be that same Java class for the wrapper to
						// match what JNI returns.
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_medkit")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonMedkit {
				get {
					// Changing only this string and not the Register name above would leave the
					// property bound to one Java name while reading a different field.
					const string __id = "ion_medkit.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_merge")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonMerge {
				get {
					// The field name ion_merge ends at the first dot. The package path after it
					// uses slashes rather than dots, so the dot divides the two halves
					// unambiguously.
					const string __id = "ion_merge.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// ion_mic_a, ion_mic_b and ion_mic_c are three separate Java fields, and their
			/// single-letter suffixes appear as A, B and C in the property names.
			/// </summary>
			[Register ("ion_mic_a")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonMicA {
				get {
					const string __id = "ion_mic_a.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_mic_b")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonMicB {
				get {
					// Only the final letter differs from the neighbouring ids. A copy-and-paste
					// slip among IonMicA, IonMicB and IonMicC would return the wrong icon without
					// raising any error.
					const string __id = "ion_mic_b.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_mic_c")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonMicC {
				get {
					const string __id = "ion_mic_c.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_minus")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonMinus {
				get {
					const string __id = "ion_minus.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// ion_minus_circled is a field of its own, distinct from ion_minus. The lookup matches
			/// the whole name, never a prefix.
			/// </summary>
			[Register ("ion_minus_circled")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonMinusCircled {
				get {
					// Worked id: the part before the dot, ion_minus_circled, keeps the Java
					// spelling with underscores, while the property IonMinusCircled is only the
					// managed-side name.
					const string __id = "ion_minus_circled.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_minus_round")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonMinusRound {
				get {
					// ion_minus_round is looked up on its own, just like ion_minus_circled.
					// Neither variant is derived in code from the base ion_minus constant.
					const string __id = "ion_minus_round.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_model_s")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonModelS {
				get {
					// The trailing _s becomes the capital S in IonModelS. The id must keep the
					// lower-case Java spelling, because JNI field names are case-sensitive.
					const string __id = "ion_model_s.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_monitor")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonMonitor {
				get {
					const string __id = "ion_monitor.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						// A null static field gives a zero handle, and GetObject returns null for
						// a zero handle rather than a wrapper.
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_more")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonMore {
				// Because this is a property getter, it runs on every evaluation. Callers that use
				// the icon repeatedly can keep the returned Icon in a local variable instead of
				// crossing JNI again.
				get {
					const string __id = "ion_more.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_mouse")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonMouse {
				get {
					const string __id = "ion_mouse.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						// The returned wrapper is both a Java.Lang.Object and an IIcon, because
						// Icon implements Com.Elretia.Iconics.Typeface.IIcon. It can be passed
						// wherever that interface is expected.
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_music_note")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonMusicNote {
				get {
					// ion_music_note keeps both of its underscores in the Java name, while the
					// property IonMusicNote drops them; only the id form reaches JNI.
					const string __id = "ion_music_note.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_navicon")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonNavicon {
				get {
					const string __id = "ion_navicon.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// IonNavicon and IonNaviconRound read two different fields, and the round variant is
			/// fetched independently of the base one.
			/// </summary>
			[Register ("ion_navicon_round")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonNaviconRound {
				get {
					const string __id = "ion_navicon_round.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_navigate")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonNavigate {
				get {
					// Every id in this class ends with the same signature text; only the part
					// before the dot varies from one getter to the next.
					const string __id = "ion_navigate.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_network")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonNetwork {
				get {
					const string __id = "ion_network.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_no_smoking")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonNoSmoking {
				get {
					const string __id = "ion_no_smoking.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						// If the JNI read throws, the exception leaves the getter before GetObject
						// runs. No wrapper is created, and no reference is held that would need
						// releasing.
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_nuclear")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonNuclear {
				get {
					const string __id = "ion_nuclear.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_outlet")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonOutlet {
				get {
					// Worked id:
					// ion_outlet.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;
					// splits into the field ion_outlet and the nested type Ionicons$Icon.
					const string __id = "ion_outlet.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_paintbrush")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPaintbrush {
				get {
					const string __id = "ion_paintbrush.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// ion_paintbrush and ion_paintbucket share the prefix ion_paint, and their ids differ
			/// only in the ending. Each must be checked in full when edited.
			/// </summary>
			[Register ("ion_paintbucket")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPaintbucket {
				get {
					const string __id = "ion_paintbucket.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_paperclip")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPaperclip {
				get {
					const string __id = "ion_paperclip.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// ion_paper_airplane comes after ion_paperclip here, although by character code an
			/// underscore sorts before c. The order of getters has no effect on behaviour.
			/// </summary>
			[Register ("ion_paper_airplane")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPaperAirplane {
				get {
					const string __id = "ion_paper_airplane.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_pause")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPause {
				get {
					const string __id = "ion_pause.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_person")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPerson {
				get {
					const string __id = "ion_person.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// ion_person_add and ion_person_stalker extend ion_person but are separate fields.
			/// None of these getters falls back to another one if its own field cannot be read.
			/// </summary>
			[Register ("ion_person_add")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPersonAdd {
				get {
					const string __id = "ion_person_add.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_person_stalker")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPersonStalker {
				get {
					const string __id = "ion_person_stalker.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_pie_graph")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPieGraph {
				get {
					// Worked id: the field ion_pie_graph is read as type Ionicons$Icon, and the
					// property IonPieGraph only names it on the C# side.
					const string __id = "ion_pie_graph.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_pin")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPin {
				get {
					const string __id = "ion_pin.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_pinpoint")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPinpoint {
				get {
					// The type half of ion_pinpoint's id is identical to every other getter's,
					// because each constant of a Java enum is declared with the enum's own type.
					const string __id = "ion_pinpoint.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_pizza")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPizza {
				get {
					const string __id = "ion_pizza.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_plane")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPlane {
				get {
					const string __id = "ion_plane.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// ion_plane and ion_planet are one letter apart. Dropping the t from this id would
			/// quietly return the plane icon instead of failing.
			/// </summary>
			[Register ("ion_planet")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPlanet {
				get {
					const string __id = "ion_planet.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_play")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPlay {
				get {
					const string __id = "ion_play.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_playstation")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPlaystation {
				get {
					// ion_playstation and ion_play share a prefix, but the lookup compares the
					// whole field name, so neither can satisfy a request for the other.
					const string __id = "ion_playstation.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_plus")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPlus {
				get {
					const string __id = "ion_plus.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_plus_circled")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPlusCircled {
				get {
					const string __id = "ion_plus_circled.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_plus_round")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPlusRound {
				get {
					// Worked id: ion_plus_round + "." + the shared signature. The Register text
					// above must read ion_plus_round too, or the binding name and the field read
					// diverge.
					const string __id = "ion_plus_round.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_podium")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPodium {
				get {
					const string __id = "ion_podium.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_pound")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPound {
				get {
					const string __id = "ion_pound.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						// Like every getter here, this one can be called from any point after the
						// Java class is reachable. No setup call on Ionicons has to come first.
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_power")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPower {
				get {
					const string __id = "ion_power.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_pricetag")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPricetag {
				get {
					const string __id = "ion_pricetag.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_pricetags")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPricetags {
				get {
					// ion_pricetags with a final s and ion_pricetag without it are two fields.
					// Trimming or adding that s moves the getter to the other icon.
					const string __id = "ion_pricetags.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_printer")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPrinter {
				get {
					const string __id = "ion_printer.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_pull_request")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonPullRequest {
				get {
					const string __id = "ion_pull_request.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// ion_qr_scanner maps to IonQrScanner. The two-letter part qr gets only its first
			/// letter capitalised, so the naming rule works per part and does not upper-case
			/// abbreviations.
			/// </summary>
			[Register ("ion_qr_scanner")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonQrScanner {
				get {
					const string __id = "ion_qr_scanner.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_quote")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonQuote {
				get {
					const string __id = "ion_quote.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_radio_waves")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonRadioWaves {
				get {
					const string __id = "ion_radio_waves.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_record")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonRecord {
				get {
					const string __id = "ion_record.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						// The wrapper comes back typed as Icon, so callers need no cast. The
						// generic parameter of GetObject decides the managed type, not the Java
						// field.
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_refresh")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonRefresh {
				get {
					const string __id = "ion_refresh.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_reply")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonReply {
				get {
					const string __id = "ion_reply.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_reply_all")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonReplyAll {
				get {
					// ion_reply_all keeps its underscore inside the id. Writing replyall or
					// ReplyAll there would name a field that does not match the Register text
					// above.
					const string __id = "ion_reply_all.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_ribbon_a")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonRibbonA {
				get {
					const string __id = "ion_ribbon_a.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_ribbon_b")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonRibbonB {
				get {
					// ion_ribbon_a and ion_ribbon_b follow the same single-letter-suffix scheme as
					// the mic icons; only the final letter of the id tells them apart.
					const string __id = "ion_ribbon_b.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_sad")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonSad {
				get {
					const string __id = "ion_sad.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_sad_outline")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonSadOutline {
				get {
					// The _outline suffix marks a separate field from ion_sad, so IonSad and
					// IonSadOutline each do their own read.
					const string __id = "ion_sad_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_scissors")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonScissors {
				get {
					const string __id = "ion_scissors.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_search")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonSearch {
				get {
					const string __id = "ion_search.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_settings")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonSettings {
				get {
					const string __id = "ion_settings.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						// The id is a compile-time constant, so the string is built once at
						// compile time. Each call passes the same text to the lookup.
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_share")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonShare {
				get {
					const string __id = "ion_share.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_shuffle")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonShuffle {
				get {
					const string __id = "ion_shuffle.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						// The managed wrapper may be collected once no C# code refers to it. The
						// Java enum constant itself stays reachable from its class, so a later
						// read still finds it.
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_skip_backward")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonSkipBackward {
				get {
					const string __id = "ion_skip_backward.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_skip_forward")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonSkipForward {
				get {
					const string __id = "ion_skip_forward.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_social_android")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonSocialAndroid {
				get {
					// ion_social_android sits with the other ion_social names. The social prefix
					// is just part of the Java field name and gets no special handling in the
					// lookup.
					const string __id = "ion_social_android.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_social_android_outline")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonSocialAndroidOutline {
				get {
					// Worked id:
					// ion_social_android_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;
					// splits into the four-part field name and the shared nested type.
					const string __id = "ion_social_android_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_social_angular")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonSocialAngular {
				get {
					const string __id = "ion_social_angular.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			[Register ("ion_social_angular_outline")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonSocialAngularOutline {
				get {
					// The id keeps the lower-case angular spelling, because JNI matches field
					// names by exact case.
					const string __id = "ion_social_angular_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Register gives ion_social_apple as the Java name, and it has to agree with the text
			/// before the dot in the id below.
			/// </summary>
			[Register ("ion_social_apple")]
			public static Com.Elretia.Typeface.Ionicons.Icon IonSocialApple {
				get {
					// A getter added after this one only needs a new field name in both the
					// Register text and the id; the signature after the dot stays the same as
					// here.
					const string __id = "ion_social_apple.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
						var __v = _members.StaticFields.GetObjectValue (__id);
						// As in every getter, GetObject takes over the local reference read just
						// above, so the caller receives a ready Icon and has no JNI reference to
						// clean up.
						return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon>(__v.Handle, JniHandleOwnership.TransferLocalRef);
				}
			}
		}
	}
}
