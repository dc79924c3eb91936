using F;

namespace App.Options
{
	public class OptionItem03 : BooleanOptionBase
	{
        /// <summary>
        /// Name is read through js on every access, never cached here.
        /// </summary>
        public virtual string Name => js.Ҹ();

        public virtual string Description => string.Empty;
		public OptionItem03()
		{
		}
	}
}
