/*
 * Base for the app's services; binding is refused by returning a null binder.
 */
using Android.App;
using Android.Content;
using Android.OS;

namespace Torrobex.Services
{
    class ServiceBase : Service
    {
        public override IBinder OnBind(Intent intent)
        {
            return null;
        }
    }
}
