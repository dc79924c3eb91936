using F;

namespace App.Options
{
	public class OptionItem07 : BooleanOptionBase
	{
        /// <summary>
        /// Name is evaluated anew on each read; nothing is stored here.
        /// </summary>
        public virtual string Name => js.Ұ();

        public virtual string Description => string.Empty;
		public OptionItem07()
		{
		}
	}
}
