// Stand-in for AndroidX.Preference (androidx.preference) of the AndroidX bindings: preferences hold their key, value and state,
// read from their fragment's store when inflated and written back when set; the fragment shows them as rows of a list.
using System;
using System.Collections.Generic;
using System.Linq;
using Android.Content;

namespace AndroidX.Preference
{
    public class Preference : Java.Lang.Object
    {
        public Preference(Context context) { Context = context; }
        public Preference(Context context, Android.Util.IAttributeSet attrs) : this(context) { }
        public Preference(Context context, Android.Util.IAttributeSet attrs, int defStyleAttr) : this(context) { }
        public Context Context { get; }
        public string Key { get; set; }
        public string Title { get; set; }
        public string Summary { get; set; }
        public bool Enabled { get; set; } = true;
        public bool Visible { get; set; } = true;
        public int LayoutResource { get; set; }
        public string Fragment { get; set; }
        public Intent Intent { get; set; }
        public Android.Graphics.Drawables.Drawable Icon { get; set; }
        public IOnPreferenceChangeListener OnPreferenceChangeListener { get; set; }

        public event EventHandler<PreferenceClickEventArgs> PreferenceClick;
        public event EventHandler<PreferenceChangeEventArgs> PreferenceChange;
        public virtual void OnBindViewHolder(PreferenceViewHolder holder)
        {
            if (holder.FindViewById(Android.Resource.Id.Title) is Android.Widget.TextView title) title.Text = Title;
            if (holder.FindViewById(Android.Resource.Id.Summary) is Android.Widget.TextView summary) summary.Text = Summary;
        }

        // A click as Android's performClick: the preference's own action, its click handler, the fragment's tree click
        // (a section with a fragment), else its intent is started.
        public bool PerformClick()
        {
            if (!Enabled) return false;
            OnClick();
            var e = new PreferenceClickEventArgs(true, this);
            if (PreferenceClick != null) { PreferenceClick(this, e); if (e.Handled) return true; }
            if (PreferenceManager?.Fragment.OnPreferenceTreeClick(this) == true) return true;
            if (Intent == null) return false;
            Context.StartActivity(Intent);
            return true;
        }
        protected virtual void OnClick() { }

        // A change the user makes goes through the change handler first, which may refuse it.
        public bool CallChangeListener(Java.Lang.Object newValue)
        {
            if (OnPreferenceChangeListener != null) return OnPreferenceChangeListener.OnPreferenceChange(this, newValue);
            var e = new PreferenceChangeEventArgs(true, this, newValue);
            PreferenceChange?.Invoke(this, e);
            return e.Handled;
        }

        // Bound to the fragment's store when inflated: the stored value is read, and set values are written back.
        public PreferenceManager PreferenceManager { get; private set; }
        internal void Attach(PreferenceManager manager)
        {
            PreferenceManager = manager;
            if (Store is ISharedPreferences store) OnSetInitialValue(store);
        }
        internal virtual void OnSetInitialValue(ISharedPreferences store) { }
        ISharedPreferences Store => Key == null ? null : PreferenceManager?.SharedPreferences;
        internal void Persist(Action<ISharedPreferencesEditor> put)
        {
            if (Store is not ISharedPreferences store) return;
            var editor = store.Edit();
            put(editor);
            editor.Apply();
        }

        // Its row in the fragment's list: its own layout, else a title and a summary.
        internal virtual Android.Views.View CreateRow(Android.Views.ViewGroup parent)
        {
            if (LayoutResource != 0) return Android.Views.LayoutInflater.From(Context).Inflate(LayoutResource, parent, false);
            var row = new Android.Widget.LinearLayout(Context);
            row.AddView(new Android.Widget.TextView(Context) { Id = Android.Resource.Id.Title });
            row.AddView(new Android.Widget.TextView(Context) { Id = Android.Resource.Id.Summary });
            return row;
        }

        public class PreferenceClickEventArgs : EventArgs
        {
            public PreferenceClickEventArgs(bool handled, Preference preference) { Handled = handled; Preference = preference; }
            public bool Handled { get; set; }
            public Preference Preference { get; }
        }

        public class PreferenceChangeEventArgs : EventArgs
        {
            public PreferenceChangeEventArgs(bool handled, Preference preference, Java.Lang.Object newValue) { Handled = handled; Preference = preference; NewValue = newValue; }
            public bool Handled { get; set; }
            public Preference Preference { get; }
            public Java.Lang.Object NewValue { get; }
        }

