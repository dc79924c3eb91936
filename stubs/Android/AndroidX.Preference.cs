// Stand-in for AndroidX.Preference (androidx.preference) of the AndroidX bindings: preferences hold their key, value and state.
using System;
using System.Collections.Generic;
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
        public virtual void OnBindViewHolder(PreferenceViewHolder holder) { }
        public bool PerformClick() { var e = new PreferenceClickEventArgs(true, this); PreferenceClick?.Invoke(this, e); return e.Handled; }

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

        public interface IOnPreferenceChangeListener : Android.Runtime.IJavaObject { }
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
        public string Value { get; set; }
        public string[] Entries { get; private set; }
        public string[] EntryValues { get; set; } = new string[0];
        public string[] GetEntryValues() => EntryValues;
        public void SetEntries(string[] entries) => Entries = entries;
    }

    public class MultiSelectListPreference : DialogPreference
    {
        public MultiSelectListPreference(Context context) : base(context) { }
        public string[] Entries { get; private set; }
        public string[] EntryValues { get; set; } = new string[0];
        public string[] GetEntryValues() => EntryValues;
        public void SetEntries(string[] entries) => Entries = entries;
        public ICollection<string> Values { get; set; } = new List<string>();
    }

    public class EditTextPreference : DialogPreference
    {
        public EditTextPreference(Context context) : base(context) { }
        public string Text { get; set; }
    }

    public class SwitchPreference : Preference
    {
        public SwitchPreference(Context context) : base(context) { }
        public bool Checked { get; set; }
    }

    public abstract class PreferenceFragmentCompat : AndroidX.Fragment.App.Fragment
    {
        public PreferenceScreen PreferenceScreen { get; set; }
        public PreferenceManager PreferenceManager { get; } = new PreferenceManager();
        public abstract void OnCreatePreferences(Android.OS.Bundle savedInstanceState, string rootKey);
        public virtual bool OnPreferenceTreeClick(Preference preference) => false;
        public Preference FindPreference(string key) => PreferenceScreen?.FindPreference(key);
        // Preference screens are built by the stand-in's inflater (LayoutXml.InflatePreferences) from the app's Resources/xml files.
        public static Action<PreferenceFragmentCompat, int, string> InflatePreferences { get; set; } = Android.Views.LayoutXml.InflatePreferences;
        public void AddPreferencesFromResource(int preferencesResId) => InflatePreferences?.Invoke(this, preferencesResId, null);

        public interface IOnPreferenceStartFragmentCallback : Android.Runtime.IJavaObject { }
    }

    public class PreferenceManager : Java.Lang.Object
    {
        public ISharedPreferences SharedPreferences { get; set; }
        public string SharedPreferencesName { get; set; }
    }
}
