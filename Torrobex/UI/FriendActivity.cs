/*
 * Shows one friend's profile: a pager with timeline, location and about pages under a collapsing
 * app bar, with toggles for following and location sharing. OnCreate sets the toggles from the
 * friend's stored state. OnPostCreate then attaches the collapsing behaviour and builds the pager.
 * A toggle change is written through FriendsDb, and only if that write succeeds is a synchronize
 * sent for this friend and the icon redrawn. Location, profile and selection callbacks that may
 * arrive off the UI thread are posted to the main thread before they touch fragments.
 */
using Android.App;
using Android.Content.PM;
using Android.OS;
using Android.Runtime;
using Android.Views;
using Android.Widget;
using AndroidX.ViewPager.Widget;
using Torrobex.Communication;
using Torrobex.Common;
using Google.Android.Material.AppBar;
using Google.Android.Material.Tabs;
using Torrobex.Data;
using Torrobex.Resources.Strings;
using Com.Lilarcor.Cheeseknife;
using Com.Elretia.Typeface;
using static Com.Elretia.Typeface.GoogleMaterial;
using System;
using Torrobex.Shared;
using UI = Torrobex.UI;
using AndroidX.Core.Content;
using System.Collections.Generic;
using AndroidX.Activity;
using Xamarin.Essentials;
using AndroidX.Lifecycle;
using AndroidX.Emoji.Widget;

namespace Torrobex.UI
{
	/// <summary>
	/// The interfaces let this activity receive location updates, list-selection callbacks and
	/// post-change notices.
	/// </summary>
	[Register("a.t")]
	[Activity(Label = "@string/my_name", ScreenOrientation = ScreenOrientation.Portrait)]
	class FriendActivity : CommActivity, Shared.ILocationListner, IMultiSelectAdapter, IPostListner
	{
		/// <summary>
		/// These fragment fields stay null until SetupViewPager runs in OnPostCreate, so every use
		/// goes through a null-conditional call.
		/// </summary>
		AboutFragment about;
		LocationFragment location;
		TimelineFragment timeline;
		/// <summary>
		/// Makes sure the location page asks for a location only once for each activity instance.
		/// </summary>
		private bool locationStarted;
		private TimelineHelper timelineHelper;
		[InjectView(Resource.Id.appBar)]
		readonly AppBarLayout appBar;
		[InjectView(Resource.Id.content)]
		readonly LinearLayout content;
		[InjectView(Resource.Id.tabs)]
		readonly TabLayout tabLayout;
		[InjectView(Resource.Id.viewpager)]
		readonly ViewPager viewPager;

		[InjectView(Resource.Id.btn_Following)]
		readonly ToggleButton btnFollowing;
		[InjectView(Resource.Id.btn_Location)]
		readonly ToggleButton btnLocation;
		[InjectView(Resource.Id.lbl_UserStatus)]
		readonly EmojiTextView lblUserStatus;

		/// <summary>
		/// Draws the icon from the current Checked value, so it must be called after Checked
		/// changes.
		/// </summary>
		private void SetLocationIcon()
		{
			btnLocation.SetCompoundDrawablesWithIntrinsicBounds(IconHelper.Drawable(this, btnLocation.Checked ? Icon.GmdLocationOn : Icon. GmdLocationOff, 16, global::Android.Resource.Color.White, 0), null, null, null);
		}

		private void SetFollowingIcon()
		{
			btnFollowing.SetCompoundDrawablesWithIntrinsicBounds(IconHelper.Drawable(this, btnFollowing.Checked ? Icon.GmdPersonPin : Icon. GmdPersonAdd, 16, global::Android.Resource.Color.White, 0), null, null, null);
		}

		//***********************
		private async void SetLocationAllowed(bool allowed)
		{
			// If the write reports failure, no synchronize is sent and the icon keeps its old
			// look.
			if (await FriendsDb.AllowLoactionFriend(new PeerUsers { UserId = Globals.User.Id, FriendId = friendId }, allowed))
			{
				Globals.Client.SendSynchronize(Globals.User.Id, new HashSet<string> { friendId });
				SetLocationIcon();
			}
		}
		//***********************
		private void LocationClick(object sender, EventArgs e)
		{
			// Turning sharing off needs no permission. Turning it on needs foreground location
			// first, then background location on Android 10 (Q) and later. When a request is made
			// the method returns, and OnRequestPermissionsResult takes over.
			if (!btnLocation.Checked) 
				SetLocationAllowed(false);
			else
			{
				if (!PermissionsRequests.HasLocationPermission(this))
				{
					PermissionsRequests.RequestLocationPermission(this, GlobalResources.PermissionLocation);
					return;
				}

				if ((int)Build.VERSION.SdkInt >= (int)BuildVersionCodes.Q && !PermissionsRequests.HasBackgroundLocationPermission(this))
				{
					PermissionsRequests.RequestBackgroundLocationPermission(this);
					return;
				}
				SetLocationAllowed(true);
			}
		}

