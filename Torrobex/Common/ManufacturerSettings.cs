/*
 * Sends the user to vendor-specific autostart or power-management screens and to the system
 * battery-optimization request. Two global booleans stored through SettingsDb limit how often this
 * happens. The constructor builds an ordered list of candidate package/activity pairs.
 * StartPowerManagerIntent probes that list, keeps the first candidate that resolves on this
 * device, and shows a dialog whose text depends on the candidate's type. The dialog's button then
 * opens the stored intent. StartBatteryIntent is independent and asks at most once per install's
 * stored settings.
 */
using AndroidX.AppCompat.App;
using AndroidX.AppCompat.Widget;
using AndroidX.Core.Content;
using Android.Content;
using Android.Content.PM;
using Android.OS;
using Torrobex.Data;
using Torrobex.Logs;
using Torrobex.UI;
using System.Collections.Generic;
using System.Threading.Tasks;
using Torrobex.Resources.Strings;


namespace Torrobex.Common
{
    internal class ManufacturerSettings
    {
        /// <summary>
        /// One candidate settings screen. Intent is empty until the candidate is found to resolve;
        /// it is then stored here and read later by the dialog button.
        /// </summary>
        private class PowerManagerConfig
        {
            internal string Data { get; set; }

            internal Intent Intent { get; set; }

            internal string ClassName { get; set; }

            internal string PackageName { get; set; }

            internal PowerManagerType Type { get; set; }
        }

        /// <summary>
        /// Selects which explanatory text the dialog shows for a candidate.
        /// </summary>
        private enum PowerManagerType
        {
            DisableClean,
            DisableAutoControl,
            EnableBackOrStart
        }


        private readonly List<PowerManagerConfig> powerManagerConfigs;
        /// <summary>
        /// nameof makes each settings key equal to the field's own name.
        /// </summary>
        private readonly string SKIPPOWERSETTINGS = nameof(SKIPPOWERSETTINGS);
        private readonly string ALWAYSASKFORBATTERY = nameof(ALWAYSASKFORBATTERY);

        internal ManufacturerSettings()
        {
            // Order matters: the first entry that resolves wins. Several packages appear more than
            // once with different activity classes, so when one class doesn't resolve the next
            // entry for the same package is tried.
            powerManagerConfigs = new List<PowerManagerConfig>
            {
                new PowerManagerConfig
                {
                    PackageName = "com.miui.securitycenter",
                    ClassName = "com.miui.permcenter.autostart.AutoStartManagementActivity",
                    Type = PowerManagerType.EnableBackOrStart
                },
                new PowerManagerConfig
                {
                    PackageName = "com.letv.android.letvsafe",
                    ClassName = "com.letv.android.letvsafe.AutobootManageActivity",
                    Type = PowerManagerType.DisableClean
                },
                new PowerManagerConfig
                {
                    PackageName = "com.huawei.systemmanager",
                    ClassName = "com.huawei.systemmanager.startupmgr.ui.StartupNormalAppListActivity",
                    Type = PowerManagerType.DisableAutoControl
                },
                new PowerManagerConfig
                {
                    PackageName = "com.huawei.systemmanager",
                    ClassName = "com.huawei.systemmanager.optimize.process.ProtectActivity",
                    Type = PowerManagerType.DisableAutoControl
                },
                new PowerManagerConfig
                {
                    PackageName = "com.huawei.systemmanager",
                    ClassName = "com.huawei.systemmanager.optimize.bootstart.BootStartActivity",
                    Type = PowerManagerType.DisableAutoControl
                },
                new PowerManagerConfig
                {
                    PackageName = "com.coloros.safecenter",
                    ClassName = "com.coloros.safecenter.permission.startup.StartupAppListActivity",
                    Type = PowerManagerType.EnableBackOrStart
                },
                new PowerManagerConfig
                {
                    PackageName = "com.coloros.safecenter",
                    ClassName = "com.coloros.safecenter.startupapp.StartupAppListActivity",
                    Type = PowerManagerType.EnableBackOrStart
                },
                new PowerManagerConfig
                {
                    PackageName = "com.oppo.safe",
                    ClassName = "com.oppo.safe.permission.startup.StartupAppListActivity",
                    Type = PowerManagerType.EnableBackOrStart
                },
                new PowerManagerConfig
                {
                    PackageName = "com.iqoo.secure",
                    ClassName = "com.iqoo.secure.ui.phoneoptimize.AddWhiteListActivity",
                    Type = PowerManagerType.EnableBackOrStart
                },
                new PowerManagerConfig
                {
                    PackageName = "com.iqoo.secure",
                    ClassName = "com.iqoo.secure.ui.phoneoptimize.BgStartUpManager",
                    Type = PowerManagerType.EnableBackOrStart
                },
                new PowerManagerConfig
                {
                    PackageName = "com.vivo.permissionmanager",
                    ClassName = "com.vivo.permissionmanager.activity.BgStartUpManagerActivity",
                    Type = PowerManagerType.EnableBackOrStart
                },
                new PowerManagerConfig
                {
                    PackageName = "com.asus.mobilemanager",
                    ClassName = "com.asus.mobilemanager.autostart.AutoStartActivity",
                    Type = PowerManagerType.EnableBackOrStart
                },
                new PowerManagerConfig
                {
                    PackageName = "com.asus.mobilemanager",
                    ClassName = "com.asus.mobilemanager.entry.FunctionActivity",
                    Data = "mobilemanager://function/entry/AutoStart",
                    Type = PowerManagerType.EnableBackOrStart
                },
                new PowerManagerConfig
                {
                    PackageName = "com.dewav.dwappmanager",
                    ClassName = "com.dewav.dwappmanager.memory.SmartClearupWhiteList",
                    Type = PowerManagerType.DisableClean
                }
            };
        }

