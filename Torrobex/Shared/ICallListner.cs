namespace Torrobex.Shared
{
    /// <summary>
    /// Called once the call has ended so the screen can close.
    /// </summary>
    internal interface ICallListner
    {
        void OnStopCall();
    }
}
