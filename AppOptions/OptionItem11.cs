using System.Drawing.Drawing2D;
using System.Drawing.Imaging;

namespace App.Options
{
	public class OptionItem11 : F.BooleanOptionBase
	{
        /// <summary>
        /// Description is empty unless a subclass overrides this virtual property.
        /// </summary>
        public virtual string Name => js.Ң();


        public virtual string Description => string.Empty;
    }
}
