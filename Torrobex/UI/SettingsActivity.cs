/*
 * Hosts the settings screen, which shows one preference fragment at a time in a single container
 * and swaps in another when a preference names one. Fragments opened after the first are pushed
 * onto the back stack, so Back or the toolbar Home button leaves one level at a time and closes
 * the activity once the stack is empty. Fragments ask for shared preferences through this
 * activity, which returns a database-backed store with itself registered as the change listener,
 * so style-related keys raise a flag and reset colors. On close, the caller receives two flags
 * saying whether style or profile changed; a changed profile first sends a hello to all friends.
 */
using System;

using Android.Runtime;
using Android.App;
using Android.Content;
using Android.Content.PM;
using Android.OS;
using Android.Views;

using AndroidX.Activity;
using AndroidX.AppCompat.Widget;
using AndroidX.Preference;
using AndroidX.Fragment.App;
using AndroidX.Lifecycle;
using Torrobex.Preferences;
using Torrobex.Common;

using static Torrobex.Data.SettingsDb;
using static Torrobex.Data.AccountsDb;
using static Torrobex.Shared.Globals;
using ActivityResult = TheArtOfDev.Edmodo.Cropper.CropImage.ActivityResult;

namespace Torrobex.UI
{
    [Register("b.e")]
    [Activity(Label = "@string/my_name", ScreenOrientation = ScreenOrientation.Portrait)]
    internal class SettingsActivity : BaseActivity, PreferenceFragmentCompat.IOnPreferenceStartFragmentCallback, ISharedPreferencesOnSharedPreferenceChangeListener
    {
        /// <summary>
        /// Assigned in OnCreate before any fragment is loaded, because LoadSettingsFragment and the
        /// back-stack handler both write its title.
        /// </summary>
        private Toolbar toolbar;

        /// <summary>
        /// Registered with enabled set to true, so it intercepts every back press for the life of
        /// the activity instead of letting the system finish it.
        /// </summary>
        private class BackPressed : OnBackPressedCallback
        {
            private readonly SettingsActivity activity;

            public BackPressed(SettingsActivity activity) : base(true)
            {
                this.activity = activity;
            }

            public override void HandleOnBackPressed()
            {
                if (activity.SupportFragmentManager.BackStackEntryCount > 0)
                {
                    // Pops synchronously; when this empties the stack,
                    // SupportFragmentManagerBackStackChanged restores the root title.
                    activity.SupportFragmentManager.PopBackStackImmediate();
                    return;
                }

                activity.CloseSettings();
            }
        }

        /// <summary>
        /// Set by OnSharedPreferenceChanged and only read when the result intent is built in
        /// CloseSettings.
        /// </summary>
        private bool styleChanged;
        /// <summary>
        /// Set by ProfileChanged, which a fragment calls; it decides whether CloseSettings sends
        /// the hello.
        /// </summary>
        private bool profileChanged;
        /// <summary>
        /// The last fragment created by LoadSettingsFragment; OnActivityResult checks its type to
        /// decide where a crop result goes.
        /// </summary>
        private AndroidX.Fragment.App.Fragment preference;

        private void CloseSettings()
        {
            // Sent once at close rather than on each edit, so several profile changes in one
            // session produce a single hello.
            if (profileChanged)
                Client.SendHelloToAllFriends("");

            var resultIntent = new Intent();
            resultIntent.PutExtra(ActivityConsts.STYLECHANGED, styleChanged);
            resultIntent.PutExtra(ActivityConsts.PROFILECHANGED, profileChanged);
            SetResult(Result.Ok, resultIntent);
            Finish();
        }

        /// <summary>
        /// Maps a fragment name to a new fragment and its toolbar title; any unlisted name,
        /// including null from a missing intent extra, falls through to HeadersFragment. The first
        /// fragment is added without a back-stack entry, and each later one replaces it and is
        /// pushed under its name, which is what lets Back return to the previous level.
        /// </summary>
        private bool LoadSettingsFragment(string Fragment)
        {
            string title;

            switch (Fragment)
            {
                case "HelpFragment":
                    title = Torrobex.Resources.Strings.PreferencesResources.HeaderHelp;
                    preference = new HelpFragment();
                    break;

                case "SecurityFragment":
                    title = Torrobex.Resources.Strings.PreferencesResources.HeaderSecurity;
                    preference = new SecurityFragment();
                    break;

                case "CallsFragment":
                    title = Torrobex.Resources.Strings.PreferencesResources.HeaderCalls;
                    preference = new CallsFragment();
                    break;

                case "CommonFragment":
                    title = Torrobex.Resources.Strings.PreferencesResources.HeaderCommon;
                    preference = new CommonFragment();
                    break;

                case "ConversationsFragment":
                    title = Torrobex.Resources.Strings.PreferencesResources.HeaderConversations;
                    preference = new ConversationsFragment();
                    break;

                case "NotificationsFragment":
                    title = Torrobex.Resources.Strings.PreferencesResources.HeaderNotifications;
                    preference = new NotificationsFragment();
                    break;

                case "ProfileSettingsFragment":
                    title = Torrobex.Resources.Strings.PreferencesResources.HeaderProfile;
                    preference = new ProfileSettingsFragment();
                    break;

                default:    // "HeadersFragment"
                    title = Torrobex.Resources.Strings.PreferencesResources.HandleSettings;
                    preference = new HeadersFragment();
                    break;
            }

            // should never happen
            if (preference == null)
                return false;

            // Insert or switch preferences for the corresponding fragment
            if (SupportFragmentManager.Fragments.Count == 0)
                SupportFragmentManager.BeginTransaction()
                    .Add(Resource.Id.container, preference).Commit();
            else
                SupportFragmentManager.BeginTransaction()
                    .Replace(Resource.Id.container, preference)
                    .AddToBackStack(Fragment).Commit();

            // Only set here for the new fragment; on a pop, the title changes again only when the
            // stack becomes empty.
            toolbar.Title = title;
            return true;
        }

