/*
 * Base for gallery screens that carries a ChatResult back to the screen that started them.
 * OnCreate restores the result from the saved bundle, where it is stored as JSON, or starts an
 * empty one, and it registers a back-press callback. OnSaveInstanceState writes the result back
 * under the same key, so a recreated activity keeps what earlier actions recorded. The back press
 * and the toolbar home item both call SetActivityResult with the go-back flag true before
 * finishing, so the caller gets Result.Ok and the serialized result either way.
 */
using Android.App;
using Android.Content;
using Android.OS;
using Android.Views;
using AndroidX.Activity;
using AndroidX.Lifecycle;
using Torrobex.Json;
using Torrobex.Resources.Strings;
using Torrobex.Shared;

namespace Torrobex.UI
{
    class GalleryBaseActivity : CommActivity
    {
        /// <summary>
        /// Handles the back press of the activity
        /// </summary>
        private class BackPressed : OnBackPressedCallback
        {
            private readonly GalleryBaseActivity activity;

            /// <summary>
            /// Passing true to the base constructor creates the callback already enabled, so it
            /// takes back presses as soon as it is added.
            /// </summary>
            public BackPressed(GalleryBaseActivity activity) : base(true)
            {
                this.activity = activity;
            }

            public override void HandleOnBackPressed()
            {
                activity.SetActivityResult(true);
                activity.Finish();
            }
        }

        protected ChatResult chatResult;
        protected ConversationHelper convHelper;

        protected string SerializeChatResult()
        {
            return JsonHelper.ConvertToJson(chatResult);
        }

        protected void SetActivityResult(bool IsBackPressed = false)
        {
            Intent dataBack = new Intent();
            dataBack.PutExtra(ActivityConsts.GOBACK, IsBackPressed);
            dataBack.PutExtra(ActivityConsts.CHATRESULT, SerializeChatResult());
            SetResult(Result.Ok, dataBack);
        }

        protected override void OnCreate(Bundle savedInstanceState, int LayoutResId, int CircleBorder, string CircleBorderColor, bool ClickableToolbar = true, bool CanSetTheme = true, bool CanSetBackground = true)
        {
            base.OnCreate(savedInstanceState, LayoutResId, CircleBorder, CircleBorderColor, ClickableToolbar, CanSetTheme, CanSetBackground);

            // Using this activity as the lifecycle owner ties the callback to the activity's
            // lifecycle.
            OnBackPressedDispatcher.AddCallback(this, new BackPressed(this));

            if (savedInstanceState != null)
            {
                string sData;

                sData = savedInstanceState.GetString(ActivityConsts.CHATRESULT);
                chatResult = JsonHelper.ConvertToObject<ChatResult>(sData);
            }

            // This covers a first launch and also a saved bundle whose string deserializes to
            // null, so chatResult is never null after OnCreate.
            if (chatResult == null)
            {
                chatResult = new ChatResult();
            }

            convHelper = new ConversationHelper();
        }

        protected override void OnSaveInstanceState(Bundle outState)
        {
            base.OnSaveInstanceState(outState);

            outState.PutString(ActivityConsts.CHATRESULT, SerializeChatResult());
        }

        public override bool OnOptionsItemSelected(IMenuItem item)
        {
            switch (item.ItemId)
            {
                case Android.Resource.Id.Home:
                    // The result is set before Finish so that it goes out with the go-back flag.
                    SetActivityResult(true);
                    Finish();
                    return true;
                default:
                    return base.OnOptionsItemSelected(item);
            }
        }
    }
}
