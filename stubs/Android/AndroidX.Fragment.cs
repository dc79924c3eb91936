// Stand-in for AndroidX.Fragment and AndroidX.Activity (androidx.fragment, androidx.activity) of the AndroidX bindings.
using System;
using Android.Runtime;

namespace AndroidX.Activity
{
    public class ComponentActivity : Android.App.Activity
    {
        public OnBackPressedDispatcher OnBackPressedDispatcher { get; } = new OnBackPressedDispatcher();
        public Result.ActivityResultLauncher RegisterForActivityResult(Result.Contract.ActivityResultContract contract, Result.IActivityResultCallback callback) => new Result.ActivityResultLauncher(contract, callback);
        public ComponentActivity() { }
        protected ComponentActivity(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
    }
}

namespace AndroidX.Activity
{
    // Holds the back callbacks; the last enabled one takes a back press.
    public sealed class OnBackPressedDispatcher : Java.Lang.Object
    {
        readonly System.Collections.Generic.List<OnBackPressedCallback> callbacks = new System.Collections.Generic.List<OnBackPressedCallback>();
        public void AddCallback(AndroidX.Lifecycle.ILifecycleOwner owner, OnBackPressedCallback callback) => callbacks.Add(callback);
        public void AddCallback(Java.Lang.Object owner, OnBackPressedCallback callback) => callbacks.Add(callback);
        public void OnBackPressed()
        {
            for (var i = callbacks.Count - 1; i >= 0; i--)
                if (callbacks[i].Enabled) { callbacks[i].HandleOnBackPressed(); return; }
        }
    }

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
        public AndroidX.Fragment.App.FragmentActivity Activity { get; set; }
        public Android.Content.Context Context => Activity;
        public bool HasOptionsMenu { get; set; }
        public Android.Content.Res.Resources Resources => Activity?.Resources;
        public void StartActivity(Android.Content.Intent intent) => Activity.StartActivity(intent);
        public void StartActivityForResult(Android.Content.Intent intent, int requestCode) => Activity.StartActivityForResult(intent, requestCode);
        public void RequestPermissions(string[] permissions, int requestCode) => AndroidX.Core.App.ActivityCompat.RequestPermissions(Activity, permissions, requestCode);
        public virtual void OnCreate(Android.OS.Bundle savedInstanceState) { }
        public virtual Android.Views.View OnCreateView(Android.Views.LayoutInflater inflater, Android.Views.ViewGroup container, Android.OS.Bundle savedInstanceState) => null;
        public virtual void OnViewStateRestored(Android.OS.Bundle savedInstanceState) { }
        public virtual void OnViewCreated(Android.Views.View view, Android.OS.Bundle savedInstanceState) { }
        public virtual void OnSaveInstanceState(Android.OS.Bundle outState) { }
        public virtual void OnCreateOptionsMenu(Android.Views.IMenu menu, Android.Views.MenuInflater inflater) { }
        public virtual bool OnOptionsItemSelected(Android.Views.IMenuItem item) => false;
        public virtual void OnDestroy() { }
        public virtual void OnResume() { }
        public virtual void OnPause() { }
        public virtual void OnActivityResult(int requestCode, int resultCode, Android.Content.Intent data) { }
        public virtual void OnRequestPermissionsResult(int requestCode, string[] permissions, Android.Content.PM.Permission[] grantResults) { }
    }

    // A dialog fragment holds its dialog.
    public class DialogFragment : Fragment
    {
        public Android.App.Dialog Dialog { get; private set; }
        public virtual Android.App.Dialog OnCreateDialog(Android.OS.Bundle savedInstanceState) => Dialog = new Android.App.Dialog(Activity);
        public void Show(FragmentManager manager, string tag) { manager.Fragments.Add(this); IsVisible = true; OnCreateDialog(null); }
        public void Dismiss() { IsVisible = false; Dialog = null; }
    }

    public abstract class FragmentPagerAdapter : AndroidX.ViewPager.Widget.PagerAdapter
    {
        protected FragmentPagerAdapter(FragmentManager fm) { FragmentManager = fm; }
        public FragmentManager FragmentManager { get; }
        public abstract Fragment GetItem(int position);
        public override bool IsViewFromObject(Android.Views.View view, Java.Lang.Object @object) => false;
    }

    public abstract class FragmentStatePagerAdapter : AndroidX.ViewPager.Widget.PagerAdapter
    {
        protected FragmentStatePagerAdapter(FragmentManager fm) { FragmentManager = fm; }
        public FragmentManager FragmentManager { get; }
        public abstract Fragment GetItem(int position);
        public override bool IsViewFromObject(Android.Views.View view, Java.Lang.Object @object) => false;
    }

