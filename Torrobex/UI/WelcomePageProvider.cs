/*
 * Supplies the pages of a sliding welcome tutorial and the fragments those pages use. The provider
 * maps a page position to a fragment built with a shared text color. Each fragment names its
 * layout, lists the views that shift while the user swipes, and in OnViewCreated colors its text
 * views and fills them from localized strings. The last page also styles an invite button that
 * starts an invite through CommonFunctions. NavigationViewPager is a ViewPager that handles no
 * touch input, so its pages change only through code.
 */
using System;
using Android.App;
using Android.OS;
using Android.Views;
using Android.Widget;
using AndroidX.AppCompat.Widget;
using Torrobex.Common;
using Torrobex.Shared;

namespace Torrobex.UI
{
    internal class WelcomePageProvider : Shared.BaseClass, Com.Priletor.Slidingtutorial.ITutorialPageProvider
    {
        /// <summary>
        /// Text color handed to every page.
        /// </summary>
        readonly Android.Graphics.Color foreColor;
        /// <summary>
        /// Passed to the last page and used there with SetBackgroundResource, so it is a resource
        /// id rather than a color value.
        /// </summary>
        readonly int buttonColor;

        internal WelcomePageProvider(Android.Graphics.Color ForeColor, int ButtonColor)
        {
            foreColor = ForeColor;
            buttonColor = ButtonColor;
        }

        public Java.Lang.Object ProvidePage(int position)
        {
            // Positions 0 to 3 return the First, Third, Forth and Fifth fragments in that order;
            // any other position returns an empty Fragment.
            switch (position)
            {
                case 0:
                    return new FirstWelcomeFragment(foreColor);
                case 1:
                    return new ThirdWelcomeFragment(foreColor);
                case 2:
                    return new ForthWelcomeFragment(foreColor);
                case 3:
                    return new FifthWelcomeFragment(foreColor, buttonColor);
            }
            return new Fragment();
        }
    }

    internal class FirstWelcomeFragment : Com.Priletor.Slidingtutorial.PageFragment
    {
        readonly Android.Graphics.Color foreColor;

        internal FirstWelcomeFragment(Android.Graphics.Color ForeColor)
        {
            foreColor = ForeColor;
        }

        /// <summary>
        /// The tutorial library inflates this layout for the page.
        /// </summary>
        protected override int LayoutResId => Resource.Layout.WelcomePageFragment;

        protected override Com.Priletor.Slidingtutorial.TransformItem[] GetTransformItems()
        {
            // Each TransformItem shifts one view of the page in the given direction, scaled by the
            // given factor, as the page scrolls; 0.2 and 0.06 make the two views move at different
            // rates.
            return new Com.Priletor.Slidingtutorial.TransformItem[] {
                Com.Priletor.Slidingtutorial.TransformItem.Create(2131362283, Com.Priletor.Slidingtutorial.Direction.RightToLeft
                    , 0.2f),
                Com.Priletor.Slidingtutorial.TransformItem.Create(2131362284, Com.Priletor.Slidingtutorial.Direction.LeftToRight
                    , 0.06f)
            };
        }

        /// <summary>
        /// Calls the base first, then colors and fills the title and description.
        /// </summary>
        public override void OnViewCreated(View view, Bundle savedInstanceState)
        {
            base.OnViewCreated(view, savedInstanceState);
            var title = view.FindViewById<TextView>(2131362390);
            var description = view.FindViewById<TextView>(2131362391);
            title.SetTextColor(foreColor);
            description.SetTextColor(foreColor);
            title.Text = Torrobex.Resources.Strings.WelcomeResources.Welcome;
            // The message and the later note are joined with a blank line between them.
            description.Text = Torrobex.Resources.Strings.WelcomeResources.WelcomeMessage
                + "\r\n\r\n" + Torrobex.Resources.Strings.WelcomeResources.WelcomeLater;
        }
    }

    /// <summary>
    /// Same structure as the first page, with its own layout and blogging texts.
    /// </summary>
    internal class SecondWelcomeFragment : Com.Priletor.Slidingtutorial.PageFragment
    {
        readonly Android.Graphics.Color foreColor;

