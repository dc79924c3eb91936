using System.Drawing.Imaging;
using System.Drawing.Drawing2D;

using F;
namespace App.Options
{
	public class OptionItem14 : BooleanOptionBase
	{
        /// <summary>
        /// Name is evaluated anew on each read; nothing is stored here.
        /// </summary>
        public virtual string Name => js.қ();

        public virtual string Description => string.Empty;
		
		
		public OptionItem14()
		{
		}
	}
}
