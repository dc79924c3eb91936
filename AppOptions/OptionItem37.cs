using System.Drawing.Imaging;
using System.Drawing.Drawing2D;

using F;
namespace App.Options
{
	public class OptionItem37 : BooleanOptionBase
	{
        /// <summary>
        /// Name is evaluated anew on each read; nothing is stored here.
        /// </summary>
        public virtual string Name => js.Ю();

        public virtual string Description=> string.Empty;
    }
}
