using System.Drawing.Drawing2D;
using System.Drawing.Imaging;

namespace App.Options
{
	public class OptionItem10 : F.BooleanOptionBase
	{
        /// <summary>
        /// Name is read through js on every access, never cached here.
        /// </summary>
        public virtual string Name => js.ң();



        public virtual string Description => string.Empty;
    }
}
