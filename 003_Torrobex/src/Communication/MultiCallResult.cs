using Android.Widget;
using Android.Views;
using Android.Content;
using Android.App;
using Android.OS;
using Android.Util;
using Android.Text;
using Android.Net;
using AndroidX.Lifecycle;
using AndroidX.RecyclerView.Widget;
using Android.Telephony;
using Android.Provider;
using Android.InputMethodServices;
using AndroidX.Core.View;
using Android.Graphics.Drawables;
using AndroidX.Emoji.Widget;
using EmojiPicker;
using Plugin.Fingerprint;
using Plugin.Fingerprint.Abstractions;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Device;
using Torrobex.Logs;
using Torrobex.Resources;
using Torrobex.Services;
using Torrobex.Shared;
using Torrobex.Shared.Calls;

namespace Torrobex.Communication
{
    /// <summary>
    /// The result of a call for one set of peers. PeerUsers carries the identities and CallResult
    /// carries the outcome.
    /// </summary>
    [System.Reflection.Obfuscation(Exclude = false)]
    public class MultiCallResult : PeerUsers
    {
        internal CallResult CallResult { get; set; }
    }          
}
