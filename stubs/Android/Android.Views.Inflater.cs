// Stand-in for Android's layout, menu and preference inflaters and resource loading: views, menus, preferences, strings and colours from the app's Resources/ files (embedded in its assembly).
using System;
using System.Linq;
using System.Reflection;
using System.Xml.Linq;
using Android.Content;

namespace Android.Views
{
    // Activity.Inflate's default: the layout id is named by the app's Resource.Layout, its file Resources/layout/<name>.xml
    // gives the views (element names as in Android), android:id by Resource.Id, android:visibility, android:text with @string/ from values/strings.xml.
    public static class LayoutXml
    {
        static readonly XNamespace android = "http://schemas.android.com/apk/res/android";
        static readonly XNamespace app = "http://schemas.android.com/apk/res-auto";
        const BindingFlags Any = BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance | BindingFlags.Static;
        static Type resource;

        // The app's Resource class: in the assembly of the context (an activity of the app) or of the running Application.
        static Type ResourceClass(Context context)
        {
            foreach (var asm in new[] { context?.GetType().Assembly, Android.App.Application.Context?.GetType().Assembly })
                if (asm?.GetTypes().FirstOrDefault(t => t.Name == "Resource" && t.GetNestedType("Layout") != null) is Type t)
                    return t;
            return resource;
        }

        static XElement File(string path) =>
            resource?.Assembly.GetManifestResourceStream("Resources/" + path) is System.IO.Stream s ? XElement.Load(s) : null;

        static FieldInfo[] Fields(string kind) => resource.GetNestedType(kind)?.GetFields(Any) ?? new FieldInfo[0];

        // Fills the host's string and colour tables from values/strings.xml and values/colors.xml, once per app.
        public static void Load(Context context)
        {
            var found = ResourceClass(context);
            if (found == null || found == resource) return;
            resource = found;
            var strings = File("values/strings.xml")?.Elements("string");
            foreach (var f in Fields("String"))
                if (strings?.FirstOrDefault(s => (string)s.Attribute("name") == f.Name) is XElement s)
                    Android.Content.Res.Resources.Strings[(int)f.GetValue(null)] = s.Value;
            var colors = File("values/colors.xml")?.Elements("color");
            foreach (var f in Fields("Color"))
                if (colors?.FirstOrDefault(c => (string)c.Attribute("name") == f.Name) is XElement c)
                    Android.Content.Res.Resources.Colors[(int)f.GetValue(null)] = (int)Convert.ToUInt32(c.Value.TrimStart('#').PadLeft(8, 'F'), 16);
        }

        public static View Inflate(Context context, int layoutId)
        {
            Load(context);
            var root = Named("Layout", layoutId) is string name ? File($"layout/{name}.xml") : null;
            return root == null ? null : Build(context, root);
        }

        static string Named(string kind, int id) => Fields(kind).FirstOrDefault(f => f.IsLiteral && (int)f.GetValue(null) == id)?.Name;

        // An id written as a number (a view the code finds by a bare number) is that number.
        static int Id(XElement e) => ((string)e.Attribute(android + "id"))?.Split('/') is [_, var id]
            ? int.TryParse(id, out var number) ? number : (int)resource.GetNestedType("Id").GetField(id, Any).GetValue(null) : 0;

        static object Create(Type type, Context context, Android.Util.IAttributeSet attrs = null) => (attrs == null ? null : AttrsConstructor(type)) is ConstructorInfo inflated ? inflated.Invoke(new object[] { context, attrs })
            : type.GetConstructor(Any, null, new[] { typeof(Context) }, null) is ConstructorInfo ctor ? ctor.Invoke(new object[] { context })
            : AttrsConstructor(type).Invoke(new object[] { context, null });

        static ConstructorInfo AttrsConstructor(Type type) => type.GetConstructor(Any, null, new[] { typeof(Context), typeof(Android.Util.IAttributeSet) }, null);

        // A layout element's attributes, as a view's (Context, AttributeSet) constructor reads them.
        sealed class Attributes : Java.Lang.Object, Android.Util.IAttributeSet
        {
            readonly XElement element;
            internal Attributes(XElement element) => this.element = element;
            public float GetAttributeFloatValue(string @namespace, string attribute, float defaultValue) =>
                float.TryParse((string)element.Attribute(XName.Get(attribute, @namespace ?? "")), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, out var value) ? value : defaultValue;
        }

        // MenuInflater's default: Resources/menu/<name>.xml, each <item> by its android:id, an <item> holding a <menu> as a submenu,
        // an item naming app:actionViewClass with a new view of that class as its action view.
        public static void InflateMenu(int menuId, IMenu menu)
        {
            Load(Android.App.Application.Context);
            if (Named("Menu", menuId) is string name && File($"menu/{name}.xml") is XElement root)
                AddItems(root, menu);
        }

        static void AddItems(XElement e, IMenu menu)
        {
            foreach (var item in e.Elements("item"))
                if (item.Element("menu") is XElement sub) AddItems(sub, ((Menu)menu).AddSubMenu(0, Id(item), 0, null));
                else if (menu.Add(0, Id(item), 0, null) is IMenuItem added && (string)item.Attribute(app + "actionViewClass") is string viewClass)
                    added.ActionView = (View)Create(ViewType(viewClass), Android.App.Application.Context);
        }

