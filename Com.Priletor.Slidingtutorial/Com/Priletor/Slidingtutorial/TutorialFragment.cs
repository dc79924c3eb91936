/*
 * Exposes a Java tutorial fragment class to C# through JNI, in two directions. Calls from C# go
 * through the shared _members table: each member names its Java method by a "name.signature"
 * string, passes arguments in a stack buffer, and wraps any returned Java object. Calls from Java
 * into an overridden member enter through a static n_ function, which finds the managed peer for
 * the Java this pointer and forwards to the virtual C# member. Each Get...Handler method creates
 * one callback delegate the first time it is asked for and caches it in a static cb_ field; the
 * Register attributes name these methods. The internal invoker at the end is a concrete subclass
 * that can wrap an existing Java handle, and it forwards the abstract ProvideTutorialOptions to
 * Java.
 */
using System;
using Android.Runtime;
using Java.Interop;

namespace Com.Priletor.Slidingtutorial
{
    /// <summary>
    /// Maps this type onto the existing Java class of the same name; DoNotGenerateAcw tells the
    /// build not to produce a separate Java wrapper class for it.
    /// </summary>
    [Register("com/priletor/slidingtutorial/TutorialFragment", DoNotGenerateAcw = true)]
    public abstract class TutorialFragment : Android.App.Fragment
    {
        /// <summary>
        /// Holds the JNI class binding and the method and field ID caches for this type; every
        /// invocation string below is resolved against it, so a typo in a name or signature only
        /// fails when that member is first used.
        /// </summary>
        static readonly JniPeerMembers _members = new XAPeerMembers("com/priletor/slidingtutorial/TutorialFragment", typeof(TutorialFragment));

        /// <summary>
        /// One cached callback delegate per overridable Java method. Each field stays null until
        /// its Get...Handler method first runs, and is then reused for every later registration.
        /// </summary>
        static Delegate cb_getButtonSkipResId;
        static Delegate cb_getIndicatorResId;
        static Delegate cb_getLayoutResId;
        static Delegate cb_getPagerIndicator;
        static Delegate cb_getSeparator;
        static Delegate cb_getSeparatorResId;
        static Delegate cb_getSkipButton;
        static Delegate cb_getTutorialOptions;
        static Delegate cb_getViewPager;
        static Delegate cb_getViewPagerResId;
        static Delegate cb_addOnTutorialPageChangeListener_Lcom_priletor_slidingtutorial_OnTutorialPageChangeListener_;
        static Delegate cb_getPage_I;
        static Delegate cb_getPageColor_I;
        static Delegate cb_provideTutorialOptions;
        static Delegate cb_removeOnTutorialPageChangeListener_Lcom_priletor_slidingtutorial_OnTutorialPageChangeListener_;

        /// <summary>
        /// Reads and writes a static int field on the Java class itself, so a value set here is
        /// seen by all Java code that uses the class, not just by this wrapper.
        /// </summary>
        [Register("EMPTY_FRAGMENT_POSITION")]
        public static int EmptyFragmentPosition
        {
            // The ".I" suffix is the JNI type code for int; using the wrong code would make the
            // field lookup fail at run time.
            get { return _members.StaticFields.GetInt32Value("EMPTY_FRAGMENT_POSITION.I"); }
            set { _members.StaticFields.SetValue("EMPTY_FRAGMENT_POSITION.I", value); }
        }

        /// <summary>
        /// The JNI class handle for the bound Java class, for other binding code in the assembly
        /// that needs the class reference rather than an instance.
        /// </summary>
        internal static IntPtr class_ref
        {
            get { return _members.JniPeerType.PeerReference.Handle; }
        }

