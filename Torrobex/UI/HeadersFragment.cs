using Android.OS;

using Torrobex.Shared;

namespace Torrobex.UI
{
    /// <summary>
    /// Settings menu headers, with the layout chosen by theme.
    /// </summary>
    internal class HeadersFragment : BasePreferenceFragment
    {
        // Create the fragment preferences
        public override void OnCreatePreferences(Bundle savedInstanceState, string rootKey)
        {
            // Set the headers xml layout source
            if (ThemeHelper.IsDarkBack && ThemeHelper.BackTheme != ThemeHelper.BackColors.Modern)
                AddPreferencesFromResource(Resource.Xml.headers_dark);
            else
                AddPreferencesFromResource(Resource.Xml.headers_light);

            // Update the language strings
            SetLanguagesStrings(PreferenceScreen);
        }
    }
}
