// Stand-in for Acr.UserDialogs: dialogs and toasts are kept, in order, with their settings; there is no screen,
// so a dialog waits until the host or a test answers it through its OnAction.
using System;
using System.Collections.Generic;
using Android.App;

namespace Acr.UserDialogs
{
    public enum InputType { Default, Password, Email, Name, Number, Phone, Url }

    public class PromptResult
    {
        public PromptResult(bool ok, string text) { Ok = ok; Text = text; }
        public bool Ok { get; }
        public string Text { get; }
    }

    public abstract class DialogConfig
    {
        public string Title { get; set; }
        public string Message { get; set; }
        public string OkText { get; set; } = "Ok";
        public int? AndroidStyleId { get; set; }
    }

    public class AlertConfig : DialogConfig
    {
        public Action OnAction { get; set; }
    }

    public class ConfirmConfig : DialogConfig
    {
        public string CancelText { get; set; } = "Cancel";
        public Action<bool> OnAction { get; set; }
    }

    public class PromptConfig : DialogConfig
    {
        public string Text { get; set; }
        public string CancelText { get; set; } = "Cancel";
        public InputType InputType { get; set; }
        public Action<PromptResult> OnAction { get; set; }
    }

    public enum ToastPosition { Bottom, Top }

    public class ToastConfig
    {
        public ToastConfig(string message) { Message = message; }
        public string Message { get; }
        public TimeSpan Duration { get; set; }
        public ToastPosition Position { get; set; }
    }

    public class ProgressDialogConfig
    {
        public string Title { get; set; }
        public bool AutoShow { get; set; }
    }

    public interface IProgressDialog : IDisposable
    {
        string Title { get; set; }
        bool IsShowing { get; }
        void Show();
        void Hide();
    }

    public interface IUserDialogs
    {
        IDisposable Alert(AlertConfig config);
        IDisposable Confirm(ConfirmConfig config);
        IDisposable Prompt(PromptConfig config);
        IDisposable Toast(ToastConfig cfg);
        IProgressDialog Progress(ProgressDialogConfig config);
    }

    public static class UserDialogs
    {
        sealed class Progress : IProgressDialog
        {
            public string Title { get; set; }
            public bool IsShowing { get; private set; }
            public void Show() => IsShowing = true;
            public void Hide() => IsShowing = false;
            public void Dispose() => Hide();
        }

        sealed class Dialogs : IUserDialogs
        {
            IDisposable Keep(object config) { lock (shown) shown.Add(config); return new Progress(); }
            public IDisposable Alert(AlertConfig config) => Keep(config);
            public IDisposable Confirm(ConfirmConfig config) => Keep(config);
            public IDisposable Prompt(PromptConfig config) => Keep(config);
            public IDisposable Toast(ToastConfig cfg) => Keep(cfg);
            IProgressDialog IUserDialogs.Progress(ProgressDialogConfig config)
            {
                var progress = new Progress { Title = config.Title };
                if (config.AutoShow) progress.Show();
                Keep(config);
                return progress;
            }
        }

        // Every dialog, toast and progress config shown so far (a copy: the app's threads add to it while a test reads it).
        static readonly List<object> shown = new List<object>();
        public static IReadOnlyList<object> Shown { get { lock (shown) return shown.ToArray(); } }
        public static IUserDialogs Instance { get; } = new Dialogs();
        public static void Init(Activity activity) { }
    }
}
