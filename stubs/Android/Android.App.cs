// Stand-in for Android.App (android.app) of Mono.Android.
using System;
using Android.Runtime;

namespace Android.App
{
    public class Fragment : Java.Lang.Object
    {
        protected Fragment(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
    }

    public class Dialog : Java.Lang.Object, Android.Content.IDialogInterface { }
}