        /// <summary>
        /// Returns true only when it actually launched the battery-optimization request. The flag
        /// is stored before the check, so the request is offered at most once even if the app
        /// already ignores optimizations. Example: first call while not exempt starts the activity
        /// and returns true; every later call returns false.
        /// </summary>
        internal async Task<bool> StartBatteryIntent(Android.App.Activity activity)
        {
            bool result = false;
            if (!await SettingsDb.GetGlobalBoolValueAsync(ALWAYSASKFORBATTERY, false))
            {
                await SettingsDb.SetGlobalBoolValueAsync(ALWAYSASKFORBATTERY, true);

                if (!PermissionsRequests.IsIgnoringBatteryOptimizations(activity))
                {
                    result = true;
                    // The outcome comes back to the activity's result handler with request code
                    // 11.
                    activity.StartActivityForResult(PermissionsRequests.GetBatteryIntent(), 11);
                }
            }
            return result;
        }

        /// <summary>
        /// Calls with fromSettings set always run. Other calls stop at once when SKIPPOWERSETTINGS
        /// is true.
        /// </summary>
        internal async Task StartPowerManagerIntent(Android.App.Activity activity, bool fromSettings)
        {
            if (fromSettings || !await SettingsDb.GetGlobalBoolValueAsync(SKIPPOWERSETTINGS, false))
            {
                PowerManagerConfig foundedConfig = null;
                foreach (PowerManagerConfig config in powerManagerConfigs)
                {
                    Intent intent = new Intent().SetComponent(new ComponentName(config.PackageName, config.ClassName));
                    // Only the entry that sets Data, the FunctionActivity one, gets a data URI
                    // attached.
                    if (!string.IsNullOrWhiteSpace(config.Data))
                    {
                        intent.SetData(Android.Net.Uri.Parse(config.Data));
                    }
                    // API 33+ requires the ResolveInfoFlags overload; both branches limit matches
                    // to activities that accept the default category, as StartActivity does.
                    if (Build.VERSION.SdkInt >= BuildVersionCodes.Tiramisu)
                    {
                        if (activity.PackageManager.ResolveActivity(intent, PackageManager.ResolveInfoFlags.Of((long)PackageInfoFlags.MatchDefaultOnly)) != null)
                        {
                            foundedConfig = config;
                            // The intent is stored on the shared list entry, so it stays attached
                            // to that config for this instance's lifetime.
                            foundedConfig.Intent = intent;
                            break;
                        }
                    }
                    else
                    {
                        if (activity.PackageManager.ResolveActivity(intent, PackageInfoFlags.MatchDefaultOnly) != null)
                        {
                            foundedConfig = config;
                            foundedConfig.Intent = intent;
                            break;
                        }
                    }
                }

                MessagesHelper mh = new MessagesHelper();
                // With no match, the automatic path sets the skip flag so future automatic calls
                // return early; the settings path instead tells the user nothing is needed.
                if (foundedConfig == null)
                {
                    if (!fromSettings)
                    {
                        await SettingsDb.SetGlobalBoolValueAsync(SKIPPOWERSETTINGS, true);
                    }
                    else
                    {
                        mh.ShowManufacturerSettingsNotNeeded();
                    }
                }
                else
                {
                    string managerString = string.Empty;
                    // Every enum value has a case, so managerString is only blank if the matching
                    // resource string itself is blank, in which case no dialog is shown.
                    switch (foundedConfig.Type)
                    {
                        case PowerManagerType.DisableClean:
                            managerString = GlobalResources.DisableClean;
                            break;

                        case PowerManagerType.EnableBackOrStart:
                            managerString = GlobalResources.EnableBackOrStart;
                            break;

                        case PowerManagerType.DisableAutoControl:
                            managerString = GlobalResources.DisableAutoControl;
                            break;
                    }

                    if (!string.IsNullOrWhiteSpace(managerString))
                    {
                        managerString = managerString ?? "";
                        ThemeHelper tHelper = new ThemeHelper();

                        ImageFileUIHelper ifuiHelper = new ImageFileUIHelper(activity);
                        AppCompatCheckBox checkBox = null;
                        // The "don't show again" checkbox appears only on the automatic path. Each
                        // toggle writes its state straight to SKIPPOWERSETTINGS, so unchecking it
                        // re-enables the dialog.
                        if (!fromSettings)
                        {
                            checkBox = new AppCompatCheckBox(activity)
                            {
                                Text = GlobalResources.NotShowAgain
                            };
                            checkBox.SetTextColor(new Android.Graphics.Color(ContextCompat.GetColor(activity, Resource.Color.primaryDarkColor)));
                            checkBox.CheckedChange += async (sender, e) =>
                            {
                                await SettingsDb.SetGlobalBoolValueAsync(SKIPPOWERSETTINGS, e.IsChecked);
                            };
                        }

                        // Title and message take the app name as their format argument. The
                        // message is the type text, a blank line and the power warning, with an
                        // extra newline when the checkbox follows.
                        AlertDialog.Builder alert = new AlertDialog.Builder(activity, tHelper.GetDialogTheme())
                        .SetTitle(string.Format(GlobalResources.ExtraSettings, activity.GetString(Resource.String.app_name)))
                        .SetMessage(string.Format(managerString + "\r\n\r\n" + GlobalResources.PowerWarning + (fromSettings ? string.Empty : "\r\n"), activity.GetString(Resource.String.app_name)))
                        .SetPositiveButton(GlobalResources.GotoSettings, (o, d) =>
                        {
                            // Launch failures are logged, then the user gets an error message that
                            // repeats the type text.
                            bool error = false;
                            try
                            {
                                activity.StartActivity(foundedConfig.Intent);
                            }
                            catch (System.Exception ex)
                            {
                                error = true;
                                LogHelper.Error("StartPowerManager", ex.Message);
                            }

                            if (error)
                            {
                                mh.ShowMessage(string.Format(GlobalResources.SettingsOpenError + ":\r\n\r\n" + managerString, activity.GetString(Resource.String.app_name)), "", "");
                            }
                        });
                        if (checkBox != null)
                        {
                            // The checkbox is inset by 16 dp on the left and 8 dp on top,
                            // converted to pixels for this activity.
                            alert.SetView(checkBox, ifuiHelper.DPToPixel(16), ifuiHelper.DPToPixel(8), 0, 0);
                        }

                        alert.Show();
                    }
                }
            }
        }
    }
}
