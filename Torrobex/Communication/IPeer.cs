/*
 * A disposable peer that exposes its Web flag, its peer type and the pair of users it connects.
 */
using System;
using System.Reflection;

namespace Torrobex.Communication
{
    [Obfuscation(Exclude = false)]
    public interface IPeer : IDisposable
    {
        bool Web { get; }
        PeerType Type { get; }
        PeerUsers Users { get; }
    }
}
