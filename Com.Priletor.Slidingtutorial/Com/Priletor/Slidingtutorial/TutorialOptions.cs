/*
 * Exposes a Java options object and its nested builder to C# through JNI. Each Builder setter puts
 * its single argument into a one-slot JNI argument buffer and calls the Java method named by a
 * "name.signature" key. The call goes through a static per-type peer-member table, and the Java
 * builder it returns is wrapped as a managed Builder, so calls can be chained and end with Build,
 * which wraps the resulting Java TutorialOptions. Object arguments are passed by their JNI handle
 * and kept reachable until the Java call has returned.
 */
using System;

namespace Com.Priletor.Slidingtutorial {
    // Metadata.xml XPath class reference: path="/api/package[@name='com.priletor.slidingtutorial']/class[@name='TutorialOptions']"
    [global::Android.Runtime.Register("com/priletor/slidingtutorial/TutorialOptions", DoNotGenerateAcw=true)]
    public sealed class TutorialOptions : global::Java.Lang.Object {
        /// <summary>
        /// Hides the inherited class_ref with the JNI handle of this type's Java class, read from
        /// the shared _members table so no separate class lookup is done here.
        /// </summary>
        internal static new global::System.IntPtr class_ref {
            get {
                return _members.JniPeerType.PeerReference.Handle;
            }
        }

