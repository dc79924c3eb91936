using System.Drawing.Drawing2D;
using System.Drawing.Imaging;


namespace App.Options
{
	public class OptionItem50 : F.BooleanOptionBase
	{
        /// <summary>
        /// Name is read through js on every access, never cached here.
        /// </summary>
        public virtual string Name => js.daq();


        public virtual string Description => string.Empty;
    }
}
