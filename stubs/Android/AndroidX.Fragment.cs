// Stand-in for AndroidX.Fragment and AndroidX.Activity (androidx.fragment, androidx.activity) of the AndroidX bindings.
using System;
using Android.Runtime;

namespace AndroidX.Activity
{
    public class ComponentActivity : Android.App.Activity
    {
        public ComponentActivity() { }
        protected ComponentActivity(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
    }
}

namespace AndroidX.Activity
{
    public abstract class OnBackPressedCallback : Java.Lang.Object
    {
        protected OnBackPressedCallback(bool enabled) { Enabled = enabled; }
        public bool Enabled { get; set; }
        public abstract void HandleOnBackPressed();
    }
}

namespace AndroidX.Fragment.App
{
    public class Fragment : Java.Lang.Object
    {
        public Fragment() { }
        protected Fragment(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }

        public bool IsVisible { get; set; }
        public virtual void OnCreate(Android.OS.Bundle savedInstanceState) { }
        public virtual Android.Views.View OnCreateView(Android.Views.LayoutInflater inflater, Android.Views.ViewGroup container, Android.OS.Bundle savedInstanceState) => null;
        public virtual void OnViewStateRestored(Android.OS.Bundle savedInstanceState) { }
        public virtual void OnSaveInstanceState(Android.OS.Bundle outState) { }
        public virtual void OnCreateOptionsMenu(Android.Views.IMenu menu, Android.Views.MenuInflater inflater) { }
        public virtual bool OnOptionsItemSelected(Android.Views.IMenuItem item) => false;
    }

    public class FragmentActivity : AndroidX.Activity.ComponentActivity
    {
        public FragmentManager SupportFragmentManager { get; } = new FragmentManager();
        public FragmentActivity() { }
        protected FragmentActivity(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
    }

    // Holds the fragments that were added.
    public class FragmentManager : Java.Lang.Object
    {
        public System.Collections.Generic.IList<Fragment> Fragments { get; } = new System.Collections.Generic.List<Fragment>();
    }
}