        /// <summary>
        /// Returns the one static _members instance for every TutorialOptions object, so all
        /// wrappers of this type share one table for method lookups.
        /// </summary>
        [global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
        [global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
        public override global::Java.Interop.JniPeerMembers JniPeerMembers {
            get { return _members; }
        }

        /// <summary>
        /// The Java class handle and managed Type given to the base Java.Lang.Object code. Both
        /// come from _members, so they always describe TutorialOptions itself.
        /// </summary>
        [global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
        [global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
        protected override global::System.IntPtr ThresholdClass {
            get { return _members.JniPeerType.PeerReference.Handle; }
        }

        [global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
        [global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
        protected override global::System.Type ThresholdType {
            get { return _members.ManagedPeerType; }
        }

        /// <summary>
        /// Created once per type from the Java class name in JNI slash form and the managed type.
        /// Every property and call of TutorialOptions goes through it.
        /// </summary>
        static readonly global::Java.Interop.JniPeerMembers _members = new global::Android.Runtime.XAPeerMembers ("com/priletor/slidingtutorial/TutorialOptions", typeof (global::Com.Priletor.Slidingtutorial.TutorialOptions));

        /// <summary>
        /// Wraps an existing Java reference. transfer tells the base class whether the wrapper
        /// takes over that handle, as with TransferLocalRef from Build, or only borrows it. No
        /// public constructor is declared here, so callers outside the assembly obtain instances
        /// from Builder.Build.
        /// </summary>
        internal TutorialOptions (global::System.IntPtr javaReference, global::Android.Runtime.JniHandleOwnership transfer) : base (javaReference, transfer)
        {
        }

        // Metadata.xml XPath class reference: path="/api/package[@name='com.priletor.slidingtutorial']/class[@name='TutorialOptions.Builder']"
        [global::Android.Runtime.Register("com/priletor/slidingtutorial/TutorialOptions$Builder", DoNotGenerateAcw=true)]
        [global::Java.Interop.JavaTypeParameters (new string [] {"TFragment"})]
        public sealed class Builder : global::Java.Lang.Object {
            // Class handle of the nested Java class, whose JNI name separates outer and inner
            // class with '$'.
            internal static new global::System.IntPtr class_ref {
                get {
                    return _members.JniPeerType.PeerReference.Handle;
                }
            }

            // Like the outer type, this exposes the Builder's own static table, never the one of
            // TutorialOptions.
            [global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
            [global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
            public override global::Java.Interop.JniPeerMembers JniPeerMembers {
                get { return _members; }
            }

            [global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
            [global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
            protected override global::System.IntPtr ThresholdClass {
                get { return _members.JniPeerType.PeerReference.Handle; }
            }

            [global::System.Diagnostics.DebuggerBrowsable (global::System.Diagnostics.DebuggerBrowsableState.Never)]
            [global::System.ComponentModel.EditorBrowsable (global::System.ComponentModel.EditorBrowsableState.Never)]
            protected override global::System.Type ThresholdType {
                get { return _members.ManagedPeerType; }
            }

            // Separate peer table for the Builder. Its class name matches the Register attribute
            // above, so every __id key below is looked up on the nested Java class.
            static readonly global::Java.Interop.JniPeerMembers _members = new global::Android.Runtime.XAPeerMembers ("com/priletor/slidingtutorial/TutorialOptions$Builder", typeof (global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder));

            // Same handle-wrapping constructor as the outer type. Builder objects reach managed
            // code by wrapping Java references, such as the one each setter returns.
            internal Builder (global::System.IntPtr javaReference, global::Android.Runtime.JniHandleOwnership transfer) : base (javaReference, transfer)
            {
            }

            // Metadata.xml XPath method reference: path="/api/package[@name='com.priletor.slidingtutorial']/class[@name='TutorialOptions.Builder']/method[@name='build' and count(parameter)=0]"
            [global::Android.Runtime.Register ("build", "()Lcom/priletor/slidingtutorial/TutorialOptions;", "")]
            public unsafe global::Com.Priletor.Slidingtutorial.TutorialOptions Build ()
            {

                // Lookup key: the Java method name, a dot, then its JNI signature. "()" means no
                // arguments, and the return type is an object of class TutorialOptions.
                const string __id = "build.()Lcom/priletor/slidingtutorial/TutorialOptions;";
                try {
                    // Passes a null argument pointer because build takes no parameters. The method
                    // is called on this builder's Java instance and returns a JNI local reference.
                    var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, null);
                    // TransferLocalRef lets the wrapper take over that local reference, so nothing
                    // here deletes it. A zero handle from Java yields null rather than a wrapper.
                    return global::Java.Lang.Object.GetObject<global::Com.Priletor.Slidingtutorial.TutorialOptions> (__rm.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
                } finally {
                }
            }

            // Metadata.xml XPath method reference: path="/api/package[@name='com.priletor.slidingtutorial']/class[@name='TutorialOptions.Builder']/method[@name='setIndicatorOptions' and count(parameter)=1 and parameter[1][@type='com.priletor.slidingtutorial.IndicatorOptions']]"
            [global::Android.Runtime.Register ("setIndicatorOptions", "(Lcom/priletor/slidingtutorial/IndicatorOptions;)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;", "")]
            public unsafe global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder SetIndicatorOptions (global::Com.Priletor.Slidingtutorial.IndicatorOptions indicatorOptions)
            {
                // The JNI signature takes one IndicatorOptions object and returns a Builder, which
                // is what allows setter calls to be chained before Build.
                const string __id = "setIndicatorOptions.(Lcom/priletor/slidingtutorial/IndicatorOptions;)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;";
                try {
                    // Stack buffer with one argument slot, valid only for the duration of this
                    // call; stackalloc is why the method is declared unsafe.
                    var __args = stackalloc global::Java.Interop.JniArgumentValue [1];
                    // A null argument is sent as a zero handle, which Java receives as null.
                    // Otherwise the wrapper's handle is used, so the argument must derive from
                    // Java.Lang.Object or the cast throws InvalidCastException.
                    __args [0] = new global::Java.Interop.JniArgumentValue ((indicatorOptions == null) ? global::System.IntPtr.Zero : ((global::Java.Lang.Object) indicatorOptions).Handle);
                    var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, __args);
                    return global::Java.Lang.Object.GetObject<global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder> (__rm.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
                } finally {
                    // Keeps the wrapper reachable until the Java call has returned, so the garbage
                    // collector cannot finalize it and release its handle while Java still reads
                    // that reference.
                    GC.KeepAlive (indicatorOptions);
                }
            }

            // Metadata.xml XPath method reference: path="/api/package[@name='com.priletor.slidingtutorial']/class[@name='TutorialOptions.Builder']/method[@name='setNoRollBack' and count(parameter)=1 and parameter[1][@type='boolean']]"
            [global::Android.Runtime.Register ("setNoRollBack", "(Z)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;", "")]
            public unsafe global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder SetNoRollBack (bool noRollback)
            {
                // "Z" is the JNI code for boolean. There is no try/finally because the value is
                // copied into the slot and no managed object needs to be kept alive.
                const string __id = "setNoRollBack.(Z)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;";
                var __args = stackalloc global::Java.Interop.JniArgumentValue [1];
                // For example, SetNoRollBack(true) stores true in the single slot, and Java
                // receives it as its boolean parameter.
                __args [0] = new global::Java.Interop.JniArgumentValue (noRollback);
                var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, __args);
                return global::Java.Lang.Object.GetObject<global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder> (__rm.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
            }

            // Metadata.xml XPath method reference: path="/api/package[@name='com.priletor.slidingtutorial']/class[@name='TutorialOptions.Builder']/method[@name='setOnSkipClickListener' and count(parameter)=1 and parameter[1][@type='android.view.View.OnClickListener']]"
            [global::Android.Runtime.Register ("setOnSkipClickListener", "(Landroid/view/View$OnClickListener;)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;", "")]
            public unsafe global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder SetOnSkipClickListener (global::Android.Views.View.IOnClickListener onSkipClickListener)
            {
                // Accepts any View.IOnClickListener and passes it by handle, the same way as
                // IndicatorOptions; null reaches Java as null.
                const string __id = "setOnSkipClickListener.(Landroid/view/View$OnClickListener;)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;";
                try {
                    var __args = stackalloc global::Java.Interop.JniArgumentValue [1];
                    __args [0] = new global::Java.Interop.JniArgumentValue ((onSkipClickListener == null) ? global::System.IntPtr.Zero : ((global::Java.Lang.Object) onSkipClickListener).Handle);
                    var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, __args);
                    return global::Java.Lang.Object.GetObject<global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder> (__rm.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
                } finally {
                    GC.KeepAlive (onSkipClickListener);
                }
            }

            // Metadata.xml XPath method reference: path="/api/package[@name='com.priletor.slidingtutorial']/class[@name='TutorialOptions.Builder']/method[@name='setPageTransformer' and count(parameter)=1 and parameter[1][@type='androidx.viewpager.widget.ViewPager.PageTransformer']]"
            [global::Android.Runtime.Register ("setPageTransformer", "(Landroidx/viewpager/widget/ViewPager$PageTransformer;)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;", "")]
            public unsafe global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder SetPageTransformer (global::AndroidX.ViewPager.Widget.ViewPager.IPageTransformer pageTransformer)
            {
                // The argument is an AndroidX ViewPager page transformer, passed by handle like
                // the other object arguments and kept alive below until the call returns.
                const string __id = "setPageTransformer.(Landroidx/viewpager/widget/ViewPager$PageTransformer;)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;";
                try {
                    var __args = stackalloc global::Java.Interop.JniArgumentValue [1];
                    __args [0] = new global::Java.Interop.JniArgumentValue ((pageTransformer == null) ? global::System.IntPtr.Zero : ((global::Java.Lang.Object) pageTransformer).Handle);
                    var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, __args);
                    return global::Java.Lang.Object.GetObject<global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder> (__rm.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
                } finally {
                    GC.KeepAlive (pageTransformer);
                }
            }

            // Metadata.xml XPath method reference: path="/api/package[@name='com.priletor.slidingtutorial']/class[@name='TutorialOptions.Builder']/method[@name='setPagesColors' and count(parameter)=1 and parameter[1][@type='int[]']]"
            [global::Android.Runtime.Register ("setPagesColors", "([I)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;", "")]
            public unsafe global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder SetPagesColors (int[] pagesColors)
            {
                // "[I" is the JNI code for an int array.
                const string __id = "setPagesColors.([I)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;";
                // Copies the managed array into a new Java int array and returns a local
                // reference. This is done before the try so the finally can clean it up. When
                // pagesColors is null, the check in the finally skips both the copy-back and the
                // delete.
                IntPtr native_pagesColors = global::Android.Runtime.JNIEnv.NewArray (pagesColors);
                try {
                    var __args = stackalloc global::Java.Interop.JniArgumentValue [1];
                    __args [0] = new global::Java.Interop.JniArgumentValue (native_pagesColors);
                    var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, __args);
                    return global::Java.Lang.Object.GetObject<global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder> (__rm.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
                } finally {
                    if (pagesColors != null) {
                        // After the call, writes the Java array's elements back into pagesColors.
                        // Any value Java changed in it therefore shows up in the caller's array,
                        // and untouched elements keep their values.
                        global::Android.Runtime.JNIEnv.CopyArray (native_pagesColors, pagesColors);
                        // Releases the temporary Java array reference. Without this, each call
                        // would hold a Java array until the current native frame ends.
                        global::Android.Runtime.JNIEnv.DeleteLocalRef (native_pagesColors);
                    }
                    // Keeps the managed array reachable until the copy-back above has finished.
                    GC.KeepAlive (pagesColors);
                }
            }

            // Metadata.xml XPath method reference: path="/api/package[@name='com.priletor.slidingtutorial']/class[@name='TutorialOptions.Builder']/method[@name='setPagesCount' and count(parameter)=1 and parameter[1][@type='int']]"
            [global::Android.Runtime.Register ("setPagesCount", "(I)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;", "")]
            public unsafe global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder SetPagesCount (int pagesCount)
            {
                // "I" is the JNI code for int. The count is passed unchanged with no range check
                // here, so zero or negative values reach Java as given.
                const string __id = "setPagesCount.(I)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;";
                var __args = stackalloc global::Java.Interop.JniArgumentValue [1];
                __args [0] = new global::Java.Interop.JniArgumentValue (pagesCount);
                var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, __args);
                return global::Java.Lang.Object.GetObject<global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder> (__rm.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
            }

            // Metadata.xml XPath method reference: path="/api/package[@name='com.priletor.slidingtutorial']/class[@name='TutorialOptions.Builder']/method[@name='setShowSkipButton' and count(parameter)=1 and parameter[1][@type='boolean']]"
            [global::Android.Runtime.Register ("setShowSkipButton", "(Z)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;", "")]
            public unsafe global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder SetShowSkipButton (bool showSkipButton)
            {
                // Same boolean pattern as SetNoRollBack: the value is copied into the slot, and
                // the returned Java builder is wrapped for chaining.
                const string __id = "setShowSkipButton.(Z)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;";
                var __args = stackalloc global::Java.Interop.JniArgumentValue [1];
                __args [0] = new global::Java.Interop.JniArgumentValue (showSkipButton);
                var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, __args);
                return global::Java.Lang.Object.GetObject<global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder> (__rm.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
            }

            // Metadata.xml XPath method reference: path="/api/package[@name='com.priletor.slidingtutorial']/class[@name='TutorialOptions.Builder']/method[@name='setTutorialPageProvider' and count(parameter)=1 and parameter[1][@type='com.priletor.slidingtutorial.TutorialPageOptionsProvider']]"
            [global::Android.Runtime.Register ("setTutorialPageProvider", "(Lcom/priletor/slidingtutorial/TutorialPageOptionsProvider;)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;", "")]
            public unsafe global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder SetTutorialPageProvider (global::Com.Priletor.Slidingtutorial.ITutorialPageOptionsProvider tutorialPageOptionsProvider)
            {
                // First of two SetTutorialPageProvider overloads. Both call Java's
                // setTutorialPageProvider, and the parameter type in __id selects the Java
                // overload. A bare null argument matches both C# overloads and does not compile,
                // so it must be cast to one interface type.
                const string __id = "setTutorialPageProvider.(Lcom/priletor/slidingtutorial/TutorialPageOptionsProvider;)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;";
                try {
                    var __args = stackalloc global::Java.Interop.JniArgumentValue [1];
                    __args [0] = new global::Java.Interop.JniArgumentValue ((tutorialPageOptionsProvider == null) ? global::System.IntPtr.Zero : ((global::Java.Lang.Object) tutorialPageOptionsProvider).Handle);
                    var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, __args);
                    return global::Java.Lang.Object.GetObject<global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder> (__rm.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
                } finally {
                    GC.KeepAlive (tutorialPageOptionsProvider);
                }
            }

            // Metadata.xml XPath method reference: path="/api/package[@name='com.priletor.slidingtutorial']/class[@name='TutorialOptions.Builder']/method[@name='setTutorialPageProvider' and count(parameter)=1 and parameter[1][@type='com.priletor.slidingtutorial.TutorialPageProvider&lt;TFragment&gt;']]"
            [global::Android.Runtime.Register ("setTutorialPageProvider", "(Lcom/priletor/slidingtutorial/TutorialPageProvider;)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;", "")]
            public unsafe global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder SetTutorialPageProvider (global::Com.Priletor.Slidingtutorial.ITutorialPageProvider tutorialPageProvider)
            {
                // This overload takes the generic page provider. Its Java type parameter TFragment
                // does not appear in the JNI signature, which names only TutorialPageProvider.
                const string __id = "setTutorialPageProvider.(Lcom/priletor/slidingtutorial/TutorialPageProvider;)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;";
                try {
                    var __args = stackalloc global::Java.Interop.JniArgumentValue [1];
                    __args [0] = new global::Java.Interop.JniArgumentValue ((tutorialPageProvider == null) ? global::System.IntPtr.Zero : ((global::Java.Lang.Object) tutorialPageProvider).Handle);
                    var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, __args);
                    return global::Java.Lang.Object.GetObject<global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder> (__rm.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
                } finally {
                    GC.KeepAlive (tutorialPageProvider);
                }
            }

            // Metadata.xml XPath method reference: path="/api/package[@name='com.priletor.slidingtutorial']/class[@name='TutorialOptions.Builder']/method[@name='setUseAutoRemoveTutorialFragment' and count(parameter)=1 and parameter[1][@type='boolean']]"
            [global::Android.Runtime.Register ("setUseAutoRemoveTutorialFragment", "(Z)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;", "")]
            public unsafe global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder SetUseAutoRemoveTutorialFragment (bool autoRemoveTutorialFragment)
            {
                // Boolean flag handled like the other boolean setters: one slot, no cleanup, and
                // the returned builder is wrapped.
                const string __id = "setUseAutoRemoveTutorialFragment.(Z)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;";
                var __args = stackalloc global::Java.Interop.JniArgumentValue [1];
                __args [0] = new global::Java.Interop.JniArgumentValue (autoRemoveTutorialFragment);
                var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, __args);
                return global::Java.Lang.Object.GetObject<global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder> (__rm.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
            }

            // Metadata.xml XPath method reference: path="/api/package[@name='com.priletor.slidingtutorial']/class[@name='TutorialOptions.Builder']/method[@name='setUseInfiniteScroll' and count(parameter)=1 and parameter[1][@type='boolean']]"
            [global::Android.Runtime.Register ("setUseInfiniteScroll", "(Z)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;", "")]
            public unsafe global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder SetUseInfiniteScroll (bool useInfiniteScroll)
            {
                // Last boolean setter. Like every setter, it returns the wrapped Java builder so
                // further calls, or Build, can follow.
                const string __id = "setUseInfiniteScroll.(Z)Lcom/priletor/slidingtutorial/TutorialOptions$Builder;";
                var __args = stackalloc global::Java.Interop.JniArgumentValue [1];
                __args [0] = new global::Java.Interop.JniArgumentValue (useInfiniteScroll);
                var __rm = _members.InstanceMethods.InvokeAbstractObjectMethod (__id, this, __args);
                return global::Java.Lang.Object.GetObject<global::Com.Priletor.Slidingtutorial.TutorialOptions.Builder> (__rm.Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
            }

        }
    }
}
