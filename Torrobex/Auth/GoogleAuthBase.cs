/*
 * Holds only a settable sign-in error text.
 */
namespace Torrobex.Auth
{
    internal class GoogleAuthBase
    {
        internal string SignInError { get; set; }
    }
}
