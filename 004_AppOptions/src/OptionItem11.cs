using System.Drawing.Drawing2D;
using System.Drawing.Imaging;

namespace App.Options
{
	public class OptionItem11 : F.__n5feceb66ffc86f38d952786c
	{
        /// <summary>
        /// Description is empty unless a subclass overrides this virtual property.
        /// </summary>
        public virtual string Name => js.Ң();


        public virtual string Description => string.Empty;
    }
}
