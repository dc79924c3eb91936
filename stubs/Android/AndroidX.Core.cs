// Stand-in for AndroidX.Core (androidx.core) of the AndroidX bindings.
using System;
using System.Collections.Generic;
using Android.App;
using Android.Content;

namespace AndroidX.Core.Content
{
    public class ContextCompat : Java.Lang.Object
    {
        public static int GetColor(Context context, int id) => Android.Content.Res.Resources.Colors.TryGetValue(id, out var c) ? c : 0;
        public static Android.Graphics.Drawables.Drawable GetDrawable(Context context, int id) => new Android.Graphics.Drawables.ResourceDrawable(id);
        public static Android.Content.Res.ColorStateList GetColorStateList(Context context, int id) => Android.Content.Res.ColorStateList.ValueOf(new Android.Graphics.Color(GetColor(context, id)));
        // Permissions granted to the app, as the host grants them.
        public static HashSet<string> Granted { get; } = new HashSet<string>();
        public static Android.Content.PM.Permission CheckSelfPermission(Context context, string permission)
            => Granted.Contains(permission) ? Android.Content.PM.Permission.Granted : Android.Content.PM.Permission.Denied;
    }

    public class FileProvider : ContentProvider
    {
        public static Android.Net.Uri GetUriForFile(Context context, string authority, Java.IO.File file) => Android.Net.Uri.Parse($"content://{authority}{file.AbsolutePath}");
    }

    public abstract class ContentProvider : Java.Lang.Object { }
}

namespace AndroidX.Core.App
{
    public class ActivityCompat : AndroidX.Core.Content.ContextCompat
    {
        // The user answers each permission request after it is made (a test may have the user refuse some):
        // the granted ones are the app's from then on, and the answer goes to the requester with its request code.
        public static HashSet<string> Refused { get; } = new HashSet<string>();
        public static void RequestPermissions(Android.App.Activity activity, string[] permissions, int requestCode)
            => Ask(permissions, granted => activity.OnRequestPermissionsResult(requestCode, permissions, granted));

        internal static void Ask(string[] permissions, System.Action<Android.Content.PM.Permission[]> answer)
        {
            Host.PostNext(() =>
            {
                var granted = System.Array.ConvertAll(permissions, p => Refused.Contains(p) ? Android.Content.PM.Permission.Denied : Android.Content.PM.Permission.Granted);
                for (int i = 0; i < permissions.Length; i++)
                    if (granted[i] == Android.Content.PM.Permission.Granted) Granted.Add(permissions[i]);
                answer(granted);
            });
        }
        public static bool ShouldShowRequestPermissionRationale(Android.App.Activity activity, string permission) => false;
    }

    public class NotificationCompat : Java.Lang.Object
    {
        // A builder holds what is set on it; Build gives a notification with the same values.
        public class Builder : Java.Lang.Object
        {
            readonly Notification notification = new Notification();
            public Builder(Context context) { }
            public Builder(Context context, string channelId) { notification.ChannelId = channelId; }
            Builder Set(System.Action<Notification> set) { set(notification); return this; }
            public Builder SetContentTitle(string title) => Set(n => n.Title = title);
            public Builder SetContentText(string text) => Set(n => n.Text = text);
            public Builder SetContentIntent(PendingIntent intent) => Set(n => n.ContentIntent = intent);
            public Builder SetSmallIcon(int icon) => Set(n => n.Icon = icon);
            public Builder SetLargeIcon(Android.Graphics.Bitmap icon) => this;
            public Builder SetAutoCancel(bool autoCancel) => Set(n => n.AutoCancel = autoCancel);
            public Builder SetOnlyAlertOnce(bool onlyAlertOnce) => this;
            public Builder SetCategory(string category) => Set(n => n.Category = category);
            public Builder SetPriority(int priority) => Set(n => n.Priority = priority);
            public Builder SetVisibility(int visibility) => Set(n => n.Visibility = visibility);
            public Builder SetDefaults(int defaults) => Set(n => n.Defaults = defaults);
            public Builder SetSound(Android.Net.Uri sound) => Set(n => n.Sound = sound);
            public Builder SetNumber(int number) => Set(n => n.Number = number);
            public Builder SetWhen(long when) => Set(n => n.When = when);
            public Builder SetProgress(int max, int progress, bool indeterminate) => Set(n => n.Progress = progress);
            public Builder SetStyle(Style style) => Set(n => n.Style = style);
            public Builder AddAction(Action action) => Set(n => n.Actions.Add(action));
            public Notification Build() => notification;
        }

        public abstract class Style : Java.Lang.Object
        {
        }

