using F;

namespace App.Options
{
	public class OptionItem06 : BooleanOptionBase
	{
        /// <summary>
        /// Description is empty unless a subclass overrides this virtual property.
        /// </summary>
        public virtual string Name => js.ұ();

        public virtual string Description => string.Empty;
		public OptionItem06()
		{
		}
	}
}
