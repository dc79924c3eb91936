/*
 * Builds HTML page strings for web views from embedded resources and caches them in a static
 * dictionary. The first request for an uncached page also loads the fourteen shared script and
 * stylesheet assets into the same dictionary. It then reads the page template and replaces its
 * placeholder tokens with the asset text and the Android asset base path. Each page is built once;
 * later reads of Map, Edit, Post, Picker or Test return the cached string.
 */
using System.Collections.Generic;
using System.Reflection;
using Torrobex.Resources;

namespace Torrobex.Shared
{
    /// <summary>
    /// Resource loader
    /// </summary>
    internal static class ResourceLoader
    {
        /// <summary>
        /// These file names serve both as dictionary keys and as the embedded resource names passed
        /// to FileResources.
        /// </summary>
        private static readonly string MAPHTML = "map.html";
        private static readonly string EMOJICSS = "emoji.css";
        private static readonly string EMOJIJS1 = "config.js";
        private static readonly string EDITHTML = "edit.html";
        private static readonly string POSTHTML = "post.html";
        private static readonly string TESTHTML = "test.html";
        private static readonly string MAPSJS = "maps.min.js";
        private static readonly string JQUERY = "jquery.min.js";
        private static readonly string MAPSCSS = "maps.min.css";
        private static readonly string POSTSJS = "posts.min.js";
        private static readonly string POSTSCSS = "posts.min.css";
        private static readonly string PICKERHTML = "picker.html";
        private static readonly string EMOJIJS2 = "tam-emoji.min.js";
        private static readonly string BOOTSTRAPCSS = "bootstrap.min.css";
        private static readonly string SUMMERNOTEJS = "summernote.min.js";
        private static readonly string SUMMERNOTECSS = "summernote.min.css";
        /// <summary>
        /// Holds both the raw asset texts and the finished pages in one map, keyed by file name.
        /// </summary>
        private static readonly Dictionary<string, string> resources = new Dictionary<string, string>();
        private static readonly string BOOTSTRAPJS = "bootstrap.bundle.min.js";
        private static readonly string SUMMERNOTEBSJS = "summernote-bs4.min.js";
        private static readonly string SUMMERNOTEBSCSS = "summernote-bs4.min.css";

