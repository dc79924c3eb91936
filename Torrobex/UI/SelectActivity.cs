using System.Linq;
using Android.App;
using Android.Content;
using Android.OS;
using Android.Views;
using AndroidX.AppCompat.App;
using AndroidX.RecyclerView.Widget;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Shared;

namespace Torrobex.UI
{
    /// <summary>
    /// Chooses a chat to open or to forward items to (FORWARDFROMUSER, FORWARDELEMENTS extras with
    /// ActionSendto). The chat the items come from is left out of the list; a forward is asked
    /// first and then goes on to the chosen chat with the extras. A share from another app
    /// (ActionSend, ActionSendMultiple) goes on to the chosen chat as it came.
    /// </summary>
    [Activity(Label = "@string/my_name", Exported = true)]
    [IntentFilter(new[] { Intent.ActionSend, Intent.ActionSendMultiple }, Categories = new[] { Intent.CategoryDefault }, DataMimeType = "*/*")]
    internal class SelectActivity : BaseActivity, IMultiSelectAdapter
    {
        private FriendsAdapter adapter;

        public AndroidX.AppCompat.View.ActionMode ActionMode => null;

        public AppCompatActivity ActionActivity => this;

        private bool IsForward => Intent.Action == Intent.ActionSendto;

        private bool IsShare => Intent.Action == Intent.ActionSend || Intent.Action == Intent.ActionSendMultiple;

        protected override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);
            SetContentView(Resource.Layout.listcontainer);
            SetToolBar(true, true, true);

            var fromUserId = Intent.GetStringExtra(ActivityConsts.FORWARDFROMUSER);
            var list = FindViewById<RecyclerView>(Resource.Id.List);
            adapter = new FriendsAdapter(this, this, Globals.User, false);
            RecyclerHelper.ConfigureRecycler(list, new LinearLayoutManager(this), adapter);
            adapter.Friends = AsyncHelper.RunSync(() => FriendsDb.GetFriendsOverview(Globals.User.Id, true, true))
                .Where(f => f.Id != fromUserId).ToList();
            adapter.NotifyDataSetChanged();
        }

        public void OnClick(View v, int position)
        {
            var chat = adapter.Friends[position];
            if (!IsForward)
            {
                OpenChat(chat, IsShare ? Intent : null);
                return;
            }
            var ask = new MessagesHelper();
            ask.OnYes += () => OpenChat(chat, Intent);
            ask.AskForward(chat.Name);
        }

        private void OpenChat(ShortProfile chat, Intent forward)
        {
            new CommonFunctions(this).StartChat(Globals.User.Id, chat.Id, forward);
            Finish();
        }
    }
}
