/*
 * Pairs an inherited set of peer users with a CallResult outcome, which only code inside this
 * assembly can read or set.
 */
using Android.Widget;
using Android.Views;
using Android.Content;
using Android.App;
using Android.OS;
using Android.Util;
using Android.Net;
using Android.Graphics.Drawables;
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Logs;
using Torrobex.Resources;
using Torrobex.Services;
using Torrobex.Shared;

namespace Torrobex.Communication
{
    [System.Reflection.Obfuscation(Exclude = false)]
    public class MultiCallResult : PeerUsers
    {
        internal CallResult CallResult { get; set; }
    }          
}
