// Stand-in for Cheeseknife (Com.Lilarcor.Cheeseknife), the view injection library: fills [InjectView] fields and properties by FindViewById.
using System;
using System.Reflection;
using Android.App;
using Android.Views;

namespace Com.Lilarcor.Cheeseknife
{
    [AttributeUsage(AttributeTargets.Field | AttributeTargets.Property)]
    public sealed class InjectView : Attribute
    {
        public InjectView(int resourceId) { ResourceId = resourceId; }
        public int ResourceId { get; }
    }

    public static class Cheeseknife
    {
        public static void Inject(Activity parent) => Inject(parent, id => parent.FindViewById(id));

        public static void Inject(object parent, View view) => Inject(parent, id => view.FindViewById(id));

        static void Inject(object parent, Func<int, View> find)
        {
            const BindingFlags all = BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic;
            for (var type = parent.GetType(); type != null; type = type.BaseType)
            {
                foreach (var field in type.GetFields(all | BindingFlags.DeclaredOnly))
                    if (field.GetCustomAttribute<InjectView>() is InjectView attr)
                        field.SetValue(parent, find(attr.ResourceId));
                foreach (var property in type.GetProperties(all | BindingFlags.DeclaredOnly))
                    if (property.GetCustomAttribute<InjectView>() is InjectView attr)
                        property.SetValue(parent, find(attr.ResourceId));
            }
        }
    }
}
