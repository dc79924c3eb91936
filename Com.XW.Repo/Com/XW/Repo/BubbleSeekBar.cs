/*
 * Binds the Java view com.xw.repo.BubbleSeekBar to .NET, so managed code can create it, read its
 * range and progress, set its progress and colors, and receive its listener callbacks as .NET
 * events. Calls out to Java go through the shared _members table, which finds each Java method by
 * the JNI name and signature held in an __id string. Calls in from Java arrive at the static n_
 * methods, each wrapped once in a cached cb_ delegate; they turn raw JNI handles back into managed
 * objects and then call the virtual member, so managed overrides run. The three progress events
 * share one Java listener object, an IOnProgressChangedListenerImplementor, which is held through
 * a weak reference and installed or cleared through the OnProgressChangedListener setter. The two
 * invoker classes wrap Java objects that implement the nested interfaces but have no managed
 * implementation.
 */
using System;
using Android.Runtime;
using Java.Interop;

namespace Com.XW.Repo {
	// Metadata.xml XPath class reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar']"
	[global::Android.Runtime.Register ("com/xw/repo/BubbleSeekBar", DoNotGenerateAcw=true)]
	public class BubbleSeekBar : global::Android.Views.View {



		/// <summary>
		/// One peer-member table for this Java class, shared by every instance and every member
		/// below. It finds the Java class by its JNI name and caches method lookups keyed by the
		/// __id strings, so a wrong __id or signature string only fails when that member is first
		/// called.
		/// </summary>
		static readonly JniPeerMembers _members = new XAPeerMembers ("com/xw/repo/BubbleSeekBar", typeof (BubbleSeekBar));

		/// <summary>
		/// Hides the inherited class_ref. Code that reads BubbleSeekBar.class_ref gets the handle
		/// of com/xw/repo/BubbleSeekBar rather than that of the base View class.
		/// </summary>
		internal static new IntPtr class_ref {
			get {
				return _members.JniPeerType.PeerReference.Handle;
			}
		}

		/// <summary>
		/// Returning the shared table here is what lets the base Java.Lang.Object code and the
		/// Invoke* calls below find this class's Java methods.
		/// </summary>
		public override global::Java.Interop.JniPeerMembers JniPeerMembers {
			get { return _members; }
		}

		/// <summary>
		/// The class handle for this binding. The base class pairs it with ThresholdType when it
		/// decides how a call on this instance should be sent to Java.
		/// </summary>
		protected override IntPtr ThresholdClass {
			get { return _members.JniPeerType.PeerReference.Handle; }
		}

		/// <summary>
		/// This is the typeof(BubbleSeekBar) given to the table above. An instance whose GetType()
		/// differs from it is a managed subclass.
		/// </summary>
		protected override global::System.Type ThresholdType {
			get { return _members.ManagedPeerType; }
		}

		/// <summary>
		/// Wraps a Java object that already exists, such as one the runtime hands back from
		/// GetObject. transfer says who owns the given reference: TransferLocalRef means this
		/// wrapper consumes the local reference, and DoNotTransfer means the caller keeps it.
		/// </summary>
		protected BubbleSeekBar (IntPtr javaReference, JniHandleOwnership transfer) : base (javaReference, transfer)
		{
		}

		// Metadata.xml XPath constructor reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar']/constructor[@name='BubbleSeekBar' and count(parameter)=1 and parameter[1][@type='android.content.Context']]"
		[Register (".ctor", "(Landroid/content/Context;)V", "")]
		public unsafe BubbleSeekBar (global::Android.Content.Context? context) : base (IntPtr.Zero, JniHandleOwnership.DoNotTransfer)
		{
			// A non-zero handle at this point means the Java object already exists, as when Java
			// itself constructs a managed subclass and then runs its managed constructor. Going on
			// would build a second Java object and leave the first one without a wrapper.
			if (Handle != IntPtr.Zero)
				return;

			try {
				// The argument block lives on the stack for this call only. A null context is
				// passed as IntPtr.Zero, which is a Java null.
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				__args [0] = new JniArgumentValue ((context == null) ? IntPtr.Zero : ((global::Java.Lang.Object) context).Handle);
				// Passing GetType() instead of typeof(BubbleSeekBar) lets a managed subclass get
				// its own Java class, so Java-side virtual calls reach its overrides. For such a
				// subclass the object is allocated here and its Java constructor runs in
				// FinishCreateInstance.
				var __r = _members.InstanceMethods.StartCreateInstance ("(Landroid/content/Context;)V", ((object) this).GetType (), __args);
				// Must come before FinishCreateInstance. It ties the new Java object to this
				// managed instance, so callbacks made during Java construction can find their
				// peer. TransferLocalRef also hands the returned local reference over to this
				// wrapper.
				SetHandle (__r.Handle, JniHandleOwnership.TransferLocalRef);
				_members.InstanceMethods.FinishCreateInstance ("(Landroid/content/Context;)V", this, __args);
			} finally {
				// Keeps context reachable until the Java constructor has returned. Only its raw
				// handle sits in __args, so without this the collector could finalize the wrapper
				// during the call.
				GC.KeepAlive (context);
			}
		}

		// Metadata.xml XPath constructor reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar']/constructor[@name='BubbleSeekBar' and count(parameter)=2 and parameter[1][@type='android.content.Context'] and parameter[2][@type='android.util.AttributeSet']]"
		[Register (".ctor", "(Landroid/content/Context;Landroid/util/AttributeSet;)V", "")]
		public unsafe BubbleSeekBar (global::Android.Content.Context? context, global::Android.Util.IAttributeSet? attrs) : base (IntPtr.Zero, JniHandleOwnership.DoNotTransfer)
		{
			// The same early return as the one-argument constructor: a live handle means the Java
			// side has already built this object.
			if (Handle != IntPtr.Zero)
				return;

			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [2];
				__args [0] = new JniArgumentValue ((context == null) ? IntPtr.Zero : ((global::Java.Lang.Object) context).Handle);
				// attrs is passed as a handle too, and a null attrs becomes a Java null.
				__args [1] = new JniArgumentValue ((attrs == null) ? IntPtr.Zero : ((global::Java.Lang.Object) attrs).Handle);
				// The signature string must match the Java constructor exactly, including the
				// L...; object forms, or the lookup fails when this line runs.
				var __r = _members.InstanceMethods.StartCreateInstance ("(Landroid/content/Context;Landroid/util/AttributeSet;)V", ((object) this).GetType (), __args);
				SetHandle (__r.Handle, JniHandleOwnership.TransferLocalRef);
				_members.InstanceMethods.FinishCreateInstance ("(Landroid/content/Context;Landroid/util/AttributeSet;)V", this, __args);
			} finally {
				// Both reference arguments are kept alive until the Java call is done. The int
				// argument in the three-argument constructor needs no such guard.
				GC.KeepAlive (context);
				GC.KeepAlive (attrs);
			}
		}

		// Metadata.xml XPath constructor reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar']/constructor[@name='BubbleSeekBar' and count(parameter)=3 and parameter[1][@type='android.content.Context'] and parameter[2][@type='android.util.AttributeSet'] and parameter[3][@type='int']]"
		[Register (".ctor", "(Landroid/content/Context;Landroid/util/AttributeSet;I)V", "")]
		public unsafe BubbleSeekBar (global::Android.Content.Context? context, global::Android.Util.IAttributeSet? attrs, int defStyleAttr) : base (IntPtr.Zero, JniHandleOwnership.DoNotTransfer)
		{
			if (Handle != IntPtr.Zero)
				return;

			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [3];
				__args [0] = new JniArgumentValue ((context == null) ? IntPtr.Zero : ((global::Java.Lang.Object) context).Handle);
				__args [1] = new JniArgumentValue ((attrs == null) ? IntPtr.Zero : ((global::Java.Lang.Object) attrs).Handle);
				// defStyleAttr is passed to Java by value as a JNI int, with no conversion.
				__args [2] = new JniArgumentValue (defStyleAttr);
				var __r = _members.InstanceMethods.StartCreateInstance ("(Landroid/content/Context;Landroid/util/AttributeSet;I)V", ((object) this).GetType (), __args);
				SetHandle (__r.Handle, JniHandleOwnership.TransferLocalRef);
				_members.InstanceMethods.FinishCreateInstance ("(Landroid/content/Context;Landroid/util/AttributeSet;I)V", this, __args);
			} finally {
				GC.KeepAlive (context);
				GC.KeepAlive (attrs);
			}
		}

		/// <summary>
		/// Cached delegate for the Java-to-managed direction of getConfigBuilder. It stays null
		/// until the runtime first asks for it.
		/// </summary>
		static Delegate? cb_getConfigBuilder;
