/*
 * Exposes a Java icon typeface object and its nested Java enum of icon constants to C# by
 * forwarding every member through JNI. Ionicons reaches its Java singleton through the static
 * INSTANCE field. Its typeface getters and GetIcon call the matching Java method by a
 * "name.signature" id, resolved through the static _members table, and turn the returned JNI
 * reference into a .NET string, int, list, dictionary or wrapper object. The nested Icon class
 * does the same for the enum: each static property reads one enum constant field through Icon's
 * own member table. No results are cached on the managed side, so every access makes a fresh JNI
 * call.
 */
using System;
using Android.Runtime;

namespace Com.Elretia.Typeface
{
    [global::Android.Runtime.Register("com/elretia/iconics/typeface/library/ionicons/Ionicons", DoNotGenerateAcw=true)]
    public sealed partial class Ionicons : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface
    {
        /// <summary>
        /// Binds this wrapper to the Java class named in the string and to the managed type
        /// Ionicons. Every id string below is resolved against this class, so the class name must
        /// match the Java class exactly or member lookups fail. It is static, so all Ionicons
        /// instances share one table.
        /// </summary>
        static readonly global::Java.Interop.JniPeerMembers _members = new global::Android.Runtime.XAPeerMembers ("com/elretia/iconics/typeface/library/ionicons/Ionicons", typeof (Ionicons));

        /// <summary>
        /// Returns the Java-side singleton stored in the class's static INSTANCE field. Each read
        /// performs a fresh JNI field read and wrapping, so code that uses it often can hold on to
        /// the returned object.
        /// </summary>
        [global::Android.Runtime.Register ("INSTANCE")]
        public static global::Com.Elretia.Typeface.Ionicons Instance {
            get {
                // The id has the form name.descriptor: the field name INSTANCE, then the JNI type
                // descriptor of the field. Here that descriptor is the Ionicons class itself,
                // because the field holds the singleton.
                const string __id = "INSTANCE.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons;";
                // GetObjectValue yields a local JNI reference, and TransferLocalRef tells
                // GetObject that the wrapper takes over that reference and releases it. As a
                // result the getter leaves no local reference behind.
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
            }
        }

        /// <summary>
        /// Raw JNI handle of the Java class, read from the shared member table and exposed
        /// internally for code in this assembly that needs the class handle.
        /// </summary>
        internal static IntPtr class_ref {
            get {
                return _members.JniPeerType.PeerReference.Handle;
            }
        }