        public class BigTextStyle : Style
        {
            public string Text { get; private set; }
            public BigTextStyle BigText(string text) { Text = text; return this; }
            public BigTextStyle SetSummaryText(string text) => this;
        }

        public class InboxStyle : Style
        {
            public System.Collections.Generic.List<string> Lines { get; } = new System.Collections.Generic.List<string>();
            public InboxStyle AddLine(string line) { Lines.Add(line); return this; }
            public InboxStyle SetSummaryText(string text) => this;
        }

        public class Action : Java.Lang.Object
        {
            public Action(int icon, string title, PendingIntent intent) { Icon = icon; Title = title; Intent = intent; }
            public int Icon { get; }
            public string Title { get; }
            public PendingIntent Intent { get; }
            public RemoteInput RemoteInput { get; private set; }

            public sealed class Builder : Java.Lang.Object
            {
                readonly Action action;
                public Builder(int icon, string title, PendingIntent intent) { action = new Action(icon, title, intent); }
                public Builder AddRemoteInput(RemoteInput remoteInput) { action.RemoteInput = remoteInput; return this; }
                public Action Build() => action;
            }
        }
    }

    public class ShareCompat : Java.Lang.Object
    {
        // Builds a send intent; starting it starts a chooser over that intent.
        public class IntentBuilder : Java.Lang.Object
        {
            readonly Context context;
            readonly Intent intent = new Intent(Intent.ActionSend);
            string chooserTitle;
            public IntentBuilder(Context launchingContext) { context = launchingContext; }
            public IntentBuilder SetType(string mimeType) { intent.SetType(mimeType); return this; }
            public IntentBuilder SetText(string text) { intent.PutExtra(Intent.ExtraText, text); return this; }
            public IntentBuilder SetStream(Android.Net.Uri streamUri) { intent.PutExtra(Intent.ExtraStream, streamUri?.ToString()); return this; }
            public IntentBuilder SetChooserTitle(string title) { chooserTitle = title; return this; }
            public Intent CreateChooserIntent() => Intent.CreateChooser(intent, chooserTitle);
            public Intent Intent => intent;
        }
    }

    // A task stack holds its intents; its pending intent starts the last one.
    public sealed class TaskStackBuilder : Java.Lang.Object
    {
        readonly List<Intent> intents = new List<Intent>();
        public static TaskStackBuilder Create(Context context) => new TaskStackBuilder();
        public TaskStackBuilder AddNextIntentWithParentStack(Intent nextIntent) { intents.Add(nextIntent); return this; }
        public Intent EditIntentAt(int index) => intents[index];
        public PendingIntent GetPendingIntent(int requestCode, int flags) => PendingIntent.GetActivity(null, requestCode, intents[intents.Count - 1], (PendingIntentFlags)flags);
    }

    // The notifications shown, by id. A user's tap on one sends its content intent (one that cancels itself goes); a reply
    // typed into an action with a remote input is put into the action's intent under the input's key, and its pending
    // intent is sent.
    public sealed class NotificationManagerCompat : Java.Lang.Object
    {
        static readonly NotificationManagerCompat instance = new NotificationManagerCompat();
        public static NotificationManagerCompat From(Context context) => instance;
        public System.Collections.Generic.Dictionary<int, Notification> Shown { get; } = new System.Collections.Generic.Dictionary<int, Notification>();
        public void Notify(int id, Notification notification) { lock (Shown) Shown[id] = notification; }
        public void Cancel(int id) { lock (Shown) Shown.Remove(id); }
        Notification Showing(int id) { lock (Shown) return Shown.TryGetValue(id, out var n) ? n : null; }
        public bool Tap(int id)
        {
            if (Showing(id) is not Notification shown || shown.ContentIntent == null) return false;
            if (shown.AutoCancel) Cancel(id);
            return shown.ContentIntent.Send();
        }
        public bool Reply(int id, NotificationCompat.Action action, string text)
        {
            if (Showing(id)?.Actions.Contains(action) != true || action.RemoteInput == null) return false;
            var results = new Android.OS.Bundle();
            results.PutString(action.RemoteInput.ResultKey, text);
            RemoteInput.AddResultsToIntent(new[] { action.RemoteInput }, action.Intent.Intent, results);
            return action.Intent.Send();
        }
    }

    // The reply typed into a notification travels in the intent's extras under the result key.
    public sealed class RemoteInput : Java.Lang.Object
    {
        public string ResultKey { get; private set; }
        public string Label { get; private set; }
        public static Android.OS.Bundle GetResultsFromIntent(Intent intent) => intent?.GetBundleExtra("android.remoteinput.resultsData");
        public static void AddResultsToIntent(RemoteInput[] remoteInputs, Intent intent, Android.OS.Bundle results)
        {
            var kept = GetResultsFromIntent(intent) ?? new Android.OS.Bundle();
            foreach (var input in remoteInputs) kept.PutString(input.ResultKey, results.GetString(input.ResultKey));
            intent.PutExtra("android.remoteinput.resultsData", kept);
        }

