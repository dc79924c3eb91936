using System.Drawing.Imaging;
using System.Drawing.Drawing2D;

using F;
namespace App.Options
{
	[F.b]
	public class OptionItem20 : BooleanOptionBase
	{
        /// <summary>
        /// Name is read through js on every access, never cached here.
        /// </summary>
        public virtual string Name => js.п();

        public virtual string Description => string.Empty;
    }
}
