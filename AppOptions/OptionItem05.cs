using F;

namespace App.Options
{
	/// <summary>
	/// Name is read through js on every access, never cached here.
	/// </summary>
	public class OptionItem05 : BooleanOptionBase
	{
        public virtual string Name => js.Ҳ();

        public virtual string Description => string.Empty;
		public OptionItem05()
		{
		}
	}
}
