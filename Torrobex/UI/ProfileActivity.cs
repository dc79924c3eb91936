/*
 * Loads the signed-in user's profile details, shows them in editable fields and writes them back
 * on save. OnCreate injects the views, sets the hints, wires the save button and the birthday
 * field, then starts the unawaited load that fills Profile. Edits are collected in that Profile
 * object. The birthday arrives through the date picker callback OnDateSet, while SaveClick copies
 * in the text fields before the whole object is stored and the activity closes. Birthday is kept
 * as DateTime ticks, with 0 meaning no date.
 */
using Android.App;
using Android.Content.PM;
using Android.Views;
using Android.Views.InputMethods;
using Android.Widget;
using AndroidX.AppCompat.Widget;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Com.Lilarcor.Cheeseknife;
using Google.Android.Material.TextField;
using System;
using Android.Runtime;

namespace Torrobex.UI
{
    [Register("b.r"), Activity(Label = "@string/my_name", ScreenOrientation = ScreenOrientation.Portrait)]
    internal class ProfileActivity : ProfActivity, DatePickerDialog.IOnDateSetListener
    {
        # pragma warning disable 0169,0649
        [InjectView(Resource.Id.btnSave)]
        readonly AppCompatButton btnSave;

        [InjectView(Resource.Id.edtEmail)]
        readonly TextInputEditText edtEmail;

        [InjectView(Resource.Id.edtMusic)]
        readonly TextInputEditText edtMusic;

        [InjectView(Resource.Id.edtHobbys)]
        readonly TextInputEditText edtHobbys;

        [InjectView(Resource.Id.edtPhone1)]
        readonly TextInputEditText edtPhone1;

        [InjectView(Resource.Id.edtPhone2)]
        readonly TextInputEditText edtPhone2;

        [InjectView(Resource.Id.edtAddress)]
        readonly TextInputEditText edtAddress;

        [InjectView(Resource.Id.edtBirthday)]
        readonly TextInputEditText edtBirthday;

        [InjectView(Resource.Id.edtHomepage)]
        readonly TextInputEditText edtHomepage;

        [InjectView(Resource.Id.edtThisAndThat)]
        readonly TextInputEditText edtThisAndThat;
        #pragma warning restore

        /// <summary>
        /// Holds the field that had focus when saving began; it is used only to hide the keyboard.
        /// </summary>
        EditText focusedText;
        ProfileDetails Profile;

        /// <summary>
        /// Records the field if it held focus, then clears that focus. SaveClick sets focusedText
        /// to null first so that only the current focus counts.
        /// </summary>
        void ClearInput(EditText Input)
        {
            if (Input.HasFocus)
                focusedText = Input;
            Input.ClearFocus();
        }
        
        /// <summary>
        /// Runs without awaiting from OnCreate, so Profile stays null until the load finishes; Save
        /// and the birthday picker do nothing before then.
        /// </summary>
        async void ShowProfile()
        {
            Profile = await AccountsDb.GetProfileDetails(Globals.User.Id);
            edtEmail.Text = Profile.Email;
            edtMusic.Text = Profile.Music;
            edtHobbys.Text = Profile.Hobbys;
            edtPhone1.Text = Profile.Phone1;
            edtPhone2.Text = Profile.Phone2;
            edtAddress.Text = Profile.Address;
            edtHomepage.Text = Profile.Homepage;
            edtThisAndThat.Text = Profile.ThisAndThat;
            // Zero ticks means no birthday is set, so the field stays empty and shows its hint.
            if (Profile.Birthday != 0)
            {
                var date = new DateTime(Profile.Birthday);
                edtBirthday.Text = date.ToShortDateString();
            }
        }
        async void SaveClick(object? sender, EventArgs e)
        {
            if (Profile == null)
                return;
            Profile.Email = edtEmail.Text;
            Profile.Music = edtMusic.Text;
            Profile.Hobbys = edtHobbys.Text;
            Profile.Phone1 = edtPhone1.Text;
            Profile.Phone2 = edtPhone2.Text;
            // Only the address is trimmed; every other field is stored exactly as typed.
            String address = edtAddress.Text;
            if (!string.IsNullOrWhiteSpace(address))
                address = address.Trim();
            Profile.Address = address;
            Profile.Homepage = edtHomepage.Text;
            Profile.ThisAndThat = edtThisAndThat.Text;

            focusedText = null;
            ClearInput(edtEmail);
            ClearInput(edtMusic);
            ClearInput(edtHobbys);
            ClearInput(edtPhone1);
            ClearInput(edtPhone2);
            ClearInput(edtAddress);
            ClearInput(edtHomepage);
            ClearInput(edtThisAndThat);
            // Hides the keyboard through the window token of the field that had focus.
            if (focusedText != null)
            {
                InputMethodManager imm = (InputMethodManager)GetSystemService(InputMethodService);
                imm.HideSoftInputFromWindow(focusedText.WindowToken, HideSoftInputFlags.None);
            }
            bool saved = await AccountsDb.SetProfileDetails(Globals.User.Id, Profile);
            // The activity closes whether or not the save succeeded; the confirmation appears only
            // when it did.
            if (saved)
                MessagesHelper.ShowSaved();
            this.Finish();
        }

