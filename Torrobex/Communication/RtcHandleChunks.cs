using Newtonsoft.Json;
using System.Reflection;
using Torrobex.Shared;

namespace Torrobex.Communication {
    /// <summary>
    /// Message that names a chunk transfer by its Id, carried as JSON.
    /// </summary>
    internal class RtcHandleChunks {
        [Obfuscation(Exclude = true)]
        public string Id { get; set; }
    }
}
