// Stand-in for Acr.UserDialogs: a progress dialog holds its title and whether it is shown.
using System;
using Android.App;

namespace Acr.UserDialogs
{
    public interface IProgressDialog : IDisposable
    {
        string Title { get; set; }
        bool IsShowing { get; }
        void Show();
        void Hide();
    }

    public static class UserDialogs
    {
        public static void Init(Activity activity) { }
    }
}
