using System.Drawing.Imaging;
using System.Drawing.Drawing2D;

using F;
namespace App.Options
{
	public class OptionItem35 : __n5feceb66ffc86f38d952786c
	{
        /// <summary>
        /// Name is read through js on every access, never cached here.
        /// </summary>
        public virtual string Name => js.а();

        public virtual string Description=> string.Empty;
    }
}
