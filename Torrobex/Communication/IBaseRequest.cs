/*
 * A request carrying its own id, the target user id and the id of the requester.
 */
namespace Torrobex.Communication
{
    internal interface IBaseRequest
    {
        string Id { get; set; }
        string UserId { get; set; }
        string RequesterId { get; set; }
    }
}
