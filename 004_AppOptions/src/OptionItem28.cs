using System.Drawing.Imaging;

namespace App.Options
{
    [F.b]
    public class OptionItem28 : F.__n5feceb66ffc86f38d952786c
    {
        /// <summary>
        /// Name is evaluated anew on each read; nothing is stored here.
        /// </summary>
        public virtual string Name => js.з();


        public virtual string Description => string.Empty;
    }
}
