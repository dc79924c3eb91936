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
        public AndroidX.AppCompat.View.ActionMode StartSupportActionMode(AndroidX.AppCompat.View.ActionMode.ICallback callback)
        {
            var mode = new AndroidX.AppCompat.View.ActionMode(callback);
            return mode.Start() ? mode : null;
        }
    }

    // A dialog holds its title, message, buttons and view; its content is its view and a button for each answer
    // (android:id/button1 positive, button2 negative), whose tap tells the handler and closes the dialog.
    public class AlertDialog : Android.App.Dialog
    {
        public AlertDialog(Context context) : base(context) { }
        public string Title { get; internal set; }
        public string Message { get; internal set; }
        public bool Cancelable { get; internal set; } = true;
        public Android.Views.View View { get; internal set; }
        public System.Collections.Generic.Dictionary<int, (string text, EventHandler<Android.Content.DialogClickEventArgs> handler)> Buttons { get; } = new System.Collections.Generic.Dictionary<int, (string, EventHandler<Android.Content.DialogClickEventArgs>)>();

        internal AlertDialog Build()
        {
            var content = new Android.Widget.LinearLayout(Context);
            if (View != null) content.AddView(View);
            foreach (var (which, (text, handler)) in Buttons)
            {
                var button = new Android.Widget.Button(Context) { Id = Android.Resource.Id.Button1 - 1 - which, Text = text };
                button.Click += (s, e) => { handler?.Invoke(this, new Android.Content.DialogClickEventArgs(which)); Dismiss(); };
                content.AddView(button);
            }
            SetContentView(content);
            return this;
        }

        public class Builder : Java.Lang.Object
        {
            readonly AlertDialog dialog;
            public Builder(Context context) { dialog = new AlertDialog(context); }
            public Builder(Context context, int themeResId) : this(context) { }
            public Builder SetTitle(string title) { dialog.Title = title; return this; }
            public Builder SetMessage(string message) { dialog.Message = message; return this; }
            public Builder SetCancelable(bool cancelable) { dialog.Cancelable = cancelable; return this; }
            public Builder SetView(Android.Views.View view) { dialog.View = view; return this; }
            public Builder SetView(Android.Views.View view, int left, int top, int right, int bottom) { dialog.View = view; return this; }
            public Builder SetPositiveButton(string text, EventHandler<Android.Content.DialogClickEventArgs> handler) { dialog.Buttons[-1] = (text, handler); return this; }
            public Builder SetNegativeButton(string text, EventHandler<Android.Content.DialogClickEventArgs> handler) { dialog.Buttons[-2] = (text, handler); return this; }
            public AlertDialog Create() => dialog.Build();
            public AlertDialog Show() { Create().Show(); return dialog; }
        }
    }

    public class ActionBar : Java.Lang.Object
    {
        public void SetDisplayUseLogoEnabled(bool useLogo) { }
        public void SetDisplayHomeAsUpEnabled(bool showHomeAsUp) { }
        public void SetDisplayShowTitleEnabled(bool showTitle) { }
    }
}

namespace AndroidX.AppCompat.View
{
    // An action mode holds its title and menu, which its callback fills when it starts; a tap on a shown item
    // (PerformIdentifierAction) goes to the callback's OnActionItemClicked; finishing it tells the callback.
    public class ActionMode : Java.Lang.Object
    {
        readonly ICallback callback;
        public ActionMode(ICallback callback)
        {
            this.callback = callback;
            Menu = new Android.Views.Menu { Selected = item => !Finished && callback.OnActionItemClicked(this, item) };
        }
        public string Title { get; set; }
        public Android.Views.MenuInflater MenuInflater { get; } = new Android.Views.MenuInflater();
        public Android.Views.IMenu Menu { get; }
        public bool Finished { get; private set; }
        internal bool Start()
        {
            if (!callback.OnCreateActionMode(this, Menu)) return false;
            callback.OnPrepareActionMode(this, Menu);
            return true;
        }
        public void Finish()
        {
            if (Finished) return;
            Finished = true;
            callback.OnDestroyActionMode(this);
        }
        public interface ICallback : IJavaObject
        {
            bool OnActionItemClicked(ActionMode mode, Android.Views.IMenuItem item);
            bool OnCreateActionMode(ActionMode mode, Android.Views.IMenu menu);
            void OnDestroyActionMode(ActionMode mode);
            bool OnPrepareActionMode(ActionMode mode, Android.Views.IMenu menu);
        }
    }
}