        internal SecondWelcomeFragment(Android.Graphics.Color ForeColor)
        {
            foreColor = ForeColor;
        }

        protected override int LayoutResId => Resource.Layout.WelcomePageFragment2;

        protected override Com.Priletor.Slidingtutorial.TransformItem[] GetTransformItems()
        {
            return new Com.Priletor.Slidingtutorial.TransformItem[] {
                Com.Priletor.Slidingtutorial.TransformItem.Create(2131362283, Com.Priletor.Slidingtutorial.Direction.RightToLeft
                    , 0.2f),
                Com.Priletor.Slidingtutorial.TransformItem.Create(2131362284, Com.Priletor.Slidingtutorial.Direction.LeftToRight
                    , 0.06f)
            };
        }

        public override void OnViewCreated(View view, Bundle savedInstanceState)
        {
            base.OnViewCreated(view, savedInstanceState);
            var title = view.FindViewById<TextView>(2131362299);
            var description = view.FindViewById<TextView>(2131362300);
            title.SetTextColor(foreColor);
            description.SetTextColor(foreColor);
            title.Text = Torrobex.Resources.Strings.WelcomeResources.Blogging;
            description.Text = Torrobex.Resources.Strings.WelcomeResources.BloggingMessage;
        }
    }

    /// <summary>
    /// Page with two title and description pairs, one for calls and one for the messenger.
    /// </summary>
    internal class ThirdWelcomeFragment : Com.Priletor.Slidingtutorial.PageFragment
    {
        readonly Android.Graphics.Color foreColor;

        internal ThirdWelcomeFragment(Android.Graphics.Color ForeColor)
        {
            foreColor = ForeColor;
        }

        protected override int LayoutResId => Resource.Layout.WelcomePageFragment3;

        protected override Com.Priletor.Slidingtutorial.TransformItem[] GetTransformItems()
        {
            return new Com.Priletor.Slidingtutorial.TransformItem[] {
                Com.Priletor.Slidingtutorial.TransformItem.Create(2131362283, Com.Priletor.Slidingtutorial.Direction.RightToLeft
                    , 0.2f),
                Com.Priletor.Slidingtutorial.TransformItem.Create(2131362284, Com.Priletor.Slidingtutorial.Direction.LeftToRight
                    , 0.06f)
            };
        }

        public override void OnViewCreated(View view, Bundle savedInstanceState)
        {
            base.OnViewCreated(view, savedInstanceState);
            var title = view.FindViewById<TextView>(2131362303);
            var title2 = view.FindViewById<TextView>(2131362305);
            var description = view.FindViewById<TextView>(2131362304);
            var description2 = view.FindViewById<TextView>(2131362306);
            title.SetTextColor(foreColor);
            title2.SetTextColor(foreColor);
            description.SetTextColor(foreColor);
            description2.SetTextColor(foreColor);
            title.Text = Torrobex.Resources.Strings.WelcomeResources.Calls;
            title2.Text = Torrobex.Resources.Strings.WelcomeResources.Messenger;
            description.Text = Torrobex.Resources.Strings.WelcomeResources.CallsMessage;
            description2.Text = Torrobex.Resources.Strings.WelcomeResources.MessengerMessage;
        }
    }

    /// <summary>
    /// Page with a title, a description and a subtitle leading to the next page.
    /// </summary>
    internal class ForthWelcomeFragment : Com.Priletor.Slidingtutorial.PageFragment
    {
        readonly Android.Graphics.Color foreColor;

        internal ForthWelcomeFragment(Android.Graphics.Color ForeColor)
        {
            foreColor = ForeColor;
        }

        protected override int LayoutResId => Resource.Layout.WelcomePageFragment4;

        protected override Com.Priletor.Slidingtutorial.TransformItem[] GetTransformItems()
        {
            return new Com.Priletor.Slidingtutorial.TransformItem[] {
                Com.Priletor.Slidingtutorial.TransformItem.Create(2131362283, Com.Priletor.Slidingtutorial.Direction.RightToLeft
                    , 0.2f),
                Com.Priletor.Slidingtutorial.TransformItem.Create(2131362284, Com.Priletor.Slidingtutorial.Direction.LeftToRight
                    , 0.06f)
            };
        }

