using System.Drawing.Imaging;

using F;
namespace App.Options
{
	public class OptionItem36 : BooleanOptionBase
	{
        /// <summary>
        /// Description is empty unless a subclass overrides this virtual property.
        /// </summary>
        public virtual string Name => js.Я();

        public virtual string Description=> string.Empty;
    }
}
