// Stand-in for AndroidX.Core (androidx.core) of the AndroidX bindings.
using System;
using Android.App;
using Android.Content;

namespace AndroidX.Core.Content
{
    public class ContextCompat : Java.Lang.Object
    {
        public static int GetColor(Context context, int id) => Android.Content.Res.Resources.Colors.TryGetValue(id, out var c) ? c : 0;
    }

    public class FileProvider : ContentProvider
    {
    }

    public abstract class ContentProvider : Java.Lang.Object { }
}

namespace AndroidX.Core.App
{
    public class ActivityCompat : AndroidX.Core.Content.ContextCompat
    {
    }

    public class NotificationCompat : Java.Lang.Object
    {
        public class Builder : Java.Lang.Object
        {
            public Builder(Context context) { }
            public Builder(Context context, string channelId) { ChannelId = channelId; }
            public string ChannelId { get; }
        }

        public abstract class Style : Java.Lang.Object { }
        public class BigTextStyle : Style { }
        public class InboxStyle : Style { }

        public class Action : Java.Lang.Object
        {
            public Action(int icon, string title, PendingIntent intent) { Icon = icon; Title = title; Intent = intent; }
            public int Icon { get; }
            public string Title { get; }
            public PendingIntent Intent { get; }

            public sealed class Builder : Java.Lang.Object
            {
            }
        }
    }

    public sealed class NotificationManagerCompat : Java.Lang.Object
    {
        public static NotificationManagerCompat From(Context context) => new NotificationManagerCompat();
    }

    public sealed class RemoteInput : Java.Lang.Object
    {
        public sealed class Builder : Java.Lang.Object
        {
            public Builder(string resultKey) { }
        }
    }
}

namespace AndroidX.Core.Provider
{
    public sealed class FontRequest : Java.Lang.Object
    {
        public FontRequest(string providerAuthority, string providerPackage, string query, int certificates) { }
    }
}