        public interface IOnPreferenceChangeListener : Android.Runtime.IJavaObject
        {
            bool OnPreferenceChange(Preference preference, Java.Lang.Object newValue);
        }
    }

    public class PreferenceViewHolder : AndroidX.RecyclerView.Widget.RecyclerView.ViewHolder
    {
        public PreferenceViewHolder(Android.Views.View itemView) : base(itemView) { }
        public Android.Views.View FindViewById(int id) => ItemView.FindViewById(id);
    }

    public class PreferenceGroup : Preference
    {
        readonly List<Preference> preferences = new List<Preference>();
        public PreferenceGroup(Context context) : base(context) { }
        public int PreferenceCount => preferences.Count;
        internal IEnumerable<Preference> Preferences => preferences;
        public Preference GetPreference(int index) => preferences[index];
        public bool RemovePreference(Preference preference) => preferences.Remove(preference);
        public bool AddPreference(Preference preference) { preferences.Add(preference); return true; }
        public Preference FindPreference(string key)
        {
            foreach (var p in preferences)
            {
                if (p.Key == key) return p;
                if (p is PreferenceGroup g && g.FindPreference(key) is Preference found) return found;
            }
            return null;
        }
    }

    public class PreferenceCategory : PreferenceGroup
    {
        public PreferenceCategory(Context context) : base(context) { }
    }

    public class PreferenceScreen : PreferenceGroup
    {
        public PreferenceScreen(Context context) : base(context) { }
    }

    public abstract class DialogPreference : Preference
    {
        protected DialogPreference(Context context) : base(context) { }
        public string DialogTitle { get; set; }
        public string DialogMessage { get; set; }
    }

    public class ListPreference : DialogPreference
    {
        public ListPreference(Context context) : base(context) { }
        string value;
        public string Value { get => value; set { this.value = value; Persist(e => e.PutString(Key, value)); } }
        internal override void OnSetInitialValue(ISharedPreferences store) => value = store.GetString(Key, value);
        public string[] Entries { get; private set; }
        public string[] EntryValues { get; set; } = new string[0];
        public string[] GetEntryValues() => EntryValues;
        public void SetEntries(string[] entries) => Entries = entries;
        // A tap opens its list of entries over its fragment's screen.
        protected override void OnClick() => new ListPreferenceDialogFragmentCompat(this).Show(PreferenceManager.Fragment.Manager, null);
    }

    // A list preference's dialog: a radio button per entry, the stored value's checked, and Cancel; a tap on an entry
    // asks the preference's change handler, keeps that entry's value and closes the dialog.
    public class ListPreferenceDialogFragmentCompat : AndroidX.Fragment.App.DialogFragment
    {
        readonly ListPreference preference;
        internal ListPreferenceDialogFragmentCompat(ListPreference preference) { this.preference = preference; }
        public override Android.App.Dialog OnCreateDialog(Android.OS.Bundle savedInstanceState)
        {
            var list = new Android.Widget.RadioGroup(Activity);
            for (int i = 0; i < preference.EntryValues.Length; i++)
            {
                var value = preference.EntryValues[i];
                var entry = new Android.Widget.RadioButton(Activity) { Text = preference.Entries[i], Checked = value == preference.Value };
                entry.Click += (s, e) =>
                {
                    Dismiss();
                    if (preference.CallChangeListener(new Java.Lang.String(value))) preference.Value = value;
                };
                list.AddView(entry);
            }
            return new AndroidX.AppCompat.App.AlertDialog.Builder(Activity).SetTitle(preference.DialogTitle ?? preference.Title).SetView(list)
                .SetNegativeButton("Cancel", (s, e) => Dismiss()).Create();
        }
    }

    public class MultiSelectListPreference : DialogPreference
    {
        public MultiSelectListPreference(Context context) : base(context) { }
        public string[] Entries { get; private set; }
        public string[] EntryValues { get; set; } = new string[0];
        public string[] GetEntryValues() => EntryValues;
        public void SetEntries(string[] entries) => Entries = entries;
        ICollection<string> values = new List<string>();
        public ICollection<string> Values { get => values; set { values = value; Persist(e => e.PutStringSet(Key, value)); } }
        internal override void OnSetInitialValue(ISharedPreferences store) => values = store.GetStringSet(Key, values);
        // A tap opens its list of entries over its fragment's screen.
        protected override void OnClick() => new MultiSelectListPreferenceDialogFragmentCompat(this).Show(PreferenceManager.Fragment.Manager, null);
    }

