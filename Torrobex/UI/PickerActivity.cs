using Android.App;
using Android.Content;
using Android.OS;
using Torrobex.Communication;
using Torrobex.Json;

namespace Torrobex.UI
{
    /// <summary>
    /// Picks a place for a location message: the device's current position, returned as a
    /// GeoLocation in the GEOLOCATION extra. Without a position the pick is cancelled.
    /// </summary>
    [Activity(Label = "@string/my_name")]
    internal class PickerActivity : BaseActivity
    {
        protected override async void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);

            var place = await NetworkManager.GetCurrentLocation(true);
            if (place == null)
            {
                SetResult(Result.Canceled);
            }
            else
            {
                var result = new Intent();
                result.PutExtra(ActivityConsts.GEOLOCATION, JsonHelper.ConvertToJson(place, false));
                SetResult(Result.Ok, result);
            }
            Finish();
        }
    }
}