        public override void OnViewCreated(View view, Bundle savedInstanceState)
        {
            base.OnViewCreated(view, savedInstanceState);
            var title = view.FindViewById<TextView>(2131362332);
            var subtitle = view.FindViewById<TextView>(2131362334);
            var description = view.FindViewById<TextView>(2131362333);
            title.SetTextColor(foreColor);
            subtitle.SetTextColor(foreColor);
            description.SetTextColor(foreColor);
            title.Text = Torrobex.Resources.Strings.WelcomeResources.Location;
            description.Text = Torrobex.Resources.Strings.WelcomeResources.LocationMessage;
            // A next text of "Next" is shown as "Next ->".
            subtitle.Text = Torrobex.Resources.Strings.WelcomeResources.LocationNext + " ->";
        }
    }

    /// <summary>
    /// Final page; it moves a third view and adds an invite button.
    /// </summary>
    internal class FifthWelcomeFragment : Com.Priletor.Slidingtutorial.PageFragment
    {
        readonly Android.Graphics.Color foreColor;
        readonly int buttonColor;

        internal FifthWelcomeFragment(Android.Graphics.Color ForeColor, int ButtonColor)
        {
            foreColor = ForeColor;
            buttonColor = ButtonColor;
        }

        protected override int LayoutResId => Resource.Layout.WelcomePageFragment5;

        protected override Com.Priletor.Slidingtutorial.TransformItem[] GetTransformItems()
        {
            // Three views shift here; the third moves in the same direction as the second with a
            // factor of 0.08.
            return new Com.Priletor.Slidingtutorial.TransformItem[] {
                Com.Priletor.Slidingtutorial.TransformItem.Create(2131362283, Com.Priletor.Slidingtutorial.Direction.RightToLeft
                    , 0.2f),
                Com.Priletor.Slidingtutorial.TransformItem.Create(2131362284, Com.Priletor.Slidingtutorial.Direction.LeftToRight
                    , 0.06f),
                Com.Priletor.Slidingtutorial.TransformItem.Create(2131362285
                    , Com.Priletor.Slidingtutorial.Direction.LeftToRight, 0.08f)
            };
        }

        public override void OnViewCreated(View view, Bundle savedInstanceState)
        {
            base.OnViewCreated(view, savedInstanceState);
            var title = view.FindViewById<TextView>(2131362363);
            var description = view.FindViewById<TextView>(2131362364);
            title.SetTextColor(foreColor);
            description.SetTextColor(foreColor);
            title.Text = Torrobex.Resources.Strings.WelcomeResources.Security;
            // The security message is a format string whose first placeholder is filled with the
            // app name.
            description.Text = string.Format(Torrobex.Resources.Strings.WelcomeResources.SecurityMessage, PlatformHelper.AppName);
            var inviteButton = view.FindViewById<AppCompatButton>(2131362011);
            inviteButton.SetTextColor(foreColor);
            inviteButton.SetBackgroundResource(buttonColor);
            inviteButton.Text = Torrobex.Resources.Strings.WelcomeResources.InviteFriendsNow;
            inviteButton.Click += InviteClick;
        }

        void InviteClick(object sender, EventArgs e)
        {
            // CommonFunctions is built from the fragment's host activity on each click.
            var baseFunc = new CommonFunctions(this.Activity);
            baseFunc.SendInvite();
        }
    }

    /// <summary>
    /// ViewPager that neither handles nor intercepts touches, so the user cannot swipe between
    /// pages.
    /// </summary>
    [global::Android.Runtime.Register("garrilin.NavigationViewPager")]
    class NavigationViewPager : AndroidX.ViewPager.Widget.ViewPager {
        public NavigationViewPager(Android.Content.Context context) : base (context) {

        }

        public NavigationViewPager(Android.Content.Context context, global::Android.Util.IAttributeSet attrs) : base (context, attrs) {

        }

        public override bool OnTouchEvent(MotionEvent e) {
            // Returning false leaves touch events to other views.
            return false;
        }

        public override bool OnInterceptTouchEvent(MotionEvent ev) {
            // Not intercepting lets child views get their touches, and the pager itself never
            // starts a drag.
            return false;
        }
    }
}
