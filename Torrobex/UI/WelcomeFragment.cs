/*
 * Runs a four-page sliding welcome tutorial for WelcomeActivity. At construction it picks, with
 * even odds, between a white mode with black text and a colored mode with white text. The mode
 * decides the page colors built in OnCreate, the text and button colors passed to
 * WelcomePageProvider, and the colors of the status and navigation bars. OnCreateView styles the
 * library's skip button and separator and the layout's next button. OnPageChanged recolors the
 * bars in colored mode and shows Finish instead of Next on the last page. Skipping or finishing
 * sets the activity result to OK and closes the activity.
 */
using Android.App;
using Android.Content;
using Android.Graphics;
using Android.OS;
using Android.Views;
using Android.Widget;
using AndroidX.Core.Content;
using Torrobex.Resources.Strings;
using Com.Priletor.Slidingtutorial;
using System;
using static Android.Views.View;

namespace Torrobex.UI
{
    internal class WelcomeFragment : TutorialFragment, IOnTutorialPageChangeListener,
        IOnClickListener
    {
        /// <summary>
        /// One color per page, indexed by page position. Built once in OnCreate.
        /// </summary>
        private int[] pagesColors;
        private TextView nextButton;

        private readonly bool whiteMode;
        private readonly Color foreColor;
        private readonly int buttonColor;

        private readonly WelcomeActivity welcome;

        /// <summary>
        /// Must equal the length of pagesColors, because OnPageChanged indexes that array by
        /// position.
        /// </summary>
        private const int TOTALPAGES = 4;

        protected override int LayoutResId => Resource.Layout.welcome_page;

        private void FinishWelcome()
        {
            welcome.SetResult(Result.Ok);
            welcome.Finish();
        }

        private void NextButtonClick(object sender, EventArgs e)
        {
            // On the last page (index 3) the button finishes; on any other page it moves one page
            // forward with animation.
            if (ViewPager.CurrentItem == TOTALPAGES - 1)
            {
                FinishWelcome();
            }
            else
            {
                ViewPager.SetCurrentItem(ViewPager.CurrentItem + 1, true);
            }
        }

        internal WelcomeFragment(WelcomeActivity Activity)
        {
            welcome = Activity;

            Random random = new Random();
            // Next(0, 2) returns 0 or 1, so each mode is picked half the time. The choice is fixed
            // for the life of this instance.
            whiteMode = random.Next(0, 2) == 0;
            foreColor = whiteMode ? Color.Black : Color.White;
            buttonColor = whiteMode ? Resource.Drawable.roundbuttonlight : Resource.Drawable.roundbuttondark;
        }

        public override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);

