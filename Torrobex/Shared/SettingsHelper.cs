/*
 * Reads and writes the data-usage and notification settings kept as global values in SettingsDb.
 * Data-usage settings are stored per connection kind as DataUsage JSON. The parameterless
 * GetDataUsageSettings picks the key from NetworkManager's current state, and SetDefaultSettings
 * seeds the Wi-Fi and mobile keys when nothing can be read back. GetNotificationSettings builds a
 * NotifyWhat for one category from per-category keys.
 */
using Torrobex.Common;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Json;
using System.Threading.Tasks;

namespace Torrobex.Shared
{
    internal class SettingsHelper
    {
        internal async Task<DataUsage> GetDataUsageSettings()
        {
            string usageType = string.Empty;
            // Only Wifi, MobileData and Roaming have a key; any other state returns a new
            // DataUsage without reading the database.
            switch (NetworkManager.ConnectState)
            {
                case ConnectState.Wifi:
                    usageType = SettingsDb.CHATWLANDATAUSAGE;
                    break;
                case ConnectState.MobileData:
                    usageType = SettingsDb.CHATMOBILEDATAUSAGE;
                    break;
                case ConnectState.Roaming:
                    usageType = SettingsDb.CHATROAMINGDATAUSAGE;
                    break;
            }
            return string.IsNullOrWhiteSpace(usageType) ? new DataUsage() : await GetDataUsageSettings(usageType);
        }

        internal async Task<DataUsage> GetDataUsageSettings(string UsageType)
        {
            string UsageJson = await SettingsDb.GetGlobalStringValueAsync(UsageType);
            DataUsage Result = JsonHelper.ConvertToObject<DataUsage>(UsageJson);
            // When ConvertToObject returns null, as for a missing value, a new DataUsage is
            // returned instead of null.
            if (Result == null) Result = new DataUsage();
            return Result;
        }

        internal void SetDataUsageSettings(DataUsage Usage, string UsageType)
        {
            SettingsDb.SetGlobalStringValue(UsageType, JsonHelper.ConvertToJson(Usage));
        }

        internal async Task SetDefaultSettings()
        {
            string UsageJson = await SettingsDb.GetGlobalStringValueAsync(SettingsDb.CHATWLANDATAUSAGE);
            DataUsage DesiredUsage = JsonHelper.ConvertToObject<DataUsage>(UsageJson);
            // Existing settings are kept. Only a key that does not convert to a DataUsage gets the
            // default, and for Wi-Fi that default allows all four kinds.
            if (DesiredUsage == null)
            {
                DesiredUsage = new DataUsage() { Files = true, Audio = true, Video = true, Images = true };
                await SettingsDb.SetGlobalStringValueAsync(SettingsDb.CHATWLANDATAUSAGE, JsonHelper.ConvertToJson(DesiredUsage));
            }
            UsageJson = await SettingsDb.GetGlobalStringValueAsync(SettingsDb.CHATMOBILEDATAUSAGE);
            DesiredUsage = JsonHelper.ConvertToObject<DataUsage>(UsageJson);
            if (DesiredUsage == null)
            {
                // Mobile data defaults to images only. The roaming key is not seeded here, so it
                // reads as a new DataUsage until it is set.
                DesiredUsage = new DataUsage() { Images = true };
                await SettingsDb.SetGlobalStringValueAsync(SettingsDb.CHATMOBILEDATAUSAGE, JsonHelper.ConvertToJson(DesiredUsage));
            }
        }

        internal async Task<NotifyWhat> GetNotificationSettings(NotificationType What, string DefaultTone)
        {
            NotifyWhat ResultWhat = new NotifyWhat();
            // With notifications off (the default passed is on), the NotifyWhat is returned as
            // constructed, with no category set.
            if (await SettingsDb.GetGlobalBoolValueAsync(SettingsDb.SHOWNOTIFICATIONS, true))
            {
                ResultWhat.Category = What;
                // Each key is formatted with What, so every NotificationType has its own LED,
                // show, sound and vibrate flags, each defaulting to on, and its own tone,
                // defaulting to DefaultTone.
                ResultWhat.LED = await SettingsDb.GetGlobalBoolValueAsync(string.Format(SettingsDb.LIGHTWHATNOTIFICATIONS, What), true);
                ResultWhat.Show = await SettingsDb.GetGlobalBoolValueAsync(string.Format(SettingsDb.SHOWWHATNOTIFICATIONS, What), true);
                ResultWhat.Sound = await SettingsDb.GetGlobalBoolValueAsync(string.Format(SettingsDb.PLAYWHATNOTIFICATIONS, What), true);
                ResultWhat.Vibrate = await SettingsDb.GetGlobalBoolValueAsync(string.Format(SettingsDb.VIBRATEWHATNOTIFICATIONS, What), true);
                ResultWhat.Tone = await SettingsDb.GetGlobalStringValueAsync(string.Format(SettingsDb.TONEWHATNOTIFICATIONS, What), DefaultTone);
            }
            return ResultWhat;
        }
    }
}
