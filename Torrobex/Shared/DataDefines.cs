using System;

using Torrobex.Communication;

using Newtonsoft.Json;
using SQLite;
using Org.Webrtc;

namespace Torrobex.Shared
{
    /// <summary>
    /// Profile type defining the user state in app.
    /// </summary>
    internal enum ChatShowType
    {
        /// <summary>
        /// Members have no explicit values, so their order sets their numbers; reordering changes
        /// any stored value.
        /// </summary>
        Friend,

        User,

        Call,

        Info,

        Ad,

        Edit
    }

    /// <summary>
    /// Order fixes the numbers here too; keep new outputs at the end.
    /// </summary>
    internal enum AudioMode
    {
        Internal,

        Speaker,

        Headset,

        Bluetooth
    }

    internal enum ItemRefreshMode
    {
        Full,

        Lifetime,

        Progress
    }

    /// <summary>
    /// Starts at 1; zero is no media type.
    /// </summary>
    internal enum MediaType
    {
        Image = 1,

        Audio = 2,

        Video = 3,

        Group = 4,

        File = 5
    }

    /// <summary>
    /// Partial lies between All and None, yet its number is 2, after them.
    /// </summary>
    internal enum TimeState
    {
        All,

        None,

        Partial
    }
}
