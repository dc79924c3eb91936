using System.Resources;
using System.Runtime.CompilerServices;

namespace Torrobex.Resources.Strings {
    // A .resx file's strongly typed class: each property reads the string of its own name.
    public abstract class StringResources<T> {
        private static ResourceManager resourceMan;

        public static ResourceManager ResourceManager => resourceMan ??= new ResourceManager(typeof(T).FullName, typeof(T).Assembly);

        protected static string Get([CallerMemberName] string name = null) => ResourceManager.GetString(name);
    }
}
