using Android.Views;
using Torrobex.Communication;

namespace Torrobex.Shared
{
    /// <summary>
    /// Connection state and profiles for the chat currently shown; IsActive tells whether that
    /// screen is in use.
    /// </summary>
    internal interface ICommListner
    {
        bool IsActive { get; }
        ShortProfile User { get; }
        ShortProfile Friend { get; }

        void OnConnectionChanged();

        void OnProfileReceived(ShortProfile profile);
    }
}
