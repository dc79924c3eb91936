using System.Drawing.Imaging;
using System.Drawing.Drawing2D;

using F;
namespace App.Options
{
	public class OptionItem39 : BooleanOptionBase
	{
        /// <summary>
        /// Description is empty unless a subclass overrides this virtual property.
        /// </summary>
        public virtual string Name => js.Ь();

        public virtual string Description=> string.Empty;

    }
}
