/*
 * Shows a dialog anchored to the bottom of the screen that lists action buttons and an optional
 * cancel button. Every constructor runs Init, which sets the content layout, window placement,
 * animation and background and finds the main LinearLayout. ShowActionSheet then stores the
 * activity, creates the pixel helper, fills in the title, adds one button per option followed by
 * the cancel button, and shows the dialog. The button builders need activity and ifUIHelper, so
 * they only work after ShowActionSheet has set them.
 */
using System;
using Android.App;
using Android.Content;
using Android.Content.Res;
using Android.Graphics;
using Android.Graphics.Drawables;
using Android.Util;
using Android.Views;
using Android.Widget;
using AndroidX.AppCompat.Widget;
using AndroidX.Core.Content;
using Torrobex.Common;
using Com.Elretia.Iconics;
using Com.Elretia.Typeface;

namespace Torrobex.UI
{
    internal class BottomSheet : Dialog
    {
        Activity activity;
        LinearLayout main;

        void Init()
        {
            // RequestWindowFeature has to come before SetContentView; Android throws if it is
            // requested after the content is added.
            RequestWindowFeature((int)WindowFeatures.NoTitle);
            SetContentView(Resource.Layout.BottomSheet);
            Window.SetGravity(GravityFlags.Bottom);
            // A transparent window background lets the drawable set on main define the sheet's
            // visible shape.
            Window.SetBackgroundDrawable(new ColorDrawable(Color.Transparent));
            Window.Attributes.WindowAnimations = Resource.Style.SheetAnimation;
            // Full width and only as tall as its buttons, held at the bottom by the gravity set
            // above.
            Window.SetLayout(ViewGroup.LayoutParams.MatchParent, ViewGroup.LayoutParams.WrapContent);
            main = FindViewById<LinearLayout>(Resource.Id.main);
            // Dark and light back themes use different sheet drawables.
            main.SetBackgroundResource((ThemeHelper.IsDarkBack ? Resource.Drawable.bottomsheet : Resource.Drawable.bottomsheetlight));
        }

        /// <summary>
        /// Set in ShowActionSheet and used to turn dp sizes into pixels for margins and heights.
        /// </summary>
        ImageFileUIHelper ifUIHelper;

        void CreateButton(SheetItem item)
        {
            // Each option row is 48dp tall with 2dp top and bottom margins and 24dp side margins.
            var dp2 = ifUIHelper.DPToPixel(2);
            var dp24 = ifUIHelper.DPToPixel(24);
            var param = new LinearLayout.LayoutParams(ViewGroup.LayoutParams.MatchParent, ifUIHelper.DPToPixel(48))
            {
                TopMargin = dp2,
                LeftMargin = dp24,
                RightMargin = dp24,
                BottomMargin = dp2
            };
            var button = new AppCompatButton(activity)
            {
                TextSize = 16,
                Elevation = 0,
                Text = item.Text,
                LayoutParameters = param,
                Typeface = Android.Graphics.Typeface.Default,
                TextAlignment = TextAlignment.ViewStart,
                Gravity = GravityFlags.CenterVertical | GravityFlags.Left
            };
            button.SetAllCaps(false);
            button.SetBackgroundResource(Resource.Drawable.selectable);
            // The sheet is dismissed before the item's action runs; an item with a null Action
            // only closes the sheet.
            button.Click += (sender, e) =>
            {
                Dismiss();
                item.Action?.Invoke();
            };
            // Icons are drawn left of the text with 8dp padding, at the item's Size in dp, white
            // on dark backgrounds and black otherwise.
            if (item.Icon != null)
            {
                button.CompoundDrawablePadding = ifUIHelper.DPToPixel(8);
                button.SetCompoundDrawablesWithIntrinsicBounds(IconHelper.Drawable(activity, item.Icon, sizeDp: item.Size, colorRes: (ThemeHelper.IsDarkBack ? Android.Resource.Color.White
                        : Android.Resource.Color.Black)), null, null, null);
            }

            main.AddView(button);
        }

        void CreateCancelButton(string cancel)
        {
            // A null, empty or whitespace label adds no cancel button.
            if (!string.IsNullOrWhiteSpace(cancel))
            {
                var param = new LinearLayout.LayoutParams(ViewGroup.LayoutParams.MatchParent, ifUIHelper.DPToPixel(48));
                var button = new AppCompatButton(activity)
                {
                    Elevation = 0,
                    Text = cancel,
                    LayoutParameters = param
                };
                button.SetAllCaps(false);
                button.SetTextColor(new Color(ContextCompat.GetColor(activity, Resource.Color.colorAccent)));
                button.SetBackgroundResource(Resource.Drawable.selectable);
                button.Click += (sender, e) =>
                {
                    Dismiss();
                };
                main.AddView(button);
            }
        }

        public BottomSheet(Context context) : base(context)
        {
            Init();
        }

        public BottomSheet(Context context, int themeResId) : base(context, themeResId)
        {
            Init();
        }

        protected BottomSheet(IntPtr javaReference, global::Android.Runtime.JniHandleOwnership transfer) : base(javaReference, transfer)
        {
            Init();
        }

        protected BottomSheet(Context context, bool cancelable, EventHandler cancelHandler) : base(context, cancelable, cancelHandler)
        {
            Init();
        }

        protected BottomSheet(Context context, bool cancelable, IDialogInterfaceOnCancelListener cancelListener) : base(context, cancelable, cancelListener)
        {
            Init();
        }

        /// <summary>
        /// The title view is hidden when the config has no title. Buttons are appended to main in
        /// the order of config.Options, then cancel; main is not cleared, so a second call on the
        /// same instance adds to the buttons already there.
        /// </summary>
        internal void ShowActionSheet(Activity activity, SheetConfig config)
        {
            this.activity = activity;
            ifUIHelper = new ImageFileUIHelper(this.activity);
            var txtTitle = FindViewById<TextView>(Resource.Id.sheet_title);
            if (string.IsNullOrWhiteSpace(config.Title))
            {
                txtTitle.Visibility = ViewStates.Gone;
            }
            else
            {
                txtTitle.Text = config.Title;
            }
            foreach (var item in config.Options)
            {
                CreateButton(item);
            }
            CreateCancelButton(config.Cancel);

            Show();
        }
    }
}