    // A multi-select list preference's dialog: a check box per entry, the stored values' checked, OK and Cancel; OK asks
    // the preference's change handler with the checked entries' values (a Java list), then keeps them.
    public class MultiSelectListPreferenceDialogFragmentCompat : AndroidX.Fragment.App.DialogFragment
    {
        readonly MultiSelectListPreference preference;
        internal MultiSelectListPreferenceDialogFragmentCompat(MultiSelectListPreference preference) { this.preference = preference; }
        public override Android.App.Dialog OnCreateDialog(Android.OS.Bundle savedInstanceState)
        {
            var list = new Android.Widget.LinearLayout(Activity);
            var entries = new Android.Widget.CheckBox[preference.EntryValues.Length];
            for (int i = 0; i < entries.Length; i++)
                list.AddView(entries[i] = new Android.Widget.CheckBox(Activity) { Text = preference.Entries[i], Checked = preference.Values.Contains(preference.EntryValues[i]) });
            return new AndroidX.AppCompat.App.AlertDialog.Builder(Activity).SetTitle(preference.DialogTitle ?? preference.Title).SetView(list)
                .SetPositiveButton("OK", (s, e) =>
                {
                    var values = new HashSet<string>(preference.EntryValues.Where((v, i) => entries[i].Checked));
                    var set = new Android.Runtime.JavaList();
                    foreach (var v in values) set.Add(new Java.Lang.String(v));
                    if (preference.CallChangeListener(set)) preference.Values = values;
                    Dismiss();
                })
                .SetNegativeButton("Cancel", (s, e) => Dismiss()).Create();
        }
    }

    public class EditTextPreference : DialogPreference
    {
        public EditTextPreference(Context context) : base(context) { }
        string text;
        public string Text { get => text; set { text = value; Persist(e => e.PutString(Key, value)); } }
        internal override void OnSetInitialValue(ISharedPreferences store) => text = store.GetString(Key, text);
        // A tap opens its dialog over its fragment's screen.
        protected override void OnClick() => new EditTextPreferenceDialogFragmentCompat(this).Show(PreferenceManager.Fragment.Manager, null);
    }

    // An EditTextPreference's dialog: a text field (android:id/edit) holding the text, OK and Cancel; OK asks the
    // preference's change handler, then keeps the text.
    public class EditTextPreferenceDialogFragmentCompat : AndroidX.Fragment.App.DialogFragment
    {
        readonly EditTextPreference preference;
        internal EditTextPreferenceDialogFragmentCompat(EditTextPreference preference) { this.preference = preference; }
        public override Android.App.Dialog OnCreateDialog(Android.OS.Bundle savedInstanceState)
        {
            var edit = new Android.Widget.EditText(Activity) { Id = Android.Resource.Id.Edit, Text = preference.Text };
            return new AndroidX.AppCompat.App.AlertDialog.Builder(Activity).SetTitle(preference.DialogTitle ?? preference.Title).SetMessage(preference.DialogMessage).SetView(edit)
                .SetPositiveButton("OK", (s, e) =>
                {
                    if (preference.CallChangeListener(new Java.Lang.String(edit.Text))) preference.Text = edit.Text;
                    Dismiss();
                })
                .SetNegativeButton("Cancel", (s, e) => Dismiss()).Create();
        }
    }

    public class SwitchPreference : Preference
    {
        public SwitchPreference(Context context) : base(context) { }
        bool isChecked;
        public bool Checked { get => isChecked; set { isChecked = value; Persist(e => e.PutBoolean(Key, value)); } }
        internal override void OnSetInitialValue(ISharedPreferences store) => isChecked = store.GetBoolean(Key, isChecked);
        // A tap turns it over, when the change handler agrees.
        protected override void OnClick()
        {
            if (CallChangeListener(!isChecked)) Checked = !isChecked;
        }
        public override void OnBindViewHolder(PreferenceViewHolder holder)
        {
            base.OnBindViewHolder(holder);
            if (holder.FindViewById(Android.Resource.Id.SwitchWidget) is Android.Widget.CompoundButton widget) widget.Checked = isChecked;
        }
        internal override Android.Views.View CreateRow(Android.Views.ViewGroup parent)
        {
            var row = base.CreateRow(parent);
            if (LayoutResource == 0) ((Android.Views.ViewGroup)row).AddView(new AndroidX.AppCompat.Widget.SwitchCompat(Context) { Id = Android.Resource.Id.SwitchWidget });
            return row;
        }
    }

