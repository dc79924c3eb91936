using System;
using System.Threading.Tasks;
using Android.Content;
using Android.OS;
using Android.Views;
using Android.Views.InputMethods;
using Android.Widget;
using AndroidX.AppCompat.Widget;
using AndroidX.Fragment.App;
using Torrobex.Resources.Strings;
using Com.Lilarcor.Cheeseknife;
using Google.Android.Material.TextField;

namespace Torrobex.UI
{
    /// <summary>
    /// Dialog that collects a password and passes it to the caller-supplied action.
    /// </summary>
    internal class PasswordFragment : DialogFragment
    {
        /// <summary>
        /// Gets the entered text when Connect is clicked; it may be null, in which case the click
        /// does nothing.
        /// </summary>
        private readonly Action<string> createAction;

        // The top view containing the text
        [InjectView(Resource.Id.lblDesktopTop)]
        private readonly TextView lblDesktopTop;

        // The button
        [InjectView(Resource.Id.btnConnect)]
        private readonly AppCompatButton btnConnect;

        // The password entry
        [InjectView(Resource.Id.edtPassword)]
        private readonly TextInputEditText edtPassword;

        // The view for describing the steps for linking
        [InjectView(Resource.Id.lblDesktopDescription)]
        private readonly TextView lblDesktopDescription;

        // Show the on-screen keyboard
        private async void ShowKeyboard(View InputElement)
        {
            // The keyboard is only asked for if focus was taken, since it needs a focused view to
            // attach to.
            if (InputElement.RequestFocus())
            {
                // The short delay lets the dialog window settle before the input method is asked
                // to show.
                await Task.Delay(100);
                InputMethodManager imm = (InputMethodManager)Activity.GetSystemService(Context.InputMethodService);
                imm.ShowSoftInput(InputElement, ShowFlags.Implicit);
            }
        }

        // Handle a click event
        private void ConnectClick(object sender, EventArgs e)
        {
            // Blank or whitespace-only input is ignored, and the dialog stays open.
            if (!string.IsNullOrWhiteSpace(edtPassword.Text)) createAction?.Invoke(edtPassword.Text);
        }

        // The parameterless constructor used when the system recreates the dialog
        public PasswordFragment()
        {
            Init();
        }

        // The default constructor
        internal PasswordFragment(Action<string> createAction)
        {
            Init();
            // The action is held only in this instance, so a recreated dialog built by the default
            // path has none.
            this.createAction = createAction;
        }

        // Inflate the layout for this fragment
        public override View OnCreateView(LayoutInflater inflater, ViewGroup container, Bundle savedInstanceState)
        {
            // The attach-to-root flag is left at its default here, unlike the explicit false used
            // by the nearby fragment.
            return inflater.Inflate(Resource.Layout.desktop_login_fragment, container);
        }

        // Called after the layout is generated
        public override void OnViewCreated(View view, Bundle savedInstanceState)
        {
            base.OnViewCreated(view, savedInstanceState);

            // Inject must come before any use of the injected fields below.
            Cheeseknife.Inject(this, view);

            // React on clicking the buttons
            btnConnect.Click += ConnectClick;

            edtPassword.Hint = ProfilesResources.PassHint;

            btnConnect.Text = PreferencesResources.ConnectDesktop;
            lblDesktopTop.Text = PreferencesResources.ConnectDesktop;
            lblDesktopDescription.Text = PreferencesResources.DesktopPassword;

            // The keyboard opens automatically so the password can be typed right away.
            ShowKeyboard(edtPassword);
        }
    }
}
