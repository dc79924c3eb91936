using Android.App;
using Android.OS;

namespace Torrobex.UI
{
    /// <summary>
    /// The main screen that AuthActivity opens after sign-in. Its tabs (MainAdapter: timeline,
    /// friends, chats, more) come in with the fragments they show.
    /// </summary>
    [Activity(Label = "@string/my_name")]
    internal class MainActivity : MultiSelectActivity
    {
        protected override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);
            SetContentView(Resource.Layout.Main);
        }
    }
}
