/*
 * Custom layout that shows a quoted message (optional image, sender name and text) inflated from
 * the quote layout. It stays hidden until SetQuote receives a non-null quote. In preview mode it
 * shows a remove button whose click raises OnRemove for the owner to act on. The Register
 * attribute gives it the Java name used to reference it from XML layouts.
 */
using AndroidX.Emoji.Widget;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Shared;
using System;
using System.Linq;

using Android.Runtime;
using Android.Util;
using Android.Views;
using Android.Widget;
using Android.Graphics;
using Torrobex.Auth;
using Torrobex.Common;
using Torrobex.Resources.Strings;

namespace Torrobex.UI
{
    [Register("peerem.QuoteView")]
    internal class QuoteView : LinearLayout
    {
        internal delegate void RemoveEvent();
        internal event RemoveEvent OnRemove;

        Quote quote;

        /// <summary>
        /// Every constructor calls Init, so the child views exist before SetQuote looks them up.
        /// </summary>
        public QuoteView(Android.Content.Context context, IAttributeSet attrs) :
            base(context, attrs)
        {
            Init();
        }

        public QuoteView(Android.Content.Context context, IAttributeSet attrs, int defStyleAttr) :
            base(context, attrs, defStyleAttr)
        {
            Init();
        }

        public QuoteView(Android.Content.Context context, IAttributeSet attrs, int defStyleAttr, int defStyleRes) :
            base(context, attrs, defStyleAttr, defStyleRes)
        {
            Init();
        }

        /// <summary>
        /// A null quote hides the whole view and clears the image, name and text. Outside preview
        /// the remove button is hidden and the text is forced to black; in preview the text keeps
        /// its layout color.
        /// </summary>
        internal void SetQuote(Quote newQuote, bool preview)
        {
            this.quote = newQuote;

            this.Visibility = quote == null ? ViewStates.Gone : ViewStates.Visible;

            ImageView remove = FindViewById<ImageView>(Resource.Id.quoteRemove);
            remove.Visibility = preview ? ViewStates.Visible : ViewStates.Gone;
            remove.SetImageDrawable(IconHelper.Drawable(Context, Com.Elretia.Typeface.GoogleMaterial.Icon.GmdRemove, 10, Android.Resource.Color.White, 0));
            // The handler is detached before attaching, so repeated calls still make one click
            // raise OnRemove once.
            remove.Click -= RemoveClick;
            remove.Click += RemoveClick;

            ImageView quoteImage = FindViewById<ImageView>(Resource.Id.quoteImage);
            TextView quoteName = FindViewById<TextView>(Resource.Id.quoteName);
            EmojiTextView quoteText = FindViewById<EmojiTextView>(Resource.Id.quoteText);
            
            if (!preview)
            {
                quoteText.SetTextColor(Android.Graphics.Color.Black);
            }

            if (quote == null)
            {
                quoteImage.Visibility = ViewStates.Gone;
                quoteName.Text = string.Empty;
                quoteText.Text = string.Empty;
            }
            else
            {
                if (string.IsNullOrWhiteSpace(quote.Image))
                {
                    quoteImage.Visibility = ViewStates.Gone;
                }
                else
                {
                    ShowImage(quoteImage, quote.Image);
                }

                // Quotes by the current user are labelled with the self string; for anyone else
                // the name comes from the friends list and is null if no friend matches the id.
                string name = quote.Id == Globals.User.Id ? GlobalResources.Self : Globals.Friends.FirstOrDefault(f => f.Id == quote.Id)?.Name;

                // The displayed name and text come from the conversation helper rather than
                // directly from the quote fields.
                var dats = ConversationHelper.GetQuoteDatas(quote, name);
                quoteName.Text = dats.Name;
                quoteText.Text = dats.Text;
            }
        }

        private void RemoveClick(object sender, EventArgs e)
        {
            OnRemove?.Invoke();
        }

        /// <summary>
        /// The image view is made visible before the asynchronous load, so it takes its place in
        /// the layout even before the bytes are decoded.
        /// </summary>
        private async void ShowImage(ImageView image, string imageBytes)
        {
            ImageFileUIHelper imageFile = new ImageFileUIHelper();
            image.Visibility = ViewStates.Visible;
            await imageFile.SetImageAsync(image, imageBytes, 0, 0, 0, false, false, 0, "", false, UserImageType.User);
        }

        /// <summary>
        /// Inflates the layout into this view itself and starts hidden until a quote is set.
        /// </summary>
        private void Init()
        {
            Inflate(Context, Resource.Layout.quote_layout, this);
            Visibility = ViewStates.Gone;
        }
    }
}
