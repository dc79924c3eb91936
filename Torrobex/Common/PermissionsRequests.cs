/*
 * Checks and requests Android runtime permissions for fine and background location, and sends the
 * user to system settings for battery-optimization exemption and for drawing over other apps. Both
 * location requests go through the array overload of RequestPermission, which first shows an
 * explanation when the system says one is due and then asks, passing a PermissionResults value as
 * the request code so the activity's result callback can tell the requests apart. The overlay
 * request shows a modal dialog and waits on it by polling a flag, and keeps a global "skip"
 * preference in SettingsDb.
 */
using System;
using System.Linq;
using System.Text;
using System.Threading.Tasks;
using AndroidX.Core.App;
using AndroidX.Core.Content;
using Android.Content;
using Android.Content.PM;
using AndroidX.AppCompat.App;
using Android.Content.Res;
using Android.Provider;
using Android.OS;
using Android.Net;
using Android.Views;
using AndroidX.AppCompat.Widget;
using Torrobex.UI;
using Torrobex.Data;
using Android.Widget;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using DialogInterface = Android.Content.IDialogInterface;

namespace Torrobex.Common
{
	internal class PermissionsRequests
	{
		/// <summary>
		/// Key of a global boolean in SettingsDb; while it is true, calls to
		/// RequestOverlayPermissions with fromSettings false show nothing.
		/// </summary>
		private static readonly string SKIPOVERLAYSETTINGS = "SKIPOVERLAYSETTINGS";

		internal static bool HasLocationPermission(Android.Content.Context context)
		{
			return HasPermission(context, Android.Manifest.Permission.AccessFineLocation);
		}

		internal static bool HasBackgroundLocationPermission(Android.Content.Context context)
		{
			return HasPermission(context, Android.Manifest.Permission.AccessBackgroundLocation);
		}

		internal static void RequestLocationPermission(Android.App.Activity activity, string message)
		{
			RequestPermission(activity, Android.Manifest.Permission.AccessFineLocation, message, PermissionResults.ForgroundLocation);
		}

		internal static void RequestBackgroundLocationPermission(Android.App.Activity activity)
		{
			RequestPermission(activity, Android.Manifest.Permission.AccessBackgroundLocation, GlobalResources.PermissionLocationBackground, PermissionResults.BackgroundLocation);
		}

		internal static bool HasPermission(Context context, string permission)
		{
			return ContextCompat.CheckSelfPermission(context, permission) == Permission.Granted;
		}

		internal static bool IsIgnoringBatteryOptimizations(Context context)
		{
			PowerManager pm = (PowerManager)context.GetSystemService(Context.PowerService);
			return pm.IsIgnoringBatteryOptimizations(Xamarin.Essentials.AppInfo.PackageName);
		}
		internal static Intent GetBatteryIntent()
		{
			// The "package:" URI points the settings screen at this app's own entry; the intent is
			// only built here, and callers start it.
			return new Intent(Settings.ActionRequestIgnoreBatteryOptimizations, Android.Net.Uri.Parse("package:" + Xamarin.Essentials.AppInfo.PackageName));
		}

		internal static Intent GetOverlayIntent()
		{
			return new Intent(Settings.ActionManageOverlayPermission, Android.Net.Uri.Parse("package:" + Xamarin.Essentials.AppInfo.PackageName));
		}

		internal static async Task RequestOverlayPermissions(Context context, bool fromSettings)
		{
			bool dialogFinished;
			// Prompts only on API 28 or later, while the overlay permission is not granted, and
			// unless the skip flag is set. The flag is read only when fromSettings is false, so a
			// call from settings always prompts if the first two conditions hold.
			if ((int)Build.VERSION.SdkInt >= 28 && !Settings.CanDrawOverlays(context) && !(!fromSettings && await SettingsDb.GetGlobalBoolValueAsync(SKIPOVERLAYSETTINGS, false))) 
			{
				ThemeHelper themeHelper2 = new ThemeHelper();
				ImageFileUIHelper imageFileUIHelper = new ImageFileUIHelper(context);
				AppCompatCheckBox checkBox = null;
				// The "don't show again" box is offered only outside settings, because the skip
				// flag is ignored when fromSettings is true.
				if (!fromSettings) 
				{
					checkBox = new AppCompatCheckBox(context) 
					{
						Text = GlobalResources.NotShowAgain
					};
					checkBox.SetTextColor(new Android.Graphics.Color(ContextCompat.GetColor(context, Resource.Color.invIdle1)));
					// Each toggle writes the current checked state at once, so unchecking clears
					// the flag again before the dialog closes.
					checkBox.CheckedChange += async delegate(object sender, CompoundButton.CheckedChangeEventArgs e) 
					{
						await SettingsDb.SetGlobalBoolValueAsync(SKIPOVERLAYSETTINGS, e.IsChecked);
					};
				}
				// Both buttons set this flag, and the dialog is not cancelable, so only a button
				// press ends the wait below.
				dialogFinished = false;
				AlertDialog.Builder builder = new AlertDialog.Builder(context, themeHelper2.GetDialogTheme()).SetCancelable(false).SetTitle(string.Format(GlobalResources.ExtraSettings, context.GetString(Resource.String.app_name))).SetMessage(string.Format(GlobalResources.PermissionOverlay + "\r\n", context.GetString(Resource.String.app_name))).SetPositiveButton(GlobalResources.GotoSettings, delegate
				{
					dialogFinished = true;
					context.StartActivity(GetOverlayIntent());
				}).SetNegativeButton(GlobalResources.Cancel, delegate
				{
					dialogFinished = true;
				});
				if (checkBox != null)
				{
					// Indents the checkbox 16 dp from the left, converted to pixels.
					builder.SetView(checkBox, imageFileUIHelper.DPToPixel(16), 0, 0, 0);
				}
				builder.Show();
				// Show returns at once; polling every 100 ms keeps the returned task from
				// completing until a button is pressed. The settings screen it may open is not
				// awaited.
				while (!dialogFinished)
				{
					await Task.Delay(100);
				}
			}
		}

		internal static void RequestIgnoreBatteryOptimizations(Context context)
		{
			// An app that is already exempt gets no settings screen.
			if (IsIgnoringBatteryOptimizations(context))
			{
				return;
			}
			context.StartActivity(GetBatteryIntent());
		}

		internal static void RequestPermission(Android.App.Activity activity, string permission, string message, PermissionResults resultCode)
		{
			RequestPermission(activity, new string[] { permission }, message, resultCode);
		}

		internal static void RequestPermission(Android.App.Activity activity, string[] permissions, string message, PermissionResults resultCode)
		{
			bool shouldShowRationale = false;
			// The explanation is shown if any one of the permissions needs it; the loop does not
			// stop early.
			foreach (string permission in permissions)
			{
				if (ActivityCompat.ShouldShowRequestPermissionRationale(activity, permission))
				{
					shouldShowRationale = true;
				}
			}
			if (shouldShowRationale)
			{
				MessagesHelper messagesHelper = new MessagesHelper();
				// The actual request is deferred until the user confirms the message.
				messagesHelper.OnOk += delegate
				{
					ActivityCompat.RequestPermissions(activity, permissions, (int)resultCode);
				};
				// A message containing a {0} placeholder gets the app name filled in.
				if (message.Contains("{0}"))
				{
					message = string.Format(message, PlatformHelper.AppName);
				}
				messagesHelper.ShowFormatedMessage(message);
			}
			else
			{
				ActivityCompat.RequestPermissions(activity, permissions, (int)resultCode);
			}
		}
	}
}
