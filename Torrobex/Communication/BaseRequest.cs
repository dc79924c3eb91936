/*
 * Shared request fields, an id, a user id and a requester id, inherited by FollowingRequest and
 * SaveDeletePostRequest.
 */
namespace Torrobex.Communication
{
    internal class BaseRequest : IBaseRequest
    {
        [System.Reflection.Obfuscation(Exclude = true)]
        public string Id { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string UserId { get; set; }
        [System.Reflection.Obfuscation(Exclude = true)]
        public string RequesterId { get; set; }
    }
}
