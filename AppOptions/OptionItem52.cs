using System.Drawing.Drawing2D;
using System.Drawing.Imaging;


namespace App.Options
{
	public class OptionItem52 : F.BooleanOptionBase
	{
        /// <summary>
        /// Name is evaluated anew on each read; nothing is stored here.
        /// </summary>
        public virtual string Name => js.dao();


        public virtual string Description => string.Empty;
    }
}