#pragma warning disable 0169
		/// <summary>
		/// Named in the Register attribute on ConfigBuilder. The runtime calls it when it registers
		/// native methods for a managed subclass. CreateDelegate wraps n_GetConfigBuilder so that a
		/// managed exception thrown inside is passed on to Java and does not cross the native
		/// boundary unhandled.
		/// </summary>
		static Delegate GetGetConfigBuilderHandler ()
		{
			if (cb_getConfigBuilder == null)
				cb_getConfigBuilder = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_L) n_GetConfigBuilder);
			return cb_getConfigBuilder;
		}

		/// <summary>
		/// Entry point for Java. It finds the managed peer for the Java this without taking over
		/// the reference (DoNotTransfer), reads the virtual property so a subclass override runs,
		/// and returns a new local reference for Java to own.
		/// </summary>
		static IntPtr n_GetConfigBuilder (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.XW.Repo.BubbleSeekBar __this = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			return JNIEnv.ToLocalJniHandle (__this.ConfigBuilder);
		}
#pragma warning restore 0169

		/// <summary>
		/// Every read calls Java getConfigBuilder. Nothing is cached on the managed side.
		/// </summary>
		public virtual unsafe global::Com.XW.Repo.BubbleConfigBuilder ConfigBuilder {
			// Metadata.xml XPath method reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar']/method[@name='getConfigBuilder' and count(parameter)=0]"
			[Register ("getConfigBuilder", "()Lcom/xw/repo/BubbleConfigBuilder;", "GetGetConfigBuilderHandler")]
			get {
				const string __id = "getConfigBuilder.()Lcom/xw/repo/BubbleConfigBuilder;";
				try {
					// For an exact BubbleSeekBar the Java call is virtual. For a managed subclass
					// it is non-virtual, so an override that reads base.ConfigBuilder reaches the
					// Java method and does not call itself again.
					var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null);
					// TransferLocalRef lets GetObject consume the returned local reference. It
					// returns the existing managed wrapper for that Java object, or a new one if
					// there is none.
					return global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleConfigBuilder> (__rm.Handle, JniHandleOwnership.TransferLocalRef)!;
				} finally {
				}
			}
		}

		/// <summary>
		/// Cached delegate for the getMax thunk, built on the first request.
		/// </summary>
		static Delegate? cb_getMax;
#pragma warning disable 0169
		/// <summary>
		/// Builds the delegate once and returns the same one on later calls.
		/// </summary>
		static Delegate GetGetMaxHandler ()
		{
			if (cb_getMax == null)
				cb_getMax = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_F) n_GetMax);
			return cb_getMax;
		}

		/// <summary>
		/// A float result comes back directly. It needs no handle conversion, unlike the thunks
		/// that return objects.
		/// </summary>
		static float n_GetMax (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.XW.Repo.BubbleSeekBar __this = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			return __this.Max;
		}
#pragma warning restore 0169

		/// <summary>
		/// Each read makes a Java round trip to getMax and returns its float as is.
		/// </summary>
		public virtual unsafe float Max {
			// Metadata.xml XPath method reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar']/method[@name='getMax' and count(parameter)=0]"
			[Register ("getMax", "()F", "GetGetMaxHandler")]
			get {
				const string __id = "getMax.()F";
				try {
					// InvokeVirtualSingleMethod is the JNI float call; Single is the .NET name for
					// float.
					return _members.InstanceMethods.InvokeVirtualSingleMethod (__id, this, null);
				} finally {
				}
			}
		}

		/// <summary>
		/// Cached delegate for the getMin thunk, built lazily in the same way as the one for
		/// getMax.
		/// </summary>
		static Delegate? cb_getMin;
#pragma warning disable 0169
		/// <summary>
		/// Creates the delegate on first use and then reuses it.
		/// </summary>
		static Delegate GetGetMinHandler ()
		{
			if (cb_getMin == null)
				cb_getMin = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_F) n_GetMin);
			return cb_getMin;
		}

		/// <summary>
		/// Java reaches a managed override of Min through this method. The override's result is
		/// returned unchanged.
		/// </summary>
		static float n_GetMin (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.XW.Repo.BubbleSeekBar __this = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			return __this.Min;
		}
#pragma warning restore 0169

		/// <summary>
		/// Read straight from Java getMin on each access. This binding makes no check that Min
		/// stays below Max.
		/// </summary>
		public virtual unsafe float Min {
			// Metadata.xml XPath method reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar']/method[@name='getMin' and count(parameter)=0]"
			[Register ("getMin", "()F", "GetGetMinHandler")]
			get {
				const string __id = "getMin.()F";
				try {
					// Float call in the same form as Max.
					return _members.InstanceMethods.InvokeVirtualSingleMethod (__id, this, null);
				} finally {
				}
			}
		}

		/// <summary>
		/// Cached delegate for the listener getter thunk.
		/// </summary>
		static Delegate? cb_getOnProgressChangedListener;
#pragma warning disable 0169
		/// <summary>
		/// The getter and setter of the listener have separate delegates because their JNI
		/// signatures differ.
		/// </summary>
		static Delegate GetGetOnProgressChangedListenerHandler ()
		{
			if (cb_getOnProgressChangedListener == null)
				cb_getOnProgressChangedListener = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_L) n_GetOnProgressChangedListener);
			return cb_getOnProgressChangedListener;
		}

		/// <summary>
		/// Returns whatever the managed property gives. A null listener becomes a zero handle,
		/// which is a Java null.
		/// </summary>
		static IntPtr n_GetOnProgressChangedListener (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.XW.Repo.BubbleSeekBar __this = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			return JNIEnv.ToLocalJniHandle (__this.OnProgressChangedListener);
		}
#pragma warning restore 0169

		/// <summary>
		/// Cached delegate for the listener setter thunk.
		/// </summary>
		static Delegate? cb_setOnProgressChangedListener_Lcom_xw_repo_BubbleSeekBar_OnProgressChangedListener_;
#pragma warning disable 0169
		/// <summary>
		/// Built once and then reused. The name matches the connector string in the setter's
		/// Register attribute.
		/// </summary>
		static Delegate GetSetOnProgressChangedListener_Lcom_xw_repo_BubbleSeekBar_OnProgressChangedListener_Handler ()
		{
			if (cb_setOnProgressChangedListener_Lcom_xw_repo_BubbleSeekBar_OnProgressChangedListener_ == null)
				cb_setOnProgressChangedListener_Lcom_xw_repo_BubbleSeekBar_OnProgressChangedListener_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetOnProgressChangedListener_Lcom_xw_repo_BubbleSeekBar_OnProgressChangedListener_);
			return cb_setOnProgressChangedListener_Lcom_xw_repo_BubbleSeekBar_OnProgressChangedListener_;
		}

		/// <summary>
		/// Converts the listener handle to a managed object. The result is an existing managed
		/// implementation, or an IOnProgressChangedListenerInvoker around a listener written only
		/// in Java. A zero handle gives null, which is passed on as is.
		/// </summary>
		static void n_SetOnProgressChangedListener_Lcom_xw_repo_BubbleSeekBar_OnProgressChangedListener_ (IntPtr jnienv, IntPtr native__this, IntPtr native_onProgressChangedListener)
		{
			global::Com.XW.Repo.BubbleSeekBar __this = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListener? onProgressChangedListener = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListener> (native_onProgressChangedListener, JniHandleOwnership.DoNotTransfer);
			// Assigning through the virtual property means a subclass override of the setter also
			// sees listeners that Java code sets.
			__this.OnProgressChangedListener = onProgressChangedListener;
		}