            // The null check keeps the colors from being rebuilt if OnCreate runs again on the
            // same instance.
            if (pagesColors == null)
            {
                Context context = Application.Context;
                if (whiteMode)
                {
                    pagesColors = new int[]
                    {
                        ContextCompat.GetColor(context, Android.Resource.Color.White),
                        ContextCompat.GetColor(context, Android.Resource.Color.White),
                        ContextCompat.GetColor(context, Android.Resource.Color.White),
                        ContextCompat.GetColor(context, Android.Resource.Color.White),
                    };
                }
                else
                {
                    pagesColors = new int[]
                    {
                        ContextCompat.GetColor(context, Android.Resource.Color.HoloOrangeDark),
                        ContextCompat.GetColor(context, Android.Resource.Color.HoloPurple),
                        ContextCompat.GetColor(context, Android.Resource.Color.HoloBlueBright),
                        ContextCompat.GetColor(context, Android.Resource.Color.HoloGreenLight),
                    };
                }
            }
            // Registers this fragment so that OnPageChanged follows every page switch.
            AddOnTutorialPageChangeListener(this);
        }

        public override View OnCreateView(LayoutInflater inflater, ViewGroup container, Bundle savedInstanceState)
        {
            var root = base.OnCreateView(inflater, container, savedInstanceState);

            // The separator is hidden but still receives the foreground color.
            Separator.Visibility = ViewStates.Gone;
            Separator.SetBackgroundColor(foreColor);
            (SkipButton as TextView).Text = WelcomeResources.Skip;
            (SkipButton as TextView).SetTextColor(foreColor);
            nextButton = root.FindViewById<TextView>(Resource.Id.nextButton);
            nextButton.SetTextColor(foreColor);
            nextButton.Text = WelcomeResources.Next;
            nextButton.Click += NextButtonClick;

            // Bar colors only take effect when the window draws the system bar backgrounds and
            // translucent status is off, so these flags are set first.
            welcome.Window.ClearFlags(WindowManagerFlags.TranslucentStatus);
            welcome.Window.ClearFlags(WindowManagerFlags.TranslucentNavigation);
            welcome.Window.AddFlags(WindowManagerFlags.DrawsSystemBarBackgrounds);

            if (whiteMode)
            {
                // LightNavigationBar needs Android 8.0. Before that, the bars use the armistice
                // color instead of white, so the light system icons stay visible.
                if (Build.VERSION.SdkInt < BuildVersionCodes.O)
                {
                    welcome.Window.SetStatusBarColor(new Color(ContextCompat.GetColor(Activity, Resource.Color.armistice)));
                    welcome.Window.SetNavigationBarColor(new Color(ContextCompat.GetColor(Activity, Resource.Color.armistice)));
                }
                else
                {
                    // OR-ing keeps the existing visibility flags and adds light bars, which turns
                    // the bar icons dark on the white bars.
                    welcome.Window.DecorView.SystemUiVisibility =
                        (StatusBarVisibility)((int)welcome.Window.DecorView.SystemUiVisibility |
                             (int)SystemUiFlags.LightStatusBar | (int)SystemUiFlags.LightNavigationBar);
                    welcome.Window.SetStatusBarColor(Color.White);
                    welcome.Window.SetNavigationBarColor(Color.White);
                }
            }
            // Colored mode starts the bars at the first page color, e.g. HoloOrangeDark. In white
            // mode on 8.0 and later, the bars are set to pagesColors[0], which is also white.
            if (!whiteMode || Build.VERSION.SdkInt >= BuildVersionCodes.O)
            {
                welcome.Window.SetStatusBarColor(new Color(pagesColors[0]));
                welcome.Window.SetNavigationBarColor(new Color(pagesColors[0]));
            }
            return root;
        }

        protected override TutorialOptions ProvideTutorialOptions()
        {
            Context ctx = Application.Context;

            // Four pages with no wrap-around. The skip button's click is routed to this class's
            // OnClick.
            return NewTutorialOptionsBuilder(ctx)
                    .SetUseInfiniteScroll(false)
                    .SetPagesColors(pagesColors)
                    .SetPagesCount(TOTALPAGES)
                    .SetShowSkipButton(true)
                    .SetIndicatorOptions(IndicatorOptions.NewBuilder(ctx)
                        .SetElementSizeRes(Resource.Dimension.element_dot)
                        .SetElementSpacingRes(Resource.Dimension.element_spacing)
                        .SetElementColorRes(Android.Resource.Color.DarkerGray)
                        .SetSelectedElementColor((int)Color.LightGray)
                        .Build())
                    .SetOnSkipClickListener(this)
                    .SetTutorialPageProvider(new WelcomePageProvider(foreColor, buttonColor))
                    .Build();
        }

        public void OnPageChanged(int position)
        {
            // In white mode every page is white, so the bars keep their color.
            if (!whiteMode)
            {
                welcome.Window.SetStatusBarColor(new Color(pagesColors[position]));
                welcome.Window.SetNavigationBarColor(new Color(pagesColors[position]));
            }
            SkipButton.Visibility = position == TOTALPAGES - 1 ?
                ViewStates.Gone : ViewStates.Visible;
            nextButton.Text = position == TOTALPAGES - 1 ?
                WelcomeResources.Finish : WelcomeResources.Next;
        }

        /// <summary>
        /// The skip button ends the tutorial the same way as finishing it on the last page.
        /// </summary>
        public void OnClick(View v)
        {
            FinishWelcome();
        }
    }
}
