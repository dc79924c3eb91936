/*
 * The two ways a user can authenticate: by email or by phone.
 */
namespace Torrobex.Auth
{
    internal enum AuthMode
    {
        EMail,
        Phone
    }
}