#pragma warning restore 0169

		/// <summary>
		/// The single Java listener slot that the three events below also use. Assigning here hands
		/// a different object to the same Java setter that the events use to install their
		/// implementor.
		/// </summary>
		public virtual unsafe global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListener OnProgressChangedListener {
			// Metadata.xml XPath method reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar']/method[@name='getOnProgressChangedListener' and count(parameter)=0]"
			[Register ("getOnProgressChangedListener", "()Lcom/xw/repo/BubbleSeekBar$OnProgressChangedListener;", "GetGetOnProgressChangedListenerHandler")]
			get {
				const string __id = "getOnProgressChangedListener.()Lcom/xw/repo/BubbleSeekBar$OnProgressChangedListener;";
				try {
					var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, null);
					// The returned local reference is consumed. A listener written only in Java
					// comes back wrapped in IOnProgressChangedListenerInvoker.
					return global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListener> (__rm.Handle, JniHandleOwnership.TransferLocalRef)!;
				} finally {
				}
			}
			// Metadata.xml XPath method reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar']/method[@name='setOnProgressChangedListener' and count(parameter)=1 and parameter[1][@type='com.xw.repo.BubbleSeekBar.OnProgressChangedListener']]"
			[Register ("setOnProgressChangedListener", "(Lcom/xw/repo/BubbleSeekBar$OnProgressChangedListener;)V", "GetSetOnProgressChangedListener_Lcom_xw_repo_BubbleSeekBar_OnProgressChangedListener_Handler")]
			set {
				const string __id = "setOnProgressChangedListener.(Lcom/xw/repo/BubbleSeekBar$OnProgressChangedListener;)V";
				try {
					JniArgumentValue* __args = stackalloc JniArgumentValue [1];
					// A null value sends a Java null. A managed listener must derive from
					// Java.Lang.Object, because this cast needs its Handle.
					__args [0] = new JniArgumentValue ((value == null) ? IntPtr.Zero : ((global::Java.Lang.Object) value).Handle);
					_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
				} finally {
					// Keeps the listener's wrapper alive until Java has received the handle.
					GC.KeepAlive (value);
				}
			}
		}

		/// <summary>
		/// Cached delegate for the getProgress thunk.
		/// </summary>
		static Delegate? cb_getProgress;
#pragma warning disable 0169
		/// <summary>
		/// Built the first time the runtime needs it.
		/// </summary>
		static Delegate GetGetProgressHandler ()
		{
			if (cb_getProgress == null)
				cb_getProgress = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_I) n_GetProgress);
			return cb_getProgress;
		}

		/// <summary>
		/// Returns the int from the virtual property, so a subclass override is what Java sees.
		/// </summary>
		static int n_GetProgress (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.XW.Repo.BubbleSeekBar __this = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			return __this.Progress;
		}
#pragma warning restore 0169

		/// <summary>
		/// The progress as a Java int. ProgressFloat reads the same view through getProgressFloat
		/// as a float, and the two are separate round trips, so reading both does not give one
		/// snapshot.
		/// </summary>
		public virtual unsafe int Progress {
			// Metadata.xml XPath method reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar']/method[@name='getProgress' and count(parameter)=0]"
			[Register ("getProgress", "()I", "GetGetProgressHandler")]
			get {
				const string __id = "getProgress.()I";
				try {
					// JNI int call with no arguments.
					return _members.InstanceMethods.InvokeVirtualInt32Method (__id, this, null);
				} finally {
				}
			}
		}

		/// <summary>
		/// Cached delegate for the getProgressFloat thunk.
		/// </summary>
		static Delegate? cb_getProgressFloat;
#pragma warning disable 0169
		/// <summary>
		/// Lazily built and reused on later calls.
		/// </summary>
		static Delegate GetGetProgressFloatHandler ()
		{
			if (cb_getProgressFloat == null)
				cb_getProgressFloat = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_F) n_GetProgressFloat);
			return cb_getProgressFloat;
		}

		/// <summary>
		/// Float result, passed back to Java directly.
		/// </summary>
		static float n_GetProgressFloat (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.XW.Repo.BubbleSeekBar __this = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			return __this.ProgressFloat;
		}
#pragma warning restore 0169

		/// <summary>
		/// Float form of the progress, read from Java on every access.
		/// </summary>
		public virtual unsafe float ProgressFloat {
			// Metadata.xml XPath method reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar']/method[@name='getProgressFloat' and count(parameter)=0]"
			[Register ("getProgressFloat", "()F", "GetGetProgressFloatHandler")]
			get {
				const string __id = "getProgressFloat.()F";
				try {
					// Float call in the same form as Max and Min.
					return _members.InstanceMethods.InvokeVirtualSingleMethod (__id, this, null);
				} finally {
				}
			}
		}

		/// <summary>
		/// Cached delegate for the no-argument void thunk below.
		/// </summary>
		static Delegate? cb_correctOffsetWhenContainerOnScrolling;
#pragma warning disable 0169
		/// <summary>
		/// Built once, on first request.
		/// </summary>
		static Delegate GetCorrectOffsetWhenContainerOnScrollingHandler ()
		{
			if (cb_correctOffsetWhenContainerOnScrolling == null)
				cb_correctOffsetWhenContainerOnScrolling = JNINativeWrapper.CreateDelegate ((_JniMarshal_PP_V) n_CorrectOffsetWhenContainerOnScrolling);
			return cb_correctOffsetWhenContainerOnScrolling;
		}

		/// <summary>
		/// Runs the virtual method, so Java code that calls correctOffsetWhenContainerOnScrolling
		/// also reaches a managed override.
		/// </summary>
		static void n_CorrectOffsetWhenContainerOnScrolling (IntPtr jnienv, IntPtr native__this)
		{
			global::Com.XW.Repo.BubbleSeekBar __this = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			__this.CorrectOffsetWhenContainerOnScrolling ();
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar']/method[@name='correctOffsetWhenContainerOnScrolling' and count(parameter)=0]"
		[Register ("correctOffsetWhenContainerOnScrolling", "()V", "GetCorrectOffsetWhenContainerOnScrollingHandler")]
		public virtual unsafe void CorrectOffsetWhenContainerOnScrolling ()
		{
			// No arguments and no result, so null is passed for the argument block. Any work the
			// call does happens on the Java side.
			const string __id = "correctOffsetWhenContainerOnScrolling.()V";
			try {
				_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, null);
			} finally {
			}
		}

		/// <summary>
		/// Cached delegate for the setBubbleColor thunk.
		/// </summary>
		static Delegate? cb_setBubbleColor_I;
#pragma warning disable 0169
		/// <summary>
		/// Created on first use.
		/// </summary>
		static Delegate GetSetBubbleColor_IHandler ()
		{
			if (cb_setBubbleColor_I == null)
				cb_setBubbleColor_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPI_V) n_SetBubbleColor_I);
			return cb_setBubbleColor_I;
		}

		/// <summary>
		/// Java passes the int straight through to the virtual method.
		/// </summary>
		static void n_SetBubbleColor_I (IntPtr jnienv, IntPtr native__this, int bubbleColor)
		{
			global::Com.XW.Repo.BubbleSeekBar __this = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			__this.SetBubbleColor (bubbleColor);
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar']/method[@name='setBubbleColor' and count(parameter)=1 and parameter[1][@type='int']]"
		[Register ("setBubbleColor", "(I)V", "GetSetBubbleColor_IHandler")]
		public virtual unsafe void SetBubbleColor (int bubbleColor)
		{
			// JNI name and signature: one int argument and void return.
			const string __id = "setBubbleColor.(I)V";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				// The int goes to Java unchanged. No conversion from an Android.Graphics.Color
				// value is made here.
				__args [0] = new JniArgumentValue (bubbleColor);
				_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
			} finally {
			}
		}

		/// <summary>
		/// Cached delegate for the thunk of setCustomSectionTextArray.
		/// </summary>
		static Delegate? cb_setCustomSectionTextArray_Lcom_xw_repo_BubbleSeekBar_CustomSectionTextArray_;
