using Android.Locations;
using Android.OS;

namespace Torrobex.UI
{
    /// <summary>
    /// Request codes for activity results. Each must stay unique so a returning result maps to one
    /// screen, and none is zero.
    /// </summary>
    enum ActivityResults
    {
        AddAccount = 1,
        HandleAccounts = 2,
        HandleInvites = 3,
        PlacePickerRequest = 4,
        Gallery = 5,
        MediaFolder = 6,
        MediaSelect = 7,
        Settings = 8,
        AddGroup = 9,
        EditGroup = 10,
        IgnoreBatteryOptimization = 11,
        GoogleSign = 12,
        Profile = 13,
        Post = 14,
        Intro = 15,
        Update = 16,
        Invite = 17,
        AppLock = 18,
        SaveAs = 19,
        StartActivity = 20,
        SelectAudioFiles = 21
    }
}
