using F;

namespace App.Options
{
	public class OptionItem01 : BooleanOptionBase
	{
        /// <summary>
        /// Name is read through js on every access, never cached here.
        /// </summary>
        public virtual string Name => js.czq();

        public virtual string Description => string.Empty;
		public OptionItem01()
		{
		}
	}
}