#pragma warning disable 0169
		/// <summary>
		/// Built lazily, like the other handler getters.
		/// </summary>
		static Delegate GetSetCustomSectionTextArray_Lcom_xw_repo_BubbleSeekBar_CustomSectionTextArray_Handler ()
		{
			if (cb_setCustomSectionTextArray_Lcom_xw_repo_BubbleSeekBar_CustomSectionTextArray_ == null)
				cb_setCustomSectionTextArray_Lcom_xw_repo_BubbleSeekBar_CustomSectionTextArray_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPL_V) n_SetCustomSectionTextArray_Lcom_xw_repo_BubbleSeekBar_CustomSectionTextArray_);
			return cb_setCustomSectionTextArray_Lcom_xw_repo_BubbleSeekBar_CustomSectionTextArray_;
		}

		/// <summary>
		/// Wraps the incoming handle without taking ownership of it. A Java object with no managed
		/// peer is wrapped in ICustomSectionTextArrayInvoker.
		/// </summary>
		static void n_SetCustomSectionTextArray_Lcom_xw_repo_BubbleSeekBar_CustomSectionTextArray_ (IntPtr jnienv, IntPtr native__this, IntPtr native_customSectionTextArray)
		{
			global::Com.XW.Repo.BubbleSeekBar __this = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.XW.Repo.BubbleSeekBar.ICustomSectionTextArray? customSectionTextArray = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar.ICustomSectionTextArray> (native_customSectionTextArray, JniHandleOwnership.DoNotTransfer);
			__this.SetCustomSectionTextArray (customSectionTextArray);
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar']/method[@name='setCustomSectionTextArray' and count(parameter)=1 and parameter[1][@type='com.xw.repo.BubbleSeekBar.CustomSectionTextArray']]"
		[Register ("setCustomSectionTextArray", "(Lcom/xw/repo/BubbleSeekBar$CustomSectionTextArray;)V", "GetSetCustomSectionTextArray_Lcom_xw_repo_BubbleSeekBar_CustomSectionTextArray_Handler")]
		public virtual unsafe void SetCustomSectionTextArray (global::Com.XW.Repo.BubbleSeekBar.ICustomSectionTextArray? customSectionTextArray)
		{
			// Signature of the Java method, which takes the nested CustomSectionTextArray type.
			const string __id = "setCustomSectionTextArray.(Lcom/xw/repo/BubbleSeekBar$CustomSectionTextArray;)V";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				// A managed implementation must derive from Java.Lang.Object, because this cast
				// needs its Handle. A null argument is passed as a Java null.
				__args [0] = new JniArgumentValue ((customSectionTextArray == null) ? IntPtr.Zero : ((global::Java.Lang.Object) customSectionTextArray).Handle);
				_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
			} finally {
				// Keeps the argument's wrapper alive until the Java call has taken its handle.
				GC.KeepAlive (customSectionTextArray);
			}
		}

		/// <summary>
		/// Cached delegate for the setProgress thunk.
		/// </summary>
		static Delegate? cb_setProgress_F;
#pragma warning disable 0169
		/// <summary>
		/// Created on first request.
		/// </summary>
		static Delegate GetSetProgress_FHandler ()
		{
			if (cb_setProgress_F == null)
				cb_setProgress_F = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPF_V) n_SetProgress_F);
			return cb_setProgress_F;
		}

		/// <summary>
		/// Forwards Java's float to the virtual method.
		/// </summary>
		static void n_SetProgress_F (IntPtr jnienv, IntPtr native__this, float progress)
		{
			global::Com.XW.Repo.BubbleSeekBar __this = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			__this.SetProgress (progress);
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar']/method[@name='setProgress' and count(parameter)=1 and parameter[1][@type='float']]"
		[Register ("setProgress", "(F)V", "GetSetProgress_FHandler")]
		public virtual unsafe void SetProgress (float progress)
		{
			// One float argument, void return.
			const string __id = "setProgress.(F)V";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				// There is no range check here. A value outside Min to Max reaches Java unchanged.
				__args [0] = new JniArgumentValue (progress);
				_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
			} finally {
			}
		}

		/// <summary>
		/// Cached delegate for the setSecondTrackColor thunk.
		/// </summary>
		static Delegate? cb_setSecondTrackColor_I;
#pragma warning disable 0169
		/// <summary>
		/// Built once and reused.
		/// </summary>
		static Delegate GetSetSecondTrackColor_IHandler ()
		{
			if (cb_setSecondTrackColor_I == null)
				cb_setSecondTrackColor_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPI_V) n_SetSecondTrackColor_I);
			return cb_setSecondTrackColor_I;
		}

		/// <summary>
		/// Java's int goes to the virtual method unchanged.
		/// </summary>
		static void n_SetSecondTrackColor_I (IntPtr jnienv, IntPtr native__this, int secondTrackColor)
		{
			global::Com.XW.Repo.BubbleSeekBar __this = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			__this.SetSecondTrackColor (secondTrackColor);
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar']/method[@name='setSecondTrackColor' and count(parameter)=1 and parameter[1][@type='int']]"
		[Register ("setSecondTrackColor", "(I)V", "GetSetSecondTrackColor_IHandler")]
		public virtual unsafe void SetSecondTrackColor (int secondTrackColor)
		{
			// Same pattern as SetBubbleColor: one int argument and void return.
			const string __id = "setSecondTrackColor.(I)V";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				// Passed through with no conversion.
				__args [0] = new JniArgumentValue (secondTrackColor);
				_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
			} finally {
			}
		}

		/// <summary>
		/// Cached delegate for the setThumbColor thunk.
		/// </summary>
		static Delegate? cb_setThumbColor_I;
#pragma warning disable 0169
		/// <summary>
		/// Lazily created handler delegate.
		/// </summary>
		static Delegate GetSetThumbColor_IHandler ()
		{
			if (cb_setThumbColor_I == null)
				cb_setThumbColor_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPI_V) n_SetThumbColor_I);
			return cb_setThumbColor_I;
		}

		/// <summary>
		/// Forwards the int to the virtual method.
		/// </summary>
		static void n_SetThumbColor_I (IntPtr jnienv, IntPtr native__this, int thumbColor)
		{
			global::Com.XW.Repo.BubbleSeekBar __this = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			__this.SetThumbColor (thumbColor);
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar']/method[@name='setThumbColor' and count(parameter)=1 and parameter[1][@type='int']]"
		[Register ("setThumbColor", "(I)V", "GetSetThumbColor_IHandler")]
		public virtual unsafe void SetThumbColor (int thumbColor)
		{
			// One int argument, void return.
			const string __id = "setThumbColor.(I)V";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				// The int reaches Java unchanged.
				__args [0] = new JniArgumentValue (thumbColor);
				_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
			} finally {
			}
		}

		/// <summary>
		/// Cached delegate for the setTrackColor thunk.
		/// </summary>
		static Delegate? cb_setTrackColor_I;
#pragma warning disable 0169
		/// <summary>
		/// Built the first time it is requested.
		/// </summary>
		static Delegate GetSetTrackColor_IHandler ()
		{
			if (cb_setTrackColor_I == null)
				cb_setTrackColor_I = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPI_V) n_SetTrackColor_I);
			return cb_setTrackColor_I;
		}

		/// <summary>
		/// Forwards the int to the virtual method.
		/// </summary>
		static void n_SetTrackColor_I (IntPtr jnienv, IntPtr native__this, int trackColor)
		{
			global::Com.XW.Repo.BubbleSeekBar __this = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			__this.SetTrackColor (trackColor);
		}
