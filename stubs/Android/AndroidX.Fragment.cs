// Stand-in for AndroidX.Fragment and AndroidX.Activity (androidx.fragment, androidx.activity) of the AndroidX bindings.
using System;
using Android.Runtime;

namespace AndroidX.Activity
{
    public class ComponentActivity : Android.App.Activity
    {
        // A back press that no callback takes goes to the activity's own OnBackPressed, which finishes it.
        public OnBackPressedDispatcher OnBackPressedDispatcher => dispatcher ??= new OnBackPressedDispatcher(base.OnBackPressed);
        OnBackPressedDispatcher dispatcher;
        public override void OnBackPressed() => OnBackPressedDispatcher.OnBackPressed();
        public Result.ActivityResultLauncher RegisterForActivityResult(Result.Contract.ActivityResultContract contract, Result.IActivityResultCallback callback) => new Result.ActivityResultLauncher(this, contract, callback);
        public ComponentActivity() { }
        protected ComponentActivity(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
    }
}

namespace AndroidX.Activity
{
    // Holds the back callbacks; the last enabled one takes a back press, else the fallback (the activity's own) does.
    public sealed class OnBackPressedDispatcher : Java.Lang.Object
    {
        readonly System.Collections.Generic.List<OnBackPressedCallback> callbacks = new System.Collections.Generic.List<OnBackPressedCallback>();
        readonly Action fallback;
        public OnBackPressedDispatcher(Action fallback) { this.fallback = fallback; }
        public void AddCallback(AndroidX.Lifecycle.ILifecycleOwner owner, OnBackPressedCallback callback) => callbacks.Add(callback);
        public void AddCallback(Java.Lang.Object owner, OnBackPressedCallback callback) => callbacks.Add(callback);
        public void OnBackPressed()
        {
            for (var i = callbacks.Count - 1; i >= 0; i--)
                if (callbacks[i].Enabled) { callbacks[i].HandleOnBackPressed(); return; }
            fallback?.Invoke();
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
        // Its menu items join its activity's options menu while it is added and its menu visible (a pager's current page);
        // a change makes the menu anew.
        public bool HasOptionsMenu { get => hasOptionsMenu; set { if (hasOptionsMenu != value) { hasOptionsMenu = value; MenuChanged(); } } }
        public bool IsMenuVisible { get; private set; } = true;
        public void SetMenuVisibility(bool menuVisible) { if (IsMenuVisible != menuVisible) { IsMenuVisible = menuVisible; if (hasOptionsMenu) MenuChanged(); } }
        bool hasOptionsMenu;
        internal bool IsAdded => Manager?.Fragments.Contains(this) ?? false;
        internal bool ShowsMenu => hasOptionsMenu && IsMenuVisible && IsAdded && State >= Created;
        void MenuChanged() { if (IsAdded) Activity?.InvalidateOptionsMenu(); }
        public Android.Content.Res.Resources Resources => Activity?.Resources;
        public void StartActivity(Android.Content.Intent intent) => Activity.StartActivity(intent);
        // A result or a permission's answer comes back to the fragment that asked.
        public void StartActivityForResult(Android.Content.Intent intent, int requestCode)
        {
            lock (Android.Content.Context.Started) Android.Content.Context.Started.Add(intent);
            Android.App.Host.StartActivityForResult(intent, (result, data) => OnActivityResult(requestCode, (int)result, data));
        }
        public void RequestPermissions(string[] permissions, int requestCode) => AndroidX.Core.App.ActivityCompat.Ask(permissions, granted => OnRequestPermissionsResult(requestCode, permissions, granted));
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

        // Kept by the fragment manager: where it sits, its view and how far its lifecycle went.
        internal int ContainerId { get; set; }
        internal Android.Views.ViewGroup Container { get; set; }
        internal Android.Views.View CreatedView { get; set; }
        internal FragmentManager Manager { get; set; }
        internal const int Initial = 0, Created = 1, ViewCreated = 2, Resumed = 3;
        internal int State { get; set; }

        // OnCreateView with the container, the view put into it, then OnViewCreated and OnViewStateRestored.
        internal virtual void PerformCreateView(Android.Views.ViewGroup container)
        {
            CreatedView = OnCreateView(Android.Views.LayoutInflater.From(Activity), container, null);
            if (CreatedView != null)
            {
                if (container != null && CreatedView.Parent == null) container.AddView(CreatedView);
                OnViewCreated(CreatedView, null);
            }
            OnViewStateRestored(null);
        }
    }

    // A dialog fragment holds its dialog: OnCreateDialog, then its view (OnCreateView) as the dialog's content; shown when started.
    public class DialogFragment : Fragment
    {
        public Android.App.Dialog Dialog { get; private set; }
        public virtual Android.App.Dialog OnCreateDialog(Android.OS.Bundle savedInstanceState) => new Android.App.Dialog(Activity);
        public void Show(FragmentManager manager, string tag) => manager.BeginTransaction().Add(0, this).Commit();
        public void Dismiss() { Manager?.Remove(this, true); Dialog?.Dismiss(); Dialog = null; }

