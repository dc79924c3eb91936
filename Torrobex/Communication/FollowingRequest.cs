/*
 * A request that adds a PeerUsers collection to the base request fields.
 */
namespace Torrobex.Communication
{
    internal class FollowingRequest : BaseRequest
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public PeerUsers Users { get; set; }
    }
}