#pragma warning restore 0169

		// Metadata.xml XPath method reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar']/method[@name='setTrackColor' and count(parameter)=1 and parameter[1][@type='int']]"
		[Register ("setTrackColor", "(I)V", "GetSetTrackColor_IHandler")]
		public virtual unsafe void SetTrackColor (int trackColor)
		{
			// One int argument, void return.
			const string __id = "setTrackColor.(I)V";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				// Passed to Java with no conversion.
				__args [0] = new JniArgumentValue (trackColor);
				_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
			} finally {
			}
		}

		/// <summary>
		/// Weak link to the one implementor shared by all three events, so this field alone does
		/// not keep that implementor alive. If the target has been collected, the next add accessor
		/// creates a fresh implementor.
		/// </summary>
		WeakReference? weak_implementor___SetOnProgressChangedListener;
		public event EventHandler<GetProgressOnActionUpEventArgs> GetProgressOnActionUp {
			add {
				// If no live implementor exists, EventHelper builds one with
				// __CreateIOnProgressChangedListenerImplementor, installs it through the setter
				// lambda and stores it in the weak field. The handler is then added to that
				// implementor's GetProgressOnActionUpHandler.
				EventHelper.AddEventHandler<global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListener, global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListenerImplementor> (
						ref weak_implementor___SetOnProgressChangedListener,
						__CreateIOnProgressChangedListenerImplementor,
						v => {
							// This assignment sends the implementor to the same Java setter used
							// by direct assignment, so a listener assigned earlier is passed over
							// in its favor.
							OnProgressChangedListener = v;
						},
						h => h.GetProgressOnActionUpHandler += value);
			}
			remove {
				// After the handler is taken off, __IsEmpty is checked. The Java listener is set
				// to null only when all three handler fields are empty; while ProgressChanged is
				// still subscribed, for example, the listener stays in place.
				EventHelper.RemoveEventHandler<global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListener, global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListenerImplementor> (
						ref weak_implementor___SetOnProgressChangedListener,
						global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListenerImplementor.__IsEmpty,
						v => {
							// Clears the Java listener slot. This runs only once no event of this
							// class has any subscriber left.
							OnProgressChangedListener = null;
						},
						h => h.GetProgressOnActionUpHandler -= value);
			}
		}

		public event EventHandler<GetProgressOnFinallyEventArgs> GetProgressOnFinally {
			add {
				// Same shared implementor and weak field as GetProgressOnActionUp. Subscribing
				// here after another event reuses the existing implementor and does not create a
				// second one.
				EventHelper.AddEventHandler<global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListener, global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListenerImplementor> (
						ref weak_implementor___SetOnProgressChangedListener,
						__CreateIOnProgressChangedListenerImplementor,
						v => {
							// Runs only when a new implementor had to be created.
							OnProgressChangedListener = v;
						},
						h => h.GetProgressOnFinallyHandler += value);
			}
			remove {
				// Clears the listener only if this was the last handler on any of the three
				// events.
				EventHelper.RemoveEventHandler<global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListener, global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListenerImplementor> (
						ref weak_implementor___SetOnProgressChangedListener,
						global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListenerImplementor.__IsEmpty,
						v => {
							// Drops the Java listener once the implementor has no handlers left.
							OnProgressChangedListener = null;
						},
						h => h.GetProgressOnFinallyHandler -= value);
			}
		}

		public event EventHandler<ProgressChangedEventArgs> ProgressChanged {
			add {
				// Adds to OnProgressChangedHandler on the shared implementor, creating and
				// installing that implementor first if needed.
				EventHelper.AddEventHandler<global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListener, global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListenerImplementor> (
						ref weak_implementor___SetOnProgressChangedListener,
						__CreateIOnProgressChangedListenerImplementor,
						v => {
							// Installs the new implementor as the Java listener.
							OnProgressChangedListener = v;
						},
						h => h.OnProgressChangedHandler += value);
			}
			remove {
				// The same emptiness rule as the other two remove accessors.
				EventHelper.RemoveEventHandler<global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListener, global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListenerImplementor> (
						ref weak_implementor___SetOnProgressChangedListener,
						global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListenerImplementor.__IsEmpty,
						v => {
							// Clears the Java listener slot once all handlers are gone.
							OnProgressChangedListener = null;
						},
						h => h.OnProgressChangedHandler -= value);
			}
		}

		/// <summary>
		/// Passes this view as the sender, so every event handler receives this BubbleSeekBar as
		/// its sender argument.
		/// </summary>
		global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListenerImplementor __CreateIOnProgressChangedListenerImplementor ()
		{
			// Each call creates a new Java object; EventHelper calls this only when no live
			// implementor exists.
			return new global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListenerImplementor (this);
		}

		/// <summary>
		/// Carries the three arguments of getProgressOnActionUp into a .NET event. Its fields are
		/// private and are set only by the constructor.
		/// </summary>
		public class GetProgressOnActionUpEventArgs : global::System.EventArgs {
			public GetProgressOnActionUpEventArgs (global::Com.XW.Repo.BubbleSeekBar p0, int p1, float p2)
			{
				// The fields are stored in the order Java passed them.
				this.p0 = p0;
				this.p1 = p1;
				this.p2 = p2;
			}
			global::Com.XW.Repo.BubbleSeekBar p0;
			int p1;
			float p2;
		}

		/// <summary>
		/// Carries the four arguments of getProgressOnFinally, including the bool, into a .NET
		/// event.
		/// </summary>
		public class GetProgressOnFinallyEventArgs : global::System.EventArgs {
			public GetProgressOnFinallyEventArgs (global::Com.XW.Repo.BubbleSeekBar p0, int p1, float p2, bool p3)
			{
				// Stored as given, with no conversion.
				this.p0 = p0;
				this.p1 = p1;
				this.p2 = p2;
				this.p3 = p3;
			}
			global::Com.XW.Repo.BubbleSeekBar p0;
			int p1;
			float p2;
			bool p3;
		}

		/// <summary>
		/// Carries the four arguments of onProgressChanged into the ProgressChanged event.
		/// </summary>
		public class ProgressChangedEventArgs : global::System.EventArgs {
			public ProgressChangedEventArgs (global::Com.XW.Repo.BubbleSeekBar p0, int p1, float p2, bool p3)
			{
				// Stored as received from the implementor.
				this.p0 = p0;
				this.p1 = p1;
				this.p2 = p2;
				this.p3 = p3;
			}
			global::Com.XW.Repo.BubbleSeekBar p0;
			int p1;
			float p2;
			bool p3;
		}

		/// <summary>
		/// Managed face for a Java object that implements CustomSectionTextArray but has no managed
		/// peer. The interface's Register attribute names this type, so GetObject uses it for such
		/// handles.
		/// </summary>
		[Register ("com/xw/repo/BubbleSeekBar$CustomSectionTextArray", DoNotGenerateAcw=true)]
		internal class ICustomSectionTextArrayInvoker : global::Java.Lang.Object, ICustomSectionTextArray {
			/// <summary>
			/// A peer table for the interface's Java class, separate from the outer class's table.
			/// </summary>
			static readonly JniPeerMembers _members = new XAPeerMembers ("com/xw/repo/BubbleSeekBar$CustomSectionTextArray", typeof (ICustomSectionTextArrayInvoker));

			/// <summary>
			/// A global reference, per instance, to the object's actual Java class rather than the
			/// interface. The method IDs below are looked up on it, and Dispose releases it.
			/// </summary>
			IntPtr class_ref;

			/// <summary>
			/// The interface's own Java class, used only by Validate.
			/// </summary>
			static IntPtr java_class_ref {
				get { return _members.JniPeerType.PeerReference.Handle; }
			}

			public override global::Java.Interop.JniPeerMembers JniPeerMembers {
				get { return _members; }
			}

			/// <summary>
			/// Returns the concrete class of the wrapped object, not the interface class.
			/// </summary>
			protected override IntPtr ThresholdClass {
				get { return class_ref; }
			}

			protected override global::System.Type ThresholdType {
				get { return _members.ManagedPeerType; }
			}

			/// <summary>
			/// Hides Java.Lang.Object.GetObject with a version typed to the interface.
			/// </summary>
			public static new ICustomSectionTextArray? GetObject (IntPtr handle, JniHandleOwnership transfer)
			{
				return global::Java.Lang.Object.GetObject<ICustomSectionTextArray> (handle, transfer);
			}

			/// <summary>
			/// Runs before the base constructor because it is evaluated in the base argument list.
			/// A handle of the wrong Java type therefore throws InvalidCastException before any
			/// reference is taken over.
			/// </summary>
			static IntPtr Validate (IntPtr handle)
			{
				if (!JNIEnv.IsInstanceOf (handle, java_class_ref))
					throw new InvalidCastException ($"Unable to convert instance of type '{JNIEnv.GetClassNameFromInstance (handle)}' to type 'com.xw.repo.BubbleSeekBar.CustomSectionTextArray'.");
				return handle;
			}

			/// <summary>
			/// Deletes the class reference before base disposal releases the object itself. Zeroing
			/// the field makes a second Dispose skip the delete.
			/// </summary>
			protected override void Dispose (bool disposing)
			{
				if (this.class_ref != IntPtr.Zero)
					JNIEnv.DeleteGlobalRef (this.class_ref);
				this.class_ref = IntPtr.Zero;
				base.Dispose (disposing);
			}

			/// <summary>
			/// The base constructor receives the handle only after Validate has accepted it.
			/// </summary>
			public ICustomSectionTextArrayInvoker (IntPtr handle, JniHandleOwnership transfer) : base (Validate (handle), transfer)
			{
				// GetObjectClass returns a local reference that lasts only for the current JNI
				// frame. It is promoted to a global reference so calls from later frames can use
				// it, and the local one is deleted at once.
				IntPtr local_ref = JNIEnv.GetObjectClass (Handle);
				this.class_ref = JNIEnv.NewGlobalRef (local_ref);
				JNIEnv.DeleteLocalRef (local_ref);
			}

			/// <summary>
			/// Cached delegate for the onCustomize thunk, used when a managed class implements the
			/// interface.
			/// </summary>
			static Delegate? cb_onCustomize_ILandroid_util_SparseArray_;
#pragma warning disable 0169
			/// <summary>
			/// Built on first request and then reused.
			/// </summary>
			static Delegate GetOnCustomize_ILandroid_util_SparseArray_Handler ()
			{
				if (cb_onCustomize_ILandroid_util_SparseArray_ == null)
					cb_onCustomize_ILandroid_util_SparseArray_ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPIL_L) n_OnCustomize_ILandroid_util_SparseArray_);
				return cb_onCustomize_ILandroid_util_SparseArray_;
			}

			/// <summary>
			/// Java calls this for a managed implementation. The SparseArray argument is wrapped
			/// without taking over Java's reference, and the returned array goes back to Java as a
			/// new local reference.
			/// </summary>
			static IntPtr n_OnCustomize_ILandroid_util_SparseArray_ (IntPtr jnienv, IntPtr native__this, int p0, IntPtr native_p1)
			{
				global::Com.XW.Repo.BubbleSeekBar.ICustomSectionTextArray __this = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar.ICustomSectionTextArray> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
				global::Android.Util.SparseArray p1 = global::Java.Lang.Object.GetObject<global::Android.Util.SparseArray> (native_p1, JniHandleOwnership.DoNotTransfer)!;
				return JNIEnv.ToLocalJniHandle (__this.OnCustomize (p0, p1));
			}
