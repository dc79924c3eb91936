/*
 * Lists one account's pending invites in up to three tabs (accepted, new and not accepted), each
 * an InvitesFragment in a ViewPager. Shared Accept and Delete buttons act on the visible tab.
 * OnCreate loads the account named by the USERID extra, then OnPostCreate fills the pager
 * asynchronously, and every fragment reports back through OnRefresh. When the combined item count
 * reaches zero the activity closes and returns FriendsAdded and InvitesChanged to its caller. Back
 * and the Home button return the same result at any time.
 */
using System;
using Android.App;
using Android.Content;
using Android.Content.PM;
using Android.Graphics.Drawables;
using Android.OS;
using Android.Views;
using Android.Widget;
using AndroidX.Activity;
using AndroidX.AppCompat.Widget;
using AndroidX.Fragment.App;
using AndroidX.Lifecycle;
using AndroidX.ViewPager.Widget;
using Com.Elretia.Typeface;
using Torrobex.Auth;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Com.Lilarcor.Cheeseknife;
using Google.Android.Material.Tabs;

namespace Torrobex.UI
{
	[Activity(Label = "@string/my_name", ScreenOrientation = ScreenOrientation.Portrait, ParentActivity = typeof(ProfileActivity))]
	internal class InvitesActivity : BaseActivity
	{
		private UserInfo user;
		private bool showDoubleOptIn;
		private InvitesFragment newInvites;
		private InvitesFragment acceptedInvites;
		private InvitesFragment notAcceptedInvites;
		
		[InjectView(Resource.Id.tabLayout)]
		private readonly TabLayout tabLayout;
		
		[InjectView(Resource.Id.viewPager)]
		private readonly ViewPager viewPager;

		[InjectView(Resource.Id.btnAccept)]
		private readonly AppCompatButton btnAccept;

		[InjectView(Resource.Id.btnDelete)]
		private readonly AppCompatButton btnDelete;

		[InjectView(Resource.Id.btnSpacer)]
		private readonly Space btnSpacer;
		
		/// <summary>
		/// Only read in this class, by SetActivityResult.
		/// </summary>
		internal bool FriendsAdded { get; set; }
		internal bool InvitesChanged { get; set; }

		/// <summary>
		/// The not-accepted tab can only be deleted, so it hides Accept and its spacer and gives
		/// Delete a different label; the other tabs show both buttons.
		/// </summary>
		private void HandleButtons(int Position)
		{
			var fragment = (viewPager.Adapter as FragmentAdapter).GetItem(Position) as InvitesFragment;

			btnSpacer.Visibility = fragment.Name == "NOTACCEPTED" ? ViewStates.Gone : ViewStates.Visible;
			btnAccept.Visibility = fragment.Name == "NOTACCEPTED" ? ViewStates.Gone : ViewStates.Visible;
			btnDelete.Text = fragment.Name == "NOTACCEPTED" ? MenuResources.Delete : GlobalResources.DenyInvite;
		}

		private void AcceptClick(object sender, EventArgs e)
		{
			var fragment = (viewPager.Adapter as FragmentAdapter).GetItem(viewPager.CurrentItem) as InvitesFragment;

			switch (fragment.Name)
			{
				// New invites and already accepted ones are accepted with different flags. The
				// not-accepted tab has no case because its Accept button is hidden.
				case "NEW":
					fragment.AcceptInvites(InviteType.NewInvite, false);
					break;
				case "ACCEPTED":
					fragment.AcceptInvites(InviteType.Accepted, true);
					break;
			}

			// Makes the next OnRefresh show the double opt-in notice before closing.
			showDoubleOptIn = true;
		}
		
		private void DeleteClick(object sender, EventArgs e)
		{
			var fragment = (viewPager.Adapter as FragmentAdapter).GetItem(viewPager.CurrentItem) as InvitesFragment;

			switch (fragment.Name)
			{
				case "NEW":
					fragment.DeleteInvites(InviteType.NewInvite);
					break;
				case "ACCEPTED":
					fragment.DeleteInvites(InviteType.Accepted);
					break;
				case "NOTACCEPTED":
					fragment.DeleteInvites(InviteType.NotAccepted);
					break;
			}
		}
		