        [System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public override JniPeerMembers JniPeerMembers
        {
            get { return _members; }
        }

        /// <summary>
        /// Together with ThresholdType, tells the binding runtime which class to use when a virtual
        /// call has to go to the Java implementation non-virtually.
        /// </summary>
        [System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        protected override IntPtr ThresholdClass
        {
            get { return _members.JniPeerType.PeerReference.Handle; }
        }

        [System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        protected override Type ThresholdType
        {
            get { return _members.ManagedPeerType; }
        }

        /// <summary>
        /// Wraps a Java object that already exists; transfer decides whether this wrapper takes
        /// over the given reference or leaves it with the caller.
        /// </summary>
        protected TutorialFragment(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer)
        {
        }

        /// <summary>
        /// Creates a new Java instance through the Java no-argument constructor.
        /// </summary>
        [Register(".ctor", "()V", "")]
        public unsafe TutorialFragment() : base(IntPtr.Zero, JniHandleOwnership.DoNotTransfer)
        {
            const string __id = "()V";

            // A non-zero handle means the Java object already exists and this peer is only being
            // attached to it, so creating a second Java instance would orphan one of them.
            if (Handle != IntPtr.Zero)
                return;

            // Allocates the Java object for the runtime type of this instance, which may be a
            // subclass, and only then runs the constructor through FinishCreateInstance. The
            // handle is set in between, so callbacks made during the Java constructor can already
            // find this peer.
            var __r = _members.InstanceMethods.StartCreateInstance(__id, GetType(), null);
            SetHandle(__r.Handle, JniHandleOwnership.TransferLocalRef);
            _members.InstanceMethods.FinishCreateInstance(__id, this, null);
        }

        /// <summary>
        /// Returns the cached delegate that Java uses to call ButtonSkipResId; the wrapper created
        /// by CreateDelegate routes managed exceptions back to Java instead of letting them cross
        /// the native boundary.
        /// </summary>
        static Delegate GetGetButtonSkipResIdHandler()
        {
            if (cb_getButtonSkipResId == null)
                cb_getButtonSkipResId = JNINativeWrapper.CreateDelegate(new _JniMarshal_PP_I(n_GetButtonSkipResId));
            return cb_getButtonSkipResId;
        }

        /// <summary>
        /// Entry point from Java. DoNotTransfer is used because the this reference belongs to the
        /// JNI call frame, and the int result is returned to Java unchanged.
        /// </summary>
        static int n_GetButtonSkipResId(IntPtr jnienv, IntPtr native__this)
        {
            var __this = Java.Lang.Object.GetObject<TutorialFragment>(jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            return __this.ButtonSkipResId;
        }

        /// <summary>
        /// A C# subclass can override this. InvokeVirtualInt32Method calls the Java method
        /// virtually when the instance is exactly the bound peer type, and non-virtually otherwise,
        /// so an override that calls base reaches the Java code instead of recursing into itself.
        /// </summary>
        protected virtual unsafe int ButtonSkipResId
        {
            [Register("getButtonSkipResId", "()I", "GetGetButtonSkipResIdHandler")]
            get { return _members.InstanceMethods.InvokeVirtualInt32Method("getButtonSkipResId.()I", this, null); }
        }

        static Delegate GetGetIndicatorResIdHandler()
        {
            if (cb_getIndicatorResId == null)
                cb_getIndicatorResId = JNINativeWrapper.CreateDelegate(new _JniMarshal_PP_I(n_GetIndicatorResId));
            return cb_getIndicatorResId;
        }

        /// <summary>
        /// Java-to-C# entry for IndicatorResId, following the same pattern as the other int
        /// callbacks.
        /// </summary>
        static int n_GetIndicatorResId(IntPtr jnienv, IntPtr native__this)
        {
            var __this = Java.Lang.Object.GetObject<TutorialFragment>(jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            return __this.IndicatorResId;
        }

        protected virtual unsafe int IndicatorResId
        {
            [Register("getIndicatorResId", "()I", "GetGetIndicatorResIdHandler")]
            get { return _members.InstanceMethods.InvokeVirtualInt32Method("getIndicatorResId.()I", this, null); }
        }

        static Delegate GetGetLayoutResIdHandler()
        {
            if (cb_getLayoutResId == null)
                cb_getLayoutResId = JNINativeWrapper.CreateDelegate(new _JniMarshal_PP_I(n_GetLayoutResId));
            return cb_getLayoutResId;
        }

        /// <summary>
        /// Java-to-C# entry for LayoutResId; the returned int is passed straight back through JNI.
        /// </summary>
        static int n_GetLayoutResId(IntPtr jnienv, IntPtr native__this)
        {
            var __this = Java.Lang.Object.GetObject<TutorialFragment>(jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            return __this.LayoutResId;
        }

        protected virtual unsafe int LayoutResId
        {
            [Register("getLayoutResId", "()I", "GetGetLayoutResIdHandler")]
            get { return _members.InstanceMethods.InvokeVirtualInt32Method("getLayoutResId.()I", this, null); }
        }

        static Delegate GetGetPagerIndicatorHandler()
        {
            if (cb_getPagerIndicator == null)
                cb_getPagerIndicator = JNINativeWrapper.CreateDelegate(new _JniMarshal_PP_L(n_GetPagerIndicator));
            return cb_getPagerIndicator;
        }

        /// <summary>
        /// Turns the managed View returned by the C# override into a fresh local JNI reference,
        /// which Java then owns for the rest of the call.
        /// </summary>
        static IntPtr n_GetPagerIndicator(IntPtr jnienv, IntPtr native__this)
        {
            var __this = Java.Lang.Object.GetObject<TutorialFragment>(jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            return JNIEnv.ToLocalJniHandle(__this.PagerIndicator);
        }

        public virtual unsafe Android.Views.View PagerIndicator
        {
            [Register("getPagerIndicator", "()Landroid/view/View;", "GetGetPagerIndicatorHandler")]
            get
            {
                // TransferLocalRef hands the returned local reference to the wrapper that
                // GetObject finds or creates, so the reference is released here instead of
                // building up in the JNI frame.
                var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod("getPagerIndicator.()Landroid/view/View;", this, null);
                return Java.Lang.Object.GetObject<Android.Views.View>(__rm.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        static Delegate GetGetSeparatorHandler()
        {
            if (cb_getSeparator == null)
                cb_getSeparator = JNINativeWrapper.CreateDelegate(new _JniMarshal_PP_L(n_GetSeparator));
            return cb_getSeparator;
        }

        /// <summary>
        /// Java-to-C# entry for Separator; the View is converted back into a JNI handle for Java.
        /// </summary>
        static IntPtr n_GetSeparator(IntPtr jnienv, IntPtr native__this)
        {
            var __this = Java.Lang.Object.GetObject<TutorialFragment>(jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            return JNIEnv.ToLocalJniHandle(__this.Separator);
        }

        public virtual unsafe Android.Views.View Separator
        {
            [Register("getSeparator", "()Landroid/view/View;", "GetGetSeparatorHandler")]
            get
            {
                var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod("getSeparator.()Landroid/view/View;", this, null);
                return Java.Lang.Object.GetObject<Android.Views.View>(__rm.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        static Delegate GetGetSeparatorResIdHandler()
        {
            if (cb_getSeparatorResId == null)
                cb_getSeparatorResId = JNINativeWrapper.CreateDelegate(new _JniMarshal_PP_I(n_GetSeparatorResId));
            return cb_getSeparatorResId;
        }

        /// <summary>
        /// Java-to-C# entry for SeparatorResId.
        /// </summary>
        static int n_GetSeparatorResId(IntPtr jnienv, IntPtr native__this)
        {
            var __this = Java.Lang.Object.GetObject<TutorialFragment>(jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            return __this.SeparatorResId;
        }

        protected virtual unsafe int SeparatorResId
        {
            [Register("getSeparatorResId", "()I", "GetGetSeparatorResIdHandler")]
            get { return _members.InstanceMethods.InvokeVirtualInt32Method("getSeparatorResId.()I", this, null); }
        }

        static Delegate GetGetSkipButtonHandler()
        {
            if (cb_getSkipButton == null)
                cb_getSkipButton = JNINativeWrapper.CreateDelegate(new _JniMarshal_PP_L(n_GetSkipButton));
            return cb_getSkipButton;
        }

        /// <summary>
        /// Java-to-C# entry for SkipButton; same reference handling as PagerIndicator.
        /// </summary>
        static IntPtr n_GetSkipButton(IntPtr jnienv, IntPtr native__this)
        {
            var __this = Java.Lang.Object.GetObject<TutorialFragment>(jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            return JNIEnv.ToLocalJniHandle(__this.SkipButton);
        }

        public virtual unsafe Android.Views.View SkipButton
        {
            [Register("getSkipButton", "()Landroid/view/View;", "GetGetSkipButtonHandler")]
            get
            {
                var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod("getSkipButton.()Landroid/view/View;", this, null);
                return Java.Lang.Object.GetObject<Android.Views.View>(__rm.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        static Delegate GetGetTutorialOptionsHandler()
        {
            if (cb_getTutorialOptions == null)
                cb_getTutorialOptions = JNINativeWrapper.CreateDelegate(new _JniMarshal_PP_L(n_GetTutorialOptions));
            return cb_getTutorialOptions;
        }

        /// <summary>
        /// Java-to-C# entry for TutorialOptions; the options object returned by the override is
        /// marshalled back as a local reference.
        /// </summary>
        static IntPtr n_GetTutorialOptions(IntPtr jnienv, IntPtr native__this)
        {
            var __this = Java.Lang.Object.GetObject<TutorialFragment>(jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            return JNIEnv.ToLocalJniHandle(__this.TutorialOptions);
        }

        public virtual unsafe TutorialOptions TutorialOptions
        {
            [Register("getTutorialOptions", "()Lcom/priletor/slidingtutorial/TutorialOptions;", "GetGetTutorialOptionsHandler")]
            get
            {
                var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod("getTutorialOptions.()Lcom/priletor/slidingtutorial/TutorialOptions;", this, null);
                return Java.Lang.Object.GetObject<TutorialOptions>(__rm.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        static Delegate GetGetViewPagerHandler()
        {
            if (cb_getViewPager == null)
                cb_getViewPager = JNINativeWrapper.CreateDelegate(new _JniMarshal_PP_L(n_GetViewPager));
            return cb_getViewPager;
        }

        static IntPtr n_GetViewPager(IntPtr jnienv, IntPtr native__this)
        {
            var __this = Java.Lang.Object.GetObject<TutorialFragment>(jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            return JNIEnv.ToLocalJniHandle(__this.ViewPager);
        }

        /// <summary>
        /// Returns the AndroidX ViewPager wrapper; the Java return type in the signature must match
        /// the AndroidX class, or the method lookup fails.
        /// </summary>
        public virtual unsafe AndroidX.ViewPager.Widget.ViewPager ViewPager
        {
            [Register("getViewPager", "()Landroidx/viewpager/widget/ViewPager;", "GetGetViewPagerHandler")]
            get
            {
                var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod("getViewPager.()Landroidx/viewpager/widget/ViewPager;", this, null);
                return Java.Lang.Object.GetObject<AndroidX.ViewPager.Widget.ViewPager>(__rm.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        static Delegate GetGetViewPagerResIdHandler()
        {
            if (cb_getViewPagerResId == null)
                cb_getViewPagerResId = JNINativeWrapper.CreateDelegate(new _JniMarshal_PP_I(n_GetViewPagerResId));
            return cb_getViewPagerResId;
        }

        /// <summary>
        /// Java-to-C# entry for ViewPagerResId.
        /// </summary>
        static int n_GetViewPagerResId(IntPtr jnienv, IntPtr native__this)
        {
            var __this = Java.Lang.Object.GetObject<TutorialFragment>(jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            return __this.ViewPagerResId;
        }

        protected virtual unsafe int ViewPagerResId
        {
            [Register("getViewPagerResId", "()I", "GetGetViewPagerResIdHandler")]
            get { return _members.InstanceMethods.InvokeVirtualInt32Method("getViewPagerResId.()I", this, null); }
        }

        static Delegate GetAddOnTutorialPageChangeListener_Lcom_priletor_slidingtutorial_OnTutorialPageChangeListener_Handler()
        {
            if (cb_addOnTutorialPageChangeListener_Lcom_priletor_slidingtutorial_OnTutorialPageChangeListener_ == null)
                cb_addOnTutorialPageChangeListener_Lcom_priletor_slidingtutorial_OnTutorialPageChangeListener_ = JNINativeWrapper.CreateDelegate(new _JniMarshal_PPL_Z(n_AddOnTutorialPageChangeListener_Lcom_priletor_slidingtutorial_OnTutorialPageChangeListener_));
            return cb_addOnTutorialPageChangeListener_Lcom_priletor_slidingtutorial_OnTutorialPageChangeListener_;
        }

        /// <summary>
        /// Called by Java when a managed override of addOnTutorialPageChangeListener has to run.
        /// The listener handle comes from Java and is only borrowed, so it is wrapped with
        /// DoNotTransfer.
        /// </summary>
        static bool n_AddOnTutorialPageChangeListener_Lcom_priletor_slidingtutorial_OnTutorialPageChangeListener_(IntPtr jnienv, IntPtr native__this, IntPtr native_listener)
        {
            var __this = Java.Lang.Object.GetObject<TutorialFragment>(jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            var listener = Java.Lang.Object.GetObject<IOnTutorialPageChangeListener>(native_listener, JniHandleOwnership.DoNotTransfer);
            return __this.AddOnTutorialPageChangeListener(listener);
        }

        [Register("addOnTutorialPageChangeListener", "(Lcom/priletor/slidingtutorial/OnTutorialPageChangeListener;)Z", "GetAddOnTutorialPageChangeListener_Lcom_priletor_slidingtutorial_OnTutorialPageChangeListener_Handler")]
        public virtual unsafe bool AddOnTutorialPageChangeListener(IOnTutorialPageChangeListener listener)
        {
            try
            {
                // One argument slot on the stack, so no heap allocation is needed for the argument
                // list.
                JniArgumentValue* __args = stackalloc JniArgumentValue[1];
                // A null listener is passed to Java as a zero handle. Otherwise the cast requires
                // the listener object to derive from Java.Lang.Object, and an implementation that
                // does not throws InvalidCastException here.
                __args[0] = new JniArgumentValue(listener == null ? IntPtr.Zero : ((Java.Lang.Object)listener).Handle);
                return _members.InstanceMethods.InvokeVirtualBooleanMethod("addOnTutorialPageChangeListener.(Lcom/priletor/slidingtutorial/OnTutorialPageChangeListener;)Z", this, __args);
            }
            finally
            {
                // Keeps the managed listener wrapper reachable until the Java call has returned,
                // so its handle cannot be collected and released while Java is still using it.
                GC.KeepAlive(listener);
            }
        }

        static Delegate GetGetPage_IHandler()
        {
            if (cb_getPage_I == null)
                cb_getPage_I = JNINativeWrapper.CreateDelegate(new _JniMarshal_PPI_L(n_GetPage_I));
            return cb_getPage_I;
        }

        /// <summary>
        /// Java-to-C# entry for GetPage. The position is passed through as given, and the Fragment
        /// returned by the override becomes a new local reference.
        /// </summary>
        static IntPtr n_GetPage_I(IntPtr jnienv, IntPtr native__this, int position)
        {
            var __this = Java.Lang.Object.GetObject<TutorialFragment>(jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            return JNIEnv.ToLocalJniHandle(__this.GetPage(position));
        }

        [Register("getPage", "(I)Landroid/app/Fragment;", "GetGetPage_IHandler")]
        protected virtual unsafe Android.App.Fragment GetPage(int position)
        {
            // The int position is placed directly in the single argument slot; no range check is
            // made on this side, so any bounds rule belongs to the Java method or to an override.
            JniArgumentValue* __args = stackalloc JniArgumentValue[1];
            __args[0] = new JniArgumentValue(position);
            var __rm = _members.InstanceMethods.InvokeVirtualObjectMethod("getPage.(I)Landroid/app/Fragment;", this, __args);
            return Java.Lang.Object.GetObject<Android.App.Fragment>(__rm.Handle, JniHandleOwnership.TransferLocalRef);
        }

        static Delegate GetGetPageColor_IHandler()
        {
            if (cb_getPageColor_I == null)
                cb_getPageColor_I = JNINativeWrapper.CreateDelegate(new _JniMarshal_PPI_I(n_GetPageColor_I));
            return cb_getPageColor_I;
        }

        /// <summary>
        /// Java-to-C# entry for GetPageColor; the int color returned by the override goes back to
        /// Java as is.
        /// </summary>
        static int n_GetPageColor_I(IntPtr jnienv, IntPtr native__this, int position)
        {
            var __this = Java.Lang.Object.GetObject<TutorialFragment>(jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            return __this.GetPageColor(position);
        }

        [Register("getPageColor", "(I)I", "GetGetPageColor_IHandler")]
        protected virtual unsafe int GetPageColor(int position)
        {
            // Passes the position to Java and returns Java's int result directly.
            JniArgumentValue* __args = stackalloc JniArgumentValue[1];
            __args[0] = new JniArgumentValue(position);
            return _members.InstanceMethods.InvokeVirtualInt32Method("getPageColor.(I)I", this, __args);
        }

        /// <summary>
        /// A static Java factory, so it is called with no instance and no virtual dispatch. Because
        /// this class is abstract, wrapping the result needs a concrete managed type such as the
        /// invoker below.
        /// </summary>
        [Register("newInstance", "(Lcom/priletor/slidingtutorial/TutorialOptions;)Lcom/priletor/slidingtutorial/TutorialFragment;", "")]
        public static unsafe TutorialFragment NewInstance(TutorialOptions tutorialOptions)
        {
            try
            {
                JniArgumentValue* __args = stackalloc JniArgumentValue[1];
                // A null options object becomes a zero handle in the argument slot, and KeepAlive
                // below holds the wrapper until Java returns.
                __args[0] = new JniArgumentValue(tutorialOptions == null ? IntPtr.Zero : tutorialOptions.Handle);
                var __rm = _members.StaticMethods.InvokeObjectMethod("newInstance.(Lcom/priletor/slidingtutorial/TutorialOptions;)Lcom/priletor/slidingtutorial/TutorialFragment;", __args);
                return Java.Lang.Object.GetObject<TutorialFragment>(__rm.Handle, JniHandleOwnership.TransferLocalRef);
            }
            finally
            {
                GC.KeepAlive(tutorialOptions);
            }
        }

        /// <summary>
        /// A static Java call that returns a nested TutorialOptions.Builder. The $ in the signature
        /// is the JNI form of the nested class name.
        /// </summary>
        [Register("newTutorialOptionsBuilder", "(Landroid/content/Context;)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;", "")]
        public static unsafe TutorialOptions.Builder NewTutorialOptionsBuilder(Android.Content.Context context)
        {
            try
            {
                JniArgumentValue* __args = stackalloc JniArgumentValue[1];
                // The context is passed by handle only; the finally block keeps its wrapper alive
                // for the length of the call.
                __args[0] = new JniArgumentValue(context == null ? IntPtr.Zero : context.Handle);
                var __rm = _members.StaticMethods.InvokeObjectMethod("newTutorialOptionsBuilder.(Landroid/content/Context;)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;", __args);
                return Java.Lang.Object.GetObject<TutorialOptions.Builder>(__rm.Handle, JniHandleOwnership.TransferLocalRef);
            }
            finally
            {
                GC.KeepAlive(context);
            }
        }

        static Delegate GetProvideTutorialOptionsHandler()
        {
            if (cb_provideTutorialOptions == null)
                cb_provideTutorialOptions = JNINativeWrapper.CreateDelegate(new _JniMarshal_PP_L(n_ProvideTutorialOptions));
            return cb_provideTutorialOptions;
        }

        /// <summary>
        /// Java calls this for the abstract provideTutorialOptions, which lands in the subclass's
        /// C# implementation; the result is handed back as a new local reference.
        /// </summary>
        static IntPtr n_ProvideTutorialOptions(IntPtr jnienv, IntPtr native__this)
        {
            var __this = Java.Lang.Object.GetObject<TutorialFragment>(jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            return JNIEnv.ToLocalJniHandle(__this.ProvideTutorialOptions());
        }

        /// <summary>
        /// Every concrete C# subclass must supply the tutorial options through this method; there
        /// is no Java fallback to call.
        /// </summary>
        [Register("provideTutorialOptions", "()Lcom/priletor/slidingtutorial/TutorialOptions;", "GetProvideTutorialOptionsHandler")]
        protected abstract TutorialOptions ProvideTutorialOptions();

        /// <summary>
        /// Caches the callback delegate for removeOnTutorialPageChangeListener, matching the add
        /// handler.
        /// </summary>
        static Delegate GetRemoveOnTutorialPageChangeListener_Lcom_priletor_slidingtutorial_OnTutorialPageChangeListener_Handler()
        {
            if (cb_removeOnTutorialPageChangeListener_Lcom_priletor_slidingtutorial_OnTutorialPageChangeListener_ == null)
                cb_removeOnTutorialPageChangeListener_Lcom_priletor_slidingtutorial_OnTutorialPageChangeListener_ = JNINativeWrapper.CreateDelegate(new _JniMarshal_PPL_Z(n_RemoveOnTutorialPageChangeListener_Lcom_priletor_slidingtutorial_OnTutorialPageChangeListener_));
            return cb_removeOnTutorialPageChangeListener_Lcom_priletor_slidingtutorial_OnTutorialPageChangeListener_;
        }

        /// <summary>
        /// Mirror of the add callback: the borrowed listener handle is wrapped and passed to the C#
        /// override, and its bool result goes back to Java.
        /// </summary>
        static bool n_RemoveOnTutorialPageChangeListener_Lcom_priletor_slidingtutorial_OnTutorialPageChangeListener_(IntPtr jnienv, IntPtr native__this, IntPtr native_listener)
        {
            var __this = Java.Lang.Object.GetObject<TutorialFragment>(jnienv, native__this, JniHandleOwnership.DoNotTransfer);
            var listener = Java.Lang.Object.GetObject<IOnTutorialPageChangeListener>(native_listener, JniHandleOwnership.DoNotTransfer);
            return __this.RemoveOnTutorialPageChangeListener(listener);
        }

        [Register("removeOnTutorialPageChangeListener", "(Lcom/priletor/slidingtutorial/OnTutorialPageChangeListener;)Z", "GetRemoveOnTutorialPageChangeListener_Lcom_priletor_slidingtutorial_OnTutorialPageChangeListener_Handler")]
        public virtual unsafe bool RemoveOnTutorialPageChangeListener(IOnTutorialPageChangeListener listener)
        {
            try
            {
                JniArgumentValue* __args = stackalloc JniArgumentValue[1];
                // Same null and cast rules as AddOnTutorialPageChangeListener: the listener must
                // derive from Java.Lang.Object.
                __args[0] = new JniArgumentValue(listener == null ? IntPtr.Zero : ((Java.Lang.Object)listener).Handle);
                return _members.InstanceMethods.InvokeVirtualBooleanMethod("removeOnTutorialPageChangeListener.(Lcom/priletor/slidingtutorial/OnTutorialPageChangeListener;)Z", this, __args);
            }
            finally
            {
                GC.KeepAlive(listener);
            }
        }
    }

    /// <summary>
    /// Registered under the same Java class name as the abstract type, so the invoker represents
    /// the same Java class as a type that can be instantiated.
    /// </summary>
    [Register("com/priletor/slidingtutorial/TutorialFragment", DoNotGenerateAcw = true)]
    internal class TutorialFragmentInvoker : TutorialFragment
    {
        /// <summary>
        /// A separate member table keyed to the invoker type, so ThresholdType below reports the
        /// invoker and virtual calls made through it dispatch virtually on the Java side.
        /// </summary>
        static readonly JniPeerMembers _members = new XAPeerMembers("com/priletor/slidingtutorial/TutorialFragment", typeof(TutorialFragmentInvoker));

        /// <summary>
        /// Used only to wrap an existing Java handle; it never creates a Java object itself.
        /// </summary>
        public TutorialFragmentInvoker(IntPtr handle, JniHandleOwnership transfer) : base(handle, transfer)
        {
        }

        [System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public override JniPeerMembers JniPeerMembers
        {
            get { return _members; }
        }

        [System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        protected override Type ThresholdType
        {
            get { return _members.ManagedPeerType; }
        }

        [Register("provideTutorialOptions", "()Lcom/priletor/slidingtutorial/TutorialOptions;", "GetProvideTutorialOptionsHandler")]
        protected override unsafe TutorialOptions ProvideTutorialOptions()
        {
            // Calls the Java method virtually in every case, because an abstract method has no
            // base implementation that a non-virtual call could reach; the returned options
            // reference is taken over by the wrapper.
            var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod("provideTutorialOptions.()Lcom/priletor/slidingtutorial/TutorialOptions;", this, null);
            return Java.Lang.Object.GetObject<TutorialOptions>(__rm.Handle, JniHandleOwnership.TransferLocalRef);
        }
    }
}
