using System.Drawing.Imaging;
using System.Drawing.Drawing2D;

using F;
namespace App.Options
{
    [F.b]
	public class OptionItem42 : BooleanOptionBase
	{
        /// <summary>
        /// Description is empty unless a subclass overrides this virtual property.
        /// </summary>
        public virtual string Name => js.Щ();

        public virtual string Description=> string.Empty;

    }
}
