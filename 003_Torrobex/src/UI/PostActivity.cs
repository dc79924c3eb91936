using Android.App;

namespace Torrobex.UI
{
    /// <summary>
    /// The screen of one post (POSTID extra; empty for a new post), opened from the timeline. Its
    /// views come in with its layout.
    /// </summary>
    [Activity(Label = "@string/my_name")]
    internal class PostActivity : BaseActivity
    {
    }
}