        public sealed class Builder : Java.Lang.Object
        {
            readonly RemoteInput input = new RemoteInput();
            public Builder(string resultKey) { input.ResultKey = resultKey; }
            public Builder SetLabel(string label) { input.Label = label; return this; }
            public RemoteInput Build() => input;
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

namespace AndroidX.Core.Content.Resources
{
    public static class ResourcesCompat
    {
    }
}

namespace AndroidX.Core.View
{
    // A press released within the long-press time is a tap (OnSingleTapUp), one held longer a long press (OnLongPress).
    public class GestureDetectorCompat : Java.Lang.Object
    {
        public const long LongPressTimeout = 500;
        readonly Android.Views.GestureDetector.IOnGestureListener listener;
        Android.Views.MotionEvent down;
        public GestureDetectorCompat(Context context, Android.Views.GestureDetector.IOnGestureListener listener) { this.listener = listener; }
        public bool OnTouchEvent(Android.Views.MotionEvent e)
        {
            switch (e.ActionMasked)
            {
                case Android.Views.MotionEventActions.Down:
                    down = Android.Views.MotionEvent.Obtain(e);
                    return listener.OnDown(e);
                case Android.Views.MotionEventActions.Up when down != null:
                    var press = down;
                    down = null;
                    if (e.EventTime - press.DownTime < LongPressTimeout) return listener.OnSingleTapUp(e);
                    listener.OnLongPress(press);
                    return true;
            }
            return false;
        }
    }

    public interface INestedScrollingChild : Android.Runtime.IJavaObject { }

    // No parent takes nested scrolls here.
    public class NestedScrollingChildHelper : Java.Lang.Object
    {
        public NestedScrollingChildHelper(Android.Views.View view) { }
        public bool NestedScrollingEnabled { get; set; }
        public bool HasNestedScrollingParent => false;
        public bool StartNestedScroll(int axes) => false;
        public void StopNestedScroll() { }
        public bool DispatchNestedScroll(int dxConsumed, int dyConsumed, int dxUnconsumed, int dyUnconsumed, int[] offsetInWindow) => false;
        public bool DispatchNestedPreScroll(int dx, int dy, int[] consumed, int[] offsetInWindow) => false;
        public bool DispatchNestedFling(float velocityX, float velocityY, bool consumed) => false;
        public bool DispatchNestedPreFling(float velocityX, float velocityY) => false;
    }
}

namespace AndroidX.Core.View.InputMethod
{
    public static class InputConnectionCompat
    {
        public const int InputContentGrantReadUriPermission = 1;
        // The wrapper hands the content a keyboard commits to the listener.
        public static Android.Views.InputMethods.IInputConnection CreateWrapper(Android.Views.InputMethods.IInputConnection inputConnection, Android.Views.InputMethods.EditorInfo editorInfo, IOnCommitContentListener onCommitContentListener) => new Wrapper(onCommitContentListener);
        public interface IOnCommitContentListener : Android.Runtime.IJavaObject
        {
            bool OnCommitContent(InputContentInfoCompat inputContentInfo, int flags, Android.OS.Bundle opts);
        }

        sealed class Wrapper : Java.Lang.Object, Android.Views.InputMethods.IInputConnection
        {
            readonly IOnCommitContentListener listener;
            internal Wrapper(IOnCommitContentListener listener) { this.listener = listener; }
            public bool CommitContent(Android.Views.InputMethods.InputContentInfo info, int flags, Android.OS.Bundle opts)
                => listener.OnCommitContent(new InputContentInfoCompat(info.ContentUri, info.Description), flags, opts);
        }
    }

    public static class EditorInfoCompat
    {
        public static void SetContentMimeTypes(Android.Views.InputMethods.EditorInfo editorInfo, string[] contentMimeTypes) => editorInfo.ContentMimeTypes = contentMimeTypes;
    }

    // Content committed by a keyboard: its URI and description.
    public class InputContentInfoCompat : Java.Lang.Object
    {
        public InputContentInfoCompat(Android.Net.Uri contentUri, Android.Content.ClipDescription description) { ContentUri = contentUri; Description = description; }
        public Android.Net.Uri ContentUri { get; }
        public Android.Content.ClipDescription Description { get; }
        public void RequestPermission() { }
    }
}

namespace AndroidX.Core.Widget
{
    public class NestedScrollView : Android.Widget.FrameLayout
    {
        public NestedScrollView(Context context) : base(context) { }
    }
}
