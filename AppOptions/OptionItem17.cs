using System.Drawing.Imaging;

namespace App.Options
{
    [F.b]
    public class OptionItem17 : F.BooleanOptionBase
    {
        /// <summary>
        /// Name is read through js on every access, never cached here.
        /// </summary>
        public virtual string Name => js.т();


        public virtual string Description => string.Empty;
    }
}
