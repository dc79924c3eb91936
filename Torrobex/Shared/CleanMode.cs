using System.Reflection;

using Android.App;
using Android.Content;
using Android.Net;
using Android.OS;

using AndroidX.Core.Content;

using FFImageLoading;
using FFImageLoading.Transformations;

using Org.Webrtc;


using Torrobex.Communication;
using Torrobex.Services;
using PeerConnection = Org.Webrtc.PeerConnection;
using Torrobex.UI;

using Microsoft.AspNetCore.SignalR.Client;

namespace Torrobex.Shared
{
    /// <summary>
    /// Implicit values 0, 1 and 2 follow the order, so Destroy is the default. Insert new modes
    /// only at the end.
    /// </summary>
    [ObfuscationAttribute(Exclude = false)]
    internal enum CleanMode
    {
        [ObfuscationAttribute(Exclude = true)]
        Destroy,

        [ObfuscationAttribute(Exclude = true)]
        TaskRemoved,

        [ObfuscationAttribute(Exclude = true)]
        LowMemory
    }
}