		/// <summary>
		/// Follows the page being scrolled, so the buttons match the tab in view.
		/// </summary>
		private void PageScrolled(object sender, ViewPager.PageScrolledEventArgs e)
		{
			HandleButtons(e.Position);
		}
		
		/// <summary>
		/// Counts the items left across all existing tabs. For example, 0 accepted + 2 new + 0 not
		/// accepted gives 2, so the activity stays open.
		/// </summary>
		private void InvitesOnRefresh()
		{
			var openInvites = 0;
			
			if(newInvites != null) openInvites += newInvites.Adapter.ItemCount;
			if(acceptedInvites != null) openInvites += acceptedInvites.Adapter.ItemCount;
			if(notAcceptedInvites != null) openInvites += notAcceptedInvites.Adapter.ItemCount;

			// Without a preceding accept, a refresh closes the activity straight away if nothing
			// is left.
			if(!showDoubleOptIn)
			{
				HandleClose(openInvites);
				return;
			}
			
			// Reset first so each accept shows only one dialog; the close check waits until the
			// user confirms.
			showDoubleOptIn = false;
			var hlp = new MessagesHelper();
			
			hlp.OnOk += () => { HandleClose(openInvites); };

			hlp.ShowDoubleOptIn();
		}

		private void HandleClose(int OpenInvites)
		{
			if(OpenInvites == 0)
			{
				SetActivityResult();
				Finish();
			}
		}
		
		private void SetActivityResult()
		{
			var data = new Intent();
			
			data.PutExtra(ActivityConsts.ADDNEWFRIENDS, FriendsAdded);
			data.PutExtra(ActivityConsts.CHANGEDINVITES, InvitesChanged);
			
			SetResult(Result.Ok, data);

			// The greeting to all friends is sent only when FriendsAdded is set.
			if (FriendsAdded) Globals.Client.SendHelloToAllFriends(user.Id);
		}

		/// <summary>
		/// Being async void, this returns to OnPostCreate at the first await, and the pager stays
		/// empty until the invites are loaded.
		/// </summary>
		private async void SetupViewPager()
		{
			var invHelp = new InvitesHelper(this);

			var toHandle = await invHelp.GetInvitesToHandle(user.Id);

			var origInvites = toHandle;
			
			var tabCount = 0;
			
			// With no fragments yet, one is created for each non-empty list, and empty lists get
			// no tab. After a recreation the fragment manager already holds the restored
			// fragments, which are reused by name so none are duplicated.
			if(SupportFragmentManager.Fragments == null || SupportFragmentManager.Fragments.Count == 0)
			{
				if (origInvites.AcceptedInvites.Count > 0)
				{
					tabCount++;
					acceptedInvites = new InvitesFragment("ACCEPTED");
				}
				
				if (origInvites.NewInvites.Count > 0)
				{
					tabCount++;
					newInvites = new InvitesFragment("NEW");
				}
				
				if (origInvites.NotAcceptedInvites.Count > 0)
				{
					tabCount++;
					notAcceptedInvites = new InvitesFragment("NOTACCEPTED");
				}
			}
			else
			{
				foreach (var frag in SupportFragmentManager.Fragments)
				{
					if (frag != null)
					{
						tabCount++;
						
						var invFrag = frag as InvitesFragment;
						
						switch (invFrag.Name)
						{
							case "ACCEPTED":
								acceptedInvites = invFrag;
								break;
							
							case "NEW":
								newInvites = invFrag;
								break;
							
							case "NOTACCEPTED":
								notAcceptedInvites = invFrag;
								break;
						}
					}
				}
			}

			var adapter = new FragmentAdapter(SupportFragmentManager);

			// Tabs are added in a fixed order (accepted, new, not accepted), each fed its freshly
			// loaded list and hooked to InvitesOnRefresh.
			if (acceptedInvites != null)
			{
				acceptedInvites.InitFragment(user, origInvites.AcceptedInvites);
				acceptedInvites.OnRefresh += InvitesOnRefresh;
				adapter.AddFragment(acceptedInvites, GlobalResources.AcceptedInvites);
			}
			
			if (newInvites != null)
			{
				newInvites.InitFragment(user, origInvites.NewInvites);
				newInvites.OnRefresh += InvitesOnRefresh;
				adapter.AddFragment(newInvites, GlobalResources.Invites);
			}
			
			if (notAcceptedInvites != null)
			{
				notAcceptedInvites.InitFragment(user, origInvites.NotAcceptedInvites);
				notAcceptedInvites.OnRefresh += InvitesOnRefresh;
				adapter.AddFragment(notAcceptedInvites, GlobalResources.NotAcceptedInvites);
			}
			
			// ViewPager keeps one page on either side by default. With three tabs the limit rises
			// to three, so no fragment is destroyed when moving between the outer tabs.
			if(tabCount > 2) viewPager.OffscreenPageLimit = tabCount;

			viewPager.Adapter = adapter;

			viewPager.PageScrolled += PageScrolled;
			
			ConfigureTabs(viewPager, tabLayout);
			// PageScrolled fires only on scrolling, so the first tab's buttons are set here
			// directly.
			HandleButtons(0);
		}
		
