using System.Drawing.Imaging;
using System.Drawing.Drawing2D;

using F;
namespace App.Options
{
	public class OptionItem41 : BooleanOptionBase
	{
        /// <summary>
        /// Name is read through js on every access, never cached here.
        /// </summary>
        public virtual string Name => js.Ъ();

        public virtual string Description => string.Empty;
    }
}
