using System;
using System.Linq;
using Android.App;
using Android.OS;
using AndroidX.AppCompat.Widget;
using Com.Lilarcor.Cheeseknife;
using Google.Android.Material.TextField;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Shared;

namespace Torrobex.UI
{
    /// <summary>
    /// The screen of one post (POSTID extra; empty for a new post), opened from the timeline: the
    /// own post's text to edit, or an empty one to write. Sending saves it and hands it to the
    /// followers; a saved post returns Result.Ok to the timeline.
    /// </summary>
    [Activity(Label = "@string/my_name")]
    internal class PostActivity : BaseActivity
    {
        # pragma warning disable 0169,0649
        [InjectView(Resource.Id.edtPost)]
        readonly TextInputEditText edtPost;

        [InjectView(Resource.Id.btnSend)]
        readonly AppCompatButton btnSend;
        #pragma warning restore

        SinglePost post;

        protected override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);
            SetContentView(Resource.Layout.post_activity);
            Cheeseknife.Inject(this);
            SetToolBar(true, true, true);

            var postId = Intent.GetStringExtra(ActivityConsts.POSTID);
            if (!string.IsNullOrWhiteSpace(postId))
            {
                post = AsyncHelper.RunSync(() => PostsDb.GetPosts(Globals.User.Id, string.Empty, false, false, int.MaxValue, 0)).FirstOrDefault(p => p.PostId == postId);
                edtPost.Text = post?.Post;
            }
            btnSend.Click += SendClick;
        }

        async void SendClick(object sender, EventArgs e)
        {
            var result = await new ConversationHelper().HandlePost(edtPost.Text, post);
            if (result.CanClose)
            {
                SetResult(result.Saved ? Result.Ok : Result.Canceled);
                Finish();
            }
        }
    }
}