#pragma warning restore 0169

			/// <summary>
			/// Method ID cached per invoker instance. It is resolved against class_ref on the first
			/// call and reused after that.
			/// </summary>
			IntPtr id_onCustomize_ILandroid_util_SparseArray_;
			public unsafe global::Android.Util.SparseArray OnCustomize (int p0, global::Android.Util.SparseArray? p1)
			{
				// Looked up on the concrete class, so each new invoker pays for the lookup once.
				if (id_onCustomize_ILandroid_util_SparseArray_ == IntPtr.Zero)
					id_onCustomize_ILandroid_util_SparseArray_ = JNIEnv.GetMethodID (class_ref, "onCustomize", "(ILandroid/util/SparseArray;)Landroid/util/SparseArray;");
				JValue* __args = stackalloc JValue [2];
				__args [0] = new JValue (p0);
				// A null p1 goes to Java as null.
				__args [1] = new JValue ((p1 == null) ? IntPtr.Zero : ((global::Java.Lang.Object) p1).Handle);
				// A plain virtual JNI call on Handle. GetObject consumes the returned local
				// reference.
				return global::Java.Lang.Object.GetObject<global::Android.Util.SparseArray> (JNIEnv.CallObjectMethod (Handle, id_onCustomize_ILandroid_util_SparseArray_, __args), JniHandleOwnership.TransferLocalRef)!;
			}

		}

		/// <summary>
		/// Managed face for a Java listener that has no managed peer, for example one returned by
		/// the OnProgressChangedListener getter.
		/// </summary>
		[Register ("com/xw/repo/BubbleSeekBar$OnProgressChangedListener", DoNotGenerateAcw=true)]
		internal class IOnProgressChangedListenerInvoker : global::Java.Lang.Object, IOnProgressChangedListener {
			/// <summary>
			/// Peer table for the listener interface's Java class.
			/// </summary>
			static readonly JniPeerMembers _members = new XAPeerMembers ("com/xw/repo/BubbleSeekBar$OnProgressChangedListener", typeof (IOnProgressChangedListenerInvoker));

			/// <summary>
			/// Global reference to the listener's concrete Java class. It is created in the
			/// constructor and deleted in Dispose.
			/// </summary>
			IntPtr class_ref;

			/// <summary>
			/// The interface class, used only to validate incoming handles.
			/// </summary>
			static IntPtr java_class_ref {
				get { return _members.JniPeerType.PeerReference.Handle; }
			}

			public override global::Java.Interop.JniPeerMembers JniPeerMembers {
				get { return _members; }
			}

			protected override IntPtr ThresholdClass {
				get { return class_ref; }
			}

			protected override global::System.Type ThresholdType {
				get { return _members.ManagedPeerType; }
			}

			/// <summary>
			/// Typed GetObject for the listener interface.
			/// </summary>
			public static new IOnProgressChangedListener? GetObject (IntPtr handle, JniHandleOwnership transfer)
			{
				return global::Java.Lang.Object.GetObject<IOnProgressChangedListener> (handle, transfer);
			}

			/// <summary>
			/// Throws before base construction if the handle is not a Java
			/// OnProgressChangedListener.
			/// </summary>
			static IntPtr Validate (IntPtr handle)
			{
				if (!JNIEnv.IsInstanceOf (handle, java_class_ref))
					throw new InvalidCastException ($"Unable to convert instance of type '{JNIEnv.GetClassNameFromInstance (handle)}' to type 'com.xw.repo.BubbleSeekBar.OnProgressChangedListener'.");
				return handle;
			}

			/// <summary>
			/// Releases the class reference first. The zeroed field keeps a repeated Dispose from
			/// deleting the reference twice.
			/// </summary>
			protected override void Dispose (bool disposing)
			{
				if (this.class_ref != IntPtr.Zero)
					JNIEnv.DeleteGlobalRef (this.class_ref);
				this.class_ref = IntPtr.Zero;
				base.Dispose (disposing);
			}

			public IOnProgressChangedListenerInvoker (IntPtr handle, JniHandleOwnership transfer) : base (Validate (handle), transfer)
			{
				// The local class reference is promoted to a global one and then freed at once, as
				// in the other invoker.
				IntPtr local_ref = JNIEnv.GetObjectClass (Handle);
				this.class_ref = JNIEnv.NewGlobalRef (local_ref);
				JNIEnv.DeleteLocalRef (local_ref);
			}

			/// <summary>
			/// Cached delegate for the getProgressOnActionUp thunk.
			/// </summary>
			static Delegate? cb_getProgressOnActionUp_Lcom_xw_repo_BubbleSeekBar_IF;
#pragma warning disable 0169
			/// <summary>
			/// Created on first use.
			/// </summary>
			static Delegate GetGetProgressOnActionUp_Lcom_xw_repo_BubbleSeekBar_IFHandler ()
			{
				if (cb_getProgressOnActionUp_Lcom_xw_repo_BubbleSeekBar_IF == null)
					cb_getProgressOnActionUp_Lcom_xw_repo_BubbleSeekBar_IF = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPLIF_V) n_GetProgressOnActionUp_Lcom_xw_repo_BubbleSeekBar_IF);
				return cb_getProgressOnActionUp_Lcom_xw_repo_BubbleSeekBar_IF;
			}

			/// <summary>
			/// Java calls into a managed listener here. The view argument is wrapped without taking
			/// ownership, and the int and float pass through unchanged.
			/// </summary>
			static void n_GetProgressOnActionUp_Lcom_xw_repo_BubbleSeekBar_IF (IntPtr jnienv, IntPtr native__this, IntPtr native_p0, int p1, float p2)
			{
				global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListener __this = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListener> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
				global::Com.XW.Repo.BubbleSeekBar p0 = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar> (native_p0, JniHandleOwnership.DoNotTransfer)!;
				__this.GetProgressOnActionUp (p0, p1, p2);
			}
