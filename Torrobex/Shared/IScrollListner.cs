using System.Threading.Tasks;

namespace Torrobex.Shared
{
    /// <summary>
    /// Count is how many items to append when the list nears its end.
    /// </summary>
    interface IScrollListner
    {
        Task AddNewItems(int Count);
    }
}