namespace AndroidX.AppCompat.Widget
{
    public class AppCompatSeekBar : Android.Widget.SeekBar
    {
        public AppCompatSeekBar(Context context) : base(context) { }
        public AppCompatSeekBar(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
    }

    public class SwitchCompat : Android.Widget.CompoundButton
    {
        public SwitchCompat(Context context) : base(context) { }
        public SwitchCompat(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
    }

    // A search view holds its query and hint; submitting hands the query to its listener.
    public class SearchView : Android.Widget.LinearLayout
    {
        public SearchView(Context context) : base(context) { }
        IOnQueryTextListener listener;
        public string Query { get; private set; }
        public string QueryHint { get; set; }
        public bool Iconified { get; set; } = true;
        public Android.App.SearchableInfo SearchableInfo { get; private set; }
        public void SetSearchableInfo(Android.App.SearchableInfo searchable) => SearchableInfo = searchable;
        public void SetOnQueryTextListener(IOnQueryTextListener listener) => this.listener = listener;
        public void SetQuery(string query, bool submit)
        {
            Query = query;
            listener?.OnQueryTextChange(query);
            if (submit && !string.IsNullOrEmpty(query)) listener?.OnQueryTextSubmit(query);
        }

        public interface IOnQueryTextListener : IJavaObject
        {
            bool OnQueryTextChange(string newText);
            bool OnQueryTextSubmit(string query);
        }
    }

    public class AppCompatCheckBox : Android.Widget.CheckBox
    {
        public AppCompatCheckBox(Context context) : base(context) { }
        public AppCompatCheckBox(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
    }

    // A popup menu holds its menu and whether it is shown; its window helper sits in the private field "mPopup", as in
    // AndroidX, where callers reach it by reflection.
    public class PopupMenu : Java.Lang.Object
    {
        readonly MenuPopupHelper mPopup = new MenuPopupHelper();
        public PopupMenu(Context context, Android.Views.View anchor) { Anchor = anchor; }
        public Android.Views.View Anchor { get; }
        public Android.Views.IMenu Menu { get; } = new Android.Views.Menu();
        public bool Shown { get; private set; }
        IOnMenuItemClickListener listener;
        public void Inflate(int menuRes) => Android.Views.MenuInflater.InflateMenu?.Invoke(menuRes, Menu);
        public void SetOnMenuItemClickListener(IOnMenuItemClickListener listener) => this.listener = listener;
        // The popup shown last, as the user sees it on the screen.
        public static PopupMenu Showing { get; private set; }
        public void Show() { Shown = true; Showing = this; }
        // The user's tap on a shown item: the listener gets it and the popup closes.
        public bool PerformItemClick(int id)
        {
            Shown = false;
            return Menu.FindItem(id) is Android.Views.IMenuItem item && item.IsVisible && (listener?.OnMenuItemClick(item) ?? false);
        }
        public interface IOnMenuItemClickListener : IJavaObject { bool OnMenuItemClick(Android.Views.IMenuItem item); }

        sealed class MenuPopupHelper : Java.Lang.Object
        {
            public void SetForceShowIcon(bool forceShowIcon) { }
        }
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
        public string Title { get; set; }
        protected Toolbar(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public Toolbar(Context context) : base(context) { }
        public Toolbar(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
    }
}
