/*
 * Holds two static read-only Google client identifier strings for other code to read.
 */
namespace Torrobex.Consts
{
	internal class ProviderConsts
	{
		#region ProviderConsts public properties
		internal static readonly string GoogleClientId = "YOUR_GOOGLE_CLIENT_ID.apps.googleusercontent.com";
		internal static readonly string GoogleServerClientId = "YOUR_GOOGLE_SERVER_CLIENT_ID.apps.googleusercontent.com";
		#endregion
	}
}
