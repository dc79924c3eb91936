using System.Drawing.Imaging;
using System.Drawing.Drawing2D;

using F;
namespace App.Options
{
    [F.b]
	public class OptionItem34 : BooleanOptionBase
	{
        /// <summary>
        /// Name is evaluated anew on each read; nothing is stored here.
        /// </summary>
        public virtual string Name => js.б();

        public virtual string Description=> string.Empty;
    }
}
