/*
 * Lets a preference screen pick sounds with the system ringtone picker for any preference whose
 * key starts with "TONE" in any letter case. A click stores the key in currentKey and launches the
 * picker preset with the currently saved URI; the result handler writes the picked URI to
 * SettingsDb under that key and asks ToneHelper to refresh the summary. Subclasses set isRingtone
 * to choose ringtone or notification sounds and supply toneHelper.
 */
using System;
using Android.Content;
using Android.Media;
using Android.OS;
using Android.Provider;
using Android.Runtime;
using AndroidX.Preference;
using Torrobex.Data;
using Preference = AndroidX.Preference.Preference;
using Uri = Android.Net.Uri;

namespace Torrobex.UI
{
    internal class RingtoneFragment : BasePreferenceFragment

    {
        /// <summary>
        /// Selects the sound type, the default URI and the fallback used when nothing is saved yet.
        /// </summary>
        protected bool isRingtone;
        /// <summary>
        /// Carries the clicked key from the click to the asynchronous picker result.
        /// </summary>
        private string currentKey;
        private readonly int REQUESTCODEALERTRINGTONE = 5000;
        protected ToneHelper toneHelper;

        public override bool OnPreferenceTreeClick(Preference preference)
        {
            if (!preference.Key.StartsWith("TONE", StringComparison.CurrentCultureIgnoreCase))
                return base.OnPreferenceTreeClick(preference);

            currentKey = preference.Key;

            Intent intent = new Intent(RingtoneManager.ActionRingtonePicker);

            // The picker extra takes an int, so the enum is converted.
            intent.PutExtra(RingtoneManager.ExtraRingtoneType, Convert.ToInt32(isRingtone ? RingtoneType.Ringtone : RingtoneType.Notification));
            intent.PutExtra(RingtoneManager.ExtraRingtoneShowDefault, true);
            intent.PutExtra(RingtoneManager.ExtraRingtoneShowSilent, true);
            intent.PutExtra(RingtoneManager.ExtraRingtoneDefaultUri, isRingtone ? Settings.System.DefaultRingtoneUri : Settings.System.DefaultNotificationUri);

            // Falls back to the system default of the chosen type when the key has no saved value.
            string sonidoActual = SettingsDb.GetGlobalStringValue(preference.Key, RingtoneManager.GetDefaultUri(isRingtone ? RingtoneType.Ringtone : RingtoneType.Notification).ToString());

            intent.PutExtra(RingtoneManager.ExtraRingtoneExistingUri, Uri.Parse(sonidoActual));

            StartActivityForResult(intent, REQUESTCODEALERTRINGTONE);
            return true;
        }

        public override void OnActivityResult(int requestCode, int resultCode, Intent data)
        {
            // Other request codes, and a null data intent such as a cancelled picker, go to the
            // base handler.
            if (requestCode != REQUESTCODEALERTRINGTONE || data == null)
            {
                base.OnActivityResult(requestCode, resultCode, data);
                return;
            }

            Uri uriTono = (Uri)data.GetParcelableExtra(RingtoneManager.ExtraRingtonePickedUri);

            // A null picked URI, as with the Silent entry, leaves the saved value and summary
            // unchanged.
            if (uriTono != null)
            {
                SettingsDb.SetGlobalStringValue(currentKey, uriTono.ToString());
                toneHelper?.ShowSelectedRingtone(currentKey);
            }
        }
    }

    /// <summary>
    /// Shows the title of the saved sound as a preference's summary on the given fragment.
    /// </summary>
    internal class ToneHelper
    {
        private readonly AndroidX.Preference.PreferenceFragmentCompat fragment;

        internal ToneHelper(AndroidX.Preference.PreferenceFragmentCompat Fragment)
        {
            fragment = Fragment;
        }

        internal void ShowSelectedRingtone(string Key)
        {
            // Falls back to the default ringtone when nothing is saved; ShowSelectedNotification
            // differs only in using the notification default.
            var sonidoActual = SettingsDb.GetGlobalStringValue(Key, RingtoneManager.GetDefaultUri(RingtoneType.Ringtone).ToString());
            Ringtone tono = RingtoneManager.GetRingtone(fragment.Activity, Uri.Parse(sonidoActual));
            // Key must match a preference on the fragment, or the summary assignment has no
            // target.
            Preference tonoPref = fragment.FindPreference(Key);
            tonoPref.Summary = tono.GetTitle(fragment.Activity);
        }

        internal void ShowSelectedNotification(string Key)
        {
            var sonidoActual = SettingsDb.GetGlobalStringValue(Key, RingtoneManager.GetDefaultUri(RingtoneType.Notification).ToString());
            Ringtone tono = RingtoneManager.GetRingtone(fragment.Activity, Uri.Parse(sonidoActual));
            Preference tonoPref = fragment.FindPreference(Key);
            tonoPref.Summary = tono.GetTitle(fragment.Activity);
        }
    }
}
