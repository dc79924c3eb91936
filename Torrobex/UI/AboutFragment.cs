/*
 * Shows a read-only profile screen for the friend held by the hosting CommActivity. OnCreateView
 * inflates the layout and injects the views. OnViewStateRestored then sets up the map web view and
 * icons and starts ShowDetails. ShowDetails loads the stored profile JSON, writes each field
 * through SetLabel and, when there is an address and a network, splices a script call escaped by
 * JsString into the map page.
 */
#region - - - - - - - - - - - - - Classes - - - - - - - - - - - - -

using System;
using Android.Graphics.Drawables;
using Android.OS;
using Android.Views;
using Android.Widget;

using Torrobex.Auth;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Json;
using Torrobex.Common;
using Torrobex.Resources.Strings;
using Torrobex.Shared;

using Com.Lilarcor.Cheeseknife;
using Com.Elretia.Typeface;

#endregion

namespace Torrobex.UI
{
    internal class AboutFragment : BaseFragment
    {
        #region - - - - - - - - - - - - - UI Items - - - - - - - - - - - - -

        #region - - - - - - - - - - - - - About - - - - - - - - - - - - -

        /// <summary>
        /// These fields are assigned by Cheeseknife.Inject in OnCreateView rather than by a
        /// constructor, so they are null until the view exists.
        /// </summary>
        [InjectView(Resource.Id.lblAddress)] readonly TextView lblAddress;
        [InjectView(Resource.Id.lblBirthday)] readonly TextView lblBirthday;
        [InjectView(Resource.Id.lblEMail)] readonly TextView lblEmail;
        [InjectView(Resource.Id.lblHomepage)] readonly TextView lblHomepage;
        [InjectView(Resource.Id.lblPhone)] readonly TextView lblPhone;
        [InjectView(Resource.Id.lblInterests)] readonly TextView lblHobbys;
        [InjectView(Resource.Id.lblMusic)] readonly TextView lblMusic;
        [InjectView(Resource.Id.lblThisAndThat)] readonly TextView lblThisAndThat;

        [InjectView(Resource.Id.imgAddress)] readonly ImageView imgAddress;
        [InjectView(Resource.Id.imgBirthday)] readonly ImageView imgBirthday;
        [InjectView(Resource.Id.imgEmail)] readonly ImageView imgEmail;
        [InjectView(Resource.Id.imgHomepage)] readonly ImageView imgHomepage;
        [InjectView(Resource.Id.imgPhone)] readonly ImageView imgPhone;
        [InjectView(Resource.Id.imgInterests)] readonly ImageView imgHobbys;
        [InjectView(Resource.Id.imgMusic)] readonly ImageView imgMusic;
        [InjectView(Resource.Id.imgThisAndThat)] readonly ImageView imgThisAndThat;

        /// <summary>
        /// ShowDetails only ever sets this container visible, so without an address or a network it
        /// keeps the visibility the layout gives it.
        /// </summary>
        [InjectView(Resource.Id.ctMap)] readonly LinearLayout mapAddress;

        [InjectView(Resource.Id.webViewMap)] readonly NestedScrollWebView MapView;

        private void SetLabel(TextView Text, string Value)
        {
            // A null, empty or whitespace value shows the bracketed NotSpecified placeholder; any
            // other value is shown unchanged.
            Text.Text = string.IsNullOrWhiteSpace(Value) ? "- " + ProfilesResources.NotSpecified + " -" : Value;
        }

        #endregion

        #endregion

        #region - - - - - - - - - - - - - Constructors - - - - - - - - - - - - -

        public AboutFragment() : base() { }
        internal AboutFragment(string Name) : base(Name) { }

        #endregion

        #region - - - - - - - - - - - - - Events - - - - - - - - - - - - -

