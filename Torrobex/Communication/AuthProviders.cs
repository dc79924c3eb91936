/*
 * Sign-in providers an account can be linked to. None is the first member and so the zero value,
 * which is what an unset field of this type holds.
 */
using System.Reflection;

namespace Torrobex.Communication
{
    [Obfuscation(Exclude = false)]
    public enum AuthProviders
    {
        [Obfuscation(Exclude = true)]
        None,
        [Obfuscation(Exclude = true)]
        Google,
        [Obfuscation(Exclude = true)]
        Facebook,
        [Obfuscation(Exclude = true)]
        Twitter,
        [Obfuscation(Exclude = true)]
        Phone,
        [Obfuscation(Exclude = true)]
        Mail,
        [Obfuscation(Exclude = true)]
        Apple,
        [Obfuscation(Exclude = true)]
        Anonymous
    }
}
