/*
 * Shows profile search results in a RecyclerView: name, picture, and a check mark for users who
 * are already friends. Callers fill or replace Profiles, and ItemCount follows it. Tapping a row
 * opens a ProfileFragment dialog for that person, without the edit option.
 */
using Android.Views;
using AndroidX.AppCompat.App;
using AndroidX.RecyclerView.Widget;
using AndroidX.Fragment.App;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Shared;
using System.Collections.Generic;

namespace Torrobex.UI
{
	internal class SearchAdapter : RecyclerView.Adapter
	{
		private readonly AppCompatActivity activity;
		private readonly ImageFileUIHelper ifUIHelper;

		internal List<ShortProfile> Profiles { get; set; }

		internal SearchAdapter(AppCompatActivity Activity)
		{
			activity = Activity;

			Profiles = new List<ShortProfile>();
			ifUIHelper = new ImageFileUIHelper(activity);
		}

		public override int ItemCount => Profiles.Count;

		public override RecyclerView.ViewHolder OnCreateViewHolder(ViewGroup parent, int viewType)
		{
			var v = LayoutInflater.From(parent.Context)!.Inflate(Resource.Layout.searchPersonItem, parent, false);
			var vh = new SearchViewHolder(v, OnClick);
			return vh;
		}

		public override void OnBindViewHolder(RecyclerView.ViewHolder holder, int position)
		{
			var vh = holder as SearchViewHolder;
			// The friend check runs synchronously on every bind and blocks the calling thread
			// until the database answers.
			var isFriend = AsyncHelper.RunSync(() => FriendsDb.IsFriend(Globals.User.Id, Profiles[position].Id, true));

			vh!.Name.Text = Profiles[position].Name;
			vh.Check.Visibility = isFriend ? ViewStates.Visible : ViewStates.Gone;

			ifUIHelper.SetProfileImageAsync(vh.ProfilePicture, Profiles[position].Picture, UserImageType.User);
		}

		private async void OnClick(int position)
		{
			// The stored friend profile is preferred; when the lookup returns null, the search
			// result itself is shown.
			var profile = await FriendsDb.GetFriendProfile(Globals.User.Id, Profiles[position].Id);
			var profileFragment = new ProfileFragment(profile ?? Profiles[position], false);
			profileFragment.Show(activity.SupportFragmentManager, null);
		}
	}
}