#pragma warning restore 0169

			/// <summary>
			/// Per-instance method ID cache, empty until the first call.
			/// </summary>
			IntPtr id_getProgressOnActionUp_Lcom_xw_repo_BubbleSeekBar_IF;
			public unsafe void GetProgressOnActionUp (global::Com.XW.Repo.BubbleSeekBar p0, int p1, float p2)
			{
				// Resolved on class_ref, the concrete class of the listener.
				if (id_getProgressOnActionUp_Lcom_xw_repo_BubbleSeekBar_IF == IntPtr.Zero)
					id_getProgressOnActionUp_Lcom_xw_repo_BubbleSeekBar_IF = JNIEnv.GetMethodID (class_ref, "getProgressOnActionUp", "(Lcom/xw/repo/BubbleSeekBar;IF)V");
				JValue* __args = stackalloc JValue [3];
				// A null view argument is sent as a Java null.
				__args [0] = new JValue ((p0 == null) ? IntPtr.Zero : ((global::Java.Lang.Object) p0).Handle);
				__args [1] = new JValue (p1);
				__args [2] = new JValue (p2);
				// Void call. Any Java exception it raises is handled by the JNIEnv call.
				JNIEnv.CallVoidMethod (Handle, id_getProgressOnActionUp_Lcom_xw_repo_BubbleSeekBar_IF, __args);
			}

			/// <summary>
			/// Cached delegate for the getProgressOnFinally thunk.
			/// </summary>
			static Delegate? cb_getProgressOnFinally_Lcom_xw_repo_BubbleSeekBar_IFZ;
#pragma warning disable 0169
			/// <summary>
			/// Created lazily and reused after that.
			/// </summary>
			static Delegate GetGetProgressOnFinally_Lcom_xw_repo_BubbleSeekBar_IFZHandler ()
			{
				if (cb_getProgressOnFinally_Lcom_xw_repo_BubbleSeekBar_IFZ == null)
					cb_getProgressOnFinally_Lcom_xw_repo_BubbleSeekBar_IFZ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPLIFZ_V) n_GetProgressOnFinally_Lcom_xw_repo_BubbleSeekBar_IFZ);
				return cb_getProgressOnFinally_Lcom_xw_repo_BubbleSeekBar_IFZ;
			}

			/// <summary>
			/// Wraps the view argument and forwards all four values to the managed listener.
			/// </summary>
			static void n_GetProgressOnFinally_Lcom_xw_repo_BubbleSeekBar_IFZ (IntPtr jnienv, IntPtr native__this, IntPtr native_p0, int p1, float p2, bool p3)
			{
				global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListener __this = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListener> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
				global::Com.XW.Repo.BubbleSeekBar p0 = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar> (native_p0, JniHandleOwnership.DoNotTransfer)!;
				__this.GetProgressOnFinally (p0, p1, p2, p3);
			}
#pragma warning restore 0169

			/// <summary>
			/// Per-instance method ID cache for getProgressOnFinally.
			/// </summary>
			IntPtr id_getProgressOnFinally_Lcom_xw_repo_BubbleSeekBar_IFZ;
			public unsafe void GetProgressOnFinally (global::Com.XW.Repo.BubbleSeekBar p0, int p1, float p2, bool p3)
			{
				// Looked up on the first call only.
				if (id_getProgressOnFinally_Lcom_xw_repo_BubbleSeekBar_IFZ == IntPtr.Zero)
					id_getProgressOnFinally_Lcom_xw_repo_BubbleSeekBar_IFZ = JNIEnv.GetMethodID (class_ref, "getProgressOnFinally", "(Lcom/xw/repo/BubbleSeekBar;IFZ)V");
				// Four JValue slots: view handle, int, float and bool, in Java's order.
				JValue* __args = stackalloc JValue [4];
				__args [0] = new JValue ((p0 == null) ? IntPtr.Zero : ((global::Java.Lang.Object) p0).Handle);
				__args [1] = new JValue (p1);
				__args [2] = new JValue (p2);
				__args [3] = new JValue (p3);
				// Void call on the wrapped Java listener.
				JNIEnv.CallVoidMethod (Handle, id_getProgressOnFinally_Lcom_xw_repo_BubbleSeekBar_IFZ, __args);
			}

			/// <summary>
			/// Cached delegate for the onProgressChanged thunk.
			/// </summary>
			static Delegate? cb_onProgressChanged_Lcom_xw_repo_BubbleSeekBar_IFZ;
#pragma warning disable 0169
			/// <summary>
			/// Built once, on first request.
			/// </summary>
			static Delegate GetOnProgressChanged_Lcom_xw_repo_BubbleSeekBar_IFZHandler ()
			{
				if (cb_onProgressChanged_Lcom_xw_repo_BubbleSeekBar_IFZ == null)
					cb_onProgressChanged_Lcom_xw_repo_BubbleSeekBar_IFZ = JNINativeWrapper.CreateDelegate ((_JniMarshal_PPLIFZ_V) n_OnProgressChanged_Lcom_xw_repo_BubbleSeekBar_IFZ);
				return cb_onProgressChanged_Lcom_xw_repo_BubbleSeekBar_IFZ;
			}

			/// <summary>
			/// Forwards the call to the managed listener's OnProgressChanged after wrapping the
			/// view argument.
			/// </summary>
			static void n_OnProgressChanged_Lcom_xw_repo_BubbleSeekBar_IFZ (IntPtr jnienv, IntPtr native__this, IntPtr native_p0, int p1, float p2, bool p3)
			{
				global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListener __this = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar.IOnProgressChangedListener> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
				global::Com.XW.Repo.BubbleSeekBar p0 = global::Java.Lang.Object.GetObject<global::Com.XW.Repo.BubbleSeekBar> (native_p0, JniHandleOwnership.DoNotTransfer)!;
				__this.OnProgressChanged (p0, p1, p2, p3);
			}
