/*
 * Drives a message bar that the constructor looks up in the activity's layout by fixed ids, along
 * with its label and icon, and sets its starting visibility. ShowMessage sets the text, an info
 * icon and a background colour, then shows the bar; HideMessage hides it again.
 */
using Android.App;
using Android.Graphics;
using Android.Views;
using Android.Widget;
using AndroidX.Core.Content;
using Com.Elretia.Typeface;

namespace Torrobex.UI
{
    class MessageHelper
    {
        private readonly Activity activity;
        private readonly TextView lblMessage;
        private readonly ImageView iconMessage;
        private readonly LinearLayout messagebar;

        internal MessageHelper(Activity activity, bool visible)
        {
            this.activity = activity;

            lblMessage = activity.FindViewById<TextView>(Resource.Id.lblMessage);
            iconMessage = activity.FindViewById<ImageView>(Resource.Id.iconMessage);
            messagebar = activity.FindViewById<LinearLayout>(Resource.Id.messagebar);

            messagebar.Visibility = visible ? ViewStates.Visible : ViewStates.Gone;
        }

        internal void HideMessage()
        {
            if (messagebar.Visibility == ViewStates.Visible)
            {
                messagebar.Visibility = ViewStates.Gone;
            }
        }

        internal void ShowMessage(string message, MessageColor color)
        {
            lblMessage.Text = message;
            iconMessage.SetImageDrawable(IconHelper.Drawable(activity, GoogleMaterial.Icon.GmdInfoOutline, 0));
            // Yellow and Red select their dark colour resources, and any other MessageColor falls
            // back to the darker blue.
            messagebar.SetBackgroundColor(new Color(ContextCompat.GetColor(activity, color == MessageColor.Yellow ? Resource.Color.cc_yellow_dark : color == MessageColor.Red ? Resource.Color.cc_danger_dark : Resource.Color.cc_darker_blue)));
            messagebar.Visibility = ViewStates.Visible;
            // Selecting the label lets a TextView set up for marquee scroll text that is too long
            // to fit.
            lblMessage.Selected = true;
        }
    }
}