		protected override void OnStart()
		{
			base.OnStart();
			// user is loaded in OnCreate, which runs before OnStart.
			Globals.Notify.RemoveInvitesNotification(user.Id);
		}

		private class BackPressed : OnBackPressedCallback
		{
			private readonly InvitesActivity activity;
			public BackPressed(InvitesActivity activity) : base(true) => this.activity = activity;

			public override void HandleOnBackPressed()
			{
				// Back returns the same result as the Home button instead of leaving without one.
				activity.SetActivityResult();
				activity.Finish();
			}
		}
		
		protected override void OnCreate(Bundle savedInstanceState)
		{
			base.OnCreate(savedInstanceState);
			
			OnBackPressedDispatcher.AddCallback(this, new BackPressed(this));

			SetContentView(Resource.Layout.Invites, false);
			
			Cheeseknife.Inject(this);

			var id = Intent.GetStringExtra(ActivityConsts.USERID);

			// This profile supplies the background, the title and the id for every invite query.
			user = AccountsDb.GetAccountProfile(id);

			if(ThemeHelper.BackTheme == ThemeHelper.BackColors.Modern)
			{
				if(ThemeHelper.UseProfileImage)
				{
					SetBackgroundUrl(user.Picture);
				}
				else SetBackgroundResource(false);
			}

			SetToolBar(true, true, true);

			btnAccept.Text = GlobalResources.AcceptInvite;
			
			btnAccept.Click += AcceptClick;
			btnDelete.Click += DeleteClick;

			btnAccept.SetCompoundDrawablesWithIntrinsicBounds(IconHelper.Drawable(this, GoogleMaterial.Icon.GmdCheck, 24, Android.Resource.Color.HoloGreenDark, 0), null, null, null);
			btnDelete.SetCompoundDrawablesWithIntrinsicBounds(IconHelper.Drawable(this, GoogleMaterial.Icon.GmdDelete, 24, Android.Resource.Color.HoloRedDark, 0), null, null, null);
			
			Title = $"{user.Name} ({user.Provider})";
		}

		protected override void OnPostCreate(Bundle savedInstanceState)
		{
			base.OnPostCreate(savedInstanceState);
			
			SetupViewPager();
		}

		public override bool OnOptionsItemSelected(IMenuItem item)
		{
			if (item.ItemId == Android.Resource.Id.Home)
			{
				SetActivityResult();
				Finish();
				return true;
			}

			return base.OnOptionsItemSelected(item);
		}
	}
}
