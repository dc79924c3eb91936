/*
 * Reads platform and app details through Xamarin.Essentials and the Android context. OSName,
 * Version and AppName are cached after the first non-blank read. CacheDir and AppFolder are
 * fetched anew on every access.
 */
using System;
using System.IO;
using Xamarin.Essentials;

namespace Torrobex.Shared
{
    internal static class PlatformHelper
    {
        private static string osName = string.Empty;
        internal static string OSName
        {
            get
            {
                // Joins the platform name and version string with a space.
                if (string.IsNullOrWhiteSpace(osName))
                    osName = $"{DeviceInfo.Platform} {DeviceInfo.VersionString}";

                return osName;
            }
        }

        private static string version = string.Empty;
        internal static string Version
        {
            get
            {
                if (string.IsNullOrWhiteSpace(version))
                    version = AppInfo.VersionString;

                return version;
            }
        }

        private static string appName = string.Empty;
        internal static string AppName
        {
            get
            {
                if (string.IsNullOrWhiteSpace(appName))
                    appName = AppInfo.Name;

                return appName;
            }
        }

        internal static string CacheDir => FileSystem.CacheDirectory;

        internal static string AppFolder
        {
            get
            {
                var folder = string.Empty;
                folder = Android.App.Application.Context.GetExternalFilesDir(string.Empty).AbsolutePath;
                // Ensures a trailing separator so callers can append file names directly; for
                // example, /data/files becomes /data/files/. An empty path is returned without
                // one.
                if (!string.IsNullOrWhiteSpace(folder) && !folder.EndsWith(Path.DirectorySeparatorChar.ToString(), StringComparison.Ordinal))
                    folder += Path.DirectorySeparatorChar;

                return folder;
            }
        }
    }
}