        protected override void OnCreate(Bundle savedInstanceState)
        {
            // Set the options page theme
            var themeHelper = new ThemeHelper();
            SetTheme(themeHelper.GetSettingsTheme());
            themeHelper.SetTaskDescription(this, false);
            themeHelper.SetUnThemedStatusNavBarColor(this, false);

            // Runs after the theme is applied, because the theme has to be set before the base
            // class creates the window.
            base.OnCreate(savedInstanceState, false, false);

            // Called when the user presses the back button
            OnBackPressedDispatcher.AddCallback(this, new BackPressed(this));

            // Set the top level window layout
            SetContentView(Resource.Layout.settings_activity);

            // Setup the toolbar.
            toolbar = SetToolBar(true, false, false);
            toolbar.Title = Torrobex.Resources.Strings.PreferencesResources.HandleSettings;
            SupportFragmentManager.BackStackChanged += SupportFragmentManagerBackStackChanged;

            // load the preference fragment only once, not on every configuration change
            if (savedInstanceState == null)
            {
                // Display the fragment
                string fragment = Intent.GetStringExtra(ActivityConsts.EXTRASHOWFRAGMENT);
                // Skipped when restoring state, since the fragment manager re-creates its own
                // fragments then.
                LoadSettingsFragment(fragment);
            }
        }

        /// <summary>
        /// Ignores the mode and hands each caller a new DBPreference for the given name,
        /// registering this activity as its listener each time.
        /// </summary>
        public override ISharedPreferences GetSharedPreferences(string name, FileCreationMode mode)
        {
            var pref = new DBPreference(name, "");
            pref.RegisterOnSharedPreferenceChangeListener(this);
            return pref;
        }

        internal void ProfileChanged()
        {
            profileChanged = true;
            // Reloads the current user from the accounts store by its id, so later code sees the
            // edited profile.
            User = GetAccountProfile(User.Id);
        }

        public void OnSharedPreferenceChanged(ISharedPreferences sharedPreferences, string key)
        {
            // Only these four keys change appearance; every other key leaves the style flag and
            // colors untouched.
            if (key == APPSTYLE || key == APPCOLOR || key == SINGLECOLOR || key == USEPROFILEIMAGE)
            {
                styleChanged = true;
                AndroidHelper.ResetColors();
            }
        }

        private void SupportFragmentManagerBackStackChanged(object sender, EventArgs e)
        {
            if (SupportFragmentManager.BackStackEntryCount == 0)
                toolbar.Title = Torrobex.Resources.Strings.PreferencesResources.HandleSettings;
        }

        public bool OnPreferenceStartFragment(PreferenceFragmentCompat caller, Preference pref)
        {
            // pref.Fragment holds the fragment name given on the preference, so a header entry
            // "SecurityFragment" opens SecurityFragment.
            return LoadSettingsFragment(pref.Fragment);
        }

        protected override void OnActivityResult(int requestCode, Result resultCode, Intent data)
        {
            base.OnActivityResult(requestCode, resultCode, data);

            // Acts only on an OK result with request code 203, and only while the profile fragment
            // is the current one; the data is read as a crop result and its Uri passed on.
            if (resultCode == Result.Ok && requestCode == 203)
            {
                if (preference is ProfileSettingsFragment pref)
                {
                    ActivityResult result = TheArtOfDev.Edmodo.Cropper.CropImage.GetActivityResult(data);
                    pref.SetProfileBackground(result.Uri);
                }
            }
        }

        public override bool OnOptionsItemSelected(IMenuItem item)
        {
            if (item.ItemId == Android.Resource.Id.Home)
            {
                // Called when the user presses the back HOME button: leave a nested
                // fragment first, otherwise close the settings.
                if (SupportFragmentManager.BackStackEntryCount > 0)
                {
                    // Unlike the back callback, this pop is queued rather than run immediately.
                    SupportFragmentManager.PopBackStack();
                }
                else
                {
                    // closes the options activity
                    CloseSettings();
                }
                // Returning true marks Home as handled, so the base class does not also process
                // it.
                return true;
            }
            return base.OnOptionsItemSelected(item);
        }
    }
}