        /// <summary>
        /// Hands the shared member table to the base Java.Lang.Object, so base-class JNI calls on
        /// this instance resolve against the Ionicons Java class. The attributes only hide the
        /// member from the debugger and from editor completion.
        /// </summary>
        [global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
        [global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
        public override global::Java.Interop.JniPeerMembers JniPeerMembers => _members;

        /// <summary>
        /// Reports the Java class handle of this wrapper to the base class. It is taken from the
        /// same member table as JniPeerMembers, so the two cannot disagree.
        /// </summary>
        [global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
        [global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
        protected override IntPtr ThresholdClass => _members.JniPeerType.PeerReference.Handle;

        /// <summary>
        /// ManagedPeerType is the typeof(Ionicons) passed when _members was built, which keeps this
        /// in step with the table as well.
        /// </summary>
        [global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
        [global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
        protected override global::System.Type ThresholdType => _members.ManagedPeerType;

        /// <summary>
        /// Wraps an existing Java object from its JNI handle; transfer says what happens to the
        /// given reference. The runtime uses a constructor of this shape when it wraps a Java
        /// Ionicons object, for example the singleton returned by Instance. Being internal, it
        /// keeps other assemblies from building wrappers out of arbitrary handles.
        /// </summary>
        internal Ionicons (IntPtr javaReference, global::Android.Runtime.JniHandleOwnership transfer) : base (javaReference, transfer) {}

        /// <summary>
        /// Each string property here follows the same path. It makes a virtual JNI call to the
        /// named getter with no arguments. JNIEnv.GetString then converts the returned
        /// java.lang.String into a .NET string and, because of TransferLocalRef, frees the local
        /// reference. Nothing is cached, so every read crosses into Java.
        /// </summary>
        public unsafe string Author {
			// The Register attribute records the Java method name and JNI signature. The signature
			// ()Ljava/lang/String; means no parameters and a String result, and it must agree with
			// the signature part of the id string in the call.
			[global::Android.Runtime.Register ("getAuthor", "()Ljava/lang/String;", "")]
			get { return JNIEnv.GetString (_members.InstanceMethods.InvokeAbstractObjectMethod ("getAuthor.()Ljava/lang/String;", this, null).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
		}

        /// <summary>
        /// Calls getCharacters and wraps the returned java.util.Map as an IDictionary keyed by
        /// string. Its values stay Java.Lang.Character wrapper objects rather than .NET char
        /// values.
        /// </summary>
        public unsafe global::System.Collections.Generic.IDictionary<string, global::Java.Lang.Character> Characters {
			[global::Android.Runtime.Register ("getCharacters", "()Ljava/util/Map;", "")]
			get { return global::Android.Runtime.JavaDictionary<string, global::Java.Lang.Character>.FromJniHandle (_members.InstanceMethods.InvokeAbstractObjectMethod ("getCharacters.()Ljava/util/Map;", this, null).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
		}

        /// <summary>
        /// Takes the same path as Author, calling getDescription; each read is a separate JNI round
        /// trip.
        /// </summary>
        public unsafe string Description {
			[global::Android.Runtime.Register ("getDescription", "()Ljava/lang/String;", "")]
			get { return JNIEnv.GetString (_members.InstanceMethods.InvokeAbstractObjectMethod ("getDescription.()Ljava/lang/String;", this, null).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
		}

        public unsafe string FontName {
			[global::Android.Runtime.Register ("getFontName", "()Ljava/lang/String;", "")]
			get { return JNIEnv.GetString (_members.InstanceMethods.InvokeAbstractObjectMethod ("getFontName.()Ljava/lang/String;", this, null).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
		}

        public unsafe int FontRes {
			[global::Android.Runtime.Register ("getFontRes", "()I", "")]
			get { return _members.InstanceMethods.InvokeAbstractInt32Method ("getFontRes.()I", this, null); }
		}

        /// <summary>
        /// Also a direct int call, answered by Java on each read. It is not derived here from Icons
        /// or Characters, so nothing on this side keeps those three in step.
        /// </summary>
        public unsafe int IconCount {
			[global::Android.Runtime.Register ("getIconCount", "()I", "")]
			get { return _members.InstanceMethods.InvokeAbstractInt32Method ("getIconCount.()I", this, null); }
		}

        /// <summary>
        /// Wraps the returned java.util.List as IList&lt;string&gt;. The JavaList wrapper turns its
        /// Java String elements into .NET strings when they are read.
        /// </summary>
        public unsafe global::System.Collections.Generic.IList<string> Icons {
			[global::Android.Runtime.Register ("getIcons", "()Ljava/util/List;", "")]
			get { return global::Android.Runtime.JavaList<string>.FromJniHandle (_members.InstanceMethods.InvokeAbstractObjectMethod ("getIcons.()Ljava/util/List;", this, null).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
		}

        /// <summary>
        /// License and LicenseUrl are separate Java calls, so reading both costs two JNI round
        /// trips.
        /// </summary>
        public unsafe string License {
			[global::Android.Runtime.Register ("getLicense", "()Ljava/lang/String;", "")]
			get { return JNIEnv.GetString (_members.InstanceMethods.InvokeAbstractObjectMethod ("getLicense.()Ljava/lang/String;", this, null).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
		}

        public unsafe string LicenseUrl {
			[global::Android.Runtime.Register ("getLicenseUrl", "()Ljava/lang/String;", "")]
			get { return JNIEnv.GetString (_members.InstanceMethods.InvokeAbstractObjectMethod ("getLicenseUrl.()Ljava/lang/String;", this, null).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
		}

        public unsafe string MappingPrefix {
			[global::Android.Runtime.Register ("getMappingPrefix", "()Ljava/lang/String;", "")]
			get { return JNIEnv.GetString (_members.InstanceMethods.InvokeAbstractObjectMethod ("getMappingPrefix.()Ljava/lang/String;", this, null).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
		}

        /// <summary>
        /// Unlike the string getters, the result is wrapped as an Android.Graphics.Typeface object
        /// through GetObject, which takes ownership of the local reference. The null-forgiving !
        /// only affects nullable analysis and adds no runtime check.
        /// </summary>
        public unsafe global::Android.Graphics.Typeface RawTypeface {
			[global::Android.Runtime.Register ("getRawTypeface", "()Landroid/graphics/Typeface;", "")]
			get { return global::Java.Lang.Object.GetObject<global::Android.Graphics.Typeface> (_members.InstanceMethods.InvokeAbstractObjectMethod ("getRawTypeface.()Landroid/graphics/Typeface;", this, null).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!; }
		}

        public unsafe string Url {
			[global::Android.Runtime.Register ("getUrl", "()Ljava/lang/String;", "")]
			get { return JNIEnv.GetString (_members.InstanceMethods.InvokeAbstractObjectMethod ("getUrl.()Ljava/lang/String;", this, null).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
		}

        public unsafe string Version {
			[global::Android.Runtime.Register ("getVersion", "()Ljava/lang/String;", "")]
			get { return JNIEnv.GetString (_members.InstanceMethods.InvokeAbstractObjectMethod ("getVersion.()Ljava/lang/String;", this, null).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
		}

		/// <summary>
		/// Looks up one icon by key through the Java getIcon method. The key is copied into a new
		/// Java string and passed as the single JNI argument, and the returned Java object is
		/// wrapped as IIcon. The unsafe modifier is needed for the stack-allocated argument array.
		/// </summary>
		[global::Android.Runtime.Register ("getIcon", "(Ljava/lang/String;)Lcom/elretia/iconics/typeface/IIcon;", "")]
		public unsafe global::Com.Elretia.Iconics.Typeface.IIcon GetIcon (string key)
		{
			// NewString creates a Java String holding a copy of key and returns a local reference
			// that this method owns and must delete.
			IntPtr native_key = JNIEnv.NewString (key);
			global::Java.Interop.JniObjectReference __result;
			try {
				const string __id = "getIcon.(Ljava/lang/String;)Lcom/elretia/iconics/typeface/IIcon;";
				// The array holds one slot per Java parameter, in signature order. It lives on the
				// stack only for this call, so it needs no cleanup.
				global::Java.Interop.JniArgumentValue* __args = stackalloc global::Java.Interop.JniArgumentValue [1];
				__args [0] = new global::Java.Interop.JniArgumentValue (native_key);
				// InvokeAbstractObjectMethod dispatches virtually through the object's actual Java
				// class, using the id and argument array built above.
				__result = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, __args);
				// TransferLocalRef passes the result's local reference to the IIcon wrapper, which
				// leaves only native_key to clean up.
				return global::Java.Lang.Object.GetObject<global::Com.Elretia.Iconics.Typeface.IIcon> (__result.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
			} finally {
				// Runs whether the call returns or throws, so the key's local reference never
				// outlives this method. Java has finished with the argument once the call returns,
				// so deleting it here is in order.
				JNIEnv.DeleteLocalRef (native_key);
			}
		}

		[global::Android.Runtime.Register ("com/elretia/iconics/typeface/library/ionicons/Ionicons$Icon", DoNotGenerateAcw=true)]
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon
		{
			/// <summary>
			/// Separate member table for the enum class. Inside Icon this name hides the outer
			/// Ionicons._members, so every static field read below is resolved against the
			/// Ionicons$Icon Java class rather than the typeface class.
			/// </summary>
			static readonly global::Java.Interop.JniPeerMembers _members = new global::Android.Runtime.XAPeerMembers ("com/elretia/iconics/typeface/library/ionicons/Ionicons$Icon", typeof (Icon));

			/// <summary>
			/// Plain managed auto-property stored on this wrapper; the getters and setters here
			/// never read it from or write it to the Java enum.
			/// </summary>
			public string Name { get; set; }

			/// <summary>
			/// Each static property returns one Java enum constant by reading the static field
			/// named in its Register attribute and __id. Both names must match the Java field
			/// exactly, or the field lookup fails and the getter throws.
			/// </summary>
			[global::Android.Runtime.Register ("ion_alert")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAlert {
				get {
					// The descriptor after the dot is the enum's own type, since each constant is
					// a static field of that type. For example, ion_alert_circled gives
					// "ion_alert_circled.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;".
					const string __id = "ion_alert.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// Every read repeats the JNI field read and wrapping. The Java constant itself is the
			/// same object each time, since a Java enum constant field holds a single instance.
			/// </summary>
			[global::Android.Runtime.Register ("ion_alert_circled")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAlertCircled {
				get {
					const string __id = "ion_alert_circled.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// Property names come from the Java field names with underscores dropped and each word
			/// capitalized, so ion_android_add becomes IonAndroidAdd. Keep this mapping when adding
			/// constants so that each C# name still points at its own field.
			/// </summary>
			[global::Android.Runtime.Register ("ion_android_add")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidAdd {
				get {
					const string __id = "ion_android_add.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// Related constants such as ion_android_add and ion_android_add_circle are distinct
			/// Java fields. Each has its own id and getter, and nothing here derives one from the
			/// other.
			/// </summary>
			[global::Android.Runtime.Register ("ion_android_add_circle")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidAddCircle {
				get {
					const string __id = "ion_android_add_circle.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// The result is typed as Icon, which also implements IIcon, so a constant can be used
			/// wherever an IIcon, such as one returned by GetIcon, is accepted.
			/// </summary>
			[global::Android.Runtime.Register ("ion_android_alarm_clock")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidAlarmClock {
				get {
					const string __id = "ion_android_alarm_clock.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_alert")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidAlert {
				get {
					const string __id = "ion_android_alert.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_apps")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidApps {
				get {
					const string __id = "ion_android_apps.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_archive")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidArchive {
				get {
					const string __id = "ion_android_archive.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// The local reference from GetObjectValue is handed to the wrapper, so reading many
			/// constants in a loop does not pile up local references.
			/// </summary>
			[global::Android.Runtime.Register ("ion_android_arrow_back")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidArrowBack {
				get {
					const string __id = "ion_android_arrow_back.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_arrow_down")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidArrowDown {
				get {
					const string __id = "ion_android_arrow_down.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_arrow_dropdown")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidArrowDropdown {
				get {
					const string __id = "ion_android_arrow_dropdown.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// Multi-word names map word by word: ion_android_arrow_dropdown_circle becomes
			/// IonAndroidArrowDropdownCircle. Dropdown stays one word because the field has no
			/// underscore inside it.
			/// </summary>
			[global::Android.Runtime.Register ("ion_android_arrow_dropdown_circle")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidArrowDropdownCircle {
				get {
					const string __id = "ion_android_arrow_dropdown_circle.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_arrow_dropleft")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidArrowDropleft {
				get {
					const string __id = "ion_android_arrow_dropleft.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_arrow_dropleft_circle")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidArrowDropleftCircle {
				get {
					const string __id = "ion_android_arrow_dropleft_circle.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_arrow_dropright")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidArrowDropright {
				get {
					const string __id = "ion_android_arrow_dropright.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_arrow_dropright_circle")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidArrowDroprightCircle {
				get {
					const string __id = "ion_android_arrow_dropright_circle.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// These properties have no setter because the enum constants are fixed on the Java
			/// side. The managed code can only read them.
			/// </summary>
			[global::Android.Runtime.Register ("ion_android_arrow_dropup")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidArrowDropup {
				get {
					const string __id = "ion_android_arrow_dropup.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_arrow_dropup_circle")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidArrowDropupCircle {
				get {
					const string __id = "ion_android_arrow_dropup_circle.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_arrow_forward")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidArrowForward {
				get {
					const string __id = "ion_android_arrow_forward.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_arrow_up")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidArrowUp {
				get {
					const string __id = "ion_android_arrow_up.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// The order of these properties has no effect on lookup, since each one finds its
			/// field by name. A new constant can therefore be added anywhere in the class.
			/// </summary>
			[global::Android.Runtime.Register ("ion_android_attach")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidAttach {
				get {
					const string __id = "ion_android_attach.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_bar")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidBar {
				get {
					const string __id = "ion_android_bar.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_bicycle")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidBicycle {
				get {
					const string __id = "ion_android_bicycle.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_boat")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidBoat {
				get {
					const string __id = "ion_android_boat.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_bookmark")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidBookmark {
				get {
					const string __id = "ion_android_bookmark.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_bulb")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidBulb {
				get {
					const string __id = "ion_android_bulb.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_bus")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidBus {
				get {
					const string __id = "ion_android_bus.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// Field lookup happens when a getter runs. If the Java enum lacked a field that one
			/// getter names, only that getter would fail, and the other constants would stay
			/// readable.
			/// </summary>
			[global::Android.Runtime.Register ("ion_android_calendar")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidCalendar {
				get {
					const string __id = "ion_android_calendar.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_call")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidCall {
				get {
					const string __id = "ion_android_call.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_camera")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidCamera {
				get {
					const string __id = "ion_android_camera.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_cancel")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidCancel {
				get {
					const string __id = "ion_android_cancel.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_car")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidCar {
				get {
					const string __id = "ion_android_car.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_cart")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidCart {
				get {
					const string __id = "ion_android_cart.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_chat")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidChat {
				get {
					const string __id = "ion_android_chat.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// ion_android_checkbox and its _blank, _outline and _outline_blank variants are four
			/// separate constants. Select them by exact field name, not by prefix.
			/// </summary>
			[global::Android.Runtime.Register ("ion_android_checkbox")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidCheckbox {
				get {
					const string __id = "ion_android_checkbox.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_checkbox_blank")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidCheckboxBlank {
				get {
					const string __id = "ion_android_checkbox_blank.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_checkbox_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidCheckboxOutline {
				get {
					const string __id = "ion_android_checkbox_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_checkbox_outline_blank")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidCheckboxOutlineBlank {
				get {
					const string __id = "ion_android_checkbox_outline_blank.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_checkmark_circle")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidCheckmarkCircle {
				get {
					const string __id = "ion_android_checkmark_circle.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_clipboard")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidClipboard {
				get {
					const string __id = "ion_android_clipboard.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_close")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidClose {
				get {
					const string __id = "ion_android_close.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// Static getters need no instance, so constants can be read before Instance has been
			/// touched. They go through the Icon class table, not the typeface singleton.
			/// </summary>
			[global::Android.Runtime.Register ("ion_android_cloud")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidCloud {
				get {
					const string __id = "ion_android_cloud.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_cloud_circle")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidCloudCircle {
				get {
					const string __id = "ion_android_cloud_circle.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_cloud_done")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidCloudDone {
				get {
					const string __id = "ion_android_cloud_done.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_cloud_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidCloudOutline {
				get {
					const string __id = "ion_android_cloud_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_color_palette")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidColorPalette {
				get {
					const string __id = "ion_android_color_palette.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_compass")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidCompass {
				get {
					const string __id = "ion_android_compass.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_contact")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidContact {
				get {
					const string __id = "ion_android_contact.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			[global::Android.Runtime.Register ("ion_android_contacts")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidContacts {
				get {
					const string __id = "ion_android_contacts.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}

			/// <summary>
			/// Contract, Contact and Contacts differ only slightly in name. A typo in __id that
			/// lands on another existing field returns that other constant without any error, so
			/// check the name against the Register attribute.
			/// </summary>
			[global::Android.Runtime.Register ("ion_android_contract")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidContract {
				get {
					const string __id = "ion_android_contract.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (_members.StaticFields.GetObjectValue (__id).Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef)!;
				}
			}
		}
	}
}
