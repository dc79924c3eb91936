using Android.Runtime;
using Torrobex.Communication;
using Torrobex.Services;
using Torrobex.Shared;
using Application = Android.App.Application;
using IUncaughtExceptionHandler = Java.Lang.Thread.IUncaughtExceptionHandler;
using Thread = Java.Lang.Thread;
using Throwable = Java.Lang.Throwable;
using String = Java.Lang.String;
using AndroidX.Emoji.Text;
using AndroidX.Core.Provider;
using Xamarin.Essentials;
using Android.App;
using System;
using Torrobex.Logs;

namespace Torrobex.UI;

/// <summary>
/// Application entry point: tracks visibility, starts the background service once, logs unhandled
/// errors from Java, managed and Android-bridged sources, and sets up emoji fonts.
/// </summary>
[Register("a.a")]
internal class ChaosApp : Application, IUncaughtExceptionHandler, Application.IActivityLifecycleCallbacks
{
    private readonly string TAG = "Application";
    private readonly object serviceLock = new();
    private int runningActivities;
    private bool serviceChecked;
    private IUncaughtExceptionHandler previousHandler;

    protected ChaosApp(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer)
    {
    }

    /// <summary>
    /// Double-checked so concurrent activity creation starts the service at most once per process;
    /// the flag is set before the start call, so a failed start is not retried.
    /// </summary>
    private void CheckIsServiceStarted()
    {
        if (!serviceChecked)
            lock (serviceLock)
            {
                if (!serviceChecked)
                {
                    serviceChecked = true;
                    if (ServiceHelper.CallService == null)
                        ServiceRunHelper.StartRestart(ApplicationContext, ServiceRunHelper.DEFAULTTIME);
                }
            }
    }

    private void CheckAppIsForeground()
    {
        // Visible while at least one activity is between started and stopped; two activities
        // transitioning overlap briefly and keep the count above zero.
        Globals.AppVisible = runningActivities > 0;
    }

    private void UnhandledExceptionRaiser(object sender, RaiseThrowableEventArgs e)
    {
        // Exceptions without a non-blank message are not logged.
        if (e?.Exception is { Message: not null } && !string.IsNullOrWhiteSpace(e.Exception.Message))
            LogHelper.Error(TAG, "UnhandledExceptionRaiser - " + e.Exception.Message + "\r\n" +
                                 e.Exception.StackTrace);
    }

    private void UnhandledException(object sender, UnhandledExceptionEventArgs e)
    {
        // The cast throws if a non-Exception object is thrown across the domain.
        var ex = (Exception)e.ExceptionObject;
        if (ex?.Message is { } && !string.IsNullOrWhiteSpace(ex.Message))
            LogHelper.Error(TAG, "UnhandledException - " + ex.Message + "\r\n" + ex.StackTrace);
    }

    public void UncaughtException(Thread thread, Throwable ex)
    {
        if (ex != null)
            LogHelper.Error(TAG, "UncaughtException - " + ex.Message + "\r\n" + ((Exception)ex).StackTrace);
        previousHandler?.UncaughtException(thread, ex);
    }

    public override void OnCreate()
    {
        base.OnCreate();
        // Handlers are installed before Platform and network setup so errors raised during that
        // setup are logged too.
        previousHandler = Thread.DefaultUncaughtExceptionHandler;
        Thread.DefaultUncaughtExceptionHandler = this;
        AppDomain.CurrentDomain.UnhandledException += UnhandledException;
        AndroidEnvironment.UnhandledExceptionRaiser += UnhandledExceptionRaiser;
        RegisterActivityLifecycleCallbacks(this);
        Platform.Init(this);
        NetworkManager.Init();
    }

    public override void OnTerminate()
    {
        Globals.Client.Dispose();
        base.OnTerminate();
    }

    public void OnActivityCreated(Activity activity, Android.OS.Bundle savedInstanceState)
    {
        Globals.AppRunning = true;
        // The auth screen skips the service start and emoji setup; they run on the first other
        // activity, and EmojiCompat.Init is called again for each later one.
        if (activity is not AuthActivity)
        {
            CheckIsServiceStarted();
            // Downloads the emoji font through Google Play services fonts, verified against the
            // certificate array resource.
            var fontRequest = new FontRequest("com.google.android.gms.fonts", "com.google.android.gms",
                "Noto Color Emoji Compat", Resource.Array.com_google_android_gms_fonts_certs);
            EmojiCompat.Config config = new FontRequestEmojiCompatConfig(this, fontRequest);
            EmojiCompat.Init(config);
        }
    }

    public void OnActivityDestroyed(Activity activity)
    {
    }

    public void OnActivityPaused(Activity activity)
    {
    }

    public void OnActivityResumed(Activity activity)
    {
    }

    public void OnActivitySaveInstanceState(Activity activity, Android.OS.Bundle outState)
    {
    }

    public void OnActivityStarted(Activity activity)
    {
        // Counted on start/stop rather than resume/pause so a dialog or split screen does not mark
        // the app hidden.
        runningActivities++;
        CheckAppIsForeground();
    }

    public void OnActivityStopped(Activity activity)
    {
        runningActivities--;
        CheckAppIsForeground();
    }
}
