/*
 * States of the authentication input step, from initialization through sending a code to
 * verification.
 */
namespace Torrobex.Auth
{
    internal enum AuthInputMode
    {
        Initialized,
        CodeSent,
        VerifyFailed,
        VerifySuccess
    }
}
