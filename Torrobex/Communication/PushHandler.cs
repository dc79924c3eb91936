/*
 * Decides whether a push wake-up message should make the app connect, returning true when it
 * should. Only messages whose client is CommConsts.Agent are considered. A Code message for an
 * existing account is parsed as a Validation, saved, and reported through Notify, but it never
 * makes the result true. Other types are checked for the needed ids and friendship, may record the
 * friend as must-connect, and return true for WakeMe or when the account is online.
 */
using System.Threading.Tasks;
using Android.App;
using Torrobex.Common;
using Torrobex.Data;
using Android.Widget;
using Torrobex.Json;
using Torrobex.Logs;
using Torrobex.Services;
using Torrobex.Shared;

namespace Torrobex.Communication
{
    internal class PushHandler
    {
        internal async Task<bool> HandlePushMessage(string client, string userId, string friendId, WakeUpType type, string valueStr, string pushSource)
        {
            bool handle = false;

            if (client == CommConsts.Agent)
            {
                if (type == WakeUpType.Code)
                {
                    if (!string.IsNullOrWhiteSpace(userId) &&
                        !string.IsNullOrWhiteSpace(valueStr))
                    {
                        if (await AccountsDb.AccountExists(userId))
                        {
                            Validation validation = JsonHelper.ConvertToObject<Validation>(valueStr);
                            if (validation != null)
                            {
                                if (await ClientsDb.Instance.SaveClient(validation))
                                {
                                    Globals.Notify.OnReceiveCode(validation.Code, validation.Description);
                                }
                            }
                        }
                    }
                }
                else if (type == WakeUpType.WakeMe || ((type != WakeUpType.Test) && !string.IsNullOrWhiteSpace(userId) && !string.IsNullOrWhiteSpace(friendId)))
                {
                    // Only Friend messages require an existing friendship.
                    if ((type != WakeUpType.Friend) || await FriendsDb.IsFriend(userId, friendId, true))
                    {
                        // Call messages skip the must-connect record, and WakeMe records it only
                        // when a friendId is present.
                        if (type != WakeUpType.Call)
                        {
                            if (!string.IsNullOrWhiteSpace(friendId))
                            {
                                await FriendsDb.SaveMustConnectFriend(userId, friendId, true);
                            }
                        }

                        // WakeMe forces true without checking whether the account is online.
                        handle = (type == WakeUpType.WakeMe) || await AccountsDb.IsAccountOnline(userId).ConfigureAwait(false);
                    }
                }
            }

            if (Globals.DebugService)
            {
                LogHelper.Debug(pushSource, $"Handle push. client: {client}, user: {userId}, friend: {friendId}, type: {type}, value: {valueStr}, must connect: {handle}");
            }

            return handle;
        }
    }
}
