using System.IO;
using System.Reflection;

namespace Torrobex.Resources
{
    /// <summary>
    /// The files under Resources/Files, embedded as Torrobex.Resources.Files.&lt;file name&gt;.
    /// </summary>
    internal static class FileResources
    {
        private const string PREFIX = "Torrobex.Resources.Files.";

        /// <summary>
        /// Null when the assembly has no such file.
        /// </summary>
        internal static Stream GetEmbeddedResourceStream(Assembly assembly, string name)
        {
            return assembly.GetManifestResourceStream(PREFIX + name);
        }

        /// <summary>
        /// Empty when the assembly has no such file, so a page may leave out a part it doesn't use.
        /// </summary>
        internal static string GetEmbeddedResourceString(Assembly assembly, string name)
        {
            using Stream stream = GetEmbeddedResourceStream(assembly, name);
            if (stream == null) { return string.Empty; }
            using StreamReader reader = new StreamReader(stream);
            return reader.ReadToEnd();
        }

        internal static byte[] GetEmbeddedResourceBytes(Assembly assembly, string name)
        {
            using Stream stream = GetEmbeddedResourceStream(assembly, name);
            using MemoryStream memory = new MemoryStream();
            stream.CopyTo(memory);
            return memory.ToArray();
        }
    }
}