        internal override void PerformCreateView(Android.Views.ViewGroup container)
        {
            Dialog = OnCreateDialog(null);
            base.PerformCreateView(null);
            if (CreatedView != null) Dialog.SetContentView(CreatedView);
            Dialog.Show();
        }
    }

    // Pages are their fragments, added to the pager (the container) at once; only the current page's menu shows.
    public abstract class FragmentPagerAdapter : AndroidX.ViewPager.Widget.PagerAdapter
    {
        protected FragmentPagerAdapter(FragmentManager fm) { FragmentManager = fm; }
        public FragmentManager FragmentManager { get; }
        public abstract Fragment GetItem(int position);
        Fragment primary;
        public override Java.Lang.Object InstantiateItem(Android.Views.ViewGroup container, int position)
        {
            var fragment = GetItem(position);
            if (fragment != primary) fragment.SetMenuVisibility(false);
            return FragmentManager.Put(container, fragment);
        }
        public override void SetPrimaryItem(Android.Views.ViewGroup container, int position, Java.Lang.Object @object)
        {
            if (@object == primary) return;
            primary?.SetMenuVisibility(false);
            primary = (Fragment)@object;
            primary.SetMenuVisibility(true);
        }
        public override bool IsViewFromObject(Android.Views.View view, Java.Lang.Object @object) => ((Fragment)@object).CreatedView == view;
    }

    public abstract class FragmentStatePagerAdapter : AndroidX.ViewPager.Widget.PagerAdapter
    {
        protected FragmentStatePagerAdapter(FragmentManager fm) { FragmentManager = fm; }
        public FragmentManager FragmentManager { get; }
        public abstract Fragment GetItem(int position);
        public override Java.Lang.Object InstantiateItem(Android.Views.ViewGroup container, int position) => FragmentManager.Put(container, GetItem(position));
        public override bool IsViewFromObject(Android.Views.View view, Java.Lang.Object @object) => ((Fragment)@object).CreatedView == view;
    }

    // Its fragments follow it: created and given their views once it has started, resumed with it.
    public class FragmentActivity : AndroidX.Activity.ComponentActivity
    {
        FragmentManager supportFragmentManager;
        public FragmentManager SupportFragmentManager => supportFragmentManager ??= new FragmentManager(this);
        public FragmentActivity() { }
        protected FragmentActivity(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        protected override void OnStart() { base.OnStart(); SupportFragmentManager.MoveTo(Fragment.ViewCreated); }
        protected override void OnResume() { base.OnResume(); SupportFragmentManager.MoveTo(Fragment.Resumed); }

        System.Collections.Generic.IEnumerable<Fragment> MenuFragments() => System.Linq.Enumerable.ToArray(System.Linq.Enumerable.Where(SupportFragmentManager.Fragments, f => f.ShowsMenu));
        internal override bool CreateFragmentsMenu(Android.Views.IMenu menu)
        {
            bool show = false;
            foreach (var f in MenuFragments()) { f.OnCreateOptionsMenu(menu, MenuInflater); show = true; }
            return show;
        }
        internal override bool FragmentsItemSelected(Android.Views.IMenuItem item) => System.Linq.Enumerable.Any(MenuFragments(), f => f.OnOptionsItemSelected(item));
    }

    // Holds the fragments that were added and the back stack of transactions; takes fragments through their lifecycle
    // as far as its activity has gone (OnCreate, OnCreateView into the container found by id, OnViewCreated, OnResume).
    public class FragmentManager : Java.Lang.Object
    {
        readonly FragmentActivity activity;
        int state = Fragment.Created;
        internal FragmentManager(FragmentActivity activity) { this.activity = activity; }
        readonly System.Collections.Generic.List<FragmentTransaction> backStack = new System.Collections.Generic.List<FragmentTransaction>();
        readonly System.Collections.Generic.List<Fragment> added = new System.Collections.Generic.List<Fragment>();
        // A copy, as on Android: the main thread may add or remove fragments while it is read.
        public System.Collections.Generic.IList<Fragment> Fragments { get { lock (added) return added.ToArray(); } }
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
            foreach (var f in last.Added) Remove(f, true);
            foreach (var f in last.Removed) Add(f);
            BackStackChanged?.Invoke(this, EventArgs.Empty);
            return true;
        }

        internal Fragment Put(Android.Views.ViewGroup container, Fragment fragment)
        {
            fragment.Container = container;
            BeginTransaction().Add(container.Id, fragment).Commit();
            return fragment;
        }

        internal void MoveTo(int newState)
        {
            state = newState;
            foreach (var f in Fragments) Bring(f);
        }

        internal void Add(Fragment f)
        {
            f.Activity = activity;
            f.Manager = this;
            f.IsVisible = true;
            lock (added) added.Add(f);
            Bring(f);
            if (f.ShowsMenu) activity.InvalidateOptionsMenu();
        }