    public class FragmentActivity : AndroidX.Activity.ComponentActivity
    {
        public FragmentManager SupportFragmentManager { get; } = new FragmentManager();
        public FragmentActivity() { }
        protected FragmentActivity(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
    }

    // Holds the fragments that were added and the back stack of transactions.
    public class FragmentManager : Java.Lang.Object
    {
        readonly System.Collections.Generic.List<FragmentTransaction> backStack = new System.Collections.Generic.List<FragmentTransaction>();
        public System.Collections.Generic.IList<Fragment> Fragments { get; } = new System.Collections.Generic.List<Fragment>();
        public int BackStackEntryCount => backStack.Count;
        public event EventHandler BackStackChanged;
        public FragmentTransaction BeginTransaction() => new FragmentTransaction(this);
        internal void Push(FragmentTransaction transaction) { backStack.Add(transaction); BackStackChanged?.Invoke(this, EventArgs.Empty); }
        public void PopBackStack() => PopBackStackImmediate();
        public bool PopBackStackImmediate()
        {
            if (backStack.Count == 0) return false;
            var last = backStack[backStack.Count - 1];
            backStack.RemoveAt(backStack.Count - 1);
            foreach (var f in last.Added) { Fragments.Remove(f); f.IsVisible = false; }
            BackStackChanged?.Invoke(this, EventArgs.Empty);
            return true;
        }
    }

    public class FragmentTransaction : Java.Lang.Object
    {
        readonly FragmentManager manager;
        bool addToBackStack;
        internal System.Collections.Generic.List<Fragment> Added { get; } = new System.Collections.Generic.List<Fragment>();
        internal FragmentTransaction(FragmentManager manager) { this.manager = manager; }
        public FragmentTransaction Add(int containerViewId, Fragment fragment) { Added.Add(fragment); return this; }
        public FragmentTransaction Replace(int containerViewId, Fragment fragment)
        {
            foreach (var f in manager.Fragments) f.IsVisible = false;
            Added.Add(fragment);
            return this;
        }
        public FragmentTransaction AddToBackStack(string name) { addToBackStack = true; return this; }
        public int Commit()
        {
            foreach (var f in Added) { manager.Fragments.Add(f); f.IsVisible = true; }
            if (addToBackStack) manager.Push(this);
            return 0;
        }
    }
}

namespace AndroidX.Activity.Result
{
    public interface IActivityResultCallback : Android.Runtime.IJavaObject
    {
        void OnActivityResult(Java.Lang.Object result);
    }

    // Launching hands the input to the contract's intent and starts it for a result.
    public class ActivityResultLauncher : Java.Lang.Object
    {
        internal ActivityResultLauncher(Contract.ActivityResultContract contract, IActivityResultCallback callback) { Contract = contract; Callback = callback; }
        public Contract.ActivityResultContract Contract { get; }
        public IActivityResultCallback Callback { get; }
        public Java.Lang.Object LastInput { get; private set; }
        public void Launch(Java.Lang.Object input) => LastInput = input;
    }

    public sealed class PickVisualMediaRequest : Java.Lang.Object
    {
        public sealed class Builder : Java.Lang.Object
        {
            Contract.ActivityResultContracts.PickVisualMedia.IVisualMediaType type;
            public Builder SetMediaType(Contract.ActivityResultContracts.PickVisualMedia.IVisualMediaType mediaType) { type = mediaType; return this; }
            public PickVisualMediaRequest Build() => new PickVisualMediaRequest { MediaType = type };
        }

        public Contract.ActivityResultContracts.PickVisualMedia.IVisualMediaType MediaType { get; private set; }
    }
}

namespace AndroidX.Activity.Result.Contract
{
    public abstract class ActivityResultContract : Java.Lang.Object { }

    public sealed class ActivityResultContracts : Java.Lang.Object
    {
        public class PickVisualMedia : ActivityResultContract
        {
            public interface IVisualMediaType : Android.Runtime.IJavaObject { }

            public sealed class ImageOnly : Java.Lang.Object, IVisualMediaType
            {
                public static ImageOnly Instance { get; } = new ImageOnly();
            }

            public sealed class VideoOnly : Java.Lang.Object, IVisualMediaType
            {
                public static VideoOnly Instance { get; } = new VideoOnly();
            }
        }

        public class PickMultipleVisualMedia : ActivityResultContract
        {
            public PickMultipleVisualMedia(int maxItems) { MaxItems = maxItems; }
            public int MaxItems { get; }
        }
    }
}