        // PreferenceFragmentCompat's default: Resources/xml/<name>.xml, each element the AndroidX.Preference (or app) type of its name
        // with its android:key, android:fragment, android:title and android:summary (the app turns resource names into text),
        // android:entryValues (@array/ from values/arrays.xml) and android:defaultValue, an <intent> child (android:action,
        // android:targetClass) as its intent, groups holding their children; each is bound to the fragment's store (PreferenceManager).
        public static void InflatePreferences(AndroidX.Preference.PreferenceFragmentCompat fragment, int xmlId, string rootKey)
        {
            Load(fragment.Context);
            if (Named("Xml", xmlId) is string name && File($"xml/{name}.xml") is XElement root)
                fragment.PreferenceScreen = (AndroidX.Preference.PreferenceScreen)Preference(fragment, root);
        }

        static AndroidX.Preference.Preference Preference(AndroidX.Preference.PreferenceFragmentCompat fragment, XElement e)
        {
            var name = e.Name.LocalName;
            var p = (AndroidX.Preference.Preference)Create(ViewType(name.Contains('.') ? name : "androidx.preference." + name), fragment.Context);
            p.Key = (string)e.Attribute(android + "key");
            p.Fragment = (string)e.Attribute(android + "fragment");
            p.Title = (string)e.Attribute(android + "title");
            p.Summary = (string)e.Attribute(android + "summary");
            // A list's values are a string-array of values/arrays.xml; a default stands until a value is stored.
            if (((string)e.Attribute(android + "entryValues"))?.Split('/')[1] is string array)
            {
                var values = File("values/arrays.xml").Elements("string-array").Single(a => (string)a.Attribute("name") == array).Elements("item").Select(i => i.Value).ToArray();
                if (p is AndroidX.Preference.ListPreference list) list.EntryValues = values; else ((AndroidX.Preference.MultiSelectListPreference)p).EntryValues = values;
            }
            if ((string)e.Attribute(android + "defaultValue") is string value)
                if (p is AndroidX.Preference.SwitchPreference switchPreference) switchPreference.Checked = value == "true"; else ((AndroidX.Preference.ListPreference)p).Value = value;
            foreach (var child in e.Elements())
                if (child.Name.LocalName == "intent")
                {
                    p.Intent = new Intent((string)child.Attribute(android + "action"));
                    if ((string)child.Attribute(android + "targetClass") is string target)
                        p.Intent.SetComponent(new ComponentName((string)child.Attribute(android + "targetPackage") ?? fragment.Context.PackageName, target));
                }
                else ((AndroidX.Preference.PreferenceGroup)p).AddPreference(Preference(fragment, child));
            p.Attach(fragment.PreferenceManager);
            return p;
        }

        static View Build(Context context, XElement e)
        {
            if (e.Name.LocalName == "include")
                return Build(context, File($"layout/{((string)e.Attribute("layout")).Split('/')[1]}.xml"));
            var type = ViewType(e.Name.LocalName == "view" ? (string)e.Attribute("class") : e.Name.LocalName);
            var view = (View)Create(type, context, new Attributes(e));
            if (e.Attribute(android + "id") != null)
                view.Id = Id(e);
            if ((string)e.Attribute(android + "visibility") is string visibility)
                view.Visibility = visibility == "gone" ? ViewStates.Gone : visibility == "invisible" ? ViewStates.Invisible : ViewStates.Visible;
            if (view is Android.Widget.TextView text && (string)e.Attribute(android + "text") is string t)
                text.Text = t.StartsWith("@string/") ? File("values/strings.xml").Elements("string").First(s => (string)s.Attribute("name") == t[8..]).Value : t;
            if (view is ViewGroup group)
                foreach (var child in e.Elements())
                {
                    var v = Build(context, child);
                    v.LayoutParameters = new ViewGroup.LayoutParams(Size((string)child.Attribute(android + "layout_width")), Size((string)child.Attribute(android + "layout_height")));
                    group.AddView(v);
                }
            return view;
        }

        static int Size(string value) => value == "match_parent" || value == "fill_parent" ? ViewGroup.LayoutParams.MatchParent : ViewGroup.LayoutParams.WrapContent;

        // Short names are platform widgets; full names (androidx.*, com.google.android.material.*, the app's own views) match
        // the C# type of the same name, case aside.
        static Type ViewType(string name)
        {
            var names = name.Contains('.') ? new[] { name, name.StartsWith("com.") ? name[4..] : name }
                : new[] { "Android.Widget." + name, "Android.Views." + name, "Android.Webkit." + name };
            // A library view (a binding) may live in an assembly that the app references but has not loaded yet.
            foreach (var loadReferences in new[] { false, true })
            {
                if (loadReferences)
                    foreach (var asm in AppDomain.CurrentDomain.GetAssemblies())
                        foreach (var reference in asm.GetReferencedAssemblies())
                            try { Assembly.Load(reference); } catch (System.IO.IOException) { }
                foreach (var n in names)
                    foreach (var asm in AppDomain.CurrentDomain.GetAssemblies())
                        if (asm.GetType(n, false, true) is Type t)
                            return t;
            }
            throw new InvalidOperationException($"Error inflating class {name}");
        }
    }
}
