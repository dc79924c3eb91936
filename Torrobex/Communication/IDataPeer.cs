/*
 * A peer that sends a message of a given data type asynchronously and returns a bool result.
 */
using Torrobex.Common;
using System.Reflection;
using System.Threading.Tasks;

namespace Torrobex.Communication
{
    [Obfuscation(Exclude = false)]
    public interface IDataPeer : IPeer
    {
        Task<bool> SendMessage(RtcDataType DataType, object SendDatas);
    }
}
