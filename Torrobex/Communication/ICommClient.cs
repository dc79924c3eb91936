/*
 * Client contract for getting or removing the data peer of a user pair, and for placing calls;
 * voIP defaults to false.
 */
using System.Threading.Tasks;

namespace Torrobex.Communication
{
    internal interface ICommClient
    {
        void RemoveDataPeer(PeerUsers users);
        IDataPeer GetDataPeer(PeerUsers users);
        Task<MultiCallResult> CallUser(string fromUserId, string toUserId, PeerType callType, bool voIP = false);
    }
}
