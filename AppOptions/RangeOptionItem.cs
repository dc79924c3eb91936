using System.Drawing.Imaging;
using System.Drawing.Drawing2D;

using F;
namespace App.Options
{
	public class RangeOptionItem : RangeOptionBase
	{
        public virtual string Name => js.у();

        /// <summary>
        /// Range 0 to 1000 in steps of 100 gives eleven positions: 0, 100, …, 1000.
        /// </summary>
        public virtual int MaxVal => 1000;

        public virtual int MinVal => 0;

        public virtual int Step => 100;

        public virtual string Description => string.Empty;

        public RangeOptionItem()
		{
		}
	}
}
