/*
 * A request that carries one SinglePost besides the base fields.
 */
namespace Torrobex.Communication
{
    internal class SaveDeletePostRequest : BaseRequest
    {
        #region Properties

        [System.Reflection.Obfuscation(Exclude = true)]
        public SinglePost Post { get; set; }
        #endregion
    }
}
