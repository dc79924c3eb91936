using F;

namespace App.Options
{
	public class OptionItem15 : BooleanOptionBase
	{
        /// <summary>
        /// Description is empty; both members are virtual for subclasses to override.
        /// </summary>
        public virtual string Name => js.ф();

        public virtual string Description => string.Empty;
		public OptionItem15()
		{
		}
	}
}