		//***********************
		private async void FollowingClick(object sender, EventArgs e)
		{
			// Passes the toggle's new Checked value as the following state.
			if (await FriendsDb.FollowingFriend(new PeerUsers { UserId = Globals.User.Id, FriendId = friendId }, btnFollowing.Checked))
			{
				Globals.Client.SendSynchronize(Globals.User.Id, new HashSet<string> { friendId });
				SetFollowingIcon();
			}
		}

		//***********************
		private void SetupViewPager()
		{
			// A recreated activity already holds restored fragments. They are matched by their
			// Name and reused rather than created a second time. A fragment that is not a
			// BaseFragment has a null name and is skipped.
			if (SupportFragmentManager.Fragments == null || SupportFragmentManager.Fragments.Count == 0)
			{
				about = new AboutFragment("ABOUT");
				location = new LocationFragment("LOCATION");
				timeline = new TimelineFragment("TIMELINE", friendId);
			}
			else
			{
				foreach (AndroidX.Fragment.App.Fragment fragment in SupportFragmentManager.Fragments)
				{
					if (fragment == null) continue;
					switch ((fragment as BaseFragment)?.Name)
					{
						case "ABOUT":
							about = (AboutFragment)fragment;
							break;
						case "LOCATION":
							location = (LocationFragment)fragment;
							break;
						case "TIMELINE":
							timeline = (TimelineFragment)fragment;
							break;
					}
				}
			}

			var adapter = new FriendAdapter(SupportFragmentManager, timeline, location, about);
			// With three pages, a limit of 3 keeps every page alive while swiping.
			viewPager.OffscreenPageLimit = 3;
			viewPager.Adapter = adapter;
			viewPager.PageScrolled += PageScrolled;

			ConfigureTabs(viewPager, tabLayout);
		}

		//***********************
		protected override void OnCreate(Bundle savedInstanceState)
		{
			ifUIHelper = new ImageFileUIHelper(this);

			base.OnCreate(savedInstanceState, Resource.Layout.scheme_friend, ifUIHelper.DPToPixel(6), "E0E0E0", false);
			// The back callback stops the location radar before finishing.
			OnBackPressedDispatcher.AddCallback(this, new BackPressed(this));

			SetToolBar(true, false, false);

			if (DeviceInfo.Idiom == DeviceIdiom.Tablet)
			{
				btnLocation.LayoutParameters.Width = ifUIHelper.DPToPixel(300);
				btnFollowing.LayoutParameters.Width = ifUIHelper.DPToPixel(300);
				lblUserStatus.LayoutParameters.Width = ifUIHelper.DPToPixel(300);
			}

			btnLocation.Click += LocationClick;
			btnFollowing.Click += FollowingClick;
			// On and off texts are the same, so only the icon shows the state.
			btnFollowing.TextOn = ProfilesResources.Following;
			btnFollowing.TextOff = ProfilesResources.Following;
			btnLocation.TextOn = ProfilesResources.ShareLocation;
			btnLocation.TextOff = ProfilesResources.ShareLocation;

			// Setting Checked in code does not raise Click, so these initial values start no
			// database writes.
			btnFollowing.Checked = friend.IFollowing;
			btnLocation.Checked = friend.CanGetLocation;

			SetLocationIcon();
			SetFollowingIcon();

			lblUserStatus.Text = StringHandler.ResolveUserStateString(friend.Status);
			lblUserStatus.Selected = true;

			timelineHelper = new TimelineHelper(this, viewPager);
			ConfigureTouch();
		}

		//***********************
		protected override void OnPostCreate(Bundle savedInstanceState)
		{
			// Runs before base.OnPostCreate and the pager setup. The app bar keeps the helper
			// alive as its registered listener.
			new CollapsingWithTabs().PrepareActivity(this, appBar, viewPager, tabLayout, content, friend.Picture, friend.CoverImage);
			base.OnPostCreate(savedInstanceState);
			SetupViewPager();
		}

		//***********************
		private void PageScrolled(object sender, ViewPager.PageScrolledEventArgs e)
		{
			// Only a scroll that reports position 1 starts the location lookup, and the flag stops
			// it from running again.
			if (e.Position == 1 && !locationStarted)
			{
				locationStarted = true;
				location?.GetLocation(false);
			}
		}

		//***********************
		protected override void OnStart()
		{
			base.OnStart();
			// Each time the activity becomes visible, this friend's posts are marked read and
			// their notification is removed.
			PostsDb.SetAsReaded(userId, friendId);
			Globals.Notify.RemovePostNotification(userId, friendId);
		}