        public override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);
        }

        public override View OnCreateView(LayoutInflater inflater, ViewGroup container, Bundle savedInstanceState)
        {
            View view = inflater.Inflate(Resource.Layout.about, container, false);

            Cheeseknife.Inject(this, view);

            return view;
        }

        public override void OnViewStateRestored(Bundle savedInstanceState)
        {
            base.OnViewStateRestored(savedInstanceState);

            // This runs after injection, so MapView exists, and it must come before ShowDetails,
            // which may load HTML into it.
            WebViewHelper.ConfigureWebView(MapView, new MapWebViewClient(Activity), null);

            imgEmail.SetImageDrawable(IconHelper.Drawable(Activity, Ionicons.Icon.IonIosEmailOutline, 0, IconHelper.GetColor(), 0));
            imgHomepage.SetImageDrawable(IconHelper.Drawable(Activity, Ionicons.Icon.IonIosHomeOutline, 0, IconHelper.GetColor(), 0));
            imgBirthday.SetImageDrawable(IconHelper.Drawable(Activity, Ionicons.Icon.IonIosCalendarOutline, 0, IconHelper.GetColor(), 0));
            imgPhone.SetImageDrawable(IconHelper.Drawable(Activity, Ionicons.Icon.IonIosTelephoneOutline, 0, IconHelper.GetColor(), 0));
            imgAddress.SetImageDrawable(IconHelper.Drawable(Activity, Ionicons.Icon.IonIosLocationOutline, 0, IconHelper.GetColor(), 0));
            imgHobbys.SetImageDrawable(IconHelper.Drawable(Activity, Ionicons.Icon.IonIosHeartOutline, 0, IconHelper.GetColor(), 0));
            imgMusic.SetImageDrawable(IconHelper.Drawable(Activity, Ionicons.Icon.IonIosRecordingOutline, 0, IconHelper.GetColor(), 0));
            imgThisAndThat.SetImageDrawable(IconHelper.Drawable(Activity, Ionicons.Icon.IonAndroidStarOutline, 0, IconHelper.GetColor(), 0));

            // The call is not awaited because ShowDetails is async void, so labels fill in after
            // this method has returned.
            ShowDetails();
        }

        #endregion

        #region - - - - - - - - - - - - - Data - - - - - - - - - - - - -

        /// <summary>
        /// Prepares a value for a single-quoted JavaScript string literal. Backslash, both quotes,
        /// angle brackets, ampersand, control characters below space and the two Unicode line
        /// separators become backslash-u escapes with four lowercase hex digits, so '&lt;' becomes
        /// u003c after the backslash. Other characters pass through, and null or empty input gives
        /// an empty string.
        /// </summary>
        private static string JsString(string Value)
        {
            if (string.IsNullOrEmpty(Value)) return string.Empty;

            var sb = new System.Text.StringBuilder(Value.Length);

            foreach (char c in Value)
            {
                if (c == '\\' || c == '\'' || c == '"' || c == '<' || c == '>' || c == '&' || c < ' ' || c == '\u2028' || c == '\u2029')
                {
                    sb.Append("\\u").Append(((int)c).ToString("x4"));
                }
                else
                {
                    sb.Append(c);
                }
            }

            return sb.ToString();
        }

        /// <summary>
        /// Needs Globals.User, and needs Activity to be a CommActivity with Friend set. Being async
        /// void, it cannot pass a failure after the await back to a caller.
        /// </summary>
        internal async void ShowDetails()
        {
            string jsonString = await FriendsDb.GetFriendProfileDetails(Globals.User.Id, ((CommActivity)Activity).Friend.Id);

            // Blank JSON yields a default ProfileDetails instead of a parse, so the labels take
            // their placeholder path.
            ProfileDetails _profileDetails = string.IsNullOrWhiteSpace(jsonString) ? new ProfileDetails() : JsonHelper.ConvertToObject<ProfileDetails>(jsonString);

            SetLabel(lblHomepage, _profileDetails.Homepage);
            SetLabel(lblEmail, _profileDetails.Email);

            // Birthday holds DateTime ticks, and 0 means unset. Any other value is formatted as a
            // short date in the current culture.
            if (_profileDetails.Birthday == 0)
            {
                SetLabel(lblBirthday, string.Empty);
            }
            else
            {
                DateTime DtBirthday = new DateTime(_profileDetails.Birthday);

                lblBirthday.Text = DtBirthday.ToShortDateString();
            }

            // The two numbers are joined with CRLF only when both are present. Phone1 "111" with
            // Phone2 "222" gives two lines; an empty Phone1 gives just "222".
            string Phones = _profileDetails.Phone1;

            if (!string.IsNullOrWhiteSpace(_profileDetails.Phone2))
            {
                if (!string.IsNullOrWhiteSpace(Phones))
                {
                    Phones += "\r\n";
                }

                Phones += _profileDetails.Phone2;
            }

            SetLabel(lblPhone, Phones);
            SetLabel(lblAddress, _profileDetails.Address);

            if (!string.IsNullOrWhiteSpace(_profileDetails.Address) && NetworkManager.IsNetworkConnected)
            {
                mapAddress.Visibility = ViewStates.Visible;

                var _profile = ((CommActivity)Activity).Friend;

                // Replaces the %RUNSCRIPT% marker in the map template with LoadAddress(address,
                // name, picture), each argument escaped by JsString. Apostrophes in the name are
                // first replaced with %27, so they reach the page URL-encoded.
                string HTML = ResourceLoader.Map.Replace("%RUNSCRIPT%", "LoadAddress('" + JsString(_profileDetails.GetMapAddress()) + "', '" + JsString(_profile.Name.Replace("'", "%27")) + "', '" + JsString(_profile.Picture) + "');");

                WebViewHelper.LoadDatas(MapView, HTML, true);
            }

            SetLabel(lblHobbys, _profileDetails.Hobbys);
            SetLabel(lblMusic, _profileDetails.Music);
            SetLabel(lblThisAndThat, _profileDetails.ThisAndThat);
        }

        #endregion
    }
}
