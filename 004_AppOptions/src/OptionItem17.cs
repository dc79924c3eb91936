using System.Drawing.Imaging;

namespace App.Options
{
    [F.b]
    public class OptionItem17 : F.__n5feceb66ffc86f38d952786c
    {
        /// <summary>
        /// Name is read through js on every access, never cached here.
        /// </summary>
        public virtual string Name => js.т();


        public virtual string Description => string.Empty;
    }
}
