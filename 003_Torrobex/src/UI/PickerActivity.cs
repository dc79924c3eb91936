using Android.App;

namespace Torrobex.UI
{
    /// <summary>
    /// Picks a place for a location message; the result carries it in the GEOLOCATION extra. Its
    /// views come in with its layout.
    /// </summary>
    [Activity(Label = "@string/my_name")]
    internal class PickerActivity : BaseActivity
    {
    }
}