        void Bring(Fragment f)
        {
            if (state < Fragment.ViewCreated) return;
            if (f.State == Fragment.Initial) { f.State = Fragment.Created; f.OnCreate(null); }
            if (f.State == Fragment.Created)
            {
                f.State = Fragment.ViewCreated;
                f.PerformCreateView(f.Container ?? (f.ContainerId == 0 ? null : activity.FindViewById(f.ContainerId) as Android.Views.ViewGroup));
            }
            if (state == Fragment.Resumed && f.State == Fragment.ViewCreated) { f.State = Fragment.Resumed; f.OnResume(); }
        }

        // Out of its container; destroyed unless the back stack keeps it.
        internal void Remove(Fragment f, bool destroy)
        {
            if (f.ShowsMenu) activity.InvalidateOptionsMenu();
            lock (added) added.Remove(f);
            f.IsVisible = false;
            if (f.State == Fragment.Resumed) f.OnPause();
            if (f.State >= Fragment.ViewCreated) { f.CreatedView?.Parent?.RemoveView(f.CreatedView); f.CreatedView = null; f.State = Fragment.Created; }
            if (destroy && f.State == Fragment.Created) { f.OnDestroy(); f.State = Fragment.Initial; }
        }
    }

    public class FragmentTransaction : Java.Lang.Object
    {
        readonly FragmentManager manager;
        bool addToBackStack;
        readonly System.Collections.Generic.List<(int id, Fragment fragment, bool replace)> ops = new System.Collections.Generic.List<(int, Fragment, bool)>();
        internal System.Collections.Generic.List<Fragment> Added { get; } = new System.Collections.Generic.List<Fragment>();
        internal System.Collections.Generic.List<Fragment> Removed { get; } = new System.Collections.Generic.List<Fragment>();
        internal FragmentTransaction(FragmentManager manager) { this.manager = manager; }
        public FragmentTransaction Add(int containerViewId, Fragment fragment) { ops.Add((containerViewId, fragment, false)); return this; }
        public FragmentTransaction Replace(int containerViewId, Fragment fragment) { ops.Add((containerViewId, fragment, true)); return this; }
        public FragmentTransaction AddToBackStack(string name) { addToBackStack = true; return this; }
        public int Commit()
        {
            foreach (var (id, fragment, replace) in ops)
            {
                if (replace)
                    foreach (var old in System.Linq.Enumerable.ToArray(manager.Fragments))
                        if (old.ContainerId == id) { manager.Remove(old, !addToBackStack); Removed.Add(old); }
                fragment.ContainerId = id;
                manager.Add(fragment);
                Added.Add(fragment);
            }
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

    // Launching hands the input to the contract's intent and starts it for a result, which the contract reads for the callback.
    public class ActivityResultLauncher : Java.Lang.Object
    {
        readonly Android.Content.Context context;
        internal ActivityResultLauncher(Android.Content.Context context, Contract.ActivityResultContract contract, IActivityResultCallback callback) { this.context = context; Contract = contract; Callback = callback; }
        public Contract.ActivityResultContract Contract { get; }
        public IActivityResultCallback Callback { get; }
        public void Launch(Java.Lang.Object input) =>
            Android.App.Host.StartActivityForResult(Contract.CreateIntent(context, input), (result, data) => Callback.OnActivityResult(Contract.ParseResult((int)result, data)));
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
    public abstract class ActivityResultContract : Java.Lang.Object
    {
        public abstract Android.Content.Intent CreateIntent(Android.Content.Context context, Java.Lang.Object input);
        public abstract Java.Lang.Object ParseResult(int resultCode, Android.Content.Intent intent);
    }

    public sealed class ActivityResultContracts : Java.Lang.Object
    {
        // Only its media types are used here.
        public class PickVisualMedia : Java.Lang.Object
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

        // The system's photo picker, for pictures or videos, up to maxItems; it gives the list of the items' URIs (empty when left).
        public class PickMultipleVisualMedia : ActivityResultContract
        {
            readonly int maxItems;
            public PickMultipleVisualMedia(int maxItems) { this.maxItems = maxItems; }
            public override Android.Content.Intent CreateIntent(Android.Content.Context context, Java.Lang.Object input)
                => new Android.Content.Intent(Android.Provider.MediaStore.ActionPickImages).SetType(((PickVisualMediaRequest)input).MediaType is PickVisualMedia.VideoOnly ? "video/*" : "image/*")
                    .PutExtra(Android.Provider.MediaStore.ExtraPickImagesMax, maxItems);
            public override Java.Lang.Object ParseResult(int resultCode, Android.Content.Intent intent)
            {
                var uris = new Android.Runtime.JavaList();
                if (resultCode == (int)Android.App.Result.Ok && intent?.ClipData is Android.Content.ClipData clip)
                    for (int i = 0; i < clip.ItemCount; i++) uris.Add(clip.GetItemAt(i).Uri);
                else if (resultCode == (int)Android.App.Result.Ok && intent?.Data != null) uris.Add(intent.Data);
                return uris;
            }
        }
    }
}
