// Stand-in for AndroidX.AppCompat (androidx.appcompat) of the AndroidX bindings.
using System;
using Android.Content;
using Android.Runtime;

namespace AndroidX.AppCompat.App
{
    public class AppCompatActivity : AndroidX.Fragment.App.FragmentActivity
    {
        public AppCompatActivity() { }
        protected AppCompatActivity(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }

        public ActionBar SupportActionBar { get; private set; }
        public void SetSupportActionBar(AndroidX.AppCompat.Widget.Toolbar toolbar) => SupportActionBar = new ActionBar();
        public AndroidX.AppCompat.View.ActionMode StartSupportActionMode(AndroidX.AppCompat.View.ActionMode.ICallback callback) => new AndroidX.AppCompat.View.ActionMode(callback);
    }

    public class ActionBar : Java.Lang.Object
    {
        public bool DisplayUseLogoEnabled { get; private set; }
        public bool DisplayHomeAsUpEnabled { get; private set; }
        public bool DisplayShowTitleEnabled { get; private set; }
        public void SetDisplayUseLogoEnabled(bool useLogo) => DisplayUseLogoEnabled = useLogo;
        public void SetDisplayHomeAsUpEnabled(bool showHomeAsUp) => DisplayHomeAsUpEnabled = showHomeAsUp;
        public void SetDisplayShowTitleEnabled(bool showTitle) => DisplayShowTitleEnabled = showTitle;
    }
}

namespace AndroidX.AppCompat.View
{
    // An action mode holds its title and menu until it is finished.
    public class ActionMode : Java.Lang.Object
    {
        readonly ICallback callback;
        public ActionMode(ICallback callback) { this.callback = callback; }
        public string Title { get; set; }
        public Android.Views.MenuInflater MenuInflater { get; } = new Android.Views.MenuInflater();
        public bool Finished { get; private set; }
        public void Finish() => Finished = true;
        public interface ICallback : IJavaObject { }
    }
}

namespace AndroidX.AppCompat.Widget
{
    public class AppCompatSeekBar : Android.Widget.SeekBar
    {
        public AppCompatSeekBar(Context context) : base(context) { }
        public AppCompatSeekBar(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
    }

    public class AppCompatCheckBox : Android.Widget.CheckBox
    {
        public AppCompatCheckBox(Context context) : base(context) { }
        public AppCompatCheckBox(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
    }

    // A popup menu holds its menu and whether it is shown.
    public class PopupMenu : Java.Lang.Object
    {
        public PopupMenu(Context context, Android.Views.View anchor) { Anchor = anchor; }
        public Android.Views.View Anchor { get; }
        public Android.Views.IMenu Menu { get; } = new Android.Views.Menu();
        public bool Shown { get; private set; }
        IOnMenuItemClickListener listener;
        public void Inflate(int menuRes) => Android.Views.MenuInflater.InflateMenu?.Invoke(menuRes, Menu);
        public void SetOnMenuItemClickListener(IOnMenuItemClickListener listener) => this.listener = listener;
        public void Show() => Shown = true;
        public interface IOnMenuItemClickListener : IJavaObject { }
    }

    public class AppCompatButton : Android.Widget.Button
    {
        protected AppCompatButton(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public AppCompatButton(Context context) : base(context) { }
        public AppCompatButton(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
    }

    public class AppCompatEditText : Android.Widget.EditText
    {
        protected AppCompatEditText(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public AppCompatEditText(Context context) : base(context) { }
        public AppCompatEditText(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
    }

    public class Toolbar : Android.Views.ViewGroup
    {
        public int PopupTheme { get; set; }
        protected Toolbar(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public Toolbar(Context context) : base(context) { }
        public Toolbar(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
    }
}