    // Its preferences come from OnCreatePreferences when it is created; its view is a list with a row per preference.
    public abstract class PreferenceFragmentCompat : AndroidX.Fragment.App.Fragment
    {
        public PreferenceFragmentCompat() { PreferenceManager = new PreferenceManager(this); }
        public PreferenceScreen PreferenceScreen { get; set; }
        public PreferenceManager PreferenceManager { get; }
        public abstract void OnCreatePreferences(Android.OS.Bundle savedInstanceState, string rootKey);
        public override void OnCreate(Android.OS.Bundle savedInstanceState) { base.OnCreate(savedInstanceState); OnCreatePreferences(savedInstanceState, null); }
        public override Android.Views.View OnCreateView(Android.Views.LayoutInflater inflater, Android.Views.ViewGroup container, Android.OS.Bundle savedInstanceState)
        {
            var list = new AndroidX.RecyclerView.Widget.RecyclerView(Context);
            list.SetLayoutManager(new AndroidX.RecyclerView.Widget.LinearLayoutManager(Context));
            list.SetAdapter(new Rows(PreferenceScreen));
            return list;
        }

        // A section with a fragment is opened by the activity, as the preference library asks it.
        public virtual bool OnPreferenceTreeClick(Preference preference) =>
            preference.Fragment != null && Activity is IOnPreferenceStartFragmentCallback callback && callback.OnPreferenceStartFragment(this, preference);
        public Preference FindPreference(string key) => PreferenceScreen?.FindPreference(key);
        // Preference screens are built by the stand-in's inflater (LayoutXml.InflatePreferences) from the app's Resources/xml files.
        public static Action<PreferenceFragmentCompat, int, string> InflatePreferences { get; set; } = Android.Views.LayoutXml.InflatePreferences;
        public void AddPreferencesFromResource(int preferencesResId) => InflatePreferences?.Invoke(this, preferencesResId, null);

        public interface IOnPreferenceStartFragmentCallback : Android.Runtime.IJavaObject
        {
            bool OnPreferenceStartFragment(PreferenceFragmentCompat caller, Preference pref);
        }

        // The visible preferences in order, groups followed by their children.
        sealed class Rows : AndroidX.RecyclerView.Widget.RecyclerView.Adapter
        {
            readonly List<Preference> shown = new List<Preference>();
            public Rows(PreferenceGroup screen) { if (screen != null) Add(screen); }
            void Add(PreferenceGroup group)
            {
                foreach (var p in group.Preferences)
                {
                    if (!p.Visible) continue;
                    shown.Add(p);
                    if (p is PreferenceGroup g) Add(g);
                }
            }
            public override int ItemCount => shown.Count;
            public override int GetItemViewType(int position) => position;
            public override AndroidX.RecyclerView.Widget.RecyclerView.ViewHolder OnCreateViewHolder(Android.Views.ViewGroup parent, int viewType) => new PreferenceViewHolder(shown[viewType].CreateRow(parent));
            public override void OnBindViewHolder(AndroidX.RecyclerView.Widget.RecyclerView.ViewHolder holder, int position) => shown[position].OnBindViewHolder((PreferenceViewHolder)holder);
        }
    }

    // The fragment's store: the shared preferences of the name set, as its context gives them (Context.GetSharedPreferences).
    public class PreferenceManager : Java.Lang.Object
    {
        internal PreferenceManager(PreferenceFragmentCompat fragment) { Fragment = fragment; }
        internal PreferenceFragmentCompat Fragment { get; }
        string name;
        ISharedPreferences store;
        public string SharedPreferencesName { get => name; set { name = value; store = null; } }
        public ISharedPreferences SharedPreferences => store ??= Fragment.Context?.GetSharedPreferences(name ?? Fragment.Context.PackageName + "_preferences", FileCreationMode.Private);
    }
}
