using System.Drawing.Imaging;
using System.Drawing.Drawing2D;

using F;
namespace App.Options
{
	[F.b]
	public class OptionItem27 : BooleanOptionBase
	{
        /// <summary>
        /// Description is empty unless a subclass overrides this virtual property.
        /// </summary>
        public virtual string Name => js.и();

        public virtual string Description => string.Empty;
    }
}