        private static string GetResourceString(string Filename)
        {
            // A page name already present is returned as built. Otherwise every asset check below
            // runs, and each loads its file only if it is not cached yet, so every asset is read
            // once across all pages.
            if (!resources.ContainsKey(Filename))
            {
                if (!resources.ContainsKey(EMOJICSS))
                    resources.Add(EMOJICSS, FileResources.GetEmbeddedResourceString(Assembly.GetAssembly(typeof(FileResources)), EMOJICSS));

                if (!resources.ContainsKey(EMOJIJS1))
                    resources.Add(EMOJIJS1, FileResources.GetEmbeddedResourceString(Assembly.GetAssembly(typeof(FileResources)), EMOJIJS1));

                if (!resources.ContainsKey(EMOJIJS2))
                    resources.Add(EMOJIJS2, FileResources.GetEmbeddedResourceString(Assembly.GetAssembly(typeof(FileResources)), EMOJIJS2));

                if (!resources.ContainsKey(MAPSJS))
                    resources.Add(MAPSJS, FileResources.GetEmbeddedResourceString(Assembly.GetAssembly(typeof(FileResources)), MAPSJS));

                if (!resources.ContainsKey(MAPSCSS))
                    resources.Add(MAPSCSS, FileResources.GetEmbeddedResourceString(Assembly.GetAssembly(typeof(FileResources)), MAPSCSS));

                if (!resources.ContainsKey(POSTSJS))
                    resources.Add(POSTSJS, FileResources.GetEmbeddedResourceString(Assembly.GetAssembly(typeof(FileResources)), POSTSJS));

                if (!resources.ContainsKey(POSTSCSS))
                    resources.Add(POSTSCSS, FileResources.GetEmbeddedResourceString(Assembly.GetAssembly(typeof(FileResources)), POSTSCSS));

                if (!resources.ContainsKey(JQUERY))
                    resources.Add(JQUERY, FileResources.GetEmbeddedResourceString(Assembly.GetAssembly(typeof(FileResources)), JQUERY));

                if (!resources.ContainsKey(SUMMERNOTEJS))
                    resources.Add(SUMMERNOTEJS, FileResources.GetEmbeddedResourceString(Assembly.GetAssembly(typeof(FileResources)), SUMMERNOTEJS));

                if (!resources.ContainsKey(SUMMERNOTECSS))
                    resources.Add(SUMMERNOTECSS, FileResources.GetEmbeddedResourceString(Assembly.GetAssembly(typeof(FileResources)), SUMMERNOTECSS));

                if (!resources.ContainsKey(SUMMERNOTEBSJS))
                    resources.Add(SUMMERNOTEBSJS, FileResources.GetEmbeddedResourceString(Assembly.GetAssembly(typeof(FileResources)), SUMMERNOTEBSJS));

                if (!resources.ContainsKey(SUMMERNOTEBSCSS))
                    resources.Add(SUMMERNOTEBSCSS, FileResources.GetEmbeddedResourceString(Assembly.GetAssembly(typeof(FileResources)), SUMMERNOTEBSCSS));

                if (!resources.ContainsKey(BOOTSTRAPJS))
                    resources.Add(BOOTSTRAPJS, FileResources.GetEmbeddedResourceString(Assembly.GetAssembly(typeof(FileResources)), BOOTSTRAPJS));

                if (!resources.ContainsKey(BOOTSTRAPCSS))
                    resources.Add(BOOTSTRAPCSS, FileResources.GetEmbeddedResourceString(Assembly.GetAssembly(typeof(FileResources)), BOOTSTRAPCSS));

                // All reads use the assembly that defines FileResources, so templates and assets
                // must be embedded there.
                var resource = FileResources.GetEmbeddedResourceString(Assembly.GetAssembly(typeof(FileResources)), Filename);

                // The replacements run in this order over the growing string. Base path tokens go
                // first, so any base path token inside an inserted asset is left untouched. A
                // later token that appears inside earlier inserted asset text would also be
                // replaced.
                resource = resource.Replace("%BASEPATHFULL%", BasePath())
                    .Replace("%BASEPATH%", BasePath(false))
                    .Replace("%MAPSJS%", resources[MAPSJS])
                    .Replace("%JQUERY%", resources[JQUERY])
                    .Replace("%MAPSCSS%", resources[MAPSCSS])
                    .Replace("%POSTSJS%", resources[POSTSJS])
                    .Replace("%EMOJIJS1%", resources[EMOJIJS1])
                    .Replace("%EMOJIJS2%", resources[EMOJIJS2])
                    .Replace("%EMOJICSS%", resources[EMOJICSS])
                    .Replace("%POSTSCSS%", resources[POSTSCSS])
                    .Replace("%BOOTSTRAPJS%", resources[BOOTSTRAPJS])
                    .Replace("%BOOTSTRAPCSS%", resources[BOOTSTRAPCSS])
                    .Replace("%SUMMERNOTEJS%", resources[SUMMERNOTEJS])
                    .Replace("%SUMMERNOTECSS%", resources[SUMMERNOTECSS])
                    .Replace("%SUMMERNOTEBSJS%", resources[SUMMERNOTEBSJS])
                    .Replace("%SUMMERNOTEBSCSS%", resources[SUMMERNOTEBSCSS]);

                // Stored after substitution, so the finished page is cached rather than the raw
                // template.
                resources.Add(Filename, resource);
            }

            return resources[Filename];
        }

        internal static string BasePath(bool WithEndingSlash = true)
        {
            var endingStr = string.Empty;
            endingStr = "file:///android_asset";
            if (WithEndingSlash)
                endingStr += "/";

            return endingStr;
        }

        /// <summary>
        /// Each page property builds its page on first access and returns the cached text
        /// afterwards.
        /// </summary>
        public static string Map => GetResourceString(MAPHTML);
        public static string Edit => GetResourceString(EDITHTML);
        public static string Post => GetResourceString(POSTHTML);
        public static string Picker => GetResourceString(PICKERHTML);
        public static string Test => GetResourceString(TESTHTML);
    }
}