		public override bool OnCreateOptionsMenu(IMenu menu)
		{
			IconHelper.PrepareFriendMenu(this, menu);
			return base.OnCreateOptionsMenu(menu);
		}

		//***********************
		private class BackPressed : OnBackPressedCallback
		{
			private readonly FriendActivity activity;
			public BackPressed(FriendActivity activity) : base(true) { this.activity = activity; }
			public override void HandleOnBackPressed()
			{
				activity.location?.StopRadar();
				activity.Finish();
			}
		}

		//***********************
		public override bool OnOptionsItemSelected(IMenuItem item)
		{
			switch (item.ItemId)
			{
				case Resource.Id.menu_chat:
					CommonFunctions common = new CommonFunctions(this);
					// Opening the chat also closes this profile.
					common.StartChat(userId, friendId);
					Finish();
					return true;
				case Resource.Id.menu_edit_name:
					MessagesHelper messagesHelper = new MessagesHelper();
					// The new name is stored, and then the friend's Name is shown again on the
					// header label if that label exists.
					messagesHelper.OnNewText += async (string Text) =>
					{
						await FriendsDb.SetFriendName(Globals.User.Id, friendId, Text);
						friend.CustomName = Text;
						if (lblProfileName != null)
						{
							lblProfileName.Text = friend.Name;
							lblProfileName.Selected = true;
						}
					};
					messagesHelper.ShowEditName(friend.Name);
					return true;
				default:
					return base.OnOptionsItemSelected(item);
			}
		}

		//***********************
		public void OnLocation(PeerUsers users, GeoLocation location, bool allowed, bool desktop)
		{
			// The explicit "this." is needed because the location parameter hides the fragment
			// field of the same name.
			MainThread.BeginInvokeOnMainThread(() => this.location?.SetLocation(location, allowed, desktop));
		}

		//***********************
		public override void OnRequestPermissionsResult(int requestCode, string[] permissions, Permission[] grantResults)
		{
			base.OnRequestPermissionsResult(requestCode, permissions, grantResults);
			// An empty results array comes back when the request was cancelled, and only the first
			// permission's result is checked.
			if (grantResults.Length == 0 || grantResults[0] != Permission.Granted) return;

			switch ((PermissionResults)requestCode)
			{
				case PermissionResults.ForgroundLocation:
					// A foreground grant chains into the background request on Q and later, so
					// sharing is enabled only once both are granted.
					if ((int)Build.VERSION.SdkInt >= (int)BuildVersionCodes.Q && !PermissionsRequests.HasBackgroundLocationPermission(this))
						PermissionsRequests.RequestBackgroundLocationPermission(this);
					else
						SetLocationAllowed(true);
					break;
				case PermissionResults.BackgroundLocation:
					SetLocationAllowed(true);
					break;
			}
		}

		//***********************
		public override void OnProfileReceived(ShortProfile profile)
		{
			base.OnProfileReceived(profile);
			// Profile data can arrive off the UI thread, so the about page is refreshed on the
			// main thread.
			MainThread.BeginInvokeOnMainThread(() => about?.ShowDetails());
		}

		//***********************
		public void OnPostsChanged()
		{
			timeline?.RefreshList();
			// The posts are marked read again because the friend's timeline is open on screen.
			PostsDb.SetAsReaded(userId, friendId);
		}

		//***********************
		public AndroidX.AppCompat.App.AppCompatActivity ActionActivity { get { return this; } }

		//***********************
		public void OnClick(View v, int position){}

		//***********************
		public override void OnDestroyActionMode(AndroidX.AppCompat.View.ActionMode mode)
		{
			ActionMode = null;
			// Clearing the selection is posted to the main thread, and the status and navigation
			// bar colours are reset.
			MainThread.BeginInvokeOnMainThread(() => timeline?.Adapter.ClearSelection(true));
			Themes.SetStatusNavBarColor(this, true);
		}

		public override bool OnActionItemClicked(AndroidX.AppCompat.View.ActionMode mode, IMenuItem item)
		{
			// These input callbacks go to timelineHelper, which is only created in OnCreate.
			return timelineHelper.OnActionItemClicked(mode, item);
		}

		public override void OnLongPress(MotionEvent e)
		{
			timelineHelper.OnLongPress(e);
		}

		public override bool OnSingleTapUp(MotionEvent e)
		{
			return timelineHelper.OnSingleTapUp(e);
		}

        public override void OnConnectionChanged()
        {
			base.OnConnectionChanged();
            // The connection change is passed on to the location page, if it exists.
            location?.ConnectionChanged();
        }
    }
}
