/*
 * Collects a reply address and a feedback text and sends them through the shared client. OnCreate
 * themes the screen, injects the views and wires the send button. SendClick then checks the
 * address, cleans the text, hides the keyboard and awaits the send. The focusedText field is
 * shared with ClearInput so the keyboard can be hidden from whichever field held focus.
 */
using Acr.UserDialogs;
using Android.App;
using Android.Content.PM;
using Android.OS;
using Android.Runtime;
using Android.Views;
using Android.Views.InputMethods;
using Android.Widget;
using AndroidX.AppCompat.Widget;
using Torrobex.Auth;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Com.Lilarcor.Cheeseknife;
using Google.Android.Material.TextField;
using System;

namespace Torrobex.UI
{
    /// <summary>
    /// Exported is false, so other apps cannot launch it; inside the app it is reached through the
    /// filter's action with the default category.
    /// </summary>
    [Register("c.c"), IntentFilter(new string[] { "c.c" }, Categories = new string[] { "android.intent.category.DEFAULT" })]
    [Activity(Label = "@string/my_name", ScreenOrientation = ScreenOrientation.Portrait, Exported = false)]
    internal class FeedbackActivity : BaseActivity
    {
        # pragma warning disable 0169,0649
        [InjectView(Resource.Id.btnSend)]
        readonly AppCompatButton btnSend;

        [InjectView(Resource.Id.edtEmail)]
        readonly TextInputEditText edtEmail;

        [InjectView(Resource.Id.edtFeedback)]
        readonly TextInputEditText edtFeedback;
        #pragma warning restore

        MessageHelper messages;
        EditText focusedText;

        // Remembers the field if it had focus, then clears that focus. Callers set focusedText to
        // null first so that a field left over from an earlier attempt is not picked up.
        void ClearInput(EditText Input)
        {
            if (Input.HasFocus)
                focusedText = Input;
            Input.ClearFocus();
        }

        async void SendClick (object sender, EventArgs e)
        {
            string mail = edtEmail.Text;
            if (string.IsNullOrWhiteSpace(mail) || !MailAuthHandler.IsMailValid(mail))
                messages.ShowMessage(ProfilesResources.InvalidMail, MessageColor.Red);
            else
            {
                String feedback = edtFeedback.Text;
                // Trimming and tag removal can leave nothing, for example "<b> </b>" becomes " ",
                // so the text is checked for blankness again after cleaning.
                if (!string.IsNullOrWhiteSpace(feedback))
                    feedback = ConversationHelper.RemoveHTMLTags(feedback.Trim());
                if (string.IsNullOrWhiteSpace(feedback))
                    messages.ShowMessage(ProfilesResources.EmptyFeedback, MessageColor.Yellow);
                else
                {
                    focusedText = null;
                    ClearInput(edtEmail);
                    ClearInput(edtFeedback);
                    if (focusedText != null)
                    {   InputMethodManager imm = (InputMethodManager)GetSystemService(InputMethodService);
                        imm.HideSoftInputFromWindow(focusedText.WindowToken, HideSoftInputFlags.None);
                    }
                    bool sended = await Globals.Client.SendFeedback(mail, feedback);
                    // On failure the screen stays open with the input kept, so the user can retry;
                    // on success a confirmation is shown and the activity closes.
                    if (!sended)
                        messages.ShowMessage(ProfilesResources.FeedbackNotSended, MessageColor.Red);
                    else
                    {
                        MessagesHelper.ShowFeedbackSent();
                        this.Finish();
                    }
                }
            }
        }

        protected override void OnCreate(Bundle savedInstanceState)
        {
            // The theme is applied before base.OnCreate and SetContentView so that the inflated
            // views pick it up.
            var theme = new ThemeHelper();
            SetTheme(theme.GetSettingsTheme());
            theme.SetTaskDescription(this, isThemed: false);
            theme.SetUnThemedStatusNavBarColor(this, isThemed: false);

            base.OnCreate(savedInstanceState, false);
            SetContentView(Resource.Layout.feedback);
            // Injection has to follow SetContentView; until then the view fields are null.
            Cheeseknife.Inject(this);
            var toolbar = SetToolBar(showHome: true);
            toolbar.Title = GlobalResources.Feedback;
            messages = new MessageHelper (this, true);
            messages.ShowMessage(GlobalResources.SendInfo, MessageColor.Blue);
            btnSend.Click += SendClick;
            btnSend.Text = GlobalResources.Send;
            edtEmail.Hint = ProfilesResources.Email;
            edtFeedback.Hint = GlobalResources.FeedbackDescription;
        }
    }
}