#pragma warning restore 0169

			/// <summary>
			/// Per-instance method ID cache for onProgressChanged.
			/// </summary>
			IntPtr id_onProgressChanged_Lcom_xw_repo_BubbleSeekBar_IFZ;
			public unsafe void OnProgressChanged (global::Com.XW.Repo.BubbleSeekBar p0, int p1, float p2, bool p3)
			{
				// Resolved on class_ref the first time this runs.
				if (id_onProgressChanged_Lcom_xw_repo_BubbleSeekBar_IFZ == IntPtr.Zero)
					id_onProgressChanged_Lcom_xw_repo_BubbleSeekBar_IFZ = JNIEnv.GetMethodID (class_ref, "onProgressChanged", "(Lcom/xw/repo/BubbleSeekBar;IFZ)V");
				// Same argument layout as getProgressOnFinally.
				JValue* __args = stackalloc JValue [4];
				__args [0] = new JValue ((p0 == null) ? IntPtr.Zero : ((global::Java.Lang.Object) p0).Handle);
				__args [1] = new JValue (p1);
				__args [2] = new JValue (p2);
				__args [3] = new JValue (p3);
				// Void call on the wrapped listener.
				JNIEnv.CallVoidMethod (Handle, id_onProgressChanged_Lcom_xw_repo_BubbleSeekBar_IFZ, __args);
			}

		}

		/// <summary>
		/// Java listener object whose three callbacks raise the matching .NET delegates. The
		/// Register name is the Java class that the constructor's StartCreateInstance creates, so
		/// the two strings must stay equal.
		/// </summary>
		[global::Android.Runtime.Register ("mono/com/xw/repo/BubbleSeekBar_OnProgressChangedListenerImplementor")]
		internal sealed class IOnProgressChangedListenerImplementor : global::Java.Lang.Object, IOnProgressChangedListener {

			/// <summary>
			/// Passed to every handler as its sender. The outer class supplies the BubbleSeekBar
			/// here.
			/// </summary>
			object sender;

			/// <summary>
			/// The base call creates the Java object before this body runs. FinishCreateInstance
			/// then runs its no-argument Java constructor.
			/// </summary>
			public IOnProgressChangedListenerImplementor (object sender) : base (
				global::Android.Runtime.JNIEnv.StartCreateInstance ("mono/com/xw/repo/BubbleSeekBar_OnProgressChangedListenerImplementor", "()V"),
				JniHandleOwnership.TransferLocalRef)
			{
				global::Android.Runtime.JNIEnv.FinishCreateInstance (((global::Java.Lang.Object) this).Handle, "()V");
				// Stored after Java construction. A callback made during that construction would
				// see a null sender.
				this.sender = sender;
			}

#pragma warning disable 0649
			/// <summary>
			/// In this class, this field is assigned only through += and -= from the outer events.
			/// It stays null while nothing is subscribed.
			/// </summary>
			public EventHandler<GetProgressOnActionUpEventArgs> GetProgressOnActionUpHandler;
#pragma warning restore 0649

			public void GetProgressOnActionUp (global::Com.XW.Repo.BubbleSeekBar p0, int p1, float p2)
			{
				// Copying the field to a local before the null check means a handler removed on
				// another thread between the check and the call cannot cause a null invocation.
				var __h = GetProgressOnActionUpHandler;
				if (__h != null)
					__h (sender, new GetProgressOnActionUpEventArgs (p0, p1, p2));
			}

#pragma warning disable 0649
			/// <summary>
			/// Set from the GetProgressOnFinally event accessors.
			/// </summary>
			public EventHandler<GetProgressOnFinallyEventArgs> GetProgressOnFinallyHandler;
#pragma warning restore 0649

			public void GetProgressOnFinally (global::Com.XW.Repo.BubbleSeekBar p0, int p1, float p2, bool p3)
			{
				// The same local copy, for the same thread-safety reason.
				var __h = GetProgressOnFinallyHandler;
				if (__h != null)
					__h (sender, new GetProgressOnFinallyEventArgs (p0, p1, p2, p3));
			}

#pragma warning disable 0649
			/// <summary>
			/// Set from the ProgressChanged event accessors.
			/// </summary>
			public EventHandler<ProgressChangedEventArgs> OnProgressChangedHandler;
#pragma warning restore 0649

			public void OnProgressChanged (global::Com.XW.Repo.BubbleSeekBar p0, int p1, float p2, bool p3)
			{
				// Read once into a local before it is invoked.
				var __h = OnProgressChangedHandler;
				if (__h != null)
					__h (sender, new ProgressChangedEventArgs (p0, p1, p2, p3));
			}

			/// <summary>
			/// True only when all three handler fields are null; the remove accessors use it to
			/// decide when to clear the Java listener. Example: with ProgressChanged and
			/// GetProgressOnFinally both subscribed, removing the ProgressChanged handler leaves
			/// GetProgressOnFinallyHandler set, so this returns false and the listener stays
			/// installed.
			/// </summary>
			internal static bool __IsEmpty (IOnProgressChangedListenerImplementor value)
			{
				return value.GetProgressOnActionUpHandler == null && value.GetProgressOnFinallyHandler == null && value.OnProgressChangedHandler == null;
			}
		}


		/// <summary>
		/// Implementations passed to SetCustomSectionTextArray must also be Java objects; a managed
		/// class meets this by deriving from Java.Lang.Object. Java objects that have no managed
		/// peer are wrapped in ICustomSectionTextArrayInvoker.
		/// </summary>
		[Register ("com/xw/repo/BubbleSeekBar$CustomSectionTextArray", "", "Com.XW.Repo.BubbleSeekBar/ICustomSectionTextArrayInvoker")]
		public interface ICustomSectionTextArray : IJavaObject {

			// Metadata.xml XPath method reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar.CustomSectionTextArray']/method[@name='onCustomize' and count(parameter)=2 and parameter[1][@type='int'] and parameter[2][@type='android.util.SparseArray']]"
			[Register ("onCustomize", "(ILandroid/util/SparseArray;)Landroid/util/SparseArray;", "GetOnCustomize_ILandroid_util_SparseArray_Handler:Com.XW.Repo.BubbleSeekBar/ICustomSectionTextArrayInvoker, Lib4")]
			global::Android.Util.SparseArray? OnCustomize (int p0, global::Android.Util.SparseArray? p1);
		}

		/// <summary>
		/// A managed implementation assigned directly to OnProgressChangedListener receives all
		/// three callbacks itself, outside the event machinery above. Listeners written only in
		/// Java are wrapped in IOnProgressChangedListenerInvoker.
		/// </summary>
		[Register ("com/xw/repo/BubbleSeekBar$OnProgressChangedListener", "", "Com.XW.Repo.BubbleSeekBar/IOnProgressChangedListenerInvoker")]
		public interface IOnProgressChangedListener : IJavaObject {

			// Metadata.xml XPath method reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar.OnProgressChangedListener']/method[@name='getProgressOnActionUp' and count(parameter)=3 and parameter[1][@type='com.xw.repo.BubbleSeekBar'] and parameter[2][@type='int'] and parameter[3][@type='float']]"
			[Register ("getProgressOnActionUp", "(Lcom/xw/repo/BubbleSeekBar;IF)V", "GetGetProgressOnActionUp_Lcom_xw_repo_BubbleSeekBar_IFHandler:Com.XW.Repo.BubbleSeekBar/IOnProgressChangedListenerInvoker, Lib4")]
			void GetProgressOnActionUp (global::Com.XW.Repo.BubbleSeekBar p0, int p1, float p2);

			// Metadata.xml XPath method reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar.OnProgressChangedListener']/method[@name='getProgressOnFinally' and count(parameter)=4 and parameter[1][@type='com.xw.repo.BubbleSeekBar'] and parameter[2][@type='int'] and parameter[3][@type='float'] and parameter[4][@type='boolean']]"
			[Register ("getProgressOnFinally", "(Lcom/xw/repo/BubbleSeekBar;IFZ)V", "GetGetProgressOnFinally_Lcom_xw_repo_BubbleSeekBar_IFZHandler:Com.XW.Repo.BubbleSeekBar/IOnProgressChangedListenerInvoker, Lib4")]
			void GetProgressOnFinally (global::Com.XW.Repo.BubbleSeekBar p0, int p1, float p2, bool p3);

			// Metadata.xml XPath method reference: path="/api/package[@name='com.xw.repo']/class[@name='BubbleSeekBar.OnProgressChangedListener']/method[@name='onProgressChanged' and count(parameter)=4 and parameter[1][@type='com.xw.repo.BubbleSeekBar'] and parameter[2][@type='int'] and parameter[3][@type='float'] and parameter[4][@type='boolean']]"
			[Register ("onProgressChanged", "(Lcom/xw/repo/BubbleSeekBar;IFZ)V", "GetOnProgressChanged_Lcom_xw_repo_BubbleSeekBar_IFZHandler:Com.XW.Repo.BubbleSeekBar/IOnProgressChangedListenerInvoker, Lib4")]
			void OnProgressChanged (global::Com.XW.Repo.BubbleSeekBar p0, int p1, float p2, bool p3);
		}
	}
}