        void ShowDatePicker()
        {
            if (Profile == null)
                return;
            DatePickerDialog dpd;
            // DatePickerDialog takes zero-based months, so a stored March (Month 3) is passed as
            // 2.
            DateTime date = Profile.Birthday == 0 ? DateTime.Today : new DateTime(Profile.Birthday);
            // The black background theme gets its own dialog style, while other backgrounds use
            // the default dialog theme.
            if (ThemeHelper.BackTheme != ThemeHelper.BackColors.Black)
                dpd = new DatePickerDialog(this, this, date.Year, date.Month - 1, date.Day);
            else
                dpd = new DatePickerDialog(this, Resource.Style.DatePickerStyle, this, date.Year, date.Month - 1, date.Day);
            dpd.Show();
        }

        /// <summary>
        /// Both focus gain and Click open the picker, so it appears whether the field first
        /// receives focus or is tapped while already focused.
        /// </summary>
        void BirthdayFocusChange(object? sender, View.FocusChangeEventArgs e)
        {
            if (e.HasFocus)
                ShowDatePicker();
        }
        void BirthdayClick(object? sender, EventArgs e)
        {
            ShowDatePicker();
        }

        protected override void OnCreate(Android.OS.Bundle? savedInstanceState)
        {
            base.OnCreate(savedInstanceState, true, true);
            SetContentView(Resource.Layout.profile);
            Cheeseknife.Inject(this);
            this.SetToolBar(true, false, true);
            MessageHelper messages = new MessageHelper(this, true);
            messages.ShowMessage(ProfilesResources.OnlyVisibleForFriends, MessageColor.Blue);
            btnSave.Click += SaveClick;
            edtBirthday.Click += BirthdayClick;
            edtBirthday.FocusChange += BirthdayFocusChange;
            btnSave.Text = GlobalResources.Save;
            edtEmail.Hint = ProfilesResources.Email;
            edtMusic.Hint = ProfilesResources.Music;
            edtPhone1.Hint = ProfilesResources.Phone1;
            edtPhone2.Hint = ProfilesResources.Phone2;
            edtHobbys.Hint = ProfilesResources.Hobbys;
            edtAddress.Hint = ProfilesResources.Address;
            edtHomepage.Hint = ProfilesResources.Homepage;
            edtBirthday.Hint = ProfilesResources.Birthday;
            edtThisAndThat.Hint = ProfilesResources.ThisAndThat;
            // This is called last because it writes to the injected fields. It returns at its
            // first await, so OnCreate finishes before the data arrives.
            ShowProfile();
        }

        public void OnDateSet(DatePicker? view, int year, int month, int dayOfMonth)
        {
            // The date is read from the picker's own DateTime rather than from the year, month and
            // day arguments. It is stored as ticks so that ShowProfile and ShowDatePicker can
            // rebuild it with new DateTime(ticks).
            var date = view.DateTime;
            Profile.Birthday = date.Ticks;
            edtBirthday.Text = date.ToShortDateString();
        }
    }
}
