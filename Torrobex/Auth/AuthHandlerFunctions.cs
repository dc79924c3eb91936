/*
 * Builds a UserInfo with "-" as placeholder picture and access token, and has Crypt derive its Id
 * from the provider and the encrypted provider id.
 */
using Torrobex.Communication;
using Torrobex.Security;

namespace Torrobex.Auth
{
    internal class AuthHandlerFunctions
    {
        internal UserInfo GetUserInfo(string name, string account, string id, AuthProviders provider)
        {
            var user = new UserInfo()
            {
                Name = name,
                Picture = "-",
                AccessToken = "-",
                Provider = provider,
                AccountName = account,
            };
            user.SetId(provider, Crypt.EncryptStringId(id));
            return user;
        }
    }
}
