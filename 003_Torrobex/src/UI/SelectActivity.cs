using Android.App;

namespace Torrobex.UI
{
    /// <summary>
    /// Chooses a chat to open or to forward items to (FORWARDFROMUSER, FORWARDELEMENTS extras with
    /// ActionSendto). Its views come in with its layout.
    /// </summary>
    [Activity(Label = "@string/my_name")]
    internal class SelectActivity : BaseActivity
    {
    }
}
